Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabMaster As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents mnuFile As ToolStripMenuItem
    Friend WithEvents mnuNew As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuOpen As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuSave As ToolStripMenuItem
    Friend WithEvents mnuSaveAs As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents mnuEmail As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents mnuRecentFile As ToolStripMenuItem
    Friend WithEvents mnuRecentFile1 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile2 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile3 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile4 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile5 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile6 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile7 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile8 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile9 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlaces As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace1 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace2 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace3 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace4 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace5 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace6 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace7 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace8 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace9 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents mnuExit As ToolStripMenuItem
    Friend WithEvents mnuEdit As ToolStripMenuItem
    Friend WithEvents mnuCut As ToolStripMenuItem
End Class
