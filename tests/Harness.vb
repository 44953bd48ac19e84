' Test helpers: runs each test on its own STA thread (so My.Forms gives it fresh default forms), writes a
' presentation for the PowerPoint stand-in and a skins root, and raises the protected events that a user's
' mouse would.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Harness

    Public Const HSTOUCH_KEY As String = "HKEY_CURRENT_USER\Software\HomeSeer Technologies LLC\HSTouchDesigner"

    ''' <summary>One temporary folder for this run's files, emptied when the run starts.</summary>
    Private ReadOnly mTemp As New Lazy(Of String)(Function()
                                                      Dim sDir = Path.Combine(Path.GetTempPath(), "Powerpoint2HSTouch.Tests")
                                                      If Directory.Exists(sDir) Then Directory.Delete(sDir, True)
                                                      Return Directory.CreateDirectory(sDir).FullName
                                                  End Function)

    ''' <summary>Runs the test body on a new STA thread and rethrows what it threw.</summary>
    Public Sub OnUiThread(ByVal body As Action)
        Dim exFailed As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              exFailed = ex
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ' A modal message box would block the thread for good: fail instead of hanging.
        If Not t.Join(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("The test did not finish; a modal dialog may be open.")
        If exFailed IsNot Nothing Then Throw New Exception(exFailed.Message, exFailed)
    End Sub

    ''' <summary>Writes a presentation for the stand-in and points POWERPOINT_STANDIN at it.</summary>
    Public Function StartPowerPoint(ByVal ParamArray shapeLines() As String) As String
        Dim sFile = Path.Combine(mTemp.Value, "pp-" & Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllLines(sFile, {"Test Deck.pptx, 720, 540"}.Concat(shapeLines).ToArray())
        Environment.SetEnvironmentVariable("POWERPOINT_STANDIN", sFile)
        Return sFile
    End Function

    Public Sub StopPowerPoint()
        Environment.SetEnvironmentVariable("POWERPOINT_STANDIN", Nothing)
    End Sub

    ''' <summary>A skins root with the given skin folders, set in the registry as the designer would.</summary>
    Public Function MakeSkinsRoot(ByVal ParamArray skins() As String) As String
        Dim sRoot = Path.Combine(mTemp.Value, "skins-" & Guid.NewGuid().ToString("N"))
        For Each s In skins
            Directory.CreateDirectory(Path.Combine(sRoot, s))
        Next
        Directory.CreateDirectory(sRoot)
        Microsoft.Win32.Registry.SetValue(HSTOUCH_KEY, "RootGraphicsPath", sRoot)
        Return sRoot
    End Function

    ''' <summary>Shows a new main form (Load runs) and raises its activation.</summary>
    Public Function OpenMain() As frmMain
        gbNoTXTChangeTrig = False
        objPPTApp = Nothing
        Dim frm As New frmMain()
        frm.Show()
        Application.DoEvents()
        Raise(frm, "OnActivated", EventArgs.Empty)
        Return frm
    End Function

    ''' <summary>Calls a control's protected On... (or other) method, as the user's action would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal sMethod As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
            .First(Function(m) m.Name = sMethod AndAlso m.GetParameters().Length = args.Length).Invoke(target, args)
    End Sub

    ''' <summary>Marks the named shapes as the presentation's selection, as a user's click in PowerPoint.</summary>
    Public Sub SelectOnly(ByVal ParamArray names() As String)
        For Each oShape In Microsoft.Office.Interop.PowerPoint.Presentation.Running.Shapes
            oShape.Selected = names.Contains(oShape.Name)
        Next
    End Sub

    Public Function Shape(ByVal sName As String) As Microsoft.Office.Interop.PowerPoint.Shape
        Return Microsoft.Office.Interop.PowerPoint.Presentation.Running.Shapes.Find(Function(s) s.Name = sName)
    End Function

    Public Function PngBytes(ByVal img As Image) As Byte()
        Using ms As New MemoryStream()
            img.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>A saved PNG, read without keeping the file open.</summary>
    Public Function SavedImage(ByVal sFile As String) As Image
        Return Image.FromStream(New MemoryStream(File.ReadAllBytes(sFile)))
    End Function

    Public Function SavedSize(ByVal sFile As String) As Size
        Using img = SavedImage(sFile)
            Return img.Size
        End Using
    End Function

    Public Function Mouse(ByVal button As MouseButtons) As MouseEventArgs
        Return New MouseEventArgs(button, 1, 1, 1, 0)
    End Function

    ''' <summary>Runs the body, answering each modal box it opens as a user would; returns the boxes' titles.</summary>
    Public Function ClosingDialogs(ByVal body As Action, Optional ByVal answer As DialogResult = DialogResult.Cancel) As List(Of String)
        Dim lstTitles As New List(Of String)
        Using tmr As New Timer With {.Interval = 200}
            AddHandler tmr.Tick, Sub()
                                     For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                         lstTitles.Add(frm.Text)
                                         frm.DialogResult = answer
                                     Next
                                 End Sub
            tmr.Start()
            body()
        End Using
        Return lstTitles
    End Function

End Module
