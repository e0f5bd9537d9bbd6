' Fills the unit configuration panel of the main form from the selected driver, the frame, and
' each throw's cylinders, reading frame, crosshead and cylinder rows from the OleDb database in
' SharedData.Database. UpdateDriverAndFrameInformation builds the driver and frame text and fixes
' how throws 1 to 6 map onto cylinder boxes (SpacerCount) and valve boxes (Phase). It then calls
' UpdateCylinders, which relies on that mapping and on FrameSpec.NumThrows having just been set.
' It also decides which blow-through stage menus are offered and ends with UpdateLimits. Values
' are held in HP, inches, psig and LBF and converted to the input units through
' ucPerfFlow.Convert.
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Refreshes the driver box, frame box, throw labels and blow-through menus, then the cylinder
    ''' boxes and limits. When UseMetricUnits is True, the frame query still runs but nothing is
    ''' shown from it, and only UpdateLimits acts. With no frame selected, it clears the throws and
    ''' returns before UpdateLimits.
    ''' </summary>
    Private Sub UpdateDriverAndFrameInformation()
        Dim ThrowNum, NumStages As Integer
        Dim RetStr As String
        Dim InputPower As Single
        Dim DataLbl As Label
        Dim cn As String

        ' One DataSet serves every query here. Each fill goes into a table named Results, which is
        ' cleared first so that Rows(0) refers to the latest query and not to rows appended to an
        ' older one.
        Dim ds As New DataSet

        If SharedData.UseMetricUnits = False Then

            ' A rated power or speed below 10 is treated as no driver chosen.
            If SharedData.Project.CurrentDriver.RatedPower < 10 Or SharedData.Project.CurrentDriver.RatedSpeed < 10 Then

                Me.txtDriver.Text = "No Driver!" & vbCrLf & "Double click to Set"

            Else

                If Trim(SharedData.Project.CurrentDriver.Oem) = "" Then
                    Me.txtDriver.Text = "Custom Driver"
                Else
                    ' Shows the first three letters of the OEM in upper case, an underscore, then
                    ' the first ten characters of the model. Shorter strings are used whole.
                    Me.txtDriver.Text = UCase(Microsoft.VisualBasic.Left(SharedData.Project.CurrentDriver.Oem, 3)) & "_" & Microsoft.VisualBasic.Left(SharedData.Project.CurrentDriver.Model, 10)

                End If

                Me.ToolTip1.SetToolTip(Me.txtDriver, "Driver's Rated Load (no Derates applied) is: " & Format(ucPerfFlow.Convert(SharedData.Project.CurrentDriver.RatedPower, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "####0.0") & " " & SharedData.InputPowerUnit)
                Me.txtDriver.Text += vbCrLf & "Driver Rating: " & vbCrLf
                ' The derate is a percentage taken off the rated power: 1000 HP with a derate of
                ' 10 gives 1000 × 0.9 = 900 HP. The clamp and this product are in HP, and
                ' conversion to the display unit comes after.
                InputPower = SharedData.Project.CurrentDriver.RatedPower * (1 - ucDriverDerate.ReturnValue / 100)
                If InputPower < 0 Then InputPower = 0    ' added to handle a -100% Driver derate.

                InputPower = ucPerfFlow.Convert(InputPower, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit)

                Me.txtDriver.Text += Format(InputPower, "####0") & " " & SharedData.InputPowerUnit & " @ " & Format(SharedData.Project.CurrentDriver.RatedSpeed, "") & " rpm"


            End If

            ' A frame ID below 1 means no frame. Each throw up to the kernel's maximum loses its
            ' stages and cylinder IDs, and the early exit skips the frame query and UpdateLimits.
            If SharedData.Project.FrameSpec.SelectedFrameId < 1 Then
                Me.txtFrame.Text = "No Frame Selected" & vbCrLf & "Double click to Set"
                UpdateThrow(0)
                For ThrowNum = 1 To SharedData.KernelControl.MaxNumberOfThrows
                    SharedData.Project.Throws(ThrowNum).CeStage = 0
                    SharedData.Project.Throws(ThrowNum).HeStage = 0
                    SharedData.Project.Throws(ThrowNum).CeCylinderId = 0
                    SharedData.Project.Throws(ThrowNum).HeCylinderId = 0
                Next
                Exit Sub
            End If
        End If

        ' The frame row is chosen by ID. Columns are later read by position (0 throws, 1 name, 4
        ' max load, 6 to 8 rod loads, 9 friction), so the select order must stay in step with
        ' those indexes. Stroke, rod diameter and max speed are shown from SharedData getters, not
        ' from this row.
        cn = "SELECT Frames.NumThrows, Frames.FrameName, Frames.Stroke, Frames.RodDiam, Frames.MaxLoad, Frames.MaxSpeed, " _
               & "Frames.RLCompression, Frames.RLTension, Frames.RLCombined, Frames.FrameFriction, Frames.[Est Cooler Load] FROM Frames WHERE Frames.FrameID = " _
               & CStr(SharedData.Project.FrameSpec.SelectedFrameId)
        Dim adp As New OleDb.OleDbDataAdapter(cn, SharedData.Database)

        ds.Tables.Clear()
        ' Rows(0) is read without a row check, so the selected ID must match a Frames row.
        adp.Fill(ds, "Results")
        If SharedData.UseMetricUnits = False Then
            ' The throw count goes through the kernel first, and FrameSpec.NumThrows takes the
            ' kernel's value back so the two agree. UpdateCylinders loops over
            ' FrameSpec.NumThrows.
            SharedData.KernelControl.NORLETEC_SetNumThrows(ds.Tables("Results").Rows(0).Item(0))
            SharedData.Project.FrameSpec.NumThrows = SharedData.KernelControl.NumberOfThrows
            RetStr = ds.Tables("Results").Rows(0).Item(1) & vbCrLf
            RetStr += "Stroke=" & Format(ucPerfFlow.Convert(SharedData.GetStroke, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "######0.000") & " " & SharedData.InputLengthUnit & vbCrLf
            RetStr += "Rod Diam=" & Format(ucPerfFlow.Convert(SharedData.GetRodDiameter, UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit), "######0.000") & " " & SharedData.InputLengthUnit & vbCrLf
            RetStr += "Max Rated Load=" & Format(ucPerfFlow.Convert(ds.Tables("Results").Rows(0).Item(4), UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "######0.00") & " " & SharedData.InputPowerUnit & vbCrLf
            RetStr += "Frame Friction= " & Format(ucPerfFlow.Convert(ds.Tables("Results").Rows(0).Item(9), UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.InputPowerUnit), "######0.00") & " " & SharedData.InputPowerUnit & vbCrLf
            RetStr += "Max Speed=" & CStr(SharedData.GetMaxSpeed) & " rpm" & vbCrLf

            ' Rod load forces are stored in LBF and shown in SharedData.InputForceUnit.
            RetStr += "Compression= " & Format(ucPerfFlow.Convert(ds.Tables("Results").Rows(0).Item(6), UnitConversion.UnitTypeEnum.TypeForce, "LBF", SharedData.InputForceUnit), "######0.00") & " " & SharedData.InputForceUnit & vbCrLf
            RetStr += "Tension= " & Format(ucPerfFlow.Convert(ds.Tables("Results").Rows(0).Item(7), UnitConversion.UnitTypeEnum.TypeForce, "LBF", SharedData.InputForceUnit), "######0.00") & " " & SharedData.InputForceUnit & vbCrLf
            RetStr += "Total= " & Format(ucPerfFlow.Convert(ds.Tables("Results").Rows(0).Item(8), UnitConversion.UnitTypeEnum.TypeForce, "LBF", SharedData.InputForceUnit), "######0.00") & " " & SharedData.InputForceUnit & vbCrLf

            Me.lblThrow1.Text = "1"
            Me.lblThrow2.Text = "2"
            Me.lblThrow3.Text = "3"
            Me.lblThrow4.Text = "4"
            Me.lblThrow5.Text = "5"
            Me.lblThrow6.Text = "6"
            ' This is the fixed mapping used by UpdateCylinders. Throw n's upper box is
            ' txtCylinder(SpacerCount + 1) and its lower box is txtCylinder(SpacerCount), so throw
            ' 1 uses boxes 1 and 0 and throw 3 uses 5 and 4. It is set for all six throws whatever
            ' the frame's throw count.
            SharedData.Project.Throws(1).SpacerCount = 0
            SharedData.Project.Throws(2).SpacerCount = 2
            SharedData.Project.Throws(3).SpacerCount = 4
            SharedData.Project.Throws(4).SpacerCount = 6
            SharedData.Project.Throws(5).SpacerCount = 8
            SharedData.Project.Throws(6).SpacerCount = 10

            ' PortCount runs 1 to 6 and is copied into Phase below. UpdateCylinders picks the
            ' valve box txtVVCP(Phase) from it.
            SharedData.Project.Throws(1).PortCount = 1
            SharedData.Project.Throws(2).PortCount = 2
            SharedData.Project.Throws(3).PortCount = 3
            SharedData.Project.Throws(4).PortCount = 4
            SharedData.Project.Throws(5).PortCount = 5
            SharedData.Project.Throws(6).PortCount = 6

            For ThrowNum = 1 To 6
                SharedData.Project.Throws(ThrowNum).Phase = SharedData.Project.Throws(ThrowNum).PortCount
            Next
            UpdateThrow(SharedData.KernelControl.NumberOfThrows)
            ' The frame box shrinks when there are fewer throws. With 1 or 2 throws it loses three
            ' cylinder-box heights, with 3 or 4 it loses two, and with 5 or 6 it loses one. Any
            ' other count leaves the height as it was.
            Select Case SharedData.KernelControl.NumberOfThrows
                Case 1, 2
                    Me.txtFrame.Height = _frameBoxHeight - Me.txtCylinder0.Height * 3
                Case 3, 4
                    Me.txtFrame.Height = _frameBoxHeight - Me.txtCylinder0.Height * 2
                Case 5, 6
                    Me.txtFrame.Height = _frameBoxHeight - Me.txtCylinder0.Height
            End Select
            Me.txtFrame.Text = RetStr
            ' Must come after SpacerCount, Phase and FrameSpec.NumThrows are set above, since
            ' UpdateCylinders reads all three.
            UpdateCylinders()
            Me.pnlBlowThru.Visible = True
            Me.mnuBlowThruStage1.Visible = True
            _blowThruOffered(0) = True
            ' The stage count for blow-through is the larger of the frame's stage upper limit and
            ' the stage combo's selected index, and a single stage counts as none. Example: upper
            ' limit 3 and index 2 give 3, so stages 1 to 3 are shown; upper limit 1 and index 0
            ' give 1, then 0, so none are.
            NumStages = SharedData.Project.FrameSpec.StageRange.UpperLimit
            If NumStages < Me.cmbNumStages.SelectedIndex Then
                NumStages = Me.cmbNumStages.SelectedIndex
            End If
            If NumStages = 1 Then
                NumStages = 0
            End If
            ' _blowThruOffered index k - 1 mirrors the visibility of the stage k menu item.
            Me.mnuBlowThruStage1.Visible = (NumStages >= 1)
            _blowThruOffered(0) = (NumStages >= 1)
            Me.mnuBlowThruStage2.Visible = (NumStages >= 2)
            _blowThruOffered(1) = (NumStages >= 2)
            Me.mnuBlowThruStage3.Visible = (NumStages >= 3)
            _blowThruOffered(2) = (NumStages >= 3)
            Me.mnuBlowThruStage4.Visible = (NumStages >= 4)
            _blowThruOffered(3) = (NumStages >= 4)
            Me.mnuBlowThruStage5.Visible = (NumStages >= 5)
            _blowThruOffered(4) = (NumStages >= 5)
            Me.mnuBlowThruStage6.Visible = (NumStages >= 6)
            _blowThruOffered(5) = (NumStages >= 6)
            If _isSaving Then
                RefreshBlowThruSelections()
            End If
            ' CrossheadWeightId holds an XHeadWeights ID. A throw without one gets an empty tooltip and an
            ' orange label.
            For ThrowNum = 1 To 6
                ' Labels lblThrow1 to lblThrow6 are found by name for all six throws, regardless
                ' of the frame's throw count.
                DataLbl = SharedData.FindControlByName(Me.pnlUnitConfig, "lblThrow" & CStr(ThrowNum))
                If SharedData.Project.Throws(ThrowNum).CrossheadWeightId > 0 Then
                    cn = "SELECT XHeadWeights.Total_Weight, XHeadWeights.XHeadName FROM XHeadWeights WHERE XHeadWeights.XHeadWeight_ID = " & CStr(SharedData.Project.Throws(ThrowNum).CrossheadWeightId)
                    Dim adp2 As New OleDb.OleDbDataAdapter(cn, SharedData.Database)
                    ds.Tables.Clear()
                    adp2.Fill(ds, "Results")
                    ' The tooltip takes the weight (column 0) and name (column 1) from the
                    ' XHeadWeights row, plus the throw's orientation text from
                    ' CoefficientSets(ThrowNum).
                    Me.ToolTip1.SetToolTip(DataLbl, "Assembly " & ds.Tables("Results").Rows(0).Item(1) & ", " & ds.Tables("Results").Rows(0).Item(0) & " lbs. " & SharedData.CoefficientSets(ThrowNum).OrientationDesc)
                    DataLbl.BackColor = Color.White
                Else
                    Me.ToolTip1.SetToolTip(DataLbl, "")
                    DataLbl.BackColor = Color.FromArgb(244, 144, 0)
                End If
                ' The distance piece text is appended to the crosshead tooltip just set, so this
                ' step must follow it. Types other than 0 and 3 add nothing.
                Select Case SharedData.Project.Throws(ThrowNum).DistancePieceType
                    Case 0
                        Me.ToolTip1.SetToolTip(DataLbl, Me.ToolTip1.GetToolTip(DataLbl) & " Type 1/A Distance Piece")
                    Case 3
                        Me.ToolTip1.SetToolTip(DataLbl, Me.ToolTip1.GetToolTip(DataLbl) & " Type 3/D Distance Piece")
                End Select
            Next
        End If
        ' Reached in both unit modes once a frame is selected.
        UpdateLimits()

    End Sub

    ''' <summary>
    ''' Writes the two cylinder boxes for each throw up to FrameSpec.NumThrows, using the
    ''' SpacerCount and Phase mapping set by UpdateDriverAndFrameInformation. A throw is shown only
    ''' when both its CE and HE cylinder IDs are above 0. Otherwise its boxes are blanked and its
    ''' cylinder data reset.
    ''' </summary>
    Private Sub UpdateCylinders()

        Dim ThrowNum, ThrottleController, ThrowCID As Integer
        Dim DispStr As String
        Dim CFLoad As Single
        Dim cn As String
        Dim ds As New DataSet

        For ThrowNum = 1 To SharedData.Project.FrameSpec.NumThrows

            ' ThrottleController holds the CE cylinder ID and ThrowCID the HE one. The HE cylinder
            ' fills the upper box and the CE cylinder the lower one.
            ThrottleController = SharedData.Project.Throws(ThrowNum).CeCylinderId
            ThrowCID = SharedData.Project.Throws(ThrowNum).HeCylinderId
            ' Only cylinders flagged Use = Yes match. The query runs even when an ID is 0, but its
            ' rows are read only in the branch where both IDs are above 0.
            cn = "SELECT Cylinders.Design, Cylinders.[Bore Inch], Cylinders.[MAWP PSIG], Cylinders.[Valves Per Corner] FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(ThrowCID) & " AND Cylinders.Use = Yes"
            Dim adp As New OleDb.OleDbDataAdapter(cn, SharedData.Database)
            ' On the first pass the DataSet is new and empty. Later passes clear it so Results
            ' holds only this throw's row.
            If ThrowNum > 1 Then
                ds.Tables.Clear()
            End If
            adp.Fill(ds, "Results")

            Dim Stage As TextBox = SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(SharedData.Project.Throws(ThrowNum).SpacerCount + 1))
            ' The upper box's back color is kept so the lower box can match it when CE and HE are
            ' the same cylinder.
            Dim TBBack As Color = Stage.BackColor

            If ThrottleController > 0 And ThrowCID > 0 Then
                'Set the values for the Throttle Controller cylinder
                DispStr = ds.Tables("Results").Rows(0).Item(0)
                ' A -U suffix marks the HE cylinder when its OffsetCount is at least 1.
                If SharedData.Project.Throws(ThrowNum).OffsetCount >= 1 Then
                    DispStr += " -U"
                End If
                DispStr += vbCrLf & vbCrLf

                ' Bore and MAWP come from SharedData.GetBore and GetMawp for this throw, not from
                ' the query's columns. A 5.5-inch bore shown in inches formats as 5.500.
                CFLoad = ucPerfFlow.Convert(SharedData.GetBore(ThrowNum, ThrowCID), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit)

                DispStr += Format(CFLoad, "##0.000") & "-" & SharedData.InputLengthUnit & " Bore" & vbCrLf

                CFLoad = ucPerfFlow.Convert(SharedData.GetMawp(ThrowNum, ThrowCID), UnitConversion.UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit)
                DispStr += Format(CFLoad, "###0") & "-" & SharedData.InputPressureUnit & vbCrLf
                ' The upper box shows HeStage as its stage and the lower box shows CeStage.
                DispStr += "Stg-" & Format(SharedData.Project.Throws(ThrowNum).HeStage, "")

                'SET THE References to the UI
                Stage.Text = DispStr
                Stage.ForeColor = Color.Black

                ' From here Stage is the lower box, txtCylinder(SpacerCount).
                Stage = SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(SharedData.Project.Throws(ThrowNum).SpacerCount))

                'Set the values for the slave to the Throttle Controller
                If ThrottleController <> ThrowCID Then
                    ' A different CE cylinder gets its own row and is shown like the HE one.
                    ' ClearanceCount decides the -U mark, and CeStage is the stage.
                    cn = "SELECT Cylinders.Design, Cylinders.[Bore Inch], Cylinders.[MAWP PSIG] FROM Cylinders WHERE Cylinders.Cylinder_ID = " _
                        & CStr(ThrottleController) & " AND Cylinders.Use = Yes"
                    Dim adp2 As New OleDb.OleDbDataAdapter(cn, SharedData.Database)
                    ds.Tables.Clear()
                    adp2.Fill(ds, "Results")
                    DispStr = ds.Tables("Results").Rows(0).Item(0)
                    If SharedData.Project.Throws(ThrowNum).ClearanceCount >= 1 Then
                        DispStr += " -U"
                    End If
                    DispStr += vbCrLf & vbCrLf

                    CFLoad = ucPerfFlow.Convert(SharedData.GetBore(ThrowNum, ThrottleController), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.InputLengthUnit)
                    DispStr += Format(CFLoad, "##0.000") & "-" & SharedData.InputLengthUnit & " Bore" & vbCrLf

                    CFLoad = ucPerfFlow.Convert(SharedData.GetMawp(ThrowNum, ThrottleController), UnitConversion.UnitTypeEnum.TypePressure, "psig", SharedData.InputPressureUnit)
                    DispStr += Format(CFLoad, "###0") & "-" & SharedData.InputPressureUnit & vbCrLf
                    DispStr += "Stg-" & Format(SharedData.Project.Throws(ThrowNum).CeStage, "")
                Else
                    ' When both ends use the same cylinder, the lower box shows valves per corner
                    ' instead. This is column 3 of the HE row, still in Results because no other
                    ' query ran in this branch.
                    DispStr = "Vlvs/Corner: " & ds.Tables("Results").Rows(0).Item(3)
                    Stage.BackColor = TBBack
                End If

                Stage.Text = DispStr
                Stage.ForeColor = Color.Black

            Else
                ' For a blank throw, the boxes take the panel's back color with white text.
                Stage.Text = "Blank Throw"
                Stage.BackColor = pnlUnitConfig.BackColor
                Stage.ForeColor = Color.White
                Stage = SharedData.FindControlByName(Me.pnlUnitConfig, "txtCylinder" & CStr(SharedData.Project.Throws(ThrowNum).SpacerCount))
                Stage.Text = ""
                Stage.BackColor = pnlUnitConfig.BackColor
                Stage.ForeColor = Color.White
                ' The valve box to clear is chosen by the throw's Phase.
                Dim txtTemp As TextBox = SharedData.FindControlByName(Me.pnlUnitConfig, "txtVVCP" & CStr(SharedData.Project.Throws(ThrowNum).Phase))
                txtTemp.BackColor = pnlUnitConfig.BackColor
                txtTemp.Text = ""
                ' ThrottleController briefly holds CrossheadWeightId so it can be restored after
                ' ResetCylinder. This keeps the crosshead choice on a blanked throw except while
                ' saving.
                If Not _isSaving Then
                    ThrottleController = SharedData.Project.Throws(ThrowNum).CrossheadWeightId
                End If
                Call SharedData.ResetCylinder(ThrowNum)
                If Not _isSaving Then
                    SharedData.Project.Throws(ThrowNum).CrossheadWeightId = ThrottleController
                End If
            End If
        Next

    End Sub


End Class
