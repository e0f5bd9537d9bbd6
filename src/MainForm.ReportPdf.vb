' Fills a rich-text report template with the form's project, frame, driver, site and unit data and
' writes the result to a PDF in the temp folder, returning its path. BuildReportPdf starts from
' SharedData.ReportTemplates(0) and replaces bracketed tokens one at a time. Most searches start
' where the previous token was found, so the template must hold the tokens in the order the code
' handles them. The flowedit and linkstrpos variables save earlier positions so that later blocks
' can be searched from an earlier point. Frame values come from one row of the Frames table,
' numbers are converted into the report units through ucPerfFlow.Convert, and free text passes
' through EscapeRtf. Stage and cylinder tokens are handed to ApplyStageTokens and
' ApplyCylinderTokens, and the finished text goes to SharedData.Calculator to be converted and
' written.
Partial Public Class MainForm
    Inherits Form

#Region "Pdf Reporting Code"

    ''' <summary>
    ''' Returns the full path of the written PDF. It returns an empty string when the first template
    ''' is blank or when naming, converting or writing the file throws. pageNumber and pageCount
    ''' only feed the [PAGE] text.
    ''' </summary>
    Private Function BuildReportPdf(ByVal reportIndex As Integer, _
                                           Optional ByVal pageNumber As Integer = 1, _
                                           Optional ByVal pageCount As Integer = 1) As String

        Dim output(6) As Integer, start(6) As Integer
        Dim ID As String, row As Integer
        Dim ErrMsg As New ACI_Message_Box.ACIMsgBox
        Dim reportText As String
        Dim startpos As Integer, temp_string As String
        Dim keyword As String
        Dim linkstrpos As Integer
        Dim ly As Integer
        Dim lx As Integer
        Dim flowedit As Integer

        Dim ds As New DataSet()

        Dim indx As Integer

        ' A blank first template means there is nothing to fill, so this returns before the cursor
        ' is changed and callers get an empty path.
        If Trim(SharedData.ReportTemplates(0)) = "" Then
            BuildReportPdf = ""
            Exit Function
        End If

        ' show the wait cursor
        Me.Cursor = Cursors.WaitCursor
        ' reportText holds the whole rich-text template, filled in place, until it is converted to
        ' PDF at the end.
        reportText = SharedData.ReportTemplates(0)
        ' Typed fields are cut to 42 characters before escaping, so an escape backslash is never
        ' separated from the character it escapes; shorter text passes through unchanged.
        temp_string = EscapeRtf(Strings.Left(txtProjName.Text, 42))
        keyword = "[PROJ_NAME]"
        ' Every token below follows this pattern. IndexOf gives -1 when the token is missing, and
        ' only a positive hit is replaced. Any other result resets startpos to 0, so the next
        ' search covers the whole template. After a hit, startpos points at the inserted value and
        ' the next token is looked for from there, which is why the template's token order
        ' matters.
        startpos = reportText.IndexOf(keyword, 0)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        temp_string = txtFileID.Text
        keyword = "[TRACKING_NUM]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        temp_string = EscapeRtf(Strings.Left(txtCustomer.Text, 42))
        keyword = "[CUSTOMER]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' SelectedIndex is written as a plain number, so the fourth entry gives "3". Index 0 and
        ' -1 (nothing selected) both give "N/A".
        If cmbCasesSet.SelectedIndex > 0 Then
            temp_string = cmbCasesSet.SelectedIndex
        Else
            temp_string = "N/A"
        End If
        keyword = "[CASE#]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        temp_string = Strings.Left(txtProjMgr.Text, 42)
        keyword = "[SALES_PERSON]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        temp_string = EscapeRtf(Strings.Left(txtProjName.Text, 42))
        keyword = "[SITE_LOC]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        temp_string = Strings.Left(txtPackager.Text, 42)
        keyword = "[PACKAGER]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' The date and time use the current culture's short formats, taken at the moment the
        ' report is built.
        temp_string = DateTime.Now.ToShortDateString
        keyword = "[DATE]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        temp_string = DateTime.Now.ToShortTimeString
        keyword = "[TIME]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        'Query to get information based on the current frame. (i.e. RODLOADS!!!)
        Dim strSql As String = "SELECT Frames.FrameName, Frames.MaxLoad, Frames.Stroke, Frames.MaxSpeed, Frames.RodDiam, Frames.RLCompression, Frames.RLTension, Frames.RLCombined " & _
                                "FROM Frames " & _
                                "WHERE Frames.FrameID = ?"
        ' OleDb binds the ? placeholder by position, so the "@FrameID" name is only a label and
        ' the single value fills the one placeholder.
        Dim databaseReader As System.Data.OleDb.OleDbDataAdapter
        ' Fill opens SharedData.Database itself when the connection is closed and returns it to
        ' that state, so no explicit open is needed here.
        databaseReader = New System.Data.OleDb.OleDbDataAdapter(strSql, SharedData.Database)
        ' The frame selected in the project's frame spec decides every frame and rod-load value in
        ' the report.
        databaseReader.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)

        'Attempt to retrieve the data into the DataTable.
        databaseReader.Fill(ds, "Results")

        ' frame/crosshead
        temp_string = ds.Tables("Results").Rows(0).Item(0)
        ' Columns are read by position: 0 is FrameName here, and later 1, 5, 6 and 7 are MaxLoad,
        ' RLCompression, RLTension and RLCombined. The SELECT list must keep this order.
        keyword = "[FRAME]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Flow is converted from MMscfd into the unit in ReportFlowUnit and shown with two decimals,
        ' e.g. 12.345 gives "12.35" and 0.5 gives "0.50".
        temp_string = Format(ucPerfFlow.Convert(ucPerfFlow.ReturnValue, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", SharedData.ReportFlowUnit), "########0.00")
        ' The unit name is appended after a space, then a ³ or ² in it is rewritten as RTF
        ' superscript control words; for example "m³" becomes "m\super 3 \nosupersub". Only one
        ' kind is rewritten: when ³ is present, a ² stays as it is.
        temp_string = temp_string + " " + SharedData.ReportFlowUnit
        If (temp_string.Contains("³") Or temp_string.Contains("²")) Then
            indx = temp_string.IndexOf("³")
            If indx <> -1 Then
                temp_string = temp_string.Replace("³", "\super 3 \nosupersub")
            Else
                temp_string = temp_string.Replace("²", "\super 2 \nosupersub")
            End If
        End If
        keyword = "[FLOW]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' flowedit keeps the [FLOW] position so that [RLOAD] is searched from there and not from
        ' the last performance token. This lets [RLOAD] sit anywhere after [FLOW], even before
        ' [LOAD] or [ACFM].
        flowedit = startpos

        ' Power is converted from HP into the unit in ReportPowerUnit and shown with one decimal.
        temp_string = Format(ucPerfFlow.Convert(ucPerfLoad.ReturnValue, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit), "########0.0") + " " + SharedData.ReportPowerUnit
        keyword = "[LOAD]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Speed is inserted as the control's display text, with no conversion or reformatting.
        temp_string = ucPerfSpeed.DisplayValue
        keyword = "[RPM]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' The auxiliary driver load gets the same HP conversion and one-decimal format as [LOAD].
        temp_string = Format(ucPerfFlow.Convert(ucDriverAuxLoad.ReturnValue, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit), "########0.0") + " " + SharedData.ReportPowerUnit
        keyword = "[AUXLOAD]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' A checked box gives "Lubed" and an unchecked box gives "Non-Lubed"; both fill the
        ' [NONLUBED] token.
        If chkIsLubed.Checked Then
            temp_string = "Lubed"
        Else
            temp_string = "Non-Lubed"
        End If
        keyword = "[NONLUBED]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Only the first throw decides the distance-piece text: 0 gives "Type 1/A", 3 gives "Type
        ' 3/D", and any other value gives an empty string, which still removes the token.
        Select Case SharedData.Project.Throws(1).DistancePieceType
            Case 0
                temp_string = "Type 1/A"
            Case 3
                temp_string = "Type 3/D"
            Case Else
                temp_string = ""
        End Select
        keyword = "[DP]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' The actual-flow label is inserted exactly as the form displays it.
        temp_string = lblPerfUnitActualFlow.Text
        keyword = "[ACFM]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' MaxLoad from the frame row is converted as power from HP into ReportPowerUnit's unit.
        temp_string = Format(ucPerfFlow.Convert(CSng(ds.Tables("Results").Rows(0).Item(1)), UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit), "######0.0") + " " + SharedData.ReportPowerUnit
        keyword = "[RLOAD]"
        ' The search starts from the [FLOW] position saved in flowedit, not from [ACFM], so this
        ' is where the frame block begins.
        startpos = reportText.IndexOf(keyword, flowedit)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' flowedit now holds the position of [RLOAD], or 0 when it was missing, and the driver
        ' block searches for [DTYPE] from there.
        flowedit = startpos

        ' stroke
        temp_string = Format(ucPerfFlow.Convert(SharedData.GetStroke(), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.ReportLengthUnit), "######0.00") + " " + SharedData.ReportLengthUnit
        ' The stroke comes from SharedData.GetStroke, not from the Stroke column. It is converted
        ' from inches and shown with two decimals.
        keyword = "[STROKE]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Max speed is printed through CStr, with no unit, conversion or rounding.
        temp_string = CStr(SharedData.GetMaxSpeed())
        keyword = "[RSPEED]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' rod diameter
        temp_string = Format(ucPerfFlow.Convert(SharedData.GetRodDiameter(), UnitConversion.UnitTypeEnum.TypeDistance, "in", SharedData.ReportLengthUnit), "######0.000") + " " + SharedData.ReportLengthUnit
        ' The rod diameter is converted from inches with three decimals, so a converted 1.5 prints
        ' "1.500".
        keyword = "[RODDIAM]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' rod load compressive
        temp_string = Format(ucPerfFlow.Convert(CSng(ds.Tables("Results").Rows(0).Item(5)), UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.ReportForceUnit), "######0.00") + " " + SharedData.ReportForceUnit
        ' The rod loads are converted from lbf into ReportForceUnit's unit with two decimals.
        keyword = "[RLCOMP]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' rod load tension
        temp_string = Format(ucPerfFlow.Convert(CSng(ds.Tables("Results").Rows(0).Item(6)), UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.ReportForceUnit), "######0.00") + " " + SharedData.ReportForceUnit
        keyword = "[RLTENS]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        'Total RL
        temp_string = Format(ucPerfFlow.Convert(CSng(ds.Tables("Results").Rows(0).Item(7)), UnitConversion.UnitTypeEnum.TypeForce, "lbf", SharedData.ReportForceUnit), "######0.00") + " " + SharedData.ReportForceUnit
        keyword = "[RLTOTAL]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' driver data
        With SharedData.Project.CurrentDriver
            ' When either .RatedPower or .RatedSpeed is zero, the driver shows as "None Selected".
            ' Every other driver token is then replaced with an empty string, so no raw token is
            ' left in the page.
            If .RatedPower = 0 Or .RatedSpeed = 0 Then
                temp_string = "None Selected"
                keyword = "[DTYPE]"
                ' Both branches search for [DTYPE] from flowedit, the [RLOAD] spot, so the driver
                ' block may sit anywhere after [RLOAD].
                startpos = reportText.IndexOf(keyword, flowedit)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                ' Both branches move flowedit to [DTYPE], so [ELEV] after the With block is
                ' searched from the start of the driver block whichever branch ran.
                flowedit = startpos
                temp_string = ""
                keyword = "[DMAN]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                temp_string = ""
                keyword = "[DMODEL]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                temp_string = ""
                keyword = "[DRLOAD]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                temp_string = ""
                keyword = "[DRSPEED]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                temp_string = ""
                keyword = "[MAXPOWER]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                temp_string = ""
                keyword = "[DDERATE]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

            Else

                ' driver type
                If .IsEnabled Then
                    ' IsEnabled selects "Motor"; otherwise the driver is reported as "Engine".
                    temp_string = "Motor"
                Else
                    temp_string = "Engine"
                End If
                keyword = "[DTYPE]"
                startpos = reportText.IndexOf(keyword, flowedit)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If
                flowedit = startpos

                ' driver manufacturer
                temp_string = .Oem
                keyword = "[DMAN]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                ' driver model
                temp_string = .Model
                keyword = "[DMODEL]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                ' horsepower
                temp_string = Format(ucPerfFlow.Convert(.RatedPower, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit), "########0.0") + " " + SharedData.ReportPowerUnit
                ' .RatedPower is shown as power converted from HP; .RatedSpeed is shown below as
                ' the speed, unconverted.
                keyword = "[DRLOAD]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                ' rpm
                temp_string = .RatedSpeed
                ' RatedSpeed is converted to text by the implicit assignment, without a unit or
                ' fixed format.
                keyword = "[DRSPEED]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                ' max power
                temp_string = Format(ucPerfFlow.Convert(ucPerfMaxLoad.ReturnValue, UnitConversion.UnitTypeEnum.TypePower, "HP", SharedData.ReportPowerUnit), "#####0.0") + " " + SharedData.ReportPowerUnit
                ' Max power is read from the ucPerfMaxLoad control, not from the driver object,
                ' and converted from HP like the other power values.
                keyword = "[MAXPOWER]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If

                ' driver derate
                If .TableRows <= 0 Then
                    ' A TableRows count of zero or less is reported as a "Fixed" derate, and any
                    ' positive count as "Varies".
                    temp_string = "Fixed"
                Else
                    temp_string = "Varies"
                End If
                keyword = "[DDERATE]"
                startpos = reportText.IndexOf(keyword, startpos)
                If startpos > 0 Then
                    reportText = reportText.Remove(startpos, keyword.Length())
                    reportText = reportText.Insert(startpos, temp_string)
                Else
                    startpos = 0
                End If
            End If
        End With

        ' elevation
        temp_string = ucElevation.ActualText + " " + ucElevation.DisplayUnit
        keyword = "[ELEV]"
        ' Elevation is printed in the control's own text and display unit, with no report-unit
        ' conversion. It is searched from the [DTYPE] position, and flowedit then moves to [ELEV].
        startpos = reportText.IndexOf(keyword, flowedit)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If
        flowedit = startpos

        ' atmospheric pressure
        temp_string = Format(ucPerfFlow.Convert(ucAtmPress.ReturnValue, UnitConversion.UnitTypeEnum.TypeAbsPressure, "psiA", SharedData.ReportAbsPressureUnit), "#####0.00") + " " + SharedData.ReportAbsPressureUnit
        ' Atmospheric pressure is converted from psiA into the report's absolute-pressure unit,
        ' with two decimals.
        keyword = "[ATMPRESS]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' ambient temperature
        temp_string = Format(ucPerfFlow.Convert(ucAmbientTemp.ReturnValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", SharedData.ReportTemperatureUnit), "#####0.00") + " " + SharedData.ReportTemperatureUnit
        If temp_string.Contains("°") Then
            temp_string = temp_string.Replace("°", "\super \u176 \nosupersub")
        End If
        keyword = "[AMBIENT]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' gas analysis method
        temp_string = Strings.Left(cmbGasMethod.Text, 7)
        ' Only the first 7 characters of the gas-method text are kept.
        keyword = "[GASMETHOD]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' base temperature
        temp_string = Format(ucPerfFlow.Convert(ucTempBase.ReturnValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", SharedData.ReportTemperatureUnit), "#####0.00") + " " + SharedData.ReportTemperatureUnit
        If temp_string.Contains("°") Then
            temp_string = temp_string.Replace("°", "\super \u176 \nosupersub")
        End If
        keyword = "[TBASE]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' base pressure
        temp_string = Format(ucPerfFlow.Convert(ucPressBase.ReturnValue, UnitConversion.UnitTypeEnum.TypeAbsPressure, "psiA", SharedData.ReportAbsPressureUnit), "#####0.00") + " " + SharedData.ReportAbsPressureUnit
        keyword = "[PBASE]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If


        ' application type
        temp_string = Strings.Left(cmbAppType.Text, 16)
        ' Only the first 16 characters of the application-type text are kept.
        keyword = "[TYPE]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Project errors
        temp_string = txtErrorsFound.Text
        ' The loop stops at the first throw in blow-thru mode, so that warning is prefixed at most
        ' once, however many throws qualify.
        For row = 1 To SharedData.KernelControl.NumberOfThrows
            If IsBlowThruMode(row) Then
                temp_string = "TorreBex must approve BlowThru Modes, " + temp_string
                Exit For
            End If
        Next
        ' This prefix is added after the blow-thru prefix, so when both apply this warning comes
        ' first.
        If lblMinRPMWarn.Visible Then
            temp_string = "TorreBex must approve gas being compressed, " + temp_string
        End If
        ' The prefixes are added before the cut, so they survive it. A 200-character result keeps
        ' its first 145 characters plus "...", 148 characters in all.
        If Len(temp_string) > 145 Then
            temp_string = Strings.Left(temp_string, 145) & "..."
        End If
        keyword = "[ERRORS]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Project Notes
        temp_string = txtProjNotes.Text
        ' CR becomes a space and LF is dropped, so each CRLF line break becomes a single space and
        ' the notes stay on one line.
        temp_string = temp_string.Replace(vbCr, " ")
        temp_string = temp_string.Replace(vbLf, "")
        If Len(temp_string) > 145 Then
            temp_string = Strings.Left(temp_string, 145) & "..."
        End If
        ' Escaping after truncation keeps the cut from landing inside an escape pair. The escaped
        ' text can therefore be longer than 148 characters.
        temp_string = EscapeRtf(temp_string)
        keyword = "[PROJ_NOTES]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' unit translations
        linkstrpos = startpos
        temp_string = SharedData.ReportFlowUnit
        If (temp_string.Contains("³") Or temp_string.Contains("²")) Then
            indx = temp_string.IndexOf("³")
            If indx <> -1 Then
                temp_string = temp_string.Replace("³", "\super 3 \nosupersub")
            Else
                temp_string = temp_string.Replace("²", "\super 2 \nosupersub")
            End If
        End If
        keyword = "[uFLOW]"
        ' Unit tokens are filled with Replace, so every occurrence anywhere in the template is
        ' filled regardless of startpos, and a missing token changes nothing.
        reportText = reportText.Replace(keyword, temp_string)

        temp_string = SharedData.ReportPowerUnit
        keyword = "[uLOAD]"
        reportText = reportText.Replace(keyword, temp_string)

        temp_string = SharedData.ReportPressureUnit
        If (temp_string.Contains("³") Or temp_string.Contains("²")) Then
            indx = temp_string.IndexOf("³")
            If indx <> -1 Then
                temp_string = temp_string.Replace("³", "\super 3 \nosupersub")
            Else
                temp_string = temp_string.Replace("²", "\super 2 \nosupersub")
            End If
        End If
        keyword = "[uPRESS]"
        reportText = reportText.Replace(keyword, temp_string)

        temp_string = SharedData.ReportTemperatureUnit
        If temp_string.Contains("°") Then
            temp_string = temp_string.Replace("°", "\super \u176 \nosupersub")
        End If
        keyword = "[uTEMP]"
        reportText = reportText.Replace(keyword, temp_string)

        ' While _isDirty is set, the force unit token shows "%" instead of ReportForceUnit.
        If _isDirty Then
            temp_string = "%"
        Else
            temp_string = SharedData.ReportForceUnit
        End If
        keyword = "[uFORCE]"
        reportText = reportText.Replace(keyword, temp_string)
        temp_string = SharedData.ReportLengthUnit
        keyword = "[uLEN]"
        reportText = reportText.Replace(keyword, temp_string)

        ' [SS1] to [SS6] are located in turn, each search starting from the previous hit.
        ' ApplyStageTokens receives the stage number, that index and the text.
        For lx = 1 To 6
            linkstrpos = reportText.IndexOf("[SS" & lx & "]", linkstrpos)
            ApplyStageTokens(lx, linkstrpos, reportText)
        Next

        ' [1MODE] to [4MODE] are then located after the last stage token in the same way and
        ' handed to ApplyCylinderTokens.
        For ly = 1 To 4
            linkstrpos = reportText.IndexOf("[" & ly & "MODE]", linkstrpos)
            ApplyCylinderTokens(ly, linkstrpos, reportText)
        Next

        ' Logo
        temp_string = SharedData.SelectedEngine
        keyword = "[ARROWLOGO1]"
        ' The first logo token is searched from the template's start rather than from linkstrpos,
        ' and [PAGE] is then searched from the position where it was found.
        startpos = reportText.IndexOf(keyword, 0)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        End If

        ' Page
        temp_string = "Page " & Format(pageNumber, "") & " of " & Format(pageCount, "") & "\line Version: " & My.Application.Info.Version.ToString
        ' \line is the RTF line break, so page 2 of 3 reads "Page 2 of 3" with the version on the
        ' following line.
        startpos = reportText.IndexOf("[PAGE]", startpos)
        If startpos > 0 Then
            ' 6 is the length of "[PAGE]", which is removed before the page text is inserted.
            reportText = reportText.Remove(startpos, 6)
            reportText = reportText.Insert(startpos, temp_string)
        Else
            startpos = 0
        End If

        ' Logo
        temp_string = SharedData.SelectedEngine
        keyword = "[ARROWLOGO1]"
        ' A second [ARROWLOGO1] after [PAGE] gets the same engine text, and [ARROWLOGO2] after
        ' that gets EngineModel.
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        End If

        ' Logo
        temp_string = SharedData.EngineModel
        keyword = "[ARROWLOGO2]"
        startpos = reportText.IndexOf(keyword, startpos)
        If startpos > 0 Then
            reportText = reportText.Remove(startpos, keyword.Length())
            reportText = reportText.Insert(startpos, temp_string)
        End If

        Try
            'Generate random file name to temp directory.
            keyword = System.IO.Path.GetTempFileName
            ' GetTempFileName creates an empty file with a unique name. Only its base name is
            ' kept, the file is deleted and ".pdf" is added, which gives a unique PDF name in the
            ' temp folder.
            ID = System.IO.Path.GetFileNameWithoutExtension(keyword)
            System.IO.File.Delete(keyword)
            ID = ID + ".pdf"

            ' Add temp directory to file path
            ID = System.IO.Path.GetTempPath + ID

            'convert the rtf text to pdf and write it to the file.
            keyword = SharedData.Calculator.RpsConvertBuffer(reportText)
            ' The converted buffer is held in keyword and written to the path in ID. An exception
            ' from naming, converting or writing lands in the Catch.
            SharedData.Calculator.RpsWriteToFile(ID, keyword)

        Catch ex As Exception
            ' On failure the user sees the translated failure text followed by the exception
            ' message. The cursor is restored and an empty path is returned, the same result as
            ' the no-template case.
            Dim failureBox As New ACI_Message_Box.ACIMsgBox
            failureBox.Display(SharedData.Translations.GetString("sRptGenFail") & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "TorreBex Performance Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            Me.Cursor = Cursors.Default
            Return ""
        End Try

        ' Success also restores the cursor before the PDF path is returned.
        Me.Cursor = Cursors.Default
        Return ID


    End Function

    ''' <summary>
    ''' Typed text put into the RTF template: backslashes and braces are RTF control characters, so
    ''' each is escaped with a backslash.
    ''' </summary>
    Private Shared Function EscapeRtf(ByVal text As String) As String
        ' Backslashes must be doubled first; otherwise the backslashes added before the braces
        ' would be doubled too. For example "{a}\" becomes "\{a\}\\".
        Return text.Replace("\", "\\").Replace("{", "\{").Replace("}", "\}")
    End Function


#End Region


End Class
