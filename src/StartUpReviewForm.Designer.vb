<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartUpReviewForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartUpReviewForm))
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuctionPressureInput = New UnitConversion.UnitConvert()
        Me.DischargePressureInput = New UnitConversion.UnitConvert()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ucMinSpeed = New UnitConversion.UnitConvert()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ucOnlineSpeed = New UnitConversion.UnitConvert()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmdProceed = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.cmdCapture = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblUnsafeMsg = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkShortRpt = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(3, 4)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(688, 33)
        Me.Label54.TabIndex = 28
        Me.Label54.Text = resources.GetString("Label54.Text")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 21)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Suction Pressure:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SuctionPressureInput
        '
        Me.SuctionPressureInput.ActualText = "0.0"
        Me.SuctionPressureInput.AtmPressure = 14.696!
        Me.SuctionPressureInput.BackColor = System.Drawing.Color.Gainsboro
        Me.SuctionPressureInput.BasePressurePSIA = 14.696!
        Me.SuctionPressureInput.BaseTemperatureR = 519.67!
        Me.SuctionPressureInput.BaseZ = CType(0.9971!, Single)
        Me.SuctionPressureInput.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuctionPressureInput.DisplayUnit = "psiG"
        Me.SuctionPressureInput.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.SuctionPressureInput.DisplayValue = 0.0!
        Me.SuctionPressureInput.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.SuctionPressureInput.FormatNumber = "######0.0"
        Me.SuctionPressureInput.HideRightSide = False
        Me.SuctionPressureInput.HideSlider = False
        Me.SuctionPressureInput.Location = New System.Drawing.Point(137, 56)
        Me.SuctionPressureInput.LockedUnitBackColor = System.Drawing.Color.Red
        Me.SuctionPressureInput.LockText = False
        Me.SuctionPressureInput.LockUnits = False
        Me.SuctionPressureInput.Margin = New System.Windows.Forms.Padding(0)
        Me.SuctionPressureInput.Max = 99999.0!
        Me.SuctionPressureInput.Min = -99999.0!
        Me.SuctionPressureInput.MoleWeight = 16.94745!
        Me.SuctionPressureInput.Name = "ucPs"
        Me.SuctionPressureInput.Redraw = True
        Me.SuctionPressureInput.ReturnUnit = "psiG"
        Me.SuctionPressureInput.ReturnValue = 0.0!
        Me.SuctionPressureInput.ScrollBarLargeChange = 100
        Me.SuctionPressureInput.ScrollBarMax = 10099
        Me.SuctionPressureInput.ScrollBarMin = 0
        Me.SuctionPressureInput.ScrollBarSmallChange = 10
        Me.SuctionPressureInput.ShowOnlyUnits = False
        Me.SuctionPressureInput.Size = New System.Drawing.Size(142, 21)
        Me.SuctionPressureInput.SpecificGravity = CType(0.585!, Single)
        Me.SuctionPressureInput.SuppressMsgs = True
        Me.SuctionPressureInput.TabIndex = 70
        Me.SuctionPressureInput.TextBackColor = System.Drawing.Color.White
        Me.SuctionPressureInput.TextBoxWidth = CType(71, Long)
        Me.SuctionPressureInput.TextForeColor = System.Drawing.Color.Black
        Me.SuctionPressureInput.TurnsPerInch = CType(8.0!, Single)
        Me.SuctionPressureInput.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.SuctionPressureInput.UnitsForeColor = System.Drawing.Color.Black
        '
        'DischargePressureInput
        '
        Me.DischargePressureInput.ActualText = "0.0"
        Me.DischargePressureInput.AtmPressure = 14.696!
        Me.DischargePressureInput.BackColor = System.Drawing.Color.Gainsboro
        Me.DischargePressureInput.BasePressurePSIA = 14.696!
        Me.DischargePressureInput.BaseTemperatureR = 519.67!
        Me.DischargePressureInput.BaseZ = CType(0.9971!, Single)
        Me.DischargePressureInput.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DischargePressureInput.DisplayUnit = "psiG"
        Me.DischargePressureInput.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.DischargePressureInput.DisplayValue = 0.0!
        Me.DischargePressureInput.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.DischargePressureInput.FormatNumber = "######0.0"
        Me.DischargePressureInput.HideRightSide = False
        Me.DischargePressureInput.HideSlider = False
        Me.DischargePressureInput.Location = New System.Drawing.Point(137, 97)
        Me.DischargePressureInput.LockedUnitBackColor = System.Drawing.Color.Red
        Me.DischargePressureInput.LockText = False
        Me.DischargePressureInput.LockUnits = False
        Me.DischargePressureInput.Margin = New System.Windows.Forms.Padding(0)
        Me.DischargePressureInput.Max = 99999.0!
        Me.DischargePressureInput.Min = -99999.0!
        Me.DischargePressureInput.MoleWeight = 16.94745!
        Me.DischargePressureInput.Name = "ucPd"
        Me.DischargePressureInput.Redraw = True
        Me.DischargePressureInput.ReturnUnit = "psiG"
        Me.DischargePressureInput.ReturnValue = 0.0!
        Me.DischargePressureInput.ScrollBarLargeChange = 100
        Me.DischargePressureInput.ScrollBarMax = 10099
        Me.DischargePressureInput.ScrollBarMin = 0
        Me.DischargePressureInput.ScrollBarSmallChange = 10
        Me.DischargePressureInput.ShowOnlyUnits = False
        Me.DischargePressureInput.Size = New System.Drawing.Size(142, 21)
        Me.DischargePressureInput.SpecificGravity = CType(0.585!, Single)
        Me.DischargePressureInput.SuppressMsgs = True
        Me.DischargePressureInput.TabIndex = 72
        Me.DischargePressureInput.TextBackColor = System.Drawing.Color.White
        Me.DischargePressureInput.TextBoxWidth = CType(71, Long)
        Me.DischargePressureInput.TextForeColor = System.Drawing.Color.Black
        Me.DischargePressureInput.TurnsPerInch = CType(8.0!, Single)
        Me.DischargePressureInput.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.DischargePressureInput.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(3, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 21)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Discharge Pressure:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(282, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(409, 31)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Pressure unit will experience at suction to first stage. Usually taken AFTER any " & _
    "throttling valve."
        Me.ToolTip1.SetToolTip(Me.Label3, "See the S-Star on the diagram.")
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(282, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(409, 31)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Pressure unit will discharge at once the bypass valve is fully closed (check valv" & _
    "e fully open)."
        Me.ToolTip1.SetToolTip(Me.Label4, "See the D-Star on the diagram.")
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(282, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(409, 31)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Speed (rpm) at which unit is running while bypass is open. Often this is the engi" & _
    "ne's idle speed."
        '
        'ucMinSpeed
        '
        Me.ucMinSpeed.ActualText = "0.0"
        Me.ucMinSpeed.AtmPressure = 14.696!
        Me.ucMinSpeed.BackColor = System.Drawing.Color.Gainsboro
        Me.ucMinSpeed.BasePressurePSIA = 14.696!
        Me.ucMinSpeed.BaseTemperatureR = 519.67!
        Me.ucMinSpeed.BaseZ = CType(0.9971!, Single)
        Me.ucMinSpeed.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMinSpeed.DisplayUnit = "rpm"
        Me.ucMinSpeed.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucMinSpeed.DisplayValue = 0.0!
        Me.ucMinSpeed.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMinSpeed.FormatNumber = "######0.0"
        Me.ucMinSpeed.HideRightSide = False
        Me.ucMinSpeed.HideSlider = False
        Me.ucMinSpeed.Location = New System.Drawing.Point(137, 138)
        Me.ucMinSpeed.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucMinSpeed.LockText = False
        Me.ucMinSpeed.LockUnits = False
        Me.ucMinSpeed.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMinSpeed.Max = 99999.0!
        Me.ucMinSpeed.Min = -99999.0!
        Me.ucMinSpeed.MoleWeight = 16.94745!
        Me.ucMinSpeed.Name = "ucMinSpeed"
        Me.ucMinSpeed.Redraw = True
        Me.ucMinSpeed.ReturnUnit = "rpm"
        Me.ucMinSpeed.ReturnValue = 0.0!
        Me.ucMinSpeed.ScrollBarLargeChange = 100
        Me.ucMinSpeed.ScrollBarMax = 10099
        Me.ucMinSpeed.ScrollBarMin = 0
        Me.ucMinSpeed.ScrollBarSmallChange = 10
        Me.ucMinSpeed.ShowOnlyUnits = False
        Me.ucMinSpeed.Size = New System.Drawing.Size(142, 21)
        Me.ucMinSpeed.SpecificGravity = CType(0.585!, Single)
        Me.ucMinSpeed.SuppressMsgs = True
        Me.ucMinSpeed.TabIndex = 76
        Me.ucMinSpeed.TextBackColor = System.Drawing.Color.White
        Me.ucMinSpeed.TextBoxWidth = CType(71, Long)
        Me.ucMinSpeed.TextForeColor = System.Drawing.Color.Black
        Me.ucMinSpeed.TurnsPerInch = CType(8.0!, Single)
        Me.ucMinSpeed.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMinSpeed.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(3, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 21)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Minimum Speed:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(282, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(409, 43)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Once bypass is closed, to what speed should additional startup checks be applied?" & _
    " Often this would be the Driver's Rated Speed."
        '
        'ucOnlineSpeed
        '
        Me.ucOnlineSpeed.ActualText = "0.0"
        Me.ucOnlineSpeed.AtmPressure = 14.696!
        Me.ucOnlineSpeed.BackColor = System.Drawing.Color.Gainsboro
        Me.ucOnlineSpeed.BasePressurePSIA = 14.696!
        Me.ucOnlineSpeed.BaseTemperatureR = 519.67!
        Me.ucOnlineSpeed.BaseZ = CType(0.9971!, Single)
        Me.ucOnlineSpeed.ControlFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucOnlineSpeed.DisplayUnit = "rpm"
        Me.ucOnlineSpeed.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucOnlineSpeed.DisplayValue = 0.0!
        Me.ucOnlineSpeed.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucOnlineSpeed.FormatNumber = "######0.0"
        Me.ucOnlineSpeed.HideRightSide = False
        Me.ucOnlineSpeed.HideSlider = False
        Me.ucOnlineSpeed.Location = New System.Drawing.Point(137, 181)
        Me.ucOnlineSpeed.LockedUnitBackColor = System.Drawing.Color.Red
        Me.ucOnlineSpeed.LockText = False
        Me.ucOnlineSpeed.LockUnits = False
        Me.ucOnlineSpeed.Margin = New System.Windows.Forms.Padding(0)
        Me.ucOnlineSpeed.Max = 99999.0!
        Me.ucOnlineSpeed.Min = -99999.0!
        Me.ucOnlineSpeed.MoleWeight = 16.94745!
        Me.ucOnlineSpeed.Name = "ucOnlineSpeed"
        Me.ucOnlineSpeed.Redraw = True
        Me.ucOnlineSpeed.ReturnUnit = "rpm"
        Me.ucOnlineSpeed.ReturnValue = 0.0!
        Me.ucOnlineSpeed.ScrollBarLargeChange = 100
        Me.ucOnlineSpeed.ScrollBarMax = 10099
        Me.ucOnlineSpeed.ScrollBarMin = 0
        Me.ucOnlineSpeed.ScrollBarSmallChange = 10
        Me.ucOnlineSpeed.ShowOnlyUnits = False
        Me.ucOnlineSpeed.Size = New System.Drawing.Size(142, 21)
        Me.ucOnlineSpeed.SpecificGravity = CType(0.585!, Single)
        Me.ucOnlineSpeed.SuppressMsgs = True
        Me.ucOnlineSpeed.TabIndex = 79
        Me.ucOnlineSpeed.TextBackColor = System.Drawing.Color.White
        Me.ucOnlineSpeed.TextBoxWidth = CType(71, Long)
        Me.ucOnlineSpeed.TextForeColor = System.Drawing.Color.Black
        Me.ucOnlineSpeed.TurnsPerInch = CType(8.0!, Single)
        Me.ucOnlineSpeed.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucOnlineSpeed.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(3, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 21)
        Me.Label8.TabIndex = 78
        Me.Label8.Text = "Online Speed:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = Global.App.Forms.EngineResources.CompressorFlowDiagram
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(97, 210)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(526, 144)
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(3, 358)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(688, 48)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(6, 411)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(685, 242)
        Me.TextBox1.TabIndex = 83
        '
        'cmdProceed
        '
        Me.cmdProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProceed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdProceed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdProceed.Location = New System.Drawing.Point(6, 659)
        Me.cmdProceed.Name = "cmdProceed"
        Me.cmdProceed.Size = New System.Drawing.Size(98, 42)
        Me.cmdProceed.TabIndex = 180
        Me.cmdProceed.Text = "Proceed"
        Me.cmdProceed.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdCopy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCopy.Location = New System.Drawing.Point(129, 659)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(98, 42)
        Me.cmdCopy.TabIndex = 181
        Me.cmdCopy.Text = "Copy Results"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'cmdCapture
        '
        Me.cmdCapture.BackColor = System.Drawing.Color.LightBlue
        Me.cmdCapture.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCapture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCapture.Location = New System.Drawing.Point(252, 659)
        Me.cmdCapture.Name = "cmdCapture"
        Me.cmdCapture.Size = New System.Drawing.Size(98, 42)
        Me.cmdCapture.TabIndex = 182
        Me.cmdCapture.Text = "Capture Screen"
        Me.cmdCapture.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(593, 659)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(98, 42)
        Me.cmdCancel.TabIndex = 183
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'lblUnsafeMsg
        '
        Me.lblUnsafeMsg.BackColor = System.Drawing.Color.Firebrick
        Me.lblUnsafeMsg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUnsafeMsg.ForeColor = System.Drawing.Color.White
        Me.lblUnsafeMsg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnsafeMsg.Location = New System.Drawing.Point(480, 656)
        Me.lblUnsafeMsg.Name = "lblUnsafeMsg"
        Me.lblUnsafeMsg.Size = New System.Drawing.Size(107, 46)
        Me.lblUnsafeMsg.TabIndex = 184
        Me.lblUnsafeMsg.Text = "Unit is UNSAFE to Start Up!"
        Me.lblUnsafeMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblUnsafeMsg.Visible = False
        '
        'chkShortRpt
        '
        Me.chkShortRpt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShortRpt.Location = New System.Drawing.Point(356, 667)
        Me.chkShortRpt.Name = "chkShortRpt"
        Me.chkShortRpt.Size = New System.Drawing.Size(104, 24)
        Me.chkShortRpt.TabIndex = 185
        Me.chkShortRpt.Text = "Short Report"
        Me.chkShortRpt.UseVisualStyleBackColor = True
        '
        'StartUpReviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(693, 703)
        Me.Controls.Add(Me.chkShortRpt)
        Me.Controls.Add(Me.lblUnsafeMsg)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdCapture)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.cmdProceed)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ucOnlineSpeed)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ucMinSpeed)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DischargePressureInput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SuctionPressureInput)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label54)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStartUpReview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Unit Start Up Review:"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SuctionPressureInput As UnitConversion.UnitConvert
    Friend WithEvents DischargePressureInput As UnitConversion.UnitConvert
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ucMinSpeed As UnitConversion.UnitConvert
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ucOnlineSpeed As UnitConversion.UnitConvert
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdProceed As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents cmdCapture As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblUnsafeMsg As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkShortRpt As System.Windows.Forms.CheckBox
End Class
