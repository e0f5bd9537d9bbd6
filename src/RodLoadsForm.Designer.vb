<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RodLoadsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RodLoadsForm))
        Me.lblBlankThrow = New System.Windows.Forms.Label()
        Me.lblInvalidOptCond = New System.Windows.Forms.Label()
        Me.ucSpeed = New UnitConversion.UnitConvert()
        Me.ucRecipWt = New UnitConversion.UnitConvert()
        Me.lblPressures = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblThrowNum = New System.Windows.Forms.Label()
        Me.scrollThrowNum = New System.Windows.Forms.HScrollBar()
        Me.lblXAxis4 = New System.Windows.Forms.Label()
        Me.lblXAxis3 = New System.Windows.Forms.Label()
        Me.lblXAxis2 = New System.Windows.Forms.Label()
        Me.lblXAxis1 = New System.Windows.Forms.Label()
        Me.lblXAxis0 = New System.Windows.Forms.Label()
        Me.lblYAxis3 = New System.Windows.Forms.Label()
        Me.lblYAxis2 = New System.Windows.Forms.Label()
        Me.lblYAxis1 = New System.Windows.Forms.Label()
        Me.lblYAxis0 = New System.Windows.Forms.Label()
        Me.lblYAxis4 = New System.Windows.Forms.Label()
        Me.cmdPlotOptions = New System.Windows.Forms.Button()
        Me.lblTensOrComp = New System.Windows.Forms.Label()
        Me.txtXCrossHair = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ucYCrossHair = New UnitConversion.UnitConvert()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.lblUnitRPM = New System.Windows.Forms.Label()
        Me.lblThrowRecipWt = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.pbCurves = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPrintGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRawData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk2xYScale = New System.Windows.Forms.CheckBox()
        Me.gbOptions = New System.Windows.Forms.GroupBox()
        Me.lblShowReversal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.radioPinRev = New System.Windows.Forms.RadioButton()
        Me.radioGasInteria = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCurves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.gbOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBlankThrow
        '
        Me.lblBlankThrow.BackColor = System.Drawing.Color.Firebrick
        Me.lblBlankThrow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBlankThrow.ForeColor = System.Drawing.Color.White
        Me.lblBlankThrow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlankThrow.Location = New System.Drawing.Point(426, 130)
        Me.lblBlankThrow.Name = "lblBlankThrow"
        Me.lblBlankThrow.Size = New System.Drawing.Size(248, 24)
        Me.lblBlankThrow.TabIndex = 206
        Me.lblBlankThrow.Text = "Blank Throw"
        Me.lblBlankThrow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBlankThrow.Visible = False
        '
        'lblInvalidOptCond
        '
        Me.lblInvalidOptCond.BackColor = System.Drawing.Color.Firebrick
        Me.lblInvalidOptCond.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInvalidOptCond.ForeColor = System.Drawing.Color.White
        Me.lblInvalidOptCond.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInvalidOptCond.Location = New System.Drawing.Point(426, 592)
        Me.lblInvalidOptCond.Name = "lblInvalidOptCond"
        Me.lblInvalidOptCond.Size = New System.Drawing.Size(248, 24)
        Me.lblInvalidOptCond.TabIndex = 205
        Me.lblInvalidOptCond.Text = "Invalid Operating Conditions"
        Me.lblInvalidOptCond.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInvalidOptCond.Visible = False
        '
        'ucSpeed
        '
        Me.ucSpeed.ActualText = "0.0"
        Me.ucSpeed.AtmPressure = 14.696!
        Me.ucSpeed.BackColor = System.Drawing.Color.Transparent
        Me.ucSpeed.BasePressurePSIA = 14.696!
        Me.ucSpeed.BaseTemperatureR = 519.67!
        Me.ucSpeed.BaseZ = 0.9971!
        Me.ucSpeed.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucSpeed.DisplayUnit = "rpm"
        Me.ucSpeed.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucSpeed.DisplayValue = 0.0!
        Me.ucSpeed.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucSpeed.FormatNumber = "######0.0"
        Me.ucSpeed.HideRightSide = False
        Me.ucSpeed.HideSlider = False
        Me.ucSpeed.HideTooltipOnTextbox = False
        Me.ucSpeed.Location = New System.Drawing.Point(180, 31)
        Me.ucSpeed.LockedUnitBackColor = System.Drawing.Color.PeachPuff
        Me.ucSpeed.LockText = False
        Me.ucSpeed.LockUnits = False
        Me.ucSpeed.Margin = New System.Windows.Forms.Padding(0)
        Me.ucSpeed.Max = 2000.0!
        Me.ucSpeed.Min = 0.0!
        Me.ucSpeed.MoleWeight = 16.94745!
        Me.ucSpeed.Name = "ucSpeed"
        Me.ucSpeed.Redraw = True
        Me.ucSpeed.ReturnUnit = "rpm"
        Me.ucSpeed.ReturnValue = 0.0!
        Me.ucSpeed.ScrollBarLargeChange = 10
        Me.ucSpeed.ScrollBarMax = 10099
        Me.ucSpeed.ScrollBarMin = 0
        Me.ucSpeed.ScrollBarSmallChange = 1
        Me.ucSpeed.ShowOnlyUnits = False
        Me.ucSpeed.Size = New System.Drawing.Size(122, 21)
        Me.ucSpeed.SpecificGravity = 0.585!
        Me.ucSpeed.SuppressMsgs = True
        Me.ucSpeed.TabIndex = 203
        Me.ucSpeed.TextBackColor = System.Drawing.Color.White
        Me.ucSpeed.TextBoxWidth = 61
        Me.ucSpeed.TextForeColor = System.Drawing.Color.Black
        Me.ucSpeed.TurnsPerInch = 8.0!
        Me.ucSpeed.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucSpeed.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucRecipWt
        '
        Me.ucRecipWt.ActualText = "0.0"
        Me.ucRecipWt.AtmPressure = 14.696!
        Me.ucRecipWt.BackColor = System.Drawing.Color.Transparent
        Me.ucRecipWt.BasePressurePSIA = 14.696!
        Me.ucRecipWt.BaseTemperatureR = 519.67!
        Me.ucRecipWt.BaseZ = 0.9971!
        Me.ucRecipWt.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucRecipWt.DisplayUnit = "lb"
        Me.ucRecipWt.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeMass
        Me.ucRecipWt.DisplayValue = 0.0!
        Me.ucRecipWt.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucRecipWt.FormatNumber = "######0.0"
        Me.ucRecipWt.HideRightSide = False
        Me.ucRecipWt.HideSlider = False
        Me.ucRecipWt.HideTooltipOnTextbox = False
        Me.ucRecipWt.Location = New System.Drawing.Point(180, 7)
        Me.ucRecipWt.LockedUnitBackColor = System.Drawing.Color.PeachPuff
        Me.ucRecipWt.LockText = False
        Me.ucRecipWt.LockUnits = False
        Me.ucRecipWt.Margin = New System.Windows.Forms.Padding(0)
        Me.ucRecipWt.Max = 2000.0!
        Me.ucRecipWt.Min = 0.0!
        Me.ucRecipWt.MoleWeight = 16.94745!
        Me.ucRecipWt.Name = "ucRecipWt"
        Me.ucRecipWt.Redraw = True
        Me.ucRecipWt.ReturnUnit = "lb"
        Me.ucRecipWt.ReturnValue = 0.0!
        Me.ucRecipWt.ScrollBarLargeChange = 200
        Me.ucRecipWt.ScrollBarMax = 10099
        Me.ucRecipWt.ScrollBarMin = 0
        Me.ucRecipWt.ScrollBarSmallChange = 20
        Me.ucRecipWt.ShowOnlyUnits = False
        Me.ucRecipWt.Size = New System.Drawing.Size(122, 21)
        Me.ucRecipWt.SpecificGravity = 0.585!
        Me.ucRecipWt.SuppressMsgs = True
        Me.ucRecipWt.TabIndex = 202
        Me.ucRecipWt.TextBackColor = System.Drawing.Color.White
        Me.ucRecipWt.TextBoxWidth = 61
        Me.ucRecipWt.TextForeColor = System.Drawing.Color.Black
        Me.ucRecipWt.TurnsPerInch = 8.0!
        Me.ucRecipWt.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucRecipWt.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblPressures
        '
        Me.lblPressures.BackColor = System.Drawing.Color.LightBlue
        Me.lblPressures.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressures.ForeColor = System.Drawing.Color.Black
        Me.lblPressures.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPressures.Location = New System.Drawing.Point(100, 67)
        Me.lblPressures.Name = "lblPressures"
        Me.lblPressures.Size = New System.Drawing.Size(356, 16)
        Me.lblPressures.TabIndex = 199
        Me.lblPressures.Text = ". . ."
        Me.lblPressures.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(608, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 16)
        Me.Label8.TabIndex = 198
        Me.Label8.Text = "Green = Force Limits"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(475, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 16)
        Me.Label7.TabIndex = 197
        Me.Label7.Text = "Black = Combined Forces,"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Magenta
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(341, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 16)
        Me.Label6.TabIndex = 196
        Me.Label6.Text = "Magenta = Inertia Forces,"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(240, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 16)
        Me.Label5.TabIndex = 195
        Me.Label5.Text = "Blue = Gas Forces,"
        '
        'lblThrowNum
        '
        Me.lblThrowNum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblThrowNum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblThrowNum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblThrowNum.Location = New System.Drawing.Point(140, 98)
        Me.lblThrowNum.Name = "lblThrowNum"
        Me.lblThrowNum.Size = New System.Drawing.Size(94, 27)
        Me.lblThrowNum.TabIndex = 194
        Me.lblThrowNum.Text = "Throw:"
        Me.lblThrowNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'scrollThrowNum
        '
        Me.scrollThrowNum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.scrollThrowNum.LargeChange = 1
        Me.scrollThrowNum.Location = New System.Drawing.Point(99, 98)
        Me.scrollThrowNum.Maximum = 10
        Me.scrollThrowNum.Minimum = 1
        Me.scrollThrowNum.Name = "scrollThrowNum"
        Me.scrollThrowNum.Size = New System.Drawing.Size(32, 27)
        Me.scrollThrowNum.TabIndex = 193
        Me.scrollThrowNum.Value = 1
        '
        'lblXAxis4
        '
        Me.lblXAxis4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXAxis4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXAxis4.Location = New System.Drawing.Point(909, 623)
        Me.lblXAxis4.Name = "lblXAxis4"
        Me.lblXAxis4.Size = New System.Drawing.Size(58, 16)
        Me.lblXAxis4.TabIndex = 190
        Me.lblXAxis4.Text = "360°"
        Me.lblXAxis4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblXAxis3
        '
        Me.lblXAxis3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXAxis3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXAxis3.Location = New System.Drawing.Point(721, 622)
        Me.lblXAxis3.Name = "lblXAxis3"
        Me.lblXAxis3.Size = New System.Drawing.Size(58, 16)
        Me.lblXAxis3.TabIndex = 189
        Me.lblXAxis3.Text = "270°"
        Me.lblXAxis3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblXAxis2
        '
        Me.lblXAxis2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXAxis2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXAxis2.Location = New System.Drawing.Point(513, 622)
        Me.lblXAxis2.Name = "lblXAxis2"
        Me.lblXAxis2.Size = New System.Drawing.Size(58, 16)
        Me.lblXAxis2.TabIndex = 188
        Me.lblXAxis2.Text = "180°"
        Me.lblXAxis2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblXAxis1
        '
        Me.lblXAxis1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXAxis1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXAxis1.Location = New System.Drawing.Point(289, 622)
        Me.lblXAxis1.Name = "lblXAxis1"
        Me.lblXAxis1.Size = New System.Drawing.Size(58, 16)
        Me.lblXAxis1.TabIndex = 187
        Me.lblXAxis1.Text = "90°"
        Me.lblXAxis1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblXAxis0
        '
        Me.lblXAxis0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblXAxis0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblXAxis0.Location = New System.Drawing.Point(95, 623)
        Me.lblXAxis0.Name = "lblXAxis0"
        Me.lblXAxis0.Size = New System.Drawing.Size(58, 16)
        Me.lblXAxis0.TabIndex = 186
        Me.lblXAxis0.Text = "0°"
        '
        'lblYAxis3
        '
        Me.lblYAxis3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYAxis3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYAxis3.Location = New System.Drawing.Point(39, 246)
        Me.lblYAxis3.Name = "lblYAxis3"
        Me.lblYAxis3.Size = New System.Drawing.Size(58, 16)
        Me.lblYAxis3.TabIndex = 185
        Me.lblYAxis3.Text = "00000.00"
        Me.lblYAxis3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYAxis2
        '
        Me.lblYAxis2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYAxis2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYAxis2.Location = New System.Drawing.Point(39, 364)
        Me.lblYAxis2.Name = "lblYAxis2"
        Me.lblYAxis2.Size = New System.Drawing.Size(58, 16)
        Me.lblYAxis2.TabIndex = 184
        Me.lblYAxis2.Text = "00000.00"
        Me.lblYAxis2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYAxis1
        '
        Me.lblYAxis1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYAxis1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYAxis1.Location = New System.Drawing.Point(39, 482)
        Me.lblYAxis1.Name = "lblYAxis1"
        Me.lblYAxis1.Size = New System.Drawing.Size(58, 16)
        Me.lblYAxis1.TabIndex = 183
        Me.lblYAxis1.Text = "00000.00"
        Me.lblYAxis1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYAxis0
        '
        Me.lblYAxis0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYAxis0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYAxis0.Location = New System.Drawing.Point(39, 600)
        Me.lblYAxis0.Name = "lblYAxis0"
        Me.lblYAxis0.Size = New System.Drawing.Size(58, 16)
        Me.lblYAxis0.TabIndex = 182
        Me.lblYAxis0.Text = "00000.00"
        Me.lblYAxis0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYAxis4
        '
        Me.lblYAxis4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblYAxis4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblYAxis4.Location = New System.Drawing.Point(39, 128)
        Me.lblYAxis4.Name = "lblYAxis4"
        Me.lblYAxis4.Size = New System.Drawing.Size(58, 16)
        Me.lblYAxis4.TabIndex = 181
        Me.lblYAxis4.Text = "00000.00"
        Me.lblYAxis4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdPlotOptions
        '
        Me.cmdPlotOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPlotOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdPlotOptions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPlotOptions.Location = New System.Drawing.Point(906, 6)
        Me.cmdPlotOptions.Name = "cmdPlotOptions"
        Me.cmdPlotOptions.Size = New System.Drawing.Size(61, 91)
        Me.cmdPlotOptions.TabIndex = 179
        Me.cmdPlotOptions.Text = "Show Plot Options"
        Me.cmdPlotOptions.UseVisualStyleBackColor = False
        '
        'lblTensOrComp
        '
        Me.lblTensOrComp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblTensOrComp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTensOrComp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTensOrComp.Location = New System.Drawing.Point(585, 57)
        Me.lblTensOrComp.Name = "lblTensOrComp"
        Me.lblTensOrComp.Size = New System.Drawing.Size(122, 16)
        Me.lblTensOrComp.TabIndex = 177
        Me.lblTensOrComp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtXCrossHair
        '
        Me.txtXCrossHair.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtXCrossHair.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtXCrossHair.Location = New System.Drawing.Point(584, 11)
        Me.txtXCrossHair.Name = "txtXCrossHair"
        Me.txtXCrossHair.ReadOnly = True
        Me.txtXCrossHair.Size = New System.Drawing.Size(61, 20)
        Me.txtXCrossHair.TabIndex = 176
        Me.txtXCrossHair.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(646, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 21)
        Me.Label4.TabIndex = 175
        Me.Label4.Text = "°"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(452, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "Degree at Crosshair:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucYCrossHair
        '
        Me.ucYCrossHair.ActualText = "0.0"
        Me.ucYCrossHair.AtmPressure = 14.696!
        Me.ucYCrossHair.BackColor = System.Drawing.Color.Transparent
        Me.ucYCrossHair.BasePressurePSIA = 14.696!
        Me.ucYCrossHair.BaseTemperatureR = 519.67!
        Me.ucYCrossHair.BaseZ = 0.9971!
        Me.ucYCrossHair.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucYCrossHair.DisplayUnit = "lbf"
        Me.ucYCrossHair.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeForce
        Me.ucYCrossHair.DisplayValue = 0.0!
        Me.ucYCrossHair.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucYCrossHair.FormatNumber = "######0.0"
        Me.ucYCrossHair.HideRightSide = False
        Me.ucYCrossHair.HideSlider = True
        Me.ucYCrossHair.HideTooltipOnTextbox = False
        Me.ucYCrossHair.Location = New System.Drawing.Point(584, 34)
        Me.ucYCrossHair.LockedUnitBackColor = System.Drawing.Color.PeachPuff
        Me.ucYCrossHair.LockText = True
        Me.ucYCrossHair.LockUnits = False
        Me.ucYCrossHair.Margin = New System.Windows.Forms.Padding(0)
        Me.ucYCrossHair.Max = 1000000000.0!
        Me.ucYCrossHair.Min = -1000000000.0!
        Me.ucYCrossHair.MoleWeight = 16.94745!
        Me.ucYCrossHair.Name = "ucYCrossHair"
        Me.ucYCrossHair.Redraw = True
        Me.ucYCrossHair.ReturnUnit = "lbf"
        Me.ucYCrossHair.ReturnValue = 0.0!
        Me.ucYCrossHair.ScrollBarLargeChange = 100
        Me.ucYCrossHair.ScrollBarMax = 10099
        Me.ucYCrossHair.ScrollBarMin = 0
        Me.ucYCrossHair.ScrollBarSmallChange = 10
        Me.ucYCrossHair.ShowOnlyUnits = False
        Me.ucYCrossHair.Size = New System.Drawing.Size(122, 21)
        Me.ucYCrossHair.SpecificGravity = 0.585!
        Me.ucYCrossHair.SuppressMsgs = True
        Me.ucYCrossHair.TabIndex = 173
        Me.ucYCrossHair.TextBackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ucYCrossHair.TextBoxWidth = 61
        Me.ucYCrossHair.TextForeColor = System.Drawing.Color.Black
        Me.ucYCrossHair.TurnsPerInch = 8.0!
        Me.ucYCrossHair.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucYCrossHair.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(451, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 16)
        Me.Label1.TabIndex = 172
        Me.Label1.Text = "Force at Crosshair:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdReset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdReset.Location = New System.Drawing.Point(308, 4)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(52, 49)
        Me.cmdReset.TabIndex = 171
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'lblUnitRPM
        '
        Me.lblUnitRPM.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblUnitRPM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnitRPM.Location = New System.Drawing.Point(8, 35)
        Me.lblUnitRPM.Name = "lblUnitRPM"
        Me.lblUnitRPM.Size = New System.Drawing.Size(169, 16)
        Me.lblUnitRPM.TabIndex = 170
        Me.lblUnitRPM.Text = "Unit's Speed:"
        Me.lblUnitRPM.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblThrowRecipWt
        '
        Me.lblThrowRecipWt.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblThrowRecipWt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblThrowRecipWt.Location = New System.Drawing.Point(8, 10)
        Me.lblThrowRecipWt.Name = "lblThrowRecipWt"
        Me.lblThrowRecipWt.Size = New System.Drawing.Size(169, 16)
        Me.lblThrowRecipWt.TabIndex = 169
        Me.lblThrowRecipWt.Text = "Throw's Reciprocating Weight:"
        Me.lblThrowRecipWt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.App.Forms.EngineResources.TensionText90
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(7, 127)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 90)
        Me.PictureBox2.TabIndex = 201
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = Global.App.Forms.EngineResources.CompressionText90
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(7, 526)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 90)
        Me.PictureBox3.TabIndex = 200
        Me.PictureBox3.TabStop = False
        '
        'pbCurves
        '
        Me.pbCurves.BackColor = System.Drawing.Color.White
        Me.pbCurves.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbCurves.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pbCurves.Location = New System.Drawing.Point(98, 127)
        Me.pbCurves.Name = "pbCurves"
        Me.pbCurves.Size = New System.Drawing.Size(869, 492)
        Me.pbCurves.TabIndex = 180
        Me.pbCurves.TabStop = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrintGraph, Me.mnuCopyGraph, Me.mnuRawData})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(224, 70)
        '
        'mnuPrintGraph
        '
        Me.mnuPrintGraph.Name = "mnuPrintGraph"
        Me.mnuPrintGraph.Size = New System.Drawing.Size(223, 22)
        Me.mnuPrintGraph.Text = "Print Graph"
        '
        'mnuCopyGraph
        '
        Me.mnuCopyGraph.Name = "mnuCopyGraph"
        Me.mnuCopyGraph.Size = New System.Drawing.Size(223, 22)
        Me.mnuCopyGraph.Text = "Copy Graph"
        '
        'mnuRawData
        '
        Me.mnuRawData.Name = "mnuRawData"
        Me.mnuRawData.Size = New System.Drawing.Size(223, 22)
        Me.mnuRawData.Text = "Copy Raw Data to Clipboard"
        '
        'chk2xYScale
        '
        Me.chk2xYScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk2xYScale.Location = New System.Drawing.Point(7, 73)
        Me.chk2xYScale.Name = "chk2xYScale"
        Me.chk2xYScale.Size = New System.Drawing.Size(87, 24)
        Me.chk2xYScale.TabIndex = 246
        Me.chk2xYScale.Text = "2X Y-Scale"
        Me.ToolTip1.SetToolTip(Me.chk2xYScale, "Toggle Y-scale between Normal and 2X")
        Me.chk2xYScale.UseVisualStyleBackColor = True
        '
        'gbOptions
        '
        Me.gbOptions.Controls.Add(Me.lblShowReversal)
        Me.gbOptions.Controls.Add(Me.Label3)
        Me.gbOptions.Controls.Add(Me.radioPinRev)
        Me.gbOptions.Controls.Add(Me.radioGasInteria)
        Me.gbOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbOptions.Location = New System.Drawing.Point(711, 4)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.Size = New System.Drawing.Size(190, 93)
        Me.gbOptions.TabIndex = 247
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = "Display Options:"
        '
        'lblShowReversal
        '
        Me.lblShowReversal.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblShowReversal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblShowReversal.Location = New System.Drawing.Point(142, 72)
        Me.lblShowReversal.Name = "lblShowReversal"
        Me.lblShowReversal.Size = New System.Drawing.Size(37, 16)
        Me.lblShowReversal.TabIndex = 130
        Me.lblShowReversal.Text = "360 °"
        Me.lblShowReversal.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Minimum ° Reversal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.Visible = False
        '
        'radioPinRev
        '
        Me.radioPinRev.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.radioPinRev.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radioPinRev.Location = New System.Drawing.Point(16, 47)
        Me.radioPinRev.Name = "radioPinRev"
        Me.radioPinRev.Size = New System.Drawing.Size(101, 17)
        Me.radioPinRev.TabIndex = 1
        Me.radioPinRev.Text = "Pin Reversals"
        Me.radioPinRev.UseVisualStyleBackColor = True
        '
        'radioGasInteria
        '
        Me.radioGasInteria.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.radioGasInteria.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radioGasInteria.Location = New System.Drawing.Point(16, 20)
        Me.radioGasInteria.Name = "radioGasInteria"
        Me.radioGasInteria.Size = New System.Drawing.Size(144, 17)
        Me.radioGasInteria.TabIndex = 0
        Me.radioGasInteria.Text = "Gas/Inertia Rod Loads"
        Me.radioGasInteria.UseVisualStyleBackColor = True
        '
        'frmRodLoads
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(980, 647)
        Me.Controls.Add(Me.gbOptions)
        Me.Controls.Add(Me.chk2xYScale)
        Me.Controls.Add(Me.lblUnitRPM)
        Me.Controls.Add(Me.lblThrowRecipWt)
        Me.Controls.Add(Me.cmdPlotOptions)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.lblXAxis3)
        Me.Controls.Add(Me.lblXAxis2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblXAxis4)
        Me.Controls.Add(Me.lblBlankThrow)
        Me.Controls.Add(Me.lblXAxis1)
        Me.Controls.Add(Me.ucYCrossHair)
        Me.Controls.Add(Me.scrollThrowNum)
        Me.Controls.Add(Me.lblInvalidOptCond)
        Me.Controls.Add(Me.lblXAxis0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblThrowNum)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblYAxis3)
        Me.Controls.Add(Me.ucSpeed)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtXCrossHair)
        Me.Controls.Add(Me.lblYAxis2)
        Me.Controls.Add(Me.ucRecipWt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblTensOrComp)
        Me.Controls.Add(Me.lblYAxis1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblYAxis0)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.pbCurves)
        Me.Controls.Add(Me.lblYAxis4)
        Me.Controls.Add(Me.lblPressures)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRodLoads"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rod Loads/Pin Reversal Graphs"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCurves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.gbOptions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBlankThrow As System.Windows.Forms.Label
    Friend WithEvents lblInvalidOptCond As System.Windows.Forms.Label
    Friend WithEvents ucSpeed As UnitConversion.UnitConvert
    Friend WithEvents ucRecipWt As UnitConversion.UnitConvert
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPressures As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblThrowNum As System.Windows.Forms.Label
    Friend WithEvents scrollThrowNum As System.Windows.Forms.HScrollBar
    Friend WithEvents lblXAxis4 As System.Windows.Forms.Label
    Friend WithEvents lblXAxis3 As System.Windows.Forms.Label
    Friend WithEvents lblXAxis2 As System.Windows.Forms.Label
    Friend WithEvents lblXAxis1 As System.Windows.Forms.Label
    Friend WithEvents lblXAxis0 As System.Windows.Forms.Label
    Friend WithEvents lblYAxis3 As System.Windows.Forms.Label
    Friend WithEvents lblYAxis2 As System.Windows.Forms.Label
    Friend WithEvents lblYAxis1 As System.Windows.Forms.Label
    Friend WithEvents lblYAxis0 As System.Windows.Forms.Label
    Friend WithEvents lblYAxis4 As System.Windows.Forms.Label
    Friend WithEvents pbCurves As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPlotOptions As System.Windows.Forms.Button
    Friend WithEvents lblTensOrComp As System.Windows.Forms.Label
    Friend WithEvents txtXCrossHair As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucYCrossHair As UnitConversion.UnitConvert
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents lblUnitRPM As System.Windows.Forms.Label
    Friend WithEvents lblThrowRecipWt As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPrintGraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopyGraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRawData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chk2xYScale As System.Windows.Forms.CheckBox
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblShowReversal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents radioPinRev As System.Windows.Forms.RadioButton
    Friend WithEvents radioGasInteria As System.Windows.Forms.RadioButton
End Class
