Imports UnitConversion.UnitConvert
Imports System.Math
Imports ACI_Message_Box
Partial Public Class RodLoadsForm
  Public _selectedThrow As Long
  Public _loadStep As Long
  Private pin_reversal_reciprocating_original As Single
  Private pin_reversal_totalwt_original As Single
  Private MinRPM As Single
  Private doKeyDown As Boolean
  Dim NRLBitMap As Bitmap
  Dim DrawArea As Graphics
  Dim pngNRLBitMap As Bitmap
  Dim Pen_LightGray As Pen = New Pen(Brushes.LightGray, -1)
  Dim Pen_BlackThick As Pen = New Pen(Brushes.Black, 2)
  Dim MaxCrossHair As Point
  Dim XYCrossHair As Point
  Dim BitMapWithNoCrosshairs As Bitmap
  Dim Doing2xYScale As Boolean
  Dim NoRedraw As Boolean 'Set to True only when initial "user selects throw from All Throws" is active
  Public _openRawDataDialog As Boolean
  Public _dataSelection As Integer
  Public _angleStepMode As Integer
  Public _includeHeader As Boolean
#Region " New Form "
  Private Sub frmRodLoads_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' NoRedraw stays True through the first setscrollvalue, so that call only loads weights. The
    ' second call at the end of Load does the first draw.
    doKeyDown = True
    NoRedraw = True

    'Use Bitmap as the double buffer
    pngNRLBitMap = New Bitmap(pbCurves.Width, pbCurves.Height)
    pbCurves.Image = pngNRLBitMap
    DrawArea = Graphics.FromImage(pbCurves.Image)

    With SharedData.KernelControl
      ' Resolution 1 gives one array value per degree. FormClosed sets it back to the user's
      ' pin-reversal degree.
      .ACI_SetNRL_Resolution(1)

      'set the scroll value according to the current throw
      setscrollvalue()

      ' The unit's speed at open. Every recalculation changes the kernel speed back to this value.
      MinRPM = .ACI_CurrentRPM
      _selectedThrow = 1
 
      'set the variable as the current speed of the unit.  This only changes if the user changes the speed via the scrollbar.
      ucSpeed.Min = .RangeInfo(1, 5) 'get min speed of unit
      ucSpeed.Max = .RangeInfo(1, 6) 'get max speed of unit
      ucSpeed.ReturnValue = MinRPM 'set current speed

      'If the user chooses to show ALL throws, itterate through all throws to see if all Left Blank 
      Dim CheckIfAllThrowsBlank As Boolean = True
      Dim Check_NUnloaded_TripleActing As Boolean = True
      RedoInertiaArrays(-1)

      ' Gas/inertia mode needs entry 22 to be at least 1 on every non-blank throw, and
      ' pin-reversal mode needs entry 23 to be at least 1. If neither holds the form closes, and
      ' if only one holds the other mode is disabled.
      For i As Integer = 1 To .NumberOfThrows
        If .ACI_ThrowLeftBlank(i) = False Then
          If (.ThrowInfo(i, 23) < 1) Then CheckIfAllThrowsBlank = False
          If (.ThrowInfo(i, 22) < 1) Then Check_NUnloaded_TripleActing = False
        End If
      Next i


      If Not (Check_NUnloaded_TripleActing Or CheckIfAllThrowsBlank) Then
        Me.Close()
      ElseIf Check_NUnloaded_TripleActing Then
        radioGasInteria.Checked = True
        If Not (CheckIfAllThrowsBlank) Then
          radioPinRev.Enabled = False
          lblShowReversal.Visible = False
          Label3.Visible = False
        End If
      Else
        radioGasInteria.Enabled = False
        radioPinRev.Checked = True
      End If

      NoRedraw = False
      setscrollvalue()

      'Add an Event to convert the crosshair when the unit is changed
      AddHandler ucYCrossHair.UnitsChanged, AddressOf ucYCrossHair_UnitsChanged

      'Locate the x/y center of the graph image
      MaxCrossHair.X = pbCurves.Location.X + (pbCurves.Width / 2)
      MaxCrossHair.Y = pbCurves.Location.Y

      XYCrossHair.X = pbCurves.Location.X
      XYCrossHair.Y = pbCurves.Location.Y + (pbCurves.Height / 2)
    End With
  End Sub
#End Region

#Region " Draw New Gas Forces Curve "
  ''' <summary>
  ''' Draw new Gas Forces Curve on bitmap image
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub UpdatePlot()

    Dim ms As New ACIMsgBox
    Dim i As Integer
    Static limitedToScreen As Single       'the maximum screen length of the graph
    Dim Y1, Y2 As Single
    Dim NRLF_max As Single
    Dim NRLF_min As Single
    Dim rodLoadMultiplier As Single

    ' doKeyDown is False until Load, so TextAltered events raised earlier do nothing while
    ' DrawArea is still Nothing.
    If doKeyDown = False Then Exit Sub

    With SharedData.KernelControl
      rodLoadMultiplier = ucSpeed.ReturnValue

      If radioGasInteria.Checked Then
        ' Weights are floored at 0.001, so a slider at 0 never sends a zero weight to the kernel.
        .ACI_SetThrowsReciprocatingWeights(.ACI_ThrowToGraph, System.Math.Max(0.001, ucRecipWt.ReturnValue))
        ' Keeps the non-reciprocating part of the original total (total minus reciprocating) and
        ' adds the throw's current entry 22. Example: total 900, reciprocating 600, entry 22 now
        ' 700 gives 1000.
        .ACI_SetThrowsReversalWeight(.ACI_ThrowToGraph, pin_reversal_totalwt_original - pin_reversal_reciprocating_original + .ThrowInfo(.ACI_ThrowToGraph, 22))
      Else
        .ACI_SetThrowsReversalWeight(.ACI_ThrowToGraph, System.Math.Max(0.001, ucRecipWt.ReturnValue))
        .ACI_SetThrowsReciprocatingWeights(.ACI_ThrowToGraph, .ThrowInfo(.ACI_ThrowToGraph, 23))
      End If

      Dim Dr As Double = rodLoadMultiplier
      If rodLoadMultiplier < 1 Then Dr = 1
      .ACI_ChangeSpeed(Dr)
      ' Inertia arrays are scaled by speed squared here, and gas forces are not. Example: 600 rpm
      ' gives a factor of 360000. The speed passed to the kernel is clamped to at least 1, but
      ' this factor is not.
      rodLoadMultiplier = rodLoadMultiplier * rodLoadMultiplier

      .ACI_ImplementLoadStepClrs(_loadStep)
      .ACI_ChangeOperatingConditionsTs1Ps1PdN(.StageInfo(1, 21), .StageInfo(1, 1), .StageInfo(.NumberOfStages, 2))
      .ACI_ImplementLoadStepPressures(_loadStep)

      ' Stage 1 suction temperature is set by the combined call above, so this loop starts at
      ' stage 2.
      For z As Integer = 2 To .NumberOfStages
        .ACI_ChangeSuctTempF(.StageInfo(z, 21), z, True)
      Next
      ' Counters are cleared here so the error test below reflects only this calculation.
      .ACI_SetErrorsFound(0)
      .ACI_SetWarningsFound(0)

      'Always show GasForces in plus direction
      If (radioGasInteria.Checked) And ((.OEMID = 3) Or (.OEMID = 27)) Then
        ' For these OEM IDs the throw index is negated only for the calculation below. The Abs on
        ' the next line after the calculation must run before ACI_ThrowToGraph is read again.
        .ACI_SetThrowToGraph(-.ACI_ThrowToGraph) 'toggle the throwtograph.  This is the only way to view pin reversal and gas force data...
      End If

      .ACI_CalcSinglePoint(_loadStep, True, True)
      .ACI_SetThrowToGraph(Math.Abs(.ACI_ThrowToGraph))

      If .ACI_ErrorsFound <> 0 Then
        .ACI_SetThrowsReciprocatingWeights(.ACI_ThrowToGraph, pin_reversal_reciprocating_original)
        .ACI_SetThrowsReversalWeight(.ACI_ThrowToGraph, pin_reversal_totalwt_original)
        .ACI_ChangeSpeed(MinRPM)

        lblInvalidOptCond.Visible = True
      Else
        lblInvalidOptCond.Visible = False
      End If

      ucYCrossHair.ReturnValue = 0 'reset the combined yaxis value
      txtXCrossHair.Text = "0" 'reset the x-axis value
      lblTensOrComp.Text = "" 'reset this until a point is selected
      NRLF_max = .ACI_ThrowsMaxNRLTension(.ACI_ThrowToGraph)
      NRLF_min = .ACI_ThrowsMaxNRLCompression(.ACI_ThrowToGraph)

      Dim dblMULT As Single
      If Doing2xYScale = True Then
        dblMULT = 2
      Else
        dblMULT = 1
      End If

      limitedToScreen = System.Math.Max(NRLF_max, NRLF_min)
      If limitedToScreen > 10000 Then    'Only Truncate values exceeding 10,000
        ' Rounds the larger of max tension and max compression to a step above it. Example: 23400
        ' gives Int(22900/10000)=2, then 2*10000+10000=30000, or 50000 with 2X. Only the floor
        ' part is doubled, not the added step.
        limitedToScreen = dblMULT * Int((limitedToScreen - 500) / 10000) * 10000 + 10000
      Else
        ' Example: 4320 gives Int(4270/1000)=4, then 4*1000+1000=5000, or 9000 with 2X. A value of
        ' 50 or less gives Int of a fraction between 0 and -1, which is -1, so the result is 0.
        limitedToScreen = dblMULT * Int((limitedToScreen - 50) / 1000) * 1000 + 1000
      End If
      If limitedToScreen <= 0 Then limitedToScreen = 1

      lblYAxis0.Text = ucRecipWt.Convert(limitedToScreen, UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit)
      lblYAxis1.Text = ucRecipWt.Convert(limitedToScreen / 2, UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit)
      lblYAxis2.Text = ucRecipWt.Convert(0, UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit)
      lblYAxis3.Text = ucRecipWt.Convert(limitedToScreen / 2, UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit)
      lblYAxis4.Text = ucRecipWt.Convert(limitedToScreen, UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.InputForceUnit)

      DrawArea.Clear(Color.White)

      SharedData.DrawGrid(pbCurves, DrawArea, Pen_LightGray, 4, 4)

      ' The pen is shared with PlotTheCrossHairs, which leaves it dashed and 1 wide, so both
      ' settings are restored before each redraw.
      Pen_BlackThick.DashStyle = Drawing2D.DashStyle.Solid
      Pen_BlackThick.Width = 2

      ' Every following DrawLine uses crank degrees (0..360) for x and lbf for y, not pixels.
      SharedData.ScaleGraphics(pbCurves.Width, pbCurves.Height, 0, 360, limitedToScreen, -limitedToScreen, DrawArea, Pen_BlackThick)

      'Draw the MaxMinForces 
      Y1 = .ThrowInfo(.ACI_ThrowToGraph, 11)

      Pen_BlackThick.Color = Color.FromArgb(128, 212, 128)   'changed from green 5/10/11
      Y2 = Y1
      DrawArea.DrawLine(Pen_BlackThick, 0, Y2, 360, Y2)
      Y1 = .ThrowInfo(.ACI_ThrowToGraph, 12)
      Y2 = Y1
      ' Compression limits are stored as positive numbers and are drawn negated, below the zero
      ' line.
      DrawArea.DrawLine(Pen_BlackThick, 0, -Y2, 360, -Y2)

      Pen_BlackThick.Color = Color.Red 'Red line to show Zero Force line

      Y2 = 0
      DrawArea.DrawLine(Pen_BlackThick, 0, Y2, 360, Y2)

      Pen_BlackThick.Color = Color.LimeGreen '5/10/11

      Y2 = NRLF_max
      DrawArea.DrawLine(Pen_BlackThick, 0, Y2, 360, Y2)

      Y2 = NRLF_min
      DrawArea.DrawLine(Pen_BlackThick, 0, -Y2, 360, -Y2)

      ' A value of -999999 at angle 0 means there is no curve data, so only the grid and the limit
      ' lines are drawn.
      If .ACI_GasForcesGraphThrow(0) <> -999999 Then
        Dim X1_INERTIA, Y1_INERTIA As Single
        Dim X2_INERTIA, Y2_INERTIA As Single   'Inertial Forces

        'INERTIA FORCES

        Pen_BlackThick.Color = Color.Magenta

        Y2_INERTIA = (.ACI_InertiaForcesGraphThrow(0) * rodLoadMultiplier)
        X1_INERTIA = 0.0
        Y1_INERTIA = Y2_INERTIA
        ' This zero-length line only marks the start point. The loop then draws from one
        ' resolution step through 360°.
        DrawArea.DrawLine(Pen_BlackThick, X1_INERTIA, Y1_INERTIA, X1_INERTIA, Y1_INERTIA)

        For i = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
          Y2_INERTIA = (.ACI_InertiaForcesGraphThrow(i) * rodLoadMultiplier)
          X2_INERTIA = i 'graph uses degrees by GraphDegreeIn29000Format.  This assumes the NRLGraphArray was using DEGREES for the resolution
          DrawArea.DrawLine(Pen_BlackThick, X1_INERTIA, Y1_INERTIA, X2_INERTIA, Y2_INERTIA)
          X1_INERTIA = X2_INERTIA
          Y1_INERTIA = Y2_INERTIA
        Next i

        'GAS FORCES

        Pen_BlackThick.Color = Color.Blue

        Dim X1_GAS, Y1_GAS As Single
        Dim X2_GAS, Y2_GAS As Single   'Gas Forces

        Y2_GAS = .ACI_GasForcesGraphThrow(0)
        X1_GAS = 0.0
        Y1_GAS = Y2_GAS
        DrawArea.DrawLine(Pen_BlackThick, X1_GAS, Y1_GAS, X1_GAS, Y1_GAS)

        For i = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
          Y2_GAS = .ACI_GasForcesGraphThrow(i)
          X2_GAS = i 'graph uses degrees by GraphDegreeIn29000Format.  This assumes the NRLGraphArray was using DEGREES for the resolution
          DrawArea.DrawLine(Pen_BlackThick, X1_GAS, Y1_GAS, X2_GAS, Y2_GAS)
          X1_GAS = X2_GAS
          Y1_GAS = Y2_GAS
        Next i

        'COMBINED FORCES

        Pen_BlackThick.Color = Color.Black

        'Black line = gasForces + inertia forces 
        Dim X1_Combined, Y1_Combined As Single
        Dim X2_Combined, Y2_Combined As Single

        Y2_Combined = CType((.ACI_InertiaForcesGraphThrow(0) * rodLoadMultiplier) + .ACI_GasForcesGraphThrow(0), Single)
        X1_Combined = 0.0
        Y1_Combined = Y2_Combined
        DrawArea.DrawLine(Pen_BlackThick, X1_Combined, Y1_Combined, X1_Combined, Y1_Combined)

        For i = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
          Y2_Combined = CType((.ACI_InertiaForcesGraphThrow(i) * rodLoadMultiplier) + .ACI_GasForcesGraphThrow(i), Single)
          X2_Combined = i 'graph uses degrees by GraphDegreeIn29000Format.  This assumes the NRLGraphArray was using DEGREES for the resolution
          DrawArea.DrawLine(Pen_BlackThick, X1_Combined, Y1_Combined, X2_Combined, Y2_Combined)

          X1_Combined = X2_Combined
          Y1_Combined = Y2_Combined
        Next i

      End If

      If (limitedToScreen = 1) Then
        lblBlankThrow.Visible = True
      End If

      ' The kernel state is shared, so every redraw ends by putting weights and speed back to the
      ' values read when the throw was selected, whether or not errors were found.
      .ACI_SetThrowsReciprocatingWeights(.ACI_ThrowToGraph, pin_reversal_reciprocating_original)
      .ACI_SetThrowsReversalWeight(.ACI_ThrowToGraph, pin_reversal_totalwt_original)
      .ACI_ChangeSpeed(MinRPM)


      If (lblShowReversal.Visible = True) Then
        lblShowReversal.Text = Format(GetCurrentFrameReversal, "##0") & "°"
      End If
    End With 'done with eRCM

    ' Must be taken after all curves are drawn and before any crosshair. PlotTheCrossHairs(True)
    ' repaints from this copy, so crosshairs never accumulate on the image.
    If BitMapWithNoCrosshairs IsNot Nothing Then BitMapWithNoCrosshairs.Dispose()
    BitMapWithNoCrosshairs = pngNRLBitMap.Clone  'This is used for storing a copy of the graph without the crosshairs.
    PlotTheCrossHairs(False)

  End Sub
#End Region

  Private Sub RedoInertiaArrays(Optional ByVal throwIndex As Integer = -1)
    Dim t As Long
    With SharedData.KernelControl
      .ACI_SetNeedToRedoArrays(True)
      If throwIndex > 0 Then
        .ACI_SetThrowsRedoInertiaArrays(throwIndex, True)
      Else
        For t = 1 To .NumberOfThrows
          .ACI_SetThrowsRedoInertiaArrays(t, True)
        Next
      End If
    End With
  End Sub

#Region " Subs for Printing "


  Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
      e.Graphics.DrawImage(NRLBitMap, 0, 0)
  End Sub
#End Region

#Region " Graph Processing buttons in ContextMenu "
  Private Sub cmdOptionsInGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlotOptions.Click
    ContextMenuStrip1.Show(Cursor.Position)
  End Sub
  Private Sub mnuCopyGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyGraph.Click

    Dim ms As New ACIMsgBox
        System.Windows.Forms.Clipboard.SetImage(SharedData.CaptureControl(Me))

    'Display the results
    ms.Display(SharedData.Translations.GetString("sPlotImgInClip"), MsgBoxStyle.OkOnly, "Rod Load Analyzer", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)

  End Sub

  'Added ability to Print Graphs
    Private Sub mnuPrintGraph_Click(sender As Object, e As EventArgs) Handles mnuPrintGraph.Click
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            ' The form is captured at print time. PrintPage draws whatever NRLBitMap holds then.
            If NRLBitMap IsNot Nothing Then NRLBitMap.Dispose()
            NRLBitMap = SharedData.CaptureControl(Me)
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ResetGraphToLastSetting()
    End Sub

    Private Sub ResetGraphToLastSetting()

        'reset speed back to original value... 
        ucSpeed.ReturnValue = MinRPM

        ' Only the selected throw is marked for recalculation. Setting ReturnValue below may raise
        ' TextAltered, which redraws.
        RedoInertiaArrays(_selectedThrow)
        'set the scroll value 
        ucRecipWt.Min = 0 'set the low value of the scroll to 0, instead of 1 
        If radioGasInteria.Checked Then
            ucRecipWt.Max = pin_reversal_reciprocating_original * 2
            ucRecipWt.ReturnValue = pin_reversal_reciprocating_original
        Else
            ucRecipWt.Max = pin_reversal_totalwt_original * 2
            ucRecipWt.ReturnValue = pin_reversal_totalwt_original
        End If

    End Sub
    Private Sub frmRodLoads_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        With SharedData.KernelControl
            .ACI_ChangeSpeed(MinRPM)
            SharedData.KernelControl.ACI_SetNRL_Resolution(SharedData.KernelControl.ACI_PinRevUserDegree())
        End With
        ' Marks every throw for recalculation because the resolution was just changed back.
        RedoInertiaArrays(-1)   'Needed to reset Resolution back to original setup
    End Sub

    Private Sub mnuRawData_Click(sender As Object, e As EventArgs) Handles mnuRawData.Click
        Dim ms As New ACIMsgBox
        Dim answer As MsgBoxResult
        Dim frmShowRMC As New RawDataOptionsForm2
        answer = ms.Display(SharedData.Translations.GetString("sCurveRawData"), MsgBoxStyle.YesNo, "Rod Load Analyzer", SharedData.Translations.GetString("sYes"), SharedData.Translations.GetString("sNo"), "", Nothing, Nothing)
        If answer = MsgBoxResult.No Then
            Exit Sub
        End If
        frmShowRMC._options = Me
        frmShowRMC.ShowDialog(Me)
        frmShowRMC.Dispose()

        ' CopyOutputTable runs only when _openRawDataDialog is True after the options dialog
        ' closes. It reads _dataSelection, _angleStepMode and _includeHeader.
        If _openRawDataDialog = True Then
            CopyOutputTable()

        End If

    End Sub
    Private Sub CopyOutputTable()
        Dim msgBox As New ACIMsgBox
        Dim textString As String
        Dim i As Integer
        Dim Resolution As Integer
        Dim combinedForces As String
        Dim gasForces As String
        Dim interiaForces As String
        Dim ColNum As Integer
        Dim tmptruncatedResult As Single
        Dim TwiceSpeedSquared As Single

        With SharedData.KernelControl
            textString = ""
            If (_includeHeader = True) Then
                textString = "Header:" & vbNewLine
                textString = textString & "RPM: " & vbTab & Me.ucSpeed.ReturnValue & vbNewLine
                textString = textString & "Throw" & vbTab & .ACI_ThrowToGraph & vbNewLine

                textString = textString & "Force:" & vbTab & "Pin Reversals" & vbNewLine
                textString = textString & "Max Tension: " & vbTab & .ACI_ThrowsMaxNRLTension(.ACI_ThrowToGraph) & vbNewLine
                textString = textString & "Max Compression: " & vbTab & .ACI_ThrowsMaxNRLCompression(.ACI_ThrowToGraph) & vbNewLine

                textString = textString & "Data for:" & vbTab

                If (_dataSelection = 0) Then
                    textString = textString & "Combined Forces"
                    ColNum = 0
                ElseIf (_dataSelection = 1) Then
                    textString = textString & "Internal Gas Forces"
                    ColNum = 1
                ElseIf (_dataSelection = 2) Then
                    textString = textString & "Inertia Forces"
                    ColNum = 2
                Else
                    textString = textString & ("Combined Forces" & vbTab & "Gas Forces" & vbTab & "Inertia Forces" & vbTab)
                    ColNum = 3
                End If
                textString = textString & vbNewLine & vbNewLine

                textString = textString & "Crank Angle" & vbTab
                textString = textString & vbNewLine

            Else

                textString = ""
                If (_dataSelection >= 0 And _dataSelection <= 2) Then ColNum = _dataSelection Else ColNum = 3
            End If

            If (_angleStepMode = 0) Then
                Resolution = 1
            ElseIf (_angleStepMode = 1) Then
                Resolution = 5
            Else
                Resolution = 10
            End If

            ' Holds speed times speed, the same factor UpdatePlot applies to inertia. Example: 900
            ' rpm gives 810000.
            TwiceSpeedSquared = ucSpeed.ReturnValue * ucSpeed.ReturnValue

            ' Writes 0..359 in steps of 1, 5 or 10. The 360° point of the plot is not written.
            For i = 0 To 359 Step Resolution

                If (ColNum = 0) Then

                    tmptruncatedResult = (.ACI_InertiaForcesGraphThrow(i) * TwiceSpeedSquared) + .ACI_GasForcesGraphThrow(i)

                    combinedForces = Format(i, "") & vbTab & Format(tmptruncatedResult, "#####0") & vbNewLine

                    textString = textString & combinedForces

                ElseIf (ColNum = 1) Then
                    tmptruncatedResult = .ACI_GasForcesGraphThrow(i)

                    gasForces = Format(i, "") & vbTab & Format(tmptruncatedResult, "#####0") & vbNewLine
                    textString = textString & gasForces

                ElseIf (ColNum = 2) Then

                    tmptruncatedResult = (.ACI_InertiaForcesGraphThrow(i) * TwiceSpeedSquared)

                    interiaForces = Format(i, "") & vbTab & Format(tmptruncatedResult, "#####0") & vbNewLine
                    textString = textString & interiaForces

                Else
                    tmptruncatedResult = (.ACI_InertiaForcesGraphThrow(i) * TwiceSpeedSquared) + .ACI_GasForcesGraphThrow(i)
                    combinedForces = Format(i, "") & vbTab & Format(tmptruncatedResult, "#####0") & vbTab
                    textString = textString & combinedForces

                    tmptruncatedResult = .ACI_GasForcesGraphThrow(i)
                    gasForces = Format(tmptruncatedResult, "#####0") & vbTab
                    textString = textString & gasForces

                    tmptruncatedResult = (.ACI_InertiaForcesGraphThrow(i) * TwiceSpeedSquared)
                    interiaForces = Format(tmptruncatedResult, "#####0") & vbNewLine
                    textString = textString & interiaForces

                End If
            Next i

            System.Windows.Forms.Clipboard.SetText(textString)
            msgBox.Display(SharedData.Translations.GetString("sDataInClip"), MsgBoxStyle.OkOnly, "Rod Load Analyzer", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)

        End With
    End Sub

#End Region

    Private Sub scrollThrowNum_ValueChanged(sender As Object, e As EventArgs) Handles scrollThrowNum.ValueChanged
        ' InitializeComponent already moves the bar (Minimum 1); nothing is selected before Load.
        If doKeyDown = False Then Exit Sub
        setscrollvalue()
    End Sub

    Private Sub setscrollvalue()
        Dim tmpValue As Integer = scrollThrowNum.Value

        'This routine gets the index for the curve to be drawn as well as the index for the ThrowToGraph
        With SharedData.KernelControl
            ' Assigning Value raises ValueChanged again, so this routine re-enters with the
            ' clamped throw number and does the work on that pass.
            If tmpValue > .NumberOfThrows Then
                scrollThrowNum.Value = .NumberOfThrows
            Else

                .ACI_SetThrowToGraph(tmpValue)
                _selectedThrow = tmpValue
                lblThrowNum.Text = "Throw #" & tmpValue

                pin_reversal_reciprocating_original = .ThrowInfo(tmpValue, 22)
                pin_reversal_totalwt_original = .ThrowInfo(tmpValue, 23)


                ucRecipWt.Min = 0 'set the low value of the scroll to 0, instead of 1                

                If radioGasInteria.Checked Then
                    ' The slider runs from 0 to twice the original weight. Example: 600 lb gives
                    ' 0..1200.
                    ucRecipWt.Max = pin_reversal_reciprocating_original * 2
                    ucRecipWt.ReturnValue = pin_reversal_reciprocating_original
                Else
                    ucRecipWt.Max = pin_reversal_totalwt_original * 2
                    ucRecipWt.ReturnValue = pin_reversal_totalwt_original
                End If

                'Draw the new gas forces curve with the new value
                If Not NoRedraw Then
                    RedoInertiaArrays(-1)
                    UpdatePlot()

                    'This routine sets the pressure of the selected throw in the lblPressures label.
                    Dim FrameFound As Integer = -1 'start as -1 so that if it is not found it would work out

                    For i As Integer = 1 To .NumberOfCylinders
                        If (.ACI_CylindersThrowNum(i) = .ACI_ThrowToGraph) Then
                            FrameFound = i
                            Exit For
                        End If
                    Next

                    If (FrameFound > 0) Then
                        Dim CylIsCombined As Integer

                        CylIsCombined = .ACI_LoadStepsCylTandemID(_loadStep, FrameFound)

                        If CylIsCombined = 0 Then
                            Dim drawStage As Integer = CInt(.ACI_CylinderStage(FrameFound))

                            lblPressures.Text = "Ps = " & Format(.StageInfo(drawStage, 1), "####0.0") & " " & SharedData.InputPressureUnit & ", Pd = " & Format(.StageInfo(drawStage, 2), "####0.0") & " " & SharedData.InputPressureUnit

                        Else
                            lblPressures.Text = "Tandem Cylinder"
                        End If
                    Else
                        lblPressures.Text = ""
                    End If
                End If
            End If

        End With
    End Sub

    Private Sub ucReciprocatingWt_TextAltered(ByVal sender As Object) Handles ucRecipWt.TextAltered
        If NoRedraw Then Exit Sub

        UpdateScreen()
    End Sub
    Private Sub UpdateScreen()
        RedoInertiaArrays(_selectedThrow)
        'Draw the new gas forces curve with the new value
        UpdatePlot()
    End Sub
    Private Sub radioGasInteria_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles radioGasInteria.MouseClick

        lblShowReversal.Visible = False
        Label3.Visible = False
        RedoInertiaArrays(_selectedThrow)
        lblThrowRecipWt.Text = "Throw's Reciprocating Weight:"
        ResetGraphToLastSetting()
        UpdatePlot()

    End Sub

    Private Sub radioPinRev_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles radioPinRev.MouseClick

        lblShowReversal.Visible = True
        Label3.Visible = True

        RedoInertiaArrays(_selectedThrow)
        lblThrowRecipWt.Text = "Throw's Pin Reversal Weight:"
        ResetGraphToLastSetting()
        UpdatePlot()
    End Sub

#Region "Cross Hair Methods"
    Private Sub pbCurves_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCurves.MouseDown
        Dim X1 As Point

        X1.X = e.X
        X1.Y = e.Y

        ' Any pressed button counts. The bounds include Width and Height themselves.
        If e.Button > 0 And X1.X >= 0 And X1.X <= pbCurves.Width And X1.Y <= pbCurves.Height And X1.Y >= 0 Then PlotACrossHair(X1.X, X1.Y)

    End Sub
    Private Sub pbCurves_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCurves.MouseMove
        Dim CurrentPoint As Point

        CurrentPoint.X = e.X
        CurrentPoint.Y = e.Y

        If e.Button > 0 And (CurrentPoint.X >= 0 And CurrentPoint.X <= pbCurves.Width And CurrentPoint.Y <= pbCurves.Height And CurrentPoint.Y >= 0) Then Call PlotACrossHair(CurrentPoint.X, CurrentPoint.Y)

    End Sub
    Private Sub PlotACrossHair(ByVal x As Integer, ByVal y As Integer)

        ' Static, so the last mouse position survives between calls. 0,0 is treated as "nothing
        ' plotted yet".
        Static MouseMovedX As Integer    'track last mouse position for plotting
        Static MouseMovedY As Integer    'track last mouse position for plotting
        Dim XYValue As Boolean
        Dim CircleArea As PointF = New PointF()
        Dim YLabel As Single
        Dim XLabel As Single
        Dim UpperLimit As Single
        Dim Limit As Single

        'Track the XCoordinate for crosshair.  
        MaxCrossHair.X = x + pbCurves.Location.X
        MaxCrossHair.Y = MaxCrossHair.Y 'maxcrosshair is already initialized to the location of the pictureboxcurve in FORM LOAD.

        'Track the YCoordinate for crosshair.  
        XYCrossHair.X = XYCrossHair.X
        XYCrossHair.Y = y + pbCurves.Location.Y 'y variable is the Y position relative to the picture box upper left corner.  So, pbCurves.Location.y tells the relative position within the window

        'Get Max Y value of Graph in lbf
        YLabel = ucRecipWt.Convert(SharedData.ParseFloatOrZero(lblYAxis4.Text), UnitConversion.UnitTypeEnum.TypeForce, SharedData.InputForceUnit, "lbf")

        XLabel = -YLabel

        'Set the Crank Angle Maximum and Minimum window

        'The CrankAngle always goes from 0 to 360 degrees
        Limit = 0
        UpperLimit = 360

        ' The upper half of the picture is tension. Below the middle, the Y value is negated so
        ' compression reads as a positive force.
        If y <= pbCurves.Height / 2 Then
            XYValue = True 'YValue represents tension
        End If

        'move mouse only when the mouse has moved
        If ((MouseMovedX = 0) And (MouseMovedY = 0)) Then
            'draw the crosshairs for the first time
            CircleArea = SharedData.ClientToGraphPoint(pbCurves.PointToClient(System.Windows.Forms.Control.MousePosition), pbCurves, Limit, UpperLimit, XLabel, YLabel)
        Else
            'draw the crosshairs if the mouse has moved since the last measured position
            If (Abs(System.Windows.Forms.Control.MousePosition.X - MouseMovedX) > 0) Or (Abs(System.Windows.Forms.Control.MousePosition.Y - MouseMovedY) > 0) Then
                CircleArea = SharedData.ClientToGraphPoint(pbCurves.PointToClient(System.Windows.Forms.Control.MousePosition), pbCurves, Limit, UpperLimit, XLabel, YLabel)

            Else
                Exit Sub
            End If
        End If

        txtXCrossHair.Text = Format(CircleArea.X, "###0")
        txtXCrossHair.Refresh() 'update the chart label immediately

        If (XYValue = True) Then
            ucYCrossHair.ReturnValue = CircleArea.Y
            lblTensOrComp.Text = "Tension"
        Else
            ucYCrossHair.ReturnValue = -CircleArea.Y
            lblTensOrComp.Text = "Compression"
        End If
        lblTensOrComp.Refresh() 'update the chart label immediately

        'mouse has moved - store last position so we can track moves for cross hairs
        MouseMovedX = System.Windows.Forms.Control.MousePosition.X
        MouseMovedY = System.Windows.Forms.Control.MousePosition.Y

        'Redraw from the stored copy of the curve without crosshairs
        PlotTheCrossHairs(True)


    End Sub
    Private Sub PlotTheCrossHairs(Optional ByVal ChangePicFromPNG As Boolean = False)
        ' ScaleGraphics leaves a world transform in degrees and lbf. It is reset so the crosshair
        ' is drawn in picture-box pixels.
        DrawArea.ResetTransform()
        Pen_BlackThick.ResetTransform()
        If (ChangePicFromPNG = True) Then
            DrawArea.Clear(Color.White)
            DrawArea.DrawImage(BitMapWithNoCrosshairs, 0, 0)
        End If

        Pen_BlackThick.Width = 1

        Pen_BlackThick.DashStyle = Drawing2D.DashStyle.Dash
        Pen_BlackThick.DashPattern = New Single() {5, 5}

        'Draw the CrossHair
        Pen_BlackThick.Color = Color.Red

        'Created to work when Both axis are used.
        Dim NewPoint As New Point
        NewPoint.X = MaxCrossHair.X - pbCurves.Location.X
        NewPoint.Y = MaxCrossHair.Y - pbCurves.Location.Y

        'Draw Vertical Line
        DrawArea.DrawLine(Pen_BlackThick, NewPoint.X, NewPoint.Y, NewPoint.X, pbCurves.Height)

        'Draw Horizontal Line
        NewPoint.X = XYCrossHair.X - pbCurves.Location.X
        NewPoint.Y = XYCrossHair.Y - pbCurves.Location.Y

        DrawArea.DrawLine(Pen_BlackThick, NewPoint.X, NewPoint.Y, pbCurves.Width, NewPoint.Y)
        Pen_BlackThick.DashStyle = Drawing2D.DashStyle.Solid
        NewPoint.X = MaxCrossHair.X - pbCurves.Location.X - 8
        NewPoint.Y = XYCrossHair.Y - pbCurves.Location.Y - 8
        DrawArea.DrawEllipse(Pen_BlackThick, NewPoint.X, NewPoint.Y, 16, 16)
        pbCurves.Refresh()
    End Sub
#End Region

    Private Sub ucSpeed_TextAltered(ByVal sender As Object) Handles ucSpeed.TextAltered
        UpdatePlot()
    End Sub

    Private Sub ucYCrossHair_UnitsChanged(ByVal sender As Object)
        If NoRedraw Then Exit Sub
        ' Blocks re-entry and redraws while the axis labels are rewritten in the new unit.
        NoRedraw = True
        ' UpdatePlot and PlotACrossHair read this field as the force unit for the axis labels.
        SharedData.InputForceUnit = ucYCrossHair.DisplayUnit

        'Y-axis convert
        lblYAxis0.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis0.Text), UnitConversion.UnitTypeEnum.TypeForce, ucYCrossHair.PreviousUnit, SharedData.InputForceUnit), "########0.0")
        lblYAxis1.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis1.Text), UnitConversion.UnitTypeEnum.TypeForce, ucYCrossHair.PreviousUnit, SharedData.InputForceUnit), "########0.0")
        lblYAxis2.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis2.Text), UnitConversion.UnitTypeEnum.TypeForce, ucYCrossHair.PreviousUnit, SharedData.InputForceUnit), "########0.0")
        lblYAxis3.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis3.Text), UnitConversion.UnitTypeEnum.TypeForce, ucYCrossHair.PreviousUnit, SharedData.InputForceUnit), "########0.0")
        lblYAxis4.Text = Format(ucYCrossHair.Convert(SharedData.ParseFloatOrZero(lblYAxis4.Text), UnitConversion.UnitTypeEnum.TypeForce, ucYCrossHair.PreviousUnit, SharedData.InputForceUnit), "########0.0")

        SharedData.IsReady = True
        NoRedraw = False
    End Sub

    Private Function GetCurrentFrameReversal() As Single
        'allow user to see the rod Load Scale in case they want to look at small reversal angles in more detail

        Dim CrankAngle, i As Integer
        ' Indices 0..360, 361 slots. Slot i-1 holds the force at angle i, so with a resolution of
        ' 1, slot 0 is 1°. Slot 360 is never filled and stays 0.
        Dim NRLdataArray(360) As Single
        Dim Sign1, Sign2, Reversal1, Reversal2 As Single
        Dim SigChange As Integer

        Dim minCombinedForce As Single

        Dim InertiaMult As Single
        Dim minReversal As Single

        With SharedData.KernelControl
            minReversal = .ACI_FrameMinDegreesOfReversal

            InertiaMult = (ucSpeed.ReturnValue * ucSpeed.ReturnValue)

            For i = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution
                NRLdataArray(i - 1) = .ACI_InertiaForcesGraphThrow(i) * InertiaMult + .ACI_GasForcesGraphThrow(i)
                ' An exact zero is nudged to +0.001, so every filled slot has sign +1 or -1. Only
                ' unfilled slots (slot 360, or the gaps when the resolution is above 1) give Sign
                ' 0.
                If NRLdataArray(i - 1) = 0 Then NRLdataArray(i - 1) = 0.001
            Next i

            SigChange = 0   'Initialize SigChange index
            Sign1 = System.Math.Sign(NRLdataArray(0))

            For CrankAngle = .ACI_NRL_Resolution To 360 Step .ACI_NRL_Resolution   '1st check of array to find sign change
                Sign2 = System.Math.Sign(NRLdataArray(CrankAngle))
                ' A sign of 0 from an unfilled slot inherits the previous sign, so gaps never
                ' count as a reversal.
                If Sign2 = 0 Then
                    Sign2 = Sign1   'If Sign2 = 0, set to previous Sign1 to keep same sign into next calc.
                End If
                If Sign1 <> Sign2 Then
                    ' The second pass starts one step past the first flip. A flip found at 359°
                    ' wraps to 0, which the test below treats the same as no flip.
                    SigChange = (CrankAngle + .ACI_NRL_Resolution) Mod 360     'if sign changes occur, set SigChange to index of where CrankAngle first changes sign plus one resolution step
                    Exit For
                End If
                Sign1 = Sign2       'If no sign change found, set Sign1 = Sign2 as the next previous sign in array
            Next

            If SigChange Then   'If SigChange is non-zero then a sign change occurred
                Sign1 = System.Math.Sign(NRLdataArray(SigChange Mod 360))
                Reversal1 = 0
                Reversal2 = 0
                ' Walks exactly one revolution from SigChange, taking indices modulo 360.
                ' Reversal1 counts degrees in tension (sign +1) and Reversal2 counts degrees in
                ' compression (sign -1).
                For CrankAngle = SigChange To (360 + SigChange - .ACI_NRL_Resolution) Step .ACI_NRL_Resolution   'Start 2nd check of array from SigChange index
                    Sign2 = System.Math.Sign(NRLdataArray(CrankAngle Mod 360))
                    If Sign2 = 0 Then
                        Sign2 = Sign1     'Same logic in this If-End-If statement
                    End If
                    ' At a flip, the running total for the side just left is cleared if it is
                    ' still below the frame minimum. The test uses the accumulated total, not the
                    ' length of the run that just ended. The step where the sign flips is added to
                    ' neither total.
                    If Sign1 <> Sign2 Then
                        If ((Sign1 = 1) And (Reversal1 < minReversal)) Then
                            Reversal1 = 0
                        ElseIf ((Sign1 = -1) And (Reversal2 < minReversal)) Then
                            Reversal2 = 0
                        End If
                    Else
                        If (Sign2 = 1) Then
                            Reversal1 += .ACI_NRL_Resolution
                        ElseIf (Sign2 = -1) Then
                            Reversal2 += .ACI_NRL_Resolution
                        End If
                    End If

                    Sign1 = Sign2     'Same logic in this If-End-If statement
                Next
            End If

            ' With no sign change both totals stay 0, so the result is 0°. Example: 200° in
            ' tension and 160° in compression gives 160.
            minCombinedForce = Math.Min(Reversal1, Reversal2)
        End With
        Return minCombinedForce
    End Function

    Private Sub chk2xYScale_CheckedChanged(sender As Object, e As EventArgs) Handles chk2xYScale.CheckedChanged
        ' Toggles its own flag instead of reading Checked. The two stay in step only because both
        ' start off.
        Doing2xYScale = Not (Doing2xYScale)
        UpdatePlot()
    End Sub

End Class
