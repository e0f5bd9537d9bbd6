''' <summary>
''' Settings must be set before showing; both buttons write to it.
''' </summary>
Public Class RawDataOptionsForm

    ' Save a reference to the calling plot form.
    Public Settings As CurvePlotForm

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Settings.ShowDataAfterDialog = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Save the Increment setting.
        If radio1Deg.Checked Then
            Settings.AngleStepMode = 0
        ElseIf radio5Deg.Checked Then
            Settings.AngleStepMode = 1
        Else
            ' Codes 0, 1, 2 mean 1, 5, 10 degrees; the group always has one choice, so this is 10.
            Settings.AngleStepMode = 2
        End If

        ' Save the Include Header Info setting.
        Settings.IncludeHeader = chkIncHeader.Checked

        ' Set the Ok flag.
        Settings.ShowDataAfterDialog = True

        ' Unload this dialog.
        Me.Close()

    End Sub

    Private Sub frmPVCardsRawData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
