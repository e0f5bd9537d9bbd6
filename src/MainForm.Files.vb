Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the current project to SharedData.ProjectName. The file has no field names or markers:
    ''' every value is written in exactly the order and type LoadSavedFile (MainForm.OpenFile.vb) reads it,
    ''' grids column by column over their actual size, and the optional blocks at the end all written.
    ''' </summary>
    Public Sub SaveSetupFile()
        Dim x, z, i, n As Integer

        Using writer As New System.IO.BinaryWriter(System.IO.File.Open(SharedData.ProjectName, System.IO.FileMode.Create, System.IO.FileAccess.Write))

            'Project Tab
            writer.Write(txtQoute.Text)
            writer.Write(txtFileID.Text)
            writer.Write(txtPackager.Text)
            writer.Write(txtCustomer.Text)
            writer.Write(txtProjName.Text)
            writer.Write(txtProjStatus.Text)
            writer.Write(txtProjNotes.Text)
            writer.Write(cmbAppType.SelectedIndex)
            writer.Write(txtInquiry.Text)
            writer.Write(lblModelCreated.Text)
            writer.Write(lblModelModified.Text)
            writer.Write(txtProjMgr.Text)
            writer.Write(cmbQuantity.SelectedIndex)
            writer.Write(cmbProjStatus.SelectedIndex)

            writer.Write(txtCustomerName.Text)
            writer.Write(txtCustomerCompany.Text)
            writer.Write(txtCustomerPhoneNum.Text)
            writer.Write(txtCustomerStreetAddy.Text)
            writer.Write(txtCustomerEmail.Text)
            writer.Write(txtCustomerMisc.Text)

            writer.Write(SharedData.MaxDischargeTemp)
            writer.Write(SharedData.MinDischargeVE)
            writer.Write(SharedData.MinSuctionVE)
            writer.Write(SharedData.MinPinReversal)
            writer.Write(SharedData.MinOppositeForce)

            writer.Write(cmbSetAllInput.SelectedIndex)
            writer.Write(cmbSetAllOutput.SelectedIndex)

            writer.Write(ucLoadUnits1.DisplayUnit)
            writer.Write(ucLoadUnits2.DisplayUnit)
            writer.Write(ucFlowUnits1.DisplayUnit)
            writer.Write(ucFlowUnits2.DisplayUnit)
            writer.Write(ucPressureUnits1.DisplayUnit)
            writer.Write(ucPressureUnits2.DisplayUnit)
            writer.Write(ucTemperatureUnits1.DisplayUnit)
            writer.Write(ucTemperatureUnits2.DisplayUnit)
            writer.Write(ucTorqueUnits1.DisplayUnit)
            writer.Write(ucTorqueUnits2.DisplayUnit)
            writer.Write(ucForceUnits1.DisplayUnit)
            writer.Write(ucForceUnits2.DisplayUnit)
            writer.Write(ucLengthUnits1.DisplayUnit)
            writer.Write(ucLengthUnits2.DisplayUnit)

            'Atmospheric Properties (the base temperature twice, as the reader reads it twice)
            writer.Write(ucPressBase.DisplayValue)
            writer.Write(ucTempBase.DisplayValue)
            writer.Write(ucAtmPress.DisplayValue)
            writer.Write(ucTempBase.DisplayValue)

            'Pressure Drops
            writer.Write(optUseEstDrops.Checked)
            writer.Write(cmbGasMethod.SelectedIndex)

            With gridPressureDrops
                For x = 1 To .ColumnCount - 1
                    For z = 0 To .RowCount - 1
                        writer.Write("" & .Item(x, z).Value)
                    Next z
                Next x
            End With

            'Operating Ranges
            writer.Write(cmbStdApplied.SelectedIndex)
            writer.Write(cmbRelHumidity.SelectedIndex)
            writer.Write(cmbNumStages.SelectedIndex)
            writer.Write(ucPsMin.DisplayValue)
            writer.Write(ucPsMax.DisplayValue)
            writer.Write(ucPdMin.DisplayValue)
            writer.Write(ucPdMax.DisplayValue)
            writer.Write(ucSpeedMin.DisplayValue)
            writer.Write(ucSpeedMax.DisplayValue)
            writer.Write(ucTorqueMin.DisplayValue)
            writer.Write(ucTorqueMax.DisplayValue)

            For i = 1 To 6
                writer.Write(CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & i & "Min"), UnitConversion.UnitConvert).DisplayValue)
                writer.Write(CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & i & "Max"), UnitConversion.UnitConvert).DisplayValue)
            Next i

            For i = 2 To 6
                writer.Write(CType(SharedData.FindControlByName(gbOpRanges, "chkIsCoolerStg" & i), CheckBox).Checked)
            Next

            'Lubricated
            writer.Write(chkIsLubed.Checked)

            With gridUserEnterGasProp
                For x = 2 To .ColumnCount - 1
                    For z = 0 To .RowCount - 1
                        writer.Write("" & .Item(x, z).Value)
                    Next z
                Next x
            End With

            With gridGasComp
                For x = 3 To .ColumnCount - 1
                    For z = 0 To .RowCount - 1
                        writer.Write("" & .Item(x, z).Value)
                    Next z
                Next x
            End With

            With gridGasCompInfo
                For x = 1 To .ColumnCount - 1
                    For z = 0 To .RowCount - 1
                        writer.Write("" & .Item(x, z).Value)
                    Next z
                Next x
            End With

            'Set Points (columns 1 to 3 only)
            With gridDesignPoints
                For x = 1 To 3
                    For z = 0 To .RowCount - 1
                        writer.Write("" & .Item(x, z).Value)
                    Next z
                Next x
            End With

            writer.Write(ucEstLoad.DisplayValue)
            writer.Write(cmbParalellUnits.SelectedIndex)

            'AutoSize Results
            With gridAutoSizeResults
                For x = 1 To .ColumnCount - 1
                    For z = 0 To .RowCount - 1
                        writer.Write("" & .Item(x, z).Value)
                    Next z
                Next x
            End With

            writer.Write(ucDriverAuxLoad.DisplayValue)
            writer.Write(ucDriverDerate.DisplayValue)
            writer.Write(lblSuggestedStages.Text)

            writer.Write(ucPerfPs.DisplayValue)
            writer.Write(ucPerfPd.DisplayValue)
            writer.Write(ucPerfSpeed.DisplayValue)
            For i = 1 To 6
                writer.Write(CType(SharedData.FindControlByName(Panel22, "ucPerfTs" & i), UnitConversion.UnitConvert).DisplayValue)
            Next
            writer.Write(ucPerfTorqueSetpoint.DisplayValue)

            ' The VVCP values, which the reader holds back until it has their display unit.
            For i = 1 To 6
                writer.Write(CType(SharedData.FindControlByName(Panel22, "ucPerfVVCP" & i), UnitConversion.UnitConvert).DisplayValue)
            Next i

            For i = 0 To 5
                writer.Write(CType(SharedData.FindControlByName(Panel22, "cmbUnloadingHW" & i), ComboBox).SelectedIndex)
            Next i

            With SharedData.Project

                writer.Write(.SelectedGasModel)

                With .FrameSpec
                    writer.Write(.PistonArea)
                    writer.Write(.FrameId)
                    writer.Write(.StageRange.UpperLimit)
                    writer.Write(.StageRange.LowerLimit)
                    writer.Write(.NumThrows)
                End With

                writer.Write(.IsModified)

                WriteConfiguration(writer, .CurrentDriver)

                For i = 0 To 6
                    With .Cylinders(i)
                        writer.Write(.FlowCount)
                        writer.Write(.PdValveStates(0))
                        writer.Write(.PdValveStates(1))
                        writer.Write(.CePdValveId)
                        writer.Write(.BottomSpacings(0))
                        writer.Write(.BottomSpacings(1))
                        writer.Write(.BottomSpacings(2))
                        writer.Write(.ClearanceCount)
                        writer.Write(.CePsValveId)
                        writer.Write(.TopSpacings(0))
                        writer.Write(.TopSpacings(1))
                        writer.Write(.TopSpacings(2))
                        writer.Write(.CeStage)
                        writer.Write(.Rank)
                        writer.Write(.CeCylinderId)
                        writer.Write(.HeCylinderId)
                        writer.Write(.ExhaustCount)
                        writer.Write(.PsValveStates(0))
                        writer.Write(.PsValveStates(1))
                        writer.Write(.HePdValveId)
                        writer.Write(.RightSpacings(0))
                        writer.Write(.RightSpacings(1))
                        writer.Write(.RightSpacings(2))
                        writer.Write(.OffsetCount)
                        writer.Write(.HePsValveId)
                        writer.Write(.LeftSpacings(0))
                        writer.Write(.LeftSpacings(1))
                        writer.Write(.LeftSpacings(2))
                        writer.Write(.SetCount)
                        writer.Write(.HeStage)
                        writer.Write(.PortCount)
                        writer.Write(.SelectedStage)
                        writer.Write(.ActiveValve)
                        writer.Write(.DistancePieceType)
                        writer.Write(.SpacerCount)
                        writer.Write(.Phase)
                        writer.Write(.PsValveRank)
                        writer.Write(.PdValveRank)
                        writer.Write(.ClearanceLevel)
                        writer.Write(.CornerCount)
                        writer.Write(.IsHeEnabled)
                        writer.Write(.HeClearanceAdjust)
                        writer.Write(.CeClearanceAdjust)
                        writer.Write(.HeSpacerCount)
                        writer.Write(.HeSpacerSize)
                        writer.Write(.CeSpacerCount)
                    End With
                Next i

            End With

            For i = 0 To 100
                With SharedData.AutoSizeResults(i)
                    writer.Write(.Flow)
                    writer.Write(.FrameId)
                    writer.Write(.ThrowCount)
                    writer.Write(.MaxLoad)
                    writer.Write(.PointsRun)
                    writer.Write(.Speed)
                    writer.Write(.MaxPower)

                    For z = 0 To 6
                        writer.Write(.CylinderIds(z))
                        writer.Write("" & .ThrowStages(z))
                    Next z

                    WriteConfiguration(writer, .Driver)
                End With
            Next i

            With SharedData.Project.FrameSpec
                For i = 0 To 10
                    writer.Write(.WarningMargins(i))
                Next i
            End With

            writer.Write(SharedData.Project.CurrentDriver.IsEnabled)

            For i = 0 To 99
                With SharedData.CaseSets(i)
                    writer.Write("" & .Title)
                    writer.Write(.DischargePressure)
                    writer.Write(.SuctionPressure)
                    writer.Write(.Speed)
                    writer.Write(.IsVisible)
                    writer.Write(.LineWidth)
                    For z = 0 To 5
                        writer.Write(.Unloading(z))
                    Next z
                    For z = 0 To 5
                        writer.Write(.VvcpSettings(z))
                    Next z
                    For z = 0 To 5
                        writer.Write(.SuctionTemps(z))
                    Next z
                End With
            Next i

            For i = 0 To 5
                With SharedData.CoefficientSets(i)
                    writer.Write(.PositionY)
                    writer.Write(.PositionX)
                    writer.Write("" & .Text)
                End With
            Next i

            For i = 0 To mnuBlowThru.Items.Count - 1
                writer.Write(CType(mnuBlowThru.Items(i), ToolStripMenuItem).Checked)
            Next

            writer.Write(chkEstimateGasK.Checked)

            ' The blocks the reader takes only when bytes remain.
            For i = 1 To 6
                writer.Write(SharedData.Project.Cylinders(i).CrossheadWeightId)
            Next i
            writer.Write(ucAmbientTemp.DisplayValue)
            writer.Write(ucPerfVVCP1.DisplayUnit)

        End Using
    End Sub

    ''' <summary>
    ''' An AGA-8 project (gas model 1): the kernel's gas sets, cleared by a new model, are worked out
    ''' again from the loaded composition for each stage of the unit, as the model build does.
    ''' </summary>
    Private Sub LoadS1Cooler()
        Dim gases(21) As Double
        Dim k, stage As Integer
        For k = 1 To 21
            gases(SharedData.ColumnOrder(k - 1)) = SharedData.ParseFloatOrZero(gridGasComp.Item(3, k - 1).Value) / 100
        Next
        For stage = 1 To SharedData.Project.FrameSpec.StageRange.UpperLimit
            SharedData.KernelControl.ACI_SetupAGA8(gases, stage)
        Next
    End Sub

    ''' <summary>
    ''' A NIST project (gas model 2): the kernel's gases-used table, cleared by a new model, gets the
    ''' loaded composition (mole fractions) for each stage of the unit.
    ''' </summary>
    Private Sub LoadS2Cooler()
        Dim k, stage As Integer
        For stage = 1 To SharedData.Project.FrameSpec.StageRange.UpperLimit
            For k = 1 To 21
                SharedData.KernelControl.ACI_SetAGA8GasesGasesUsed(stage - 1, SharedData.ColumnOrder(k - 1), SharedData.ParseFloatOrZero(gridGasComp.Item(3, k - 1).Value) / 100)
            Next
        Next
    End Sub

    ''' <summary>
    ''' After a load: the cooler flags follow the loaded cooler boxes (a cooler after stage s is the
    ''' box of stage s + 1; the last stage has none), and the status box follows the loaded status.
    ''' </summary>
    Private Sub CoolResetValues()
        Dim stage As Integer
        For stage = 1 To 6
            SharedData.StageFlags(stage) = False
            If stage < SharedData.Project.FrameSpec.StageRange.UpperLimit Then
                SharedData.StageFlags(stage) = CType(SharedData.FindControlByName(gbOpRanges, "chkIsCoolerStg" & stage + 1), CheckBox).Checked
            End If
        Next
        SetQutoeStatus()
    End Sub

    ''' <summary>
    ''' The working folder, and the folder the file dialogs open in, become the given folder, which
    ''' also goes to the top of the recent places (the per-user setup folder does not).
    ''' </summary>
    Private Sub ChangeDirectory(ByVal folder As String)
        If folder = "" OrElse Not System.IO.Directory.Exists(folder) Then Exit Sub
        ChDir(folder)
        OpenFileDialog1.InitialDirectory = folder
        SaveFileDialog1.InitialDirectory = folder
        If folder <> System.IO.Path.GetDirectoryName(SharedData.UserSetupFile) Then
            AddRecentItem("RecentPlace", folder)
        End If
    End Sub

    ''' <summary>
    ''' After a file is opened or saved: the frame, driver and cylinder panel shows the project's
    ''' unit, and the file goes to the top of the recent files (the per-user setup file does not).
    ''' </summary>
    Private Sub GUIChangesEnableControls(ByVal fileName As String)
        Call UpdateDriverAndFrameInformation()
        If fileName <> SharedData.UserSetupFile Then
            AddRecentItem("RecentFile", fileName)
        End If
    End Sub

    ''' <summary>
    ''' Puts an entry first in a recent list (registry values prefix1..prefix9 under
    ''' HKCU\Software\MiveRo), dropping its older copy and anything past nine, and shows the lists.
    ''' </summary>
    Private Sub AddRecentItem(ByVal prefix As String, ByVal entry As String)
        Dim items As New System.Collections.Generic.List(Of String)
        Dim oldItem As String
        Dim i As Integer
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MiveRo\")
        items.Add(entry)
        For i = 1 To 9
            oldItem = CStr(key.GetValue(prefix & i, ""))
            If oldItem <> "" And String.Compare(oldItem, entry, True) <> 0 And items.Count < 9 Then items.Add(oldItem)
        Next
        For i = 1 To 9
            key.SetValue(prefix & i, If(i <= items.Count, items(i - 1), ""))
        Next
        key.Close()
        ShowRecentItems()
    End Sub

    ''' <summary>
    ''' The recent-file and recent-place items show the stored lists; empty slots are hidden.
    ''' </summary>
    Private Sub ShowRecentItems() Handles mnuFile.DropDownOpening
        _recentFileCount = FillRecentMenu("RecentFile", mnuRecentFile)
        _recentPlaceCount = FillRecentMenu("RecentPlace", mnuRecentPlaces)
    End Sub

    Private Function FillRecentMenu(ByVal prefix As String, ByVal menu As ToolStripMenuItem) As Integer
        Dim count As Integer = 0
        Dim item As ToolStripMenuItem
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MiveRo\")
        For i As Integer = 1 To 9
            item = CType(menu.DropDownItems(i - 1), ToolStripMenuItem)
            item.Text = CStr(key.GetValue(prefix & i, ""))
            item.Visible = (item.Text <> "")
            If item.Visible Then count += 1
        Next
        key.Close()
        Return count
    End Function

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenProjectFile()
    End Sub

    ''' <summary>
    ''' A recent place opens the Open dialog in that folder.
    ''' </summary>
    Private Sub mnuRecentPlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecentPlace1.Click, mnuRecentPlace2.Click, mnuRecentPlace3.Click, mnuRecentPlace4.Click, mnuRecentPlace5.Click, mnuRecentPlace6.Click, mnuRecentPlace7.Click, mnuRecentPlace8.Click, mnuRecentPlace9.Click
        OpenFileDialog1.InitialDirectory = CType(sender, ToolStripMenuItem).Text
        OpenProjectFile()
    End Sub

    Private Sub OpenProjectFile()
        OpenFileDialog1.Filter = FileDialogFilter
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            LoadProjectFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuRecentFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecentFile1.Click, mnuRecentFile2.Click, mnuRecentFile3.Click, mnuRecentFile4.Click, mnuRecentFile5.Click, mnuRecentFile6.Click, mnuRecentFile7.Click, mnuRecentFile8.Click, mnuRecentFile9.Click
        LoadProjectFile(CType(sender, ToolStripMenuItem).Text)
    End Sub

    ''' <summary>
    ''' Loads a project file and lists its cases. A file that fails to load shows the failure message
    ''' and leaves a new model, without the new-model question.
    ''' </summary>
    Private Sub LoadProjectFile(ByVal fileName As String)
        If Not System.IO.File.Exists(fileName) Then Exit Sub
        SharedData.ProjectName = fileName
        SharedData.ShowWarnings = False
        LoadSavedFile()
        LoadCaseSetValues(0)
        SharedData.ShowWarnings = True
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If SharedData.ProjectName = "" Then
            SaveProjectAs()
        Else
            SaveProject()
        End If
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        SaveProjectAs()
    End Sub

    Private Sub SaveProjectAs()
        SaveFileDialog1.Filter = FileDialogFilter
        SaveFileDialog1.DefaultExt = DefaultExtension
        SaveFileDialog1.FileName = System.IO.Path.GetFileName(SharedData.ProjectName)
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            SharedData.ProjectName = SaveFileDialog1.FileName
            SaveProject()
        End If
    End Sub

    ''' <summary>
    ''' Stamps the model's created (first save) and modified dates, writes the file and lets the
    ''' caption, working folder and recent lists follow it.
    ''' </summary>
    Private Sub SaveProject()
        If lblModelCreated.Text = "" Then lblModelCreated.Text = Now.ToString
        lblModelModified.Text = Now.ToString
        SaveSetupFile()
        Me.Text = "TorreBex Performance Software    File: " & SharedData.ProjectName
        Call ChangeDirectory(System.IO.Path.GetDirectoryName(SharedData.ProjectName))
        Call GUIChangesEnableControls(SharedData.ProjectName)
    End Sub

    ''' <summary>
    ''' A driver record (the project's driver, or an auto-size result's), as LoadSavedFile reads it.
    ''' </summary>
    Private Sub WriteConfiguration(ByVal writer As System.IO.BinaryWriter, ByVal config As SharedData.Configuration2)
        With config
            writer.Write(.OutletDiameter)
            For i As Integer = 0 To 4
                writer.Write(.Table(i, 0))
                writer.Write(.Table(i, 1))
            Next i
            writer.Write(.TableRows)
            writer.Write(.InletDiameter)
            writer.Write(.ValveLift)
            writer.Write("" & .Oem)
            writer.Write("" & .Model)
            writer.Write(.ValveSeat)
            writer.Write(.RatedPower)
            writer.Write(.RatedSpeed)
            writer.Write(.DriverId)
        End With
    End Sub

End Class
