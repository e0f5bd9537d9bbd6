Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ucFlowUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucFlowUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ucLoadUnits2 As UnitConversion.UnitConvert
    Friend WithEvents ucLoadUnits1 As UnitConversion.UnitConvert
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ucAmbientTemp As UnitConversion.UnitConvert
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ucElevation As UnitConversion.UnitConvert
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPulsationDisclaimer As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAppLimits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmbGasMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblGasMethodDescr As System.Windows.Forms.Label
    Friend WithEvents gbOpRanges As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtGasSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmdPredefinedGasSets As System.Windows.Forms.Button
    Friend WithEvents cmdClearGasSet As System.Windows.Forms.Button
    Friend WithEvents cmdSaveGasSet As System.Windows.Forms.Button
    Friend WithEvents cmdLoadGasSet As System.Windows.Forms.Button
    Friend WithEvents cmdCopyInletGas As System.Windows.Forms.Button
    Friend WithEvents cmdNormalizeGasAmounts As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents optUseManualDrops As System.Windows.Forms.RadioButton
    Friend WithEvents optUseEstDrops As System.Windows.Forms.RadioButton
    Friend WithEvents cmdShowAGA8Limits As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents chkIsLubed As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNumStages As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbRelHumidity As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents chkIsCoolerStg2 As System.Windows.Forms.CheckBox
End Class
