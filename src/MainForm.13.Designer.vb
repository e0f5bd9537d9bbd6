Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuSetCylStgNum5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSetCylStgNum6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFrameOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelectFrame As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearFrame As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VvcpOptionsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DontSyncVvcpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SyncVvcpByStageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SyncVvcpAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblYAxisTitle As System.Windows.Forms.Label
    Friend WithEvents lblXAxisTitle As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents mnuSoftwareLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreDefinedGasSets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PredefinedAirMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreDefPipeline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreDefGasGather As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblHideRelHum As System.Windows.Forms.Label
    Friend WithEvents lblContactArrow As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuOptRngPresets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOptRngPreset0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptRngPreset1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptRngPreset2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptRngPreset3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuArrowTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArrowTemplate1 As System.Windows.Forms.ToolStripMenuItem

End Class
