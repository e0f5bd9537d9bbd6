<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoSizeOptionsForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutoSizeOptionsForm))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdAccept = New System.Windows.Forms.Button()
        Me.chkShowAllSolutions = New System.Windows.Forms.CheckBox()
        Me.chkShowIntermediates = New System.Windows.Forms.CheckBox()
        Me.chkConsiderTandems = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbMaxCRPerStg = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbReviewFrames = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbMAWPs = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdStdConfigSize = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(370, 325)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(112, 47)
        Me.cmdCancel.TabIndex = 48
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdAccept
        '
        Me.cmdAccept.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAccept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAccept.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAccept.Location = New System.Drawing.Point(6, 325)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(112, 47)
        Me.cmdAccept.TabIndex = 47
        Me.cmdAccept.Text = "Accept"
        Me.cmdAccept.UseVisualStyleBackColor = False
        '
        'chkShowAllSolutions
        '
        Me.chkShowAllSolutions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowAllSolutions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowAllSolutions.ForeColor = System.Drawing.Color.Black
        Me.chkShowAllSolutions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkShowAllSolutions.Location = New System.Drawing.Point(14, 265)
        Me.chkShowAllSolutions.Name = "chkShowAllSolutions"
        Me.chkShowAllSolutions.Size = New System.Drawing.Size(439, 17)
        Me.chkShowAllSolutions.TabIndex = 46
        Me.chkShowAllSolutions.Text = "Show all practical hardware solutions, even if potentially unsafe"
        Me.chkShowAllSolutions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.chkShowAllSolutions, "Considered for sizing Vantor Standard Packages")
        Me.chkShowAllSolutions.UseVisualStyleBackColor = False
        '
        'chkShowIntermediates
        '
        Me.chkShowIntermediates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowIntermediates.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowIntermediates.ForeColor = System.Drawing.Color.Black
        Me.chkShowIntermediates.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkShowIntermediates.Location = New System.Drawing.Point(14, 242)
        Me.chkShowIntermediates.Name = "chkShowIntermediates"
        Me.chkShowIntermediates.Size = New System.Drawing.Size(439, 17)
        Me.chkShowIntermediates.TabIndex = 45
        Me.chkShowIntermediates.Text = "Show Intermediate Cylinder Size Estimates per Layout Reviewed"
        Me.chkShowIntermediates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.chkShowIntermediates, "Not considered for sizing Vantor Standard Packages")
        Me.chkShowIntermediates.UseVisualStyleBackColor = False
        '
        'chkConsiderTandems
        '
        Me.chkConsiderTandems.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkConsiderTandems.Checked = True
        Me.chkConsiderTandems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConsiderTandems.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkConsiderTandems.ForeColor = System.Drawing.Color.Black
        Me.chkConsiderTandems.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkConsiderTandems.Location = New System.Drawing.Point(14, 221)
        Me.chkConsiderTandems.Name = "chkConsiderTandems"
        Me.chkConsiderTandems.Size = New System.Drawing.Size(439, 17)
        Me.chkConsiderTandems.TabIndex = 44
        Me.chkConsiderTandems.Text = "Consider solutions involving steeple cylinders"
        Me.chkConsiderTandems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.chkConsiderTandems, "Not considered for sizing Vantor Standard Packages")
        Me.chkConsiderTandems.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(97, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(357, 18)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Use lower ratio for high Gas-K gases and/or units with no intercoolers."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbMaxCRPerStg
        '
        Me.cmbMaxCRPerStg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMaxCRPerStg.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbMaxCRPerStg.FormattingEnabled = True
        Me.cmbMaxCRPerStg.Items.AddRange(New Object() {"1.25", "1.50", "2.00", "2.50", "3.00", "3.50", "4.00*", "4.50", "5.00", "5.50"})
        Me.cmbMaxCRPerStg.Location = New System.Drawing.Point(314, 87)
        Me.cmbMaxCRPerStg.Name = "cmbMaxCRPerStg"
        Me.cmbMaxCRPerStg.Size = New System.Drawing.Size(138, 21)
        Me.cmbMaxCRPerStg.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.cmbMaxCRPerStg, "Not considered for sizing Vantor Standard Packages.")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(39, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(269, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Maximum Compression Ratio per Stage:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(12, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(441, 36)
        Me.Label35.TabIndex = 40
        Me.Label35.Text = "For regular Auto-Sizing: Select any Auto-Sizing constraints then click ""Accept""."
        '
        'cmbReviewFrames
        '
        Me.cmbReviewFrames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReviewFrames.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbReviewFrames.FormattingEnabled = True
        Me.cmbReviewFrames.Items.AddRange(New Object() {"All Frames"})
        Me.cmbReviewFrames.Location = New System.Drawing.Point(314, 136)
        Me.cmbReviewFrames.Name = "cmbReviewFrames"
        Me.cmbReviewFrames.Size = New System.Drawing.Size(138, 21)
        Me.cmbReviewFrames.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cmbReviewFrames, "Not considered for sizing Vantor Standard Packages")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(39, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(269, 18)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Only review these frames:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbMAWPs
        '
        Me.cmbMAWPs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMAWPs.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbMAWPs.FormattingEnabled = True
        Me.cmbMAWPs.Items.AddRange(New Object() {"100%", "105%", "110%*", "115%", "120%", "125%", "150%", "175%", "200%"})
        Me.cmbMAWPs.Location = New System.Drawing.Point(314, 172)
        Me.cmbMAWPs.Name = "cmbMAWPs"
        Me.cmbMAWPs.Size = New System.Drawing.Size(138, 21)
        Me.cmbMAWPs.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.cmbMAWPs, "Not considered for sizing Vantor Standard Packages")
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(14, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(295, 18)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "MAWPs of Auto-Sized cylinders must be at least"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(68, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 18)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "of the Estimated Discharge Pressure."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(476, 317)
        Me.TabControl1.TabIndex = 55
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(468, 291)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Default Auto-Size"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.App.Forms.EngineResources.Arrow_Generic
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(28, 104)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(410, 181)
        Me.PictureBox1.TabIndex = 120
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(13, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(441, 42)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "Click the ""Only Standard Packages"" button below to only auto-size against Vantor's s" & _
            "tandard packages using default auto-size options."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(13, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(441, 48)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Click the ""Accept"" button below to use current auto sizing options. The program will try to " & _
            "find frame/cylinder configurations that best meet your design point(s)."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.cmbMAWPs)
        Me.TabPage2.Controls.Add(Me.cmbMaxCRPerStg)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.cmbReviewFrames)
        Me.TabPage2.Controls.Add(Me.chkConsiderTandems)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.chkShowIntermediates)
        Me.TabPage2.Controls.Add(Me.chkShowAllSolutions)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(468, 291)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Auto-Size Options"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(12, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(441, 33)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "For Standard Vantor Packages Sizing: note that not all options are considered for t" & _
            "his type of auto-sizing."
        '
        'cmdStdConfigSize
        '
        Me.cmdStdConfigSize.BackColor = System.Drawing.Color.LightBlue
        Me.cmdStdConfigSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdStdConfigSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdStdConfigSize.Location = New System.Drawing.Point(188, 325)
        Me.cmdStdConfigSize.Name = "cmdStdConfigSize"
        Me.cmdStdConfigSize.Size = New System.Drawing.Size(112, 47)
        Me.cmdStdConfigSize.TabIndex = 119
        Me.cmdStdConfigSize.Text = "Only Standard Packages"
        Me.cmdStdConfigSize.UseVisualStyleBackColor = False
        '
        'frmAutoSizeOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(485, 373)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdStdConfigSize)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdAccept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAutoSizeOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Vantor Engine Performance Software Auto-Size Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAccept As System.Windows.Forms.Button
    Friend WithEvents chkShowAllSolutions As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowIntermediates As System.Windows.Forms.CheckBox
    Friend WithEvents chkConsiderTandems As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbMaxCRPerStg As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbReviewFrames As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbMAWPs As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdStdConfigSize As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
