Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents gridCylPerf As System.Windows.Forms.DataGridView
    Friend WithEvents Label1098 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents ucPerfTorqueSetpoint As UnitConversion.UnitConvert
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents ucPerfTs6 As UnitConversion.UnitConvert
    Friend WithEvents lblPerfTs6 As System.Windows.Forms.Label
    Friend WithEvents ucPerfTs5 As UnitConversion.UnitConvert
    Friend WithEvents lblPerfTs5 As System.Windows.Forms.Label
    Friend WithEvents ucPerfTs4 As UnitConversion.UnitConvert
    Friend WithEvents lblPerfTs4 As System.Windows.Forms.Label
    Friend WithEvents ucPerfTs3 As UnitConversion.UnitConvert
    Friend WithEvents lblPerfTs3 As System.Windows.Forms.Label
    Friend WithEvents ucPerfTs2 As UnitConversion.UnitConvert
    Friend WithEvents lblPerfTs2 As System.Windows.Forms.Label
    Friend WithEvents ucPerfTs1 As UnitConversion.UnitConvert
    Friend WithEvents lblPerfTs1 As System.Windows.Forms.Label
    Friend WithEvents ucPerfSpeed As UnitConversion.UnitConvert
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents ucPerfPd As UnitConversion.UnitConvert
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents ucPerfPs As UnitConversion.UnitConvert
    Friend WithEvents cmdQuickPerfRpt As System.Windows.Forms.Button
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents cmdSetToDP As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lblCylPerfUnits As System.Windows.Forms.Label
    Friend WithEvents lblStgPerfUnits As System.Windows.Forms.Label
    Friend WithEvents lblVVCPStg6 As System.Windows.Forms.Label
    Friend WithEvents lblVVCPStg4 As System.Windows.Forms.Label
    Friend WithEvents lblVVCPStg5 As System.Windows.Forms.Label
End Class
