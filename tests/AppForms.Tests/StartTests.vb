Public Class StartTests

    <Fact>
    Public Sub StartShowsTheMainWindowWithANewModel()
        Dim window = TestStart.MainWindow()
        Assert.True(window.Visible)
        Assert.Equal("1", CStr(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MiveRo\").GetValue("LicenseAccept")))
        Assert.Equal(14.696F, window.ucPressBase.ReturnValue, 3)
        Assert.Equal(60.0F, window.ucTempBase.ReturnValue, 3)
        Assert.Equal(-1, SharedData.Project.FrameSpec.SelectedFrameId)
        Assert.Equal(0, window.tabMaster.SelectedIndex)
        Assert.False(window.tabMaster.TabPages(3).Enabled)
    End Sub

    <Fact>
    Public Sub FileNewAsksEveryTimeAndResetsOnlyOnYes()
        Dim window = TestStart.MainWindow()
        window.txtCustomer.Text = "Gas Co."
        TestStart.Answer("ACIMsgBox", "btnNo")
        window.mnuNew.PerformClick()
        Assert.Equal("Gas Co.", window.txtCustomer.Text)
        TestStart.Answer("ACIMsgBox", "btnYes")
        window.mnuNew.PerformClick()
        Assert.Equal("", window.txtCustomer.Text)
        ' The question comes again on the next New.
        window.txtCustomer.Text = "Pipe Co."
        TestStart.Answer("ACIMsgBox", "btnNo")
        window.mnuNew.PerformClick()
        Assert.Equal("Pipe Co.", window.txtCustomer.Text)
    End Sub

    <Fact>
    Public Sub ATestBuildRefusesAnOfferedUpdate()
        Dim window = TestStart.MainWindow()
        Dim shown As String = Nothing
        TestStart.Answer("ACIMsgBox", "btnOk", Sub(box) shown = box.Controls.Find("lblMessage", True)(0).Text)
        Assert.False(window.AutomaticUpdater1.OfferUpdate())
        Assert.Equal("Test builds cannot update!", shown)
    End Sub

End Class
