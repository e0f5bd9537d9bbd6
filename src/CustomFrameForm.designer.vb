<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomFrameForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomFrameForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.ucStroke = New UnitConversion.UnitConvert()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdAccept = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ucRodDiam = New UnitConversion.UnitConvert()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ucMinSpeed = New UnitConversion.UnitConvert()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ucMaxSpeed = New UnitConversion.UnitConvert()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(5, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 31)
        Me.Label1.TabIndex = 296
        Me.Label1.Text = "Using these options means the program will NOT use the values in the database for" & _
            " these items!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdReset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdReset.Location = New System.Drawing.Point(131, 200)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(109, 36)
        Me.cmdReset.TabIndex = 295
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'ucStroke
        '
        Me.ucStroke.ActualText = "2.500"
        Me.ucStroke.AtmPressure = 14.696!
        Me.ucStroke.BackColor = System.Drawing.Color.Transparent
        Me.ucStroke.BasePressurePSIA = 14.696!
        Me.ucStroke.BaseTemperatureR = 519.67!
        Me.ucStroke.BaseZ = 0.9971!
        Me.ucStroke.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucStroke.DisplayUnit = "in"
        Me.ucStroke.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucStroke.DisplayValue = 2.5!
        Me.ucStroke.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucStroke.FormatNumber = "######0.000"
        Me.ucStroke.HideRightSide = False
        Me.ucStroke.HideSlider = False
        Me.ucStroke.HideTooltipOnTextbox = False
        Me.ucStroke.Location = New System.Drawing.Point(144, 60)
        Me.ucStroke.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucStroke.LockText = False
        Me.ucStroke.LockUnits = False
        Me.ucStroke.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStroke.Max = 36.0!
        Me.ucStroke.Min = 0.25!
        Me.ucStroke.MoleWeight = 16.94745!
        Me.ucStroke.Name = "ucStroke"
        Me.ucStroke.Redraw = True
        Me.ucStroke.ReturnUnit = "in"
        Me.ucStroke.ReturnValue = 2.5!
        Me.ucStroke.ScrollBarLargeChange = 100
        Me.ucStroke.ScrollBarMax = 10099
        Me.ucStroke.ScrollBarMin = 0
        Me.ucStroke.ScrollBarSmallChange = 10
        Me.ucStroke.ShowOnlyUnits = False
        Me.ucStroke.Size = New System.Drawing.Size(173, 21)
        Me.ucStroke.SpecificGravity = 0.585!
        Me.ucStroke.SuppressMsgs = True
        Me.ucStroke.TabIndex = 294
        Me.ucStroke.TextBackColor = System.Drawing.Color.Empty
        Me.ucStroke.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStroke.TextBoxWidth = CType(86, Long)
        Me.ucStroke.TextForeColor = System.Drawing.Color.Black
        Me.ucStroke.TurnsPerInch = 8.0!
        Me.ucStroke.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucStroke.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(35, 61)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 19)
        Me.Label25.TabIndex = 293
        Me.Label25.Text = "Stroke:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(257, 201)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(109, 36)
        Me.cmdCancel.TabIndex = 292
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdAccept
        '
        Me.cmdAccept.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAccept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAccept.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAccept.Location = New System.Drawing.Point(5, 200)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(109, 36)
        Me.cmdAccept.TabIndex = 291
        Me.cmdAccept.Text = "Accept"
        Me.cmdAccept.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(2, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(363, 46)
        Me.Label24.TabIndex = 290
        Me.Label24.Text = "This option lets you customize the frame for testing purposes or consideration for" & _
            " production of new frames. Enter desired values for the items below. "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucRodDiam
        '
        Me.ucRodDiam.ActualText = "2.500"
        Me.ucRodDiam.AtmPressure = 14.696!
        Me.ucRodDiam.BackColor = System.Drawing.Color.Transparent
        Me.ucRodDiam.BasePressurePSIA = 14.696!
        Me.ucRodDiam.BaseTemperatureR = 519.67!
        Me.ucRodDiam.BaseZ = 0.9971!
        Me.ucRodDiam.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucRodDiam.DisplayUnit = "in"
        Me.ucRodDiam.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucRodDiam.DisplayValue = 2.5!
        Me.ucRodDiam.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucRodDiam.FormatNumber = "######0.000"
        Me.ucRodDiam.HideRightSide = False
        Me.ucRodDiam.HideSlider = False
        Me.ucRodDiam.HideTooltipOnTextbox = False
        Me.ucRodDiam.Location = New System.Drawing.Point(144, 91)
        Me.ucRodDiam.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucRodDiam.LockText = False
        Me.ucRodDiam.LockUnits = False
        Me.ucRodDiam.Margin = New System.Windows.Forms.Padding(0)
        Me.ucRodDiam.Max = 36.0!
        Me.ucRodDiam.Min = 0.25!
        Me.ucRodDiam.MoleWeight = 16.94745!
        Me.ucRodDiam.Name = "ucRodDiam"
        Me.ucRodDiam.Redraw = True
        Me.ucRodDiam.ReturnUnit = "in"
        Me.ucRodDiam.ReturnValue = 2.5!
        Me.ucRodDiam.ScrollBarLargeChange = 100
        Me.ucRodDiam.ScrollBarMax = 10099
        Me.ucRodDiam.ScrollBarMin = 0
        Me.ucRodDiam.ScrollBarSmallChange = 10
        Me.ucRodDiam.ShowOnlyUnits = False
        Me.ucRodDiam.Size = New System.Drawing.Size(173, 21)
        Me.ucRodDiam.SpecificGravity = 0.585!
        Me.ucRodDiam.SuppressMsgs = True
        Me.ucRodDiam.TabIndex = 298
        Me.ucRodDiam.TextBackColor = System.Drawing.Color.Empty
        Me.ucRodDiam.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucRodDiam.TextBoxWidth = CType(86, Long)
        Me.ucRodDiam.TextForeColor = System.Drawing.Color.Black
        Me.ucRodDiam.TurnsPerInch = 8.0!
        Me.ucRodDiam.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucRodDiam.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(35, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 19)
        Me.Label2.TabIndex = 297
        Me.Label2.Text = "Rod Diameter:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucMinSpeed
        '
        Me.ucMinSpeed.ActualText = "100.000"
        Me.ucMinSpeed.AtmPressure = 14.696!
        Me.ucMinSpeed.BackColor = System.Drawing.Color.Transparent
        Me.ucMinSpeed.BasePressurePSIA = 14.696!
        Me.ucMinSpeed.BaseTemperatureR = 519.67!
        Me.ucMinSpeed.BaseZ = 0.9971!
        Me.ucMinSpeed.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMinSpeed.DisplayUnit = "rpm"
        Me.ucMinSpeed.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucMinSpeed.DisplayValue = 100.0!
        Me.ucMinSpeed.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMinSpeed.FormatNumber = "######0.000"
        Me.ucMinSpeed.HideRightSide = False
        Me.ucMinSpeed.HideSlider = False
        Me.ucMinSpeed.HideTooltipOnTextbox = False
        Me.ucMinSpeed.Location = New System.Drawing.Point(144, 121)
        Me.ucMinSpeed.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucMinSpeed.LockText = False
        Me.ucMinSpeed.LockUnits = False
        Me.ucMinSpeed.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMinSpeed.Max = 4000.0!
        Me.ucMinSpeed.Min = 100.0!
        Me.ucMinSpeed.MoleWeight = 16.94745!
        Me.ucMinSpeed.Name = "ucMinSpeed"
        Me.ucMinSpeed.Redraw = True
        Me.ucMinSpeed.ReturnUnit = "rpm"
        Me.ucMinSpeed.ReturnValue = 100.0!
        Me.ucMinSpeed.ScrollBarLargeChange = 100
        Me.ucMinSpeed.ScrollBarMax = 10099
        Me.ucMinSpeed.ScrollBarMin = 0
        Me.ucMinSpeed.ScrollBarSmallChange = 10
        Me.ucMinSpeed.ShowOnlyUnits = False
        Me.ucMinSpeed.Size = New System.Drawing.Size(173, 21)
        Me.ucMinSpeed.SpecificGravity = 0.585!
        Me.ucMinSpeed.SuppressMsgs = True
        Me.ucMinSpeed.TabIndex = 300
        Me.ucMinSpeed.TextBackColor = System.Drawing.Color.Empty
        Me.ucMinSpeed.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucMinSpeed.TextBoxWidth = CType(86, Long)
        Me.ucMinSpeed.TextForeColor = System.Drawing.Color.Black
        Me.ucMinSpeed.TurnsPerInch = 8.0!
        Me.ucMinSpeed.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMinSpeed.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(35, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 19)
        Me.Label3.TabIndex = 299
        Me.Label3.Text = "Min Speed:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucMaxSpeed
        '
        Me.ucMaxSpeed.ActualText = "100.000"
        Me.ucMaxSpeed.AtmPressure = 14.696!
        Me.ucMaxSpeed.BackColor = System.Drawing.Color.Transparent
        Me.ucMaxSpeed.BasePressurePSIA = 14.696!
        Me.ucMaxSpeed.BaseTemperatureR = 519.67!
        Me.ucMaxSpeed.BaseZ = 0.9971!
        Me.ucMaxSpeed.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMaxSpeed.DisplayUnit = "rpm"
        Me.ucMaxSpeed.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucMaxSpeed.DisplayValue = 100.0!
        Me.ucMaxSpeed.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ucMaxSpeed.FormatNumber = "######0.000"
        Me.ucMaxSpeed.HideRightSide = False
        Me.ucMaxSpeed.HideSlider = False
        Me.ucMaxSpeed.HideTooltipOnTextbox = False
        Me.ucMaxSpeed.Location = New System.Drawing.Point(144, 150)
        Me.ucMaxSpeed.LockedUnitBackColor = System.Drawing.Color.SandyBrown
        Me.ucMaxSpeed.LockText = False
        Me.ucMaxSpeed.LockUnits = False
        Me.ucMaxSpeed.Margin = New System.Windows.Forms.Padding(0)
        Me.ucMaxSpeed.Max = 4000.0!
        Me.ucMaxSpeed.Min = 100.0!
        Me.ucMaxSpeed.MoleWeight = 16.94745!
        Me.ucMaxSpeed.Name = "ucMaxSpeed"
        Me.ucMaxSpeed.Redraw = True
        Me.ucMaxSpeed.ReturnUnit = "rpm"
        Me.ucMaxSpeed.ReturnValue = 100.0!
        Me.ucMaxSpeed.ScrollBarLargeChange = 100
        Me.ucMaxSpeed.ScrollBarMax = 10099
        Me.ucMaxSpeed.ScrollBarMin = 0
        Me.ucMaxSpeed.ScrollBarSmallChange = 10
        Me.ucMaxSpeed.ShowOnlyUnits = False
        Me.ucMaxSpeed.Size = New System.Drawing.Size(173, 21)
        Me.ucMaxSpeed.SpecificGravity = 0.585!
        Me.ucMaxSpeed.SuppressMsgs = True
        Me.ucMaxSpeed.TabIndex = 302
        Me.ucMaxSpeed.TextBackColor = System.Drawing.Color.Empty
        Me.ucMaxSpeed.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucMaxSpeed.TextBoxWidth = CType(86, Long)
        Me.ucMaxSpeed.TextForeColor = System.Drawing.Color.Black
        Me.ucMaxSpeed.TurnsPerInch = 8.0!
        Me.ucMaxSpeed.UnitsBackColor = System.Drawing.Color.PeachPuff
        Me.ucMaxSpeed.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(35, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 19)
        Me.Label4.TabIndex = 301
        Me.Label4.Text = "Max Speed:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmCustomFrame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(369, 278)
        Me.Controls.Add(Me.ucMaxSpeed)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ucMinSpeed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ucRodDiam)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.ucStroke)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdAccept)
        Me.Controls.Add(Me.Label24)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomFrame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Frame"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents ucStroke As UnitConversion.UnitConvert
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAccept As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ucRodDiam As UnitConversion.UnitConvert
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucMinSpeed As UnitConversion.UnitConvert
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucMaxSpeed As UnitConversion.UnitConvert
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
