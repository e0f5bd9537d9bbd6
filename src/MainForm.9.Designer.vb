Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ucPerfVVCP6 As UnitConversion.UnitConvert
    Friend WithEvents ucPerfVVCP5 As UnitConversion.UnitConvert
    Friend WithEvents ucPerfVVCP4 As UnitConversion.UnitConvert
    Friend WithEvents lblVVCPStg3 As System.Windows.Forms.Label
    Friend WithEvents ucPerfVVCP3 As UnitConversion.UnitConvert
    Friend WithEvents lblVVCPStg2 As System.Windows.Forms.Label
    Friend WithEvents ucPerfVVCP2 As UnitConversion.UnitConvert
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents cmbUnloadingHW0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents lblVVCPStg1 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents ucPerfVVCP1 As UnitConversion.UnitConvert
    Friend WithEvents cmdVVCPOptions As System.Windows.Forms.Button
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents chkDontClipCurves As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCurves As System.Windows.Forms.Button
    Friend WithEvents chkIsCoolerStg6 As System.Windows.Forms.CheckBox
    Friend WithEvents ucTs6Max As UnitConversion.UnitConvert
    Friend WithEvents ucTs6Min As UnitConversion.UnitConvert
    Friend WithEvents lblTs6 As System.Windows.Forms.Label
    Friend WithEvents txtVVCP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtVVCP1 As System.Windows.Forms.TextBox
    Friend WithEvents chkLockCase As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCasesSet As System.Windows.Forms.ComboBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents cmdCaseOptions As System.Windows.Forms.Button
    Friend WithEvents txtCaseDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents mnuCaseOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRemoveCase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveAllCases As System.Windows.Forms.ToolStripMenuItem
End Class
