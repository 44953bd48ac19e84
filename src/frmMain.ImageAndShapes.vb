' Turns the clipboard image and PowerPoint selections into scaled, cropped result previews.
' scale_and_crop reads the size options and crop margins and draws imgClipboard into a new bitmap
' stored in imgResult. When transparent-border cropping is on, it takes its margins from the
' iTransp fields that detect_transparant_boarders fills. The read_shapes methods copy PowerPoint
' shapes to the clipboard and call get_shapes_and_process, and the preview boxes take imgResult
' after each call. Tabs 2 and 3 run several passes, changing the button's bevel and shifting
' shapes in between, then put the shapes back and process once more. check_3Dstatus_shapes drops
' stored shape references that no longer respond; objPPTApp, iShape1Width/Height, the mShapeRange
' fields, imgClipboard and imgResult are shared by all of them.
Imports PowerPoint = Microsoft.Office.Interop.PowerPoint

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a target size, applies crop margins in source pixels, and stretches the rest of the
    ''' source over the whole new bitmap. When mbImagePresent is false the clipboard image is passed
    ''' through as is. Any failure ends in the single message box, such as text CInt cannot read, a
    ''' zero size, or a crop value beyond a spin box's limits.
    ''' </summary>
    Public Sub scale_and_crop()

        Dim NewHeigth As Integer
        Dim newWidth As Integer
        Dim bmpClipboard As Bitmap
        Dim gr As Graphics
        Dim attr As Imaging.ImageAttributes
        Dim iCropTop, iCropLeft, iCropBottom, iCropRight As Integer

        System.Diagnostics.Debug.WriteLine("Enter scale_and_crop")

        Try
            If mbImagePresent Then

                If Tab.SelectedIndex = 2 And mShapeRangeButton IsNot Nothing Then
                    ' On the 3D Status Button tab, the output size follows the button's share of the slide.
                    ' Example: a shape 360 points wide on a 720-point slide gives half of
                    ' gSlideWidth_150.
                    NumScaleWidth.Text = Round(mShapeRangeButton.Width / objPPTApp.ActivePresentation.PageSetup.SlideWidth * gSlideWidth_150, 0)
                    NumScaleHeight.Text = Round(mShapeRangeButton.Height / objPPTApp.ActivePresentation.PageSetup.SlideHeight * gSlideHeight_150, 0)
                Else
                    ' No-scale keeps the clipboard size. Scale-to-shape falls back to the
                    ' clipboard size when no shape size has been read (either value 0), and the
                    ' custom branch does the same when either box reads as 0. So none of these
                    ' branches passes a zero size on to New Bitmap.
                    If optNoScale.Checked Then
                        NumScaleHeight.Text = imgClipboard.Height
                        NumScaleWidth.Text = imgClipboard.Width
                    ElseIf optScaleToSlide.Checked Then
                        NumScaleHeight.Text = gSlideHeight_150
                        NumScaleWidth.Text = gSlideWidth_150
                    ElseIf optScaleToShape.Checked Then
                        If iShape1Height = 0 Or iShape1Width = 0 Then
                            NumScaleHeight.Text = imgClipboard.Height
                            NumScaleWidth.Text = imgClipboard.Width
                        Else
                            NumScaleHeight.Text = iShape1Height
                            NumScaleWidth.Text = iShape1Width
                        End If
                    Else
                        ' Val("abc") is 0, so such text is replaced. Val("12px") gives 12 and the
                        ' text is kept, and CInt below then throws on it.
                        If Val(NumScaleHeight.Text) = 0 Or Val(NumScaleWidth.Text) = 0 Then
                            NumScaleHeight.Text = imgClipboard.Height
                            NumScaleWidth.Text = imgClipboard.Width
                        End If
                    End If
                End If


                ' Drawing from a Bitmap copy leaves imgClipboard itself untouched; the copy is
                ' disposed after drawing.
                bmpClipboard = New Bitmap(imgClipboard)
                newWidth = CInt(NumScaleWidth.Text)

                NewHeigth = CInt(NumScaleHeight.Text)

                Dim bmpResult As New Bitmap(newWidth, NewHeigth)
                gr = Graphics.FromImage(bmpResult)
                attr = New System.Drawing.Imaging.ImageAttributes
                ' With TileFlipXY the bicubic filter samples mirrored edge pixels instead of the
                ' empty area outside the source, which keeps a fringe off the result's edges.
                attr.SetWrapMode(Drawing2D.WrapMode.TileFlipXY)
                gr.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                gr.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                gr.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                gr.CompositingMode = Drawing2D.CompositingMode.SourceOver

                ' Copies the margins from detect_transparant_boarders into the crop boxes and
                ' forces manual cropping on. The iTransp values are not recomputed here, so they
                ' must already match the current clipboard image.
                If Me.chkCropTranspBoarders.Checked Then
                    NumCropTop.Value = iTranspTop
                    NumCropBottom.Value = iTranspBottom
                    NumCropLeft.Value = iTranspLeft
                    NumCropRight.Value = iTranspRight
                    chkCrop.Checked = True
                End If
                If Me.chkCrop.Checked Then
                    iCropTop = Convert.ToInt32(NumCropTop.Value)
                    iCropLeft = Convert.ToInt32(NumCropLeft.Value)
                    iCropBottom = Convert.ToInt32(NumCropBottom.Value)
                    iCropRight = Convert.ToInt32(NumCropRight.Value)
                Else
                    iCropTop = 0
                    iCropLeft = 0
                    iCropBottom = 0
                    iCropRight = 0
                End If

                ' Example: a 200 x 100 source with left 10, right 20, top 5 and bottom 5 takes the
                ' 170 x 90 block starting at (10, 5) and stretches it to newWidth x NewHeigth. The
                ' aspect ratio is kept only if the target size has the same ratio.
                gr.DrawImage(bmpClipboard, _
                            New Rectangle(0, 0, newWidth, NewHeigth), _
                            iCropLeft, _
                            iCropTop, _
                            bmpClipboard.Width - iCropLeft - iCropRight, _
                            bmpClipboard.Height - iCropTop - iCropBottom, _
                            GraphicsUnit.Pixel, _
                             attr)

                ' bmpResult is not disposed here because it becomes imgResult and is shown in both
                ' preview boxes.
                imgResult = bmpResult
                gr.Dispose()
                attr.Dispose()
                bmpClipboard.Dispose()
            Else
                ' The same image object is shown, with no copy made.
                imgResult = imgClipboard
            End If
            Me.PicResult.Image = imgResult
            Me.picResultThumb.Image = imgResult

            ' Guards the status text against an empty result when no image is present.
            If Not PicResult.Image Is Nothing Then
                StatusLabelResultSize.Text = "H:" & PicResult.Image.Height & " W:" & PicResult.Image.Width
            End If

            System.Diagnostics.Debug.WriteLine("Leave scale_and_crop")
        Catch e As Exception
            MsgBox("Error during Crop and Scale")
        End Try
    End Sub


    ''' <summary>
    ''' From each edge, finds the first row or column holding a pixel with alpha above 0; even alpha
    ''' 1 counts as content. Top and left end up as the index of that row or column. Bottom and
    ''' right end up as the number of fully transparent rows or columns on that side. All four serve
    ''' as crop margins for scale_and_crop.
    ''' </summary>
    Public Sub detect_transparant_boarders()
        Dim i, j As Integer
        Dim bmpClipboard As Bitmap
        Dim clrBackground As Color

        If mbImagePresent = True Then
            bmpClipboard = New Bitmap(imgClipboard)
            ' -1 means nothing found yet, and each outer loop checks it to stop once its inner
            ' loop has hit content.
            iTranspTop = -1
            iTranspBottom = -1
            iTranspLeft = -1
            iTranspRight = -1
            For j = 0 To imgClipboard.Height - 1
                For i = 0 To imgClipboard.Width - 1
                    clrBackground = bmpClipboard.GetPixel(i, j)
                    If clrBackground.A > 0 Then
                        iTranspTop = j
                        Exit For
                    End If
                Next
                If iTranspTop <> -1 Then Exit For
            Next

            For j = imgClipboard.Height - 1 To 0 Step -1
                For i = 0 To imgClipboard.Width - 1
                    clrBackground = bmpClipboard.GetPixel(i, j)
                    If clrBackground.A > 0 Then
                        iTranspBottom = j
                        Exit For
                    End If
                Next
                If iTranspBottom <> -1 Then Exit For
            Next

            For i = 0 To imgClipboard.Width - 1
                For j = 0 To imgClipboard.Height - 1
                    clrBackground = bmpClipboard.GetPixel(i, j)
                    If clrBackground.A > 0 Then
                        iTranspLeft = i
                        Exit For
                    End If
                Next
                If iTranspLeft <> -1 Then Exit For
            Next

            For i = imgClipboard.Width - 1 To 0 Step -1
                For j = 0 To imgClipboard.Height - 1
                    clrBackground = bmpClipboard.GetPixel(i, j)
                    If clrBackground.A > 0 Then
                        iTranspRight = i
                        Exit For
                    End If
                Next
                If iTranspRight <> -1 Then Exit For
            Next

            ' A fully transparent image leaves all four at -1. Top and left then become 0, while
            ' the conversion below turns bottom and right into Height-1 and Width-1.
            If iTranspTop = -1 Then iTranspTop = 0
            If iTranspBottom = -1 Then iTranspBottom = 0
            If iTranspLeft = -1 Then iTranspLeft = 0
            If iTranspRight = -1 Then iTranspRight = 0

            ' Converts the last content index into a margin. Example: height 100 with last content
            ' row 89 gives 100-1-89 = 10 rows cropped from the bottom.
            iTranspBottom = imgClipboard.Height - 1 - iTranspBottom
            iTranspRight = imgClipboard.Width - 1 - iTranspRight

            Me.StatusLabelTransparentBoarders.Text = "Transparent Boarders T: " & iTranspTop & " B: " & iTranspBottom & " L: " & iTranspLeft & " R: " & iTranspRight
            bmpClipboard.Dispose()
        Else
            Me.StatusLabelTransparentBoarders.Text = ""
        End If

    End Sub
    Public Sub check_3Dstatus_shapes()

        '" As a safeguard, if the Shape object cannot be referred to because it hs been deleted from the presentation, 
        'the property is automatically set to Nothing in the running program" So thats why no error raised ...Great

        If objPPTApp Is Nothing Then 'If no PPT
            ' Without PowerPoint none of the stored shapes can be used, so all four references and
            ' their previews are cleared.
            mShapeRangeButton = Nothing
            Me.picButton.Image = Nothing
            mShapeRangeText = Nothing
            Me.PicText.Image = Nothing
            mShapeRangeNormal = Nothing
            Me.PicNormal.Image = Nothing
            mShapeRangePressed = Nothing
            Me.PicPressed.Image = Nothing
        Else
            'if PPT, check if still Alive ".Top"
            Dim sngTop As Single
            Try
                ' Reading .Top is the liveness probe. A reference that is already Nothing also
                ' throws here and is simply cleared again.
                sngTop = mShapeRangeButton.Top
            Catch ex As Exception
                mShapeRangeButton = Nothing
                Me.picButton.Image = Nothing
            End Try
            Try
                sngTop = mShapeRangeText.Top
            Catch ex As Exception
                mShapeRangeText = Nothing
                Me.PicText.Image = Nothing
            End Try
            Try
                sngTop = mShapeRangeNormal.Top
            Catch ex As Exception
                mShapeRangeNormal = Nothing
                Me.PicNormal.Image = Nothing
            End Try
            Try
                sngTop = mShapeRangePressed.Top
            Catch ex As Exception
                mShapeRangePressed = Nothing
                Me.PicPressed.Image = Nothing
            End Try
        End If
    End Sub
    Public Sub read_shapes_tab_1()

        'Entry from shapes in PPT
        If Not objPPTApp Is Nothing AndAlso Not objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionNone AndAlso (objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionShapes Or objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionText) Then
            ' Only ShapeRange(1) is measured, even with several shapes selected, but the whole
            ' range is copied. Example: a shape 180 points tall on a 540-point slide gets a third
            ' of gSlideHeight_150.
            iShape1Width = Round(objPPTApp.ActiveWindow.Selection.ShapeRange(1).Width / objPPTApp.ActivePresentation.PageSetup.SlideWidth * gSlideWidth_150, 0)
            iShape1Height = Round(objPPTApp.ActiveWindow.Selection.ShapeRange(1).Height / objPPTApp.ActivePresentation.PageSetup.SlideHeight * gSlideHeight_150, 0)
            Me.Shape1Heigth.Text = "H: " & iShape1Height & " Pixel"
            Me.Shape1Width.Text = "W: " & iShape1Width & " Pixel"
            objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
        Else
            Me.Shape1Heigth.Text = "H: -"
            Me.Shape1Width.Text = "W: -"
        End If

        ' Runs in both branches, so it is also called when nothing usable is selected.
        get_shapes_and_process()
    End Sub

    ''' <summary>
    ''' Makes three passes over the live slide. The normal pass comes first. In the pressed pass the
    ''' first shape gets a soft-round bevel and every other shape moves right and down by
    ''' txtDisplacement points. In the last pass those changes are reversed. An exception outside
    ''' the two inner Try blocks goes to the outer Catch, which does not move shapes back.
    ''' </summary>
    Public Sub read_shapes_tab_2()
        Dim i As Integer

        System.Diagnostics.Debug.WriteLine("Enter Read_shapes2")
        Try

            'Entry from shapes in PPT
            If Not objPPTApp Is Nothing AndAlso Not objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionNone AndAlso (objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionShapes Or objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionText) Then
                ' Every shape after the first is shifted in the pressed pass, hence Count - 1.
                ShapeCount.Text = "Displaced shapes: " & objPPTApp.ActiveWindow.Selection.ShapeRange.Count - 1

                iShape1Width = Round(objPPTApp.ActiveWindow.Selection.ShapeRange(1).Width / objPPTApp.ActivePresentation.PageSetup.SlideWidth * gSlideWidth_150, 0)
                iShape1Height = Round(objPPTApp.ActiveWindow.Selection.ShapeRange(1).Height / objPPTApp.ActivePresentation.PageSetup.SlideHeight * gSlideHeight_150, 0)
                Me.Shape1Heigth.Text = "H: " & iShape1Height & " Pixel"
                Me.Shape1Width.Text = "W: " & iShape1Width & " Pixel"

                ' If the normal or the pressed image fails, only its preview is hidden. The passes
                ' after it still run, so the shapes are always put back.
                Try
                    objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                    get_shapes_and_process()
                    Me.picResultNormal.Image = Me.imgResult
                    Me.picResultNormal.Visible = True
                Catch ex As Exception
                    Me.picResultNormal.Visible = False
                End Try

                ' Val reads the leading number of the text, so empty or non-numeric text gives 0
                ' and no shift. Example: "4" moves each shape 4 points right and 4 down, and the
                ' same value is subtracted below.
                objPPTApp.ActiveWindow.Selection.ShapeRange(1).ThreeD.BevelTopType = Microsoft.Office.Core.MsoBevelType.msoBevelSoftRound
                For i = 2 To objPPTApp.ActiveWindow.Selection.ShapeRange.Count
                    objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left + Val(txtDisplacement.Text)
                    objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top + Val(txtDisplacement.Text)
                Next
                Try
                    objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                    get_shapes_and_process()
                    Me.PicResultPressed.Image = imgResult
                    Me.PicResultPressed.Visible = True
                Catch ex As Exception
                    Me.PicResultPressed.Visible = False
                End Try

                ' The first shape is set to msoBevelCircle here, whatever bevel it had before the
                ' pressed pass.
                objPPTApp.ActiveWindow.Selection.ShapeRange(1).ThreeD.BevelTopType = Microsoft.Office.Core.MsoBevelType.msoBevelCircle
                For i = 2 To objPPTApp.ActiveWindow.Selection.ShapeRange.Count
                    objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Left - Val(txtDisplacement.Text)
                    objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top = objPPTApp.ActiveWindow.Selection.ShapeRange(i).Top - Val(txtDisplacement.Text)
                Next
                ' This last pass makes the clipboard and the final processing match the restored,
                ' unshifted shapes.
                objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                get_shapes_and_process()

            Else
                ShapeCount.Text = "Displaced shapes: None"
                Me.Shape1Heigth.Text = "H: -"
                Me.Shape1Width.Text = "W: -"
            End If
            System.Diagnostics.Debug.WriteLine("Leaving Read_shapes2")
        Catch e As Exception
            MsgBox(e.ToString, MsgBoxStyle.Critical, "Error reading shapes from Powerpoint")
        End Try
    End Sub

    ''' <summary>
    ''' Works from the stored mShapeRange fields, not from the selection, and mShapeRangeButton must
    ''' be set while the other three are optional. The normal image is the button with its text and
    ''' normal part. The pressed image is the button with a soft-round bevel, the text shifted by
    ''' txtStatusDisplacement, and the pressed part laid over the normal part's position plus the
    ''' same shift. Afterwards the shapes are put back and the user's selection is reselected and
    ''' processed again.
    ''' </summary>
    Public Sub read_shapes_tab_3()
        Dim oShapeRange As PowerPoint.ShapeRange = Nothing
        Dim sngStartLeftPressed As Double
        Dim sngStartTopPressed As Double

        Try
            'Entry from shapes in PPT
            If Not objPPTApp Is Nothing AndAlso Not objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionNone AndAlso (objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionShapes Or objPPTApp.ActiveWindow.Selection.Type = PowerPoint.PpSelectionType.ppSelectionText) Then
                If mShapeRangeButton Is Nothing Then
                    Me.picStatusResultNormal.Image = Nothing
                    Me.picStatusResultPressed.Image = Nothing
                    Me.Shape1Heigth.Text = "H: -"
                    Me.Shape1Width.Text = "W: -"
                Else
                    'Just get width for info field
                    oShapeRange = objPPTApp.ActiveWindow.Selection.ShapeRange
                    ' The sizes come from the button shape, not from the selection, and are what
                    ' scale-to-shape later uses.
                    iShape1Width = Round(mShapeRangeButton.Width / objPPTApp.ActivePresentation.PageSetup.SlideWidth * gSlideWidth_150, 0)
                    iShape1Height = Round(mShapeRangeButton.Height / objPPTApp.ActivePresentation.PageSetup.SlideHeight * gSlideHeight_150, 0)
                    Me.Shape1Heigth.Text = "H: " & iShape1Height & " Pixel" 'Used for resize images from PPT
                    Me.Shape1Width.Text = "W: " & iShape1Width & " Pixel"
                    ' Select with msoFalse adds to the current selection instead of replacing it.
                    ' Clearing first and then selecting each part builds exactly the set that gets
                    ' copied.
                    objPPTApp.ActiveWindow.Selection.Unselect()
                    ' Select all normal parts 
                    mShapeRangeButton.Select(Microsoft.Office.Core.MsoTriState.msoFalse) 'Button
                    If Not mShapeRangeText Is Nothing Then mShapeRangeText.Select(Microsoft.Office.Core.MsoTriState.msoFalse) 'Text
                    'mShapeRangeNormal = Normal or Pressed button has normal button 3D position
                    If Not mShapeRangeNormal Is Nothing Then mShapeRangeNormal.Select(Microsoft.Office.Core.MsoTriState.msoFalse)
                    objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                    get_shapes_and_process()
                    Me.picStatusResultNormal.Image = imgResult
                    'Now test pressed buttom
                    If Not mShapeRangeButton Is Nothing Then
                        objPPTApp.ActiveWindow.Selection.Unselect()
                        mShapeRangeButton.ThreeD.BevelTopType = Microsoft.Office.Core.MsoBevelType.msoBevelSoftRound 'This make the "pressed effect
                        mShapeRangeButton.Select(Microsoft.Office.Core.MsoTriState.msoFalse)
                    End If

                    If Not mShapeRangeText Is Nothing Then
                        'When Pressed TEXT has buttom 3D position
                        mShapeRangeText.Left = mShapeRangeText.Left + Val(txtStatusDisplacement.Text)
                        mShapeRangeText.Top = mShapeRangeText.Top + Val(txtStatusDisplacement.Text)
                        mShapeRangeText.Select(Microsoft.Office.Core.MsoTriState.msoFalse)
                    End If

                    ' The pressed part moves only when both parts are set, because its target
                    ' comes from the normal part. Its start position is saved for the restore
                    ' below. The bring-to-front is not reversed, so it stays on top afterwards.
                    If Not mShapeRangeNormal Is Nothing And Not mShapeRangePressed Is Nothing Then
                        sngStartLeftPressed = mShapeRangePressed.Left
                        sngStartTopPressed = mShapeRangePressed.Top
                        ' Move button to 3D position tested by user
                        mShapeRangePressed.ZOrder(Microsoft.Office.Core.MsoZOrderCmd.msoBringToFront)
                        mShapeRangePressed.Left = mShapeRangeNormal.Left + Val(txtStatusDisplacement.Text)
                        mShapeRangePressed.Top = mShapeRangeNormal.Top + Val(txtStatusDisplacement.Text)

                        mShapeRangePressed.Select(Microsoft.Office.Core.MsoTriState.msoFalse)
                    End If
                    ' The normal part is not selected in this pass, so the copy holds the button,
                    ' the shifted text and the pressed part.
                    objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                    get_shapes_and_process()

                    Me.picStatusResultPressed.Image = imgResult
                    'Set to start position to test the normal 
                    If Not mShapeRangeButton Is Nothing Then
                        mShapeRangeButton.ThreeD.BevelTopType = Microsoft.Office.Core.MsoBevelType.msoBevelCircle
                    End If
                    If Not mShapeRangeText Is Nothing Then
                        mShapeRangeText.Left = mShapeRangeText.Left - Val(txtStatusDisplacement.Text)
                        mShapeRangeText.Top = mShapeRangeText.Top - Val(txtStatusDisplacement.Text)
                    End If
                    If Not mShapeRangeNormal Is Nothing And Not mShapeRangePressed Is Nothing Then
                        ' Restored from the saved values rather than by subtracting, since the
                        ' move was measured from the normal part, not from the pressed part's own
                        ' start.
                        mShapeRangePressed.Left = sngStartLeftPressed
                        mShapeRangePressed.Top = sngStartTopPressed
                    End If

                    objPPTApp.ActiveWindow.Selection.Unselect()
                    ' oShapeRange still holds the selection from entry, so the last copy and
                    ' process work on what the user had selected.
                    oShapeRange.Select(Microsoft.Office.Core.MsoTriState.msoFalse)
                    objPPTApp.ActiveWindow.Selection.ShapeRange.Copy()
                    get_shapes_and_process()

                End If
            Else
                Me.Shape1Heigth.Text = "H: -"
                Me.Shape1Width.Text = "W: -"
            End If

        Catch e As Exception
            MsgBox("Error: Check that you have SET all shapes " & vbNewLine & vbNewLine & e.ToString)
        End Try
    End Sub

End Class
