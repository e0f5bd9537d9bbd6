' Handles user interaction on the curve-plot form: choosing a cylinder, switching between
' pressure-volume and crank-angle axes, tracking a crosshair over the plot, and trying out per-end
' valve, clearance and pressure-drop inputs. Selecting a cylinder snapshots its twelve kernel
' inputs into _conditionValues and the matching input controls, recalculates the kernel single
' point, copies 361 volume/pressure samples into the angle series and redraws. Edits to the inputs
' flow through ApplyDynAnalysisInputs, which writes them to the kernel, recalculates and redraws,
' then writes the snapshot back. Mouse down and move feed UpdateCrossHair, which converts the
' pointer to graph units and calls DrawCrossHairs over the cached plot image.
Imports eRCM_Kernel

Imports UnitConversion

Partial Public Class CurvePlotForm
    Inherits Form

    ''' <summary>
    ''' Applies the cylinder chosen on scrollCylNum. An above-range value is clamped back onto the
    ''' scroll bar and nothing else happens on that pass. Otherwise the kernel is pointed at the
    ''' cylinder, its inputs are snapshotted and shown, the operating point is recalculated and the
    ''' curves are redrawn.
    ''' </summary>
    Private Sub UpdateCylinderSelection()

        Dim lngNewCylToGraph As Integer

        lngNewCylToGraph = scrollCylNum.Value

        If lngNewCylToGraph > SharedData.KernelControl.NumberOfCylinders Then
            scrollCylNum.Value = SharedData.KernelControl.NumberOfCylinders
        Else
            SharedData.KernelControl.ACI_SetCylinderToGraph(lngNewCylToGraph)
            ' The label shows the kernel's throw number for the cylinder, not the scroll index
            ' itself.
            lblCylNum.Text = "Cylinder: #" & SharedData.KernelControl.ACI_CylindersThrowNum(lngNewCylToGraph)
            ' For tandem cylinders the index parity picks the label: an even index such as 4 gives
            ' Outboard, and an odd one such as 3 gives Inboard.
            If SharedData.KernelControl.ACI_CylinderIsTandem(lngNewCylToGraph) = True Then
                Dim ThisCylNum As Integer = lngNewCylToGraph Mod 2
                If ThisCylNum = 0 Then
                    lblOutInboard.Text = "Outboard"
                Else
                    lblOutInboard.Text = "Inboard"
                End If
                lblOutInboard.Visible = True
            Else
                lblOutInboard.Visible = False
            End If

            ' Held True only while this method redraws, and set back to False right after
            ' RedrawCurves.
            _convertAxisLabels = True

            With SharedData.KernelControl

                ' Slots 0-3 hold the head-end resistance factors and 4-7 the crank-end ones. Slots
                ' 8-9 hold head- and crank-end clearance, and 10-11 the head- and crank-end volume
                ' values. ApplyDynAnalysisInputs writes these slots back into the kernel to undo
                ' trial edits, so the slot order must match in both methods.
                _conditionValues(0) = CSng(.HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactSuctAct1))
                ucDynAnalysis0.ReturnValue = _conditionValues(0)

                _conditionValues(1) = CSng(.HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactSuctDeact1))
                ucDynAnalysis1.ReturnValue = _conditionValues(1)

                _conditionValues(2) = CSng(.HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactDischAct1))
                ucDynAnalysis2.ReturnValue = _conditionValues(2)

                _conditionValues(3) = CSng(.HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactDischDiact1))
                ucDynAnalysis3.ReturnValue = _conditionValues(3)

                _conditionValues(4) = CSng(.CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactSuctAct1))
                ucDynAnalysis4.ReturnValue = _conditionValues(4)

                _conditionValues(5) = CSng(.CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactSuctDeact1))
                ucDynAnalysis5.ReturnValue = _conditionValues(5)

                _conditionValues(6) = CSng(.CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactDischAct1))
                ucDynAnalysis6.ReturnValue = _conditionValues(6)

                _conditionValues(7) = CSng(.CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactDischDiact1))
                ucDynAnalysis7.ReturnValue = _conditionValues(7)

                _conditionValues(8) = CSng(.HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffClr1))
                ucDynAnalysis8.ReturnValue = _conditionValues(8)

                _conditionValues(9) = CSng(.CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffClr1))
                ucDynAnalysis9.ReturnValue = _conditionValues(9)

                _conditionValues(10) = CSng(.HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffVol3))
                ucDynAnalysis10.ReturnValue = _conditionValues(10)

                _conditionValues(11) = CSng(.CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffVol3))
                ucDynAnalysis11.ReturnValue = _conditionValues(11)

                ' Ratio of connecting-rod length to stroke; for example, a rod of 30 over a stroke
                ' of 10 gives 3.0.
                _crankRatio = CSng(.ACI_FrameConnRodLength() / .ACI_FrameStroke())
                ' The error count is cleared before recalculating, so ACI_ErrorsFound below
                ' reflects only this run.
                .ACI_SetErrorsFound(0)

                ' Recalculation runs in this order: load-step clearances; operating conditions
                ' from stage 1 suction temperature and pressure and the last stage's discharge
                ' pressure; load-step pressures; suction temperature for stages 2 onward; then the
                ' single-point calculation. ApplyDynAnalysisInputs repeats the same sequence.
                .ACI_ImplementLoadStepClrs(_cylinderCount)

                .ACI_ChangeOperatingConditionsTs1Ps1PdN(.StageInfo(1, eRCM_KernelControl.ACI_InputConstantEnum._ACI_TS_F1), .StageInfo(1, eRCM_KernelControl.ACI_InputConstantEnum._ACI_PS_G1), .StageInfo(.NumberOfStages, eRCM_KernelControl.ACI_InputConstantEnum._ACI_PD_G1))

                .ACI_ImplementLoadStepPressures(_cylinderCount)
                ' Starts at 2 because stage 1 suction temperature was already passed in the call
                ' above; with a single stage the loop body does not run.
                For intLclStageCtr As Integer = 2 To .NumberOfStages
                    .ACI_ChangeSuctTempF(.StageInfo(intLclStageCtr, eRCM_KernelControl.ACI_InputConstantEnum._ACI_TS_F1), intLclStageCtr, True)
                Next

                .ACI_CalcSinglePoint(_cylinderCount, True, True)

                If .ACI_ErrorsFound <> 0 Then
                    lblInvalidOptCond.Visible = True
                Else
                    lblInvalidOptCond.Visible = False
                End If

                Dim intLclData As Integer
                Dim sngLclVol As Single
                Dim sngLclPres As Single

                ' Samples 0 through 360 inclusive, so both series need at least 361 elements;
                ' volume goes to _angleSeriesA and pressure to _angleSeriesB.
                For intLclData = 0 To 360
                    .RetrievePVData(intLclData, sngLclVol, sngLclPres)
                    _angleSeriesA(intLclData) = sngLclVol
                    _angleSeriesB(intLclData) = sngLclPres
                Next intLclData

            End With

            Call RedrawCurves()

            _convertAxisLabels = False

        End If


    End Sub

    ''' <summary>
    ''' Runs on a mouse click on either card radio button and relabels the five X-axis ticks:
    ''' quarters of swept volume for the PV card, 90-degree steps of crank angle otherwise.
    ''' </summary>
    Private Sub UpdateAxisLabels(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radioPVCard.MouseClick, radioPTCard.MouseClick

        If radioPVCard.Checked = True Then
            lblXAxis0.Text = "0%"
            lblXAxis1.Text = "25%"
            lblXAxis2.Text = "50%"
            lblXAxis3.Text = "75%"
            lblXAxis4.Text = "100%"
            lblXAxisTitle.Text = "Percent Swept Volume"
            Label2.Text = "Swept Volume at Crosshair:"
        Else
            lblXAxis0.Text = "0 °"
            lblXAxis1.Text = "90 °"
            lblXAxis2.Text = "180 °"
            lblXAxis3.Text = "270 °"
            lblXAxis4.Text = "360 °"
            lblXAxisTitle.Text = "Crank Angle"
            Label2.Text = "Crank Angle at Crosshair:"
        End If

        ' The crosshair readouts are zeroed because their old X values belong to the other axis.
        ucYCrossHair.ReturnValue = 0.0
        ucXCrossHair.ReturnValue = 0.0

        Call RedrawCurves()

    End Sub

    ''' <summary>
    ''' Any pressed button (a non-zero Button) inside the picture box, edges included, moves the
    ''' crosshair.
    ''' </summary>
    Private Sub HandleCurvesMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCurves.MouseDown

        Dim ptMouse As Point
        ptMouse.X = e.X
        ptMouse.Y = e.Y

        If e.Button > 0 And ptMouse.X >= 0 And ptMouse.X <= pbCurves.Width And ptMouse.Y <= pbCurves.Height And ptMouse.Y >= 0 Then
            Call UpdateCrossHair(ptMouse.X, ptMouse.Y)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same bounds and button test as the mouse-down handler, so the crosshair follows the
    ''' pointer only while a button is held.
    ''' </summary>
    Private Sub HandleCurvesMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCurves.MouseMove

        Dim ptMouse As Point
        ptMouse.X = e.X
        ptMouse.Y = e.Y

        If e.Button > 0 And ptMouse.X >= 0 And ptMouse.X <= pbCurves.Width And ptMouse.Y <= pbCurves.Height And ptMouse.Y >= 0 Then
            Call UpdateCrossHair(ptMouse.X, ptMouse.Y)
        End If

    End Sub

    ''' <summary>
    ''' Converts a pointer position on pbCurves into graph values for the readouts and redraws the
    ''' crosshair. intX and intY set where the lines are drawn, while the readout values come from
    ''' the current screen MousePosition.
    ''' </summary>
    Private Sub UpdateCrossHair(ByVal intX As Integer, ByVal intY As Integer)

        Dim sngMin As Single
        Dim sngMax As Single
        Dim sngMinRange As Single
        Dim sngMaxRange As Single
        Dim p As PointF

        ' No crosshair is drawn while the blank-throw label is showing.
        If lblBlankThrow.Visible = True Then Exit Sub

        ' The crosshair X is kept in _lastMousePoint.X and the Y in _startPoint.Y, both offset
        ' into form coordinates by the picture box location; DrawCrossHairs subtracts that
        ' location again. The other two coordinates are left as they were.
        _lastMousePoint.X = intX + pbCurves.Location.X
        _lastMousePoint.Y = _lastMousePoint.Y
        _startPoint.X = _startPoint.X
        _startPoint.Y = intY + pbCurves.Location.Y

        ' The Y range comes from the top and bottom axis labels, converted from the current input
        ' pressure unit to psiG; label text that does not parse counts as zero.
        sngMaxRange = CSng(ucXCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis4.Text), UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG"))
        sngMinRange = CSng(ucXCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis0.Text), UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG"))

        ' X runs from 0 to 1 (swept-volume fraction) on the PV card and from 0 to 360 degrees
        ' otherwise.
        sngMin = 0.0
        If radioPVCard.Checked Then
            sngMax = 1.0!
        Else
            sngMax = 360.0!
        End If

        ' _plotWidth and _plotHeight hold the screen position of the last handled pointer, and
        ' both zero means none yet. If the pointer has not moved since then, the method exits
        ' without redrawing.
        If _plotWidth = 0 And _plotHeight = 0 Then
            p = SharedData.ClientToGraphPoint(pbCurves.PointToClient(MousePosition), pbCurves, sngMin, sngMax, sngMinRange, sngMaxRange)
        Else
            If (Math.Abs(MousePosition.X - _plotWidth) > 0) Or (Math.Abs(MousePosition.Y - _plotHeight) > 0) Then
                p = SharedData.ClientToGraphPoint(pbCurves.PointToClient(MousePosition), pbCurves, sngMin, sngMax, sngMinRange, sngMaxRange)
            Else
                Exit Sub
            End If
        End If

        ' PV fractions are shown as percent, and every readout is rounded to one decimal through
        ' Format; for example, p.X of 0.4237 gives 42.37, formatted as "42.4" and stored as 42.4.
        If radioPVCard.Checked = True Then
            ucXCrossHair.ReturnValue = CSng(Format(p.X * 100, "###0.0"))
        Else
            ucXCrossHair.ReturnValue = CSng(Format(p.X, "###0.0"))
        End If
        ucYCrossHair.ReturnValue = CSng(Format(p.Y, "###0.0"))

        _plotWidth = MousePosition.X
        _plotHeight = MousePosition.Y

        Call DrawCrossHairs(True)

    End Sub

    ''' <summary>
    ''' Draws the crosshair onto _curveGraphics. With blnFullRedraw, the white background and the
    ''' cached plot image are repainted first, wiping any earlier crosshair; without it, the lines
    ''' are drawn over what is already there.
    ''' </summary>
    Private Sub DrawCrossHairs(Optional ByVal blnFullRedraw As Boolean = False)

        Dim pt As Point

        ' Transforms are reset so the lines land in plain picture-box pixels, whatever transform
        ' earlier drawing left behind.
        _curveGraphics.ResetTransform()

        _axisPen.ResetTransform()

        If blnFullRedraw Then
            _curveGraphics.Clear(Color.White)
            _curveGraphics.DrawImage(_cachedImage, 0, 0)
        End If

        ' The pen is set up on every call because the circle step below leaves it solid.
        _axisPen.Width = 1.0!
        _axisPen.DashStyle = Drawing2D.DashStyle.Dash
        _axisPen.DashPattern = New Single() {5.0F, 5.0F}
        _axisPen.Color = Color.Red

        ' Vertical dashed line at the crosshair X, running from the Y held in _lastMousePoint down
        ' to the bottom edge.
        pt.X = _lastMousePoint.X - pbCurves.Location.X
        pt.Y = _lastMousePoint.Y - pbCurves.Location.Y
        _curveGraphics.DrawLine(_axisPen, pt.X, pt.Y, pt.X, pbCurves.Height)

        ' Horizontal dashed line at the crosshair Y, running from the X held in _startPoint to the
        ' right edge.
        pt.X = _startPoint.X - pbCurves.Location.X
        pt.Y = _startPoint.Y - pbCurves.Location.Y
        _curveGraphics.DrawLine(_axisPen, pt.X, pt.Y, pbCurves.Width, pt.Y)

        _axisPen.DashStyle = Drawing2D.DashStyle.Solid
        ' A solid 16-pixel circle, shifted 8 pixels up and left so it is centred on the crosshair
        ' intersection.
        pt.X = _lastMousePoint.X - pbCurves.Location.X - 8
        pt.Y = _startPoint.Y - pbCurves.Location.Y - 8
        _curveGraphics.DrawEllipse(_axisPen, pt.X, pt.Y, 16, 16)

        ' Refresh repaints the picture box immediately, so the change shows during a drag.
        pbCurves.Refresh()

    End Sub

    ''' <summary>
    ''' Previews trial inputs: the input controls are written into the kernel for the graphed
    ''' cylinder, the point is recalculated and the curves redrawn. The snapshot in _conditionValues
    ''' is then written back, so the kernel keeps its stored inputs. Does nothing until _dataLoaded
    ''' is set, or while _isRefreshing is set.
    ''' </summary>
    Private Sub ApplyDynAnalysisInputs()

        Dim intLclStageCtr As Integer

        If _dataLoaded = True Then
            If _isRefreshing = False Then

                With SharedData.KernelControl

                    ' Controls 0-3 go to the head end and 4-7 to the crank end, matching the slot
                    ' order used in UpdateCylinderSelection.
                    .ACI_SetCylEndResFactSuctAct(.ACI_CylinderToGraph(), ucDynAnalysis0.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactSuctDeact(.ACI_CylinderToGraph(), ucDynAnalysis1.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactDischAct(.ACI_CylinderToGraph(), ucDynAnalysis2.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactDischDiact(.ACI_CylinderToGraph(), ucDynAnalysis3.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactSuctAct(.ACI_CylinderToGraph(), ucDynAnalysis4.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndResFactSuctDeact(.ACI_CylinderToGraph(), ucDynAnalysis5.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndResFactDischAct(.ACI_CylinderToGraph(), ucDynAnalysis6.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndResFactDischDiact(.ACI_CylinderToGraph(), ucDynAnalysis7.ReturnValue, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)

                    'START SEPCIAL HANDLER
                    .ACI_SetCylinderEndEffClr(.ACI_CylinderToGraph(), Math.Max(CDbl(ucDynAnalysis8.ReturnValue), 0.001) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    ' Like the head-end call just before it, the crank-end clearance percentage is
                    ' floored at 0.001 and divided by 100, so 0 becomes 0.00001 and 12.5 becomes
                    ' 0.125.
                    .ACI_SetCylinderEndEffClr(.ACI_CylinderToGraph(), Math.Max(CDbl(ucDynAnalysis9.ReturnValue), 0.001) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    ' Load-step clearances are taken from the kernel's stored clearance for each
                    ' end rather than from the controls, also divided by 100.
                    .ACI_SetLSCylEndEffClr(_cylinderCount, .ACI_CylinderToGraph(), .HECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffClr1) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetLSCylEndEffClr(_cylinderCount, .ACI_CylinderToGraph(), .CECylinderInfo(.ACI_CylinderToGraph(), eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffClr1) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)

                    ' Control 10 sets the drop into each end and control 11 the drop out of each
                    ' end, for head and crank end alike, each converted from percent to a
                    ' fraction.
                    .ACI_SetCylEndPercentPressDrpIntoThisEnd(.ACI_CylinderToGraph(), ucDynAnalysis10.ReturnValue / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndPercentPressDrpOutThisEnd(.ACI_CylinderToGraph(), ucDynAnalysis11.ReturnValue / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndPercentPressDrpIntoThisEnd(.ACI_CylinderToGraph(), ucDynAnalysis10.ReturnValue / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndPercentPressDrpOutThisEnd(.ACI_CylinderToGraph(), ucDynAnalysis11.ReturnValue / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    'END SEPCIAL HANDLER

                    .ACI_ChangeSuctPressG(.StageInfo(CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), eRCM_KernelControl.ACI_InputConstantEnum._ACI_PS_G1), CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), True)
                    ' The cylinder's stage suction pressure (the call above) and discharge
                    ' pressure are re-applied from their stored StageInfo values; the stage number
                    ' comes from ACI_CylinderStage.
                    .ACI_ChangeDischPressG(.StageInfo(CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), eRCM_KernelControl.ACI_InputConstantEnum._ACI_PD_G1), CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), False)

                    ' Same recalculation sequence as in UpdateCylinderSelection, so the error
                    ' label reflects the trial inputs.
                    .ACI_SetErrorsFound(0)
                    .ACI_ImplementLoadStepClrs(_cylinderCount)
                    .ACI_ChangeOperatingConditionsTs1Ps1PdN(.StageInfo(1, eRCM_KernelControl.ACI_InputConstantEnum._ACI_TS_F1), .StageInfo(1, eRCM_KernelControl.ACI_InputConstantEnum._ACI_PS_G1), .StageInfo(.NumberOfStages, eRCM_KernelControl.ACI_InputConstantEnum._ACI_PD_G1))
                    .ACI_ImplementLoadStepPressures(_cylinderCount)

                    For intLclStageCtr = 2 To .NumberOfStages
                        .ACI_ChangeSuctTempF(.StageInfo(intLclStageCtr, eRCM_KernelControl.ACI_InputConstantEnum._ACI_TS_F1), intLclStageCtr, True)
                    Next

                    .ACI_CalcSinglePoint(_cylinderCount, True, True) 'Calculate the single point and rerun the pv to check for errors

                    If .ACI_ErrorsFound <> 0 Then
                        lblInvalidOptCond.Visible = True
                    Else
                        lblInvalidOptCond.Visible = False
                    End If

                    ' The redraw happens while the kernel still holds the trial inputs, before the
                    ' restore below.
                    Call RedrawCurves()

                    ' Restores the snapshot. The clearance restores skip the 0.001 floor, and the
                    ' load-step clearances are set to 0 rather than to their earlier values.
                    .ACI_SetCylEndResFactSuctAct(.ACI_CylinderToGraph(), _conditionValues(0), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactSuctDeact(.ACI_CylinderToGraph(), _conditionValues(1), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactDischAct(.ACI_CylinderToGraph(), _conditionValues(2), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactDischDiact(.ACI_CylinderToGraph(), _conditionValues(3), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndResFactSuctAct(.ACI_CylinderToGraph(), _conditionValues(4), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndResFactSuctDeact(.ACI_CylinderToGraph(), _conditionValues(5), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndResFactDischAct(.ACI_CylinderToGraph(), _conditionValues(6), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndResFactDischDiact(.ACI_CylinderToGraph(), _conditionValues(7), eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)

                    'START SPECIAL HANDLER
                    .ACI_SetCylinderEndEffClr(.ACI_CylinderToGraph(), _conditionValues(8) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylinderEndEffClr(.ACI_CylinderToGraph(), _conditionValues(9) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetLSCylEndEffClr(_cylinderCount, .ACI_CylinderToGraph(), 0.0, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetLSCylEndEffClr(_cylinderCount, .ACI_CylinderToGraph(), 0.0, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndPercentPressDrpIntoThisEnd(.ACI_CylinderToGraph(), _conditionValues(10) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndPercentPressDrpOutThisEnd(.ACI_CylinderToGraph(), _conditionValues(11) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Head_End)
                    .ACI_SetCylEndPercentPressDrpIntoThisEnd(.ACI_CylinderToGraph(), _conditionValues(10) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    .ACI_SetCylEndPercentPressDrpOutThisEnd(.ACI_CylinderToGraph(), _conditionValues(11) / 100, eRCM_KernelControl.ACI_HeadEndEnum._ACI_Crank_End)
                    'END SPECIAL HANDLER

                    .ACI_ChangeSuctPressG(.StageInfo(CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), eRCM_KernelControl.ACI_InputConstantEnum._ACI_PS_G1), CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), True)
                    ' The stage pressures are re-applied once more after the restore, with the
                    ' same arguments as before the recalculation.
                    .ACI_ChangeDischPressG(.StageInfo(CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), eRCM_KernelControl.ACI_InputConstantEnum._ACI_PD_G1), CInt(.ACI_CylinderStage(.ACI_CylinderToGraph())), False)

                End With

                ' Clearing this flag also lets OnUnitConverted run again, since it uses the same
                ' flag as a busy guard.
                _rawDataVisible = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the X-axis title flips _showCurves and redraws.
    ''' </summary>
    Private Sub ToggleDisplayMode(ByVal sender As System.Object, ByVal e As EventArgs) Handles lblXAxisTitle.DoubleClick

        _showCurves = Not _showCurves
        Call RedrawCurves()

    End Sub

#Region "DYNAMICS FORM HANDLER"

    ''' <summary>
    ''' Converts the five Y-axis labels from the previous input pressure unit to the unit just
    ''' chosen on the sender, and makes that unit the new SharedData.InputPressureUnit.
    ''' </summary>
    Private Sub OnUnitConverted(ByVal sender As Object)

        Dim ChangeUnits As UnitConversion.UnitConvert = CType(sender, UnitConversion.UnitConvert)
        Dim OldUnits As String

        ' _rawDataVisible stays set for the whole conversion, so a conversion raised while this
        ' one runs returns at once.
        If _rawDataVisible = True Then Exit Sub

        _rawDataVisible = True

        ucYCrossHair.DisplayUnit = ChangeUnits.DisplayUnit
        ' The old unit has to be captured before InputPressureUnit is overwritten, because every
        ' conversion below goes from the old unit to the new one.
        OldUnits = SharedData.InputPressureUnit
        SharedData.InputPressureUnit = ChangeUnits.DisplayUnit

        ' Each label is parsed (unparsable text counts as zero), converted and rewritten with two
        ' decimals; for example, 1234.5 becomes "1234.50".
        lblYAxis0.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis0.Text), UnitTypeEnum.TypePressure, OldUnits, SharedData.InputPressureUnit), "######0.00")
        lblYAxis1.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis1.Text), UnitTypeEnum.TypePressure, OldUnits, SharedData.InputPressureUnit), "######0.00")
        lblYAxis2.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis2.Text), UnitTypeEnum.TypePressure, OldUnits, SharedData.InputPressureUnit), "######0.00")
        lblYAxis3.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis3.Text), UnitTypeEnum.TypePressure, OldUnits, SharedData.InputPressureUnit), "######0.00")
        lblYAxis4.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis4.Text), UnitTypeEnum.TypePressure, OldUnits, SharedData.InputPressureUnit), "######0.00")

        SharedData.IsReady = True
        _rawDataVisible = False

    End Sub

    ''' <summary>
    ''' Copies the moved bar's integer position into its matching input control and previews the
    ''' change; bars exist for inputs 0-7 only.
    ''' </summary>
    Private Sub OnDynAnalysisScroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HSDynAnalysis0.Scroll, HSDynAnalysis1.Scroll, HSDynAnalysis2.Scroll, HSDynAnalysis3.Scroll, HSDynAnalysis4.Scroll, HSDynAnalysis5.Scroll, HSDynAnalysis6.Scroll, HSDynAnalysis7.Scroll

        Dim scrScrollBar As System.Windows.Forms.HScrollBar

        scrScrollBar = CType(sender, System.Windows.Forms.HScrollBar)

        If scrScrollBar Is HSDynAnalysis0 Then
            ucDynAnalysis0.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis1 Then
            ucDynAnalysis1.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis2 Then
            ucDynAnalysis2.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis3 Then
            ucDynAnalysis3.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis4 Then
            ucDynAnalysis4.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis5 Then
            ucDynAnalysis5.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis6 Then
            ucDynAnalysis6.ReturnValue = scrScrollBar.Value
        ElseIf scrScrollBar Is HSDynAnalysis7 Then
            ucDynAnalysis7.ReturnValue = scrScrollBar.Value
        End If

        Call ApplyDynAnalysisInputs()

    End Sub

    ''' <summary>
    ''' Pushes input values 0-7 back onto their bars. CInt rounds half to even, so 2.5 gives 2 and
    ''' 3.5 gives 4, and each value must lie within its bar's Minimum..Maximum or setting Value
    ''' throws. Setting Value from code does not raise Scroll, so this does not loop back into
    ''' OnDynAnalysisScroll.
    ''' </summary>
    Private Sub SyncScrollBarsFromValues()

        HSDynAnalysis0.Value = CInt(ucDynAnalysis0.ReturnValue)
        HSDynAnalysis1.Value = CInt(ucDynAnalysis1.ReturnValue)
        HSDynAnalysis2.Value = CInt(ucDynAnalysis2.ReturnValue)
        HSDynAnalysis3.Value = CInt(ucDynAnalysis3.ReturnValue)
        HSDynAnalysis4.Value = CInt(ucDynAnalysis4.ReturnValue)
        HSDynAnalysis5.Value = CInt(ucDynAnalysis5.ReturnValue)
        HSDynAnalysis6.Value = CInt(ucDynAnalysis6.ReturnValue)
        HSDynAnalysis7.Value = CInt(ucDynAnalysis7.ReturnValue)

    End Sub

    ''' <summary>
    ''' Pressing Enter in inputs 0-9 previews the change first and then realigns the bars to the
    ''' values.
    ''' </summary>
    Private Sub OnDynAnalysisChangedDeferred(ByVal sender As Object) Handles ucDynAnalysis0.EnterKeyPressed, ucDynAnalysis1.EnterKeyPressed, ucDynAnalysis2.EnterKeyPressed, ucDynAnalysis3.EnterKeyPressed, ucDynAnalysis4.EnterKeyPressed, ucDynAnalysis5.EnterKeyPressed, ucDynAnalysis6.EnterKeyPressed, ucDynAnalysis7.EnterKeyPressed, ucDynAnalysis8.EnterKeyPressed, ucDynAnalysis9.EnterKeyPressed

        Call ApplyDynAnalysisInputs()
        Call SyncScrollBarsFromValues()

    End Sub

    ''' <summary>
    ''' Leaving any of inputs 0-9 does the same as pressing Enter: preview, then bar sync.
    ''' </summary>
    Private Sub OnDynAnalysisValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ucDynAnalysis0.Leave, ucDynAnalysis1.Leave, ucDynAnalysis2.Leave, ucDynAnalysis3.Leave, ucDynAnalysis4.Leave, ucDynAnalysis5.Leave, ucDynAnalysis6.Leave, ucDynAnalysis7.Leave, ucDynAnalysis8.Leave, ucDynAnalysis9.Leave

        Call ApplyDynAnalysisInputs()
        Call SyncScrollBarsFromValues()

    End Sub

    ''' <summary>
    ''' Inputs 8-11 preview on every text change, with no bar sync because they have no bars. This
    ''' is the only handler that reacts to inputs 10 and 11.
    ''' </summary>
    Private Sub OnDynAnalysisUpdated(ByVal sender As Object) Handles ucDynAnalysis8.TextAltered, ucDynAnalysis9.TextAltered, ucDynAnalysis10.TextAltered, ucDynAnalysis11.TextAltered

        Call ApplyDynAnalysisInputs()

    End Sub

#End Region

End Class
