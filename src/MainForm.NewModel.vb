' Clears the main form and the shared model state back to the defaults for a blank model, and
' decides whether an automatic update download may go ahead. TryStartNewModel changes nothing if
' the user declines its warning. Otherwise it resets values in SharedData, the kernel accessed
' through SharedData.KernelControl, child forms and this form's controls. It returns True once the
' reset is done. OnBeforeUpdate runs on the updater's BeforeDownloading event and can stop the
' download in two different ways, depending on why it stops it.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Test builds are refused outright by setting e.Cancel. When another copy is open, a No answer
    ''' cancels through AutomaticUpdater1.Cancel() instead. With any other answer, or when no other
    ''' copy is open, e is left untouched and the download continues.
    ''' </summary>
    Private Sub OnBeforeUpdate(ByVal sender As Object, ByVal e As wyDay.Controls.BeforeArgs) Handles AutomaticUpdater1.BeforeDownloading

        Dim ACI_MB As New ACI_Message_Box.ACIMsgBox

        ' Exit Sub makes sure a test build never reaches the other-copy prompt, even when another
        ' copy is open.
        If IsTestBuild() = True Then
            Call ACI_MB.Display("Test builds cannot update!")
            e.Cancel = True
            Exit Sub
        End If

        If IsAnotherCopyOpen() = True Then
            Dim answer As MsgBoxResult = ACI_MB.Display("Make sure to SAVE and CLOSE any other open copies of this software prior to updating this software. Continue?", vbYesNo, "Northwind Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"))
            ' Only an explicit No cancels; every other result of the prompt lets the update
            ' proceed.
            If answer = vbNo Then
                AutomaticUpdater1.Cancel()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when warnings are on and the user answers No, and in that case no state
    ''' has been touched yet. Every other path resets everything below and returns True, so callers
    ''' should check the result before treating the model as new.
    ''' </summary>
    Private Function TryStartNewModel() As Boolean

        ' clears screen/variables

        Dim ACI_MB As New ACI_Message_Box.ACIMsgBox
        Dim i, j As Integer

        ' The prompt depends on ShowWarnings, which this method sets to False before it returns. A
        ' second call therefore skips the question unless something sets ShowWarnings back to
        ' True.
        If SharedData.ShowWarnings = True Then
            Dim Warn As MsgBoxResult = ACI_MB.Display(SharedData.Translations.GetString("sContinueNewModel"), vbYesNo, "Northwind Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"))
            If Warn = vbNo Then Return False
        End If

        SharedData.MaxDischargeTemp = 325
        SharedData.MinSuctionVE = 15
        SharedData.MinDischargeVE = 10
        SharedData.MinOppositeForce = 15
        SharedData.MinPinReversal = 30
        SharedData.DischargeTempWarning = 300
        SharedData.PinReversalWarning = 30
        ' These two values match the "670" and "350" written into rows 5 and 6 of
        ' gridUserEnterGasProp further down, so the field defaults and the grid defaults agree.
        _criticalTemperature = 350
        _criticalPressure = 670
        _gasKValues(0) = 1.3
        _gasKValues(1) = 1.3
        _gasKValues(0) = 1.3
        _gasKValues(1) = 1.3
        With SharedData.Project.FrameSpec
            .WarningMargins(0) = 25
            .WarningMargins(1) = 100
            .WarningMargins(2) = 95
            .WarningMargins(3) = 0
            .WarningMargins(4) = 100
            .WarningMargins(5) = 100
        End With
        SharedData.Options.ConsiderTandems = True
        ' _isLoading is set to True here and is still True when this method returns.
        _isLoading = True

        SharedData.KernelControl.ACI_SetNRL_Resolution(1)

        ' The torque effort form is closed only if it is showing.
        If _torqueEffortForm.Visible = True Then
            _torqueEffortForm.Close()
        End If

        SharedData.ShowGrid = True

        SharedData.KernelControl.ACI_SetInUserPointMode(False)
        _cylinderCount = 1
        _frameIndex = 0

        Me.Text = "Northwind Performance Software " + AppRoot.ApplicationLifetime.Info.Copyright
        SharedData.ProjectName = ""
        _isLoading = True

        tabMaster.SelectedIndex = 0

        'Make sure some controls are disabled
        tabMaster.TabPages(3).Enabled = False
        tabMaster.TabPages(4).Enabled = False
        tabMaster.TabPages(5).Enabled = False

        txtQoute.Text = ""
        txtPackager.Text = ""
        txtCustomer.Text = ""
        txtProjName.Text = ""
        cmbProjStatus.SelectedIndex = 0
        txtProjStatus.Text = ""
        txtProjNotes.Text = ""
        SetQutoeStatus()
        txtProjMgr.Text = ""
        cmbQuantity.SelectedIndex = 0
        cmbAppType.SelectedIndex = 0
        ucAmbientTemp.ReturnValue = 100
        ucTempBase.ReturnValue = 60
        ucPressBase.ReturnValue = 14.696
        txtInquiry.Text = ""
        lblModelCreated.Text = ""
        lblModelModified.Text = ""

        txtCustomerName.Text = ""
        txtCustomerCompany.Text = ""
        txtCustomerPhoneNum.Text = ""
        txtCustomerStreetAddy.Text = ""
        txtCustomerEmail.Text = ""
        txtCustomerMisc.Text = ""

        optUseEstDrops.Checked = True

        ' Column 0 keeps its contents, and every later column is blanked. Every row except row 0
        ' is hidden, so a new model starts with a single visible pressure-drop row.
        With gridPressureDrops
            For col As Integer = 1 To .ColumnCount - 1
                For row As Integer = 0 To .RowCount - 1
                    .Item(col, row).Value = ""
                    If row > 0 Then
                        .Rows(row).Visible = False
                    End If
                Next
            Next
        End With

        'Reset Gas Props Tab
        cmbGasMethod.SelectedIndex = 0
        cmbNumStages.SelectedIndex = 1
        ' Selects the last humidity entry. If the list were empty this would give -1, which a
        ' ComboBox accepts as "no selection".
        cmbRelHumidity.SelectedIndex = cmbRelHumidity.Items.Count - 1
        cmbStdApplied.SelectedIndex = 0
        chkIsLubed.Checked = True

        ' Column 2 gets defaults: row 0 "0.65", row 1 "1.24", rows 5 and 6 "670" and "350", and
        ' rows 2 to 4 blank on a black background. Columns 3 onward get the same values and are
        ' then hidden, so only column 2 shows. Their cell colours are not changed here.
        With gridUserEnterGasProp
            .Item(2, 0).Value = "0.65"
            .Item(2, 1).Value = "1.24"
            .Item(2, 2).Value = ""
            gridUserEnterGasProp.Item(2, 2).Style.BackColor = Color.Black
            .Item(2, 3).Value = ""
            gridUserEnterGasProp.Item(2, 3).Style.BackColor = Color.Black
            .Item(2, 4).Value = ""
            gridUserEnterGasProp.Item(2, 4).Style.BackColor = Color.Black
            .Item(2, 5).Value = "670"
            .Item(2, 6).Value = "350"
            For i = 3 To gridUserEnterGasProp.ColumnCount - 1
                .Item(i, 0).Value = "0.65"
                .Item(i, 1).Value = "1.24"
                .Item(i, 2).Value = ""
                .Item(i, 3).Value = ""
                .Item(i, 4).Value = ""
                .Item(i, 5).Value = "670"
                .Item(i, 6).Value = "350"
                .Columns(i).Visible = False
            Next
        End With

        ' Columns 0 to 2 are left as they are. Columns 3 and up are blanked, and every one after
        ' column 3 is hidden, leaving one visible data column.
        With gridGasComp
            For col As Integer = 3 To .ColumnCount - 1
                For row As Integer = 0 To .RowCount - 1
                    .Item(col, row).Value = ""
                Next
                If col > 3 Then
                    .Columns(col).Visible = False
                End If
            Next
        End With
        ' CurrentCell must be a visible cell. Column 0 is never hidden by the loop above, so (0,0)
        ' is valid here.
        gridGasComp.CurrentCell = gridGasComp.Item(0, 0)

        ' The same pattern as gridGasComp, shifted left: columns 1 and up are blanked, and only
        ' column 1 stays visible.
        With gridGasCompInfo
            For col As Integer = 1 To .ColumnCount - 1
                For row As Integer = 0 To .RowCount - 1
                    .Item(col, row).Value = ""
                Next
                If col > 1 Then
                    .Columns(col).Visible = False
                End If
            Next
        End With

        chkIsCoolerStg2.Checked = True
        chkIsCoolerStg3.Checked = True
        chkIsCoolerStg4.Checked = True
        chkIsCoolerStg5.Checked = True
        chkIsCoolerStg6.Checked = True
        lblHideRelHum.Visible = False
        lblHideRelHum.SendToBack()
        lblContactArrow.Visible = False

        ' Only columns 1 to 3 from row 3 down are cleared. Rows 0 to 2 keep their values, and the
        ' grid needs at least four columns.
        With gridDesignPoints
            For col As Integer = 1 To 3
                For row As Integer = 3 To .RowCount - 1
                    .Item(col, row).Value = ""
                Next
            Next
        End With

        ucEstLoad.ReturnValue = 0
        cmbParalellUnits.SelectedIndex = 0
        lblSuggestedStages.Text = "1"
        txtModelIssues.Text = "No Issues Found"
        txtModelIssues.BackColor = System.Drawing.Color.FromArgb(240, 240, 208)
        ' The label copies the textbox colours rather than repeating the literals, so the two
        ' always match.
        lblModelIssues.BackColor = txtModelIssues.BackColor
        txtModelIssues.ForeColor = Color.Black
        lblModelIssues.ForeColor = txtModelIssues.ForeColor

        With gridAutoSizeResults
            For col As Integer = 1 To .ColumnCount - 1
                For row As Integer = 0 To .RowCount - 1
                    .Item(col, row).Value = ""
                Next
            Next
        End With

        ucDriverAuxLoad.ReturnValue = 0
        ucDriverDerate.ReturnValue = 0

        ' Even indexes 0 to 10 are labelled "CE Cyl" and odd indexes 1 to 11 "HE Cyl".
        ' pnlUnitConfig must therefore hold txtCylinder0 through txtCylinder11 as TextBoxes for
        ' the lookups and casts to succeed.
        Dim T As TextBox
        For i = 0 To 10 Step 2
            T = CType(SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(i)), TextBox)
            T.Text = "CE Cyl"
            T.BackColor = Me.pnlUnitConfig.BackColor
        Next
        For i = 1 To 11 Step 2
            T = CType(SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(i)), TextBox)
            T.Text = "HE Cyl"
            T.BackColor = Me.pnlUnitConfig.BackColor
        Next
        ' The VVCP boxes are numbered from 1, so txtVVCP1 to txtVVCP6 must exist.
        For i = 1 To 6
            T = CType(SharedData.FindControlByName(Me.pnlUnitConfig, "txtVVCP" & CStr(i)), TextBox)
            T.Text = "VVCP"
            T.BackColor = Me.pnlUnitConfig.BackColor
        Next
        txtFrame.Text = "No Frame Selected. Double-click to Set"
        txtDriver.Text = "No Driver Selected. Double-click to Set"

        Dim mnu As ToolStripMenuItem
        ' Only items 0 to 3 stay visible. _blowThruOffered stores each item's visibility, so it needs
        ' at least as many entries as the menu has items.
        For i = 0 To Me.mnuBlowThru.Items.Count - 1
            mnu = CType(Me.mnuBlowThru.Items(i), ToolStripMenuItem)
            mnu.Checked = False
            If i > 3 Then
                mnu.Visible = False
            Else
                mnu.Visible = True
            End If
            ' _blowThruOffered records each item's visibility. For example, with six menu items
            ' the entries become True, True, True, True, False, False.
            _blowThruOffered(i) = mnu.Visible
        Next
        Me.lblBlowStg.Text = "None"

        pnlPlots.Visible = False
        cmdCurves.Text = SharedData.Translations.GetString("sShowCurves")
        txtErrorsFound.Text = ""
        lblBadUnitDesign.Visible = False
        Call SetProgressBar(1)
        ucPerfLoad.ReturnValue = 0.0#
        ucPerfFlow.ReturnValue = 0.0#
        ucPerfTorque.ReturnValue = 0.0#
        ucPerfMaxLoad.ReturnValue = 0.0#
        ucPerfAvgPistonVel.ReturnValue = 0.0#
        ucPerfPs.ReturnValue = 0.0#
        ucPerfPd.ReturnValue = 0.0#
        ucPerfSpeed.ReturnValue = 0.0#
        ucPerfTs1.ReturnValue = 0.0#
        ucPerfTs2.ReturnValue = 0.0#
        ucPerfTs3.ReturnValue = 0.0#
        ucPerfTs4.ReturnValue = 0.0#
        ucPerfTs5.ReturnValue = 0.0#
        ucPerfTs6.ReturnValue = 0.0#
        ucPerfVVCP1.ReturnValue = 0.0#
        ucPerfVVCP2.ReturnValue = 0.0#
        ucPerfVVCP3.ReturnValue = 0.0#
        ucPerfVVCP4.ReturnValue = 0.0#
        ucPerfVVCP5.ReturnValue = 0.0#
        ucPerfVVCP6.ReturnValue = 0.0#
        Dim Cbo As ComboBox
        For i = 1 To 6
            ' For throw i the stage label becomes "1" and the throw label becomes i. The matching
            ' unloading combo is numbered from 0, so i = 1 uses cmbUnloadingHW0.
            CType(SharedData.FindControlByName(Me.Panel22, "lblVVCPStg" & i), Label).Text = "1"
            CType(SharedData.FindControlByName(Me.Panel22, "lblVVCPThrw" & i), Label).Text = CStr(i)
            Cbo = CType(SharedData.FindControlByName(Me.Panel22, "cmbUnloadingHW" & i - 1), ComboBox)
            ' Empty combos are left alone. Otherwise "1" is added if it is missing and the first
            ' item is selected; that item is "1" only if "1" comes first in the list.
            If Cbo.Items.Count > 0 Then
                If Not Cbo.Items.Contains("1") Then Cbo.Items.Add("1")
                Cbo.SelectedIndex = 0
            End If

        Next

        With gridStgPerf
            For col As Integer = 1 To .ColumnCount - 1
                For row As Integer = 0 To .RowCount - 1
                    .Item(col, row).Value = ""
                Next
            Next
        End With

        ' As with gridStgPerf, column 0 of each results grid is kept and every other cell is
        ' blanked.
        For col As Integer = 1 To Me.gridThrowsPerf.ColumnCount - 1
            For row As Integer = 0 To Me.gridThrowsPerf.RowCount - 1
                Me.gridThrowsPerf.Item(col, row).Value = ""
            Next
        Next

        For col As Integer = 1 To Me.gridCylPerf.ColumnCount - 1
            For row As Integer = 0 To Me.gridCylPerf.RowCount - 1
                Me.gridCylPerf.Item(col, row).Value = ""
            Next
        Next
        lblPerfLoad.Text = ""
        lblPerfFlow.Text = ""
        lblPerfTorque.Text = ""


        'Reset Cases
        txtCaseDescription.Text = ""
        txtCaseDescription.BackColor = Color.White
        cmbCasesSet.Enabled = True

        ' CaseSets needs at least 100 entries, each with six suction temperature, VVCP and
        ' unloading slots.
        For i = 0 To 99
            With SharedData.CaseSets(i)
                .SuctionPressure = 0
                .DischargePressure = 0
                For j = 0 To 5
                    .SuctionTemps(j) = 0
                Next
                .Speed = 0
                For j = 0 To 5
                    .VvcpSettings(j) = 0
                    .Unloading(j) = 0
                Next
                .Title = ""
                .IsVisible = False
            End With
        Next

        ' Six coefficient sets (0 to 5) have their position and text cleared.
        For i = 0 To 5
            SharedData.CoefficientSets(i).PositionY = 0
            SharedData.CoefficientSets(i).PositionX = 0
            SharedData.CoefficientSets(i).Text = ""
        Next
        With SharedData.Project
            .IsModified = False
            .SelectedGasModel = 0
            With .FrameSpec
                .PistonArea = 0
                ' Identifiers and most counts are reset to -1, while stages, ranks and sizes go to
                ' 0.
                .FrameId = -1
                .StageRange.UpperLimit = 1
                .StageRange.LowerLimit = 0
                .NumThrows = 0
                .MaxSpeedOverride = 0
                .MinSpeedOverride = 0
                .RodDiameterOverride = 0
                .StrokeOverride = 0
            End With
            With .CurrentDriver
                .OutletDiameter = 0
                ' The driver table is cleared row by row for rows 0 to 4 in both columns, and
                ' TableRows goes to 0.
                For i = 0 To 4
                    .Table(i, 0) = 0
                    .Table(i, 1) = 0
                Next
                .TableRows = 0
                .InletDiameter = 100
                .ValveLift = 120
                .Oem = ""
                .Model = ""
                .ValveSeat = 0
                .RatedPower = 0
                .RatedSpeed = 0
                .IsEnabled = False
                .DriverId = 0
            End With
            ' Cylinders are reset from index 1 to 6, and index 0 is not touched here.
            For i = 1 To 6
                With .Cylinders(i)
                    .FlowCount = -1
                    .CePdValveId = -1
                    .ClearanceCount = -1
                    .CePsValveId = -1
                    .CeStage = 0
                    .Rank = 0
                    .CeCylinderId = -1
                    .HeCylinderId = -1
                    .ExhaustCount = -1
                    .SetCount = -1
                    .HePdValveId = -1
                    .OffsetCount = -1
                    .HePsValveId = -1
                    .HeStage = 0
                    .PortCount = -1
                    .SelectedStage = -1
                    .ActiveValve = -1
                    .DistancePieceType = 0
                    .SpacerCount = -1
                    .Phase = -1
                    ' One loop covers arrays of two sizes. The valve state arrays are written only
                    ' for j = 0 and 1, so they need two entries. The four spacing arrays are
                    ' written for j = 0 to 2, so they need three.
                    For j = 0 To 2
                        If j < 2 Then
                            .PsValveStates(j) = -1
                            .PdValveStates(j) = -1
                        End If
                        .RightSpacings(j) = -1
                        .LeftSpacings(j) = -1
                        .BottomSpacings(j) = -1
                        .TopSpacings(j) = -1
                    Next
                    .PsValveRank = 0
                    .PdValveRank = 0
                    .ClearanceLevel = 0
                    .CornerCount = 0
                    .IsHeEnabled = False
                    .CeClearanceAdjust = 0
                    .HeClearanceAdjust = 0
                    .IsCeEnabled = False
                    .CrossheadWeightId = 0
                    .HeBoreInch = 0
                    .CeBoreInch = 0
                    .HeMawpPsig = 0
                    .CeMawpPsig = 0
                End With
            Next
        End With

        With SharedData.Options
            .MaxRatioPerStage = 3.5
            .MawpMargin = 1.1
            .ConsiderTandems = True
            .ShowIntermediates = False
            .ShowAllSolutions = False
            .ReviewFrame = "All Frames"
            .StandardPackages = False
        End With

        ' Setting SelectedIndex to 0 on an empty ComboBox throws ArgumentOutOfRangeException,
        ' which is why the count is checked first.
        If cmbCasesSet.Items.Count > 0 Then
            Me.cmbCasesSet.SelectedIndex = 0
        End If


        ' For each of the six gas slots j = 0 to 5, the kernel's AGA gas values for indices 1 to
        ' 10, 12 and 13 are set to 0. The AGA8 used flags 1 to 21 are also cleared.
        For j = 0 To 5
            SharedData.KernelControl.ACI_SetAGAGases(j, 4, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 5, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 6, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 7, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 1, 0)

            For i = 1 To 21
                SharedData.KernelControl.ACI_SetAGA8GasesGasesUsed(j, i, 0)
            Next

            SharedData.KernelControl.ACI_SetAGAGases(j, 3, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 10, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 8, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 2, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 13, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 12, 0)

            SharedData.KernelControl.ACI_SetAGAGases(j, 9, 0)
        Next

        ' The kernel's graphed throw is reset to -1 only when the rod loads form was open and has
        ' just been closed. The same applies to the graphed cylinder and the curve plot form
        ' below.
        If _rodLoadsForm.Visible = True Then
            _rodLoadsForm.Close()

            SharedData.KernelControl.ACI_SetThrowToGraph(-1)
        End If

        If _curvePlotForm.Visible = True Then
            _curvePlotForm.Close()

            SharedData.KernelControl.ACI_SetCylinderToGraph(-1)
        End If
        ' UpdateWarnings runs after all the shared values above have been reset, so the warnings
        ' reflect the new defaults.
        Call SharedData.UpdateWarnings()

        ' Form controls are refreshed here only when a case is locked.
        If _isCaseLocked = True Then Call UpdateFormControls()

        ' The embedded browser is pointed at a fixed local address.
        Me.WebBrowser1.Url = New System.Uri("http://localhost/")

        ' ShowGrid was turned on earlier in the reset and is turned off again here. Clearing
        ' ShowWarnings suppresses the confirmation prompt on the next call.
        SharedData.ShowGrid = False
        SharedData.ShowWarnings = False
        Return True
    End Function
End Class
