<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlideSize
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumSlideWidth = New gUpDown()
        Me.NumSlideHeight = New gUpDown()
        Me.ppi = New System.Windows.Forms.Label()
        Me.cboPpi = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SlideHeight = New System.Windows.Forms.Label()
        Me.SlideWidth = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumSlideWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSlideHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(402, 17)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 30)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(402, 53)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Width"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Height"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NumSlideWidth)
        Me.GroupBox1.Controls.Add(Me.NumSlideHeight)
        Me.GroupBox1.Controls.Add(Me.ppi)
        Me.GroupBox1.Controls.Add(Me.cboPpi)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 133)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set slide size"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(146, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Pixel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(146, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Pixel"
        '
        'NumSlideWidth
        '
        Me.NumSlideWidth.Location = New System.Drawing.Point(70, 56)
        Me.NumSlideWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumSlideWidth.Name = "NumSlideWidth"
        Me.NumSlideWidth.Size = New System.Drawing.Size(70, 20)
        Me.NumSlideWidth.TabIndex = 38
        '
        'NumSlideHeight
        '
        Me.NumSlideHeight.Location = New System.Drawing.Point(70, 30)
        Me.NumSlideHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumSlideHeight.Name = "NumSlideHeight"
        Me.NumSlideHeight.Size = New System.Drawing.Size(70, 20)
        Me.NumSlideHeight.TabIndex = 37
        '
        'ppi
        '
        Me.ppi.AutoSize = True
        Me.ppi.Location = New System.Drawing.Point(21, 94)
        Me.ppi.Name = "ppi"
        Me.ppi.Size = New System.Drawing.Size(21, 13)
        Me.ppi.TabIndex = 36
        Me.ppi.Text = "ppi"
        '
        'cboPpi
        '
        Me.cboPpi.FormattingEnabled = True
        Me.cboPpi.Items.AddRange(New Object() {"96 (Slide Save)", "100 (100 Pixel = 1 Inch)", "150 (Shape Save)", "220", "254 (1pixel = 1 mm)"})
        Me.cboPpi.Location = New System.Drawing.Point(70, 94)
        Me.cboPpi.Name = "cboPpi"
        Me.cboPpi.Size = New System.Drawing.Size(154, 21)
        Me.cboPpi.TabIndex = 35
        Me.cboPpi.Text = "150 (Shape Save)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SlideHeight)
        Me.GroupBox3.Controls.Add(Me.SlideWidth)
        Me.GroupBox3.Location = New System.Drawing.Point(260, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(120, 133)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Physical Result"
        '
        'SlideHeight
        '
        Me.SlideHeight.AutoSize = True
        Me.SlideHeight.Location = New System.Drawing.Point(6, 30)
        Me.SlideHeight.Name = "SlideHeight"
        Me.SlideHeight.Size = New System.Drawing.Size(15, 13)
        Me.SlideHeight.TabIndex = 23
        Me.SlideHeight.Text = "H"
        '
        'SlideWidth
        '
        Me.SlideWidth.AutoSize = True
        Me.SlideWidth.Location = New System.Drawing.Point(6, 61)
        Me.SlideWidth.Name = "SlideWidth"
        Me.SlideWidth.Size = New System.Drawing.Size(18, 13)
        Me.SlideWidth.TabIndex = 22
        Me.SlideWidth.Text = "W"
        '
        'frmSlideSize
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(491, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "frmSlideSize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumSlideWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSlideHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboPpi As System.Windows.Forms.ComboBox
    Friend WithEvents ppi As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumSlideWidth As gUpDown
    Friend WithEvents NumSlideHeight As gUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SlideHeight As System.Windows.Forms.Label
    Friend WithEvents SlideWidth As System.Windows.Forms.Label
End Class
