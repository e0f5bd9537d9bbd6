Partial Class CylinderClearanceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CePsValveSpacerLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblHeadSpacer0 As System.Windows.Forms.Label
    Friend WithEvents CePsValveSpacerLabel0 As System.Windows.Forms.Label
    Friend WithEvents lblHeadSpacer1 As System.Windows.Forms.Label
    Friend WithEvents HeVvcpLabel0 As System.Windows.Forms.Label
    Friend WithEvents CePsValveSpacerCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CePsVvcpLabel2 As System.Windows.Forms.Label
    Friend WithEvents CePsVvcpLabel1 As System.Windows.Forms.Label
    Friend WithEvents CePsvVcpSelector As System.Windows.Forms.ComboBox
    Friend WithEvents CePsVvcpLabel0 As System.Windows.Forms.Label
    Friend WithEvents HeVvcpCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNumHeadSpacers As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHEPsValve As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmbCEPsValve As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmbHEPdValve As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cmbCEPdValve As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ucCECylBore As UnitConversion.UnitConvert
    Friend WithEvents ucCylCEMAWP As UnitConversion.UnitConvert
    Friend WithEvents ucRodDiam As UnitConversion.UnitConvert
    Friend WithEvents cmdCustomCyl As Windows.Forms.Button
    Friend WithEvents DpCombo As System.Windows.Forms.ComboBox
    Friend WithEvents DpLabel As System.Windows.Forms.Label
End Class
