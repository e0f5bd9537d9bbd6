Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ucTs3Min As UnitConversion.UnitConvert
    Friend WithEvents Ts5Label As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmdGeneralGases As System.Windows.Forms.Button
    Friend WithEvents chkEstimateGasK As System.Windows.Forms.CheckBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents gridGasComp As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents gridDesignPoints As System.Windows.Forms.DataGridView
    Friend WithEvents gridGasCompInfo As System.Windows.Forms.DataGridView
    Friend WithEvents pnlUnitConfig As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents gridAutoSizeResults As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAutoSize As System.Windows.Forms.Button
    Friend WithEvents cmdAutoSizeHelp As System.Windows.Forms.Button
    Friend WithEvents txtModelIssues As System.Windows.Forms.TextBox
    Friend WithEvents lblModelIssues As System.Windows.Forms.Label
    Friend WithEvents lblSuggestedStages As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents cmbParalellUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ucEstLoad As UnitConversion.UnitConvert
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtCylinder6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCylinder7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCylinder2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCylinder3 As System.Windows.Forms.TextBox
End Class
