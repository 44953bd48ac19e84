''' <summary>The rules that the jobs rest on, related cases grouped.</summary>
Public Class RuleTests

    ''' <summary>Puts a PNG on the clipboard as PowerPoint does and lets the main form read it.</summary>
    Private Shared Sub LoadClipboard(ByVal frm As frmMain, ByVal bmp As Bitmap)
        ' The bitmap is passed as PNG bytes in a stream under the "PNG" clipboard format, and the
        ' form reads it at once, so each call replaces what the previous call loaded.
        Dim ms As New MemoryStream(PngBytes(bmp))
        Clipboard.SetData("PNG", ms)
        frm.get_shapes_and_process()
    End Sub

    <Fact>
    Public Sub TransparentBordersAreCountedFromEachSide()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StopPowerPoint()
                       Using frm = OpenMain(), bmp As New Bitmap(20, 10)
                           LoadClipboard(frm, bmp)
                           ' A new 20x10 bitmap is fully transparent, and for it the expected
                           ' borders are 0 at top and left but height minus one (9) and width
                           ' minus one (19) at bottom and right.
                           Assert.Equal("Transparent Boarders T: 0 B: 9 L: 0 R: 19", frm.StatusLabelTransparentBoarders.Text)
                           Using gr = Graphics.FromImage(bmp)
                               gr.FillRectangle(Brushes.Red, 2, 1, 14, 6)
                           End Using
                           LoadClipboard(frm, bmp)
                           ' The red block covers columns 2 to 15 and rows 1 to 6. That leaves 1
                           ' clear row above, 3 below (rows 7 to 9), 2 clear columns on the left
                           ' and 4 on the right (16 to 19).
                           Assert.Equal("Transparent Boarders T: 1 B: 3 L: 2 R: 4", frm.StatusLabelTransparentBoarders.Text)
                           Assert.Equal("H:10 W:20", frm.StatusLabelResultSize.Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub CropOffIgnoresCropValuesAndEmptyManualSizeFallsBackToTheClipboard()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StopPowerPoint()
                       Using frm = OpenMain(), bmp As New Bitmap(20, 10)
                           Using gr = Graphics.FromImage(bmp)
                               ' Blue covers every pixel, so this image has no transparent border.
                               gr.FillRectangle(Brushes.Blue, 0, 0, 20, 10)
                               gr.FillRectangle(Brushes.Red, 0, 0, 20, 2)
                           End Using
                           LoadClipboard(frm, bmp)
                           frm.chkCrop.Checked = False
                           Assert.False(frm.chkCropTranspBoarders.Checked)
                           frm.optNoScale.Checked = True
                           frm.NumCropTop.Value = 3
                           ' A top crop of 3 is set while cropping is off, yet the result encodes
                           ' to the same PNG bytes as the input.
                           Assert.Equal(PngBytes(bmp), PngBytes(frm.PicResult.Image))

                           frm.optScaleManual.Checked = True
                           frm.NumScaleHeight.Text = ""
                           ' With manual scaling and an empty height, the result keeps the
                           ' clipboard image's size of 10 by 20.
                           frm.scale_and_crop()
                           Assert.Equal("H:10 W:20", frm.StatusLabelResultSize.Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub NumbersAtTheEndOfANameAreStripped()
        OnUiThread(Sub()
                       Using frm As New frmMain()
                           Assert.Equal("knob", frm.strip_numbers_at_end("knob12"))
                           ' The hyphen before the trailing number is removed along with the
                           ' digits.
                           Assert.Equal("v", frm.strip_numbers_at_end("v-2"))
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub DisplacementIsEnabledOnlyForASelectionOfSeveralShapes()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *", "Icon, 96, 90, 48, 36, Gold, *")
                       Using frm = OpenMain()
                           frm.lstSkins.Items.Add("Demo")
                           frm.lstSkins.SelectedIndex = 0
                           Assert.True(frm.txtDisplacement.Enabled)
                           SelectOnly("Button")
                           ' Only one shape is selected now, and the buttons are re-evaluated
                           ' directly, so displacement must be disabled.
                           frm.enable_buttons()
                           Assert.False(frm.txtDisplacement.Enabled)
                       End Using
                   End Sub)
    End Sub

End Class
