''' <summary>
''' Starts the program once for all tests, as a user would: the licence agreement is accepted with
''' LicenseForm's own Accept button, then the main window is shown.
''' </summary>
Friend Module TestStart

    Private _started As Boolean
    ' Answers not yet given; a new test drops those its predecessor left.
    Private ReadOnly _pending As New List(Of Timer)

    ''' <summary>
    ''' The running main window, shown, with a new model (File > New without the prompt).
    ''' </summary>
    Friend Function MainWindow() As MainForm
        If Not _started Then
            Dim key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MiveRo\")
            key.DeleteValue("LicenseAccept", False)
            key.SetValue("Rights", "2")
            key.Close()
            Answer("LicenseForm", "cmdAccept")
            App.Forms.My.MyApplication.StartProgram()
            If IO.File.Exists(SharedData.UserSetupFile) Then IO.File.Delete(SharedData.UserSetupFile)
            _started = True
        End If
        For Each waiting As Timer In _pending
            waiting.Dispose()
        Next
        _pending.Clear()
        Dim window As MainForm = AppInfo.Analysis.PerformanceData
        If Not window.Visible Then window.Show()
        ' Under Mono a modal dialog that a test's timer closes can leave its owner disabled.
        window.Enabled = True
        SharedData.ShowWarnings = False
        window.mnuNew.PerformClick()
        SharedData.ShowWarnings = True
        ' File > New keeps the site's atmospheric pressure; every test starts at sea level.
        window.ucAtmPress.ReturnValue = 14.696
        Application.DoEvents()
        Return window
    End Function

    ''' <summary>
    ''' Answers the next dialog named formName (its Name or type name) by clicking its button
    ''' buttonName, searched among all its controls. Call it before the call that shows the dialog.
    ''' </summary>
    Friend Sub Answer(ByVal formName As String, ByVal buttonName As String, Optional ByVal beforeClick As Action(Of Form) = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        _pending.Add(timer)
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If (f.Name = formName OrElse f.GetType().Name = formName) AndAlso f.Visible Then
                        Dim found = f.Controls.Find(buttonName, True)
                        If found.Length > 0 Then
                            timer.Dispose()
                            _pending.Remove(timer)
                            If beforeClick IsNot Nothing Then beforeClick(f)
                            CType(found(0), Button).PerformClick()
                            Return
                        End If
                    End If
                Next
            End Sub
        timer.Start()
    End Sub
    ''' <summary>The control named name anywhere on f.</summary>
    Friend Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Calls target's method, public or not, as the control's own event raising does.</summary>
    Friend Sub Invoke(ByVal target As Object, ByVal method As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>Double-acting cylinder cylinderId for throwNum, picked in the cylinder list of its box.</summary>
    Friend Sub PickCylinder(ByVal w As MainForm, ByVal throwNum As Integer, ByVal cylinderId As String)
        Answer("SelectCylinderForm", "cmdAccept",
            Sub(f)
                Find(Of TabControl)(f, "tabCyls").SelectedIndex = 0
                Dim grid = Find(Of DataGridView)(f, "gridDACylinders")
                For i As Integer = 0 To grid.RowCount - 1
                    If CStr(grid.Item(9, i).Value) = cylinderId Then
                        grid.CurrentCell = grid.Item(0, i)
                        Invoke(grid, "OnCellClick", New DataGridViewCellEventArgs(0, i))
                    End If
                Next
            End Sub)
        Invoke(w.pnlUnitConfig.Controls("txtCylinder" & CStr(2 * throwNum - 1)), "OnDoubleClick", EventArgs.Empty)
    End Sub
End Module
