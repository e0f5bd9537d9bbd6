' Draws one cylinder's pressure curves into a picture box and handles copying, printing and
' exporting that plot. RedrawCurves works out a pressure range from the cylinder's two reference
' values and the sampled curve data, then writes or reads the five Y-axis labels. It clears and
' scales _curveGraphics, draws the head-end and crank-end series, and calls DrawMarkers.
' DrawMarkers reads its range back from those labels, so it must run after them. ConvertAngle maps
' crank angle to a 0–1 displacement fraction when the PV card is selected, and all plotting and
' export code shares that x axis.
Imports System.Drawing.Drawing2D
Imports ACI_Message_Box
Imports UnitConversion

Partial Public Class CurvePlotForm
    Inherits Form

    Public Sub RedrawCurves()
        Dim acm As New ACIMsgBox
        Dim maxPress As Single
        Dim minPress As Single
        Dim maxTemp As Single
        Dim minTemp As Single
        ' Custom dash lengths are in units of pen width, so these short dashes track the width set
        ' later.
        Dim tpdash() As Single = New Single() {0.005, 0.005, 0.005, 0.005}
        Dim px As Single
        Dim py As Single
        Dim c As Single
        Dim nextSpace As Single
        Dim i As Integer
        Dim j As Single
        ' Both cross-hair readouts are zeroed before every redraw.
        ucYCrossHair.ReturnValue = 0
        ucXCrossHair.ReturnValue = 0

        With SharedData.KernelControl
            'Continuous display
            maxTemp = Math.Max(.HECylinderInfo(.ACI_CylinderToGraph, 2), .CECylinderInfo(.ACI_CylinderToGraph, 2))
            ' The index 2 and index 1 values are the ones exported as Pd and Ps in
            ' CopyDataToClipboard; each takes the larger of head end and crank end.
            minTemp = Math.Max(.HECylinderInfo(.ACI_CylinderToGraph, 1), .CECylinderInfo(.ACI_CylinderToGraph, 1))
            ' The range pads half the Pd–Ps gap on each side, with the floor at -15: Pd 200 and Ps
            ' 50 give 275 and max(-25, -15) = -15.
            maxPress = maxTemp + (maxTemp - minTemp) / 2
            minPress = Math.Max(minTemp - (maxTemp - minTemp) / 2, -15)
            ' These start as sentinels; curvex collects the largest sample and curvey the
            ' smallest, across both ends.
            Dim curvex As Single = -999999
            Dim curvey As Single = 999999
            ' Angle 0 is not sampled here; a resolution of 5 reads 72 points, 5 through 360.
            For i = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
                .RetrievePVData(i, px, py)
                'Initialize
                If px > curvex Then curvex = px
                If py > curvex Then curvex = py
                If px < curvey Then curvey = px
                If py < curvey Then curvey = py
            Next
            maxPress = Math.Max(maxPress, curvex)
            ' Formatting to two decimals and parsing back rounds the bound before it becomes label
            ' text.
            maxPress = SharedData.ParseFloatOrZero(Format(maxPress, "########0.00"))
            minPress = Math.Min(minPress, curvey)
            minPress = SharedData.ParseFloatOrZero(Format(minPress, "########0.00"))
            ' A span under 10 is widened upward: min 3 and max 8 become 3 and 13.
            If maxPress - minPress < 10 Then
                maxPress = minPress + 10
            End If
            ' Four equal steps give the five label values minPress through maxPress.
            nextSpace = (maxPress - minPress) / 4
            ' When set, the labels are written from the computed range in the input unit;
            ' otherwise the existing label text is converted back to psiG and replaces the
            ' computed range.
            If _convertAxisLabels Then
                lblYAxis0.Text = Format(ucDynAnalysis0.Convert(minPress, UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "##,##0.00")
                lblYAxis1.Text = Format(ucDynAnalysis0.Convert(minPress + nextSpace, UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "##,##0.00")
                lblYAxis2.Text = Format(ucDynAnalysis0.Convert(minPress + 2 * nextSpace, UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "##,##0.00")
                lblYAxis3.Text = Format(ucDynAnalysis0.Convert(minPress + 3 * nextSpace, UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "##,##0.00")
                lblYAxis4.Text = Format(ucDynAnalysis0.Convert(maxPress, UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "##,##0.00")
            Else
                maxPress = ucDynAnalysis0.Convert(CSng(lblYAxis4.Text), UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                minPress = ucDynAnalysis0.Convert(CSng(lblYAxis0.Text), UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
            End If
            _curveGraphics.Clear(System.Drawing.Color.White)
            SharedData.DrawGrid(pbCurves, _curveGraphics, _gridPen, 4, 4)
            ' This test comes after the grid is drawn, so an empty range still shows a blank grid
            ' with the blank-throw label.
            If minPress >= maxPress Then
                lblBlankThrow.Visible = True
                pbCurves.Refresh()
                Exit Sub
            Else
                lblBlankThrow.Visible = False
            End If
            _axisPen.DashStyle = Drawing2D.DashStyle.Custom
            _axisPen.DashPattern = tpdash
            _axisPen.Width = 2
            Dim temp As Single
            ' The PV card scales x over 0..1 to match ConvertAngle's fraction; the time card
            ' scales x over 0..360 degrees.
            If radioPVCard.Checked = True Then
                SharedData.ScaleGraphics(pbCurves.Width, pbCurves.Height, _
                                 0, 1, maxPress, minPress, _curveGraphics, _axisPen)
                _axisPen.Color = Color.FromArgb(192, 0, 0)
                _curveGraphics.DrawLine(_axisPen, CSng(0), maxTemp, CSng(1), maxTemp)
                _axisPen.Color = Color.FromArgb(0, 192, 0)
                _curveGraphics.DrawLine(_axisPen, CSng(0), minTemp, CSng(1), minTemp)
            Else
                SharedData.ScaleGraphics(pbCurves.Width, pbCurves.Height, _
                                0, 360, maxPress, minPress, _curveGraphics, _axisPen)
                _axisPen.Color = Color.FromArgb(192, 0, 0)
                _curveGraphics.DrawLine(_axisPen, CSng(0), maxTemp, CSng(360), maxTemp)
                _axisPen.Color = Color.FromArgb(0, 192, 0)
                _curveGraphics.DrawLine(_axisPen, CSng(0), minTemp, CSng(360), minTemp)
            End If
            ' The pen is switched to solid after the dashed Pd and Ps lines are drawn.
            If Not .ACI_CylindersOmitted(.ACI_CylinderToGraph) Then
                _axisPen.DashStyle = Drawing2D.DashStyle.Solid
                If HeadEndCheckBox.Checked = True Then
                    _axisPen.Color = Color.Blue
                    .RetrievePVData(0, px, py)
                    _curveGraphics.DrawLine(_axisPen, ConvertAngle(CSng(0)), px, ConvertAngle(CSng(0)), px)
                    ' c and temp hold the previous point so each sample is joined to the one
                    ' before it.
                    c = ConvertAngle(CSng(0))
                    temp = px
                    For j = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
                        .RetrievePVData(j, px, py)
                        ' When _showCurves is set, each sample is a filled dot four scale units
                        ' wide; otherwise consecutive points are joined by line segments.
                        If _showCurves Then
                            _curveGraphics.FillEllipse(Brushes.Blue, ConvertAngle(j), px, SharedData.ScaleX * 4, SharedData.ScaleY * 4)
                        Else
                            _curveGraphics.DrawLine(_axisPen, c, temp, ConvertAngle(j), px)
                        End If
                        c = ConvertAngle(j) : temp = px
                    Next
                End If
                If CrankEndCheckBox.Checked = True Then
                    _axisPen.Color = Color.Magenta
                    .RetrievePVData(0, px, py)
                    _curveGraphics.DrawLine(_axisPen, ConvertAngle(CSng(0)), px, ConvertAngle(CSng(0)), px)
                    c = ConvertAngle(CSng(0))
                    ' The crank-end series uses the second output of RetrievePVData, while the
                    ' head end uses the first.
                    temp = py
                    For j = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
                        .RetrievePVData(j, px, py)
                        If _showCurves Then
                            _curveGraphics.FillEllipse(Brushes.Magenta, ConvertAngle(j), py, SharedData.ScaleX * 4, SharedData.ScaleY * 4)
                        Else
                            _curveGraphics.DrawLine(_axisPen, c, temp, ConvertAngle(j), py)
                        End If
                        c = ConvertAngle(j) : temp = py
                    Next
                End If
            End If
        End With
        DrawMarkers()
        ' The previous cached image is disposed before the cross-hair bitmap is cloned into its
        ' place.
        If _cachedImage IsNot Nothing Then _cachedImage.Dispose()
        _cachedImage = _crossHairBitmap.Clone
        DrawCrossHairs(False)
    End Sub

    Private Sub DrawMarkers()
        Dim maxPress As Single
        Dim minPress As Single
        Dim j As Single

        ' The range comes from the label text, so RedrawCurves must have set the labels first.
        maxPress = ucDynAnalysis0.Convert(CSng(lblYAxis4.Text), UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psig")
        minPress = ucDynAnalysis0.Convert(CSng(lblYAxis0.Text), UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psig")

        _axisPen.Width = 1
        ' PV scaling is used only when the range is non-zero; otherwise the 0..360 scaling applies
        ' even for the PV card.
        If radioPVCard.Checked = True And minPress <> maxPress Then
            SharedData.ScaleGraphics(pbCurves.Width, pbCurves.Height, _
                                              0, 1, maxPress, minPress, _curveGraphics, _axisPen)
        Else
            SharedData.ScaleGraphics(pbCurves.Width, pbCurves.Height, _
                                          0, 360, maxPress, minPress, _curveGraphics, _axisPen)
        End If
        Dim py As Single = CSng(0)
        Dim px As Single = CSng(0)
        With SharedData.KernelControl
            If Not .ACI_CylindersOmitted(.ACI_CylinderToGraph) Then
                .RetrievePVData(0, px, py)
                If HeadEndCheckBox.Checked Then
                    _axisPen.Color = Color.Blue
                    _curveGraphics.DrawLine(_axisPen, ConvertAngle(CSng(0)), px, ConvertAngle(CSng(0)), px)
                    For j = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
                        .RetrievePVData(j, px, py)
                        ' Offsetting by one scale unit and sizing at two centres each dot on the
                        ' point taken from _angleSeriesA at that angle.
                        _curveGraphics.FillEllipse(Brushes.Blue, _
                         ConvertAngle(j) - SharedData.ScaleX, _angleSeriesA(CInt(j)) - SharedData.ScaleY, _
                         SharedData.ScaleX * 2, SharedData.ScaleY * 2)
                    Next
                End If
                If CrankEndCheckBox.Checked = True Then
                    _axisPen.Color = Color.Magenta
                    .RetrievePVData(0, px, py)
                    _curveGraphics.DrawLine(_axisPen, ConvertAngle(CSng(0)), px, ConvertAngle(CSng(0)), px)
                    For j = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
                        .RetrievePVData(j, px, py)
                        _curveGraphics.FillEllipse(Brushes.Magenta, _
                             ConvertAngle(j) - SharedData.ScaleX, _angleSeriesB(CInt(j)) - SharedData.ScaleY, _
                             SharedData.ScaleX * 2, SharedData.ScaleY * 2)
                    Next
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Toggling either end's check box redraws the plot so the selected series appear.
    ''' </summary>
    Private Sub OnPlotMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HeadEndCheckBox.MouseClick, CrankEndCheckBox.MouseClick
        RedrawCurves()
    End Sub

    Private Sub OnCopyImageClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyGraph.Click
        Dim acm As New ACIMsgBox
        ' The whole form is captured, not only the plot box.
        System.Windows.Forms.Clipboard.SetImage(SharedData.CaptureControl(Me))
        acm.Display(SharedData.Translations.GetString("sPlotImgInClip"), 0, "Fabrikam Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
    End Sub

    Private Sub OnPrintClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintGraph.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A fresh capture is taken each time printing is confirmed, and the previous bitmap is
            ' disposed first.
            If _curveBitmap IsNot Nothing Then _curveBitmap.Dispose()
            _curveBitmap = SharedData.CaptureControl(Me)
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(20, 20, 20, 20)
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub OnPrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'single page print of curves
        e.Graphics.DrawImage(_curveBitmap, 0, 0)
    End Sub

    Private Sub OnShowContextMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlotOptions.Click
        ContextMenuStrip1.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' On close, the resolution is reset to ACI_PinRevUserDegree and the kernel arrays plus every
    ''' throw's inertia arrays, 1 to NumberOfThrows, are flagged for recomputation.
    ''' </summary>
    Private Sub OnWindowClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SharedData.KernelControl.ACI_SetNRL_Resolution(SharedData.KernelControl.ACI_PinRevUserDegree)
        SharedData.KernelControl.ACI_SetNeedToRedoArrays(True)
        For i = 1 To SharedData.KernelControl.NumberOfThrows
            SharedData.KernelControl.ACI_SetThrowsRedoInertiaArrays(i, True)
        Next
    End Sub

    Private Sub OnRawDataClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRawData.Click
        Dim acm As New ACIMsgBox
        Dim optionsForm As New RawDataOptionsForm

        ' Answering No to the confirmation cancels the export before the options dialog opens.
        If acm.Display(SharedData.Translations.GetString("sCurveRawData"), 4, "Fabrikam Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The dialog gets this form as Settings; ShowDataAfterDialog, IncludeHeader and
        ' AngleStepMode are read only after the dialog closes.
        optionsForm.Settings = Me
        optionsForm.ShowDialog(Me)
        optionsForm.Dispose()
        If ShowDataAfterDialog Then
            CopyDataToClipboard()
        End If
    End Sub

    Private Sub CopyDataToClipboard()
        Dim headPress, crankPress As Single
        Dim i, increment As Integer
        Dim strOutput, strRow As String
        Dim acm As New ACIMsgBox, acipe As eRCM_Kernel.eRCM_KernelControl
        acipe = SharedData.KernelControl
        strOutput = ""
        strRow = ""
        ' The header block lists cylinder, card type, Pd and Ps, then the column titles for the
        ' checked ends.
        If IncludeHeader Then
            strOutput = "Header:" + vbNewLine
            strOutput = strOutput + "Cylinder No.: " + Chr(9) + CStr(acipe.ACI_CylinderToGraph) + vbNewLine
            If radioPVCard.Checked Then
                strOutput = strOutput + "Card Type:" + Chr(9) + "Pressure-Volume (% Swept Volume) Card" + vbNewLine
            Else
                strOutput = strOutput + "Card Type:" + Chr(9) + "Pressure-Time (Crank Angle) Card" + vbNewLine
            End If
            headPress = Math.Max(acipe.HECylinderInfo(acipe.ACI_CylinderToGraph, 2), _
            acipe.CECylinderInfo(acipe.ACI_CylinderToGraph, 2))
            strOutput = strOutput + "Pd: " + Chr(9) + Format(headPress, "###0.0") + Chr(9) + " psig" + vbNewLine
            headPress = Math.Max(acipe.HECylinderInfo(acipe.ACI_CylinderToGraph, 1), _
            acipe.CECylinderInfo(acipe.ACI_CylinderToGraph, 1))
            strOutput = strOutput + "Ps: " + Chr(9) + Format(headPress, "###0.0") + vbNewLine
            strOutput = strOutput + vbNewLine + vbNewLine

            'create the grid
            If radioPVCard.Checked Then
                strOutput = strOutput + "Swept Volume (%)" + Chr(9)
            Else
                strOutput = strOutput + "Crank Angle (deg)" + Chr(9)
            End If
            If HeadEndCheckBox.Checked Then
                strOutput = strOutput + "Head End"
                If CrankEndCheckBox.Checked Then
                    strOutput = strOutput + Chr(9) + "Crank End"
                End If
                strOutput = strOutput + vbNewLine
            ElseIf CrankEndCheckBox.Checked Then
                strOutput = strOutput + "Crank End" + vbNewLine
            Else
                ' With a header requested and neither end checked, the method leaves without
                ' copying anything.
                Exit Sub
            End If
        Else
            strOutput = ""
        End If
        ' Step mode 0, 1 or any other value gives 1, 5 or 10 degrees, that is 360, 72 or 36 rows.
        If AngleStepMode = 0 Then
            increment = 1
        ElseIf AngleStepMode = 1 Then
            increment = 5
        Else
            increment = 10
        End If
        ' Rows start at 0 and stop before 360, unlike the plot loops, which run from the
        ' resolution up to 360.
        For i = 0 To 359 Step increment
            If radioPVCard.Checked Then
                ' On the PV card the first column is ConvertAngle times 100, a percentage: angle
                ' 180 gives 100.00.
                strRow = Format(ConvertAngle(i) * 100, "##0.00") + Chr(9)
            Else
                strRow = Format(i, "##0") + Chr(9)
            End If
            acipe.RetrievePVData(i, headPress, crankPress)
            If HeadEndCheckBox.Checked Then
                strRow = strRow + Format(headPress, "####0.00")
                If CrankEndCheckBox.Checked Then
                    strRow = strRow + Chr(9) + Format(crankPress, "####0.00")
                End If
            Else
                strRow = strRow + Format(crankPress, "####0.00")
            End If
            strRow = strRow + vbNewLine
            strOutput = strOutput + strRow
        Next
        System.Windows.Forms.Clipboard.SetText(strOutput)
        acm.Display(SharedData.Translations.GetString("sDataInClip"), 0, "Fabrikam Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
        acipe = Nothing
    End Sub

    ''' <summary>
    ''' Implements the slider-crank displacement formula: at 0 degrees v = 0.5 + r - 0.5 - r = 0,
    ''' and at 180 degrees v = 0.5 + r + 0.5 - r = 1.
    ''' </summary>
    Private Function ConvertAngle(ByVal angle As Single) As Single
        ' calculates the percent of displacement if required.  otherwise returns the crank angle
        Dim v, rToRad As Single
        ' This is pi/180, the degrees-to-radians factor.
        rToRad = 0.017453292
        If radioPVCard.Checked Then
            v = 0.5 + _crankRatio - 0.5 * Math.Cos(angle * rToRad) - _
               Math.Sqrt(_crankRatio ^ 2 - 0.25 * Math.Pow(Math.Sin(angle * rToRad), 2))
        Else
            v = angle
        End If
        ConvertAngle = v
    End Function

    Private Sub OnRefreshRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        ' _isRefreshing is true only while UpdateCylinderSelection runs and is cleared as soon as
        ' it returns.
        _isRefreshing = True
        UpdateCylinderSelection()
        _isRefreshing = False
    End Sub
End Class
