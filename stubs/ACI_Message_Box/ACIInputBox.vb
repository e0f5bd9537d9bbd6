' Stand-in for the ACI_Message_Box library, which can't be had here. It provides ACIInputBox.Display, a modal
' box with a prompt and a text box that returns the text typed ("" when cancelled).

Namespace Global.ACI_Message_Box

    ''' <summary>
    ''' A modal input box: the prompt, a text box holding the default text, an OK button with the caller's
    ''' caption and a Cancel button.
    ''' </summary>
    Public Class ACIInputBox

        ''' <summary>
        ''' Shows the prompt and returns the text in the box when OK is pressed, or "" when the box is cancelled
        ''' or closed. The last three arguments are accepted and not used.
        ''' </summary>
        Public Function Display(ByVal prompt As String, Optional ByVal title As String = "", Optional ByVal okText As String = "",
                                Optional ByVal defaultText As String = "", Optional ByVal arg5 As Object = Nothing,
                                Optional ByVal arg6 As Object = Nothing, Optional ByVal arg7 As Boolean = False) As String

            Using box As New Form
                box.Name = "ACIInputBox"
                box.Text = If(title, "")
                box.FormBorderStyle = FormBorderStyle.FixedDialog
                box.MinimizeBox = False
                box.MaximizeBox = False
                box.ShowInTaskbar = False
                box.StartPosition = FormStartPosition.CenterScreen
                box.AutoScaleMode = AutoScaleMode.None

                Dim text As New Label
                text.Name = "lblPrompt"
                text.AutoSize = False
                text.Text = If(prompt, "")
                Dim textSize As Size = TextRenderer.MeasureText(text.Text, text.Font, New Size(360, 0), TextFormatFlags.WordBreak)
                text.Bounds = New Rectangle(16, 16, textSize.Width + 4, textSize.Height + 4)
                box.Controls.Add(text)

                Dim input As New TextBox
                input.Name = "txtInput"
                input.Text = If(defaultText, "")
                input.SetBounds(16, 16 + textSize.Height + 10, 360, 22)
                box.Controls.Add(input)

                Dim buttonTop As Integer = input.Bottom + 14
                Dim ok As New Button
                ok.Name = "btnOk"
                ok.Text = If(okText <> "", okText, "OK")
                ok.DialogResult = DialogResult.OK
                ok.SetBounds(376 - 88 - 8 - 88, buttonTop, 88, 28)
                box.Controls.Add(ok)

                Dim cancel As New Button
                cancel.Name = "btnCancel"
                cancel.Text = "Cancel"
                cancel.DialogResult = DialogResult.Cancel
                cancel.SetBounds(376 - 88, buttonTop, 88, 28)
                box.Controls.Add(cancel)

                box.AcceptButton = ok
                box.CancelButton = cancel
                box.ClientSize = New Size(392, buttonTop + 28 + 12)
                box.ActiveControl = input
                input.SelectAll()

                If box.ShowDialog() = DialogResult.OK Then Return input.Text
                Return ""
            End Using

        End Function

    End Class

End Namespace
