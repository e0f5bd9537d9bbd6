' Shows a borderless-looking about window sized to the ArrowSplash resource and clipped to
' PictureBox1's rectangle, with the version and a date appended to the existing label text.
' Clicking the form, picture or labels, or pressing a key on the form, closes it; the link label
' and second picture open web pages.
Imports System.Reflection.Assembly
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Reflection

Public Class AboutForm

    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rect As New RectangleF(PictureBox1.Location.X, PictureBox1.Location.Y, PictureBox1.Width, PictureBox1.Height)
        ' This date is the assembly file's last write time on disk, not a build stamp.
        Dim PublishDate As String = (System.IO.File.GetLastWriteTime(System.Reflection.Assembly.GetExecutingAssembly.Location).ToShortDateString)

        Me.Width = EngineResources.ArrowSplash.Width
        Me.Height = EngineResources.ArrowSplash.Height

        ' The clip rectangle was taken before the resize, so anything outside PictureBox1's
        ' original bounds is neither drawn nor clickable.
        Dim _gp As GraphicsPath = New GraphicsPath(FillMode.Alternate)
        _gp.AddRectangle(rect)
        Dim _reg As Region = New Region(_gp)
        Me.Region = _reg


        'Formats labels
        lblVersion.Text = lblVersion.Text & " " & My.Application.Info.Version.ToString
        lblPublishDate.Text = lblPublishDate.Text & " " & PublishDate

        'center labels
        lblVersion.Location = New Point(CInt((Me.Width / 2) - 55), CInt((Me.Height / 2) + 80))
        ' Labels stack 22 pixels apart from the same left edge, Width/2 - 55; a 400-pixel-wide
        ' form puts them at x = 145.
        lblPublishDate.Location = New Point(CInt((Me.Width / 2) - 55), lblVersion.Location.Y + 22)
        LinkLabel1.Location = New Point(CInt((Me.Width / 2) - 55), lblPublishDate.Location.Y + 22)

        'center form
        Me.Top = CInt(My.Computer.Screen.WorkingArea.Height / 2 - (Me.Height / 2))
        Me.Left = CInt(My.Computer.Screen.WorkingArea.Width / 2 - (Me.Width / 2))

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, PictureBox1.Click, lblVersion.Click, lblPublishDate.Click
        Call Me.Close()
    End Sub

    Private Sub PictureBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Call Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' The label's own text is launched, so it must hold an address the shell can open.
            Process.Start(LinkLabel1.Text)
        Catch ex As Exception
            Dim msg As New ACI_Message_Box.ACIMsgBox
            ' Errors use the translated "sOk" string as the button caption.
            Call msg.Display("Failed to navigate to website: " & ex.Message, MsgBoxStyle.OkOnly, "Performance Analysis Software", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
        End Try
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Process.Start("http://www.vendor-site.example/")
    End Sub
End Class
