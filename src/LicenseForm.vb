' Shows the license text, records acceptance in the current user's registry or ends the program on
' rejection, and prints the text over as many pages as it needs by trimming a shared buffer one
' page at a time.
Imports Microsoft.Win32
Public Class LicenseForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmLegal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtLegal.SelectionStart = 0
        txtLegal.SelectionLength = 0
        txtLegal.Select()
    End Sub

    Private Sub cmdReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReject.Click
        End
    End Sub

    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        ' The key must already exist, because OpenSubKey does not create it.
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\MiveRo\", True)
        key.SetValue("LicenseAccept", "1")
        key.Close()
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Printing works on a copy, so PrintPage can trim it without changing the text box.
        Private_Text = Me.txtLegal.Text
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub


    Dim Private_Text As String

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim numChars As Integer = 0
        Dim numLines As Integer = 0
        e.Graphics.MeasureString(Private_Text, Me.Font, e.MarginBounds.Size _
            , StringFormat.GenericTypographic, numChars, numLines)
        e.Graphics.DrawString(Private_Text, Me.Font, Brushes.Black, e.MarginBounds _
            , StringFormat.GenericTypographic)
        ' The characters that fit are dropped: with 1200 characters and 900 fitting, 300 remain
        ' and another page is requested.
        Private_Text = Private_Text.Substring(numChars)
        e.HasMorePages = Private_Text.Length > 0
    End Sub
End Class
