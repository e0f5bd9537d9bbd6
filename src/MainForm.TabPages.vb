' Sets up whichever page of tabMaster has just been selected; it runs on every page switch. Page 2
' revalidates the model and enables pages 3 to 5 only when validation reports a valid model, while
' pages 0 and 1 disable them again. Page 3 rebuilds the per-throw and per-stage controls from the
' project, the kernel and the Cylinders table, sets limits and defaults, then loads either the
' design points or a case set and reloads performance data. Page 4 fills gridCases from
' SharedData.CaseSets, and leaving page 4 writes row visibility back. _previousTab keeps the page
' being left until the last line, so branches can test where the user came from.
Imports UnitConversion
Imports UnitConversion.UnitTypeEnum
Imports System.Math
Imports ACI_Message_Box.ALOHA_Message_Box

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every tab switch. On entry _previousTab still holds the tab being left and is set
    ''' to the new tab only at the end, so tests on _previousTab mean "coming from that tab".
    ''' </summary>
    Private Sub UpdateTabPage()

        Dim tempSingle As Single
        ' One DataSet serves every cylinder query below; its tables are cleared before each of
        ' those fills so that Rows(0) of "Results" belongs to the cylinder just queried.
        Dim ds As New DataSet
        Dim r As Integer, rTemp As Integer
        Dim cond As Boolean
        Dim sTemp As String
        Dim num As Integer
        Dim c As Integer
        Dim dMin, dMax As Single
        Dim lblTemp As Label
        Dim cmbTemp As ComboBox
        Dim ucTemp As UnitConvert
        Dim chkTemp As CheckBox
        Dim adp As OleDb.OleDbDataAdapter

        ' Lets pending messages and the repaint finish before the page is rebuilt.
        Application.DoEvents()
        Refresh()
        If tabMaster.SelectedIndex = 5 Then
            ' The first unloading combo holds "1" until the page 3 branch replaces its items, with
            ' "Double Acting" first. Stepping the selection through pages 2 and 3 before returning
            ' to 5 gives those pages their setup first. The rest of this call is skipped.
            If Trim(cmbUnloadingHW0.Items(0)) = "1" Then
                tabMaster.SelectedIndex = 2
                Application.DoEvents()
                tabMaster.SelectedIndex = 3
                Application.DoEvents()
                tabMaster.SelectedIndex = 5
                Application.DoEvents()
                ' The normal bookkeeping at the end is skipped by the Exit Sub, so the previous
                ' page is recorded here.
                _previousTab = tabMaster.SelectedIndex
                Exit Sub
            End If
        End If

        ' The volumes window is only kept open while page 3 is showing.
        If tabMaster.SelectedIndex <> 3 And _volumesForm.Visible = True Then
            _volumesForm.Close()
        End If

        ' Coming from page 3, the case set is selected again. Setting a ComboBox to its current
        ' index raises no change, so passing through index 0 first makes the same set count as
        ' newly selected. Index 0 itself is simply set again.
        If _previousTab = 3 Then
            num = cmbCasesSet.SelectedIndex
            If num > 0 Then
                cmbCasesSet.SelectedIndex = 0
            End If
            cmbCasesSet.SelectedIndex = num
        End If

        ' Any page switch hides the plot panel and resets the toggle caption to match.
        pnlPlots.Visible = False
        cmdCurves.Text = "Show Curves"

        ' Pages 0 and 1 lock pages 3 to 5. Only the page 2 branch can enable them again, and only
        ' for a valid model.
        If tabMaster.SelectedIndex <= 1 Then

            tabMaster.TabPages(3).Enabled = False
            tabMaster.TabPages(4).Enabled = False
            tabMaster.TabPages(5).Enabled = False
        End If

        ' Page 0 needs no setup, so it records itself and leaves. Page 1 falls through, and of the
        ' later blocks only the leaving-page-4 block can apply to it.
        If tabMaster.SelectedIndex < 1 Then
            _previousTab = tabMaster.SelectedIndex : Exit Sub
        ElseIf tabMaster.SelectedIndex = 2 Then

            ' The custom frame button is offered only when SharedData.DefaultMode is 1.
            cmdCustomFrame.Visible = (SharedData.DefaultMode = 1)
            ' _isSaving stays False for the whole validate-and-update span and is set back to True
            ' at its end.
            _isSaving = False

            tbBuild_Validate()

            ' Enablement depends on the exact text "Model Valid."; any other message from
            ' tbBuild_Validate leaves pages 3 to 5 disabled.
            tabMaster.TabPages(3).Enabled = (txtModelIssues.Text = "Model Valid.")
            tabMaster.TabPages(4).Enabled = tabMaster.TabPages(3).Enabled
            tabMaster.TabPages(5).Enabled = tabMaster.TabPages(3).Enabled

            If tabMaster.TabPages(3).Enabled = False Then
                txtModelIssues.Text = "Invalid Model."
                txtModelIssues.BackColor = Color.Thistle
                txtModelIssues.ForeColor = Color.Black
                lblModelIssues.BackColor = txtModelIssues.BackColor
                lblModelIssues.ForeColor = txtModelIssues.ForeColor
            End If

            ' The second validation refreshes the issues text after the unloader and stage
            ' updates. Page enablement was already decided from the first validation and is not
            ' recomputed.
            UpdateUnloaderHW()
            Call UpdateSuggestedStages()
            tbBuild_Validate()

            _isSaving = True
        End If

        If tabMaster.SelectedIndex = 3 Then

            tbBuild_Validate()

            ' RefreshStgArrays runs with ProjectName temporarily replaced by UserSetupFile; the
            ' real name is restored right after.
            sTemp = SharedData.ProjectName
            SharedData.ProjectName = SharedData.UserSetupFile
            Call RefreshStgArrays()
            SharedData.ProjectName = sTemp

            ' IsLoaded stays True across the page 3 control setup and is cleared again before the
            ' design points or cases are applied.
            SharedData.IsLoaded = True

            ' Curves are unavailable when the gas method combo is at index 2.
            If Me.cmbGasMethod.SelectedIndex = 2 Then
                Me.cmdCurves.Enabled = False
            Else
                Me.cmdCurves.Enabled = True
            End If

            ' A throw is active when it is within the frame's throw count and the kernel does not
            ' report it as left blank. cond drives every control of that throw in this pass.
            For r = 1 To 6
                cond = (r <= SharedData.Project.FrameSpec.NumThrows) And Not SharedData.KernelControl.ACI_ThrowLeftBlank(r)

                lblTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "lblVVCPStg" & CStr(r)), Label)
                If cond Then
                    ' The label shows the stage of the cylinder the kernel lists for this throw.
                    ' For a tandem cylinder it shows both stages as "HE/CE" (for example "1/2"),
                    ' and the tooltip spells them out. With no cylinder (0) the text is left
                    ' unchanged.
                    num = SharedData.KernelControl.ThrowInfo(r, 128)
                    If num > 0 Then
                        num = SharedData.KernelControl.ACI_CylinderStage(num)
                        lblTemp.Text = CStr(num)
                        If SharedData.KernelControl.ACI_CylinderIsTandem(SharedData.KernelControl.ThrowInfo(r, 128)) Then
                            num = SharedData.KernelControl.ThrowInfo(r, 133)
                            num = SharedData.KernelControl.ACI_CylinderStage(num)
                            ToolTip1.SetToolTip(lblTemp, "Tandem Staging: HE=" & lblTemp.Text & " / CE=" & num)
                            lblTemp.Text = lblTemp.Text & "/" & num
                        End If
                    End If
                End If
                lblTemp.Visible = cond

                lblTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "lblVVCPThrw" & CStr(r)), Label)
                lblTemp.Visible = cond

                cmbTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "cmbUnloadingHW" & CStr(r - 1)), ComboBox)
                cmbTemp.Visible = cond

                ' Each throw owns two consecutive rows of gridCylPerf. For r = 3, num = 5, so rows
                ' 4 and 5 are shown or hidden; throw r also owns column r of gridThrowsPerf.
                num = 2 * r - 1
                If cond Then
                    Me.gridThrowsPerf.Columns(r).Visible = True
                    Me.gridCylPerf.Rows(num - 1).Visible = True
                    Me.gridCylPerf.Rows(num).Visible = True
                Else
                    Me.gridThrowsPerf.Columns(r).Visible = False
                    Me.gridCylPerf.Rows(num - 1).Visible = False
                    Me.gridCylPerf.Rows(num).Visible = False
                End If

                ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfVVCP" & CStr(r)), UnitConvert)
                ' For an active throw, cond is narrowed to whether its head-end cylinder has a
                ' positive VVCP stroke in the Cylinders table. The query reads Rows(0), so it
                ' expects a matching row with Use = Yes.
                If cond Then
                    'load database
                    sTemp = "SELECT Cylinders.[VVCP Stroke] FROM Cylinders WHERE Cylinders.Cylinder_ID = ? AND Cylinders.Use = Yes"
                    adp = New OleDb.OleDbDataAdapter(sTemp, SharedData.Database)
                    adp.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Cylinders(r).HeCylinderId)
                    ds.Tables.Clear()
                    adp.Fill(ds, "Results")
                    If ds.Tables("Results").Rows(0).Item(0) > 0 Then
                        cond = True
                    Else
                        cond = False
                    End If
                End If
                ' The VVCP entry shows only for an active throw whose cylinder has VVCP travel;
                ' inactive throws keep cond False.
                ucTemp.Visible = cond

            Next

            ' The stage count comes from the suggested stages label when the stages combo is at
            ' index 0, otherwise from the frame's stage range upper limit. For example, "3" shows
            ' the stage 2 and 3 temperature entries whose cooler boxes are checked and hides
            ' stages 4 to 6.
            If Me.cmbNumStages.SelectedIndex = 0 Then
                rTemp = SharedData.ParseFloatOrZero(lblSuggestedStages.Text)
            Else
                rTemp = SharedData.Project.FrameSpec.StageRange.UpperLimit
            End If
            ' Stage 1 has no cooler box, so its temperature entry is never hidden here.
            For r = 2 To 6
                cond = (r <= rTemp)
                chkTemp = DirectCast(SharedData.FindControlByName(Me.gbOpRanges, "chkIsCoolerStg" & CStr(r)), CheckBox)
                cond = cond And chkTemp.Checked

                ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfTs" & CStr(r)), UnitConvert)
                lblTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "lblPerfTs" & CStr(r)), Label)

                lblTemp.Visible = cond
                ucTemp.Visible = cond
            Next

            ' This second pass recomputes the same count and applies the same visibility. Its
            ' rTemp is also what the gridStgPerf loop below uses.
            If Me.cmbNumStages.SelectedIndex = 0 Then
                rTemp = SharedData.ParseFloatOrZero(lblSuggestedStages.Text)
            Else
                rTemp = SharedData.Project.FrameSpec.StageRange.UpperLimit
            End If
            For r = 2 To 6
                cond = (r <= rTemp)
                chkTemp = DirectCast(SharedData.FindControlByName(Me.gbOpRanges, "chkIsCoolerStg" & CStr(r)), CheckBox)
                ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfTs" & CStr(r)), UnitConvert)
                lblTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "lblPerfTs" & CStr(r)), Label)
                cond = cond And chkTemp.Checked
                ucTemp.Visible = cond
                lblTemp.Visible = cond
            Next

            ' Column index equals stage number, so stages above the count lose their gridStgPerf
            ' column; column 1 is not touched.
            For r = 2 To 6
                If r <= rTemp Then
                    Me.gridStgPerf.Columns(r).Visible = True
                Else
                    Me.gridStgPerf.Columns(r).Visible = False
                End If
            Next

            ' The performance entries are bounded by the operating range controls on the same
            ' form, so changing a range changes the allowed entry span here.
            ucPerfPs.Min = ucPsMin.ReturnValue
            ucPerfPs.Max = ucPsMax.ReturnValue

            ucPerfPd.Min = ucPdMin.ReturnValue
            ucPerfPd.Max = ucPdMax.ReturnValue

            ucPerfSpeed.Min = ucSpeedMin.ReturnValue
            ucPerfSpeed.Max = ucSpeedMax.ReturnValue

            'get/reload minimum speed from database
            sTemp = "SELECT Frames.MinSpeed FROM Frames WHERE Frames.FrameID = ?"
            adp = New OleDb.OleDbDataAdapter(sTemp, SharedData.Database)
            adp.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)
            adp.Fill(ds, "Results")
            If SharedData.Project.FrameSpec.SelectedFrameId <= 0 Then
                ds.Tables("Results").Rows.Add(New Object() {1})
                ds.Tables("Results").Rows(0).Item(0) = 0
            End If

            ' The warning compares the lowest performance speed allowed with the minimum speed
            ' from SharedData.GetMinSpeed.
            dMin = SharedData.GetMinSpeed()

            lblMinRPMWarn.Visible = False
            If ucPerfSpeed.Min < dMin Then lblMinRPMWarn.Visible = True

            ' Each stage's temperature entry takes its limits from that stage's min and max range
            ' controls, for all six stages whether visible or not.
            For r = 1 To 6
                ucTemp = DirectCast(SharedData.FindControlByName(Me.gbOpRanges, "ucTs" & CStr(r) & "Min"), UnitConvert)
                dMin = ucTemp.ReturnValue
                ucTemp = DirectCast(SharedData.FindControlByName(Me.gbOpRanges, "ucTs" & CStr(r) & "Max"), UnitConvert)
                dMax = ucTemp.ReturnValue
                ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfTs" & CStr(r)), UnitConvert)
                ucTemp.Min = dMin
                ucTemp.Max = dMax
            Next

            ucPerfTorqueSetpoint.Min = ucTorqueMin.ReturnValue
            ucPerfTorqueSetpoint.Max = ucTorqueMax.ReturnValue
            ' The torque setpoint is reset to its upper limit on every visit to page 3.
            ucPerfTorqueSetpoint.ReturnValue = ucPerfTorqueSetpoint.Max

            ' Zero suction and discharge pressure together are treated as "nothing entered yet".
            ' Each entry then gets the midpoint of its range (for example, min 50 and max 150 give
            ' 100), speed gets its maximum, and each stage temperature gets its midpoint.
            If ucPerfPs.ReturnValue = 0 And ucPerfPd.ReturnValue = 0 Then
                ucPerfPs.ReturnValue = (ucPerfPs.Min + ucPerfPs.Max) / 2
                ucPerfPd.ReturnValue = (ucPerfPd.Min + ucPerfPd.Max) / 2
                ucPerfSpeed.ReturnValue = ucPerfSpeed.Max
                For r = 1 To 6
                    ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfTs" & CStr(r)), UnitConvert)
                    ucTemp.ReturnValue = (ucTemp.Min + ucTemp.Max) / 2
                Next
            End If

            ' num holds the selected case set; 0 means none. It later decides whether GetCases
            ' runs.
            num = cmbCasesSet.SelectedIndex

            'backup current selection in cmbCasesSet
            If num > 0 Then
                LoadCaseSetValues(1)
            End If

            'load VVCP thickness and unloading HW into form elements
            If Not _previousTab = 4 Then
                If Not _previousTab = 5 Then
                    If num = 0 Then

                        For r = 1 To 6
                            ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfVVCP" & CStr(r)), UnitConvert)
                            ' VVCP limits need both a throw within the kernel's throw count and a
                            ' head-end cylinder id above 0.
                            If r <= SharedData.KernelControl.NumberOfThrows And SharedData.Project.Cylinders(r).HeCylinderId > 0 Then
                                'load database
                                sTemp = "SELECT Cylinders.[VVCP Stroke] FROM Cylinders WHERE Cylinders.Cylinder_ID = ? AND Cylinders.Use = Yes"
                                adp = New OleDb.OleDbDataAdapter(sTemp, SharedData.Database)
                                adp.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Cylinders(r).HeCylinderId)
                                ds.Tables.Clear()
                                adp.Fill(ds, "Results")
                                If ds.Tables("Results").Rows(0).Item(0) > 0 Then
                                    ' A VVCP cylinder's entry runs from 0 to its stroke, is
                                    ' editable and is tagged "V".
                                    ucTemp.Max = ds.Tables("Results").Rows(0).Item(0)
                                    ucTemp.Min = 0
                                    ucTemp.LockText = False
                                    ucTemp.Visible = True
                                    ucTemp.Tag = "V"
                                Else
                                    ' Without VVCP travel the entry is zeroed, locked and hidden,
                                    ' and its tag is cleared.
                                    ucTemp.Max = 0.01
                                    ucTemp.Min = 0
                                    ucTemp.ReturnValue = 0
                                    ucTemp.LockText = True
                                    ucTemp.Visible = False
                                    ucTemp.Tag = ""
                                End If
                            Else
                                ' Unlike the branch above, ReturnValue is left as it was here.
                                ucTemp.Max = 0.01
                                ucTemp.Min = 0
                                ucTemp.LockText = True
                                ucTemp.Visible = False
                                ucTemp.Tag = ""
                            End If
                        Next

                        ' Combo r belongs to cylinder r + 1, the same pairing as the loop above.
                        For r = 0 To 5
                            cmbTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "cmbUnloadingHW" & CStr(r)), ComboBox)
                            cmbTemp.Items.Clear()
                            cmbTemp.Items.Add("Double Acting")
                            cmbTemp.Enabled = True
                            ' Every combo gets four items at fixed positions. Only the labels of
                            ' items 1 and 2 depend on whether the cylinder has offsets or
                            ' clearances, so an index means the same choice for every cylinder.
                            With SharedData.Project.Cylinders(r + 1)
                                If .OffsetCount <= 0 Then
                                    cmbTemp.Items.Add("SACE")
                                Else
                                    cmbTemp.Items.Add("Deact. HE")
                                End If
                                If .ClearanceCount <= 0 Then
                                    cmbTemp.Items.Add("SAHE")
                                Else
                                    cmbTemp.Items.Add("Deact. CE")
                                End If
                                If .OffsetCount <= 0 And .ClearanceCount <= 0 Then
                                    cmbTemp.Items.Add("Deact. Cyl")
                                Else
                                    cmbTemp.Items.Add("Deact. Cyl")
                                End If
                            End With
                            ' Filling the combo makes "Double Acting" item 0, which also stops the
                            ' page 5 redirect at the top of this method.
                            cmbTemp.SelectedIndex = 0
                        Next

                        lblLegacyPerfWarning.Visible = IsRedrawBlocked()

                    End If
                End If
            End If

            SharedData.IsLoaded = False

            ' On a project load, column 1 of gridDesignPoints supplies the starting point, with
            ' each value parsed as 0 when it is not numeric. A positive value in row 3 brings in
            ' pressures from rows 4 and 5 (converted from the input pressure unit to psiG) and
            ' stage temperatures from rows 7 onward (converted to deg F).
            If _isLoading Then
                With gridDesignPoints
                    If SharedData.ParseFloatOrZero(.Item(1, 3).Value) > 0 Then
                        ucPerfPs.ReturnValue = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(1, 4).Value), TypePressure, SharedData.InputPressureUnit, "psiG")
                        ucPerfPd.ReturnValue = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(1, 5).Value), TypePressure, SharedData.InputPressureUnit, "psiG")
                        For r = 1 To SharedData.KernelControl.NumberOfStages
                            ucTemp = DirectCast(SharedData.FindControlByName(Me.Panel22, "ucPerfTs" & CStr(r)), UnitConvert)
                            ucTemp.ReturnValue = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(1, 6 + r).Value), TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                        Next
                        ' Design points win over a selected case set: num = 0 stops GetCases
                        ' below.
                        num = 0
                    End If

                    ' Speed comes from row 6 whenever it is not empty, independent of the row 3
                    ' test, and falls back to the speed maximum.
                    If .Item(1, 6).Value <> "" Then
                        ucPerfSpeed.ReturnValue = SharedData.ParseFloatOrZero(.Item(1, 6).Value)
                    Else
                        ucPerfSpeed.ReturnValue = ucPerfSpeed.Max
                    End If

                End With
            End If

            ' GetCases runs only for a selected set that the design points did not override.
            If num > 0 Then
                GetCases(num)
            End If

            ' _isLoading is cleared after one pass, so design points are applied only on the first
            ' page 3 visit after loading.
            _isLoading = False

            If SharedData.KernelControl.GetGasInfo(0) <> 5 Then
                SelectGas()
            End If

        End If

        If tabMaster.SelectedIndex = 4 Then
            With gridCases

                ' Grid changes are checked before the rows are rewritten from CaseSets below.
                Call CheckGridCasesForChanges()

                For r = 0 To .RowCount - 1

                    ' Rows past the number of set points are hidden, and CaseSets.IsVisible
                    ' mirrors the grid row.
                    dMax = GetSetPointsToBeCalculated

                    ' Rows beyond the number of set points to calculate are hidden. With 3 set
                    ' points, rows 0 to 2 show and row 3 onward is hidden.
                    If r + 1 > dMax Then
                        .Rows(r).Visible = False
                        SharedData.CaseSets(r).IsVisible = False
                    Else
                        .Rows(r).Visible = True
                        SharedData.CaseSets(r).IsVisible = True
                    End If
                    ' Gas-fit cases are locked: the row is read-only and columns 5 to 12 are
                    ' greyed.
                    If SharedData.CaseSets(r).IsGasFit Then
                        .Rows(r).ReadOnly = True
                        For c = 5 To 12
                            .Item(c, r).Style.BackColor = Color.Gainsboro
                        Next
                    Else
                        .Rows(r).ReadOnly = False
                        For c = 5 To 12
                            .Item(c, r).Style.BackColor = Color.White
                        Next
                    End If

                    ' Line breaks in the title become spaces so the name cell stays on one line;
                    ' row 0 titled "Base" shows "Base:1".
                    sTemp = Trim(SharedData.CaseSets(r).Title)
                    sTemp = Replace(sTemp, vbCr, " ")
                    sTemp = Replace(sTemp, vbLf, " ")

                    .Item(0, r).Value = sTemp & ":" & CStr(r + 1)

                    ' A case with a blank title is shown as an empty row. Column 2 gets False
                    ' rather than an empty string.
                    If sTemp = "" Then
                        'clean current line in grid
                        For c = 1 To (.ColumnCount - 1)
                            If c = 2 Then
                                .Item(c, r).Value = False
                            Else
                                .Item(c, r).Value = ""
                            End If
                        Next
                    Else 'load set points for line
                        ' Columns 2 to 4 are not stored in CaseSets and show "?" until
                        ' recalculated.
                        .Item(1, r).Value = ""
                        .Item(2, r).Value = "?"
                        .Item(3, r).Value = "?"
                        .Item(4, r).Value = "?"

                        .Item(5, r).Value = SharedData.CaseSets(r).Speed
                        ' Pressures are shown in SharedData.InputPressureUnit units with two decimals,
                        ' e.g. 14.7 gives "14.70".
                        .Item(6, r).Value = Format((ucPerfFlow.Convert(SharedData.CaseSets(r).SuctionPressure, TypePressure, "psiG", SharedData.InputPressureUnit)), "######0.00")
                        .Item(7, r).Value = Format((ucPerfFlow.Convert(SharedData.CaseSets(r).DischargePressure, TypePressure, "psiG", SharedData.InputPressureUnit)), "######0.00")

                        ' Columns 8 to 13 hold the six stage suction temperatures, stored in deg F
                        ' and shown in SharedData.InputTemperatureUnit with two decimals.
                        For c = 8 To 13
                            .Item(c, r).Value = Format((ucPerfFlow.Convert(SharedData.CaseSets(r).SuctionTemps(c - 8), TypeTemperature, "deg F", SharedData.InputTemperatureUnit)), "######0.00")
                        Next

                        ' Unloading codes -1 to 3 map to text for columns 14 to 19. Any other code
                        ' leaves sTemp unchanged, so the cell repeats the previous text.
                        For c = 14 To 19
                            Select Case SharedData.CaseSets(r).Unloading(c - 14)
                                Case -1 : sTemp = "UNDEF"
                                Case 0 : sTemp = "DA"
                                Case 1 : sTemp = "SACE"
                                Case 2 : sTemp = "SAHE"
                                Case 3 : sTemp = "Bypass"
                            End Select
                            .Item(c, r).Value = sTemp
                        Next

                        ' VVCP settings are shown with three decimals; 0.5 gives "0.500".
                        For c = 20 To 25
                            tempSingle = SharedData.CaseSets(r).VvcpSettings(c - 20)
                            .Item(c, r).Value = Format(tempSingle, "##0.000")
                        Next

                    End If

                Next

            End With

        End If

        ' Leaving tab 4 copies grid row visibility back into CaseSets.
        If _previousTab = 4 Then
            With gridCases
                ' This runs after the page 4 branch, so it applies to whatever the grid showed
                ' when the user left the page.
                For r = 0 To .RowCount - 1
                    SharedData.CaseSets(r).IsVisible = gridCases.Rows(r).Visible
                Next
            End With
        End If

        ' The results page header shows the current point, for example "Ps= 100 psiG, Pd= 300
        ' psiG, RPM= 1200", using each entry's displayed text and unit.
        If tabMaster.SelectedIndex = 5 Then
            sTemp = "Ps= " & ucPerfPs.ActualText & " " & ucPerfPs.DisplayUnit
            sTemp = sTemp & ", Pd= " & ucPerfPd.ActualText & " " & ucPerfPd.DisplayUnit
            sTemp = sTemp & ", RPM= " & ucPerfSpeed.ActualText
            lblCurrPerfPoint.Text = sTemp
            ' For about:blank, AbsolutePath is "blank", so the browser stays hidden until a real
            ' page is loaded; a browser with no engine (Mono) has no Url at all.
            WebBrowser1.Visible = WebBrowser1.Url IsNot Nothing AndAlso (WebBrowser1.Url.AbsolutePath <> "blank" And WebBrowser1.Url.AbsolutePath <> "/")
        End If

        ' Performance data is reloaded last, after design points or case values and the gas
        ' selection have been applied.
        If tabMaster.SelectedIndex = 3 Then
            Call ReloadPerfData(False)
        End If

        ' Only now does _previousTab become the current page, so every test above meant "coming
        ' from".
        _previousTab = tabMaster.SelectedIndex

    End Sub
End Class
