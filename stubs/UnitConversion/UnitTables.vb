' Stand-in for the UnitConversion library (which cannot be had): the unit names each kind of
' quantity offers and their scales, used by UnitConvert.Convert and its units drop-down.

Namespace Global.UnitConversion

    ''' <summary>
    ''' Every conversion is linear: base = value * factor + offset, then back with the target's
    ''' factor and offset. Bases: pressure psia, temperature deg R, flow lbmol/day, power HP,
    ''' force lbf, distance in, speed rpm, mass lb, percent %, torque lbf-ft, velocity ft/s.
    ''' Names compare case-insensitively.
    ''' </summary>
    Friend Module UnitTables

        Private Const GasConstant As Double = 10.7316          ' psia ft3 / (lbmol deg R)
        Private Const CubicFeetPerCubicMetre As Double = 35.3146667
        Private Const PoundsPerKilogram As Double = 2.20462262
        Private Const AirMoleWeight As Double = 28.9625
        Private Const MetricStandardPsia As Double = 14.6959    ' 101.325 kPa

        ' Units offered in the drop-down, per kind (the first one is the usual base unit).
        Private ReadOnly Lists As New Dictionary(Of Integer, String())
        ' Fixed factors to the base unit, per kind.
        Private ReadOnly Factors As New Dictionary(Of Integer, Dictionary(Of String, Double))
        ' Pressure names measured from the atmosphere.
        Private ReadOnly GaugeNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Sub New()
            Dim pressure As Dictionary(Of String, Double) = Table(
                "psiG", 1.0, "psiA", 1.0, "psi", 1.0,
                "KPaG", 0.145037738, "KPa", 0.145037738, "KPaA", 0.145037738,
                "barG", 14.5037738, "bar", 14.5037738, "barA", 14.5037738,
                "inH2OG", 0.0361273, "inH2OA", 0.0361273,
                "inHgG", 0.4911541, "inHgA", 0.4911541,
                "mmHgG", 0.01933678, "mmHgA", 0.01933678,
                "cmHgG", 0.1933678, "cmHgA", 0.1933678,
                "oz/in²G", 0.0625, "oz/in²A", 0.0625)
            For Each name As String In New String() {"psiG", "KPaG", "barG", "inH2OG", "inHgG", "mmHgG", "cmHgG", "oz/in²G"}
                GaugeNames.Add(name)
            Next
            Factors(UnitTypeEnum.TypePressure) = pressure
            Factors(UnitTypeEnum.TypeAbsPressure) = pressure
            Lists(UnitTypeEnum.TypePressure) = New String() {"psiG", "psiA", "KPaG", "KPa", "barG", "barA", "inH2OG", "inH2OA",
                                                            "inHgG", "inHgA", "mmHgG", "mmHgA", "cmHgG", "cmHgA", "oz/in²G", "oz/in²A"}
            Lists(UnitTypeEnum.TypeAbsPressure) = New String() {"psiA", "KPaA", "barA", "inHgA", "mmHgA"}

            Lists(UnitTypeEnum.TypeTemperature) = New String() {"deg F", "deg C", "deg R", "K"}
            Lists(UnitTypeEnum.TypeFlowRate) = New String() {"MMscfd", "Mscfd", "scfh", "scfm", "E3m3/d", "Sm3/h", "Nm3/h", "lb/hr", "kg/hr"}

            Factors(UnitTypeEnum.TypePower) = Table("HP", 1.0, "KW", 1 / 0.745699872, "W", 1 / 745.699872)
            Lists(UnitTypeEnum.TypePower) = New String() {"HP", "KW"}

            Factors(UnitTypeEnum.TypeForce) = Table("lbf", 1.0, "N", 1 / 4.44822162, "kN", 1000 / 4.44822162, "kgf", 2.20462262)
            Lists(UnitTypeEnum.TypeForce) = New String() {"lbf", "kN", "N", "kgf"}

            Dim distance As Dictionary(Of String, Double) = Table("in", 1.0, "ft", 12.0, "mm", 1 / 25.4, "cm", 1 / 2.54, "m", 1 / 0.0254)
            Factors(UnitTypeEnum.TypeDistance) = distance
            Factors(UnitTypeEnum.TypeDistances) = distance
            Lists(UnitTypeEnum.TypeDistance) = New String() {"in", "ft", "mm", "cm", "m"}
            Lists(UnitTypeEnum.TypeDistances) = Lists(UnitTypeEnum.TypeDistance)

            Factors(UnitTypeEnum.TypeSpeed) = Table("rpm", 1.0, "rps", 60.0, "rad/s", 60 / (2 * Math.PI))
            Lists(UnitTypeEnum.TypeSpeed) = New String() {"rpm", "rps", "rad/s"}

            Factors(UnitTypeEnum.TypeMass) = Table("lb", 1.0, "kg", PoundsPerKilogram, "g", PoundsPerKilogram / 1000)
            Lists(UnitTypeEnum.TypeMass) = New String() {"lb", "kg", "g"}

            Factors(UnitTypeEnum.TypePercent) = Table("%", 1.0, "fraction", 100.0)
            Lists(UnitTypeEnum.TypePercent) = New String() {"%", "fraction"}

            Factors(UnitTypeEnum.TypeTorque) = Table("lbf-ft", 1.0, "lbf-in", 1 / 12.0, "N-m", 1 / 1.35581795, "kN-m", 1000 / 1.35581795)
            Lists(UnitTypeEnum.TypeTorque) = New String() {"lbf-ft", "lbf-in", "N-m", "kN-m"}

            Factors(UnitTypeEnum.TypeVelocity) = Table("ft/s", 1.0, "ft/min", 1 / 60.0, "m/s", 1 / 0.3048)
            Lists(UnitTypeEnum.TypeVelocity) = New String() {"ft/s", "ft/min", "m/s"}
        End Sub

        Private Function Table(ByVal ParamArray pairs() As Object) As Dictionary(Of String, Double)
            Dim result As New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To pairs.Length - 2 Step 2
                result(CStr(pairs(i))) = CDbl(pairs(i + 1))
            Next
            Return result
        End Function

        ''' <summary>The units offered for a kind of quantity (empty when it has none).</summary>
        Public Function UnitNames(ByVal kind As Integer) As String()
            If Lists.ContainsKey(kind) Then Return Lists(kind)
            Return New String() {}
        End Function

        ''' <summary>
        ''' Scale of a unit: base = value * factor + offset. False for a name the kind does not know.
        ''' The gas and atmosphere figures come from the converting control.
        ''' </summary>
        Public Function TryGetScale(ByVal kind As Integer, ByVal unitName As String, ByVal gas As UnitConvert,
                                    ByRef factor As Double, ByRef offset As Double) As Boolean
            If unitName Is Nothing Then Return False
            Dim name As String = unitName.Trim()
            offset = 0
            Select Case kind
                Case UnitTypeEnum.TypeTemperature
                    Select Case name.Replace("°", "").Replace(" ", "").ToUpperInvariant()
                        Case "DEGF", "F" : factor = 1 : offset = 459.67
                        Case "DEGC", "C" : factor = 1.8 : offset = 491.67
                        Case "DEGR", "R" : factor = 1
                        Case "K", "DEGK" : factor = 1.8
                        Case Else : Return False
                    End Select
                    Return True

                Case UnitTypeEnum.TypeFlowRate
                    ' Standard volumes become moles at their own standard conditions (BaseZ for the
                    ' compressibility); mass flows go through the mole weight.
                    Dim z As Double = If(gas.BaseZ > 0, gas.BaseZ, 1.0)
                    Dim perScf As Double = gas.BasePressurePSIA / (z * GasConstant * gas.BaseTemperatureR)
                    Dim perSm3 As Double = MetricStandardPsia * CubicFeetPerCubicMetre / (z * GasConstant * 518.67)
                    Dim perNm3 As Double = MetricStandardPsia * CubicFeetPerCubicMetre / (z * GasConstant * 491.67)
                    Dim moleWeight As Double = If(gas.MoleWeight > 0, gas.MoleWeight, gas.SpecificGravity * AirMoleWeight)
                    Select Case name.ToUpperInvariant()
                        Case "MMSCFD" : factor = 1000000.0 * perScf
                        Case "MSCFD" : factor = 1000.0 * perScf
                        Case "SCFD" : factor = perScf
                        Case "SCFH" : factor = 24 * perScf
                        Case "SCFM" : factor = 1440 * perScf
                        Case "E3M3/D" : factor = 1000.0 * perSm3
                        Case "SM3/H" : factor = 24 * perSm3
                        Case "SM3/D" : factor = perSm3
                        Case "NM3/H" : factor = 24 * perNm3
                        Case "LB/HR" : factor = 24 / moleWeight
                        Case "KG/HR" : factor = 24 * PoundsPerKilogram / moleWeight
                        Case Else : Return False
                    End Select
                    Return moleWeight > 0 AndAlso perScf > 0 AndAlso Not Double.IsInfinity(factor)

                Case Else
                    If Not Factors.ContainsKey(kind) OrElse Not Factors(kind).TryGetValue(name, factor) Then Return False
                    If GaugeNames.Contains(name) AndAlso (kind = UnitTypeEnum.TypePressure OrElse kind = UnitTypeEnum.TypeAbsPressure) Then
                        offset = gas.AtmPressure
                    End If
                    Return True
            End Select
        End Function

    End Module

End Namespace
