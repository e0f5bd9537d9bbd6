' Builds a 51 by 51 color map of suction pressure (Ps) against discharge pressure (Pd) for the
' machine held in SharedData.KernelControl. For each cell it runs a kernel calculation over a set
' of suction temperatures and speeds, then colors the cell from how many of those runs raised
' errors or exceeded the allowed BHP. The six ucMapRegion controls set the ranges: 0 and 1 give
' the Ps range, 2 and 3 the Pd range, and 4 and 5 the speed range. The bDataLoaded flag links the
' handlers: edits and checkbox changes set it, a finished map clears it, and RebuildTable does
' nothing while it is False. The Escape key and DoEvents let the user stop a long run between
' temperature passes.
Imports ACI_Message_Box
Imports UnitConversion

Public Class SafetyMapForm

#Region " Declarations "

    ''' <summary>
    ''' True when the inputs may be plotted. A completed run sets it False, so pressing Update again
    ''' without changing anything returns at once.
    ''' </summary>
    Dim bDataLoaded As Boolean
    ''' <summary>
    ''' Set by the Escape handler and checked by the RebuildTable loops, which are kept responsive
    ''' by DoEvents. It is reset to False before and after each run.
    ''' </summary>
    Dim bUserCanceled As Boolean
    ''' <summary>
    ''' Load-step row passed to the kernel calls. RebuildTable sets it to 1 before plotting.
    ''' </summary>
    Dim iCurrRow As Integer
    ''' <summary>
    ''' True between a MouseDown and a MouseUp on the form or its labels, while the form follows the
    ''' cursor.
    ''' </summary>
    Dim bDragWinForm As Boolean
    ''' <summary>
    ''' Horizontal distance from the form's left edge to the cursor at MouseDown, kept constant
    ''' while dragging.
    ''' </summary>
    Dim iXMouse As Integer
    Dim iYMouse As Integer
#End Region

#Region " Utility Subs "
    ''' <summary>
    ''' Prepares the grid, units and region limits before any handler can react to them. The
    ''' UnitsChanged handlers are attached only at the end, so assigning DisplayUnit here does not
    ''' run the label conversion.
    ''' </summary>
    Private Sub frmLSSafetyMaps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Dim ACIMsgChild As New ACIMsgBox

        Call SharedData.SetAtmPressure(Me, SharedData.KernelControl.AtmPress)

        Call SharedData.SetDoubleBuffered(Grid1, True)

        Call SetupGrid()

        ucMapRegion0.DisplayUnit = SharedData.InputPressureUnit
        ucMapRegion1.DisplayUnit = SharedData.InputPressureUnit
        ucMapRegion2.DisplayUnit = SharedData.InputPressureUnit
        ucMapRegion3.DisplayUnit = SharedData.InputPressureUnit

        lblXAxis.Text = "Ps (" & SharedData.InputPressureUnit & ")"
        lblYAxis.Text = "Pd (" & SharedData.InputPressureUnit & ")"
        ' Regions 0 and 1 share the limits in RangeInfo columns 1 and 2, regions 2 and 3 use
        ' columns 3 and 4, and regions 4 and 5 use columns 5 and 6.
        ucMapRegion0.Min = SharedData.KernelControl.RangeInfo(1, 1)
        ucMapRegion0.Max = SharedData.KernelControl.RangeInfo(1, 2)

        ucMapRegion1.Min = SharedData.KernelControl.RangeInfo(1, 1)
        ucMapRegion1.Max = SharedData.KernelControl.RangeInfo(1, 2)

        ucMapRegion2.Min = SharedData.KernelControl.RangeInfo(1, 3)
        ucMapRegion2.Max = SharedData.KernelControl.RangeInfo(1, 4)
        ucMapRegion3.Min = SharedData.KernelControl.RangeInfo(1, 3)
        ucMapRegion3.Max = SharedData.KernelControl.RangeInfo(1, 4)

        ucMapRegion4.Min = SharedData.KernelControl.RangeInfo(1, 5)
        ucMapRegion4.Max = SharedData.KernelControl.RangeInfo(1, 6)
        ucMapRegion5.Min = SharedData.KernelControl.RangeInfo(1, 5)
        ucMapRegion5.Max = SharedData.KernelControl.RangeInfo(1, 6)

        ' Each region starts at one end of its range, so a first Update maps the full Ps, Pd and
        ' speed span given by RangeInfo.
        ucMapRegion0.ReturnValue = SharedData.KernelControl.RangeInfo(1, 1)
        ucMapRegion1.ReturnValue = SharedData.KernelControl.RangeInfo(1, 2)
        ucMapRegion2.ReturnValue = SharedData.KernelControl.RangeInfo(1, 3)
        ucMapRegion3.ReturnValue = SharedData.KernelControl.RangeInfo(1, 4)
        ucMapRegion4.ReturnValue = SharedData.KernelControl.RangeInfo(1, 5)
        ucMapRegion5.ReturnValue = SharedData.KernelControl.RangeInfo(1, 6)

        ' Shows the notice at most once, because Exit For leaves the loop at the first cylinder
        ' for which VVPpresent is true.
        For i = 1 To SharedData.KernelControl.NumberOfCylinders
            If SharedData.KernelControl.VVPpresent(i) Then
                ACIMsgChild.Display(SharedData.Translations.GetString("sVVCPsPresent"), MsgBoxStyle.OkOnly, "Contoso Compressor Suite", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                Exit For
            End If
        Next i

        Call PreFillTable()

        bDataLoaded = True

        AddHandler ucMapRegion0.UnitsChanged, AddressOf ucMapRegion_UnitsChanged
        AddHandler ucMapRegion1.UnitsChanged, AddressOf ucMapRegion_UnitsChanged
        AddHandler ucMapRegion2.UnitsChanged, AddressOf ucMapRegion_UnitsChanged
        AddHandler ucMapRegion3.UnitsChanged, AddressOf ucMapRegion_UnitsChanged

    End Sub

    ''' <summary>
    ''' Re-entry guard for ucMapRegion_UnitsChanged. If setting DisplayUnit on the other regions
    ''' raises UnitsChanged again, the nested call returns at once.
    ''' </summary>
    Dim bInternalUnitUpdate As Boolean
    ''' <summary>
    ''' Makes one region's new unit apply to regions 0 to 3, both axis captions and
    ''' SharedData.InputPressureUnit. Each of the twelve scale labels is then re-expressed from the
    ''' old unit to the new one and formatted with one decimal.
    ''' </summary>
    Private Sub ucMapRegion_UnitsChanged(ByVal sender As System.Object)
        Dim UnitObj As UnitConversion.UnitConvert
        Dim CurrentUnit As String
        Dim OutputText As Single

        If bInternalUnitUpdate = True Then Exit Sub
        bInternalUnitUpdate = True

        UnitObj = CType(sender, UnitConversion.UnitConvert)
        ' The old unit is read before InputPressureUnit is overwritten below, since every label
        ' converts from it to the new one.
        CurrentUnit = SharedData.InputPressureUnit

        ucMapRegion0.DisplayUnit = UnitObj.DisplayUnit
        ucMapRegion1.DisplayUnit = UnitObj.DisplayUnit
        ucMapRegion2.DisplayUnit = UnitObj.DisplayUnit
        ucMapRegion3.DisplayUnit = UnitObj.DisplayUnit
        lblYAxis.Text = "Pd (" & UnitObj.DisplayUnit & ")"
        lblXAxis.Text = "Ps (" & UnitObj.DisplayUnit & ")"

        SharedData.InputPressureUnit = UnitObj.DisplayUnit
        SharedData.IsReady = True

        ' Each tick label is converted from its current text rather than recomputed from the
        ' regions, so the labels stay aligned with the map already drawn in the grid.
        OutputText = SharedData.ParseFloatOrZero(lblYScale0.Text)
        lblYScale0.Text = Format(ucMapRegion0.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")
        OutputText = SharedData.ParseFloatOrZero(lblYScale1.Text)
        lblYScale1.Text = Format(ucMapRegion0.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        OutputText = SharedData.ParseFloatOrZero(lblYScale2.Text)
        lblYScale2.Text = Format(ucMapRegion2.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        OutputText = SharedData.ParseFloatOrZero(lblYScale3.Text)
        lblYScale3.Text = Format(ucMapRegion3.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        OutputText = SharedData.ParseFloatOrZero(lblYScale4.Text)
        lblYScale4.Text = Format(ucMapRegion4.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        OutputText = SharedData.ParseFloatOrZero(lblYScale5.Text)
        lblYScale5.Text = Format(ucMapRegion5.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        OutputText = SharedData.ParseFloatOrZero(lblXScale0.Text)
        lblXScale0.Text = Format(ucMapRegion0.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")
        OutputText = SharedData.ParseFloatOrZero(lblXScale1.Text)
        lblXScale1.Text = Format(ucMapRegion0.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        OutputText = SharedData.ParseFloatOrZero(lblXScale2.Text)
        lblXScale2.Text = Format(ucMapRegion2.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")
        OutputText = SharedData.ParseFloatOrZero(lblXScale3.Text)
        lblXScale3.Text = Format(ucMapRegion3.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")
        OutputText = SharedData.ParseFloatOrZero(lblXScale4.Text)
        lblXScale4.Text = Format(ucMapRegion4.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")
        OutputText = SharedData.ParseFloatOrZero(lblXScale5.Text)
        lblXScale5.Text = Format(ucMapRegion5.Convert(OutputText, UnitTypeEnum.TypePressure, CurrentUnit, SharedData.InputPressureUnit), "####0.0")

        bInternalUnitUpdate = False
    End Sub

    ''' <summary>
    ''' Blanks the text of every grid cell and paints it white. It also sets bDataLoaded so a new
    ''' plot is allowed. RebuildTable calls it first so no colors from an earlier run remain.
    ''' </summary>
    Private Sub PreFillTable()
        Dim i As Integer
        Dim j As Integer

        With Grid1
            For i = 0 To .RowCount - 1
                For j = 0 To .ColumnCount - 1
                    .Item(j, i).Value = ""
                    .Item(j, i).Style.BackColor = System.Drawing.Color.White
                Next j
            Next i
        End With

        bDataLoaded = True

    End Sub

    ''' <summary>
    ''' Creates the fixed 51 by 51 cell layout that the plotting loops index as 0 to 50. Sizes come
    ''' from integer division of the grid's size by 51.
    ''' </summary>
    Private Sub SetupGrid()
        Dim i As Integer
        Dim iTempHeight As Integer

        For i = 0 To 50
            Grid1.Columns.Add("Col" & i, "")
        Next i
        For i = 0 To Grid1.ColumnCount - 1
            Grid1.Columns.Item(i).Width = Grid1.Width \ 51
        Next i

        Grid1.Rows.Add(51)
        For i = 0 To Grid1.RowCount - 1
            Grid1.Rows(i).Height = Grid1.Height \ 51
            iTempHeight = iTempHeight + Grid1.Rows(i).Height
        Next i
        ' Integer division can leave a visible gap at the bottom. If the rows fill less than 98%
        ' of the height, each even-indexed row gets one extra pixel. For example, a height of 400
        ' gives rows of 7 pixels totalling 357, which is under 392, so 26 rows grow and the total
        ' becomes 383.
        If iTempHeight < (Grid1.Height * 0.98) Then
            For i = 0 To Grid1.RowCount - 1 Step 2
                Grid1.Rows(i).Height = Grid1.Rows(i).Height + 1
            Next i
        End If
    End Sub

    Private Sub cmdCopyPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyPlot.Click
        Dim ACIMsgChild As New ACIMsgBox

        ' Copies an image of the whole form, not just the grid, so the axes and legend go to the
        ' clipboard with the map.
        System.Windows.Forms.Clipboard.SetImage(SharedData.CaptureControl(Me))
        ACIMsgChild.Display(SharedData.Translations.GetString("sPlotImgInClip"), MsgBoxStyle.OkOnly, "Contoso Compressor Suite", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
    End Sub

    Private Sub frmLSSafetyMaps_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only Escape sets the flag. RebuildTable checks it inside its loops and after each
        ' temperature pass.
        If e.KeyCode = Keys.Escape Then
            bUserCanceled = True
        End If
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Call RebuildTable()
    End Sub

    ''' <summary>
    ''' Checks the region values, labels the axes, chooses the suction temperature sets, and then
    ''' evaluates every grid cell through the kernel. Each cell is colored by how many temperature
    ''' and speed runs were flagged. Controls are disabled while it runs and re-enabled at the end,
    ''' whether the run finished or was cancelled.
    ''' </summary>
    Private Sub RebuildTable()
        Dim j As Integer
        Dim i As Integer
        Dim s As Single
        Dim iTemp As Integer
        Dim sGrid As String
        Dim ACIMsgChild As New ACIMsgBox
        Dim iLSNum As Integer
        Dim iX As Integer
        Dim iNoOfPasses As Integer
        Dim iNoOfTcPasses As Integer
        Dim S8 As Single
        Dim OrgDate As DateTime

        Dim Ts(9, 6) As Single

        Dim sYs1 As Single
        Dim sXs1 As Single
        Dim sXs2 As Single
        Dim sYs2 As Single
        Dim sMultipler As Single
        Dim S4 As Single
        Dim S5 As Single
        Dim S6 As Single
        Dim S7 As Single
        Dim sPd As Single
        Dim sMaxBHP As Single
        If bDataLoaded = False Then Exit Sub

        Call PreFillTable()

        ' Region values are read as psig, which is why the axis labels below convert from "psig".
        ' sYs2 and sYs1 bound Ps, sXs2 and sXs1 bound Pd, and S7 and S6 bound speed.
        sYs2 = ucMapRegion0.ReturnValue
        sYs1 = ucMapRegion1.ReturnValue
        sXs2 = ucMapRegion2.ReturnValue
        sXs1 = ucMapRegion3.ReturnValue
        S7 = ucMapRegion4.ReturnValue
        S6 = ucMapRegion5.ReturnValue

        ' iTemp starts at 0 and becomes -1 on any invalid range. Here, a minimum Ps plus
        ' atmospheric pressure at or below zero means a suction pressure at or below absolute
        ' zero.
        If sYs2 + SharedData.KernelControl.AtmPress <= 0 Then
            iTemp = (-1)
        End If

        If sYs2 >= sYs1 Then
            'Invalid Range
            iTemp = -1
        End If
        If sXs2 >= sXs1 Then
            'Invalid Range
            iTemp = -1
        End If

        ' Requires each Ps bound to be no greater than the matching Pd bound, as well as each
        ' minimum to be strictly below its maximum.
        If sYs2 > sXs2 Then
            'Invalid Range
            iTemp = -1
        End If
        If sYs1 > sXs1 Then
            'Invalid Range
            iTemp = -1
        End If
        If S6 < S7 Then
            'Invalid Range
            iTemp = -1
        End If
        If iTemp = (-1) Then
            ACIMsgChild.Display(SharedData.Translations.GetString("sInvalidMapRegion"), MsgBoxStyle.OkOnly, "Contoso Compressor Suite", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            Exit Sub
        End If

        iCurrRow = 1
        sMultipler = 1
        With Grid1

            ' Writes six evenly spaced tick labels on each axis at fractions j/5 of the range. For
            ' example, Ps from 0 to 100 psig gives 0, 20, 40, 60, 80 and 100 before conversion to
            ' the display unit. The lblXScale labels take the Ps range and the lblYScale labels
            ' take the Pd range.
            For j = 0 To 5
                With CType(SharedData.FindControlByName(Me, "lblXScale" & j), Label)
                    S8 = sYs2 + j * (sYs1 - sYs2) / 5
                    S8 = CSng(ucMapRegion0.Convert(S8, UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit))
                    .Text = Format(S8, "####0.0")
                End With
                With CType(SharedData.FindControlByName(Me, "lblYScale" & j), Label)
                    S8 = sXs2 + j * (sXs1 - sXs2) / 5
                    S8 = CSng(ucMapRegion0.Convert(S8, UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit))
                    .Text = Format(S8, "####0.0")
                End With
            Next j

            ' Equal speed limits mean the speed loop runs once at S7. The user can accept that or
            ' cancel.
            If S6 = S7 Then
                If ACIMsgChild.Display(SharedData.Translations.GetString("sNoSpeedRng"), MsgBoxStyle.YesNo, "Contoso Compressor Suite", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing) = MsgBoxResult.No Then Exit Sub
            End If

            ' Fills Ts(pass, stage) with the suction temperatures for each pass, with RangeInfo
            ' columns 11 and 12 as each stage's low and high values. For one stage, equal limits
            ' give one pass at the high value, a spread under 10 gives two passes at the limits,
            ' and a wider spread gives six evenly spaced values. For example, 60 to 110 gives 60,
            ' 70, 80, 90, 100 and 110.
            If chkUseAvgTs.Checked = False Then
                'Setup Ts's to be reviewed.
                If SharedData.KernelControl.NumberOfStages = 1 Then
                    If Math.Abs(SharedData.KernelControl.RangeInfo(1, 12) - SharedData.KernelControl.RangeInfo(1, 11)) = 0 Then
                        'Then set Ts to Ts Max
                        iNoOfTcPasses = 1
                        Ts(1, 1) = SharedData.KernelControl.RangeInfo(1, 12)
                    ElseIf Math.Abs(SharedData.KernelControl.RangeInfo(1, 12) - SharedData.KernelControl.RangeInfo(1, 11)) < 10 Then
                        'Else if Japan units
                        iNoOfTcPasses = 2
                        Ts(1, 1) = SharedData.KernelControl.RangeInfo(1, 11)
                        Ts(2, 1) = SharedData.KernelControl.RangeInfo(1, 12)
                    Else
                        iNoOfTcPasses = 6
                        'Else US units
                        'Set six Ts point.
                        For j = 0 To 5
                            Ts(j + 1, 1) = SharedData.KernelControl.RangeInfo(1, 11) + (j / 5.0F) * (SharedData.KernelControl.RangeInfo(1, 12) - SharedData.KernelControl.RangeInfo(1, 11))
                        Next j
                    End If
                Else
                    'Special 9 points.
                    Ts(1, 1) = SharedData.KernelControl.RangeInfo(1, 11) 'MinT
                    ' With two or more stages, nine passes cover stage 1 at low, midpoint and high
                    ' against stage 2 at low (passes 1 to 3), midpoint (4 to 6) and high (7 to 9).
                    Ts(3, 1) = SharedData.KernelControl.RangeInfo(1, 12) 'MaxT
                    Ts(2, 1) = (Ts(1, 1) + Ts(3, 1)) / 2 'Avgt

                    Ts(1, 2) = SharedData.KernelControl.RangeInfo(2, 11) 'MinT
                    Ts(2, 2) = Ts(1, 2)
                    Ts(3, 2) = Ts(1, 2)

                    Ts(7, 1) = Ts(1, 1)
                    Ts(8, 1) = Ts(2, 1)
                    Ts(9, 1) = Ts(3, 1)

                    Ts(7, 2) = SharedData.KernelControl.RangeInfo(2, 12) 'MaxT
                    Ts(8, 2) = Ts(7, 2)
                    Ts(9, 2) = Ts(7, 2)

                    Ts(4, 1) = Ts(1, 1)
                    Ts(5, 1) = Ts(2, 1)
                    Ts(6, 1) = Ts(3, 1)

                    Ts(4, 2) = (Ts(1, 2) + Ts(7, 2)) / 2
                    Ts(5, 2) = Ts(4, 2)
                    Ts(6, 2) = Ts(4, 2)

                    iNoOfTcPasses = 9

                    ' Stages from 3 upward are held at their midpoint temperature in all nine
                    ' passes.
                    For iX = 1 To iNoOfTcPasses
                        For j = 3 To SharedData.KernelControl.NumberOfStages
                            Ts(iX, j) = (SharedData.KernelControl.RangeInfo(j, 11) + SharedData.KernelControl.RangeInfo(j, 12)) / 2 'And use these for all calcs.
                        Next j
                    Next iX
                End If
            Else
                ' With averaged temperatures, after the user confirms, every stage runs once at
                ' the midpoint of its range, so there is exactly one pass.
                ACIMsgChild = New ACIMsgBox
                'Exit because User said NO to changing Ts.
                If ACIMsgChild.Display(SharedData.Translations.GetString("sLSSafetyReviewTemps"), MsgBoxStyle.YesNo, "Contoso Compressor Suite", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing) = MsgBoxResult.No Then Exit Sub
                For j = 1 To SharedData.KernelControl.NumberOfStages
                    Ts(1, j) = (SharedData.KernelControl.RangeInfo(j, 11) + SharedData.KernelControl.RangeInfo(j, 12)) / 2
                Next j
                iNoOfTcPasses = 1
            End If

            ' Locks the inputs for the run so the ranges, checkboxes and buttons cannot change
            ' while cells are computed. The same controls are re-enabled after the loops.
            Me.Cursor = Cursors.WaitCursor
            bUserCanceled = False
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            cmdCopyPlot.Enabled = False
            cmdUpdate.Enabled = False
            chkUseAvgTs.Enabled = False

            OrgDate = Now

            ' Total kernel evaluations equal cells times passes times speed steps. For example,
            ' speeds 900 to 1200 in steps of 5 give 61 steps, and with 6 passes the total is 2601
            ' × 6 × 61 = 951,966.
            S8 = 51 * 51 * sMultipler * iNoOfTcPasses * ((S6 - S7) \ 5 + 1)

            ToolTip1.SetToolTip(lblEstTime, "Number of Performance Points being reviewed: " & Format(S8, "###,###,##0"))
            lblReviewedPoints.Visible = False

            Grid1.Enabled = False

            ' j walks the Pd range bottom to top in 50 equal steps. Redraw is suspended at the
            ' start of each Pd row so the grid is not repainted after every cell.
            For j = 0 To 50

                Call SharedData.SuspendRedraw(Grid1)
                sPd = sXs2 + j * (sXs1 - sXs2) / 50

                ' i walks the Ps range in 50 equal steps. s counts flagged runs and sGrid builds
                ' the flag text for the cell, and both restart for each cell.
                For i = 0 To 50
                    S5 = sYs2 + i * (sYs1 - sYs2) / 50
                    sGrid = ""
                    s = 0
                    For iX = 1 To iNoOfTcPasses
                        ' Speeds go from S7 upward in steps of 5 up to S6. If the span is not a
                        ' multiple of 5, the last step falls short of S6.
                        For S4 = S7 To S6 Step 5
                            With SharedData.KernelControl
                                ' Error flags are cleared before each run so ACI_ErrorsFound
                                ' reflects only this run. After that come, in order: the load step
                                ' clearances, the operating Ts, Ps and Pd, the load step
                                ' pressures, each stage's suction temperature, and the speed.
                                .ACI_SetErrorsFound(0)
                                .ACI_ImplementLoadStepClrs(iCurrRow)

                                .ACI_ChangeOperatingConditionsTs1Ps1PdN(Ts(iX, 1), S5, sPd)
                                .ACI_ImplementLoadStepPressures(iCurrRow)

                                .ACI_SetStageDataBaseTs(1, .StageInfo(1, 3))

                                For iLSNum = 2 To .NumberOfStages
                                    .ACI_ChangeSuctTempF(Ts(iX, iLSNum), iLSNum, True)
                                    .ACI_SetStageDataBaseTs(iLSNum, .StageInfo(iLSNum, 3))

                                Next iLSNum
                                Call .ACI_ChangeSpeed(S4)
                                ' The BHP limit is taken after the speed is set, because the limit
                                ' depends on speed. It gets a 0.1% margin, so with a limit of 1000
                                ' only a BHP above 1001 counts as overload.
                                sMaxBHP = SharedData.KernelControl.ACI_FindMaxAllowedBHP(S4) * 1.001F
                                If iCurrRow > 0 Then
                                    .ACI_CalcSinglePoint(iCurrRow, False, False)
                                    ' An error-free run is flagged only for overload, and only
                                    ' when chkIgnoreOverload is unchecked. Flagging adds one to s
                                    ' and updates sGrid through ACI_UpdateSafetyFlag with -1.
                                    If .ACI_ErrorsFound = 0 Then
                                        If chkIgnoreOverload.Checked = False AndAlso .ACI_BHPPerCompressor(-999) > sMaxBHP Then
                                            s = s + 1
                                            sGrid = .ACI_UpdateSafetyFlag(sGrid, -1)
                                        End If
                                    ' Runs with this error code are not counted, so they never
                                    ' affect the cell color. Any other error code is counted and
                                    ' passed to ACI_UpdateSafetyFlag.
                                    ElseIf .ACI_ErrorsFound = 4194304 Then
                                        'UnRunnable point ---Ignore
                                    Else
                                        'Error points
                                        s = s + 1
                                        sGrid = .ACI_UpdateSafetyFlag(sGrid, .ACI_ErrorsFound)
                                    End If
                                Else
                                    .ACI_SetAllowUnrunables(True)
                                    .ACI_CalcAllLoadSteps()
                                    .ACI_SetAllowUnrunables(False)
                                    'Must edeo look at each Load Step and find the Unsafe point or if no loadStep is safe
                                    iNoOfPasses = 0
                                    For iLSNum = 1 To .NumberOfLoadSteps
                                        If .ACI_LoadStepActive(iLSNum) = True Then
                                            If .ACI_OneVLineYErrors(iLSNum) = 0 Then
                                                If chkIgnoreOverload.Checked = False AndAlso .ACI_OneVLineYBHP(iLSNum) > sMaxBHP Then
                                                    s = s + 1
                                                    sGrid = .ACI_UpdateSafetyFlag(sGrid, -1)
                                                    iNoOfPasses = iNoOfPasses + 1
                                                End If
                                            ElseIf .ACI_OneVLineYErrors(iLSNum) <> 4194304 Then 'Ingnore Unrunable Points
                                                If .ACI_OneVLineYBHP(iLSNum) < (sMaxBHP * 1.15) Then
                                                    s = s + 1
                                                    sGrid = .ACI_UpdateSafetyFlag(sGrid, .ACI_OneVLineYErrors(iLSNum))
                                                Else
                                                    s = s + 1
                                                End If
                                            End If
                                        Else
                                            'Load Step is not active so skip it.
                                            iNoOfPasses = iNoOfPasses + 1
                                        End If
                                    Next iLSNum

                                    'If userRLSs were overloaded then set grid.black.
                                    If iNoOfPasses = .NumberOfLoadSteps Then
                                        s = s + iNoOfPasses 'Since at this point every LS should be overloaded.
                                        sGrid = .ACI_UpdateSafetyFlag(sGrid, -1)
                                    End If
                                End If
                                If bUserCanceled = True Then Exit For
                            End With
                        Next S4
                        ' Lets pending window messages run once per temperature pass, which is how
                        ' the Escape key can reach bUserCanceled during the calculation.
                        System.Windows.Forms.Application.DoEvents()
                        If bUserCanceled = True Then Exit For
                    Next iX

                    ' Cells are written to row 50 - j, so the lowest Pd is the bottom row. A cell
                    ' with no flagged runs gets the lblLegend0 color.
                    If s = 0 Then
                        .Item(i, 50 - j).Style.BackColor = lblLegend0.BackColor
                    ElseIf s >= (iNoOfTcPasses * sMultipler * ((S6 - S7) \ 5 + 1)) Then
                        .Item(i, 50 - j).Style.BackColor = lblLegend3.BackColor
                        .Item(i, 50 - j).Value = sGrid
                    Else
                        ' A partly flagged cell whose flag text is exactly "U" gets the lblLegend2
                        ' color, and any other text gets the lblLegend1 color.
                        If sGrid = "U" Then
                            .Item(i, 50 - j).Style.BackColor = lblLegend2.BackColor
                        Else
                            .Item(i, 50 - j).Style.BackColor = lblLegend1.BackColor
                        End If
                        .Item(i, 50 - j).Value = sGrid
                    End If

                    ' The color is kept but the text is cleared when the flag text is "C".
                    If .Item(i, 50 - j).Value = "C" Then
                        .Item(i, 50 - j).Value = ""
                    End If
                    ' Scales the elapsed seconds by the ratio of cells left to cells done, where
                    ' cells done is 51j + i + 1. For example, 100 s after finishing the first Pd
                    ' row, 51 cells are done, 2601/51 - 1 = 50, and 100 × 50 / 60 ≈ 83.33 minutes
                    ' remain.
                    S8 = DateDiff("s", OrgDate, Now) * (((51 * 51) / (51 * j + i + 1)) - 1) / 60
                    lblEstTime.Text = "Estimated time remaining: " & Format(S8, "##0.00") & " mins."

                    If bUserCanceled = True Then Exit For
                Next i
                If bUserCanceled = True Then Exit For
                ' Re-enables drawing after every tenth Pd row so progress appears in bands. The
                ' call after the loop paints the last rows.
                If j Mod 10 = 0 Then Call SharedData.EnableRedraw(Grid1, True)
            Next j

            'Added to plot all the data of last row.
            Call SharedData.EnableRedraw(Grid1, True)
        End With

        ' The summary says whether the run was cancelled. After a full run it shows the count of
        ' evaluated points, found with the same formula as the estimate.
        If bUserCanceled = True Then
            ToolTip1.SetToolTip(lblReviewedPoints, "")
            lblReviewedPoints.Text = "Unit has " & SharedData.KernelControl.NumberOfLoadSteps & " Load Steps. Plotting was cancelled!"
        Else
            ToolTip1.SetToolTip(lblReviewedPoints, " Run Time: " & Format(DateDiff("s", OrgDate, Now) / 60, "##0.00") & " mins.")
            S8 = 51 * 51 * sMultipler * iNoOfTcPasses * ((S6 - S7) \ 5 + 1)
            lblReviewedPoints.Text = "Software Reviewed " & Format(S8, "###,###,##0") & " points."
        End If
        Call SharedData.EnableRedraw(Grid1, True)
        lblReviewedPoints.Visible = True
        Me.Cursor = Cursors.Default

        ' After a cancel bDataLoaded stays True, so Update can restart the plot at once. After a
        ' full run it becomes False until an input changes.
        If bUserCanceled = True Then
            bDataLoaded = True
        Else
            bDataLoaded = False
        End If
        bUserCanceled = False

        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        cmdCopyPlot.Enabled = True
        cmdUpdate.Enabled = True
        Grid1.Enabled = True
        chkUseAvgTs.Enabled = True
    End Sub

    Dim bInternalCheckChanged As Boolean
    ''' <summary>
    ''' Any change to the overload option allows the next Update to replot.
    ''' </summary>
    Private Sub chkIgnoreOverload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIgnoreOverload.CheckedChanged

        bDataLoaded = True

    End Sub

    ''' <summary>
    ''' If a finished map is showing (bDataLoaded False), the user is warned before the temperature
    ''' mode changes. Cancel puts the box back, and the bInternalCheckChanged guard stops that
    ''' reversal from prompting again.
    ''' </summary>
    Private Sub chkUseAvgTs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseAvgTs.CheckedChanged
        Dim ACIMsgChild As New ACIMsgBox

        If bInternalCheckChanged = True Then Exit Sub
        bInternalCheckChanged = True

        If bDataLoaded = False Then
            If ACIMsgChild.Display(SharedData.Translations.GetString("sLSSafetyTempChangeWarn"), MsgBoxStyle.OkCancel, "Contoso Compressor Suite", SharedData.Translations.GetString("sOk"), SharedData.Translations.GetString("sCancel"), "", Nothing, Nothing) = MsgBoxResult.Cancel Then
                chkUseAvgTs.Checked = Not chkUseAvgTs.Checked
                bInternalCheckChanged = False
                Exit Sub
            End If
        End If
        bDataLoaded = True
        bInternalCheckChanged = False

    End Sub

    ''' <summary>
    ''' Clears any selection as soon as it happens, so no cell shows the selection highlight over
    ''' its legend color.
    ''' </summary>
    Private Sub Grid1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.SelectionChanged
        Grid1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Enter in any region moves focus forward to the next tab-stop control, going into containers
    ''' and wrapping at the end.
    ''' </summary>
    Private Sub EnterKeyPressedHandler(ByVal SelectObj As System.Object) Handles ucMapRegion4.EnterKeyPressed, ucMapRegion3.EnterKeyPressed, ucMapRegion2.EnterKeyPressed, ucMapRegion1.EnterKeyPressed, ucMapRegion0.EnterKeyPressed, ucMapRegion5.EnterKeyPressed
        Me.SelectNextControl(CType(SelectObj, Control), True, True, True, True)
    End Sub

    ''' <summary>
    ''' Editing any region allows the next Update to replot.
    ''' </summary>
    Private Sub TextAltered(ByVal sender As System.Object) Handles ucMapRegion0.TextAltered, ucMapRegion1.TextAltered, ucMapRegion2.TextAltered, ucMapRegion3.TextAltered, ucMapRegion4.TextAltered, ucMapRegion5.TextAltered
        bDataLoaded = True
    End Sub
    ''' <summary>
    ''' The form has no title bar drag here, so a press on the form or most of its labels starts a
    ''' manual drag. The cursor's offset from the form's top-left corner is stored in screen
    ''' coordinates.
    ''' </summary>
    Private Sub frmLSSafetyMaps_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, chkIgnoreOverload.MouseDown, chkUseAvgTs.MouseDown, lblReviewedPoints.MouseDown, lblEstTime.MouseDown, lblXScale5.MouseDown, lblXScale4.MouseDown, lblXScale3.MouseDown, lblXScale2.MouseDown, lblXScale1.MouseDown, lblXScale0.MouseDown, lblYScale3.MouseDown, lblYScale2.MouseDown, lblYScale1.MouseDown, lblYScale0.MouseDown, lblYScale4.MouseDown, lblYScale5.MouseDown, Grid1.MouseDown, lblXAxis.MouseDown, lblYAxis.MouseDown, lblGraphCaption.MouseDown, lblOffline.MouseDown, Label9.MouseDown, Label8.MouseDown, Label3.MouseDown, lblLegend1.MouseDown, lblLegend3.MouseDown, lblLegend0.MouseDown, lblLegend2.MouseDown, Label2.MouseDown, Label1.MouseDown, Label6.MouseDown, Label7.MouseDown, Label5.MouseDown, Label4.MouseDown

        bDragWinForm = True
        iXMouse = Cursor.Position.X - Me.Left
        iYMouse = Cursor.Position.Y - Me.Top

    End Sub

    ''' <summary>
    ''' Moves the form so the stored offset is kept. For example, with Left at 100 and the cursor at
    ''' 150 the offset is 50, and moving the cursor to 200 sets Left to 150.
    ''' </summary>
    Private Sub frmLSSafetyMaps_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, chkIgnoreOverload.MouseMove, chkUseAvgTs.MouseMove, lblReviewedPoints.MouseMove, lblEstTime.MouseMove, lblXScale5.MouseMove, lblXScale4.MouseMove, lblXScale3.MouseMove, lblXScale2.MouseMove, lblXScale1.MouseMove, lblXScale0.MouseMove, lblYScale3.MouseMove, lblYScale2.MouseMove, lblYScale1.MouseMove, lblYScale0.MouseMove, lblYScale4.MouseMove, lblYScale5.MouseMove, Grid1.MouseMove, lblXAxis.MouseMove, lblYAxis.MouseMove, lblGraphCaption.MouseMove, lblOffline.MouseMove, Label9.MouseMove, Label8.MouseMove, Label3.MouseMove, lblLegend1.MouseMove, lblLegend3.MouseMove, lblLegend0.MouseMove, lblLegend2.MouseMove, Label2.MouseMove, Label1.MouseMove, Label6.MouseMove, Label7.MouseMove, Label5.MouseMove, Label4.MouseMove
        If bDragWinForm Then
            Me.Top = Cursor.Position.Y - iYMouse
            Me.Left = Cursor.Position.X - iXMouse
        End If

    End Sub
    ''' <summary>
    ''' Releasing the button on any of the same controls ends the drag.
    ''' </summary>
    Private Sub frmLSSafetyMaps_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, chkIgnoreOverload.MouseUp, chkUseAvgTs.MouseUp, lblReviewedPoints.MouseUp, lblEstTime.MouseUp, lblXScale5.MouseUp, lblXScale4.MouseUp, lblXScale3.MouseUp, lblXScale2.MouseUp, lblXScale1.MouseUp, lblXScale0.MouseUp, lblYScale3.MouseUp, lblYScale2.MouseUp, lblYScale1.MouseUp, lblYScale0.MouseUp, lblYScale4.MouseUp, lblYScale5.MouseUp, Grid1.MouseUp, lblXAxis.MouseUp, lblYAxis.MouseUp, lblGraphCaption.MouseUp, lblOffline.MouseUp, Label9.MouseUp, Label8.MouseUp, Label3.MouseUp, lblLegend1.MouseUp, lblLegend3.MouseUp, lblLegend0.MouseUp, lblLegend2.MouseUp, Label2.MouseUp, Label1.MouseUp, Label6.MouseUp, Label7.MouseUp, Label5.MouseUp, Label4.MouseUp
        bDragWinForm = False
    End Sub

#End Region

End Class
