Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Shows the labels, cylinder boxes and VVCP box of throws 1 to numThrows in pnlUnitConfig and
    ''' hides those of the other throws. 0 (no frame) hides every throw.
    ''' </summary>
    Private Sub UpdateThrow(ByVal numThrows As Integer)
        Dim ThrowNum As Integer
        Dim IsShown As Boolean

        For ThrowNum = 1 To 6
            IsShown = (ThrowNum <= numThrows)
            SharedData.FindControlByName(Me.pnlUnitConfig, "lblThrow" & CStr(ThrowNum)).Visible = IsShown
            ' Throw n uses boxes 2n-2 (CE) and 2n-1 (HE), as SpacerCount sets them.
            SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(2 * ThrowNum - 2)).Visible = IsShown
            SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(2 * ThrowNum - 1)).Visible = IsShown
            SharedData.FindControlByName(Me.pnlUnitConfig, "txtVVCP" & CStr(ThrowNum)).Visible = IsShown
        Next
    End Sub

    ''' <summary>
    ''' _blowThruOffered(i) tells whether blow-through item i is still offered. A checked stage that
    ''' is no longer offered is cleared, and lblBlowStg shows the checked stage (the last one wins,
    ''' as when a file loads) or "None".
    ''' </summary>
    Private Sub RefreshBlowThruSelections()
        Dim i As Integer
        Dim mnu As ToolStripMenuItem

        Me.lblBlowStg.Text = "None"
        For i = 0 To Me.mnuBlowThru.Items.Count - 1
            mnu = CType(Me.mnuBlowThru.Items(i), ToolStripMenuItem)
            If Not _blowThruOffered(i) Then
                mnu.Checked = False
            End If
            If mnu.Checked Then
                Me.lblBlowStg.Text = "Stage " & CStr(i + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The operating-range speeds range up to the frame's maximum speed (a custom frame's when set),
    ''' or up to the driver's rated speed when a driver is set and slower, as the model build rates
    ''' them. Without a frame the ranges are left as they are.
    ''' </summary>
    Private Sub UpdateLimits()
        Dim MaxSpeed As Single = SharedData.GetMaxSpeed()

        If MaxSpeed <= 0 Then Exit Sub
        ' Under 10 rpm counts as no driver, as in UpdateDriverAndFrameInformation.
        If SharedData.Project.CurrentDriver.RatedSpeed >= 10 And SharedData.Project.CurrentDriver.RatedSpeed < MaxSpeed Then
            MaxSpeed = SharedData.Project.CurrentDriver.RatedSpeed
        End If
        ucSpeedMin.Max = MaxSpeed
        ucSpeedMax.Max = MaxSpeed
    End Sub

    ''' <summary>
    ''' Under Mono a text box's own edit menu takes the right-click before its ContextMenuStrip, so
    ''' the frame, driver and cylinder boxes drop it (on Windows their ContextMenu is Nothing already).
    ''' </summary>
    Private Sub UseBoxMenus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer

        Me.txtFrame.ContextMenu = Nothing
        Me.txtDriver.ContextMenu = Nothing
        For i = 0 To 11
            SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(i)).ContextMenu = Nothing
        Next
    End Sub

    ''' <summary>
    ''' The throw of the cylinder box that was double-clicked or that opened the cylinder menu:
    ''' boxes 0 and 1 are throw 1, boxes 2 and 3 throw 2, and so on. 0 when there is no box.
    ''' </summary>
    Private Function ThrowOfCylinderBox(ByVal sender As Object) As Integer
        Dim Box As Control = TryCast(sender, Control)

        If Box Is Nothing Then
            Box = Me.mnuCylinderOptions.SourceControl
        End If
        If Box Is Nothing OrElse Not Box.Name.StartsWith("txtCylinder") Then
            Return 0
        End If
        Return CInt(Box.Name.Substring(Len("txtCylinder"))) \ 2 + 1
    End Function

    Private Sub OnSelectDriver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDriver.DoubleClick, mnuSelectDriver.Click
        Dim DriverForm As New SelectDriverForm
        DriverForm.ShowDialog(Me)
        UpdateDriverAndFrameInformation()
    End Sub

    Private Sub OnSelectCylinder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectCyl.Click,
        txtCylinder0.DoubleClick, txtCylinder1.DoubleClick, txtCylinder2.DoubleClick, txtCylinder3.DoubleClick,
        txtCylinder4.DoubleClick, txtCylinder5.DoubleClick, txtCylinder6.DoubleClick, txtCylinder7.DoubleClick,
        txtCylinder8.DoubleClick, txtCylinder9.DoubleClick, txtCylinder10.DoubleClick, txtCylinder11.DoubleClick
        Dim ThrowNum As Integer = ThrowOfCylinderBox(sender)

        ' The cylinder lists are those of the project's frame.
        If ThrowNum < 1 Or SharedData.Project.FrameSpec.SelectedFrameId < 1 Then Exit Sub
        Dim CylinderForm As New SelectCylinderForm
        CylinderForm.CylinderIndex = ThrowNum
        CylinderForm.ShowDialog(Me)
        ' The dialog leaves IsPrinting True only when it was cancelled.
        If Not SharedData.IsPrinting Then
            UpdateDriverAndFrameInformation()
        End If
    End Sub

    Private Sub OnConfigureCylinder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfigureCylinder.Click
        Dim ThrowNum As Integer = ThrowOfCylinderBox(sender)

        ' A blank throw has no cylinder to configure.
        If ThrowNum < 1 OrElse SharedData.Project.Throws(ThrowNum).HeCylinderId < 1 Then Exit Sub
        Dim ClearanceForm As New CylinderClearanceForm
        ClearanceForm.RecordIndex = ThrowNum
        ClearanceForm.ShowDialog(Me)
        UpdateDriverAndFrameInformation()
    End Sub

    Private Sub OnBlankThrow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlankThrow.Click
        Dim ThrowNum As Integer = ThrowOfCylinderBox(sender)

        If ThrowNum < 1 Then Exit Sub
        SharedData.ResetCylinder(ThrowNum)
        UpdateDriverAndFrameInformation()
    End Sub

    Private Sub OnCustomFrame(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomFrame.Click
        Dim FrameForm As New CustomFrameForm
        FrameForm.ShowDialog(Me)
        UpdateDriverAndFrameInformation()
    End Sub

End Class
