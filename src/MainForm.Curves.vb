' Plots one curve per active load step from the kernel's full map onto the curves picture box, and
' toggles the panel that holds that plot. DrawCurves reads its data from SharedData.KernelControl
' and scales the shared _graphics through SharedData.ScaleGraphics before drawing anything. It
' then walks each step's points and splits them into polylines at cut points, at negative-flow
' points and where a value crosses the maximum allowed BHP. Unless the kernel allows unrunables,
' it writes out-of-range points back into the kernel map as NoValueSentinel; the click handler
' turns unrunables on before it shows the curves. DrawCurves changes the colour and width of the
' shared _axisPen and sets the width back to 2 when it ends. IsRedrawBlocked returns False.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "UserDeclarations"
#End Region

    ''' <summary>
    ''' intVariable 0 plots the BHP map and any other value plots the flow map under the same BHP
    ''' cuts. intStep picks the highlighted step, and sngBHP -1 means the fraction is taken from
    ''' RangeInfo(1, 7).
    ''' </summary>
    Private Sub DrawCurves(ByVal intVariable As Integer, Optional ByVal intStep As Integer = 1, _
        Optional ByVal sngBHP As Single = -1, Optional ByVal PenWidth As Integer = 2)
        Dim stepIndex, pointIndex, pointCount As Integer
        Dim sngValue, sngYMax, sngYMin, sngMaxBHP, sngBHPFlag As Single
        Dim inactiveColor, selectedColor, stepColor As Color
        Dim aboveLimit, negativeFlow As Boolean
        ' Holds the run being built, which is the current unbroken polyline; pointCount is its
        ' fill level, and the buffer is reused for every run of every step.
        Dim perfResult() As PointF = New PointF(150) {}
        Dim colorBytes() As Byte
        Dim kerConf As eRCM_Kernel.eRCM_KernelControl = SharedData.KernelControl

        '===============================================================
        ' CONSTRUCTION DE CHEMISE
        '===============================================================
        sngMaxBHP = CSng(kerConf.ACI_FrameMaxAllowedBHP())

        inactiveColor = System.Drawing.Color.FromArgb(192, 192, 192)
        selectedColor = System.Drawing.Color.FromArgb(192, 0, 192)
        _axisPen.Width = PenWidth

        If intVariable = 0 Then
            ' When either pair of header entries is equal, the plot is cleared to white and
            ' nothing is drawn. The second pair (5/4 here, 7/6 for flow) gives the vertical range.
            If kerConf.ACI_FullMap(3, 0) = kerConf.ACI_FullMap(2, 0) Or kerConf.ACI_FullMap(5, 0) = kerConf.ACI_FullMap(4, 0) Then
                _graphics.Clear(System.Drawing.Color.White)
                Exit Sub
            End If
            sngYMax = CSng(kerConf.ACI_FullMap(5, 0))
            sngYMin = CSng(kerConf.ACI_FullMap(4, 0))
        Else
            If kerConf.ACI_FullMap(5, 0) = kerConf.ACI_FullMap(4, 0) Or kerConf.ACI_FullMap(7, 0) = kerConf.ACI_FullMap(6, 0) Then
                _graphics.Clear(System.Drawing.Color.White)
                Exit Sub
            End If
            sngYMax = CSng(kerConf.ACI_FullMap(7, 0))
            sngYMin = CSng(kerConf.ACI_FullMap(6, 0))
        End If
        ' All later drawing passes point indices as X and map values as Y, so it relies on the
        ' scaling set up here.
        SharedData.ScaleGraphics(Me.pbCurves.Width, Me.pbCurves.Height, 0, kerConf.ACI_MaxResolution, sngYMax, sngYMin, _graphics, _axisPen)

        ' Adds a 0.1% margin, so 1000 becomes 1001 and a point exactly at the frame limit still
        ' counts as within it.
        sngMaxBHP = sngMaxBHP * 1.001F
        ' sngBHPFlag stays 0 when the caller passes sngBHP and becomes -1 when it is defaulted;
        ' the flag changes the upper cut and the final reference line.
        If sngBHP = -1 Then
            sngBHPFlag = -1
            sngBHP = CSng(kerConf.RangeInfo(1, 7))
        End If

        ' After scaling, sngYMin is reused as the lower cut: with sngBHP 0.5 and sngMaxBHP 1001 it
        ' is 500.5, and points below it are cut unless unrunables are allowed.
        sngYMin = sngBHP * sngMaxBHP

        '===============================================================
        ' BOUCLE DES COURBES
        '===============================================================
        For stepIndex = 1 To kerConf.NumberOfLoadSteps
            If intStep = stepIndex Then
                stepColor = selectedColor
            Else
                ' Bytes 0 to 2 of the stored integer become red, green and blue with full alpha,
                ' in the byte order BitConverter uses on the running machine.
                colorBytes = System.BitConverter.GetBytes(kerConf.ACI_LoadStepColor(stepIndex))
                stepColor = System.Drawing.Color.FromArgb(255, colorBytes(0), _
                    colorBytes(1), colorBytes(2))
            End If
            _axisPen.Color = stepColor

            ' aboveLimit tells whether the current run lies above sngMaxBHP; each step starts with
            ' it cleared.
            aboveLimit = False
            If kerConf.ACI_LoadStepActive(stepIndex) = True Then
                pointCount = 0
                For pointIndex = 0 To kerConf.ACI_MaxResolution
                    ' NoValueSentinel marks a cut point throughout. negativeFlow is not
                    ' cleared per step; it stays set until the branch below flushes a run.
                    If kerConf.ACI_FullMapYFlow(pointIndex, stepIndex) < 0 And kerConf.ACI_FullMapYFlow(pointIndex, stepIndex) <> SharedData.NoValueSentinel Then
                        negativeFlow = True
                    End If
                    '===============================================================
                    ' RECUPERATION DES VALEURS POINTS A POINTS 
                    '===============================================================
                    If intVariable = 0 Then
                        sngValue = CSng(kerConf.ACI_FullMapYBHP(pointIndex, stepIndex))
                        If sngValue <> SharedData.NoValueSentinel And sngBHP <> -1 Then
                            ' CInt(True) is -1 in VB. The upper cut is therefore sngMaxBHP * (2 -
                            ' sngBHP) when the caller supplied sngBHP and sngMaxBHP * 2 when it
                            ' was defaulted; for example, 1001 and 0.5 give 1501.5.
                            If (sngValue > sngMaxBHP * (2 + CInt(sngBHPFlag = 0) * sngBHP) Or _
                                sngValue < sngYMin) And Not (kerConf.ACI_AllowUnrunables) Then
                                sngValue = SharedData.NoValueSentinel
                                ' The cut is written back into the kernel map, so it lasts beyond
                                ' this drawing for later reads of ACI_FullMapYBHP.
                                kerConf.ACI_SetFullMapYBHP(pointIndex, stepIndex, sngValue)
                            End If
                        End If
                    Else
                        sngValue = CSng(kerConf.ACI_FullMapYBHP(pointIndex, stepIndex))
                        ' In flow mode the BHP value is first held to the band sngYMin to
                        ' sngMaxBHP, and a point outside it becomes a local cut without touching
                        ' the map.
                        If (sngValue > sngMaxBHP Or sngValue < sngYMin) And Not (kerConf.ACI_AllowUnrunables) Then
                            sngValue = SharedData.NoValueSentinel
                        End If
                        If sngValue <> SharedData.NoValueSentinel And sngBHP <> -1 Then
                            ' Applies the same wider cut as the BHP branch; a point that fails it
                            ' blanks both the BHP and the flow entries in the kernel map.
                            If (sngValue > sngMaxBHP * (2 + CInt(sngBHPFlag = 0) * sngBHP) Or _
                                sngValue < sngYMin) And Not (kerConf.ACI_AllowUnrunables) Then
                                sngValue = SharedData.NoValueSentinel
                                kerConf.ACI_SetFullMapYBHP(pointIndex, stepIndex, sngValue)
                                kerConf.ACI_SetFullMapYFlow(pointIndex, stepIndex, sngValue)
                            ElseIf kerConf.ACI_AllowUnrunables = True Then
                                ' With unrunables allowed, the flow is plotted as its magnitude,
                                ' so negative flows show mirrored above zero.
                                sngValue = CSng(Math.Abs(kerConf.ACI_FullMapYFlow(pointIndex, stepIndex)))
                            Else
                                sngValue = CSng(kerConf.ACI_FullMapYFlow(pointIndex, stepIndex))
                            End If
                        Else
                            ' This branch is reached for a cut BHP point or when sngBHP is -1. A
                            ' cut point also cuts the flow entry in the map; otherwise the flow is
                            ' plotted as it stands.
                            If sngValue = SharedData.NoValueSentinel Then
                                kerConf.ACI_SetFullMapYFlow(pointIndex, stepIndex, sngValue)
                            Else
                                sngValue = CSng(kerConf.ACI_FullMapYFlow(pointIndex, stepIndex))
                            End If
                        End If
                    End If
                    '===============================================================
                    ' SI VALEUR DANS CHEMISE EVA
                    '===============================================================
                    If sngValue <> SharedData.NoValueSentinel Then
                        ' The point extends the current run when it lies on the same side of
                        ' sngMaxBHP as the run; otherwise the branch below closes the run at the
                        ' crossing.
                        If (sngValue <= sngMaxBHP And Not (aboveLimit)) Or _
                            (sngValue > sngMaxBHP And aboveLimit) Then
                            ' A negative flow seen since the last flush ends the run here. A run
                            ' of two or more is drawn without this point, a one-point run gets
                            ' this point added and is drawn as a segment, and the next run starts
                            ' empty.
                            If negativeFlow = True Then
                                _axisPen.Color = stepColor
                                If pointCount >= 2 Then
                                    Dim Points() As PointF = New PointF(pointCount - 1) {}
                                    Dim j As Integer
                                    For j = 0 To pointCount - 1
                                        Points(j) = perfResult(j)
                                    Next
                                    _graphics.DrawLines(_axisPen, Points)
                                ElseIf pointCount = 1 Then
                                    perfResult(1).X = pointIndex
                                    perfResult(1).Y = sngValue
                                    pointCount = 2
                                    Dim Points() As PointF = New PointF(pointCount - 1) {}
                                    Dim j As Integer
                                    For j = 0 To pointCount - 1
                                        Points(j) = perfResult(j)
                                    Next
                                    _graphics.DrawLines(_axisPen, Points)
                                Else
                                    ' For an empty run, only this point is marked, as an ellipse
                                    ' sized ScaleX by ScaleY.
                                    perfResult(0).X = pointIndex
                                    perfResult(0).Y = sngValue
                                    _graphics.DrawEllipse(_axisPen, perfResult(0).X, perfResult(0).Y, _
                                        SharedData.ScaleX, SharedData.ScaleY)
                                End If
                                pointCount = 0
                                negativeFlow = False
                            Else
                                perfResult(pointCount).X = pointIndex
                                perfResult(pointCount).Y = sngValue
                                pointCount = pointCount + 1
                            End If
                        Else
                            ' The closing run is drawn grey when it lay above the limit and in the
                            ' step colour otherwise.
                            If aboveLimit Then
                                _axisPen.Color = System.Drawing.Color.LightGray
                            Else
                                _axisPen.Color = stepColor
                            End If
                            If pointCount >= 2 Then
                                Dim Points() As PointF = New PointF(pointCount - 1) {}
                                Dim j As Integer
                                For j = 0 To pointCount - 1
                                    Points(j) = perfResult(j)
                                Next
                                _graphics.DrawLines(_axisPen, Points)
                            ElseIf pointCount = 1 Then
                                _graphics.DrawEllipse(_axisPen, perfResult(0).X, perfResult(0).Y, _
                                    SharedData.ScaleX, SharedData.ScaleY)
                            End If
                            ' The new run starts from the previous run's last point, so the
                            ' segment across the limit belongs to the new run. For example, values
                            ' 900, 950 and 1100 against 1001 draw 900 to 950 in the step colour,
                            ' then 950 to 1100 in grey.
                            If pointCount > 1 Then
                                perfResult(0).X = perfResult(pointCount - 1).X
                                perfResult(0).Y = perfResult(pointCount - 1).Y
                                perfResult(1).X = pointIndex
                                perfResult(1).Y = sngValue
                                pointCount = 2
                            Else
                                perfResult(0).X = pointIndex
                                perfResult(0).Y = sngValue
                                pointCount = 1
                            End If
                            aboveLimit = sngValue > sngMaxBHP
                        End If
                    Else
                        ' A cut point closes the run and leaves a gap in the curve.
                        If aboveLimit Then
                            _axisPen.Color = System.Drawing.Color.LightGray
                        Else
                            _axisPen.Color = stepColor
                        End If
                        If pointCount >= 2 Then
                            Dim Points() As PointF = New PointF(pointCount - 1) {}
                            Dim j As Integer
                            For j = 0 To pointCount - 1
                                Points(j) = perfResult(j)
                            Next
                            _graphics.DrawLines(_axisPen, Points)
                        ElseIf pointCount = 1 Then
                            _graphics.DrawEllipse(_axisPen, perfResult(0).X, perfResult(0).Y, _
                                SharedData.ScaleX, SharedData.ScaleY)
                        End If
                        pointCount = 0
                        ' Because aboveLimit is cleared here, a following value above the limit
                        ' goes through the crossing branch, which starts a one-point run.
                        aboveLimit = False
                    End If
                Next
                ' Flushes the step's last run after its final point, using the same colour rule.
                If aboveLimit Then
                    _axisPen.Color = System.Drawing.Color.LightGray
                Else
                    _axisPen.Color = stepColor
                End If
                If pointCount >= 2 Then
                    Dim Points() As PointF = New PointF(pointCount - 1) {}
                    Dim j As Integer
                    For j = 0 To pointCount - 1
                        Points(j) = perfResult(j)
                    Next
                    _graphics.DrawLines(_axisPen, Points)
                ElseIf pointCount = 1 Then
                    _graphics.DrawEllipse(_axisPen, perfResult(0).X, perfResult(0).Y, _
                        SharedData.ScaleX, SharedData.ScaleY)
                End If
                pointCount = 0
            End If
        Next
        '===============================================================
        ' AFFICHAGE DE LA CHEMISE CMP
        '===============================================================
        If intVariable = 0 Then
            ' Draws a horizontal reference at the widened limit across the full X range, for the
            ' BHP plot only.
            sngValue = sngMaxBHP
            _axisPen.Color = System.Drawing.Color.Blue
            _graphics.DrawLine(_axisPen, 0, sngValue, kerConf.ACI_MaxResolution, sngValue)
        End If
        If intVariable = 0 And Not (sngBHP = -1) Then
            ' A defaulted sngBHP gets no lower line; a supplied one gets a line at the lower cut,
            ' sngBHP * sngMaxBHP.
            If sngBHPFlag = -1 Then
                sngBHP = -1
            Else
                sngValue = CSng(sngBHP * sngMaxBHP)
                _axisPen.Color = System.Drawing.Color.FromArgb(192, 128, 128)
                _graphics.DrawLine(_axisPen, 0, sngValue, kerConf.ACI_MaxResolution, sngValue)
            End If
        End If
        kerConf = Nothing
        ' _axisPen is a shared field, so the width taken from PenWidth is put back to 2.
        _axisPen.Width = 2
    End Sub

#Region "Screen"

    Private Sub ToggleCurvesClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCurves.Click
        ' curvesShown is Static but is overwritten from the button caption on every click, so the
        ' caption alone decides which way the toggle goes.
        Static curvesShown As Boolean = True
        Dim markerX As Single

        ' Nothing happens while tCheck() returns True.
        If tCheck() = True Then
            Exit Sub
        End If

        If cmdCurves.Text = SharedData.Translations.GetString("sShowCurves") Then
            curvesShown = True
        Else : curvesShown = False
        End If

        If curvesShown = True Then
            pnlPlots.Visible = True
            curvesShown = False
            cmbCasesSet.SelectedIndex = 0
            cmdCurves.Text = SharedData.Translations.GetString("sShowPoint")
            ' Unrunables are enabled in the kernel before the curves are shown, so DrawCurves then
            ' plots flow magnitudes and stops cutting out-of-range points.
            SharedData.KernelControl.ACI_SetAllowUnrunables(True)                                 ' AllowUnrunables = TRUE

            SharedData.ShowDimensions = True
            Call DrawMarker(True)

            '===============================================================
            ' CONSTRUCTION DU MARQUEUR
            '===============================================================
            If (tabCurves.SelectedIndex = 0) Or (tabCurves.SelectedIndex = 1) Then
                ' Maps the control's value within RangeInfo(1,1) to RangeInfo(1,2) linearly onto
                ' the picture box width, offset by its left edge. A value of 150 in 100 to 200 on
                ' a 400-wide box at X 10 gives 0.5 * 400 + 10 = 210.
                markerX = CSng((ucPerfPs.ReturnValue - SharedData.KernelControl.RangeInfo(1, 1)) / _
                   (SharedData.KernelControl.RangeInfo(1, 2) - SharedData.KernelControl.RangeInfo(1, 1)) * _
                   pbCurves.Width + pbCurves.Location.X)
            Else
                ' The other tabs use the same mapping with ucPerfPd and RangeInfo(1,3) to
                ' RangeInfo(1,4).
                markerX = CSng((ucPerfPd.ReturnValue - SharedData.KernelControl.RangeInfo(1, 3)) / _
                   (SharedData.KernelControl.RangeInfo(1, 4) - SharedData.KernelControl.RangeInfo(1, 3)) * _
                   pbCurves.Width + pbCurves.Location.X)
            End If
            ' Only X takes the new marker position; Y keeps its earlier value.
            _dragStartPoint.X = CInt(markerX)
            _dragStartPoint.Y = _dragStartPoint.Y

            DrawCursorLine(False)

            '===============================================================
            ' RELANCE DU TRACE DU MARQUEUR
            '===============================================================
            DrawMarker(True)
        Else
            ' The hiding path puts the show caption back, and the next click tests that caption to
            ' decide which way to go.
            pnlPlots.Visible = False
            curvesShown = True
            cmdCurves.Text = SharedData.Translations.GetString("sShowCurves")
            'START AUTO FLOW
            AutoFlow()
        End If
    End Sub

#End Region

#Region "AutoFlow"
    ''' <summary>
    ''' Returns False unconditionally, without consulting any state.
    ''' </summary>
    Private Function IsRedrawBlocked() As Boolean
        Return False
    End Function
#End Region

End Class
