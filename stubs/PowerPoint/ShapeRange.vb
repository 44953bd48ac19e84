' Stand-in for a running PowerPoint and its automation types: shapes, shape ranges and their formats.
' Copy() draws the range as PowerPoint would copy it for the program: a PNG at 150 ppi on the clipboard.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.PowerPoint

    Public Class Shape
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Colour As Color
        Public Property Selected As Boolean
        ''' <summary>
        ''' These format values and Colour sit on the shape itself in this stub; PowerPoint keeps
        ''' them in the shape's ThreeD, PictureFormat, Line and Fill objects.
        ''' </summary>
        Public Property BevelTopType As MsoBevelType = MsoBevelType.msoBevelNone
        Public Property ColorType As Integer = 1
        Public Property LineVisible As MsoTriState = MsoTriState.msoTrue

        Public ReadOnly Property ThreeD() As ThreeDFormat
            Get
                Return New ThreeDFormat(New List(Of Shape) From {Me})
            End Get
        End Property
    End Class

    Public Class ShapeRange

        Private ReadOnly mShapes As List(Of Shape)

        Public Sub New(ByVal lstShapes As List(Of Shape))
            mShapes = lstShapes
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Shape
            Get
                Return mShapes(index - 1)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mShapes.Count
            End Get
        End Property

        Public Property Left() As Single
            Get
                Return mShapes.Min(Function(s) s.Left)
            End Get
            Set(ByVal value As Single)
                Dim d = value - Left
                mShapes.ForEach(Sub(s) s.Left += d)
            End Set
        End Property

        Public Property Top() As Single
            Get
                Return mShapes.Min(Function(s) s.Top)
            End Get
            Set(ByVal value As Single)
                Dim d = value - Top
                mShapes.ForEach(Sub(s) s.Top += d)
            End Set
        End Property

        ''' <summary>
        ''' Read-only here, while PowerPoint's ShapeRange.Width and Height can also be set to resize
        ''' the range.
        ''' </summary>
        Public ReadOnly Property Width() As Single
            Get
                Return mShapes.Max(Function(s) s.Left + s.Width) - Left
            End Get
        End Property

        Public ReadOnly Property Height() As Single
            Get
                Return mShapes.Max(Function(s) s.Top + s.Height) - Top
            End Get
        End Property

        Public ReadOnly Property ThreeD() As ThreeDFormat
            Get
                Return New ThreeDFormat(mShapes)
            End Get
        End Property

        Public ReadOnly Property PictureFormat() As PictureFormat
            Get
                Return New PictureFormat(mShapes)
            End Get
        End Property

        Public ReadOnly Property Line() As LineFormat
            Get
                Return New LineFormat(mShapes)
            End Get
        End Property

        Public Sub [Select](Optional ByVal Replace As MsoTriState = MsoTriState.msoTrue)
            If Replace = MsoTriState.msoTrue Then Call New Selection().Unselect()
            mShapes.ForEach(Sub(s) s.Selected = True)
        End Sub

        Public Sub ZOrder(ByVal ZOrderCmd As MsoZOrderCmd)
            Dim lstAll = Presentation.Running.Shapes
            Dim lstMine = lstAll.FindAll(Function(s) mShapes.Contains(s))
            Select Case ZOrderCmd
                Case MsoZOrderCmd.msoBringToFront
                    lstAll.RemoveAll(Function(s) lstMine.Contains(s))
                    lstAll.AddRange(lstMine)
                Case MsoZOrderCmd.msoSendToBack
                    lstAll.RemoveAll(Function(s) lstMine.Contains(s))
                    lstAll.InsertRange(0, lstMine)
                Case MsoZOrderCmd.msoBringForward
                    For i = lstAll.Count - 2 To 0 Step -1
                        If lstMine.Contains(lstAll(i)) AndAlso Not lstMine.Contains(lstAll(i + 1)) Then Swap(lstAll, i)
                    Next
                Case MsoZOrderCmd.msoSendBackward
                    For i = 1 To lstAll.Count - 1
                        If lstMine.Contains(lstAll(i)) AndAlso Not lstMine.Contains(lstAll(i - 1)) Then Swap(lstAll, i - 1)
                    Next
            End Select
        End Sub

        ''' <summary>Points to pixels at 150 ppi.</summary>
        Private Shared Function Px(ByVal points As Single) As Integer
            Return CInt(Math.Round(CDbl(points) * 150 / 72))
        End Function

        Private Shared Sub Swap(ByVal lst As List(Of Shape), ByVal i As Integer)
            Dim o = lst(i)
            lst(i) = lst(i + 1)
            lst(i + 1) = o
        End Sub

        ''' <summary>
        ''' Draws the range's shapes, back to front, at 150 ppi on a transparent bitmap the size of their
        ''' bounding box and puts it on the clipboard as PNG bytes under the format name "PNG".
        ''' </summary>
        Public Sub Copy()
            ' PowerPoint's Copy puts the shapes on the clipboard in several formats. This stub
            ' puts only a PNG there, under the name "PNG". It draws every shape as a filled
            ' rectangle, with a bevel as two bands and the outline as a one-pixel black frame.
            Dim bmp As New Bitmap(Math.Max(1, Px(Width)), Math.Max(1, Px(Height)))
            Using gr = Graphics.FromImage(bmp)
                For Each oShape In Presentation.Running.Shapes.FindAll(Function(s) mShapes.Contains(s))
                    Dim rc As New Rectangle(Px(oShape.Left - Left), Px(oShape.Top - Top), Px(oShape.Width), Px(oShape.Height))
                    Dim clr = oShape.Colour
                    If oShape.ColorType = 2 Then
                        Dim g = CInt(clr.R * 0.3 + clr.G * 0.59 + clr.B * 0.11)
                        clr = Color.FromArgb(clr.A, g, g, g)
                    End If
                    Using br As New SolidBrush(clr)
                        gr.FillRectangle(br, rc)
                    End Using
                    ' A raised (Circle) bevel is light at the top and dark at the bottom; SoftRound, the
                    ' pressed look, the other way round.
                    If oShape.BevelTopType <> MsoBevelType.msoBevelNone Then
                        Dim iBand = Math.Max(1, Math.Min(rc.Width, rc.Height) \ 8)
                        Dim clrTop = If(oShape.BevelTopType = MsoBevelType.msoBevelCircle, Color.FromArgb(140, Color.White), Color.FromArgb(140, Color.Black))
                        Dim clrBottom = If(oShape.BevelTopType = MsoBevelType.msoBevelCircle, Color.FromArgb(140, Color.Black), Color.FromArgb(140, Color.White))
                        Using brTop As New SolidBrush(clrTop), brBottom As New SolidBrush(clrBottom)
                            gr.FillRectangle(brTop, rc.X, rc.Y, rc.Width, iBand)
                            gr.FillRectangle(brBottom, rc.X, rc.Bottom - iBand, rc.Width, iBand)
                        End Using
                    End If
                    If oShape.LineVisible = MsoTriState.msoTrue Then
                        gr.DrawRectangle(Pens.Black, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                    End If
                Next
            End Using
            Dim ms As New MemoryStream()
            bmp.Save(ms, Imaging.ImageFormat.Png)
            bmp.Dispose()
            ms.Position = 0
            Clipboard.SetData("PNG", ms)
        End Sub

    End Class

    Public Class ThreeDFormat
        Private ReadOnly mShapes As List(Of Shape)

        Public Sub New(ByVal lstShapes As List(Of Shape))
            mShapes = lstShapes
        End Sub

        Public Property BevelTopType() As MsoBevelType
            Get
                Return mShapes(0).BevelTopType
            End Get
            Set(ByVal value As MsoBevelType)
                mShapes.ForEach(Sub(s) s.BevelTopType = value)
            End Set
        End Property
    End Class

    Public Class PictureFormat
        Private ReadOnly mShapes As List(Of Shape)

        Public Sub New(ByVal lstShapes As List(Of Shape))
            mShapes = lstShapes
        End Sub

        Public Property ColorType() As Integer
            Get
                Return mShapes(0).ColorType
            End Get
            Set(ByVal value As Integer)
                mShapes.ForEach(Sub(s) s.ColorType = value)
            End Set
        End Property
    End Class

    Public Class LineFormat
        Private ReadOnly mShapes As List(Of Shape)

        Public Sub New(ByVal lstShapes As List(Of Shape))
            mShapes = lstShapes
        End Sub

        Public Property Visible() As MsoTriState
            Get
                Return mShapes(0).LineVisible
            End Get
            Set(ByVal value As MsoTriState)
                mShapes.ForEach(Sub(s) s.LineVisible = value)
            End Set
        End Property
    End Class

End Namespace
