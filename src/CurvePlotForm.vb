' Declares the designer-side partial of a Windows Forms window for plotting curves. Its controls
' include a picture box, a cylinder-number scroll bar, crosshair X and Y unit-conversion boxes,
' head-end and crank-end check boxes, PT and PV card radio buttons, a print/copy/raw-data context
' menu, and printing components. Its fields hold plot state: bitmaps, a graphics surface, pens,
' mouse points and per-angle arrays. Dispose releases the component container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CurvePlotForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets handlers bind to their events through Handles
    ''' clauses, and Friend access lets other code in the assembly reach them.
    ''' </summary>
    Friend WithEvents pbCurves As System.Windows.Forms.PictureBox
    Friend WithEvents lblYAxisTitle As System.Windows.Forms.Label
    Friend WithEvents lblCylNum As System.Windows.Forms.Label
    Friend WithEvents scrollCylNum As System.Windows.Forms.HScrollBar
    Friend WithEvents ucXCrossHair As UnitConversion.UnitConvert
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucYCrossHair As UnitConversion.UnitConvert
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CrankEndCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HeadEndCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents radioPTCard As System.Windows.Forms.RadioButton
    Friend WithEvents radioPVCard As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPrintGraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopyGraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRawData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HSDynAnalysis7 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis6 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis5 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis4 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis3 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis2 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis1 As System.Windows.Forms.HScrollBar
    Friend WithEvents HSDynAnalysis0 As System.Windows.Forms.HScrollBar
    Friend WithEvents lblOutInboard As System.Windows.Forms.Label

    Public _cylinderCount As Integer

    Private _crankRatio As Single
    Private _showCurves As Boolean
    Private _rawDataVisible As Boolean
    ''' <summary>
    ''' In Visual Basic an array bound is the upper index, so this gives 12 elements, indexes 0
    ''' through 11.
    ''' </summary>
    Private _conditionValues() As Single = New Single(11) {}
    Private _dataLoaded As Boolean
    ''' <summary>
    ''' A bound of 360 gives 361 elements, so indexes 0 and 360 both exist, one slot per whole
    ''' degree.
    ''' </summary>
    Private _angleSeriesA() As Single = New Single(360) {}
    Private _angleSeriesB() As Single = New Single(360) {}
    Private _curveBitmap As Bitmap
    Private _convertAxisLabels As Boolean
    Private _curveGraphics As Graphics
    Private _crossHairBitmap As Bitmap
    Private _gridPen As Pen = New Pen(Brushes.LightGray, -1)
    Private _axisPen As Pen = New Pen(Brushes.Black, 2)
    Private _lastMousePoint As Point
    Private _startPoint As Point
    Private _cachedImage As Bitmap
    Private _isRefreshing As Boolean
    Public ShowDataAfterDialog As Boolean
    Public AngleStepMode As Integer
    Public IncludeHeader As Boolean
    Private _plotWidth As Integer
    Private _plotHeight As Integer

    ''' <summary>
    ''' Field initializers such as the arrays and pens run before this constructor body, so they
    ''' already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
