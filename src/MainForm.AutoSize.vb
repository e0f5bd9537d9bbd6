Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

#Region "Autosize sizing pass"

  ' The design points of the sizing pass, set by AutoSize_CalcCriticalSetup: flow in MMscfd, Ps and
  ' Pd in psig, speed in rpm (0 = the frame's maximum), suction temperature in °F per stage (1-6),
  ' and the gridDesignPoints column each one came from.
  Private _asFlow(2), _asPs(2), _asPd(2), _asSpeed(2) As Single
  Private _asTs(2, 6) As Single
  Private _asColumn(2) As Integer
  ' Stages the sizing pass works to, and the sort key of the results (0 closest flow, 1 high flow,
  ' 2 low flow, 3 frame rated load).
  Private _asStages As Integer
  Private _asSortKey As Integer
  ' Kernel error bits that rule a configuration out: 1 Pd above MAWP, 4 discharge temperature,
  ' 8 rod load, 64 pin non-reversal, 262144 interstage pressures not balanced, 4194304 unrunnable.
  Private Const AutoSizeErrorMask As ULong = 1UL Or 4UL Or 8UL Or 64UL Or 262144UL Or 4194304UL

  ''' <summary>
  ''' True when the gas analysis of the selected gas model can be used: user-entered properties
  ''' need a specific gravity and a k above 1 for stage 1; a composition must add up to 100 mol %.
  ''' </summary>
  Private Function GasAnalysisOK() As Boolean
    Dim r As Integer
    Dim total As Single

    If SharedData.Project.SelectedGasModel = 0 Then
      Return SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(2, 0).Value) > 0 And SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(2, 1).Value) > 1
    End If
    For r = 0 To 20
      total += SharedData.ParseFloatOrZero(gridGasComp.Item(3, r).Value)
    Next r
    Return Math.Abs(total - 100) <= 0.1
  End Function

  ''' <summary>
  ''' A design point (gridDesignPoints column 1-3) is defined by a flow above 0 in row 3; it can be
  ''' sized when it also has Ps, Pd above Ps and the stage-1 suction temperature.
  ''' </summary>
  Private Function DesignPointValid(ByVal col As Integer) As Boolean
    With gridDesignPoints
      If SharedData.ParseFloatOrZero(.Item(col, 3).Value) <= 0 Then Return False
      If Trim(.Item(col, 4).Value) = "" Or Trim(.Item(col, 5).Value) = "" Or Trim(.Item(col, 7).Value) = "" Then Return False
      Return SharedData.ParseFloatOrZero(.Item(col, 5).Value) > SharedData.ParseFloatOrZero(.Item(col, 4).Value)
    End With
  End Function

  ''' <summary>
  ''' True when the gas analysis is usable and every defined design point can be sized.
  ''' </summary>
  Private Function ValidateDesignPoints() As Boolean
    Dim col As Integer

    _isDesignPointsValid = GasAnalysisOK()
    For col = 1 To 3
      If SharedData.ParseFloatOrZero(gridDesignPoints.Item(col, 3).Value) > 0 And Not DesignPointValid(col) Then
        _isDesignPointsValid = False
      End If
    Next col
    Return _isDesignPointsValid
  End Function

  ''' <summary>
  ''' Shows the units of the results grid's flow and load columns.
  ''' </summary>
  Private Sub cSetupDataBankUnits()
    lblAutoSizeUnits.Text = "Flow: " & If(String.IsNullOrEmpty(SharedData.InputFlowUnit), "MMscfd", SharedData.InputFlowUnit) &
      "    Load: " & If(String.IsNullOrEmpty(SharedData.InputPowerUnit), "HP", SharedData.InputPowerUnit) & "    Speed: rpm"
  End Sub

  ''' <summary>
  ''' Shows the frame (and its throws) after FrameSpec.SelectedFrameId was changed.
  ''' </summary>
  Private Sub UpdateInputSetsComboBox()
    UpdateDriverAndFrameInformation()
  End Sub

  ''' <summary>
  ''' Reads the design points that can be sized into the sizing arrays and sets the number of
  ''' stages: the Process tab's count, or else as many stages as keep the highest overall ratio
  ''' within the options' maximum ratio per stage. Returns the number of design points.
  ''' </summary>
  Private Function AutoSize_CalcCriticalSetup() As Integer
    Dim col, s, n As Integer
    Dim atm, maxRatio, maxCR As Single

    atm = ucAtmPress.ReturnValue
    If atm <= 0 Then atm = 14.696
    With gridDesignPoints
      For col = 1 To 3
        If DesignPointValid(col) Then
          _asColumn(n) = col
          _asFlow(n) = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(col, 3).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
          _asPs(n) = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(col, 4).Value), UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
          _asPd(n) = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(col, 5).Value), UnitConversion.UnitTypeEnum.TypePressure, SharedData.InputPressureUnit, "psiG")
          _asSpeed(n) = SharedData.ParseFloatOrZero(.Item(col, 6).Value)
          ' A stage without its own suction temperature takes stage 1's.
          For s = 1 To 6
            If Trim(.Item(col, 6 + s).Value) = "" Then
              _asTs(n, s) = _asTs(n, 1)
            Else
              _asTs(n, s) = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(.Item(col, 6 + s).Value), UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
            End If
          Next s
          maxRatio = Math.Max(maxRatio, (_asPd(n) + atm) / (_asPs(n) + atm))
          n += 1
        End If
      Next col
    End With

    If cmbNumStages.SelectedIndex > 0 Then
      _asStages = cmbNumStages.SelectedIndex
    Else
      maxCR = SharedData.Options.MaxRatioPerStage
      If maxCR <= 1 Then maxCR = 4
      _asStages = 1
      Do While maxRatio ^ (1 / _asStages) > maxCR And _asStages < 6
        _asStages += 1
      Loop
    End If
    Return n
  End Function

  ''' <summary>
  ''' Clears the results of an earlier sizing pass.
  ''' </summary>
  Private Sub ClearAll()
    Dim i, r As Integer

    _resultCount = -1
    For i = 0 To 500
      SharedData.AutoSizeResults(i).FrameId = -1
    Next i
    With gridAutoSizeResults
      For r = 0 To .RowCount - 1
        For i = 1 To .ColumnCount - 1
          .Item(i, r).Value = ""
        Next i
      Next r
    End With
    With gridDesignPoints
      For r = 0 To 2
        For i = 1 To 3
          .Item(i, r).Value = ""
          .Item(i, r).Style.BackColor = Color.Empty
        Next i
      Next r
    End With
  End Sub

  ''' <summary>
  ''' The sizing pass. For every catalogue frame (or only the options' frame) that runs the design
  ''' speeds and every throw/stage arrangement it takes (one or two throws per stage, or the last two
  ''' stages on a steeple when the options consider steeples), cylinders are chosen from the
  ''' database for the estimated bores and the Pd (with the options' MAWP margin); each
  ''' configuration gets a driver and is checked at every design point with the kernel. Those that
  ''' meet every point (all of them when the options show unsafe solutions) are kept in AutoSizeResults.
  ''' The standard-packages option lists the standard packages instead (LoadStandardPackages).
  ''' </summary>
  Private Sub cPerformAutoSizeSelection(ByVal caption As String, ByVal oldFrameId As Integer)
    Dim frameRows As DataTable
    Dim sql As String
    Dim k, p, t, n, numThrows As Integer
    Dim maxSpeed As Single
    Dim fits As Boolean
    Dim labels() As String

    If SharedData.Options.StandardPackages Then
      LoadStandardPackages()
      Exit Sub
    End If

    _isAutoSizing = True
    Me.Cursor = Cursors.WaitCursor
    n = _asStages

    ' "All Frames" (or no choice) reviews every frame that is not a legacy frame.
    sql = "SELECT Frames.FrameID, Frames.FrameName, Frames.NumThrows, Frames.MinSpeed, Frames.MaxSpeed FROM Frames WHERE Frames.Legacy = No"
    If Trim(SharedData.Options.ReviewFrame) <> "" And SharedData.Options.ReviewFrame <> "All Frames" Then
      frameRows = AutoSizeTable(sql & " AND Frames.FrameName = ?", SharedData.Options.ReviewFrame)
    Else
      frameRows = AutoSizeTable(sql, Nothing)
    End If

    For Each frameRow As DataRow In frameRows.Rows
      Me.Text = caption & " - Auto-sizing " & frameRow("FrameName")
      Application.DoEvents()
      numThrows = frameRow("NumThrows")
      maxSpeed = frameRow("MaxSpeed")
      ' The frame must run every design speed.
      fits = True
      For p = 0 To _designPointCount - 1
        If _asSpeed(p) > maxSpeed Or (_asSpeed(p) > 0 And _asSpeed(p) < frameRow("MinSpeed")) Then fits = False
      Next p
      If fits Then
        For k = 1 To Math.Min(2, numThrows \ n)
          ReDim labels(k * n)
          For t = 1 To k * n
            labels(t) = CStr((t - 1) \ k + 1)
          Next t
          AutoSizeArrangement(frameRow, labels, k)
        Next k
        If SharedData.Options.ConsiderTandems And n >= 2 And n - 1 <= numThrows Then
          ReDim labels(n - 1)
          For t = 1 To n - 2
            labels(t) = CStr(t)
          Next t
          labels(n - 1) = CStr(n - 1) & "/" & CStr(n)
          AutoSizeArrangement(frameRow, labels, 1)
        End If
      End If
    Next frameRow
    _isAutoSizing = False

    If (_resultCount >= 0) Then
      SharedData.UseMetricUnits = True
      cSelCalcsColumnSetup()
      If _resultCount >= 1 Then
        cAutoSizeResults_Sort()
      End If
      SharedData.UseMetricUnits = False
      cPerformAutoSize_Frame_Selection()
      cRestoreGasAnalysis()
      cSetSelectedPoint(0)
    End If
  End Sub

  ''' <summary>
  ''' Sizes one arrangement of a frame (labels(t) = stage of throw t, "a/b" = steeple with the
  ''' crank end on stage a and the head end on stage b): the cylinders for the estimated bores, then
  ''' up to three sizes larger; lists the estimates in the intermediates window.
  ''' </summary>
  Private Sub AutoSizeArrangement(ByVal frameRow As DataRow, ByVal labels() As String, ByVal throwsPerStage As Integer)
    Dim cylinders As New DataSet, steeples As New DataSet
    Dim sql, layout As String
    Dim t, s, stepUp, idx, r, stageCE, stageHE As Integer
    Dim ids(labels.Length - 1), lastIds(labels.Length - 1) As Integer
    Dim estimate(6), pdMax(6), pdCE, pdHE As Single
    Dim stroke, rod, margin As Single
    Dim parts() As String
    Dim changed As Boolean

    Dim frameData As DataRow = AutoSizeTable("SELECT Frames.Stroke, Frames.RodDiam, Frames.MaxLoad FROM Frames WHERE Frames.FrameID = ?", frameRow("FrameID")).Rows(0)
    stroke = frameData("Stroke")
    rod = frameData("RodDiam")
    margin = SharedData.Options.MawpMargin
    If margin <= 0 Then margin = 1.1

    sql = "SELECT Cylinders.Cylinder_ID, Cylinders.[Bore Inch], Cylinders.[MAWP PSIG] FROM Cylinders INNER JOIN Frame_to_Cylinder " &
          "ON Cylinders.Cylinder_ID = Frame_to_Cylinder.Cylinder_ID WHERE Frame_to_Cylinder.Frame_ID = ? AND Cylinders.Use = Yes " &
          "AND Cylinders.Legacy = No AND Cylinders.Design = 'DA' ORDER BY Cylinders.[Bore Inch]"
    Dim cylTable As DataTable = AutoSizeTable(sql, frameRow("FrameID"))
    sql = "SELECT Steeple_Cylinders.Steeple_ID, ce.[Bore Inch], ce.[MAWP PSIG], he.[Bore Inch], he.[MAWP PSIG] " &
          "FROM ((Frame_to_Steeple INNER JOIN Steeple_Cylinders ON Frame_to_Steeple.Steeple_ID = Steeple_Cylinders.Steeple_ID) " &
          "INNER JOIN Cylinders AS ce ON Steeple_Cylinders.Cylinder_Ref_InBoard = ce.Cylinder_ID) " &
          "INNER JOIN Cylinders AS he ON Steeple_Cylinders.[Cylinder_Ref OutBoard] = he.Cylinder_ID " &
          "WHERE Frame_to_Steeple.Frame_ID = ? AND ce.Use = Yes AND he.Use = Yes ORDER BY ce.[Bore Inch], he.[Bore Inch]"
    Dim steepleTable As DataTable = AutoSizeTable(sql, frameRow("FrameID"))

    ' Bore estimates and highest Pd per stage.
    For s = 1 To _asStages
      estimate(s) = AutoSizeEstimateBore(s, throwsPerStage, stroke, rod, frameRow("MaxSpeed"), 0, pdMax(s))
    Next s

    For stepUp = 0 To 3
      changed = False
      For t = 1 To labels.Length - 1
        parts = labels(t).Split("/"c)
        If parts.Length = 1 Then
          s = CInt(parts(0))
          ids(t) = AutoSizePick(cylTable, 1, estimate(s), pdMax(s) * margin, 0, 0, stepUp)
        Else
          stageCE = CInt(parts(0))
          stageHE = CInt(parts(1))
          ' Single-acting ends: the crank end loses the rod area, the head end keeps the whole bore.
          estimate(stageCE) = AutoSizeEstimateBore(stageCE, 1, stroke, rod, frameRow("MaxSpeed"), 2, pdCE)
          estimate(stageHE) = AutoSizeEstimateBore(stageHE, 1, stroke, rod, frameRow("MaxSpeed"), 1, pdHE)
          ids(t) = -AutoSizePick(steepleTable, 1, estimate(stageCE), pdCE * margin, estimate(stageHE), pdHE * margin, stepUp)
        End If
        If ids(t) = 0 Then Exit Sub
        If ids(t) <> lastIds(t) Then changed = True
        lastIds(t) = ids(t)
      Next t

      If stepUp = 0 And SharedData.Options.ShowIntermediates Then
        layout = String.Join("-", labels, 1, labels.Length - 1)
        With _intermediatesForm.gridIntermediates
          r = _intermediatesForm.PendingValue
          If r < .RowCount Then
            .Item(0, r).Value = CStr(r + 1)
            .Item(1, r).Value = frameRow("FrameName")
            .Item(2, r).Value = Format(ucPerfFlow.Convert(stroke, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "0.00")
            .Item(3, r).Value = Format(frameRow("MaxSpeed"), "0")
            .Item(4, r).Value = CStr(labels.Length - 1)
            .Item(5, r).Value = layout
            For s = 1 To _asStages
              .Item(5 + s, r).Value = Format(ucPerfFlow.Convert(estimate(s), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "0.00")
            Next s
            _intermediatesForm.PendingValue = r + 1
          End If
        End With
      End If

      ' Only 101 results are kept (the project file stores AutoSizeResults 0 to 100).
      idx = _resultCount + 1
      If Not changed Or idx > 100 Then Exit Sub
      With SharedData.AutoSizeResults(idx)
        .FrameId = frameRow("FrameID")
        .MaxLoad = frameData("MaxLoad")
        .ThrowCount = labels.Length - 1
        For t = 1 To labels.Length - 1
          .CylinderIds(t) = ids(t)
          .ThrowStages(t) = labels(t)
        Next t
        .Driver.DriverId = 0
        .Driver.Oem = ""
        .Driver.Model = ""
        .Driver.RatedPower = 0.0
        .Driver.RatedSpeed = 0.0
      End With
      If AutoSizeEvaluate(idx, True) Or SharedData.Options.ShowAllSolutions Then
        _resultCount = idx
      Else
        With SharedData.AutoSizeResults(idx)
          .FrameId = -1
          For t = 0 To 6
            .CylinderIds(t) = -1
            .ThrowStages(t) = "   "
          Next t
          .ThrowCount = 0
        End With
      End If
    Next stepUp
  End Sub

  ''' <summary>
  ''' Bore (in) one throw of a stage needs for the highest inlet volume of the design points, with
  ''' the stages sharing the overall ratio equally and a volumetric efficiency from a 20% clearance
  ''' less 10% for valve losses.
  ''' ends: 0 double acting, 1 head end only, 2 crank end only. pdMax returns the stage's highest Pd
  ''' (psig).
  ''' </summary>
  Private Function AutoSizeEstimateBore(ByVal stage As Integer, ByVal throws As Integer, ByVal stroke As Single, ByVal rod As Single, ByVal maxSpeed As Single, ByVal ends As Integer, ByRef pdMax As Single) As Single
    Dim p As Integer
    Dim atm, pBase, tBase, ratio, psA, speed, volume, ve, need, area As Single

    atm = ucAtmPress.ReturnValue
    If atm <= 0 Then atm = 14.696
    pBase = ucPressBase.ReturnValue
    If pBase <= 0 Then pBase = 14.696
    tBase = ucTempBase.ReturnValue + SharedData.RankineOffset
    pdMax = 0
    For p = 0 To _designPointCount - 1
      ratio = ((_asPd(p) + atm) / (_asPs(p) + atm)) ^ (1 / _asStages)
      psA = (_asPs(p) + atm) * ratio ^ (stage - 1)
      pdMax = Math.Max(pdMax, psA * ratio - atm)
      speed = If(_asSpeed(p) > 0, _asSpeed(p), maxSpeed)
      ' Inlet cubic feet per minute from MMscfd.
      volume = _asFlow(p) * 1000000.0! / 1440 * (pBase / psA) * ((_asTs(p, stage) + SharedData.RankineOffset) / tBase)
      ve = Math.Max(0.2!, 1 - 0.2! * (ratio ^ (1 / 1.28!) - 1) - 0.1!)
      need = Math.Max(need, volume * 1728 / (ve * stroke * speed * throws))
    Next p
    Select Case ends
      Case 0 : area = (need + SharedData.QuarterPi * rod * rod) / 2
      Case 1 : area = need
      Case Else : area = need + SharedData.QuarterPi * rod * rod
    End Select
    Return Math.Sqrt(area / SharedData.QuarterPi)
  End Function

  ''' <summary>
  ''' Picks from a table ordered by bore (id, bore, MAWP[, second bore, second MAWP]) the smallest
  ''' entry whose bores reach the estimates and whose MAWPs reach the Pd limits, stepUp entries
  ''' further on (at most the largest); the largest that meets the MAWPs when none reaches the
  ''' estimates. Returns 0 when no entry meets the MAWPs.
  ''' </summary>
  Private Function AutoSizePick(ByVal table As DataTable, ByVal col As Integer, ByVal bore As Single, ByVal pdLimit As Single, ByVal bore2 As Single, ByVal pdLimit2 As Single, ByVal stepUp As Integer) As Integer
    Dim usable As New List(Of DataRow)
    Dim i As Integer

    For Each row As DataRow In table.Rows
      If row(col + 1) >= pdLimit And (table.Columns.Count < 5 OrElse row(col + 3) >= pdLimit2) Then usable.Add(row)
    Next row
    If usable.Count = 0 Then Return 0
    For i = 0 To usable.Count - 1
      If usable(i)(col) >= bore And (table.Columns.Count < 5 OrElse usable(i)(col + 2) >= bore2) Then
        Return usable(Math.Min(i + stepUp, usable.Count - 1))(0)
      End If
    Next i
    Return usable(usable.Count - 1)(0)
  End Function

  ''' <summary>
  ''' Runs the query (with its one parameter, unless id is Nothing) and returns its rows.
  ''' </summary>
  Private Function AutoSizeTable(ByVal sql As String, ByVal id As Object) As DataTable
    Dim ds As New DataSet
    Dim adp As New OleDb.OleDbDataAdapter(sql, SharedData.Database)
    If id IsNot Nothing Then adp.SelectCommand.Parameters.AddWithValue("@ID", id)
    adp.Fill(ds, "Results")
    Return ds.Tables("Results")
  End Function

  ''' <summary>
  ''' Puts result i into the project: frame, throws (cylinders, stages, default valves), number of
  ''' stages and driver.
  ''' </summary>
  Private Sub AutoSizeApply(ByVal i As Integer)
    Dim t, stages As Integer
    Dim parts() As String
    Dim frameRow, steepleRow As DataRow

    With SharedData.AutoSizeResults(i)
      frameRow = AutoSizeTable("SELECT Frames.NumThrows, Frames.FrameName FROM Frames WHERE Frames.FrameID = ?", .FrameId).Rows(0)
      SharedData.Project.FrameSpec.SelectedFrameId = .FrameId
      SharedData.Project.FrameSpec.FrameName = frameRow("FrameName")
      SharedData.KernelControl.NORLETEC_SetNumThrows(frameRow("NumThrows"))
      SharedData.Project.FrameSpec.NumThrows = SharedData.KernelControl.NumberOfThrows
      SharedData.Project.CurrentDriver = .Driver
      For t = 1 To 6
        SharedData.ResetCylinder(t)
        If t <= .ThrowCount Then
          parts = .ThrowStages(t).Split("/"c)
          With SharedData.Project.Cylinders(t)
            If SharedData.AutoSizeResults(i).CylinderIds(t) > 0 Then
              .HeCylinderId = SharedData.AutoSizeResults(i).CylinderIds(t)
              .CeCylinderId = .HeCylinderId
            Else
              .ActiveValve = -SharedData.AutoSizeResults(i).CylinderIds(t)
              steepleRow = AutoSizeTable("SELECT Steeple_Cylinders.Cylinder_Ref_InBoard, Steeple_Cylinders.[Cylinder_Ref OutBoard] FROM Steeple_Cylinders WHERE Steeple_Cylinders.Steeple_ID = ?", .ActiveValve).Rows(0)
              .CeCylinderId = steepleRow(0)
              .HeCylinderId = steepleRow(1)
            End If
            .CeStage = CInt(parts(0))
            .HeStage = CInt(parts(parts.Length - 1))
            stages = Math.Max(stages, .HeStage)
            SharedData.LoadCylinderValves(.CeCylinderId, .CePsValveId, .CePdValveId)
            SharedData.LoadCylinderValves(.HeCylinderId, .HePsValveId, .HePdValveId)
            .SelectedStage = 0
          End With
        End If
      Next t
      SharedData.Project.FrameSpec.StageRange.UpperLimit = stages
    End With
  End Sub

  ''' <summary>
  ''' Runs design point p on the kernel's current model. True when the point is met: no ruling error
  ''' bit, at least the design flow, and no more power than the frame and driver allow at the speed.
  ''' </summary>
  Private Function AutoSizeRunPoint(ByVal p As Integer, ByRef flow As Single, ByRef power As Single, ByRef speed As Single, ByRef errors As ULong) As Boolean
    Dim s As Integer

    speed = If(_asSpeed(p) > 0, _asSpeed(p), SharedData.GetMaxSpeed())
    With SharedData.KernelControl
      .ACI_ChangeSpeed(speed)
      .ACI_ChangeOperatingConditionsTs1Ps1PdN(_asTs(p, 1), _asPs(p), _asPd(p))
      For s = 2 To .NumberOfStages
        .ACI_ChangeSuctTempF(_asTs(p, s), s, True)
      Next s
      .ACI_ImplementLoadStepClrs(1)
      .ACI_ImplementLoadStepPressures(1)
      .ACI_SetErrorsFound(0)
      .ACI_CalcSinglePoint(1, False, True)
      flow = .ACI_FlowPerStage(1)
      power = .ACI_SinglePointUnitBHP()
      errors = .ACI_ErrorsFound() And AutoSizeErrorMask
      Return errors = 0 And flow >= _asFlow(p) * 0.999 And power <= .ACI_FindMaxAllowedBHP(speed) * 1.001
    End With
  End Function

  ''' <summary>
  ''' Checks result i at every design point with the kernel, through the program's own model build.
  ''' With chooseDriver the smallest catalogue driver that carries every point at its speed is
  ''' chosen first. Stores the flow and speed of the first point (Flow, Speed; Speed -1 = the
  ''' model could not be built), the highest load (MaxPower) and the points met (PointsRun). The
  ''' project is left as it was.
  ''' </summary>
  Private Function AutoSizeEvaluate(ByVal i As Integer, ByVal chooseDriver As Boolean) As Boolean
    Dim saved As SharedData.Project2 = SharedData.Project
    Dim msg As String = ""
    Dim p As Integer
    Dim flow, power, speed, derated As Single
    Dim errors As ULong
    Dim need(2), speeds(2), maxSpeed As Single
    Dim driver As DataRow = Nothing
    Dim ok As Boolean

    ' The throws are worked on in a copy (their arrays too), so the project's stay as they are.
    SharedData.Project.Cylinders = CType(saved.Cylinders.Clone(), SharedData.Cylinder())
    For p = 0 To SharedData.Project.Cylinders.Length - 1
      With SharedData.Project.Cylinders(p)
        .PsValveStates = CType(.PsValveStates.Clone(), Integer())
        .PdValveStates = CType(.PdValveStates.Clone(), Integer())
        .LeftSpacings = CType(.LeftSpacings.Clone(), Integer())
        .RightSpacings = CType(.RightSpacings.Clone(), Integer())
        .TopSpacings = CType(.TopSpacings.Clone(), Integer())
        .BottomSpacings = CType(.BottomSpacings.Clone(), Integer())
      End With
    Next p

    With SharedData.AutoSizeResults(i)
      .PointsRun = 0
      .Flow = 0
      .MaxPower = 0
      .Speed = -1
      AutoSizeApply(i)
      If chooseDriver Then
        SharedData.Project.CurrentDriver = New SharedData.Configuration2
        SharedData.Project.CurrentDriver.Table = New Single(5, 2) {}
        ok = BuildCompressorModel(msg)
        If ok Then
          For p = 0 To _designPointCount - 1
            AutoSizeRunPoint(p, flow, need(p), speeds(p), errors)
            maxSpeed = Math.Max(maxSpeed, speeds(p))
          Next p
          For Each row As DataRow In AutoSizeTable("SELECT Drivers.Driver_ID, Drivers.OEM, Drivers.Model, Drivers.RateRPM, Drivers.RatedHP FROM Drivers WHERE Drivers.Use = Yes ORDER BY Drivers.RatedHP", Nothing).Rows
            derated = row("RatedHP") * (1 - ucDriverDerate.ReturnValue / 100)
            ok = row("RateRPM") >= maxSpeed And row("RateRPM") <= SharedData.GetMaxSpeed()
            For p = 0 To _designPointCount - 1
              If derated * Math.Min(1, speeds(p) / row("RateRPM")) < need(p) Then ok = False
            Next p
            If ok Then
              driver = row
              Exit For
            End If
          Next row
        End If
        If driver Is Nothing Then
          ok = False
        Else
          .Driver.DriverId = driver("Driver_ID")
          .Driver.Oem = driver("OEM")
          .Driver.Model = driver("Model")
          .Driver.RatedSpeed = driver("RateRPM")
          .Driver.RatedPower = driver("RatedHP")
          SharedData.Project.CurrentDriver = .Driver
        End If
      Else
        ok = True
      End If

      If ok Then ok = BuildCompressorModel(msg)
      If ok Then
        For p = 0 To _designPointCount - 1
          If AutoSizeRunPoint(p, flow, power, speed, errors) Then .PointsRun += 1
          If p = 0 Then
            .Flow = flow
            .Speed = speed
          End If
          .MaxPower = Math.Max(.MaxPower, power)
        Next p
      End If
      ok = (.PointsRun = _designPointCount)
    End With

    SharedData.Project = saved
    Return ok
  End Function

  ''' <summary>
  ''' Lists AutoSizeResults 0 to _resultCount in gridAutoSizeResults (as many as it has rows): frame,
  ''' bores per throw, driver, speed, flow and load at the first design point; a result that does
  ''' not meet every point shows in red. Results not yet checked (the standard packages) are checked
  ''' first.
  ''' </summary>
  Private Sub cSelCalcsColumnSetup()
    Dim i, r, t As Integer
    Dim cyl As String
    Dim ids As DataRow

    For i = 0 To _resultCount
      If SharedData.AutoSizeResults(i).Speed = 0 Then AutoSizeEvaluate(i, False)
    Next i

    With gridAutoSizeResults
      For r = 0 To .RowCount - 1
        For i = 1 To .ColumnCount - 1
          .Item(i, r).Value = ""
        Next i
        .Rows(r).DefaultCellStyle.ForeColor = Color.Black
        If r <= _resultCount Then
          With SharedData.AutoSizeResults(r)
            gridAutoSizeResults.Item(1, r).Value = AutoSizeTable("SELECT Frames.FrameName FROM Frames WHERE Frames.FrameID = ?", .FrameId).Rows(0)(0)
            cyl = ""
            For t = 1 To .ThrowCount
              If t > 1 Then cyl &= " - "
              If .CylinderIds(t) > 0 Then
                cyl &= AutoSizeBoreText(.CylinderIds(t))
              Else
                ids = AutoSizeTable("SELECT Steeple_Cylinders.Cylinder_Ref_InBoard, Steeple_Cylinders.[Cylinder_Ref OutBoard] FROM Steeple_Cylinders WHERE Steeple_Cylinders.Steeple_ID = ?", -.CylinderIds(t)).Rows(0)
                cyl &= AutoSizeBoreText(ids(0)) & "/" & AutoSizeBoreText(ids(1))
              End If
            Next t
            gridAutoSizeResults.Item(2, r).Value = cyl
            If .Driver.RatedPower > 0 Then
              gridAutoSizeResults.Item(3, r).Value = UCase(Microsoft.VisualBasic.Left(.Driver.Oem, 3)) & "_" & Microsoft.VisualBasic.Left(.Driver.Model, 10)
            End If
            If .Speed > 0 Then
              gridAutoSizeResults.Item(4, r).Value = Format(.Speed, "0")
              gridAutoSizeResults.Item(5, r).Value = Format(ucPerfFlow.Convert(.Flow, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "0.000")
              gridAutoSizeResults.Item(6, r).Value = Format(ucPerfFlow.Convert(.MaxPower, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "0.0")
            End If
            If .PointsRun < _designPointCount Then gridAutoSizeResults.Rows(r).DefaultCellStyle.ForeColor = Color.Red
          End With
        End If
      Next r
    End With
  End Sub

  Private Function AutoSizeBoreText(ByVal cylinderId As Integer) As String
    Dim bore As Single = AutoSizeTable("SELECT Cylinders.[Bore Inch] FROM Cylinders WHERE Cylinders.Cylinder_ID = ?", cylinderId).Rows(0)(0)
    Return Format(ucPerfFlow.Convert(bore, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "0.0#")
  End Function

  ''' <summary>
  ''' Sorts AutoSizeResults 0 to _resultCount, results that meet every design point first, then by the
  ''' chosen key (closest to the first design point's flow, highest flow, lowest flow, lowest frame
  ''' rated load), and lists them again.
  ''' </summary>
  Private Sub cAutoSizeResults_Sort()
    Dim i, j As Integer
    Dim item As SharedData.Section
    Dim target As Single

    target = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridDesignPoints.Item(1, 3).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
    For i = 1 To _resultCount
      item = SharedData.AutoSizeResults(i)
      j = i - 1
      Do While j >= 0 AndAlso AutoSizeComesBefore(item, SharedData.AutoSizeResults(j), target)
        SharedData.AutoSizeResults(j + 1) = SharedData.AutoSizeResults(j)
        j -= 1
      Loop
      SharedData.AutoSizeResults(j + 1) = item
    Next i
    cSelCalcsColumnSetup()
  End Sub

  Private Function AutoSizeComesBefore(ByVal a As SharedData.Section, ByVal b As SharedData.Section, ByVal target As Single) As Boolean
    If a.PointsRun <> b.PointsRun Then Return a.PointsRun > b.PointsRun
    Select Case _asSortKey
      Case 1 : Return a.Flow > b.Flow
      Case 2 : Return a.Flow < b.Flow
      Case 3 : Return a.MaxLoad < b.MaxLoad
      Case Else : Return Math.Abs(a.Flow - target) < Math.Abs(b.Flow - target)
    End Select
  End Function

  Private Sub AutoSizeSortMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuASSortClosestFlow.Click, mnuASSortHighFlow.Click, mnuASSortLowFlows.Click, mnuASSortFrameRatedLoad.Click
    If sender Is mnuASSortHighFlow Then
      _asSortKey = 1
    ElseIf sender Is mnuASSortLowFlows Then
      _asSortKey = 2
    ElseIf sender Is mnuASSortFrameRatedLoad Then
      _asSortKey = 3
    Else
      _asSortKey = 0
    End If
    If _resultCount >= 1 Then cAutoSizeResults_Sort()
  End Sub

  ''' <summary>
  ''' Applies the first result to the project and shows it on the unit-configuration tab.
  ''' </summary>
  Private Sub cPerformAutoSize_Frame_Selection()
    AutoSizeApply(0)
    cmbNumStages.SelectedIndex = Math.Min(6, SharedData.Project.FrameSpec.StageRange.UpperLimit)
    SharedData.Project.IsModified = True
    UpdateDriverAndFrameInformation()
  End Sub

  ''' <summary>
  ''' Gives every stage of the applied result a gas analysis: with user-entered properties, a stage
  ''' without its own takes those of the stage before (specific gravity, k, Pc, Tc).
  ''' </summary>
  Private Sub cRestoreGasAnalysis()
    Dim s As Integer

    If SharedData.Project.SelectedGasModel <> 0 Then Exit Sub
    With gridUserEnterGasProp
      For s = 2 To Math.Min(6, SharedData.Project.FrameSpec.StageRange.UpperLimit)
        If SharedData.ParseFloatOrZero(.Item(s + 1, 0).Value) <= 0 Then
          .Item(s + 1, 0).Value = .Item(s, 0).Value
          .Item(s + 1, 1).Value = .Item(s, 1).Value
          .Item(s + 1, 5).Value = .Item(s, 5).Value
          .Item(s + 1, 6).Value = .Item(s, 6).Value
        End If
      Next s
    End With
  End Sub

  ''' <summary>
  ''' Selects result row resultIndex and shows, for the configuration now in the project, the
  ''' kernel's flow, load and outcome at each design point in gridDesignPoints rows 0 to 2; on the
  ''' unit-configuration tab the model is then validated again.
  ''' </summary>
  Private Sub cSetSelectedPoint(ByVal resultIndex As Integer)
    Dim msg As String = ""
    Dim p, r, col As Integer
    Dim flow, power, speed As Single
    Dim errors As ULong
    Dim met, built As Boolean
    Dim outcome As String

    gridAutoSizeResults.ClearSelection()
    If resultIndex < gridAutoSizeResults.RowCount Then gridAutoSizeResults.Rows(resultIndex).Selected = True

    built = BuildCompressorModel(msg)
    For p = 0 To _designPointCount - 1
      col = _asColumn(p)
      If built Then
        met = AutoSizeRunPoint(p, flow, power, speed, errors)
        outcome = Trim(Replace(Replace(SharedData.KernelControl.BriefEnglishErrors(errors), vbCr, " "), vbLf, " "))
        If flow < _asFlow(p) * 0.999 Then outcome &= " Low flow"
        If power > SharedData.KernelControl.ACI_FindMaxAllowedBHP(speed) * 1.001 Then outcome &= " Overload"
        gridDesignPoints.Item(col, 0).Value = Format(ucPerfFlow.Convert(flow, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.InputFlowUnit), "0.000")
        gridDesignPoints.Item(col, 1).Value = Format(ucPerfFlow.Convert(power, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "0.0")
        gridDesignPoints.Item(col, 2).Value = If(met, "OK", Trim(outcome))
      Else
        met = False
        gridDesignPoints.Item(col, 0).Value = ""
        gridDesignPoints.Item(col, 1).Value = ""
        gridDesignPoints.Item(col, 2).Value = Trim(Replace(msg, vbCrLf, " "))
      End If
      For r = 0 To 2
        gridDesignPoints.Item(col, r).Style.BackColor = If(met, Color.PaleGreen, Color.LightPink)
      Next r
    Next p

    If tabMaster.SelectedIndex = 2 Then UpdateTabPage()
  End Sub

#End Region

End Class
