' Event handlers for a cylinder clearance form that edits the record at RecordIndex in
' Project.Cylinders. Accepting copies every combo and input value into that record and closes the
' form. Changing the CE spacer selection writes one field at once and refreshes the clearance
' labels, unless _isLoading shows the form is still being filled. Closing the custom cylinder
' dialog re-reads bore and MAWP.
Partial Public Class CylinderClearanceForm
    Inherits System.Windows.Forms.Form

    Private Sub SaveAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        ' SelectedIndex is zero-based but stages are stored one-based, so index 0 becomes stage 1;
        ' clearance entries are divided by 100, so 5 is stored as 0.05.
        With Project.Cylinders(RecordIndex)
            .HeStage = cmbCylHEStage.SelectedIndex + 1
            .CeStage = cmbCylCEStage.SelectedIndex + 1
            .HeClearanceAdjust = (HeClearanceInput.ReturnValue / 100)
            .CeClearanceAdjust = (CeClearanceInput.ReturnValue / 100)
            .CeSpacerCount = CePsvVcpSelector.SelectedIndex
            ' Valve ids come from arrays looked up by combo position, so each array must match its
            ' combo's item order and count.
            .HePdValveId = _hePdValveIds(cmbHEPdValve.SelectedIndex)
            .HePsValveId = _hePsValveIds(cmbHEPsValve.SelectedIndex)
            .CePdValveId = _cePdValveIds(cmbCEPdValve.SelectedIndex)
            .CePsValveId = _cePsValveIds(cmbCEPsValve.SelectedIndex)
            .HeSpacerSize = cmbNumHeadSpacers.SelectedIndex
            .HeSpacerCount = CePsValveSpacerCombo.SelectedIndex
        End With
        Me.Close()
    End Sub
    Private Sub OnCePsvVcpChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CePsvVcpSelector.SelectedIndexChanged
        ' Skipping this while loading keeps control population from overwriting the stored spacer
        ' count.
        If (_isLoading = False) Then
            Project.Cylinders(RecordIndex).CeSpacerCount = CePsvVcpSelector.SelectedIndex
            Call UpdateClearanceLabels()
        End If
    End Sub
    Private Sub MatchCeStageToHe(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCylHEStage.SelectedIndexChanged
        ' Only designs whose label contains "DA" keep the CE stage in step with the HE stage.
        If lblCylDesign.Text.Contains("DA") = True Then
            cmbCylCEStage.SelectedIndex = cmbCylHEStage.SelectedIndex
        End If
    End Sub
    Private Sub OpenBoreDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomCyl.Click
        Using cylcstm As New CustomCylinderForm
            cylcstm.CylinderIndex = RecordIndex
            cylcstm.ShowDialog(Me)
        End Using
        ' Values are re-read after the dialog closes so changes made there appear here.
        ucHECylBore.ReturnValue = GetBore(RecordIndex, Project.Cylinders(RecordIndex).HeCylinderId)
        ucCECylBore.ReturnValue = GetBore(RecordIndex, Project.Cylinders(RecordIndex).CeCylinderId)
        ucCylHEMAWP.ReturnValue = CSng(GetMawp(RecordIndex, Project.Cylinders(RecordIndex).HeCylinderId))
        ucCylCEMAWP.ReturnValue = CSng(GetMawp(RecordIndex, Project.Cylinders(RecordIndex).CeCylinderId))
        Call UpdateClearanceLabels()
    End Sub
    Private Sub ApplyDpDefaults(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DpCombo.SelectedIndexChanged
        Dim intCPStage As Integer
        ' Applies to cylinders 1 through 6, not just this record; any other index leaves them
        ' unchanged.
        Select Case DpCombo.SelectedIndex
            Case 0
                For intCPStage = 1 To 6
                    Project.Cylinders(intCPStage).DistancePieceType = 0
                Next
            Case 1
                For intCPStage = 1 To 6
                    Project.Cylinders(intCPStage).DistancePieceType = 3
                Next
        End Select
    End Sub
End Class
