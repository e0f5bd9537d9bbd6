Partial Public Class MainForm
    Inherits Form

#Region "Auto-Adjust VVCPs / Speed for Flow objective"

    Private Sub AutoAdjustVvcp(Optional ByVal one_stage_flowrate_mmscfd As Single = -1)
        'to achieve the desired flow rate with better power efficiency for each frame

        Dim dDesiredFlow_1stage As Single
        ' A value of -1 marks that no valid setting has been found yet. Both values must
        ' differ from -1 before the fine-tuning passes run.
        Dim bestVVCP1_sofar As Single                   'VVCPs of 1st stage in percentage
        Dim bestVVCP2_sofar As Single                   '2nd stage VVCPs in percentage
        Dim best_difference As Single                   'difference between achieved flow and desiredflow for the best condition
        Dim try_change2 As Boolean                      'if a change in the 2nd stage VVCP setting will be made at all
        Dim try_change1 As Boolean                      'if a change in the 1st stage VVCP setting will be made at all
        Dim dVVCP_1stg_1 As Single                      'current VVCP1 setting
        Dim dVVCP_2stg As Single                        'current VVCP2 setting
        Dim this_difference As Single                   'difference between achieved flow and desired for each setting
        Dim sInput As String                            'text entered by the user
        Dim dTempVVCP As Single                         'temporary variable

        Dim InputBx As New ACI_Message_Box.ACIInputBox
        Dim MsgBx As New ACI_Message_Box.ACIMsgBox

        ' The search sets each stage's VVCP on its own, so it refuses to run while synching is
        ' on.
        If cbForceMatch_i() = 2 Then
            MsgBx.Display("You must turn VVCP Synching OFF prior to auto-adjusting.", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            Exit Sub
        End If

        'if there's no provided value (top-level call to this)
        If one_stage_flowrate_mmscfd = -1 Then
            sInput = InputBx.Display("Enter desired flow (" & SharedData.InputFlowUnit & ").", "Northwind Compression", SharedData.Translations.GetString("sOk"), CStr(0), Nothing, Nothing, False) 'capture input
            dDesiredFlow_1stage = CSng(ucPerfFlow.Convert(SharedData.ParseFloatOrZero(sInput), UnitConversion.UnitTypeEnum.TypeFlowRate, SharedData.InputFlowUnit, "MMscfd"))
            ' A blank or unparsable entry converts to 0, and both are treated as a cancelled
            ' prompt before any state is changed.
            If Trim(sInput) = "" Or dDesiredFlow_1stage = 0 Then
                'cancelled the form
                Exit Sub
            End If
        Else
            dDesiredFlow_1stage = one_stage_flowrate_mmscfd
        End If

        ' This flag is raised only after the early exits, so a cancelled prompt never leaves
        ' it set.
        _isAdjusting = True
        bestVVCP1_sofar = -1
        bestVVCP2_sofar = -1
        best_difference = 99999999

        try_change2 = True
        try_change1 = True

        ' The coarse grid is VVCP2 at 0, 25, 50, 75 and 100 against VVCP1 at 0 to 100 in steps
        ' of 10, so it runs at most 5 x 11 = 55 recomputes.
        For dVVCP_2stg = 0 To 100 Step 25
            'try the 2nd stage VVCP setting
            try_change2 = cp_SetVVCPsTo(2, dVVCP_2stg) <> 0
            For dVVCP_1stg_1 = 0 To 100 Step 10
                'try the first stage setting
                try_change1 = cp_SetVVCPsTo(1, dVVCP_1stg_1) <> 0

                runl_ReComputePerformance()

                '//Check for success.
                'if flow is larger than zero, BHP OK and no errors detected
                If SharedData.KernelControl.ACI_FlowPerStage(1) > 0 And SharedData.KernelControl.ACI_SinglePointUnitBHP() <= SharedData.KernelControl.ACI_FrameMaxAllowedBHP() * 1.001 And SharedData.KernelControl.ACI_ErrorsFound() = 0 Then

                    this_difference = CSng(Math.Abs(dDesiredFlow_1stage - SharedData.KernelControl.ACI_FlowPerStage(1)))

                    'if we're closer to the flowrate
                    If this_difference < best_difference Then
                        'keep track of it for later
                        best_difference = this_difference
                        bestVVCP1_sofar = dVVCP_1stg_1
                        bestVVCP2_sofar = dVVCP_2stg
                        'if this is the best we can do
                        If best_difference < 0.00175 * dDesiredFlow_1stage Then
                            'don't bother to iterate through the rest of the VVCPs
                            Exit For
                        End If
                    End If
                End If

                If try_change1 = False Then
                    Exit For
                End If
            Next dVVCP_1stg_1

            'the flow is good enough, stop the outer loop too
            If best_difference < 0.00175 * dDesiredFlow_1stage Then Exit For
            'if we don't need to keep changing the VVCP2, then stop the loop
            If try_change2 = False Then Exit For
        Next dVVCP_2stg

        '// Set to the BEST values that we saved away and fine-tune them.
        If bestVVCP1_sofar <> -1 And bestVVCP2_sofar <> -1 Then

            'we assume that 1st stage VVCP should start at at least 5% open
            cp_SetVVCPsTo(2, bestVVCP2_sofar)

            dTempVVCP = bestVVCP1_sofar
            ' Clamping to 5 keeps the ±5 window from going below 0%. A coarse best of 0 gives
            ' a window of 0 to 10 in 1% steps.
            If dTempVVCP < 5 Then
                dTempVVCP = 5
            End If

            'do fine-tuning
            best_difference = 99999999
            '//VVCP percentage selection plus or minus 5%.
            For dVVCP_1stg_1 = dTempVVCP - 5 To dTempVVCP + 5
                'set the VVCP
                try_change1 = cp_SetVVCPsTo(1, dVVCP_1stg_1) <> 0

                runl_ReComputePerformance()
                '//Check for success.
                If SharedData.KernelControl.ACI_FlowPerStage(1) > 0 And SharedData.KernelControl.ACI_SinglePointUnitBHP() <= SharedData.KernelControl.ACI_FrameMaxAllowedBHP() * 1.001 And SharedData.KernelControl.ACI_ErrorsFound() = 0 Then

                    this_difference = CSng(Math.Abs(dDesiredFlow_1stage - SharedData.KernelControl.ACI_FlowPerStage(1)))

                    If this_difference < best_difference Then
                        best_difference = this_difference
                        bestVVCP1_sofar = dVVCP_1stg_1

                        'if the setting is good enough
                        If best_difference < 0.00175 * dDesiredFlow_1stage Then
                            'then exit the loop completely
                            Exit For
                        End If
                    End If

                End If

                If try_change1 = False Then
                    Exit For
                End If
            Next dVVCP_1stg_1

            'now fine-tune the VVCP1 in quarter steps
            cp_SetVVCPsTo(2, bestVVCP2_sofar)
            dTempVVCP = bestVVCP1_sofar
            ' The quarter-step pass keeps best_difference from the previous pass, so it moves
            ' VVCP1 only if it beats that result. Clamping to 1 keeps its window of 9 points
            ' from going below 0%.
            If dTempVVCP < 1 Then
                dTempVVCP = 1
            End If
            For dVVCP_1stg_1 = dTempVVCP - 1 To dTempVVCP + 1 Step 0.25
                'set the VVCP
                try_change1 = cp_SetVVCPsTo(1, dVVCP_1stg_1) <> 0

                'recompute the performance
                runl_ReComputePerformance()

                If SharedData.KernelControl.ACI_FlowPerStage(1) > 0 And SharedData.KernelControl.ACI_SinglePointUnitBHP() <= SharedData.KernelControl.ACI_FrameMaxAllowedBHP() * 1.001 And SharedData.KernelControl.ACI_ErrorsFound() = 0 Then

                    this_difference = CSng(Math.Abs(dDesiredFlow_1stage - SharedData.KernelControl.ACI_FlowPerStage(1)))

                    If this_difference < best_difference Then
                        best_difference = this_difference
                        bestVVCP1_sofar = dVVCP_1stg_1

                        'if the setting is good enough
                        If best_difference < 0.00175 * dDesiredFlow_1stage Then
                            'then exit the loop completely
                            Exit For
                        End If
                    End If

                End If

                If try_change1 = False Then
                    Exit For
                End If
            Next dVVCP_1stg_1

            '// (a) Set the 2nd stage VVCP to found value.
            cp_SetVVCPsTo(2, bestVVCP2_sofar)

            '// (b) Set the 1st stage VVCP to found value.
            cp_SetVVCPsTo(1, bestVVCP1_sofar)

            '// (c) Recalculate
            runl_ReComputePerformance()
            DrawScreenPlots(bestVVCP1_sofar, bestVVCP2_sofar)

            'if, after all that work, the adjusted VVCPs still didn't work
            If Math.Abs((dDesiredFlow_1stage / SharedData.KernelControl.ACI_FlowPerStage(1)) - 1) > 0.05 Then
                MsgBx.Display("Flow Objective not full achieved. Further adjusting VVCPs can lead to operating issues.", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            End If

        Else
            'no best combination has been found.
            cp_SetVVCPsTo(2, 0)
            cp_SetVVCPsTo(1, 0)
            runl_ReComputePerformance()
            DrawScreenPlots(0, 0)
            MsgBx.Display("Failed to adjust 1st (and 2nd) stage VVCPs to safely achieve desired flow.", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)

        End If
        '//Done.
        _isAdjusting = False
        computer_is_calculating(False)

    End Sub

    ''' <summary>
    ''' Attended calls prompt for the flow and always return 0. Unattended calls return the best
    ''' coarse speed, or -1 when no speed passed the checks.
    ''' </summary>
    Public Function AdjustSpeedToFlow(ByVal Unattended As Boolean, ByVal dFlowObjForAutoAdjustSpeed As Single) As Single

        Dim fldesired As Double     'desired flow (for 1 stage)
        Dim bestDiff2 As Double
        Dim bestRPM As Double
        Dim iTempRPM As Single  'current RPM value
        Dim curRPM As Single    'current rpm as starting value
        Dim MinSpeed1, MaxSpeed1, MinSpeed2, MaxSpeed2 As Single
        Dim idx As Single
        Dim MsgBx As New ACI_Message_Box.ACIMsgBox
        Dim InputBx As New ACI_Message_Box.ACIInputBox

        If Not Unattended Then
            'capture input
            Dim dTempVar As String = InputBx.Display("Enter desired Flow Rate (" & SharedData.InputFlowUnit & ").", "Northwind Compression", SharedData.Translations.GetString("sOk"), "0", Nothing, Nothing, False)
            fldesired = CDbl(ucPerfFlow.Convert(SharedData.ParseFloatOrZero(dTempVar), UnitConversion.UnitTypeEnum.TypeFlowRate, SharedData.InputFlowUnit, "MMscfd"))
            'cancelled the form
            If Trim(dTempVar) = "" Or fldesired = 0 Then
                Return 0
            End If
        Else
            'no prompting necessary
            fldesired = dFlowObjForAutoAdjustSpeed
        End If

        _isAdjusting = True

        bestDiff2 = 99999999
        bestRPM = -1
        ' The starting speed is kept so the display can be restored when no speed in the range
        ' is valid.
        curRPM = CSng(SharedData.KernelControl.ACI_CurrentRPM())
        With SharedData.KernelControl
            MinSpeed1 = CSng(.RangeInfo(1, 5))
            MaxSpeed1 = CSng(.RangeInfo(1, 6))
            ' The coarse search covers the full speed range in 5 rpm steps, so a 900 to 1200
            ' rpm range costs 61 recomputes.
            For iTempRPM = MinSpeed1 To MaxSpeed1 Step 5  'global search is 5 rpm increment

                ' Errors are cleared before each recompute so that a failure at an earlier
                ' speed does not reject this one.
                .ACI_SetErrorsFound(0)
                ucPerfSpeed.DisplayValue = iTempRPM
                runl_ReComputePerformance()

                'if the results are OK
                If SharedData.KernelControl.ACI_FlowPerStage(1) > 0 And .ACI_SinglePointUnitBHP() <= .ACI_FrameMaxAllowedBHP() * 1.005 And .ACI_ErrorsFound() = 0 Then
                    'if the gas flow for the 1st stage is closer
                    If Math.Abs(SharedData.KernelControl.ACI_FlowPerStage(1) - fldesired) < bestDiff2 Then
                        bestRPM = iTempRPM
                        bestDiff2 = Math.Abs(SharedData.KernelControl.ACI_FlowPerStage(1) - fldesired)
                    End If
                End If

            Next iTempRPM

            'if, within all that work, none of the results were valid
            If bestRPM = -1 Then
                If Not Unattended Then
                    MsgBx.Display("No valid speed found to achieve specified Flow Rate!", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                End If
                _isAdjusting = False

                ucPerfSpeed.DisplayValue = curRPM
                runl_ReComputePerformance()
            Else
                'do another check sweep
                If Not Unattended Then
                    ' Only attended runs refine the result, in 1 rpm steps within ±15 rpm of
                    ' the coarse best, clipped to the speed range.
                    MinSpeed2 = CSng(Math.Max(bestRPM - 15, .RangeInfo(1, 5)))
                    MaxSpeed2 = CSng(Math.Min(bestRPM + 15, .RangeInfo(1, 6)))
                    For idx = MinSpeed2 To MaxSpeed2
                        'compute at this next speed
                        ucPerfSpeed.DisplayValue = idx

                        .ACI_SetErrorsFound(0)
                        runl_ReComputePerformance()

                        If SharedData.KernelControl.ACI_FlowPerStage(1) > 0 And .ACI_SinglePointUnitBHP() <= .ACI_FrameMaxAllowedBHP() * 1.005 And .ACI_ErrorsFound() = 0 Then
                            'if the gas flow for the 1st stage is closer
                            If Math.Abs(SharedData.KernelControl.ACI_FlowPerStage(1) - fldesired) < bestDiff2 Then
                                bestRPM = idx
                                bestDiff2 = Math.Abs(SharedData.KernelControl.ACI_FlowPerStage(1) - fldesired)
                            End If
                        End If

                    Next idx

                    ucPerfSpeed.DisplayValue = CSng(bestRPM)
                    runl_ReComputePerformance()

                End If

                _isAdjusting = False

                'if, after all that work, the adjusted speed still didn't work
                If Math.Abs((SharedData.KernelControl.ACI_FlowPerStage(1) / fldesired) - 1) > 0.05 And Not Unattended Then
                    MsgBx.Display("Flow Objective not full achieved. Further adjusting Speed can lead to operating issues.", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                End If
            End If
        End With

        If Unattended = False Then
            computer_is_calculating(False)
            AdjustSpeedToFlow = 0
        Else
            AdjustSpeedToFlow = CSng(bestRPM)
        End If

    End Function

#End Region

    Private Sub OnCurvesClick(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuSpeedMeetDesireFlow.Click
        ' A locked case must not have its speed or VVCPs changed, so the adjustment stops
        ' before any recompute.
        If chkLockCase.Checked Then
            Dim MsgBx As New ACI_Message_Box.ACIMsgBox
            MsgBx.Display("Unable to adjust speed/VVCP settings because the case is currently LOCKED.", MsgBoxStyle.OkOnly, "Northwind Compression", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            Exit Sub
        End If

        'hide the plots before adjusting
        If pnlPlots.Visible Then
            pnlPlots.Visible = False
            Me.cmdCurves.Text = SharedData.Translations.GetString("sShowCurves")
            Application.DoEvents()
        End If

        'auto adjust speed
        AdjustSpeedToFlow(False, -1)

    End Sub

    Private Sub OnResetClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearDriver.Click
        With SharedData.Project.CurrentDriver
            .Oem = ""
            .Model = ""
            .RatedSpeed = 0
            .RatedPower = 0
            .DriverId = 0
        End With
        ' The driver's names and numeric fields are blanked first, then cp_ClearDriverInfo
        ' clears the rest of the driver data.
        Call cp_ClearDriverInfo(False)
    End Sub

    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefreshCases.Click
        RefreshAll()
    End Sub

End Class
