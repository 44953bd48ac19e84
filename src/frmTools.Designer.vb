<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTools
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.bExit = New System.Windows.Forms.ToolStripButton
        Me.bHV = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.bSubst = New System.Windows.Forms.ToolStripButton
        Me.bAdd = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.bCopyStyle = New System.Windows.Forms.ToolStripButton
        Me.bPasteStyle = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.bTop = New System.Windows.Forms.ToolStripButton
        Me.bBottom = New System.Windows.Forms.ToolStripButton
        Me.bFwd = New System.Windows.Forms.ToolStripButton
        Me.bBwd = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.bAlignLeft = New System.Windows.Forms.ToolStripButton
        Me.bAlignTop = New System.Windows.Forms.ToolStripButton
        Me.bAlignCenter = New System.Windows.Forms.ToolStripButton
        Me.bAlignHorisontal = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.bNoBoarder = New System.Windows.Forms.ToolStripButton
        Me.bTextCenter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.bTranspColor = New System.Windows.Forms.ToolStripButton
        Me.bGrey = New System.Windows.Forms.ToolStripButton
        Me.bCrop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.b3DOut = New System.Windows.Forms.ToolStripButton
        Me.b3DIn = New System.Windows.Forms.ToolStripButton
        Me.bProp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.HeaderPanel = New System.Windows.Forms.Panel
        Me.framePanel = New System.Windows.Forms.Panel
        Me.ToolStrip.SuspendLayout()
        Me.framePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bExit, Me.bHV, Me.ToolStripSeparator3, Me.bSubst, Me.bAdd, Me.ToolStripSeparator1, Me.bCopyStyle, Me.bPasteStyle, Me.ToolStripSeparator2, Me.bTop, Me.bBottom, Me.bFwd, Me.bBwd, Me.ToolStripSeparator4, Me.bAlignLeft, Me.bAlignTop, Me.bAlignCenter, Me.bAlignHorisontal, Me.ToolStripSeparator6, Me.bNoBoarder, Me.bTextCenter, Me.ToolStripSeparator8, Me.bTranspColor, Me.bGrey, Me.bCrop, Me.ToolStripSeparator7, Me.b3DOut, Me.b3DIn, Me.bProp, Me.ToolStripSeparator5})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(25, 0)
        Me.ToolStrip.MinimumSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(565, 26)
        Me.ToolStrip.TabIndex = 3
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'bExit
        '
        Me.bExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bExit.Image = My.Resources.Resources._exit
        Me.bExit.ImageTransparentColor = System.Drawing.Color.White
        Me.bExit.Name = "bExit"
        Me.bExit.Size = New System.Drawing.Size(23, 23)
        Me.bExit.Text = "ToolStripButton5"
        Me.bExit.ToolTipText = "Exit"
        '
        'bHV
        '
        Me.bHV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bHV.Image = My.Resources.Resources.HV
        Me.bHV.ImageTransparentColor = System.Drawing.Color.White
        Me.bHV.Name = "bHV"
        Me.bHV.Size = New System.Drawing.Size(23, 23)
        Me.bHV.Text = "ToolStripButton5"
        Me.bHV.ToolTipText = "Horisontal / Vertical"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 26)
        '
        'bSubst
        '
        Me.bSubst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bSubst.Image = My.Resources.Resources.subst1
        Me.bSubst.ImageTransparentColor = System.Drawing.Color.White
        Me.bSubst.Name = "bSubst"
        Me.bSubst.Size = New System.Drawing.Size(23, 23)
        Me.bSubst.Text = "ToolStripButton1"
        Me.bSubst.ToolTipText = "Substract"
        '
        'bAdd
        '
        Me.bAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAdd.Image = My.Resources.Resources.Add
        Me.bAdd.ImageTransparentColor = System.Drawing.Color.White
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(23, 23)
        Me.bAdd.Text = "ToolStripButton2"
        Me.bAdd.ToolTipText = "Combine"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
        '
        'bCopyStyle
        '
        Me.bCopyStyle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bCopyStyle.Image = My.Resources.Resources.sug
        Me.bCopyStyle.ImageTransparentColor = System.Drawing.Color.White
        Me.bCopyStyle.Name = "bCopyStyle"
        Me.bCopyStyle.Size = New System.Drawing.Size(23, 23)
        Me.bCopyStyle.Text = "ToolStripButton3"
        Me.bCopyStyle.ToolTipText = "Pick Up Style"
        '
        'bPasteStyle
        '
        Me.bPasteStyle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bPasteStyle.Image = My.Resources.Resources.sprut1
        Me.bPasteStyle.ImageTransparentColor = System.Drawing.Color.White
        Me.bPasteStyle.Name = "bPasteStyle"
        Me.bPasteStyle.Size = New System.Drawing.Size(23, 23)
        Me.bPasteStyle.Text = "ToolStripButton4"
        Me.bPasteStyle.ToolTipText = "Apply Style"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'bTop
        '
        Me.bTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bTop.Image = My.Resources.Resources.top
        Me.bTop.ImageTransparentColor = System.Drawing.Color.White
        Me.bTop.Name = "bTop"
        Me.bTop.Size = New System.Drawing.Size(23, 23)
        Me.bTop.Text = "ToolStripButton1"
        Me.bTop.ToolTipText = "Bring to Front"
        '
        'bBottom
        '
        Me.bBottom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bBottom.Image = My.Resources.Resources.bottom
        Me.bBottom.ImageTransparentColor = System.Drawing.Color.White
        Me.bBottom.Name = "bBottom"
        Me.bBottom.Size = New System.Drawing.Size(23, 23)
        Me.bBottom.Text = "ToolStripButton2"
        Me.bBottom.ToolTipText = "Send to Back"
        '
        'bFwd
        '
        Me.bFwd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bFwd.Image = My.Resources.Resources.fwd
        Me.bFwd.ImageTransparentColor = System.Drawing.Color.White
        Me.bFwd.Name = "bFwd"
        Me.bFwd.Size = New System.Drawing.Size(23, 23)
        Me.bFwd.Text = "ToolStripButton3"
        Me.bFwd.ToolTipText = "Bring Forward"
        '
        'bBwd
        '
        Me.bBwd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bBwd.Image = My.Resources.Resources.backw
        Me.bBwd.ImageTransparentColor = System.Drawing.Color.White
        Me.bBwd.Name = "bBwd"
        Me.bBwd.Size = New System.Drawing.Size(23, 23)
        Me.bBwd.Text = "ToolStripButton4"
        Me.bBwd.ToolTipText = "Send Backward"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 26)
        '
        'bAlignLeft
        '
        Me.bAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignLeft.Image = My.Resources.Resources.align_left
        Me.bAlignLeft.ImageTransparentColor = System.Drawing.Color.White
        Me.bAlignLeft.Name = "bAlignLeft"
        Me.bAlignLeft.Size = New System.Drawing.Size(23, 23)
        Me.bAlignLeft.Text = "ToolStripButton5"
        Me.bAlignLeft.ToolTipText = "Align Left"
        '
        'bAlignTop
        '
        Me.bAlignTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignTop.Image = My.Resources.Resources.align_top
        Me.bAlignTop.ImageTransparentColor = System.Drawing.Color.White
        Me.bAlignTop.Name = "bAlignTop"
        Me.bAlignTop.Size = New System.Drawing.Size(23, 23)
        Me.bAlignTop.Text = "ToolStripButton6"
        Me.bAlignTop.ToolTipText = "Align Top"
        '
        'bAlignCenter
        '
        Me.bAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignCenter.Image = My.Resources.Resources.align_center
        Me.bAlignCenter.ImageTransparentColor = System.Drawing.Color.White
        Me.bAlignCenter.Name = "bAlignCenter"
        Me.bAlignCenter.Size = New System.Drawing.Size(23, 23)
        Me.bAlignCenter.Text = "ToolStripButton7"
        Me.bAlignCenter.ToolTipText = "Distribute Vertical"
        '
        'bAlignHorisontal
        '
        Me.bAlignHorisontal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignHorisontal.Image = My.Resources.Resources.align_horis
        Me.bAlignHorisontal.ImageTransparentColor = System.Drawing.Color.White
        Me.bAlignHorisontal.Name = "bAlignHorisontal"
        Me.bAlignHorisontal.Size = New System.Drawing.Size(23, 23)
        Me.bAlignHorisontal.Text = "ToolStripButton8"
        Me.bAlignHorisontal.ToolTipText = "Distribute Horizontal"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 26)
        '
        'bNoBoarder
        '
        Me.bNoBoarder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bNoBoarder.Image = My.Resources.Resources.no_border
        Me.bNoBoarder.ImageTransparentColor = System.Drawing.Color.White
        Me.bNoBoarder.Name = "bNoBoarder"
        Me.bNoBoarder.Size = New System.Drawing.Size(23, 23)
        Me.bNoBoarder.Text = "ToolStripButton9"
        Me.bNoBoarder.ToolTipText = "NO Border"
        '
        'bTextCenter
        '
        Me.bTextCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bTextCenter.Image = My.Resources.Resources.text_center
        Me.bTextCenter.ImageTransparentColor = System.Drawing.Color.White
        Me.bTextCenter.Name = "bTextCenter"
        Me.bTextCenter.Size = New System.Drawing.Size(23, 23)
        Me.bTextCenter.Text = "ToolStripButton10"
        Me.bTextCenter.ToolTipText = "Align Center"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 26)
        '
        'bTranspColor
        '
        Me.bTranspColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bTranspColor.Image = My.Resources.Resources.transp
        Me.bTranspColor.ImageTransparentColor = System.Drawing.Color.White
        Me.bTranspColor.Name = "bTranspColor"
        Me.bTranspColor.Size = New System.Drawing.Size(23, 23)
        Me.bTranspColor.Text = "ToolStripButton11"
        Me.bTranspColor.ToolTipText = "Set Transparent Color"
        '
        'bGrey
        '
        Me.bGrey.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bGrey.Image = My.Resources.Resources.grey
        Me.bGrey.ImageTransparentColor = System.Drawing.Color.White
        Me.bGrey.Name = "bGrey"
        Me.bGrey.Size = New System.Drawing.Size(23, 23)
        Me.bGrey.Text = "ToolStripButton1"
        Me.bGrey.ToolTipText = "Picture Greyscale"
        '
        'bCrop
        '
        Me.bCrop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bCrop.Image = My.Resources.Resources.crop
        Me.bCrop.ImageTransparentColor = System.Drawing.Color.White
        Me.bCrop.Name = "bCrop"
        Me.bCrop.Size = New System.Drawing.Size(23, 23)
        Me.bCrop.Text = "ToolStripButton1"
        Me.bCrop.ToolTipText = "Picture Crop"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 26)
        '
        'b3DOut
        '
        Me.b3DOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b3DOut.Image = My.Resources.Resources._3dUt
        Me.b3DOut.ImageTransparentColor = System.Drawing.Color.White
        Me.b3DOut.Name = "b3DOut"
        Me.b3DOut.Size = New System.Drawing.Size(23, 23)
        Me.b3DOut.Text = "ToolStripButton13"
        Me.b3DOut.ToolTipText = "3D Button OUT"
        '
        'b3DIn
        '
        Me.b3DIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b3DIn.Image = My.Resources.Resources._3dInn
        Me.b3DIn.ImageTransparentColor = System.Drawing.Color.White
        Me.b3DIn.Name = "b3DIn"
        Me.b3DIn.Size = New System.Drawing.Size(23, 23)
        Me.b3DIn.Text = "ToolStripButton14"
        Me.b3DIn.ToolTipText = "3D Button IN"
        '
        'bProp
        '
        Me.bProp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bProp.Image = My.Resources.Resources.properties
        Me.bProp.ImageTransparentColor = System.Drawing.Color.White
        Me.bProp.Name = "bProp"
        Me.bProp.Size = New System.Drawing.Size(23, 23)
        Me.bProp.Text = "ToolStripButton12"
        Me.bProp.ToolTipText = "3D Properties"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 26)
        '
        'HeaderPanel
        '
        Me.HeaderPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.HeaderPanel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(25, 26)
        Me.HeaderPanel.TabIndex = 4
        '
        'framePanel
        '
        Me.framePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.framePanel.Controls.Add(Me.ToolStrip)
        Me.framePanel.Controls.Add(Me.HeaderPanel)
        Me.framePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.framePanel.Location = New System.Drawing.Point(0, 0)
        Me.framePanel.Name = "framePanel"
        Me.framePanel.Size = New System.Drawing.Size(594, 30)
        Me.framePanel.TabIndex = 5
        '
        'frmTools
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(594, 30)
        Me.ControlBox = False
        Me.Controls.Add(Me.framePanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(30, 30)
        Me.Name = "frmTools"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.framePanel.ResumeLayout(False)
        Me.framePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents bSubst As System.Windows.Forms.ToolStripButton
    Friend WithEvents bAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bCopyStyle As System.Windows.Forms.ToolStripButton
    Friend WithEvents bPasteStyle As System.Windows.Forms.ToolStripButton
    Friend WithEvents bExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents bHV As System.Windows.Forms.ToolStripButton
    Friend WithEvents framePanel As System.Windows.Forms.Panel
    Friend WithEvents bTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents bBottom As System.Windows.Forms.ToolStripButton
    Friend WithEvents bFwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents bBwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bAlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents bAlignTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents bAlignCenter As System.Windows.Forms.ToolStripButton
    Friend WithEvents bAlignHorisontal As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bNoBoarder As System.Windows.Forms.ToolStripButton
    Friend WithEvents bTextCenter As System.Windows.Forms.ToolStripButton
    Friend WithEvents bTranspColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bProp As System.Windows.Forms.ToolStripButton
    Friend WithEvents b3DOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents b3DIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bGrey As System.Windows.Forms.ToolStripButton
    Friend WithEvents bCrop As System.Windows.Forms.ToolStripButton

End Class
