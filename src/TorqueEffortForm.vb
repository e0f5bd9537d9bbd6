''' <summary>
''' Form class whose load handler and RefreshContent have empty bodies, so calling either changes
''' nothing.
''' </summary>
Public Class TorqueEffortForm

    Private Sub TorqueEffortForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub RefreshContent()

    End Sub

End Class
