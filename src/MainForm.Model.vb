Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Model build"

    ''' <summary>
    ''' Builds the kernel model from the screen and shows the outcome in txtModelIssues: "Model
    ''' Valid." on the colours of a new model, or the issues found on Thistle. Besides the messages
    ''' of BuildCompressorModel, a stage without specific gravity (or a gas the build gave up on
    ''' without a message) reads "Invalid Gas Analysis", and a stage that no cylinder works on is
    ''' named. The performance, cases and report tabs are unlocked only by "Model Valid.". Running
    ''' it again gives the same result.
    ''' </summary>
    Private Sub tbBuild_Validate()
        Dim MessStr As String = ""
        Dim IsBuilt As Boolean
        Dim StgCnt As Integer
        Dim CylID As Integer
        Dim HasCylinder As Boolean

        Try
            IsBuilt = BuildCompressorModel(MessStr)
        Catch ex As Exception
            MessStr = MessStr & ex.Message & vbCrLf
            IsBuilt = False
        End Try

        With SharedData.KernelControl.CompressorModel
            ' The build stops without a message only on a gas it cannot use.
            If IsBuilt Or MessStr = "" Then
                For StgCnt = 1 To .NumStages
                    If .StageData(StgCnt).SG <= 0 Then
                        MessStr = MessStr & "Invalid Gas Analysis on Stage " & CStr(StgCnt) & "." & vbCrLf
                        Exit For
                    End If
                Next
                If Not IsBuilt And MessStr = "" Then
                    MessStr = "Invalid Gas Analysis." & vbCrLf
                End If
            End If

            If IsBuilt Then
                For StgCnt = 1 To .NumStages
                    HasCylinder = False
                    For CylID = 1 To .NumCylinders
                        If Not .Cylinders(CylID).Omitted And .Cylinders(CylID).Stage = StgCnt Then
                            HasCylinder = True
                        End If
                    Next
                    If Not HasCylinder Then
                        MessStr = MessStr & "No cylinder is assigned to Stage " & CStr(StgCnt) & "." & vbCrLf
                    End If
                Next
            End If
        End With

        If MessStr = "" Then
            txtModelIssues.Text = "Model Valid."
            txtModelIssues.BackColor = System.Drawing.Color.FromArgb(240, 240, 208)
        Else
            txtModelIssues.Text = MessStr.TrimEnd()
            txtModelIssues.BackColor = Color.Thistle
        End If
        txtModelIssues.ForeColor = Color.Black
        lblModelIssues.BackColor = txtModelIssues.BackColor
        lblModelIssues.ForeColor = txtModelIssues.ForeColor
        ' A model changed on the unit-configuration tab unlocks (or locks) the later tabs as soon
        ' as it is validated again, e.g. on the way to the performance tab.
        tabMaster.TabPages(3).Enabled = (txtModelIssues.Text = "Model Valid.")
        tabMaster.TabPages(4).Enabled = tabMaster.TabPages(3).Enabled
        tabMaster.TabPages(5).Enabled = tabMaster.TabPages(3).Enabled
    End Sub

    ''' <summary>
    ''' Valve pocket area of one cylinder end, squared: the valves of a corner times the area of a
    ''' valve nose (QuarterPi * d^2), squared. Example: 2 valves of nose 2 in give (2 * 3.1416)^2 =
    ''' 39.48. No valves or no nose diameter give 0.
    ''' </summary>
    Private Function CalculatePocketArea(ByVal valvesPerCorner As Single, ByVal noseDiameter As Single) As Single
        Return (valvesPerCorner * SharedData.QuarterPi * noseDiameter * noseDiameter) ^ 2
    End Function

#End Region

#Region "Stages and gas"

    ''' <summary>
    ''' The gas method picked on the process tab is the gas model the build uses (0 user-entered
    ''' SG/K, 1 AGA-8 composition, 2 the third method).
    ''' </summary>
    Private Sub cmbGasMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGasMethod.SelectedIndexChanged
        If cmbGasMethod.SelectedIndex >= 0 Then
            SharedData.Project.SelectedGasModel = cmbGasMethod.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Item k of cmbNumStages is k stages; item 0 takes the suggested count. The count is the one
    ''' the build reads (FrameSpec.StageRange.UpperLimit), and the stage columns and rows of the gas and
    ''' pressure-drop grids follow it.
    ''' </summary>
    Private Sub cmbNumStages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNumStages.SelectedIndexChanged
        If cmbNumStages.SelectedIndex > 0 Then
            SharedData.Project.FrameSpec.StageRange.UpperLimit = cmbNumStages.SelectedIndex
        ElseIf cmbNumStages.SelectedIndex = 0 Then
            SharedData.Project.FrameSpec.StageRange.UpperLimit = Math.Max(1, CInt(SharedData.ParseFloatOrZero(lblSuggestedStages.Text)))
        End If
        RefreshStgArrays()
    End Sub

    ''' <summary>
    ''' Shows the per-stage inputs of stages 1 to the project's stage count and hides the others:
    ''' stage n is column n + 1 of gridUserEnterGasProp, column n of gridGasCompInfo and row n - 1 of
    ''' gridPressureDrops.
    ''' </summary>
    Private Sub RefreshStgArrays()
        Dim StgCnt As Integer
        Dim IsShown As Boolean

        For StgCnt = 1 To 6
            IsShown = (StgCnt <= SharedData.Project.FrameSpec.StageRange.UpperLimit)
            gridUserEnterGasProp.Columns(StgCnt + 1).Visible = IsShown
            gridGasCompInfo.Columns(StgCnt).Visible = IsShown
            gridPressureDrops.Rows(StgCnt - 1).Visible = IsShown
        Next
    End Sub

    ''' <summary>
    ''' Suggests the fewest stages (1 to 6) that keep the ratio of every stage at or below the
    ''' auto-size maximum (Options.MaxRatioPerStage) over the operating ranges, from the lowest
    ''' suction to the highest discharge pressure. Example: 50 to 1000 psig at 14.7 psia is a ratio of 15.7,
    ''' which takes 3 stages at 3.5 per stage. With cmbNumStages on its suggested item the model
    ''' takes the new count.
    ''' </summary>
    Private Sub UpdateSuggestedStages()
        Dim Ratio As Single = 1
        Dim Stages As Integer = 1

        If ucPsMin.ReturnValue + ucAtmPress.ReturnValue > 0 Then
            Ratio = (ucPdMax.ReturnValue + ucAtmPress.ReturnValue) / (ucPsMin.ReturnValue + ucAtmPress.ReturnValue)
        End If
        If SharedData.Options.MaxRatioPerStage > 1 Then
            Do While Stages < 6 And Ratio > SharedData.Options.MaxRatioPerStage ^ Stages
                Stages += 1
            Loop
        End If
        lblSuggestedStages.Text = CStr(Stages)
        If cmbNumStages.SelectedIndex = 0 Then
            SharedData.Project.FrameSpec.StageRange.UpperLimit = Stages
            RefreshStgArrays()
        End If
    End Sub

    ''' <summary>
    ''' The unloading choices of each throw name the hardware its cylinder has: "Deact. HE" when
    ''' the head end has unloaders, "Deact. CE" when the crank end has, else "SACE"/"SAHE". Only
    ''' combos already built by the performance tab are renamed; the choice made is kept.
    ''' </summary>
    Private Sub UpdateUnloaderHW()
        Dim r As Integer
        Dim cmbTemp As ComboBox

        For r = 0 To 5
            cmbTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "cmbUnloadingHW" & CStr(r)), ComboBox)
            If cmbTemp.Items.Count >= 4 AndAlso CStr(cmbTemp.Items(0)) = "Double Acting" Then
                With SharedData.Project.Cylinders(r + 1)
                    cmbTemp.Items(1) = If(.OffsetCount <= 0, "SACE", "Deact. HE")
                    cmbTemp.Items(2) = If(.ClearanceCount <= 0, "SAHE", "Deact. CE")
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' The flow box converts with the gas of stage 1 as the model has it (mole weight from SG as
    ''' in the build). The third gas method gives no SG, so it is not called for that method.
    ''' </summary>
    Private Sub SelectGas()
        With SharedData.KernelControl.CompressorModel.StageData(1)
            If .SG > 0 Then
                ucPerfFlow.SpecificGravity = .SG
                ucPerfFlow.MoleWeight = .SG * 28.881
            End If
        End With
    End Sub

#End Region

#Region "Cases"

    ''' <summary>
    ''' Number of case rows in use: the last CaseSets entry with a title, counted from 1.
    ''' </summary>
    Private Function GetSetPointsToBeCalculated() As Integer
        Dim r As Integer

        For r = SharedData.CaseSets.GetUpperBound(0) To 0 Step -1
            If Trim(SharedData.CaseSets(r).Title) <> "" Then
                Return r + 1
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Lists the cases in cmbCasesSet after its first item (item k is CaseSets(k - 1)). Mode 1
    ''' keeps the case selected when it is still listed; otherwise the first item is selected.
    ''' </summary>
    Private Sub LoadCaseSetValues(ByVal mode As Integer)
        Dim num As Integer = cmbCasesSet.SelectedIndex
        Dim firstItem As Object = cmbCasesSet.Items(0)
        Dim r As Integer

        cmbCasesSet.Items.Clear()
        cmbCasesSet.Items.Add(firstItem)
        For r = 1 To GetSetPointsToBeCalculated
            cmbCasesSet.Items.Add(CStr(r) & ": " & Trim(SharedData.CaseSets(r - 1).Title))
        Next
        If mode = 1 And num > 0 And num < cmbCasesSet.Items.Count Then
            cmbCasesSet.SelectedIndex = num
        Else
            cmbCasesSet.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Puts case caseNum (CaseSets(caseNum - 1)) into the performance inputs: speed, Ps, Pd
    ''' (psig), suction temperatures, VVCPs and the unloading of each throw (a code of -1 leaves the
    ''' throw's choice as it is). A case without a title changes nothing.
    ''' </summary>
    Private Sub GetCases(ByVal caseNum As Integer)
        Dim r As Integer
        Dim cmbTemp As ComboBox

        If caseNum < 1 Or caseNum > SharedData.CaseSets.Length Then Exit Sub
        With SharedData.CaseSets(caseNum - 1)
            If Trim(.Title) = "" Then Exit Sub
            ucPerfSpeed.ReturnValue = .Speed
            ucPerfPs.ReturnValue = .SuctionPressure
            ucPerfPd.ReturnValue = .DischargePressure
            For r = 1 To 6
                DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfTs" & CStr(r)), UnitConversion.UnitConvert).ReturnValue = .SuctionTemps(r - 1)
                DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfVVCP" & CStr(r)), UnitConversion.UnitConvert).ReturnValue = .VvcpSettings(r - 1)
                cmbTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "cmbUnloadingHW" & CStr(r - 1)), ComboBox)
                If .Unloading(r - 1) >= 0 And .Unloading(r - 1) < cmbTemp.Items.Count Then
                    cmbTemp.SelectedIndex = .Unloading(r - 1)
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Picking a case puts it on the performance tab (and calculates it there); the first item
    ''' keeps the current point.
    ''' </summary>
    Private Sub cmbCasesSet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCasesSet.SelectedIndexChanged
        If cmbCasesSet.SelectedIndex > 0 Then
            GetCases(cmbCasesSet.SelectedIndex)
            If tabMaster.SelectedIndex = 3 Then
                ReloadPerfData(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A row the user has edited on the cases tab is marked, to be taken by CheckGridCasesForChanges.
    ''' </summary>
    Private Sub gridCases_CellEndEdit(ByVal sender As System.Object, ByVal e As DataGridViewCellEventArgs) Handles gridCases.CellEndEdit
        gridCases.Rows(e.RowIndex).Tag = "Edited"
    End Sub

    ''' <summary>
    ''' Copies the rows edited on the cases tab back into CaseSets, in the layout UpdateTabPage
    ''' shows: column 0 "title:n", 5 speed, 6/7 Ps/Pd in InputPressureUnit units, 8-13 suction
    ''' temperatures in InputTemperatureUnit, 14-19 unloading (UNDEF, DA, SACE, SAHE, Bypass), 20-25 VVCP.
    ''' Gas-fit cases are read-only and are not taken.
    ''' </summary>
    Private Sub CheckGridCasesForChanges()
        Dim r, c As Integer
        Dim sTemp As String

        For r = 0 To Math.Min(gridCases.RowCount, SharedData.CaseSets.Length) - 1
            If CStr(gridCases.Rows(r).Tag) = "Edited" And Not SharedData.CaseSets(r).IsGasFit Then
                gridCases.Rows(r).Tag = Nothing
                With SharedData.CaseSets(r)
                    sTemp = CStr(gridCases.Item(0, r).Value)
                    If InStrRev(sTemp, ":") > 0 Then
                        sTemp = Strings.Left(sTemp, InStrRev(sTemp, ":") - 1)
                    End If
                    .Title = Trim(sTemp)
                    .Speed = SharedData.ParseFloatOrZero(CStr(gridCases.Item(5, r).Value))
                    .SuctionPressure = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(CStr(gridCases.Item(6, r).Value)), UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                    .DischargePressure = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(CStr(gridCases.Item(7, r).Value)), UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                    For c = 0 To 5
                        .SuctionTemps(c) = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(CStr(gridCases.Item(8 + c, r).Value)), UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                        Select Case Trim(CStr(gridCases.Item(14 + c, r).Value)).ToUpper()
                            Case "UNDEF" : .Unloading(c) = -1
                            Case "DA" : .Unloading(c) = 0
                            Case "SACE" : .Unloading(c) = 1
                            Case "SAHE" : .Unloading(c) = 2
                            Case "BYPASS" : .Unloading(c) = 3
                        End Select
                        .VvcpSettings(c) = SharedData.ParseFloatOrZero(CStr(gridCases.Item(20 + c, r).Value))
                    Next
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each design point filled in on the process tab (a flow above 0 in row 3) becomes the next
    ''' case without a title: its column heading (or number) as title, speed (the performance
    ''' tab's maximum when empty), Ps and Pd in psig, the stage temperatures and no VVCP; the
    ''' unloading of that case is left as it is.
    ''' </summary>
    Private Sub mnuAddDPAsCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddDPAsCase.Click
        Dim col, r, n As Integer

        Call CheckGridCasesForChanges()
        For col = 1 To 3
            If SharedData.ParseFloatOrZero(gridDesignPoints.Item(col, 3).Value) > 0 Then
                Do While n < SharedData.CaseSets.Length AndAlso Trim(SharedData.CaseSets(n).Title) <> ""
                    n += 1
                Loop
                If n = SharedData.CaseSets.Length Then Exit For
                With SharedData.CaseSets(n)
                    .Title = Trim(gridDesignPoints.Columns(col).HeaderText)
                    If .Title = "" Then .Title = CStr(col)
                    If gridDesignPoints.Item(col, 6).Value <> "" Then
                        .Speed = SharedData.ParseFloatOrZero(gridDesignPoints.Item(col, 6).Value)
                    Else
                        .Speed = ucPerfSpeed.Max
                    End If
                    .SuctionPressure = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridDesignPoints.Item(col, 4).Value), UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                    .DischargePressure = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridDesignPoints.Item(col, 5).Value), UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                    For r = 1 To 6
                        .SuctionTemps(r - 1) = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridDesignPoints.Item(col, 6 + r).Value), UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                        .VvcpSettings(r - 1) = 0
                    Next
                End With
            End If
        Next
        LoadCaseSetValues(1)
        UpdateTabPage()
    End Sub

    ''' <summary>
    ''' The case of the grid's current row loses its title, and so leaves the list.
    ''' </summary>
    Private Sub mnuRemoveCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveCase.Click
        If gridCases.CurrentRow Is Nothing Then Exit Sub
        Call CheckGridCasesForChanges()
        SharedData.CaseSets(gridCases.CurrentRow.Index).Title = ""
        LoadCaseSetValues(1)
        UpdateTabPage()
    End Sub

    ''' <summary>
    ''' Every case loses its title.
    ''' </summary>
    Private Sub mnuRemoveAllCases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveAllCases.Click
        Dim r As Integer

        Call CheckGridCasesForChanges()
        For r = 0 To SharedData.CaseSets.Length - 1
            SharedData.CaseSets(r).Title = ""
        Next
        LoadCaseSetValues(1)
        UpdateTabPage()
    End Sub

#End Region

    ''' <summary>
    ''' Calculates the performance tab's point with the model just validated and shows it; with
    ''' redrawCurves the curves, when shown, get the new marker. Nothing is calculated while the
    ''' model is not valid.
    ''' </summary>
    Private Sub ReloadPerfData(ByVal redrawCurves As Boolean)
        If txtModelIssues.Text <> "Model Valid." Then Exit Sub
        runl_ReComputePerformance()
        If redrawCurves And pnlPlots.Visible Then
            DrawMarker(True)
        End If
    End Sub

End Class
