' Stand-in for the DotNetBar control library: buttons, labels, panels, check boxes, text and
' number inputs, progress bar, symbol, rating stars and the analog clock, built on Windows Forms.
Imports DevComponents.DotNetBar.Controls

Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle

        ''' <summary>Draws attention: the button flashes a few times.</summary>
        Public Sub Pulse()
            Dim normal = BackColor, count = 0
            Dim flash As New Timer With {.Interval = 150}
            AddHandler flash.Tick, Sub()
                                       count += 1
                                       BackColor = If(count Mod 2 = 1, Color.Orange, normal)
                                       If count >= 6 Then flash.Dispose()
                                   End Sub
            flash.Start()
        End Sub
    End Class

    ''' <summary>A label that shows its markup text without the tags.</summary>
    Public Class LabelX
        Inherits Label
        Public Property BackgroundStyle As New ElementStyle
        Public Property TextAlignment As StringAlignment = StringAlignment.Near
        Public Property TextLineAlignment As StringAlignment = StringAlignment.Center
        Public Property WordWrap As Boolean

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using format As New StringFormat With {.Alignment = TextAlignment, .LineAlignment = TextLineAlignment}
                If Not WordWrap Then format.FormatFlags = StringFormatFlags.NoWrap
                Using brush As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                    e.Graphics.DrawString(Plain(Text), PlainFont(Text, Font), brush, ClientRectangle, format)
                End Using
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property Style As New ElementStyle

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            Using format As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                e.Graphics.DrawString(Plain(Text), PlainFont(Text, Font), SystemBrushes.ControlText, ClientRectangle, format)
            End Using
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class ReflectionLabel
        Inherits LabelX
    End Class

    ''' <summary>A framed panel with its caption above the controls it holds.</summary>
    Public Class GroupPanel
        Inherits GroupBox
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property Style As New ElementStyle
        Public Property StyleMouseDown As New ElementStyle
        Public Property StyleMouseOver As New ElementStyle

        Protected Overrides Sub OnCreateControl()
            For Each c As Control In Controls
                c.Top += 18
            Next
            MyBase.OnCreateControl()
        End Sub
    End Class

    ''' <summary>A check box; in radio-button style, checking it unchecks its radio siblings.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Public Property BackgroundStyle As New ElementStyle
        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnClick(e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked Then Return
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckBoxX)()
                    If other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>A text box that shows its watermark text while it is empty.</summary>
    Public Class TextBoxX
        Inherits TextBox
        Private ReadOnly watermark As New Label With {.ForeColor = SystemColors.GrayText, .BackColor = SystemColors.Window, .Location = New Point(1, 1), .AutoSize = True}
        Public Property Border As New ElementStyle
        Public Property DisabledBackColor As Color
        Public Property PreventEnterBeep As Boolean

        Public Sub New()
            Controls.Add(watermark)
            AddHandler watermark.Click, Sub() Focus()
        End Sub

        Public Property WatermarkText As String
            Get
                Return watermark.Text
            End Get
            Set(value As String)
                watermark.Text = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            watermark.Visible = TextLength = 0
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            watermark.Visible = False
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            watermark.Visible = TextLength = 0
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
        Public Property BackgroundStyle As New ElementStyle
    End Class

    ''' <summary>Draws its symbol character in its colour.</summary>
    Public Class SymbolBox
        Inherits Control
        Public Property BackgroundStyle As New ElementStyle
        Public Property Symbol As String
        Public Property SymbolColor As Color = Color.Black

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using f As New Font(Font.FontFamily, Math.Max(6, Math.Min(Width, Height) * 0.5F)), brush As New SolidBrush(SymbolColor)
                Using format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    e.Graphics.DrawString(Symbol, f, brush, ClientRectangle, format)
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>Five stars; a click, or a new value set in code, raises RatingChanged.</summary>
    Public Class RatingStar
        Inherits Control
        Private rating As Integer
        Public Event RatingChanged As EventHandler
        Public Property BackgroundStyle As New ElementStyle
        Public Property TextColor As Color

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property RatingValue As Integer
            Get
                Return rating
            End Get
            Set(value As Integer)
                If value = rating Then Return
                rating = value
                Invalidate()
                RaiseEvent RatingChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            RatingValue = Math.Max(1, Math.Min(5, e.X \ Math.Max(1, Width \ 5) + 1))
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            DrawStars(e.Graphics, ClientRectangle, rating)
        End Sub
    End Class

    Public Class ColorData
        Public Property BorderColor As Color
        Public Property BorderWidth As Single
        Public Property BrushAngle As Single
        Public Property BrushSBSScale As Single
        Public Property BrushType As eBrushTypes
        Public Property Color1 As Color
        Public Property Color2 As Color
    End Class

    Public Class ClockHandStyleData
        Public Property DrawOverCap As Boolean
        Public Property HandColor As New ColorData
        Public Property HandStyle As eHandStyles
        Public Property Length As Single
        Public Property Width As Single
    End Class

    Public Class ClockStyleData
        Public Property BezelColor As New ColorData
        Public Property CapColor As New ColorData
        Public Property CapSize As Single = 0.1F
        Public Property FaceColor As New ColorData
        Public Property GlassAngle As Integer
        Public Property HourHandStyle As New ClockHandStyleData With {.Length = 0.45F, .Width = 0.1F}
        Public Property LargeTickColor As New ColorData
        Public Property LargeTickWidth As Single = 0.02F
        Public Property MinuteHandStyle As New ClockHandStyleData With {.Length = 0.75F, .Width = 0.07F}
        Public Property NumberColor As Color
        Public Property NumberFont As Font
        Public Property SecondHandStyle As New ClockHandStyleData With {.Length = 0.9F, .Width = 0.01F}
        Public Property SmallTickColor As New ColorData
        Public Property SmallTickLength As Single = 0.03F
        Public Property SmallTickWidth As Single = 0.01F
        Public Property Style As eClockStyles
    End Class

    ''' <summary>An analog clock: face, ticks and hands for Value, kept at the current time in automatic mode.</summary>
    Public Class AnalogClockControl
        Inherits Control
        Private ReadOnly tick As New Timer With {.Interval = 1000}
        Private time As Date
        Private clockStyleValue As eClockStyles
        Private glass As Boolean
        Public Property ClockStyleData As New ClockStyleData
        Public Property TimeZone As String

        Public Sub New()
            DoubleBuffered = True
            AddHandler tick.Tick, Sub() Value = Now
        End Sub

        Public Property AutomaticMode As Boolean
            Get
                Return tick.Enabled
            End Get
            Set(value As Boolean)
                tick.Enabled = value
                If value Then Me.Value = Now
            End Set
        End Property

        Public Property Value As Date
            Get
                Return time
            End Get
            Set(value As Date)
                time = value
                Invalidate()
            End Set
        End Property

        Public Property ClockStyle As eClockStyles
            Get
                Return clockStyleValue
            End Get
            Set(value As eClockStyles)
                clockStyleValue = value
                Invalidate()
            End Set
        End Property

        Public Property ShowGlassOverlay As Boolean
            Get
                Return glass
            End Get
            Set(value As Boolean)
                glass = value
                Invalidate()
            End Set
        End Property

        Private Shared Function Look(face As Color, bezel As Color, hands As Color, second As Color) As ClockStyleData
            Dim c = Function(x As Color) New ColorData With {.Color1 = x, .Color2 = x}
            Dim data As New ClockStyleData With {.FaceColor = c(face), .BezelColor = c(bezel), .CapColor = c(hands),
                .LargeTickColor = c(hands), .SmallTickColor = c(hands)}
            data.HourHandStyle.HandColor = c(hands)
            data.MinuteHandStyle.HandColor = c(hands)
            data.SecondHandStyle.HandColor = c(second)
            Return data
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim s = ClockStyleData
            If ClockStyle = eClockStyles.Style1 Then s = Look(Color.White, Color.DimGray, Color.Black, Color.Red)
            If ClockStyle = eClockStyles.Style2 Then s = Look(Color.FromArgb(30, 40, 70), Color.Silver, Color.White, Color.Orange)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim d = Math.Min(Width, Height) - 2.0F, r = d / 2, cx = Width / 2.0F, cy = Height / 2.0F
            Using b As New SolidBrush(s.BezelColor.Color1)
                g.FillEllipse(b, cx - r, cy - r, d, d)
            End Using
            Dim face = r * 0.9F
            Using b As New Drawing2D.LinearGradientBrush(New RectangleF(cx - face, cy - face, 2 * face, 2 * face), s.FaceColor.Color1, If(s.FaceColor.Color2.IsEmpty, s.FaceColor.Color1, s.FaceColor.Color2), 90)
                g.FillEllipse(b, cx - face, cy - face, 2 * face, 2 * face)
            End Using
            For i = 0 To 59
                Dim large = i Mod 5 = 0, a = i * Math.PI / 30
                Dim inner = face * If(large, 0.85F, 1 - Math.Max(s.SmallTickLength, 0.05F))
                Using p As New Pen(If(large, s.LargeTickColor, s.SmallTickColor).Color1, Math.Max(1, face * If(large, s.LargeTickWidth * 2, s.SmallTickWidth)))
                    g.DrawLine(p, CSng(cx + inner * Math.Sin(a)), CSng(cy - inner * Math.Cos(a)), CSng(cx + face * 0.97 * Math.Sin(a)), CSng(cy - face * 0.97 * Math.Cos(a)))
                End Using
            Next
            Hand(g, s.HourHandStyle, (time.Hour Mod 12 + time.Minute / 60.0) / 12, cx, cy, face)
            Hand(g, s.MinuteHandStyle, (time.Minute + time.Second / 60.0) / 60, cx, cy, face)
            Dim cap = face * Math.Max(s.CapSize, 0.05F)
            Using b As New SolidBrush(s.CapColor.Color1)
                g.FillEllipse(b, cx - cap, cy - cap, 2 * cap, 2 * cap)
            End Using
            Hand(g, s.SecondHandStyle, time.Second / 60.0, cx, cy, face)
            If glass Then
                Using b As New SolidBrush(Color.FromArgb(70, Color.White))
                    g.FillEllipse(b, cx - face * 0.8F, cy - face * 0.95F, face * 1.6F, face)
                End Using
            End If
        End Sub

        Private Shared Sub Hand(g As Graphics, style As ClockHandStyleData, turn As Double, cx As Single, cy As Single, face As Single)
            Dim a = turn * 2 * Math.PI, len = face * style.Length
            Using p As New Pen(style.HandColor.Color1, Math.Max(1, face * style.Width * If(style.HandStyle = eHandStyles.Tapered, 0.5F, 1)))
                p.StartCap = Drawing2D.LineCap.Round
                p.EndCap = If(style.HandStyle = eHandStyles.Tapered, Drawing2D.LineCap.Triangle, Drawing2D.LineCap.Round)
                g.DrawLine(p, cx, cy, CSng(cx + len * Math.Sin(a)), CSng(cy - len * Math.Cos(a)))
            End Using
        End Sub
    End Class
End Namespace

Namespace DevComponents.Editors

    ''' <summary>A number box with up/down buttons; Text is the shown number and may be empty.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Public Property BackgroundStyle As New DotNetBar.ElementStyle
        Public Property ButtonFreeText As New DotNetBar.InputButtonSettings
        Public Property FocusHighlightEnabled As Boolean
        Public Property ShowUpDown As Boolean = True

        Public Sub New()
            Maximum = Integer.MaxValue
        End Sub

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        ' Value is the number that the field shows, also when its text was set in code.
        Public Shadows Property Value As Integer
            Get
                ValidateEditText()
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = value
            End Set
        End Property

        ' The text that is read never stands below MinValue, even while it is typed; an empty field
        ' stays empty.
        Public Overrides Property Text As String
            Get
                Dim typed As Integer
                If Integer.TryParse(MyBase.Text, typed) AndAlso typed < MinValue Then Return CStr(MinValue)
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        ' Nor is an emptied field filled in again from Value when it loses focus.
        Protected Overrides Sub ValidateEditText()
            If MyBase.Text <> "" Then MyBase.ValidateEditText()
        End Sub

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return CType(TextAlign, eHorizontalAlignment)
            End Get
            Set(value As eHorizontalAlignment)
                TextAlign = CType(value, HorizontalAlignment)
            End Set
        End Property
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>A time entry: once accepted (Enter or leaving the box), Text holds the time in the
    ''' long time pattern, as CStr(TimeOfDay) writes it. Text = "" clears it.</summary>
    Public Class DateTimeInput
        Inherits TextBox
        Implements ISupportInitialize
        Public Property AntiAlias As Boolean
        Public Property BackgroundStyle As New DotNetBar.ElementStyle
        Public Property ButtonClear As New DotNetBar.InputButtonSettings
        Public Property ButtonCustom As New DotNetBar.InputButtonSettings
        Public Property ButtonDropDown As New DotNetBar.InputButtonSettings
        Public Property FocusHighlightEnabled As Boolean
        Public Property Format As eDateTimePickerFormat
        Public Property IsPopupCalendarOpen As Boolean
        Public Property MonthCalendar As New DotNetBar.MonthCalendarSettings
        Public Property Style As DotNetBar.eDotNetBarStyle

        Private Sub Accept()
            Dim entered As Date
            If Date.TryParse(Text, entered) Then Text = entered.ToString("T")
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then Accept()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            Accept()
            MyBase.OnLeave(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
