Partial Class CylinderClearanceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdAccept = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ucRodDiam = New UnitConversion.UnitConvert()
        Me.ucCylCEMAWP = New UnitConversion.UnitConvert()
        Me.ucCECylBore = New UnitConversion.UnitConvert()
        Me.lblLubed = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblService = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ucCylTailRodDiam = New UnitConversion.UnitConvert()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSourGas = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ucCylHEMAWP = New UnitConversion.UnitConvert()
        Me.ucHECylBore = New UnitConversion.UnitConvert()
        Me.lblCylMaterial = New System.Windows.Forms.Label()
        Me.lblCylDesign = New System.Windows.Forms.Label()
        Me.CylIdLabel = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.HeClearanceInput = New UnitConversion.UnitConvert()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CylHeTotalClearanceLabel = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbCylCEStage = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbCylHEStage = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblThrow = New System.Windows.Forms.Label()
        Me.CeClearanceInput = New UnitConversion.UnitConvert()
        Me.CeTotalClearanceLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.HePsValveLabel = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.HePdValveLabel = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.HeVvcp1Label = New System.Windows.Forms.Label()
        Me.HeVvcp2Label = New System.Windows.Forms.Label()
        Me.HeVvcp3Label = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.CePsValveSpacerLabel1 = New System.Windows.Forms.Label()
        Me.CePsVvcpLabel0 = New System.Windows.Forms.Label()
        Me.lblHeadSpacer0 = New System.Windows.Forms.Label()
        Me.CePsVvcpLabel2 = New System.Windows.Forms.Label()
        Me.CePsVvcpLabel1 = New System.Windows.Forms.Label()
        Me.CePsvVcpSelector = New System.Windows.Forms.ComboBox()
        Me.DpLabel = New System.Windows.Forms.Label()
        Me.CePsValveSpacerLabel0 = New System.Windows.Forms.Label()
        Me.lblHeadSpacer1 = New System.Windows.Forms.Label()
        Me.HeVvcpLabel0 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CePsValveSpacerCombo = New System.Windows.Forms.ComboBox()
        Me.HeVvcpCombo = New System.Windows.Forms.ComboBox()
        Me.cmbNumHeadSpacers = New System.Windows.Forms.ComboBox()
        Me.cmbHEPsValve = New System.Windows.Forms.ComboBox()
        Me.cmbCEPsValve = New System.Windows.Forms.ComboBox()
        Me.cmbHEPdValve = New System.Windows.Forms.ComboBox()
        Me.cmbCEPdValve = New System.Windows.Forms.ComboBox()
        Me.cmdCustomCyl = New System.Windows.Forms.Button()
        Me.DpCombo = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(892, 9)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(109, 46)
        Me.cmdCancel.TabIndex = 252
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdAccept
        '
        Me.cmdAccept.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAccept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAccept.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAccept.Location = New System.Drawing.Point(777, 9)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(109, 46)
        Me.cmdAccept.TabIndex = 251
        Me.cmdAccept.Text = "Accept"
        Me.cmdAccept.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(12, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(759, 20)
        Me.Label2.TabIndex = 254
        Me.Label2.Text = "Specify desired cylinder options and then click the ""Accept"" button. Certain opti" & _
    "ons are only available for certain cylinders."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1006, 61)
        Me.Label1.TabIndex = 253
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.ucRodDiam)
        Me.Panel1.Controls.Add(Me.ucCylCEMAWP)
        Me.Panel1.Controls.Add(Me.ucCECylBore)
        Me.Panel1.Controls.Add(Me.lblLubed)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lblService)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.ucCylTailRodDiam)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblSourGas)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.ucCylHEMAWP)
        Me.Panel1.Controls.Add(Me.ucHECylBore)
        Me.Panel1.Controls.Add(Me.lblCylMaterial)
        Me.Panel1.Controls.Add(Me.lblCylDesign)
        Me.Panel1.Controls.Add(Me.CylIdLabel)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Location = New System.Drawing.Point(6, 491)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1003, 81)
        Me.Panel1.TabIndex = 276
        '
        'ucRodDiam
        '
        Me.ucRodDiam.ActualText = "0.000"
        Me.ucRodDiam.AtmPressure = 14.696!
        Me.ucRodDiam.AutoAdjustMinMax = False
        Me.ucRodDiam.BackColor = System.Drawing.Color.Transparent
        Me.ucRodDiam.BasePressurePSIA = 14.696!
        Me.ucRodDiam.BaseTemperatureR = 519.67!
        Me.ucRodDiam.BaseZ = 0.9971!
        Me.ucRodDiam.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucRodDiam.Density_g_cm3 = 1.0!
        Me.ucRodDiam.DisplayUnit = "in"
        Me.ucRodDiam.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucRodDiam.DisplayValue = 0.0!
        Me.ucRodDiam.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucRodDiam.FormatNumber = "######0.000"
        Me.ucRodDiam.HideRightSide = False
        Me.ucRodDiam.HideSlider = False
        Me.ucRodDiam.HideTooltipOnTextbox = False
        Me.ucRodDiam.Location = New System.Drawing.Point(564, 57)
        Me.ucRodDiam.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucRodDiam.LockText = True
        Me.ucRodDiam.LockUnits = False
        Me.ucRodDiam.Margin = New System.Windows.Forms.Padding(0)
        Me.ucRodDiam.Max = 99999.0!
        Me.ucRodDiam.Min = -99999.0!
        Me.ucRodDiam.MoleWeight = 16.94745!
        Me.ucRodDiam.Name = "ucRodDiam"
        Me.ucRodDiam.Redraw = True
        Me.ucRodDiam.ReturnUnit = "in"
        Me.ucRodDiam.ReturnValue = 0.0!
        Me.ucRodDiam.ScrollBarLargeChange = 100
        Me.ucRodDiam.ScrollBarMax = 10099
        Me.ucRodDiam.ScrollBarMin = 0
        Me.ucRodDiam.ScrollBarSmallChange = 10
        Me.ucRodDiam.ShowOnlyUnits = False
        Me.ucRodDiam.Size = New System.Drawing.Size(130, 21)
        Me.ucRodDiam.SpecificGravity = 0.585!
        Me.ucRodDiam.SuppressMsgs = True
        Me.ucRodDiam.TabIndex = 370
        Me.ucRodDiam.TextBackColor = System.Drawing.Color.LightGray
        Me.ucRodDiam.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucRodDiam.TextBoxWidth = 65
        Me.ucRodDiam.TextForeColor = System.Drawing.Color.Black
        Me.ucRodDiam.TurnsPerInch = 8.0!
        Me.ucRodDiam.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucRodDiam.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucCylCEMAWP
        '
        Me.ucCylCEMAWP.ActualText = "0.000"
        Me.ucCylCEMAWP.AtmPressure = 14.696!
        Me.ucCylCEMAWP.AutoAdjustMinMax = False
        Me.ucCylCEMAWP.BackColor = System.Drawing.Color.Transparent
        Me.ucCylCEMAWP.BasePressurePSIA = 14.696!
        Me.ucCylCEMAWP.BaseTemperatureR = 519.67!
        Me.ucCylCEMAWP.BaseZ = 0.9971!
        Me.ucCylCEMAWP.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCylCEMAWP.Density_g_cm3 = 1.0!
        Me.ucCylCEMAWP.DisplayUnit = "psiG"
        Me.ucCylCEMAWP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucCylCEMAWP.DisplayValue = 0.0!
        Me.ucCylCEMAWP.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCylCEMAWP.FormatNumber = "######0.000"
        Me.ucCylCEMAWP.HideRightSide = False
        Me.ucCylCEMAWP.HideSlider = False
        Me.ucCylCEMAWP.HideTooltipOnTextbox = False
        Me.ucCylCEMAWP.Location = New System.Drawing.Point(564, 31)
        Me.ucCylCEMAWP.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucCylCEMAWP.LockText = True
        Me.ucCylCEMAWP.LockUnits = False
        Me.ucCylCEMAWP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucCylCEMAWP.Max = 99999.0!
        Me.ucCylCEMAWP.Min = -99999.0!
        Me.ucCylCEMAWP.MoleWeight = 16.94745!
        Me.ucCylCEMAWP.Name = "ucCylCEMAWP"
        Me.ucCylCEMAWP.Redraw = True
        Me.ucCylCEMAWP.ReturnUnit = "psiG"
        Me.ucCylCEMAWP.ReturnValue = 0.0!
        Me.ucCylCEMAWP.ScrollBarLargeChange = 100
        Me.ucCylCEMAWP.ScrollBarMax = 10099
        Me.ucCylCEMAWP.ScrollBarMin = 0
        Me.ucCylCEMAWP.ScrollBarSmallChange = 10
        Me.ucCylCEMAWP.ShowOnlyUnits = False
        Me.ucCylCEMAWP.Size = New System.Drawing.Size(130, 21)
        Me.ucCylCEMAWP.SpecificGravity = 0.585!
        Me.ucCylCEMAWP.SuppressMsgs = True
        Me.ucCylCEMAWP.TabIndex = 366
        Me.ucCylCEMAWP.TextBackColor = System.Drawing.Color.LightGray
        Me.ucCylCEMAWP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucCylCEMAWP.TextBoxWidth = 65
        Me.ucCylCEMAWP.TextForeColor = System.Drawing.Color.Black
        Me.ucCylCEMAWP.TurnsPerInch = 8.0!
        Me.ucCylCEMAWP.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucCylCEMAWP.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucCECylBore
        '
        Me.ucCECylBore.ActualText = "0.000"
        Me.ucCECylBore.AtmPressure = 14.696!
        Me.ucCECylBore.AutoAdjustMinMax = False
        Me.ucCECylBore.BackColor = System.Drawing.Color.Transparent
        Me.ucCECylBore.BasePressurePSIA = 14.696!
        Me.ucCECylBore.BaseTemperatureR = 519.67!
        Me.ucCECylBore.BaseZ = 0.9971!
        Me.ucCECylBore.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCECylBore.Density_g_cm3 = 1.0!
        Me.ucCECylBore.DisplayUnit = "in"
        Me.ucCECylBore.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucCECylBore.DisplayValue = 0.0!
        Me.ucCECylBore.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCECylBore.FormatNumber = "######0.000"
        Me.ucCECylBore.HideRightSide = False
        Me.ucCECylBore.HideSlider = False
        Me.ucCECylBore.HideTooltipOnTextbox = False
        Me.ucCECylBore.Location = New System.Drawing.Point(564, 5)
        Me.ucCECylBore.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucCECylBore.LockText = True
        Me.ucCECylBore.LockUnits = False
        Me.ucCECylBore.Margin = New System.Windows.Forms.Padding(0)
        Me.ucCECylBore.Max = 99999.0!
        Me.ucCECylBore.Min = -99999.0!
        Me.ucCECylBore.MoleWeight = 16.94745!
        Me.ucCECylBore.Name = "ucCECylBore"
        Me.ucCECylBore.Redraw = True
        Me.ucCECylBore.ReturnUnit = "in"
        Me.ucCECylBore.ReturnValue = 0.0!
        Me.ucCECylBore.ScrollBarLargeChange = 100
        Me.ucCECylBore.ScrollBarMax = 10099
        Me.ucCECylBore.ScrollBarMin = 0
        Me.ucCECylBore.ScrollBarSmallChange = 10
        Me.ucCECylBore.ShowOnlyUnits = False
        Me.ucCECylBore.Size = New System.Drawing.Size(130, 21)
        Me.ucCECylBore.SpecificGravity = 0.585!
        Me.ucCECylBore.SuppressMsgs = True
        Me.ucCECylBore.TabIndex = 366
        Me.ucCECylBore.TextBackColor = System.Drawing.Color.LightGray
        Me.ucCECylBore.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucCECylBore.TextBoxWidth = 65
        Me.ucCECylBore.TextForeColor = System.Drawing.Color.Black
        Me.ucCECylBore.TurnsPerInch = 8.0!
        Me.ucCECylBore.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucCECylBore.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblLubed
        '
        Me.lblLubed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLubed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLubed.ForeColor = System.Drawing.Color.Black
        Me.lblLubed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLubed.Location = New System.Drawing.Point(925, 34)
        Me.lblLubed.Name = "lblLubed"
        Me.lblLubed.Size = New System.Drawing.Size(72, 19)
        Me.lblLubed.TabIndex = 320
        Me.lblLubed.Text = "YES or NO"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(818, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 19)
        Me.Label11.TabIndex = 321
        Me.Label11.Text = "Lubed?:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblService
        '
        Me.lblService.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblService.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblService.ForeColor = System.Drawing.Color.Black
        Me.lblService.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblService.Location = New System.Drawing.Point(925, 10)
        Me.lblService.Name = "lblService"
        Me.lblService.Size = New System.Drawing.Size(72, 19)
        Me.lblService.TabIndex = 318
        Me.lblService.Text = "STD"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(818, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 19)
        Me.Label6.TabIndex = 319
        Me.Label6.Text = "Service:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucCylTailRodDiam
        '
        Me.ucCylTailRodDiam.ActualText = "0.000"
        Me.ucCylTailRodDiam.AtmPressure = 14.696!
        Me.ucCylTailRodDiam.AutoAdjustMinMax = False
        Me.ucCylTailRodDiam.BackColor = System.Drawing.Color.Transparent
        Me.ucCylTailRodDiam.BasePressurePSIA = 14.696!
        Me.ucCylTailRodDiam.BaseTemperatureR = 519.67!
        Me.ucCylTailRodDiam.BaseZ = 0.9971!
        Me.ucCylTailRodDiam.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCylTailRodDiam.Density_g_cm3 = 1.0!
        Me.ucCylTailRodDiam.DisplayUnit = "in"
        Me.ucCylTailRodDiam.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucCylTailRodDiam.DisplayValue = 0.0!
        Me.ucCylTailRodDiam.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCylTailRodDiam.FormatNumber = "######0.000"
        Me.ucCylTailRodDiam.HideRightSide = False
        Me.ucCylTailRodDiam.HideSlider = False
        Me.ucCylTailRodDiam.HideTooltipOnTextbox = False
        Me.ucCylTailRodDiam.Location = New System.Drawing.Point(297, 57)
        Me.ucCylTailRodDiam.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucCylTailRodDiam.LockText = True
        Me.ucCylTailRodDiam.LockUnits = False
        Me.ucCylTailRodDiam.Margin = New System.Windows.Forms.Padding(0)
        Me.ucCylTailRodDiam.Max = 99999.0!
        Me.ucCylTailRodDiam.Min = -99999.0!
        Me.ucCylTailRodDiam.MoleWeight = 16.94745!
        Me.ucCylTailRodDiam.Name = "ucCylTailRodDiam"
        Me.ucCylTailRodDiam.Redraw = True
        Me.ucCylTailRodDiam.ReturnUnit = "in"
        Me.ucCylTailRodDiam.ReturnValue = 0.0!
        Me.ucCylTailRodDiam.ScrollBarLargeChange = 100
        Me.ucCylTailRodDiam.ScrollBarMax = 10099
        Me.ucCylTailRodDiam.ScrollBarMin = 0
        Me.ucCylTailRodDiam.ScrollBarSmallChange = 10
        Me.ucCylTailRodDiam.ShowOnlyUnits = False
        Me.ucCylTailRodDiam.Size = New System.Drawing.Size(130, 21)
        Me.ucCylTailRodDiam.SpecificGravity = 0.585!
        Me.ucCylTailRodDiam.SuppressMsgs = True
        Me.ucCylTailRodDiam.TabIndex = 279
        Me.ucCylTailRodDiam.TextBackColor = System.Drawing.Color.LightGray
        Me.ucCylTailRodDiam.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucCylTailRodDiam.TextBoxWidth = 65
        Me.ucCylTailRodDiam.TextForeColor = System.Drawing.Color.Black
        Me.ucCylTailRodDiam.TurnsPerInch = 8.0!
        Me.ucCylTailRodDiam.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucCylTailRodDiam.UnitsForeColor = System.Drawing.Color.Black
        Me.ucCylTailRodDiam.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(434, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 19)
        Me.Label4.TabIndex = 278
        Me.Label4.Text = "Rod Diam. ->"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSourGas
        '
        Me.lblSourGas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourGas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSourGas.ForeColor = System.Drawing.Color.Black
        Me.lblSourGas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSourGas.Location = New System.Drawing.Point(925, 58)
        Me.lblSourGas.Name = "lblSourGas"
        Me.lblSourGas.Size = New System.Drawing.Size(72, 19)
        Me.lblSourGas.TabIndex = 316
        Me.lblSourGas.Text = "Sweet"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(818, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 19)
        Me.Label13.TabIndex = 316
        Me.Label13.Text = "Sour Gas?:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucCylHEMAWP
        '
        Me.ucCylHEMAWP.ActualText = "0.000"
        Me.ucCylHEMAWP.AtmPressure = 14.696!
        Me.ucCylHEMAWP.AutoAdjustMinMax = False
        Me.ucCylHEMAWP.BackColor = System.Drawing.Color.Transparent
        Me.ucCylHEMAWP.BasePressurePSIA = 14.696!
        Me.ucCylHEMAWP.BaseTemperatureR = 519.67!
        Me.ucCylHEMAWP.BaseZ = 0.9971!
        Me.ucCylHEMAWP.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCylHEMAWP.Density_g_cm3 = 1.0!
        Me.ucCylHEMAWP.DisplayUnit = "psiG"
        Me.ucCylHEMAWP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucCylHEMAWP.DisplayValue = 0.0!
        Me.ucCylHEMAWP.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucCylHEMAWP.FormatNumber = "######0.000"
        Me.ucCylHEMAWP.HideRightSide = False
        Me.ucCylHEMAWP.HideSlider = False
        Me.ucCylHEMAWP.HideTooltipOnTextbox = False
        Me.ucCylHEMAWP.Location = New System.Drawing.Point(297, 31)
        Me.ucCylHEMAWP.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucCylHEMAWP.LockText = True
        Me.ucCylHEMAWP.LockUnits = False
        Me.ucCylHEMAWP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucCylHEMAWP.Max = 99999.0!
        Me.ucCylHEMAWP.Min = -99999.0!
        Me.ucCylHEMAWP.MoleWeight = 16.94745!
        Me.ucCylHEMAWP.Name = "ucCylHEMAWP"
        Me.ucCylHEMAWP.Redraw = True
        Me.ucCylHEMAWP.ReturnUnit = "psiG"
        Me.ucCylHEMAWP.ReturnValue = 0.0!
        Me.ucCylHEMAWP.ScrollBarLargeChange = 100
        Me.ucCylHEMAWP.ScrollBarMax = 10099
        Me.ucCylHEMAWP.ScrollBarMin = 0
        Me.ucCylHEMAWP.ScrollBarSmallChange = 10
        Me.ucCylHEMAWP.ShowOnlyUnits = False
        Me.ucCylHEMAWP.Size = New System.Drawing.Size(130, 21)
        Me.ucCylHEMAWP.SpecificGravity = 0.585!
        Me.ucCylHEMAWP.SuppressMsgs = True
        Me.ucCylHEMAWP.TabIndex = 277
        Me.ucCylHEMAWP.TextBackColor = System.Drawing.Color.LightGray
        Me.ucCylHEMAWP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucCylHEMAWP.TextBoxWidth = 65
        Me.ucCylHEMAWP.TextForeColor = System.Drawing.Color.Black
        Me.ucCylHEMAWP.TurnsPerInch = 8.0!
        Me.ucCylHEMAWP.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucCylHEMAWP.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucHECylBore
        '
        Me.ucHECylBore.ActualText = "0.000"
        Me.ucHECylBore.AtmPressure = 14.696!
        Me.ucHECylBore.AutoAdjustMinMax = False
        Me.ucHECylBore.BackColor = System.Drawing.Color.Transparent
        Me.ucHECylBore.BasePressurePSIA = 14.696!
        Me.ucHECylBore.BaseTemperatureR = 519.67!
        Me.ucHECylBore.BaseZ = 0.9971!
        Me.ucHECylBore.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucHECylBore.Density_g_cm3 = 1.0!
        Me.ucHECylBore.DisplayUnit = "in"
        Me.ucHECylBore.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucHECylBore.DisplayValue = 0.0!
        Me.ucHECylBore.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucHECylBore.FormatNumber = "######0.000"
        Me.ucHECylBore.HideRightSide = False
        Me.ucHECylBore.HideSlider = False
        Me.ucHECylBore.HideTooltipOnTextbox = False
        Me.ucHECylBore.Location = New System.Drawing.Point(297, 6)
        Me.ucHECylBore.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucHECylBore.LockText = True
        Me.ucHECylBore.LockUnits = False
        Me.ucHECylBore.Margin = New System.Windows.Forms.Padding(0)
        Me.ucHECylBore.Max = 99999.0!
        Me.ucHECylBore.Min = -99999.0!
        Me.ucHECylBore.MoleWeight = 16.94745!
        Me.ucHECylBore.Name = "ucHECylBore"
        Me.ucHECylBore.Redraw = True
        Me.ucHECylBore.ReturnUnit = "in"
        Me.ucHECylBore.ReturnValue = 0.0!
        Me.ucHECylBore.ScrollBarLargeChange = 100
        Me.ucHECylBore.ScrollBarMax = 10099
        Me.ucHECylBore.ScrollBarMin = 0
        Me.ucHECylBore.ScrollBarSmallChange = 10
        Me.ucHECylBore.ShowOnlyUnits = False
        Me.ucHECylBore.Size = New System.Drawing.Size(130, 21)
        Me.ucHECylBore.SpecificGravity = 0.585!
        Me.ucHECylBore.SuppressMsgs = True
        Me.ucHECylBore.TabIndex = 276
        Me.ucHECylBore.TextBackColor = System.Drawing.Color.LightGray
        Me.ucHECylBore.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucHECylBore.TextBoxWidth = 65
        Me.ucHECylBore.TextForeColor = System.Drawing.Color.Black
        Me.ucHECylBore.TurnsPerInch = 8.0!
        Me.ucHECylBore.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucHECylBore.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblCylMaterial
        '
        Me.lblCylMaterial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCylMaterial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCylMaterial.ForeColor = System.Drawing.Color.Black
        Me.lblCylMaterial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCylMaterial.Location = New System.Drawing.Point(99, 57)
        Me.lblCylMaterial.Name = "lblCylMaterial"
        Me.lblCylMaterial.Size = New System.Drawing.Size(62, 19)
        Me.lblCylMaterial.TabIndex = 277
        Me.lblCylMaterial.Text = "DI"
        '
        'lblCylDesign
        '
        Me.lblCylDesign.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCylDesign.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCylDesign.ForeColor = System.Drawing.Color.Black
        Me.lblCylDesign.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCylDesign.Location = New System.Drawing.Point(99, 32)
        Me.lblCylDesign.Name = "lblCylDesign"
        Me.lblCylDesign.Size = New System.Drawing.Size(115, 19)
        Me.lblCylDesign.TabIndex = 277
        Me.lblCylDesign.Text = "DA or SAHE/SACE"
        '
        'CylIdLabel
        '
        Me.CylIdLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CylIdLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CylIdLabel.ForeColor = System.Drawing.Color.Black
        Me.CylIdLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CylIdLabel.Location = New System.Drawing.Point(99, 7)
        Me.CylIdLabel.Name = "lblCylID"
        Me.CylIdLabel.Size = New System.Drawing.Size(144, 19)
        Me.CylIdLabel.TabIndex = 276
        Me.CylIdLabel.Text = "-1 or -1/-2 Steeple"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(11, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 19)
        Me.Label22.TabIndex = 270
        Me.Label22.Text = "Cylinder ID#:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(434, 33)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(124, 19)
        Me.Label26.TabIndex = 274
        Me.Label26.Text = "<- MAWP ->"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(8, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 19)
        Me.Label23.TabIndex = 271
        Me.Label23.Text = "Design:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(434, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 19)
        Me.Label25.TabIndex = 273
        Me.Label25.Text = "<- Bore Diameter ->"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(8, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 19)
        Me.Label24.TabIndex = 272
        Me.Label24.Text = "Material:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HeClearanceInput
        '
        Me.HeClearanceInput.ActualText = "0.000"
        Me.HeClearanceInput.AtmPressure = 14.696!
        Me.HeClearanceInput.AutoAdjustMinMax = False
        Me.HeClearanceInput.BackColor = System.Drawing.Color.Transparent
        Me.HeClearanceInput.BasePressurePSIA = 14.696!
        Me.HeClearanceInput.BaseTemperatureR = 519.67!
        Me.HeClearanceInput.BaseZ = 0.9971!
        Me.HeClearanceInput.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.HeClearanceInput.Density_g_cm3 = 1.0!
        Me.HeClearanceInput.DisplayUnit = "%"
        Me.HeClearanceInput.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.HeClearanceInput.DisplayValue = 0.0!
        Me.HeClearanceInput.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.HeClearanceInput.FormatNumber = "######0.000"
        Me.HeClearanceInput.HideRightSide = False
        Me.HeClearanceInput.HideSlider = False
        Me.HeClearanceInput.HideTooltipOnTextbox = False
        Me.HeClearanceInput.Location = New System.Drawing.Point(257, 27)
        Me.HeClearanceInput.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.HeClearanceInput.LockText = False
        Me.HeClearanceInput.LockUnits = False
        Me.HeClearanceInput.Margin = New System.Windows.Forms.Padding(0)
        Me.HeClearanceInput.Max = 200.0!
        Me.HeClearanceInput.Min = -100.0!
        Me.HeClearanceInput.MoleWeight = 16.94745!
        Me.HeClearanceInput.Name = "ucHEClrAdj"
        Me.HeClearanceInput.Redraw = True
        Me.HeClearanceInput.ReturnUnit = "%"
        Me.HeClearanceInput.ReturnValue = 0.0!
        Me.HeClearanceInput.ScrollBarLargeChange = 100
        Me.HeClearanceInput.ScrollBarMax = 10099
        Me.HeClearanceInput.ScrollBarMin = 0
        Me.HeClearanceInput.ScrollBarSmallChange = 10
        Me.HeClearanceInput.ShowOnlyUnits = False
        Me.HeClearanceInput.Size = New System.Drawing.Size(172, 21)
        Me.HeClearanceInput.SpecificGravity = 0.585!
        Me.HeClearanceInput.SuppressMsgs = True
        Me.HeClearanceInput.TabIndex = 316
        Me.HeClearanceInput.TextBackColor = System.Drawing.Color.White
        Me.HeClearanceInput.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeClearanceInput.TextBoxWidth = 86
        Me.HeClearanceInput.TextForeColor = System.Drawing.Color.Black
        Me.HeClearanceInput.TurnsPerInch = 8.0!
        Me.HeClearanceInput.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.HeClearanceInput.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(3, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(240, 19)
        Me.Label27.TabIndex = 317
        Me.Label27.Text = "HE Clearance Adj. (% of Swept Vol.):"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CylHeTotalClearanceLabel
        '
        Me.CylHeTotalClearanceLabel.BackColor = System.Drawing.Color.Lavender
        Me.CylHeTotalClearanceLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CylHeTotalClearanceLabel.ForeColor = System.Drawing.Color.Black
        Me.CylHeTotalClearanceLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CylHeTotalClearanceLabel.Location = New System.Drawing.Point(258, 5)
        Me.CylHeTotalClearanceLabel.Name = "lblCylHETotClr"
        Me.CylHeTotalClearanceLabel.Size = New System.Drawing.Size(171, 19)
        Me.CylHeTotalClearanceLabel.TabIndex = 282
        Me.CylHeTotalClearanceLabel.Text = "0 %"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(6, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(237, 19)
        Me.Label32.TabIndex = 282
        Me.Label32.Text = "Cylinder Head End Total Clearance:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Panel2.Controls.Add(Me.cmbCylCEStage)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.cmbCylHEStage)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.lblThrow)
        Me.Panel2.Controls.Add(Me.CeClearanceInput)
        Me.Panel2.Controls.Add(Me.CeTotalClearanceLabel)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.CylHeTotalClearanceLabel)
        Me.Panel2.Controls.Add(Me.HeClearanceInput)
        Me.Panel2.Location = New System.Drawing.Point(6, 415)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1003, 75)
        Me.Panel2.TabIndex = 318
        '
        'cmbCylCEStage
        '
        Me.cmbCylCEStage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCylCEStage.FormattingEnabled = True
        Me.cmbCylCEStage.Items.AddRange(New Object() {"Stage = 1", "Stage = 2", "Stage = 3", "Stage = 4", "Stage = 5", "Stage = 6"})
        Me.cmbCylCEStage.Location = New System.Drawing.Point(563, 52)
        Me.cmbCylCEStage.Name = "cmbCylCEStage"
        Me.cmbCylCEStage.Size = New System.Drawing.Size(173, 21)
        Me.cmbCylCEStage.TabIndex = 320
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(749, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(236, 19)
        Me.Label10.TabIndex = 320
        Me.Label10.Text = ":Cylinder Crank End Stage"
        '
        'cmbCylHEStage
        '
        Me.cmbCylHEStage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCylHEStage.FormattingEnabled = True
        Me.cmbCylHEStage.Items.AddRange(New Object() {"Stage = 1", "Stage = 2", "Stage = 3", "Stage = 4", "Stage = 5", "Stage = 6"})
        Me.cmbCylHEStage.Location = New System.Drawing.Point(257, 51)
        Me.cmbCylHEStage.Name = "cmbCylHEStage"
        Me.cmbCylHEStage.Size = New System.Drawing.Size(172, 21)
        Me.cmbCylHEStage.TabIndex = 319
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(237, 19)
        Me.Label19.TabIndex = 319
        Me.Label19.Text = "Cylinder Head End Stage:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblThrow
        '
        Me.lblThrow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblThrow.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThrow.ForeColor = System.Drawing.Color.Black
        Me.lblThrow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblThrow.Location = New System.Drawing.Point(431, 27)
        Me.lblThrow.Name = "lblThrow"
        Me.lblThrow.Size = New System.Drawing.Size(130, 23)
        Me.lblThrow.TabIndex = 319
        Me.lblThrow.Text = "Throw"
        Me.lblThrow.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CeClearanceInput
        '
        Me.CeClearanceInput.ActualText = "0.000"
        Me.CeClearanceInput.AtmPressure = 14.696!
        Me.CeClearanceInput.AutoAdjustMinMax = False
        Me.CeClearanceInput.BackColor = System.Drawing.Color.Transparent
        Me.CeClearanceInput.BasePressurePSIA = 14.696!
        Me.CeClearanceInput.BaseTemperatureR = 519.67!
        Me.CeClearanceInput.BaseZ = 0.9971!
        Me.CeClearanceInput.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CeClearanceInput.Density_g_cm3 = 1.0!
        Me.CeClearanceInput.DisplayUnit = "%"
        Me.CeClearanceInput.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.CeClearanceInput.DisplayValue = 0.0!
        Me.CeClearanceInput.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CeClearanceInput.FormatNumber = "######0.000"
        Me.CeClearanceInput.HideRightSide = False
        Me.CeClearanceInput.HideSlider = False
        Me.CeClearanceInput.HideTooltipOnTextbox = False
        Me.CeClearanceInput.Location = New System.Drawing.Point(564, 28)
        Me.CeClearanceInput.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.CeClearanceInput.LockText = False
        Me.CeClearanceInput.LockUnits = False
        Me.CeClearanceInput.Margin = New System.Windows.Forms.Padding(0)
        Me.CeClearanceInput.Max = 200.0!
        Me.CeClearanceInput.Min = -100.0!
        Me.CeClearanceInput.MoleWeight = 16.94745!
        Me.CeClearanceInput.Name = "ucCEClrAdj"
        Me.CeClearanceInput.Redraw = True
        Me.CeClearanceInput.ReturnUnit = "%"
        Me.CeClearanceInput.ReturnValue = 0.0!
        Me.CeClearanceInput.ScrollBarLargeChange = 100
        Me.CeClearanceInput.ScrollBarMax = 10099
        Me.CeClearanceInput.ScrollBarMin = 0
        Me.CeClearanceInput.ScrollBarSmallChange = 10
        Me.CeClearanceInput.ShowOnlyUnits = False
        Me.CeClearanceInput.Size = New System.Drawing.Size(172, 21)
        Me.CeClearanceInput.SpecificGravity = 0.585!
        Me.CeClearanceInput.SuppressMsgs = True
        Me.CeClearanceInput.TabIndex = 319
        Me.CeClearanceInput.TextBackColor = System.Drawing.Color.White
        Me.CeClearanceInput.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CeClearanceInput.TextBoxWidth = 86
        Me.CeClearanceInput.TextForeColor = System.Drawing.Color.Black
        Me.CeClearanceInput.TurnsPerInch = 8.0!
        Me.CeClearanceInput.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.CeClearanceInput.UnitsForeColor = System.Drawing.Color.Black
        '
        'CeTotalClearanceLabel
        '
        Me.CeTotalClearanceLabel.BackColor = System.Drawing.Color.Lavender
        Me.CeTotalClearanceLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CeTotalClearanceLabel.ForeColor = System.Drawing.Color.Black
        Me.CeTotalClearanceLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CeTotalClearanceLabel.Location = New System.Drawing.Point(564, 5)
        Me.CeTotalClearanceLabel.Name = "lblCylCETotClr"
        Me.CeTotalClearanceLabel.Size = New System.Drawing.Size(172, 19)
        Me.CeTotalClearanceLabel.TabIndex = 319
        Me.CeTotalClearanceLabel.Text = "0 %"
        Me.CeTotalClearanceLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(749, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(248, 19)
        Me.Label7.TabIndex = 320
        Me.Label7.Text = ":CE Clearance Adj. (% of Swept Vol.)"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(749, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(248, 19)
        Me.Label8.TabIndex = 319
        Me.Label8.Text = ":Cylinder Crank End Total Clearance"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(318, 156)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(416, 164)
        Me.Label12.TabIndex = 319
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Silver
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(327, 189)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(378, 98)
        Me.Label14.TabIndex = 320
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(428, 226)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 27)
        Me.Label15.TabIndex = 322
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(564, 226)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(203, 27)
        Me.Label16.TabIndex = 321
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(438, 189)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(127, 98)
        Me.Label17.TabIndex = 323
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(463, 225)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 21)
        Me.Label18.TabIndex = 324
        Me.Label18.Text = "Piston"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(447, 188)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 100)
        Me.Label20.TabIndex = 325
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(463, 188)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(5, 100)
        Me.Label21.TabIndex = 326
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(533, 189)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(5, 100)
        Me.Label28.TabIndex = 327
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(553, 189)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(5, 100)
        Me.Label29.TabIndex = 328
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HePsValveLabel
        '
        Me.HePsValveLabel.BackColor = System.Drawing.Color.Blue
        Me.HePsValveLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HePsValveLabel.ForeColor = System.Drawing.Color.White
        Me.HePsValveLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HePsValveLabel.Location = New System.Drawing.Point(352, 145)
        Me.HePsValveLabel.Name = "lblHEPsVlv"
        Me.HePsValveLabel.Size = New System.Drawing.Size(52, 44)
        Me.HePsValveLabel.TabIndex = 329
        Me.HePsValveLabel.Text = "Ps Vlv"
        Me.HePsValveLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Blue
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(593, 145)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 44)
        Me.Label30.TabIndex = 330
        Me.Label30.Text = "Ps Vlv"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HePdValveLabel
        '
        Me.HePdValveLabel.BackColor = System.Drawing.Color.Firebrick
        Me.HePdValveLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HePdValveLabel.ForeColor = System.Drawing.Color.White
        Me.HePdValveLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HePdValveLabel.Location = New System.Drawing.Point(593, 287)
        Me.HePdValveLabel.Name = "lblHEPdVlv"
        Me.HePdValveLabel.Size = New System.Drawing.Size(52, 33)
        Me.HePdValveLabel.TabIndex = 331
        Me.HePdValveLabel.Text = "Pd Vlv"
        Me.HePdValveLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Firebrick
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(352, 287)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 33)
        Me.Label31.TabIndex = 332
        Me.Label31.Text = "Pd Vlv"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeVvcp1Label
        '
        Me.HeVvcp1Label.BackColor = System.Drawing.Color.RosyBrown
        Me.HeVvcp1Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeVvcp1Label.ForeColor = System.Drawing.Color.Black
        Me.HeVvcp1Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HeVvcp1Label.Location = New System.Drawing.Point(184, 215)
        Me.HeVvcp1Label.Name = "lblHEVVCP1"
        Me.HeVvcp1Label.Size = New System.Drawing.Size(10, 41)
        Me.HeVvcp1Label.TabIndex = 333
        Me.HeVvcp1Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.HeVvcp1Label, "Head End VVCP")
        '
        'HeVvcp2Label
        '
        Me.HeVvcp2Label.BackColor = System.Drawing.Color.RosyBrown
        Me.HeVvcp2Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeVvcp2Label.ForeColor = System.Drawing.Color.White
        Me.HeVvcp2Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HeVvcp2Label.Location = New System.Drawing.Point(193, 231)
        Me.HeVvcp2Label.Name = "lblHEVVCP2"
        Me.HeVvcp2Label.Size = New System.Drawing.Size(50, 10)
        Me.HeVvcp2Label.TabIndex = 334
        Me.HeVvcp2Label.Text = "||||||||||||||||||||||||||||||||||||||||"
        Me.HeVvcp2Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.HeVvcp2Label, "Head End VVCP")
        '
        'HeVvcp3Label
        '
        Me.HeVvcp3Label.BackColor = System.Drawing.Color.RosyBrown
        Me.HeVvcp3Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeVvcp3Label.ForeColor = System.Drawing.Color.Black
        Me.HeVvcp3Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HeVvcp3Label.Location = New System.Drawing.Point(235, 215)
        Me.HeVvcp3Label.Name = "lblHEVVCP3"
        Me.HeVvcp3Label.Size = New System.Drawing.Size(84, 41)
        Me.HeVvcp3Label.TabIndex = 335
        Me.HeVvcp3Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.HeVvcp3Label, "Head End VVCP")
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Black
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(342, 320)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 11)
        Me.Label37.TabIndex = 337
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Black
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(584, 320)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 11)
        Me.Label38.TabIndex = 338
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Black
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(584, 145)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 11)
        Me.Label39.TabIndex = 339
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Black
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(342, 145)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 11)
        Me.Label40.TabIndex = 340
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CePsValveSpacerLabel1
        '
        Me.CePsValveSpacerLabel1.BackColor = System.Drawing.Color.DarkOrange
        Me.CePsValveSpacerLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CePsValveSpacerLabel1.ForeColor = System.Drawing.Color.Black
        Me.CePsValveSpacerLabel1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CePsValveSpacerLabel1.Location = New System.Drawing.Point(583, 178)
        Me.CePsValveSpacerLabel1.Name = "lblCEPsVlvSpcr1"
        Me.CePsValveSpacerLabel1.Size = New System.Drawing.Size(72, 11)
        Me.CePsValveSpacerLabel1.TabIndex = 343
        Me.CePsValveSpacerLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.CePsValveSpacerLabel1, "Crank End Valve Spacer(s)")
        '
        'CePsVvcpLabel0
        '
        Me.CePsVvcpLabel0.BackColor = System.Drawing.Color.LightSeaGreen
        Me.CePsVvcpLabel0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CePsVvcpLabel0.ForeColor = System.Drawing.Color.Black
        Me.CePsVvcpLabel0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CePsVvcpLabel0.Location = New System.Drawing.Point(741, 156)
        Me.CePsVvcpLabel0.Name = "lblCEPsVVCP0"
        Me.CePsVvcpLabel0.Size = New System.Drawing.Size(254, 19)
        Me.CePsVvcpLabel0.TabIndex = 354
        Me.CePsVvcpLabel0.Text = "CE Ps VVCP Number of Turns:"
        Me.ToolTip1.SetToolTip(Me.CePsVvcpLabel0, "Adds to Cylinder Crank End Total Clearance")
        '
        'lblHeadSpacer0
        '
        Me.lblHeadSpacer0.BackColor = System.Drawing.Color.DarkMagenta
        Me.lblHeadSpacer0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHeadSpacer0.ForeColor = System.Drawing.Color.Black
        Me.lblHeadSpacer0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeadSpacer0.Location = New System.Drawing.Point(300, 188)
        Me.lblHeadSpacer0.Name = "lblHeadSpacer0"
        Me.lblHeadSpacer0.Size = New System.Drawing.Size(19, 99)
        Me.lblHeadSpacer0.TabIndex = 344
        Me.lblHeadSpacer0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblHeadSpacer0, "Head Spacer(s)")
        '
        'CePsVvcpLabel2
        '
        Me.CePsVvcpLabel2.BackColor = System.Drawing.Color.LightSeaGreen
        Me.CePsVvcpLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CePsVvcpLabel2.ForeColor = System.Drawing.Color.White
        Me.CePsVvcpLabel2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CePsVvcpLabel2.Location = New System.Drawing.Point(677, 118)
        Me.CePsVvcpLabel2.Name = "lblCEPsVVCP2"
        Me.CePsVvcpLabel2.Size = New System.Drawing.Size(10, 71)
        Me.CePsVvcpLabel2.TabIndex = 352
        Me.CePsVvcpLabel2.Text = "////////////////////////////////////////////////"
        Me.CePsVvcpLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.CePsVvcpLabel2, "Crank End VVCP")
        '
        'CePsVvcpLabel1
        '
        Me.CePsVvcpLabel1.BackColor = System.Drawing.Color.LightSeaGreen
        Me.CePsVvcpLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CePsVvcpLabel1.ForeColor = System.Drawing.Color.Black
        Me.CePsVvcpLabel1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CePsVvcpLabel1.Location = New System.Drawing.Point(659, 107)
        Me.CePsVvcpLabel1.Name = "lblCEPsVVCP1"
        Me.CePsVvcpLabel1.Size = New System.Drawing.Size(46, 11)
        Me.CePsVvcpLabel1.TabIndex = 353
        Me.CePsVvcpLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.CePsVvcpLabel1, "Crank End VVCP")
        '
        'CePsvVcpSelector
        '
        Me.CePsvVcpSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CePsvVcpSelector.FormattingEnabled = True
        Me.CePsvVcpSelector.Location = New System.Drawing.Point(740, 178)
        Me.CePsvVcpSelector.Name = "cmbCEPSVVCP"
        Me.CePsvVcpSelector.Size = New System.Drawing.Size(255, 21)
        Me.CePsvVcpSelector.TabIndex = 355
        Me.ToolTip1.SetToolTip(Me.CePsvVcpSelector, "Adds to Cylinder Crank End Total Clearance")
        '
        'DpLabel
        '
        Me.DpLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpLabel.ForeColor = System.Drawing.Color.Black
        Me.DpLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DpLabel.Location = New System.Drawing.Point(775, 245)
        Me.DpLabel.Name = "lblDP"
        Me.DpLabel.Size = New System.Drawing.Size(172, 19)
        Me.DpLabel.TabIndex = 377
        Me.DpLabel.Text = "Distance Piece (All Throws):"
        Me.ToolTip1.SetToolTip(Me.DpLabel, "Distance Piece selection effects all throws.")
        Me.DpLabel.Visible = False
        '
        'CePsValveSpacerLabel0
        '
        Me.CePsValveSpacerLabel0.BackColor = System.Drawing.Color.DarkOrange
        Me.CePsValveSpacerLabel0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CePsValveSpacerLabel0.ForeColor = System.Drawing.Color.Black
        Me.CePsValveSpacerLabel0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CePsValveSpacerLabel0.Location = New System.Drawing.Point(408, 90)
        Me.CePsValveSpacerLabel0.Name = "lblCEPsVlvSpcr0"
        Me.CePsValveSpacerLabel0.Size = New System.Drawing.Size(172, 19)
        Me.CePsValveSpacerLabel0.TabIndex = 345
        Me.CePsValveSpacerLabel0.Text = "# of CE Ps Valve Spacers:"
        '
        'lblHeadSpacer1
        '
        Me.lblHeadSpacer1.BackColor = System.Drawing.Color.DarkMagenta
        Me.lblHeadSpacer1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadSpacer1.ForeColor = System.Drawing.Color.White
        Me.lblHeadSpacer1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeadSpacer1.Location = New System.Drawing.Point(114, 277)
        Me.lblHeadSpacer1.Name = "lblHeadSpacer1"
        Me.lblHeadSpacer1.Size = New System.Drawing.Size(172, 19)
        Me.lblHeadSpacer1.TabIndex = 346
        Me.lblHeadSpacer1.Text = "# of Head Spacers:"
        '
        'HeVvcpLabel0
        '
        Me.HeVvcpLabel0.BackColor = System.Drawing.Color.RosyBrown
        Me.HeVvcpLabel0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeVvcpLabel0.ForeColor = System.Drawing.Color.Black
        Me.HeVvcpLabel0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HeVvcpLabel0.Location = New System.Drawing.Point(35, 215)
        Me.HeVvcpLabel0.Name = "lblHEVVCP0"
        Me.HeVvcpLabel0.Size = New System.Drawing.Size(138, 19)
        Me.HeVvcpLabel0.TabIndex = 347
        Me.HeVvcpLabel0.Text = "Head End VVCP:"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Blue
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(129, 74)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(172, 19)
        Me.Label46.TabIndex = 358
        Me.Label46.Text = "HE Ps Valve:"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Blue
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(715, 74)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(172, 19)
        Me.Label47.TabIndex = 360
        Me.Label47.Text = "CE Ps Valve:"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Firebrick
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(164, 363)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(172, 19)
        Me.Label51.TabIndex = 362
        Me.Label51.Text = "HE Pd Valve:"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Firebrick
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(691, 363)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(172, 19)
        Me.Label52.TabIndex = 364
        Me.Label52.Text = "CE Pd Valve:"
        '
        'CePsValveSpacerCombo
        '
        Me.CePsValveSpacerCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CePsValveSpacerCombo.FormattingEnabled = True
        Me.CePsValveSpacerCombo.Location = New System.Drawing.Point(407, 113)
        Me.CePsValveSpacerCombo.Name = "cmbNumCEPsVlvSpcrs"
        Me.CePsValveSpacerCombo.Size = New System.Drawing.Size(173, 21)
        Me.CePsValveSpacerCombo.TabIndex = 351
        '
        'HeVvcpCombo
        '
        Me.HeVvcpCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HeVvcpCombo.FormattingEnabled = True
        Me.HeVvcpCombo.Location = New System.Drawing.Point(35, 237)
        Me.HeVvcpCombo.Name = "cmbHEVCP"
        Me.HeVvcpCombo.Size = New System.Drawing.Size(138, 21)
        Me.HeVvcpCombo.TabIndex = 356
        '
        'cmbNumHeadSpacers
        '
        Me.cmbNumHeadSpacers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumHeadSpacers.FormattingEnabled = True
        Me.cmbNumHeadSpacers.Location = New System.Drawing.Point(113, 299)
        Me.cmbNumHeadSpacers.Name = "cmbNumHeadSpacers"
        Me.cmbNumHeadSpacers.Size = New System.Drawing.Size(172, 21)
        Me.cmbNumHeadSpacers.TabIndex = 357
        '
        'cmbHEPsValve
        '
        Me.cmbHEPsValve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHEPsValve.FormattingEnabled = True
        Me.cmbHEPsValve.Location = New System.Drawing.Point(129, 97)
        Me.cmbHEPsValve.Name = "cmbHEPsValve"
        Me.cmbHEPsValve.Size = New System.Drawing.Size(172, 21)
        Me.cmbHEPsValve.TabIndex = 359
        '
        'cmbCEPsValve
        '
        Me.cmbCEPsValve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCEPsValve.FormattingEnabled = True
        Me.cmbCEPsValve.Location = New System.Drawing.Point(714, 97)
        Me.cmbCEPsValve.Name = "cmbCEPsValve"
        Me.cmbCEPsValve.Size = New System.Drawing.Size(172, 21)
        Me.cmbCEPsValve.TabIndex = 361
        '
        'cmbHEPdValve
        '
        Me.cmbHEPdValve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHEPdValve.FormattingEnabled = True
        Me.cmbHEPdValve.Location = New System.Drawing.Point(163, 386)
        Me.cmbHEPdValve.Name = "cmbHEPdValve"
        Me.cmbHEPdValve.Size = New System.Drawing.Size(172, 21)
        Me.cmbHEPdValve.TabIndex = 363
        '
        'cmbCEPdValve
        '
        Me.cmbCEPdValve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCEPdValve.FormattingEnabled = True
        Me.cmbCEPdValve.Location = New System.Drawing.Point(690, 386)
        Me.cmbCEPdValve.Name = "cmbCEPdValve"
        Me.cmbCEPdValve.Size = New System.Drawing.Size(172, 21)
        Me.cmbCEPdValve.TabIndex = 365
        '
        'cmdCustomCyl
        '
        Me.cmdCustomCyl.BackColor = System.Drawing.Color.Thistle
        Me.cmdCustomCyl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCustomCyl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCustomCyl.Location = New System.Drawing.Point(418, 362)
        Me.cmdCustomCyl.Name = "cmdCustomCyl"
        Me.cmdCustomCyl.Size = New System.Drawing.Size(168, 48)
        Me.cmdCustomCyl.TabIndex = 376
        Me.cmdCustomCyl.Text = "Customize Cylinder Options"
        Me.cmdCustomCyl.UseVisualStyleBackColor = False
        Me.cmdCustomCyl.Visible = False
        '
        'DpCombo
        '
        Me.DpCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DpCombo.FormattingEnabled = True
        Me.DpCombo.Items.AddRange(New Object() {"Standard", "Type 3"})
        Me.DpCombo.Location = New System.Drawing.Point(777, 268)
        Me.DpCombo.Name = "cmbDP"
        Me.DpCombo.Size = New System.Drawing.Size(172, 21)
        Me.DpCombo.TabIndex = 378
        Me.DpCombo.Visible = False
        '
        'frmConfigCylinder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1014, 578)
        Me.ControlBox = False
        Me.Controls.Add(Me.DpCombo)
        Me.Controls.Add(Me.DpLabel)
        Me.Controls.Add(Me.cmdCustomCyl)
        Me.Controls.Add(Me.HePsValveLabel)
        Me.Controls.Add(Me.CePsValveSpacerLabel1)
        Me.Controls.Add(Me.cmbCEPdValve)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.cmbHEPdValve)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.cmbCEPsValve)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.cmbHEPsValve)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.cmbNumHeadSpacers)
        Me.Controls.Add(Me.HeVvcpCombo)
        Me.Controls.Add(Me.CePsvVcpSelector)
        Me.Controls.Add(Me.CePsVvcpLabel0)
        Me.Controls.Add(Me.CePsVvcpLabel1)
        Me.Controls.Add(Me.CePsVvcpLabel2)
        Me.Controls.Add(Me.CePsValveSpacerCombo)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.HeVvcpLabel0)
        Me.Controls.Add(Me.lblHeadSpacer1)
        Me.Controls.Add(Me.CePsValveSpacerLabel0)
        Me.Controls.Add(Me.lblHeadSpacer0)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.HeVvcp3Label)
        Me.Controls.Add(Me.HeVvcp2Label)
        Me.Controls.Add(Me.HeVvcp1Label)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.HePdValveLabel)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdAccept)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigCylinder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configure Brightwell Cylinder"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
