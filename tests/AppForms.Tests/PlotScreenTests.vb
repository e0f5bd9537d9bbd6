''' <summary>
''' The plot and map screens opened from the main window on a two-stage model with results (frame
''' TBX-22: throw 1 a 10 in cylinder on stage 1, throw 2 an 8.5 in cylinder on stage 2, Ps 50, Pd 300
''' psig, 1500 rpm): the PV card, the rod loads and pin reversals, the runnability and safety maps.
''' </summary>
Public Class PlotScreenTests

    Private Shared Function OpenForm(ByVal name As String) As Form
        For Each f As Form In Application.OpenForms
            If f.Name = name AndAlso f.Visible Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>Types text into a unit box and presses Enter, as a user does.</summary>
    Private Shared Sub TypeInto(ByVal box As UnitConversion.UnitConvert, ByVal text As String, Optional ByVal pressEnter As Boolean = False)
        For Each c As Control In box.Controls
            If TypeOf c Is TextBox Then
                c.Text = text
                If pressEnter Then Invoke(c, "OnKeyDown", New KeyEventArgs(Keys.Return))
            End If
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>The number of pixels of the plot in the given colour.</summary>
    Private Shared Function Pixels(ByVal plot As PictureBox, ByVal c As Color) As Integer
        Dim image As Bitmap = CType(plot.Image, Bitmap)
        Dim n As Integer
        For x As Integer = 0 To image.Width - 1 Step 2
            For y As Integer = 0 To image.Height - 1
                If image.GetPixel(x, y).ToArgb() = c.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    Private Shared Function Snapshot(ByVal plot As PictureBox) As String
        Using ms As New IO.MemoryStream
            plot.Image.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    ''' <summary>The two-stage model, on the performance tab with its results.</summary>
    Private Shared Function TwoStageWindow() As MainForm
        Dim w As MainForm = TestStart.MainWindow()
        w.ucPsMin.ReturnValue = 30 : w.ucPsMax.ReturnValue = 80
        w.ucPdMin.ReturnValue = 250 : w.ucPdMax.ReturnValue = 350
        w.ucSpeedMin.ReturnValue = 900 : w.ucSpeedMax.ReturnValue = 1800
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        SharedData.Project.FrameSpec.SelectedFrameId = 1
        Invoke(w, "UpdateDriverAndFrameInformation")
        TestStart.PickCylinder(w, 1, "23")
        TestStart.PickCylinder(w, 2, "24")
        SharedData.Project.Throws(2).HeStage = 2
        SharedData.Project.Throws(2).CeStage = 2
        w.cmbNumStages.SelectedIndex = 2
        w.tabMaster.SelectedIndex = 3
        Application.DoEvents()
        TypeInto(w.ucPerfPs, "50")
        TypeInto(w.ucPerfPd, "300")
        TypeInto(w.ucPerfSpeed, "1500")
        Return w
    End Function

    <Fact>
    Public Sub PvCardOfCylinder1ShowsBothEndsAndFollowsTheScrollAndTheResistanceFactor()
        Dim w = TwoStageWindow()
        Invoke(w.gridCylPerf, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Dim f As Form = OpenForm("frmPVCards")
        Assert.NotNull(f)
        Dim plot = Find(Of PictureBox)(f, "pbCurves")
        Assert.Equal("Cylinder: #1", Find(Of Label)(f, "lblCylNum").Text)
        Assert.True(Pixels(plot, Color.Blue) > 200)          ' head end
        Assert.True(Pixels(plot, Color.Magenta) > 200)       ' crank end
        Assert.False(Find(Of Label)(f, "lblBlankThrow").Visible)
        Dim card1 As String = Snapshot(plot)

        ' The cylinder scroll bar moves to cylinder 2 (stage 2, higher pressures), here with valve
        ' pressure drops of 2 % into the head end and 1 % out of the crank end.
        SharedData.KernelControl.CompressorModel.Cylinders(2).HE.PercentPressDropIntoThisEnd = 0.02
        SharedData.KernelControl.CompressorModel.Cylinders(2).CE.PercentPressDropOutofThisEnd = 0.01
        Find(Of HScrollBar)(f, "scrollCylNum").Value = 2
        Assert.Equal(2, SharedData.KernelControl.ACI_CylinderToGraph)
        Assert.Equal("Cylinder: #2", Find(Of Label)(f, "lblCylNum").Text)
        Assert.NotEqual(card1, Snapshot(plot))

        ' A head-end suction resistance factor changes the card; the kernel keeps the model's value.
        Dim baseline As Double = SharedData.KernelControl.HECylinderInfo(2, eRCM_Kernel.eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactSuctAct1)
        Dim card2 As String = Snapshot(plot)
        TypeInto(Find(Of UnitConversion.UnitConvert)(f, "ucDynAnalysis0"), "400", True)
        Assert.NotEqual(card2, Snapshot(plot))
        Assert.Equal(400, Find(Of HScrollBar)(f, "HSDynAnalysis0").Value)
        Assert.Equal(baseline, SharedData.KernelControl.HECylinderInfo(2, eRCM_Kernel.eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndResFactSuctAct1), 3)

        ' So does a % pressure drop into the ends; the model's percentages come back unchanged.
        Dim dropIn As Double = SharedData.KernelControl.HECylinderInfo(2, eRCM_Kernel.eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffVol3)
        Dim dropOut As Double = SharedData.KernelControl.CECylinderInfo(2, eRCM_Kernel.eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffVol3)
        Dim card3 As String = Snapshot(plot)
        TypeInto(Find(Of UnitConversion.UnitConvert)(f, "ucDynAnalysis10"), "8")
        Assert.NotEqual(card3, Snapshot(plot))
        Assert.Equal(2.0, dropIn, 3)
        Assert.Equal(dropIn, SharedData.KernelControl.HECylinderInfo(2, eRCM_Kernel.eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffVol3), 3)
        Assert.Equal(dropOut, SharedData.KernelControl.CECylinderInfo(2, eRCM_Kernel.eRCM_KernelControl.ACI_InputConstantEnum._ACI_CylEndEffVol3), 3)

        ' Plot options > Copy raw data: 10 degree steps with the header.
        Clipboard.Clear()
        TestStart.Answer("ACIMsgBox", "btnYes",
            Sub(m) TestStart.Answer("frmPVCardsRawData", "cmdOK",
                Sub(o)
                    Find(Of RadioButton)(o, "radio10Deg").Checked = True
                    Find(Of CheckBox)(o, "chkIncHeader").Checked = True
                    TestStart.Answer("ACIMsgBox", "btnOk")
                End Sub))
        Dim pv As CurvePlotForm = CType(f, CurvePlotForm)
        pv.cmdPlotOptions.PerformClick()
        Application.DoEvents()
        pv.mnuRawData.PerformClick()
        Dim lines() As String = Clipboard.GetText().Replace(vbCr, "").Split(CChar(vbLf))
        Assert.Equal("Cylinder No.: " & vbTab & "2", lines(1))
        Assert.Equal(36, lines.Count(Function(l) l.Split(CChar(vbTab)).Length = 3 AndAlso IsNumeric(l.Split(CChar(vbTab))(2))))
        f.Close()
    End Sub

    <Fact>
    Public Sub RodLoadsOfThrow1ShowGasInertiaAndCombinedCurvesAndPinReversalShowsDegrees()
        Dim w = TwoStageWindow()
        w.mnuRodLoads.PerformClick()
        Dim f As Form = OpenForm("frmRodLoads")
        Assert.NotNull(f)
        Dim plot = Find(Of PictureBox)(f, "pbCurves")
        Assert.Equal("Throw #1", Find(Of Label)(f, "lblThrowNum").Text)
        Assert.True(Find(Of RadioButton)(f, "radioGasInteria").Checked)
        Assert.True(Pixels(plot, Color.Blue) > 200)          ' gas
        Assert.True(Pixels(plot, Color.Magenta) > 200)       ' inertia
        Assert.True(Pixels(plot, Color.Black) > 200)         ' combined

        w.mnuPinReversals.PerformClick()
        Assert.Same(f, OpenForm("frmRodLoads"))
        Assert.True(Find(Of RadioButton)(f, "radioPinRev").Checked)
        Dim reversal As Label = Find(Of Label)(f, "lblShowReversal")
        Assert.True(reversal.Visible)
        Assert.Matches("^[0-9]+°$", reversal.Text)
        Assert.True(Val(reversal.Text) > 0)
        f.Close()

        ' A closed screen is made anew.
        w.mnuRodLoads.PerformClick()
        Assert.NotNull(OpenForm("frmRodLoads"))
        OpenForm("frmRodLoads").Close()
    End Sub

    ''' <summary>
    ''' Opens a map from the main window's menu; while it shows, sets the region Ps 20 to psMax, Pd
    ''' 100-400 psig, speeds 1500-1504 rpm (one speed, in steps of 5), runs it and returns the
    ''' grid's cell colours. averageTs ticks the safety map's "Use Average Ts" (one temperature pass).
    ''' </summary>
    Private Shared Function RunMap(ByVal menu As ToolStripMenuItem, ByVal formName As String, ByVal psMax As Single, Optional ByVal averageTs As Boolean = False) As List(Of Color)
        Dim colours As New List(Of Color)
        Dim timer As New Timer With {.Interval = 100}
        Dim told As Boolean
        AddHandler timer.Tick,
            Sub()
                ' The model has VVCPs: while loading, the map says it does not reflect them.
                Dim box As Form = OpenForm("ACIMsgBox")
                If box IsNot Nothing Then
                    told = True
                    Find(Of Button)(box, "btnOk").PerformClick()
                    Exit Sub
                End If
                Dim f As Form = OpenForm(formName)
                If f Is Nothing Or Not told Then Exit Sub
                timer.Stop()
                Dim values() As Single = {20, psMax, 100, 400, 1500, 1504}
                For i As Integer = 0 To 5
                    Find(Of UnitConversion.UnitConvert)(f, "ucMapRegion" & CStr(i)).ReturnValue = values(i)
                Next
                If averageTs Then
                    Find(Of CheckBox)(f, "chkUseAvgTs").Checked = True
                    ' The map asks whether to review the average temperatures only.
                    TestStart.Answer("ACIMsgBox", "btnYes")
                End If
                Find(Of Button)(f, "cmdUpdate").PerformClick()
                Dim grid = Find(Of DataGridView)(f, "Grid1")
                For r As Integer = 0 To grid.RowCount - 1
                    For c As Integer = 0 To grid.ColumnCount - 1
                        colours.Add(grid.Item(c, r).Style.BackColor)
                    Next
                Next
                f.Close()
            End Sub
        timer.Start()
        menu.PerformClick()
        timer.Dispose()
        Return colours
    End Function

    <Fact>
    Public Sub RunnabilityMapFillsItsGridAndColoursUnrunnablePoints()
        Dim w = TwoStageWindow()
        Dim colours = RunMap(w.mnuUnitRunnability, "frmRunnabilityMap", 300)
        Assert.Equal(51 * 51, colours.Count)
        Assert.DoesNotContain(Color.White, colours)
        Assert.Contains(Color.Lime, colours)
        Assert.Contains(Color.Red, colours)
        ' Ps 300 over Pd 100 (bottom right) is not worked out, and no load step runs there.
        Assert.Equal(Color.Red, colours(colours.Count - 1))
        ' The main window's point is worked out again after the map.
        Assert.Equal(50.0!, CSng(SharedData.KernelControl.StageInfo(1, 1)), 0)
    End Sub

    <Fact>
    Public Sub SafetyMapFillsItsGridAndColoursUnsafePoints()
        Dim w = TwoStageWindow()
        Dim colours = RunMap(w.mnuLSSafety, "frmLSSafetyMaps", 80, True)
        Assert.Equal(51 * 51, colours.Count)
        Assert.DoesNotContain(Color.White, colours)
        Assert.Contains(Color.Lime, colours)
        Assert.Contains(Color.Red, colours)
    End Sub

    <Fact>
    Public Sub StartUpHardwareListOfAnAutoSizedModelNamesNoBlankThrow()
        Dim w As MainForm = TestStart.MainWindow()
        w.ucPsMin.ReturnValue = 30 : w.ucPsMax.ReturnValue = 90
        w.ucPdMin.ReturnValue = 220 : w.ucPdMax.ReturnValue = 400
        w.ucSpeedMin.ReturnValue = 800 : w.ucSpeedMax.ReturnValue = 1400
        w.cmbNumStages.SelectedIndex = 2
        w.gridUserEnterGasProp.Item(2, 0).Value = "0.68" : w.gridUserEnterGasProp.Item(2, 1).Value = "1.27"
        w.gridUserEnterGasProp.Item(3, 0).Value = "0.68" : w.gridUserEnterGasProp.Item(3, 1).Value = "1.26"
        ' One design point: 1.8 MMscfd, 45 to 310 psig, Ts 75 and 110 degF.
        w.gridDesignPoints.Item(1, 3).Value = "1.8" : w.gridDesignPoints.Item(1, 4).Value = "45"
        w.gridDesignPoints.Item(1, 5).Value = "310"
        w.gridDesignPoints.Item(1, 7).Value = "75" : w.gridDesignPoints.Item(1, 8).Value = "110"
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        Dim timer = AutoSizeTests.AnswerDialogs(False, New List(Of String))
        w.cmdAutoSize.PerformClick()
        timer.Stop()
        Assert.Equal("Model Valid.", w.txtModelIssues.Text)
        Assert.Equal(0, SharedData.Project.Throws(3).HeCylinderId)   ' throws 3 and up are blank
        w.tabMaster.SelectedIndex = 3
        Application.DoEvents()

        Dim hardware As String = ""
        TestStart.Answer("StartUpReviewForm", "cmdCancel",
            Sub(f)
                Find(Of Button)(f, "cmdProceed").PerformClick()
                hardware = Find(Of TextBox)(f, "TextBox1").Text
            End Sub)
        w.mnuStartUpPerf.PerformClick()
        Assert.Contains("Hardware Settings During Start Up:" & vbCrLf & vbCrLf & "Results of Closing Bypass", hardware)
    End Sub

End Class
