Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtProjStatus As System.Windows.Forms.TextBox
    Friend WithEvents cmbProjStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtProjName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPackager As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtQoute As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblModelModified As System.Windows.Forms.Label
    Friend WithEvents lblModelCreated As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtInquiry As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ucAtmPress As UnitConversion.UnitConvert
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ucTempBase As UnitConversion.UnitConvert
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ucPressBase As UnitConversion.UnitConvert
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ucLengthUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucLengthUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ucForceUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucForceUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ucTorqueUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucTorqueUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ucTemperatureUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucTemperatureUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ucPressureUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucPressureUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
