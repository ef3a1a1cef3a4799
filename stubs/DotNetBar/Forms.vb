' Stand-in for the DotNetBar control library: the form base class, the style manager, toasts,
' desktop alerts, message boxes, tool tips and the focus highlighter.
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    Friend Module Markup
        ''' <summary>The text of a markup string as shown: line breaks for br, other tags dropped.</summary>
        Function Plain(text As String) As String
            If text Is Nothing Then Return ""
            text = Regex.Replace(text, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
            Return Net.WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", ""))
        End Function

        Function PlainFont(text As String, font As Font) As Font
            If text IsNot Nothing AndAlso text.Contains("<b>") Then Return New Font(font, FontStyle.Bold)
            Return font
        End Function

        ''' <summary>Five stars in a row, the first value of them filled.</summary>
        Sub DrawStars(g As Graphics, bounds As Rectangle, value As Integer)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim size = Math.Min(bounds.Height, bounds.Width \ 5)
            For i = 0 To 4
                Dim cx = bounds.X + i * size + size / 2.0F, cy = bounds.Y + bounds.Height / 2.0F
                Dim pts(9) As PointF
                For k = 0 To 9
                    Dim r = If(k Mod 2 = 0, size / 2.0F - 1, size / 5.0F)
                    Dim a = -Math.PI / 2 + k * Math.PI / 5
                    pts(k) = New PointF(CSng(cx + r * Math.Cos(a)), CSng(cy + r * Math.Sin(a)))
                Next
                If i < value Then g.FillPolygon(Brushes.Gold, pts)
                g.DrawPolygon(Pens.DarkGoldenrod, pts)
            Next
        End Sub
    End Module

    Public Class OfficeForm
        Inherits Form
        Public Property EnableGlass As Boolean

        Protected Overrides Sub OnLoad(e As EventArgs)
            StyleManager.Paint(Me)
            MyBase.OnLoad(e)
        End Sub
    End Class

    ''' <summary>Sets one colour style for all forms of the program.</summary>
    Public Class StyleManager
        Inherits Component
        Private Shared ReadOnly Colors As Color() = {
            Color.FromArgb(191, 219, 255), Color.FromArgb(221, 224, 231), Color.FromArgb(170, 170, 170),
            Color.FromArgb(200, 215, 235), Color.FromArgb(233, 237, 241), Color.FromArgb(207, 221, 238),
            Color.FromArgb(120, 120, 120), Color.FromArgb(221, 233, 245), Color.FromArgb(188, 199, 216),
            Color.FromArgb(255, 255, 255), Color.FromArgb(239, 239, 242), Color.FromArgb(45, 45, 48),
            Color.FromArgb(235, 235, 235), Color.FromArgb(250, 250, 250), Color.FromArgb(230, 240, 250)}
        Private Shared current As eStyle = eStyle.Office2016

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters

        Public Property ManagerStyle As eStyle
            Get
                Return current
            End Get
            Set(value As eStyle)
                current = value
                For Each f In Application.OpenForms.OfType(Of OfficeForm)().ToList()
                    Paint(f)
                Next
            End Set
        End Property

        Friend Shared Sub Paint(f As Form)
            Dim c = Colors(Math.Max(0, Math.Min(Colors.Length - 1, CInt(current))))
            f.BackColor = c
            f.ForeColor = If(c.GetBrightness() < 0.4, Color.White, Color.Black)
        End Sub
    End Class

    ''' <summary>A short message shown over a form, removed after a timeout.</summary>
    Public Class ToastNotification
        Public Shared Property CustomGlowColor As Color

        Public Shared Sub Show(parent As Control, text As String, position As eToastPosition)
            Show(parent, text, Nothing, 3000, eToastGlowColor.Blue, position)
        End Sub

        Public Shared Sub Show(parent As Control, text As String, image As Image, timeoutInterval As Integer, glowColor As eToastGlowColor, position As eToastPosition)
            Dim toast As New Label With {.Text = Plain(text), .Image = image, .ImageAlign = ContentAlignment.MiddleLeft,
                .AutoSize = True, .MaximumSize = New Size(Math.Max(100, parent.ClientSize.Width - 40), 0),
                .Padding = New Padding(If(image Is Nothing, 8, image.Width + 12), 8, 8, 8), .ForeColor = Color.White,
                .BackColor = {Color.FromArgb(40, 70, 150), Color.FromArgb(40, 120, 40), Color.FromArgb(160, 40, 40)}(glowColor)}
            parent.Controls.Add(toast)
            toast.Location = New Point((parent.ClientSize.Width - toast.Width) \ 2, parent.ClientSize.Height - toast.Height - 10)
            toast.BringToFront()
            Dim timer As New Timer With {.Interval = Math.Max(1, timeoutInterval)}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       toast.Dispose()
                                   End Sub
            timer.Start()
        End Sub
    End Class

    Public Class MessageBoxEx
        Public Shared Property EnableGlass As Boolean

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class SuperTooltipInfo
        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Me.HeaderText = headerText
            Me.BodyText = bodyText
        End Sub

        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor, headerVisible As Boolean, footerVisible As Boolean, customSize As Size)
            Me.New(headerText, footerText, bodyText, bodyImage, footerImage, color)
        End Sub

        Public Property HeaderText As String
        Public Property BodyText As String
    End Class

    ''' <summary>Caption and text as a control's tool tip.</summary>
    Public Class SuperTooltip
        Inherits Component
        Private ReadOnly tip As New ToolTip
        Public Property DefaultTooltipSettings As SuperTooltipInfo
        Public Property LicenseKey As String

        Public Sub SetSuperTooltip(control As Control, info As SuperTooltipInfo)
            tip.SetToolTip(control, info.HeaderText & vbCrLf & info.BodyText)
        End Sub
    End Class

    Public Class BalloonTip
        Inherits Component
        Private ReadOnly tip As New ToolTip With {.IsBalloon = True}
        Private ReadOnly captions As New Dictionary(Of Control, String)
        Public Property CaptionImage As Image
        Public Property ShowCloseButton As Boolean

        Public Sub SetBalloonCaption(control As Control, caption As String)
            captions(control) = caption
        End Sub

        Public Sub SetBalloonText(control As Control, text As String)
            Dim caption As String = Nothing
            captions.TryGetValue(control, caption)
            tip.SetToolTip(control, If(caption Is Nothing, text, caption & vbCrLf & text))
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls
    ''' <summary>A small top-most window in a corner of the screen that closes itself.</summary>
    Public Class DesktopAlert
        Public Shared Property AlertPosition As eAlertPosition
        Public Shared Property AlertColor As eDesktopAlertColor
        Public Shared Property AutoCloseTimeOut As Integer = 5
        Public Shared Property TextMarkupEnabled As Boolean

        Public Shared Sub Show(text As String, image As Image)
            Dim area = Screen.PrimaryScreen.WorkingArea
            Dim alert As New Form With {.FormBorderStyle = FormBorderStyle.None, .TopMost = True, .ShowInTaskbar = False,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 90),
                .BackColor = If(AlertColor = eDesktopAlertColor.Blue, Color.FromArgb(200, 220, 250), Color.FromArgb(255, 220, 170))}
            alert.Location = New Point(If(AlertPosition = eAlertPosition.TopLeft, area.Left + 10, area.Right - alert.Width - 10), area.Top + 10)
            alert.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10), .Image = image,
                .ImageAlign = ContentAlignment.TopLeft, .Text = If(TextMarkupEnabled, Plain(text), text)})
            Dim timer As New Timer With {.Interval = Math.Max(1, AutoCloseTimeOut * 1000)}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       alert.Close()
                                   End Sub
            alert.Show()
            timer.Start()
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Validator
    ''' <summary>Colours the focused control.</summary>
    Public Class Highlighter
        Inherits Component
        Public Property ContainerControl As Control
        Public Property FocusHighlightColor As eHighlightColor
        Public Property LicenseKey As String

        Public Sub SetHighlightOnFocus(control As Control, value As Boolean)
            If Not value Then Return
            Dim normal = control.BackColor
            AddHandler control.Enter, Sub() control.BackColor = Color.LightYellow
            AddHandler control.Leave, Sub() control.BackColor = normal
        End Sub
    End Class
End Namespace
