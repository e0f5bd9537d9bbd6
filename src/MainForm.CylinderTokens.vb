' Fills one throw's placeholders in a report template with formatted performance text and writes
' the result back through the ByRef template. It first builds the throw's mode text, then loops
' over the HE and CE ends to fill stage, bore, pressure, temperature, clearance, efficiency and
' flow tokens, and finally fills the throw-level rod load, reversal and load tokens. Values come
' from the shared kernel control, the gridCylPerf and gridThrowsPerf grids, controls found in
' Panel22 and two OleDb queries that share one DataSet. When the throw has no HE cylinder, MODE
' shows "BLANK" and every other token is replaced with an empty string, so no placeholder is left
' in the output.
Imports System.Data.OleDb
Imports UnitConversion

Partial Public Class MainForm
    Inherits Form

    Private Sub ApplyCylinderTokens(ByVal throwNum As Integer,
                                    ByVal startIndex As Integer,
                                    ByRef template As String)
        ' One DataSet serves both the Cylinders and the Frames queries. Each fill is preceded by
        ' Tables.Clear, so the "Results" table only ever holds the latest query's rows.
        Dim mDataSet As New DataSet
        ' Every kernel lookup in this method goes through this local reference to
        ' SharedData.KernelControl.
        Dim KERNEL_Input As eRCM_Kernel.eRCM_KernelControl = SharedData.KernelControl
        ' The HE and CE cylinder numbers index the kernel's per-cylinder arrays. They are read
        ' from throw info columns 128 and 133.
        Dim heCylinderNum As Integer = CInt(KERNEL_Input.ThrowInfo(throwNum, 128))
        Dim ceCylinderNum As Integer = CInt(KERNEL_Input.ThrowInfo(throwNum, 133))
        ' If either number is zero, both are reset to 1. For example, HE 3 with CE 0 becomes HE 1
        ' and CE 1, so no kernel array is indexed with 0.
        If heCylinderNum = 0 Or ceCylinderNum = 0 Then
            heCylinderNum = 1
            ceCylinderNum = 1
        End If


        Dim isBlank As Boolean
        Dim toShow As String
        Dim value As Single
        Dim otherClearance As Single
        Dim token As String
        Dim position As Integer
        Dim label As String
        ' A HeCylinderId of zero or less marks the throw as blank. That decides whether each token
        ' gets real text or an empty string.
        If SharedData.Project.Throws(throwNum).HeCylinderId > 0 Then

            ' On an independent frame, the mode text comes from the kernel cylinder data.
            ' Otherwise it comes from the unloading combo box.
            If IsIndependentFrame(throwNum) Then
                ' When both ends use the same cylinder id, only the blow-through text is shown,
                ' wrapped in the RTF bold on/off words.
                If SharedData.Project.Throws(throwNum).CeCylinderId =
                    SharedData.Project.Throws(throwNum).HeCylinderId Then
                    toShow = "\b BLOW-THRU\b0"
                Else

                    ' Each end's text is picked in a fixed order: kernel info column 20 nonzero,
                    ' then the stage equal to the reference stage, then the fallback. For example,
                    ' column 20 nonzero on both ends gives "SAHE/SACE".
                    If KERNEL_Input.HECylinderInfo(heCylinderNum, 20) <> 0# Then
                        toShow = "SAHE/"
                    ElseIf KERNEL_Input.ACI_CylinderStage(heCylinderNum) =
                    KERNEL_Input.ACI_CylinderRefStage(heCylinderNum) Then
                        toShow = "ULHE"
                    Else
                        toShow = "BTHE/"
                    End If

                    If KERNEL_Input.CECylinderInfo(ceCylinderNum, 20) <> 0# Then
                        toShow += "SACE"
                    ElseIf KERNEL_Input.ACI_CylinderStage(ceCylinderNum) =
                    KERNEL_Input.ACI_CylinderRefStage(ceCylinderNum) Then
                        toShow += "ULCE"
                    Else
                        toShow += "/BTC"
                    End If
                End If
            Else
                ' The combo box name uses throwNum - 1, so throw 1 reads "cmbUnloadingHW0". Index
                ' 0 of the combo gives "D/A Cyl".
                Dim unloadingCombo As ComboBox =
                CType(SharedData.FindControlByName(Panel22, "cmbUnloadingHW" & CStr(throwNum - 1)),
                        ComboBox)
                If unloadingCombo.SelectedIndex = 0 Then
                    toShow = "D/A Cyl"
                Else
                    toShow = unloadingCombo.Text
                    ' Only the five listed combo texts are rewritten. Any other selected text is
                    ' shown exactly as the combo displays it.
                    Select Case toShow

                        Case "SACE"
                            toShow = "SACE:HEVR"
                        Case "SAHE"
                            toShow = "SAHE:CEVR"
                        Case "Deact. HE"
                            toShow = "SACE:HE Unldrs"
                        Case "Deact. CE"
                            toShow = "\b\ul\i SAHE:CE Unldrs\b0\ul0\i0"
                        Case "Deact. Cyl"
                            toShow = "\b\ul\i Cyl UNLOADED\b0\ul0\i0"
                    End Select
                End If
                ' In the independent-frame branch, isBlank is never assigned and keeps its default
                ' of False, so both non-blank paths fill real values.
                isBlank = False
            End If

        Else
            ' A blank throw still fills MODE, with "BLANK". Every later token for the throw is
            ' filled with an empty string.
            toShow = "BLANK"
            isBlank = True
        End If


        ' Each token is filled the same way: find its first occurrence at or after startIndex,
        ' remove it and insert the text in its place. Text before startIndex is never searched. A
        ' match at index 0 is treated the same as no match and leaves the template unchanged.
        token = "[" & CStr(throwNum) & "MODE]"
        position = template.IndexOf(token, startIndex)
        If position > 0 Then
            template = template.Remove(position, token.Length)
            template = template.Insert(position, toShow)
        Else
            position = 0
        End If

        ' endIndex 0 fills the "H" tokens from the HE cylinder and endIndex 1 fills the "C" tokens
        ' from the CE cylinder. For example, throw 2 produces tokens such as "[H2BORE]" and
        ' "[C2BORE]".
        For endIndex = 0 To 1
            Dim cylinderId As Integer
            If endIndex = 0 Then
                label = "H" & throwNum
                cylinderId = SharedData.Project.Throws(throwNum).HeCylinderId
            Else
                label = "C" & throwNum
                cylinderId = SharedData.Project.Throws(throwNum).CeCylinderId
            End If
            ' gridCylPerf holds two rows per throw, HE first, so rowIndex = 2 * throwNum - 2 +
            ' endIndex. For example, throw 3 uses row 4 for HE and row 5 for CE.
            Dim rowIndex As Integer = 2 * throwNum - 1 + endIndex - 1
            ' A blank throw clears the stage and bore tokens instead of looking anything up. This
            ' keeps the template free of raw placeholders.
            If isBlank Then

                toShow = ""
                token = "[" & label & "STG]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                toShow = ""
                token = "[" & label & "BORE]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If
            Else

                ' Only the first character of the column 1 cell is kept. For example, a cell
                ' reading "3" gives "Stg-3".
                toShow = "Stg-" & Strings.Left(CStr(gridCylPerf(1, rowIndex).Value), 1)
                token = "[" & label & "STG]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                ' OleDb parameters are positional, so the "?" is bound by order and not by the
                ' "@CylinderID" name. The RDP shown later is read as item 2 of row 0, which
                ' depends on the column order in this SELECT.
                Dim sql As String = "SELECT Cylinders.[Bore Inch], Cylinders.[MAWP PSIG], Cylinders.[RDP PSIG], Cylinders.[Tail Rod Diameter (in)] FROM Cylinders WHERE Cylinders.Cylinder_ID = ?"
                Dim adapter As New OleDbDataAdapter(sql, SharedData.Database)
                adapter.SelectCommand.Parameters.AddWithValue("@CylinderID", cylinderId)
                ' Tables.Clear drops the previous end's table so that Fill builds a new "Results"
                ' table. Row 0 then belongs to the current cylinderId instead of to rows appended
                ' from an earlier query.
                mDataSet.Tables.Clear()
                adapter.Fill(mDataSet, "Results")
                'Display Results
                toShow = Format(ucPerfFlow.Convert(SharedData.GetBore(throwNum, cylinderId),
                                            UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.ReportLengthUnit), "#####0.000")

                ' The bore comes from SharedData.GetBore, is converted from inches to the report
                ' length unit and is formatted to three decimals. For example, 10.5 becomes
                ' "10.500".
                token = "[" & label & "BORE]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

            End If

            'MAWP & RDP
            If isBlank Then
                ' For a blank throw, every remaining per-end token is emptied. ROD and CHVVCP
                ' exist only for the HE end and are cleared only when endIndex is 0.
                toShow = ""
                token = "[" & label & "MAWP]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                toShow = ""
                token = "[" & label & "RDP]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                toShow = ""
                token = "[" & label & "CTD]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                toShow = ""
                token = "[" & label & "BCLR]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If
                toShow = ""
                token = "[" & label & "ACLR]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If
                toShow = ""
                token = "[" & label & "CLR]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If
                toShow = ""
                token = "[" & label & "VES]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If
                toShow = ""
                token = "[" & label & "DEVENT]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                toShow = ""
                token = "[" & label & "FLOW]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                ' ROD and CHVVCP are throw-wide values carried on the HE label only, so no "C"
                ' version of these tokens is ever filled.
                If endIndex = 0 Then


                    toShow = ""
                    token = "[" & label & "ROD]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If
                    toShow = ""
                    token = "[" & label & "CHVVCP]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If


                End If
            Else
                ' The kernel's per-cylinder info column 2 for this end is converted from psig to
                ' the report pressure unit. It then serves as the minimum that the displayed MAWP
                ' is checked against.
                If endIndex = 0 Then
                    value = KERNEL_Input.HECylinderInfo(heCylinderNum, 2)
                Else
                    value = KERNEL_Input.CECylinderInfo(ceCylinderNum, 2)
                End If

                value = CSng(ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypePressure, "psig", SharedData.ReportPressureUnit))

                ' Both the MAWP text and the minimum are in the report pressure unit, so
                ' FormatAgainstMinimum compares like with like.
                toShow = FormatAgainstMinimum(Format(ucPerfFlow.Convert(CSng(SharedData.GetMawp(throwNum, cylinderId)),
                                            UnitConversion.UnitTypeEnum.TypePressure, "psig", SharedData.ReportPressureUnit), "#######0.00"), value)

                token = "[" & label & "MAWP]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                ' The RDP is read from the Cylinders query still held in mDataSet. This read must
                ' happen before the HE-only Frames query below clears the tables. It also requires
                ' the query to have returned at least one row for cylinderId.
                toShow = Format(ucPerfFlow.Convert(CSng(mDataSet.Tables("Results").Rows(0).Item(2)), UnitConversion.UnitTypeEnum.TypePressure,
                                                                              "psig", SharedData.ReportPressureUnit),
                                                        "########0.00")
                token = "[" & label & "RDP]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                ' The kernel's info column 33 for this end becomes the limit for the temperature
                ' text. It is converted to the report unit and rounded to one decimal, by
                ' formatting and parsing back, so the check uses the displayed precision.
                If endIndex = 0 Then
                    value = KERNEL_Input.HECylinderInfo(heCylinderNum, 33)
                Else
                    value = KERNEL_Input.CECylinderInfo(ceCylinderNum, 33)
                End If
                value = CSng(Format(ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypeTemperature,
                                                        "deg F", SharedData.ReportTemperatureUnit),
                                           "######0.0"))
                If endIndex = 0 Then

                    ' The check is case-insensitive. An "N/A" cell shows the kernel temperature
                    ' followed by "/n/a" with no limit check. Otherwise the grid value is
                    ' converted from SharedData.InputTemperatureUnit and checked against value.
                    If gridCylPerf(6, rowIndex).Value.ToString.ToUpper = "N/A" Then
                        toShow =
                        Format(ucPerfFlow.Convert(CSng(KERNEL_Input.HECylinderInfo(heCylinderNum, 3)), UnitConversion.UnitTypeEnum.TypeTemperature,
                                                        "deg F", SharedData.ReportTemperatureUnit),
                               "#####0.0") & "/n/a"
                    Else
                        toShow =
                        Format(ucPerfFlow.Convert(CSng(KERNEL_Input.HECylinderInfo(heCylinderNum, 3)), UnitConversion.UnitTypeEnum.TypeTemperature,
                                                      "deg F", SharedData.ReportTemperatureUnit),
                               "#####0.0") & "/" & FormatAgainstLimit(Format(ucPerfFlow.Convert(
                        SharedData.ParseFloatOrZero(CStr(gridCylPerf(6, rowIndex).Value)), UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, SharedData.ReportTemperatureUnit),
                               "#####0.0"), value)
                    End If
                Else

                    ' The CE end follows the same rule as the HE end, but reads the kernel
                    ' temperature from CECylinderInfo for ceCylinderNum.
                    If gridCylPerf(6, rowIndex).Value.ToString.ToUpper = "N/A" Then
                        toShow =
                        Format(ucPerfFlow.Convert(CSng(KERNEL_Input.CECylinderInfo(ceCylinderNum, 3)), UnitConversion.UnitTypeEnum.TypeTemperature,
                                                        "deg F", SharedData.ReportTemperatureUnit),
                               "#####0.0") & "/n/a"
                    Else
                        toShow =
                        Format(ucPerfFlow.Convert(CSng(KERNEL_Input.CECylinderInfo(ceCylinderNum, 3)), UnitConversion.UnitTypeEnum.TypeTemperature,
                                                      "deg F", SharedData.ReportTemperatureUnit),
                               "#####0.0") & "/" & FormatAgainstLimit(Format(ucPerfFlow.Convert(
                        SharedData.ParseFloatOrZero(CStr(gridCylPerf(6, rowIndex).Value)), UnitConversion.UnitTypeEnum.TypeTemperature, SharedData.InputTemperatureUnit, SharedData.ReportTemperatureUnit),
                               "#####0.0"), value)
                    End If
                End If
                ' The CTD text is always the kernel temperature, a slash and either "n/a" or the
                ' checked grid limit. For example, "250.0/300.0".
                token = "[" & label & "CTD]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                ' A clearance cell in column 17 that is zero, negative or not parseable as a
                ' number shows "n/a" for all three clearance tokens. No clearance calculation is
                ' made in that case.
                If SharedData.ParseFloatOrZero(CStr(gridCylPerf(17, rowIndex).Value)) <= 0.0F Then

                    toShow = "n/a"

                    token = "[" & label & "BCLR]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If
                    toShow = "n/a"

                    token = "[" & label & "ACLR]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If
                    toShow = "n/a"

                    token = "[" & label & "CLR]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If

                Else
                    If endIndex = 0 Then
                        ' For the CE end, the two output arguments are swapped so that value sits
                        ' in the position used for the CE end. otherClearance only takes the other
                        ' end's figure.
                        SharedData.CalculateHeadClearance(value, otherClearance, throwNum, 0, 0, 0)
                    Else
                        SharedData.CalculateHeadClearance(otherClearance, value, throwNum, 0, 0, 0)
                    End If
                    ' The calculated clearance is a fraction and is shown as a percentage. For
                    ' example, 0.125 becomes "12.50".
                    value = value * 100
                    toShow = Format(value, "####0.00")

                    token = "[" & label & "BCLR]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If

                    ' ACLR is the grid's total clearance in column 12 minus the BCLR percentage
                    ' just shown. For example, 18.00 - 12.50 gives "5.50".
                    value = SharedData.ParseFloatOrZero(CStr(gridCylPerf(12, rowIndex).Value)) - value
                    toShow = Format(value, "#####0.00")

                    token = "[" & label & "ACLR]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If

                    ' CLR shows the column 12 cell reformatted to two decimals. An unparseable
                    ' cell shows "0.00".
                    toShow = Format(SharedData.ParseFloatOrZero(CStr(gridCylPerf(12, rowIndex).Value)),
                                                        "####0.00")

                    token = "[" & label & "CLR]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If
                End If

                'VolumeEffic. & Delivery/Event
                value = SharedData.MinSuctionVE

                ' The volumetric efficiency text is checked against SharedData.MinSuctionVE and the
                ' delivery text against SharedData.MinDischargeVE, as minimums.
                toShow = FormatAgainstMinimum(CStr(gridCylPerf(9, rowIndex).Value), value)

                token = "[" & label & "VES]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                value = SharedData.MinDischargeVE
                toShow = FormatAgainstMinimum(CStr(gridCylPerf(10, rowIndex).Value), value)

                token = "[" & label & "DEVENT]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If
                'Comprsed Flow Rate
                toShow = CStr(gridCylPerf(gridCylPerf.ColumnCount - 1, rowIndex).Value)
                ' The flow text is copied from the grid's last column exactly as displayed, with
                ' no unit conversion or limit check.
                token = "[" & label & "FLOW]"
                position = template.IndexOf(token, startIndex)
                If position > 0 Then
                    template = template.Remove(position, token.Length)
                    template = template.Insert(position, toShow)
                Else
                    position = 0
                End If

                If endIndex = 0 Then
                    ' This query clears the Cylinders results held in mDataSet. It is safe only
                    ' because RDP has already been read for this end, and the CE pass re-queries
                    ' Cylinders before its own RDP read.
                    Dim sql As String = "SELECT Frames.RodDiam FROM Frames WHERE Frames.FrameID = ?"
                    Dim adapter As New OleDbDataAdapter(sql, SharedData.Database)
                    adapter.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)
                    mDataSet.Tables.Clear()
                    adapter.Fill(mDataSet, "Results")
                    ' The rod diameter comes from SharedData.GetRodDiameter, converted from
                    ' inches. CStr is used without a format pattern, so the number of decimals
                    ' follows the converted value.
                    toShow = CStr(ucPerfFlow.Convert(SharedData.GetRodDiameter(),
                                            UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.ReportLengthUnit))
                    token = "[" & label & "ROD]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If
                    ' The control name uses throwNum itself, so throw 1 reads "ucPerfVVCP1". By
                    ' contrast, the unloading combo box used throwNum - 1.
                    Dim vvcpControl As UnitConversion.UnitConvert = CType(SharedData.FindControlByName(Panel22,
                                                                 "ucPerfVVCP" & CStr(throwNum)), UnitConversion.UnitConvert)
                    ' A Tag of "V" marks the VVCP control as in use. Any other tag shows "No
                    ' VVCP".
                    If vvcpControl.Tag = "V" Then
                        value = vvcpControl.ReturnValue
                        toShow = Format(ucPerfFlow.Convert(value,
                                                                          UnitConversion.UnitTypeEnum.TypeDistance,
                                                                          "in", SharedData.ReportLengthUnit),
                                                                "###0.00")


                        ' The turns count uses the unconverted ReturnValue times TurnsPerInch. For
                        ' example, 1.5 with 8 turns per inch in an inch report gives "1.50 : 12".
                        value = vvcpControl.ReturnValue * vvcpControl.TurnsPerInch
                        toShow += " : " & Format(value, "##0")
                    Else
                        toShow = "No VVCP"
                    End If
                    ' Text longer than 12 characters has all its spaces removed to fit. For
                    ' example, "1234.50 : 123" (13 characters) becomes "1234.50:123".
                    If Len(toShow) > 12 Then
                        toShow = Replace(toShow, " ", "")
                    End If

                    token = "[" & label & "CHVVCP]"
                    position = template.IndexOf(token, startIndex)
                    If position > 0 Then
                        template = template.Remove(position, token.Length)
                        template = template.Insert(position, toShow)
                    Else
                        position = 0
                    End If
                End If

            End If
        Next 'H/C
        ' The throw-level NRLC, NRLT and DEGREVC tokens are emptied for a blank throw.
        If isBlank Then
            toShow = ""
            token = "[" & throwNum & "NRLC]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If

            toShow = ""
            token = "[" & throwNum & "NRLT]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If
            toShow = ""
            token = "[" & throwNum & "DEGREVC]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If

        Else

            ' When dirty, the limit is FrameSpec.WarningMargins(2) and the grid text is shown as is.
            ' Otherwise the limit comes from the kernel in lbf and the grid text has its unit
            ' stripped and is converted.
            If _isDirty Then
                value = SharedData.Project.FrameSpec.WarningMargins(2)
            Else
                ' The kernel limit in throw info column 15 is converted from lbf and rounded to
                ' one decimal through Format and CSng.
                value = CSng(Format(ucPerfFlow.Convert(CSng(SharedData.KernelControl.ThrowInfo(throwNum, 15)),
                                                        UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.ReportForceUnit), "########0.0"))
            End If

            If _isDirty Then
                label = CStr(gridThrowsPerf(throwNum, 2).Value)
            Else
                ' Keeps the text before the unit, dropping the unit and the one character before
                ' it. With "12345.6 " followed by the unit, IndexOf is 8 and Substring(0, 7) gives
                ' "12345.6". The cell must contain SharedData.InputForceUnit at index 1 or later.
                label =
                CStr(gridThrowsPerf(throwNum, 2).Value).
                Substring(0, CStr(gridThrowsPerf(throwNum, 2).Value).IndexOf(SharedData.InputForceUnit) - 1)
                ' The stripped number is converted from SharedData.InputForceUnit to the report
                ' force unit. Text that does not parse as a number becomes "0.0".
                label =
                    Format(ucPerfFlow.Convert(SharedData.ParseFloatOrZero(label), UnitConversion.UnitTypeEnum.TypeForce,
                                                        SharedData.InputForceUnit, SharedData.ReportForceUnit),
                           "##########0.0")
            End If
            toShow = FormatAgainstLimit(label, value)
            token = "[" & throwNum & "NRLC]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If

            ' NRLT repeats the NRLC steps, using grid cell (throwNum, 3) and kernel throw info
            ' column 16 as the limit.
            If _isDirty Then
                value = SharedData.Project.FrameSpec.WarningMargins(2)
            Else
                value = CSng(Format(ucPerfFlow.Convert(CSng(SharedData.KernelControl.ThrowInfo(throwNum, 16)),
                                                        UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.ReportForceUnit), "########0.0"))
            End If
            If _isDirty Then
                label = CStr(gridThrowsPerf(throwNum, 3).Value)
            Else
                ' The same substring rule applies: the cell must contain SharedData.InputForceUnit
                ' at index 1 or later.
                label =
                    CStr(gridThrowsPerf(throwNum, 3).Value).
                    Substring(0, CStr(gridThrowsPerf(throwNum, 3).Value).IndexOf(SharedData.InputForceUnit) - 1)
                label =
                    Format(ucPerfFlow.Convert(SharedData.ParseFloatOrZero(label), UnitConversion.UnitTypeEnum.TypeForce,
                                                        SharedData.InputForceUnit, SharedData.ReportForceUnit),
                           "##########0.0")
            End If
            toShow = FormatAgainstLimit(label, value)

            token = "[" & throwNum & "NRLT]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If

            ' InStr is 1-based and returns 0 when "<" is absent. The limit passed with the text is
            ' therefore 1000000000 without "<" and -1 with it.
            If InStr(CStr(gridThrowsPerf(throwNum, 4).Value), "<") = 0 Then

                value = 1000000000
            Else
                value = -1
            End If

            toShow =
                FormatAgainstLimit(CStr(gridThrowsPerf(throwNum, 4).Value), value)
            token = "[" & throwNum & "DEGREVC]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If
        End If


        ' value is reset to zero because it still holds an earlier limit. The load is summed fresh
        ' from the kernel's per-cylinder data.
        value = 0
        ' Cylinders 1 to 6 count toward this throw when they are not omitted and are mapped to
        ' throwNum. For example, cylinders 2 and 3 at 150 and 200 HP give 350 HP before
        ' conversion.
        For cylinderIndex As Integer = 1 To 6
            If KERNEL_Input.ACI_CylindersOmitted(cylinderIndex) = False AndAlso
            KERNEL_Input.ACI_CylindersThrowNum(cylinderIndex) = throwNum Then
                value +=
                    KERNEL_Input.ACI_BHPPerCylinder(cylinderIndex)
            End If
        Next cylinderIndex

        ' label is reused to hold the summed load in the report power unit, formatted with
        ' ucPerfLoad.FormatNumber.
        label = Format(ucPerfFlow.Convert(value, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit), ucPerfLoad.FormatNumber)
        ' The limit is the kernel's per-throw frame BHP limit, converted from HP to the same
        ' report unit as the summed load.
        value =
            CSng(ucPerfFlow.Convert(CSng(KERNEL_Input.ACI_FrameBHPLimitPerThrow()),
                               UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit))
        ' The sum is calculated even for a blank throw, but only a non-blank throw shows it.
        If isBlank Then

            toShow = ""
            token = "[" & throwNum & "CLOAD]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If
        Else
            toShow =
                 FormatAgainstLimit(label, value)
            token = "[" & throwNum & "CLOAD]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            Else
                position = 0
            End If
        End If

        ' Only this local reference is released. SharedData.KernelControl still holds the kernel
        ' object.
        KERNEL_Input = Nothing
    End Sub

End Class
