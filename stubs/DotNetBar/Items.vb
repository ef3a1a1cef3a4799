' Stand-in for the DotNetBar control library: the tool bar and its items (buttons with drop-downs
' and option groups, labels, rating stars, a running-progress indicator), built on ToolStrip.
Namespace DevComponents.DotNetBar

    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize
        Public Property AntiAlias As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BaseItem
        Inherits ToolStripMenuItem
        Public Property BeginGroup As Boolean

        Public Sub New()
            Padding = New Padding(2, 0, 2, 0)
        End Sub

        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(value As String)
                ToolTipText = value
            End Set
        End Property

        Public Property ItemAlignment As eItemAlignment
            Get
                Return If(Alignment = ToolStripItemAlignment.Right, eItemAlignment.Far, eItemAlignment.Near)
            End Get
            Set(value As eItemAlignment)
                Alignment = If(value = eItemAlignment.Far, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If BeginGroup AndAlso IsOnDropDown Then e.Graphics.DrawLine(Pens.Gray, 0, 0, Width, 0)
            If BeginGroup AndAlso Not IsOnDropDown Then e.Graphics.DrawLine(Pens.Gray, 0, 2, 0, Height - 2)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property OptionGroup As String = ""
        Private mark As String = ""

        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property

        ''' <summary>A small red mark with this text on the button; empty for none.</summary>
        Public Property NotificationMarkText As String
            Get
                Return mark
            End Get
            Set(value As String)
                mark = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>The checked state changes before Click is raised; in an option group a click checks.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            If Enabled AndAlso AutoCheckOnClick Then Checked = OptionGroup <> "" OrElse Not Checked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso OptionGroup <> "" AndAlso Owner IsNot Nothing Then
                For Each other In Owner.Items.OfType(Of ButtonItem)()
                    If other IsNot Me AndAlso other.OptionGroup = OptionGroup Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mark = "" Then Return
            Using f As New Font(SystemFonts.DefaultFont.FontFamily, 7)
                e.Graphics.FillEllipse(Brushes.Red, Width - 12, 0, 12, 12)
                TextRenderer.DrawText(e.Graphics, mark, f, New Rectangle(Width - 12, 0, 12, 12), Color.White)
            End Using
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public Property TextAlignment As StringAlignment

        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingRight As Integer
            Get
                Return Padding.Right
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, value, Padding.Bottom)
            End Set
        End Property
    End Class

    ''' <summary>Five stars; a click on one sets RatingValue, then Click is raised.</summary>
    Public Class RatingItem
        Inherits BaseItem
        Private rating As Integer
        Public Property BackgroundStyle As New ElementStyle

        Public Property RatingValue As Integer
            Get
                Return rating
            End Get
            Set(value As Integer)
                rating = value
                Invalidate()
            End Set
        End Property

        Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
            Return New Size(5 * 16 + 4, 20)
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            RatingValue = Math.Max(1, Math.Min(5, (Owner.PointToClient(Cursor.Position).X - Bounds.X - 2) \ 16 + 1))
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            DrawStars(e.Graphics, New Rectangle(2, 2, 5 * 16, Height - 4), rating)
        End Sub
    End Class

    ''' <summary>A turning indicator, drawn while visible and running.</summary>
    Public Class CircularProgressItem
        Inherits BaseItem
        Private ReadOnly spin As New Timer With {.Interval = 100}
        Private angle As Integer

        Public Sub New()
            AddHandler spin.Tick, Sub()
                                      angle = (angle + 30) Mod 360
                                      Invalidate()
                                  End Sub
        End Sub

        Public Property AnimationSpeed As Integer
            Get
                Return spin.Interval
            End Get
            Set(value As Integer)
                spin.Interval = Math.Max(1, value)
            End Set
        End Property

        Public Property IsRunning As Boolean
            Get
                Return spin.Enabled
            End Get
            Set(value As Boolean)
                spin.Enabled = value
                Invalidate()
            End Set
        End Property

        Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
            Return New Size(24, 22)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not IsRunning Then Return
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using p As New Pen(Color.SteelBlue, 3)
                e.Graphics.DrawArc(p, 4, 3, 16, 16, angle, 270)
            End Using
        End Sub
    End Class

End Namespace
