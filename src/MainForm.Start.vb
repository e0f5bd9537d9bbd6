Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new model and, when the per-user setup file exists (the user-rights restart saves
    ''' the current work there), restores it.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _frameBoxHeight = txtFrame.Height
        AddHandler tabMaster.SelectedIndexChanged, AddressOf OnTabChanged
        SharedData.ShowWarnings = False
        TryStartNewModel()
        CopyUnitNames()
        If System.IO.File.Exists(SharedData.UserSetupFile) Then
            Dim caption As String = Me.Text
            SharedData.ProjectName = SharedData.UserSetupFile
            LoadSavedFile()
            System.IO.File.Delete(SharedData.UserSetupFile)
            SharedData.ProjectName = ""
            Me.Text = caption
        End If
        SharedData.ShowWarnings = True
    End Sub

    ''' <summary>
    ''' The shared unit names follow the unit selectors of the project tab, as a loaded file sets
    ''' them; a changed input unit is shown by every input of that kind.
    ''' </summary>
    Private Sub OnUnitsChosen(ByVal sender As Object) Handles ucLoadUnits1.UnitsChanged, ucLoadUnits2.UnitsChanged, ucFlowUnits1.UnitsChanged, ucFlowUnits2.UnitsChanged, ucPressureUnits1.UnitsChanged, ucPressureUnits2.UnitsChanged, ucTemperatureUnits1.UnitsChanged, ucTemperatureUnits2.UnitsChanged, ucForceUnits1.UnitsChanged, ucForceUnits2.UnitsChanged, ucLengthUnits1.UnitsChanged, ucLengthUnits2.UnitsChanged, ucTorqueUnits1.UnitsChanged
        Dim selector As UnitConversion.UnitConvert = CType(sender, UnitConversion.UnitConvert)
        CopyUnitNames()
        If selector.Name.EndsWith("1") Then SharedData.SetDisplayUnits(Me, selector.DisplayUnitType, selector.DisplayUnit)
    End Sub

    Private Sub CopyUnitNames()
        SharedData.InputPowerUnit = ucLoadUnits1.DisplayUnit
        SharedData.ReportPowerUnit = ucLoadUnits2.DisplayUnit
        SharedData.InputFlowUnit = ucFlowUnits1.DisplayUnit
        SharedData.ReportFlowUnit = ucFlowUnits2.DisplayUnit
        SharedData.InputPressureUnit = ucPressureUnits1.DisplayUnit
        SharedData.ReportPressureUnit = ucPressureUnits2.DisplayUnit
        SharedData.InputTemperatureUnit = ucTemperatureUnits1.DisplayUnit
        SharedData.ReportTemperatureUnit = ucTemperatureUnits2.DisplayUnit
        SharedData.InputForceUnit = ucForceUnits1.DisplayUnit
        SharedData.ReportForceUnit = ucForceUnits2.DisplayUnit
        SharedData.InputLengthUnit = ucLengthUnits1.DisplayUnit
        SharedData.ReportLengthUnit = ucLengthUnits2.DisplayUnit
        SharedData.InputAbsPressureUnit = AbsolutePressureUnit(SharedData.InputPressureUnit)
        SharedData.ReportAbsPressureUnit = AbsolutePressureUnit(SharedData.ReportPressureUnit)
    End Sub

    Private Function AbsolutePressureUnit(ByVal unitName As String) As String
        Select Case unitName.ToUpper
            Case "PSIG", "PSIA", "INH2OG", "INH2OA", "INHGG", "INHGA", "OZ/IN²G", "OZ/IN²A"
                Return "psiA"
            Case "BARG", "BAR", "BARA"
                Return "barA"
            Case Else
                Return "KPaA"
        End Select
    End Function

    Private Sub OnTabChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateTabPage()
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        TryStartNewModel()
        SharedData.ShowWarnings = True
    End Sub

    ''' <summary>
    ''' The status text applies only once a project status other than the first is chosen.
    ''' </summary>
    Private Sub SetQutoeStatus() Handles cmbProjStatus.SelectedIndexChanged
        txtProjStatus.Enabled = cmbProjStatus.SelectedIndex > 0
    End Sub

    ''' <summary>
    ''' The window has no progress bar of its own; each step lets the window repaint.
    ''' </summary>
    Private Sub SetProgressBar(ByVal stepNumber As Integer)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A locked case keeps the performance inputs from being edited.
    ''' </summary>
    Private Sub UpdateFormControls()
        Panel22.Enabled = Not _isCaseLocked
    End Sub

    Private Function IsTestBuild() As Boolean
#If DEBUG Then
        Return True
#Else
        Return False
#End If
    End Function

    Private Function IsAnotherCopyOpen() As Boolean
        Dim current As Process = Process.GetCurrentProcess()
        Return Process.GetProcessesByName(current.ProcessName).Length > 1
    End Function
End Class
