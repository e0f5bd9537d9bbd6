''' <summary>
''' Dialog for viewing and overriding four frame values on the project's frame spec: stroke, rod
''' diameter, minimum speed and maximum speed. On load, each input control is filled from its
''' SharedData getter. Accept copies the control values into the FrameSpec overrides and closes.
''' Reset sets each override to zero and refills its control.
''' </summary>
Public Class CustomFrameForm

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        ' Closing here leaves FrameSpec untouched, so any edits in the controls are dropped.
        Close()

    End Sub

    Private Sub frmCustomFrame_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ucStroke.ReturnValue = SharedData.GetStroke()
        ucRodDiam.ReturnValue = SharedData.GetRodDiameter()
        ucMinSpeed.ReturnValue = SharedData.GetMinSpeed()
        ucMaxSpeed.ReturnValue = SharedData.GetMaxSpeed()


    End Sub

    Private Sub cmdAccept_Click(sender As System.Object, e As System.EventArgs) Handles cmdAccept.Click
        SharedData.Project.FrameSpec.StrokeOverride = ucStroke.ReturnValue
        SharedData.Project.FrameSpec.RodDiameterOverride = ucRodDiam.ReturnValue
        SharedData.Project.FrameSpec.MinSpeedOverride = ucMinSpeed.ReturnValue
        SharedData.Project.FrameSpec.MaxSpeedOverride = ucMaxSpeed.ReturnValue
        Close()

    End Sub

    Private Sub cmdReset_Click(sender As System.Object, e As System.EventArgs) Handles cmdReset.Click
        ' Each override is zeroed before its getter is called, so the control is refilled with
        ' what the getter returns when no override is set.
        SharedData.Project.FrameSpec.StrokeOverride = 0
        ucStroke.ReturnValue = SharedData.GetStroke()
        SharedData.Project.FrameSpec.RodDiameterOverride = 0
        ucRodDiam.ReturnValue = SharedData.GetRodDiameter()
        SharedData.Project.FrameSpec.MinSpeedOverride = 0
        ucMinSpeed.ReturnValue = SharedData.GetMinSpeed()
        SharedData.Project.FrameSpec.MaxSpeedOverride = 0
        ucMaxSpeed.ReturnValue = SharedData.GetMaxSpeed()

    End Sub
End Class
