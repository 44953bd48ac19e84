' Connects the form to a running PowerPoint instance and to a root folder of skin subfolders, and
' writes selected slide shapes or clipboard PNGs into those folders as image files.
' Detect_powerpoint attaches to PowerPoint, fills the slide-size labels and sets the 150-dpi size
' globals that read_shapes_3d_button uses to report the first shape's size. read_shapes_3d_button
' renders a normal image and a pressed image by copying the selection, processing it, displacing
' shapes and then moving them back. The save handlers go through save_picture, which builds the
' skin path, resolves name clashes and calls file_save to write imgResult as PNG. enable_buttons
' gates the save buttons on the chosen skin, the name fields, the clipboard image and the
' PowerPoint selection, and it runs again when those change.
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders two states of the selected shapes. Shape 1 is the base; shapes 2 and up are shifted
    ''' by the displacement for the pressed image and then shifted back. The normal result goes to
    ''' picResultNormal and the pressed result to PicResultPressed, which cmdButtonPair_Click later
    ''' saves.
    ''' </summary>
    Public Sub read_shapes_3d_button()
        Debug.WriteLine("Enter Read_shapes3")

        Try
            If Not objPPTApp Is Nothing Then

                ' Only shape or text selections have a ShapeRange to read.
                If objPPTApp.ActiveWindow.Selection.Type <> PowerPoint.PpSelectionType.ppSelectionNone And (objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionShapes Or objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionText) Then
                    ' The images are only built while the tab at index 1 is shown; on other tabs a
                    ' shape selection does nothing here.
                    If Tab.SelectedIndex = 1 Then

                        ' Shape 1 stays in place, so the displaced count is the selection size
                        ' minus one. A single selected shape shows 0.
                        ShapeCount.Text = "Displaced shapes: " & (objPPTApp.ActiveWindow.Selection.ShapeRange.Count - 1)

                        ' Converts points to 150-dpi pixels via the slide ratio. Example: with a
                        ' 720 pt slide, gSlideWidth_150 is 1500, so a 72 pt wide shape gives 72 /
                        ' 720 * 1500 = 150 pixels.
                        iShape1Width = Round(objPPTApp.ActiveWindow.Selection.ShapeRange(1).Width / objPPTApp.ActivePresentation.PageSetup.SlideWidth * gSlideWidth_150, 0)
                        iShape1Height = Round(objPPTApp.ActiveWindow.Selection.ShapeRange(1).Height / objPPTApp.ActivePresentation.PageSetup.SlideHeight * gSlideHeight_150, 0)

                        Shape1Heigth.Text = "H: " & iShape1Height & " Pixel"
                        Shape1Width.Text = "W: " & iShape1Width & " Pixel"

                        ' ==============================
                        ' Get the Default normal button
                        Try
                            ' Each pass copies the current selection and reads the processed image
                            ' back from imgResult, so imgResult must be captured before the next
                            ' pass overwrites it.
                            objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                            get_shapes_and_process()
                            picResultNormal.Image = imgResult
                            picResultNormal.Visible = True
                        Catch ex As Exception
                            ' Hiding the box on failure lets the user see that the normal image
                            ' was not produced.
                            picResultNormal.Visible = False
                        End Try

                        ' ======================================
                        ' Set shape 1 to a bevel. Moving
                        ' shape below would move the bevel away
                        ' from the button edge otherwise
                        objPPTApp.ActiveWindow.Selection.ShapeRange(1).ThreeD.BevelTopType = Microsoft.Office.Core.MsoBevelType.msoBevelSoftRound

                        ' =================================
                        ' Move all shape downby X & 
                        For i As Integer = 2 To (objPPTApp.ActiveWindow.Selection.ShapeRange.Count)
                            ' Val reads the leading number of the text, so "5" moves each shape 5
                            ' points right and 5 down, and a non-numeric entry gives 0, which
                            ' moves nothing.
                            objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left + (Val(txtDisplacement.Text))
                            objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top + (Val(txtDisplacement.Text))
                        Next i

                        ' ==============================
                        ' Get the Pressed button
                        Try
                            ' Same capture as the normal pass, but with the shapes displaced,
                            ' which gives the pressed image.
                            objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                            ' Guarded like the normal pass, so the shapes are moved back and the
                            ' bevel is changed even when this image fails.
                            get_shapes_and_process()
                            PicResultPressed.Image = imgResult
                            PicResultPressed.Visible = True
                        Catch ex As Exception
                            PicResultPressed.Visible = False
                        End Try


                        ' ======================================
                        ' Set shape 1 to a bevel. Moving
                        ' shape below would move the bevel away
                        ' from the button edge otherwise
                        objPPTApp.ActiveWindow.Selection.ShapeRange(1).ThreeD.BevelTopType = Microsoft.Office.Core.MsoBevelType.msoBevelCircle

                        ' =================================
                        ' Move all shapes back up by X
                        For i As Integer = 2 To (objPPTApp.ActiveWindow.Selection.ShapeRange.Count)
                            ' The shapes return to their start only if txtDisplacement still holds
                            ' the value used for the forward move, because the text is read again
                            ' here.
                            objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left - (Val(txtDisplacement.Text))
                            objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top - (Val(txtDisplacement.Text))
                        Next i

                        ' =================================
                        ' Undo the displacements
                        objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                        ' A final pass on the restored layout, so the clipboard and imgResult
                        ' reflect the undisplaced shapes rather than the pressed image.
                        get_shapes_and_process()


                    End If
                End If
            Else
                ' Reached only when no PowerPoint is attached. With PowerPoint attached but
                ' nothing suitable selected, the labels keep their previous values.
                ShapeCount.Text = "Displaced shapes: None"
                Shape1Heigth.Text = "H: -"
                Shape1Width.Text = "W: -"

            End If
            Debug.WriteLine("Leaving Read_shapes3")


        Catch ex As Exception
            ' Any failure in the COM calls, such as a missing active window, ends up here, so the
            ' shapes may be left displaced if the error occurs between the two loops.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Error reading shapes from Powerpoint")
        End Try

    End Sub

    ''' <summary>
    ''' Attaches to an already running PowerPoint; GetObject with only a class name does not start
    ''' one, and it throws if none is running, which leads to the catch.
    ''' </summary>
    Public Sub Detect_powerpoint()
        Try
            objPPTApp = GetObject(, "PowerPoint.Application")
            ' Keeps the caption text up to the first " - ". Example: "Deck - Editor" gives InStr
            ' 5, so Left returns "Deck ". With no " - ", InStr is 0 and the name part is empty.
            Text = "Powerpoint2HSTouch (" & Strings.Left(objPPTApp.Caption, InStr(objPPTApp.Caption, " - ")) & ")"
            ' Slide sizes are in points (1/72 inch), so multiplying by 150 / 72 gives pixels at
            ' 150 dpi. A 720 pt side becomes 1500.
            gSlideHeight_150 = CInt(objPPTApp.ActivePresentation.PageSetup.SlideHeight * 150 / 72)
            gSlideWidth_150 = CInt(objPPTApp.ActivePresentation.PageSetup.SlideWidth * 150 / 72)

            ' Example for a 720 pt side: metric shows 720 * 2.54 / 72 = 25.4 cm; otherwise it
            ' shows 10 inch.
            If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
                ' Display metric output
                PysicalSlideHeight.Text = "H: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideHeight * 2.54 / 72, 2) & " cm"
                PysicalSlideWidth.Text = "W: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideWidth * 2.54 / 72, 2) & " cm"
            Else
                ' Display English output.
                PysicalSlideHeight.Text = "H: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideHeight / 72, 2) & " inch"
                PysicalSlideWidth.Text = "W: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideWidth / 72, 2) & " inch"
            End If

            ' The same point-to-pixel conversion at 96 dpi: 720 pt gives 960 pixels.
            SlideHeightPixel96.Text = "H: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideHeight * 96 / 72, 0) & " pixel"
            SlideWidthPixel96.Text = "W: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideWidth * 96 / 72, 0) & " pixel"

            SlideHeightPixel150.Text = "H: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideHeight * 150 / 72, 0) & " pixel"
            SlideWidthPixel150.Text = "W: " & Round(objPPTApp.ActivePresentation.PageSetup.SlideWidth * 150 / 72, 0) & " pixel"

        Catch ex As Exception
            ' Every size label is reset to "-" and both size globals to 1, so no stale slide sizes
            ' remain after the connection is lost.
            Text = "Powerpoint2HSTouch ( No Powerpoint found )"
            gSlideHeight_150 = 1
            gSlideWidth_150 = 1
            PysicalSlideHeight.Text = "H: -"
            PysicalSlideWidth.Text = "W: -"
            SlideHeightPixel96.Text = "H: -"
            SlideWidthPixel96.Text = "W: -"

            SlideHeightPixel150.Text = "H: -"
            SlideWidthPixel150.Text = "W: -"

            ' Clearing this sends read_shapes_3d_button and enable_buttons into their no-PowerPoint branches.
            objPPTApp = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Persists the window positions for the next start. The tools window position and orientation
    ''' are stored only when frmTools.Top is not 0.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        My.Settings.frmMainLoaction = Me.Location
        If frmTools.Top <> 0 Then
            My.Settings.frmToolsLocation = frmTools.Location
            My.Settings.FormHorisontal = frmTools.mFormHorisontal
        End If
    End Sub


    ''' <summary>
    ''' Takes the skins root from the registry at start-up and asks for a folder when it is not
    ''' there. A cancelled folder dialog leaves the label at the sentinel, so fill_skins_list then
    ''' lists nothing.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The default string is the "not found" sentinel. fill_skins_list compares against the
            ' same text, so both places must match. A missing key gives Nothing, not the default.
            lblRootPath.Text = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\HomeSeer Technologies LLC\HSTouchDesigner", "RootGraphicsPath", "- not set -"), "- not set -")

            If lblRootPath.Text = "- not set -" Then

                MsgBox("Can't find the Root Graphic Path in registry. Is HSTouch installed on this PC? Please select the 'skins' folder location manually", MsgBoxStyle.OkOnly, "Skins Folder")
                set_root_path()

            End If


            ' Restores the position that frmMain_FormClosing saved.
            Me.Location = My.Settings.frmMainLoaction



        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Error loading the application")

        End Try
    End Sub

    ''' <summary>
    ''' Loads a PNG from the clipboard into PicClipboard and imgClipboard. Only data in the "PNG"
    ''' format that arrives as a MemoryStream counts; other image formats leave mbImagePresent
    ''' False.
    ''' </summary>
    Public Sub read_clipboard()
        Try
            Debug.WriteLine("Enter Read_clipborad")
            ' Cleared first, so enable_buttons sees no image when the clipboard holds no usable
            ' PNG or the read fails.
            mbImagePresent = False
            If Clipboard.ContainsData("PNG") Then
                objPNG = Clipboard.GetData("PNG")
                If TypeOf objPNG Is MemoryStream Then
                    imgClipboard = Bitmap.FromStream(objPNG)
                    PicClipboard.Image = imgClipboard
                    mbImagePresent = True
                    StatusLabelClipboardSize.Text = "H:" & PicClipboard.Image.Height & " W:" & PicClipboard.Image.Width
                End If
            End If
            Debug.WriteLine("Exit Read_clipborad")

        Catch ex As Exception
            ' Any failure while decoding the stream reports a generic clipboard message, and
            ' mbImagePresent stays False.
            MsgBox("Error reading the Clipboard. Try copying some PNG graphic to the clipboard and try again", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub


    ''' <summary>
    ''' On Cancel both the label and the saved setting are left unchanged.
    ''' </summary>
    Public Sub set_root_path()
        Try
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblRootPath.Text = FolderBrowserDialog1.SelectedPath
                My.Settings.RootPath = lblRootPath.Text
            End If
        Catch ex As Exception
            MsgBox("Error setting the roor path", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Writes imgResult into a subfolder of the selected skin. It returns False only when the user
    ''' cancels an overwrite; success and caught errors both return True. sFileForeName is ByRef, so
    ''' a renamed file name is written back to the caller's text box.
    ''' </summary>
    Public Function save_picture(ByVal sPath As String, ByRef sFileForeName As String, ByVal sFileLastName As String) As Boolean
        Dim bResult As Boolean

        Try
            ' While this flag is set, NumScale_ValueChanged returns early, so control updates
            ' during a save do not rerun scale_and_crop. It is cleared after the Try, on every
            ' path.
            gbNoTXTChangeTrig = True
            bResult = True
            Dim sFullPath As String
            Dim sAllPath As String

            ' Example: root "C:\Skins", skin "Dark", sPath "\Buttons\", name "ok", suffix
            ' "-norm.png" give "C:\Skins\Dark\Buttons\ok-norm.png".
            sFullPath = lblRootPath.Text & "\" & lstSkins.SelectedItem & sPath
            sAllPath = sFullPath & sFileForeName & sFileLastName

            If File.Exists(sAllPath) Then
                Dim Answer As MsgBoxResult
                Answer = MsgBox("File exists!" & vbCrLf & vbCrLf _
                                & "YES=Overwrite" & vbCrLf _
                                & "NO=Add a version number at the filename end" & vbCrLf _
                                & "CANCEL=Don't save", MsgBoxStyle.YesNoCancel, "File Exists")
                If Answer = MsgBoxResult.Yes Then
                    ' The old file is deleted first, so file_save sees no existing file and skips
                    ' its open-file check.
                    Kill(sAllPath)
                    file_save(sAllPath)

                ElseIf Answer = MsgBoxResult.No Then
                    ' The counter starts at 1 and rises until a free name is found; the name is
                    ' rebuilt from the stripped base each time, so numbers never pile up.
                    Dim ifileList As Integer = 1
                    Do While File.Exists(sAllPath)
                        ' A name of digits only is stripped to nothing. Example: "knob12" is stripped to
                        ' "knob", the counter is appended to give "knob1", and this repeats with
                        ' "knob2" and so on until no file has that name.
                        sFileForeName = strip_numbers_at_end(sFileForeName) & ifileList
                        sAllPath = sFullPath & "\" & sFileForeName & sFileLastName
                        ifileList += 1
                    Loop
                    file_save(sAllPath)
                Else
                    ' Cancel is the only path that returns False, which stops cmdButtonPair_Click
                    ' from saving the pressed half.
                    bResult = False
                End If
            Else
                file_save(sAllPath)
            End If

        Catch ex As Exception
            MsgBox("Error:" & ex.ToString, MsgBoxStyle.OkOnly, "Unhandled Error")
        End Try
        ' Cleared here rather than inside the Try, so an exception cannot leave scale_and_crop
        ' suppressed.
        gbNoTXTChangeTrig = False
        Return bResult
    End Function

    ''' <summary>
    ''' Removes the longest suffix that IsNumeric accepts. An empty name skips the loop and returns
    ''' "", and a name of digits only, such as "123", also returns "".
    ''' </summary>
    Public Function strip_numbers_at_end(ByVal sName As String) As String
        Dim iNumer As Integer = 0

        ' The suffix grows one character at a time from the right and stops at the first length
        ' that is not numeric. In "knob12", "2" and "12" pass and "b12" fails, so 2 characters are
        ' removed.
        Do While iNumer < sName.Length AndAlso IsNumeric(sName.Substring(sName.Length - (iNumer + 1), (iNumer + 1)))
            iNumer += 1
        Loop
        Return sName.Substring(0, sName.Length - iNumer)

    End Function

    ''' <summary>
    ''' Saves imgResult as PNG at sPath, creating the folder first. A file that another process
    ''' holds open is not touched; a message is shown instead.
    ''' </summary>
    Public Sub file_save(ByVal sPath As String)
        Try
            Try
                ' MkDir throws when the folder already exists, and that error is ignored on
                ' purpose.
                MkDir(Path.GetDirectoryName(sPath))
            Catch ex As Exception
            End Try

            ' A file that does not exist yet is written without the lock test, because IsFileOpen
            ' would report a missing file as open.
            If Not File.Exists(sPath) OrElse Not IsFileOpen(sPath) Then
                imgResult.Save(Path.GetFullPath(sPath), Imaging.ImageFormat.Png)
            Else
                MsgBox("The file: '" & Path.GetFileName(sPath) & "' is open (Maybe it's in use in HSTouch)" & vbCrLf _
                       & vbCrLf _
                       & "Close HSTouch or try a differet filename!", MsgBoxStyle.OkOnly, "File Open")
            End If

        Catch ex As Exception
            MsgBox("Error:" & ex.ToString, MsgBoxStyle.OkOnly, "File Save Error")
        End Try
    End Sub

    ''' <summary>
    ''' Tries an exclusive read open. Any failure, including sharing violations, a missing file or
    ''' denied access, returns True.
    ''' </summary>
    Private Function IsFileOpen(ByVal filename As String) As Boolean
        Try
            File.Open(filename, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            FileClose(1)
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Each clipboard save button needs a selected skin, a non-empty name field and a PNG read from
    ''' the clipboard. The pair buttons and the displacement box depend on the PowerPoint state
    ''' instead.
    ''' </summary>
    Public Sub enable_buttons()
        If lstSkins.SelectedItem Is Nothing Then
            cmdStatusButtonPair.Enabled = False
            cmdButtonPair.Enabled = False
            cmdBackgrounds.Enabled = False
            cmdGraphics.Enabled = False
            cmdButtonsNorm.Enabled = False
            cmdButtonsPressed.Enabled = False

            cmdSlidersBackground.Enabled = False
            cmdSlidersButton.Enabled = False
        Else

            ' The same pattern repeats for each group: an empty name always disables, otherwise
            ' the button follows mbImagePresent.
            If txtBackgrounds.Text = "" Then
                cmdBackgrounds.Enabled = False
            Else
                cmdBackgrounds.Enabled = mbImagePresent
            End If

            If txtGraphics.Text = "" Then
                cmdGraphics.Enabled = False
            Else
                cmdGraphics.Enabled = mbImagePresent
            End If

            If txtButtons.Text = "" Then
                cmdButtonsNorm.Enabled = False
                cmdButtonsPressed.Enabled = False
            Else
                cmdButtonsNorm.Enabled = mbImagePresent
                cmdButtonsPressed.Enabled = mbImagePresent
            End If

            If txtSliders.Text = "" Then
                cmdSlidersBackground.Enabled = False
                cmdSlidersButton.Enabled = False
            Else
                cmdSlidersBackground.Enabled = mbImagePresent
                cmdSlidersButton.Enabled = mbImagePresent
            End If

            ' The pair buttons and the displacement box are updated only while PowerPoint is
            ' attached; without it they keep whatever state they last had.
            If Not objPPTApp Is Nothing Then
                If objPPTApp.ActiveWindow.Selection.Type <> PowerPoint.PpSelectionType.ppSelectionNone Then
                    If objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionShapes Or objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionText Then
                        txtDisplacement.Enabled = False
                        ' A displacement needs at least two shapes, because shape 1 never moves.
                        If objPPTApp.ActiveWindow.Selection.ShapeRange.Count > 1 Then
                            txtDisplacement.Enabled = True
                        End If
                        cmdButtonPair.Enabled = False
                        If objPPTApp.ActiveWindow.Selection.ShapeRange.Count > 0 Then
                            If Not txtButtonPair.Text = "" Then
                                cmdButtonPair.Enabled = True
                            End If
                        End If
                    End If
                End If

                ' The status pair depends on mShapeRangeButton having been set, not on the current
                ' selection.
                cmdStatusButtonPair.Enabled = False
                If Not mShapeRangeButton Is Nothing Then
                    If Not txtStatusButtonPair.Text = "" Then
                        cmdStatusButtonPair.Enabled = True
                    End If
                End If


            End If
        End If
        ' Evaluated on every path, including when no skin is selected, because slide sizing needs
        ' only PowerPoint.
        cmdSetSlideSize.Enabled = Not objPPTApp Is Nothing

    End Sub

    ''' <summary>
    ''' One handler for all name fields, so typing a name, or save_picture writing back a renamed
    ''' one, re-evaluates the buttons.
    ''' </summary>
    Private Sub ALL_txtFields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtSliders.TextChanged, txtButtons.TextChanged, _
        txtStatusButtonPair.TextChanged, txtBackgrounds.TextChanged, txtGraphics.TextChanged, txtButtonPair.TextChanged
        enable_buttons()
    End Sub


    ''' <summary>
    ''' The skin list is rebuilt each time it opens, so folders added meanwhile appear.
    ''' </summary>
    Private Sub lstSkins_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSkins.DropDown
        fill_skins_list()
    End Sub

    Private Sub lstSkins_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSkins.SelectedIndexChanged
        enable_buttons()
    End Sub

    Private Sub cmdGraphics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGraphics.Click
        ' Each save button passes its subfolder and a fixed suffix; the normal and pressed buttons
        ' share txtButtons and differ only in "-norm.png" and "-pressed.png".
        save_picture("\Graphics\", txtGraphics.Text, ".png")
    End Sub

    Private Sub cmdBackgrounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackgrounds.Click
        save_picture("\Backgrounds\", txtBackgrounds.Text, ".png")
    End Sub

    Private Sub cmdButtonsNorm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButtonsNorm.Click
        save_picture("\Buttons\", txtButtons.Text, "-norm.png")
    End Sub

    Private Sub cmdButtonsPressed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButtonsPressed.Click
        save_picture("\Buttons\", txtButtons.Text, "-pressed.png")
    End Sub

    Private Sub cmdSlidersButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlidersButton.Click
        save_picture("\Sliders\", txtSliders.Text, "-button.png")
    End Sub

    Private Sub cmdSlidersBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlidersBackground.Click
        save_picture("\Sliders\", txtSliders.Text, "-background.png")
    End Sub

    Private Sub ClearClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripMenuItem.Click
        Clipboard.Clear()
    End Sub

    Private Sub CopyPNGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPNGToolStripMenuItem.Click
        ' imgSelected is set by whichever picture box was right-clicked. SetImage stores it in the
        ' Bitmap format; Mono keeps nothing readable for a bare SetDataObject(image).
        Clipboard.SetImage(imgSelected)
    End Sub


    ''' <summary>
    ''' Lists each subfolder name of the root as a skin. Clearing the list drops the selection, so
    ''' enable_buttons runs afterwards.
    ''' </summary>
    Public Sub fill_skins_list()
        If Not lblRootPath.Text = "- not set -" And Not lblRootPath.Text = "" Then
            lstSkins.Items.Clear()
            ' GetDirectories throws if the path does not exist, and nothing here catches it.
            For Each D In IO.Directory.GetDirectories(lblRootPath.Text)
                lstSkins.Items.Add(IO.Path.GetFileName(D))
            Next
            enable_buttons()

        End If
    End Sub

    ''' <summary>
    ''' Opens the selected skin folder in Explorer; with no skin selected the path ends at the root
    ''' plus a backslash.
    ''' </summary>
    Private Sub cmdExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExplorer.Click
        Try

            ' Quoted, so a backslash reaches Explorer as it is (Mono splits arguments as a shell does).
            Process.Start("explorer.exe", """" & lblRootPath.Text & "\" & lstSkins.SelectedItem & """")

        Catch ex As Exception

            MsgBox("Can't start explorer : " & ex.ToString, MsgBoxStyle.OkOnly, "Error")
        End Try

    End Sub

    Private Sub cmdButtonPair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButtonPair.Click
        ' ==============================================
        ' In both normal and pressed mode the get_shaped
        ' functions stores the generated image in 
        ' imageResult.
        ' These image are again stored in two different
        ' picture boxes, which is used in the actual save
        ' function. Unfortunatly this function will overwright
        ' imgResult when called.

        ' ======================================
        ' So we fetch the normal button image from
        ' picResultNormal and the pressed one from
        ' PicResultPressed, and move each of them
        ' to imgResult before saving it.
        ' ======================================
        '
        imgResult = picResultNormal.Image

        ' If the norm file exists and the user picks a version number, txtButtonPair.Text is
        ' renamed, for example "ok" to "ok1", so the pressed file then uses the same "ok1" base.
        If save_picture("\Buttons\", txtButtonPair.Text, "-norm.png") Then

            imgResult = PicResultPressed.Image
            save_picture("\Buttons\", txtButtonPair.Text, "-pressed.png")

        End If


    End Sub

    ''' <summary>
    ''' Slide sizes are read again after the dialog, so the labels and the 150-dpi globals match any
    ''' change made there.
    ''' </summary>
    Private Sub cmdSetSlideSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetSlideSize.Click
        frmSlideSize.display()
        Detect_powerpoint()

    End Sub

    ''' <summary>
    ''' Unchecking one option and checking another both raise this event, so scale_and_crop runs for
    ''' each; the manual size boxes are only editable in manual mode.
    ''' </summary>
    Private Sub opt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optScaleToSlide.CheckedChanged, optScaleToShape.CheckedChanged, optScaleManual.CheckedChanged, optNoScale.CheckedChanged
        scale_and_crop()
        NumScaleHeight.Enabled = optScaleManual.Checked
        NumScaleWidth.Enabled = optScaleManual.Checked

    End Sub

    ''' <summary>
    ''' Returns early while save_picture is running, so value changes during a save do not
    ''' re-render.
    ''' </summary>
    Private Sub NumScale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumScaleWidth.ValueChanged, NumScaleHeight.ValueChanged, NumCropTop.ValueChanged, NumCropRight.ValueChanged, NumCropLeft.ValueChanged, NumCropBottom.ValueChanged
        If gbNoTXTChangeTrig Then
            Exit Sub
        End If
        scale_and_crop()
    End Sub

    ''' <summary>
    ''' Transparent-border cropping depends on cropping, so turning cropping off also clears it.
    ''' </summary>
    Private Sub chkCrop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCrop.CheckedChanged
        If Not sender.checked Then
            chkCropTranspBoarders.Checked = False
        End If
        scale_and_crop()

    End Sub

    ''' <summary>
    ''' Copies one value to all four sides. Each side that changes raises NumScale_ValueChanged, so
    ''' scale_and_crop can run up to four times.
    ''' </summary>
    Private Sub NumCropAll_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumCropAll.ValueChanged

        NumCropTop.Value() = NumCropAll.Value()
        NumCropBottom.Value() = NumCropAll.Value()
        NumCropLeft.Value() = NumCropAll.Value()
        NumCropRight.Value() = NumCropAll.Value()

    End Sub

    ''' <summary>
    ''' Right-click records which image the context menu acts on before the menu is shown at the
    ''' cursor.
    ''' </summary>
    Private Sub PicClipboard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
      Handles PicClipboard.MouseDown
        If (e.Button And MouseButtons.Right) = MouseButtons.Right Then
            imgSelected = PicClipboard.Image
            ContextMenuStrip1.Show(PicClipboard, PicClipboard.PointToClient(Cursor.Position))
        End If
    End Sub

    ''' <summary>
    ''' Same as for PicClipboard, so Copy PNG copies the result image when it was this box that was
    ''' right-clicked.
    ''' </summary>
    Private Sub PicResult_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
      Handles PicResult.MouseDown
        If (e.Button And MouseButtons.Right) = MouseButtons.Right Then
            imgSelected = PicResult.Image
            ContextMenuStrip1.Show(PicResult, PicResult.PointToClient(Cursor.Position))
        End If
    End Sub

End Class
