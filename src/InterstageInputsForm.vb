' Lets the user edit per-stage interstage pressures, temperatures, K and compressibility, run one
' single-point calculation, and see the resulting flange pressures, load and flow for each stage.
' On load it copies current values from the performance screen's stage grid and suction
' temperature controls into gridStgItems, while gridUnits beside it shows each row's unit.
' performUpdate converts the edited inputs to the kernel's fixed units, pushes them stage by
' stage, calculates once, then converts the results back into the read-only rows. K values in
' force when the form opened are kept in gdKSaved and written back when it closes, so K overrides
' last only while the form is open.
Imports ACI_Message_Box

Public Class InterstageInputsForm
    ''' <summary>
    ''' Stage K values read at load, indexed by stage number from 1; slot 0 is unused.
    ''' </summary>
    Dim gdKSaved(6) As Single

    Private Sub frmInterstageInputs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SharedData.SetDoubleBuffered(gridStgItems, True)
        SharedData.SetDoubleBuffered(gridUnits, True)
        Dim r As Integer
        Dim c As Integer
        Dim uc As UnitConversion.UnitConvert
        Dim noOf As Integer
        noOf = SharedData.KernelControl.NumberOfStages
        For c = 1 To noOf
            ' Saved so Form_unload can put these K values back after any edits made here.
            gdKSaved(c) = SharedData.KernelControl.StageInfo(c, 7)
        Next c
        'units on left side
        gridUnits.Rows.Add(12)
        ' Row order must match the labels in gridStgItems below; rows 4 to 7 (Zs, Zd, K and
        ' pressure ratio) have no unit and stay blank.
        gridUnits.Item(0, 0).Value = SharedData.InputPressureUnit
        gridUnits.Item(0, 1).Value = SharedData.InputPressureUnit
        gridUnits.Item(0, 2).Value = SharedData.InputTemperatureUnit
        gridUnits.Item(0, 3).Value = SharedData.InputTemperatureUnit
        gridUnits.Item(0, 4).Value = ""
        gridUnits.Item(0, 5).Value = ""
        gridUnits.Item(0, 6).Value = ""
        gridUnits.Item(0, 7).Value = ""
        gridUnits.Item(0, 8).Value = SharedData.InputPressureUnit
        gridUnits.Item(0, 9).Value = SharedData.InputPressureUnit
        gridUnits.Item(0, 10).Value = SharedData.InputPowerUnit
        gridUnits.Item(0, 11).Value = SharedData.InputFlowUnit

        gridStgItems.Rows.Add(12)

        gridStgItems.Item(0, 0).Value = "Ps @ Gage:"
        gridStgItems.Item(0, 1).Value = "Pd @ Gage:"
        gridStgItems.Item(0, 2).Value = "Ts @ Gage:"
        gridStgItems.Item(0, 3).Value = "Td @ Gage:"
        gridStgItems.Item(0, 4).Value = "Zs:"
        gridStgItems.Item(0, 5).Value = "Zd:"
        gridStgItems.Item(0, 6).Value = "Gas-K:"
        gridStgItems.Item(0, 7).Value = "Pressure Ratio:"
        gridStgItems.Item(0, 8).Value = "Ps @ Flange:"
        gridStgItems.Item(0, 9).Value = "Pd @ Flange:"
        gridStgItems.Item(0, 10).Value = "Load per Stage:"
        gridStgItems.Item(0, 11).Value = "Flow per Stage:"
        ' Each unit row takes its data row's height so the two grids line up side by side.
        For r = 0 To gridStgItems.RowCount - 1
            gridUnits.Rows(r).Height = gridStgItems.Rows(r).Height
        Next r

        ' Column 0 holds the labels, so stage data starts at column 1, matching the stage columns
        ' of gridStgPerf.
        For c = 1 To gridStgItems.ColumnCount - 1

            For r = 0 To gridStgItems.RowCount - 1
                ' Suction temperature comes from this stage's ucPerfTs control, not from
                ' gridStgPerf.
                If r = 2 Then
                    uc = SharedData.FindControlByName(AppInfo.Analysis.PerformanceData.Panel22, "ucPerfTs" & c)
                    gridStgItems.Item(c, r).Value = uc.DisplayValue
                Else
                    ' Rows are offset from gridStgPerf: rows 0 and 1 match, row 3 takes
                    ' gridStgPerf row 2, and from row 4 on each row takes the row above it there;
                    ' for example Gas-K in row 6 reads gridStgPerf row 5.
                    If r = 3 Then
                        gridStgItems.Item(c, r).Value = AppInfo.Analysis.PerformanceData.gridStgPerf.Item(c, 2).Value
                    ElseIf r < 3 Then
                        gridStgItems.Item(c, r).Value = AppInfo.Analysis.PerformanceData.gridStgPerf.Item(c, r).Value
                    Else
                        gridStgItems.Item(c, r).Value = AppInfo.Analysis.PerformanceData.gridStgPerf.Item(c, r - 1).Value
                    End If
                    ' Rows 7 to 11 are results that performUpdate overwrites after calculating and
                    ' never reads, so edits to them would have no effect.
                    If r > 6 Then 'set column cells gray and don't open for user input
                        gridStgItems.Item(c, r).Style.BackColor = Color.Thistle
                        gridStgItems.Rows(r).ReadOnly = True
                    End If
                End If
            Next r
            ' Stages hidden on the performance screen stay hidden here, which also keeps them out
            ' of cmdCopy_Click's output.
            gridStgItems.Columns(c).Visible = AppInfo.Analysis.PerformanceData.gridStgPerf.Columns(c).Visible
        Next c
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        performUpdate()
    End Sub

    Private Sub performUpdate()
        ' User point mode stays on for the whole update and is switched off only after the display
        ' refresh at the end.
        SharedData.KernelControl.ACI_SetInUserPointMode(True)

        Dim c As Integer
        Dim k As Single
        Dim value As Single

        With gridStgItems
            For c = 1 To SharedData.KernelControl.NumberOfStages
                ' A blank or unparseable K reads as zero and is skipped, leaving the kernel's
                ' current K and avoiding a division by zero. For K = 1.25 the three stored values
                ' are 1.25, 0.8 and 0.2.
                k = SharedData.ParseFloatOrZero(.Item(c, 6).Value)
                If k > 0 Then
                    SharedData.KernelControl.ACI_SetStageDataKValue(c, k)
                    SharedData.KernelControl.ACI_SetStageDataInverseK(c, 1 / k)
                    SharedData.KernelControl.ACI_SetStageDataOneMinusInvK(c, 1 - 1 / k)
                End If

                'pressures
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(c, 0).Value), _
                        UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                ' Grid values are in the user's input units; ucPerfFlow.Convert serves as a
                ' general converter to bring them to psiG, the unit these kernel calls take.
                SharedData.KernelControl.ACI_ChangeSuctPressG(value, c, True)
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(c, 1).Value), _
                        UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
                SharedData.KernelControl.ACI_ChangeDischPressG(value, c, True)
                'temperatures
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(c, 2).Value), _
                        UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                SharedData.KernelControl.ACI_ChangeSuctTempF(value, c, False)
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(c, 3).Value), _
                        UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                ' Discharge temperature is stored twice, in Fahrenheit and in Rankine, the second
                ' being the converted Fahrenheit figure plus SharedData.RankineOffset.
                SharedData.KernelControl.ACI_SetStageDataDischTempF(c, value)
                SharedData.KernelControl.ACI_SetStageDataDischTempR(c, value + SharedData.RankineOffset)

                'compressibility
                value = SharedData.ParseFloatOrZero(.Item(c, 4).Value)
                ' Compressibility factors are unitless and passed as typed, with blanks becoming
                ' zero.
                SharedData.KernelControl.ACI_SetStageDataZs(c, value)
                value = SharedData.ParseFloatOrZero(.Item(c, 5).Value)
                SharedData.KernelControl.ACI_SetStageDataZd(c, value)
            Next c
            ' The calculation runs once after every stage's inputs are set, and each stage's
            ' results are read after it.
            SharedData.KernelControl.ACI_CalcSinglePoint(1, True, True)
            For c = 1 To SharedData.KernelControl.NumberOfStages
                ' The pressure ratio shows four decimals; the other result rows use two.
                .Item(c, 7).Value = Format(SharedData.KernelControl.StageInfo(c, 8), "#0.0000")

                value = SharedData.KernelControl.StageInfo(c, 26) - _
                        SharedData.KernelControl.AtmPress
                ' The StageInfo value minus AtmPress is treated as psiG, then converted back to
                ' the user's pressure unit.
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit)
                .Item(c, 8).Value = Format(value, "######0.00")
                value = SharedData.KernelControl.StageInfo(c, 22) - _
                        SharedData.KernelControl.AtmPress
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypePressure, "psiG", SharedData.InputPressureUnit)
                .Item(c, 9).Value = Format(value, "######0.00")
                value = SharedData.KernelControl.ACI_BHPPerCompressor(c)
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit)
                .Item(c, 10).Value = Format(value, "######0.00")
                value = SharedData.KernelControl.ACI_CompressorFlow(c)
                value = AppInfo.Analysis.PerformanceData.ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit)
                .Item(c, 11).Value = Format(value, "######0.00")
            Next c
        End With

        ' Refreshes the performance screen so it reflects the new calculation before user point
        ' mode is cleared.
        AppInfo.Analysis.PerformanceData.UpdateDisplay()
        SharedData.KernelControl.ACI_SetInUserPointMode(False)
    End Sub

    Private Sub Form_unload(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim c As Integer
        For c = 1 To SharedData.KernelControl.NumberOfStages
            ' Only positive saved values are restored, which avoids dividing by zero; a stage
            ' whose K was zero at load keeps whatever K was set here.
            If gdKSaved(c) > 0 Then
                SharedData.KernelControl.ACI_SetStageDataKValue(c, gdKSaved(c))
                SharedData.KernelControl.ACI_SetStageDataInverseK(c, 1 / gdKSaved(c))
                SharedData.KernelControl.ACI_SetStageDataOneMinusInvK(c, 1 - 1 / gdKSaved(c))
            End If
        Next c
    End Sub

    Private Sub gridStgItems_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles gridStgItems.EditingControlShowing
        ' The grid reuses its editing control, so removing the handler first keeps repeated edits
        ' from attaching it more than once.
        RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf KeyPressEventHandler
        'Add an event handler to handle data input KeyPress events
        If TypeOf e.Control Is TextBox Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf KeyPressEventHandler
        End If
    End Sub
    Private Sub KeyPressEventHandler(ByVal KeySender As Object, ByVal KeyPressed As System.Windows.Forms.KeyPressEventArgs)
        Dim gridTextBox As DataGridViewTextBoxEditingControl = CType(KeySender, DataGridViewTextBoxEditingControl)
        'Verify Correct Data is beeing entered
        Select Case KeyPressed.KeyChar
            Case ControlChars.Back, ChrW(Keys.Escape)
                'if back key or escape key pressed let it work as usual
                Exit Sub
            ' Digits match no case and pass through unchanged; every other key except Back and
            ' Escape lands here, so only the culture's decimal separator can still get through.
            Case Is < "0"c, Is > "9"c
                'not a numeric character is being entered
                If KeyPressed.KeyChar <> CChar(System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                    'not a numeric character so don"t let it through
                    KeyPressed.KeyChar = ""
                Else
                    'it is a decimal point - only accept once
                    If gridTextBox.SelectionLength >= Len(gridTextBox.Text) Then
                        'this is the length the cell would be if this selected text
                        'was overwritten by the character just pressed.
                        gridTextBox.Text = ""
                    End If
                    ' With text selected, the separator is refused only if one remains outside the
                    ' selection: for "1.5" with "5" selected the rest is "1.", so the key is
                    ' dropped, while selecting ".5" lets it through.
                    If gridTextBox.SelectionLength > 0 Then
                        'some text is selected that will be overwritten if you press a number
                        If InStr(gridTextBox.Text.Remove(gridTextBox.SelectionStart, gridTextBox.SelectionLength), Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) <> 0 Then
                            'in this case don"t accept a decimal point
                            KeyPressed.KeyChar = ""
                            Exit Sub
                        End If
                    Else
                        If InStr(gridTextBox.Text, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) <> 0 Then
                            'no text is selected that will be overwritten but thare already is a decimal point in this cell
                            'in this case don"t accept a decimal point
                            KeyPressed.KeyChar = ""
                            Exit Sub
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim r, c As Integer
        Dim Packet As String
        Dim ACI_MsgBox As New ACIMsgBox
        With gridStgItems
            Packet = ""
            ' The first header cell is the units grid's column title, so each line reads unit,
            ' label, then one value per visible stage, all tab-separated.
            Packet = Packet + gridUnits.Columns(0).HeaderText + Chr(9)

            For c = 0 To .ColumnCount - 1
                If .Columns(c).Visible = True Then
                    Packet = Packet + .Columns(c).HeaderText + Chr(9)
                End If
            Next c
            Packet = Packet + vbCrLf
            ' Each line ends with a trailing tab before the CRLF; hidden stage columns are skipped
            ' in both the header and the body.
            For r = 0 To .RowCount - 1
                Packet = Packet & gridUnits.Item(0, r).Value & Chr(9)
                For c = 0 To .ColumnCount - 1
                    If .Columns(c).Visible = True Then
                        Packet = Packet & .Item(c, r).Value & Chr(9)
                    End If
                Next c
                Packet = Packet + vbCrLf
            Next r
        End With
        ' The tab-separated layout lets the text paste into a spreadsheet as rows and cells.
        System.Windows.Forms.Clipboard.SetText(Packet)
        ACI_MsgBox.Display(SharedData.Translations.GetString("sDataInClip"), MsgBoxStyle.OkOnly, "MiveRo", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Printing goes ahead for any dialog result other than Cancel.
        If PrintDialog1.ShowDialog <> DialogResult.Cancel Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim bmScreenshot As Bitmap
        ' Each printed page is a fresh bitmap of the whole form drawn at the top-left corner of
        ' the page margins, disposed once it has been drawn.
        bmScreenshot = SharedData.CaptureControl(Me)
        'Draw picture to graphics of printer.
        e.Graphics.DrawImage(bmScreenshot, e.MarginBounds.Left, e.MarginBounds.Top)
        bmScreenshot.Dispose()
    End Sub

End Class
