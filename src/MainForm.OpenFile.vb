' Restores a saved project from a binary file into the form's controls, the shared settings and
' the project, cylinder, result and case arrays. Fields are read one after another with no
' markers, so every read has to match the saved order and type exactly. After the fixed part,
' three trailing blocks are read only when bytes remain in the stream, so a file that ends earlier
' still loads. Once the file is closed, cylinder stages are capped, the cooler for the chosen gas
' model is loaded, and warnings and controls are refreshed. Any exception shows a translated
' failure message and starts a new model instead.
Imports ACI_Message_Box
Imports System.IO

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Does nothing, and shows no message, when ProjectName is empty or names a file that does not
    ''' exist.
    ''' </summary>
    Private Sub LoadSavedFile()
        ' x, z, i and n are shared loop counters; x is also reused later to count result sections,
        ' so it must be reset to -1 before that loop.
        Dim x As Integer
        Dim z As Integer
        Dim i As Integer
        Dim n As Integer

        ' The message box object is used only in the Catch block to report a failed load.
        Dim msgObj As ACIMsgBox = New ACIMsgBox

        ' Only indexes 1 to 6 are used. The six values are read early but shown only at the end,
        ' after the VVCP unit is set from a trailing block. If that block is missing, they are
        ' read and never shown.
        Dim f(6) As Single
        ' Holds the 1-based position of the last checked blow-through menu item. It stays 0 when
        ' none is checked, and is then used to exempt that stage from the stage cap after loading.
        Dim blowStg As Integer

        If SharedData.ProjectName <> "" Then
            If File.Exists(SharedData.ProjectName) Then
                ' Set before any control is filled. It is cleared again only after all reads
                ' succeed; the Catch path does not reset it here.
                SharedData.IsLoaded = True
                tabMaster.SelectedIndex = 0
                Try
                    ' The file is opened read-only. If File.Open throws, the Catch below handles
                    ' it, and the Using on the next line closes the stream if a later read throws.
                    Dim reader As New System.IO.BinaryReader(System.IO.File.Open(SharedData.ProjectName, IO.FileMode.Open, IO.FileAccess.Read))
                    Using reader

                        'Project Tab
                        txtQoute.Text = reader.ReadString
                        ' From here on, a missing, extra or reordered read shifts every later
                        ' field, which gives wrong values or an exception that ends up in the
                        ' Catch.
                        txtFileID.Text = reader.ReadString
                        txtPackager.Text = reader.ReadString
                        txtCustomer.Text = reader.ReadString
                        txtProjName.Text = reader.ReadString
                        txtProjStatus.Text = reader.ReadString
                        txtProjNotes.Text = reader.ReadString
                        ' Indexes come straight from the file. An index outside the combo box's
                        ' item range throws, and the whole load falls to the Catch.
                        cmbAppType.SelectedIndex = reader.ReadInt32
                        txtInquiry.Text = reader.ReadString
                        lblModelCreated.Text = reader.ReadString
                        lblModelModified.Text = reader.ReadString
                        txtProjMgr.Text = reader.ReadString
                        cmbQuantity.SelectedIndex = reader.ReadInt32
                        cmbProjStatus.SelectedIndex = reader.ReadInt32

                        txtCustomerName.Text = reader.ReadString
                        txtCustomerCompany.Text = reader.ReadString
                        txtCustomerPhoneNum.Text = reader.ReadString
                        txtCustomerStreetAddy.Text = reader.ReadString
                        txtCustomerEmail.Text = reader.ReadString
                        txtCustomerMisc.Text = reader.ReadString

                        ' These five limits go only into SharedData; no control on this form is
                        ' set from them here.
                        SharedData.MaxDischargeTemp = reader.ReadSingle
                        SharedData.MinDischargeVE = reader.ReadSingle
                        SharedData.MinSuctionVE = reader.ReadSingle
                        SharedData.MinPinReversal = reader.ReadSingle
                        SharedData.MinOppositeForce = reader.ReadSingle

                        cmbSetAllInput.SelectedIndex = reader.ReadInt32
                        cmbSetAllOutput.SelectedIndex = reader.ReadInt32

                        ' Each unit read into a control is copied into the matching SharedData
                        ' input or report unit. The torque pair is the only one set on controls
                        ' without a SharedData copy.
                        ucLoadUnits1.DisplayUnit = reader.ReadString
                        SharedData.InputPowerUnit = ucLoadUnits1.DisplayUnit
                        ucLoadUnits2.DisplayUnit = reader.ReadString
                        SharedData.ReportPowerUnit = ucLoadUnits2.DisplayUnit
                        ucFlowUnits1.DisplayUnit = reader.ReadString
                        SharedData.InputFlowUnit = ucFlowUnits1.DisplayUnit
                        ucFlowUnits2.DisplayUnit = reader.ReadString
                        SharedData.ReportFlowUnit = ucFlowUnits2.DisplayUnit
                        ucPressureUnits1.DisplayUnit = reader.ReadString
                        SharedData.InputPressureUnit = ucPressureUnits1.DisplayUnit
                        ucPressureUnits2.DisplayUnit = reader.ReadString
                        SharedData.ReportPressureUnit = ucPressureUnits2.DisplayUnit
                        ucTemperatureUnits1.DisplayUnit = reader.ReadString
                        SharedData.InputTemperatureUnit = ucTemperatureUnits1.DisplayUnit
                        ucTemperatureUnits2.DisplayUnit = reader.ReadString
                        SharedData.ReportTemperatureUnit = ucTemperatureUnits2.DisplayUnit
                        ucTorqueUnits1.DisplayUnit = reader.ReadString
                        ucTorqueUnits2.DisplayUnit = reader.ReadString

                        ucForceUnits1.DisplayUnit = reader.ReadString
                        SharedData.InputForceUnit = ucForceUnits1.DisplayUnit
                        ucForceUnits2.DisplayUnit = reader.ReadString
                        SharedData.ReportForceUnit = ucForceUnits2.DisplayUnit
                        ucLengthUnits1.DisplayUnit = reader.ReadString
                        SharedData.InputLengthUnit = ucLengthUnits1.DisplayUnit
                        ucLengthUnits2.DisplayUnit = reader.ReadString
                        SharedData.ReportLengthUnit = ucLengthUnits2.DisplayUnit

                        ' Set unit variables
                        ' Base pressure unit
                        Select Case SharedData.InputPressureUnit.ToUpper
                            Case "PSIG", "PSIA", "INH2OG", "INH2OA", "INHGG", "INHGA", "OZ/IN²G", "OZ/IN²A"
                                SharedData.InputAbsPressureUnit = "psiA"

                            Case "KPAG", "KPA", "MMHGG", "MMHGA", "CMHGG", "CMHGA"
                                SharedData.InputAbsPressureUnit = "KPaA"

                            Case "BARG", "BAR", "BARA"
                                SharedData.InputAbsPressureUnit = "barA"

                            Case Else
                                SharedData.InputAbsPressureUnit = "KPaA"

                        End Select
                        ' Override pressure unit
                        Select Case SharedData.ReportPressureUnit.ToUpper
                            Case "PSIG", "PSIA", "INH2OG", "INH2OA", "INHGG", "INHGA", "OZ/IN²G", "OZ/IN²A"
                                SharedData.ReportAbsPressureUnit = "psiA"

                            Case "KPAG", "KPA", "MMHGG", "MMHGA", "CMHGG", "CMHGA"
                                SharedData.ReportAbsPressureUnit = "KPaA"

                            Case "BARG", "BAR", "BARA"
                                SharedData.ReportAbsPressureUnit = "barA"

                            Case Else
                                SharedData.ReportAbsPressureUnit = "KPaA"

                        End Select


                        'Atmospheric Properties
                        ucPressBase.DisplayValue = reader.ReadSingle
                        ucTempBase.DisplayValue = reader.ReadSingle
                        ucAtmPress.DisplayValue = reader.ReadSingle
                        ' Elevation is not stored in the file. It is derived from the atmospheric
                        ' pressure just read, so ucAtmPress must be filled before this line.
                        ucElevation.ReturnValue = SharedData.PressureToAltitude(ucAtmPress.ReturnValue)
                        ucTempBase.DisplayValue = reader.ReadSingle

                        'Pressure Drops 
                        Call SharedData.SetAtmPressure(Me, ucAtmPress.ReturnValue)
                        optUseEstDrops.Checked = reader.ReadBoolean
                        ' The two option buttons are kept opposite, so only the estimated flag
                        ' needs to be stored.
                        optUseManualDrops.Checked = Not optUseEstDrops.Checked
                        cmbGasMethod.SelectedIndex = reader.ReadInt32

                        With gridPressureDrops
                            'Manual Pressure Drops 
                            For x = 1 To .ColumnCount - 1
                                For z = 0 To .RowCount - 1
                                    .Item(x, z).Value = (reader.ReadString)
                                Next z
                            Next x
                        End With

                        'Operating Ranges
                        cmbStdApplied.SelectedIndex = reader.ReadInt32
                        cmbRelHumidity.SelectedIndex = reader.ReadInt32
                        cmbNumStages.SelectedIndex = reader.ReadInt32
                        ' Each operating range is stored as a Min then a Max single.
                        ucPsMin.DisplayValue = (reader.ReadSingle)
                        ucPsMax.DisplayValue = (reader.ReadSingle)
                        ucPdMin.DisplayValue = (reader.ReadSingle)
                        ucPdMax.DisplayValue = (reader.ReadSingle)
                        ucSpeedMin.DisplayValue = (reader.ReadSingle)
                        ucSpeedMax.DisplayValue = (reader.ReadSingle)
                        ucTorqueMin.DisplayValue = (reader.ReadSingle)
                        ucTorqueMax.DisplayValue = (reader.ReadSingle)

                        ' Reads alternate Min and Max per stage: ucTs1Min, ucTs1Max, ucTs2Min and
                        ' so on, for 12 singles. If a name is not found, CType yields Nothing and
                        ' setting DisplayValue throws into the Catch.
                        For i = 1 To 6

                            CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & i & "Min"), UnitConversion.UnitConvert).DisplayValue = (reader.ReadSingle)
                            CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & i & "Max"), UnitConversion.UnitConvert).DisplayValue = (reader.ReadSingle)
                        Next i

                        ' Only stages 2 to 6 have a cooler checkbox, so five Booleans are read
                        ' here.
                        For i = 2 To 6

                            CType(SharedData.FindControlByName(gbOpRanges, "chkIsCoolerStg" & i), CheckBox).Checked = reader.ReadBoolean
                        Next

                        'Lubricated 
                        chkIsLubed.Checked = reader.ReadBoolean


                        With gridUserEnterGasProp
                            'Gas Properties
                            For x = 2 To .ColumnCount - 1
                                For z = 0 To .RowCount - 1
                                    .Item(x, z).Value = (reader.ReadString)
                                Next z
                            Next x
                        End With

                        With gridGasComp
                            'Gas composition
                            For x = 3 To .ColumnCount - 1
                                For z = 0 To .RowCount - 1
                                    .Item(x, z).Value = (reader.ReadString)
                                Next z
                            Next x
                        End With

                        With gridGasCompInfo
                            ' Reading starts at column 1, as with the pressure drop grid.
                            For x = 1 To .ColumnCount - 1
                                For z = 0 To .RowCount - 1
                                    .Item(x, z).Value = (reader.ReadString)
                                Next z
                            Next x
                        End With

                        'Set Points 
                        With gridDesignPoints
                            ' Only columns 1 to 3 are read, whatever ColumnCount is; any further
                            ' columns keep their current values.
                            For x = 1 To 3
                                For z = 0 To .RowCount - 1
                                    .Item(x, z).Value = (reader.ReadString)
                                Next z
                            Next x
                        End With

                        ucEstLoad.DisplayValue = reader.ReadSingle
                        cmbParalellUnits.SelectedIndex = reader.ReadInt32

                        'AutoSize Results 
                        With gridAutoSizeResults
                            ' Every column from 1 and every row is read, so the grid's current
                            ' shape decides how many strings are consumed.
                            For x = 1 To .ColumnCount - 1
                                For z = 0 To .RowCount - 1
                                    .Item(x, z).Value = (reader.ReadString)
                                Next z
                            Next x
                        End With

                        ucDriverAuxLoad.DisplayValue = (reader.ReadSingle)
                        ucDriverDerate.DisplayValue = (reader.ReadSingle)
                        'Number of Suggested Stages for Each Pressure Range
                        lblSuggestedStages.Text = (reader.ReadString)

                        ucPerfPs.DisplayValue = (reader.ReadSingle)
                        ucPerfPd.DisplayValue = (reader.ReadSingle)
                        ucPerfSpeed.DisplayValue = (reader.ReadSingle)
                        For i = 1 To 6
                            ' Six per-stage temperatures are looked up by name inside Panel22,
                            ' ucPerfTs1 to ucPerfTs6.
                            CType(SharedData.FindControlByName(Panel22, "ucPerfTs" & i), UnitConversion.UnitConvert).DisplayValue = (reader.ReadSingle)
                        Next
                        ucPerfTorqueSetpoint.DisplayValue = (reader.ReadSingle)

                        For i = 1 To 6
                            ' These six singles are held in f until the VVCP unit is known.
                            f(i) = reader.ReadSingle
                        Next i

                        For i = 0 To 5
                            ' These combo names run from 0 to 5, unlike the 1-to-6 naming of the
                            ' other per-stage controls.
                            CType(SharedData.FindControlByName(Panel22, "cmbUnloadingHW" & i), ComboBox).SelectedIndex = reader.ReadInt32
                        Next i

                        With SharedData.Project

                            ' SelectedGasModel later decides which cooler loader, if any, runs
                            ' after the file is closed.
                            .SelectedGasModel = reader.ReadInt32

                            With .FrameSpec
                                ' The frame's stage range is stored upper limit first, then lower
                                ' limit.
                                .PistonArea = reader.ReadSingle
                                .FrameId = reader.ReadInt32
                                .StageRange.UpperLimit = reader.ReadInt32
                                .StageRange.LowerLimit = reader.ReadInt32
                                .NumThrows = reader.ReadInt32
                            End With

                            .IsModified = reader.ReadBoolean

                            With .CurrentDriver
                                .OutletDiameter = reader.ReadSingle
                                ' Five table rows of two singles are always read, even when the
                                ' TableRows count that follows is smaller.
                                For i = 0 To 4
                                    .Table(i, 0) = reader.ReadSingle
                                    .Table(i, 1) = reader.ReadSingle
                                Next i
                                .TableRows = reader.ReadInt32
                                .InletDiameter = reader.ReadSingle
                                .ValveLift = reader.ReadSingle
                                .Oem = reader.ReadString
                                .Model = reader.ReadString
                                .ValveSeat = reader.ReadSingle
                                .RatedPower = reader.ReadSingle
                                .RatedSpeed = reader.ReadSingle
                                .DriverId = reader.ReadInt32
                            End With

                            ' Seven cylinder records (0 to 6) are stored. The later CrossheadWeightId
                            ' block and the cap loop only touch 1 to 6.
                            For i = 0 To 6
                                ' The record mixes Int32, Single and one Boolean field. Its layout
                                ' has to match the saved record field for field, because the next
                                ' cylinder starts right after the last read.
                                With .Cylinders(i)
                                    .FlowCount = reader.ReadInt32
                                    .PdValveStates(0) = reader.ReadInt32
                                    .PdValveStates(1) = reader.ReadInt32
                                    .CePdValveId = reader.ReadInt32
                                    .BottomSpacings(0) = reader.ReadInt32
                                    .BottomSpacings(1) = reader.ReadInt32
                                    .BottomSpacings(2) = reader.ReadInt32
                                    .ClearanceCount = reader.ReadInt32
                                    .CePsValveId = reader.ReadInt32
                                    .TopSpacings(0) = reader.ReadInt32
                                    .TopSpacings(1) = reader.ReadInt32
                                    .TopSpacings(2) = reader.ReadInt32
                                    .CeStage = reader.ReadInt32
                                    .Rank = reader.ReadInt32
                                    .CeCylinderId = reader.ReadInt32
                                    .HeCylinderId = reader.ReadInt32
                                    .ExhaustCount = reader.ReadInt32
                                    .PsValveStates(0) = reader.ReadInt32
                                    .PsValveStates(1) = reader.ReadInt32
                                    .HePdValveId = reader.ReadInt32
                                    .RightSpacings(0) = reader.ReadInt32
                                    .RightSpacings(1) = reader.ReadInt32
                                    .RightSpacings(2) = reader.ReadInt32
                                    .OffsetCount = reader.ReadInt32
                                    .HePsValveId = reader.ReadInt32
                                    .LeftSpacings(0) = reader.ReadInt32
                                    .LeftSpacings(1) = reader.ReadInt32
                                    .LeftSpacings(2) = reader.ReadInt32
                                    .SetCount = reader.ReadInt32
                                    .HeStage = reader.ReadInt32
                                    .PortCount = reader.ReadInt32
                                    .SelectedStage = reader.ReadInt32
                                    .ActiveValve = reader.ReadInt32
                                    .DistancePieceType = reader.ReadInt32
                                    .SpacerCount = reader.ReadInt32
                                    .Phase = reader.ReadInt32
                                    .PsValveRank = reader.ReadInt32
                                    .PdValveRank = reader.ReadInt32
                                    .ClearanceLevel = reader.ReadInt32
                                    .CornerCount = reader.ReadInt32
                                    ' IsHeEnabled is a one-byte Boolean. Treating it as Int32
                                    ' would misalign the rest of the record.
                                    .IsHeEnabled = reader.ReadBoolean
                                    .HeClearanceAdjust = reader.ReadSingle
                                    .CeClearanceAdjust = reader.ReadSingle
                                    .HeSpacerCount = reader.ReadInt32
                                    .HeSpacerSize = reader.ReadInt32
                                    .CeSpacerCount = reader.ReadInt32
                                End With
                            Next i

                        End With

                        ' Starting at -1 makes _resultCount the number of sections with FrameId
                        ' > 0, minus one. For example, 3 such sections give 2, and none gives -1.
                        ' The count does not depend on where those sections sit among the 101.
                        x = -1

                        ' All 101 result sections are read with the same fixed layout, whether or
                        ' not they hold a result.
                        For i = 0 To 100
                            With SharedData.AutoSizeResults(i)

                                .Flow = reader.ReadSingle
                                ' A FrameId above 0 marks a section as holding a result.
                                .FrameId = reader.ReadInt32
                                If .FrameId > 0 Then
                                    x = x + 1
                                End If
                                .ThrowCount = reader.ReadInt32
                                .MaxLoad = reader.ReadSingle
                                .PointsRun = reader.ReadInt32

                                .Speed = reader.ReadSingle
                                If .Speed > 0 Then
                                    .Speed = .Speed
                                End If

                                .MaxPower = reader.ReadSingle

                                ' The seven cylinder ids and stage strings are interleaved: an
                                ' Int32, then a string, for each index 0 to 6.
                                For z = 0 To 6
                                    .CylinderIds(z) = reader.ReadInt32
                                    .ThrowStages(z) = reader.ReadString
                                Next z

                                ' The driver block has the same layout and order as the current
                                ' driver block above, including the fixed five table rows.
                                With .Driver
                                    .OutletDiameter = reader.ReadSingle

                                    For n = 0 To 4
                                        .Table(n, 0) = reader.ReadSingle
                                        .Table(n, 1) = reader.ReadSingle
                                    Next n

                                    .TableRows = reader.ReadInt32

                                    .InletDiameter = reader.ReadSingle
                                    .ValveLift = reader.ReadSingle

                                    .Oem = reader.ReadString

                                    .Model = reader.ReadString

                                    .ValveSeat = reader.ReadSingle
                                    .RatedPower = reader.ReadSingle
                                    .RatedSpeed = reader.ReadSingle

                                    .DriverId = reader.ReadInt32

                                End With
                            End With
                        Next i

                        ' _resultCount receives the count minus one, as described before the loop.
                        _resultCount = x

                        With SharedData.Project.FrameSpec
                            ' Eleven warning margins are read into indexes 0 to 10.
                            For i = 0 To 10
                                .WarningMargins(i) = reader.ReadSingle
                            Next i
                        End With


                        ' The current driver's enabled flag is stored separately from the rest of
                        ' its record.
                        SharedData.Project.CurrentDriver.IsEnabled = reader.ReadBoolean

                        ' All 100 case sets are read with a fixed layout, whether or not they are
                        ' in use.
                        For i = 0 To 99
                            With SharedData.CaseSets(i)
                                .Title = reader.ReadString

                                .DischargePressure = reader.ReadSingle
                                .SuctionPressure = reader.ReadSingle
                                .Speed = reader.ReadSingle
                                .IsVisible = reader.ReadBoolean
                                .LineWidth = reader.ReadSingle

                                ' Each case set holds three arrays of six values: unloading
                                ' settings as Int32, then VVCP settings and suction temperatures
                                ' as Single.
                                For z = 0 To 5
                                    .Unloading(z) = reader.ReadInt32
                                Next z

                                For z = 0 To 5
                                    .VvcpSettings(z) = reader.ReadSingle
                                Next z

                                For z = 0 To 5
                                    .SuctionTemps(z) = reader.ReadSingle
                                Next z
                            End With
                        Next i

                        For i = 0 To 5
                            With SharedData.CoefficientSets(i)
                                ' Each coefficient set stores Y before X, then its text.
                                .PositionY = reader.ReadSingle
                                .PositionX = reader.ReadSingle
                                .Text = reader.ReadString
                            End With
                        Next i

                        ' One Boolean is read per menu item. The number of items in the menu at
                        ' run time therefore decides how many bytes are consumed. Every item must
                        ' be a ToolStripMenuItem, or the cast throws into the Catch.
                        For i = 0 To mnuBlowThru.Items.Count - 1
                            Dim mnu As ToolStripMenuItem = CType(mnuBlowThru.Items(i), ToolStripMenuItem)
                            mnu.Checked = reader.ReadBoolean
                            ' If several items are checked, the last one wins. For example, with
                            ' only item 2 checked the label reads "Stage 3" and blowStg is 3.
                            If mnu.Checked = True Then
                                lblBlowStg.Text = "Stage " & CStr(i + 1)
                                blowStg = i + 1
                            End If
                        Next

                        chkEstimateGasK.Checked = reader.ReadBoolean
                        ' Each trailing block is read only when bytes remain; otherwise its fields
                        ' keep their current values. The check covers the whole block, so a file
                        ' that ends partway through one still throws.
                        If reader.BaseStream.Position < reader.BaseStream.Length Then
                            For i = 1 To 6
                                ' Only cylinders 1 to 6 get a crosshead weight id; cylinder 0
                                ' keeps its current value.
                                SharedData.Project.Cylinders(i).CrossheadWeightId = reader.ReadInt32
                            Next i
                        End If

                        If reader.BaseStream.Position < reader.BaseStream.Length Then
                            ucAmbientTemp.DisplayValue = reader.ReadSingle
                        End If

                        If reader.BaseStream.Position < reader.BaseStream.Length Then
                            ' One stored unit is applied to all six VVCP controls. Their values
                            ' from f are set only after that, inside the same guarded block.
                            ucPerfVVCP1.DisplayUnit = reader.ReadString
                            ucPerfVVCP2.DisplayUnit = ucPerfVVCP1.DisplayUnit
                            ucPerfVVCP3.DisplayUnit = ucPerfVVCP1.DisplayUnit
                            ucPerfVVCP4.DisplayUnit = ucPerfVVCP1.DisplayUnit
                            ucPerfVVCP5.DisplayUnit = ucPerfVVCP1.DisplayUnit
                            ucPerfVVCP6.DisplayUnit = ucPerfVVCP1.DisplayUnit
                            For i = 1 To 6
                                CType(SharedData.FindControlByName(Panel22, "ucPerfVVCP" & i), UnitConversion.UnitConvert).DisplayValue = f(i)
                            Next
                        End If

                    End Using 'reader


                    ' After the file is closed, HeStage and CeStage of cylinders 1 to 6 are
                    ' capped at the frame's UpperLimit. This only happens when a frame is set
                    ' (FrameId > 0), and a value equal to the checked blow-through stage is
                    ' exempt. For example, with UpperLimit 4 and HeStage 5, the value becomes 4
                    ' when blowStg is 0 but stays 5 when blowStg is 5.
                    With SharedData.Project
                        For i = 1 To 6
                            With .Cylinders(i)
                                ' The frame check is made for each cylinder, so with FrameId 0 no
                                ' stage is changed.
                                If SharedData.Project.FrameSpec.FrameId > 0 Then
                                    If .HeStage > SharedData.Project.FrameSpec.StageRange.UpperLimit And .HeStage <> blowStg Then
                                        .HeStage = SharedData.Project.FrameSpec.StageRange.UpperLimit
                                    End If
                                    If .CeStage > SharedData.Project.FrameSpec.StageRange.UpperLimit And .CeStage <> blowStg Then
                                        .CeStage = SharedData.Project.FrameSpec.StageRange.UpperLimit
                                    End If

                                End If
                            End With
                        Next i
                    End With

                    ' Only gas models 1 and 2 load a cooler. Any other model skips this
                    ' step.
                    Select Case SharedData.Project.SelectedGasModel
                        Case 1
                            Call LoadS1Cooler()
                        Case 2
                            Call LoadS2Cooler()
                    End Select

                    ' The window title shows the full path of the loaded file.
                    Me.Text = "TorreBex Performance Software    File: " & SharedData.ProjectName
                    ' Both flags are cleared before the reset and warning refresh calls below run.
                    SharedData.ShowWarnings = False
                    SharedData.IsLoaded = False
                    Call CoolResetValues()
                    Call SharedData.UpdateWarnings()
                    ' The working directory is moved to the folder that holds the loaded file.
                    Call ChangeDirectory(Path.GetDirectoryName(SharedData.ProjectName))
                    Call GUIChangesEnableControls(SharedData.ProjectName)
                Catch ex As Exception
                    ' Any exception from opening, reading or the steps after it ends here.
                    ' Controls filled before the failure keep their values until a new model is
                    ' started on the next line.
                    msgObj.Display(SharedData.Translations.GetString("sFailedFileLoad"), MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                    Call TryStartNewModel()
                End Try
            End If
        End If
    End Sub

    
End Class
