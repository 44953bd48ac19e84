''' <summary>
''' Lets the user resize the active PowerPoint slide in pixels at a chosen ppi. display fills the
''' boxes from the slide's point sizes and shows the form modally. On OK it converts the values back
''' to points and stores the pixel values in gSlideHeight_150 and gSlideWidth_150. The physical size
''' labels are computed from those stored values.
''' </summary>
Public Class frmSlideSize
    Private bIsLoading As Boolean = True
    Private iPPi As Integer = 150

    Public Sub display()
        iPPi = Val(cboPpi.Text)
        ' Points are 1/72 inch. The starting values use the chosen ppi, the same one OK converts
        ' back with, so at 150 ppi a 540 pt height shows as 1125 px.
        NumSlideHeight.Value = Round(objPPTApp.ActivePresentation.PageSetup.SlideHeight * iPPi / 72, 0)
        NumSlideWidth.Value = Round(objPPTApp.ActivePresentation.PageSetup.SlideWidth * iPPi / 72, 0)
        bIsLoading = False
        Me.ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Try
                ' This is the inverse of the fill-in conversion, 1125 / 150 * 72 = 540 pt; after
                ' Cancel the slide and the stored values stay as they were.
                objPPTApp.ActivePresentation.PageSetup.SlideHeight = (NumSlideHeight.Value / iPPi) * 72
                objPPTApp.ActivePresentation.PageSetup.SlideWidth = (NumSlideWidth.Value / iPPi) * 72
                gSlideHeight_150 = NumSlideHeight.Value
                gSlideWidth_150 = NumSlideWidth.Value
            Catch ex As Exception
                MsgBox("Error setting Slide size:" & ex.ToString)
            End Try
        End If
    End Sub

    Private Sub cboPpi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPpi.TextChanged
        ' Text that Val reads as zero or less keeps the previous ppi, but the labels are still
        ' recomputed.
        If Val(cboPpi.Text) > 0 Then
            iPPi = Val(cboPpi.Text)
        End If
        calc_pysical_size()
    End Sub

    Sub calc_pysical_size()
        ' Metric regions get inches times 2.54: 1125 px at 150 ppi is 7.5 in, shown as 19.05 cm.
        If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
            SlideHeight.Text = "H: " & Round((gSlideHeight_150 / iPPi) * 2.54, 2) & " cm"
            SlideWidth.Text = "W: " & Round((gSlideWidth_150 / iPPi) * 2.54, 2) & " cm"
        Else
            SlideHeight.Text = "H: " & Round(gSlideHeight_150 / iPPi, 2) & " inch"
            SlideWidth.Text = "W: " & Round(gSlideWidth_150 / iPPi, 2) & " inch"
        End If
    End Sub

    Private Sub cboPpi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPpi.SelectedIndexChanged
        If Val(cboPpi.Text) > 0 Then
            iPPi = Val(cboPpi.Text)
        End If
        calc_pysical_size()
    End Sub
End Class
