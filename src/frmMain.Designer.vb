Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lstSkins = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdTools = New System.Windows.Forms.Button()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.TabPageManual = New System.Windows.Forms.TabPage()
        Me.cmdBackgrounds = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBackgrounds = New System.Windows.Forms.TextBox()
        Me.cmdGraphics = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGraphics = New System.Windows.Forms.TextBox()
        Me.cmdSlidersBackground = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdButtonsNorm = New System.Windows.Forms.Button()
        Me.txtSliders = New System.Windows.Forms.TextBox()
        Me.txtButtons = New System.Windows.Forms.TextBox()
        Me.cmdSlidersButton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdButtonsPressed = New System.Windows.Forms.Button()
        Me.TabPage3DButton = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PicResultPressed = New System.Windows.Forms.PictureBox()
        Me.picResultNormal = New System.Windows.Forms.PictureBox()
        Me.txtDisplacement = New System.Windows.Forms.TextBox()
        Me.ShapeCount = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdButtonPair = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtButtonPair = New System.Windows.Forms.TextBox()
        Me.TabPage3DStatus = New System.Windows.Forms.TabPage()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.picStatusResultNormal = New System.Windows.Forms.PictureBox()
        Me.picStatusResultPressed = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtStatusDisplacement = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdStatusButtonPair = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtStatusButtonPair = New System.Windows.Forms.TextBox()
        Me.PicPressed = New System.Windows.Forms.PictureBox()
        Me.PicNormal = New System.Windows.Forms.PictureBox()
        Me.PicText = New System.Windows.Forms.PictureBox()
        Me.picButton = New System.Windows.Forms.PictureBox()
        Me.cmdExplorer = New System.Windows.Forms.Button()
        Me.lblRootPath = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyPNGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSetSlideSize = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.SlideHeightPixel96 = New System.Windows.Forms.Label()
        Me.SlideWidthPixel96 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PysicalSlideWidth = New System.Windows.Forms.Label()
        Me.PysicalSlideHeight = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.SlideHeightPixel150 = New System.Windows.Forms.Label()
        Me.SlideWidthPixel150 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optScaleToSlide = New System.Windows.Forms.RadioButton()
        Me.NumScaleWidth = New gUpDown()
        Me.NumScaleHeight = New gUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.optScaleManual = New System.Windows.Forms.RadioButton()
        Me.optScaleToShape = New System.Windows.Forms.RadioButton()
        Me.optNoScale = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkCropTranspBoarders = New System.Windows.Forms.CheckBox()
        Me.chkCrop = New System.Windows.Forms.CheckBox()
        Me.NumCropBottom = New gUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumCropRight = New gUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumCropLeft = New gUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumCropTop = New gUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumCropAll = New gUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.panClipborad = New System.Windows.Forms.Panel()
        Me.PicClipboard = New System.Windows.Forms.PictureBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelClipboardSize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelTransparentBoarders = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanResult = New System.Windows.Forms.Panel()
        Me.picResultThumb = New System.Windows.Forms.PictureBox()
        Me.PicResult = New System.Windows.Forms.PictureBox()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelResultSize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanBottom = New System.Windows.Forms.Panel()
        Me.lbl_Program_ID = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Shape1Heigth = New System.Windows.Forms.Label()
        Me.Shape1Width = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPageManual.SuspendLayout()
        Me.TabPage3DButton.SuspendLayout()
        CType(Me.PicResultPressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picResultNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3DStatus.SuspendLayout()
        CType(Me.picStatusResultNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStatusResultPressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumScaleWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumScaleHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumCropBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCropRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCropLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCropTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCropAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.panClipborad.SuspendLayout()
        CType(Me.PicClipboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.PanResult.SuspendLayout()
        CType(Me.picResultThumb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip3.SuspendLayout()
        Me.PanBottom.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstSkins
        '
        Me.lstSkins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstSkins.FormattingEnabled = True
        Me.lstSkins.Location = New System.Drawing.Point(54, 55)
        Me.lstSkins.Name = "lstSkins"
        Me.lstSkins.Size = New System.Drawing.Size(297, 21)
        Me.lstSkins.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdTools)
        Me.GroupBox1.Controls.Add(Me.Tab)
        Me.GroupBox1.Controls.Add(Me.cmdExplorer)
        Me.GroupBox1.Controls.Add(Me.lblRootPath)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lstSkins)
        Me.GroupBox1.Location = New System.Drawing.Point(315, 10)
        Me.GroupBox1.MinimumSize = New System.Drawing.Size(364, 295)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(427, 386)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Save Result Image to"
        '
        'cmdTools
        '
        Me.cmdTools.Image = My.Resources.Resources.Tools2
        Me.cmdTools.Location = New System.Drawing.Point(368, 19)
        Me.cmdTools.Name = "cmdTools"
        Me.cmdTools.Size = New System.Drawing.Size(36, 22)
        Me.cmdTools.TabIndex = 34
        Me.cmdTools.UseVisualStyleBackColor = True
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.TabPageManual)
        Me.Tab.Controls.Add(Me.TabPage3DButton)
        Me.Tab.Controls.Add(Me.TabPage3DStatus)
        Me.Tab.Location = New System.Drawing.Point(19, 88)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(389, 285)
        Me.Tab.TabIndex = 33
        '
        'TabPageManual
        '
        Me.TabPageManual.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageManual.Controls.Add(Me.cmdBackgrounds)
        Me.TabPageManual.Controls.Add(Me.Label10)
        Me.TabPageManual.Controls.Add(Me.txtBackgrounds)
        Me.TabPageManual.Controls.Add(Me.cmdGraphics)
        Me.TabPageManual.Controls.Add(Me.Label2)
        Me.TabPageManual.Controls.Add(Me.txtGraphics)
        Me.TabPageManual.Controls.Add(Me.cmdSlidersBackground)
        Me.TabPageManual.Controls.Add(Me.Label3)
        Me.TabPageManual.Controls.Add(Me.Label5)
        Me.TabPageManual.Controls.Add(Me.cmdButtonsNorm)
        Me.TabPageManual.Controls.Add(Me.txtSliders)
        Me.TabPageManual.Controls.Add(Me.txtButtons)
        Me.TabPageManual.Controls.Add(Me.cmdSlidersButton)
        Me.TabPageManual.Controls.Add(Me.Label4)
        Me.TabPageManual.Controls.Add(Me.Label6)
        Me.TabPageManual.Controls.Add(Me.cmdButtonsPressed)
        Me.TabPageManual.Location = New System.Drawing.Point(4, 22)
        Me.TabPageManual.Name = "TabPageManual"
        Me.TabPageManual.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageManual.Size = New System.Drawing.Size(381, 259)
        Me.TabPageManual.TabIndex = 0
        Me.TabPageManual.Text = "Manual"
        '
        'cmdBackgrounds
        '
        Me.cmdBackgrounds.Location = New System.Drawing.Point(265, 21)
        Me.cmdBackgrounds.Name = "cmdBackgrounds"
        Me.cmdBackgrounds.Size = New System.Drawing.Size(99, 28)
        Me.cmdBackgrounds.TabIndex = 32
        Me.cmdBackgrounds.Text = "Backgrounds"
        Me.cmdBackgrounds.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label10.Location = New System.Drawing.Point(146, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = ".png"
        '
        'txtBackgrounds
        '
        Me.txtBackgrounds.Location = New System.Drawing.Point(25, 29)
        Me.txtBackgrounds.Name = "txtBackgrounds"
        Me.txtBackgrounds.Size = New System.Drawing.Size(115, 20)
        Me.txtBackgrounds.TabIndex = 31
        '
        'cmdGraphics
        '
        Me.cmdGraphics.Location = New System.Drawing.Point(265, 59)
        Me.cmdGraphics.Name = "cmdGraphics"
        Me.cmdGraphics.Size = New System.Drawing.Size(99, 28)
        Me.cmdGraphics.TabIndex = 19
        Me.cmdGraphics.Text = "Graphics"
        Me.cmdGraphics.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(146, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = ".png"
        '
        'txtGraphics
        '
        Me.txtGraphics.Location = New System.Drawing.Point(25, 67)
        Me.txtGraphics.Name = "txtGraphics"
        Me.txtGraphics.Size = New System.Drawing.Size(115, 20)
        Me.txtGraphics.TabIndex = 18
        '
        'cmdSlidersBackground
        '
        Me.cmdSlidersBackground.Location = New System.Drawing.Point(265, 185)
        Me.cmdSlidersBackground.Name = "cmdSlidersBackground"
        Me.cmdSlidersBackground.Size = New System.Drawing.Size(99, 28)
        Me.cmdSlidersBackground.TabIndex = 28
        Me.cmdSlidersBackground.Text = "Sliders"
        Me.cmdSlidersBackground.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(149, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 15)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "-norm.png"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(149, 193)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 15)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "-background.png"
        '
        'cmdButtonsNorm
        '
        Me.cmdButtonsNorm.Location = New System.Drawing.Point(265, 95)
        Me.cmdButtonsNorm.Name = "cmdButtonsNorm"
        Me.cmdButtonsNorm.Size = New System.Drawing.Size(99, 28)
        Me.cmdButtonsNorm.TabIndex = 22
        Me.cmdButtonsNorm.Text = "Buttons"
        Me.cmdButtonsNorm.UseVisualStyleBackColor = True
        '
        'txtSliders
        '
        Me.txtSliders.Location = New System.Drawing.Point(25, 179)
        Me.txtSliders.Name = "txtSliders"
        Me.txtSliders.Size = New System.Drawing.Size(115, 20)
        Me.txtSliders.TabIndex = 25
        '
        'txtButtons
        '
        Me.txtButtons.Location = New System.Drawing.Point(25, 115)
        Me.txtButtons.Name = "txtButtons"
        Me.txtButtons.Size = New System.Drawing.Size(115, 20)
        Me.txtButtons.TabIndex = 21
        '
        'cmdSlidersButton
        '
        Me.cmdSlidersButton.Location = New System.Drawing.Point(265, 159)
        Me.cmdSlidersButton.Name = "cmdSlidersButton"
        Me.cmdSlidersButton.Size = New System.Drawing.Size(99, 28)
        Me.cmdSlidersButton.TabIndex = 26
        Me.cmdSlidersButton.Text = "Sliders"
        Me.cmdSlidersButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(149, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "-pressed.png"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(149, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 15)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "-button.png"
        '
        'cmdButtonsPressed
        '
        Me.cmdButtonsPressed.Location = New System.Drawing.Point(265, 122)
        Me.cmdButtonsPressed.Name = "cmdButtonsPressed"
        Me.cmdButtonsPressed.Size = New System.Drawing.Size(99, 28)
        Me.cmdButtonsPressed.TabIndex = 23
        Me.cmdButtonsPressed.Text = "Buttons"
        Me.cmdButtonsPressed.UseVisualStyleBackColor = True
        '
        'TabPage3DButton
        '
        Me.TabPage3DButton.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3DButton.Controls.Add(Me.Label27)
        Me.TabPage3DButton.Controls.Add(Me.Label26)
        Me.TabPage3DButton.Controls.Add(Me.PicResultPressed)
        Me.TabPage3DButton.Controls.Add(Me.picResultNormal)
        Me.TabPage3DButton.Controls.Add(Me.txtDisplacement)
        Me.TabPage3DButton.Controls.Add(Me.ShapeCount)
        Me.TabPage3DButton.Controls.Add(Me.Label7)
        Me.TabPage3DButton.Controls.Add(Me.Label8)
        Me.TabPage3DButton.Controls.Add(Me.cmdButtonPair)
        Me.TabPage3DButton.Controls.Add(Me.Label9)
        Me.TabPage3DButton.Controls.Add(Me.txtButtonPair)
        Me.TabPage3DButton.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3DButton.Name = "TabPage3DButton"
        Me.TabPage3DButton.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3DButton.Size = New System.Drawing.Size(381, 259)
        Me.TabPage3DButton.TabIndex = 1
        Me.TabPage3DButton.Text = "3D Button"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(199, 102)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Pressed"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 102)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 13)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "Normal        (Click to test)"
        '
        'PicResultPressed
        '
        Me.PicResultPressed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicResultPressed.Location = New System.Drawing.Point(202, 125)
        Me.PicResultPressed.Name = "PicResultPressed"
        Me.PicResultPressed.Size = New System.Drawing.Size(173, 128)
        Me.PicResultPressed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicResultPressed.TabIndex = 27
        Me.PicResultPressed.TabStop = False
        '
        'picResultNormal
        '
        Me.picResultNormal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picResultNormal.Location = New System.Drawing.Point(6, 125)
        Me.picResultNormal.Name = "picResultNormal"
        Me.picResultNormal.Size = New System.Drawing.Size(177, 128)
        Me.picResultNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picResultNormal.TabIndex = 26
        Me.picResultNormal.TabStop = False
        '
        'txtDisplacement
        '
        Me.txtDisplacement.Location = New System.Drawing.Point(117, 66)
        Me.txtDisplacement.Name = "txtDisplacement"
        Me.txtDisplacement.Size = New System.Drawing.Size(21, 20)
        Me.txtDisplacement.TabIndex = 20
        Me.txtDisplacement.Text = "2"
        '
        'ShapeCount
        '
        Me.ShapeCount.AutoSize = True
        Me.ShapeCount.Location = New System.Drawing.Point(161, 68)
        Me.ShapeCount.Name = "ShapeCount"
        Me.ShapeCount.Size = New System.Drawing.Size(109, 13)
        Me.ShapeCount.TabIndex = 2
        Me.ShapeCount.Text = "Displaced shapes: 00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label7.Location = New System.Drawing.Point(20, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Displacement"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(144, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 15)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "-background.png"
        '
        'cmdButtonPair
        '
        Me.cmdButtonPair.Location = New System.Drawing.Point(260, 25)
        Me.cmdButtonPair.Name = "cmdButtonPair"
        Me.cmdButtonPair.Size = New System.Drawing.Size(99, 28)
        Me.cmdButtonPair.TabIndex = 19
        Me.cmdButtonPair.Text = "Buttons"
        Me.cmdButtonPair.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label9.Location = New System.Drawing.Point(144, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 15)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "-button.png"
        '
        'txtButtonPair
        '
        Me.txtButtonPair.Location = New System.Drawing.Point(23, 30)
        Me.txtButtonPair.Name = "txtButtonPair"
        Me.txtButtonPair.Size = New System.Drawing.Size(115, 20)
        Me.txtButtonPair.TabIndex = 18
        '
        'TabPage3DStatus
        '
        Me.TabPage3DStatus.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3DStatus.Controls.Add(Me.Label28)
        Me.TabPage3DStatus.Controls.Add(Me.Label29)
        Me.TabPage3DStatus.Controls.Add(Me.Label11)
        Me.TabPage3DStatus.Controls.Add(Me.picStatusResultNormal)
        Me.TabPage3DStatus.Controls.Add(Me.picStatusResultPressed)
        Me.TabPage3DStatus.Controls.Add(Me.Label25)
        Me.TabPage3DStatus.Controls.Add(Me.Label24)
        Me.TabPage3DStatus.Controls.Add(Me.Label23)
        Me.TabPage3DStatus.Controls.Add(Me.Label12)
        Me.TabPage3DStatus.Controls.Add(Me.txtStatusDisplacement)
        Me.TabPage3DStatus.Controls.Add(Me.Label17)
        Me.TabPage3DStatus.Controls.Add(Me.Label21)
        Me.TabPage3DStatus.Controls.Add(Me.cmdStatusButtonPair)
        Me.TabPage3DStatus.Controls.Add(Me.Label22)
        Me.TabPage3DStatus.Controls.Add(Me.txtStatusButtonPair)
        Me.TabPage3DStatus.Controls.Add(Me.PicPressed)
        Me.TabPage3DStatus.Controls.Add(Me.PicNormal)
        Me.TabPage3DStatus.Controls.Add(Me.PicText)
        Me.TabPage3DStatus.Controls.Add(Me.picButton)
        Me.TabPage3DStatus.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3DStatus.Name = "TabPage3DStatus"
        Me.TabPage3DStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3DStatus.Size = New System.Drawing.Size(381, 259)
        Me.TabPage3DStatus.TabIndex = 2
        Me.TabPage3DStatus.Text = "3D Status Button"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(205, 78)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 54
        Me.Label28.Text = "Pressed"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 78)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 13)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "Normal        (Click to test)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(75, 239)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(227, 13)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Left-click picture to SET, Right-click to CLEAR"
        '
        'picStatusResultNormal
        '
        Me.picStatusResultNormal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picStatusResultNormal.Location = New System.Drawing.Point(24, 94)
        Me.picStatusResultNormal.Name = "picStatusResultNormal"
        Me.picStatusResultNormal.Size = New System.Drawing.Size(152, 55)
        Me.picStatusResultNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusResultNormal.TabIndex = 51
        Me.picStatusResultNormal.TabStop = False
        '
        'picStatusResultPressed
        '
        Me.picStatusResultPressed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picStatusResultPressed.Location = New System.Drawing.Point(208, 94)
        Me.picStatusResultPressed.Name = "picStatusResultPressed"
        Me.picStatusResultPressed.Size = New System.Drawing.Size(152, 54)
        Me.picStatusResultPressed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusResultPressed.TabIndex = 50
        Me.picStatusResultPressed.TabStop = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(287, 161)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 13)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "Pressed Graphic"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(205, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 13)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "Normal Graphic"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(115, 162)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Text"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Button"
        '
        'txtStatusDisplacement
        '
        Me.txtStatusDisplacement.Location = New System.Drawing.Point(118, 51)
        Me.txtStatusDisplacement.Name = "txtStatusDisplacement"
        Me.txtStatusDisplacement.Size = New System.Drawing.Size(21, 20)
        Me.txtStatusDisplacement.TabIndex = 29
        Me.txtStatusDisplacement.Text = "2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label17.Location = New System.Drawing.Point(21, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 15)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Displacement"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label21.Location = New System.Drawing.Point(145, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 15)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "-background.png"
        '
        'cmdStatusButtonPair
        '
        Me.cmdStatusButtonPair.Location = New System.Drawing.Point(261, 18)
        Me.cmdStatusButtonPair.Name = "cmdStatusButtonPair"
        Me.cmdStatusButtonPair.Size = New System.Drawing.Size(99, 28)
        Me.cmdStatusButtonPair.TabIndex = 28
        Me.cmdStatusButtonPair.Text = "Buttons"
        Me.cmdStatusButtonPair.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label22.Location = New System.Drawing.Point(145, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 15)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "-button.png"
        '
        'txtStatusButtonPair
        '
        Me.txtStatusButtonPair.Location = New System.Drawing.Point(24, 23)
        Me.txtStatusButtonPair.Name = "txtStatusButtonPair"
        Me.txtStatusButtonPair.Size = New System.Drawing.Size(115, 20)
        Me.txtStatusButtonPair.TabIndex = 27
        '
        'PicPressed
        '
        Me.PicPressed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicPressed.Location = New System.Drawing.Point(300, 177)
        Me.PicPressed.Name = "PicPressed"
        Me.PicPressed.Size = New System.Drawing.Size(60, 59)
        Me.PicPressed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicPressed.TabIndex = 40
        Me.PicPressed.TabStop = False
        '
        'PicNormal
        '
        Me.PicNormal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicNormal.Location = New System.Drawing.Point(208, 177)
        Me.PicNormal.Name = "PicNormal"
        Me.PicNormal.Size = New System.Drawing.Size(60, 59)
        Me.PicNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicNormal.TabIndex = 39
        Me.PicNormal.TabStop = False
        '
        'PicText
        '
        Me.PicText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicText.Location = New System.Drawing.Point(116, 177)
        Me.PicText.Name = "PicText"
        Me.PicText.Size = New System.Drawing.Size(60, 59)
        Me.PicText.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText.TabIndex = 38
        Me.PicText.TabStop = False
        '
        'picButton
        '
        Me.picButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picButton.Location = New System.Drawing.Point(24, 177)
        Me.picButton.Name = "picButton"
        Me.picButton.Size = New System.Drawing.Size(60, 59)
        Me.picButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picButton.TabIndex = 26
        Me.picButton.TabStop = False
        '
        'cmdExplorer
        '
        Me.cmdExplorer.Image = My.Resources.Resources.explor
        Me.cmdExplorer.Location = New System.Drawing.Point(368, 54)
        Me.cmdExplorer.Name = "cmdExplorer"
        Me.cmdExplorer.Size = New System.Drawing.Size(36, 22)
        Me.cmdExplorer.TabIndex = 1
        Me.cmdExplorer.UseVisualStyleBackColor = True
        '
        'lblRootPath
        '
        Me.lblRootPath.AutoSize = True
        Me.lblRootPath.Location = New System.Drawing.Point(15, 24)
        Me.lblRootPath.Name = "lblRootPath"
        Me.lblRootPath.Size = New System.Drawing.Size(51, 13)
        Me.lblRootPath.TabIndex = 17
        Me.lblRootPath.Text = "- not set -"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Skin"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearClipboardToolStripMenuItem, Me.ToolStripMenuItem1, Me.CopyPNGToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(157, 54)
        '
        'ClearClipboardToolStripMenuItem
        '
        Me.ClearClipboardToolStripMenuItem.Name = "ClearClipboardToolStripMenuItem"
        Me.ClearClipboardToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ClearClipboardToolStripMenuItem.Text = "Clear Clipboard"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(153, 6)
        '
        'CopyPNGToolStripMenuItem
        '
        Me.CopyPNGToolStripMenuItem.Name = "CopyPNGToolStripMenuItem"
        Me.CopyPNGToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.CopyPNGToolStripMenuItem.Text = "Copy PNG"
        '
        'cmdSetSlideSize
        '
        Me.cmdSetSlideSize.Location = New System.Drawing.Point(9, 97)
        Me.cmdSetSlideSize.Name = "cmdSetSlideSize"
        Me.cmdSetSlideSize.Size = New System.Drawing.Size(123, 28)
        Me.cmdSetSlideSize.TabIndex = 2
        Me.cmdSetSlideSize.Text = "Set ..."
        Me.cmdSetSlideSize.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.cmdSetSlideSize)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(142, 304)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Slide Size"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.SlideHeightPixel96)
        Me.GroupBox7.Controls.Add(Me.SlideWidthPixel96)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 215)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(123, 77)
        Me.GroupBox7.TabIndex = 35
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "96 ppi"
        '
        'SlideHeightPixel96
        '
        Me.SlideHeightPixel96.AutoSize = True
        Me.SlideHeightPixel96.Location = New System.Drawing.Point(6, 23)
        Me.SlideHeightPixel96.Name = "SlideHeightPixel96"
        Me.SlideHeightPixel96.Size = New System.Drawing.Size(18, 13)
        Me.SlideHeightPixel96.TabIndex = 27
        Me.SlideHeightPixel96.Text = "H:"
        '
        'SlideWidthPixel96
        '
        Me.SlideWidthPixel96.AutoSize = True
        Me.SlideWidthPixel96.Location = New System.Drawing.Point(6, 47)
        Me.SlideWidthPixel96.Name = "SlideWidthPixel96"
        Me.SlideWidthPixel96.Size = New System.Drawing.Size(21, 13)
        Me.SlideWidthPixel96.TabIndex = 26
        Me.SlideWidthPixel96.Text = "W:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PysicalSlideWidth)
        Me.GroupBox2.Controls.Add(Me.PysicalSlideHeight)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 134)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(123, 74)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pysical"
        '
        'PysicalSlideWidth
        '
        Me.PysicalSlideWidth.AutoSize = True
        Me.PysicalSlideWidth.Location = New System.Drawing.Point(6, 47)
        Me.PysicalSlideWidth.Name = "PysicalSlideWidth"
        Me.PysicalSlideWidth.Size = New System.Drawing.Size(18, 13)
        Me.PysicalSlideWidth.TabIndex = 22
        Me.PysicalSlideWidth.Text = "W"
        '
        'PysicalSlideHeight
        '
        Me.PysicalSlideHeight.AutoSize = True
        Me.PysicalSlideHeight.Location = New System.Drawing.Point(6, 20)
        Me.PysicalSlideHeight.Name = "PysicalSlideHeight"
        Me.PysicalSlideHeight.Size = New System.Drawing.Size(15, 13)
        Me.PysicalSlideHeight.TabIndex = 23
        Me.PysicalSlideHeight.Text = "H"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.SlideHeightPixel150)
        Me.GroupBox4.Controls.Add(Me.SlideWidthPixel150)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(123, 70)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "150 ppi"
        '
        'SlideHeightPixel150
        '
        Me.SlideHeightPixel150.AutoSize = True
        Me.SlideHeightPixel150.Location = New System.Drawing.Point(6, 18)
        Me.SlideHeightPixel150.Name = "SlideHeightPixel150"
        Me.SlideHeightPixel150.Size = New System.Drawing.Size(18, 13)
        Me.SlideHeightPixel150.TabIndex = 29
        Me.SlideHeightPixel150.Text = "H:"
        '
        'SlideWidthPixel150
        '
        Me.SlideWidthPixel150.AutoSize = True
        Me.SlideWidthPixel150.Location = New System.Drawing.Point(6, 42)
        Me.SlideWidthPixel150.Name = "SlideWidthPixel150"
        Me.SlideWidthPixel150.Size = New System.Drawing.Size(21, 13)
        Me.SlideWidthPixel150.TabIndex = 28
        Me.SlideWidthPixel150.Text = "W:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optScaleToSlide)
        Me.GroupBox5.Controls.Add(Me.NumScaleWidth)
        Me.GroupBox5.Controls.Add(Me.NumScaleHeight)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.optScaleManual)
        Me.GroupBox5.Controls.Add(Me.optScaleToShape)
        Me.GroupBox5.Controls.Add(Me.optNoScale)
        Me.GroupBox5.Location = New System.Drawing.Point(165, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(142, 177)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Scale"
        '
        'optScaleToSlide
        '
        Me.optScaleToSlide.AutoSize = True
        Me.optScaleToSlide.Location = New System.Drawing.Point(15, 75)
        Me.optScaleToSlide.Name = "optScaleToSlide"
        Me.optScaleToSlide.Size = New System.Drawing.Size(83, 17)
        Me.optScaleToSlide.TabIndex = 25
        Me.optScaleToSlide.Text = "to Slide Size"
        Me.optScaleToSlide.UseVisualStyleBackColor = True
        '
        'NumScaleWidth
        '
        Me.NumScaleWidth.Location = New System.Drawing.Point(33, 146)
        Me.NumScaleWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumScaleWidth.Name = "NumScaleWidth"
        Me.NumScaleWidth.Size = New System.Drawing.Size(53, 20)
        Me.NumScaleWidth.TabIndex = 24
        '
        'NumScaleHeight
        '
        Me.NumScaleHeight.Location = New System.Drawing.Point(33, 120)
        Me.NumScaleHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumScaleHeight.Name = "NumScaleHeight"
        Me.NumScaleHeight.Size = New System.Drawing.Size(53, 20)
        Me.NumScaleHeight.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "W"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "H"
        '
        'optScaleManual
        '
        Me.optScaleManual.AutoSize = True
        Me.optScaleManual.Location = New System.Drawing.Point(15, 98)
        Me.optScaleManual.Name = "optScaleManual"
        Me.optScaleManual.Size = New System.Drawing.Size(60, 17)
        Me.optScaleManual.TabIndex = 2
        Me.optScaleManual.Text = "Manual"
        Me.optScaleManual.UseVisualStyleBackColor = True
        '
        'optScaleToShape
        '
        Me.optScaleToShape.AutoSize = True
        Me.optScaleToShape.Checked = True
        Me.optScaleToShape.Location = New System.Drawing.Point(15, 49)
        Me.optScaleToShape.Name = "optScaleToShape"
        Me.optScaleToShape.Size = New System.Drawing.Size(125, 17)
        Me.optScaleToShape.TabIndex = 1
        Me.optScaleToShape.TabStop = True
        Me.optScaleToShape.Text = "to Shape1  (Relative)"
        Me.optScaleToShape.UseVisualStyleBackColor = True
        '
        'optNoScale
        '
        Me.optNoScale.AutoSize = True
        Me.optNoScale.Location = New System.Drawing.Point(15, 26)
        Me.optNoScale.Name = "optNoScale"
        Me.optNoScale.Size = New System.Drawing.Size(51, 17)
        Me.optNoScale.TabIndex = 0
        Me.optNoScale.Text = "None"
        Me.optNoScale.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkCropTranspBoarders)
        Me.GroupBox6.Controls.Add(Me.chkCrop)
        Me.GroupBox6.Controls.Add(Me.NumCropBottom)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.NumCropRight)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.NumCropLeft)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.NumCropTop)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.NumCropAll)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Location = New System.Drawing.Point(165, 193)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(142, 203)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Crop"
        '
        'chkCropTranspBoarders
        '
        Me.chkCropTranspBoarders.AutoSize = True
        Me.chkCropTranspBoarders.Checked = True
        Me.chkCropTranspBoarders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCropTranspBoarders.Location = New System.Drawing.Point(15, 51)
        Me.chkCropTranspBoarders.Name = "chkCropTranspBoarders"
        Me.chkCropTranspBoarders.Size = New System.Drawing.Size(104, 17)
        Me.chkCropTranspBoarders.TabIndex = 33
        Me.chkCropTranspBoarders.Text = "Transp Boarders"
        Me.chkCropTranspBoarders.UseVisualStyleBackColor = True
        '
        'chkCrop
        '
        Me.chkCrop.AutoSize = True
        Me.chkCrop.Checked = True
        Me.chkCrop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCrop.Location = New System.Drawing.Point(15, 19)
        Me.chkCrop.Name = "chkCrop"
        Me.chkCrop.Size = New System.Drawing.Size(48, 17)
        Me.chkCrop.TabIndex = 31
        Me.chkCrop.Text = "Crop"
        Me.chkCrop.UseVisualStyleBackColor = True
        '
        'NumCropBottom
        '
        Me.NumCropBottom.Location = New System.Drawing.Point(56, 174)
        Me.NumCropBottom.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumCropBottom.Name = "NumCropBottom"
        Me.NumCropBottom.Size = New System.Drawing.Size(53, 20)
        Me.NumCropBottom.TabIndex = 30
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "Bottom"
        '
        'NumCropRight
        '
        Me.NumCropRight.Location = New System.Drawing.Point(56, 152)
        Me.NumCropRight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumCropRight.Name = "NumCropRight"
        Me.NumCropRight.Size = New System.Drawing.Size(53, 20)
        Me.NumCropRight.TabIndex = 28
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Right"
        '
        'NumCropLeft
        '
        Me.NumCropLeft.Location = New System.Drawing.Point(56, 130)
        Me.NumCropLeft.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumCropLeft.Name = "NumCropLeft"
        Me.NumCropLeft.Size = New System.Drawing.Size(53, 20)
        Me.NumCropLeft.TabIndex = 26
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 132)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Left"
        '
        'NumCropTop
        '
        Me.NumCropTop.Location = New System.Drawing.Point(56, 108)
        Me.NumCropTop.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumCropTop.Name = "NumCropTop"
        Me.NumCropTop.Size = New System.Drawing.Size(53, 20)
        Me.NumCropTop.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Top"
        '
        'NumCropAll
        '
        Me.NumCropAll.Location = New System.Drawing.Point(56, 79)
        Me.NumCropAll.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumCropAll.Name = "NumCropAll"
        Me.NumCropAll.Size = New System.Drawing.Size(53, 20)
        Me.NumCropAll.TabIndex = 22
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 81)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "All"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(10, 10)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.panClipborad)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanResult)
        Me.SplitContainer1.Size = New System.Drawing.Size(749, 251)
        Me.SplitContainer1.SplitterDistance = 370
        Me.SplitContainer1.SplitterWidth = 10
        Me.SplitContainer1.TabIndex = 11
        '
        'panClipborad
        '
        Me.panClipborad.Controls.Add(Me.PicClipboard)
        Me.panClipborad.Controls.Add(Me.StatusStrip2)
        Me.panClipborad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panClipborad.Location = New System.Drawing.Point(0, 0)
        Me.panClipborad.Name = "panClipborad"
        Me.panClipborad.Size = New System.Drawing.Size(370, 251)
        Me.panClipborad.TabIndex = 10
        '
        'PicClipboard
        '
        Me.PicClipboard.BackgroundImage = My.Resources.Resources.sjakk
        Me.PicClipboard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicClipboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicClipboard.Location = New System.Drawing.Point(0, 22)
        Me.PicClipboard.Name = "PicClipboard"
        Me.PicClipboard.Size = New System.Drawing.Size(370, 229)
        Me.PicClipboard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicClipboard.TabIndex = 0
        Me.PicClipboard.TabStop = False
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.StatusLabelClipboardSize, Me.StatusLabelTransparentBoarders})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(370, 22)
        Me.StatusStrip2.TabIndex = 0
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel1.Text = "Clipboard"
        '
        'StatusLabelClipboardSize
        '
        Me.StatusLabelClipboardSize.Name = "StatusLabelClipboardSize"
        Me.StatusLabelClipboardSize.Size = New System.Drawing.Size(36, 17)
        Me.StatusLabelClipboardSize.Text = "H: W:"
        '
        'StatusLabelTransparentBoarders
        '
        Me.StatusLabelTransparentBoarders.Name = "StatusLabelTransparentBoarders"
        Me.StatusLabelTransparentBoarders.Size = New System.Drawing.Size(164, 17)
        Me.StatusLabelTransparentBoarders.Text = "Transparent Borders T: B: L: R:"
        '
        'PanResult
        '
        Me.PanResult.Controls.Add(Me.picResultThumb)
        Me.PanResult.Controls.Add(Me.PicResult)
        Me.PanResult.Controls.Add(Me.StatusStrip3)
        Me.PanResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanResult.Location = New System.Drawing.Point(0, 0)
        Me.PanResult.Name = "PanResult"
        Me.PanResult.Size = New System.Drawing.Size(369, 251)
        Me.PanResult.TabIndex = 11
        '
        'picResultThumb
        '
        Me.picResultThumb.BackgroundImage = My.Resources.Resources.sjakk
        Me.picResultThumb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picResultThumb.Location = New System.Drawing.Point(262, 145)
        Me.picResultThumb.Name = "picResultThumb"
        Me.picResultThumb.Size = New System.Drawing.Size(100, 100)
        Me.picResultThumb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picResultThumb.TabIndex = 6
        Me.picResultThumb.TabStop = False
        '
        'PicResult
        '
        Me.PicResult.BackgroundImage = My.Resources.Resources.sjakk
        Me.PicResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicResult.Location = New System.Drawing.Point(0, 22)
        Me.PicResult.Name = "PicResult"
        Me.PicResult.Size = New System.Drawing.Size(150, 150)
        Me.PicResult.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicResult.TabIndex = 5
        Me.PicResult.TabStop = False
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.StatusLabelResultSize})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(369, 22)
        Me.StatusStrip3.TabIndex = 0
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel2.Text = "Result"
        '
        'StatusLabelResultSize
        '
        Me.StatusLabelResultSize.Name = "StatusLabelResultSize"
        Me.StatusLabelResultSize.Size = New System.Drawing.Size(36, 17)
        Me.StatusLabelResultSize.Text = "H: W:"
        '
        'PanBottom
        '
        Me.PanBottom.Controls.Add(Me.lbl_Program_ID)
        Me.PanBottom.Controls.Add(Me.GroupBox8)
        Me.PanBottom.Controls.Add(Me.GroupBox3)
        Me.PanBottom.Controls.Add(Me.GroupBox1)
        Me.PanBottom.Controls.Add(Me.GroupBox6)
        Me.PanBottom.Controls.Add(Me.GroupBox5)
        Me.PanBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanBottom.Location = New System.Drawing.Point(10, 261)
        Me.PanBottom.MinimumSize = New System.Drawing.Size(678, 410)
        Me.PanBottom.Name = "PanBottom"
        Me.PanBottom.Size = New System.Drawing.Size(749, 410)
        Me.PanBottom.TabIndex = 12
        '
        'lbl_Program_ID
        '
        Me.lbl_Program_ID.AutoSize = True
        Me.lbl_Program_ID.Location = New System.Drawing.Point(15, 398)
        Me.lbl_Program_ID.Name = "lbl_Program_ID"
        Me.lbl_Program_ID.Size = New System.Drawing.Size(104, 13)
        Me.lbl_Program_ID.TabIndex = 28
        Me.lbl_Program_ID.Text = "www.vendor.example"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Shape1Heigth)
        Me.GroupBox8.Controls.Add(Me.Shape1Width)
        Me.GroupBox8.Location = New System.Drawing.Point(17, 320)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(142, 76)
        Me.GroupBox8.TabIndex = 28
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = " Shape 1 Relative Size"
        '
        'Shape1Heigth
        '
        Me.Shape1Heigth.AutoSize = True
        Me.Shape1Heigth.Location = New System.Drawing.Point(6, 23)
        Me.Shape1Heigth.Name = "Shape1Heigth"
        Me.Shape1Heigth.Size = New System.Drawing.Size(15, 13)
        Me.Shape1Heigth.TabIndex = 27
        Me.Shape1Heigth.Text = "H"
        '
        'Shape1Width
        '
        Me.Shape1Width.AutoSize = True
        Me.Shape1Width.Location = New System.Drawing.Point(6, 47)
        Me.Shape1Width.Name = "Shape1Width"
        Me.Shape1Width.Size = New System.Drawing.Size(18, 13)
        Me.Shape1Width.TabIndex = 26
        Me.Shape1Width.Text = "W"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 681)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PanBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(785, 625)
        Me.Name = "frmMain"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Text = "Powerpoint2HSTouch"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPageManual.ResumeLayout(False)
        Me.TabPageManual.PerformLayout()
        Me.TabPage3DButton.ResumeLayout(False)
        Me.TabPage3DButton.PerformLayout()
        CType(Me.PicResultPressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picResultNormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3DStatus.ResumeLayout(False)
        Me.TabPage3DStatus.PerformLayout()
        CType(Me.picStatusResultNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStatusResultPressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumScaleWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumScaleHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumCropBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCropRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCropLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCropTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCropAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.panClipborad.ResumeLayout(False)
        Me.panClipborad.PerformLayout()
        CType(Me.PicClipboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.PanResult.ResumeLayout(False)
        Me.PanResult.PerformLayout()
        CType(Me.picResultThumb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.PanBottom.ResumeLayout(False)
        Me.PanBottom.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
