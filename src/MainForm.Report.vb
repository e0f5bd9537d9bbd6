Partial Public Class MainForm
    Inherits Form

    ' The last report written, offered by Save PDF.
    Private _reportPath As String = ""

    ''' <summary>
    ''' Replaces this stage's tokens in the report template: [SSn] becomes the stage heading, and
    ''' [SnRr] the value in row r of gridStgPerf for stage n. A stage the unit does not have
    ''' (its column hidden) gets empty text. template is ByRef, so the caller receives the edited
    ''' text.
    ''' </summary>
    Private Sub ApplyStageTokens(ByVal stageNum As Integer,
                                 ByVal startIndex As Integer,
                                 ByRef template As String)
        Dim hasStage As Boolean = gridStgPerf.Columns(stageNum).Visible
        Dim token As String = "[SS" & stageNum & "]"
        Dim toShow As String = If(hasStage, "\b Stage " & stageNum & "\b0", "")
        Dim position As Integer = template.IndexOf(token, startIndex)
        If position > 0 Then
            template = template.Remove(position, token.Length)
            template = template.Insert(position, toShow)
        End If
        For row As Integer = 0 To gridStgPerf.RowCount - 1
            toShow = If(hasStage, CStr(gridStgPerf.Item(stageNum, row).Value), "")
            token = "[S" & stageNum & "R" & row & "]"
            position = template.IndexOf(token, startIndex)
            If position > 0 Then
                template = template.Remove(position, token.Length)
                template = template.Insert(position, toShow)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the performance report of the current point and shows it on the reports tab.
    ''' </summary>
    Private Sub ShowReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuickPerfRpt.Click, cmdGenerateCurrOptPerfRpt.Click
        Dim path As String = BuildReportPdf(0)
        If path <> "" Then
            _reportPath = path
            tabMaster.SelectedTab = TabPage6
            WebBrowser1.Navigate(path)
        End If
    End Sub

    ''' <summary>
    ''' Saves a copy of the report under a name the user chooses, writing one first if none exists.
    ''' </summary>
    Private Sub cmdSavePDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSavePDF.Click
        If _reportPath = "" OrElse Not System.IO.File.Exists(_reportPath) Then _reportPath = BuildReportPdf(0)
        If _reportPath = "" Then Exit Sub
        SaveFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        SaveFileDialog1.DefaultExt = "pdf"
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            System.IO.File.Copy(_reportPath, SaveFileDialog1.FileName, True)
        End If
    End Sub
End Class
