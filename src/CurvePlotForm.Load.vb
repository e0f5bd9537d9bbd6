Partial Public Class CurvePlotForm
    Inherits Form

    ''' <summary>
    ''' Sets up the drawing surface and the crosshair start, lowers the kernel resolution to one
    ''' degree (OnWindowClosing puts the user's degree back), draws the cylinder on the scroll bar
    ''' and only then lets the dynamic-analysis inputs recalculate.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Use Bitmap as the double buffer
        _crossHairBitmap = New Bitmap(pbCurves.Width, pbCurves.Height)
        pbCurves.Image = _crossHairBitmap
        _curveGraphics = Graphics.FromImage(pbCurves.Image)

        SharedData.KernelControl.ACI_SetNRL_Resolution(1)

        'Locate the x/y center of the graph image
        _lastMousePoint.X = pbCurves.Location.X + (pbCurves.Width / 2)
        _lastMousePoint.Y = pbCurves.Location.Y
        _startPoint.X = pbCurves.Location.X
        _startPoint.Y = pbCurves.Location.Y + (pbCurves.Height / 2)

        ' The bars cover the same range as their input boxes (the designer leaves them at 0-100), so
        ' SyncScrollBarsFromValues can take any value the boxes allow.
        Dim bars() As HScrollBar = {HSDynAnalysis0, HSDynAnalysis1, HSDynAnalysis2, HSDynAnalysis3, HSDynAnalysis4, HSDynAnalysis5, HSDynAnalysis6, HSDynAnalysis7}
        Dim boxes() As UnitConversion.UnitConvert = {ucDynAnalysis0, ucDynAnalysis1, ucDynAnalysis2, ucDynAnalysis3, ucDynAnalysis4, ucDynAnalysis5, ucDynAnalysis6, ucDynAnalysis7}
        For i As Integer = 0 To 7
            bars(i).Minimum = CInt(boxes(i).Min)
            bars(i).Maximum = CInt(boxes(i).Max) + bars(i).LargeChange - 1
        Next

        ' The cylinder scroll bar is joined here rather than with Handles: InitializeComponent moves
        ' it (Minimum 1) before there is anything to draw on. A value above the cylinder count is
        ' pulled back through this handler.
        AddHandler scrollCylNum.ValueChanged, AddressOf OnRefreshRequested

        Call UpdateCylinderSelection()
        Call SyncScrollBarsFromValues()

        _dataLoaded = True

        'Add an Event to convert the axis labels when the unit is changed
        AddHandler ucYCrossHair.UnitsChanged, AddressOf OnUnitConverted

    End Sub

End Class
