' Declares the main window's partial form class, marked with the Windows Forms designer attribute,
' and its fields: controls declared WithEvents so that Handles clauses can bind their events, plus
' private counters, flags, selection indexes, file-dialog settings and drawing surfaces that start
' at their type defaults.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Assigning a different control to a WithEvents field unhooks Handles-bound handlers from the
    ''' old control and hooks them to the new one, so these fields should only be reassigned
    ''' deliberately.
    ''' </summary>
    Friend WithEvents mnuArrowWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCylinder5 As TextBox
    Friend WithEvents txtCylinder4 As TextBox
    Friend WithEvents lblThrow4 As Label
    Friend WithEvents lblThrow3 As Label
    Friend WithEvents lblThrow2 As Label
    Friend WithEvents txtCylinder1 As TextBox
    Friend WithEvents txtCylinder0 As TextBox
    Friend WithEvents lblThrow1 As Label
    Friend WithEvents txtFrame As TextBox
    Friend WithEvents txtDriver As TextBox
    Friend WithEvents mnuConfigOpts As ContextMenuStrip
    Friend WithEvents mnuCopyTo As ToolStripMenuItem
    Friend WithEvents mnuCopyToAll As ToolStripMenuItem
    Friend WithEvents mnuSwapWith As ToolStripMenuItem
    Friend WithEvents mnuCancelDrop As ToolStripMenuItem
    Friend WithEvents cmbSetAllOutput As ComboBox
    Friend WithEvents cmbSetAllInput As ComboBox
    Friend WithEvents AutomaticUpdater1 As wyDay.Controls.AutomaticUpdater
    Friend WithEvents txtErrorsFound As Windows.Forms.TextBox
    Friend WithEvents ucPerfAvgPistonVel As UnitConversion.UnitConvert
    Friend WithEvents ucPerfMaxLoad As UnitConversion.UnitConvert
    Friend WithEvents ucPerfTorque As UnitConversion.UnitConvert
    Friend WithEvents lblTorque As Windows.Forms.Label
    Friend WithEvents ucPerfFlow As UnitConversion.UnitConvert
    Friend WithEvents ucPerfLoad As UnitConversion.UnitConvert
    Friend WithEvents lblErrorsFound As Windows.Forms.Label
    Friend WithEvents gridStgPerf As Windows.Forms.DataGridView
    Friend WithEvents gridThrowsPerf As Windows.Forms.DataGridView
    Friend WithEvents mnuSendArrowPerfFile As ToolStripMenuItem

    ''' <summary>
    ''' Numeric fields here start at 0 and Boolean fields start at False until something assigns
    ''' them.
    ''' </summary>
    Private _resultCount As Integer
    Private _designPointCount As Integer
    Private _isModelDirty As Boolean
    Private _pistonVelocity As Single
    Private _torqueValue As Single
    Private _flowValue As Single
    Private _loadValue As Single
    Private _criticalPressure As Single
    Private _criticalTemperature As Single
    Private _dischargePressureValue As Single
    Private _suctionPressureValue As Single
    Private _previousTab As Integer
    Private _isLoading As Boolean
    Private _isAdjusting As Boolean
    Private _isDirty As Boolean
    Private _recentFileCount As Integer
    Private _recentPlaceCount As Integer
    Private _isEmailEnabled As Boolean
    ''' <summary>
    ''' This starts at 0, which is also the first valid position in a zero-based list, so 0 alone
    ''' cannot mean that nothing is selected. The same holds for _frameIndex and _driverIndex.
    ''' </summary>
    Private _caseIndex As Integer
    Private _isCaseLocked As Boolean
    Private _isDesignPointsValid As Boolean
    Private _frameIndex As Integer
    Private _driverIndex As Integer
    Private _isAutoSizing As Boolean
    Private _isPlotRendering As Boolean
    Private _cylinderCount As Integer
    ''' <summary>
    ''' Starts as Nothing, not an empty string, so a test for no current file must allow for
    ''' Nothing.
    ''' </summary>
    Private _currentFileName As String
    Private _isFirstRun As Boolean
    Private _isSaving As Boolean
    Private _frameBoxHeight As Integer
    ''' <summary>
    ''' Uses the dialog filter format of a description, a pipe, then a wildcard pattern; more pairs
    ''' would be appended after another pipe.
    ''' </summary>
    Private Const FileDialogFilter As String = "Contoso Engine Performance Software (*.aeps)|*.aeps"
    Private Const DefaultExtension As String = ".aeps"
    ''' <summary>
    ''' Graphics and Bitmap hold unmanaged GDI+ resources, so any old instance should be disposed
    ''' before one of these fields is replaced.
    ''' </summary>
    Private _graphics As Graphics
    Private _plotBitmap As Bitmap
    ''' <summary>
    ''' The two points are structures that default to (0,0), so they hold no real position until a
    ''' drag sets them.
    ''' </summary>
    Private _isDragging As Boolean
    Private _dragStartPoint As Point
    Private _dragEndPoint As Point
    Private _curvesBitmap As Bitmap
    Private Const DefaultStageCount As Integer = 6
    ''' <summary>
    ''' Declared without a size, this array stays Nothing until code assigns one, so it must not be
    ''' indexed before then.
    ''' </summary>
    Private _stageCountArray As Integer()
End Class
