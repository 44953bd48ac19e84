Imports Microsoft.Office.Core
Imports Powerpoint2HSTouch.My

''' <summary>One test a job of shared/JOBS.md (job 1 is in StartTests), through the program's own forms.</summary>
Public Class JobTests

    ''' <summary>
    ''' Checks several things in turn. The skins root shown is the RootGraphicsPath that
    ''' MakeSkinsRoot wrote to the registry. Dropping the skin list down fills it from the root's
    ''' folders. The Graphics save button is on only while a name is typed, a skin is chosen and a
    ''' picture has been read.
    ''' </summary>
    <Fact>
    Public Sub SkinsRootComesFromTheRegistryAndSaveButtonsNeedSkinNameAndImage()
        OnUiThread(Sub()
                       Dim sRoot = MakeSkinsRoot("Beta", "Alpha")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *")
                       Using frm = OpenMain()
                           Assert.Equal(sRoot, frm.lblRootPath.Text)
                           Raise(frm.lstSkins, "OnDropDown", EventArgs.Empty)
                           ' The names are sorted before comparing, so the order in which the
                           ' folders come back does not matter.
                           Assert.Equal({"Alpha", "Beta"}, frm.lstSkins.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
                           ' A typed name with no skin chosen must still leave the button off.
                           frm.txtGraphics.Text = "logo"
                           Assert.False(frm.cmdGraphics.Enabled)
                           frm.lstSkins.SelectedIndex = 0
                           Assert.True(frm.cmdGraphics.Enabled)
                           frm.txtGraphics.Text = ""
                           Assert.False(frm.cmdGraphics.Enabled)
                           frm.txtGraphics.Text = "logo"
                           ' With POWERPOINT_STANDIN cleared and the clipboard empty, read_all
                           ' must turn the button off even though the name and the skin are still
                           ' set.
                           StopPowerPoint()
                           Clipboard.Clear()
                           frm.read_all()
                           Assert.False(frm.cmdGraphics.Enabled)
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' Two selected shapes are copied, then cropped to their opaque pixels, and the result size is
    ''' checked under each scaling option in turn.
    ''' </summary>
    <Fact>
    Public Sub ManualTabScalesAndCropsTheCopiedShapes()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StartPowerPoint("Dot, 36, 36, 72, 72, Red, *", "Frame, 0, 0, 144, 144, Transparent, *")
                       Shape("Frame").LineVisible = MsoTriState.msoFalse
                       Using frm = OpenMain()
                           ' Dot spans 36 to 108 points and Frame spans 0 to 144, so the copy
                           ' covers 144 points each way. At 150 ppi that is 144 * 150 / 72 = 300
                           ' pixels.
                           Assert.Equal("H:300 W:300", frm.StatusLabelClipboardSize.Text)
                           ' Frame has a transparent fill and its outline is off, so only Dot is
                           ' opaque. It lies 36 points (75 pixels) in from every edge, and
                           ' cropping those borders leaves 300 - 2 * 75 = 150, Dot's own 72
                           ' points.
                           Assert.Equal("Transparent Boarders T: 75 B: 75 L: 75 R: 75", frm.StatusLabelTransparentBoarders.Text)
                           Assert.Equal("H:150 W:150", frm.StatusLabelResultSize.Text)
                           ' With no scaling the result keeps the whole 300 x 300 copy, borders
                           ' included.
                           frm.optNoScale.Checked = True
                           Assert.Equal("H:300 W:300", frm.StatusLabelResultSize.Text)
                           frm.optScaleManual.Checked = True
                           frm.NumScaleWidth.Text = "120"
                           ' ValidateEditText is the NumericUpDown's own step that turns typed
                           ' text into its value. It is raised here as leaving the box would raise
                           ' it.
                           Raise(frm.NumScaleWidth, "ValidateEditText")
                           frm.NumScaleHeight.Text = "40"
                           Raise(frm.NumScaleHeight, "ValidateEditText")
                           ' Manual scaling uses the typed width and height as given, 120 by 40,
                           ' although the cropped picture is square.
                           Assert.Equal("H:40 W:120", frm.StatusLabelResultSize.Text)

                           ' OnEnter must raise the box's Enter event, so handlers on it run as on
                           ' a real focus change.
                           Dim bEntered = False
                           AddHandler frm.NumScaleWidth.enter, Sub() bEntered = True
                           Raise(frm.NumScaleWidth, "OnEnter", EventArgs.Empty)
                           Assert.True(bEntered)
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' Button is 144 x 72 points, which is 300 x 150 pixels at 150 ppi. Its fill and black outline
    ''' reach every edge, so nothing is cropped and each of the six PNGs must keep that size.
    ''' </summary>
    <Fact>
    Public Sub SaveButtonsWriteTheResultIntoTheSkinFolder()
        OnUiThread(Sub()
                       Dim sSkin = Path.Combine(MakeSkinsRoot("Demo"), "Demo")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *")
                       Using frm = OpenMain()
                           ' The skin is added by hand because the list is filled on drop-down,
                           ' and this test does not raise that.
                           frm.lstSkins.Items.Add("Demo")
                           frm.lstSkins.SelectedIndex = 0
                           frm.txtGraphics.Text = "logo"
                           frm.txtBackgrounds.Text = "wall"
                           frm.txtButtons.Text = "ok"
                           frm.txtSliders.Text = "vol"
                           For Each btn In {frm.cmdGraphics, frm.cmdBackgrounds, frm.cmdButtonsNorm, frm.cmdButtonsPressed, frm.cmdSlidersButton, frm.cmdSlidersBackground}
                               btn.PerformClick()
                           Next
                           ' Each button writes into its own subfolder of the chosen skin. The
                           ' button pair adds -norm and -pressed to the typed name; the slider
                           ' pair adds -button and -background.
                           For Each sFile In {"Graphics/logo.png", "Backgrounds/wall.png", "Buttons/ok-norm.png", "Buttons/ok-pressed.png", "Sliders/vol-button.png", "Sliders/vol-background.png"}
                               Assert.Equal(New Size(300, 150), SavedSize(Path.Combine(sSkin, sFile)))
                           Next
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' Both shapes are selected. On the button tab Icon is the one shape the counter reports as
    ''' displaced. Afterwards Icon must be back at 96,90, and Button must be left with the Circle
    ''' bevel.
    ''' </summary>
    <Fact>
    Public Sub ButtonTabMakesNormalAndPressedImagesAndPutsTheShapesBack()
        OnUiThread(Sub()
                       Dim sSkin = Path.Combine(MakeSkinsRoot("Demo"), "Demo")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *", "Icon, 96, 90, 48, 36, Gold, *")
                       Using frm = OpenMain()
                           frm.Tab.SelectedIndex = 1
                           Assert.Equal("Displaced shapes: 1", frm.ShapeCount.Text)
                           Dim bytesPressed = PngBytes(frm.PicResultPressed.Image)
                           Assert.NotEqual(PngBytes(frm.picResultNormal.Image), bytesPressed)
                           Assert.Equal(96.0F, Shape("Icon").Left)
                           Assert.Equal(90.0F, Shape("Icon").Top)
                           Assert.Equal(MsoBevelType.msoBevelCircle, Shape("Button").BevelTopType)

                           ' While the left button is held on the normal picture, it shows the
                           ' pressed image object itself; releasing puts the normal image back.
                           Dim imgNormal = frm.picResultNormal.Image
                           Raise(frm.picResultNormal, "OnMouseDown", Mouse(MouseButtons.Left))
                           Assert.Same(frm.PicResultPressed.Image, frm.picResultNormal.Image)
                           Raise(frm.picResultNormal, "OnMouseUp", Mouse(MouseButtons.Left))
                           Assert.Same(imgNormal, frm.picResultNormal.Image)

                           ' A new displacement must change the pressed image, so it is rebuilt
                           ' when the text changes.
                           frm.txtDisplacement.Text = "20"
                           Assert.NotEqual(bytesPressed, PngBytes(frm.PicResultPressed.Image))
                           ' A pressed image too large to draw fails; the shapes and the bevel are put back all the same.
                           ClosingDialogs(Sub() frm.txtDisplacement.Text = "100000")
                           ' ClosingDialogs answers the error box, so the thread does not hang
                           ' until OnUiThread's 60-second timeout. The shapes are then checked as
                           ' before.
                           Assert.Equal(96.0F, Shape("Icon").Left)
                           Assert.Equal(MsoBevelType.msoBevelCircle, Shape("Button").BevelTopType)

                           frm.lstSkins.Items.Add("Demo")
                           frm.lstSkins.SelectedIndex = 0
                           frm.txtButtonPair.Text = "knob"
                           frm.cmdButtonPair.PerformClick()
                           ' The pair button must save exactly the normal image on show, compared
                           ' byte for byte after both are encoded as PNG.
                           Assert.Equal(PngBytes(frm.picResultNormal.Image), PngBytes(SavedImage(Path.Combine(sSkin, "Buttons/knob-norm.png"))))
                           Assert.True(File.Exists(Path.Combine(sSkin, "Buttons/knob-pressed.png")))
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' None of the four shapes starts selected. Each slot picture takes whatever is selected at its
    ''' left click, so SelectOnly sets the selection before each click.
    ''' </summary>
    <Fact>
    Public Sub StatusButtonTabTakesSlotsAndMakesThePairAtTheButtonsShare()
        OnUiThread(Sub()
                       Dim sSkin = Path.Combine(MakeSkinsRoot("Demo"), "Demo")
                       StartPowerPoint("Base, 72, 72, 144, 72, SteelBlue", "Label, 200, 80, 40, 20, White",
                                       "Off, 90, 90, 30, 30, Gray", "On, 300, 300, 30, 30, Lime")
                       Using frm = OpenMain()
                           ' No scaling, so both results keep Base's full pixel size.
                           frm.optNoScale.Checked = True
                           frm.Tab.SelectedIndex = 2
                           SelectOnly("Base")
                           Raise(frm.picButton, "OnMouseDown", Mouse(MouseButtons.Left))
                           SelectOnly("Label")
                           Raise(frm.PicText, "OnMouseDown", Mouse(MouseButtons.Left))
                           SelectOnly("Off")
                           Raise(frm.PicNormal, "OnMouseDown", Mouse(MouseButtons.Left))
                           SelectOnly("On")
                           Raise(frm.PicPressed, "OnMouseDown", Mouse(MouseButtons.Left))
                           For Each pic In {frm.picButton, frm.PicText, frm.PicNormal, frm.PicPressed}
                               Assert.NotNull(pic.Image)
                           Next
                           ' The Base shape is 144 x 72 points of a 720 x 540 slide: 300 x 150 pixels at 150 ppi.
                           Assert.Equal(New Size(300, 150), frm.picStatusResultNormal.Image.Size)
                           Assert.Equal(New Size(300, 150), frm.picStatusResultPressed.Image.Size)
                           ' On lies at 300,300, outside Base's area of 72 to 216 by 72 to 144
                           ' points, yet both results have Base's size. The next checks show On
                           ' and Label end at their starting places.
                           Assert.NotEqual(PngBytes(frm.picStatusResultNormal.Image), PngBytes(frm.picStatusResultPressed.Image))
                           Assert.Equal(300.0F, Shape("On").Left)
                           Assert.Equal(200.0F, Shape("Label").Left)

                           frm.lstSkins.Items.Add("Demo")
                           frm.lstSkins.SelectedIndex = 0
                           frm.txtStatusButtonPair.Text = "lamp"
                           frm.cmdStatusButtonPair.PerformClick()
                           ' The saved pair must match the shown results, at 300 x 150.
                           Assert.Equal(New Size(300, 150), SavedSize(Path.Combine(sSkin, "Buttons/lamp-pressed.png")))
                           Assert.True(File.Exists(Path.Combine(sSkin, "Buttons/lamp-norm.png")))

                           ' A right click empties a slot.
                           Raise(frm.PicText, "OnMouseDown", Mouse(MouseButtons.Right))
                           Assert.Null(frm.PicText.Image)
                           ' Without a normal graphic the pressed graphic stays where it is.
                           Raise(frm.PicNormal, "OnMouseDown", Mouse(MouseButtons.Right))
                           Assert.Equal(300.0F, Shape("On").Left)
                           ' A left click with nothing selected leaves the slot empty.
                           SelectOnly()
                           For Each pic In {frm.PicText, frm.PicNormal, frm.PicPressed}
                               Raise(pic, "OnMouseDown", Mouse(MouseButtons.Left))
                               Assert.Null(pic.Image)
                           Next
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' The slide is 720 points wide, which is 10 inches, so the dialog must first show 1500 pixels
    ''' at 150 ppi.
    ''' </summary>
    <Fact>
    Public Sub SlideSizeDialogSetsTheSlideSizeForTheTypedPpi()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *")
                       Using frm = OpenMain()
                           Dim dlg = MyProject.Forms.frmSlideSize
                           Dim sAt254 As String = Nothing
                           AddHandler dlg.Shown, Sub()
                                                     Assert.Equal(1500D, dlg.NumSlideWidth.Value)
                                                     ' The name sAt254 and the first Matches expect the
                                                     ' fifth entry to be 254 ppi. At that ppi 1500 pixels
                                                     ' are 5.906 inches, which is 15 cm, and either unit
                                                     ' is accepted.
                                                     dlg.cboPpi.SelectedIndex = 4
                                                     sAt254 = dlg.SlideWidth.Text
                                                     ' At 96 ppi the 1500 pixels become 1500 / 96 =
                                                     ' 15.625 inches, or 39.69 cm. Setting DialogResult
                                                     ' then closes the dialog with OK.
                                                     dlg.cboPpi.Text = "96"
                                                     dlg.DialogResult = DialogResult.OK
                                                 End Sub
                           Assert.True(frm.cmdSetSlideSize.Enabled)
                           frm.cmdSetSlideSize.PerformClick()
                           Assert.Matches("^W: (15 cm|5\.91 inch)$", sAt254)
                           Assert.Matches("^W: (39\.69 cm|15\.63 inch)$", dlg.SlideWidth.Text)
                           ' 1500 pixels at 96 ppi are 15.625 inches: 1125 points.
                           Assert.Equal(1125.0F, New Microsoft.Office.Interop.PowerPoint.Application().ActivePresentation.PageSetup.SlideWidth)
                           ' Opened again at 96 ppi, it shows those 1500 pixels, and OK keeps the slide.
                           ClosingDialogs(Sub() frm.cmdSetSlideSize.PerformClick(), DialogResult.OK)
                           ' The Shown handler is still attached to the same default dialog, so
                           ' this second opening ran its 1500 check again and set OK itself.
                           ' ClosingDialogs answers only a box left open.
                           Assert.Equal(1500D, dlg.NumSlideWidth.Value)
                           Assert.Equal(1125.0F, New Microsoft.Office.Interop.PowerPoint.Application().ActivePresentation.PageSetup.SlideWidth)
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' Only Back is selected, so each tool must change Back and leave Front as it was.
    ''' FormHorisontal is set first so the window starts horizontal, whatever an earlier test saved.
    ''' </summary>
    <Fact>
    Public Sub ToolsWindowRunsItsCommandsOnTheSelection()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StartPowerPoint("Back, 72, 72, 144, 72, SteelBlue, *", "Front, 96, 90, 48, 36, Gold")
                       MySettings.Default.FormHorisontal = True
                       Using frm = OpenMain()
                           frm.cmdTools.PerformClick()
                           Dim tools = MyProject.Forms.frmTools
                           Assert.True(tools.Visible)
                           Dim click = Sub(btn As ToolStripItem)
                                           Raise(btn, "OnMouseEnter", EventArgs.Empty)
                                           ' Mono then sends the strip and the frame a MouseMove at the button's place.
                                           Dim p = New Point(btn.Bounds.X + btn.Width \ 2, btn.Bounds.Y + btn.Height \ 2)
                                           Raise(tools.ToolStrip, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
                                           p = tools.framePanel.PointToClient(tools.ToolStrip.PointToScreen(p))
                                           Raise(tools.framePanel, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
                                           btn.PerformClick()
                                       End Sub
                           ' 3D In gives the SoftRound bevel, the pressed look; 3D Out gives the
                           ' raised Circle bevel.
                           click(tools.b3DIn)
                           Assert.Equal(MsoBevelType.msoBevelSoftRound, Shape("Back").BevelTopType)
                           click(tools.b3DOut)
                           Assert.Equal(MsoBevelType.msoBevelCircle, Shape("Back").BevelTopType)
                           click(tools.bGrey)
                           ' ColorType 2 is the value the stub's Copy draws in grey.
                           Assert.Equal(2, Shape("Back").ColorType)
                           click(tools.bNoBoarder)
                           Assert.Equal(MsoTriState.msoFalse, Shape("Back").LineVisible)
                           Assert.Equal(MsoTriState.msoTrue, Shape("Front").LineVisible)
                           ' Shapes is kept back to front with Back first, so bringing Back to the
                           ' top must make it the last entry.
                           click(tools.bTop)
                           Assert.Equal("Back", Microsoft.Office.Interop.PowerPoint.Presentation.Running.Shapes.Last().Name)

                           Dim sz = tools.Size
                           ' Switching to vertical turns the window on its side, so its new height
                           ' is the old width.
                           tools.bHV.PerformClick()
                           Assert.False(tools.mFormHorisontal)
                           Assert.Equal(sz.Width, tools.Height)
                           click(tools.bExit)
                           Assert.False(tools.Visible)
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' A right mouse down on the result picture must offer the menu. Copy PNG must put an image on
    ''' the clipboard, and Clear Clipboard must take it off.
    ''' </summary>
    <Fact>
    Public Sub ContextMenuCopiesThePictureAndClearsTheClipboard()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *")
                       Using frm = OpenMain()
                           Raise(frm.PicResult, "OnMouseDown", Mouse(MouseButtons.Right))
                           frm.CopyPNGToolStripMenuItem.PerformClick()
                           Assert.True(Clipboard.ContainsImage())
                           frm.ClearClipboardToolStripMenuItem.PerformClick()
                           Assert.False(Clipboard.ContainsImage())
                           ' The menu is closed so it does not stay open on this thread after the
                           ' form is gone.
                           frm.ContextMenuStrip1.Close()
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' MySettings.Default is shared by every test, so the Finally block puts back the values the
    ''' other tests start from, whatever fails.
    ''' </summary>
    <Fact>
    Public Sub ClosingStoresLocationsAndTheToolsOrientationForTheNextStart()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *")
                       MySettings.Default.FormHorisontal = True
                       Try
                           Dim frm = OpenMain()
                           frm.Location = New Point(40, 30)
                           frm.cmdTools.PerformClick()
                           MyProject.Forms.frmTools.Location = New Point(200, 300)
                           MyProject.Forms.frmTools.bHV.PerformClick()
                           ' Closing the main form must save its place, the tools window's place
                           ' and the orientation that was just switched to vertical.
                           frm.Close()
                           Assert.Equal(New Point(40, 30), MySettings.Default.frmMainLoaction)
                           Assert.Equal(New Point(200, 300), MySettings.Default.frmToolsLocation)
                           Assert.False(MySettings.Default.FormHorisontal)

                           ' A new tools window must start from those saved values: vertical and
                           ' at 200,300.
                           Using tools As New frmTools()
                               tools.Show()
                               Assert.False(tools.mFormHorisontal)
                               Assert.Equal(New Point(200, 300), tools.Location)
                           End Using
                       Finally
                           MySettings.Default.FormHorisontal = True
                           MySettings.Default.frmToolsLocation = Point.Empty
                           MySettings.Default.frmMainLoaction = Point.Empty
                       End Try
                   End Sub)
    End Sub

End Class
