' Shows a table of gases read from a comma-delimited data file and works out properties of a
' mixture from the amounts the user types into the grid's last column. On load, the form numbers
' the rows and fills the grid and GasProp from the file, one row per line, including four cp
' coefficients per gas. It then hides the rows that got no gas. Cell edits, pastes, deletes and
' switching between opt1 and opt2 call CalculateTotals. That method sums the visible entries,
' checks the sum against the range for the chosen mode and writes mole weight, specific gravity, K
' value and critical pressure and temperature into GridTotals. GasProp is indexed by grid row, so
' its entries stay matched to the rows only while rows keep their load order.
Imports ACI_Message_Box.ACIMsgBox
Partial Public Class GasPropertiesForm
    ''' <summary>
    ''' Per-gas coefficients, indexed by the same row number as GridGases; LoadGases fills one entry
    ''' per line read and CalculateTotals reads them for each visible row.
    ''' </summary>
    Dim GasProp(80) As SharedData.Coefficients
    Dim ValueTable(3, 5) As Single
    ''' <summary>
    ''' Set only after LoadGases finishes, so VolumeMethod_CheckedChanged ignores option changes
    ''' raised while the form is still being built.
    ''' </summary>
    Dim IsLoaded As Boolean
    Private Sub GasPropertiesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Call SharedData.SetDoubleBuffered(GridGases, True)

        With GridGases
            ' Column 0 receives the 1-based row number.
            .Rows.Add(72)
            For i = 0 To .RowCount - 1
                .Item(0, i).Value = i + 1
            Next

            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft

            ' Widths are fractions of the grid width: 4% for the number, 13% for the name and 11%
            ' for each column from 2 to the second-to-last; the last column keeps its designed
            ' width.
            .Columns(0).Width = .Width * 0.04
            .Columns(1).Width = .Width * 0.13
            For i = 2 To .ColumnCount - 2
                .Columns(i).Width = .Width * 0.11
            Next
        End With


        With GridTotals
            .Rows.Add(5)
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            ' The header of column 1 later shows the entered total; this text stands until the
            ' first calculation.
            .Columns(1).HeaderText = "0.00000"
            .Columns(1).HeaderCell.Style.BackColor = Color.WhiteSmoke
            .Columns(0).Width = .Width * 0.53

            ' Row order here fixes where CalculateTotals writes each result, from row 0 for mole
            ' weight to row 4 for critical temperature.
            .Item(0, 0).Value = "Mole Weight:"
            .Item(0, 1).Value = "Specific Gravity:"
            .Item(0, 2).Value = "Gas K value:"
            .Item(0, 3).Value = "P-Critical(psiA):"
            .Item(0, 4).Value = "T-Critical(°R):"

        End With

        LoadGases()
        IsLoaded = True
    End Sub


    Private Sub LoadGases()
        Dim i As Integer, formula, fieldText As String
        Dim messageDialog As New ACI_Message_Box.ACIMsgBox
        Dim rowIndex As Integer, gasK As Single

        Dim fileName = SharedData.DataFolder & "\GeneralGases_Properties.dat"
        Dim parser As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Try
            parser = New Microsoft.VisualBasic.FileIO.TextFieldParser(fileName)
            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.SetDelimiters(",")
            Dim fields() As String

            rowIndex = 0
            ' Reading stops at end of file or when rowIndex reaches RowCount - 1, so the grid's
            ' last row never receives a gas.
            While parser.PeekChars(1) <> "" And rowIndex < GridGases.RowCount - 1
                With GridGases
                    ' Each line needs at least 11 fields; a shorter line throws into the Catch,
                    ' which skips the hiding loop and leaves the remaining rows visible and empty.
                    fields = parser.ReadFields()

                    .Item(1, rowIndex).Value = fields(2)

                    ' Two-letter element symbols listed here are turned from upper case into mixed
                    ' case, e.g. XE becomes Xe, while single-letter symbols pass unchanged.
                    formula = fields(3)
                    formula = Replace(formula, "XE", "Xe")
                    formula = Replace(formula, "NE", "Ne")
                    formula = Replace(formula, "CL", "Cl")
                    formula = Replace(formula, "KR", "Kr")
                    formula = Replace(formula, "HE", "He")
                    formula = Replace(formula, "AR", "Ar")
                    formula = Replace(formula, "BR", "Br")


                    .Item(2, rowIndex).Value = formula

                    fieldText = fields(4)
                    ' Field 4 becomes the mole-weight term used by CalculateTotals and is shown
                    ' raw in column 3 and divided by 28.964 in column 4, the same ratio the totals
                    ' grid labels Specific Gravity.
                    GasProp(rowIndex).LinearTerm = SharedData.ParseFloatOrZero(fieldText)

                    .Item(3, rowIndex).Value = Format(SharedData.ParseFloatOrZero(fieldText), "##0.0000")
                    .Item(4, rowIndex).Value = Format(SharedData.ParseFloatOrZero(fieldText) / 28.964, "##0.0000")


                    fieldText = fields(5)
                    ' Field 5 feeds the critical temperature in CalculateTotals and field 6 the
                    ' critical pressure; note they are shown in columns 7 and 6 respectively.
                    GasProp(rowIndex).QuadraticTerm = SharedData.ParseFloatOrZero(fieldText)
                    .Item(7, rowIndex).Value = Format(SharedData.ParseFloatOrZero(fieldText), "##0.0000")

                    fieldText = fields(6)
                    GasProp(rowIndex).CubicTerm = SharedData.ParseFloatOrZero(fieldText)
                    .Item(6, rowIndex).Value = Format(SharedData.ParseFloatOrZero(fieldText), "##0.0000")
                    'cp coeffs
                    fieldText = fields(7)
                    ' Fields 7 to 10 are the cp coefficients, kept only in GasProp for the K
                    ' calculation.
                    GasProp(rowIndex).QuarticTerm = SharedData.ParseFloatOrZero(fieldText)
                    fieldText = fields(8)
                    GasProp(rowIndex).Intercept = SharedData.ParseFloatOrZero(fieldText)
                    fieldText = fields(9)
                    GasProp(rowIndex).ExponentTerm = SharedData.ParseFloatOrZero(fieldText)
                    fieldText = fields(10)
                    GasProp(rowIndex).Multiplier = SharedData.ParseFloatOrZero(fieldText)

                    'calculate gas K
                    gasK = 294.26114
                    ' Horner form evaluates a + b·T + c·T² + d·T³ at the fixed T of 294.26114 with
                    ' three multiplications.
                    gasK = GasProp(rowIndex).QuarticTerm + gasK * (GasProp(rowIndex).Intercept + gasK * (GasProp(rowIndex).ExponentTerm + gasK * (GasProp(rowIndex).Multiplier)))
                    ' K is cp divided by cp minus a fixed constant; e.g. a cp of 7.0 gives 7.0 /
                    ' (7.0 - 1.98586) ≈ 1.396.
                    gasK = gasK / (gasK - 1.9858611825192802)
                    .Item(5, rowIndex).Value = Format(gasK, "###0.0000")
                End With
                rowIndex = rowIndex + 1
            End While

            ' Hides every row without a gas, including the last row the loop never fills, so only
            ' loaded gases take part in totals.
            For i = rowIndex To GridGases.RowCount - 1
                GridGases.Rows(i).Visible = False
            Next
        Catch ex As Exception
            messageDialog.Display("Failed to load in gases file. Reason: " + ex.Message, vbOKOnly, "TorreBex", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
        Finally
            ' Closes the parser whether or not reading succeeded; the Nothing check covers a
            ' constructor that threw before assignment.
            If parser IsNot Nothing Then parser.Close()
        End Try
    End Sub

    Private Sub cmdReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' 1. prompt
        ' 2. reset grid1 column 8 to nothings
        ' 3. reset grid2 values to nothings (all)
        Dim messageDialog As New ACI_Message_Box.ACIMsgBox
        Dim i As Integer
        If messageDialog.Display("This will clear all values. Are you sure?", MsgBoxStyle.YesNo, "TorreBex Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing) = MsgBoxResult.No Then Exit Sub
        For i = 0 To GridGases.RowCount - 1
            ' Only the entry column is cleared; totals are blanked rather than recalculated, so
            ' they stay empty until the next edit.
            GridGases(8, i).Value = ""
        Next
        For i = 0 To GridTotals.RowCount - 1
            GridTotals(1, i).Value = ""
        Next
        GridTotals.Columns(1).HeaderText = ""
    End Sub
    Private Sub GridGases_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles GridGases.EditingControlShowing

        ' The grid reuses its editing control between cells, so the handler is removed before
        ' being added to keep KeyPress from firing once per cell already edited.
        RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf EditingControl_KeyPress

        If TypeOf (e.Control) Is TextBox Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf EditingControl_KeyPress
        End If
    End Sub

    Private Sub EditingControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim editor As DataGridViewTextBoxEditingControl
        editor = CType(sender, DataGridViewTextBoxEditingControl)

        'the textbox control
        Select Case e.KeyChar
            ' Backspace, Escape and digits pass through unchanged.
            Case Chr(Keys.Back), Is = Chr(Keys.Escape)
            Case "0"c To "9"c

            ' The decimal separator follows the current culture and is accepted only when the text
            ' does not already contain one.
            Case Is = CChar(Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)

                ' When the selection covers the whole text, the text is cleared first so a
                ' separator typed over it is accepted.
                If editor.SelectionLength >= Len(editor.Text) Then
                    editor.Text = ""
                End If

                If editor.SelectionLength > 0 Then
                    'selection
                    If InStr(editor.Text, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                        e.KeyChar = Chr(0)
                        Exit Sub
                    End If
                Else
                    'no selection
                    If InStr(editor.Text, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                        e.KeyChar = Chr(0)
                        Exit Sub
                    End If
                End If

            ' Any other key, including a minus sign or a letter, is swallowed by replacing it with
            ' Chr(0); pasted text does not go through this filter.
            Case Else
                e.KeyChar = Chr(0)
        End Select

    End Sub

    Private Sub GridGases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridGases.KeyDown
        Dim col As Integer, row As Integer, firstCol As Integer
        With GridGases
            ' Ctrl+V pastes starting at the current cell and recalculates the totals at once.
            If e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control Then PasteFromClipboard(GridGases) : CalculateTotals()
            ' Column 0 holds row numbers, so clearing starts at column 1.
            firstCol = 1
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                For row = 0 To .RowCount - 1
                    For col = firstCol To .ColumnCount - 1
                        If .Item(col, row).Selected Then
                            .Item(col, row).Value = ""
                        End If
                    Next
                Next
                CalculateTotals()
            End If
        End With
    End Sub
    Private Sub PasteFromClipboard(ByVal grid As DataGridView)
        Dim lines() As String
        Dim lastLine, col, lineIndex, row As Integer, cells() As String
        Dim cellText As String

        ' Lines split on CR-LF and cells on tabs. A trailing CR-LF leaves an empty last element,
        ' which is dropped: "1<tab>2 CRLF 3<tab>4 CRLF" gives three elements, lastLine falls from
        ' 2 to 1, and two rows of two cells are written.
        lines = Split(System.Windows.Forms.Clipboard.GetText(), vbCrLf)
        lastLine = lines.GetUpperBound(0)
        If lastLine > 0 AndAlso lines(lastLine) = "" Then lastLine = lastLine - 1
        row = grid.CurrentCell.RowIndex
        For lineIndex = 0 To lastLine
            col = grid.CurrentCell.ColumnIndex
            cells = Split(lines(lineIndex), vbTab)
            For Each cellText In cells
                ' Read-only cells receive nothing; writing stops at the last column of a row and
                ' at the last grid row.
                If Not grid.Item(col, row).ReadOnly Then
                    grid.Item(col, row).Value = cellText
                    col = col + 1
                    If col > grid.ColumnCount - 1 Then Exit For
                End If
            Next
            row = row + 1
            If row > grid.RowCount - 1 Then Exit For
        Next
    End Sub

    Private Sub GridGases_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridGases.CellEndEdit
        CalculateTotals()
    End Sub
    Private Sub CalculateTotals()
        ' calculate total percent/mole fraction. If it is out of range, set everything to N/A. Bail out.
        ' calculate total specific gravity, mole weight
        Dim i As Integer
        Dim total As Single = 0
        Dim moleWeight As Single, pCritical As Single, gasK As Single, tCritical As Single, fraction As Single, cpA As Single, cpB As Single, cpC As Single, cpD As Single
        With GridGases
            For i = 0 To .RowCount - 1
                ' Sums the last column over visible rows only.
                If .Rows(i).Visible = True Then total = total + SharedData.ParseFloatOrZero(.Item(.ColumnCount - 1, i).Value)
            Next
        End With
        ' Check totals
        If (opt1.Checked = True And total < 0.95) Or (opt2.Checked = True And total < 95) Then
            For i = 0 To 4
                GridTotals(1, i).Value = "N/A"
            Next
            GridTotals.Columns(1).HeaderText = Format(total, "0.000000")
            Exit Sub
        ElseIf opt1.Checked = True Then
            GridTotals.Columns(1).HeaderText = Format(total, "0.000000")
            If total > 1.01 Then
                For i = 0 To 4
                    GridTotals(1, i).Value = "N/A"
                Next
                Exit Sub
            End If
        Else
            GridTotals.Columns(1).HeaderText = Format(total, "0.000000") + "%"
            If total > 101 Then
                For i = 0 To 4
                    GridTotals(1, i).Value = "N/A"
                Next
                Exit Sub
            End If
        End If
        'Calculate Cp Coeffs
        moleWeight = 0
        pCritical = 0
        tCritical = 0
        With GridGases
            For i = 0 To .RowCount - 1
                If .Rows(i).Visible = True Then
                    ' Each entry is divided by the total, so weights sum to 1 in either mode.
                    ' Example: entries 0.6 and 0.4 with mole-weight terms 16 and 30 give 0.6·16 +
                    ' 0.4·30 = 21.6.
                    fraction = SharedData.ParseFloatOrZero(.Item(.ColumnCount - 1, i).Value) / total
                    moleWeight = moleWeight + fraction * GasProp(i).LinearTerm
                    pCritical = pCritical + fraction * GasProp(i).CubicTerm
                    tCritical = tCritical + fraction * GasProp(i).QuadraticTerm
                    ' The cp coefficients are mixed with the same weights; as locals they start
                    ' from zero on each call.
                    cpA = cpA + fraction * GasProp(i).QuarticTerm
                    cpB = cpB + fraction * GasProp(i).Intercept
                    cpC = cpC + fraction * GasProp(i).ExponentTerm
                    cpD = cpD + fraction * GasProp(i).Multiplier
                End If
            Next
        End With
        gasK = 294.26114
        ' The mixture polynomial is evaluated at the same T as in LoadGases, so the mixture K
        ' matches the per-gas K formula in column 5.
        gasK = cpA + gasK * (cpB + gasK * (cpC + gasK * (cpD)))

        With GridTotals
            .Item(1, 0).Value = Format(moleWeight, "###0.0000")
            .Item(1, 1).Value = Format(moleWeight / 28.964, "#0.0000")
            .Item(1, 2).Value = Format(gasK / (gasK - 1.9858611825192802), "0.0000")
            .Item(1, 3).Value = Format(pCritical, "#####0.0")
            .Item(1, 4).Value = Format(tCritical, "#####0.0")


        End With
    End Sub

    Private Sub VolumeMethod_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt1.CheckedChanged, opt2.CheckedChanged
        ' The Static flag keeps its value between calls and blocks any CheckedChanged raised while
        ' CalculateTotals is still running.
        Static busy As Boolean
        If busy Then Exit Sub
        ' Skips calculation until LoadGases has filled GasProp and the grid.
        If IsLoaded = False Then Exit Sub
        busy = True
        CalculateTotals()
        busy = False
    End Sub

End Class
