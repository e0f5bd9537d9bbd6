Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ucTs2Max As UnitConversion.UnitConvert
    Friend WithEvents ucTs2Min As UnitConversion.UnitConvert
    Friend WithEvents lblTs2 As System.Windows.Forms.Label
    Friend WithEvents ucTs1Max As UnitConversion.UnitConvert
    Friend WithEvents ucTs1Min As UnitConversion.UnitConvert
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ucTorqueMax As UnitConversion.UnitConvert
    Friend WithEvents ucTorqueMin As UnitConversion.UnitConvert
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ucSpeedMax As UnitConversion.UnitConvert
    Friend WithEvents ucSpeedMin As UnitConversion.UnitConvert
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents ucPdMax As UnitConversion.UnitConvert
    Friend WithEvents ucPdMin As UnitConversion.UnitConvert
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ucPsMax As UnitConversion.UnitConvert
    Friend WithEvents cmdOptRngPresets As System.Windows.Forms.Button
    Friend WithEvents ucPsMin As UnitConversion.UnitConvert
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents gridUserEnterGasProp As System.Windows.Forms.DataGridView
    Friend WithEvents chkIsCoolerStg5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsCoolerStg4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsCoolerStg3 As System.Windows.Forms.CheckBox
    Friend WithEvents ucTs5Max As UnitConversion.UnitConvert
    Friend WithEvents lblTs4 As System.Windows.Forms.Label
    Friend WithEvents ucTs5Min As UnitConversion.UnitConvert
    Friend WithEvents ucTs4Max As UnitConversion.UnitConvert
    Friend WithEvents ucTs4Min As UnitConversion.UnitConvert
    Friend WithEvents ucTs3Max As UnitConversion.UnitConvert
    Friend WithEvents lblTs3 As System.Windows.Forms.Label

End Class
