Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbUnloadingHW5 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmbUnloadingHW4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUnloadingHW3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUnloadingHW2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUnloadingHW1 As System.Windows.Forms.ComboBox
    Friend WithEvents pnlBlowThru As System.Windows.Forms.Panel
    Friend WithEvents lblBlowStg As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents ucDriverAuxLoad As UnitConversion.UnitConvert
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents ucDriverDerate As UnitConversion.UnitConvert
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents mnuBlowThru As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuBlowThruStage1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlowThruStage2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlowThruStage3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlowThruStage4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlowThruStage5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlowThruStage6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCylinder10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCylinder11 As System.Windows.Forms.TextBox
    Friend WithEvents lblThrow6 As System.Windows.Forms.Label
    Friend WithEvents txtCylinder9 As System.Windows.Forms.TextBox
    Friend WithEvents txtCylinder8 As System.Windows.Forms.TextBox
    Friend WithEvents lblThrow5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
