Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents cylinder5Box As System.Windows.Forms.TextBox
    Friend WithEvents cylinder4Box As System.Windows.Forms.TextBox
    Friend WithEvents throw4Label As System.Windows.Forms.Label
    Friend WithEvents throw3Label As System.Windows.Forms.Label
    Friend WithEvents throw2Label As System.Windows.Forms.Label
    Friend WithEvents cylinder1Box As System.Windows.Forms.TextBox
    Friend WithEvents cylinder0Box As System.Windows.Forms.TextBox
    Friend WithEvents throw1Label As System.Windows.Forms.Label
    Friend WithEvents frameBox As System.Windows.Forms.TextBox
    Friend WithEvents label60 As System.Windows.Forms.Label
    Friend WithEvents driverBox As System.Windows.Forms.TextBox
    Friend WithEvents configOptionsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents copyToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copyToAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSwapWith2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cancelDropMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents setAllOutputCombo As System.Windows.Forms.ComboBox
    Friend WithEvents setAllInputCombo As System.Windows.Forms.ComboBox
    Friend WithEvents pictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents automaticUpdater As wyDay.Controls.AutomaticUpdater
    Friend WithEvents panel18 As System.Windows.Forms.Panel
    Friend WithEvents errorsFoundBox As System.Windows.Forms.TextBox
    Friend WithEvents avgPistonVelUnit As UnitConversion.UnitConvert
    Friend WithEvents label71 As System.Windows.Forms.Label
    Friend WithEvents maxLoadUnit As UnitConversion.UnitConvert
    Friend WithEvents label70 As System.Windows.Forms.Label
    Friend WithEvents perfTorqueUnit As UnitConversion.UnitConvert
    Friend WithEvents torqueLabel As System.Windows.Forms.Label
    Friend WithEvents flowUnit As UnitConversion.UnitConvert
    Friend WithEvents label67 As System.Windows.Forms.Label
    Friend WithEvents loadUnit As UnitConversion.UnitConvert
    Friend WithEvents label66 As System.Windows.Forms.Label
    Friend WithEvents label73 As System.Windows.Forms.Label
    Friend WithEvents errorsFoundLabel As System.Windows.Forms.Label
    Friend WithEvents panel20 As System.Windows.Forms.Panel
    Friend WithEvents label74 As System.Windows.Forms.Label
    Friend WithEvents stagePerfGrid As System.Windows.Forms.DataGridView
    Friend WithEvents panel19 As System.Windows.Forms.Panel
    Friend WithEvents throwsPerfGrid As System.Windows.Forms.DataGridView
    Friend WithEvents label76 As System.Windows.Forms.Label
    Friend WithEvents panel21 As System.Windows.Forms.Panel
End Class
