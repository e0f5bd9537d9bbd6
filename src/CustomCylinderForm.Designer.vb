<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomCylinderForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomCylinderForm))
    Me.ucCylMAWPHE = New UnitConversion.UnitConvert()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.cmdReset = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.ucCylBoreHE = New UnitConversion.UnitConvert()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.cmdCancel = New System.Windows.Forms.Button()
    Me.cmdAccept = New System.Windows.Forms.Button()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.gbCrankEnd = New System.Windows.Forms.GroupBox()
    Me.ucCylMAWPCE = New UnitConversion.UnitConvert()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.ucCylBoreCE = New UnitConversion.UnitConvert()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.GroupBox1.SuspendLayout()
    Me.gbCrankEnd.SuspendLayout()
    Me.SuspendLayout()
    '
    'ucCylMAWPHE
    '
    Me.ucCylMAWPHE.ActualText = "10.000"
    Me.ucCylMAWPHE.AtmPressure = 14.696!
    Me.ucCylMAWPHE.BasePressurePSIA = 14.696!
    Me.ucCylMAWPHE.BaseTemperatureR = 519.67!
    Me.ucCylMAWPHE.BaseZ = 0.9971!
    Me.ucCylMAWPHE.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylMAWPHE.DisplayUnit = "psiG"
    Me.ucCylMAWPHE.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
    Me.ucCylMAWPHE.DisplayValue = 10.0!
    Me.ucCylMAWPHE.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylMAWPHE.FormatNumber = "######0.000"
    Me.ucCylMAWPHE.HideRightSide = False
    Me.ucCylMAWPHE.HideSlider = False
    Me.ucCylMAWPHE.HideTooltipOnTextbox = False
    Me.ucCylMAWPHE.Location = New System.Drawing.Point(119, 44)
    Me.ucCylMAWPHE.LockedUnitBackColor = System.Drawing.Color.SandyBrown
    Me.ucCylMAWPHE.LockText = False
    Me.ucCylMAWPHE.LockUnits = False
    Me.ucCylMAWPHE.Margin = New System.Windows.Forms.Padding(0)
    Me.ucCylMAWPHE.Max = 9000.0!
    Me.ucCylMAWPHE.Min = 10.0!
    Me.ucCylMAWPHE.MoleWeight = 16.94745!
    Me.ucCylMAWPHE.Name = "ucCylMAWPHE"
    Me.ucCylMAWPHE.Redraw = True
    Me.ucCylMAWPHE.ReturnUnit = "psiG"
    Me.ucCylMAWPHE.ReturnValue = 10.0!
    Me.ucCylMAWPHE.ScrollBarLargeChange = 100
    Me.ucCylMAWPHE.ScrollBarMax = 10099
    Me.ucCylMAWPHE.ScrollBarMin = 0
    Me.ucCylMAWPHE.ScrollBarSmallChange = 10
    Me.ucCylMAWPHE.ShowOnlyUnits = False
    Me.ucCylMAWPHE.Size = New System.Drawing.Size(130, 21)
    Me.ucCylMAWPHE.SpecificGravity = 0.585!
    Me.ucCylMAWPHE.SuppressMsgs = True
    Me.ucCylMAWPHE.TabIndex = 307
    Me.ucCylMAWPHE.TextBackColor = System.Drawing.Color.Empty
    Me.ucCylMAWPHE.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ucCylMAWPHE.TextBoxWidth = CType(65, Long)
    Me.ucCylMAWPHE.TextForeColor = System.Drawing.Color.Black
    Me.ucCylMAWPHE.TurnsPerInch = 8.0!
    Me.ucCylMAWPHE.UnitsBackColor = System.Drawing.Color.PeachPuff
    Me.ucCylMAWPHE.UnitsForeColor = System.Drawing.Color.Black
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label2.ForeColor = System.Drawing.Color.Black
    Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label2.Location = New System.Drawing.Point(10, 45)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(106, 19)
    Me.Label2.TabIndex = 306
    Me.Label2.Text = "MAWP:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cmdReset
    '
    Me.cmdReset.BackColor = System.Drawing.Color.LightSteelBlue
    Me.cmdReset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.cmdReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cmdReset.Location = New System.Drawing.Point(215, 142)
    Me.cmdReset.Name = "cmdReset"
    Me.cmdReset.Size = New System.Drawing.Size(109, 36)
    Me.cmdReset.TabIndex = 305
    Me.cmdReset.Text = "Reset"
    Me.cmdReset.UseVisualStyleBackColor = False
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Yellow
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label1.ForeColor = System.Drawing.Color.Red
    Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label1.Location = New System.Drawing.Point(10, 182)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(520, 31)
    Me.Label1.TabIndex = 304
    Me.Label1.Text = "Using these options means the program will NOT use the values in the database for " & _
        "these items!"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label24
    '
    Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label24.ForeColor = System.Drawing.Color.Black
    Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label24.Location = New System.Drawing.Point(7, 6)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(488, 61)
    Me.Label24.TabIndex = 303
    Me.Label24.Text = resources.GetString("Label24.Text")
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'ucCylBoreHE
    '
    Me.ucCylBoreHE.ActualText = "9.000"
    Me.ucCylBoreHE.AtmPressure = 14.696!
    Me.ucCylBoreHE.BasePressurePSIA = 14.696!
    Me.ucCylBoreHE.BaseTemperatureR = 519.67!
    Me.ucCylBoreHE.BaseZ = 0.9971!
    Me.ucCylBoreHE.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylBoreHE.DisplayUnit = "in"
    Me.ucCylBoreHE.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
    Me.ucCylBoreHE.DisplayValue = 9.0!
    Me.ucCylBoreHE.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylBoreHE.FormatNumber = "######0.000"
    Me.ucCylBoreHE.HideRightSide = False
    Me.ucCylBoreHE.HideSlider = False
    Me.ucCylBoreHE.HideTooltipOnTextbox = False
    Me.ucCylBoreHE.Location = New System.Drawing.Point(119, 19)
    Me.ucCylBoreHE.LockedUnitBackColor = System.Drawing.Color.SandyBrown
    Me.ucCylBoreHE.LockText = False
    Me.ucCylBoreHE.LockUnits = False
    Me.ucCylBoreHE.Margin = New System.Windows.Forms.Padding(0)
    Me.ucCylBoreHE.Max = 36.0!
    Me.ucCylBoreHE.Min = 0.1!
    Me.ucCylBoreHE.MoleWeight = 16.94745!
    Me.ucCylBoreHE.Name = "ucCylBoreHE"
    Me.ucCylBoreHE.Redraw = True
    Me.ucCylBoreHE.ReturnUnit = "in"
    Me.ucCylBoreHE.ReturnValue = 9.0!
    Me.ucCylBoreHE.ScrollBarLargeChange = 100
    Me.ucCylBoreHE.ScrollBarMax = 10099
    Me.ucCylBoreHE.ScrollBarMin = 0
    Me.ucCylBoreHE.ScrollBarSmallChange = 10
    Me.ucCylBoreHE.ShowOnlyUnits = False
    Me.ucCylBoreHE.Size = New System.Drawing.Size(130, 21)
    Me.ucCylBoreHE.SpecificGravity = 0.585!
    Me.ucCylBoreHE.SuppressMsgs = True
    Me.ucCylBoreHE.TabIndex = 302
    Me.ucCylBoreHE.TextBackColor = System.Drawing.Color.Empty
    Me.ucCylBoreHE.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ucCylBoreHE.TextBoxWidth = CType(65, Long)
    Me.ucCylBoreHE.TextForeColor = System.Drawing.Color.Black
    Me.ucCylBoreHE.TurnsPerInch = 8.0!
    Me.ucCylBoreHE.UnitsBackColor = System.Drawing.Color.PeachPuff
    Me.ucCylBoreHE.UnitsForeColor = System.Drawing.Color.Black
    '
    'Label25
    '
    Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label25.ForeColor = System.Drawing.Color.Black
    Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label25.Location = New System.Drawing.Point(10, 20)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(106, 19)
    Me.Label25.TabIndex = 301
    Me.Label25.Text = "Bore Diameter:"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cmdCancel
    '
    Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cmdCancel.Location = New System.Drawing.Point(421, 142)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(109, 36)
    Me.cmdCancel.TabIndex = 300
    Me.cmdCancel.Text = "Cancel"
    Me.cmdCancel.UseVisualStyleBackColor = False
    '
    'cmdAccept
    '
    Me.cmdAccept.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.cmdAccept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.cmdAccept.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cmdAccept.Location = New System.Drawing.Point(8, 142)
    Me.cmdAccept.Name = "cmdAccept"
    Me.cmdAccept.Size = New System.Drawing.Size(109, 36)
    Me.cmdAccept.TabIndex = 299
    Me.cmdAccept.Text = "Accept"
    Me.cmdAccept.UseVisualStyleBackColor = False
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.ucCylMAWPHE)
    Me.GroupBox1.Controls.Add(Me.Label25)
    Me.GroupBox1.Controls.Add(Me.ucCylBoreHE)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(8, 67)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(258, 71)
    Me.GroupBox1.TabIndex = 314
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Head End"
    '
    'gbCrankEnd
    '
    Me.gbCrankEnd.Controls.Add(Me.ucCylMAWPCE)
    Me.gbCrankEnd.Controls.Add(Me.Label7)
    Me.gbCrankEnd.Controls.Add(Me.ucCylBoreCE)
    Me.gbCrankEnd.Controls.Add(Me.Label8)
    Me.gbCrankEnd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.gbCrankEnd.Location = New System.Drawing.Point(272, 67)
    Me.gbCrankEnd.Name = "gbCrankEnd"
    Me.gbCrankEnd.Size = New System.Drawing.Size(258, 71)
    Me.gbCrankEnd.TabIndex = 315
    Me.gbCrankEnd.TabStop = False
    Me.gbCrankEnd.Text = "Crank End"
    '
    'ucCylMAWPCE
    '
    Me.ucCylMAWPCE.ActualText = "10.000"
    Me.ucCylMAWPCE.AtmPressure = 14.696!
    Me.ucCylMAWPCE.BackColor = System.Drawing.Color.Transparent
    Me.ucCylMAWPCE.BasePressurePSIA = 14.696!
    Me.ucCylMAWPCE.BaseTemperatureR = 519.67!
    Me.ucCylMAWPCE.BaseZ = 0.9971!
    Me.ucCylMAWPCE.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylMAWPCE.DisplayUnit = "psiG"
    Me.ucCylMAWPCE.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
    Me.ucCylMAWPCE.DisplayValue = 10.0!
    Me.ucCylMAWPCE.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylMAWPCE.FormatNumber = "######0.000"
    Me.ucCylMAWPCE.HideRightSide = False
    Me.ucCylMAWPCE.HideSlider = False
    Me.ucCylMAWPCE.HideTooltipOnTextbox = False
    Me.ucCylMAWPCE.Location = New System.Drawing.Point(119, 44)
    Me.ucCylMAWPCE.LockedUnitBackColor = System.Drawing.Color.SandyBrown
    Me.ucCylMAWPCE.LockText = False
    Me.ucCylMAWPCE.LockUnits = False
    Me.ucCylMAWPCE.Margin = New System.Windows.Forms.Padding(0)
    Me.ucCylMAWPCE.Max = 9000.0!
    Me.ucCylMAWPCE.Min = 10.0!
    Me.ucCylMAWPCE.MoleWeight = 16.94745!
    Me.ucCylMAWPCE.Name = "ucCylMAWPCE"
    Me.ucCylMAWPCE.Redraw = True
    Me.ucCylMAWPCE.ReturnUnit = "psiG"
    Me.ucCylMAWPCE.ReturnValue = 10.0!
    Me.ucCylMAWPCE.ScrollBarLargeChange = 100
    Me.ucCylMAWPCE.ScrollBarMax = 10099
    Me.ucCylMAWPCE.ScrollBarMin = 0
    Me.ucCylMAWPCE.ScrollBarSmallChange = 10
    Me.ucCylMAWPCE.ShowOnlyUnits = False
    Me.ucCylMAWPCE.Size = New System.Drawing.Size(130, 21)
    Me.ucCylMAWPCE.SpecificGravity = 0.585!
    Me.ucCylMAWPCE.SuppressMsgs = True
    Me.ucCylMAWPCE.TabIndex = 307
    Me.ucCylMAWPCE.TextBackColor = System.Drawing.Color.Empty
    Me.ucCylMAWPCE.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ucCylMAWPCE.TextBoxWidth = CType(65, Long)
    Me.ucCylMAWPCE.TextForeColor = System.Drawing.Color.Black
    Me.ucCylMAWPCE.TurnsPerInch = 8.0!
    Me.ucCylMAWPCE.UnitsBackColor = System.Drawing.Color.PeachPuff
    Me.ucCylMAWPCE.UnitsForeColor = System.Drawing.Color.Black
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label7.ForeColor = System.Drawing.Color.Black
    Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label7.Location = New System.Drawing.Point(10, 20)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(106, 19)
    Me.Label7.TabIndex = 301
    Me.Label7.Text = "Bore Diameter:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'ucCylBoreCE
    '
    Me.ucCylBoreCE.ActualText = "9.000"
    Me.ucCylBoreCE.AtmPressure = 14.696!
    Me.ucCylBoreCE.BackColor = System.Drawing.Color.Transparent
    Me.ucCylBoreCE.BasePressurePSIA = 14.696!
    Me.ucCylBoreCE.BaseTemperatureR = 519.67!
    Me.ucCylBoreCE.BaseZ = 0.9971!
    Me.ucCylBoreCE.ControlFont = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylBoreCE.DisplayUnit = "in"
    Me.ucCylBoreCE.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
    Me.ucCylBoreCE.DisplayValue = 9.0!
    Me.ucCylBoreCE.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.ucCylBoreCE.FormatNumber = "######0.000"
    Me.ucCylBoreCE.HideRightSide = False
    Me.ucCylBoreCE.HideSlider = False
    Me.ucCylBoreCE.HideTooltipOnTextbox = False
    Me.ucCylBoreCE.Location = New System.Drawing.Point(119, 19)
    Me.ucCylBoreCE.LockedUnitBackColor = System.Drawing.Color.SandyBrown
    Me.ucCylBoreCE.LockText = False
    Me.ucCylBoreCE.LockUnits = False
    Me.ucCylBoreCE.Margin = New System.Windows.Forms.Padding(0)
    Me.ucCylBoreCE.Max = 36.0!
    Me.ucCylBoreCE.Min = 0.1!
    Me.ucCylBoreCE.MoleWeight = 16.94745!
    Me.ucCylBoreCE.Name = "ucCylBoreCE"
    Me.ucCylBoreCE.Redraw = True
    Me.ucCylBoreCE.ReturnUnit = "in"
    Me.ucCylBoreCE.ReturnValue = 9.0!
    Me.ucCylBoreCE.ScrollBarLargeChange = 100
    Me.ucCylBoreCE.ScrollBarMax = 10099
    Me.ucCylBoreCE.ScrollBarMin = 0
    Me.ucCylBoreCE.ScrollBarSmallChange = 10
    Me.ucCylBoreCE.ShowOnlyUnits = False
    Me.ucCylBoreCE.Size = New System.Drawing.Size(130, 21)
    Me.ucCylBoreCE.SpecificGravity = 0.585!
    Me.ucCylBoreCE.SuppressMsgs = True
    Me.ucCylBoreCE.TabIndex = 302
    Me.ucCylBoreCE.TextBackColor = System.Drawing.Color.Empty
    Me.ucCylBoreCE.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ucCylBoreCE.TextBoxWidth = CType(65, Long)
    Me.ucCylBoreCE.TextForeColor = System.Drawing.Color.Black
    Me.ucCylBoreCE.TurnsPerInch = 8.0!
    Me.ucCylBoreCE.UnitsBackColor = System.Drawing.Color.PeachPuff
    Me.ucCylBoreCE.UnitsForeColor = System.Drawing.Color.Black
    '
    'Label8
    '
    Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label8.ForeColor = System.Drawing.Color.Black
    Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label8.Location = New System.Drawing.Point(10, 45)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(106, 19)
    Me.Label8.TabIndex = 306
    Me.Label8.Text = "MAWP:"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'frmCustomCylinder
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Gainsboro
    Me.ClientSize = New System.Drawing.Size(535, 217)
    Me.Controls.Add(Me.gbCrankEnd)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.cmdReset)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label24)
    Me.Controls.Add(Me.cmdCancel)
    Me.Controls.Add(Me.cmdAccept)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmCustomCylinder"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Customize Cylinder"
    Me.GroupBox1.ResumeLayout(False)
    Me.gbCrankEnd.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents ucCylMAWPHE As UnitConversion.UnitConvert
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents cmdReset As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents ucCylBoreHE As UnitConversion.UnitConvert
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents cmdCancel As System.Windows.Forms.Button
  Friend WithEvents cmdAccept As System.Windows.Forms.Button
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents gbCrankEnd As System.Windows.Forms.GroupBox
  Friend WithEvents ucCylMAWPCE As UnitConversion.UnitConvert
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents ucCylBoreCE As UnitConversion.UnitConvert
  Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
