Partial Class CurvePlotForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me._components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurvePlotForm))
		Me.gbDynamicAnalysis = New System.Windows.Forms.GroupBox()
		Me.HSDynAnalysis7 = New System.Windows.Forms.HScrollBar()
		Me.ucDynAnalysis11 = New UnitConversion.UnitConvert()
		Me.HSDynAnalysis6 = New System.Windows.Forms.HScrollBar()
		Me.HSDynAnalysis5 = New System.Windows.Forms.HScrollBar()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.HSDynAnalysis4 = New System.Windows.Forms.HScrollBar()
		Me.ucDynAnalysis10 = New UnitConversion.UnitConvert()
		Me.HSDynAnalysis3 = New System.Windows.Forms.HScrollBar()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.HSDynAnalysis2 = New System.Windows.Forms.HScrollBar()
		Me.ucDynAnalysis9 = New UnitConversion.UnitConvert()
		Me.HSDynAnalysis1 = New System.Windows.Forms.HScrollBar()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.HSDynAnalysis0 = New System.Windows.Forms.HScrollBar()
		Me.ucDynAnalysis8 = New UnitConversion.UnitConvert()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis7 = New UnitConversion.UnitConvert()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis6 = New UnitConversion.UnitConvert()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis5 = New UnitConversion.UnitConvert()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis4 = New UnitConversion.UnitConvert()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis3 = New UnitConversion.UnitConvert()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis2 = New UnitConversion.UnitConvert()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis1 = New UnitConversion.UnitConvert()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.ucDynAnalysis0 = New UnitConversion.UnitConvert()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.lblBlankThrow = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.lblInvalidOptCond = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.lblXAxisTitle = New System.Windows.Forms.Label()
		Me.cmdPlotOptions = New System.Windows.Forms.Button()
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
		Me.pbCurves = New System.Windows.Forms.PictureBox()
		Me.lblYAxisTitle = New System.Windows.Forms.Label()
		Me.lblCylNum = New System.Windows.Forms.Label()
		Me.scrollCylNum = New System.Windows.Forms.HScrollBar()
		Me.ucXCrossHair = New UnitConversion.UnitConvert()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.ucYCrossHair = New UnitConversion.UnitConvert()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.gbOptions = New System.Windows.Forms.GroupBox()
		Me.CrankEndCheckBox = New System.Windows.Forms.CheckBox()
		Me.HeadEndCheckBox = New System.Windows.Forms.CheckBox()
		Me.radioPTCard = New System.Windows.Forms.RadioButton()
		Me.radioPVCard = New System.Windows.Forms.RadioButton()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
		Me.mnuPrintGraph = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuCopyGraph = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuRawData = New System.Windows.Forms.ToolStripMenuItem()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
		Me.lblOutInboard = New System.Windows.Forms.Label()
		Me.gbDynamicAnalysis.SuspendLayout()
		CType(Me.pbCurves, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbOptions.SuspendLayout()
		Me.ContextMenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'gbDynamicAnalysis
		'
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis7)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis11)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis6)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis5)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label18)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis4)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis10)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis3)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label19)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis2)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis9)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis1)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label20)
		Me.gbDynamicAnalysis.Controls.Add(Me.HSDynAnalysis0)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis8)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label21)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis7)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label14)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis6)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label15)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis5)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label16)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis4)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label17)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis3)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label13)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis2)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label12)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis1)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label11)
		Me.gbDynamicAnalysis.Controls.Add(Me.ucDynAnalysis0)
		Me.gbDynamicAnalysis.Controls.Add(Me.Label10)
		Me.gbDynamicAnalysis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.gbDynamicAnalysis.Location = New System.Drawing.Point(2, 622)
		Me.gbDynamicAnalysis.Name = "gbDynamicAnalysis"
		Me.gbDynamicAnalysis.Size = New System.Drawing.Size(882, 108)
		Me.gbDynamicAnalysis.TabIndex = 90
		Me.gbDynamicAnalysis.TabStop = False
		Me.gbDynamicAnalysis.Text = "Dynamic Analysis"
		'
		'HSDynAnalysis7
		'
		Me.HSDynAnalysis7.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis7.Location = New System.Drawing.Point(560, 83)
		Me.HSDynAnalysis7.Name = "HSDynAnalysis7"
		Me.HSDynAnalysis7.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis7.TabIndex = 98
		'
		'ucDynAnalysis11
		'
		Me.ucDynAnalysis11.ActualText = "1"
		Me.ucDynAnalysis11.AtmPressure = 14.696!
		Me.ucDynAnalysis11.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis11.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis11.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis11.BaseZ = 0.9971!
		Me.ucDynAnalysis11.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis11.DisplayUnit = "%"
		Me.ucDynAnalysis11.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
		Me.ucDynAnalysis11.DisplayValue = 0.8534136!
		Me.ucDynAnalysis11.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis11.FormatNumber = "######0"
		Me.ucDynAnalysis11.HideRightSide = False
		Me.ucDynAnalysis11.HideSlider = False
		Me.ucDynAnalysis11.Location = New System.Drawing.Point(751, 84)
		Me.ucDynAnalysis11.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis11.LockText = False
		Me.ucDynAnalysis11.LockUnits = False
		Me.ucDynAnalysis11.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis11.Max = 25.0!
		Me.ucDynAnalysis11.Min = 0.0!
		Me.ucDynAnalysis11.MoleWeight = 16.94745!
		Me.ucDynAnalysis11.Name = "ucDynAnalysis11"
		Me.ucDynAnalysis11.Redraw = True
		Me.ucDynAnalysis11.ReturnUnit = "%"
		Me.ucDynAnalysis11.ReturnValue = 0.8534136!
		Me.ucDynAnalysis11.ScrollBarLargeChange = 5
		Me.ucDynAnalysis11.ScrollBarMax = 34
		Me.ucDynAnalysis11.ScrollBarMin = 0
		Me.ucDynAnalysis11.ScrollBarSmallChange = 1
		Me.ucDynAnalysis11.ShowOnlyUnits = False
		Me.ucDynAnalysis11.Size = New System.Drawing.Size(122, 21)
		Me.ucDynAnalysis11.SpecificGravity = 0.585!
		Me.ucDynAnalysis11.SuppressMsgs = True
		Me.ucDynAnalysis11.TabIndex = 38
		Me.ucDynAnalysis11.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis11.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis11.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis11.TurnsPerInch = 8.0!
		Me.ucDynAnalysis11.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis11.UnitsForeColor = System.Drawing.Color.Black
		'
		'HSDynAnalysis6
		'
		Me.HSDynAnalysis6.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis6.Location = New System.Drawing.Point(560, 61)
		Me.HSDynAnalysis6.Name = "HSDynAnalysis6"
		Me.HSDynAnalysis6.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis6.TabIndex = 97
		'
		'HSDynAnalysis5
		'
		Me.HSDynAnalysis5.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis5.Location = New System.Drawing.Point(560, 38)
		Me.HSDynAnalysis5.Name = "HSDynAnalysis5"
		Me.HSDynAnalysis5.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis5.TabIndex = 96
		'
		'Label18
		'
		Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label18.Location = New System.Drawing.Point(634, 85)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(115, 16)
		Me.Label18.TabIndex = 37
		Me.Label18.Text = "% Drop Out:"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'HSDynAnalysis4
		'
		Me.HSDynAnalysis4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis4.Location = New System.Drawing.Point(560, 15)
		Me.HSDynAnalysis4.Name = "HSDynAnalysis4"
		Me.HSDynAnalysis4.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis4.TabIndex = 95
		'
		'ucDynAnalysis10
		'
		Me.ucDynAnalysis10.ActualText = "1"
		Me.ucDynAnalysis10.AtmPressure = 14.696!
		Me.ucDynAnalysis10.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis10.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis10.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis10.BaseZ = 0.9971!
		Me.ucDynAnalysis10.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis10.DisplayUnit = "%"
		Me.ucDynAnalysis10.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
		Me.ucDynAnalysis10.DisplayValue = 0.8534136!
		Me.ucDynAnalysis10.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis10.FormatNumber = "######0"
		Me.ucDynAnalysis10.HideRightSide = False
		Me.ucDynAnalysis10.HideSlider = False
		Me.ucDynAnalysis10.Location = New System.Drawing.Point(751, 61)
		Me.ucDynAnalysis10.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis10.LockText = False
		Me.ucDynAnalysis10.LockUnits = False
		Me.ucDynAnalysis10.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis10.Max = 25.0!
		Me.ucDynAnalysis10.Min = 0.0!
		Me.ucDynAnalysis10.MoleWeight = 16.94745!
		Me.ucDynAnalysis10.Name = "ucDynAnalysis10"
		Me.ucDynAnalysis10.Redraw = True
		Me.ucDynAnalysis10.ReturnUnit = "%"
		Me.ucDynAnalysis10.ReturnValue = 0.8534136!
		Me.ucDynAnalysis10.ScrollBarLargeChange = 5
		Me.ucDynAnalysis10.ScrollBarMax = 34
		Me.ucDynAnalysis10.ScrollBarMin = 0
		Me.ucDynAnalysis10.ScrollBarSmallChange = 1
		Me.ucDynAnalysis10.ShowOnlyUnits = False
		Me.ucDynAnalysis10.Size = New System.Drawing.Size(122, 21)
		Me.ucDynAnalysis10.SpecificGravity = 0.585!
		Me.ucDynAnalysis10.SuppressMsgs = True
		Me.ucDynAnalysis10.TabIndex = 36
		Me.ucDynAnalysis10.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis10.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis10.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis10.TurnsPerInch = 8.0!
		Me.ucDynAnalysis10.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis10.UnitsForeColor = System.Drawing.Color.Black
		'
		'HSDynAnalysis3
		'
		Me.HSDynAnalysis3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis3.Location = New System.Drawing.Point(231, 82)
		Me.HSDynAnalysis3.Name = "HSDynAnalysis3"
		Me.HSDynAnalysis3.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis3.TabIndex = 94
		'
		'Label19
		'
		Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label19.Location = New System.Drawing.Point(634, 62)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(115, 16)
		Me.Label19.TabIndex = 35
		Me.Label19.Text = "% Drop In:"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'HSDynAnalysis2
		'
		Me.HSDynAnalysis2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis2.Location = New System.Drawing.Point(231, 60)
		Me.HSDynAnalysis2.Name = "HSDynAnalysis2"
		Me.HSDynAnalysis2.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis2.TabIndex = 93
		'
		'ucDynAnalysis9
		'
		Me.ucDynAnalysis9.ActualText = "300.00"
		Me.ucDynAnalysis9.AtmPressure = 14.696!
		Me.ucDynAnalysis9.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis9.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis9.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis9.BaseZ = 0.9971!
		Me.ucDynAnalysis9.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis9.DisplayUnit = "%"
		Me.ucDynAnalysis9.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
		Me.ucDynAnalysis9.DisplayValue = 300.0!
		Me.ucDynAnalysis9.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis9.FormatNumber = "######0.00"
		Me.ucDynAnalysis9.HideRightSide = False
		Me.ucDynAnalysis9.HideSlider = False
		Me.ucDynAnalysis9.Location = New System.Drawing.Point(751, 38)
		Me.ucDynAnalysis9.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis9.LockText = False
		Me.ucDynAnalysis9.LockUnits = False
		Me.ucDynAnalysis9.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis9.Max = 300.0!
		Me.ucDynAnalysis9.Min = 0.0!
		Me.ucDynAnalysis9.MoleWeight = 16.94745!
		Me.ucDynAnalysis9.Name = "ucDynAnalysis9"
		Me.ucDynAnalysis9.Redraw = True
		Me.ucDynAnalysis9.ReturnUnit = "%"
		Me.ucDynAnalysis9.ReturnValue = 300.0!
		Me.ucDynAnalysis9.ScrollBarLargeChange = 100
		Me.ucDynAnalysis9.ScrollBarMax = 10099
		Me.ucDynAnalysis9.ScrollBarMin = 0
		Me.ucDynAnalysis9.ScrollBarSmallChange = 10
		Me.ucDynAnalysis9.ShowOnlyUnits = False
		Me.ucDynAnalysis9.Size = New System.Drawing.Size(122, 21)
		Me.ucDynAnalysis9.SpecificGravity = 0.585!
		Me.ucDynAnalysis9.SuppressMsgs = True
		Me.ucDynAnalysis9.TabIndex = 34
		Me.ucDynAnalysis9.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis9.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis9.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis9.TurnsPerInch = 8.0!
		Me.ucDynAnalysis9.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis9.UnitsForeColor = System.Drawing.Color.Black
		'
		'HSDynAnalysis1
		'
		Me.HSDynAnalysis1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis1.Location = New System.Drawing.Point(231, 37)
		Me.HSDynAnalysis1.Name = "HSDynAnalysis1"
		Me.HSDynAnalysis1.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis1.TabIndex = 92
		'
		'Label20
		'
		Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label20.Location = New System.Drawing.Point(631, 39)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(118, 16)
		Me.Label20.TabIndex = 33
		Me.Label20.Text = "CE: Fixed Clearance:"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'HSDynAnalysis0
		'
		Me.HSDynAnalysis0.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HSDynAnalysis0.Location = New System.Drawing.Point(231, 14)
		Me.HSDynAnalysis0.Name = "HSDynAnalysis0"
		Me.HSDynAnalysis0.Size = New System.Drawing.Size(68, 21)
		Me.HSDynAnalysis0.TabIndex = 91
		'
		'ucDynAnalysis8
		'
		Me.ucDynAnalysis8.ActualText = "300.00"
		Me.ucDynAnalysis8.AtmPressure = 14.696!
		Me.ucDynAnalysis8.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis8.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis8.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis8.BaseZ = 0.9971!
		Me.ucDynAnalysis8.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis8.DisplayUnit = "%"
		Me.ucDynAnalysis8.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
		Me.ucDynAnalysis8.DisplayValue = 300.0!
		Me.ucDynAnalysis8.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis8.FormatNumber = "######0.00"
		Me.ucDynAnalysis8.HideRightSide = False
		Me.ucDynAnalysis8.HideSlider = False
		Me.ucDynAnalysis8.Location = New System.Drawing.Point(751, 15)
		Me.ucDynAnalysis8.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis8.LockText = False
		Me.ucDynAnalysis8.LockUnits = False
		Me.ucDynAnalysis8.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis8.Max = 300.0!
		Me.ucDynAnalysis8.Min = 0.0!
		Me.ucDynAnalysis8.MoleWeight = 16.94745!
		Me.ucDynAnalysis8.Name = "ucDynAnalysis8"
		Me.ucDynAnalysis8.Redraw = True
		Me.ucDynAnalysis8.ReturnUnit = "%"
		Me.ucDynAnalysis8.ReturnValue = 300.0!
		Me.ucDynAnalysis8.ScrollBarLargeChange = 100
		Me.ucDynAnalysis8.ScrollBarMax = 10099
		Me.ucDynAnalysis8.ScrollBarMin = 0
		Me.ucDynAnalysis8.ScrollBarSmallChange = 10
		Me.ucDynAnalysis8.ShowOnlyUnits = False
		Me.ucDynAnalysis8.Size = New System.Drawing.Size(122, 21)
		Me.ucDynAnalysis8.SpecificGravity = 0.585!
		Me.ucDynAnalysis8.SuppressMsgs = True
		Me.ucDynAnalysis8.TabIndex = 32
		Me.ucDynAnalysis8.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis8.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis8.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis8.TurnsPerInch = 8.0!
		Me.ucDynAnalysis8.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis8.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label21
		'
		Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label21.Location = New System.Drawing.Point(631, 16)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(118, 16)
		Me.Label21.TabIndex = 31
		Me.Label21.Text = "HE: Fixed Clearance:"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis7
		'
		Me.ucDynAnalysis7.ActualText = "0"
		Me.ucDynAnalysis7.AtmPressure = 14.696!
		Me.ucDynAnalysis7.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis7.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis7.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis7.BaseZ = 0.9971!
		Me.ucDynAnalysis7.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis7.DisplayUnit = "psiG"
		Me.ucDynAnalysis7.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis7.DisplayValue = 0.0!
		Me.ucDynAnalysis7.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis7.FormatNumber = "######0"
		Me.ucDynAnalysis7.HideRightSide = True
		Me.ucDynAnalysis7.HideSlider = False
		Me.ucDynAnalysis7.Location = New System.Drawing.Point(497, 83)
		Me.ucDynAnalysis7.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis7.LockText = False
		Me.ucDynAnalysis7.LockUnits = False
		Me.ucDynAnalysis7.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis7.Max = 500.0!
		Me.ucDynAnalysis7.Min = 0.0!
		Me.ucDynAnalysis7.MoleWeight = 16.94745!
		Me.ucDynAnalysis7.Name = "ucDynAnalysis7"
		Me.ucDynAnalysis7.Redraw = True
		Me.ucDynAnalysis7.ReturnUnit = "psiG"
		Me.ucDynAnalysis7.ReturnValue = 0.0!
		Me.ucDynAnalysis7.ScrollBarLargeChange = 100
		Me.ucDynAnalysis7.ScrollBarMax = 10099
		Me.ucDynAnalysis7.ScrollBarMin = 0
		Me.ucDynAnalysis7.ScrollBarSmallChange = 10
		Me.ucDynAnalysis7.ShowOnlyUnits = False
		Me.ucDynAnalysis7.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis7.SpecificGravity = 0.585!
		Me.ucDynAnalysis7.SuppressMsgs = True
		Me.ucDynAnalysis7.TabIndex = 30
		Me.ucDynAnalysis7.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis7.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis7.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis7.TurnsPerInch = 8.0!
		Me.ucDynAnalysis7.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis7.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label14
		'
		Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label14.Location = New System.Drawing.Point(332, 84)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(163, 16)
		Me.Label14.TabIndex = 29
		Me.Label14.Text = "CE: Rf-Discharge Deactivated:"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis6
		'
		Me.ucDynAnalysis6.ActualText = "0"
		Me.ucDynAnalysis6.AtmPressure = 14.696!
		Me.ucDynAnalysis6.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis6.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis6.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis6.BaseZ = 0.9971!
		Me.ucDynAnalysis6.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis6.DisplayUnit = "psiG"
		Me.ucDynAnalysis6.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis6.DisplayValue = 0.0!
		Me.ucDynAnalysis6.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis6.FormatNumber = "######0"
		Me.ucDynAnalysis6.HideRightSide = True
		Me.ucDynAnalysis6.HideSlider = False
		Me.ucDynAnalysis6.Location = New System.Drawing.Point(497, 60)
		Me.ucDynAnalysis6.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis6.LockText = False
		Me.ucDynAnalysis6.LockUnits = False
		Me.ucDynAnalysis6.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis6.Max = 500.0!
		Me.ucDynAnalysis6.Min = 0.0!
		Me.ucDynAnalysis6.MoleWeight = 16.94745!
		Me.ucDynAnalysis6.Name = "ucDynAnalysis6"
		Me.ucDynAnalysis6.Redraw = True
		Me.ucDynAnalysis6.ReturnUnit = "psiG"
		Me.ucDynAnalysis6.ReturnValue = 0.0!
		Me.ucDynAnalysis6.ScrollBarLargeChange = 100
		Me.ucDynAnalysis6.ScrollBarMax = 10099
		Me.ucDynAnalysis6.ScrollBarMin = 0
		Me.ucDynAnalysis6.ScrollBarSmallChange = 10
		Me.ucDynAnalysis6.ShowOnlyUnits = False
		Me.ucDynAnalysis6.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis6.SpecificGravity = 0.585!
		Me.ucDynAnalysis6.SuppressMsgs = True
		Me.ucDynAnalysis6.TabIndex = 28
		Me.ucDynAnalysis6.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis6.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis6.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis6.TurnsPerInch = 8.0!
		Me.ucDynAnalysis6.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis6.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label15
		'
		Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label15.Location = New System.Drawing.Point(332, 61)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(163, 16)
		Me.Label15.TabIndex = 27
		Me.Label15.Text = "CE: Rf-Discharge Active:"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis5
		'
		Me.ucDynAnalysis5.ActualText = "0"
		Me.ucDynAnalysis5.AtmPressure = 14.696!
		Me.ucDynAnalysis5.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis5.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis5.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis5.BaseZ = 0.9971!
		Me.ucDynAnalysis5.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis5.DisplayUnit = "psiG"
		Me.ucDynAnalysis5.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis5.DisplayValue = 0.0!
		Me.ucDynAnalysis5.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis5.FormatNumber = "######0"
		Me.ucDynAnalysis5.HideRightSide = True
		Me.ucDynAnalysis5.HideSlider = False
		Me.ucDynAnalysis5.Location = New System.Drawing.Point(497, 37)
		Me.ucDynAnalysis5.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis5.LockText = False
		Me.ucDynAnalysis5.LockUnits = False
		Me.ucDynAnalysis5.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis5.Max = 500.0!
		Me.ucDynAnalysis5.Min = 0.0!
		Me.ucDynAnalysis5.MoleWeight = 16.94745!
		Me.ucDynAnalysis5.Name = "ucDynAnalysis5"
		Me.ucDynAnalysis5.Redraw = True
		Me.ucDynAnalysis5.ReturnUnit = "psiG"
		Me.ucDynAnalysis5.ReturnValue = 0.0!
		Me.ucDynAnalysis5.ScrollBarLargeChange = 100
		Me.ucDynAnalysis5.ScrollBarMax = 10099
		Me.ucDynAnalysis5.ScrollBarMin = 0
		Me.ucDynAnalysis5.ScrollBarSmallChange = 10
		Me.ucDynAnalysis5.ShowOnlyUnits = False
		Me.ucDynAnalysis5.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis5.SpecificGravity = 0.585!
		Me.ucDynAnalysis5.SuppressMsgs = True
		Me.ucDynAnalysis5.TabIndex = 26
		Me.ucDynAnalysis5.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis5.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis5.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis5.TurnsPerInch = 8.0!
		Me.ucDynAnalysis5.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis5.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label16.Location = New System.Drawing.Point(332, 38)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(163, 16)
		Me.Label16.TabIndex = 25
		Me.Label16.Text = "CE Rf-Suction - Deactivated:"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis4
		'
		Me.ucDynAnalysis4.ActualText = "0"
		Me.ucDynAnalysis4.AtmPressure = 14.696!
		Me.ucDynAnalysis4.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis4.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis4.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis4.BaseZ = 0.9971!
		Me.ucDynAnalysis4.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis4.DisplayUnit = "psiG"
		Me.ucDynAnalysis4.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis4.DisplayValue = 0.0!
		Me.ucDynAnalysis4.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis4.FormatNumber = "######0"
		Me.ucDynAnalysis4.HideRightSide = True
		Me.ucDynAnalysis4.HideSlider = False
		Me.ucDynAnalysis4.Location = New System.Drawing.Point(497, 14)
		Me.ucDynAnalysis4.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis4.LockText = False
		Me.ucDynAnalysis4.LockUnits = False
		Me.ucDynAnalysis4.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis4.Max = 500.0!
		Me.ucDynAnalysis4.Min = 0.0!
		Me.ucDynAnalysis4.MoleWeight = 16.94745!
		Me.ucDynAnalysis4.Name = "ucDynAnalysis4"
		Me.ucDynAnalysis4.Redraw = True
		Me.ucDynAnalysis4.ReturnUnit = "psiG"
		Me.ucDynAnalysis4.ReturnValue = 0.0!
		Me.ucDynAnalysis4.ScrollBarLargeChange = 100
		Me.ucDynAnalysis4.ScrollBarMax = 10099
		Me.ucDynAnalysis4.ScrollBarMin = 0
		Me.ucDynAnalysis4.ScrollBarSmallChange = 10
		Me.ucDynAnalysis4.ShowOnlyUnits = False
		Me.ucDynAnalysis4.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis4.SpecificGravity = 0.585!
		Me.ucDynAnalysis4.SuppressMsgs = True
		Me.ucDynAnalysis4.TabIndex = 24
		Me.ucDynAnalysis4.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis4.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis4.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis4.TurnsPerInch = 8.0!
		Me.ucDynAnalysis4.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis4.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label17
		'
		Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label17.Location = New System.Drawing.Point(332, 15)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(163, 16)
		Me.Label17.TabIndex = 23
		Me.Label17.Text = "CE: Rf-Suction Active:"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis3
		'
		Me.ucDynAnalysis3.ActualText = "0"
		Me.ucDynAnalysis3.AtmPressure = 14.696!
		Me.ucDynAnalysis3.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis3.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis3.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis3.BaseZ = 0.9971!
		Me.ucDynAnalysis3.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis3.DisplayUnit = "psiG"
		Me.ucDynAnalysis3.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis3.DisplayValue = 0.0!
		Me.ucDynAnalysis3.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis3.FormatNumber = "######0"
		Me.ucDynAnalysis3.HideRightSide = True
		Me.ucDynAnalysis3.HideSlider = False
		Me.ucDynAnalysis3.Location = New System.Drawing.Point(169, 82)
		Me.ucDynAnalysis3.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis3.LockText = False
		Me.ucDynAnalysis3.LockUnits = False
		Me.ucDynAnalysis3.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis3.Max = 500.0!
		Me.ucDynAnalysis3.Min = 0.0!
		Me.ucDynAnalysis3.MoleWeight = 16.94745!
		Me.ucDynAnalysis3.Name = "ucDynAnalysis3"
		Me.ucDynAnalysis3.Redraw = True
		Me.ucDynAnalysis3.ReturnUnit = "psiG"
		Me.ucDynAnalysis3.ReturnValue = 0.0!
		Me.ucDynAnalysis3.ScrollBarLargeChange = 100
		Me.ucDynAnalysis3.ScrollBarMax = 10099
		Me.ucDynAnalysis3.ScrollBarMin = 0
		Me.ucDynAnalysis3.ScrollBarSmallChange = 10
		Me.ucDynAnalysis3.ShowOnlyUnits = False
		Me.ucDynAnalysis3.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis3.SpecificGravity = 0.585!
		Me.ucDynAnalysis3.SuppressMsgs = True
		Me.ucDynAnalysis3.TabIndex = 22
		Me.ucDynAnalysis3.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis3.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis3.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis3.TurnsPerInch = 8.0!
		Me.ucDynAnalysis3.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis3.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label13
		'
		Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label13.Location = New System.Drawing.Point(4, 83)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(163, 16)
		Me.Label13.TabIndex = 21
		Me.Label13.Text = "HE: Rf-Discharge Deactivated:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis2
		'
		Me.ucDynAnalysis2.ActualText = "0"
		Me.ucDynAnalysis2.AtmPressure = 14.696!
		Me.ucDynAnalysis2.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis2.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis2.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis2.BaseZ = 0.9971!
		Me.ucDynAnalysis2.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis2.DisplayUnit = "psiG"
		Me.ucDynAnalysis2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis2.DisplayValue = 0.0!
		Me.ucDynAnalysis2.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis2.FormatNumber = "######0"
		Me.ucDynAnalysis2.HideRightSide = True
		Me.ucDynAnalysis2.HideSlider = False
		Me.ucDynAnalysis2.Location = New System.Drawing.Point(169, 59)
		Me.ucDynAnalysis2.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis2.LockText = False
		Me.ucDynAnalysis2.LockUnits = False
		Me.ucDynAnalysis2.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis2.Max = 500.0!
		Me.ucDynAnalysis2.Min = 0.0!
		Me.ucDynAnalysis2.MoleWeight = 16.94745!
		Me.ucDynAnalysis2.Name = "ucDynAnalysis2"
		Me.ucDynAnalysis2.Redraw = True
		Me.ucDynAnalysis2.ReturnUnit = "psiG"
		Me.ucDynAnalysis2.ReturnValue = 0.0!
		Me.ucDynAnalysis2.ScrollBarLargeChange = 100
		Me.ucDynAnalysis2.ScrollBarMax = 10099
		Me.ucDynAnalysis2.ScrollBarMin = 0
		Me.ucDynAnalysis2.ScrollBarSmallChange = 10
		Me.ucDynAnalysis2.ShowOnlyUnits = False
		Me.ucDynAnalysis2.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis2.SpecificGravity = 0.585!
		Me.ucDynAnalysis2.SuppressMsgs = True
		Me.ucDynAnalysis2.TabIndex = 20
		Me.ucDynAnalysis2.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis2.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis2.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis2.TurnsPerInch = 8.0!
		Me.ucDynAnalysis2.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis2.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label12
		'
		Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label12.Location = New System.Drawing.Point(4, 60)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(163, 16)
		Me.Label12.TabIndex = 19
		Me.Label12.Text = "HE: Rf-Discharge Active:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis1
		'
		Me.ucDynAnalysis1.ActualText = "0"
		Me.ucDynAnalysis1.AtmPressure = 14.696!
		Me.ucDynAnalysis1.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis1.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis1.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis1.BaseZ = 0.9971!
		Me.ucDynAnalysis1.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis1.DisplayUnit = "psiG"
		Me.ucDynAnalysis1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis1.DisplayValue = 0.0!
		Me.ucDynAnalysis1.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis1.FormatNumber = "######0"
		Me.ucDynAnalysis1.HideRightSide = True
		Me.ucDynAnalysis1.HideSlider = False
		Me.ucDynAnalysis1.Location = New System.Drawing.Point(169, 36)
		Me.ucDynAnalysis1.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis1.LockText = False
		Me.ucDynAnalysis1.LockUnits = False
		Me.ucDynAnalysis1.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis1.Max = 500.0!
		Me.ucDynAnalysis1.Min = 0.0!
		Me.ucDynAnalysis1.MoleWeight = 16.94745!
		Me.ucDynAnalysis1.Name = "ucDynAnalysis1"
		Me.ucDynAnalysis1.Redraw = True
		Me.ucDynAnalysis1.ReturnUnit = "psiG"
		Me.ucDynAnalysis1.ReturnValue = 0.0!
		Me.ucDynAnalysis1.ScrollBarLargeChange = 100
		Me.ucDynAnalysis1.ScrollBarMax = 10099
		Me.ucDynAnalysis1.ScrollBarMin = 0
		Me.ucDynAnalysis1.ScrollBarSmallChange = 10
		Me.ucDynAnalysis1.ShowOnlyUnits = False
		Me.ucDynAnalysis1.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis1.SpecificGravity = 0.585!
		Me.ucDynAnalysis1.SuppressMsgs = True
		Me.ucDynAnalysis1.TabIndex = 18
		Me.ucDynAnalysis1.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis1.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis1.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis1.TurnsPerInch = 8.0!
		Me.ucDynAnalysis1.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis1.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label11.Location = New System.Drawing.Point(4, 37)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(163, 16)
		Me.Label11.TabIndex = 17
		Me.Label11.Text = "HE Rf-Suction - Deactivated:"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucDynAnalysis0
		'
		Me.ucDynAnalysis0.ActualText = "0"
		Me.ucDynAnalysis0.AtmPressure = 14.696!
		Me.ucDynAnalysis0.BackColor = System.Drawing.Color.Gainsboro
		Me.ucDynAnalysis0.BasePressurePSIA = 14.696!
		Me.ucDynAnalysis0.BaseTemperatureR = 519.67!
		Me.ucDynAnalysis0.BaseZ = 0.9971!
		Me.ucDynAnalysis0.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucDynAnalysis0.DisplayUnit = "psiG"
		Me.ucDynAnalysis0.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucDynAnalysis0.DisplayValue = 0.0!
		Me.ucDynAnalysis0.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucDynAnalysis0.FormatNumber = "######0"
		Me.ucDynAnalysis0.HideRightSide = True
		Me.ucDynAnalysis0.HideSlider = False
		Me.ucDynAnalysis0.Location = New System.Drawing.Point(169, 13)
		Me.ucDynAnalysis0.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis0.LockText = False
		Me.ucDynAnalysis0.LockUnits = False
		Me.ucDynAnalysis0.Margin = New System.Windows.Forms.Padding(0)
		Me.ucDynAnalysis0.Max = 500.0!
		Me.ucDynAnalysis0.Min = 0.0!
		Me.ucDynAnalysis0.MoleWeight = 16.94745!
		Me.ucDynAnalysis0.Name = "ucDynAnalysis0"
		Me.ucDynAnalysis0.Redraw = True
		Me.ucDynAnalysis0.ReturnUnit = "psiG"
		Me.ucDynAnalysis0.ReturnValue = 0.0!
		Me.ucDynAnalysis0.ScrollBarLargeChange = 100
		Me.ucDynAnalysis0.ScrollBarMax = 10099
		Me.ucDynAnalysis0.ScrollBarMin = 0
		Me.ucDynAnalysis0.ScrollBarSmallChange = 10
		Me.ucDynAnalysis0.ShowOnlyUnits = False
		Me.ucDynAnalysis0.Size = New System.Drawing.Size(61, 21)
		Me.ucDynAnalysis0.SpecificGravity = 0.585!
		Me.ucDynAnalysis0.SuppressMsgs = True
		Me.ucDynAnalysis0.TabIndex = 16
		Me.ucDynAnalysis0.TextBackColor = System.Drawing.Color.White
		Me.ucDynAnalysis0.TextBoxWidth = CType(61, Long)
		Me.ucDynAnalysis0.TextForeColor = System.Drawing.Color.Black
		Me.ucDynAnalysis0.TurnsPerInch = 8.0!
		Me.ucDynAnalysis0.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucDynAnalysis0.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label10
		'
		Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label10.Location = New System.Drawing.Point(4, 14)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(163, 16)
		Me.Label10.TabIndex = 15
		Me.Label10.Text = "HE: Rf-Suction Active:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblBlankThrow
		'
		Me.lblBlankThrow.BackColor = System.Drawing.Color.Firebrick
		Me.lblBlankThrow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
		Me.lblBlankThrow.ForeColor = System.Drawing.Color.White
		Me.lblBlankThrow.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblBlankThrow.Location = New System.Drawing.Point(362, 83)
		Me.lblBlankThrow.Name = "lblBlankThrow"
		Me.lblBlankThrow.Size = New System.Drawing.Size(248, 24)
		Me.lblBlankThrow.TabIndex = 89
		Me.lblBlankThrow.Text = "Blank Throw"
		Me.lblBlankThrow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblBlankThrow.Visible = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label9.Location = New System.Drawing.Point(818, 409)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(58, 16)
		Me.Label9.TabIndex = 88
		Me.Label9.Text = "Suction"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label8.Location = New System.Drawing.Point(455, 409)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(58, 16)
		Me.Label8.TabIndex = 87
		Me.Label8.Text = "Suction"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label6.Location = New System.Drawing.Point(818, 219)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(58, 16)
		Me.Label6.TabIndex = 86
		Me.Label6.Text = "Discharge"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label5.Location = New System.Drawing.Point(455, 219)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(58, 16)
		Me.Label5.TabIndex = 85
		Me.Label5.Text = "Discharge"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblInvalidOptCond
		'
		Me.lblInvalidOptCond.BackColor = System.Drawing.Color.Firebrick
		Me.lblInvalidOptCond.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
		Me.lblInvalidOptCond.ForeColor = System.Drawing.Color.White
		Me.lblInvalidOptCond.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblInvalidOptCond.Location = New System.Drawing.Point(362, 547)
		Me.lblInvalidOptCond.Name = "lblInvalidOptCond"
		Me.lblInvalidOptCond.Size = New System.Drawing.Size(248, 24)
		Me.lblInvalidOptCond.TabIndex = 82
		Me.lblInvalidOptCond.Text = "Invalid Operating Conditions"
		Me.lblInvalidOptCond.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblInvalidOptCond.Visible = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label7.Location = New System.Drawing.Point(95, 219)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(58, 16)
		Me.Label7.TabIndex = 84
		Me.Label7.Text = "Discharge"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label4.Location = New System.Drawing.Point(95, 409)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(58, 16)
		Me.Label4.TabIndex = 83
		Me.Label4.Text = "Suction"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblXAxisTitle
		'
		Me.lblXAxisTitle.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
		Me.lblXAxisTitle.ForeColor = System.Drawing.Color.DarkRed
		Me.lblXAxisTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblXAxisTitle.Location = New System.Drawing.Point(325, 591)
		Me.lblXAxisTitle.Name = "lblXAxisTitle"
		Me.lblXAxisTitle.Size = New System.Drawing.Size(306, 26)
		Me.lblXAxisTitle.TabIndex = 78
		Me.lblXAxisTitle.Text = "Percent Swept Volume"
		Me.lblXAxisTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdPlotOptions
		'
		Me.cmdPlotOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdPlotOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdPlotOptions.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmdPlotOptions.Location = New System.Drawing.Point(760, 12)
		Me.cmdPlotOptions.Name = "cmdPlotOptions"
		Me.cmdPlotOptions.Size = New System.Drawing.Size(120, 53)
		Me.cmdPlotOptions.TabIndex = 63
		Me.cmdPlotOptions.Text = "Show Plot Options"
		Me.cmdPlotOptions.UseVisualStyleBackColor = False
		'
		'lblXAxis4
		'
		Me.lblXAxis4.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblXAxis4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblXAxis4.Location = New System.Drawing.Point(822, 577)
		Me.lblXAxis4.Name = "lblXAxis4"
		Me.lblXAxis4.Size = New System.Drawing.Size(58, 16)
		Me.lblXAxis4.TabIndex = 77
		Me.lblXAxis4.Text = "100%"
		Me.lblXAxis4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblXAxis3
		'
		Me.lblXAxis3.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblXAxis3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblXAxis3.Location = New System.Drawing.Point(654, 577)
		Me.lblXAxis3.Name = "lblXAxis3"
		Me.lblXAxis3.Size = New System.Drawing.Size(58, 16)
		Me.lblXAxis3.TabIndex = 76
		Me.lblXAxis3.Text = "75%"
		Me.lblXAxis3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblXAxis2
		'
		Me.lblXAxis2.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblXAxis2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblXAxis2.Location = New System.Drawing.Point(455, 577)
		Me.lblXAxis2.Name = "lblXAxis2"
		Me.lblXAxis2.Size = New System.Drawing.Size(58, 16)
		Me.lblXAxis2.TabIndex = 75
		Me.lblXAxis2.Text = "50%"
		Me.lblXAxis2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblXAxis1
		'
		Me.lblXAxis1.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblXAxis1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblXAxis1.Location = New System.Drawing.Point(267, 577)
		Me.lblXAxis1.Name = "lblXAxis1"
		Me.lblXAxis1.Size = New System.Drawing.Size(58, 16)
		Me.lblXAxis1.TabIndex = 74
		Me.lblXAxis1.Text = "25%"
		Me.lblXAxis1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblXAxis0
		'
		Me.lblXAxis0.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblXAxis0.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblXAxis0.Location = New System.Drawing.Point(90, 578)
		Me.lblXAxis0.Name = "lblXAxis0"
		Me.lblXAxis0.Size = New System.Drawing.Size(58, 16)
		Me.lblXAxis0.TabIndex = 73
		Me.lblXAxis0.Text = "0%"
		'
		'lblYAxis3
		'
		Me.lblYAxis3.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblYAxis3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblYAxis3.Location = New System.Drawing.Point(33, 201)
		Me.lblYAxis3.Name = "lblYAxis3"
		Me.lblYAxis3.Size = New System.Drawing.Size(58, 16)
		Me.lblYAxis3.TabIndex = 72
		Me.lblYAxis3.Text = "00000.00"
		Me.lblYAxis3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblYAxis2
		'
		Me.lblYAxis2.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblYAxis2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblYAxis2.Location = New System.Drawing.Point(33, 319)
		Me.lblYAxis2.Name = "lblYAxis2"
		Me.lblYAxis2.Size = New System.Drawing.Size(58, 16)
		Me.lblYAxis2.TabIndex = 71
		Me.lblYAxis2.Text = "00000.00"
		Me.lblYAxis2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblYAxis1
		'
		Me.lblYAxis1.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblYAxis1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblYAxis1.Location = New System.Drawing.Point(33, 437)
		Me.lblYAxis1.Name = "lblYAxis1"
		Me.lblYAxis1.Size = New System.Drawing.Size(58, 16)
		Me.lblYAxis1.TabIndex = 70
		Me.lblYAxis1.Text = "00000.00"
		Me.lblYAxis1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblYAxis0
		'
		Me.lblYAxis0.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblYAxis0.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblYAxis0.Location = New System.Drawing.Point(36, 555)
		Me.lblYAxis0.Name = "lblYAxis0"
		Me.lblYAxis0.Size = New System.Drawing.Size(55, 16)
		Me.lblYAxis0.TabIndex = 69
		Me.lblYAxis0.Text = "00000.00"
		Me.lblYAxis0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblYAxis4
		'
		Me.lblYAxis4.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.lblYAxis4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblYAxis4.Location = New System.Drawing.Point(33, 83)
		Me.lblYAxis4.Name = "lblYAxis4"
		Me.lblYAxis4.Size = New System.Drawing.Size(58, 16)
		Me.lblYAxis4.TabIndex = 68
		Me.lblYAxis4.Text = "00000.00"
		Me.lblYAxis4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'pbCurves
		'
		Me.pbCurves.BackColor = System.Drawing.Color.White
		Me.pbCurves.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.pbCurves.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.pbCurves.Location = New System.Drawing.Point(93, 82)
		Me.pbCurves.Name = "pbCurves"
		Me.pbCurves.Size = New System.Drawing.Size(787, 492)
		Me.pbCurves.TabIndex = 67
		Me.pbCurves.TabStop = False
		'
		'lblYAxisTitle
		'
		Me.lblYAxisTitle.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
		Me.lblYAxisTitle.ForeColor = System.Drawing.Color.DarkRed
		Me.lblYAxisTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblYAxisTitle.Location = New System.Drawing.Point(2, 234)
		Me.lblYAxisTitle.Name = "lblYAxisTitle"
		Me.lblYAxisTitle.Size = New System.Drawing.Size(17, 191)
		Me.lblYAxisTitle.TabIndex = 66
		Me.lblYAxisTitle.Text = "Pressure"
		Me.lblYAxisTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblCylNum
		'
		Me.lblCylNum.BackColor = System.Drawing.Color.WhiteSmoke
		Me.lblCylNum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lblCylNum.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblCylNum.Location = New System.Drawing.Point(51, 19)
		Me.lblCylNum.Name = "lblCylNum"
		Me.lblCylNum.Size = New System.Drawing.Size(94, 27)
		Me.lblCylNum.TabIndex = 65
		Me.lblCylNum.Text = "Cylinder: "
		Me.lblCylNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'scrollCylNum
		'
		Me.scrollCylNum.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.scrollCylNum.LargeChange = 1
		Me.scrollCylNum.Location = New System.Drawing.Point(10, 19)
		Me.scrollCylNum.Maximum = 10
		Me.scrollCylNum.Minimum = 1
		Me.scrollCylNum.Name = "scrollCylNum"
		Me.scrollCylNum.Size = New System.Drawing.Size(32, 27)
		Me.scrollCylNum.TabIndex = 64
		Me.scrollCylNum.Value = 1
		'
		'ucXCrossHair
		'
		Me.ucXCrossHair.ActualText = "99999.0"
		Me.ucXCrossHair.AtmPressure = 14.696!
		Me.ucXCrossHair.BackColor = System.Drawing.Color.Gainsboro
		Me.ucXCrossHair.BasePressurePSIA = 14.696!
		Me.ucXCrossHair.BaseTemperatureR = 519.67!
		Me.ucXCrossHair.BaseZ = 0.9971!
		Me.ucXCrossHair.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucXCrossHair.DisplayUnit = "%"
		Me.ucXCrossHair.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
		Me.ucXCrossHair.DisplayValue = 99999.0!
		Me.ucXCrossHair.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucXCrossHair.FormatNumber = "######0.0"
		Me.ucXCrossHair.HideRightSide = False
		Me.ucXCrossHair.HideSlider = True
		Me.ucXCrossHair.Location = New System.Drawing.Point(635, 44)
		Me.ucXCrossHair.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucXCrossHair.LockText = True
		Me.ucXCrossHair.LockUnits = False
		Me.ucXCrossHair.Margin = New System.Windows.Forms.Padding(0)
		Me.ucXCrossHair.Max = 99999.0!
		Me.ucXCrossHair.Min = -99999.0!
		Me.ucXCrossHair.MoleWeight = 16.94745!
		Me.ucXCrossHair.Name = "ucXCrossHair"
		Me.ucXCrossHair.Redraw = True
		Me.ucXCrossHair.ReturnUnit = "%"
		Me.ucXCrossHair.ReturnValue = 99999.0!
		Me.ucXCrossHair.ScrollBarLargeChange = 100
		Me.ucXCrossHair.ScrollBarMax = 10099
		Me.ucXCrossHair.ScrollBarMin = 0
		Me.ucXCrossHair.ScrollBarSmallChange = 10
		Me.ucXCrossHair.ShowOnlyUnits = False
		Me.ucXCrossHair.Size = New System.Drawing.Size(122, 21)
		Me.ucXCrossHair.SpecificGravity = 0.585!
		Me.ucXCrossHair.SuppressMsgs = True
		Me.ucXCrossHair.TabIndex = 62
		Me.ucXCrossHair.TextBackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.ucXCrossHair.TextBoxWidth = CType(61, Long)
		Me.ucXCrossHair.TextForeColor = System.Drawing.Color.Black
		Me.ucXCrossHair.TurnsPerInch = 8.0!
		Me.ucXCrossHair.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucXCrossHair.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label2.Location = New System.Drawing.Point(466, 46)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(167, 16)
		Me.Label2.TabIndex = 61
		Me.Label2.Text = "Swept Volume at Crosshair:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ucYCrossHair
		'
		Me.ucYCrossHair.ActualText = "0.0"
		Me.ucYCrossHair.AtmPressure = 14.696!
		Me.ucYCrossHair.BackColor = System.Drawing.Color.Gainsboro
		Me.ucYCrossHair.BasePressurePSIA = 14.696!
		Me.ucYCrossHair.BaseTemperatureR = 519.67!
		Me.ucYCrossHair.BaseZ = 0.9971!
		Me.ucYCrossHair.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucYCrossHair.DisplayUnit = "psiG"
		Me.ucYCrossHair.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
		Me.ucYCrossHair.DisplayValue = 0.0!
		Me.ucYCrossHair.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ucYCrossHair.FormatNumber = "######0.0"
		Me.ucYCrossHair.HideRightSide = False
		Me.ucYCrossHair.HideSlider = True
		Me.ucYCrossHair.Location = New System.Drawing.Point(635, 15)
		Me.ucYCrossHair.LockedUnitBackColor = System.Drawing.Color.PeachPuff
		Me.ucYCrossHair.LockText = True
		Me.ucYCrossHair.LockUnits = False
		Me.ucYCrossHair.Margin = New System.Windows.Forms.Padding(0)
		Me.ucYCrossHair.Max = 99999.0!
		Me.ucYCrossHair.Min = -99999.0!
		Me.ucYCrossHair.MoleWeight = 16.94745!
		Me.ucYCrossHair.Name = "ucYCrossHair"
		Me.ucYCrossHair.Redraw = True
		Me.ucYCrossHair.ReturnUnit = "psiG"
		Me.ucYCrossHair.ReturnValue = 0.0!
		Me.ucYCrossHair.ScrollBarLargeChange = 100
		Me.ucYCrossHair.ScrollBarMax = 10099
		Me.ucYCrossHair.ScrollBarMin = 0
		Me.ucYCrossHair.ScrollBarSmallChange = 10
		Me.ucYCrossHair.ShowOnlyUnits = False
		Me.ucYCrossHair.Size = New System.Drawing.Size(122, 21)
		Me.ucYCrossHair.SpecificGravity = 0.585!
		Me.ucYCrossHair.SuppressMsgs = True
		Me.ucYCrossHair.TabIndex = 60
		Me.ucYCrossHair.TextBackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.ucYCrossHair.TextBoxWidth = CType(61, Long)
		Me.ucYCrossHair.TextForeColor = System.Drawing.Color.Black
		Me.ucYCrossHair.TurnsPerInch = 8.0!
		Me.ucYCrossHair.UnitsBackColor = System.Drawing.Color.PeachPuff
		Me.ucYCrossHair.UnitsForeColor = System.Drawing.Color.Black
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label1.Location = New System.Drawing.Point(496, 17)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(137, 16)
		Me.Label1.TabIndex = 59
		Me.Label1.Text = "Pressure at Crosshair:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'gbOptions
		'
		Me.gbOptions.Controls.Add(Me.CrankEndCheckBox)
		Me.gbOptions.Controls.Add(Me.HeadEndCheckBox)
		Me.gbOptions.Controls.Add(Me.radioPTCard)
		Me.gbOptions.Controls.Add(Me.radioPVCard)
		Me.gbOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.gbOptions.Location = New System.Drawing.Point(227, 4)
		Me.gbOptions.Name = "gbOptions"
		Me.gbOptions.Size = New System.Drawing.Size(237, 72)
		Me.gbOptions.TabIndex = 58
		Me.gbOptions.TabStop = False
		Me.gbOptions.Text = "Display Options:"
		'
		'CrankEndCheckBox
		'
		Me.CrankEndCheckBox.Checked = True
		Me.CrankEndCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CrankEndCheckBox.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.CrankEndCheckBox.ForeColor = System.Drawing.Color.Magenta
		Me.CrankEndCheckBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.CrankEndCheckBox.Location = New System.Drawing.Point(104, 48)
		Me.CrankEndCheckBox.Name = "chkCE"
		Me.CrankEndCheckBox.Size = New System.Drawing.Size(131, 17)
		Me.CrankEndCheckBox.TabIndex = 3
		Me.CrankEndCheckBox.Text = "Magenta = Crank End"
		Me.CrankEndCheckBox.UseVisualStyleBackColor = True
		'
		'HeadEndCheckBox
		'
		Me.HeadEndCheckBox.Checked = True
		Me.HeadEndCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
		Me.HeadEndCheckBox.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.HeadEndCheckBox.ForeColor = System.Drawing.Color.Blue
		Me.HeadEndCheckBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.HeadEndCheckBox.Location = New System.Drawing.Point(104, 21)
		Me.HeadEndCheckBox.Name = "chkHE"
		Me.HeadEndCheckBox.Size = New System.Drawing.Size(113, 17)
		Me.HeadEndCheckBox.TabIndex = 2
		Me.HeadEndCheckBox.Text = "Blue = Head End"
		Me.HeadEndCheckBox.UseVisualStyleBackColor = True
		'
		'radioPTCard
		'
		Me.radioPTCard.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.radioPTCard.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radioPTCard.Location = New System.Drawing.Point(16, 47)
		Me.radioPTCard.Name = "radioPTCard"
		Me.radioPTCard.Size = New System.Drawing.Size(68, 17)
		Me.radioPTCard.TabIndex = 1
		Me.radioPTCard.Text = "PT Card"
		Me.radioPTCard.UseVisualStyleBackColor = True
		'
		'radioPVCard
		'
		Me.radioPVCard.Checked = True
		Me.radioPVCard.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.radioPVCard.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radioPVCard.Location = New System.Drawing.Point(16, 20)
		Me.radioPVCard.Name = "radioPVCard"
		Me.radioPVCard.Size = New System.Drawing.Size(68, 17)
		Me.radioPVCard.TabIndex = 0
		Me.radioPVCard.TabStop = True
		Me.radioPVCard.Text = "PV Card"
		Me.radioPVCard.UseVisualStyleBackColor = True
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
		'PrintDialog1
		'
		Me.PrintDialog1.Document = Me.PrintDocument1
		Me.PrintDialog1.UseEXDialog = True
		'
		'lblOutInboard
		'
		Me.lblOutInboard.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lblOutInboard.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblOutInboard.Location = New System.Drawing.Point(147, 25)
		Me.lblOutInboard.Name = "lblOutInboard"
		Me.lblOutInboard.Size = New System.Drawing.Size(78, 16)
		Me.lblOutInboard.TabIndex = 91
		Me.lblOutInboard.Text = "Outboard"
		Me.lblOutInboard.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblOutInboard.Visible = False
		'
		'CurvePlotForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoSize = True
		Me.BackColor = System.Drawing.Color.Gainsboro
		Me.ClientSize = New System.Drawing.Size(886, 736)
		Me.Controls.Add(Me.lblOutInboard)
		Me.Controls.Add(Me.gbDynamicAnalysis)
		Me.Controls.Add(Me.lblBlankThrow)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.lblInvalidOptCond)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.lblXAxisTitle)
		Me.Controls.Add(Me.cmdPlotOptions)
		Me.Controls.Add(Me.lblXAxis4)
		Me.Controls.Add(Me.lblXAxis3)
		Me.Controls.Add(Me.lblXAxis2)
		Me.Controls.Add(Me.lblXAxis1)
		Me.Controls.Add(Me.lblXAxis0)
		Me.Controls.Add(Me.lblYAxis3)
		Me.Controls.Add(Me.lblYAxis2)
		Me.Controls.Add(Me.lblYAxis1)
		Me.Controls.Add(Me.lblYAxis0)
		Me.Controls.Add(Me.lblYAxis4)
		Me.Controls.Add(Me.pbCurves)
		Me.Controls.Add(Me.lblYAxisTitle)
		Me.Controls.Add(Me.lblCylNum)
		Me.Controls.Add(Me.scrollCylNum)
		Me.Controls.Add(Me.ucXCrossHair)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.ucYCrossHair)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.gbOptions)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPVCards"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Pressure-Volume/Pressure-Time Graphs"
		Me.gbDynamicAnalysis.ResumeLayout(False)
		CType(Me.pbCurves, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbOptions.ResumeLayout(False)
		Me.ContextMenuStrip1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
