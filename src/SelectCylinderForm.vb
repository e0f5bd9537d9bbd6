''' <summary>
''' Writes the chosen cylinder IDs into SharedData.Project.Cylinders(CylinderIndex). Both the
''' double-acting and steeple paths then reset that cylinder's valve and spacing values and close
''' the form.
''' </summary>
Public Class SelectCylinderForm
    ''' <summary>
    ''' Slot in SharedData.Project.Cylinders to edit. It must be set before the form loads,
    ''' because Load shows it and reads that slot's saved IDs.
    ''' </summary>
    Public CylinderIndex As Integer
    Private cylinderEndIndicator As Integer
    Dim daScrolling As Boolean 'used when scrolling DataGridView -- when the DA grid scrolls, the units grid above it scrolls automatically
    Dim heScrolling As Boolean 'used when scrolling DataGridView -- when the HE grid scrolls, the units grid above it scrolls automatically
    Dim ceScrolling As Boolean 'used when scrolling DataGridView -- when the CE grid scrolls, the units grid above it scrolls automatically
    Dim daResizing As Boolean 'used to synchronize the column widths in both the units and DA grids when resized
    Dim heResizing As Boolean 'used to synchronize the column widths in both the units and HE grids when resized
    Dim ceResizing As Boolean 'used to synchronize the column widths in both the units and CE grids when resized

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Only this button sets the shared flag True. Load resets it to False and the accept and
        ' blank paths leave it alone, so after the dialog closes it is True only when Cancel was
        ' used.
        SharedData.IsPrinting = True
        Me.Close()
    End Sub

    Private Sub frmSelectCylinder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j, k As Integer
        Dim DataSet As New DataSet
        Dim SQL As String
        Dim cmd As OleDb.OleDbDataAdapter
        Dim fConvert As Single
        Dim SteeplePressVar As Integer
        Dim SteeplePressID As Integer
        Dim UnitConverter As New UnitConversion.UnitConvert
        Dim TempDataSet As New DataSet

        ' Set before any psiG conversion below, so gauge pressures convert against the current
        ' atmospheric value.
        UnitConverter.AtmPressure = AppInfo.Analysis.PerformanceData.ucAtmPress.ReturnValue
        CylinderNumberLabel.Text = CylinderIndex

        'Turn on double buffering for all the grids
        SharedData.SetDoubleBuffered(gridHECyl, True)
        SharedData.SetDoubleBuffered(gridCECyl, True)
        SharedData.SetDoubleBuffered(gridDACylinders, True)

        'Reset the boolean variable that specifies whether a cylinder is being selected
        SharedData.IsPrinting = False

        'Display the selected Frame in the lblFrame label
        SQL = "SELECT Frames.FrameName FROM Frames WHERE Frames.FrameID = " & SharedData.Project.FrameSpec.SelectedFrameId
        cmd = New OleDb.OleDbDataAdapter(SQL, SharedData.Database)
        DataSet.Tables.Clear()
        cmd.Fill(DataSet, "Results")
        ' Rows(0) assumes the frame exists. An unknown frame ID leaves the table empty and this
        ' line throws.
        lblFrame.Text = DataSet.Tables("Results").Rows(0).Item(0)

        ' Each units grid gets its single row here, and the Item(i, 0) writes below need it.
        gridUnits1.Rows.Add(1)
        gridUnits2.Rows.Add(1)
        gridUnits3.Rows.Add(1)

        'Set the unit grids to uneditable, set the backgrounds to PeachPuff, and record the units
        With gridUnits1
            For i = 0 To .ColumnCount - 1
                .Item(i, 0).Style.BackColor = Color.PeachPuff
            Next i
            ' The labels use the same unit names passed as conversion targets below: InputLengthUnit
            ' for bore and InputPressureUnit for MAWP and RDP. Columns 4 and 5 are the clearance
            ' percentages.
            .Item(0, 0).Value = SharedData.InputLengthUnit
            .Item(1, 0).Value = SharedData.InputLengthUnit
            .Item(2, 0).Value = SharedData.InputPressureUnit
            .Item(3, 0).Value = SharedData.InputPressureUnit
            .Item(4, 0).Value = "%"
            .Item(5, 0).Value = "%"
        End With

        With gridUnits2
            For i = 0 To .ColumnCount - 1
                .Item(i, 0).Style.BackColor = Color.PeachPuff
            Next i
            .Item(0, 0).Value = SharedData.InputLengthUnit
            .Item(1, 0).Value = SharedData.InputLengthUnit
            .Item(2, 0).Value = SharedData.InputPressureUnit
            .Item(3, 0).Value = SharedData.InputPressureUnit
            .Item(4, 0).Value = "%"
            .Item(5, 0).Value = "%"
        End With

        With gridUnits3
            For i = 0 To .ColumnCount - 1
                .Item(i, 0).Style.BackColor = Color.PeachPuff
            Next i
            .Item(0, 0).Value = SharedData.InputLengthUnit
            .Item(1, 0).Value = SharedData.InputLengthUnit
            .Item(2, 0).Value = SharedData.InputPressureUnit
            .Item(3, 0).Value = SharedData.InputPressureUnit
            .Item(4, 0).Value = "%"
            .Item(5, 0).Value = "%"
        End With


        'searches through DB for double-acting cylinders in the selected frame 
        SQL = "SELECT Cylinders.[Bore Inch], Cylinders.[Flange Size Inch], Cylinders.[MAWP PSIG], Cylinders.[RDP PSIG], Cylinders.[CE Clear Min Prct], Cylinders.[HE Clear Min Prct], Cylinders.[Valves Per Corner], Cylinders.Material, Cylinders.Legacy, Cylinders.Cylinder_ID, Cylinders.DP_3_Availability FROM Cylinders INNER JOIN Frame_to_Cylinder ON Frame_to_Cylinder.Cylinder_ID = Cylinders.Cylinder_ID WHERE Frame_to_Cylinder.Frame_ID = " & SharedData.Project.FrameSpec.SelectedFrameId & " AND Cylinders.Design = 'DA' AND Cylinders.Use = Yes"
        ' The SELECT column order matches grid columns 0 to 10, since k indexes both the result
        ' row and the grid. Column 9 is Cylinder_ID (hidden) and 10 is DP_3_Availability.
        cmd = New OleDb.OleDbDataAdapter(SQL, SharedData.Database)
        DataSet.Tables.Clear()
        cmd.Fill(DataSet, "Results")

        With gridDACylinders
            .Columns(0).HeaderText = "Bore"
            .Columns(1).HeaderText = "Flange Size"
            .Columns(2).HeaderText = "MAWP"
            .Columns(3).HeaderText = "RDP"
            .Columns(4).HeaderText = "CE Clr Min"
            .Columns(5).HeaderText = "HE Clr Min"
            .Columns(6).HeaderText = "Valves Per Corner"
            .Columns(7).HeaderText = "Material"
            .Columns(8).HeaderText = "Legacy?"
            .Columns(10).HeaderText = "DP Type 3 Avail.?"

            'Cylinders table not empty
            If DataSet.Tables("Results").Rows.Count > 0 Then
                ' Rows.Add(n) adds n empty rows at once, so grid row j maps to result row j.
                .Rows.Add(DataSet.Tables("Results").Rows.Count)
                For j = 0 To .RowCount - 1
                    'Fill in rows & columns with values from database
                    'store the cylinder ID with the cylinder row
                    For k = 0 To .ColumnCount - 1
                        Select Case k
                            Case 0
                                'bore
                                fConvert = CSng(DataSet.Tables("Results").Rows(j).Item(k))
                                fConvert = UnitConverter.Convert(fConvert, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit)
                                ' "######0.000" keeps three decimals and at least one integer
                                ' digit. For example, 0.5 becomes "0.500" and 12.25 becomes
                                ' "12.250".
                                .Item(k, j).Value = Format(fConvert, "######0.000")
                            Case 2, 3
                                'mawp & rdp
                                fConvert = CSng(DataSet.Tables("Results").Rows(j).Item(k))
                                fConvert = UnitConverter.Convert(fConvert, UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit)
                                .Item(k, j).Value = Format(fConvert, "######0.000")
                            Case Else
                                ' Columns 9 and 10 also land here, so the hidden ID column holds
                                ' the cylinder ID as text.
                                .Item(k, j).Value = CStr(DataSet.Tables("Results").Rows(j).Item(k))

                        End Select
                    Next k
                Next j
            Else
                ' A blank row keeps Item(0, 0) valid for the CurrentCell line below. Its empty
                ' first cell later switches the dialog to the steeple tab.
                gridDACylinders.Rows.Add(1)

            End If
            ' Each width is a fraction of the grid width. At 980 pixels bore gets 78 and valves
            ' per corner 147, and the visible shares total 0.95. Hidden column 9 keeps its
            ' designer width.
            .Columns(0).Width = .Width * 0.08
            .Columns(1).Width = .Width * 0.08
            .Columns(2).Width = .Width * 0.1
            .Columns(3).Width = .Width * 0.08
            .Columns(4).Width = .Width * 0.07
            .Columns(5).Width = .Width * 0.07
            .Columns(6).Width = .Width * 0.15
            .Columns(7).Width = .Width * 0.1
            .Columns(8).Width = .Width * 0.07
            .Columns(10).Width = .Width * 0.15


            ' Widths are copied before the sync handlers are attached below, so these assignments
            ' do not start a sync.
            For i = 0 To .ColumnCount - 1
                gridUnits1.Columns(i).Width = .Columns(i).Width
            Next i

            ' SelectCylinder reads CurrentCell.RowIndex, so a current cell is set up front.
            gridDACylinders.CurrentCell = gridDACylinders.Item(0, 0)

        End With

        'Sync the column sizes of the DA grid and the Unit grid above it
        AddHandler gridUnits1.ColumnWidthChanged, AddressOf Me.SyncUnitsDAColumns
        AddHandler gridDACylinders.ColumnWidthChanged, AddressOf Me.SyncUnitsDAColumns


        ' Ordered by the inboard reference so all steeples sharing a crank-end cylinder arrive
        ' next to each other for the duplicate check below.
        SQL = "SELECT Steeple_Cylinders.[Cylinder_Ref OutBoard], Steeple_Cylinders.Cylinder_Ref_InBoard, Steeple_Cylinders.Steeple_ID FROM Steeple_Cylinders INNER JOIN Frame_to_Steeple ON Steeple_Cylinders.Steeple_ID = Frame_to_Steeple.Steeple_ID WHERE Frame_to_Steeple.Frame_ID = " & SharedData.Project.FrameSpec.SelectedFrameId & " ORDER BY Steeple_Cylinders.Cylinder_Ref_InBoard"
        cmd = New OleDb.OleDbDataAdapter(SQL, SharedData.Database)
        DataSet.Tables.Clear()
        cmd.Fill(DataSet, "Results")

        ' Row counter for the CE grid. It starts at -1 so the first added row is 0.
        k = -1

        'copy the column headers and widths of the DA grid to the CE grid
        With gridCECyl
            .Columns(0).HeaderText = gridDACylinders.Columns(0).HeaderText
            .Columns(1).HeaderText = gridDACylinders.Columns(1).HeaderText
            .Columns(2).HeaderText = gridDACylinders.Columns(2).HeaderText
            .Columns(3).HeaderText = gridDACylinders.Columns(3).HeaderText
            .Columns(4).HeaderText = gridDACylinders.Columns(4).HeaderText
            .Columns(5).HeaderText = gridDACylinders.Columns(5).HeaderText
            .Columns(6).HeaderText = gridDACylinders.Columns(6).HeaderText
            .Columns(7).HeaderText = gridDACylinders.Columns(7).HeaderText
            .Columns(8).HeaderText = gridDACylinders.Columns(8).HeaderText
            ' CE and HE grids carry two hidden ID columns at 9 and 10, so DA column 10 maps to
            ' column 11 here.
            .Columns(11).HeaderText = gridDACylinders.Columns(10).HeaderText

            .Columns(0).Width = gridDACylinders.Columns(0).Width
            .Columns(1).Width = gridDACylinders.Columns(1).Width
            .Columns(2).Width = gridDACylinders.Columns(2).Width
            .Columns(3).Width = gridDACylinders.Columns(3).Width
            .Columns(4).Width = gridDACylinders.Columns(4).Width
            .Columns(5).Width = gridDACylinders.Columns(5).Width
            .Columns(6).Width = gridDACylinders.Columns(6).Width
            .Columns(7).Width = gridDACylinders.Columns(7).Width
            .Columns(8).Width = gridDACylinders.Columns(8).Width
            .Columns(11).Width = gridDACylinders.Columns(10).Width

            For i = 0 To .ColumnCount - 1
                gridUnits3.Columns(i).Width = .Columns(i).Width
            Next i
        End With

        'Sync the column sizes of the CE grid and the Unit grid above it
        AddHandler gridUnits3.ColumnWidthChanged, AddressOf Me.SyncUnitsCEColumns
        AddHandler gridCECyl.ColumnWidthChanged, AddressOf Me.SyncUnitsCEColumns

        ' Sentinel for no crank-end cylinder seen yet. A reference equal to 0 would be treated as
        ' already added.
        SteeplePressID = 0

        If DataSet.Tables("Results").Rows.Count > 0 Then

            For i = 0 To DataSet.Tables("Results").Rows.Count - 1
                'If the crank end cylinder was already added, then skip to the next value
                If DataSet.Tables("Results").Rows(i).Item(1) <> SteeplePressID Then
                    ' Item(1) is the inboard reference and Item(2) the steeple ID. The first
                    ' steeple row seen for a crank-end cylinder supplies the steeple ID stored in
                    ' column 9.
                    SteeplePressID = DataSet.Tables("Results").Rows(i).Item(1)
                    SteeplePressVar = DataSet.Tables("Results").Rows(i).Item(2)

                    SQL = "SELECT Cylinders.[Bore Inch], Cylinders.[Flange Size Inch], Cylinders.[MAWP PSIG], Cylinders.[RDP PSIG], Cylinders.[CE Clear Min Prct], Cylinders.[HE Clear Min Prct], Cylinders.[Valves Per Corner], Cylinders.Material, Cylinders.Legacy, Cylinders.Cylinder_ID, Cylinders.DP_3_Availability FROM Cylinders WHERE Cylinders.Cylinder_ID = " & SteeplePressID & " AND Cylinders.Use = Yes"
                    cmd = New OleDb.OleDbDataAdapter(SQL, SharedData.Database)
                    ' Fill adds rows to an existing "Results" table, so it is cleared to keep
                    ' Rows(0) as this cylinder. On the first pass the table does not exist yet.
                    If i > 0 Then
                        TempDataSet.Tables.Clear()
                    End If

                    cmd.Fill(TempDataSet, "Results")

                    If TempDataSet.Tables("Results").Rows.Count > 0 Then
                        ' Advances only when the cylinder exists with Use = Yes, so k stays the
                        ' index of the last row added even when references are skipped. Example:
                        ' inboard references 5, 5, 7 give CE rows 0 and 1.
                        k += 1
                        'add new row
                        With gridCECyl
                            .Rows.Add()
                            ' Only data columns 0 to 8 come from the cylinder query. Columns 9 to
                            ' 11 are filled from the steeple row and the DP flag below.
                            For j = 0 To 8
                                'Fill in rows & columns with values from database
                                Select Case j
                                    Case 0
                                        fConvert = CSng(TempDataSet.Tables("Results").Rows(0).Item(j))
                                        fConvert = UnitConverter.Convert(fConvert, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit)
                                        .Item(j, k).Value = Format(fConvert, "######0.000")
                                    Case 2, 3   'mawp & rdp
                                        fConvert = CSng(TempDataSet.Tables("Results").Rows(0).Item(j))
                                        fConvert = UnitConverter.Convert(fConvert, UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit)
                                        .Item(j, k).Value = Format(fConvert, "######0.000")

                                    Case Else
                                        .Item(j, k).Value = CStr(TempDataSet.Tables("Results").Rows(0).Item(j))
                                End Select
                            Next j

                            'store the steeple ID and the cylinder ID with the cylinder row
                            .Item(9, k).Value = DataSet.Tables("Results").Rows(i).Item(2)
                            ' Column 10 is the crank-end cylinder ID. FindHECyl reads it to find
                            ' matching steeples, SelectCylinder stores it as CeCylinderId, and the
                            ' pre-selection search reaches it as ColumnCount - 2.
                            .Item(10, k).Value = DataSet.Tables("Results").Rows(i).Item(1)
                            ' Item(10) of the cylinder query is DP_3_Availability.
                            .Item(11, k).Value = TempDataSet.Tables("Results").Rows(0).Item(10)

                        End With 'end gridCECyl


                    End If 'end if temp dataset has rows
                End If
            Next i


        End If
        If gridCECyl.Rows.Count = 0 Then 'No steeple cylinders for this frame, or none of them in use
            ' Placeholder rows keep gridCECyl.Item(0, 0) valid when the current cell is set below.
            gridCECyl.Rows.Add(1)
            gridHECyl.Rows.Add(1)
        End If

        'copy the column headers and widths of the DA grid to the HE grid
        With gridHECyl
            .Columns(0).HeaderText = gridDACylinders.Columns(0).HeaderText
            .Columns(1).HeaderText = gridDACylinders.Columns(1).HeaderText
            .Columns(2).HeaderText = gridDACylinders.Columns(2).HeaderText
            .Columns(3).HeaderText = gridDACylinders.Columns(3).HeaderText
            .Columns(4).HeaderText = gridDACylinders.Columns(4).HeaderText
            .Columns(5).HeaderText = gridDACylinders.Columns(5).HeaderText
            .Columns(6).HeaderText = gridDACylinders.Columns(6).HeaderText
            .Columns(7).HeaderText = gridDACylinders.Columns(7).HeaderText
            .Columns(8).HeaderText = gridDACylinders.Columns(8).HeaderText
            .Columns(11).HeaderText = gridDACylinders.Columns(10).HeaderText

            .Columns(0).Width = gridDACylinders.Columns(0).Width
            .Columns(1).Width = gridDACylinders.Columns(1).Width
            .Columns(2).Width = gridDACylinders.Columns(2).Width
            .Columns(3).Width = gridDACylinders.Columns(3).Width
            .Columns(4).Width = gridDACylinders.Columns(4).Width
            .Columns(5).Width = gridDACylinders.Columns(5).Width
            .Columns(6).Width = gridDACylinders.Columns(6).Width
            .Columns(7).Width = gridDACylinders.Columns(7).Width
            .Columns(8).Width = gridDACylinders.Columns(8).Width
            .Columns(11).Width = gridDACylinders.Columns(10).Width

            For i = 0 To .ColumnCount - 1
                gridUnits2.Columns(i).Width = .Columns(i).Width
            Next i
        End With

        'Sync the column sizes of the HE grid and the Unit grid above it
        AddHandler gridUnits2.ColumnWidthChanged, AddressOf Me.SyncUnitsHEColumns
        AddHandler gridHECyl.ColumnWidthChanged, AddressOf Me.SyncUnitsHEColumns

        'set focus to the first cylinder to force cell click event
        gridCECyl.CurrentCell = gridCECyl.Item(0, 0)

        'Fill the HE grid for the selected CE cylinder
        FindHECyl()

        'Sort the grid in ascending order
        gridDACylinders.Sort(gridDACylinders.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        'Update the grid selection to display the currently selected cylinder
        'First look to see if a cylinder has been selected
        If SharedData.Project.Cylinders(CylinderIndex).CeCylinderId > 0 Then
            ' A double-acting pick stores the same ID at both ends, so differing IDs mean a
            ' steeple pair was saved.
            If SharedData.Project.Cylinders(CylinderIndex).HeCylinderId <> SharedData.Project.Cylinders(CylinderIndex).CeCylinderId Then
                'Steeple cylinder
                tabCyls.SelectedIndex = 1

                'find the matching Cylinder in the CECyl grid
                j = gridCECyl.Rows.Count - 1

                For i = 0 To j
                    ' ColumnCount - 2 is column 10, the crank-end cylinder ID. Adding a column
                    ' after it would break this lookup.
                    If gridCECyl.Item(gridCECyl.ColumnCount - 2, i).Value = SharedData.Project.Cylinders(CylinderIndex).CeCylinderId Then
                        'select the current cylinder in the CECyl Grid
                        gridCECyl.CurrentCell = gridCECyl.Item(0, i)
                        Exit For
                    End If
                Next i

                ' Setting CurrentCell from code does not raise CellClick, so the HE grid is
                ' refilled here for the crank-end row just selected before it is searched.
                FindHECyl()

                'find the matching Cylinder in the HECyl grid
                j = gridHECyl.Rows.Count - 1

                For i = 0 To j
                    If gridHECyl.Item(gridHECyl.ColumnCount - 2, i).Value = SharedData.Project.Cylinders(CylinderIndex).HeCylinderId Then
                        'select the current cylinder in the HECyl Grid
                        gridHECyl.CurrentCell = gridHECyl.Item(0, i)
                        Exit For
                    End If
                Next i

            Else
                'Double-Acting cylinder
                j = gridDACylinders.RowCount - 1

                For i = 0 To j
                    ' In the DA grid ColumnCount - 2 is column 9, the hidden Cylinder_ID.
                    If gridDACylinders.Item(gridDACylinders.ColumnCount - 2, i).Value = SharedData.Project.Cylinders(CylinderIndex).HeCylinderId Then
                        'select the current cylinder in the DA Grid
                        gridDACylinders.CurrentCell = gridDACylinders.Item(0, i)
                        Exit For
                    End If
                Next i

            End If
        End If

        ' Runs after the pre-selection, so a frame with no double-acting cylinders always opens on
        ' the steeple tab.
        If CStr(gridDACylinders.Item(0, 0).Value) = "" Then
            tabCyls.SelectedIndex = 1
        End If

    End Sub

    Private Sub ScrollDAScroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gridUnits1.Scroll, gridDACylinders.Scroll
        'This subroutine updates the horizontal scroll bar for both the units grid and the DA grid

        'First check and see if one of the gridDACyl or gridUnits1 scrollbars is currently being modified, thus calling this sub
        If daScrolling = False Then
            ' Assigning HorizontalScrollingOffset can raise Scroll on the other grid. The flag
            ' makes that nested call return at once instead of bouncing between the two grids.
            daScrolling = True

            If sender Is gridDACylinders Then
                gridUnits1.HorizontalScrollingOffset = gridDACylinders.HorizontalScrollingOffset
            Else
                gridDACylinders.HorizontalScrollingOffset = gridUnits1.HorizontalScrollingOffset
            End If

            daScrolling = False
        End If
    End Sub

    Private Sub ScrollHEScroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gridUnits2.Scroll, gridHECyl.Scroll
        If heScrolling = False Then
            heScrolling = True

            If sender Is gridHECyl Then
                gridUnits2.HorizontalScrollingOffset = gridHECyl.HorizontalScrollingOffset
            Else
                gridHECyl.HorizontalScrollingOffset = gridUnits2.HorizontalScrollingOffset
            End If

            heScrolling = False
        End If
    End Sub

    Private Sub ScrollCEScroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gridUnits3.Scroll, gridCECyl.Scroll
        If ceScrolling = False Then
            ceScrolling = True

            If sender Is gridCECyl Then
                gridUnits3.HorizontalScrollingOffset = gridCECyl.HorizontalScrollingOffset
            Else
                gridCECyl.HorizontalScrollingOffset = gridUnits3.HorizontalScrollingOffset
            End If

            ceScrolling = False
        End If
    End Sub

    Private Sub SyncUnitsDAColumns(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' subroutine syncs the column widths of the DA grid and the Units grid above it
        If daResizing = False Then
            ' Setting a column Width raises ColumnWidthChanged for every column copied. The flag
            ' makes those nested calls return instead of copying back.
            daResizing = True
            Dim i As Integer

            'Copy the widths from whichever of gridUnits1 or gridDA was resized
            If sender Is gridUnits1 Then
                ' Both grids must have the same column count (11 here), since each is indexed by
                ' the units grid's count.
                For i = 0 To gridUnits1.ColumnCount - 1
                    gridDACylinders.Columns(i).Width = gridUnits1.Columns(i).Width
                Next i
            Else
                For i = 0 To gridUnits1.ColumnCount - 1
                    gridUnits1.Columns(i).Width = gridDACylinders.Columns(i).Width
                Next i
            End If

            daResizing = False
        End If
    End Sub

    Private Sub SyncUnitsHEColumns(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' subroutine syncs the column widths of the HE grid and the Units grid above it
        If heResizing = False Then
            heResizing = True
            Dim i As Integer

            'Copy the widths from whichever of gridUnits2 or gridHECyl was resized
            If sender Is gridUnits2 Then
                ' Both grids have 12 columns, and the loop relies on the counts matching.
                For i = 0 To gridUnits2.ColumnCount - 1
                    gridHECyl.Columns(i).Width = gridUnits2.Columns(i).Width
                Next i
            Else
                For i = 0 To gridUnits2.ColumnCount - 1
                    gridUnits2.Columns(i).Width = gridHECyl.Columns(i).Width
                Next i
            End If

            heResizing = False
        End If
    End Sub

    Private Sub SyncUnitsCEColumns(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' subroutine syncs the column widths of the CE grid and the Units grid above it
        If ceResizing = False Then
            ceResizing = True
            Dim i As Integer

            'Copy the widths from whichever of gridUnits3 or gridCECyl was resized
            If sender Is gridUnits3 Then
                ' Both grids have 12 columns, and the loop relies on the counts matching.
                For i = 0 To gridUnits3.ColumnCount - 1
                    gridCECyl.Columns(i).Width = gridUnits3.Columns(i).Width
                Next i
            Else
                For i = 0 To gridUnits3.ColumnCount - 1
                    gridUnits3.Columns(i).Width = gridCECyl.Columns(i).Width
                Next i
            End If

            ceResizing = False
        End If
    End Sub

    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        SelectCylinder()
    End Sub

    Private Sub SelectCylinder()
        'takes the selected cylinder from the cylinder
        'selection form & puts all relevant data into the current cylinder
        'index.
        Dim i As Integer
        Dim MsgBox As New ACI_Message_Box.ACIMsgBox
        Dim strMessage As String

        'user is entering Double-Acting cylinder
        If tabCyls.SelectedIndex = 0 Then 'double-acting page on the Tab Control is on top

            If gridDACylinders.Item(10, gridDACylinders.CurrentCell.RowIndex).Value = False Then
                For i = 1 To SharedData.Project.Cylinders.Count() - 1
                    If SharedData.Project.Cylinders(i).DistancePieceType Then
                        'Do nothing
                    End If
                Next i

            End If

            'If DA is selected, then set the values for both cylinders, (fake out the HE and CE cylinder fro DA cylinders)
            SharedData.Project.Cylinders(CylinderIndex).CeCylinderId = gridDACylinders.Item(9, gridDACylinders.CurrentCell.RowIndex).Value
            ' A double-acting cylinder gets the same ID at both ends. Load relies on this equality
            ' to tell the two kinds apart.
            SharedData.Project.Cylinders(CylinderIndex).HeCylinderId = SharedData.Project.Cylinders(CylinderIndex).CeCylinderId
            SharedData.Project.Cylinders(CylinderIndex).CeStage = SharedData.Project.Cylinders(CylinderIndex).HeStage
            ' -1 marks a double-acting pick. A steeple pick stores its steeple ID in this field
            ' instead.
            SharedData.Project.Cylinders(CylinderIndex).ActiveValve = -1
        Else ' user is entering Steeple cylinder
            'Check to see if there are valid entries in both the HECyl and CECyl Grids
            If gridHECyl.CurrentCell Is Nothing Or gridCECyl.CurrentCell Is Nothing Then 'if there is no selected cell in the either gridHECyl or gridCECyl
                'One or both of the Grids isn't populated with Steeple Cylinders
                strMessage = SharedData.Translations.GetString("sNoHECECylsSel")
                ' CurrentCell is Nothing when a grid has no rows, for example when no head end
                ' matches the chosen crank end. The dialog stays open.
                MsgBox.Display(strMessage, 0, "Fabrikam Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                Exit Sub
            End If

            'Set the current cylinder equal to the cylinder values in the gridHECyl and gridCECyl data grids
            'set cylinder reference equal to HE cylinder
            SharedData.Project.Cylinders(CylinderIndex).HeCylinderId = gridHECyl.Item(10, gridHECyl.CurrentCell.RowIndex).Value
            'set cylinder reference equal to CE cylinder
            SharedData.Project.Cylinders(CylinderIndex).CeCylinderId = gridCECyl.Item(10, gridCECyl.CurrentCell.RowIndex).Value
            'set steeple_id
            SharedData.Project.Cylinders(CylinderIndex).ActiveValve = gridHECyl.Item(9, gridHECyl.CurrentCell.RowIndex).Value
        End If

        Call Select_Cylinder_Parameters()
    End Sub

    Private Sub Select_Cylinder_Parameters()
        'Called by SelectCylinder and by ClearCylinder
        Dim i As Integer

        ' Zero stages are raised to 1 before valves are loaded, and nonzero values are kept. For a
        ' double-acting pick CeStage was just copied from HeStage, so a 0 there ends as 1 in
        ' both.
        If SharedData.Project.Cylinders(CylinderIndex).HeStage = 0 Then
            SharedData.Project.Cylinders(CylinderIndex).HeStage = 1
        End If
        'Sets the number of valves per corner to 1 if the number of valves per corner was previously undefined
        If SharedData.Project.Cylinders(CylinderIndex).CeStage = 0 Then
            SharedData.Project.Cylinders(CylinderIndex).CeStage = 1
        End If
        'assign all data for CE cylinder
        With SharedData.Project.Cylinders(CylinderIndex)
            ' A zero ID skips this block, so a blank cylinder gets only the shared resets below.
            ' For a double-acting cylinder both blocks run with the same ID, crank end first.
            If .CeCylinderId <> 0 Then 'CE cylinder
                Call SharedData.LoadCylinderValves(.CeCylinderId, .CePsValveId, .CePdValveId)
                .PdValveStates(1) = .PdValveStates(0)
                .ClearanceCount = 0
                .TopSpacings(0) = 0
                .TopSpacings(1) = 0
                .TopSpacings(2) = 0
                .BottomSpacings(0) = 0
                .BottomSpacings(1) = 0
                .BottomSpacings(2) = 0
            End If
            'assign all data for HE cylinder
            If .HeCylinderId <> 0 Then 'HE Cyl
                Call SharedData.LoadCylinderValves(.HeCylinderId, .HePsValveId, .HePdValveId)
                .PsValveStates(1) = .PsValveStates(0)
                .SetCount = 0
                .OffsetCount = 0
                .LeftSpacings(0) = 0
                .LeftSpacings(1) = 0
                .LeftSpacings(2) = 0
                .RightSpacings(0) = 0
                .RightSpacings(1) = 0
                .RightSpacings(2) = 0
                ' A negative indicator leaves no stage selected (-1). Otherwise stage 0 is
                ' selected.
                If cylinderEndIndicator < 0 Then
                    .SelectedStage = -1
                Else
                    .SelectedStage = 0
                End If
            End If

            'assign data for ALL cylinders ***empty cylinder as well***
            .HeClearanceAdjust = 0
            ' These resets run on every path, including a blank cylinder.
            .CeClearanceAdjust = 0
            .HeSpacerCount = 0
            .CeSpacerCount = 0
            .HeSpacerSize = 0
            .HeClearanceAdjust = 0
            'copy the value from the first other cylinder that has an HE cylinder selected
            For i = 1 To 6
                ' Slots 1 to 6 are scanned, and the first other slot with a head-end cylinder
                ' supplies DistancePieceType. For example, editing slot 3 while slots 1 and 2 are set
                ' copies from slot 1. With none set, DistancePieceType is left as it was.
                If SharedData.Project.Cylinders(i).HeCylinderId > 0 And i <> CylinderIndex Then
                    SharedData.Project.Cylinders(CylinderIndex).DistancePieceType = SharedData.Project.Cylinders(i).DistancePieceType
                    Exit For
                End If
            Next i
        End With

        ' Closing here means both Accept and Blank Cylinder end the dialog, with IsPrinting left
        ' False.
        Me.Close()

    End Sub


    ''' <summary>
    ''' Rebuilds the HE grid from every steeple whose inboard reference equals column 10 of the
    ''' current CE row.
    ''' </summary>
    Private Sub FindHECyl()
        'This is a function that takes the crank end cylinder selection in the CE grid
        'and refreshes the values in the HE grid.

        Dim i, j, k, CylNumber, SteeplePressVar, HECylID As Integer
        Dim fConvert As Single
        Dim UnitConverter As New UnitConversion.UnitConvert
        Dim SQL As String
        Dim cmd As OleDb.OleDbDataAdapter
        Dim TempDataSet As New DataSet
        Dim DataSet As New DataSet

        UnitConverter.AtmPressure = AppInfo.Analysis.PerformanceData.ucAtmPress.ReturnValue


        'check to see if CE grid is empty during loading
        If gridCECyl.CurrentCell.RowIndex >= 0 Then

            ' Cleared first so repeated CE clicks do not stack rows.
            gridHECyl.Rows.Clear()

            'the cylinder ID of the selected CE cylinder
            SteeplePressVar = gridCECyl.Item(10, gridCECyl.CurrentCell.RowIndex).Value

            SQL = "SELECT Steeple_Cylinders.[Cylinder_Ref OutBoard], Steeple_Cylinders.Cylinder_Ref_InBoard, Steeple_Cylinders.Steeple_ID FROM Steeple_Cylinders"
            cmd = New OleDb.OleDbDataAdapter(SQL, SharedData.Database)
            TempDataSet.Tables.Clear()
            cmd.Fill(TempDataSet, "Results")

            k = -1
            For j = 0 To TempDataSet.Tables("Results").Rows.Count - 1
                'the inboard cylinder reference of this steeple
                CylNumber = TempDataSet.Tables("Results").Rows(j).Item(1)
                If CylNumber = SteeplePressVar Then
                    'the cylinder ID of the HE cylinder
                    HECylID = TempDataSet.Tables("Results").Rows(j).Item(0)

                    SQL = "SELECT Cylinders.[Bore Inch], Cylinders.[Flange Size Inch], Cylinders.[MAWP PSIG], Cylinders.[RDP PSIG], Cylinders.[CE Clear Min Prct], Cylinders.[HE Clear Min Prct], Cylinders.[Valves Per Corner], Cylinders.Material, Cylinders.Legacy, Cylinders.Cylinder_ID, Cylinders.DP_3_Availability FROM Cylinders WHERE Cylinders.Cylinder_ID = " & HECylID & " AND Cylinders.Use = Yes"
                    cmd = New OleDb.OleDbDataAdapter(SQL, SharedData.Database)
                    ' Same rule as in Load: clearing keeps Rows(0) as the cylinder just queried,
                    ' since Fill adds to an existing table.
                    If j > 0 Then
                        DataSet.Tables.Clear()
                    End If
                    cmd.Fill(DataSet, "Results")

                    'Load data from the HE cylinder into the grid
                    If DataSet.Tables("Results").Rows.Count > 0 Then
                        k += 1
                        'add new row
                        With gridHECyl
                            .Rows.Add()
                            For i = 0 To 8
                                'Fill in rows & columns with values from database
                                Select Case i
                                    Case 0
                                        fConvert = CSng(DataSet.Tables("Results").Rows(0).Item(i))
                                        fConvert = UnitConverter.Convert(fConvert, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit)
                                        .Item(i, k).Value = Format(fConvert, "######0.000")
                                    Case 2, 3
                                        fConvert = CSng(DataSet.Tables("Results").Rows(0).Item(i))
                                        fConvert = UnitConverter.Convert(fConvert, UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit)
                                        .Item(i, k).Value = Format(fConvert, "######0.000")
                                    Case Else
                                        .Item(i, k).Value = CStr(DataSet.Tables("Results").Rows(0).Item(i))
                                End Select
                            Next i
                            'store the steeple ID and the cylinder ID with the cylinder row
                            .Item(9, k).Value = TempDataSet.Tables("Results").Rows(j).Item(2)
                            ' Column 10 is the outboard cylinder ID, which SelectCylinder stores
                            ' as HeCylinderId.
                            .Item(10, k).Value = TempDataSet.Tables("Results").Rows(j).Item(0)

                            .Item(11, k).Value = DataSet.Tables("Results").Rows(0).Item(10)

                        End With
                    End If 'end if dataset has rows
                End If

            Next j
            'Sort the grid
            gridHECyl.Sort(gridHECyl.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            ' Both grids are re-sorted by bore on every refresh.
            gridCECyl.Sort(gridCECyl.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        End If 'end is there is a current cell
    End Sub

    Private Sub ClearCylinder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlankCyl.Click
        ' If the reset leaves both IDs at zero, Select_Cylinder_Parameters applies only the shared
        ' resets and then closes the form.
        SharedData.ResetCylinder(CylinderIndex)
        Select_Cylinder_Parameters()
    End Sub

    Private Sub gridCECyl_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridCECyl.CellClick
        FindHECyl()
    End Sub

    Private Sub gridCECyl_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridCECyl.CellDoubleClick, gridHECyl.CellDoubleClick
        ' All the code that happens when selecting a cylinder will occur here.
        If e.RowIndex >= 0 Then
            ' RowIndex is -1 for a header double-click, which does not select.
            SelectCylinder()
        End If
    End Sub

    Private Sub gridDACylinders_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridDACylinders.CellDoubleClick
        ' All the code that happens when selecting a cylinder will occur here.
        If e.RowIndex >= 0 Then
            SelectCylinder()
        End If
    End Sub
End Class
