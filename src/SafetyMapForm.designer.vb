<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SafetyMapForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SafetyMapForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkIgnoreOverload = New System.Windows.Forms.CheckBox()
        Me.chkUseAvgTs = New System.Windows.Forms.CheckBox()
        Me.lblReviewedPoints = New System.Windows.Forms.Label()
        Me.lblEstTime = New System.Windows.Forms.Label()
        Me.lblXScale5 = New System.Windows.Forms.Label()
        Me.lblXScale4 = New System.Windows.Forms.Label()
        Me.lblXScale3 = New System.Windows.Forms.Label()
        Me.lblXScale2 = New System.Windows.Forms.Label()
        Me.lblXScale1 = New System.Windows.Forms.Label()
        Me.lblXScale0 = New System.Windows.Forms.Label()
        Me.lblYScale3 = New System.Windows.Forms.Label()
        Me.lblYScale2 = New System.Windows.Forms.Label()
        Me.lblYScale1 = New System.Windows.Forms.Label()
        Me.lblYScale0 = New System.Windows.Forms.Label()
        Me.lblYScale4 = New System.Windows.Forms.Label()
        Me.lblYScale5 = New System.Windows.Forms.Label()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.lblXAxis = New System.Windows.Forms.Label()
        Me.lblYAxis = New System.Windows.Forms.Label()
        Me.lblGraphCaption = New System.Windows.Forms.Label()
        Me.lblOffline = New System.Windows.Forms.Label()
        Me.cmdCopyPlot = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblLegend1 = New System.Windows.Forms.Label()
        Me.lblLegend3 = New System.Windows.Forms.Label()
        Me.lblLegend0 = New System.Windows.Forms.Label()
        Me.lblLegend2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ucMapRegion5 = New UnitConversion.UnitConvert()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ucMapRegion4 = New UnitConversion.UnitConvert()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ucMapRegion3 = New UnitConversion.UnitConvert()
        Me.ucMapRegion2 = New UnitConversion.UnitConvert()
        Me.ucMapRegion1 = New UnitConversion.UnitConvert()
        Me.ucMapRegion0 = New UnitConversion.UnitConvert()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkIgnoreOverload
        '
        Me.chkIgnoreOverload.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkIgnoreOverload.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkIgnoreOverload.Location = New System.Drawing.Point(201, 104)
        Me.chkIgnoreOverload.Name = "chkIgnoreOverload"
        Me.chkIgnoreOverload.Size = New System.Drawing.Size(150, 18)
        Me.chkIgnoreOverload.TabIndex = 206
        Me.chkIgnoreOverload.Text = "Ignore Overloading"
        Me.chkIgnoreOverload.UseVisualStyleBackColor = True
        '
        'chkUseAvgTs
        '
        Me.chkUseAvgTs.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkUseAvgTs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkUseAvgTs.Location = New System.Drawing.Point(4, 104)
        Me.chkUseAvgTs.Name = "chkUseAvgTs"
        Me.chkUseAvgTs.Size = New System.Drawing.Size(161, 18)
        Me.chkUseAvgTs.TabIndex = 205
        Me.chkUseAvgTs.Text = "Use Average Ts per Stage"
        Me.chkUseAvgTs.UseVisualStyleBackColor = True
        '
        'lblReviewedPoints
        '
        Me.lblReviewedPoints.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblReviewedPoints.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReviewedPoints.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblReviewedPoints.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblReviewedPoints.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblReviewedPoints.Location = New System.Drawing.Point(4, 741)
        Me.lblReviewedPoints.Name = "lblReviewedPoints"
        Me.lblReviewedPoints.Size = New System.Drawing.Size(301, 21)
        Me.lblReviewedPoints.TabIndex = 202
        Me.lblReviewedPoints.Text = "Software Reviewed 9,999,999 points."
        Me.lblReviewedPoints.Visible = False
        '
        'lblEstTime
        '
        Me.lblEstTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblEstTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEstTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEstTime.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEstTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEstTime.Location = New System.Drawing.Point(4, 741)
        Me.lblEstTime.Name = "lblEstTime"
        Me.lblEstTime.Size = New System.Drawing.Size(301, 21)
        Me.lblEstTime.TabIndex = 201
        Me.lblEstTime.Text = "Estimated Time Remaining:"
        '
        'lblXScale5
        '
        Me.lblXScale5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXScale5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXScale5.Location = New System.Drawing.Point(919, 723)
        Me.lblXScale5.Name = "lblXScale5"
        Me.lblXScale5.Size = New System.Drawing.Size(47, 16)
        Me.lblXScale5.TabIndex = 200
        Me.lblXScale5.Text = "-"
        Me.lblXScale5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblXScale4
        '
        Me.lblXScale4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXScale4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXScale4.Location = New System.Drawing.Point(745, 723)
        Me.lblXScale4.Name = "lblXScale4"
        Me.lblXScale4.Size = New System.Drawing.Size(47, 16)
        Me.lblXScale4.TabIndex = 199
        Me.lblXScale4.Text = "-"
        '
        'lblXScale3
        '
        Me.lblXScale3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXScale3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXScale3.Location = New System.Drawing.Point(571, 723)
        Me.lblXScale3.Name = "lblXScale3"
        Me.lblXScale3.Size = New System.Drawing.Size(47, 16)
        Me.lblXScale3.TabIndex = 198
        Me.lblXScale3.Text = "-"
        '
        'lblXScale2
        '
        Me.lblXScale2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXScale2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXScale2.Location = New System.Drawing.Point(397, 723)
        Me.lblXScale2.Name = "lblXScale2"
        Me.lblXScale2.Size = New System.Drawing.Size(47, 16)
        Me.lblXScale2.TabIndex = 197
        Me.lblXScale2.Text = "-"
        '
        'lblXScale1
        '
        Me.lblXScale1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXScale1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXScale1.Location = New System.Drawing.Point(223, 723)
        Me.lblXScale1.Name = "lblXScale1"
        Me.lblXScale1.Size = New System.Drawing.Size(47, 16)
        Me.lblXScale1.TabIndex = 196
        Me.lblXScale1.Text = "-"
        '
        'lblXScale0
        '
        Me.lblXScale0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXScale0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXScale0.Location = New System.Drawing.Point(49, 723)
        Me.lblXScale0.Name = "lblXScale0"
        Me.lblXScale0.Size = New System.Drawing.Size(47, 16)
        Me.lblXScale0.TabIndex = 195
        Me.lblXScale0.Text = "-"
        '
        'lblYScale3
        '
        Me.lblYScale3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYScale3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYScale3.Location = New System.Drawing.Point(4, 373)
        Me.lblYScale3.Name = "lblYScale3"
        Me.lblYScale3.Size = New System.Drawing.Size(47, 16)
        Me.lblYScale3.TabIndex = 194
        Me.lblYScale3.Text = "-"
        Me.lblYScale3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYScale2
        '
        Me.lblYScale2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYScale2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYScale2.Location = New System.Drawing.Point(4, 482)
        Me.lblYScale2.Name = "lblYScale2"
        Me.lblYScale2.Size = New System.Drawing.Size(47, 16)
        Me.lblYScale2.TabIndex = 193
        Me.lblYScale2.Text = "-"
        Me.lblYScale2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYScale1
        '
        Me.lblYScale1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYScale1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYScale1.Location = New System.Drawing.Point(4, 591)
        Me.lblYScale1.Name = "lblYScale1"
        Me.lblYScale1.Size = New System.Drawing.Size(47, 16)
        Me.lblYScale1.TabIndex = 192
        Me.lblYScale1.Text = "-"
        Me.lblYScale1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYScale0
        '
        Me.lblYScale0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYScale0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYScale0.Location = New System.Drawing.Point(4, 700)
        Me.lblYScale0.Name = "lblYScale0"
        Me.lblYScale0.Size = New System.Drawing.Size(47, 16)
        Me.lblYScale0.TabIndex = 191
        Me.lblYScale0.Text = "-"
        Me.lblYScale0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYScale4
        '
        Me.lblYScale4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYScale4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYScale4.Location = New System.Drawing.Point(4, 264)
        Me.lblYScale4.Name = "lblYScale4"
        Me.lblYScale4.Size = New System.Drawing.Size(47, 16)
        Me.lblYScale4.TabIndex = 190
        Me.lblYScale4.Text = "-"
        Me.lblYScale4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYScale5
        '
        Me.lblYScale5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYScale5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYScale5.Location = New System.Drawing.Point(4, 155)
        Me.lblYScale5.Name = "lblYScale5"
        Me.lblYScale5.Size = New System.Drawing.Size(47, 16)
        Me.lblYScale5.TabIndex = 189
        Me.lblYScale5.Text = "-"
        Me.lblYScale5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.AllowUserToResizeColumns = False
        Me.Grid1.AllowUserToResizeRows = False
        Me.Grid1.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.Grid1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grid1.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Grid1.Location = New System.Drawing.Point(52, 153)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.RowTemplate.Height = 21
        Me.Grid1.ShowCellToolTips = False
        Me.Grid1.Size = New System.Drawing.Size(932, 567)
        Me.Grid1.TabIndex = 188
        '
        'lblXAxis
        '
        Me.lblXAxis.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblXAxis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXAxis.Location = New System.Drawing.Point(458, 745)
        Me.lblXAxis.Name = "lblXAxis"
        Me.lblXAxis.Size = New System.Drawing.Size(128, 16)
        Me.lblXAxis.TabIndex = 187
        Me.lblXAxis.Text = "Ps (psiG)"
        '
        'lblYAxis
        '
        Me.lblYAxis.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblYAxis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYAxis.Location = New System.Drawing.Point(1, 134)
        Me.lblYAxis.Name = "lblYAxis"
        Me.lblYAxis.Size = New System.Drawing.Size(117, 16)
        Me.lblYAxis.TabIndex = 186
        Me.lblYAxis.Text = "Pd (psiG)"
        '
        'lblGraphCaption
        '
        Me.lblGraphCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblGraphCaption.ForeColor = System.Drawing.Color.Purple
        Me.lblGraphCaption.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraphCaption.Location = New System.Drawing.Point(133, 127)
        Me.lblGraphCaption.Name = "lblGraphCaption"
        Me.lblGraphCaption.Size = New System.Drawing.Size(851, 23)
        Me.lblGraphCaption.TabIndex = 185
        Me.lblGraphCaption.Text = "Plot of Possible Safety Issues at Various Combinations of Pressures, Speeds, and " & _
            "Temperatures. (Underloading Ignored)"
        Me.lblGraphCaption.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOffline
        '
        Me.lblOffline.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblOffline.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOffline.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOffline.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOffline.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOffline.Location = New System.Drawing.Point(759, 741)
        Me.lblOffline.Name = "lblOffline"
        Me.lblOffline.Size = New System.Drawing.Size(225, 21)
        Me.lblOffline.TabIndex = 184
        Me.lblOffline.Text = "Press [Esc] to cancel calculations."
        Me.lblOffline.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCopyPlot
        '
        Me.cmdCopyPlot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdCopyPlot.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCopyPlot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCopyPlot.Location = New System.Drawing.Point(878, 50)
        Me.cmdCopyPlot.Name = "cmdCopyPlot"
        Me.cmdCopyPlot.Size = New System.Drawing.Size(106, 47)
        Me.cmdCopyPlot.TabIndex = 183
        Me.cmdCopyPlot.Text = "Copy Plot"
        Me.cmdCopyPlot.UseVisualStyleBackColor = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdUpdate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdUpdate.Location = New System.Drawing.Point(878, 2)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(106, 47)
        Me.cmdUpdate.TabIndex = 182
        Me.cmdUpdate.Text = "Update Table"
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblLegend1)
        Me.GroupBox2.Controls.Add(Me.lblLegend3)
        Me.GroupBox2.Controls.Add(Me.lblLegend0)
        Me.GroupBox2.Controls.Add(Me.lblLegend2)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(602, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 93)
        Me.GroupBox2.TabIndex = 181
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Legend:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TextBox1.Location = New System.Drawing.Point(124, 15)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(139, 73)
        Me.TextBox1.TabIndex = 96
        Me.TextBox1.Text = "U=Undefined" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "X=Pin non-reversals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R=Rod loads" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O=Overload" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P=High Pd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T=High Td" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L=Limits exceeded" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "B=BlowThru" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "V=Low Vol. Eff."
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(58, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 16)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "Caution"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(32, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 16)
        Me.Label8.TabIndex = 94
        Me.Label8.Text = "Unsafe"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(33, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 16)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Ideal"
        '
        'lblLegend1
        '
        Me.lblLegend1.BackColor = System.Drawing.Color.Yellow
        Me.lblLegend1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblLegend1.ForeColor = System.Drawing.Color.Black
        Me.lblLegend1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegend1.Location = New System.Drawing.Point(6, 43)
        Me.lblLegend1.Name = "lblLegend1"
        Me.lblLegend1.Size = New System.Drawing.Size(20, 16)
        Me.lblLegend1.TabIndex = 90
        Me.lblLegend1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLegend3
        '
        Me.lblLegend3.BackColor = System.Drawing.Color.Red
        Me.lblLegend3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblLegend3.ForeColor = System.Drawing.Color.Black
        Me.lblLegend3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegend3.Location = New System.Drawing.Point(6, 71)
        Me.lblLegend3.Name = "lblLegend3"
        Me.lblLegend3.Size = New System.Drawing.Size(20, 16)
        Me.lblLegend3.TabIndex = 92
        Me.lblLegend3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLegend0
        '
        Me.lblLegend0.BackColor = System.Drawing.Color.Lime
        Me.lblLegend0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblLegend0.ForeColor = System.Drawing.Color.Black
        Me.lblLegend0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegend0.Location = New System.Drawing.Point(7, 15)
        Me.lblLegend0.Name = "lblLegend0"
        Me.lblLegend0.Size = New System.Drawing.Size(20, 16)
        Me.lblLegend0.TabIndex = 88
        Me.lblLegend0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLegend2
        '
        Me.lblLegend2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLegend2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblLegend2.ForeColor = System.Drawing.Color.Black
        Me.lblLegend2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegend2.Location = New System.Drawing.Point(32, 43)
        Me.lblLegend2.Name = "lblLegend2"
        Me.lblLegend2.Size = New System.Drawing.Size(20, 16)
        Me.lblLegend2.TabIndex = 90
        Me.lblLegend2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ucMapRegion5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ucMapRegion4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ucMapRegion3)
        Me.GroupBox1.Controls.Add(Me.ucMapRegion2)
        Me.GroupBox1.Controls.Add(Me.ucMapRegion1)
        Me.GroupBox1.Controls.Add(Me.ucMapRegion0)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 93)
        Me.GroupBox1.TabIndex = 180
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Region to Map:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(376, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Speed - Max:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucMapRegion5
        '
        Me.ucMapRegion5.ActualText = "0.000"
        Me.ucMapRegion5.AtmPressure = 14.696!
        Me.ucMapRegion5.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMapRegion5.BasePressurePSIA = 14.696!
        Me.ucMapRegion5.BaseTemperatureR = 519.67!
        Me.ucMapRegion5.BaseZ = 0.9971!
        Me.ucMapRegion5.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMapRegion5.DisplayUnit = "rpm"
        Me.ucMapRegion5.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucMapRegion5.DisplayValue = 0.0!
        Me.ucMapRegion5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMapRegion5.FormatNumber = "######0.000"
        Me.ucMapRegion5.HideRightSide = False
        Me.ucMapRegion5.HideSlider = False
        Me.ucMapRegion5.Location = New System.Drawing.Point(451, 54)
        Me.ucMapRegion5.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMapRegion5.LockText = False
        Me.ucMapRegion5.LockUnits = False
        Me.ucMapRegion5.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMapRegion5.Max = 99999.0!
        Me.ucMapRegion5.Min = -99999.0!
        Me.ucMapRegion5.MoleWeight = 16.94745!
        Me.ucMapRegion5.Name = "ucMapRegion5"
        Me.ucMapRegion5.Redraw = True
        Me.ucMapRegion5.ReturnUnit = "rpm"
        Me.ucMapRegion5.ReturnValue = 0.0!
        Me.ucMapRegion5.ScrollBarLargeChange = 100
        Me.ucMapRegion5.ScrollBarMax = 10099
        Me.ucMapRegion5.ScrollBarMin = 0
        Me.ucMapRegion5.ScrollBarSmallChange = 10
        Me.ucMapRegion5.ShowOnlyUnits = False
        Me.ucMapRegion5.Size = New System.Drawing.Size(130, 21)
        Me.ucMapRegion5.SpecificGravity = 0.585!
        Me.ucMapRegion5.SuppressMsgs = True
        Me.ucMapRegion5.TabIndex = 75
        Me.ucMapRegion5.TextBackColor = System.Drawing.Color.White
        Me.ucMapRegion5.TextBoxWidth = CType(65, Long)
        Me.ucMapRegion5.TextForeColor = System.Drawing.Color.Black
        Me.ucMapRegion5.TurnsPerInch = 8.0!
        Me.ucMapRegion5.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMapRegion5.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(381, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Speed - Min:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucMapRegion4
        '
        Me.ucMapRegion4.ActualText = "0.000"
        Me.ucMapRegion4.AtmPressure = 14.696!
        Me.ucMapRegion4.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMapRegion4.BasePressurePSIA = 14.696!
        Me.ucMapRegion4.BaseTemperatureR = 519.67!
        Me.ucMapRegion4.BaseZ = 0.9971!
        Me.ucMapRegion4.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMapRegion4.DisplayUnit = "rpm"
        Me.ucMapRegion4.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucMapRegion4.DisplayValue = 0.0!
        Me.ucMapRegion4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMapRegion4.FormatNumber = "######0.000"
        Me.ucMapRegion4.HideRightSide = False
        Me.ucMapRegion4.HideSlider = False
        Me.ucMapRegion4.Location = New System.Drawing.Point(451, 26)
        Me.ucMapRegion4.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMapRegion4.LockText = False
        Me.ucMapRegion4.LockUnits = False
        Me.ucMapRegion4.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMapRegion4.Max = 99999.0!
        Me.ucMapRegion4.Min = -99999.0!
        Me.ucMapRegion4.MoleWeight = 16.94745!
        Me.ucMapRegion4.Name = "ucMapRegion4"
        Me.ucMapRegion4.Redraw = True
        Me.ucMapRegion4.ReturnUnit = "rpm"
        Me.ucMapRegion4.ReturnValue = 0.0!
        Me.ucMapRegion4.ScrollBarLargeChange = 100
        Me.ucMapRegion4.ScrollBarMax = 10099
        Me.ucMapRegion4.ScrollBarMin = 0
        Me.ucMapRegion4.ScrollBarSmallChange = 10
        Me.ucMapRegion4.ShowOnlyUnits = False
        Me.ucMapRegion4.Size = New System.Drawing.Size(130, 21)
        Me.ucMapRegion4.SpecificGravity = 0.585!
        Me.ucMapRegion4.SuppressMsgs = True
        Me.ucMapRegion4.TabIndex = 73
        Me.ucMapRegion4.TextBackColor = System.Drawing.Color.White
        Me.ucMapRegion4.TextBoxWidth = CType(65, Long)
        Me.ucMapRegion4.TextForeColor = System.Drawing.Color.Black
        Me.ucMapRegion4.TurnsPerInch = 8.0!
        Me.ucMapRegion4.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMapRegion4.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(194, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Pd-Max:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(194, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 16)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Pd-Min:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(4, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 16)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Ps-Max:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(13, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 16)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Ps-Min:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucMapRegion3
        '
        Me.ucMapRegion3.ActualText = "0.000"
        Me.ucMapRegion3.AtmPressure = 14.696!
        Me.ucMapRegion3.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMapRegion3.BasePressurePSIA = 14.696!
        Me.ucMapRegion3.BaseTemperatureR = 519.67!
        Me.ucMapRegion3.BaseZ = 0.9971!
        Me.ucMapRegion3.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMapRegion3.DisplayUnit = "psiG"
        Me.ucMapRegion3.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucMapRegion3.DisplayValue = 0.0!
        Me.ucMapRegion3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMapRegion3.FormatNumber = "######0.000"
        Me.ucMapRegion3.HideRightSide = False
        Me.ucMapRegion3.HideSlider = False
        Me.ucMapRegion3.Location = New System.Drawing.Point(244, 54)
        Me.ucMapRegion3.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMapRegion3.LockText = False
        Me.ucMapRegion3.LockUnits = False
        Me.ucMapRegion3.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMapRegion3.Max = 99999.0!
        Me.ucMapRegion3.Min = -99999.0!
        Me.ucMapRegion3.MoleWeight = 16.94745!
        Me.ucMapRegion3.Name = "ucMapRegion3"
        Me.ucMapRegion3.Redraw = True
        Me.ucMapRegion3.ReturnUnit = "psiG"
        Me.ucMapRegion3.ReturnValue = 0.0!
        Me.ucMapRegion3.ScrollBarLargeChange = 100
        Me.ucMapRegion3.ScrollBarMax = 10099
        Me.ucMapRegion3.ScrollBarMin = 0
        Me.ucMapRegion3.ScrollBarSmallChange = 10
        Me.ucMapRegion3.ShowOnlyUnits = False
        Me.ucMapRegion3.Size = New System.Drawing.Size(130, 21)
        Me.ucMapRegion3.SpecificGravity = 0.585!
        Me.ucMapRegion3.SuppressMsgs = True
        Me.ucMapRegion3.TabIndex = 3
        Me.ucMapRegion3.TextBackColor = System.Drawing.Color.White
        Me.ucMapRegion3.TextBoxWidth = CType(65, Long)
        Me.ucMapRegion3.TextForeColor = System.Drawing.Color.Black
        Me.ucMapRegion3.TurnsPerInch = 8.0!
        Me.ucMapRegion3.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMapRegion3.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucMapRegion2
        '
        Me.ucMapRegion2.ActualText = "0.000"
        Me.ucMapRegion2.AtmPressure = 14.696!
        Me.ucMapRegion2.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMapRegion2.BasePressurePSIA = 14.696!
        Me.ucMapRegion2.BaseTemperatureR = 519.67!
        Me.ucMapRegion2.BaseZ = 0.9971!
        Me.ucMapRegion2.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMapRegion2.DisplayUnit = "psiG"
        Me.ucMapRegion2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucMapRegion2.DisplayValue = 0.0!
        Me.ucMapRegion2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMapRegion2.FormatNumber = "######0.000"
        Me.ucMapRegion2.HideRightSide = False
        Me.ucMapRegion2.HideSlider = False
        Me.ucMapRegion2.Location = New System.Drawing.Point(244, 26)
        Me.ucMapRegion2.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMapRegion2.LockText = False
        Me.ucMapRegion2.LockUnits = False
        Me.ucMapRegion2.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMapRegion2.Max = 99999.0!
        Me.ucMapRegion2.Min = -99999.0!
        Me.ucMapRegion2.MoleWeight = 16.94745!
        Me.ucMapRegion2.Name = "ucMapRegion2"
        Me.ucMapRegion2.Redraw = True
        Me.ucMapRegion2.ReturnUnit = "psiG"
        Me.ucMapRegion2.ReturnValue = 0.0!
        Me.ucMapRegion2.ScrollBarLargeChange = 100
        Me.ucMapRegion2.ScrollBarMax = 10099
        Me.ucMapRegion2.ScrollBarMin = 0
        Me.ucMapRegion2.ScrollBarSmallChange = 10
        Me.ucMapRegion2.ShowOnlyUnits = False
        Me.ucMapRegion2.Size = New System.Drawing.Size(130, 21)
        Me.ucMapRegion2.SpecificGravity = 0.585!
        Me.ucMapRegion2.SuppressMsgs = True
        Me.ucMapRegion2.TabIndex = 2
        Me.ucMapRegion2.TextBackColor = System.Drawing.Color.White
        Me.ucMapRegion2.TextBoxWidth = CType(65, Long)
        Me.ucMapRegion2.TextForeColor = System.Drawing.Color.Black
        Me.ucMapRegion2.TurnsPerInch = 8.0!
        Me.ucMapRegion2.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMapRegion2.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucMapRegion1
        '
        Me.ucMapRegion1.ActualText = "0.000"
        Me.ucMapRegion1.AtmPressure = 14.696!
        Me.ucMapRegion1.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMapRegion1.BasePressurePSIA = 14.696!
        Me.ucMapRegion1.BaseTemperatureR = 519.67!
        Me.ucMapRegion1.BaseZ = 0.9971!
        Me.ucMapRegion1.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMapRegion1.DisplayUnit = "psiG"
        Me.ucMapRegion1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucMapRegion1.DisplayValue = 0.0!
        Me.ucMapRegion1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMapRegion1.FormatNumber = "######0.000"
        Me.ucMapRegion1.HideRightSide = False
        Me.ucMapRegion1.HideSlider = False
        Me.ucMapRegion1.Location = New System.Drawing.Point(59, 54)
        Me.ucMapRegion1.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMapRegion1.LockText = False
        Me.ucMapRegion1.LockUnits = False
        Me.ucMapRegion1.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMapRegion1.Max = 99999.0!
        Me.ucMapRegion1.Min = -99999.0!
        Me.ucMapRegion1.MoleWeight = 16.94745!
        Me.ucMapRegion1.Name = "ucMapRegion1"
        Me.ucMapRegion1.Redraw = True
        Me.ucMapRegion1.ReturnUnit = "psiG"
        Me.ucMapRegion1.ReturnValue = 0.0!
        Me.ucMapRegion1.ScrollBarLargeChange = 100
        Me.ucMapRegion1.ScrollBarMax = 10099
        Me.ucMapRegion1.ScrollBarMin = 0
        Me.ucMapRegion1.ScrollBarSmallChange = 10
        Me.ucMapRegion1.ShowOnlyUnits = False
        Me.ucMapRegion1.Size = New System.Drawing.Size(130, 21)
        Me.ucMapRegion1.SpecificGravity = 0.585!
        Me.ucMapRegion1.SuppressMsgs = True
        Me.ucMapRegion1.TabIndex = 1
        Me.ucMapRegion1.TextBackColor = System.Drawing.Color.White
        Me.ucMapRegion1.TextBoxWidth = CType(65, Long)
        Me.ucMapRegion1.TextForeColor = System.Drawing.Color.Black
        Me.ucMapRegion1.TurnsPerInch = 8.0!
        Me.ucMapRegion1.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMapRegion1.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucMapRegion0
        '
        Me.ucMapRegion0.ActualText = "0.000"
        Me.ucMapRegion0.AtmPressure = 14.696!
        Me.ucMapRegion0.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMapRegion0.BasePressurePSIA = 14.696!
        Me.ucMapRegion0.BaseTemperatureR = 519.67!
        Me.ucMapRegion0.BaseZ = 0.9971!
        Me.ucMapRegion0.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMapRegion0.DisplayUnit = "psiG"
        Me.ucMapRegion0.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucMapRegion0.DisplayValue = 0.0!
        Me.ucMapRegion0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMapRegion0.FormatNumber = "######0.000"
        Me.ucMapRegion0.HideRightSide = False
        Me.ucMapRegion0.HideSlider = False
        Me.ucMapRegion0.Location = New System.Drawing.Point(59, 26)
        Me.ucMapRegion0.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMapRegion0.LockText = False
        Me.ucMapRegion0.LockUnits = False
        Me.ucMapRegion0.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMapRegion0.Max = 99999.0!
        Me.ucMapRegion0.Min = -99999.0!
        Me.ucMapRegion0.MoleWeight = 16.94745!
        Me.ucMapRegion0.Name = "ucMapRegion0"
        Me.ucMapRegion0.Redraw = True
        Me.ucMapRegion0.ReturnUnit = "psiG"
        Me.ucMapRegion0.ReturnValue = 0.0!
        Me.ucMapRegion0.ScrollBarLargeChange = 100
        Me.ucMapRegion0.ScrollBarMax = 10099
        Me.ucMapRegion0.ScrollBarMin = 0
        Me.ucMapRegion0.ScrollBarSmallChange = 10
        Me.ucMapRegion0.ShowOnlyUnits = False
        Me.ucMapRegion0.Size = New System.Drawing.Size(130, 21)
        Me.ucMapRegion0.SpecificGravity = 0.585!
        Me.ucMapRegion0.SuppressMsgs = True
        Me.ucMapRegion0.TabIndex = 0
        Me.ucMapRegion0.TextBackColor = System.Drawing.Color.White
        Me.ucMapRegion0.TextBoxWidth = CType(65, Long)
        Me.ucMapRegion0.TextForeColor = System.Drawing.Color.Black
        Me.ucMapRegion0.TurnsPerInch = 8.0!
        Me.ucMapRegion0.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMapRegion0.UnitsForeColor = System.Drawing.Color.Black
        '
        'frmLSSafetyMaps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(984, 765)
        Me.Controls.Add(Me.chkIgnoreOverload)
        Me.Controls.Add(Me.chkUseAvgTs)
        Me.Controls.Add(Me.lblReviewedPoints)
        Me.Controls.Add(Me.lblEstTime)
        Me.Controls.Add(Me.lblXScale5)
        Me.Controls.Add(Me.lblXScale4)
        Me.Controls.Add(Me.lblXScale3)
        Me.Controls.Add(Me.lblXScale2)
        Me.Controls.Add(Me.lblXScale1)
        Me.Controls.Add(Me.lblXScale0)
        Me.Controls.Add(Me.lblYScale3)
        Me.Controls.Add(Me.lblYScale2)
        Me.Controls.Add(Me.lblYScale1)
        Me.Controls.Add(Me.lblYScale0)
        Me.Controls.Add(Me.lblYScale4)
        Me.Controls.Add(Me.lblYScale5)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.lblXAxis)
        Me.Controls.Add(Me.lblYAxis)
        Me.Controls.Add(Me.lblGraphCaption)
        Me.Controls.Add(Me.lblOffline)
        Me.Controls.Add(Me.cmdCopyPlot)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLSSafetyMaps"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Map of Safety"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkIgnoreOverload As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseAvgTs As System.Windows.Forms.CheckBox
    Friend WithEvents lblReviewedPoints As System.Windows.Forms.Label
    Friend WithEvents lblEstTime As System.Windows.Forms.Label
    Friend WithEvents lblXScale5 As System.Windows.Forms.Label
    Friend WithEvents lblXScale4 As System.Windows.Forms.Label
    Friend WithEvents lblXScale3 As System.Windows.Forms.Label
    Friend WithEvents lblXScale2 As System.Windows.Forms.Label
    Friend WithEvents lblXScale1 As System.Windows.Forms.Label
    Friend WithEvents lblXScale0 As System.Windows.Forms.Label
    Friend WithEvents lblYScale3 As System.Windows.Forms.Label
    Friend WithEvents lblYScale2 As System.Windows.Forms.Label
    Friend WithEvents lblYScale1 As System.Windows.Forms.Label
    Friend WithEvents lblYScale0 As System.Windows.Forms.Label
    Friend WithEvents lblYScale4 As System.Windows.Forms.Label
    Friend WithEvents lblYScale5 As System.Windows.Forms.Label
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblXAxis As System.Windows.Forms.Label
    Friend WithEvents lblYAxis As System.Windows.Forms.Label
    Friend WithEvents lblGraphCaption As System.Windows.Forms.Label
    Friend WithEvents lblOffline As System.Windows.Forms.Label
    Friend WithEvents cmdCopyPlot As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblLegend1 As System.Windows.Forms.Label
    Friend WithEvents lblLegend3 As System.Windows.Forms.Label
    Friend WithEvents lblLegend0 As System.Windows.Forms.Label
    Friend WithEvents lblLegend2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucMapRegion5 As UnitConversion.UnitConvert
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ucMapRegion4 As UnitConversion.UnitConvert
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ucMapRegion3 As UnitConversion.UnitConvert
    Friend WithEvents ucMapRegion2 As UnitConversion.UnitConvert
    Friend WithEvents ucMapRegion1 As UnitConversion.UnitConvert
    Friend WithEvents ucMapRegion0 As UnitConversion.UnitConvert
End Class
