Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Plots > Rod loads and Plots > Pin reversals open the rod-load screen (RodLoadsForm) for the
    ''' current load step; Pin reversals then switches it to its pin-reversal mode. A screen that was
    ''' closed is created anew, one that is open is brought to the front.
    ''' </summary>
    Private Sub mnuRodLoads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRodLoads.Click, mnuPinReversals.Click
        If SharedData.KernelControl.NumberOfThrows < 1 Then Exit Sub

        If _rodLoadsForm.IsDisposed Then _rodLoadsForm = New RodLoadsForm
        If Not _rodLoadsForm.Visible Then
            _rodLoadsForm._loadStep = _cylinderCount
            _rodLoadsForm.Show(Me)
        End If
        ' Load closes the screen itself when no throw has the weights it needs.
        If _rodLoadsForm.IsDisposed Then Exit Sub

        If sender Is mnuPinReversals Then _rodLoadsForm.ShowPinReversals()
        _rodLoadsForm.BringToFront()
    End Sub

    ''' <summary>
    ''' A double click on a row of the cylinder performance grid opens the PV card screen
    ''' (CurvePlotForm) for that row's cylinder: rows 2r-2 and 2r-1 are the head-end and crank-end
    ''' rows of throw r, whose cylinders ThrowInfo 128 and 133 give.
    ''' </summary>
    Private Sub gridCylPerf_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridCylPerf.CellDoubleClick
        Dim cylinderNum As Integer

        If e.RowIndex < 0 Then Exit Sub
        If e.RowIndex \ 2 + 1 > SharedData.KernelControl.NumberOfThrows Then Exit Sub
        If e.RowIndex Mod 2 = 0 Then
            cylinderNum = CInt(SharedData.KernelControl.ThrowInfo(e.RowIndex \ 2 + 1, 128))
        Else
            cylinderNum = CInt(SharedData.KernelControl.ThrowInfo(e.RowIndex \ 2 + 1, 133))
        End If
        If cylinderNum < 1 Then Exit Sub

        If _curvePlotForm.IsDisposed Then _curvePlotForm = New CurvePlotForm
        _curvePlotForm._cylinderCount = _cylinderCount
        If Not _curvePlotForm.Visible Then _curvePlotForm.Show(Me)
        ' Load draws the cylinder on the scroll bar; moving the bar redraws for the chosen one.
        _curvePlotForm.scrollCylNum.Value = Math.Min(cylinderNum, _curvePlotForm.scrollCylNum.Maximum)
        _curvePlotForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Plots > Safety map and Plots > Unit runnability open the map screens. The maps move
    ''' the kernel over their whole region, so the performance point is worked out again afterwards.
    ''' </summary>
    Private Sub mnuLSSafety_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLSSafety.Click, mnuUnitRunnability.Click
        Dim mapForm As Form

        If SharedData.KernelControl.NumberOfStages < 1 Then Exit Sub

        If sender Is mnuUnitRunnability Then
            mapForm = New RunnabilityMapForm
        Else
            mapForm = New SafetyMapForm
        End If
        mapForm.ShowDialog(Me)
        mapForm.Dispose()

        runl_ReComputePerformance()
    End Sub

End Class
