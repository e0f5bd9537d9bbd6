' Validates the project, runs an auto-size pass and loads standard packages into the auto-size
' results. The click handler checks the gas analysis and design points, may offer to change the
' stage count to the suggested value, and shows the exclusions dialog. Only when
' SharedData.IsDirty is false does it clear the result grid and the shared AutoSizeResults slots
' and call cPerformAutoSizeSelection. LoadStandardPackages appends entries to
' SharedData.AutoSizeResults through the shared _resultCount index, which the handler sets to -1
' first, then sorts and selects from them. Kernel resolution settings are 5 during the selection
' run and are set back to 1 after it.
Imports ACI_Message_Box
Imports System.Data.OleDb

Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

#Region "Private Declarations"

#End Region

#Region "Autosize"

  ''' <summary>
  ''' Each early exit leaves results and selections untouched; the grids and shared results are only
  ''' reset inside the IsDirty block further down.
  ''' </summary>
  Private Sub AutoSizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAutoSize.Click

    Dim TempString As String
    Dim tempInt As Integer, tempInt2 As Integer
    Dim msgResult As Integer
    Dim frmAutoSizeExclusions As New AutoSizeOptionsForm
    Dim mbox As New ACIMsgBox

    ' InStr returns the match position, so any position above zero counts as True and stops the
    ' run.
    If InStr(txtModelIssues.Text, "Invalid Gas Analysis") Then
      mbox.Display(SharedData.Translations.GetString("sSpecifyGasAnalysis"), MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
      Exit Sub
    End If
    If lblBadDesignPoints.Visible Then
      mbox.Display(SharedData.Translations.GetString("sBadDesignPoints"), MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
      Exit Sub
    End If
    ' GasAnalysisOK runs against the user setup file in metric units, then the project name is put
    ' back; UseMetricUnits always ends as False, whatever it was before.
    TempString = SharedData.ProjectName
    SharedData.ProjectName = SharedData.UserSetupFile
    SharedData.UseMetricUnits = True
    GasAnalysisOK()
    SharedData.UseMetricUnits = False
    SharedData.ProjectName = TempString

    ' Text that does not parse becomes 0, so an empty combo gives a stage count of 0.
    tempInt = CInt(SharedData.ParseFloatOrZero(cmbNumStages.Text))
    tempInt2 = CInt(SharedData.ParseFloatOrZero(lblSuggestedStages.Text))

    ' Index 0 never prompts. Example: the combo shows "2" and the label suggests "3", so the user
    ' is asked whether to switch.
    If ((cmbNumStages.SelectedIndex > 0) AndAlso (tempInt <> tempInt2)) Then
      TempString = "Process tab currently defines this application as a " & cmbNumStages.Text & " stage application." & ControlChars.CrLf & ControlChars.CrLf
      TempString &= "Auto-size is suggesting this is a " & tempInt2 & " stage application." & ControlChars.CrLf & ControlChars.CrLf
      TempString &= "Would you like to set to the number of stages recommended by Auto-size?"
      msgResult = mbox.Display(TempString, MsgBoxStyle.YesNoCancel, "TorreBex Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), SharedData.Translations.GetString("sCancel"), Nothing, Nothing)
      If (msgResult = vbCancel) Then
        Return
      ElseIf (msgResult = vbYes) Then
        ' When stages are added under gas model 0, rows 0, 1, 5 and 6 of the last existing stage
        ' column are copied into each new column. Example: going from 2 to 4 stages copies column
        ' 3 into columns 4 and 5.
        If ((tempInt < tempInt2) And (SharedData.Project.SelectedGasModel = 0)) Then
          With gridUserEnterGasProp
            Dim z As Integer
            For z = tempInt + 1 To tempInt2
              .Item(z + 1, 0).Value = .Item(tempInt + 1, 0).Value
              .Item(z + 1, 1).Value = .Item(tempInt + 1, 1).Value
              .Item(z + 1, 5).Value = .Item(tempInt + 1, 5).Value
              .Item(z + 1, 6).Value = .Item(tempInt + 1, 6).Value
            Next z
          End With
        End If
        ' A suggestion above 6 is capped, so 7 selects index 6.
        cmbNumStages.SelectedIndex = Math.Min(6, tempInt2)
      End If
    End If

    ' A failed validation blocks the run only when the selected gas model is not 0.
    If ((Not ValidateDesignPoints()) And (SharedData.Project.SelectedGasModel <> 0)) Then
      mbox = New ACIMsgBox
      mbox.Display(SharedData.Translations.GetString("sNeedValidGasAnalysis"), MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
      Exit Sub
    End If

    ' The dialog opens to the right of the button, and its bottom edge sits two button heights
    ' below the button's top. Example: button top 500, height 25, dialog height 300 gives Y = 500
    ' - 300 + 50 = 250.
    Dim pt As Point = Me.cmdAutoSize.Parent.PointToScreen(Me.cmdAutoSize.Location)
    pt.X += Me.cmdAutoSize.Width
    pt.Y = pt.Y - frmAutoSizeExclusions.Height + (Me.cmdAutoSize.Height * 2)
    frmAutoSizeExclusions.Location = pt
    frmAutoSizeExclusions.ShowDialog(Me)

    ' The dialog result is not read; whether the run continues depends only on IsDirty.
    If Not SharedData.IsDirty Then
      If (SharedData.Options.ShowIntermediates And (Not SharedData.Options.StandardPackages)) Then
        ' A hidden intermediates form is replaced with a new one; a visible one is reused, and its
        ' pending value and every grid cell are cleared.
        If Not _intermediatesForm.Visible Then
          _intermediatesForm = New IntermediatesForm
          _intermediatesForm.Show(Me)
        End If
        _intermediatesForm.PendingValue = 0
        Dim W, Z As Integer
        For Z = 0 To _intermediatesForm.gridIntermediates.RowCount - 1
          For W = 0 To _intermediatesForm.gridIntermediates.ColumnCount - 1
            _intermediatesForm.gridIntermediates.Item(W, Z).Value = ""
          Next W
        Next Z
      End If
      cSetupDataBankUnits()

      Dim tempStr As String
      Dim tempLng As Integer

      ' The stage counts are read again because the exclusions dialog may have changed the
      ' suggestion.
      tempInt = CInt(SharedData.ParseFloatOrZero(cmbNumStages.Text))
      tempInt2 = CInt(SharedData.ParseFloatOrZero(lblSuggestedStages.Text))

      If ((cmbNumStages.SelectedIndex > 0) AndAlso (tempInt <> tempInt2)) Then
        mbox = New ACIMsgBox
        TempString = "Process tab currently defines this application as a " & cmbNumStages.Text & " stage application." & ControlChars.CrLf & ControlChars.CrLf
        TempString &= "Auto-size is suggesting this is a " & tempInt2 & " stage application." & ControlChars.CrLf & ControlChars.CrLf
        TempString &= "Would you like to set to the number of stages recommended by Auto-size?"
        msgResult = mbox.Display(TempString, MsgBoxStyle.YesNoCancel, "TorreBex Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), SharedData.Translations.GetString("sCancel"), Nothing, Nothing)
        If (msgResult = vbCancel) Then
          Return
        ElseIf (msgResult = vbYes) Then
          If ((tempInt < tempInt2) And (SharedData.Project.SelectedGasModel = 0)) Then
            With gridUserEnterGasProp
              Dim z As Integer
              For z = tempInt + 1 To tempInt2
                .Item(z + 1, 0).Value = .Item(tempInt + 1, 0).Value
                .Item(z + 1, 1).Value = .Item(tempInt + 1, 1).Value
                .Item(z + 1, 5).Value = .Item(tempInt + 1, 5).Value
                .Item(z + 1, 6).Value = .Item(tempInt + 1, 6).Value
              Next z
            End With
          End If
          cmbNumStages.SelectedIndex = Math.Min(6, tempInt2)
        End If
      End If

      SharedData.IsDirty = False
      ' Yes keeps the selected frame and copies its FrameName into the options. No clears the
      ' selection. Cancel aborts before any results are cleared.
      If ((SharedData.Project.FrameSpec.SelectedFrameId > 0) And (Not SharedData.Options.StandardPackages)) Then
        mbox = New ACIMsgBox
        TempString = SharedData.Translations.GetString("sUseFrameAlreadySelected")
        msgResult = mbox.Display(TempString, MsgBoxStyle.YesNoCancel, "TorreBex Performance Software", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), SharedData.Translations.GetString("sCancel"), Nothing, Nothing)
        If (msgResult = vbCancel) Then
          Return
        ElseIf (msgResult = vbNo) Then
          SharedData.Project.FrameSpec.SelectedFrameId = -1
          UpdateInputSetsComboBox()
        Else
          SharedData.Options.ReviewFrame = SharedData.Project.FrameSpec.FrameName
        End If
      Else
        ' With no frame selected, or with standard packages on, the selection always starts empty.
        SharedData.Project.FrameSpec.SelectedFrameId = -1
      End If

      ' The saved frame id and form caption are restored later, after the selection run or when no
      ' design points or no results are found.
      tempLng = SharedData.Project.FrameSpec.SelectedFrameId
      tempStr = Text
      ' Lets pending window messages run before the long calculation starts.
      Application.DoEvents()

      ' -1 means no results. LoadStandardPackages increments before each store, so the first entry
      ' lands at index 0.
      _resultCount = -1
      ' Column 0 is kept; every other cell of each row is blanked.
      With gridAutoSizeResults
        For tempInt = 0 To .RowCount - 1
          For tempInt2 = 1 To .ColumnCount - 1
            .Item(tempInt2, tempInt).Value = ""
          Next
        Next
      End With

      ' The count is kept in _designPointCount for later use; zero design points restores the
      ' caption and clears everything.
      _designPointCount = AutoSize_CalcCriticalSetup()

      If (_designPointCount = 0) Then
        mbox = New ACIMsgBox
        mbox.Display(SharedData.Translations.GetString("sNoDesignPoints"), MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
        Text = tempStr
        Call ClearAll()
        Exit Sub
      End If

      ' Slots 0 through 500 are reset, so SharedData.AutoSizeResults needs at least 501 entries,
      ' each with CylinderIds and ThrowStages of at least 7 elements.
      For tempInt = 0 To 500

        With SharedData.AutoSizeResults(tempInt)
          .FrameId = -1
          For tempInt2 = 0 To 6
            .CylinderIds(tempInt2) = -1
            .ThrowStages(tempInt2) = "   "
          Next tempInt2
          .Flow = 0.0
          .MaxLoad = 0.0
          .ThrowCount = 0
          .PointsRun = 0
          .Speed = 0.0
          .MaxPower = 0.0
          With .Driver
            .DriverId = 0
            .Oem = ""
            .Model = ""
            .RatedPower = 0.0
            .RatedSpeed = 0.0
          End With
        End With

      Next tempInt

      ' These tabs stay disabled until a run produces results.
      tabMaster.TabPages(3).Enabled = False
      tabMaster.TabPages(4).Enabled = False
      tabMaster.TabPages(5).Enabled = False

      lblBalanceInfo.Visible = False

      ' The two kernel settings are raised to 5 only for the selection run; both are set back to 1
      ' below on every path that reaches this point.
      SharedData.KernelControl.ACI_SetPinRevUserDegree(5)
      SharedData.KernelControl.ACI_SetNRL_Resolution(5)

      ' The saved caption and frame id are passed in; the cursor and caption are restored
      ' afterwards regardless of the outcome.
      cPerformAutoSizeSelection(tempStr, tempLng)
      Me.Cursor = Cursors.Default
      Me.Text = tempStr

      ' No results means an empty cell (2,0) or a negative _resultCount. Then the first three
      ' design point rows are greyed and cleared, cylinders 1 to 6 are reset while no frame is
      ' selected, and the saved frame id is restored.
      If ((gridAutoSizeResults.Item(2, 0).Value = "") Or (_resultCount < 0)) Then
        For tempInt = 0 To 2
          With gridDesignPoints
            .Item(1, tempInt).Style.BackColor = Color.Silver
            .Item(1, tempInt).Style.ForeColor = Color.Black
            .Item(1, tempInt).Value = ""
            .Item(2, tempInt).Value = ""
            .Item(3, tempInt).Value = ""
          End With
        Next tempInt
        tabMaster.TabPages(3).Enabled = False
        tabMaster.TabPages(4).Enabled = False
        tabMaster.TabPages(5).Enabled = False
        SharedData.Project.FrameSpec.SelectedFrameId = -1
        For tempInt = 1 To 6
          SharedData.ResetCylinder(tempInt)
        Next tempInt
        mbox = New ACIMsgBox
        mbox.Display(SharedData.Translations.GetString("sNoAutoSizeResults"), MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
        SharedData.Project.FrameSpec.SelectedFrameId = tempLng
        UpdateInputSetsComboBox()
      End If
      SharedData.KernelControl.ACI_SetPinRevUserDegree(1)
      SharedData.KernelControl.ACI_SetNRL_Resolution(1)
    End If
  End Sub

  ''' <summary>
  ''' Adds six fixed packages to SharedData.AutoSizeResults, but only when the stage combo parses to
  ''' 3; every other stage count adds nothing and skips the sorting and selection.
  ''' </summary>
  Private Sub LoadStandardPackages()

    Dim mbox As New ACIMsgBox
    Dim paAutoSize_Info(6) As SharedData.Configuration2
    Dim adoTempAdapt As OleDbDataAdapter 'used to get MaxLoad
    Dim sTempString As String 'SQL statement for MaxLoad
    Dim adoTempData As New DataSet
    'Initialize a new DataSet object.

    Dim CritFrameID_Array() As Integer = {1, 1, 1, 3, 3, 3}
    ' The three arrays are read by the same index n as paAutoSize_Info, so position n of each one
    ' describes the same package.
    Dim StandardThrow1CylinderIds() As Integer = {26, 23, 26, 46, 46, 48}
    Dim StandardThrow2CylinderIds() As Integer = {-9, -8, -9, -26, -26, -14}
    Dim n As Integer 'looping variable

    paAutoSize_Info(0).Oem = "TorreBex"
    paAutoSize_Info(0).Model = "VR330CF"
    paAutoSize_Info(0).RatedPower = 72.0!
    paAutoSize_Info(0).RatedSpeed = 1800.0!
    paAutoSize_Info(0).DriverId = 50
    ' Each driver gets a zero-filled 6 by 3 table.
    paAutoSize_Info(0).Table = New Single(5, 2) {}

    paAutoSize_Info(1).Oem = "TorreBex"
    paAutoSize_Info(1).Model = "VR380NA"
    paAutoSize_Info(1).RatedPower = 80.0!
    paAutoSize_Info(1).RatedSpeed = 1800.0!
    paAutoSize_Info(1).DriverId = 60
    paAutoSize_Info(1).Table = New Single(5, 2) {}

    paAutoSize_Info(2).Oem = "TorreBex"
    paAutoSize_Info(2).Model = "A-90NA"
    paAutoSize_Info(2).RatedPower = 109.0!
    paAutoSize_Info(2).RatedSpeed = 1800.0!
    paAutoSize_Info(2).DriverId = 74
    paAutoSize_Info(2).Table = New Single(5, 2) {}

    paAutoSize_Info(3).Oem = "TorreBex"
    paAutoSize_Info(3).Model = "A-90TA"
    paAutoSize_Info(3).RatedPower = 150.0!
    paAutoSize_Info(3).RatedSpeed = 1800.0!
    paAutoSize_Info(3).DriverId = 83
    paAutoSize_Info(3).Table = New Single(5, 2) {}

    paAutoSize_Info(4).Oem = "Caterpillar"
    paAutoSize_Info(4).Model = "G3306NA"
    paAutoSize_Info(4).RatedPower = 145.0!
    paAutoSize_Info(4).RatedSpeed = 1800.0!
    paAutoSize_Info(4).DriverId = 110
    paAutoSize_Info(4).Table = New Single(5, 2) {}

    paAutoSize_Info(5).Oem = "Caterpillar"
    paAutoSize_Info(5).Model = "G3306NA"
    paAutoSize_Info(5).RatedPower = 215.0!
    paAutoSize_Info(5).RatedSpeed = 1800.0!
    paAutoSize_Info(5).DriverId = 142
    paAutoSize_Info(5).Table = New Single(5, 2) {}

    ' One entry per package.
    _cachedItems = New Object() {1, 1, 1, 1, 1, 1}

    Dim cAutoSuggestStages As Integer = CInt(SharedData.ParseFloatOrZero(Me.cmbNumStages.Text))

    For n = 0 To 5
      Select Case cAutoSuggestStages
        Case 3
          ' Entries are appended after whatever index the caller left in _resultCount; from -1,
          ' six packages fill indices 0 to 5.
          _resultCount = _resultCount + 1

          ' The ID comes from a fixed integer array, so the query text contains only a number.
          sTempString = "SELECT Frames.MaxLoad FROM Frames WHERE Frames.FrameID = " & CritFrameID_Array(n)

          ' A new adapter is built for each package, while the DataSet is reused and cleared
          ' before each fill.
          adoTempAdapt = New OleDbDataAdapter(sTempString, SharedData.Database)

          'Drop the tables if they already exist.
          adoTempData.Tables.Clear()

          'Populate the DataSet by running the Fill method of the adapter.
          adoTempAdapt.Fill(adoTempData, "Results")
          SharedData.AutoSizeResults(_resultCount).FrameId = CritFrameID_Array(n)
          ' MaxLoad receives the frame's MaxLoad from the first returned row. At least one Frames
          ' row must exist for each ID.
          SharedData.AutoSizeResults(_resultCount).MaxLoad = adoTempData.Tables("Results").Rows(0).Item(0)
          ' Only throw slots 1 and 2 are filled; slot 0 keeps the -1 and blank values set by the
          ' click handler.
          SharedData.AutoSizeResults(_resultCount).ThrowCount = 2
          SharedData.AutoSizeResults(_resultCount).CylinderIds(1) = StandardThrow1CylinderIds(n)
          SharedData.AutoSizeResults(_resultCount).CylinderIds(2) = StandardThrow2CylinderIds(n)
          SharedData.AutoSizeResults(_resultCount).ThrowStages(1) = "1"
          SharedData.AutoSizeResults(_resultCount).ThrowStages(2) = "2/3"
          SharedData.AutoSizeResults(_resultCount).Driver = paAutoSize_Info(n)

        Case 1

        Case 2

        Case 4

        Case 5

        Case 6

      End Select

    Next n

    ' Columns are set up and results sorted in metric units; sorting only runs when there are at
    ' least two entries, that is, when _resultCount is 1 or more.
    If (_resultCount >= 0) Then

      SharedData.UseMetricUnits = True
      cSelCalcsColumnSetup()

      If _resultCount >= 1 Then
        cAutoSizeResults_Sort()
      End If
      SharedData.UseMetricUnits = False

      ' The frame selection, gas analysis restore and point 0 selection all work on the entries
      ' stored above.
      If (_resultCount >= 0) Then
        cPerformAutoSize_Frame_Selection()
        cRestoreGasAnalysis()
        cSetSelectedPoint(0)
      End If

    End If
  End Sub

#End Region

End Class
