' Implements a small floating toolbar that runs commands in a running PowerPoint instance.
' Hovering a button stores its command name in sLastButtonMouse. A click, or the form's
' activation, then passes that name to executeMso. executeMso either hides the form, applies one
' of four formatting changes itself to the selected shapes, or hands the name to doExecuteMSO to
' run as a built-in Office command. Leaving a button, moving over empty areas or moving over the
' header clears the stored name, so a click only acts while a button is armed. The header panel
' drags the form, turn_form flips it between a horizontal and a vertical strip, and the location
' and orientation are saved on close and restored on load.
Imports Microsoft.Office.Interop.PowerPoint
Imports Office = Microsoft.Office.Core

Public Class frmTools

    ''' <summary>
    ''' True only between a MouseDown and a MouseUp on HeaderPanel; while it is set, header
    ''' MouseMove events drag the form.
    ''' </summary>
    Dim mMusNede As Boolean
    ''' <summary>
    ''' Pointer position inside HeaderPanel at the MouseDown, in panel coordinates; mYpos is the
    ''' vertical counterpart.
    ''' </summary>
    Dim mXpos As Long
    Dim mYpos As Long
    ''' <summary>
    ''' Command name of the button under the pointer. Each MouseEnter handler sets it, and it is
    ''' cleared to empty when the pointer leaves or moves off the buttons, or after a command has
    ''' run; empty means nothing is armed.
    ''' </summary>
    Dim sLastButtonMouse As String
    ''' <summary>
    ''' True while the form is a horizontal strip. turn_form keeps it in step and it is saved on
    ''' close. Its initial True must match the designer layout, because Load turns the form only
    ''' when the saved value differs.
    ''' </summary>
    Public mFormHorisontal As Boolean = True


    ''' <summary>
    ''' If a press both activates the form and raises Click, whichever handler runs first executes
    ''' the armed command; executeMso then clears the name, so the other handler does nothing.
    ''' </summary>
    Private Sub frmTools_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If sLastButtonMouse <> "" Then
            executeMso(sLastButtonMouse)
        End If
    End Sub

    ''' <summary>
    ''' Takes a command name from the hover handlers; any exception from the PowerPoint calls is
    ''' swallowed.
    ''' </summary>
    Public Sub executeMso(ByVal s As String)

        Try

            If s = "Exit" Then
                Me.Hide()

            Else
                ' Attaches to the already running PowerPoint instance on every call rather than
                ' reusing an earlier one; with no instance running the call throws and the Catch
                ' ends the command.
                objPPTApp = GetObject(, "PowerPoint.Application")
                If objPPTApp Is Nothing = False Then
                    ' Four names are handled here by setting properties on the selection; every
                    ' other name, such as "ShapesUnion", is passed to ExecuteMso unchanged.
                    Select Case s
                        Case "Greyscale"
                            ' A text selection inside a shape still exposes a ShapeRange, so both
                            ' selection types are accepted; any other selection type makes the
                            ' command a silent no-op. The same guard repeats in the next three
                            ' cases.
                            If objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionShapes Or _
                                objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionText Then
                                objPPTApp.ActiveWindow.Selection.ShapeRange.PictureFormat.ColorType = 2
                            End If
                        Case "3DOut"
                            If objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionShapes Or _
                                    objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionText Then
                                ' Sets the top bevel of the selected shapes to the circle type;
                                ' "3DIn" below uses the soft round type instead.
                                objPPTApp.ActiveWindow.Selection.ShapeRange.ThreeD.BevelTopType = Office.MsoBevelType.msoBevelCircle
                            End If
                        Case "3DIn"
                            If objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionShapes Or _
                               objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionText Then
                                objPPTApp.ActiveWindow.Selection.ShapeRange.ThreeD.BevelTopType = Office.MsoBevelType.msoBevelSoftRound
                            End If
                        Case "NoShapeOutline"
                            If objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionShapes Or _
                                  objPPTApp.ActiveWindow.Selection.Type = PpSelectionType.ppSelectionText Then
                                ' Hides the outline of the selected shapes by making their line
                                ' invisible.
                                objPPTApp.ActiveWindow.Selection.ShapeRange.Line.Visible = Office.MsoTriState.msoFalse
                            End If

                        Case Else
                            doExecuteMSO(s)
                    End Select

                End If
            End If

        Catch ex As Exception

        End Try
        ' Because this runs outside the Try, it also runs after a swallowed exception, so a failed
        ' command is not retried by the next Activated or Click.
        sLastButtonMouse = ""

    End Sub

    ''' <summary>
    ''' Runs a built-in Office command by its id on objPPTApp, which must already be set, as
    ''' executeMso does before calling it. Errors are read from Err instead of being thrown.
    ''' </summary>
    Public Sub doExecuteMSO(ByVal s As String)

        ' На случай выделения объекта
        On Error Resume Next
        objPPTApp.CommandBars.ExecuteMso(s)
        ' Error 5 is treated as an unknown command id: the name is cleared and the user is told.
        ' Any other error only beeps, and success returns silently.
        If Err.Number = 5 Then
            sLastButtonMouse = ""
            MsgBox("Unknown Mso Commond: " & s, vbExclamation)
        ElseIf Err.Number = 0 Then
            Exit Sub
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Records where in the header the button went down, so MouseMove can keep that point under the
    ''' pointer.
    ''' </summary>
    Private Sub panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles HeaderPanel.MouseDown
        mMusNede = True
        mXpos = e.X
        mYpos = e.Y
    End Sub

    Private Sub panel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles HeaderPanel.MouseMove
        If mMusNede = True Then
            ' e.X is relative to the panel, which moves with the form, so the form shifts by the
            ' distance the pointer has strayed from the grab point. Example: pressed at X 10, a
            ' move to X 15 adds 5 to Left, after which the grab point is under the pointer again.
            Me.Left = Me.Left - mXpos + e.X
            Me.Top = Me.Top - mYpos + e.Y
        End If
        ' Any movement over the header disarms a hovered command, so a drag cannot trigger one.
        sLastButtonMouse = ""
    End Sub

    Private Sub panel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles HeaderPanel.MouseUp
        mMusNede = False
    End Sub

    Private Sub bHV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bHV.Click
        turn_form()
    End Sub

    ''' <summary>
    ''' Flips orientation by docking the header on the other side, restacking the toolstrip and
    ''' swapping the form's long side with its 25-pixel short side. The current state is read from
    ''' HeaderPanel.Dock, not from mFormHorisontal; the flag is only updated to match.
    ''' </summary>
    Public Sub turn_form()
        Dim iH As Integer = Me.Height
        Dim iW As Integer = Me.Width


        If HeaderPanel.Dock = Windows.Forms.DockStyle.Left Then
            HeaderPanel.Dock = Windows.Forms.DockStyle.Top
            ToolStrip.LayoutStyle = Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
            ' Example: a horizontal strip 400 wide and 25 high becomes 25 wide and 400 high, and
            ' turning back restores 400 by 25.
            Me.Height = iW
            Me.Width = 25
            mFormHorisontal = False
        Else
            HeaderPanel.Dock = Windows.Forms.DockStyle.Left
            ToolStrip.LayoutStyle = Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
            Me.Height = 25
            Me.Width = iH
            mFormHorisontal = True
        End If

    End Sub

    ''' <summary>
    ''' Leaving any command button disarms it, so a later click on the form does not run the last
    ''' hovered command.
    ''' </summary>
    Private Sub All_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSubst.MouseLeave, _
                                                                                            bAdd.MouseLeave, _
                                                                                            bCopyStyle.MouseLeave, _
                                                                                            bPasteStyle.MouseLeave, _
                                                                                            bExit.MouseLeave, _
                                                                                            bTop.MouseLeave, bBottom.MouseLeave, bFwd.MouseLeave, bBwd.MouseLeave, _
                                                                                            bAlignLeft.MouseLeave, bAlignTop.MouseLeave, bAlignCenter.MouseLeave, bAlignHorisontal.MouseLeave, _
                                                                                            bNoBoarder.MouseLeave, bTextCenter.MouseLeave, _
                                                                                            bTranspColor.MouseLeave, bProp.MouseLeave, _
                                                                                            b3DOut.MouseLeave, b3DIn.MouseLeave, _
                                                                                            bGrey.MouseLeave, _
                                                                                            bCrop.MouseLeave


        sLastButtonMouse = ""
    End Sub

    Private Sub All_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSubst.Click, _
                                                                                        bAdd.Click, _
                                                                                        bCopyStyle.Click, _
                                                                                        bPasteStyle.Click, _
                                                                                        bExit.Click, _
                                                                                        bTop.Click, bBottom.Click, bFwd.Click, bBwd.Click, _
                                                                                        bAlignLeft.Click, bAlignTop.Click, bAlignCenter.Click, bAlignHorisontal.Click, _
                                                                                        bNoBoarder.Click, _
                                                                                        bTextCenter.Click, _
                                                                                        bTranspColor.Click, bProp.Click, _
                                                                                        b3DOut.Click, b3DIn.Click, _
                                                                                        bGrey.Click, _
                                                                                        bCrop.Click


        ' Nothing runs unless a MouseEnter armed a name that no later leave or move cleared, or if
        ' Activated already ran the command and cleared it.
        If sLastButtonMouse <> "" Then
            executeMso(sLastButtonMouse)
        End If


    End Sub

    ''' <summary>
    ''' Each MouseEnter handler arms one command name. Office command ids go on to ExecuteMso, while
    ''' "Exit", "3DOut", "3DIn", "Greyscale" and "NoShapeOutline" are matched by executeMso first.
    ''' </summary>
    Private Sub bAdd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAdd.MouseEnter
        sLastButtonMouse = "ShapesUnion"
    End Sub

    Private Sub bSubst_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSubst.MouseEnter
        sLastButtonMouse = "ShapesSubtract"
    End Sub

    Private Sub bExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bExit.MouseEnter
        sLastButtonMouse = "Exit"
    End Sub

    Private Sub Other_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                                                                framePanel.MouseMove, _
                                                                ToolStrip.MouseMove, bHV.MouseMove
        ' Mono also sends the strip and the frame MouseMove while the pointer is on a button: that keeps it armed.
        Dim oItem = If(sender Is bHV, Nothing, ToolStrip.GetItemAt(ToolStrip.PointToClient(sender.PointToScreen(e.Location))))
        ' A move over the strip or frame keeps the armed name when the point resolves to a command
        ' button. Over bHV, empty space or a non-button item the name is cleared; for a bHV sender
        ' the lookup is skipped, so it always clears.
        If TypeOf oItem Is ToolStripButton AndAlso oItem IsNot bHV Then Exit Sub
        sLastButtonMouse = ""
    End Sub

    Private Sub bTop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bTop.MouseEnter
        sLastButtonMouse = "ObjectBringToFront"
    End Sub

    Private Sub bFwd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bFwd.MouseEnter
        sLastButtonMouse = "ObjectBringForward"
    End Sub

    Private Sub bBottom_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bBottom.MouseEnter
        sLastButtonMouse = "ObjectSendToBack"
    End Sub

    Private Sub bBwd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bBwd.MouseEnter
        sLastButtonMouse = "ObjectSendBackward"
    End Sub

    Private Sub bCopyStyle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCopyStyle.MouseEnter
        sLastButtonMouse = "PickUpStyle"
    End Sub

    Private Sub bPasteStyle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bPasteStyle.MouseEnter
        sLastButtonMouse = "PasteApplyStyle"
    End Sub

    Private Sub bAlignLeft_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignLeft.MouseEnter
        sLastButtonMouse = "ObjectsAlignLeftSmart"
    End Sub

    Private Sub bAlignTop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignTop.MouseEnter
        sLastButtonMouse = "ObjectsAlignTopSmart"
    End Sub

    Private Sub bAlignCenter_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignCenter.MouseEnter
        sLastButtonMouse = "AlignDistributeVertically"

    End Sub
    Private Sub bAlignHorisontal_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignHorisontal.MouseEnter
        sLastButtonMouse = "AlignDistributeHorizontally"
    End Sub

    Private Sub bNoBoarder_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bNoBoarder.MouseEnter
        sLastButtonMouse = "NoShapeOutline"
    End Sub

    Private Sub bTextCenter_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bTextCenter.MouseEnter
        sLastButtonMouse = "AlignCenter"
    End Sub
    Private Sub bTranspColor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bTranspColor.MouseEnter
        sLastButtonMouse = "PictureSetTransparentColor"
    End Sub

    Private Sub bProp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bProp.MouseEnter
        sLastButtonMouse = "_3DBevelOptionsDialog"
    End Sub

    Private Sub b3DOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b3DOut.MouseEnter
        sLastButtonMouse = "3DOut"
    End Sub

    Private Sub b3DIn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b3DIn.MouseEnter
        sLastButtonMouse = "3DIn"
    End Sub

    Private Sub bGrey_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bGrey.MouseEnter
        sLastButtonMouse = "Greyscale"
    End Sub

    Private Sub bCrop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCrop.MouseEnter
        sLastButtonMouse = "PictureCrop"
    End Sub

    Private Sub frmTools_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stores location and orientation in the user settings for the next Load to restore.
        My.Settings.frmToolsLocation = Me.Location
        My.Settings.FormHorisontal = mFormHorisontal
    End Sub

    Private Sub frmTools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Manual, so the saved location is kept: Mono applies CenterScreen after Load, not before it.
        Me.StartPosition = FormStartPosition.Manual
        ' Set before the orientation turn, which changes the size but not the Location.
        Me.Location = My.Settings.frmToolsLocation
        ' mFormHorisontal still holds its default True here, so a saved False turns the form once
        ' into the vertical layout.
        If My.Settings.FormHorisontal <> mFormHorisontal Then
            Call turn_form()
        End If

    End Sub

End Class
