Public Class AutoSizeOptionsForm

    '=================================================================================
    '   frmAutoSizeOptions.Load()
    '
    '   When form loads, display auto-size options currently stored in the db.
    '
    '=================================================================================
    Private Sub AutoSizeOptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '=================================================================================
        '   Dimension variables
        '=================================================================================
        Dim i As Integer
        Dim strSQL As String

        Dim dsFrames As Data.DataSet
        '=================================================================================
        '   Load all packaged frames 
        '=================================================================================
        dsFrames = New DataSet
        strSQL = "SELECT Frames.FrameName FROM Frames WHERE Frames.Legacy = FALSE"
        Dim daFrames As New OleDb.OleDbDataAdapter(strSQL, SharedData.Database)
        daFrames.Fill(dsFrames, "Results")


        ' MawpMargin is a fraction; Accept writes every option back to the same field.
        With SharedData.Options
            '=================================================================================
            '   Set max compression ratio combo box. Note a '*' in the string value indicates
            '   that this is the default value for the specific parameter. For Auto-size
            '   purposes, entires with '*' are the values that are ACTUALLY used, not just
            '   default values.
            '=================================================================================
            Select Case .MaxRatioPerStage
                Case 1.25 : cmbMaxCRPerStg.SelectedIndex = 0
                Case 1.5 : cmbMaxCRPerStg.SelectedIndex = 1
                Case 2.0 : cmbMaxCRPerStg.SelectedIndex = 2
                Case 2.5 : cmbMaxCRPerStg.SelectedIndex = 3
                Case 3.0 : cmbMaxCRPerStg.SelectedIndex = 4
                Case 3.5 : cmbMaxCRPerStg.SelectedIndex = 5
                Case 4.0 : cmbMaxCRPerStg.SelectedIndex = 6
                Case 4.5 : cmbMaxCRPerStg.SelectedIndex = 7
                Case 5.0 : cmbMaxCRPerStg.SelectedIndex = 8
                Case 5.5 : cmbMaxCRPerStg.SelectedIndex = 9
                ' Any stored ratio not in the list falls back to index 6, the "4.00*" default
                ' entry.
                Case Else : cmbMaxCRPerStg.SelectedIndex = 6
            End Select

            '=================================================================================
            '   Set Review Frames combo box.
            '=================================================================================
            For i = 0 To dsFrames.Tables("Results").Rows.Count - 1
                ' Database frames are appended after the designer's "All Frames" entry, so index 0
                ' always stays "All Frames".
                cmbReviewFrames.Items.Add(dsFrames.Tables("Results").Rows(i).Item(0))
            Next

            '=================================================================================
            '   Find saved value for the specified frame to review and set the combobox value
            '   accordingly. If the saved value is not a standard frame, default to All
            '   Frames option.
            '=================================================================================
            For i = 0 To cmbReviewFrames.Items.Count - 1
                If .ReviewFrame = cmbReviewFrames.Items(i).ToString Then
                    cmbReviewFrames.SelectedIndex = i
                    Exit For
                End If
            Next

            ' After a For loop runs to the end without Exit For, i is Items.Count, so this fires
            ' only when no entry matched, including legacy frames, which are not loaded.
            If i > cmbReviewFrames.Items.Count - 1 Then cmbReviewFrames.SelectedIndex = 0

            '=================================================================================
            '   Set MAWP combo box. Note a '*' in the string value indicates
            '   that this is the default value for the specific parameter. For Auto-size
            '   purposes, entires with '*' are the values that are ACTUALLY used, not just
            '   default values.
            '=================================================================================
            Select Case CInt(Math.Round(.MawpMargin * 100))
                Case 100 : cmbMAWPs.SelectedIndex = 0
                Case 105 : cmbMAWPs.SelectedIndex = 1
                Case 110 : cmbMAWPs.SelectedIndex = 2
                Case 115 : cmbMAWPs.SelectedIndex = 3
                Case 120 : cmbMAWPs.SelectedIndex = 4
                Case 125 : cmbMAWPs.SelectedIndex = 5
                Case 150 : cmbMAWPs.SelectedIndex = 6
                Case 175 : cmbMAWPs.SelectedIndex = 7
                Case 200 : cmbMAWPs.SelectedIndex = 8
                ' MawpMargin is stored as a fraction, so 1.10 maps to 110 here; unmatched values
                ' fall back to the "110%*" default.
                Case Else : cmbMAWPs.SelectedIndex = 2
            End Select

            '=================================================================================
            '   Set remaining form check boxes
            '=================================================================================
            chkConsiderTandems.Checked = .ConsiderTandems
            chkShowIntermediates.Checked = .ShowIntermediates
            chkShowAllSolutions.Checked = .ShowAllSolutions

            ' StandardPackages is cleared on every load; only the standard-packages button sets it True.
            .StandardPackages = False
        End With
    End Sub

    '=================================================================================
    '   frmAutoSizeOptions.cmdAccept()
    '
    '=================================================================================
    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        'Dimension variables
        Dim strValue As String

        With SharedData.Options

            '=================================================================================
            '   Store auto-size options selected by user and clicking the accept button. Note
            '   a '*' in the string value indicates that this is the default value for the 
            '   specific parameter. For Auto-size purposes, entires with '*' are the values 
            '   that are ACTUALLY used, not just default values.
            '=================================================================================

            '   Max compression ratio
            If cmbMaxCRPerStg.Text.Contains("*") = True Then
                ' Drops the trailing default marker, so "4.00*" becomes "4.00" before parsing.
                strValue = Microsoft.VisualBasic.Left(cmbMaxCRPerStg.Text, cmbMaxCRPerStg.Text.Length - 1)
            Else
                strValue = cmbMaxCRPerStg.Text
            End If

            .MaxRatioPerStage = SharedData.ParseFloatOrZero(strValue)

            '   Discharge Temp Rise - set to zero to indicate we are not considering
            '   min temp rise in the automated sizing.
            .Columns = 0

            '   MAWP
            If cmbMAWPs.Text.Contains("*") = True Then
                strValue = Microsoft.VisualBasic.Left(cmbMAWPs.Text, cmbMAWPs.Text.Length - 1)
            Else
                strValue = cmbMAWPs.Text
            End If
            strValue = strValue.Replace("%", "")
            ' For example, "110%*" becomes "110%", then "110", then 1.10, matching the scale the
            ' load routine multiplies back by 100.
            .MawpMargin = SharedData.ParseFloatOrZero(strValue) / 100.0F

            .ConsiderTandems = chkConsiderTandems.Checked
            .ShowIntermediates = chkShowIntermediates.Checked
            .ShowAllSolutions = chkShowAllSolutions.Checked

            ' The display text is stored as is, so "All Frames" is saved literally and matched
            ' back to index 0 on the next load.
            .ReviewFrame = cmbReviewFrames.Text
            .StandardPackages = False

            ' Accept and the standard-packages button leave IsDirty False, while Cancel sets it
            ' True.
            SharedData.IsDirty = False
        End With
        
        Me.Close()
    End Sub

    '=================================================================================
    '   frmAutoSizeOptions.cmdCancel()
    '
    '=================================================================================
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        SharedData.IsDirty = True
        Me.Close()
    End Sub


    Private Sub CancelAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SharedData.IsDirty = True
        Me.Close()
    End Sub


    '=================================================================================
    '   frmAutoSizeOptions.cmdStdSizeConfig()
    '
    '=================================================================================
    Private Sub cmdStdConfigSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStdConfigSize.Click

        With SharedData.Options
            .StandardPackages = True
            ' Only the show-all-solutions choice is stored on this path; the other options keep
            ' their previously saved values, which matches the tooltips saying they are not
            ' considered for standard packages.
            .ShowAllSolutions = chkShowAllSolutions.Checked
            SharedData.IsDirty = False
        End With

        Me.Close()
    End Sub

End Class
