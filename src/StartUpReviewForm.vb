#Region " Option Statements and Import Statements "

Option Explicit On
Option Infer Off

Imports UnitConversion

#End Region

''' <summary>
''' Screen that simulates closing the bypass at min speed and then ramping to online speed, and
''' reports the kernel errors found at each step.
''' </summary>
Public Class StartUpReviewForm

#Region " Intialization Code "

    Private Sub frmRCMFileInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call SharedData.SetAtmPressure(Me, CSng(SharedData.KernelControl.AtmPress))

        'Set the range widths/low end points of error
        SuctionPressureInput.Max = AppInfo.Analysis.PerformanceData.ucPerfPs.Max
        SuctionPressureInput.Min = AppInfo.Analysis.PerformanceData.ucPerfPs.Min
        SuctionPressureInput.ReturnValue = AppInfo.Analysis.PerformanceData.ucPerfPs.ReturnValue

        DischargePressureInput.Max = AppInfo.Analysis.PerformanceData.ucPerfPd.Max
        DischargePressureInput.Min = AppInfo.Analysis.PerformanceData.ucPerfPd.Min
        DischargePressureInput.ReturnValue = AppInfo.Analysis.PerformanceData.ucPerfPd.ReturnValue

        ucMinSpeed.Max = AppInfo.Analysis.PerformanceData.ucPerfSpeed.Max
        ucMinSpeed.Min = AppInfo.Analysis.PerformanceData.ucPerfSpeed.Min
        ' Min speed starts at the low end of the performance speed range.
        ucMinSpeed.ReturnValue = AppInfo.Analysis.PerformanceData.ucPerfSpeed.Min

        ' Online speed may go up to the frame rated speed even when that exceeds the performance
        ' speed range.
        ucOnlineSpeed.Max = CSng(Math.Max(CDbl(AppInfo.Analysis.PerformanceData.ucPerfSpeed.Max), SharedData.KernelControl.ACI_FrameRatedSpeed()))
        ucOnlineSpeed.ReturnValue = AppInfo.Analysis.PerformanceData.ucPerfSpeed.Max
        ucOnlineSpeed.Min = 0

    End Sub

#End Region

    Private Sub cmdProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProceed.Click
        Call PerformStartUpReview()
    End Sub

    'Performs the startup condition testing and reports on beginning and ending
    'statuses.
    Private Sub PerformStartUpReview()
        Dim strTemp As String
        Dim dblTemp As Single, i As Integer, dblSuctionTemps(6) As Single, dblPs As Single
        Dim dblPd As Single, intCriticalErrors As Integer
        Dim dblSpeed As Single, dblStepSize As Single, strResults As String
        Dim intErrorsOnStartup As Integer, dblRangeInfo As Single
        Dim ucTsTemp As UnitConvert, dblMaxBHP As Single, dblOnlineSpeed As Single

        Dim frmMsgBox As New ACI_Message_Box.ACIMsgBox 'create a message box with msgbox capabilities

        'Clear old results for startup validation.
        TextBox1.Text = ""

        'Validate that Ps < Pd
        dblPs = SuctionPressureInput.ReturnValue
        dblPd = DischargePressureInput.ReturnValue
        If dblPs > dblPd Then
            Call frmMsgBox.Display(SharedData.Translations.GetString("sPsLessThanPd"), _
                    MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", _
                    SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            ' Leaves before the kernel is touched, so there is nothing to restore. Equal pressures
            ' are accepted.
            Exit Sub
        End If

        'Make a local copy of speeds
        dblSpeed = ucMinSpeed.ReturnValue
        dblOnlineSpeed = ucOnlineSpeed.ReturnValue

        'Make a copy of temperatures for all stages.
        For i = 1 To 6
            ' Each control ucPerfTs1 to ucPerfTs6 must exist on Panel22. Element 0 of
            ' dblSuctionTemps is unused. Assumes NumberOfStages is at most 6, the upper bound of
            ' dblSuctionTemps.
            ucTsTemp = CType(SharedData.FindControlByName(AppInfo.Analysis.PerformanceData.Panel22, "ucPerfTs" & CStr(i)), UnitConvert)
            dblSuctionTemps(i) = ucTsTemp.ReturnValue
        Next i

        'Errors tolerated during startup
        intCriticalErrors = &H464032

        ' The bypass-closing phase runs at min speed; the ramp phase then changes speed step by
        ' step.
        With SharedData.KernelControl
            'Change speed to Min Speed
            Call .ACI_ChangeSpeed(dblSpeed)

            'Startup validation begins here:
            'Current speed is minimum speed.
            'Ps = suction.  Cycle Pd thru Pd from Ps to max Pd.
            'Set each stage suction temperature value for Min Speed valid.
            'Per stage, hide display of ratio errors until bypass is fully closed.
            'Set HP errors off for that point unless HP> Max HP grid limit.

            'Cycle Pd upward from Ps in steps to find errors
            '   Set discharge pressure
            '   Clear error flags
            '   Perform calcs for bypass open condition
            '   Adjust flags in case ratio errors detected early in cycle - ignore
            '   Save output

            dblMaxBHP = CSng(.ACI_FindMaxAllowedBHP(.ACI_CurrentRPM()) * 1.001!) 'slightly enlarge BHP alarm range
            ' Saved so the discharge range changed inside the loop can be restored at the end.
            ' Speed and operating conditions set here stay in the kernel after the review.
            dblRangeInfo = CSng(.RangeInfo(1, 3)) 'save discharge range for reset at end
            intErrorsOnStartup = 1 'Default = unit CAN be started up
            ' Example: Ps = 100, Pd = 600 gives 5 psi steps and 100 points. Ps = 100, Pd = 150
            ' gives 0.5, raised to 1, so 50 points. If Pd equals Ps the loop does not run.
            dblStepSize = (dblPd - dblPs) / 100.0!
            If dblStepSize < 1 Then dblStepSize = 1 'Avoid excessive reporting.

            strResults = GetHwList()
            ' Ps itself is never evaluated; the first point is one step above it.
            For dblTemp = dblPs + dblStepSize To dblPd Step dblStepSize

                'Set ranges just high enough to avoid discharge pressure error
                .ACI_SetRangesDischPressG(1, dblTemp - 1.0!)
                'Clear error flags
                .ACI_SetErrorsFound(0)

                'Set dimension parameters
                .ACI_ChangeOperatingConditionsTs1Ps1PdN(dblSuctionTemps(1), dblPs, dblTemp)
                For i = 2 To .NumberOfStages
                    .ACI_ChangeSuctTempF(dblSuctionTemps(i), i, True)
                Next

                ' Flags are cleared again after the condition changes, so only flags from this
                ' calculation are read.
                .ACI_SetErrorsFound(0)
                .ACI_CalcSinglePoint(1, False, True)

                '*** Avoid prior These are valid potentially abnormal conditions bed load conditions false alarms
                If (.ACI_ErrorsFound() And 8192UL) = 8192UL Then
                    ' Threshold example: with 2 stages the limit is 1.7^2 = 2.89. For Ps = 100
                    ' psig and AtmPress = 14.7, a ratio flag is cleared while Pd is below about
                    ' 316.8 psig (114.7 * 2.89 - 14.7), since the ratio uses absolute pressures.
                    If ((dblTemp + .AtmPress) / (dblPs + .AtmPress)) < (1.7 ^ .NumberOfStages) Then
                        ' Subtracting equals clearing the bit only because the test above proved
                        ' it is set. Subtracting an unset bit would corrupt the other flags.
                        .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 8192L))
                    End If
                End If
                '***************************************************************

                'Auto-set safety on when bypass closed
                If .ACI_SinglePointUnitBHP() < dblMaxBHP Then lblUnsafeMsg.Visible = False

                'Test for inhibited possible cause to turn bypass valve OFF - add severity errors only!
                If (.ACI_ErrorsFound() And 4194304UL) > 0 Then
                    .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 4194304L))
                End If

                'Test for ratio errors that wouldn't be valid when the gas bypass is open!
                If (.ACI_ErrorsFound() And 8192UL) > 0 Then
                    ' After this step bit 8192 is never set, whatever the ratio test above
                    ' decided. So no ratio error reaches the report or the safety test during
                    ' bypass closing.
                    .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 8192L))
                End If

                'Eliminate read-only errors
                'Make sure startup errors don't show that Ps is too high!
                If (.ACI_ErrorsFound() And 32UL) > 0 Then
                    .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 32L))
                End If

                strTemp = .BriefEnglishErrors(.ACI_ErrorsFound())
                ' Strips carriage returns so each step stays on one report line.
                strTemp = Replace(strTemp, Chr(13), "")

                ' Pd is converted from psig to the InputPressureUnit unit shown in the header.
                strTemp = "  Pd=" & Format(DischargePressureInput.Convert(dblTemp, UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit), "#####0.000") & ", Issues: " & strTemp

                ' A short report drops the per-step lines and keeps only the summaries added after
                ' each loop.
                If Not chkShortRpt.Checked Then strResults &= strTemp + Chr(13) + Chr(10)

                'Set startup safety based on freedom from serious errors
                If (CLng(.ACI_ErrorsFound()) And Not intCriticalErrors) <> 0 Then
                    ' Bits inside intCriticalErrors are ignored; any other bit marks the unit
                    ' unsafe. Not on the Integer mask sign-extends in the Long And, so every flag
                    ' above bit 31 counts as serious.
                    intErrorsOnStartup = -1
                End If

            Next

            If chkShortRpt.Checked Then
                'Add economy mode data
                If intErrorsOnStartup = -1 Then
                    strResults &= "  Startup Issues FOUND during Bypass Closing." + Chr(13) + Chr(10)
                Else
                    strResults &= "  No Startup Issues Found during Bypass Closing." + Chr(13) + Chr(10)
                End If
            End If

            'Angular acceleration between Min. Speed and Online Speeds.
            dblStepSize = (dblOnlineSpeed - dblSpeed) / 50
            ' Speed step is a whole number from 1 to 5 rpm. Example: 300 to 1000 rpm gives 14,
            ' capped to 5, so 140 points; 900 to 1000 gives 2, so 50 points. If online speed is
            ' not above min speed, the loop does not run.
            dblStepSize = Int(dblStepSize)
            If dblStepSize < 1 Then dblStepSize = 1 'give smaller units a break
            If dblStepSize > 5 Then dblStepSize = 5 'limit steps for faster calcs

            'Adjust speed in dblStepSize RPM increments from MinSpeed to Online Speed
            strResults &= Chr(13) & Chr(10) & "Reviewing adjusting speed from Min Speed to Online Speed:" & Chr(13) & Chr(10)
            ' Every speed point uses the full Pd, as if the bypass were already closed.
            For dblTemp = dblSpeed + dblStepSize To dblOnlineSpeed Step dblStepSize

                'Set acceleration speed
                Call .ACI_ChangeSpeed(dblTemp)
                'No need to reset rangeinfo having moved to a new RPM, previously set
                'to MAXIMUM ranges and pressures

                'Set dimension parameters
                .ACI_ChangeOperatingConditionsTs1Ps1PdN(dblSuctionTemps(1), dblPs, dblPd)
                For i = 2 To .NumberOfStages
                    .ACI_ChangeSuctTempF(dblSuctionTemps(i), i, True)
                Next

                .ACI_SetErrorsFound(0)
                .ACI_CalcSinglePoint(1, False, True)

                '*** Avoid prior These are valid potentially abnormal conditions bed load conditions false alarms
                If (.ACI_ErrorsFound() And 8192UL) = 8192UL Then
                    If ((dblTemp + .AtmPress) / (dblPs + .AtmPress)) < (1.5 ^ .NumberOfStages) Then
                        .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 8192L))
                    End If
                End If
                '***************************************************************

                'Auto-set alarm safety on when bypass closed
                If .ACI_SinglePointUnitBHP() < dblMaxBHP Then lblUnsafeMsg.Visible = False

                'Test for inhibited possible cause to turn bypass valve OFF - add severity errors only!
                If (.ACI_ErrorsFound() And 4194304UL) > 0 Then
                    .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 4194304L))
                End If

                'Test for ratio errors that wouldn't be valid when the gas bypass is open!
                If (.ACI_ErrorsFound() And 8192UL) > 0 Then
                    .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 8192L))
                End If

                'Eliminate read-only errors
                'Make sure startup errors don't show that Ps is too high!
                If (.ACI_ErrorsFound() And 32UL) > 0 Then
                    .ACI_SetErrorsFound(CULng(.ACI_ErrorsFound() - 32L))
                End If

                strTemp = .BriefEnglishErrors(.ACI_ErrorsFound())
                strTemp = Replace(strTemp, Chr(13), "")

                strTemp = "  RPM=" & Format(dblTemp, "#####0.000") & ", Issues: " & strTemp
                If Not chkShortRpt.Checked Then strResults &= strTemp + Chr(13) + Chr(10)

                'Set startup safety based on freedom from serious errors
                If (CLng(.ACI_ErrorsFound()) And Not intCriticalErrors) <> 0 Then
                    ' The flag is never reset to 1, so one bad step in either phase marks the
                    ' whole review unsafe.
                    intErrorsOnStartup = -1
                End If

            Next dblTemp

            If Me.chkShortRpt.Checked Then
                'Add economy mode data
                If intErrorsOnStartup = -1 Then
                    ' This summary reflects both phases, because intErrorsOnStartup carries over
                    ' from bypass closing.
                    strResults &= "  Startup Issues FOUND ramping to Online Speed." + Chr(13) + Chr(10)
                Else
                    strResults &= "  No Startup Issues Found ramping to Online Speed." + Chr(13) + Chr(10)
                End If
            End If

            'Report on results
            TextBox1.Text = strResults

            'Make sure unsafe message reflects intErrorsOnStartup setting
            lblUnsafeMsg.Visible = (intErrorsOnStartup = -1)

            'Reset after changing Pd
            .ACI_SetRangesDischPressG(1, dblRangeInfo)
        End With

    End Sub

    ''' <summary>
    ''' Builds the report header from the entered speeds, the inlet pressure and each cylinder's VVP
    ''' and deactivation state.
    ''' </summary>
    Private Function GetHwList() As String
        Dim strResults As String
        Dim i As Long

        strResults = ""
        strResults &= "Start Up Speed = " & Format(ucMinSpeed.ReturnValue, "#####0") & Chr(13) & Chr(10)
        strResults &= "  Online Speed = " & Format(ucOnlineSpeed.ReturnValue, "#####0") & Chr(13) & Chr(10) & Chr(13) & Chr(10)

        strResults &= "Inlet Pressure = " & Format(SuctionPressureInput.Convert(SuctionPressureInput.ReturnValue, UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit), "#####0.000") & " " & SharedData.InputPressureUnit & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        strResults &= "Hardware Settings During Start Up:" & Chr(13) & Chr(10)
        'Write hardware settings into strResults
        For i = 1 To SharedData.KernelControl.NumberOfCylinders
            With SharedData.KernelControl
                If .ACI_CylinderIsTandem(CInt(i)) Then
                    ' On tandem cylinders the HE VVP line also depends on HECylinderInfo field 20,
                    ' since throw ends may carry unequal VVPs.
                    If .VVPpresent(CInt(i)) And CLng(.HECylinderInfo(CInt(i), 20)) Then 'allow for unequal # of VVPs on throw ends
                        strResults &= "  Cyl #" & Format(.ACI_CylindersThrowNum(CInt(i)), "") & " HE VVP Open (%): " & Format(.ACI_VVPPercentOpen(CInt(i)), "##0.0%") & Chr(13) & Chr(10)
                    End If
                    ' Tandem ends are reported deactivated only when field 26 is also positive;
                    ' single-end cylinders need only field 20 to be zero.
                    If .CECylinderInfo(CInt(i), 20) = 0 And .CECylinderInfo(CInt(i), 26) > 0 Then strResults &= "  Cyl #" & Format(.ACI_CylindersThrowNum(CInt(i)), "") & " CE Deactivated" & Chr(13) & Chr(10)
                    If .HECylinderInfo(CInt(i), 20) = 0 And .HECylinderInfo(CInt(i), 26) > 0 Then strResults &= "  Cyl #" & Format(.ACI_CylindersThrowNum(CInt(i)), "") & " HE Deactivated" & Chr(13) & Chr(10)
                Else
                    If .VVPpresent(CInt(i)) Then strResults &= "  Cyl #" & Format(.ACI_CylindersThrowNum(CInt(i)), "") & " HE VVP Open (%): " & Format(.ACI_VVPPercentOpen(CInt(i)), "##0.0%") & Chr(13) & Chr(10)
                    If .HECylinderInfo(CInt(i), 20) = 0 Then strResults &= "  Cyl #" & Format(.ACI_CylindersThrowNum(CInt(i)), "") & " HE Deactivated" & Chr(13) & Chr(10)
                    If .CECylinderInfo(CInt(i), 20) = 0 Then strResults &= "  Cyl #" & Format(.ACI_CylindersThrowNum(CInt(i)), "") & " CE Deactivated" & Chr(13) & Chr(10)
                End If
            End With
        Next i
        ' The header ends with the Pd unit line that the bypass-closing step lines follow.
        GetHwList = strResults & Chr(13) & Chr(10) & "Results of Closing Bypass: (Pd pressure units: " & SharedData.InputPressureUnit & ")" & Chr(13) & Chr(10)
    End Function

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim frmMsgBox As New ACI_Message_Box.ACIMsgBox
        ' Needs a report in TextBox1; Clipboard.SetText rejects an empty string.
        System.Windows.Forms.Clipboard.SetText(TextBox1.Text)
        Call frmMsgBox.Display(SharedData.Translations.GetString("sDataInClip"), _
                               MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", _
                               SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
    End Sub

    Private Sub cmdCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapture.Click
        Dim frmMsgBox As New ACI_Message_Box.ACIMsgBox 'create a message box with msgbox capabilities
        'Capture the image of this window via the global function

        System.Windows.Forms.Clipboard.SetImage(SharedData.CaptureControl(Me))

        Call frmMsgBox.Display(SharedData.Translations.GetString("sWindowImgCaptured"), _
                    MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", _
                    SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)

    End Sub

#Region " form handlers to trip off new test "

    Private Sub Inputs_TextAltered(ByVal sender As Object) Handles SuctionPressureInput.TextAltered, DischargePressureInput.TextAltered, ucMinSpeed.TextAltered, ucOnlineSpeed.TextAltered
        ' Editing any input clears the report and the unsafe label so stale results are not shown.
        TextBox1.Text = "" 'clear old report
        lblUnsafeMsg.Visible = False
    End Sub

    Private Sub chkShortRpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShortRpt.CheckedChanged
        TextBox1.Text = "" 'trip off new report
        ' Toggling the report style reruns the whole simulation, including the Ps/Pd check and its
        ' message.
        Call PerformStartUpReview() 'recalculate
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#End Region

End Class
