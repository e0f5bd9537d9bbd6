' Lets the user view and edit discharge-temperature, volumetric-efficiency, pin-reversal and
' opposite-force limits kept in SharedData, plus five warning margins held in
' SharedData.Project.FrameSpec.WarningMargins. On load, temperatures stored in deg F are converted
' to SharedData.InputTemperatureUnit, and each margin combo box is preselected by matching its
' items against the stored margin. Choosing a temperature or pin-reversal margin recomputes the
' matching warning box as limit minus margin. Leaving a limit box writes that limit into
' SharedData, calls UpdateWarnings and redisplays the warnings. The close button parses every
' field back into SharedData, converting temperatures back to deg F.
Imports UnitConversion

Public Class ApplicationLimitsForm


    ''' <summary>
    ''' Shared by the load, close and leave handlers; its AtmPressure is set at load before any
    ''' Convert call.
    ''' </summary>
    Dim unitConverter As New UnitConversion.UnitConvert

    Private Sub ApplicationLimitsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'convert data to program units
        unitConverter.AtmPressure = AppInfo.Analysis.PerformanceData.ucAtmPress.ReturnValue

        'transfer current 
        txtTdLimit.Text = Format(unitConverter.Convert(SharedData.MaxDischargeTemp, UnitTypeEnum.TypeTemperature, "deg F", SharedData.InputTemperatureUnit), "#####0.00")
        lblTemperatureUnits.Text = SharedData.InputTemperatureUnit
        lblTemperatureUnits2.Text = SharedData.InputTemperatureUnit

        txtMinAllowSuctVE.Text = SharedData.MinSuctionVE
        txtMinAllowedDischVE.Text = SharedData.MinDischargeVE
        txtMinAllowedPinRev.Text = SharedData.MinPinReversal
        txtMinAllowedOppForcePinRev.Text = SharedData.MinOppositeForce

        txtTdWarning.Text = Format(unitConverter.Convert(SharedData.DischargeTempWarning, UnitTypeEnum.TypeTemperature, "deg F", SharedData.InputTemperatureUnit), "#####0.00")
        txtMinAllowedPinRevWarning.Text = SharedData.PinReversalWarning

        ''make sure there is a item to select
        Dim i As Integer
        Dim x As Single
        ' Rewrites each combo item in place as a two-decimal string, so later matches and the Text
        ' read at close use the displayed unit.
        For i = 0 To cmbTdWarning.Items.Count - 1
            x = cmbTdWarning.Items(i).ToString
            ' Any unit string containing a capital C is treated as Celsius. The 5/9 factor scales
            ' a temperature difference with no offset, so a 25.00 F margin becomes 13.89.
            If (SharedData.InputTemperatureUnit.Contains("C")) Then
                x = Format(0.5555555555555556 * x, "######0.00")
            End If
            cmbTdWarning.Items(i) = Format(x, "#####0.00")
        Next

        With SharedData.Project.FrameSpec

            ' The stored margin is in deg F and gets the same scaling and two-decimal rounding as
            ' the items, so the exact Single comparison below can match.
            x = .WarningMargins(0) 'grab the current setting
            If (SharedData.InputTemperatureUnit.Contains("C")) Then
                x = Format(0.5555555555555556 * x, "######0.00")
            End If


            ' If no item equals the margin, SelectedIndex is left unchanged. A successful
            ' selection raises cmbTdWarning_SelectedIndexChanged, which overwrites the
            ' txtTdWarning value set earlier in this handler.
            For i = 0 To cmbTdWarning.Items.Count - 1

                If x = SharedData.ParseFloatOrZero(cmbTdWarning.Items(i)) Then
                    cmbTdWarning.SelectedIndex = i
                    Exit For
                End If
            Next

            ' The remaining margins are compared as stored, with no unit conversion.
            x = .WarningMargins(1)
            For i = 0 To cmbPdWarning.Items.Count - 1

                If x = SharedData.ParseFloatOrZero(cmbPdWarning.Items(i)) Then
                    cmbPdWarning.SelectedIndex = i
                    Exit For
                End If
            Next
            x = .WarningMargins(2)
            For i = 0 To cmbRLWarning.Items.Count - 1

                If x = SharedData.ParseFloatOrZero(cmbRLWarning.Items(i)) Then
                    cmbRLWarning.SelectedIndex = i
                    Exit For
                End If
            Next
            x = .WarningMargins(3)
            ' A match here likewise raises cmbPinRevWarning_SelectedIndexChanged, replacing
            ' txtMinAllowedPinRevWarning with limit minus margin.
            For i = 0 To cmbPinRevWarning.Items.Count - 1

                If x = SharedData.ParseFloatOrZero(cmbPinRevWarning.Items(i)) Then
                    cmbPinRevWarning.SelectedIndex = i
                    Exit For
                End If
            Next
            x = .WarningMargins(4)
            For i = 0 To cmbOverloadWarning.Items.Count - 1

                If x = SharedData.ParseFloatOrZero(cmbOverloadWarning.Items(i)) Then
                    cmbOverloadWarning.SelectedIndex = i
                    Exit For
                End If
            Next
        End With

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        'transfer values to our program variables
        SharedData.MaxDischargeTemp = unitConverter.Convert(SharedData.ParseFloatOrZero(txtTdLimit.Text), UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
        SharedData.MinSuctionVE = SharedData.ParseFloatOrZero(txtMinAllowSuctVE.Text)
        SharedData.MinDischargeVE = SharedData.ParseFloatOrZero(txtMinAllowedDischVE.Text)
        SharedData.MinPinReversal = SharedData.ParseFloatOrZero(txtMinAllowedPinRev.Text)
        SharedData.MinOppositeForce = SharedData.ParseFloatOrZero(txtMinAllowedOppForcePinRev.Text)

        ' The warning box is in the display unit, so it is converted back to deg F like the limit
        ' above.
        SharedData.DischargeTempWarning = unitConverter.Convert(SharedData.ParseFloatOrZero(txtTdWarning.Text), UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
        SharedData.PinReversalWarning = SharedData.ParseFloatOrZero(txtMinAllowedPinRevWarning.Text)

        With SharedData.Project.FrameSpec
            Dim x As Single
            ' The combo Text is in the display unit because the items were converted at load.
            x = SharedData.ParseFloatOrZero(cmbTdWarning.Text)
            If (SharedData.InputTemperatureUnit.Contains("C")) Then
                ' Converts the Celsius margin back to a Fahrenheit difference, so WarningMargins(0)
                ' is always stored in °F. For example, 13.89 becomes 25.00.
                x = Format(1.8 * x, "######0.00")
            End If
            .WarningMargins(0) = x
            ' These four margins have no unit, so the parsed combo text is stored directly.
            .WarningMargins(1) = SharedData.ParseFloatOrZero(cmbPdWarning.Text)
            .WarningMargins(2) = SharedData.ParseFloatOrZero(cmbRLWarning.Text)
            .WarningMargins(3) = SharedData.ParseFloatOrZero(cmbPinRevWarning.Text)
            .WarningMargins(4) = SharedData.ParseFloatOrZero(cmbOverloadWarning.Text)
        End With

        Me.Close()

    End Sub

    ''' <summary>
    ''' Presets pick by position, so the resulting margins depend on the order of the combo items.
    ''' The temperature combo gets its sixth item and the other four their first. Changing the Td
    ''' and pin-reversal indexes fires their SelectedIndexChanged handlers, which refresh the
    ''' warning boxes.
    ''' </summary>
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click

        cmbTdWarning.SelectedIndex = 5
        cmbPdWarning.SelectedIndex = 0
        cmbRLWarning.SelectedIndex = 0
        cmbPinRevWarning.SelectedIndex = 0
        cmbOverloadWarning.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Same as the default preset except the four non-temperature combos take their third item.
    ''' </summary>
    Private Sub cmdConservative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConservative.Click

        cmbTdWarning.SelectedIndex = 5
        cmbPdWarning.SelectedIndex = 2
        cmbRLWarning.SelectedIndex = 2
        cmbPinRevWarning.SelectedIndex = 2
        cmbOverloadWarning.SelectedIndex = 2


    End Sub

    ''' <summary>
    ''' Both operands are in the display unit, so the warning is too. For example, a limit of 300.00
    ''' and a margin of 25.00 give 275. The Single is assigned to Text by implicit conversion
    ''' without the two-decimal format used at load.
    ''' </summary>
    Private Sub cmbTdWarning_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTdWarning.SelectedIndexChanged
        Dim x As Single
        x = SharedData.ParseFloatOrZero(txtTdLimit.Text)
        x = x - SharedData.ParseFloatOrZero(cmbTdWarning.Text)
        txtTdWarning.Text = x


    End Sub

    ''' <summary>
    ''' Warning equals the minimum pin reversal minus the selected margin. For example, 10 minus 2
    ''' gives 8.
    ''' </summary>
    Private Sub cmbPinRevWarning_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPinRevWarning.SelectedIndexChanged

        Dim x As Single
        x = SharedData.ParseFloatOrZero(txtMinAllowedPinRev.Text)
        x = x - SharedData.ParseFloatOrZero(cmbPinRevWarning.Text)
        txtMinAllowedPinRevWarning.Text = x

    End Sub

    'for text box fields:
    'mouse clicks on an existing field, this will trigger the select all functionality for the first click in the field
    Dim selectAllDone As Boolean
    ''' <summary>
    ''' Selects all text only on the first click after entering a box. Later clicks place the caret
    ''' normally until TextBox_Leave clears selectAllDone.
    ''' </summary>
    Private Sub TextBox_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) _
    Handles txtMinAllowedOppForcePinRev.MouseClick, txtMinAllowedPinRev.MouseClick, txtMinAllowSuctVE.MouseClick, txtMinAllowedDischVE.MouseClick, txtTdLimit.MouseClick


        Dim txt As TextBox = DirectCast(sender, TextBox)
        If Not selectAllDone Then
            txt.SelectionStart = 0
            txt.SelectionLength = txt.Text.Length
            selectAllDone = True
        End If
    End Sub

    'When a user leaves a field, set the boolean value back to false 
    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As EventArgs) _
    Handles txtMinAllowedOppForcePinRev.Leave, txtMinAllowedPinRev.Leave, txtMinAllowSuctVE.Leave, txtMinAllowedDischVE.Leave, txtTdLimit.Leave
        ' Resetting the flag lets the next first click in any of these boxes select all again.
        selectAllDone = False

        ' The warning boxes are read back from DischargeTempWarning and PinReversalWarning after
        ' UpdateWarnings, so they show whatever that call leaves there.
        SharedData.MaxDischargeTemp = unitConverter.Convert(SharedData.ParseFloatOrZero(txtTdLimit.Text), UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
        ' Only the temperature and pin-reversal limits are pushed here. The other boxes reach
        ' SharedData only when the form is closed.
        SharedData.MinPinReversal = SharedData.ParseFloatOrZero(txtMinAllowedPinRev.Text)
        SharedData.UpdateWarnings()
        ' Converted from the stored deg F back to the display unit before showing.
        txtTdWarning.Text = Format(unitConverter.Convert(SharedData.DischargeTempWarning, UnitTypeEnum.TypeTemperature, "deg F", SharedData.InputTemperatureUnit), "######0.00")
        txtMinAllowedPinRevWarning.Text = SharedData.PinReversalWarning


    End Sub

    'This will trigger the select all functionality selecting the existing field when a user tabs to a field.
    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As EventArgs) _
    Handles txtMinAllowedOppForcePinRev.Enter, txtMinAllowedPinRev.Enter, txtMinAllowSuctVE.Enter, txtMinAllowedDischVE.Enter, txtTdLimit.Enter
        ' Runs for both tab and mouse entry. A mouse click can then move the caret, which is why
        ' TextBox_MouseClick repeats the select-all once.
        Dim txt As TextBox = DirectCast(sender, TextBox)
        txt.SelectionStart = 0
        txt.SelectionLength = txt.Text.Length

    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
    Handles txtMinAllowedOppForcePinRev.KeyDown, txtMinAllowedPinRev.KeyDown, txtMinAllowSuctVE.KeyDown, txtMinAllowedDischVE.KeyDown, txtTdLimit.KeyDown
        ' Suppressing the key keeps Enter out of the box. Focus moves forward through tab stops,
        ' including nested controls, and wraps after the last one.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
        End If
    End Sub

    'Deal with the user entering non numeric information.
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
    Handles txtMinAllowedOppForcePinRev.KeyPress, txtMinAllowedPinRev.KeyPress, txtMinAllowSuctVE.KeyPress, txtMinAllowedDischVE.KeyPress, txtTdLimit.KeyPress
        Dim txt As TextBox = DirectCast(sender, TextBox)
        Dim KeyAscii As Char = e.KeyChar
        ' The separator comes from the current culture, for example "." or ",", and CChar takes
        ' its first character.
        If KeyAscii = CChar(Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
            ' -- Cannot have 2 decimals
            If txt.SelectionLength >= Len(txt.Text) Then txt.Text = ""
            ' When the whole text is selected it has just been cleared, so the separator is
            ' accepted. Otherwise it is rejected whenever the text already holds a separator, even
            ' if that separator lies inside the selection.
            If txt.SelectionLength > 0 Then
                ' InStr returns the 1-based position, or 0 when the separator is absent, so any
                ' nonzero result counts as True.
                If (InStr(txt.Text & "", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)) Then
                    e.KeyChar = ""
                    Exit Sub
                End If
            Else
                If (InStr(txt.Text & "", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)) Then
                    e.KeyChar = ""
                    Exit Sub
                End If
            End If
            ' this is a carriage return, jump to the next field
        ElseIf KeyAscii = vbCr Then
            SelectNextControl(ActiveControl, True, True, True, True)
        ElseIf KeyAscii = "-"c Then
            ' -- If the "-" sign is being used, it must be first
            ' -- And it can only be used once
            ' -- Check if first character is highlighted, if more than just first character is highlighted,
            ' -- select all and insert the "-", otherwise throw the character away.

            If txt.SelectionLength >= Len(txt.Text) Then
                ' The whole text is selected, so it is cleared and the minus sign is then typed
                ' into the empty box.
                txt.Text = ""
                Exit Sub
            End If

            ' Rejects a second minus sign anywhere in the text.
            If (InStr(txt.Text & "", "-")) Then
                e.KeyChar = ""
                Exit Sub
            End If

            ' A minus sign is accepted only with the caret at the start, keeping it as the leading
            ' character.
            If txt.SelectionStart <> 0 Then
                e.KeyChar = ""
                Exit Sub
            End If
        Else
            ' Backspace passes through. Every other character outside 0 to 9 is replaced, so it is
            ' not inserted.
            If KeyAscii <> ChrW(8) Then
                ' -- Any other values besides 0 - 9 are ignored
                If KeyAscii < "0"c OrElse KeyAscii > "9"c Then
                    e.KeyChar = ""
                End If
            End If
        End If
    End Sub

End Class
