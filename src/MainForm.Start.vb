Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new model and, when the per-user setup file exists (the user-rights restart saves
    ''' the current work there), restores it.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _tableIndex = txtFrame.Height
        AddHandler tabMaster.SelectedIndexChanged, AddressOf OnTabChanged
        SharedData.ShowWarnings = False
        TryStartNewModel()
        If System.IO.File.Exists(SharedData.UserName) Then
            Dim caption As String = Me.Text
            SharedData.ProjectName = SharedData.UserName
            LoadSavedFile()
            System.IO.File.Delete(SharedData.UserName)
            SharedData.ProjectName = ""
            Me.Text = caption
        End If
        SharedData.ShowWarnings = True
    End Sub

    Private Sub OnTabChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateTabPage()
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        TryStartNewModel()
    End Sub

    ''' <summary>
    ''' The status text applies only once a project status other than the first is chosen.
    ''' </summary>
    Private Sub SetQutoeStatus()
        txtProjStatus.Enabled = cmbProjStatus.SelectedIndex > 0
    End Sub

    ''' <summary>
    ''' The window has no progress bar of its own; each step lets the window repaint.
    ''' </summary>
    Private Sub SetProgressBar(ByVal stepNumber As Integer)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A locked case keeps the performance inputs from being edited.
    ''' </summary>
    Private Sub UpdateFormControls()
        Panel22.Enabled = Not _isCaseLocked
    End Sub

    Private Function IsTestBuild() As Boolean
#If DEBUG Then
        Return True
#Else
        Return False
#End If
    End Function

    Private Function IsAnotherCopyOpen() As Boolean
        Dim current As Process = Process.GetCurrentProcess()
        Return Process.GetProcessesByName(current.ProcessName).Length > 1
    End Function
End Class
