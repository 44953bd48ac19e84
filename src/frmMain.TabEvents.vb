' Handles the main form's events for the result previews, the tools window and the capture slots
' of tab 3. Clicking a capture slot copies the current PowerPoint selection to the clipboard,
' decodes the PNG found there into the slot's picture box and keeps the shape range in a field.
' Each capture or clear then calls read_shapes_tab_3. Pressing a result preview swaps in its
' pressed image, and imgTemp, which both preview pairs share, holds the original until release.
' Tab switches and positive displacement edits rerun the matching read routine.
Option Explicit On

Imports System
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Result Image

    'Safed shaperanges


#Region "Result Panel Stuff"

    ''' <summary>
    ''' Keeps the thumbnail pinned to the panel's bottom-right corner: a 400 x 300 panel with a 100
    ''' x 80 thumbnail puts it at Left 300, Top 220. Any exception during the resize is swallowed.
    ''' </summary>
    Private Sub PanResult_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanResult.Resize
        Try
            picResultThumb.Top = PanResult.Height - picResultThumb.Height
            picResultThumb.Left = PanResult.Width - picResultThumb.Width
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Alpha Crop Stuff"
    ''' <summary>
    ''' Reruns scale_and_crop on each toggle, in either direction.
    ''' </summary>
    Private Sub chkCropTranspBoarders_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCropTranspBoarders.CheckedChanged
        scale_and_crop()
    End Sub
#End Region

#Region "3D Status Button"
    Private Sub cmdStatusButtonPair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusButtonPair.Click
        ' imgResult is reassigned before each save_picture call, and the pressed image is saved
        ' only when saving the normal one returned True; with the text ok, the suffixes passed
        ' give ok-norm.png and ok-pressed.png.
        Try
            imgResult = picStatusResultNormal.Image
            If save_picture("\Buttons\", txtStatusButtonPair.Text, "-norm.png") = True Then
                imgResult = picStatusResultPressed.Image
                save_picture("\Buttons\", txtStatusButtonPair.Text, "-pressed.png")
            End If
        Catch ex As Exception
            MsgBox("Error Saving 3D Status Button" & vbCrLf & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Toolswindow"
    Private Sub cmdTools_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTools.Click
        frmTools.Show()
    End Sub
    Private Sub cmdTools_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdTools.MouseDown
        ' A right click also places the tools window at the form's left edge, a third of the way
        ' down: a form at Top 100 with Height 600 puts it at Top 300.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmTools.Show()
            frmTools.Top = Me.Top + Me.Height / 3
            frmTools.Left = Me.Left
        End If
    End Sub
#End Region


#Region "Unpressed Pressed Setup"

    ''' <summary>
    ''' While the mouse is held down the preview shows the pressed image, and imgTemp keeps the
    ''' normal one for MouseUp to put back; the control that gets MouseDown also gets the matching
    ''' MouseUp.
    ''' </summary>
    Private Sub picResultNormal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picResultNormal.MouseDown
        imgTemp = picResultNormal.Image
        picResultNormal.Image = PicResultPressed.Image
    End Sub

    Private Sub picResultNormal_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picResultNormal.MouseUp
        picResultNormal.Image = imgTemp
    End Sub

#End Region

#Region "Tab Events"
    Private Sub Tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab.SelectedIndexChanged
        ' Every tab switch rereads all tabs.
        read_all()
    End Sub

    Private Sub txtDisplacement_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisplacement.TextChanged
        ' Runs only once the form is shown, and only for text that Val reads as above zero, so
        ' empty, zero or non-numeric text such as abc leaves tab 2 as it is, while 12px counts as
        ' 12.
        If Me.Visible = True Then
            If Val(txtDisplacement.Text) > 0 Then
                read_shapes_tab_2()
            End If
        End If
    End Sub
#End Region

#Region "Selecting Images in Tab 3"

    Private Sub picButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picButton.MouseDown
        If ((e.Button And System.Windows.Forms.MouseButtons.Left) = _
            System.Windows.Forms.MouseButtons.Left) Then

            ' selOK is 0 when PowerPoint is not attached or nothing is selected, and the Nothing
            ' test comes first so ActiveWindow is not touched on a missing application.
            Dim selOK As Integer
            If objPPTApp Is Nothing Then
                selOK = 0
            ElseIf objPPTApp.ActiveWindow.Selection.Type = _
                    Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionNone Then
                selOK = 0
            Else
                selOK = 1
            End If
            ' Only a shape or text selection counts; any other selection kind falls to the
            ' clearing branch.
            If selOK AndAlso _
                (objPPTApp.ActiveWindow.Selection.Type = _
                 Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionShapes Or _
                 objPPTApp.ActiveWindow.Selection.Type = _
                 Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionText) Then

                mShapeRangeButton = objPPTApp.ActiveWindow.Selection.ShapeRange
                ' Copy has to run before the clipboard read, which then decodes PowerPoint's PNG
                ' rendering of the selected shapes.
                objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                picButton.Image = Image.FromStream(Clipboard.GetData("PNG"))
                enable_buttons()
            Else
                mShapeRangeButton = Nothing
                picButton.Image = Nothing
            End If

        Else
            ' Clicks with other mouse buttons clear the button slot.
            mShapeRangeButton = Nothing
            picButton.Image = Nothing
        End If
        enable_buttons()

        ' Tab 3 is reread after every click, whether the slot was filled or cleared.
        read_shapes_tab_3()
    End Sub

    Private Sub PicText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicText.MouseDown
        ' Left click captures the current shape or text selection as the text layer, as the button
        ' slot does; other buttons, no PowerPoint or no such selection clear it.
        If ((e.Button And System.Windows.Forms.MouseButtons.Left) = _
             System.Windows.Forms.MouseButtons.Left) AndAlso Not objPPTApp Is Nothing AndAlso _
            (objPPTApp.ActiveWindow.Selection.Type = Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionShapes Or _
             objPPTApp.ActiveWindow.Selection.Type = Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionText) Then
            mShapeRangeText = objPPTApp.ActiveWindow.Selection.ShapeRange
            objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
            PicText.Image = Image.FromStream(Clipboard.GetData("PNG"))
        Else
            mShapeRangeText = Nothing
            PicText.Image = Nothing

        End If
        read_shapes_tab_3()
    End Sub
    Private Sub PicNormal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNormal.MouseDown
        ' Left click captures the current selection as the normal image; as for the text slot,
        ' anything else clears it.
        If ((e.Button And System.Windows.Forms.MouseButtons.Left) = _
             System.Windows.Forms.MouseButtons.Left) AndAlso Not objPPTApp Is Nothing AndAlso _
            (objPPTApp.ActiveWindow.Selection.Type = Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionShapes Or _
             objPPTApp.ActiveWindow.Selection.Type = Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionText) Then
            mShapeRangeNormal = objPPTApp.ActiveWindow.Selection.ShapeRange
            objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
            PicNormal.Image = Image.FromStream(Clipboard.GetData("PNG"))
        Else
            mShapeRangeNormal = Nothing
            PicNormal.Image = Nothing
        End If
        read_shapes_tab_3()
    End Sub
    Private Sub PicPressed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicPressed.MouseDown
        ' Left click captures the current selection as the pressed image; as for the text slot,
        ' anything else clears it.
        If ((e.Button And System.Windows.Forms.MouseButtons.Left) = _
             System.Windows.Forms.MouseButtons.Left) AndAlso Not objPPTApp Is Nothing AndAlso _
            (objPPTApp.ActiveWindow.Selection.Type = Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionShapes Or _
             objPPTApp.ActiveWindow.Selection.Type = Microsoft.Office.Interop.PowerPoint.PpSelectionType.ppSelectionText) Then
            mShapeRangePressed = objPPTApp.ActiveWindow.Selection.ShapeRange
            objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
            PicPressed.Image = Image.FromStream(Clipboard.GetData("PNG"))
        Else
            mShapeRangePressed = Nothing
            PicPressed.Image = Nothing
        End If
        read_shapes_tab_3()
    End Sub

#End Region

#Region "3D Status unpressed-pressed"

    ''' <summary>
    ''' The same press preview as the result pair, sharing imgTemp with it.
    ''' </summary>
    Private Sub picStatusResultNormal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStatusResultNormal.MouseDown
        imgTemp = picStatusResultNormal.Image
        picStatusResultNormal.Image = picStatusResultPressed.Image
    End Sub

    Private Sub picStatusResultNormal_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStatusResultNormal.MouseUp
        picStatusResultNormal.Image = imgTemp
    End Sub
#End Region

#Region "Displacement text changed"

    Private Sub txtStatusDisplacement_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatusDisplacement.TextChanged
        ' Uses the same gating as the tab 2 displacement box, but reruns the tab 3 read.
        If Me.Visible = True Then
            If Val(txtStatusDisplacement.Text) > 0 Then
                read_shapes_tab_3()
            End If
        End If

    End Sub
#End Region

End Class
