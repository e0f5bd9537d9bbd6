''' <summary>
''' Edits the head-end and crank-end bore and MAWP values of one cylinder in the shared project.
''' Load fills four input controls through SharedData.GetBore and GetMawp. Accept writes all four
''' back to the cylinder and closes. Reset zeroes the stored fields, refreshes the controls and
''' closes. Cancel closes without writing. When both ends share one cylinder id, the crank-end group
''' is disabled and head-end edits are copied into it.
''' </summary>
Public Class CustomCylinderForm

  ''' <summary>
  ''' Must be set before the form loads, because every handler indexes Project.Cylinders with it.
  ''' </summary>
  Public CylinderIndex As Integer
  Dim blnHideCrankEnd As Boolean

  Private Sub frmCustomCylinder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Each end is read through its own cylinder id, so ends with different ids can show different
    ' values.
    ucCylBoreHE.ReturnValue = SharedData.GetBore(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).HeCylinderId)
    ucCylMAWPHE.ReturnValue = CSng(SharedData.GetMawp(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).HeCylinderId))

    ucCylBoreCE.ReturnValue = SharedData.GetBore(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).CeCylinderId)
    ucCylMAWPCE.ReturnValue = CSng(SharedData.GetMawp(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).CeCylinderId))

    ' Set once on Load, for example when HeCylinderId and CeCylinderId are equal. The TextAltered
    ' handlers read it to decide whether to mirror.
    blnHideCrankEnd = SharedData.Project.Cylinders(CylinderIndex).CeCylinderId = SharedData.Project.Cylinders(CylinderIndex).HeCylinderId
    gbCrankEnd.Enabled = Not blnHideCrankEnd   'disable the whole group b/c they are the same
  End Sub


#Region "Buttons"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


  Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
    ' Each stored field is zeroed first, then its control is reloaded from the getter.
    SharedData.Project.Cylinders(CylinderIndex).HeBoreInch = 0
    ucCylBoreHE.ReturnValue = SharedData.GetBore(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).HeCylinderId)

    SharedData.Project.Cylinders(CylinderIndex).CeBoreInch = 0
    ucCylBoreCE.ReturnValue = SharedData.GetBore(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).CeCylinderId)

    SharedData.Project.Cylinders(CylinderIndex).HeMawpPsig = 0
    ucCylMAWPHE.ReturnValue = CSng(SharedData.GetMawp(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).HeCylinderId))

    SharedData.Project.Cylinders(CylinderIndex).CeMawpPsig = 0
    ucCylMAWPCE.ReturnValue = CSng(SharedData.GetMawp(CylinderIndex, SharedData.Project.Cylinders(CylinderIndex).CeCylinderId))

    Me.Close()
  End Sub

  Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
    ' All four controls are stored even when the crank-end group is disabled. In that case,
    ' mirroring has kept the crank-end controls equal to the head-end ones.
    SharedData.Project.Cylinders(CylinderIndex).HeBoreInch = ucCylBoreHE.ReturnValue
    SharedData.Project.Cylinders(CylinderIndex).CeBoreInch = ucCylBoreCE.ReturnValue
    SharedData.Project.Cylinders(CylinderIndex).HeMawpPsig = ucCylMAWPHE.ReturnValue
    SharedData.Project.Cylinders(CylinderIndex).CeMawpPsig = ucCylMAWPCE.ReturnValue

    Me.Close()
  End Sub
#End Region

#Region "TextChanged"

  Private Sub ucCylBoreHE_TextAltered(ByVal sender As Object) Handles ucCylBoreHE.TextAltered
    If blnHideCrankEnd Then ucCylBoreCE.ReturnValue = ucCylBoreHE.ReturnValue
  End Sub

  Private Sub ucCylMAWPHE_TextAltered(ByVal sender As Object) Handles ucCylMAWPHE.TextAltered
    If blnHideCrankEnd Then ucCylMAWPCE.ReturnValue = ucCylMAWPHE.ReturnValue
  End Sub

#End Region

End Class
