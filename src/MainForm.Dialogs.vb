Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Help menu: about box, patch notes and the licence agreement.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim About As New AboutForm
        About.ShowDialog(Me)
    End Sub

    Private Sub mnuPatchNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPatchNotes.Click
        Dim PatchNotes As New PatchNotesForm
        PatchNotes.ShowDialog(Me)
    End Sub

    Private Sub mnuSoftwareLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSoftwareLicense.Click
        Dim License As New LicenseForm
        License.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Options menu: user rights, application limits and manually entered stage data.
    ''' </summary>
    Private Sub mnuUserRights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserRights.Click
        Dim Rights As New UserRightsForm
        Rights.ShowDialog(Me)
    End Sub

    Private Sub mnuAppLimits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppLimits.Click
        Dim Limits As New ApplicationLimitsForm
        Limits.ShowDialog(Me)
    End Sub

    Private Sub mnuManualBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuManualBalance.Click
        Dim StageInputs As New InterstageInputsForm
        StageInputs.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Plots menu: start-up review at the current performance inputs.
    ''' </summary>
    Private Sub mnuStartUpPerf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartUpPerf.Click
        Dim StartUp As New StartUpReviewForm
        StartUp.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The gas list and the AGA-8 limits stay open beside the main window. A window closed with its
    ''' title-bar button is disposed, so a new one takes its place.
    ''' </summary>
    Private Sub cmdGeneralGases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGeneralGases.Click
        If _gasPropertiesForm.IsDisposed Then _gasPropertiesForm = New GasPropertiesForm
        If Not _gasPropertiesForm.Visible Then _gasPropertiesForm.Show(Me)
        _gasPropertiesForm.Activate()
    End Sub

    Private Sub cmdShowAGA8Limits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowAGA8Limits.Click
        If _aga8LimitsForm.IsDisposed Then _aga8LimitsForm = New Aga8LimitsForm
        If Not _aga8LimitsForm.Visible Then _aga8LimitsForm.Show(Me)
        _aga8LimitsForm.Activate()
    End Sub

    ''' <summary>
    ''' Window size items scale the whole window by the percentage in their text, measured from the
    ''' size the window had when the first size was chosen.
    ''' </summary>
    Private Sub mnuWindowSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowSize0.Click, mnuWindowSize1.Click, mnuWindowSize2.Click, mnuWindowSize3.Click, mnuWindowSize4.Click
        If _scaler.OriginalWidth = 0 Then _scaler.CaptureFormSize(Me)
        _scaler.ScaleForm(Me, CSng(Val(CType(sender, ToolStripMenuItem).Text) / 100))
    End Sub

    ''' <summary>
    ''' File > Exit closes the main window, which ends the program as the close box does.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuCaptureWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCaptureWindow.Click
        System.Windows.Forms.Clipboard.SetImage(SharedData.CaptureControl(Me))
    End Sub

    ''' <summary>
    ''' Shows the kernel's last calculated point on the main window without calculating again
    ''' (InterstageInputsForm calls it after its own calculation).
    ''' </summary>
    Friend Sub UpdateDisplay()
        ShowPerformanceResults()
    End Sub

End Class
