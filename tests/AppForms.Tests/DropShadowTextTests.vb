Public Class DropShadowTextTests

    <Fact>
    Public Sub DrawsTextOverItsShadowOnABitmap()
        Using bmp As New Bitmap(200, 50), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            Dim text As New DropShadowText()
            text.DrawText(g, New Rectangle(0, 0, 200, 50), "WWWW")
            Dim blue = 0, dark = 0
            For x = 0 To bmp.Width - 1
                For y = 0 To bmp.Height - 1
                    Dim c = bmp.GetPixel(x, y)
                    If c.B > 150 AndAlso c.R < 100 AndAlso c.G < 100 Then blue += 1
                    If c.B < 200 AndAlso c.R < 200 AndAlso Math.Abs(CInt(c.R) - CInt(c.B)) < 30 Then dark += 1
                Next
            Next
            Assert.True(blue > 20, "foreground text drawn")
            Assert.True(dark > 20, "shadow drawn")
        End Using
    End Sub

End Class
