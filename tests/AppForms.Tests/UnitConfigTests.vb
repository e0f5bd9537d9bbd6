''' <summary>
''' The unit-configuration tab: driver, cylinders per throw, cylinder configuration and custom frame,
''' each opened from the main window's own box or menu, against the catalogue in Data/Compressors.sql.
''' </summary>
Public Class UnitConfigTests

    ''' <summary>
    ''' Frame 2 (TBX-24, 4 throws, 1800 rpm) as a loaded project or an auto-size result leaves it: the
    ''' frame id set, then the frame/driver panel refreshed (UpdateDriverAndFrameInformation, which
    ''' the load and auto-size code call), on the unit-configuration tab.
    ''' </summary>
    Private Shared Function WindowWithFrame(ByVal frameId As Integer) As MainForm
        Dim w As MainForm = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        SharedData.Project.FrameSpec.SelectedFrameId = frameId
        GetType(MainForm).GetMethod("UpdateDriverAndFrameInformation", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(w, Nothing)
        Return w
    End Function

    ''' <summary>What a mouse double-click on the control raises.</summary>
    Private Shared Sub DoubleClick(ByVal target As Control)
        Dim args As EventArgs = EventArgs.Empty
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>
    ''' The context-menu key on box (WM_CONTEXTMENU, as a right-click sends it), then a click on item of
    ''' the menu that opens.
    ''' </summary>
    Private Shared Sub FromMenu(ByVal box As Control, ByVal item As ToolStripMenuItem)
        Dim m As Message = Message.Create(box.Handle, &H7B, box.Handle, New IntPtr(-1))
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, New Object() {m})
        Application.DoEvents()
        Assert.True(box.ContextMenuStrip.Visible, "the box's menu is open")
        item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>A mouse click on a grid row: it becomes current and CellClick runs.</summary>
    Private Shared Sub ClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Item(0, row)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New DataGridViewCellEventArgs(0, row)})
    End Sub

    Private Shared Function RowWith(ByVal grid As DataGridView, ByVal column As Integer, ByVal value As String) As Integer
        For i As Integer = 0 To grid.RowCount - 1
            If CStr(grid.Item(column, i).Value) = value Then Return i
        Next
        Return -1
    End Function

    Private Shared Function VisibleRows(ByVal grid As DataGridView, ByVal column As Integer) As List(Of String)
        Dim values As New List(Of String)
        For i As Integer = 0 To grid.RowCount - 1
            If grid.Rows(i).Visible Then values.Add(CStr(grid.Item(column, i).Value))
        Next
        Return values
    End Function

    ''' <summary>Double-acting cylinder cylinderId for throwNum, through the throw's upper box.</summary>
    Private Shared Sub PickDoubleActing(ByVal w As MainForm, ByVal throwNum As Integer, ByVal cylinderId As String)
        TestStart.Answer("SelectCylinderForm", "cmdAccept",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "gridDACylinders")
                Find(Of TabControl)(f, "tabCyls").SelectedIndex = 0
                ClickRow(grid, RowWith(grid, 9, cylinderId))
            End Sub)
        DoubleClick(w.pnlUnitConfig.Controls("txtCylinder" & CStr(2 * throwNum - 1)))
    End Sub

    <Fact>
    Public Sub DriverBoxPicksADriverAndCancelKeepsIt()
        Dim w = WindowWithFrame(2)
        Assert.Contains("No Driver!", w.txtDriver.Text)

        TestStart.Answer("SelectDriverForm", "cmdAccept",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "Grid1")
                ClickRow(grid, RowWith(grid, 1, "VR380NA"))
            End Sub)
        DoubleClick(w.txtDriver)

        With SharedData.Project.CurrentDriver
            Assert.Equal("TorreBex", .Oem)
            Assert.Equal("VR380NA", .Model)
            Assert.Equal(1800.0!, .RatedSpeed)
            Assert.Equal(80.0!, .RatedPower)
            Assert.Equal(2, .DriverId)
        End With
        Assert.StartsWith("TOR_VR380NA", w.txtDriver.Text)
        Assert.Contains("Driver Rating:", w.txtDriver.Text)
        Assert.Contains("80 ", w.txtDriver.Text)
        Assert.Contains("@ 1800 rpm", w.txtDriver.Text)

        ' Another row chosen, then Cancel: the project keeps the first driver.
        TestStart.Answer("SelectDriverForm", "cmdCancel",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "Grid1")
                ClickRow(grid, RowWith(grid, 1, "VR330CF"))
            End Sub)
        FromMenu(w.txtDriver, w.mnuSelectDriver)
        Assert.Equal("VR380NA", SharedData.Project.CurrentDriver.Model)
        Assert.StartsWith("TOR_VR380NA", w.txtDriver.Text)
    End Sub

    <Fact>
    Public Sub DriverListFollowsTheFrameSpeedAndTheMakerFilter()
        Dim w = WindowWithFrame(4)  ' a 1200 rpm frame
        Dim speedFilter As String = "", speeds As List(Of String) = Nothing, makers As List(Of String) = Nothing
        Dim allModels As List(Of String) = Nothing
        TestStart.Answer("SelectDriverForm", "cmdCancel",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "Grid1")
                speedFilter = Find(Of ComboBox)(f, "cmbSpeedFilter").Text
                speeds = VisibleRows(grid, 2)
                Find(Of ComboBox)(f, "cmbSpeedFilter").SelectedIndex = 0
                Find(Of ComboBox)(f, "cmbOEMFilter").Text = "TorreBex"
                makers = VisibleRows(grid, 0)
                Find(Of ComboBox)(f, "cmbOEMFilter").SelectedIndex = 0
                allModels = VisibleRows(grid, 1)
            End Sub)
        DoubleClick(w.txtDriver)

        Assert.Equal("1200", speedFilter)
        Assert.NotEmpty(speeds)
        Assert.All(speeds, Sub(s) Assert.Equal("1200", s))
        Assert.True(makers.Count >= 7)
        Assert.All(makers, Sub(s) Assert.Equal("TorreBex", s))
        Assert.Contains("H-306NA", allModels)
        Assert.DoesNotContain("VR300NA", allModels)  ' Use = No
        Assert.Equal(0.0!, SharedData.Project.CurrentDriver.RatedPower)
    End Sub

    <Fact>
    Public Sub CylinderBoxPicksADoubleActingCylinderForThrow1()
        Dim w = WindowWithFrame(2)
        ' Frame 2 has 4 throws: their boxes show, those of throws 5 and 6 do not.
        Assert.True(w.txtCylinder7.Visible)
        Assert.False(w.txtCylinder8.Visible)
        Assert.False(w.lblThrow5.Visible)
        Dim listed As List(Of String) = Nothing
        TestStart.Answer("SelectCylinderForm", "cmdAccept",
            Sub(f)
                Dim grid = Find(Of DataGridView)(f, "gridDACylinders")
                listed = VisibleRows(grid, 9)
                ClickRow(grid, RowWith(grid, 9, "23"))
            End Sub)
        DoubleClick(w.txtCylinder1)

        Assert.Equal(8, listed.Count)               ' frame 2's DA cylinders 21-29 without 28 (Use = No)
        Assert.DoesNotContain("28", listed)
        With SharedData.Project.Throws(1)
            Assert.Equal(23, .HeCylinderId)
            Assert.Equal(23, .CeCylinderId)
            Assert.Equal(-1, .ActiveValve)
            Assert.Equal(101, .HePsValveId)           ' the cylinder's default valves
            Assert.Equal(102, .HePdValveId)
            Assert.Equal(1, .HeStage)
        End With
        Assert.StartsWith("DA", w.txtCylinder1.Text)
        Assert.Contains("10.000-", w.txtCylinder1.Text)
        Assert.Contains("700-", w.txtCylinder1.Text)
        Assert.Contains("Stg-1", w.txtCylinder1.Text)
        Assert.Equal("Vlvs/Corner: 2", w.txtCylinder0.Text)
    End Sub

    <Fact>
    Public Sub CylinderMenuPicksASteeplePairForThrow2AndCancelKeepsIt()
        Dim w = WindowWithFrame(2)
        TestStart.Answer("SelectCylinderForm", "cmdAccept",
            Sub(f)
                Find(Of TabControl)(f, "tabCyls").SelectedIndex = 1
                Dim ce = Find(Of DataGridView)(f, "gridCECyl")
                ClickRow(ce, RowWith(ce, 10, "31"))
                Dim he = Find(Of DataGridView)(f, "gridHECyl")
                ClickRow(he, RowWith(he, 10, "34"))
            End Sub)
        FromMenu(w.txtCylinder2, w.mnuSelectCyl)

        With SharedData.Project.Throws(2)
            Assert.Equal(31, .CeCylinderId)
            Assert.Equal(34, .HeCylinderId)
            Assert.Equal(9, .ActiveValve)    ' the id of the chosen steeple 31/34, not of 31/33
        End With
        Assert.StartsWith("SAHE", w.txtCylinder3.Text)
        Assert.StartsWith("SACE", w.txtCylinder2.Text)
        Assert.Contains("9.000-", w.txtCylinder2.Text)
        Assert.Contains("650-", w.txtCylinder2.Text)
        Assert.Contains("Stg-1", w.txtCylinder2.Text)
        Dim shown As String = w.txtCylinder3.Text

        ' A double-acting row chosen, then Cancel: throw 2 keeps its steeple pair.
        TestStart.Answer("SelectCylinderForm", "cmdCancel",
            Sub(f)
                Find(Of TabControl)(f, "tabCyls").SelectedIndex = 0
                ClickRow(Find(Of DataGridView)(f, "gridDACylinders"), 0)
            End Sub)
        DoubleClick(w.txtCylinder3)
        Assert.Equal(31, SharedData.Project.Throws(2).CeCylinderId)
        Assert.Equal(34, SharedData.Project.Throws(2).HeCylinderId)
        Assert.Equal(shown, w.txtCylinder3.Text)
    End Sub

    ''' <summary>
    ''' Opens throw 1's cylinder dialog, presses Accept on the steeple tab and returns the message shown;
    ''' the dialog is then cancelled.
    ''' </summary>
    Private Shared Function SteepleTabAcceptMessage(ByVal w As MainForm) As String
        Dim message As String = ""
        TestStart.Answer("SelectCylinderForm", "cmdAccept",
            Sub(f)
                Find(Of TabControl)(f, "tabCyls").SelectedIndex = 1
                TestStart.Answer("ACIMsgBox", "btnOk",
                    Sub(box)
                        message = Find(Of Label)(box, "lblMessage").Text
                        TestStart.Answer("SelectCylinderForm", "cmdCancel")
                    End Sub)
            End Sub)
        DoubleClick(w.txtCylinder1)
        Return message
    End Function

    <Fact>
    Public Sub SteepleTabWithoutACylinderPairShowsTheEmptySelectionMessage()
        Dim w = WindowWithFrame(7)  ' a frame without steeple cylinders
        Assert.Equal(SharedData.Translations.GetString("sNoHECECylsSel"), SteepleTabAcceptMessage(w))
        Assert.Equal(0, SharedData.Project.Throws(1).HeCylinderId)

        ' Frame 2 has steeples, but with its crank-end cylinders 31 and 32 out of use the steeple
        ' tab is empty too, and the dialog still opens.
        Dim saved = SharedData.Database
        Dim data = IO.Path.GetTempFileName()
        IO.File.WriteAllText(data, IO.File.ReadAllText(IO.Path.Combine(SharedData.DataFolder, "Compressors.sql")).Replace("VALUES (31, 'SACE', 1,", "VALUES (31, 'SACE', 0,").Replace("VALUES (32, 'SACE', 1,", "VALUES (32, 'SACE', 0,"))
        Try
            SharedData.Database = Activator.CreateInstance(saved.GetType(), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & data)
            WindowWithFrame(2)
            Assert.Equal(SharedData.Translations.GetString("sNoHECECylsSel"), SteepleTabAcceptMessage(w))
        Finally
            SharedData.Database = saved
            IO.File.Delete(data)
        End Try
    End Sub

    <Fact>
    Public Sub ConfigureCylinderMenuSetsClearanceValvesAndStageOfThrow1()
        Dim w = WindowWithFrame(2)
        PickDoubleActing(w, 1, "23")
        Dim before As String = "", after As String = "", psValves As Integer
        TestStart.Answer("CylinderClearanceForm", "cmdAccept",
            Sub(f)
                before = Find(Of Label)(f, "lblCylHETotClr").Text
                Find(Of ComboBox)(f, "cmbNumHeadSpacers").SelectedIndex = 2
                after = Find(Of Label)(f, "lblCylHETotClr").Text
                Dim ps = Find(Of ComboBox)(f, "cmbHEPsValve")
                psValves = ps.Items.Count
                ps.SelectedIndex = ps.Items.Count - 1
                Find(Of ComboBox)(f, "cmbCylHEStage").SelectedIndex = 1
            End Sub)
        FromMenu(w.txtCylinder0, w.mnuConfigureCylinder)

        ' 14 % minimum head-end clearance plus two 2.5 % head spacers.
        Assert.Equal("14.00 %", before)
        Assert.Equal("19.00 %", after)
        Assert.True(psValves >= 2)
        With SharedData.Project.Throws(1)
            Assert.Equal(2, .HeSpacerSize)
            Assert.NotEqual(101, .HePsValveId)
            Assert.Equal(2, .HeStage)
            Assert.Equal(2, .CeStage)              ' a DA cylinder's crank end follows its head end
        End With
        Assert.Contains("Stg-2", w.txtCylinder1.Text)

        ' Changes made and then cancelled are undone.
        TestStart.Answer("CylinderClearanceForm", "cmdCancel",
            Sub(f)
                Find(Of ComboBox)(f, "cmbNumHeadSpacers").SelectedIndex = 3
                Find(Of ComboBox)(f, "cmbHEPsValve").SelectedIndex = 0
            End Sub)
        FromMenu(w.txtCylinder1, w.mnuConfigureCylinder)
        Assert.Equal(2, SharedData.Project.Throws(1).HeSpacerSize)
        Assert.NotEqual(101, SharedData.Project.Throws(1).HePsValveId)
    End Sub

    <Fact>
    Public Sub BlankThrowMenuEmptiesThrow2()
        Dim w = WindowWithFrame(2)
        PickDoubleActing(w, 2, "21")
        Assert.StartsWith("DA", w.txtCylinder3.Text)

        FromMenu(w.txtCylinder2, w.mnuBlankThrow)

        Assert.Equal(0, SharedData.Project.Throws(2).HeCylinderId)
        Assert.Equal(0, SharedData.Project.Throws(2).CeCylinderId)
        Assert.Equal("Blank Throw", w.txtCylinder3.Text)
        Assert.Equal("", w.txtCylinder2.Text)
    End Sub

    <Fact>
    Public Sub CustomFrameButtonIsForTheAdministratorOnly()
        Dim w = WindowWithFrame(2)
        Assert.False(w.cmdCustomFrame.Visible)      ' the tests start as End User

        ' Administrator rights as the program reads them at its start.
        SetRights("1")
        Try
            w = WindowWithFrame(2)
            w.tabMaster.SelectedIndex = 0
            Application.DoEvents()
            w.tabMaster.SelectedIndex = 2
            Application.DoEvents()
            Assert.True(w.cmdCustomFrame.Visible)
            Assert.Contains("Stroke=3.500", w.txtFrame.Text)

            TestStart.Answer("CustomFrameForm", "cmdAccept", Sub(f) Find(Of UnitConversion.UnitConvert)(f, "ucStroke").ReturnValue = 4.25!)
            w.cmdCustomFrame.PerformClick()
            Assert.Equal(4.25!, SharedData.Project.FrameSpec.StrokeOverride)
            Assert.Contains("Stroke=4.250", w.txtFrame.Text)

            TestStart.Answer("CustomFrameForm", "cmdCancel", Sub(f) Find(Of UnitConversion.UnitConvert)(f, "ucStroke").ReturnValue = 5.0!)
            w.cmdCustomFrame.PerformClick()
            Assert.Equal(4.25!, SharedData.Project.FrameSpec.StrokeOverride)
            Assert.Contains("Stroke=4.250", w.txtFrame.Text)
        Finally
            SetRights("2")
        End Try
    End Sub

    Private Shared Sub SetRights(ByVal rights As String)
        Dim key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MiveRo\")
        key.SetValue("Rights", rights)
        key.Close()
        App.Forms.My.MyApplication.StartProgram()
    End Sub

End Class
