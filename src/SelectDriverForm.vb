' Lets the user pick a driver from the in-use rows of the Drivers table, or type a custom one, and
' stores the choice in the project's current driver. Grid1 lists the database drivers with power
' in HP and kW and the record ID in column 5. Grid2 holds a single row that starts as the current
' driver and is overwritten by clicking a Grid1 row or by editing it. The OEM, speed and
' useful-drivers filters only toggle Grid1 row visibility through ApplyFilters, which the
' isLoading flag holds off during Load. Accepting, by button or double-click, copies Grid2 into
' the current driver and asks for confirmation when its rated power is below the estimated
' required load.
Partial Public Class SelectDriverForm

    ''' <summary>
    ''' While True, ApplyFilters does nothing, so setting the OEM combo during Load cannot filter a
    ''' half-built grid.
    ''' </summary>
    Dim isLoading As Boolean

    Private Sub SelectDriverForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim sql As String

        Dim ds As New DataSet

        isLoading = True
        ' Each of the five visible columns gets 18% of the grid width, 90% in total; the ID column
        ' 5 is not sized here.
        Grid1.Columns(0).Width = 0.18 * Grid1.Width
        Grid1.Columns(1).Width = 0.18 * Grid1.Width
        Grid1.Columns(2).Width = 0.18 * Grid1.Width
        Grid1.Columns(3).Width = 0.18 * Grid1.Width
        Grid1.Columns(4).Width = 0.18 * Grid1.Width
        Dim i As Integer
        ' Grid2 copies Grid1's width column by column so its single row lines up under Grid1's
        ' headers.
        For i = 0 To Grid2.ColumnCount - 1
            Grid2.Columns(i).Width = Grid1.Columns(i).Width
        Next i

        ' This one row is the working selection that AcceptDriver reads back.
        Grid2.Rows.Add(1)

        ' Driver_ID is field 0, so every grid column below is shifted by one field, and the ID
        ' lands in column 5.
        sql = "SELECT Drivers.Driver_ID, Drivers.OEM, Drivers.Model, Drivers.RateRPM, Drivers.RatedHP " & _
        "FROM Drivers WHERE Drivers.Use = Yes"
        Dim da As New OleDb.OleDbDataAdapter(sql, SharedData.Database)
        da.Fill(ds, "Results")

        ' All rows are created first so the cells can then be addressed by (column, row).
        Grid1.Rows.Add(ds.Tables("Results").Rows.Count)
        For i = 0 To ds.Tables("Results").Rows.Count - 1
            Grid1.Item(0, i).Value = ds.Tables("Results").Rows(i).Item(1)
            Grid1.Item(1, i).Value = ds.Tables("Results").Rows(i).Item(2)
            Grid1.Item(2, i).Value = ds.Tables("Results").Rows(i).Item(3)
            Grid1.Item(3, i).Value = ds.Tables("Results").Rows(i).Item(4)
            ' kW is derived from field 4 (RatedHP) and rounded to a whole number by the format, so
            ' a value that converts to 74.6 kW is shown as 75.
            Grid1.Item(4, i).Value = Format(ucEstReqLoad.Convert(ds.Tables("Results").Rows(i).Item(4), UnitConversion.UnitTypeEnum.TypePower, "HP", "KW"), "######0")
            Grid1.Item(5, i).Value = ds.Tables("Results").Rows(i).Item(0)
        Next i

        'now, pre-select the currently used driver in the grid 
        'first grid showing available drivers
        For i = 0 To Grid1.RowCount - 1
            ' Filters have not run yet, so every row is still visible here. Oem, Model,
            ' RatedSpeed and RatedPower are matched against the OEM, Model, RPM and Power (HP)
            ' columns.
            If Grid1.Rows(i).Visible = True Then
                ' The first row matching all four values becomes current and the search stops;
                ' with no match the current cell is left as it was.
                If Grid1.Item(0, i).Value = SharedData.Project.CurrentDriver.Oem AndAlso Grid1.Item(1, i).Value = SharedData.Project.CurrentDriver.Model AndAlso Grid1.Item(2, i).Value = SharedData.Project.CurrentDriver.RatedSpeed AndAlso Grid1.Item(3, i).Value = SharedData.Project.CurrentDriver.RatedPower Then
                    Grid1.CurrentCell = Grid1.Item(0, i)
                    Exit For
                End If
            End If
        Next
        'second grid are currently used driver
        Grid2.Item(0, 0).Value = SharedData.Project.CurrentDriver.Oem
        Grid2.Item(1, 0).Value = SharedData.Project.CurrentDriver.Model
        Grid2.Item(2, 0).Value = SharedData.Project.CurrentDriver.RatedSpeed
        Grid2.Item(3, 0).Value = SharedData.Project.CurrentDriver.RatedPower
        Grid2.Item(4, 0).Value = Format(ucEstReqLoad.Convert(SharedData.Project.CurrentDriver.RatedPower, UnitConversion.UnitTypeEnum.TypePower, "HP", "KW"), "########0")
        ' DriverId fills the hidden Ndx cell.
        Grid2.Item(5, 0).Value = SharedData.Project.CurrentDriver.DriverId

        ' This estimated load is compared with the HP power column in ApplyFilters and in
        ' AcceptDriver.
        ucEstReqLoad.ReturnValue = AppInfo.Analysis.PerformanceData.ucEstLoad.ReturnValue

        ' Set while isLoading is still True, so this change does not filter; the speed filter
        ' below runs after the flag is cleared and triggers the first ApplyFilters.
        cmbOEMFilter.SelectedIndex = 0
        isLoading = False
        ' Frame IDs 4 and 5 start at speed-filter entry 5, all other frames at entry 1.
        If SharedData.Project.FrameSpec.SelectedFrameId = 4 Or SharedData.Project.FrameSpec.SelectedFrameId = 5 Then
            cmbSpeedFilter.SelectedIndex = 5
        Else
            cmbSpeedFilter.SelectedIndex = 1
        End If
        ' Sorting by the HP column puts the most powerful drivers first.
        Grid1.Sort(Grid1.Columns(3), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        AcceptDriver()
    End Sub

    Private Sub AcceptDriver()

        Dim answer As MsgBoxResult
        With SharedData.Project.CurrentDriver
            ' The current driver is overwritten before the warning below, so answering No still
            ' leaves these values in place.
            .Oem = Grid2.Item(0, 0).Value
            .Model = Grid2.Item(1, 0).Value
            .RatedSpeed = SharedData.ParseFloatOrZero(Grid2.Item(2, 0).Value)
            .RatedPower = SharedData.ParseFloatOrZero(Grid2.Item(3, 0).Value)
            ' After any Grid2 edit the ID cell holds -1, so a custom entry is stored with DriverId
            ' -1.
            .DriverId = SharedData.ParseFloatOrZero(Grid2.Item(5, 0).Value)
        End With

        ' With a required load of 120 and a rated power of 100 the warning shows; a rated power of
        ' 0 never triggers it.
        If ucEstReqLoad.ReturnValue > SharedData.Project.CurrentDriver.RatedPower And ucEstReqLoad.ReturnValue > 0 AndAlso SharedData.Project.CurrentDriver.RatedPower > 0 Then
            Dim warnBox As New ACI_Message_Box.ACIMsgBox
            answer = warnBox.Display(SharedData.Translations.GetString("sUnderratedDriverWarn"), vbYesNo, "TorreBex", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing)
            ' No keeps the form open so another driver can be chosen.
            If answer = MsgBoxResult.No Then Exit Sub
        End If
        Close()
    End Sub

    Private Sub ApplyFilters()
        If isLoading = False Then
            Dim i As Integer

            For i = 0 To Grid1.RowCount - 1
                Dim hideRow As Boolean = False
                ' Entry 0 of either combo means no filtering on that field.
                If cmbOEMFilter.SelectedIndex > 0 Then
                    If CStr(Grid1.Item(0, i).Value) <> cmbOEMFilter.Text Then hideRow = True
                End If

                If cmbSpeedFilter.SelectedIndex > 0 Then
                    Dim minSpeed As Integer
                    Dim maxSpeed As Integer

                    ' For "1000-1500" the minimum is the text before the dash, 1000; InStr then
                    ' gives position 5, and the text after it gives the maximum, 1500.
                    If cmbSpeedFilter.Text.IndexOf("-") > -1 Then
                        minSpeed = Strings.Left(cmbSpeedFilter.Text, cmbSpeedFilter.Text.IndexOf("-"))
                    Else
                        minSpeed = SharedData.ParseFloatOrZero(cmbSpeedFilter.Text)
                    End If

                    maxSpeed = InStr(cmbSpeedFilter.Text, "-")

                    ' A single value such as "1800" makes both bounds 1800.
                    If maxSpeed = 0 Then
                        maxSpeed = minSpeed
                    Else
                        maxSpeed = SharedData.ParseFloatOrZero(Mid(cmbSpeedFilter.Text, maxSpeed + 1))
                    End If
                    ' When the upper bound parses to 0, it becomes 900.
                    If maxSpeed = 0 Then
                        maxSpeed = 900
                    End If

                    ' Both bounds are inclusive, so an 1800 RPM driver passes the 1800 filter.
                    If SharedData.ParseFloatOrZero(Grid1.Item(2, i).Value) < minSpeed Or SharedData.ParseFloatOrZero(Grid1.Item(2, i).Value) > maxSpeed Then hideRow = True
                End If

                'If we need to only show drivers at or over the estimated required load then hide drivers under the required load
                If chkOnlyUsefulDrivers.Checked = True Then
                    If SharedData.ParseFloatOrZero(Grid1.Item(3, i).Value) < ucEstReqLoad.ReturnValue Then hideRow = True
                End If
                ' A row whose Ndx cell parses to -1 stays hidden whatever the other filters say.
                If SharedData.ParseFloatOrZero(Grid1.Item(5, i).Value) = -1 Then
                    hideRow = True 'hide custom entry row
                End If

                ' Each pass sets visibility for every row, so clearing a filter shows rows again.
                If hideRow = True Then
                    Grid1.Rows(i).Visible = False
                Else
                    Grid1.Rows(i).Visible = True
                End If
            Next
        End If
    End Sub

    Private Sub chkOnlyUsefulDrivers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlyUsefulDrivers.CheckedChanged
        ApplyFilters()
    End Sub

    Private Sub cmbOEMFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOEMFilter.SelectedIndexChanged
        ApplyFilters()
    End Sub

    Private Sub cmbSpeedFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSpeedFilter.SelectedIndexChanged
        ApplyFilters()
    End Sub

    Private Sub cmdNoDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNoDriver.Click
        ' Clears the driver and closes without the underrated-power check.
        With SharedData.Project.CurrentDriver
            .Oem = ""
            .Model = ""
            .RatedSpeed = 0
            .RatedPower = 0
            .DriverId = 0
        End With

        Me.Close()
    End Sub

    Private Sub Grid1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellDoubleClick
        ' Header double-clicks give row -1 and are ignored; on a data row, Grid2 already holds
        ' that row from the CellClick raised before the double-click.
        If e.RowIndex < 0 Then Exit Sub

        AcceptDriver()
    End Sub

    Private Sub Grid1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellClick
        Dim i As Integer
        'copy the values from grid1 to grid2
        For i = 0 To Grid2.ColumnCount - 1
            ' Copies by the current cell's row, not by e.RowIndex, including the hidden ID column.
            Grid2.Item(i, 0).Value = Grid1.Item(i, Grid1.CurrentCell.RowIndex).Value
        Next
    End Sub

    Private Sub Grid2_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid2.CellEndEdit
        ' Editing HP recomputes kW and editing kW recomputes HP, each rounded to a whole number.
        If e.ColumnIndex = 3 Then
            Grid2.Item(4, 0).Value = Format(ucEstReqLoad.Convert(Grid2.Item(3, 0).Value, UnitConversion.UnitTypeEnum.TypePower, "HP", "KW"), "#######0")
        ElseIf e.ColumnIndex = 4 Then
            Grid2.Item(3, 0).Value = Format(ucEstReqLoad.Convert(Grid2.Item(4, 0).Value, UnitConversion.UnitTypeEnum.TypePower, "KW", "HP"), "#######0")
        End If
        ' Any edit marks the row as a custom entry, whichever column changed.
        Grid2.Item(5, 0).Value = -1
    End Sub

    Private Sub Grid2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid2.KeyDown
        Dim col As Integer
        Dim rw As Integer
        With Grid2
            Dim i As Integer = 0
            Dim J As Integer = .ColumnCount - 1
            Dim k As Integer = 0
            Dim l As Integer = .RowCount - 1

            ' Backspace or Delete clears every selected editable cell in the Grid2 row, not only
            ' the current one.
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                For rw = k To l
                    For col = i To J
                        If .Item(col, rw).ReadOnly = False Then
                            If .Item(col, rw).Selected = True Then .Item(col, rw).Value = ""
                        End If
                    Next col
                Next rw
            End If
        End With
    End Sub

    Private Sub Grid2_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grid2.EditingControlShowing
        ' The editing TextBox is reused between edits, so the handler is removed before being
        ' added to keep one subscription.
        RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf Grid2Cell_KeyPress
        If TypeOf (e.Control) Is TextBox Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf Grid2Cell_KeyPress
        End If
    End Sub

    Private Sub Grid2Cell_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim ee As DataGridViewTextBoxEditingControl = CType(sender, DataGridViewTextBoxEditingControl)
        'If we are editing the OEM or model column we don't need to process keystrokes
        If Grid2.CurrentCell.ColumnIndex = 0 Or Grid2.CurrentCell.ColumnIndex = 1 Then Exit Sub
        ' Backspace, Escape and digits pass unchanged.
        Select Case e.KeyChar
            Case Chr(8), Chr(27), "0"c To "9"c
            Case Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
                ' When the whole text is selected it is cleared first, so typing the separator
                ' over "12.5" leaves "." instead of being blocked.
                If ee.SelectionLength >= Len(ee.Text) Then
                    ee.Text = ""
                End If
                If ee.SelectionLength > 0 Then
                    ' A second decimal separator is blanked, so "12.5" cannot become "12.5.".
                    If InStr(ee.Text, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                        e.KeyChar = Nothing
                    End If
                Else
                    If InStr(ee.Text, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                        e.KeyChar = Nothing
                    End If
                End If
            ' Any other character, including a minus sign, is blanked in the numeric columns.
            Case Else
                e.KeyChar = Nothing
        End Select
    End Sub
End Class
