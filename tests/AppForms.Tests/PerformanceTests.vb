''' <summary>
''' The performance tab on a two-stage model (frame TBX-22: throw 1 a 10 in cylinder with a pocket on
''' stage 1, throw 2 an 8.5 in cylinder on stage 2): recompute, speed and VVCP to meet a flow, the
''' curves, the driver and the cases, each through the main window's own controls.
''' </summary>
Public Class PerformanceTests
    Implements IDisposable

    ' The process ranges a test set, put back afterwards (File > New keeps them).
    Private _window As MainForm
    Private _ranges() As Single

    Public Sub Dispose() Implements IDisposable.Dispose
        If _window Is Nothing Then Exit Sub
        _window.ucPsMin.ReturnValue = _ranges(0) : _window.ucPsMax.ReturnValue = _ranges(1)
        _window.ucPdMin.ReturnValue = _ranges(2) : _window.ucPdMax.ReturnValue = _ranges(3)
        _window.ucSpeedMin.ReturnValue = _ranges(4) : _window.ucSpeedMax.ReturnValue = _ranges(5)
        _window.tabMaster.SelectedIndex = 0
    End Sub

    ''' <summary>What a mouse double-click on the control raises.</summary>
    Private Shared Sub DoubleClick(ByVal target As Control)
        Invoke(target, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Types text into a unit box, as a user does.</summary>
    Private Shared Sub TypeInto(ByVal box As UnitConversion.UnitConvert, ByVal text As String)
        For Each c As Control In box.Controls
            If TypeOf c Is TextBox Then c.Text = text
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Answers every message box with OK until stopped, keeping its texts.</summary>
    Private Shared Function AnswerMessages(ByVal messages As List(Of String)) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Name = "ACIMsgBox" AndAlso f.Visible Then
                        messages.Add(Find(Of Label)(f, "lblMessage").Text)
                        Find(Of Button)(f, "btnOk").PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Return timer
    End Function

    Private Shared Function Number(ByVal cell As Object) As Single
        Return CSng(Val(CStr(cell)))
    End Function

    ''' <summary>The two-stage model, on the performance tab at Ps 50, Pd 200 psig, 1500 rpm.</summary>
    Private Function TwoStageWindow() As MainForm
        Dim w As MainForm = TestStart.MainWindow()
        _window = w
        _ranges = {w.ucPsMin.ReturnValue, w.ucPsMax.ReturnValue, w.ucPdMin.ReturnValue, w.ucPdMax.ReturnValue, w.ucSpeedMin.ReturnValue, w.ucSpeedMax.ReturnValue}
        w.ucPsMin.ReturnValue = 30 : w.ucPsMax.ReturnValue = 80
        w.ucPdMin.ReturnValue = 150 : w.ucPdMax.ReturnValue = 250
        w.ucSpeedMin.ReturnValue = 900 : w.ucSpeedMax.ReturnValue = 1800
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        SharedData.Project.FrameSpec.SelectedFrameId = 1
        Invoke(w, "UpdateDriverAndFrameInformation")
        PickCylinder(w, 1, "23")
        PickCylinder(w, 2, "24")
        ' Throw 2 on stage 2, as the cylinder's stage menu sets it.
        SharedData.Project.Throws(2).HeStage = 2
        SharedData.Project.Throws(2).CeStage = 2
        w.cmbNumStages.SelectedIndex = 2
        w.cmbCasesSet.SelectedIndex = 0               ' the current point, not a case set
        w.tabMaster.SelectedIndex = 3
        Application.DoEvents()
        TypeInto(w.ucPerfPs, "50")
        TypeInto(w.ucPerfPd, "200")
        TypeInto(w.ucPerfSpeed, "1500")
        Return w
    End Function

    <Fact>
    Public Sub ChangingSuctionPressureOrSpeedRecomputes()
        Dim w = TwoStageWindow()
        Dim flow As Single = Number(w.gridStgPerf.Item(1, 10).Value)
        Dim load As Single = Number(w.gridStgPerf.Item(1, 9).Value)
        Dim rodLoad As Single = Number(w.gridThrowsPerf.Item(1, 2).Value)
        Assert.True(flow > 0)
        Assert.Equal(flow, w.ucPerfFlow.ReturnValue, 2)
        Assert.True(Number(w.gridStgPerf.Item(2, 10).Value) > 0)
        Assert.True(w.ucPerfLoad.ReturnValue > 0)

        TypeInto(w.ucPerfPs, "70")
        Assert.True(Number(w.gridStgPerf.Item(1, 10).Value) > flow * 1.1)      ' denser gas, more flow
        Assert.Equal(70.0!, Number(w.gridStgPerf.Item(1, 0).Value), 1)
        Assert.NotEqual(load, Number(w.gridStgPerf.Item(1, 9).Value))
        Assert.NotEqual(rodLoad, Number(w.gridThrowsPerf.Item(1, 2).Value))

        flow = Number(w.gridStgPerf.Item(1, 10).Value)
        TypeInto(w.ucPerfSpeed, "1000")
        Assert.InRange(Number(w.gridStgPerf.Item(1, 10).Value), flow * 0.6!, flow * 0.85!)
        Assert.Equal(w.ucPerfFlow.ReturnValue, Number(w.gridStgPerf.Item(1, 10).Value), 2)
    End Sub

    <Fact>
    Public Sub UnloadingAHeadEndHalvesAboutTheFirstStageFlow()
        Dim w = TwoStageWindow()
        Dim flow As Single = w.ucPerfFlow.ReturnValue
        w.cmbUnloadingHW0.SelectedIndex = 1          ' SACE: the head end runs unloaded
        Application.DoEvents()
        Assert.InRange(w.ucPerfFlow.ReturnValue, flow * 0.3!, flow * 0.7!)
        Assert.Equal("N/A", CStr(w.gridCylPerf.Item(6, 0).Value))
        w.cmbUnloadingHW0.SelectedIndex = 0          ' double acting again
        Application.DoEvents()
        Assert.Equal(flow, w.ucPerfFlow.ReturnValue, 3)
    End Sub

    <Fact>
    Public Sub SpeedToMeetAReachableFlowEndsWithinFivePercent()
        Dim w = TwoStageWindow()
        Dim target As Single = w.ucPerfFlow.ReturnValue * 0.8!
        Dim messages As New List(Of String)
        TestStart.Answer("ACIInputBox", "btnOk", Sub(f) Find(Of TextBox)(f, "txtInput").Text = Format(target, "0.000"))
        Dim answering As Timer = AnswerMessages(messages)
        w.mnuSpeedMeetDesireFlow.PerformClick()
        answering.Stop()
        Assert.Empty(messages)
        Assert.InRange(w.ucPerfSpeed.ReturnValue, 1000.0!, 1400.0!)
        Assert.InRange(w.ucPerfFlow.ReturnValue / target, 0.95!, 1.05!)
        ' The grids show the point at the chosen speed.
        Assert.Equal(w.ucPerfFlow.ReturnValue, Number(w.gridStgPerf.Item(1, 10).Value), 2)
        Assert.Equal(w.ucPerfSpeed.ReturnValue, CSng(SharedData.KernelControl.ACI_CurrentRPM()))
    End Sub

    <Fact>
    Public Sub SpeedToMeetAnUnreachableFlowSaysSo()
        Dim w = TwoStageWindow()
        Dim messages As New List(Of String)
        Dim target As Single = w.ucPerfFlow.ReturnValue * 5
        TestStart.Answer("ACIInputBox", "btnOk", Sub(f) Find(Of TextBox)(f, "txtInput").Text = Format(target, "0.000"))
        Dim answering As Timer = AnswerMessages(messages)
        w.mnuSpeedMeetDesireFlow.PerformClick()
        answering.Stop()
        Assert.Equal({"Flow Objective not full achieved. Further adjusting Speed can lead to operating issues."}, messages)
        Assert.Equal(1800.0!, w.ucPerfSpeed.ReturnValue)        ' the nearest valid speed
    End Sub

    <Fact>
    Public Sub VvcpToMeetFlowOpensTheFirstStagePocket()
        Dim w = TwoStageWindow()
        Dim flow As Single = w.ucPerfFlow.ReturnValue
        Assert.Equal(0.0!, w.ucPerfVVCP1.ReturnValue)
        Assert.Equal("V", CStr(w.ucPerfVVCP1.Tag))
        Dim target As Single = flow * 0.93!
        Dim messages As New List(Of String)
        TestStart.Answer("ACIInputBox", "btnOk", Sub(f) Find(Of TextBox)(f, "txtInput").Text = Format(target, "0.000"))
        Dim answering As Timer = AnswerMessages(messages)
        w.mnuVVCPMeetDesireFlow.PerformClick()
        answering.Stop()
        Assert.Empty(messages)
        Assert.True(w.ucPerfVVCP1.ReturnValue > 0)
        Assert.True(Math.Abs(w.ucPerfFlow.ReturnValue - target) < Math.Abs(flow - target) / 2)
        Assert.Equal(w.ucPerfFlow.ReturnValue, Number(w.gridStgPerf.Item(1, 10).Value), 2)
    End Sub

    <Fact>
    Public Sub ShowCurvesDrawsAgainstPsAndPdAndShowPointReturns()
        Dim w = TwoStageWindow()
        w.cmdCurves.PerformClick()
        Assert.True(w.pnlPlots.Visible)
        Assert.Equal(SharedData.Translations.GetString("sShowPoint"), w.cmdCurves.Text)
        Assert.Equal("Suction pressure", w.lblXAxisTitle.Text)
        Assert.Equal(30.0!, Number(w.lblXAxis0.Text), 1)
        Assert.Equal(80.0!, Number(w.lblXAxis5.Text), 1)
        Assert.True(ColouredPixels(w.pbCurves) > 100)
        ' The cursor sits at the current Ps; its readout is the map's flow there.
        Assert.InRange(Number(w.lblPerfFlow.Text), w.ucPerfFlow.ReturnValue * 0.97!, w.ucPerfFlow.ReturnValue * 1.03!)

        w.tabCurves.SelectedIndex = 3                 ' load against Pd
        Application.DoEvents()
        Assert.Equal("Discharge pressure", w.lblXAxisTitle.Text)
        Assert.Equal(150.0!, Number(w.lblXAxis0.Text), 1)
        Assert.True(ColouredPixels(w.pbCurves) > 100)

        w.cmdCurves.PerformClick()
        Assert.False(w.pnlPlots.Visible)
        Assert.Equal(SharedData.Translations.GetString("sShowCurves"), w.cmdCurves.Text)
        Assert.True(w.ucPerfFlow.ReturnValue > 0)
        w.tabCurves.SelectedIndex = 0
    End Sub

    Private Shared Function ColouredPixels(ByVal box As PictureBox) As Integer
        Dim picture As Bitmap = CType(box.Image, Bitmap)
        Dim count As Integer
        For x As Integer = 0 To picture.Width - 1 Step 2
            For y As Integer = 0 To picture.Height - 1 Step 2
                Dim c As Color = picture.GetPixel(x, y)
                If c.R <> c.G Or c.G <> c.B Then count += 1
            Next
        Next
        Return count
    End Function

    <Fact>
    Public Sub ClearDriverEmptiesTheDriverBox()
        Dim w = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        SharedData.Project.FrameSpec.SelectedFrameId = 1
        TestStart.Answer("SelectDriverForm", "cmdAccept",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "Grid1")
                grid.CurrentCell = grid.Item(0, 0)
                Invoke(grid, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
            End Sub)
        DoubleClick(w.txtDriver)
        Assert.Contains("Driver Rating:", w.txtDriver.Text)

        w.txtDriver.ContextMenuStrip.Show(w.txtDriver, New Point(4, 4))
        Application.DoEvents()
        w.mnuClearDriver.PerformClick()
        Application.DoEvents()
        Assert.Contains("No Driver!", w.txtDriver.Text)
        Assert.Equal("", SharedData.Project.CurrentDriver.Model)
        Assert.Equal(0.0!, SharedData.Project.CurrentDriver.RatedPower)
    End Sub

    <Fact>
    Public Sub CasesAreListedAndRefreshCalculatesThem()
        Dim w = TwoStageWindow()
        For i As Integer = 0 To 1
            With SharedData.CaseSets(i)
                .Title = "Case " & CStr(i + 1)
                .Speed = If(i = 0, 1500, 1000)
                .SuctionPressure = 50
                .DischargePressure = 200
                For s As Integer = 0 To 5
                    .SuctionTemps(s) = CType(w.Panel22.Controls("ucPerfTs" & CStr(s + 1)), UnitConversion.UnitConvert).ReturnValue
                    .VvcpSettings(s) = 0 : .Unloading(s) = 0
                Next
            End With
        Next
        w.tabMaster.SelectedIndex = 4
        Application.DoEvents()
        Assert.True(w.gridCases.Rows(0).Visible)
        Assert.Equal("Case 1:1", CStr(w.gridCases.Item(0, 0).Value))
        Assert.Equal("Case 2:2", CStr(w.gridCases.Item(0, 1).Value))
        Assert.Equal("?", CStr(w.gridCases.Item(3, 0).Value))

        w.cmdRefreshCases.PerformClick()
        Assert.Equal("None", CStr(w.gridCases.Item(1, 0).Value))
        Assert.Equal("Yes", CStr(w.gridCases.Item(2, 0).Value))
        Dim flow1 As Single = Number(w.gridCases.Item(4, 0).Value)
        Dim flow2 As Single = Number(w.gridCases.Item(4, 1).Value)
        Assert.True(flow1 > 0)
        Assert.InRange(flow2, flow1 * 0.6!, flow1 * 0.85!)
        Assert.True(Number(w.gridCases.Item(3, 0).Value) > Number(w.gridCases.Item(3, 1).Value))
        SharedData.CaseSets(0).Title = "" : SharedData.CaseSets(1).Title = ""
    End Sub

    <Fact>
    Public Sub DesignPointsBecomeCasesThroughTheGridsMenuAndLeaveIt()
        Dim w = TwoStageWindow()
        For col As Integer = 1 To 2
            w.gridDesignPoints.Item(col, 3).Value = "1"
            w.gridDesignPoints.Item(col, 4).Value = "50"
            w.gridDesignPoints.Item(col, 5).Value = "200"
            w.gridDesignPoints.Item(col, 7).Value = "80"
        Next
        w.gridDesignPoints.Item(1, 6).Value = "1200"   ' point 2 has no speed: the tab's maximum, 1800
        w.tabMaster.SelectedIndex = 4
        Application.DoEvents()
        w.mnuAddDPAsCase.PerformClick()
        Assert.Equal("Point 1:1", CStr(w.gridCases.Item(0, 0).Value))
        Assert.Equal("Point 2:2", CStr(w.gridCases.Item(0, 1).Value))
        Assert.False(w.gridCases.Rows(2).Visible)
        Assert.Equal("1800", CStr(w.gridCases.Item(5, 1).Value))
        Assert.Equal(3, w.cmbCasesSet.Items.Count)

        w.cmdRefreshCases.PerformClick()
        Assert.InRange(Number(w.gridCases.Item(4, 0).Value), 0.01!, Number(w.gridCases.Item(4, 1).Value) * 0.9!)

        w.gridCases.CurrentCell = w.gridCases.Item(0, 1)
        w.mnuRemoveCase.PerformClick()
        Assert.False(w.gridCases.Rows(1).Visible)
        Assert.Equal(2, w.cmbCasesSet.Items.Count)
        w.mnuRemoveAllCases.PerformClick()
        Assert.False(w.gridCases.Rows(0).Visible)
    End Sub

    <Fact>
    Public Sub ReportFlagsFollowLimitsAndMinimums()
        Dim w = TestStart.MainWindow()
        Dim limit = GetType(MainForm).GetMethod("FormatAgainstLimit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim minimum = GetType(MainForm).GetMethod("FormatAgainstMinimum", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Assert.Equal("\b\ul\i 12345.6\b0\ul0\i0", limit.Invoke(w, New Object() {"12345.6", 12000.0!}))
        Assert.Equal("11000.0", limit.Invoke(w, New Object() {"11000.0", 12000.0!}))
        Assert.Equal("\b\ul\i < 15\b0\ul0\i0", limit.Invoke(w, New Object() {"< 15", -1.0!}))
        Assert.Equal("< 15", limit.Invoke(w, New Object() {"< 15", 1000000000.0!}))
        Assert.Equal("\b\ul\i 8.5 %\b0\ul0\i0", minimum.Invoke(w, New Object() {"8.5 %", 15.0!}))
        Assert.Equal("85.2 %", minimum.Invoke(w, New Object() {"85.2 %", 15.0!}))
    End Sub

    <Fact>
    Public Sub QuickReportWritesAPdfWithTheModelsFiguresAndFollowsChanges()
        Dim w = TwoStageWindow()
        w.txtProjName.Text = "Report check"
        w.txtCustomer.Text = "Acme {North}"
        w.cmdQuickPerfRpt.PerformClick()
        Dim first As String = ReportText()
        Assert.StartsWith("%PDF", first)
        Assert.Contains("Report check", first)
        Assert.Contains("Acme {North}", first)
        Assert.Contains("Stage 1", first)
        Assert.Contains("Ps @ Gage: " & CStr(w.gridStgPerf.Item(1, 0).Value), first)
        Assert.Contains("Flow per Stage: " & CStr(w.gridStgPerf.Item(2, 10).Value), first)

        w.tabMaster.SelectedIndex = 3
        TypeInto(w.ucPerfPs, "70")
        w.cmdQuickPerfRpt.PerformClick()
        Assert.Contains("Ps @ Gage: " & CStr(w.gridStgPerf.Item(1, 0).Value), ReportText())
        Assert.DoesNotContain("Ps @ Gage: " & CStr(w.gridStgPerf.Item(1, 0).Value), first)

        ' Throw 1's crank end deactivated: its bold, underlined, italic mode ends before the next line.
        SharedData.Project.Throws(1).ClearanceCount = 1
        Invoke(w, "UpdateUnloaderHW")
        w.cmbUnloadingHW0.SelectedIndex = 2
        Dim template As Object() = {1, 0, "{\rtf1 Throw 1: [1MODE]\par Throw 2:}"}
        Invoke(w, "ApplyCylinderTokens", template)
        Assert.Contains("SAHE:CE Unldrs\b0\ul0\i0\par", CStr(template(2)))
    End Sub

    ''' <summary>The last report's PDF, one character per byte.</summary>
    Private Function ReportText() As String
        Dim path = CStr(GetType(MainForm).GetField("_reportPath", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(_window))
        Return IO.File.ReadAllText(path, Text.Encoding.GetEncoding(28591))
    End Function

End Class
