' Builds a 51 by 51 colour map of where the unit can run over a range of suction pressure (Ps,
' x-axis) and discharge pressure (Pd, y-axis). On load the form sizes the grid, fills six range
' controls from row 1 of SharedData.KernelControl.RangeInfo, and attaches unit-change handlers.
' The Update button calls ReDoGrid, which checks the ranges and builds the suction temperature
' cases. For each cell it then drives KernelControl through operating conditions and speeds, and
' colours the cell by how many cases have a runnable active load step. Escape sets a cancel flag
' that ReDoGrid polls through Application.DoEvents, and mouse handlers on the form and most labels
' let the user drag the window.
Imports ACI_Message_Box
Imports UnitConversion

Public Class RunnabilityMapForm
    ''' <summary>
    ''' Re-entry guard for Units_Changed, held while that handler rewrites DisplayUnit on the
    ''' pressure controls and the shared input unit.
    ''' </summary>
    Private m_Rn_semaphore As Boolean
    ''' <summary>
    ''' Gate read at the start of ReDoGrid; Load, Clear_50x50_Grid and cmdUpdate_Click set it True,
    ''' and ReDoGrid sets it False after a run that finishes without cancel.
    ''' </summary>
    Private m_GridInitialized As Boolean
    ''' <summary>
    ''' Cancel request set by the Escape key; ReDoGrid clears it before and after each run and
    ''' checks it inside the speed, case, cell and row loops.
    ''' </summary>
    Private Var_CancelRN As Boolean
    Private m_BigEndTemp As Integer
    Private m_MouseDown_Drag_Allowed As Boolean
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, in screen pixels, captured at mouse down and
    ''' kept fixed during a drag.
    ''' </summary>
    Private m_MouseDown_MouseAt_X As Integer
    Private m_MouseDown_MouseAt_Y As Integer

    ''' <summary>
    ''' Steps run in a set order: the grid is built, then cleared and marked ready, and the
    ''' UnitsChanged handlers are attached last, so the DisplayUnit assignments made here do not
    ''' call Units_Changed.
    ''' </summary>
    Private Sub frmRunnabilityMap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MsgBox As New ACIMsgBox
        Dim i As Integer

        ' Apply the current atmospheric pressure to the unit controls
        Call SharedData.SetAtmPressure(Me, CSng(SharedData.KernelControl.AtmPress))

        ' Expand the DataGridView to a 50 by 50 grid of blank cells
        Call SharedData.SetDoubleBuffered(Grid1, True)
        Call Add_50x50_Grid_to_DataGridView()

        ' Setup user controls
        ucMapRegion0.DisplayUnit = SharedData.InputPressureUnit
        ucMapRegion1.DisplayUnit = SharedData.InputPressureUnit
        ucMapRegion2.DisplayUnit = SharedData.InputPressureUnit
        ucMapRegion3.DisplayUnit = SharedData.InputPressureUnit

        lblXAxis.Text = "Ps (" & SharedData.InputPressureUnit & ")"
        lblYAxis.Text = "Pd (" & SharedData.InputPressureUnit & ")"

        ' Setup Text boxes
        ucMapRegion0.Min = CSng(SharedData.KernelControl.RangeInfo(1, 1))
        ucMapRegion0.Max = CSng(SharedData.KernelControl.RangeInfo(1, 2))
        ucMapRegion1.Min = CSng(SharedData.KernelControl.RangeInfo(1, 1))
        ucMapRegion1.Max = CSng(SharedData.KernelControl.RangeInfo(1, 2))

        ucMapRegion2.Min = CSng(SharedData.KernelControl.RangeInfo(1, 3))
        ucMapRegion2.Max = CSng(SharedData.KernelControl.RangeInfo(1, 4))
        ucMapRegion3.Min = CSng(SharedData.KernelControl.RangeInfo(1, 3))
        ucMapRegion3.Max = CSng(SharedData.KernelControl.RangeInfo(1, 4))

        ucMapRegion4.Min = CSng(SharedData.KernelControl.RangeInfo(1, 5))
        ucMapRegion4.Max = CSng(SharedData.KernelControl.RangeInfo(1, 6))
        ucMapRegion5.Min = CSng(SharedData.KernelControl.RangeInfo(1, 5))
        ucMapRegion5.Max = CSng(SharedData.KernelControl.RangeInfo(1, 6))

        ' Each control starts at its own column, so the start controls open at the range minimum
        ' and the end controls at the maximum, giving the full range by default.
        ucMapRegion0.ReturnValue = CSng(SharedData.KernelControl.RangeInfo(1, 1))
        ucMapRegion1.ReturnValue = CSng(SharedData.KernelControl.RangeInfo(1, 2))
        ucMapRegion2.ReturnValue = CSng(SharedData.KernelControl.RangeInfo(1, 3))
        ucMapRegion3.ReturnValue = CSng(SharedData.KernelControl.RangeInfo(1, 4))
        ucMapRegion4.ReturnValue = CSng(SharedData.KernelControl.RangeInfo(1, 5))
        ucMapRegion5.ReturnValue = CSng(SharedData.KernelControl.RangeInfo(1, 6))

        ' Check for VVP's at cylinders; inform user that runnability limits do not reflect running the unit with VVP device
        For i = 1 To SharedData.KernelControl.NumberOfCylinders
            If SharedData.KernelControl.VVPpresent(i) Then
                MsgBox.Display(SharedData.Translations.GetString("sVVCPsPresent"), MsgBoxStyle.OkOnly, "Compressor Unit Studio", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                Exit For
            End If
        Next

        ' Clear the grid
        Call Clear_50x50_Grid()

        m_GridInitialized = True
        ' Only regions 0 to 3 get the handler; these are the four controls whose DisplayUnit is
        ' kept in step here.
        AddHandler ucMapRegion0.UnitsChanged, AddressOf Units_Changed
        AddHandler ucMapRegion1.UnitsChanged, AddressOf Units_Changed
        AddHandler ucMapRegion2.UnitsChanged, AddressOf Units_Changed
        AddHandler ucMapRegion3.UnitsChanged, AddressOf Units_Changed
    End Sub

    ''' <summary>
    ''' Converts all twelve axis tick labels from the previous pressure unit to the unit chosen on
    ''' the sender, then makes that unit the shared input unit for later runs.
    ''' </summary>
    Private Sub Units_Changed(ByVal sender As Object)
        If m_Rn_semaphore = True Then Exit Sub
        m_Rn_semaphore = True

        ' The sender must be a UnitConvert; DirectCast throws for any other type.
        Dim cvt_unit As UnitConvert = DirectCast(sender, UnitConvert)
        Dim cvt_value As Single
        ' The old unit is captured before InputPressureUnit is overwritten, because it is the source
        ' unit for converting the scale labels.
        Dim old_unit As String = SharedData.InputPressureUnit

        ' Set the current user_pressure to the changed-to value
        ucMapRegion0.DisplayUnit = cvt_unit.DisplayUnit
        ucMapRegion1.DisplayUnit = cvt_unit.DisplayUnit
        ucMapRegion2.DisplayUnit = cvt_unit.DisplayUnit
        ucMapRegion3.DisplayUnit = cvt_unit.DisplayUnit

        lblYAxis.Text = "Pd (" & cvt_unit.DisplayUnit & ")"
        lblXAxis.Text = "Ps (" & cvt_unit.DisplayUnit & ")"
        ' From here InputPressureUnit holds the new unit, so every conversion below goes from
        ' old_unit to it.
        SharedData.InputPressureUnit = cvt_unit.DisplayUnit
        SharedData.IsReady = True

        ' Convert the axis labels to the new unit
        cvt_value = SharedData.ParseFloatOrZero(lblYScale0.Text)
        lblYScale0.Text = Format(ucMapRegion0.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblYScale1.Text)
        lblYScale1.Text = Format(ucMapRegion0.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblYScale2.Text)
        lblYScale2.Text = Format(ucMapRegion2.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblYScale3.Text)
        lblYScale3.Text = Format(ucMapRegion3.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblYScale4.Text)
        lblYScale4.Text = Format(ucMapRegion4.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblYScale5.Text)
        lblYScale5.Text = Format(ucMapRegion5.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblXScale0.Text)
        lblXScale0.Text = Format(ucMapRegion0.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblXScale1.Text)
        lblXScale1.Text = Format(ucMapRegion0.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblXScale2.Text)
        lblXScale2.Text = Format(ucMapRegion2.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblXScale3.Text)
        lblXScale3.Text = Format(ucMapRegion3.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblXScale4.Text)
        lblXScale4.Text = Format(ucMapRegion4.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")
        cvt_value = SharedData.ParseFloatOrZero(lblXScale5.Text)
        lblXScale5.Text = Format(ucMapRegion5.Convert(cvt_value, UnitTypeEnum.TypePressure, old_unit, SharedData.InputPressureUnit), "####0.0")

        m_Rn_semaphore = False
    End Sub

    ''' <summary>
    ''' Blanks every cell and paints it white so no colour from the previous map survives into a new
    ''' run, then marks the grid ready.
    ''' </summary>
    Private Sub Clear_50x50_Grid()
        Dim c As Integer
        Dim r As Integer

        With Grid1
            For r = 0 To .RowCount - 1
                For c = 0 To .ColumnCount - 1
                    .Item(c, r).Value = ""
                    .Item(c, r).Style.BackColor = Color.White
                Next
            Next
        End With

        m_GridInitialized = True
    End Sub

    ''' <summary>
    ''' Adds columns 0 to 50 and 51 rows, so indices 0..50 match the 51 sample steps per axis in
    ''' ReDoGrid. For example, a grid 510 pixels wide gets columns of 510 \ 51 = 10 pixels.
    ''' </summary>
    Private Sub Add_50x50_Grid_to_DataGridView()
        Dim r As Integer
        Dim c As Integer
        Dim total_height As Integer

        For c = 0 To 50
            Grid1.Columns.Add("Col" & CStr(c), "")
        Next

        For c = 0 To Grid1.ColumnCount - 1
            Grid1.Columns(c).Width = Grid1.Width \ 51
        Next

        Grid1.Rows.Add(51)

        ' Messy, but the table won't scale the rows, so I do this... getting the height and resizing each 2nd row
        For r = 0 To Grid1.RowCount - 1
            Grid1.Rows(r).Height = Grid1.Height \ 51
            total_height += Grid1.Rows(r).Height
        Next
        ' Example: a height of 500 gives rows of 500 \ 51 = 9 pixels and a total of 459, below the
        ' 490 limit, so rows 0, 2, ..., 50 (26 rows) grow to 10 pixels and the total becomes 485.
        If total_height < Grid1.Height * 0.98 Then
            For r = 0 To Grid1.RowCount - 1 Step 2
                Grid1.Rows(r).Height = Grid1.Rows(r).Height + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies an image of the whole form, grid, labels and legend included, to the clipboard, then
    ''' confirms to the user.
    ''' </summary>
    Private Sub cmdCopyPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPlot.Click
        Dim MsgBox As New ACIMsgBox

        System.Windows.Forms.Clipboard.SetImage(SharedData.CaptureControl(Me))
        MsgBox.Display(SharedData.Translations.GetString("sPlotImgInClip"), MsgBoxStyle.OkOnly, "Compressor Unit Studio", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
    End Sub

    ' Version 8.0.0.21: Added Me.KeyPreview = true to this form to catch the [Esc] key
    Private Sub frmRunnabilityMap_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only raises the flag; ReDoGrid sees it because its loop calls Application.DoEvents,
        ' which lets this key event run mid-calculation.
        If e.KeyCode = Keys.Escape Then Var_CancelRN = True
    End Sub

    ''' <summary>
    ''' Opens the gate on every click, so the map can be recalculated even after a completed run has
    ''' set it False.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        m_GridInitialized = True
        ReDoGrid()
    End Sub

    ''' <summary>
    ''' Validates the six range inputs, labels the axes, and builds suction temperature cases. It
    ''' then samples 51 Ps by 51 Pd points and sweeps speed in steps of 5 for each case until some
    ''' active load step is runnable. Each cell is coloured by the share of cases that succeed.
    ''' </summary>
    Private Sub ReDoGrid()
        Dim NumStages As Int32
        Dim PS_values(9, 6) As Single
        Dim NumPts As Single
        Dim ValidPoint As Int32
        Dim ValidPd As Int32
        Dim ACI_Region_Count() As Int32
        Dim Ps_Sta As Single
        Dim ps_point As Single
        Dim pd_point As Single
        Dim pd_index As Int32
        Dim ps_index As Int32
        Dim ACI_Speed As Single
        Dim ps As Single
        Dim pd As Single
        Dim speed As Single
        Dim SP_steps As Single
        Dim ml_pd As Single
        Dim tmp As Single
        Dim scale_value As Single
        Dim count_result As Single
        Dim start_of_plot_time As Date
        Dim time_remaining As Single
        Dim MsgBox As New ACIMsgBox
        Dim tempL As Integer

        ' Don't run the map if the user is already doing it...
        If m_GridInitialized = False Then Exit Sub

        ' Get rid of the old values
        Call Clear_50x50_Grid()
        ' Region 0/1 give the Ps start/end (x-axis), 2/3 the Pd start/end (y-axis), and 4/5 the
        ' speed start/end.
        Ps_Sta = ucMapRegion0.ReturnValue
        ps = ucMapRegion1.ReturnValue
        pd = ucMapRegion2.ReturnValue
        ml_pd = ucMapRegion3.ReturnValue
        speed = ucMapRegion4.ReturnValue
        SP_steps = ucMapRegion5.ReturnValue

        ' Notify user about invalid input
        tempL = -1
        If Ps_Sta >= ps Then tempL = 0
        If pd >= ml_pd Then tempL = 0
        If Ps_Sta > pd Then tempL = 0
        If ps > ml_pd Then tempL = 0
        If SP_steps < speed Then tempL = 0

        If tempL = 0 Then
            MsgBox.Display(SharedData.Translations.GetString("sInvalidMapRegion"), MsgBoxStyle.OkOnly, "Compressor Unit Studio", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            Exit Sub
        End If

        ' Count the # of load steps which are active 
        NumStages = SharedData.KernelControl.NumberOfLoadSteps
        For tempL = 1 To NumStages
            If SharedData.KernelControl.ACI_LoadStepActive(tempL) Then NumPts += 1
        Next tempL

        If NumPts <> 0 Then
            ' Label the plot
            For tempL = 0 To 5
                scale_value = Ps_Sta + tempL * (ps - Ps_Sta) / 5
                scale_value = CSng(ucMapRegion0.Convert(scale_value, UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit))
                DirectCast(SharedData.FindControlByName(Me, "lblXScale" & tempL), Label).Text = Format(scale_value, "####0.0")
                scale_value = pd + tempL * (ml_pd - pd) / 5
                scale_value = CSng(ucMapRegion0.Convert(scale_value, UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit))
                DirectCast(SharedData.FindControlByName(Me, "lblYScale" & tempL), Label).Text = Format(scale_value, "####0.0")
            Next

            ' Equal start and end speeds mean a single-speed sweep; answering No abandons the run
            ' before anything is disabled.
            If SP_steps = speed Then
                If MsgBox.Display(SharedData.Translations.GetString("sNoSpeedRng"), MsgBoxStyle.YesNo, "Compressor Unit Studio", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing) = MsgBoxResult.No Then Exit Sub
            End If

            ' Build the suction temperature cases for each stage
            If SharedData.KernelControl.NumberOfStages = 1 Then
                If Math.Abs(SharedData.KernelControl.RangeInfo(1, 12) - SharedData.KernelControl.RangeInfo(1, 11)) = 0.0# Then
                    ValidPd = 1
                    PS_values(1, 1) = SharedData.KernelControl.RangeInfo(1, 12)
                ElseIf Math.Abs(SharedData.KernelControl.RangeInfo(1, 12) - SharedData.KernelControl.RangeInfo(1, 11)) < 10.0# Then
                    ValidPd = 2
                    PS_values(1, 1) = SharedData.KernelControl.RangeInfo(1, 11)
                    PS_values(2, 1) = SharedData.KernelControl.RangeInfo(1, 12)
                Else
                    ValidPd = 6
                    For tempL = 0 To 5
                        PS_values(tempL + 1, 1) = SharedData.KernelControl.RangeInfo(1, 11) + tempL / 5.0F * (SharedData.KernelControl.RangeInfo(1, 12) - SharedData.KernelControl.RangeInfo(1, 11))
                    Next
                End If
            Else
                ' With several stages, nine cases form a 3 by 3 grid. Cases 1-3, 4-6 and 7-9 pair
                ' the stage-1 low, mid and high temperatures with the stage-2 minimum, midpoint
                ' and maximum respectively.
                PS_values(1, 1) = SharedData.KernelControl.RangeInfo(1, 11)
                PS_values(3, 1) = SharedData.KernelControl.RangeInfo(1, 12)
                PS_values(2, 1) = (PS_values(1, 1) + PS_values(3, 1)) / 2
                PS_values(1, 2) = SharedData.KernelControl.RangeInfo(2, 11)
                PS_values(2, 2) = PS_values(1, 2)
                PS_values(3, 2) = PS_values(1, 2)
                PS_values(7, 1) = PS_values(1, 1)
                PS_values(8, 1) = PS_values(2, 1)
                PS_values(9, 1) = PS_values(3, 1)
                PS_values(7, 2) = SharedData.KernelControl.RangeInfo(2, 12)
                PS_values(8, 2) = PS_values(7, 2)
                PS_values(9, 2) = PS_values(7, 2)
                PS_values(4, 1) = PS_values(1, 1)
                PS_values(5, 1) = PS_values(2, 1)
                PS_values(6, 1) = PS_values(3, 1)
                PS_values(4, 2) = (PS_values(1, 2) + PS_values(7, 2)) / 2
                PS_values(5, 2) = PS_values(4, 2)
                PS_values(6, 2) = PS_values(4, 2)

                ValidPd = 9
                ' Stages 3 and above use the midpoint of their own range in all nine cases;
                ' PS_values has columns only up to 6.
                For pd_index = 1 To ValidPd
                    For tempL = 3 To SharedData.KernelControl.NumberOfStages
                        PS_values(pd_index, tempL) = (SharedData.KernelControl.RangeInfo(tempL, 11) + SharedData.KernelControl.RangeInfo(tempL, 12)) / 2
                    Next
                Next
            End If

            ' Begin processing the plot
            Me.Cursor = Cursors.WaitCursor
            Var_CancelRN = False
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            cmdCopyPlot.Enabled = False
            cmdUpdate.Enabled = False
            start_of_plot_time = Now

            ' Point total = 51 × 51 cells × active load steps × cases × speed steps. Example: 2
            ' load steps, 6 cases and speed 900..1200 give 300 \ 5 + 1 = 61 steps, so 2601 × 2 × 6
            ' × 61 = 1,903,932.
            time_remaining = 51 * 51 * NumPts * ValidPd * ((SP_steps - speed) \ 5 + 1)

            ToolTip1.SetToolTip(lblEstTime, "Number of Performance Points being reviewed: " & Format(time_remaining, "###,###,##0"))
            lblReviewedPoints.Visible = False
            Grid1.Enabled = False

            ' Turned on only for the run and turned off again at the end.
            SharedData.KernelControl.ACI_SetAllowUnrunables(True)

            ReDim ACI_Region_Count(ValidPd)

            ' Begin reevaluating every particular point
            For pd_index = 0 To 50
                ' Redraw is suspended per row and restored after it, so the map appears one row at
                ' a time.
                Call SharedData.SuspendRedraw(Grid1)

                ' Example: Pd 100..300 at pd_index 10 gives 100 + 10 × 200 / 50 = 140.
                pd_point = pd + (pd_index * (ml_pd - pd) / 50)

                For ps_index = 0 To 50
                    ps_point = Ps_Sta + (ps_index * (ps - Ps_Sta) / 50)
                    ' Fresh zeroed counts for each cell, so a skipped cell ends with all zeros.
                    ReDim ACI_Region_Count(ValidPd)

                    ' Only evaluate points where discharge pressure is above suction pressure less 20
                    If pd_point + 20.0F > ps_point Then

                        ' For each suction temperature case, step through the speed range until a runnable load step is found
                        For ValidPoint = 1 To ValidPd
                            ACI_Region_Count(ValidPoint) = 0

                            ' The speed rises in steps of 5 from the start speed and stops at the
                            ' end speed or at the first speed where a load step qualifies.
                            For ACI_Speed = speed To SP_steps Step 5
                                With SharedData.KernelControl
                                    ' Per speed, the kernel gets, in this order: cleared errors,
                                    ' load step 1 clearances, the case's stage-1 temperature with
                                    ' Ps and Pd, the pressures, the stage base temperatures with
                                    ' the other stages' temperatures, and the speed, all before
                                    ' ACI_CalcAllLoadSteps.
                                    .ACI_SetErrorsFound(0)
                                    .ACI_ImplementLoadStepClrs(1)
                                    .ACI_ChangeOperatingConditionsTs1Ps1PdN(PS_values(ValidPoint, 1), ps_point, pd_point)
                                    .ACI_ImplementLoadStepPressures(1)
                                    .ACI_SetStageDataBaseTs(1, .StageInfo(1, 3))
                                    For tempL = 2 To .NumberOfStages
                                        .ACI_ChangeSuctTempF(PS_values(ValidPoint, tempL), tempL, True)
                                        .ACI_SetStageDataBaseTs(tempL, .StageInfo(tempL, 3))
                                    Next
                                    .ACI_ChangeSpeed(ACI_Speed)
                                    ' Adds 0.1% headroom: a maximum of 1000 accepts a BHP of up to
                                    ' 1001.
                                    tmp = SharedData.KernelControl.ACI_FindMaxAllowedBHP(CDbl(ACI_Speed)) * 1.001! ' roundoff errors...
                                    .ACI_CalcAllLoadSteps()
                                    For tempL = 1 To .NumberOfLoadSteps
                                        If .ACI_LoadStepActive(tempL) Then
                                            ' A step counts only when its errors, masked with
                                            ' LimitErrorsNoneRef, are zero, its BHP is not
                                            ' NoValueSentinel, and its BHP is within tmp; the
                                            ' first such step ends the load-step scan.
                                            .ACI_SetErrorsFound(.ACI_OneVLineYErrors(tempL) And CULng(.LimitErrorsNoneRef))
                                            If .ACI_ErrorsFound() = 0 And .ACI_OneVLineYBHP(tempL) <> SharedData.NoValueSentinel AndAlso .ACI_OneVLineYBHP(tempL) <= tmp Then
                                                ACI_Region_Count(ValidPoint) = 1
                                                Exit For
                                            End If
                                        End If
                                    Next

                                    ' If we find a singular point which meets requirements, don't run another speed condition
                                    If Var_CancelRN = True Or ACI_Region_Count(ValidPoint) = 1 Then Exit For
                                End With
                            Next

                            ' Runs after each temperature case so the Escape key and repaints are
                            ' handled during the long loop.
                            Application.DoEvents()
                            If Var_CancelRN = True Then Exit For
                        Next
                    End If

                    ' Determine Count Result
                    count_result = 0
                    For tempL = 1 To ValidPd
                        count_result += ACI_Region_Count(tempL)
                    Next
                    If count_result = 0 Then
                        Grid1(ps_index, 50 - pd_index).Style.BackColor = lblLegend2.BackColor
                    ElseIf count_result = ValidPd Then
                        Grid1(ps_index, 50 - pd_index).Style.BackColor = lblLegend0.BackColor
                    Else
                        Grid1(ps_index, 50 - pd_index).Style.BackColor = lblLegend1.BackColor
                    End If

                    ' Display estimated time remaining
                    time_remaining = DateDiff("s", start_of_plot_time, Now()) * ((51 * 51 / (51 * pd_index + ps_index + 1)) - 1) / 60
                    lblEstTime.Text = "Estimated time remaining: " & Format(time_remaining, "##0.00") & " mins."

                    If Var_CancelRN = True Then Exit For
                Next

                ' A cancel leaves this loop before the per-row EnableRedraw; redraw is restored
                ' after the loop instead.
                If Var_CancelRN = True Then Exit For

                Call SharedData.EnableRedraw(Grid1, True)
            Next

            If Var_CancelRN = True Then
                ToolTip1.SetToolTip(lblReviewedPoints, "")
                lblReviewedPoints.Text = "Unit has " & CStr(SharedData.KernelControl.NumberOfLoadSteps) & " Load Steps. Plotting was cancelled!"
            Else
                ' The reported total reuses the estimate formula, so it counts skipped cells and
                ' unused speed steps as reviewed.
                ToolTip1.SetToolTip(lblReviewedPoints, " Run Time: " & Format(DateDiff("s", start_of_plot_time, Now) / 60, "##0.00") & " mins.")
                time_remaining = 51 * 51 * NumPts * ValidPd * ((SP_steps - speed) \ 5 + 1)
                lblReviewedPoints.Text = "Software Reviewed " & Format(time_remaining, "###,###,##0") & " points."
            End If

            SharedData.KernelControl.ACI_SetAllowUnrunables(False)
            Call SharedData.EnableRedraw(Grid1, True)
            lblReviewedPoints.Visible = True

            Me.Cursor = Cursors.Default

            ' After a cancel the gate stays open; after a full run it is closed, and
            ' cmdUpdate_Click reopens it.
            If Var_CancelRN = True Then
                m_GridInitialized = True
            Else
                m_GridInitialized = False
            End If

            ' Cleared so an Escape pressed during this run does not cancel the next one.
            Var_CancelRN = False

            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            cmdCopyPlot.Enabled = True
            cmdUpdate.Enabled = True
            Grid1.Enabled = True
        End If
    End Sub

    Private Sub frmRunnabilityMap_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sets the kernel's limits error filter to LimitErrorsNoneRef when the form closes.
        SharedData.KernelControl.ACI_SetLimitsErrorFilter(CULng(SharedData.KernelControl.LimitErrorsNoneRef))
    End Sub

    Private Sub grid1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid1.SelectionChanged
        ' Clearing every selection keeps the DataGridView's selection highlight from covering the
        ' map colours.
        Grid1.ClearSelection()
    End Sub

    Private Sub ucMapRegion0_EnterKeyPressed(ByVal sender As Object) Handles ucMapRegion0.EnterKeyPressed, ucMapRegion1.EnterKeyPressed, ucMapRegion2.EnterKeyPressed, ucMapRegion3.EnterKeyPressed, ucMapRegion4.EnterKeyPressed, ucMapRegion5.EnterKeyPressed
        ' Enter moves focus forward in tab order, wrapping at the end, so the user can step
        ' through the six range fields.
        Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
    End Sub

    ' Allow user to move this form around by clicking anywhere on it and dragging
    Private Sub frmRunnabilityMap_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, Grid1.MouseDown, Label3.MouseDown, lblXScale0.MouseDown, lblXScale1.MouseDown, lblXScale2.MouseDown, lblXScale3.MouseDown, lblXScale4.MouseDown, lblXScale5.MouseDown, lblYScale0.MouseDown, lblYScale1.MouseDown, lblYScale2.MouseDown, lblYScale3.MouseDown, lblYScale4.MouseDown, lblYScale5.MouseDown, lblXAxis.MouseDown, lblYAxis.MouseDown, Label9.MouseDown, Label8.MouseDown, lblLegend0.MouseDown, lblLegend1.MouseDown, lblLegend2.MouseDown, Label2.MouseDown, Label1.MouseDown, Label6.MouseDown, Label7.MouseDown, Label5.MouseDown, Label4.MouseDown, lblGraphCaption.MouseDown, lblOffline.MouseDown, lblEstTime.MouseDown, lblReviewedPoints.MouseDown
        ' Example: a cursor at (500, 300) on a form at (400, 200) stores an offset of (100, 100).
        m_MouseDown_Drag_Allowed = True
        m_MouseDown_MouseAt_X = Cursor.Position.X - Me.Left
        m_MouseDown_MouseAt_Y = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub frmRunnabilityMap_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, Grid1.MouseMove, Label3.MouseMove, lblXScale0.MouseMove, lblXScale1.MouseMove, lblXScale2.MouseMove, lblXScale3.MouseMove, lblXScale4.MouseMove, lblXScale5.MouseMove, lblYScale0.MouseMove, lblYScale1.MouseMove, lblYScale2.MouseMove, lblYScale3.MouseMove, lblYScale4.MouseMove, lblYScale5.MouseMove, lblXAxis.MouseMove, lblYAxis.MouseMove, Label9.MouseMove, Label8.MouseMove, lblLegend0.MouseMove, lblLegend1.MouseMove, lblLegend2.MouseMove, Label2.MouseMove, Label1.MouseMove, Label6.MouseMove, Label7.MouseMove, Label5.MouseMove, Label4.MouseMove, lblGraphCaption.MouseMove, lblOffline.MouseMove, lblEstTime.MouseMove, lblReviewedPoints.MouseMove
        ' Keeps the stored offset fixed: moving the cursor to (520, 310) places the form at (420,
        ' 210).
        If m_MouseDown_Drag_Allowed Then
            Me.Top = Cursor.Position.Y - m_MouseDown_MouseAt_Y
            Me.Left = Cursor.Position.X - m_MouseDown_MouseAt_X
        End If
    End Sub

    Private Sub frmRunnabilityMap_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, Grid1.MouseUp, Label3.MouseUp, lblXScale0.MouseUp, lblXScale1.MouseUp, lblXScale2.MouseUp, lblXScale3.MouseUp, lblXScale4.MouseUp, lblXScale5.MouseUp, lblYScale0.MouseUp, lblYScale1.MouseUp, lblYScale2.MouseUp, lblYScale3.MouseUp, lblYScale4.MouseUp, lblYScale5.MouseUp, lblXAxis.MouseUp, lblYAxis.MouseUp, Label9.MouseUp, Label8.MouseUp, lblLegend0.MouseUp, lblLegend1.MouseUp, lblLegend2.MouseUp, Label2.MouseUp, Label1.MouseUp, Label6.MouseUp, Label7.MouseUp, Label5.MouseUp, Label4.MouseUp, lblGraphCaption.MouseUp, lblOffline.MouseUp, lblEstTime.MouseUp, lblReviewedPoints.MouseUp
        ' Ends the drag, so later mouse moves leave the form where it is.
        m_MouseDown_Drag_Allowed = False
    End Sub
End Class
