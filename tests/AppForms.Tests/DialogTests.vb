''' <summary>
''' The info and input dialogs opened from the main window's menus and buttons: about, licence,
''' patch notes, user rights, start-up review, application limits, gas list, interstage inputs,
''' AGA-8 limits and window size.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Runs act on the next shown form named formName (its Name or type name) once it is visible;
    ''' act must close it. Call it before the call that shows the form.
    ''' </summary>
    Private Shared Sub WhenShown(ByVal formName As String, ByVal act As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If (f.Name = formName OrElse f.GetType().Name = formName) AndAlso f.Visible Then
                        timer.Stop()
                        timer.Dispose()
                        act(f)
                        Return
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Private Shared Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T AndAlso f.Visible Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    ''' <summary>What a mouse click on the control raises.</summary>
    Private Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>What pressing keys on the control raises.</summary>
    Private Shared Sub PressKeys(ByVal target As Control, ByVal keys As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {New KeyEventArgs(keys)})
    End Sub

    Private Shared Function RegistryValue(ByVal name As String) As String
        Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MiveRo")
        Dim value = CStr(key.GetValue(name, ""))
        key.Close()
        Return value
    End Function

    ''' <summary>
    ''' A unit with two single-stage throws of frame 2 at 100/300 psig, on the performance tab, the
    ''' way a user sets it up on the unit-configuration tab.
    ''' </summary>
    Private Shared Function WindowWithModel() As MainForm
        Dim w As MainForm = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        SharedData.Project.FrameSpec.SelectedFrameId = 2
        GetType(MainForm).GetMethod("UpdateDriverAndFrameInformation", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(w, Nothing)
        For throwNum As Integer = 1 To 2
            TestStart.Answer("SelectCylinderForm", "cmdAccept",
                Sub(f)
                    Dim grid = Find(Of DataGridView)(f, "gridDACylinders")
                    Find(Of TabControl)(f, "tabCyls").SelectedIndex = 0
                    grid.CurrentCell = grid.Item(0, 0)
                    GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New DataGridViewCellEventArgs(0, 0)})
                End Sub)
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(w.pnlUnitConfig.Controls("txtCylinder" & CStr(2 * throwNum - 1)), New Object() {EventArgs.Empty})
        Next
        w.tabMaster.SelectedIndex = 3
        Application.DoEvents()
        Return w
    End Function

    <Fact>
    Public Sub AboutBoxShowsTheVersionAndClosesOnAClick()
        Dim w = TestStart.MainWindow()
        Dim version As String = Nothing
        WhenShown("AboutForm",
            Sub(f)
                version = Find(Of Label)(f, "lblVersion").Text
                Click(Find(Of PictureBox)(f, "PictureBox1"))
            End Sub)
        w.mnuAbout.PerformClick()
        Assert.Contains(GetType(MainForm).Assembly.GetName().Version.ToString(), version)
        Assert.Null(OpenForm(Of AboutForm)())
    End Sub

    <Fact>
    Public Sub LicenceAgreementOpensFromTheMenu()
        Dim w = TestStart.MainWindow()
        Dim legal As String = Nothing
        TestStart.Answer("LicenseForm", "cmdAccept", Sub(f) legal = Find(Of TextBox)(f, "txtLegal").Text)
        w.mnuSoftwareLicense.PerformClick()
        Assert.False(String.IsNullOrWhiteSpace(legal))
        Assert.Equal("1", RegistryValue("LicenseAccept"))
    End Sub

    <Fact>
    Public Sub PatchNotesShowTheVersionHistory()
        Dim w = TestStart.MainWindow()
        Dim notes As String = Nothing
        TestStart.Answer("PatchNotesForm", "cmdClose", Sub(f) notes = Find(Of TextBox)(f, "TextBox1").Text)
        w.mnuPatchNotes.PerformClick()
        Assert.Contains("1.9.1", notes)
        Assert.Contains("1.3.0", notes)
    End Sub

    ''' <summary>
    ''' A wrong or empty password leaves End User: nothing is written and nothing restarts.
    ''' </summary>
    <Fact>
    Public Sub UserRightsWithAWrongPasswordStaysEndUser()
        Dim w = TestStart.MainWindow()
        Assert.Equal(2, SharedData.DefaultMode)
        Dim shown As New List(Of String)
        TestStart.Answer("UserRightsForm", "cmdClose",
            Sub(f)
                shown.Add(Find(Of Label)(f, "lblUserRights").Text)
                For Each password As String In {"", "not the password"}
                    Find(Of TextBox)(f, "TextBox1").Text = password
                    Find(Of Button)(f, "cmdUpdate").PerformClick()
                    shown.Add(Find(Of Label)(f, "lblUserRights").Text)
                Next
            End Sub)
        w.mnuUserRights.PerformClick()
        Assert.Equal({"End User", "End User", "End User"}, shown.ToArray())
        Assert.Equal(2, SharedData.DefaultMode)
        Assert.Equal("2", RegistryValue("Rights"))
    End Sub

    <Fact>
    Public Sub StartUpReviewListsItsChecksAndCopiesTheReport()
        Dim w = WindowWithModel()
        Assert.True(SharedData.KernelControl.NumberOfStages > 0)
        Dim report As String = Nothing
        WhenShown("StartUpReviewForm",
            Sub(f)
                Find(Of UnitConversion.UnitConvert)(f, "ucPs").ReturnValue = 100
                Find(Of UnitConversion.UnitConvert)(f, "ucPd").ReturnValue = 300
                Find(Of UnitConversion.UnitConvert)(f, "ucMinSpeed").ReturnValue = 600
                Find(Of UnitConversion.UnitConvert)(f, "ucOnlineSpeed").ReturnValue = 700
                Find(Of Button)(f, "cmdProceed").PerformClick()
                report = Find(Of TextBox)(f, "TextBox1").Text
                TestStart.Answer("ACIMsgBox", "btnOk")
                Find(Of Button)(f, "cmdCopy").PerformClick()
                Find(Of Button)(f, "cmdCancel").PerformClick()
            End Sub)
        w.mnuStartUpPerf.PerformClick()
        Assert.Contains("Start Up Speed = 600", report)
        Assert.Contains("Results of Closing Bypass", report)
        Assert.Contains("  Pd=102.000", report)
        Assert.Contains("  Pd=300.000", report)
        Assert.Contains("Reviewing adjusting speed from Min Speed to Online Speed:", report)
        Assert.Contains("  RPM=602.000", report)
        Assert.Contains("  RPM=700.000", report)
        Assert.Equal(report.Replace(vbCrLf, vbLf), Clipboard.GetText().Replace(vbCrLf, vbLf))
    End Sub

    ''' <summary>
    ''' A margin changed in the window is kept after Close; Conservative and Default set their
    ''' values, and the Td warning is the limit less the margin.
    ''' </summary>
    <Fact>
    Public Sub ApplicationLimitsChangeAWarningAndKeepIt()
        Dim w = TestStart.MainWindow()
        TestStart.Answer("ApplicationLimitsForm", "cmdClose",
            Sub(f)
                Find(Of ComboBox)(f, "cmbPdWarning").SelectedIndex = 2
                Find(Of ComboBox)(f, "cmbTdWarning").SelectedItem = Format(10, "#####0.00")
            End Sub)
        w.mnuAppLimits.PerformClick()
        Assert.Equal(90.0F, SharedData.Project.FrameSpec.WarningMargins(1))
        Assert.Equal(10.0F, SharedData.Project.FrameSpec.WarningMargins(0))

        Dim kept, tdWarning, tdLimit As String, conservative(), defaults() As String
        TestStart.Answer("ApplicationLimitsForm", "cmdClose",
            Sub(f)
                kept = Find(Of ComboBox)(f, "cmbPdWarning").Text
                tdLimit = Find(Of TextBox)(f, "txtTdLimit").Text
                tdWarning = Find(Of TextBox)(f, "txtTdWarning").Text
                Find(Of Button)(f, "cmdConservative").PerformClick()
                conservative = {Find(Of ComboBox)(f, "cmbPdWarning").Text, Find(Of ComboBox)(f, "cmbRLWarning").Text, Find(Of ComboBox)(f, "cmbPinRevWarning").Text, Find(Of ComboBox)(f, "cmbOverloadWarning").Text}
                Find(Of Button)(f, "cmdDefault").PerformClick()
                defaults = {Find(Of ComboBox)(f, "cmbTdWarning").Text, Find(Of ComboBox)(f, "cmbPdWarning").Text, Find(Of ComboBox)(f, "cmbRLWarning").Text, Find(Of ComboBox)(f, "cmbPinRevWarning").Text, Find(Of ComboBox)(f, "cmbOverloadWarning").Text}
            End Sub)
        w.mnuAppLimits.PerformClick()
        Assert.Equal("90", kept)
        Assert.Equal(CSng(tdLimit) - 10, CSng(tdWarning))
        Assert.Equal({"90", "90", "10", "95"}, conservative)
        Assert.Equal({"25.00", "100", "100", "0", "100"}, defaults)
        Assert.Equal({25.0F, 100.0F, 100.0F, 0.0F, 100.0F}, {SharedData.Project.FrameSpec.WarningMargins(0), SharedData.Project.FrameSpec.WarningMargins(1), SharedData.Project.FrameSpec.WarningMargins(2), SharedData.Project.FrameSpec.WarningMargins(3), SharedData.Project.FrameSpec.WarningMargins(4)})

        ' Shown in Celsius, leaving the limit box keeps the limit in Fahrenheit and the warning 25 °F below it.
        Dim limit As Single = SharedData.MaxDischargeTemp
        w.ucTemperatureUnits1.DisplayUnit = "deg C"
        Try
            TestStart.Answer("ApplicationLimitsForm", "cmdClose", Sub(f) TestStart.Invoke(Find(Of TextBox)(f, "txtTdLimit"), "OnLeave", EventArgs.Empty))
            w.mnuAppLimits.PerformClick()
            Assert.Equal(limit, SharedData.MaxDischargeTemp, 1)
            Assert.Equal(limit - 25, SharedData.DischargeTempWarning, 1)
        Finally
            w.ucTemperatureUnits1.DisplayUnit = "deg F"
        End Try
    End Sub

    ''' <summary>
    ''' Mole fractions pasted beside methane, ethane and propane: the totals are mole-weighted (MW,
    ''' SG, Pc, Tc) and k comes from the mixed cp.
    ''' </summary>
    <Fact>
    Public Sub GasListLoadsAndTotalsPastedMoleFractions()
        Dim w = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 1
        Application.DoEvents()
        w.cmdGeneralGases.PerformClick()
        Application.DoEvents()
        Dim f = OpenForm(Of GasPropertiesForm)()
        Assert.NotNull(f)
        Dim gases = Find(Of DataGridView)(f, "GridGases")
        Dim totals = Find(Of DataGridView)(f, "GridTotals")
        Assert.Equal({"Methane", "CH4", "16.0430"}, {CStr(gases.Item(1, 0).Value), CStr(gases.Item(2, 0).Value), CStr(gases.Item(3, 0).Value)})
        Assert.Equal("He", CStr(gases.Item(2, 19).Value))
        Assert.InRange(CSng(gases.Item(5, 0).Value), 1.3, 1.32)

        Clipboard.SetText("0.8" & vbCrLf & "0.1" & vbCrLf & "0.1")
        gases.CurrentCell = gases.Item(8, 0)
        PressKeys(gases, Keys.Control Or Keys.V)
        Assert.Equal("1.000000", totals.Columns(1).HeaderText)
        Assert.Equal("20.2511", CStr(totals.Item(1, 0).Value))
        Assert.Equal("0.6992", CStr(totals.Item(1, 1).Value))
        Assert.Equal("1.2562", CStr(totals.Item(1, 2).Value))
        Assert.Equal("665.9", CStr(totals.Item(1, 3).Value))
        Assert.Equal("395.9", CStr(totals.Item(1, 4).Value))

        ' Percent gives the same mixture; a total below 95 % shows N/A.
        Find(Of RadioButton)(f, "opt2").Checked = True
        Assert.Equal("N/A", CStr(totals.Item(1, 0).Value))
        Clipboard.SetText("80" & vbCrLf & "10" & vbCrLf & "10")
        PressKeys(gases, Keys.Control Or Keys.V)
        Assert.Equal("20.2511", CStr(totals.Item(1, 0).Value))

        ' Only the 31 gases of the file are listed. A spreadsheet copy ends with a line break, which
        ' leaves the cell below the block alone; Delete empties a share and totals again.
        Assert.Equal(31, gases.Rows.GetRowCount(DataGridViewElementStates.Visible))
        Clipboard.SetText("85" & vbCrLf & "5" & vbCrLf)
        PressKeys(gases, Keys.Control Or Keys.V)
        Assert.Equal("10", CStr(gases.Item(8, 2).Value))
        Assert.Equal("100.000000%", totals.Columns(1).HeaderText)
        gases.CurrentCell = gases.Item(8, 2)
        PressKeys(gases, Keys.Delete)
        Assert.Equal("N/A", CStr(totals.Item(1, 0).Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub InterstageInputsUpdateTheMainWindowStageFigures()
        Dim w = WindowWithModel()
        Assert.True(SharedData.KernelControl.NumberOfStages > 0)
        Dim ratio As String = Nothing
        TestStart.Answer("InterstageInputsForm", "cmdCancel",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "gridStgItems")
                grid.Item(1, 0).Value = "100"
                grid.Item(1, 1).Value = "250"
                Find(Of Button)(f, "cmdUpdate").PerformClick()
                ratio = CStr(grid.Item(1, 7).Value)
            End Sub)
        w.mnuManualBalance.PerformClick()
        Assert.Equal("100.00", CStr(w.gridStgPerf.Item(1, 0).Value))
        Assert.Equal("250.00", CStr(w.gridStgPerf.Item(1, 1).Value))
        Assert.Equal(ratio, CStr(w.gridStgPerf.Item(1, 6).Value))
        Assert.Equal(Format((250 + SharedData.KernelControl.AtmPress) / (100 + SharedData.KernelControl.AtmPress), "#0.0000"), ratio)
    End Sub

    <Fact>
    Public Sub Aga8LimitsWindowShowsTheLimits()
        Dim w = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 1
        Application.DoEvents()
        w.cmdShowAGA8Limits.PerformClick()
        Application.DoEvents()
        Dim f = OpenForm(Of Aga8LimitsForm)()
        Assert.NotNull(f)
        Dim grid = Find(Of DataGridView)(f, "gridLimits")
        Assert.Equal({"Methane", "45.0", "100.0"}, {CStr(grid.Item(0, 0).Value), CStr(grid.Item(1, 0).Value), CStr(grid.Item(2, 0).Value)})
        Find(Of Button)(f, "cmdClose").PerformClick()
        Assert.Null(OpenForm(Of Aga8LimitsForm)())
        w.cmdShowAGA8Limits.PerformClick()
        Assert.Same(f, OpenForm(Of Aga8LimitsForm)())
        f.Close()
    End Sub

    <Fact>
    Public Sub WindowSizeItemRescalesTheMainWindow()
        Dim w = TestStart.MainWindow()
        w.mnuWindowSize0.PerformClick()
        Dim size = w.Size
        Dim grid = w.gridStgPerf.Size
        w.mnuWindowSize3.PerformClick()
        Assert.Equal(CInt(size.Width * 1.1F), w.Width)
        Assert.Equal(CInt(size.Height * 1.1F), w.Height)
        Assert.InRange(w.gridStgPerf.Width, CInt(grid.Width * 1.1F) - 2, CInt(grid.Width * 1.1F) + 2)
        w.mnuWindowSize0.PerformClick()
        Assert.Equal(size, w.Size)
        Assert.Equal(grid, w.gridStgPerf.Size)
    End Sub
End Class
