' Stand-in for the ACI_Message_Box library, which can't be had here. It provides what the program calls:
' ACIMsgBox.Display, a modal message box showing the caller's message, title and button captions, and the
' namespace ACI_Message_Box.ALOHA_Message_Box, which the program only imports.

Namespace Global.ACI_Message_Box

    ''' <summary>
    ''' A modal message box. Display builds a small form with the message and one button per answer of the
    ''' given MsgBoxStyle, shows it and returns the MsgBoxResult of the button pressed.
    ''' </summary>
    Public Class ACIMsgBox

        ''' <summary>
        ''' Shows the message. The three captions fill the button slots of the style: OkOnly uses slot 2 (OK);
        ''' OkCancel slots 1-2 (OK, Cancel); YesNo slots 1-2 (Yes, No); YesNoCancel slots 1-3 (Yes, No, Cancel);
        ''' AbortRetryIgnore slots 1-3; RetryCancel slots 1-2. An empty caption shows the plain English word.
        ''' The last two arguments are accepted and not used.
        ''' </summary>
        Public Function Display(ByVal message As String, Optional ByVal style As MsgBoxStyle = MsgBoxStyle.OkOnly,
                                Optional ByVal title As String = "", Optional ByVal button1 As String = "",
                                Optional ByVal button2 As String = "", Optional ByVal button3 As String = "",
                                Optional ByVal arg7 As Object = Nothing, Optional ByVal arg8 As Object = Nothing) As MsgBoxResult

            Dim results() As MsgBoxResult
            Dim captions() As String
            Select Case style And &H7
                Case MsgBoxStyle.OkCancel
                    results = {MsgBoxResult.Ok, MsgBoxResult.Cancel}
                    captions = {button1, button2}
                Case MsgBoxStyle.AbortRetryIgnore
                    results = {MsgBoxResult.Abort, MsgBoxResult.Retry, MsgBoxResult.Ignore}
                    captions = {button1, button2, button3}
                Case MsgBoxStyle.YesNoCancel
                    results = {MsgBoxResult.Yes, MsgBoxResult.No, MsgBoxResult.Cancel}
                    captions = {button1, button2, button3}
                Case MsgBoxStyle.YesNo
                    results = {MsgBoxResult.Yes, MsgBoxResult.No}
                    captions = {button1, button2}
                Case MsgBoxStyle.RetryCancel
                    results = {MsgBoxResult.Retry, MsgBoxResult.Cancel}
                    captions = {button1, button2}
                Case Else
                    results = {MsgBoxResult.Ok}
                    captions = {If(button2 <> "", button2, button1)}
            End Select

            Dim defaultIndex As Integer = 0
            If (style And MsgBoxStyle.DefaultButton2) = MsgBoxStyle.DefaultButton2 Then defaultIndex = 1
            If (style And MsgBoxStyle.DefaultButton3) = MsgBoxStyle.DefaultButton3 Then defaultIndex = 2
            If defaultIndex >= results.Length Then defaultIndex = 0

            Using box As New Form
                box.Name = "ACIMsgBox"
                box.Text = If(title, "")
                box.FormBorderStyle = FormBorderStyle.FixedDialog
                box.MinimizeBox = False
                box.MaximizeBox = False
                box.ShowInTaskbar = False
                box.StartPosition = FormStartPosition.CenterScreen
                box.AutoScaleMode = AutoScaleMode.None

                Dim text As New Label
                text.Name = "lblMessage"
                text.AutoSize = False
                text.Text = If(message, "")
                Dim textSize As Size = TextRenderer.MeasureText(text.Text, text.Font, New Size(460, 0), TextFormatFlags.WordBreak)
                text.Bounds = New Rectangle(16, 16, textSize.Width + 4, textSize.Height + 4)
                box.Controls.Add(text)

                Const buttonWidth As Integer = 88, buttonHeight As Integer = 28, gap As Integer = 8
                Dim rowWidth As Integer = results.Length * buttonWidth + (results.Length - 1) * gap
                Dim clientWidth As Integer = Math.Max(Math.Max(textSize.Width, rowWidth) + 32, 240)
                Dim buttonTop As Integer = 16 + textSize.Height + 16
                box.ClientSize = New Size(clientWidth, buttonTop + buttonHeight + 12)

                Dim x As Integer = clientWidth - 16 - rowWidth
                Dim cancelFound As Boolean = False
                For i As Integer = 0 To results.Length - 1
                    Dim button As New Button
                    button.Name = "btn" & results(i).ToString()
                    button.Text = If(captions(i) <> "", captions(i), DefaultCaption(results(i)))
                    button.DialogResult = CType(CInt(results(i)), DialogResult)
                    button.SetBounds(x, buttonTop, buttonWidth, buttonHeight)
                    box.Controls.Add(button)
                    If i = defaultIndex Then box.AcceptButton = button
                    If results(i) = MsgBoxResult.Cancel OrElse results.Length = 1 Then
                        box.CancelButton = button
                        cancelFound = True
                    End If
                    x += buttonWidth + gap
                Next
                ' Like a system message box: without a Cancel answer the box can't be closed from its title bar.
                box.ControlBox = cancelFound

                Dim answer As DialogResult = box.ShowDialog()
                If answer = DialogResult.None Then answer = If(cancelFound, DialogResult.Cancel, CType(CInt(results(0)), DialogResult))
                Return CType(CInt(answer), MsgBoxResult)
            End Using

        End Function

        Private Shared Function DefaultCaption(ByVal result As MsgBoxResult) As String
            Select Case result
                Case MsgBoxResult.Ok : Return "OK"
                Case MsgBoxResult.Cancel : Return "Cancel"
                Case MsgBoxResult.Abort : Return "Abort"
                Case MsgBoxResult.Retry : Return "Retry"
                Case MsgBoxResult.Ignore : Return "Ignore"
                Case MsgBoxResult.Yes : Return "Yes"
                Case Else : Return "No"
            End Select
        End Function

    End Class

End Namespace

Namespace Global.ACI_Message_Box.ALOHA_Message_Box

    ''' <summary>Placeholder so that the namespace the program imports exists; nothing in it is used.</summary>
    Public NotInheritable Class NamespaceMarker
        Private Sub New()
        End Sub
    End Class

End Namespace
