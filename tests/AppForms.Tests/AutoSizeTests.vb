''' <summary>
''' Auto-size on the unit-configuration tab: a sizing run through the Auto-Size button, and the run
''' without design points.
''' </summary>
Public Class AutoSizeTests

    ''' <summary>
    ''' Answers the dialogs the Auto-Size button opens: the options dialog (with the intermediates
    ''' option set as given) by Accept, a message box by Yes or its only button. The message texts are
    ''' kept in messages.
    ''' </summary>
    Friend Shared Function AnswerDialogs(ByVal showIntermediates As Boolean, ByVal messages As List(Of String)) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso f.GetType().Name = "AutoSizeOptionsForm" Then
                        CType(f.Controls.Find("chkShowIntermediates", True)(0), CheckBox).Checked = showIntermediates
                        CType(f.Controls.Find("cmdAccept", True)(0), Button).PerformClick()
                        Return
                    ElseIf f.Visible AndAlso f.Name = "ACIMsgBox" Then
                        messages.Add(f.Controls.Find("lblMessage", True)(0).Text)
                        Dim yes = f.Controls.Find("btnYes", True)
                        CType(If(yes.Length > 0, yes(0), f.Controls.Find("btnOk", True)(0)), Button).PerformClick()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        Return timer
    End Function

    Private Sub SetPoint(ByVal grid As DataGridView, ByVal col As Integer, ByVal flow As String, ByVal ps As String, ByVal pd As String, ByVal ts As String)
        grid.Item(col, 3).Value = flow
        grid.Item(col, 4).Value = ps
        grid.Item(col, 5).Value = pd
        grid.Item(col, 7).Value = ts
    End Sub

    <Fact>
    Public Sub AutoSizeListsAndAppliesAConfigurationForTwoDesignPoints()
        Dim w As MainForm = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()
        w.gridUserEnterGasProp.Item(2, 0).Value = "0.65"
        w.gridUserEnterGasProp.Item(2, 1).Value = "1.26"
        ' Auto: the stage count comes from the ratio (about 4.2 overall: two stages).
        w.cmbNumStages.SelectedIndex = 0
        SetPoint(w.gridDesignPoints, 1, "1.5", "50", "250", "80")
        SetPoint(w.gridDesignPoints, 2, "1.2", "60", "300", "90")

        Dim messages As New List(Of String)
        Dim timer = AnswerDialogs(True, messages)
        w.cmdAutoSize.PerformClick()
        timer.Stop()

        Assert.DoesNotContain(SharedData.Translations.GetString("sNoAutoSizeResults"), messages)
        ' The first configuration: frame, cylinders and driver, with its flow and load.
        Dim frameName = CStr(w.gridAutoSizeResults.Item(1, 0).Value)
        Assert.NotEqual("", frameName)
        Assert.NotEqual("", CStr(w.gridAutoSizeResults.Item(2, 0).Value))
        Assert.NotEqual("", CStr(w.gridAutoSizeResults.Item(3, 0).Value))
        Assert.True(Single.Parse(CStr(w.gridAutoSizeResults.Item(5, 0).Value)) >= 1.5)
        ' Applied: frame, driver and cylinders on the unit-configuration tab; both points met.
        Assert.StartsWith(frameName, w.txtFrame.Text)
        Assert.DoesNotContain("No Driver", w.txtDriver.Text)
        Assert.True(SharedData.Project.Throws(1).HeCylinderId > 0)
        Assert.Equal("OK", CStr(w.gridDesignPoints.Item(1, 2).Value))
        Assert.Equal("OK", CStr(w.gridDesignPoints.Item(2, 2).Value))
        Assert.Equal(2, w.cmbNumStages.SelectedIndex)
        Assert.Equal("Model Valid.", w.txtModelIssues.Text)
        ' The intermediates window lists the bore estimates of the arrangements.
        Dim estimates = Application.OpenForms.OfType(Of IntermediatesForm)().First()
        Assert.NotEqual("", CStr(estimates.gridIntermediates.Item(1, 0).Value))
        Assert.True(Single.Parse(CStr(estimates.gridIntermediates.Item(6, 0).Value)) > 0)
        estimates.Close()

        ' Sorting by high flow from the results' menu puts the higher flows first.
        w.mnuASSortHighFlow.PerformClick()
        Dim r = 0
        Do While r + 1 < w.gridAutoSizeResults.RowCount AndAlso CStr(w.gridAutoSizeResults.Item(5, r + 1).Value) <> ""
            Assert.True(Single.Parse(CStr(w.gridAutoSizeResults.Item(5, r).Value)) >= Single.Parse(CStr(w.gridAutoSizeResults.Item(5, r + 1).Value)))
            r += 1
        Loop
    End Sub

    <Fact>
    Public Sub AutoSizeWithoutDesignPointsSaysSoAndAppliesNothing()
        Dim w As MainForm = TestStart.MainWindow()
        w.tabMaster.SelectedIndex = 2
        Application.DoEvents()

        Dim messages As New List(Of String)
        Dim timer = AnswerDialogs(False, messages)
        w.cmdAutoSize.PerformClick()
        timer.Stop()

        Assert.Contains(SharedData.Translations.GetString("sNoDesignPoints"), messages)
        Assert.Equal("", CStr(w.gridAutoSizeResults.Item(2, 0).Value))
        Assert.True(SharedData.Project.FrameSpec.SelectedFrameId < 1)
    End Sub

End Class
