Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends that the unloading choices (cmbUnloadingHW, or a case's unloading codes) have unloaded
    ''' in load step 1, by kernel cylinder slot and end (0 head, 1 crank). Only these are loaded
    ''' again, so the ends the model build unloads for lack of valves stay unloaded.
    ''' </summary>
    Private _unloadedEnds(12, 1) As Boolean

#Region "Performance point"

    ''' <summary>
    ''' Sends the performance tab's inputs (speed, Ps, Pd, Ts per stage, VVCP per throw, unloading
    ''' per throw) to the kernel, calculates the point and shows the results.
    ''' </summary>
    Private Sub runl_ReComputePerformance()
        Dim ts(5), vvcp(5) As Single
        Dim unloading(5) As Integer
        Dim i As Integer

        If SharedData.KernelControl.NumberOfStages < 1 Then Exit Sub
        computer_is_calculating(True)
        For i = 0 To 5
            ts(i) = CType(SharedData.FindControlByName(Panel22, "ucPerfTs" & CStr(i + 1)), UnitConversion.UnitConvert).ReturnValue
            vvcp(i) = CType(SharedData.FindControlByName(Panel22, "ucPerfVVCP" & CStr(i + 1)), UnitConversion.UnitConvert).ReturnValue
            unloading(i) = CType(SharedData.FindControlByName(Panel22, "cmbUnloadingHW" & CStr(i)), ComboBox).SelectedIndex
        Next
        CalculatePoint(ucPerfSpeed.ReturnValue, ucPerfPs.ReturnValue, ucPerfPd.ReturnValue, ts, vvcp, unloading)
        ShowPerformanceResults()
        ' A search keeps the busy state until it has finished.
        If Not _isAdjusting Then computer_is_calculating(False)
    End Sub

    ''' <summary>
    ''' Calculates one point: speed in rpm, pressures in psig, ts(0..5) in deg F per stage,
    ''' vvcp(0..5) in inches of pocket travel per throw, unloading(0..5) per throw (0 double acting,
    ''' 1 head end unloaded, 2 crank end unloaded, 3 both, -1 not set).
    ''' </summary>
    Private Sub CalculatePoint(ByVal speed As Single, ByVal ps As Single, ByVal pd As Single,
                               ByVal ts() As Single, ByVal vvcp() As Single, ByVal unloading() As Integer)
        Dim stage, throwNum, heCyl, ceCyl As Integer
        Dim vvp As eRCM_Kernel.VVPType

        With SharedData.KernelControl
            .ACI_ChangeSpeed(speed)
            .ACI_ChangeOperatingConditionsTs1Ps1PdN(ts(0), ps, pd)
            For stage = 2 To .NumberOfStages
                .ACI_ChangeSuctTempF(ts(stage - 1), stage, True)
            Next

            For throwNum = 1 To .NumberOfThrows
                heCyl = CInt(.ThrowInfo(throwNum, 128))
                ceCyl = CInt(.ThrowInfo(throwNum, 133))
                If heCyl > 0 And Not .ACI_ThrowLeftBlank(throwNum) Then
                    vvp = .CompressorModel.Cylinders(heCyl).HE.VVP
                    If vvp.Present And vvp.Stroke > 0 Then
                        vvp.PercentOpen = Math.Max(0, Math.Min(100, 100 * vvcp(throwNum - 1) / vvp.Stroke))
                    End If
                    SetEndUnloaded(heCyl, 0, unloading(throwNum - 1) = 1 Or unloading(throwNum - 1) = 3)
                    SetEndUnloaded(ceCyl, 1, unloading(throwNum - 1) = 2 Or unloading(throwNum - 1) = 3)
                End If
            Next

            .ACI_SetErrorsFound(0)
            .ACI_CalcSinglePoint(1, True, True)
        End With
    End Sub

    Private Sub SetEndUnloaded(ByVal cylinder As Integer, ByVal cylEnd As Integer, ByVal unloaded As Boolean)
        If cylinder < 1 Or cylinder > 12 Then Exit Sub
        With SharedData.KernelControl.CompressorModel.LoadSteps(1).Cylinders(cylinder)
            If unloaded Then
                If cylEnd = 0 Then .HEDeactivated = True Else .CEDeactivated = True
                _unloadedEnds(cylinder, cylEnd) = True
            ElseIf _unloadedEnds(cylinder, cylEnd) Then
                If cylEnd = 0 Then .HEDeactivated = False Else .CEDeactivated = False
                _unloadedEnds(cylinder, cylEnd) = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the kernel's last calculated point: the unit figures, the stage, throw and cylinder
    ''' grids and the errors found.
    ''' </summary>
    Private Sub ShowPerformanceResults()
        Dim stage, throwNum, row, cylEnd, cyl As Integer
        Dim value, acfm, swept As Single
        Dim ce As eRCM_Kernel.CylinderEndType

        With SharedData.KernelControl
            ucPerfLoad.ReturnValue = CSng(.ACI_SinglePointUnitBHP())
            ucPerfFlow.ReturnValue = CSng(.ACI_FlowPerStage(1))
            ucPerfMaxLoad.ReturnValue = CSng(.ACI_FrameMaxAllowedBHP())
            If ucPerfMaxLoad.ReturnValue > 0 Then
                ucPerfTorque.ReturnValue = 100 * ucPerfLoad.ReturnValue / ucPerfMaxLoad.ReturnValue
            Else
                ucPerfTorque.ReturnValue = 0
            End If
            ' Mean piston speed: two strokes per revolution, stroke in inches.
            ucPerfAvgPistonVel.ReturnValue = CSng(2 * .ACI_FrameStroke() * .ACI_CurrentRPM() / 12)
            txtErrorsFound.Text = .BriefEnglishErrors(.ACI_ErrorsFound())

            For stage = 1 To 6
                For row = 0 To gridStgPerf.RowCount - 1
                    gridStgPerf.Item(stage, row).Value = ""
                Next
                If stage <= .NumberOfStages Then
                    gridStgPerf.Item(stage, 0).Value = Format(ucPerfFlow.Convert(CSng(.StageInfo(stage, 1)), UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "######0.00")
                    gridStgPerf.Item(stage, 1).Value = Format(ucPerfFlow.Convert(CSng(.StageInfo(stage, 2)), UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "######0.00")
                    gridStgPerf.Item(stage, 2).Value = Format(ucPerfFlow.Convert(CSng(.StageInfo(stage, 4)), UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", SharedData.InputTemperatureUnit), "######0.0")
                    gridStgPerf.Item(stage, 3).Value = Format(.StageInfo(stage, 5), "0.0000")
                    gridStgPerf.Item(stage, 4).Value = Format(.StageInfo(stage, 6), "0.0000")
                    gridStgPerf.Item(stage, 5).Value = Format(.StageInfo(stage, 7), "0.0000")
                    gridStgPerf.Item(stage, 6).Value = Format(.StageInfo(stage, 8), "#0.0000")
                    gridStgPerf.Item(stage, 7).Value = Format(ucPerfFlow.Convert(CSng(.StageInfo(stage, 26) - .AtmPress), UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "######0.00")
                    gridStgPerf.Item(stage, 8).Value = Format(ucPerfFlow.Convert(CSng(.StageInfo(stage, 22) - .AtmPress), UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "######0.00")
                    gridStgPerf.Item(stage, 9).Value = Format(ucPerfFlow.Convert(CSng(.ACI_BHPPerCompressor(stage)), UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "######0.00")
                    gridStgPerf.Item(stage, 10).Value = Format(ucPerfFlow.Convert(CSng(.ACI_CompressorFlow(stage)), UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "######0.00")
                End If
            Next

            acfm = 0
            For throwNum = 1 To 6
                For row = 0 To gridThrowsPerf.RowCount - 1
                    gridThrowsPerf.Item(throwNum, row).Value = ""
                Next
                For row = 2 * throwNum - 2 To 2 * throwNum - 1
                    For stage = 1 To gridCylPerf.ColumnCount - 1
                        gridCylPerf.Item(stage, row).Value = ""
                    Next
                Next
                If throwNum <= .NumberOfThrows AndAlso .ThrowInfo(throwNum, 128) > 0 AndAlso Not .ACI_ThrowLeftBlank(throwNum) Then
                    gridThrowsPerf.Item(throwNum, 0).Value = Format(ucPerfFlow.Convert(CSng(.CompressorModel.Cylinders(CInt(.ThrowInfo(throwNum, 128))).HE.BoreDiam), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "##0.00") &
                        "/" & Format(ucPerfFlow.Convert(CSng(.CompressorModel.Cylinders(CInt(.ThrowInfo(throwNum, 133))).CE.BoreDiam), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "##0.00")
                    gridThrowsPerf.Item(throwNum, 1).Value = CStr(.ACI_CylinderStage(CInt(.ThrowInfo(throwNum, 128)))) & "/" & CStr(.ACI_CylinderStage(CInt(.ThrowInfo(throwNum, 133))))
                    ' "value unit", as the report reads the rod loads back.
                    gridThrowsPerf.Item(throwNum, 2).Value = Format(ucPerfFlow.Convert(CSng(.ThrowInfo(throwNum, 12)), UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit), "########0.0") & " " & SharedData.InputForceUnit
                    gridThrowsPerf.Item(throwNum, 3).Value = Format(ucPerfFlow.Convert(CSng(.ThrowInfo(throwNum, 11)), UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit), "########0.0") & " " & SharedData.InputForceUnit
                    ' "<" marks a pin reversal below the frame's minimum.
                    value = CSng(.ThrowInfo(throwNum, 13))
                    gridThrowsPerf.Item(throwNum, 4).Value = If(value < .ACI_FrameMinDegreesOfReversal, "< ", "") & Format(value, "##0.0")

                    For cylEnd = 0 To 1
                        row = 2 * throwNum - 2 + cylEnd
                        cyl = CInt(.ThrowInfo(throwNum, If(cylEnd = 0, 128, 133)))
                        ce = If(cylEnd = 0, .CompressorModel.Cylinders(cyl).HE, .CompressorModel.Cylinders(cyl).CE)
                        swept = CSng(EndInfo(cyl, cylEnd, 26))
                        If swept > 0 Then
                            stage = .ACI_CylinderStage(cyl)
                            gridCylPerf.Item(1, row).Value = CStr(stage)
                            gridCylPerf.Item(2, row).Value = Format(ucPerfFlow.Convert(CSng(ce.BoreDiam), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "##0.000")
                            gridCylPerf.Item(3, row).Value = Format(ucPerfFlow.Convert(CSng(EndInfo(cyl, cylEnd, 1)), UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "######0.00")
                            gridCylPerf.Item(4, row).Value = Format(ucPerfFlow.Convert(CSng(EndInfo(cyl, cylEnd, 2)), UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "######0.00")
                            gridCylPerf.Item(5, row).Value = Format(ucPerfFlow.Convert(CSng(.StageInfo(stage, 21)), UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", SharedData.InputTemperatureUnit), "#####0.0")
                            If EndInfo(cyl, cylEnd, 20) <> 0 Then
                                gridCylPerf.Item(6, row).Value = Format(ucPerfFlow.Convert(CSng(EndInfo(cyl, cylEnd, 3)), UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", SharedData.InputTemperatureUnit), "#####0.0")
                                gridCylPerf.Item(7, row).Value = Format((EndInfo(cyl, cylEnd, 2) + .AtmPress) / (EndInfo(cyl, cylEnd, 1) + .AtmPress), "#0.000")
                            Else
                                gridCylPerf.Item(6, row).Value = "N/A"
                            End If
                            value = CSng(EndInfo(cyl, cylEnd, 44))
                            gridCylPerf.Item(8, row).Value = Format(value, "####0.00")
                            gridCylPerf.Item(9, row).Value = Format(100 * EndInfo(cyl, cylEnd, 6), "##0.0")
                            gridCylPerf.Item(10, row).Value = Format(100 * EndInfo(cyl, cylEnd, 7), "##0.0")
                            If .ACI_FrameBHPLimitPerThrow() > 0 Then
                                gridCylPerf.Item(11, row).Value = Format(100 * EndInfo(cyl, cylEnd, 5) / .ACI_FrameBHPLimitPerThrow(), "##0.0")
                            End If
                            ' Total clearance: the end's clearance plus the open share of its pocket.
                            If cylEnd = 0 And ce.VVP.Present Then
                                value += CSng(100 * ce.VVP.Volume * ce.VVP.PercentOpen / 100 / swept)
                            End If
                            gridCylPerf.Item(12, row).Value = Format(value, "####0.00")
                            gridCylPerf.Item(15, row).Value = Format(ucPerfAvgPistonVel.ReturnValue, "####0")
                            gridCylPerf.Item(16, row).Value = Format(ucPerfFlow.Convert(CSng(EndInfo(cyl, cylEnd, 5)), UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "######0.00")
                            gridCylPerf.Item(17, row).Value = Format(ucPerfFlow.Convert(CSng(EndInfo(cyl, cylEnd, 4)), UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "######0.000")
                            If stage = 1 Then acfm += CSng(EndInfo(cyl, cylEnd, 8))
                        Else
                            gridCylPerf.Item(6, row).Value = "N/A"
                        End If
                    Next
                End If
            Next
            lblPerfUnitActualFlow.Text = Format(acfm, "######0.0")
            lblPerfUnitActualFlowUnits.Text = "acfm"
        End With
    End Sub

    Private Function EndInfo(ByVal cylinder As Integer, ByVal cylEnd As Integer, ByVal column As Integer) As Double
        If cylEnd = 0 Then
            Return SharedData.KernelControl.HECylinderInfo(cylinder, column)
        End If
        Return SharedData.KernelControl.CECylinderInfo(cylinder, column)
    End Function

    ''' <summary>
    ''' Sets the VVCP of every throw of the stage that has one (Tag "V") to percentOpen % of its
    ''' travel, without calculating. Returns how many were set; 0 means the stage has no VVCP.
    ''' </summary>
    Private Function cp_SetVVCPsTo(ByVal stage As Integer, ByVal percentOpen As Single, Optional ByVal except As Control = Nothing) As Integer
        Dim throwNum As Integer
        Dim vvcp As UnitConversion.UnitConvert

        cp_SetVVCPsTo = 0
        For throwNum = 1 To SharedData.KernelControl.NumberOfThrows
            vvcp = CType(SharedData.FindControlByName(Panel22, "ucPerfVVCP" & CStr(throwNum)), UnitConversion.UnitConvert)
            If vvcp.Tag = "V" AndAlso ThrowStage(throwNum) = stage Then
                If vvcp IsNot except Then vvcp.ReturnValue = vvcp.Max * percentOpen / 100
                cp_SetVVCPsTo += 1
            End If
        Next
    End Function

    Private Function ThrowStage(ByVal throwNum As Integer) As Integer
        Return SharedData.KernelControl.ACI_CylinderStage(CInt(SharedData.KernelControl.ThrowInfo(throwNum, 128)))
    End Function

    ''' <summary>VVCP synchronisation chosen in the VVCP options menu: 0 none, 1 by stage, 2 all throws.</summary>
    Private Function cbForceMatch_i() As Integer
        If SyncVvcpAllMenuItem.Checked Then Return 2
        If SyncVvcpByStageMenuItem.Checked Then Return 1
        Return 0
    End Function

    Private Sub OnVvcpSyncClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DontSyncVvcpMenuItem.Click, SyncVvcpByStageMenuItem.Click, SyncVvcpAllMenuItem.Click
        DontSyncVvcpMenuItem.Checked = sender Is DontSyncVvcpMenuItem
        SyncVvcpByStageMenuItem.Checked = sender Is SyncVvcpByStageMenuItem
        SyncVvcpAllMenuItem.Checked = sender Is SyncVvcpAllMenuItem
    End Sub

    ''' <summary>Busy state of a calculation: the wait cursor while busy. Safe to call repeatedly.</summary>
    Private Sub computer_is_calculating(ByVal busy As Boolean)
        If busy Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Shows the VVCP openings a search chose and brings the curves up to date. Calculates nothing.
    ''' </summary>
    Private Sub DrawScreenPlots(ByVal vvcp1Pct As Single, ByVal vvcp2Pct As Single)
        Dim throwNum As Integer
        Dim vvcp As UnitConversion.UnitConvert

        For throwNum = 1 To SharedData.KernelControl.NumberOfThrows
            vvcp = CType(SharedData.FindControlByName(Panel22, "ucPerfVVCP" & CStr(throwNum)), UnitConversion.UnitConvert)
            If vvcp.Tag = "V" And ThrowStage(throwNum) = 1 Then ToolTip1.SetToolTip(vvcp, "VVCP " & Format(vvcp1Pct, "##0.00") & "% open")
            If vvcp.Tag = "V" And ThrowStage(throwNum) = 2 Then ToolTip1.SetToolTip(vvcp, "VVCP " & Format(vvcp2Pct, "##0.00") & "% open")
        Next
        If pnlPlots.Visible Then DrawMarker(True)
    End Sub

    ''' <summary>The performance inputs recalculate the point, except while a search or a load sets them.</summary>
    Private Sub OnPerfInputChanged() Handles ucPerfPs.TextAltered, ucPerfPd.TextAltered, ucPerfSpeed.TextAltered,
            ucPerfTs1.TextAltered, ucPerfTs2.TextAltered, ucPerfTs3.TextAltered, ucPerfTs4.TextAltered, ucPerfTs5.TextAltered, ucPerfTs6.TextAltered,
            cmbUnloadingHW0.SelectedIndexChanged, cmbUnloadingHW1.SelectedIndexChanged, cmbUnloadingHW2.SelectedIndexChanged,
            cmbUnloadingHW3.SelectedIndexChanged, cmbUnloadingHW4.SelectedIndexChanged, cmbUnloadingHW5.SelectedIndexChanged
        If _isAdjusting Or _isLoading Or _isPlotRendering Or tabMaster.SelectedIndex <> 3 Then Exit Sub
        runl_ReComputePerformance()
        If pnlPlots.Visible Then DrawMarker(True)
    End Sub

    ''' <summary>With synchronising on, a VVCP change moves the other VVCPs of its stage (or all) to the same opening.</summary>
    Private Sub OnPerfVvcpChanged(ByVal sender As Object) Handles ucPerfVVCP1.TextAltered, ucPerfVVCP2.TextAltered, ucPerfVVCP3.TextAltered,
            ucPerfVVCP4.TextAltered, ucPerfVVCP5.TextAltered, ucPerfVVCP6.TextAltered
        Dim vvcp As UnitConversion.UnitConvert = CType(sender, UnitConversion.UnitConvert)
        Dim stage As Integer

        If _isAdjusting Or _isLoading Or _isPlotRendering Or tabMaster.SelectedIndex <> 3 Then Exit Sub
        If cbForceMatch_i() > 0 And vvcp.Tag = "V" And vvcp.Max > 0 Then
            _isAdjusting = True
            For stage = 1 To SharedData.KernelControl.NumberOfStages
                If cbForceMatch_i() = 2 Or stage = ThrowStage(CInt(Strings.Right(vvcp.Name, 1))) Then
                    cp_SetVVCPsTo(stage, 100 * vvcp.ReturnValue / vvcp.Max, vvcp)
                End If
            Next
            _isAdjusting = False
        End If
        OnPerfInputChanged()
    End Sub

    Private Sub OnVvcpMeetFlowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVVCPMeetDesireFlow.Click
        ' A locked case keeps its VVCPs, as it keeps its speed.
        If chkLockCase.Checked Then
            Dim MsgBx As New ACI_Message_Box.ACIMsgBox
            MsgBx.Display("Unable to adjust speed/VVCP settings because the case is currently LOCKED.", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            Exit Sub
        End If
        AutoAdjustVvcp()
    End Sub

    ''' <summary>The rest of the driver: no derate rows, no motor, and the driver box shows that none is set.</summary>
    Private Sub cp_ClearDriverInfo(ByVal recalculate As Boolean)
        With SharedData.Project.CurrentDriver
            .IsEnabled = False
            .TableRows = 0
        End With
        UpdateDriverAndFrameInformation()
        If recalculate Then RefreshAll()
    End Sub

    ''' <summary>
    ''' Calculates every case listed on the cases tab (edits in the grid are taken first) and shows
    ''' its status, whether it runs, its load and its flow; then the performance tab's point again.
    ''' </summary>
    Private Sub RefreshAll()
        Dim r As Integer
        Dim load, flow, maxLoad As Single
        Dim errors As ULong
        Dim status As String

        If SharedData.KernelControl.NumberOfStages < 1 Then Exit Sub
        computer_is_calculating(True)
        Call CheckGridCasesForChanges()
        For r = 0 To gridCases.RowCount - 1
            If gridCases.Rows(r).Visible And Trim(SharedData.CaseSets(r).Title) <> "" Then
                With SharedData.CaseSets(r)
                    CalculatePoint(.Speed, .SuctionPressure, .DischargePressure, .SuctionTemps, .VvcpSettings, .Unloading)
                End With
                With SharedData.KernelControl
                    load = CSng(.ACI_SinglePointUnitBHP())
                    flow = CSng(.ACI_FlowPerStage(1))
                    maxLoad = CSng(.ACI_FrameMaxAllowedBHP())
                    errors = .ACI_ErrorsFound()
                    status = .BriefEnglishErrors(errors)
                End With
                If load > maxLoad * 1.001 Then status = If(errors = 0, "", status & ", ") & "Overload"
                gridCases.Item(1, r).Value = status
                gridCases.Item(2, r).Value = If(flow > 0 And load <= maxLoad * 1.001 And errors = 0, "Yes", "No")
                gridCases.Item(3, r).Value = Format(ucPerfFlow.Convert(load, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "######0.0")
                gridCases.Item(4, r).Value = Format(ucPerfFlow.Convert(flow, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "######0.000")
            End If
        Next
        runl_ReComputePerformance()
    End Sub

    ''' <summary>Back to the single point after the curves: the point on the screen is calculated again.</summary>
    Private Sub AutoFlow()
        runl_ReComputePerformance()
    End Sub

    ''' <summary>True while a search or a drawing of the curves is under way.</summary>
    Private Function tCheck() As Boolean
        Return _isAdjusting Or _isPlotRendering
    End Function

#End Region

#Region "Report helpers"

    ''' <summary>The text, in bold underlined italics when its number is above limit.</summary>
    Private Function FormatAgainstLimit(ByVal text As String, ByVal limit As Single) As String
        ' Val reads "%" as a type character, so it is dropped first.
        If Val(Replace(text, "%", "")) > limit Then Return "\b\ul\i " & text & "\b0\ul0\i0"
        Return text
    End Function

    ''' <summary>The text, in bold underlined italics when its number is below minimum.</summary>
    Private Function FormatAgainstMinimum(ByVal text As String, ByVal minimum As Single) As String
        If Val(Replace(text, "%", "")) < minimum Then Return "\b\ul\i " & text & "\b0\ul0\i0"
        Return text
    End Function

    ''' <summary>True when a cylinder of the throw belongs to the stage chosen for blow-through.</summary>
    Private Function IsBlowThruMode(ByVal throwNum As Integer) As Boolean
        Dim i, blowStage As Integer

        For i = 0 To mnuBlowThru.Items.Count - 1
            If CType(mnuBlowThru.Items(i), ToolStripMenuItem).Checked Then blowStage = i + 1
        Next
        With SharedData.KernelControl
            Return blowStage > 0 AndAlso (.ACI_CylinderRefStage(CInt(.ThrowInfo(throwNum, 128))) = blowStage Or
                                          .ACI_CylinderRefStage(CInt(.ThrowInfo(throwNum, 133))) = blowStage)
        End With
    End Function

    ''' <summary>A throw whose ends are described one by one: one that runs in blow-through.</summary>
    Private Function IsIndependentFrame(ByVal throwNum As Integer) As Boolean
        Return IsBlowThruMode(throwNum)
    End Function

#End Region

#Region "Curves"

    ''' <summary>
    ''' Draws the curves of the selected curve tab (flow or load against Ps or Pd), the axis labels
    ''' and the marker of the current point, and keeps the picture for the cursor line. fullRedraw
    ''' calculates the map again first.
    ''' </summary>
    Private Sub DrawMarker(ByVal fullRedraw As Boolean)
        Dim sweepPd As Boolean = tabCurves.SelectedIndex >= 2
        ' Curve tabs: flow against Ps, load against Ps, flow against Pd, load against Pd.
        Dim showFlow As Boolean = (tabCurves.SelectedIndex Mod 2 = 0)
        Dim xMin, xMax, yMin, yMax, xValue, yValue As Single
        Dim i As Integer

        _isPlotRendering = True
        If _plotBitmap Is Nothing OrElse _plotBitmap.Width <> pbCurves.Width OrElse _plotBitmap.Height <> pbCurves.Height Then
            If _graphics IsNot Nothing Then _graphics.Dispose()
            If _plotBitmap IsNot Nothing Then _plotBitmap.Dispose()
            _plotBitmap = New Bitmap(pbCurves.Width, pbCurves.Height)
            _graphics = Graphics.FromImage(_plotBitmap)
            pbCurves.Image = _plotBitmap
        End If

        With SharedData.KernelControl
            If fullRedraw Then
                .ACI_CalcFullMap(sweepPd)
                ' The map moved the kernel off the screen's point.
                runl_ReComputePerformance()
            End If

            _graphics.ResetTransform()
            _graphics.Clear(Color.White)
            DrawCurves(If(showFlow, 1, 0))
            _graphics.ResetTransform()

            If sweepPd Then
                xMin = CSng(.RangeInfo(1, 3)) : xMax = CSng(.RangeInfo(1, 4)) : xValue = ucPerfPd.ReturnValue
            Else
                xMin = CSng(.RangeInfo(1, 1)) : xMax = CSng(.RangeInfo(1, 2)) : xValue = ucPerfPs.ReturnValue
            End If
            If showFlow Then
                yMin = CSng(.ACI_FullMap(6, 0)) : yMax = CSng(.ACI_FullMap(7, 0)) : yValue = ucPerfFlow.ReturnValue
            Else
                yMin = CSng(.ACI_FullMap(4, 0)) : yMax = CSng(.ACI_FullMap(5, 0)) : yValue = ucPerfLoad.ReturnValue
            End If
        End With

        lblXAxisTitle.Text = If(sweepPd, "Discharge pressure", "Suction pressure")
        lblXAxisUnits.Text = SharedData.InputPressureUnit
        lblYAxisTitle.Text = If(showFlow, "Flow", "Load")
        lblYAxisUnits.Text = If(showFlow, SharedData.InputFlowUnit, SharedData.InputPowerUnit)
        For i = 0 To 5
            SharedData.FindControlByName(pnlPlots, "lblXAxis" & CStr(i)).Text =
                Format(ucPerfFlow.Convert(xMin + i * (xMax - xMin) / 5, UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit), "#####0.0")
            If showFlow Then
                SharedData.FindControlByName(pnlPlots, "lblYAxis" & CStr(i)).Text =
                    Format(ucPerfFlow.Convert(yMin + i * (yMax - yMin) / 5, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "####0.00")
            Else
                SharedData.FindControlByName(pnlPlots, "lblYAxis" & CStr(i)).Text =
                    Format(ucPerfFlow.Convert(yMin + i * (yMax - yMin) / 5, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "#####0")
            End If
        Next

        ' The current point: a red ring.
        If xMax > xMin And yMax > yMin Then
            Using markerPen As New Pen(Color.Red, 2)
                _graphics.DrawEllipse(markerPen, (xValue - xMin) / (xMax - xMin) * pbCurves.Width - 6,
                                      (yMax - yValue) / (yMax - yMin) * pbCurves.Height - 6, 12, 12)
            End Using
        End If

        If _curvesBitmap IsNot Nothing Then _curvesBitmap.Dispose()
        _curvesBitmap = CType(_plotBitmap.Clone(), Bitmap)
        DrawCursorLine(False)
        _isPlotRendering = False
    End Sub

    ''' <summary>
    ''' Draws the vertical cursor at _dragStartPoint.X (pnlPlots coordinates) and shows the load and
    ''' flow of the map at it. fullRedraw first puts back the picture without a cursor.
    ''' </summary>
    Private Sub DrawCursorLine(ByVal fullRedraw As Boolean)
        Dim x As Integer = _dragStartPoint.X - pbCurves.Location.X
        Dim point As Integer
        Dim load, flow As Double

        If _graphics Is Nothing Then Exit Sub
        _graphics.ResetTransform()
        If fullRedraw And _curvesBitmap IsNot Nothing Then _graphics.DrawImage(_curvesBitmap, 0, 0)
        If x >= 0 And x <= pbCurves.Width Then
            Using cursorPen As New Pen(Color.Red, 1)
                cursorPen.DashStyle = Drawing2D.DashStyle.Dash
                _graphics.DrawLine(cursorPen, x, 0, x, pbCurves.Height)
            End Using
            With SharedData.KernelControl
                point = CInt(x / pbCurves.Width * .ACI_MaxResolution)
                load = .ACI_FullMapYBHP(point, 1)
                flow = .ACI_FullMapYFlow(point, 1)
                If load = SharedData.NoValueSentinel Then
                    lblPerfLoad.Text = "" : lblPerfFlow.Text = "" : lblPerfTorque.Text = ""
                Else
                    lblPerfLoad.Text = Format(ucPerfFlow.Convert(CSng(load), UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "######0.0") & " " & SharedData.InputPowerUnit
                    lblPerfFlow.Text = Format(ucPerfFlow.Convert(CSng(Math.Abs(flow)), UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "######0.000") & " " & SharedData.InputFlowUnit
                    If .ACI_FrameMaxAllowedBHP() > 0 Then lblPerfTorque.Text = Format(100 * load / .ACI_FrameMaxAllowedBHP(), "##0.0") & " %"
                End If
            End With
        End If
        pbCurves.Refresh()
    End Sub

    Private Sub OnCurvesMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pbCurves.MouseDown
        If e.Button <> MouseButtons.Left Or _curvesBitmap Is Nothing Then Exit Sub
        _isDragging = True
        _dragStartPoint.X = e.X + pbCurves.Location.X
        DrawCursorLine(True)
    End Sub

    Private Sub OnCurvesMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pbCurves.MouseMove
        If Not _isDragging Then Exit Sub
        _dragStartPoint.X = Math.Max(0, Math.Min(pbCurves.Width, e.X)) + pbCurves.Location.X
        DrawCursorLine(True)
    End Sub

    ''' <summary>Letting go of the cursor makes its pressure the point's Ps (or Pd) and moves the marker there.</summary>
    Private Sub OnCurvesMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pbCurves.MouseUp
        Dim fraction As Single

        If Not _isDragging Then Exit Sub
        _isDragging = False
        _dragEndPoint = _dragStartPoint
        If chkLockCase.Checked Then Exit Sub
        fraction = CSng((_dragEndPoint.X - pbCurves.Location.X) / pbCurves.Width)
        With SharedData.KernelControl
            If tabCurves.SelectedIndex >= 2 Then
                ucPerfPd.ReturnValue = CSng(.RangeInfo(1, 3) + fraction * (.RangeInfo(1, 4) - .RangeInfo(1, 3)))
            Else
                ucPerfPs.ReturnValue = CSng(.RangeInfo(1, 1) + fraction * (.RangeInfo(1, 2) - .RangeInfo(1, 1)))
            End If
        End With
        runl_ReComputePerformance()
        DrawMarker(False)
    End Sub

    Private Sub OnCurveTabChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCurves.SelectedIndexChanged
        If pnlPlots.Visible And Not _isPlotRendering Then DrawMarker(True)
    End Sub

#End Region

End Class
