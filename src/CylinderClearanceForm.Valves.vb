' Loads the valves and clearance options the database lists for one cylinder end into this form's
' combo boxes, then keeps the project's cylinder record in step with the user's choices.
' LoadCylinderOptions reads Cylinder_to_Valve, Valves and Cylinders through OleDb and splits
' valves into Pd and Ps lists. It also stores each item's valve ID in an array whose index equals
' the combo item index. The selection and input handlers write straight into
' SharedData.Project.Cylinders(RecordIndex) and then call UpdateClearanceLabels, which asks
' SharedData.CalculateHeadClearance for both end totals and shows them as percentages. The
' cmdCancel handler copies the fields held in _currentCylinder back over that record before
' closing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Public Class CylinderClearanceForm
    Inherits System.Windows.Forms.Form

    ''The following arrays are used to cross reference the selected item's ID number on the combo box with the actual ID number

    Private Sub LoadCylinderOptions(ByVal CylOrVlv As Integer, ByVal CylinderID As Integer)
        ''This subroutine populates the combo boxes with the valves associated with the selected cylinder
        ''This subroutine will also populate the cylinder clearance combobox with the max number of spacers
        ''that are possible for the selected cylinder
        Dim DatasetTemp As DataSet
        Dim DBCommand As String
        Dim DataTemp As DataSet
        Dim NumSpacers As Integer
        Dim NumHESVPValves As Integer
        Dim NumCESVPValves As Integer
        Dim i As Integer
        Dim VVCPMaxStroke As Single
        Dim OLEDB As OleDbDataAdapter
        Dim ValveData As New DataSet
        Dim UC As New UnitConversion.UnitConvert

        DatasetTemp = New DataSet
        DataTemp = New DataSet

        ' A CylOrVlv of 0 loads the head-end controls (HE valves, head spacers, VVCP stroke); any
        ' other value loads the crank-end controls.
        If CylOrVlv = 0 Then
            DBCommand = "SELECT Cylinder_to_Valve.Valve_ID FROM Cylinder_to_Valve WHERE Cylinder_ID = ?"
            OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
            OLEDB.SelectCommand.Parameters.AddWithValue("@CylinderID", CylinderID)
            OLEDB.Fill(ValveData, "Results")

            ' ReDim takes an upper bound, so each array gets Rows.Count + 1 slots, enough even if
            ' every linked valve lands in one list; e.g. 3 linked valves give indices 0 to 3 in
            ' both arrays.
            ReDim _hePdValveIds(ValveData.Tables("Results").Rows.Count)
            ReDim _hePsValveIds(ValveData.Tables("Results").Rows.Count)
            ' Despite their names, NumHESVPValves indexes the Pd list and NumCESVPValves the Ps
            ' list; each starts at -1 so the first increment yields index 0, the same index the
            ' first combo item gets.
            NumCESVPValves = -1
            NumHESVPValves = -1
            For i = 0 To ValveData.Tables("Results").Rows.Count - 1
                ' One Valves query runs per linked valve to fetch model, valve type, nose diameter
                ' and Type.
                DBCommand = "SELECT Valves.[Valve Model], Valves.[Valve Type], Valves.ValveNoseDiameter, Valves.Type " &
                            "FROM Valves WHERE Valves.Valve_ID = ?"
                OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
                OLEDB.SelectCommand.Parameters.AddWithValue("@ValveID", ValveData.Tables("Results").Rows(i)(0))
                ' Clearing before each Fill leaves a single Results table holding only the current
                ' valve's row, so Rows(0) is that valve; without it rows would pile up and Rows(0)
                ' would stay the first valve.
                DataTemp.Tables.Clear()
                OLEDB.Fill(DataTemp, "Results")
                ' Column 3 is Valves.Type, compared late-bound to strings under Option Strict Off;
                ' "Pd" and "CPd" go to the Pd list, every other type to the Ps list, with item
                ' text such as "model, type, 1.25 in".
                If DataTemp.Tables("Results").Rows(0)(3) = "Pd" Or DataTemp.Tables("Results").Rows(0)(3) = "CPd" Then
                    NumHESVPValves += 1
                    ' The ID is stored at the same position the new combo item takes, which is
                    ' what the selection handlers rely on to turn SelectedIndex back into a valve
                    ' ID.
                    _hePdValveIds(NumHESVPValves) = ValveData.Tables("Results").Rows(i)(0)
                    Me.cmbHEPdValve.Items.Add(DataTemp.Tables("Results").Rows(0)(0) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(1) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(2) & " " & "in")
                    ' The stored head-end Pd choice is kept in HePdValveId as a valve ID. If no
                    ' listed valve matches it, the combo keeps its current selection.
                    If SharedData.Project.Cylinders(RecordIndex).HePdValveId = ValveData.Tables("Results").Rows(i)(0) Then
                        ' The item just added is the last one, so Count - 1 is its index.
                        Me.cmbHEPdValve.SelectedIndex = Me.cmbHEPdValve.Items.Count - 1
                    End If
                Else
                    NumCESVPValves += 1
                    _hePsValveIds(NumCESVPValves) = ValveData.Tables("Results").Rows(i)(0)
                    Me.cmbHEPsValve.Items.Add(DataTemp.Tables("Results").Rows(0)(0) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(1) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(2) & " " & "in")
                    If SharedData.Project.Cylinders(RecordIndex).HePsValveId = ValveData.Tables("Results").Rows(i)(0) Then
                        Me.cmbHEPsValve.SelectedIndex = Me.cmbHEPsValve.Items.Count - 1
                    End If
                End If
            Next 'i

            ''Determine if the selected cylinder has spacers available
            DBCommand = "SELECT Cylinders.[HE Head Spacers Max Qty], Cylinders.[HE Head Spacer Clear Each Prct] FROM Cylinders WHERE Cylinder_ID = ?"
            OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
            OLEDB.SelectCommand.Parameters.AddWithValue("@CylinderID", CylinderID)
            OLEDB.Fill(DatasetTemp, "Results")
            ' Column 0 is the maximum head spacer quantity; zero or less means the combo is hidden
            ' and holds a single N/A item.
            If DatasetTemp.Tables("Results").Rows(0)(0) > 0 Then
                NumSpacers = DatasetTemp.Tables("Results").Rows(0)(0)
                ' Items run from 0 to the maximum inclusive, so a maximum of 4 gives five choices
                ' and each item's index equals its value.
                For i = 0 To NumSpacers
                    Me.cmbNumHeadSpacers.Items.Add(i)
                Next 'i
                Me.cmbNumHeadSpacers.SelectedIndex = 0

                For i = 0 To Me.cmbNumHeadSpacers.Items.Count - 1
                    ' The stored HeSpacerSize is matched against each item's number; if nothing
                    ' matches, index 0 set just above stays selected.
                    If CDbl(Me.cmbNumHeadSpacers.Items.Item(i).ToString) = SharedData.Project.Cylinders(RecordIndex).HeSpacerSize Then
                        Me.cmbNumHeadSpacers.SelectedIndex = i
                        Exit For
                    End If
                Next 'i

                If Me.cmbNumHeadSpacers.SelectedIndex = 0 Then
                    ' Under Option Strict Off the Integers 0 and 1 convert to False and True;
                    ' lblHeadSpacer0 shows only for a non-zero choice, as in
                    ' OnHeadSpacerCountChanged.
                    Me.lblHeadSpacer0.Visible = 0
                Else
                    Me.lblHeadSpacer0.Visible = 1
                End If
                Me.lblHeadSpacer1.Visible = 1
                Me.cmbNumHeadSpacers.Visible = 1
            Else
                Me.cmbNumHeadSpacers.Items.Add("N/A")
                Me.cmbNumHeadSpacers.SelectedIndex = 0
                Me.lblHeadSpacer0.Visible = 0
                Me.lblHeadSpacer1.Visible = 0
                Me.cmbNumHeadSpacers.Visible = False
            End If

            ''Calculate the total available VVCP clearance
            DBCommand = "SELECT Cylinders.[VVCP Stroke], Cylinders.[VVCP Clear Added Max Prct] FROM Cylinders WHERE Cylinder_ID = ?"
            OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
            OLEDB.SelectCommand.Parameters.AddWithValue("@CylinderID", CylinderID)
            ' DatasetTemp still holds the spacer query's Results table; clearing it makes this
            ' Fill build a fresh table, so Rows(0)(0) is the VVCP Stroke and not the spacer row's
            ' first column.
            DatasetTemp.Tables.Clear()
            OLEDB.Fill(DatasetTemp, "Results")
            If DatasetTemp.Tables("Results").Rows(0)(0) > 0 Then
                VVCPMaxStroke = DatasetTemp.Tables("Results").Rows(0)(0)
                ' A single item is added, formatted to two decimals, e.g. a stroke of 2.5 reads
                ' "Stroke: 2.50 in".
                Me.HeVvcpCombo.Items.Add("Stroke: " & VB.Format(VVCPMaxStroke, "####0.00") & " in")

                Me.HeVvcpLabel0.Visible = True
                Me.HeVvcp1Label.Visible = True
                Me.HeVvcp2Label.Visible = True
                Me.HeVvcp3Label.Visible = True

                Me.HeVvcpCombo.Visible = True
            Else
                Me.HeVvcpCombo.Items.Add("N/A")

                Me.HeVvcpLabel0.Visible = False
                Me.HeVvcp1Label.Visible = False
                Me.HeVvcp2Label.Visible = False
                Me.HeVvcp3Label.Visible = False

                Me.HeVvcpCombo.Visible = False
            End If
            ' Both branches above leave exactly one item, so index 0 is valid here.
            Me.HeVvcpCombo.SelectedIndex = 0

        Else
            ' The crank-end branch repeats the head-end valve logic against the CE combos and the
            ' _cePdValveIds and _cePsValveIds arrays.
            DBCommand = "SELECT Cylinder_to_Valve.Valve_ID FROM Cylinder_to_Valve WHERE Cylinder_ID = ?"
            OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
            OLEDB.SelectCommand.Parameters.AddWithValue("@CylinderID", CylinderID)
            ValveData.Tables.Clear()
            OLEDB.Fill(ValveData, "Results")

            ReDim _cePdValveIds(ValveData.Tables("Results").Rows.Count)
            ReDim _cePsValveIds(ValveData.Tables("Results").Rows.Count)
            NumCESVPValves = -1
            NumHESVPValves = -1
            For i = 0 To ValveData.Tables("Results").Rows.Count - 1
                DBCommand = "SELECT Valves.[Valve Model], Valves.[Valve Type], Valves.ValveNoseDiameter, Valves.Type " &
                            "FROM Valves WHERE Valves.Valve_ID = ?"
                OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
                OLEDB.SelectCommand.Parameters.AddWithValue("@ValveID", ValveData.Tables("Results").Rows(i)(0))
                DataTemp.Tables.Clear()
                OLEDB.Fill(DataTemp, "Results")
                If DataTemp.Tables("Results").Rows(0)(3) = "Pd" Or DataTemp.Tables("Results").Rows(0)(3) = "CPd" Then
                    NumHESVPValves += 1
                    _cePdValveIds(NumHESVPValves) = ValveData.Tables("Results").Rows(i)(0)
                    Me.cmbCEPdValve.Items.Add(DataTemp.Tables("Results").Rows(0)(0) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(1) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(2) & " " & "in")
                    If SharedData.Project.Cylinders(RecordIndex).CePdValveId = ValveData.Tables("Results").Rows(i)(0) Then
                        Me.cmbCEPdValve.SelectedIndex = Me.cmbCEPdValve.Items.Count - 1
                    End If
                Else
                    NumCESVPValves += 1
                    _cePsValveIds(NumCESVPValves) = ValveData.Tables("Results").Rows(i)(0)
                    Me.cmbCEPsValve.Items.Add(DataTemp.Tables("Results").Rows(0)(0) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(1) & ", " &
                                              DataTemp.Tables("Results").Rows(0)(2) & " " & "in")
                    If SharedData.Project.Cylinders(RecordIndex).CePsValveId = ValveData.Tables("Results").Rows(i)(0) Then
                        Me.cmbCEPsValve.SelectedIndex = Me.cmbCEPsValve.Items.Count - 1
                    End If
                End If
            Next 'i

            ''Calculate the total available VVCP clearance
            DBCommand = "SELECT Cylinders.[CE Valve Spacers Max Qty], Cylinders.[CE Valve Spacer Clear Each Prct], Cylinders.CEVVCPMaxAddClrPrct FROM Cylinders WHERE Cylinder_ID = ?"
            OLEDB = New OleDbDataAdapter(DBCommand, SharedData.Database)
            OLEDB.SelectCommand.Parameters.AddWithValue("@CylinderID", CylinderID)
            ' DatasetTemp has not been filled in this branch, so this Fill creates its Results
            ' table without a prior clear.
            OLEDB.Fill(DatasetTemp, "Results")
            ' Column 2 is CEVVCPMaxAddClrPrct; a positive value shows the turns selector and hides
            ' the CE spacer controls, otherwise the spacer quantity in column 0 decides what is
            ' shown.
            If DatasetTemp.Tables("Results").Rows(0)(2) > 0 Then
                ' Twenty-two fixed items cover 0 to 21 turns at 0.52 % each, e.g. index 10 reads
                ' "10 Turns, 5.2% Added Clearance"; item index equals turn count.
                For i = 0 To 21
                    Me.CePsvVcpSelector.Items.Add(i & " Turns, " & 0.52 * i & "% Added Clearance")
                Next 'i
                Me.CePsVvcpLabel0.Visible = True
                Me.CePsVvcpLabel1.Visible = True
                Me.CePsVvcpLabel2.Visible = True
                Me.CePsvVcpSelector.Visible = True
                ' The stored CeSpacerCount is used directly as the turn index; Math.Max turns
                ' negatives into 0, and the value has to stay at or below 21, the last item.
                Me.CePsvVcpSelector.SelectedIndex = Math.Max(SharedData.Project.Cylinders(RecordIndex).CeSpacerCount, 0)
                Me.CePsValveSpacerLabel0.Visible = False
                Me.CePsValveSpacerLabel1.Visible = False
                Me.CePsValveSpacerCombo.Visible = False
            Else
                Me.CePsvVcpSelector.Items.Add("N/A")
                Me.CePsvVcpSelector.SelectedIndex = 0
                Me.CePsVvcpLabel0.Visible = False
                Me.CePsVvcpLabel1.Visible = False
                Me.CePsVvcpLabel2.Visible = False
                Me.CePsvVcpSelector.Visible = False

                ''Determine if the selected cylinder has spacers available
                If DatasetTemp.Tables("Results").Rows(0)(0) > 0 Then
                    NumSpacers = DatasetTemp.Tables("Results").Rows(0)(0)
                    For i = 0 To NumSpacers
                        Me.CePsValveSpacerCombo.Items.Add(i)
                    Next 'i
                    Me.CePsValveSpacerCombo.SelectedIndex = 0

                    For i = 0 To Me.CePsValveSpacerCombo.Items.Count - 1
                        ' The CE spacer combo is matched against HeSpacerCount, the same field
                        ' OnCePsSpacerCountChanged writes, so the choice round-trips through that
                        ' field.
                        If CDbl(Me.CePsValveSpacerCombo.Items.Item(i).ToString) = SharedData.Project.Cylinders(RecordIndex).HeSpacerCount Then
                            Me.CePsValveSpacerCombo.SelectedIndex = i
                            Exit For
                        End If
                    Next 'i

                    ' Label0 shows whenever the spacer combo shows; Label1 only while a non-zero
                    ' count is chosen.
                    Me.CePsValveSpacerLabel0.Visible = True

                    If Me.CePsValveSpacerCombo.SelectedIndex = 0 Then
                        Me.CePsValveSpacerLabel1.Visible = False
                    Else
                        Me.CePsValveSpacerLabel1.Visible = True
                    End If
                    Me.CePsValveSpacerCombo.Visible = True
                Else
                    Me.CePsValveSpacerCombo.Items.Add("N/A")
                    Me.CePsValveSpacerCombo.SelectedIndex = 0
                    Me.CePsValveSpacerLabel0.Visible = False
                    Me.CePsValveSpacerLabel1.Visible = False
                    Me.CePsValveSpacerCombo.Visible = False
                End If
            End If
        End If
        ' Runs after either branch so the totals reflect the stored values once the combos are
        ' filled.
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    Private Sub OkButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Because the handlers below write straight into the project's cylinder record, these
        ' twelve assignments overwrite it with the values held in _currentCylinder before the form
        ' closes.
        With SharedData.Project.Cylinders(RecordIndex)
            .HeStage = _currentCylinder.HeStage
            .CeStage = _currentCylinder.CeStage
            .HeClearanceAdjust = _currentCylinder.HeClearanceAdjust
            .CeClearanceAdjust = _currentCylinder.CeClearanceAdjust
            .CeSpacerCount = _currentCylinder.CeSpacerCount
            .HePdValveId = _currentCylinder.HePdValveId
            .HePsValveId = _currentCylinder.HePsValveId
            .CePdValveId = _currentCylinder.CePdValveId
            .CePsValveId = _currentCylinder.CePsValveId
            .HeSpacerSize = _currentCylinder.HeSpacerSize
            .HeSpacerCount = _currentCylinder.HeSpacerCount
            .DistancePieceType = _currentCylinder.DistancePieceType
        End With
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Recomputes both end totals from the current project record; CalculateHeadClearance receives
    ''' HEClr and CEClr with the cylinder index and spacer values, and the two are then read as
    ''' fractions.
    ''' </summary>
    Private Sub UpdateClearanceLabels()
        Dim HEClr As Single
        Dim CEClr As Single

        ''This subroutine updates the total available clearance after the required formula
        ''is calculated
        SharedData.CalculateHeadClearance(HEClr,
                            CEClr,
                            RecordIndex,
                            SharedData.Project.Cylinders(RecordIndex).HeSpacerCount,
                            SharedData.Project.Cylinders(RecordIndex).HeSpacerSize,
                            SharedData.Project.Cylinders(RecordIndex).CeSpacerCount)
        ' Fractions are shown as percent with two decimals, e.g. 0.1234 becomes "12.34 %".
        Me.CylHeTotalClearanceLabel.Text = VB.Format(HEClr * 100, "###0.00") & " %"
        Me.CeTotalClearanceLabel.Text = VB.Format(CEClr * 100, "###0.00") & " %"
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fires on Leave of either input but rewrites both adjustments, dividing the entered percent
    ''' by 100, e.g. 5 becomes 0.05, so the record holds fractions.
    ''' </summary>
    Private Sub OnClearanceInputChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles HeClearanceInput.Leave, CeClearanceInput.Leave
        SharedData.Project.Cylinders(RecordIndex).HeClearanceAdjust = Me.HeClearanceInput.ReturnValue / 100
        SharedData.Project.Cylinders(RecordIndex).CeClearanceAdjust = Me.CeClearanceInput.ReturnValue / 100
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same write-back as the Leave handler, with a single sender argument.
    ''' </summary>
    Private Sub OnClearanceUnitsChangedA(ByVal sender As Object)
        SharedData.Project.Cylinders(RecordIndex).HeClearanceAdjust = Me.HeClearanceInput.ReturnValue / 100
        SharedData.Project.Cylinders(RecordIndex).CeClearanceAdjust = Me.CeClearanceInput.ReturnValue / 100
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same write-back, triggered by Enter in either input, so the totals update without leaving
    ''' the field.
    ''' </summary>
    Private Sub OnClearanceUnitsChangedB(ByVal sender As Object) Handles HeClearanceInput.EnterKeyPressed, CeClearanceInput.EnterKeyPressed
        SharedData.Project.Cylinders(RecordIndex).HeClearanceAdjust = Me.HeClearanceInput.ReturnValue / 100
        SharedData.Project.Cylinders(RecordIndex).CeClearanceAdjust = Me.CeClearanceInput.ReturnValue / 100
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Ignored while _isLoading is True, so selections set by code don't write to the project;
    ''' otherwise the combo index is looked up in _hePdValveIds, filled in item order.
    ''' </summary>
    Private Sub OnHePdValveSelected(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbHEPdValve.SelectedIndexChanged
        If _isLoading = True Then Exit Sub
        SharedData.Project.Cylinders(RecordIndex).HePdValveId = _hePdValveIds(Me.cmbHEPdValve.SelectedIndex)
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same index-to-ID mapping, through _hePsValveIds.
    ''' </summary>
    Private Sub OnHePsValveSelected(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbHEPsValve.SelectedIndexChanged
        If _isLoading = True Then Exit Sub
        SharedData.Project.Cylinders(RecordIndex).HePsValveId = _hePsValveIds(Me.cmbHEPsValve.SelectedIndex)
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same mapping for the crank-end Pd combo through _cePdValveIds.
    ''' </summary>
    Private Sub OnCePdValveSelected(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCEPdValve.SelectedIndexChanged
        If _isLoading = True Then Exit Sub
        SharedData.Project.Cylinders(RecordIndex).CePdValveId = _cePdValveIds(Me.cmbCEPdValve.SelectedIndex)
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same mapping for the crank-end Ps combo through _cePsValveIds.
    ''' </summary>
    Private Sub OnCePsValveSelected(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCEPsValve.SelectedIndexChanged
        If _isLoading = True Then Exit Sub
        SharedData.Project.Cylinders(RecordIndex).CePsValveId = _cePsValveIds(Me.cmbCEPsValve.SelectedIndex)
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The chosen text is parsed and stored as HeSpacerSize, the field LoadCylinderOptions matches
    ''' when preselecting; e.g. choosing "3" stores 3.
    ''' </summary>
    Private Sub OnHeadSpacerCountChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNumHeadSpacers.SelectedIndexChanged
        If _isLoading = True Then Exit Sub
        If Me.cmbNumHeadSpacers.SelectedIndex = 0 Then
            Me.lblHeadSpacer0.Visible = False
        Else
            Me.lblHeadSpacer0.Visible = True
        End If
        SharedData.Project.Cylinders(RecordIndex).HeSpacerSize = CInt(SharedData.ParseFloatOrZero(Me.cmbNumHeadSpacers.Text))
        UpdateClearanceLabels()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Stores the chosen count in HeSpacerCount, which UpdateClearanceLabels passes to
    ''' CalculateHeadClearance and LoadCylinderOptions reads back for this combo.
    ''' </summary>
    Private Sub OnCePsSpacerCountChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CePsValveSpacerCombo.SelectedIndexChanged
        If _isLoading = True Then Exit Sub
        If Me.CePsValveSpacerCombo.SelectedIndex = 0 Then
            Me.CePsValveSpacerLabel1.Visible = False
        Else
            Me.CePsValveSpacerLabel1.Visible = True
        End If
        SharedData.Project.Cylinders(RecordIndex).HeSpacerCount = CInt(SharedData.ParseFloatOrZero(Me.CePsValveSpacerCombo.Text))
        UpdateClearanceLabels()
        Exit Sub
    End Sub

End Class
