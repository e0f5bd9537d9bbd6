' Stand-in for the UnitConversion library (which cannot be had): the UnitConvert input control, a
' number box with a units drop-down and an optional slider, and its Convert function. Written from
' its callers in src/.
Namespace Global.UnitConversion

    ''' <summary>
    ''' Holds one quantity of kind DisplayUnitType. ReturnValue is it in ReturnUnit (the program's
    ''' base unit), DisplayValue is it in DisplayUnit (the unit shown). Min and Max are in ReturnUnit.
    ''' Properties may be set in any order (designer code sets them alphabetically): none of them
    ''' clamps or resets another. No message boxes are ever shown.
    ''' </summary>
    Public Class UnitConvert
        Inherits UserControl

        ''' <summary>Enter was pressed in the number box (after the typed value was taken).</summary>
        Public Event EnterKeyPressed(ByVal sender As Object)
        ''' <summary>The user changed the number, by typing or with the slider.</summary>
        Public Event TextAltered(ByVal sender As Object)
        ''' <summary>DisplayUnit changed (by the user or by code); PreviousUnit holds the old one.</summary>
        Public Event UnitsChanged(ByVal sender As Object)
        ''' <summary>The user moved the slider.</summary>
        Public Event SliderbarAdjusted(ByVal sender As Object)

        ' A text box that keeps Enter for itself instead of letting the form's AcceptButton have it.
        Private Class NumberBox
            Inherits TextBox
            Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
                If keyData = Keys.Return Then Return True
                Return MyBase.IsInputKey(keyData)
            End Function
        End Class

        Private ReadOnly txtValue As New NumberBox()
        Private ReadOnly cboUnits As New ComboBox()
        Private ReadOnly btnSlider As New Button()
        Private sliderDrop As ToolStripDropDown
        Private slider As HScrollBar
        Private tip As ToolTip

        Private mReturnValue As Single
        Private mReturnUnit As String = ""
        Private mDisplayUnit As String = ""
        Private mPreviousUnit As String = ""
        Private mUnitType As UnitTypeEnum = UnitTypeEnum.TypeDistances
        Private mMin As Single = 0
        Private mMax As Single = 100
        Private mFormatNumber As String = "######0.00"
        Private mTextBoxWidth As Long = 65
        Private mHideSlider As Boolean
        Private mHideRightSide As Boolean
        Private mShowOnlyUnits As Boolean
        Private mLockUnits As Boolean
        Private mRedraw As Boolean = True
        Private mUnitsBackColor As Color = Color.White
        Private mLockedUnitBackColor As Color = Color.SandyBrown
        Private mScrollBarMin As Integer = 0
        Private mScrollBarMax As Integer = 10099
        Private mScrollBarSmallChange As Integer = 10
        Private mScrollBarLargeChange As Integer = 100
        Private mAtmPressure As Single = 14.696!
        ' True while the control itself writes the text box or the drop-down.
        Private updating As Boolean

        Public Sub New()
            txtValue.TextAlign = HorizontalAlignment.Right
            txtValue.BorderStyle = BorderStyle.FixedSingle
            cboUnits.DropDownStyle = ComboBoxStyle.DropDownList
            cboUnits.BackColor = mUnitsBackColor
            btnSlider.TabStop = False
            btnSlider.FlatStyle = FlatStyle.Flat
            btnSlider.FlatAppearance.BorderSize = 1
            Controls.Add(txtValue)
            Controls.Add(btnSlider)
            Controls.Add(cboUnits)
            AddHandler txtValue.TextChanged, AddressOf OnValueTyped
            AddHandler txtValue.KeyDown, AddressOf OnValueKeyDown
            AddHandler txtValue.Leave, AddressOf OnValueLeave
            AddHandler txtValue.MouseEnter, AddressOf OnValueMouseEnter
            AddHandler cboUnits.SelectedIndexChanged, AddressOf OnUnitPicked
            AddHandler btnSlider.Click, AddressOf OnSliderButton
            AddHandler btnSlider.Paint, AddressOf OnSliderButtonPaint
            Size = New Size(130, 21)
            ShowValue()
        End Sub

#Region "Value and units"

        ''' <summary>The quantity in ReturnUnit. Setting it never clamps and raises no event.</summary>
        Public Property ReturnValue() As Single
            Get
                Return mReturnValue
            End Get
            Set(ByVal value As Single)
                mReturnValue = value
                ShowValue()
            End Set
        End Property

        ''' <summary>The program's base unit for this quantity.</summary>
        Public Property ReturnUnit() As String
            Get
                Return mReturnUnit
            End Get
            Set(ByVal value As String)
                mReturnUnit = If(value, "")
                ShowValue()
            End Set
        End Property

        ''' <summary>The quantity in DisplayUnit.</summary>
        Public Property DisplayValue() As Single
            Get
                Return Convert(mReturnValue, mUnitType, mReturnUnit, mDisplayUnit)
            End Get
            Set(ByVal value As Single)
                mReturnValue = Convert(value, mUnitType, mDisplayUnit, mReturnUnit)
                ShowValue()
            End Set
        End Property

        ''' <summary>
        ''' The unit shown. Changing it keeps ReturnValue, shows the value in the new unit, remembers
        ''' the old unit in PreviousUnit and raises UnitsChanged.
        ''' </summary>
        Public Property DisplayUnit() As String
            Get
                Return mDisplayUnit
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                If value = mDisplayUnit Then Exit Property
                mPreviousUnit = mDisplayUnit
                mDisplayUnit = value
                SelectUnitInList()
                ShowValue()
                RaiseEvent UnitsChanged(Me)
            End Set
        End Property

        ''' <summary>DisplayUnit before its last change.</summary>
        Public ReadOnly Property PreviousUnit() As String
            Get
                Return mPreviousUnit
            End Get
        End Property

        ''' <summary>Kind of quantity; it decides the units offered. DisplayUnit is kept.</summary>
        Public Property DisplayUnitType() As UnitTypeEnum
            Get
                Return mUnitType
            End Get
            Set(ByVal value As UnitTypeEnum)
                mUnitType = value
                updating = True
                cboUnits.Items.Clear()
                cboUnits.Items.AddRange(UnitTables.UnitNames(value))
                updating = False
                SelectUnitInList()
                ShowValue()
            End Set
        End Property

        ''' <summary>The text shown in the number box.</summary>
        Public Property ActualText() As String
            Get
                Return txtValue.Text
            End Get
            Set(ByVal value As String)
                SetShownText(value)
                TakeTypedValue()
            End Set
        End Property

        ''' <summary>Visual Basic format string for the number shown, e.g. "######0.000".</summary>
        Public Property FormatNumber() As String
            Get
                Return mFormatNumber
            End Get
            Set(ByVal value As String)
                mFormatNumber = value
                ShowValue()
            End Set
        End Property

        ''' <summary>Lower end of the allowed range, in ReturnUnit.</summary>
        Public Property Min() As Single
            Get
                Return mMin
            End Get
            Set(ByVal value As Single)
                mMin = value
            End Set
        End Property

        ''' <summary>Upper end of the allowed range, in ReturnUnit.</summary>
        Public Property Max() As Single
            Get
                Return mMax
            End Get
            Set(ByVal value As Single)
                mMax = value
            End Set
        End Property

        ''' <summary>
        ''' When True, a typed value outside Min..Max widens the range; when False it is brought back
        ''' inside when the typing is finished (Enter or leaving the box).
        ''' </summary>
        Public Property AutoAdjustMinMax() As Boolean = True

        ''' <summary>No message boxes are shown in any case; kept for the designer code.</summary>
        Public Property SuppressMsgs() As Boolean = True

        ''' <summary>While False the number box is not rewritten.</summary>
        Public Property Redraw() As Boolean
            Get
                Return mRedraw
            End Get
            Set(ByVal value As Boolean)
                mRedraw = value
                ShowValue()
            End Set
        End Property

#End Region

#Region "Gas and atmosphere figures used by Convert"

        ''' <summary>Atmospheric pressure in psia, for gauge and absolute pressures.</summary>
        Public Property AtmPressure() As Single
            Get
                Return mAtmPressure
            End Get
            Set(ByVal value As Single)
                mAtmPressure = value
                ShowValue()
            End Set
        End Property

        ''' <summary>Pressure (psia) of a standard cubic foot.</summary>
        Public Property BasePressurePSIA() As Single = 14.696!
        ''' <summary>Temperature (deg R) of a standard cubic foot.</summary>
        Public Property BaseTemperatureR() As Single = 519.67!
        ''' <summary>Gas compressibility at base conditions.</summary>
        Public Property BaseZ() As Single = 0.9971!
        ''' <summary>Gas specific gravity (air = 1); gives the mole weight when MoleWeight is 0.</summary>
        Public Property SpecificGravity() As Single = 0.585!
        ''' <summary>Gas mole weight, for mass flow rates.</summary>
        Public Property MoleWeight() As Single = 16.94745!
        ''' <summary>Density in g/cm3 (kept for the callers).</summary>
        Public Property Density_g_cm3() As Single = 1.0!
        ''' <summary>Turns per inch of a variable-volume clearance pocket (read by the callers).</summary>
        Public Property TurnsPerInch() As Single = 8.0!

#End Region

#Region "Look"

        ''' <summary>Width of the number box; the units side takes the rest.</summary>
        Public Property TextBoxWidth() As Long
            Get
                Return mTextBoxWidth
            End Get
            Set(ByVal value As Long)
                mTextBoxWidth = value
                ArrangeParts()
            End Set
        End Property

        Public Property TextBoxBorderStyle() As BorderStyle
            Get
                Return txtValue.BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                txtValue.BorderStyle = value
            End Set
        End Property

        ''' <summary>Font of the number box and the units drop-down.</summary>
        Public Property ControlFont() As Font
            Get
                Return txtValue.Font
            End Get
            Set(ByVal value As Font)
                txtValue.Font = value
                cboUnits.Font = value
                ArrangeParts()
            End Set
        End Property

        Public Property TextBackColor() As Color
            Get
                Return txtValue.BackColor
            End Get
            Set(ByVal value As Color)
                txtValue.BackColor = value
            End Set
        End Property

        Public Property TextForeColor() As Color
            Get
                Return txtValue.ForeColor
            End Get
            Set(ByVal value As Color)
                txtValue.ForeColor = value
            End Set
        End Property

        Public Property UnitsBackColor() As Color
            Get
                Return mUnitsBackColor
            End Get
            Set(ByVal value As Color)
                mUnitsBackColor = value
                ShowUnitsLock()
            End Set
        End Property

        Public Property UnitsForeColor() As Color
            Get
                Return cboUnits.ForeColor
            End Get
            Set(ByVal value As Color)
                cboUnits.ForeColor = value
            End Set
        End Property

        ''' <summary>Back colour of the units drop-down while LockUnits is True.</summary>
        Public Property LockedUnitBackColor() As Color
            Get
                Return mLockedUnitBackColor
            End Get
            Set(ByVal value As Color)
                mLockedUnitBackColor = value
                ShowUnitsLock()
            End Set
        End Property

        ''' <summary>The number cannot be edited (nor moved with the slider).</summary>
        Public Property LockText() As Boolean
            Get
                Return txtValue.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Dim back As Color = txtValue.BackColor
                txtValue.ReadOnly = value
                txtValue.BackColor = back
                btnSlider.Enabled = Not value
            End Set
        End Property

        ''' <summary>The unit cannot be changed by the user.</summary>
        Public Property LockUnits() As Boolean
            Get
                Return mLockUnits
            End Get
            Set(ByVal value As Boolean)
                mLockUnits = value
                ShowUnitsLock()
            End Set
        End Property

        ''' <summary>Hide the slider button.</summary>
        Public Property HideSlider() As Boolean
            Get
                Return mHideSlider
            End Get
            Set(ByVal value As Boolean)
                mHideSlider = value
                ArrangeParts()
            End Set
        End Property

        ''' <summary>Hide the units side (drop-down and slider); the number box takes the whole width.</summary>
        Public Property HideRightSide() As Boolean
            Get
                Return mHideRightSide
            End Get
            Set(ByVal value As Boolean)
                mHideRightSide = value
                ArrangeParts()
            End Set
        End Property

        ''' <summary>Show only the units drop-down (a units selector).</summary>
        Public Property ShowOnlyUnits() As Boolean
            Get
                Return mShowOnlyUnits
            End Get
            Set(ByVal value As Boolean)
                mShowOnlyUnits = value
                ArrangeParts()
            End Set
        End Property

        ''' <summary>When False the number box shows the allowed range as a tool tip.</summary>
        Public Property HideTooltipOnTextbox() As Boolean

#End Region

#Region "Slider"

        ''' <summary>Slider positions ScrollBarMin..ScrollBarMax map linearly onto Min..Max.</summary>
        Public Property ScrollBarMin() As Integer
            Get
                Return mScrollBarMin
            End Get
            Set(ByVal value As Integer)
                mScrollBarMin = value
            End Set
        End Property

        Public Property ScrollBarMax() As Integer
            Get
                Return mScrollBarMax
            End Get
            Set(ByVal value As Integer)
                mScrollBarMax = value
            End Set
        End Property

        Public Property ScrollBarSmallChange() As Integer
            Get
                Return mScrollBarSmallChange
            End Get
            Set(ByVal value As Integer)
                mScrollBarSmallChange = value
            End Set
        End Property

        Public Property ScrollBarLargeChange() As Integer
            Get
                Return mScrollBarLargeChange
            End Get
            Set(ByVal value As Integer)
                mScrollBarLargeChange = value
            End Set
        End Property

        ' A scroll bar's thumb stops LargeChange - 1 short of Maximum, so the highest position a
        ' user can reach stands for Max.
        Private Function SliderTop() As Integer
            Dim top As Integer = mScrollBarMax - Math.Max(mScrollBarLargeChange, 1) + 1
            If top <= mScrollBarMin Then top = mScrollBarMax
            Return top
        End Function

        Private Sub OnSliderButton(ByVal sender As Object, ByVal e As EventArgs)
            If sliderDrop Is Nothing Then
                slider = New HScrollBar()
                AddHandler slider.Scroll, AddressOf OnSliderMoved
                Dim host As New ToolStripControlHost(slider)
                host.Margin = Padding.Empty
                host.Padding = Padding.Empty
                host.AutoSize = False
                sliderDrop = New ToolStripDropDown()
                sliderDrop.Padding = New Padding(2)
                sliderDrop.Items.Add(host)
            End If
            slider.Minimum = Math.Min(mScrollBarMin, mScrollBarMax)
            slider.Maximum = Math.Max(mScrollBarMin, mScrollBarMax)
            slider.SmallChange = Math.Max(mScrollBarSmallChange, 1)
            slider.LargeChange = Math.Max(mScrollBarLargeChange, 1)
            Dim span As Integer = SliderTop() - mScrollBarMin
            Dim position As Integer = mScrollBarMin
            If mMax <> mMin Then position = CInt(mScrollBarMin + (mReturnValue - mMin) / (mMax - mMin) * span)
            slider.Value = Math.Max(slider.Minimum, Math.Min(SliderTop(), position))
            sliderDrop.Items(0).Size = New Size(Math.Max(Width, 160), 18)
            sliderDrop.Show(Me, New Point(0, Height))
        End Sub

        Private Sub OnSliderMoved(ByVal sender As Object, ByVal e As ScrollEventArgs)
            Dim span As Integer = SliderTop() - mScrollBarMin
            If span = 0 Then Exit Sub
            Dim position As Integer = Math.Min(e.NewValue, SliderTop())
            mReturnValue = CSng(mMin + (position - mScrollBarMin) / span * (mMax - mMin))
            ShowValue()
            RaiseEvent SliderbarAdjusted(Me)
            RaiseEvent TextAltered(Me)
        End Sub

        Private Sub OnSliderButtonPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
            ' A small double-headed arrow: the slider opens below the control.
            Dim c As Point = New Point(btnSlider.Width \ 2, btnSlider.Height \ 2)
            Dim brush As Brush = If(btnSlider.Enabled, Brushes.Black, Brushes.Gray)
            e.Graphics.FillPolygon(brush, New Point() {New Point(c.X - 4, c.Y), New Point(c.X - 1, c.Y - 3), New Point(c.X - 1, c.Y + 3)})
            e.Graphics.FillPolygon(brush, New Point() {New Point(c.X + 4, c.Y), New Point(c.X + 1, c.Y - 3), New Point(c.X + 1, c.Y + 3)})
        End Sub

#End Region

#Region "Conversion"

        ''' <summary>
        ''' Converts value of the given kind from one unit to another (names compare
        ''' case-insensitively). Gauge pressures use AtmPressure; flow rates use the base pressure,
        ''' temperature and Z and the gas mole weight (or specific gravity). A unit name the kind
        ''' does not know leaves the value unchanged.
        ''' </summary>
        Public Function Convert(ByVal value As Single, ByVal unitType As UnitTypeEnum, ByVal fromUnit As String, ByVal toUnit As String) As Single
            Dim fromFactor, fromOffset, toFactor, toOffset As Double
            If String.Equals(If(fromUnit, "").Trim(), If(toUnit, "").Trim(), StringComparison.OrdinalIgnoreCase) Then Return value
            If Not UnitTables.TryGetScale(unitType, fromUnit, Me, fromFactor, fromOffset) Then Return value
            If Not UnitTables.TryGetScale(unitType, toUnit, Me, toFactor, toOffset) Then Return value
            If toFactor = 0 Then Return value
            Return CSng((value * fromFactor + fromOffset - toOffset) / toFactor)
        End Function

#End Region

#Region "Inner controls"

        ' Writes the value, in DisplayUnit and FormatNumber, into the number box.
        Private Sub ShowValue()
            If Not mRedraw Then Exit Sub
            Dim shown As Single = Convert(mReturnValue, mUnitType, mReturnUnit, mDisplayUnit)
            Dim text As String
            Try
                text = Strings.Format(shown, mFormatNumber)
            Catch ex As FormatException
                text = shown.ToString()
            End Try
            SetShownText(text)
        End Sub

        Private Sub SetShownText(ByVal text As String)
            updating = True
            txtValue.Text = text
            updating = False
        End Sub

        ' Reads the number box into the value; False when it holds no number.
        Private Function TakeTypedValue() As Boolean
            Dim typed As Double
            If Not Double.TryParse(txtValue.Text, typed) Then Return False
            mReturnValue = Convert(CSng(typed), mUnitType, mDisplayUnit, mReturnUnit)
            Return True
        End Function

        ' Typing is finished: fit the value to Min..Max and show it formatted.
        Private Sub FinishTyping()
            If txtValue.ReadOnly Then Exit Sub
            If TakeTypedValue() AndAlso mMin <= mMax Then
                If AutoAdjustMinMax Then
                    If mReturnValue < mMin Then mMin = mReturnValue
                    If mReturnValue > mMax Then mMax = mReturnValue
                Else
                    mReturnValue = Math.Max(mMin, Math.Min(mMax, mReturnValue))
                End If
            End If
            ShowValue()
        End Sub

        Private Sub OnValueTyped(ByVal sender As Object, ByVal e As EventArgs)
            If updating Then Exit Sub
            TakeTypedValue()
            RaiseEvent TextAltered(Me)
        End Sub

        Private Sub OnValueKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Return Then Exit Sub
            e.Handled = True
            e.SuppressKeyPress = True
            FinishTyping()
            RaiseEvent EnterKeyPressed(Me)
        End Sub

        Private Sub OnValueLeave(ByVal sender As Object, ByVal e As EventArgs)
            FinishTyping()
        End Sub

        Private Sub OnValueMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
            If HideTooltipOnTextbox Then
                If tip IsNot Nothing Then tip.SetToolTip(txtValue, "")
                Exit Sub
            End If
            If tip Is Nothing Then tip = New ToolTip()
            tip.SetToolTip(txtValue, Strings.Format(Convert(mMin, mUnitType, mReturnUnit, mDisplayUnit), mFormatNumber).Trim() & " .. " &
                                     Strings.Format(Convert(mMax, mUnitType, mReturnUnit, mDisplayUnit), mFormatNumber).Trim() & " " & mDisplayUnit)
        End Sub

        Private Sub OnUnitPicked(ByVal sender As Object, ByVal e As EventArgs)
            If updating OrElse cboUnits.SelectedIndex < 0 Then Exit Sub
            DisplayUnit = CStr(cboUnits.SelectedItem)
        End Sub

        ' Shows DisplayUnit in the drop-down, adding it when the list lacks it.
        Private Sub SelectUnitInList()
            updating = True
            Dim index As Integer = -1
            For i As Integer = 0 To cboUnits.Items.Count - 1
                If String.Equals(CStr(cboUnits.Items(i)), mDisplayUnit, StringComparison.OrdinalIgnoreCase) Then index = i
            Next
            If index < 0 AndAlso mDisplayUnit <> "" Then index = cboUnits.Items.Add(mDisplayUnit)
            cboUnits.SelectedIndex = index
            updating = False
        End Sub

        Private Sub ShowUnitsLock()
            cboUnits.Enabled = Not mLockUnits
            cboUnits.BackColor = If(mLockUnits, mLockedUnitBackColor, mUnitsBackColor)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ArrangeParts()
        End Sub

        ' Number box on the left (TextBoxWidth), then the slider button, then the units drop-down.
        Private Sub ArrangeParts()
            Dim w As Integer = Width
            Dim h As Integer = Height
            Dim showText As Boolean = Not mShowOnlyUnits
            Dim showUnits As Boolean = mShowOnlyUnits OrElse Not mHideRightSide
            Dim showSlider As Boolean = showText AndAlso showUnits AndAlso Not mHideSlider
            Dim left As Integer = 0
            txtValue.Visible = showText
            btnSlider.Visible = showSlider
            cboUnits.Visible = showUnits
            If showText Then
                Dim textWidth As Integer = CInt(If(showUnits, Math.Max(0, Math.Min(mTextBoxWidth, w)), w))
                txtValue.SetBounds(0, 0, textWidth, h)
                left = textWidth
            End If
            If showSlider Then
                btnSlider.SetBounds(left, 0, 12, h)
                left += 12
            End If
            If showUnits Then cboUnits.SetBounds(left, 0, Math.Max(0, w - left), h)
        End Sub

#End Region

    End Class

End Namespace
