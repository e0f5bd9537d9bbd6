''' <summary>
''' Building and validating the compressor model when the unit-configuration tab is entered, and the
''' tabs it unlocks. The model: frame TBX-22 (2 throws) with driver VR330CF, a 10 in double-acting
''' cylinder on throw 1 for stage 1 and an 8.5 in one on throw 2 for stage 2, gas SG and K entered.
''' </summary>
Public Class ModelTests

    ''' <summary>Picks the row of grid whose column holds value, as a mouse click does.</summary>
    Private Shared Sub ClickRow(ByVal grid As DataGridView, ByVal column As Integer, ByVal value As String)
        For i As Integer = 0 To grid.RowCount - 1
            If CStr(grid.Item(column, i).Value) = value Then
                grid.CurrentCell = grid.Item(0, i)
                Invoke(grid, "OnCellClick", New DataGridViewCellEventArgs(0, i))
            End If
        Next
    End Sub

    ''' <summary>Leaves the unit-configuration tab and enters it again, as a user does after a change.</summary>
    Private Shared Sub Revalidate(ByVal w As MainForm)
        w.tabMaster.SelectedIndex = 1
        Application.DoEvents()
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
    End Sub

    Private Shared Function LaterTabsEnabled(ByVal w As MainForm) As Boolean
        Return w.tabMaster.TabPages(3).Enabled And w.tabMaster.TabPages(4).Enabled And w.tabMaster.TabPages(5).Enabled
    End Function

    ''' <summary>The two-stage model, validated on the unit-configuration tab.</summary>
    Private Shared Function TwoStageWindow() As MainForm
        Dim w As MainForm = TestStart.MainWindow()
        w.ucPsMin.ReturnValue = 30 : w.ucPsMax.ReturnValue = 80
        w.ucPdMin.ReturnValue = 250 : w.ucPdMax.ReturnValue = 350
        w.ucSpeedMin.ReturnValue = 900 : w.ucSpeedMax.ReturnValue = 1800
        w.cmbNumStages.SelectedIndex = 2
        w.gridUserEnterGasProp.Item(2, 0).Value = "0.70"
        w.gridUserEnterGasProp.Item(2, 1).Value = "1.26"
        w.gridUserEnterGasProp.Item(3, 0).Value = "0.70"
        w.gridUserEnterGasProp.Item(3, 1).Value = "1.25"
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        SharedData.Project.FrameSpec.SelectedFrameId = 1
        Invoke(w, "UpdateDriverAndFrameInformation")
        TestStart.Answer("SelectDriverForm", "cmdAccept", Sub(f) ClickRow(Find(Of DataGridView)(f, "Grid1"), 1, "VR330CF"))
        Invoke(w.txtDriver, "OnDoubleClick", EventArgs.Empty)
        PickCylinder(w, 1, "23")
        PickCylinder(w, 2, "24")
        ' Throw 2 on stage 2, as the cylinder's stage setting leaves it.
        SharedData.Project.Throws(2).HeStage = 2
        SharedData.Project.Throws(2).CeStage = 2
        Revalidate(w)
        Return w
    End Function

    <Fact>
    Public Sub ValidTwoStageModelUnlocksThePerformanceTab()
        Dim w = TwoStageWindow()
        Assert.Equal("Model Valid.", w.txtModelIssues.Text)
        Assert.Equal(Color.FromArgb(240, 240, 208).ToArgb(), w.txtModelIssues.BackColor.ToArgb())
        Assert.True(LaterTabsEnabled(w))
        ' The stage count, gas method and gas grid reach the kernel model.
        With SharedData.KernelControl.CompressorModel
            Assert.Equal(2, .NumStages)
            Assert.Equal(1, .Z_Option)
            Assert.Equal(0.7, .StageData(1).SG, 3)
            Assert.Equal(1.25, .StageData(2).KValue, 3)
            Assert.Equal(2, .NumCylinders)
        End With
        Assert.True(w.gridUserEnterGasProp.Columns(3).Visible)
        Assert.False(w.gridUserEnterGasProp.Columns(4).Visible)
        Assert.True(w.gridPressureDrops.Rows(1).Visible)

        w.tabMaster.SelectedIndex = 3
        Application.DoEvents()
        For stage As Integer = 1 To 2
            Assert.True(Val(CStr(w.gridStgPerf.Item(stage, 0).Value)) > 0, "stage suction pressure")
            Assert.True(Val(CStr(w.gridStgPerf.Item(stage, 2).Value)) > 0, "stage discharge temperature")
            Assert.True(Val(CStr(w.gridStgPerf.Item(stage, 10).Value)) > 0, "stage flow")
        Next
        Assert.True(w.ucPerfFlow.ReturnValue > 0)

        ' A site at 12 psia lies about 5,540 ft up: the station gets that pressure and elevation.
        w.ucAtmPress.ReturnValue = 12
        Revalidate(w)
        Assert.Equal(12.0, SharedData.KernelControl.TheStation.AtmPressure, 2)
        Assert.InRange(SharedData.KernelControl.TheStation.Elevation, 5500, 5600)
    End Sub

    <Fact>
    Public Sub BlankThrowsNameTheStagesLeftWithoutCylinders()
        Dim w = TwoStageWindow()
        SharedData.ResetCylinder(2)
        Invoke(w, "UpdateDriverAndFrameInformation")
        Revalidate(w)
        Assert.Equal("No cylinder is assigned to Stage 2.", w.txtModelIssues.Text)
        Assert.Equal(Color.Thistle.ToArgb(), w.txtModelIssues.BackColor.ToArgb())
        Assert.False(LaterTabsEnabled(w))

        SharedData.ResetCylinder(1)
        Invoke(w, "UpdateDriverAndFrameInformation")
        Revalidate(w)
        Assert.Contains("No cylinder is assigned to Stage 1.", w.txtModelIssues.Text)
        Assert.False(LaterTabsEnabled(w))
    End Sub

    <Fact>
    Public Sub MissingGasDataIsAnInvalidGasAnalysis()
        Dim w = TwoStageWindow()
        w.gridUserEnterGasProp.Item(3, 0).Value = ""
        Revalidate(w)
        Assert.Equal("Invalid Gas Analysis on Stage 2.", w.txtModelIssues.Text)
        Assert.False(LaterTabsEnabled(w))

        ' AGA-8 with no composition entered: the build gives up without a message of its own.
        w.gridUserEnterGasProp.Item(3, 0).Value = "0.70"
        w.cmbGasMethod.SelectedIndex = 1
        Assert.Equal(1, SharedData.Project.SelectedGasModel)
        Revalidate(w)
        Assert.StartsWith("Invalid Gas Analysis", w.txtModelIssues.Text)
        Assert.False(LaterTabsEnabled(w))

        w.cmbGasMethod.SelectedIndex = 0
        Revalidate(w)
        Assert.Equal("Model Valid.", w.txtModelIssues.Text)
        Assert.True(LaterTabsEnabled(w))
    End Sub

    <Fact>
    Public Sub SidestreamsNeedATemperatureAndGoOneWay()
        Dim w = TwoStageWindow()
        ' The sidestream into stage 2 sits in stage 2's column.
        w.gridUserEnterGasProp.Item(3, 2).Value = "1.5"
        Revalidate(w)
        Assert.Equal("Sidestream-In Temperature not defined!", w.txtModelIssues.Text)
        Assert.False(LaterTabsEnabled(w))

        w.gridUserEnterGasProp.Item(3, 3).Value = "90"
        w.gridUserEnterGasProp.Item(3, 4).Value = "0.5"
        Revalidate(w)
        Assert.Equal("Sidestreams IN and OUT not allowed on same stage.", w.txtModelIssues.Text)

        w.gridUserEnterGasProp.Item(3, 4).Value = ""
        Revalidate(w)
        Assert.Equal("Model Valid.", w.txtModelIssues.Text)
    End Sub

    <Fact>
    Public Sub CylinderTheKernelCannotTakeIsNamedWithItsThrow()
        Dim w = TwoStageWindow()
        ' A cylinder rated at no pressure at all.
        SharedData.Project.Throws(1).HeMawpPsig = -1
        Revalidate(w)
        Assert.StartsWith("Not able to properly create DA Cylinder on Throw #1.", w.txtModelIssues.Text)
        Assert.False(LaterTabsEnabled(w))
        SharedData.Project.Throws(1).HeMawpPsig = 0
    End Sub

    <Fact>
    Public Sub SteppedThrowBuildsAndShowsBothStages()
        Dim w = TwoStageWindow()
        ' Throw 1: a 5 in head end (stage 1) stepped onto a 9 in crank end (stage 2), valves as the
        ' cylinder list sets them; throw 2 moves to stage 1.
        With SharedData.Project.Throws(1)
            .HeCylinderId = 34 : .HePsValveId = 107 : .HePdValveId = 108
            .CeCylinderId = 31 : .CePsValveId = 101 : .CePdValveId = 102
            .ActiveValve = -1
            .HeStage = 1 : .CeStage = 2
        End With
        SharedData.Project.Throws(2).HeStage = 1
        SharedData.Project.Throws(2).CeStage = 1
        Invoke(w, "UpdateDriverAndFrameInformation")
        Revalidate(w)
        Assert.Equal("Model Valid.", w.txtModelIssues.Text)
        With SharedData.KernelControl
            Assert.Equal(3, .NumberOfCylinders)
            Assert.True(.ACI_CylinderIsTandem(CInt(.ThrowInfo(1, 128))))
            Assert.False(.ACI_CylinderIsTandem(CInt(.ThrowInfo(2, 128))))
        End With

        w.tabMaster.SelectedIndex = 3
        Application.DoEvents()
        Assert.Equal("1/2", w.Panel22.Controls("lblVVCPStg1").Text)
        Assert.Equal("1", w.Panel22.Controls("lblVVCPStg2").Text)
        ' Each end works with its own bore on its own stage, and both stages compress.
        Assert.Equal("1", CStr(w.gridCylPerf.Item(1, 0).Value))        ' H1
        Assert.Equal("5.000", CStr(w.gridCylPerf.Item(2, 0).Value))
        Assert.Equal("2", CStr(w.gridCylPerf.Item(1, 1).Value))        ' C1
        Assert.Equal("9.000", CStr(w.gridCylPerf.Item(2, 1).Value))
        Assert.True(Val(CStr(w.gridStgPerf.Item(1, 6).Value)) > 1)
        Assert.True(Val(CStr(w.gridStgPerf.Item(2, 6).Value)) > 1)
    End Sub

    <Fact>
    Public Sub CasesKeepTheirOwnValuesAndGridEdits()
        Dim w = TwoStageWindow()
        With SharedData.CaseSets(0)
            .Title = "Winter"
            .Speed = 1200 : .SuctionPressure = 50 : .DischargePressure = 300
            For s As Integer = 0 To 5
                .SuctionTemps(s) = 80 : .VvcpSettings(s) = 0 : .Unloading(s) = 0
            Next
            .VvcpSettings(0) = 1.25F
        End With
        TestStart.Invoke(w, "LoadCaseSetValues", 0)   ' as a loaded project lists its cases
        Try
            w.tabMaster.SelectedIndex = 4
            Application.DoEvents()
            Assert.True(w.gridCases.Rows(0).Visible)
            Assert.False(w.gridCases.Rows(1).Visible)
            Assert.Equal("Winter:1", CStr(w.gridCases.Item(0, 0).Value))
            ' The case's own pocket setting, not the one on the performance tab.
            Assert.Equal(1.25, Val(CStr(w.gridCases.Item(20, 0).Value)), 3)

            ' The user types a new speed for the case.
            w.gridCases.CurrentCell = w.gridCases.Item(5, 0)
            w.gridCases.BeginEdit(True)
            w.gridCases.EditingControl.Text = "1400"
            w.gridCases.EndEdit()
            w.tabMaster.SelectedIndex = 3
            Application.DoEvents()
            w.tabMaster.SelectedIndex = 4
            Application.DoEvents()
            Assert.Equal(1400.0!, SharedData.CaseSets(0).Speed)
            Assert.Equal(1.25!, SharedData.CaseSets(0).VvcpSettings(0))

            ' Picking the case on the performance tab puts it there.
            w.tabMaster.SelectedIndex = 3
            Application.DoEvents()
            w.cmbCasesSet.SelectedIndex = 1
            Application.DoEvents()
            Assert.Equal(1400.0!, w.ucPerfSpeed.ReturnValue)
            Assert.Equal(300.0!, w.ucPerfPd.ReturnValue)
            w.cmbCasesSet.SelectedIndex = 0
        Finally
            SharedData.CaseSets(0).Title = ""
        End Try
    End Sub

End Class
