''' <summary>
''' Checks that the main form first reports that no PowerPoint is running. Once a fake PowerPoint is
''' started and the form is activated, the form must show the deck name and the slide and shape
''' sizes converted from points. A deck whose slide is 0 points wide must bring up exactly one
''' dialog, and a later activation with a valid deck must read the shapes again.
''' </summary>
Public Class StartTests

    ''' <summary>Job 1, and the PowerPoint guard: no PowerPoint first, then a PowerPoint started later is seen.</summary>
    <Fact>
    Public Sub ActivationShowsThePresentationOnceAPowerPointRuns()
        OnUiThread(Sub()
                       MakeSkinsRoot("Demo")
                       StopPowerPoint()
                       Using frm = OpenMain()
                           Assert.Equal("Powerpoint2HSTouch ( No Powerpoint found )", frm.Text)
                           Assert.Equal("H: -", frm.SlideHeightPixel150.Text)
                           Assert.Equal("W: -", frm.Shape1Width.Text)
                           Assert.False(gbNoTXTChangeTrig)

                           StartPowerPoint("Button, 72, 72, 144, 72, SteelBlue, *")
                           Raise(frm, "OnActivated", EventArgs.Empty)
                           Assert.Equal("Powerpoint2HSTouch (Test Deck.pptx )", frm.Text)
                           ' The 720-point slide is 1500 pixels at 150 per inch (720 / 72 * 150),
                           ' and the physical width may be shown in either cm or inches.
                           Assert.Equal("W: 1500 pixel", frm.SlideWidthPixel150.Text)
                           Assert.Equal("H: 720 pixel", frm.SlideHeightPixel96.Text)
                           Assert.Matches("^W: (25\.4 cm|10 inch)$", frm.PysicalSlideWidth.Text)
                           ' The 144-point button gives 144 / 72 * 150 = 300 pixels.
                           Assert.Equal("W: 300 Pixel", frm.Shape1Width.Text)

                           ' A slide 0 points wide makes reading the shapes fail; a later activation reads them again.
                           Dim sFile = StartPowerPoint("Button, 72, 72, 72, 72, SteelBlue, *")
                           File.WriteAllText(sFile, File.ReadAllText(sFile).Replace(", 720,", ", 0,"))
                           Assert.Single(ClosingDialogs(Sub() Raise(frm, "OnActivated", EventArgs.Empty)))
                           StartPowerPoint("Button, 72, 72, 72, 72, SteelBlue, *")
                           Raise(frm, "OnActivated", EventArgs.Empty)
                           Assert.Equal("W: 150 Pixel", frm.Shape1Width.Text)
                       End Using
                   End Sub)
    End Sub

End Class
