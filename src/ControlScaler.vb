Option Infer On

Public Class ControlScaler

    Private Structure ChildLayout
        Dim Widths() As Integer ' Column Width
        Dim Heights() As Integer ' Rows Height
        Dim ColumnFontSizes() As Single ' Font Size
    End Structure

    Dim originalLocations() As Point
    Dim originalFontSizes() As Single
    Dim originalSizes() As Size
    Dim controlNames() As String
    Dim childLayouts() As ChildLayout
    Public OriginalWidth As Integer 'Save form size for later calls of "ScaleForm"
    Public OriginalHeight As Integer
    Dim controlIndex As Integer    'Total control number
    Dim aspectRatio As Single
    Dim newWidth As Integer
    Dim newHeight As Integer
    Dim reservedSizes() As Size
    Dim reservedLocations() As Point

    ''' <summary>
    ''' This must be called once before ScaleForm, while the form is at its designed size. Every
    ''' later scale is measured from this state.
    ''' </summary>
    Public Sub CaptureFormSize(ByVal form As Form)
        aspectRatio = CSng(form.Height / form.Width)
        OriginalWidth = form.Width
        OriginalHeight = form.Height
        controlIndex = -1
        SaveControlLayout(form)
    End Sub

    Private Sub SaveControlLayout(ByVal parent As Control)  'Save the positions, sizes, and fonts
        'Save original coordinates of all controls
        Dim controlType As Type
        For i As Integer = 0 To parent.Controls.Count - 1
            controlType = parent.Controls(i).GetType
            controlIndex += 1
            ReDim Preserve originalLocations(controlIndex)
            ReDim Preserve originalSizes(controlIndex)
            ReDim Preserve originalFontSizes(controlIndex)
            ReDim Preserve childLayouts(controlIndex)
            ReDim Preserve controlNames(controlIndex)
            ReDim Preserve reservedLocations(controlIndex)
            ReDim Preserve reservedSizes(controlIndex)

            originalLocations(controlIndex) = parent.Controls(i).Location
            originalSizes(controlIndex) = parent.Controls(i).Size
            controlNames(controlIndex) = parent.Controls(i).Name

            Select Case controlType
                Case GetType(UnitConversion.UnitConvert)
                    Dim unitControl As UnitConversion.UnitConvert = CType(parent.Controls(i), UnitConversion.UnitConvert)
                    originalFontSizes(controlIndex) = unitControl.ControlFont.Size
                Case GetType(TabControl)
                    Dim tabs As TabControl = CType(parent.Controls(i), TabControl)
                    ' Only index 0 is used, to hold the tab ItemSize.
                    ReDim Preserve childLayouts(controlIndex).Widths(1)       'For Column Width
                    ReDim Preserve childLayouts(controlIndex).Heights(1)       'For Rows Height
                    childLayouts(controlIndex).Widths(0) = tabs.ItemSize.Width
                    childLayouts(controlIndex).Heights(0) = tabs.ItemSize.Height
                    originalFontSizes(controlIndex) = tabs.Font.Size
                Case GetType(DataGridView)
                    Dim grid As DataGridView = CType(parent.Controls(i), DataGridView)
                    ' The arrays get one slot more than ColumnCount and RowCount; only indexes
                    ' below those counts are filled.
                    ReDim Preserve childLayouts(controlIndex).Widths(grid.ColumnCount)       'For Column Width
                    ReDim Preserve childLayouts(controlIndex).Heights(grid.RowCount)     'For Rows Height
                    ReDim Preserve childLayouts(controlIndex).ColumnFontSizes(grid.ColumnCount)     'For Font Size

                    originalFontSizes(controlIndex) = grid.ColumnHeadersDefaultCellStyle.Font.Size
                    For j As Integer = 0 To grid.ColumnCount - 1
                        childLayouts(controlIndex).Widths(j) = grid.Columns(j).Width
                        If grid.Columns(j).DefaultCellStyle.Font Is Nothing Then
                            childLayouts(controlIndex).ColumnFontSizes(j) = grid.DefaultCellStyle.Font.Size 'Use whatever is in default
                        Else
                            childLayouts(controlIndex).ColumnFontSizes(j) = grid.Columns(j).DefaultCellStyle.Font.Size
                        End If
                    Next
                    For j As Integer = 0 To grid.RowCount - 1
                        childLayouts(controlIndex).Heights(j) = grid.Rows(j).Height
                    Next
                Case Else
                    originalFontSizes(controlIndex) = parent.Controls(i).Font.Size
            End Select

            ' Children of UnitConvert are not recorded, so ResizeControls must also skip them.
            If parent.Controls(i).Controls.Count > 0 Then
                If Not controlType Is GetType(UnitConversion.UnitConvert) Then
                    SaveControlLayout(parent.Controls(i))
                End If
            End If
        Next
    End Sub

    Public Sub ScaleForm(ByVal form As Form, ByVal multiplier As Single)       'Resize all controls, provide a multiplier
        ' The index is reset so this walk reads the arrays from the first control recorded by
        ' CaptureFormSize.
        controlIndex = -1      'Total control number
        Dim wasAutoSize As Boolean = form.AutoSize

        ' AutoSize is turned off so that the Height and Width set below take effect; the old value
        ' is restored at the end.
        form.AutoSize = False  'Step 1 required for resizing all controls
        SettleControls(form)     'Step 2

        ' The form is hidden while every control is moved and resized.
        form.Visible = False
        form.Height = CInt(OriginalHeight * multiplier)
        form.Width = CInt(OriginalWidth * multiplier)
        ' These are read back from the form rather than computed, so the ratios follow the size
        ' the form actually took.
        newHeight = form.Height
        newWidth = form.Width

        ResizeControls(form)  'Step 4

        form.Visible = True
        form.AutoSize = wasAutoSize     'Configure AutoSize back to what it was

    End Sub

    ''' <summary>
    ''' Returns the size of the first control with this name, or an empty Size when none matches.
    ''' </summary>
    Public Function GetSizeByName(ByVal controlName As String) As Size          'Return control's original size based upon its name at the time of being registered (only working for controls that exist at the beginning of form object)
        For i = 0 To controlNames.Count - 1
            If controlNames(i) = controlName Then Return originalSizes(i)
        Next
    End Function

    ''' <summary>
    ''' Returns the location of the first control with this name, or Point(0, 0) when none matches.
    ''' </summary>
    Public Function GetLocationByName(ByVal controlName As String) As Point          'Return control's original location based upon its name at the time of being registered (only working for controls that exist at the beginning of form object)
        For i = 0 To controlNames.Count - 1
            If controlNames(i) = controlName Then Return originalLocations(i)
        Next
    End Function

    Private Sub SettleControls(ByVal parent As Control)        'Make controls' location and size settled to their designer ideal values
        For i As Integer = 0 To parent.Controls.Count - 1
            Select Case parent.Controls(i).GetType
                Case GetType(DataGridView)
                    ' This commits any pending cell edit before the grid is resized.
                    CType(parent.Controls(i), DataGridView).EndEdit()
                Case GetType(TextBox)
                    Dim box As TextBox = CType(parent.Controls(i), TextBox)
                    box.Enabled = False
                    box.Enabled = True
                Case Else
                    ' Only containers of other types are searched for grids and text boxes.
                    If parent.Controls(i).Controls.Count > 0 Then
                        SettleControls(parent.Controls(i))
                    End If
            End Select
        Next
    End Sub

    Private Sub ResizeControls(ByVal parent As Control)       'Resize all controls to new size provided in the "ScaleForm" sub
        ' This exits when CaptureFormSize has not run or recorded a zero height.
        If (OriginalHeight = 0) Then Exit Sub
        Dim heightRatio As Single = CSng(newHeight / OriginalHeight)     'New height based on original form
        Dim widthRatio As Single = CSng(newWidth / OriginalWidth)     'New width based on original form
        Dim unitControl As UnitConversion.UnitConvert
        Dim fontSize As Single
        Dim controlType As Type
        For i As Integer = 0 To parent.Controls.Count - 1
            controlType = parent.Controls(i).GetType
            ' This index must advance in the same depth-first order as SaveControlLayout. Controls
            ' added, removed or reordered after CaptureFormSize pair a control with another
            ' control's saved values.
            controlIndex += 1
            ' Font scales by whichever of the two ratios is smaller in magnitude, so text fits in
            ' both directions. For a form going from 800x600 to 1200x600, the ratio is 1.0 and a 9
            ' pt font stays 9. Math.Round rounds halves to even, so 9 x 1.5 = 13.5 gives 14.
            ' Results below 4 are raised to 4.
            fontSize = CSng(Math.Max(4, Math.Round(originalFontSizes(controlIndex) * IIf(Math.Abs(heightRatio) < Math.Abs(widthRatio), heightRatio, widthRatio), 0)))         'Always maintain a font size of at least 4!!
            ' Positions scale per axis. X = 100 on a form going from 800 to 1200 wide becomes 150.
            parent.Controls(i).Location = New Point(CInt(newWidth / OriginalWidth * originalLocations(controlIndex).X), CInt(newHeight / OriginalHeight * originalLocations(controlIndex).Y))
            parent.Controls(i).Size = New Size(CInt(newWidth / OriginalWidth * originalSizes(controlIndex).Width), CInt(newHeight / OriginalHeight * originalSizes(controlIndex).Height))

            Select Case controlType
                Case GetType(UnitConversion.UnitConvert)
                    unitControl = CType(parent.Controls(i), UnitConversion.UnitConvert)
                    unitControl.ControlFont = New Font(unitControl.ControlFont.Name, fontSize, unitControl.ControlFont.Style)
                Case GetType(DataGridView)
                    Dim grid As DataGridView = CType(parent.Controls(i), DataGridView)
                    fontSize = CSng(Math.Max(4, Math.Round(originalFontSizes(controlIndex) * IIf(Math.Abs(heightRatio) < Math.Abs(widthRatio), heightRatio, widthRatio), 0)))         'Always maintain a font size of at least 4!!
                    grid.ColumnHeadersDefaultCellStyle.Font = New Font(grid.ColumnHeadersDefaultCellStyle.Font.Name, fontSize, grid.ColumnHeadersDefaultCellStyle.Font.Style)
                    For ch = 0 To grid.ColumnCount - 1
                        grid.Columns(ch).Width = CInt(newWidth / OriginalWidth * childLayouts(controlIndex).Widths(ch))
                        fontSize = CSng(Math.Max(4, Math.Round(childLayouts(controlIndex).ColumnFontSizes(ch) * IIf(Math.Abs(heightRatio) < Math.Abs(widthRatio), heightRatio, widthRatio), 0)))         'Always maintain a font size of at least 4!!
                        ' Each column without its own font rewrites the grid-wide default, so the
                        ' size from the last such column is the one kept.
                        If grid.Columns(ch).DefaultCellStyle.Font Is Nothing Then
                            grid.DefaultCellStyle.Font = New Font(grid.DefaultCellStyle.Font.Name, fontSize, grid.DefaultCellStyle.Font.Style)            'Not changing Row vertical size
                        Else
                            grid.Columns(ch).DefaultCellStyle.Font = New Font(grid.Columns(ch).DefaultCellStyle.Font.Name, fontSize, grid.Columns(ch).DefaultCellStyle.Font.Style)            'Not changing Row vertical size
                        End If
                    Next
                    ' Rows beyond the number recorded at capture have no saved height, so they
                    ' keep their current height.
                    For ch = 0 To Math.Min(grid.RowCount, childLayouts(controlIndex).Heights.Length - 1) - 1
                        grid.Rows(ch).Height = CInt(newHeight / OriginalHeight * childLayouts(controlIndex).Heights(ch))
                    Next
                Case GetType(TabControl)
                    Dim tabs As TabControl = CType(parent.Controls(i), TabControl)
                    tabs.ItemSize = New Size(CInt(newWidth / OriginalWidth * childLayouts(controlIndex).Widths(0)), CInt(newHeight / OriginalHeight * childLayouts(controlIndex).Heights(0)))
                    tabs.Font = New Font(tabs.Font.Name, fontSize, tabs.Font.Style)
                Case Else
                    parent.Controls(i).Font = New Font(parent.Controls(i).Font.Name.ToString, fontSize, parent.Controls(i).Font.Style)
            End Select
            ' This recursion rule must match the one in SaveControlLayout, or the indexes drift
            ' apart.
            If parent.Controls(i).Controls.Count > 0 AndAlso Not TypeOf parent.Controls(i) Is UnitConversion.UnitConvert Then      'Can't loop inside of the "UnitConversion" object
                ResizeControls(parent.Controls(i))     'Loop though all containers
            End If
        Next
    End Sub

End Class
