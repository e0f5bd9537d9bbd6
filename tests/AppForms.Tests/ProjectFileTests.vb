''' <summary>
''' Project files through the File menu: Save As, New, Open, Save, recent files, and a damaged file.
''' The file dialogs are answered as a user would: the file name typed into the dialog's name box and
''' its Open/Save button pressed.
''' </summary>
Public Class ProjectFileTests

    Private Shared Function TempProject(ByVal name As String) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "projectfiletests")
        IO.Directory.CreateDirectory(folder)
        Dim file As String = IO.Path.Combine(folder, name & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".aeps")
        Return file
    End Function

    ''' <summary>
    ''' Answers the next file dialog: types fileName into its name box and presses Open or Save.
    ''' </summary>
    Private Shared Sub AnswerFileDialog(ByVal fileName As String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso Not TypeOf f Is MainForm Then
                        Dim nameBox As ComboBox = Nothing
                        Dim okButton As Button = Nothing
                        FindDialogParts(f, nameBox, okButton)
                        If nameBox IsNot Nothing AndAlso okButton IsNot Nothing Then
                            timer.Stop()
                            timer.Dispose()
                            nameBox.Text = fileName
                            okButton.PerformClick()
                            Return
                        End If
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Private Shared Sub FindDialogParts(ByVal parent As Control, ByRef nameBox As ComboBox, ByRef okButton As Button)
        For Each c As Control In parent.Controls
            If c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then nameBox = CType(c, ComboBox)
            If TypeOf c Is Button AndAlso (c.Text.Replace("&", "") = "Open" OrElse c.Text.Replace("&", "") = "Save") Then okButton = CType(c, Button)
            FindDialogParts(c, nameBox, okButton)
        Next
    End Sub

    Private Shared Sub FillProject(ByVal w As MainForm, ByVal customer As String)
        w.txtCustomerName.Text = customer
        w.txtProjName.Text = "Station 7"
        w.ucPressBase.DisplayValue = 14.65!
        w.ucTempBase.DisplayValue = 65
        w.ucAtmPress.DisplayValue = 13.9!
        w.cmbGasMethod.SelectedIndex = 1
        w.gridUserEnterGasProp.Item(2, 0).Value = "0.7"
        w.gridUserEnterGasProp.Item(2, 1).Value = "1.26"
        w.gridGasComp.Item(3, 0).Value = "88.5"
        w.gridGasComp.Item(3, 1).Value = "6.5"
        w.gridDesignPoints.Item(1, 4).Value = "150"
        w.gridDesignPoints.Item(1, 5).Value = "900"
        w.gridDesignPoints.Item(1, 6).Value = "1200"
        w.gridDesignPoints.Item(2, 4).Value = "200"
    End Sub

    Private Shared Sub AssertProject(ByVal w As MainForm, ByVal customer As String)
        Assert.Equal(customer, w.txtCustomerName.Text)
        Assert.Equal("Station 7", w.txtProjName.Text)
        Assert.Equal(14.65!, w.ucPressBase.DisplayValue, 3)
        Assert.Equal(65.0!, w.ucTempBase.DisplayValue, 3)
        Assert.Equal(13.9!, w.ucAtmPress.DisplayValue, 3)
        Assert.Equal(1, w.cmbGasMethod.SelectedIndex)
        Assert.Equal("0.7", CStr(w.gridUserEnterGasProp.Item(2, 0).Value))
        Assert.Equal("1.26", CStr(w.gridUserEnterGasProp.Item(2, 1).Value))
        Assert.Equal("88.5", CStr(w.gridGasComp.Item(3, 0).Value))
        Assert.Equal("6.5", CStr(w.gridGasComp.Item(3, 1).Value))
        Assert.Equal("150", CStr(w.gridDesignPoints.Item(1, 4).Value))
        Assert.Equal("900", CStr(w.gridDesignPoints.Item(1, 5).Value))
        Assert.Equal("1200", CStr(w.gridDesignPoints.Item(1, 6).Value))
        Assert.Equal("200", CStr(w.gridDesignPoints.Item(2, 4).Value))
    End Sub

    Private Shared Sub FileNew(ByVal w As MainForm)
        SharedData.ShowWarnings = True
        TestStart.Answer("ACIMsgBox", "btnYes")
        w.mnuNew.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Sub AssertNewModel(ByVal w As MainForm)
        Assert.Equal("", w.txtCustomerName.Text)
        Assert.Equal("", w.txtProjName.Text)
        Assert.Equal(0, w.cmbGasMethod.SelectedIndex)
        Assert.Equal("", CStr(w.gridGasComp.Item(3, 0).Value))
        Assert.Equal("", CStr(w.gridDesignPoints.Item(1, 4).Value))
        Assert.Equal("", SharedData.ProjectName)
    End Sub

    <Fact>
    Public Sub SaveAsNewOpenAndRecentFileBringTheProjectBack()
        Dim w As MainForm = TestStart.MainWindow()
        Dim file As String = TempProject("roundtrip")
        FillProject(w, "Acme Gas")

        AnswerFileDialog(file)
        w.mnuSaveAs.PerformClick()
        Assert.True(IO.File.Exists(file))
        Assert.EndsWith("File: " & file, w.Text)
        Assert.NotEqual("", w.lblModelCreated.Text)

        FileNew(w)
        AssertNewModel(w)

        AnswerFileDialog(file)
        w.mnuOpen.PerformClick()
        AssertProject(w, "Acme Gas")
        Assert.EndsWith("File: " & file, w.Text)

        ' The file is first among the recent files, once; its folder first among the recent places.
        FileNew(w)
        w.mnuFile.ShowDropDown()
        w.mnuFile.HideDropDown()
        Assert.Equal(file, w.mnuRecentFile1.Text)
        Assert.NotEqual(file, w.mnuRecentFile2.Text)
        Assert.Equal(IO.Path.GetDirectoryName(file), w.mnuRecentPlace1.Text)
        w.mnuRecentFile1.PerformClick()
        AssertProject(w, "Acme Gas")
    End Sub

    <Fact>
    Public Sub SaveAsksForANameOnlyWhenTheProjectHasNone()
        Dim w As MainForm = TestStart.MainWindow()
        Dim file As String = TempProject("save")
        FillProject(w, "First Name")

        ' A new project has no name: Save asks for one.
        AnswerFileDialog(file)
        w.mnuSave.PerformClick()
        Assert.True(IO.File.Exists(file))

        ' Now it has one: Save writes to it without a dialog (any dialog is noted and cancelled).
        w.txtCustomerName.Text = "Second Name"
        Dim asked As Boolean = False
        Dim guard As New Timer With {.Interval = 100}
        AddHandler guard.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso Not TypeOf f Is MainForm Then
                        asked = True
                        f.Close()
                        Return
                    End If
                Next
            End Sub
        guard.Start()
        w.mnuSave.PerformClick()
        guard.Stop()
        guard.Dispose()
        Assert.False(asked)
        Assert.Equal(file, SharedData.ProjectName)

        FileNew(w)
        AnswerFileDialog(file)
        w.mnuOpen.PerformClick()
        AssertProject(w, "Second Name")
    End Sub

    <Fact>
    Public Sub ADamagedFileShowsTheFailureMessageAndLeavesANewModel()
        Dim w As MainForm = TestStart.MainWindow()
        Dim good As String = TempProject("whole")
        FillProject(w, "Damaged Co")
        AnswerFileDialog(good)
        w.mnuSaveAs.PerformClick()
        FileNew(w)

        ' The file ends half-way: the customer fields are read, the rest is missing.
        Dim bytes() As Byte = IO.File.ReadAllBytes(good)
        Dim damaged As String = TempProject("damaged")
        ReDim Preserve bytes(bytes.Length \ 2)
        IO.File.WriteAllBytes(damaged, bytes)

        Dim message As String = Nothing
        TestStart.Answer("ACIMsgBox", "btnOk", Sub(f) message = f.Controls("lblMessage").Text)
        AnswerFileDialog(damaged)
        w.mnuOpen.PerformClick()

        Assert.Equal(SharedData.Translations.GetString("sFailedFileLoad"), message)
        AssertNewModel(w)
        Assert.DoesNotContain(damaged, w.Text)
    End Sub

End Class
