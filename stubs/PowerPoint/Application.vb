' Stand-in for a running PowerPoint and its automation types: the application, its window, selection and
' the one running presentation, read from the text file that the environment variable POWERPOINT_STANDIN names.
Imports System.Drawing
Imports System.IO

Namespace Microsoft.Office.Interop.PowerPoint

    Public Enum PpSelectionType
        ppSelectionNone = 0
        ppSelectionSlides = 1
        ppSelectionShapes = 2
        ppSelectionText = 3
    End Enum

    Public Class Application

        Public ReadOnly Property Caption() As String
            Get
                Return Presentation.Running.Name & " - PowerPoint"
            End Get
        End Property

        Public ReadOnly Property ActiveWindow() As DocumentWindow
            Get
                Return New DocumentWindow()
            End Get
        End Property

        Public ReadOnly Property ActivePresentation() As Presentation
            Get
                Return Presentation.Running
            End Get
        End Property

        Public ReadOnly Property CommandBars() As Microsoft.Office.Core.CommandBars
            Get
                Return New Microsoft.Office.Core.CommandBars()
            End Get
        End Property

    End Class

    Public Class DocumentWindow

        Public ReadOnly Property Selection() As Selection
            Get
                Return New Selection()
            End Get
        End Property

    End Class

    Public Class PageSetup
        Public Property SlideWidth As Single
        Public Property SlideHeight As Single
    End Class

    Public Class Selection

        Public ReadOnly Property Type() As PpSelectionType
            Get
                If ShapeRange.Count = 0 Then Return PpSelectionType.ppSelectionNone
                Return PpSelectionType.ppSelectionShapes
            End Get
        End Property

        Public ReadOnly Property ShapeRange() As ShapeRange
            Get
                Return New ShapeRange(Presentation.Running.Shapes.FindAll(Function(s) s.Selected))
            End Get
        End Property

        Public Sub Unselect()
            For Each oShape In Presentation.Running.Shapes
                oShape.Selected = False
            Next
        End Sub

    End Class

    ''' <summary>
    ''' The running presentation. Shapes are kept in z-order, the first at the back. When the file's
    ''' time stamp changes it is read again into the same shape objects, matched by name.
    ''' </summary>
    Public Class Presentation

        Private Shared mRunning As Presentation
        Private mFile As String
        Private mStamp As Date

        Public Property Name As String = ""
        Public ReadOnly Property PageSetup As New PageSetup()
        Public ReadOnly Property Shapes As New List(Of Shape)

        Public Shared ReadOnly Property Running() As Presentation
            Get
                Dim sFile = Environment.GetEnvironmentVariable("POWERPOINT_STANDIN")
                If mRunning Is Nothing OrElse mRunning.mFile <> sFile Then
                    mRunning = New Presentation With {.mFile = sFile}
                End If
                If File.GetLastWriteTimeUtc(sFile) <> mRunning.mStamp Then mRunning.Read()
                Return mRunning
            End Get
        End Property

        ''' <summary>
        ''' First line: name, slide width, slide height (points). Then a line a shape: name, left, top,
        ''' width, height, colour (a name or #RRGGBB), and * when it is selected. Lines starting with # are
        ''' comments.
        ''' </summary>
        Private Sub Read()
            mStamp = File.GetLastWriteTimeUtc(mFile)
            Dim lstRead As New List(Of Shape)
            Dim bHeader As Boolean = True
            Dim num = Function(x As String) Single.Parse(x, Globalization.CultureInfo.InvariantCulture)
            For Each sLine In File.ReadAllLines(mFile)
                If sLine.Trim() = "" OrElse sLine.TrimStart().StartsWith("#") Then Continue For
                Dim f = Array.ConvertAll(sLine.Split(","c), Function(x) x.Trim())
                If bHeader Then
                    Name = f(0)
                    PageSetup.SlideWidth = num(f(1))
                    PageSetup.SlideHeight = num(f(2))
                    bHeader = False
                    Continue For
                End If
                Dim oShape = Shapes.Find(Function(s) s.Name = f(0))
                If oShape Is Nothing Then oShape = New Shape With {.Name = f(0)}
                oShape.Left = num(f(1))
                oShape.Top = num(f(2))
                oShape.Width = num(f(3))
                oShape.Height = num(f(4))
                oShape.Colour = ColorTranslator.FromHtml(f(5))
                oShape.Selected = f.Length > 6 AndAlso f(6) = "*"
                lstRead.Add(oShape)
            Next
            Shapes.Clear()
            Shapes.AddRange(lstRead)
        End Sub

    End Class

End Namespace
