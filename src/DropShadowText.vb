''' <summary>
''' Renders a string with a soft drop shadow onto a caller's Graphics. The properties hold the text,
''' font, brushes, alignment, margin and shadow settings, and the colour and alpha setters rebuild
''' the solid brushes they feed. DrawText renders the shadow at reduced size into a temporary bitmap
''' and stretches it back over the target area with bicubic interpolation, so it appears blurred and
''' displaced. It then draws the sharp foreground text on top, in a rectangle shrunk by the shadow
''' displacement and margin. The overloads that take text or shadow settings store them before
''' drawing, so they persist for later calls.
''' </summary>
Public Class DropShadowText
    ' Text to drop shadow and draw
    Private _Text As String = "Drop Shadow"

    ' Font text is drawn with
    Private _Font As Font = New Font("Arial", 10, FontStyle.Bold)

    ' Brush that the text is drawn with
    Private _ForeBrush As Brush = New SolidBrush(Color.Blue)

	'Foreground color
    Private _ForeColor As Color = Color.Blue

    ' Brush that the drop shadow is drawn with
    Private _ShadowBrush As Brush = New SolidBrush(Color.Black)

	'Shadow's color
    Private _ShadowColor As Color = Color.Black

    ' Alpha value of the shadow brush
    Private _ShadowAlpha As Integer = 128

    ' Used to specify alignment of area that the string is drawn in
    Private _DrawAlignment As StringFormat = New StringFormat()

    ' Text alignment within area that text is drawn in
    Private _Alignment As ContentAlignment = ContentAlignment.MiddleCenter

    ' Padding space that is left blank around the string
    Private _Padding As Padding

    ' The scale the text is drawn at. Generally when drawing shadow text in games,
    ' the shadow text is drawn smaller than the foreground text.
    Private _ShadowScale As Single = 2.0
 
    ' The position of the shadow in relation to the main text
    Private _ShadowOffset As PointF = New PointF(3, 3)

    Public Sub New()
        ' A new StringFormat starts with near alignment on both axes, so running the setter here
        ' is what makes the default middle-centre placement reach _DrawAlignment.
        Me.TextAlignment = ContentAlignment.MiddleCenter
        ' Builds the shadow brush from the default colour and alpha.
        Me.ShadowAlpha = Me._ShadowAlpha
    End Sub

    Public Property Text() As String
        Get
            Return Me._Text
        End Get
        Set(ByVal value As String)
            Me._Text = value
        End Set
    End Property

    Public Property TextFont() As Font
        Get
            Return Me._Font
        End Get

        Set(ByVal value As Font)
            Me._Font = value
        End Set
    End Property

    Public Property FillBrush() As Brush
        Get
            Return Me._ForeBrush
        End Get

        Set(ByVal value As Brush)
            Me._ForeBrush = value
        End Set
    End Property

    Public Property FillColor() As Color
        Get
            Return Me._ForeColor
        End Get
        Set(ByVal value As Color)
            Me._ForeColor = value
            ' Assigning a colour replaces any brush given through FillBrush with a solid one,
            ' while FillBrush assignments leave FillColor unchanged.
            Me._ForeBrush = New SolidBrush(value)
        End Set
    End Property

    Public Property ShadowBrush() As Brush
        Get
            Return Me._ShadowBrush
        End Get

        Set(ByVal value As Brush)
            Me._ShadowBrush = value
        End Set
    End Property

    Public Property ShadowColor() As Color
        Get
            Return Me._ShadowColor
        End Get
        Set(ByVal value As Color)
            Me._ShadowColor = value
            ' The current alpha is kept, so changing the colour does not make the shadow opaque.
            Me._ShadowBrush = New SolidBrush(Color.FromArgb(Me._ShadowAlpha, value))
        End Set
    End Property

    Public Property ShadowAlpha() As Integer
        Get
            Return Me._ShadowAlpha
        End Get
        Set(ByVal value As Integer)
            Me._ShadowAlpha = value
            ' The colour's own alpha is replaced by this value, and Color.FromArgb throws
            ' ArgumentException for values outside 0 to 255.
            Me._ShadowBrush = New SolidBrush(Color.FromArgb(value, Me._ShadowColor))
        End Set
    End Property

    Public Property TextAlignment() As ContentAlignment
        Get
            Return Me._Alignment
        End Get
        Set(ByVal value As ContentAlignment)
            Me._Alignment = value
            ' LineAlignment sets vertical placement: Bottom maps to Far, Middle to Center and Top
            ' to Near. A value outside the nine named alignments matches no case and leaves the
            ' previous settings.
            Select Case value
                Case ContentAlignment.BottomCenter, ContentAlignment.BottomLeft, ContentAlignment.BottomRight
                    Me._DrawAlignment.LineAlignment = StringAlignment.Far
                    Exit Select

                Case ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft, ContentAlignment.MiddleRight
                    Me._DrawAlignment.LineAlignment = StringAlignment.Center
                    Exit Select

                Case ContentAlignment.TopCenter, ContentAlignment.TopLeft, ContentAlignment.TopRight
                    Me._DrawAlignment.LineAlignment = StringAlignment.Near
                    Exit Select

            End Select

            ' Alignment sets horizontal placement: Left maps to Near, Center to Center and Right
            ' to Far.
            Select Case value
                Case ContentAlignment.BottomCenter, ContentAlignment.TopCenter, ContentAlignment.MiddleCenter
                    Me._DrawAlignment.Alignment = StringAlignment.Center
                    Exit Select

                Case ContentAlignment.BottomRight, ContentAlignment.MiddleRight, ContentAlignment.TopRight
                    Me._DrawAlignment.Alignment = StringAlignment.Far
                    Exit Select

                Case ContentAlignment.BottomLeft, ContentAlignment.MiddleLeft, ContentAlignment.TopLeft
                    Me._DrawAlignment.Alignment = StringAlignment.Near
                    Exit Select

            End Select
        End Set
    End Property

    Public Property Margin() As Padding
        Get
            Return Me._Padding
        End Get

        Set(ByVal value As Padding)
            Me._Padding = value
        End Set
    End Property

    Public Property Scale() As Single
        Get
            Return Me._ShadowScale
        End Get
        Set(ByVal value As Single)
            ' The shadow bitmap is the area divided by this factor, so larger values give a
            ' smaller, blurrier shadow and a larger displacement. Zero makes the size infinite,
            ' and CInt then throws OverflowException.
            Me._ShadowScale = value
        End Set
    End Property

    Public Property ShadowOffset() As PointF
        Get
            Return Me._ShadowOffset
        End Get
        Set(ByVal value As PointF)
            Me._ShadowOffset = value
        End Set
    End Property

    Public Sub SetShadowOffset(ByVal pX As Single, ByVal pY As Single)
        ' Offsets are measured in shadow-bitmap pixels, so on screen the shadow moves by the
        ' offset times Scale; for example, 3 at scale 2 moves it 6 pixels.
        Me._ShadowOffset = New PointF(pX, pY)
    End Sub

    Public Sub SetShadowOffset(ByVal pOffset As Single)
        Me._ShadowOffset = New PointF(pOffset, pOffset)
    End Sub

    Public Sub DrawText(ByVal pGraphics As Graphics, ByVal pArea As Rectangle, ByVal pText As String)
        ' The text is stored, so later two-argument calls draw it again.
        Me.Text = pText
        DrawText(pGraphics, pArea)
    End Sub

    Public Sub DrawText(ByVal pGraphics As Graphics, ByVal pArea As Rectangle, ByVal pText As String, ByVal pShadowScale As Single, ByVal pShadowOffset As PointF)
        Me.Text = pText
        Me.Scale = pShadowScale
        Me.ShadowOffset = pShadowOffset
        DrawText(pGraphics, pArea)
    End Sub

    Public Sub DrawText(ByVal pGraphics As Graphics, ByVal pArea As Rectangle)
        ' For example, a 200 by 100 area at scale 2 gives a 100 by 50 bitmap; CInt rounds halves
        ' to even, so 201 / 2 becomes 100.
        Using shadow As New Bitmap(CInt(pArea.Width / _ShadowScale), CInt(pArea.Height / _ShadowScale))

            Using g As Graphics = Graphics.FromImage(shadow)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' The matrix shrinks drawing by 1/scale and then shifts it by the offset in bitmap
                ' pixels.
                Dim shadowMatrix As New Drawing2D.Matrix((1 / _ShadowScale), 0, 0, (1 / _ShadowScale), _ShadowOffset.X, _ShadowOffset.Y)
                g.Transform = shadowMatrix

                ' The layout rectangle is in unscaled units and is reduced by offset times scale
                ' plus margin, so after shrinking and shifting it ends at the bitmap edge. With
                ' 200 by 100, scale 2, offset 3 and no margin it is 194 by 94, becoming 97 by 47
                ' at position 3,3.
                g.DrawString(Me._Text, Me._Font, Me._ShadowBrush, New Rectangle(0, 0, CInt(pArea.Width - (_ShadowOffset.X * _ShadowScale) - _Padding.Horizontal), CInt(pArea.Height - (_ShadowOffset.Y * _ShadowScale)) - _Padding.Vertical), Me._DrawAlignment)
            End Using

            ' pArea is a structure passed by value, so these changes stay local; the margin's Left
            ' and Top shift both the shadow image and the foreground.
            pArea.Offset(_Padding.Left, _Padding.Top)
            pGraphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            pGraphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            ' Stretching the small bitmap back to the full area size blurs the shadow.
            pGraphics.DrawImage(shadow, pArea, 0, 0, shadow.Width, shadow.Height, GraphicsUnit.Pixel)
            ' These sizes match the shadow's layout rectangle, so both layers wrap and align the
            ' text the same way, and the foreground sits offset times scale up and left of its
            ' shadow.
            pArea.Width = CInt(pArea.Width - (_ShadowOffset.X * _ShadowScale) - _Padding.Horizontal)
            pArea.Height = CInt((pArea.Height - (_ShadowOffset.Y * _ShadowScale)) - _Padding.Vertical)
            pGraphics.DrawString(Me._Text, Me._Font, Me._ForeBrush, pArea, Me._DrawAlignment)
        End Using
    End Sub
End Class
