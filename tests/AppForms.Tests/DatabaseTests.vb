Public Class DatabaseTests

    <Fact>
    Public Sub FrameGettersReadTheCatalogueUnlessOverridden()
        TestStart.MainWindow()
        SharedData.Project.FrameSpec.SelectedFrameId = 1
        Assert.Equal(3.5F, SharedData.GetStroke())
        Assert.Equal(1.5F, SharedData.GetRodDiameter())
        Assert.Equal(900.0F, SharedData.GetMinSpeed())
        Assert.Equal(1800.0F, SharedData.GetMaxSpeed())
        SharedData.Project.FrameSpec.StrokeOverride = 4
        Assert.Equal(4.0F, SharedData.GetStroke())
        SharedData.Project.FrameSpec.SelectedFrameId = 99
        Assert.Throws(Of IndexOutOfRangeException)(Function() SharedData.GetMaxSpeed())
    End Sub

    <Fact>
    Public Sub CylinderHelpersReadBoreMawpValvesAndClearance()
        TestStart.MainWindow()
        SharedData.Project.Cylinders(1).HeCylinderId = 23
        SharedData.Project.Cylinders(1).CeCylinderId = 23
        Assert.Equal(10.0F, SharedData.GetBore(1, 23))
        Assert.Equal(700.0F, CSng(SharedData.GetMawp(1, 23)))
        Dim ps As Integer, pd As Integer
        SharedData.LoadCylinderValves(23, ps, pd)
        Assert.Equal({101, 102}, {ps, pd})
        Dim he As Single, ce As Single
        SharedData.CalculateHeadClearance(he, ce, 1, 1, 2, 0)
        Assert.Equal(0.19F, he, 3)
        Assert.Equal(0.195F, ce, 3)
        ps = -5
        Assert.Throws(Of IndexOutOfRangeException)(Sub() SharedData.LoadCylinderValves(999, ps, pd))
        Assert.Equal(-5, ps)
    End Sub

End Class
