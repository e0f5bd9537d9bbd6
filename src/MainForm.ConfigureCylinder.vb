' Fills one cylinder of the shared compressor model,
' SharedData.KernelControl.CompressorModel.Cylinders(count), from the cylinder and valve tables of
' the OleDb database and from throw x's project settings. The head end is built first, then the
' crank end, and last the fields common to the whole cylinder, such as stage, throw number and
' lube factor. The type argument decides which end is deactivated and whose valves rate each end.
' The head-end pass leaves values in the locals crankClr and ValveClrArea that the crank-end pass
' reads, so the two ends must run in this order. The function returns False as soon as a bore,
' MAWP, valve diameter or clearance check fails, leaving the cylinder partly written, and returns
' True otherwise, including when it marks the cylinder omitted.
#Region "Imports"

Imports System.Data.OleDb

#End Region 'Imports

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' count indexes the model cylinder, x the project throw, and cylID the cylinder table row,
    ''' where zero or less means the throw has no cylinder. type 0 keeps both ends active, types 1
    ''' and 2 deactivate the head end, and types 3 and 4 deactivate the crank end.
    ''' </summary>
    Private Function ConfigureCylinder(ByVal count As Integer, ByVal type As Integer, ByVal cylID As Integer, ByVal x As Integer) As Boolean

#Region "Variables"

        ' dsGeneric is cleared before each valve fill so that its "Results" table holds only the
        ' latest query's row.
        Dim dsCyl, dsGeneric, dsResults, dsRunData As New DataSet
        ' Despite the names, ValveClrArea holds the valve nose diameter (column 1 of the valve
        ' query) and tempBore holds the valve equivalent area (column 0). Both keep their values
        ' from the head-end pass into the crank-end pass.
        Dim ValveClrArea As Single
        Dim tempBore As Single
        ' crankClr is only ever set through CalculateHeadClearance during the head-end pass, and
        ' the crank end reuses it unless it is still 0.
        Dim crankClr As Single
        Dim SQLstring As String
        ' The valves-per-corner count from the cylinder row, used as both the suction and the
        ' discharge count at each end.
        Dim nomSuctions As Single

#End Region 'Variables

        ' An empty throw still gets a model entry: it is flagged omitted at stage 1, and only its
        ' throw number and discharge temperature limits are set.
        With SharedData.KernelControl
            If cylID <= 0 Then
                .CompressorModel.Cylinders(count).Stage = 1
                .CompressorModel.Cylinders(count).RefStage = 1
                .CompressorModel.Cylinders(count).Omitted = True
                .CompressorModel.Cylinders(count).ThrowNumber = x
                ' The limit is the global maximum less the first warning margin, so 350 with a
                ' margin of 25 gives 325, and the crank end copies it.
                .CompressorModel.Cylinders(count).HE.MaxDischargeTempF = SharedData.MaxDischargeTemp - SharedData.Project.FrameSpec.WarningMargins(0)
                .CompressorModel.Cylinders(count).CE.MaxDischargeTempF = .CompressorModel.Cylinders(count).HE.MaxDischargeTempF
                Return True
            End If

            SQLstring = "SELECT Frames.RodDiam " & _
            "FROM Frames " & _
            "WHERE Frames.FrameID = ?"

            Dim daTemp As New OleDbDataAdapter(SQLstring, SharedData.Database)
            daTemp.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)
            daTemp.Fill(dsResults, "Results")

            With .CompressorModel.Cylinders(count)

                ' Any nonzero type, including the deactivating ones, counts as tandem.
                .IsTandem = CBool(type)

                'Cylinder characteristics
                '************************************************************************
                SQLstring = "SELECT Cylinders.[Bore Inch], Cylinders.[Tail Rod Diameter (in)], " & _
                "Cylinders.[MAWP PSIG], Cylinders.[Valves Per Corner] " & _
                "FROM Cylinders " & _
                "WHERE Cylinders.Cylinder_ID = ?" & _
                " AND Cylinders.Use = Yes"

                ' The row is read by column position: 1 is the tail rod diameter and 3 is valves
                ' per corner. With no matching row in use, Rows(0) throws instead of the function
                ' returning False.
                Dim daCyl As New OleDbDataAdapter(SQLstring, SharedData.Database)
                daCyl.SelectCommand.Parameters.AddWithValue("@CylinderID", cylID)
                daCyl.Fill(dsCyl, "Results")

                With .HE
                    'Cylinder HE Characteristics
                    .BoreDiam = SharedData.GetBore(x, cylID)
                    ' The bore comes from GetBore rather than from the row read above, and a zero
                    ' or negative bore stops the setup before the head end gets a rod.
                    If .BoreDiam <= 0 Then
                        Return False
                    End If
                    ' The tail rod from the table is the default head-end rod, which the type
                    ' switch below may replace.
                    .RodDiam = CDbl(dsCyl.Tables("Results").Rows(0)(1))

                    .Activated = True
                    ' Type 1 sets the head-end rod to the bore of the crank-end cylinder, capped at
                    ' this bore, and deactivates the end. Type 2 makes rod equal bore, which
                    ' leaves no swept area. Type 0 keeps the table rod and stays active.
                    Select Case type
                        Case 1
                            SQLstring = "SELECT Cylinders.[Bore Inch] " & _
                            "FROM Cylinders " & _
                            "WHERE Cylinders.Cylinder_ID = ?" & _
                            " AND Cylinders.Use = Yes"
                            Dim daCyl1 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                            daCyl1.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Throws(x).CeCylinderId)
                            daCyl1.Fill(dsRunData, "Results")
                            ' The crank-end cylinder's bore, as GetBore reports it, becomes the
                            ' head-end rod. A crank-end bore of 6 under a head-end bore of 10
                            ' leaves an annulus, while a bore of 12 is capped to 10 and leaves
                            ' none.
                            .RodDiam = SharedData.GetBore(x, SharedData.Project.Throws(x).CeCylinderId)
                            If .RodDiam > .BoreDiam Then
                                .RodDiam = .BoreDiam
                            End If
                            .Activated = False
                        Case 2
                            .RodDiam = .BoreDiam
                            .Activated = False
                        Case 0
                            'defaults
                    End Select


                    ' MAWP is scaled by the second warning margin taken as a percentage, so 1500
                    ' at a margin of 90 gives 1350. A non-positive result ends the setup.
                    .MWAP = SharedData.GetMawp(x, cylID) * SharedData.Project.FrameSpec.WarningMargins(1) / 100
                    If .MWAP <= 0 Then
                        Return False
                    End If

                    ' Taken from the cylinder row here, before the later queries reuse the
                    ' datasets.
                    nomSuctions = dsCyl.Tables("Results").Rows(0)(3)

                    'Setting Up the Default Resistance Factors
                    If type = 0 Or type = 3 Or type = 4 Then
                        '************************************************************************
                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        ' Types 0, 3 and 4 rate the head end from the head-end valves. Types 1
                        ' and 2 use the crank-end valves instead.
                        Dim daAdapterVlv As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daAdapterVlv.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).HePsValveId)
                        ' Without clearing, Fill would add to the earlier table and Rows(0) would
                        ' still be the previous valve's row.
                        dsGeneric.Tables.Clear()
                        daAdapterVlv.Fill(dsGeneric, "Results")
                        ' Only nose diameters from 0.5 to 10 pass the check below.
                        ValveClrArea = (dsGeneric.Tables("Results").Rows(0)(1))
                        tempBore = (dsGeneric.Tables("Results").Rows(0)(0))

                        If ValveClrArea < 0.5 Or ValveClrArea > 10 Then
                            Return False
                        End If


                        ' With r = QuarterPi × diameter² / equivalent area, the factor is (r /
                        ' 0.8)² + 25, so r = 0.8 gives 26 and r = 1.6 gives 29.
                        .ResistanceFactor.SuctionActive = ((SharedData.QuarterPi * ValveClrArea * ValveClrArea) / tempBore / 0.8) ^ 2 + 25


                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        Dim daPrimeVlv As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daPrimeVlv.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).HePdValveId)
                        dsGeneric.Tables.Clear()
                        daPrimeVlv.Fill(dsGeneric, "Results")

                    ElseIf type = 1 Or type = 2 Then
                        ' This branch rates the head end the same way but draws on the crank-end
                        ' suction valve, so for these types ValveClrArea also carries the
                        ' crank-end diameter into the head-end nose diameters set below.
                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        Dim daSec1Vlv As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daSec1Vlv.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).CePsValveId)
                        dsGeneric.Tables.Clear()
                        daSec1Vlv.Fill(dsGeneric, "Results")
                        ValveClrArea = (dsGeneric.Tables("Results").Rows(0)(1))
                        tempBore = (dsGeneric.Tables("Results").Rows(0)(0))

                        If ValveClrArea < 0.5 Or ValveClrArea > 10 Then
                            Return False
                        End If


                        .ResistanceFactor.SuctionActive = ((SharedData.QuarterPi * ValveClrArea * ValveClrArea) / tempBore / 0.8) ^ 2 + 25

                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        Dim daUnldVlv As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daUnldVlv.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).CePdValveId)
                        dsGeneric.Tables.Clear()
                        daUnldVlv.Fill(dsGeneric, "Results")

                    End If


                    ' This uses ValveClrArea and tempBore as last assigned. Those come from the
                    ' suction valve query, because the discharge rows filled above are never read.
                    .ResistanceFactor.DischargeActive = ((SharedData.QuarterPi * ValveClrArea * ValveClrArea) / tempBore / 0.8) ^ 2 + 25

                    ' Offsets on the throw raise both active factors by 10% and set the
                    ' deactivated ones 25% above them, so an active 26 becomes 28.6 with a
                    ' deactivated value of 35.75. Without offsets the deactivated factors are a
                    ' flat 10.
                    If SharedData.Project.Throws(x).OffsetCount > 0 Then
                        .ResistanceFactor.SuctionActive *= 1.1
                        .ResistanceFactor.DischargeActive *= 1.1
                        .ResistanceFactor.SuctionDeactivated = 1.25 * .ResistanceFactor.SuctionActive
                        .ResistanceFactor.DischargeDeactivated = 1.25 * .ResistanceFactor.DischargeActive
                    Else
                        .ResistanceFactor.SuctionDeactivated = 10
                        .ResistanceFactor.DischargeDeactivated = 10
                    End If

                    '************************************************************************

                    If CSng(.BoreDiam - .RodDiam) = 0 Then
                        ' A bore equal to the rod in single precision, as type 2 or a capped type
                        ' 1 produces, leaves no swept area. Clearance is then 0,
                        ' CalculateHeadClearance is skipped, and crankClr stays 0 for the crank
                        ' end.
                        .FixClr = 0
                    Else
                        ' Fills both this end's clearance and crankClr from the throw's spacer
                        ' counts and spacer size.
                        SharedData.CalculateHeadClearance(.FixClr, crankClr, x, SharedData.Project.Throws(x).HeSpacerCount, SharedData.Project.Throws(x).HeSpacerSize, SharedData.Project.Throws(x).CeSpacerCount)
                    End If
                    ' Only type 0 requires more than 0.01 of head-end clearance; the other types
                    ' accept zero.
                    If .FixClr <= 0.01 And type = 0 Then
                        Return False
                    End If
                    ' Clearance, pressure-drop and adjustment fields start neutral: added amounts
                    ' at 0 and multipliers at 1.
                    .EffectiveClr = 0
                    .InitEffectiveClr = 0
                    .FixedPressDropIntoThisEnd = 0
                    .PercentPressDropIntoThisEnd = 0
                    .FixedPressDropOutofThisEnd = 0
                    .PercentPressDropOutofThisEnd = 0
                    .ParasiticLossAdjustment = 1
                    .PulsationAdjustmentCAP = 1
                    .PulsationAdjustmentHP = 1
                    .ValveLossAdjustment = 1
                    .MaxDischargeTempF = SharedData.MaxDischargeTemp - SharedData.Project.FrameSpec.WarningMargins(0)

                    ' The discharge count is copied from the suction count a few lines down, so
                    ' both sides of this end use the table's per-corner count.
                    .SuctValvesPerCorner = nomSuctions
                    .DeactSuctValvesPerCorner = .SuctValvesPerCorner
                    '************************************************************************
                    SQLstring = "SELECT Valves.[Valve Lift] " & _
                    "FROM Valves " & _
                    "WHERE Valves.Valve_ID = ?"
                    Dim daPrimeVlv1 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                    daPrimeVlv1.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).HePsValveId)
                    dsGeneric.Tables.Clear()
                    daPrimeVlv1.Fill(dsGeneric, "Results")
                    ' Lift is divided by the per-corner count, so a lift of 0.12 over 2 valves
                    ' gives 0.06 per valve. The lift comes from the head-end suction valve even
                    ' for types 1 and 2, which rated this end from crank-end valves.
                    .PsLiftAreaPerValve = (dsGeneric.Tables("Results").Rows(0)(0)) / .SuctValvesPerCorner
                    '************************************************************************
                    .DischValvesPerCorner = .SuctValvesPerCorner
                    .DeactDischValvesPerCorner = .DischValvesPerCorner
                    '************************************************************************
                    SQLstring = "SELECT Valves.[Valve Lift] " & _
                    "FROM Valves " & _
                    "WHERE Valves.Valve_ID = ?"
                    Dim daUnldVlv1 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                    daUnldVlv1.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).HePdValveId)
                    dsGeneric.Tables.Clear()
                    daUnldVlv1.Fill(dsGeneric, "Results")
                    ' Divides by the suction count, which equals the discharge count at this
                    ' point.
                    .PdLiftAreaPerValve = (dsGeneric.Tables("Results").Rows(0)(0)) / .SuctValvesPerCorner
                    '************************************************************************
                    .SuctionBypass = True
                    .TempAdder = 0
                    ' All four nose diameters take the suction valve diameter that the rating
                    ' branch above left in ValveClrArea, and they feed the pocket areas next.
                    .SuctValveNoseDiam = ValveClrArea
                    .DeactSuctVND = .SuctValveNoseDiam
                    .DischValveNoseDiam = ValveClrArea
                    .DeactDischVND = .DischValveNoseDiam
                    .VentedOnBypass = True

                    ' The deactivated pocket areas match the active ones here, because their
                    ' counts and diameters were copied just above.
                    .SuctPocketAreaSqrd = CalculatePocketArea(.SuctValvesPerCorner, .SuctValveNoseDiam)
                    .DischPocketAreaSqrd = CalculatePocketArea(.DischValvesPerCorner, .DischValveNoseDiam)
                    .DeactSuctPocketAreaSqrd = CalculatePocketArea(.DeactSuctValvesPerCorner, .DeactSuctVND)
                    .DeactDischPocketAreaSqrd = CalculatePocketArea(.DeactDischValvesPerCorner, .DeactDischVND)

                    With .VVP
                        SQLstring = "SELECT Cylinders.[VVCP Stroke], Cylinders.[VVCP Clear Added Max Prct], Cylinders.[Bore Inch], Cylinders.[VVCP Travel Max Turns] " & _
                        "FROM Cylinders " & _
                        "WHERE Cylinders.Cylinder_ID = ?" & _
                        " AND Cylinders.Use = Yes"
                        Dim daCyl1 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daCyl1.SelectCommand.Parameters.AddWithValue("@CylinderID", cylID)
                        dsRunData.Tables.Clear()
                        daCyl1.Fill(dsRunData, "Results")
                        .Stroke = dsRunData.Tables("Results").Rows(0)(0)
                        .MaxStroke = .Stroke
                        .MinStroke = 0
                        ' The pocket volume is the maximum added-clearance percentage of a
                        ' cylinder with the VVCP stroke and this bore, so 50% with stroke 2 and
                        ' bore 10 gives 0.5 × 2 × 100 × QuarterPi.
                        .Volume = (dsRunData.Tables("Results").Rows(0)(1) / 100) * .Stroke * (SharedData.GetBore(x, cylID) ^ 2) * SharedData.QuarterPi
                        .Increments = 0
                        .PercentOpen = 0
                        .Present = False
                        ' MaxStroke equals Stroke, so presence depends on a positive volume and
                        ' stroke. A present pocket also sets TurnsPerInch to 7 on this throw's
                        ' ucPerfVVCP control, which is looked up by name in Panel22.
                        If .Volume > 0 And .Stroke > 0 And .MaxStroke > 0 Then
                            .Present = True
                            CType(SharedData.FindControlByName(Panel22, "ucPerfVVCP" & x), UnitConversion.UnitConvert).TurnsPerInch = 7
                        Else
                            .Present = False
                        End If

                    End With


                    ' Deactivation runs after the valve counts, lift areas and pocket areas are
                    ' computed, so those keep the values from the active counts. Only the factors
                    ' drop to 1.0 and the discharge counts to 0.
                    If .Activated = False Then
                        .ResistanceFactor.SuctionDeactivated = 1.0
                        .ResistanceFactor.DischargeDeactivated = 1.0
                        .ResistanceFactor.SuctionActive = 1.0
                        .ResistanceFactor.DischargeActive = 1.0
                        .DischValvesPerCorner = 0
                        .DeactDischValvesPerCorner = 0
                        .VentedOnBypass = True

                    End If

                End With
                'Cylinder CE Characteristics
                With .CE
                    .BoreDiam = SharedData.GetBore(x, cylID)
                    If .BoreDiam <= 0 Then
                        Return False
                    End If
                    ' The crank end shares the head end's bore and MAWP lookups, but its rod is
                    ' the frame rod from GetRodDiameter rather than the tail rod, and a
                    ' non-positive rod also fails.
                    .RodDiam = SharedData.GetRodDiameter()
                    If .RodDiam <= 0 Then
                        Return False
                    End If

                    .MWAP = SharedData.GetMawp(x, cylID) * SharedData.Project.FrameSpec.WarningMargins(1) / 100
                    If .MWAP <= 0 Then
                        Return False
                    End If

                    'Setting Up the Default Resistance Factors
                    If type = 0 Or type = 1 Or type = 2 Then
                        '************************************************************************
                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        ' Types 0, 1 and 2 rate the crank end from the crank-end valves. Types 3
                        ' and 4 use the head-end valves instead.
                        Dim daPrimeVlv1 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daPrimeVlv1.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).CePsValveId)
                        dsGeneric.Tables.Clear()
                        daPrimeVlv1.Fill(dsGeneric, "Results")
                        ValveClrArea = (dsGeneric.Tables("Results").Rows(0)(1))
                        tempBore = (dsGeneric.Tables("Results").Rows(0)(0))

                        If ValveClrArea < 0.5 Or ValveClrArea > 10 Then
                            Return False
                        End If

                        .ResistanceFactor.SuctionActive = ((SharedData.QuarterPi * ValveClrArea * ValveClrArea) / tempBore / 0.8) ^ 2 + 25

                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        Dim daUnldVlv1 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daUnldVlv1.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).CePdValveId)
                        dsGeneric.Tables.Clear()
                        daUnldVlv1.Fill(dsGeneric, "Results")
                        '************************************************************************
                    ElseIf type = 3 Or type = 4 Then
                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        Dim daSec2Vlv As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daSec2Vlv.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).HePsValveId)
                        dsGeneric.Tables.Clear()
                        daSec2Vlv.Fill(dsGeneric, "Results")
                        ValveClrArea = (dsGeneric.Tables("Results").Rows(0)(1))
                        tempBore = (dsGeneric.Tables("Results").Rows(0)(0))

                        If ValveClrArea < 0.5 Or ValveClrArea > 10 Then
                            Return False
                        End If


                        .ResistanceFactor.SuctionActive = ((SharedData.QuarterPi * ValveClrArea * ValveClrArea) / tempBore / 0.8) ^ 2 + 25

                        SQLstring = "SELECT Valves.[Valve Equiv Area], Valves.ValveNoseDiameter " & _
                        "FROM Valves " & _
                        "WHERE Valves.Valve_ID = ?"
                        Dim daUnldVlv2 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                        daUnldVlv2.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).HePdValveId)
                        dsGeneric.Tables.Clear()
                        daUnldVlv2.Fill(dsGeneric, "Results")

                    End If

                    ' Repeats the range check on whatever ValveClrArea now holds. For a type
                    ' outside 0 to 4, neither branch ran here or at the head end, so the value is
                    ' still 0 and the function returns False after the head end has already been
                    ' written.
                    If ValveClrArea < 0.5 Or ValveClrArea > 10 Then
                        Return False
                    End If


                    ' Unlike the head end, there is no division by 0.8 here: with r = QuarterPi ×
                    ' diameter² / area, r = 0.8 gives 0.64 + 25 = 25.64, where the head end gives
                    ' 26.
                    .ResistanceFactor.DischargeActive = ((SharedData.QuarterPi * ValveClrArea * ValveClrArea / tempBore) ^ 2 + 25)

                    ' Activated is decided after the resistance factors are set. Type 4 takes the
                    ' head-end cylinder's bore as rod with no cap at this bore.
                    .Activated = True
                    Select Case type
                        Case 3
                            .RodDiam = .BoreDiam
                            .Activated = False
                        Case 4
                            SQLstring = "SELECT Cylinders.[Bore Inch] " & _
                            "FROM Cylinders " & _
                            "WHERE Cylinders.Cylinder_ID = ?" & _
                            " AND Cylinders.Use = Yes"
                            Dim daCyl2 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                            daCyl2.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Throws(x).HeCylinderId)
                            dsRunData.Tables.Clear()
                            daCyl2.Fill(dsRunData, "Results")
                            .RodDiam = SharedData.GetBore(x, SharedData.Project.Throws(x).HeCylinderId)
                            .Activated = False
                        Case 0
                            'defaults
                        Case 1
                            'defaults
                        Case 2
                            'defaults
                    End Select

                    ' The crank end bases its 10% and 25% increases on ClearanceCount rather than
                    ' OffsetCount, and without clearance its deactivated factors are 5 instead of
                    ' the head end's 10.
                    If SharedData.Project.Throws(x).ClearanceCount > 0 Then
                        .ResistanceFactor.SuctionActive *= 1.1
                        .ResistanceFactor.DischargeActive *= 1.1
                        .ResistanceFactor.SuctionDeactivated = 1.25 * .ResistanceFactor.SuctionActive
                        .ResistanceFactor.DischargeDeactivated = 1.25 * .ResistanceFactor.DischargeActive
                    Else
                        .ResistanceFactor.SuctionDeactivated = 5
                        .ResistanceFactor.DischargeDeactivated = 5
                    End If

                    '************************************************************************

                    If CSng(.BoreDiam - .RodDiam) = 0 Then
                        .FixClr = 0
                    Else
                        ' crankClr is still 0 when the head end skipped its clearance call or got
                        ' 0 from it. The call is then made here, and its crank-end output becomes
                        ' this end's clearance.
                        If crankClr = 0 Then
                            SharedData.CalculateHeadClearance(.FixClr, crankClr, x, SharedData.Project.Throws(x).HeSpacerCount, SharedData.Project.Throws(x).HeSpacerSize, SharedData.Project.Throws(x).CeSpacerCount)
                        End If
                        .FixClr = crankClr
                    End If

                    ' As at the head end, only type 0 requires more than 0.01 of clearance.
                    If .FixClr <= 0.01 And type = 0 Then
                        Return False
                    End If
                    .EffectiveClr = 0
                    .InitEffectiveClr = 0
                    .FixedPressDropIntoThisEnd = 0
                    .PercentPressDropIntoThisEnd = 0
                    .FixedPressDropOutofThisEnd = 0
                    .PercentPressDropOutofThisEnd = 0
                    .ParasiticLossAdjustment = 1
                    .PulsationAdjustmentCAP = 1
                    .PulsationAdjustmentHP = 1
                    .ValveLossAdjustment = 1
                    .MaxDischargeTempF = SharedData.MaxDischargeTemp - SharedData.Project.FrameSpec.WarningMargins(0)


                    .SuctValvesPerCorner = nomSuctions
                    .DeactSuctValvesPerCorner = .SuctValvesPerCorner
                    '************************************************************************
                    SQLstring = "SELECT Valves.[Valve Lift] " & _
                    "FROM Valves " & _
                    "WHERE Valves.Valve_ID = ?"
                    Dim daUnldVlv3 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                    ' Lift areas here come from the crank-end valves for every type, even 3 and 4,
                    ' whose resistance factors and nose diameters came from head-end valves.
                    daUnldVlv3.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).CePsValveId)
                    dsGeneric.Tables.Clear()
                    daUnldVlv3.Fill(dsGeneric, "Results")
                    .PsLiftAreaPerValve = (dsGeneric.Tables("Results").Rows(0)(0)) / .SuctValvesPerCorner
                    '************************************************************************
                    .DischValvesPerCorner = .SuctValvesPerCorner
                    .DeactDischValvesPerCorner = .DischValvesPerCorner
                    '************************************************************************
                    SQLstring = "SELECT Valves.[Valve Lift] " & _
                    "FROM Valves " & _
                    "WHERE Valves.Valve_ID = ?"
                    Dim daUnldVlv4 As New OleDbDataAdapter(SQLstring, SharedData.Database)
                    daUnldVlv4.SelectCommand.Parameters.AddWithValue("@ValveID", SharedData.Project.Throws(x).CePdValveId)
                    dsGeneric.Tables.Clear()
                    daUnldVlv4.Fill(dsGeneric, "Results")
                    ' Divides by the discharge count, which equals the suction count here.
                    .PdLiftAreaPerValve = (dsGeneric.Tables("Results").Rows(0)(0)) / .DischValvesPerCorner
                    '************************************************************************
                    .SuctionBypass = True
                    .TempAdder = 0
                    .SuctValveNoseDiam = ValveClrArea
                    .DeactSuctVND = .SuctValveNoseDiam
                    .DischValveNoseDiam = ValveClrArea
                    .DeactDischVND = .DischValveNoseDiam
                    .VentedOnBypass = True


                    .SuctPocketAreaSqrd = CalculatePocketArea(.SuctValvesPerCorner, .SuctValveNoseDiam)
                    .DischPocketAreaSqrd = CalculatePocketArea(.DischValvesPerCorner, .DischValveNoseDiam)
                    .DeactSuctPocketAreaSqrd = CalculatePocketArea(.DeactSuctValvesPerCorner, .DeactSuctVND)
                    .DeactDischPocketAreaSqrd = CalculatePocketArea(.DeactDischValvesPerCorner, .DeactDischVND)

                    ' The crank end never carries a variable volume pocket, so all its fields are
                    ' zeroed and Present is False.
                    With .VVP
                        .Stroke = 0
                        .MaxStroke = 0
                        .MinStroke = 0
                        .Volume = 0
                        .Increments = 0
                        .PercentOpen = 0
                        .Present = False
                    End With

                    ' Unlike the head end, a deactivated crank end also resets its suction counts
                    ' to 1, while its pocket and lift areas still reflect the table counts.
                    If .Activated = False Then
                        .ResistanceFactor.SuctionDeactivated = 1.0
                        .ResistanceFactor.DischargeDeactivated = 1.0
                        .ResistanceFactor.SuctionActive = 1.0
                        .ResistanceFactor.DischargeActive = 1.0

                        .SuctValvesPerCorner = 1
                        .DeactSuctValvesPerCorner = 1
                        .DischValvesPerCorner = 0
                        .DeactDischValvesPerCorner = 0
                        .VentedOnBypass = True
                    End If

                End With
                .NonCooled = 1
                ' The stage follows the end that stays active: types 1 and 2 take the crank-end
                ' stage, and every other type takes the head-end stage.
                If type = 1 Or type = 2 Then
                    .Stage = SharedData.Project.Throws(x).CeStage
                Else
                    .Stage = SharedData.Project.Throws(x).HeStage
                End If
                .RefStage = .Stage
                ' A stage of 0 omits the cylinder, with both ends zeroed and inactive, and the
                ' stage falls back to 1, as in the cylID path at the top.
                If .Stage = 0 Then
                    .Omitted = True
                    With .HE
                        .Activated = False
                        .BoreDiam = 0
                        .RodDiam = 0
                    End With
                    With .CE
                        .Activated = False
                        .BoreDiam = 0
                        .RodDiam = 0
                    End With
                    .Stage = 1
                    .RefStage = 1
                Else
                    .Omitted = False
                End If
                .ThrowNumber = x
                ' Unlubricated cylinders get a factor of 0.95 and lubricated ones get 1.
                If chkIsLubed.Checked Then
                    .NonLubeFactor = 1
                Else
                    .NonLubeFactor = 0.95
                End If
                .MechEffCyl = 1

            End With
        End With
        ' This is also reached for omitted stage-0 cylinders, so True means the entry was filled,
        ' not that the cylinder is active.
        Return True

    End Function

End Class
