<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits DevComponents.DotNetBar.OfficeForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ClockHandStyleData1 As DevComponents.DotNetBar.Controls.ClockHandStyleData
        Dim ClockHandStyleData2 As DevComponents.DotNetBar.Controls.ClockHandStyleData
        Dim ClockHandStyleData3 As DevComponents.DotNetBar.Controls.ClockHandStyleData
        Dim ClockStyleData1 As DevComponents.DotNetBar.Controls.ClockStyleData = New DevComponents.DotNetBar.Controls.ClockStyleData()
        Dim ColorData1 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData2 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData3 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        ClockHandStyleData1 = New DevComponents.DotNetBar.Controls.ClockHandStyleData()
        Dim ColorData4 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData5 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        ClockHandStyleData2 = New DevComponents.DotNetBar.Controls.ClockHandStyleData()
        Dim ColorData6 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        ClockHandStyleData3 = New DevComponents.DotNetBar.Controls.ClockHandStyleData()
        Dim ColorData7 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData8 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CheckBoxX4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.AnalogClockControl1 = New DevComponents.DotNetBar.Controls.AnalogClockControl()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.RatingItem1 = New DevComponents.DotNetBar.RatingItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.CircularProgressItem1 = New DevComponents.DotNetBar.CircularProgressItem()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Grouppanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.MaskedTextBoxAdv1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.chkZeit = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkMinuten = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX7 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.chkAutostart = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.SchaltAbAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachUpdatesSuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JetztToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerunterfahrenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeustartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RuhezustandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SperrenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgrammbeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grouppanel2.SuspendLayout()
        CType(Me.MaskedTextBoxAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.OfficeMobile2014
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX4)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX3)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX2)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 44)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(148, 142)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 1
        Me.GroupPanel1.Text = "Aktion"
        '
        'CheckBoxX4
        '
        Me.CheckBoxX4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX4.Location = New System.Drawing.Point(12, 84)
        Me.CheckBoxX4.Name = "CheckBoxX4"
        Me.CheckBoxX4.Size = New System.Drawing.Size(100, 27)
        Me.CheckBoxX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX4.TabIndex = 3
        Me.CheckBoxX4.Text = "Sperren"
        '
        'CheckBoxX3
        '
        Me.CheckBoxX3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX3.Location = New System.Drawing.Point(12, 57)
        Me.CheckBoxX3.Name = "CheckBoxX3"
        Me.CheckBoxX3.Size = New System.Drawing.Size(100, 27)
        Me.CheckBoxX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX3.TabIndex = 2
        Me.CheckBoxX3.Text = "Ruhezustand"
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX2.Location = New System.Drawing.Point(12, 30)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(100, 27)
        Me.CheckBoxX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX2.TabIndex = 1
        Me.CheckBoxX2.Text = "Neustart"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX1.Checked = True
        Me.CheckBoxX1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX1.CheckValue = "Y"
        Me.CheckBoxX1.Location = New System.Drawing.Point(12, 3)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(100, 27)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX1.TabIndex = 0
        Me.CheckBoxX1.Text = "Ausschalten"
        '
        'AnalogClockControl1
        '
        Me.AnalogClockControl1.AutomaticMode = True
        Me.BalloonTip1.SetBalloonCaption(Me.AnalogClockControl1, "Aktuelle Uhrzeit")
        Me.BalloonTip1.SetBalloonText(Me.AnalogClockControl1, "Es wird die Systemzeit angezeigt (MEZ).")
        Me.AnalogClockControl1.ClockStyle = DevComponents.DotNetBar.Controls.eClockStyles.Custom
        ColorData1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData1.BrushAngle = 90.0!
        ColorData1.BrushSBSScale = 1.0!
        ColorData1.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData1.Color1 = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        ColorData1.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClockStyleData1.BezelColor = ColorData1
        ColorData2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData2.BorderWidth = 0.01!
        ColorData2.BrushSBSScale = 1.0!
        ColorData2.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ColorData2.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ClockStyleData1.CapColor = ColorData2
        ClockStyleData1.CapSize = 0.1!
        ColorData3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData3.BrushAngle = 90.0!
        ColorData3.BrushSBSScale = 1.0!
        ColorData3.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData3.Color1 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        ColorData3.Color2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ClockStyleData1.FaceColor = ColorData3
        ClockStyleData1.GlassAngle = 0
        ColorData4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData4.BorderWidth = 0.01!
        ColorData4.BrushAngle = 90.0!
        ColorData4.BrushSBSScale = 1.0!
        ColorData4.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData4.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData4.Color2 = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        ClockHandStyleData1.HandColor = ColorData4
        ClockHandStyleData1.HandStyle = DevComponents.DotNetBar.Controls.eHandStyles.Tapered
        ClockHandStyleData1.Length = 0.45!
        ClockHandStyleData1.Width = 0.175!
        ClockStyleData1.HourHandStyle = ClockHandStyleData1
        ColorData5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData5.BorderWidth = 0.01!
        ColorData5.BrushSBSScale = 1.0!
        ColorData5.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData5.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClockStyleData1.LargeTickColor = ColorData5
        ClockStyleData1.LargeTickWidth = 0.01!
        ColorData6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData6.BorderWidth = 0.01!
        ColorData6.BrushAngle = 90.0!
        ColorData6.BrushSBSScale = 1.0!
        ColorData6.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData6.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData6.Color2 = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        ClockHandStyleData2.HandColor = ColorData6
        ClockHandStyleData2.HandStyle = DevComponents.DotNetBar.Controls.eHandStyles.Tapered
        ClockHandStyleData2.Length = 0.75!
        ClockHandStyleData2.Width = 0.175!
        ClockStyleData1.MinuteHandStyle = ClockHandStyleData2
        ClockStyleData1.NumberColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClockStyleData1.NumberFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ClockHandStyleData3.DrawOverCap = True
        ColorData7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData7.BorderWidth = 0.01!
        ColorData7.BrushSBSScale = 1.0!
        ColorData7.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData7.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClockHandStyleData3.HandColor = ColorData7
        ClockHandStyleData3.HandStyle = DevComponents.DotNetBar.Controls.eHandStyles.Stick
        ClockHandStyleData3.Length = 0.9!
        ClockHandStyleData3.Width = 0.01!
        ClockStyleData1.SecondHandStyle = ClockHandStyleData3
        ColorData8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData8.BorderWidth = 0.01!
        ColorData8.BrushSBSScale = 1.0!
        ColorData8.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorData8.Color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClockStyleData1.SmallTickColor = ColorData8
        ClockStyleData1.SmallTickLength = 0.01!
        ClockStyleData1.SmallTickWidth = 0.01!
        ClockStyleData1.Style = DevComponents.DotNetBar.Controls.eClockStyles.Custom
        Me.AnalogClockControl1.ClockStyleData = ClockStyleData1
        Me.AnalogClockControl1.Location = New System.Drawing.Point(389, 44)
        Me.AnalogClockControl1.Name = "AnalogClockControl1"
        Me.AnalogClockControl1.Size = New System.Drawing.Size(142, 142)
        Me.AnalogClockControl1.TabIndex = 3
        Me.AnalogClockControl1.Text = "AnalogClockControl1"
        Me.AnalogClockControl1.TimeZone = "W. Europe Standard Time"
        Me.AnalogClockControl1.Value = New Date(2014, 10, 9, 11, 8, 35, 91)
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem5, Me.ButtonItem1, Me.ButtonItem6, Me.ButtonItem7, Me.ButtonItem8, Me.RatingItem1, Me.LabelItem1, Me.CircularProgressItem1})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(545, 37)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 4
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'RatingItem1
        '
        Me.RatingItem1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RatingItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.RatingItem1.Name = "RatingItem1"
        Me.RatingItem1.Tooltip = "Bewerten Sie dieses Programm"
        '
        'LabelItem1
        '
        Me.LabelItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.ForeColor = System.Drawing.Color.Blue
        Me.LabelItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingRight = 10
        Me.LabelItem1.Text = "Uhrzeit"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'CircularProgressItem1
        '
        Me.CircularProgressItem1.Name = "CircularProgressItem1"
        Me.CircularProgressItem1.Tooltip = "Aktiver Timer"
        '
        'IntegerInput1
        '
        Me.IntegerInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntegerInput1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntegerInput1.FocusHighlightEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.IntegerInput1, True)
        Me.IntegerInput1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.IntegerInput1.Location = New System.Drawing.Point(29, 30)
        Me.IntegerInput1.MinValue = 1
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.ShowUpDown = True
        Me.IntegerInput1.Size = New System.Drawing.Size(54, 20)
        Me.IntegerInput1.TabIndex = 7
        Me.IntegerInput1.Value = 1
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(89, 30)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(58, 20)
        Me.LabelX1.TabIndex = 8
        Me.LabelX1.Text = "Minuten"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Grouppanel2
        '
        Me.Grouppanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.Grouppanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Grouppanel2.Controls.Add(Me.MaskedTextBoxAdv1)
        Me.Grouppanel2.Controls.Add(Me.PictureBox1)
        Me.Grouppanel2.Controls.Add(Me.LabelX2)
        Me.Grouppanel2.Controls.Add(Me.chkZeit)
        Me.Grouppanel2.Controls.Add(Me.chkMinuten)
        Me.Grouppanel2.Controls.Add(Me.IntegerInput1)
        Me.Grouppanel2.Controls.Add(Me.LabelX1)
        Me.Grouppanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.Grouppanel2.Location = New System.Drawing.Point(166, 44)
        Me.Grouppanel2.Name = "Grouppanel2"
        Me.Grouppanel2.Size = New System.Drawing.Size(217, 142)
        Me.Grouppanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Grouppanel2.Style.BackColorGradientAngle = 90
        Me.Grouppanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Grouppanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Grouppanel2.Style.BorderBottomWidth = 1
        Me.Grouppanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Grouppanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Grouppanel2.Style.BorderLeftWidth = 1
        Me.Grouppanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Grouppanel2.Style.BorderRightWidth = 1
        Me.Grouppanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Grouppanel2.Style.BorderTopWidth = 1
        Me.Grouppanel2.Style.CornerDiameter = 4
        Me.Grouppanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Grouppanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Grouppanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Grouppanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.Grouppanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Grouppanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Grouppanel2.TabIndex = 11
        Me.Grouppanel2.Text = "Zeitsteuerung"
        '
        'MaskedTextBoxAdv1
        '
        Me.MaskedTextBoxAdv1.AntiAlias = True
        Me.MaskedTextBoxAdv1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.MaskedTextBoxAdv1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MaskedTextBoxAdv1.ButtonClear.Visible = True
        Me.MaskedTextBoxAdv1.ButtonCustom.DisplayPosition = DevComponents.DotNetBar.eButtonDisplayPosition.Left
        Me.MaskedTextBoxAdv1.ButtonCustom.Image = CType(resources.GetObject("MaskedTextBoxAdv1.ButtonCustom.Image"), System.Drawing.Image)
        Me.MaskedTextBoxAdv1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.MaskedTextBoxAdv1.ButtonDropDown.Visible = True
        Me.MaskedTextBoxAdv1.FocusHighlightEnabled = True
        Me.MaskedTextBoxAdv1.Format = DevComponents.Editors.eDateTimePickerFormat.Time
        Me.Highlighter1.SetHighlightOnFocus(Me.MaskedTextBoxAdv1, True)
        Me.MaskedTextBoxAdv1.IsPopupCalendarOpen = False
        Me.MaskedTextBoxAdv1.Location = New System.Drawing.Point(29, 89)
        Me.MaskedTextBoxAdv1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MaskedTextBoxAdv1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.MaskedTextBoxAdv1.MonthCalendar.ClearButtonVisible = True
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.MaskedTextBoxAdv1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MaskedTextBoxAdv1.MonthCalendar.DisplayMonth = New Date(2014, 10, 1, 0, 0, 0, 0)
        Me.MaskedTextBoxAdv1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.MaskedTextBoxAdv1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.MaskedTextBoxAdv1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.MaskedTextBoxAdv1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.MaskedTextBoxAdv1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MaskedTextBoxAdv1.MonthCalendar.TodayButtonVisible = True
        Me.MaskedTextBoxAdv1.MonthCalendar.Visible = False
        Me.MaskedTextBoxAdv1.Name = "MaskedTextBoxAdv1"
        Me.MaskedTextBoxAdv1.Size = New System.Drawing.Size(89, 20)
        Me.MaskedTextBoxAdv1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MaskedTextBoxAdv1.TabIndex = 15
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(124, 90)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(46, 20)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Uhrzeit"
        '
        'chkZeit
        '
        Me.chkZeit.BackColor = System.Drawing.Color.Transparent
        Me.chkZeit.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkZeit.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkZeit.Location = New System.Drawing.Point(13, 57)
        Me.chkZeit.Name = "chkZeit"
        Me.chkZeit.Size = New System.Drawing.Size(195, 27)
        Me.chkZeit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkZeit.TabIndex = 11
        Me.chkZeit.Text = "Aktion zu einer bestimmten Zeit"
        '
        'chkMinuten
        '
        Me.chkMinuten.BackColor = System.Drawing.Color.Transparent
        Me.chkMinuten.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkMinuten.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkMinuten.Location = New System.Drawing.Point(13, 3)
        Me.chkMinuten.Name = "chkMinuten"
        Me.chkMinuten.Size = New System.Drawing.Size(157, 21)
        Me.chkMinuten.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkMinuten.TabIndex = 10
        Me.chkMinuten.Text = "Aktion nach X Minuten"
        '
        'CheckBoxX7
        '
        Me.CheckBoxX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX7.Location = New System.Drawing.Point(12, 192)
        Me.CheckBoxX7.Name = "CheckBoxX7"
        Me.CheckBoxX7.Size = New System.Drawing.Size(100, 23)
        Me.CheckBoxX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX7.TabIndex = 12
        Me.CheckBoxX7.Text = "Timer aktivieren"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchaltAbAnzeigenToolStripMenuItem, Me.NachUpdatesSuchenToolStripMenuItem, Me.ToolStripSeparator1, Me.JetztToolStripMenuItem, Me.ToolStripSeparator2, Me.ProgrammbeendenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(198, 136)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(194, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'chkAutostart
        '
        Me.chkAutostart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAutostart.Location = New System.Drawing.Point(166, 192)
        Me.chkAutostart.Name = "chkAutostart"
        Me.chkAutostart.Size = New System.Drawing.Size(74, 23)
        Me.chkAutostart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.chkAutostart, New DevComponents.DotNetBar.SuperTooltipInfo("Autostart ein- / ausschalten", "", "Setzten Sie hier ein Häkchen, wenn das Programm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "direkt mit dem Betriebssystem gestartet werden soll." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entfernen Sie das Häkchen, wenn Sie das P" & _
                "rogramm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "manuell starten möchten.", CType(resources.GetObject("chkAutostart.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Office2, True, True, New System.Drawing.Size(350, 100)))
        Me.chkAutostart.TabIndex = 14
        Me.chkAutostart.Text = "Autostart"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.ForeColor = System.Drawing.Color.DimGray
        Me.LabelX3.Location = New System.Drawing.Point(251, 198)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(279, 16)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Keine Zeitsteuerung aktiviert."
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Yellow
        Me.Highlighter1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(167, 93)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SuperTooltip1.SetSuperTooltip(Me.PictureBox1, New DevComponents.DotNetBar.SuperTooltipInfo("Abschaltzeit", "", resources.GetString("PictureBox1.SuperTooltip"), CType(resources.GetObject("PictureBox1.SuperTooltip1"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, True, New System.Drawing.Size(350, 135)))
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Tooltip = "Ausführen"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Shutdown abbrechen"
        Me.ButtonItem5.Tooltip = "Geplante aktion abbrechen"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.AutoExpandOnClick = True
        Me.ButtonItem1.BeginGroup = True
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem22})
        Me.ButtonItem1.Text = "Uhr"
        Me.ButtonItem1.Tooltip = "Analoge Uhren"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.AutoCheckOnClick = True
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.OptionGroup = "Uhr"
        Me.ButtonItem3.Text = "Style 1"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.AutoCheckOnClick = True
        Me.ButtonItem4.Checked = True
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.OptionGroup = "Uhr"
        Me.ButtonItem4.Text = "Style 2"
        '
        'ButtonItem22
        '
        Me.ButtonItem22.AutoCheckOnClick = True
        Me.ButtonItem22.BeginGroup = True
        Me.ButtonItem22.Checked = True
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "Glaseffekt"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.AutoExpandOnClick = True
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem9, Me.ButtonItem10, Me.ButtonItem11, Me.ButtonItem12, Me.ButtonItem13, Me.ButtonItem14, Me.ButtonItem15, Me.ButtonItem16, Me.ButtonItem17, Me.ButtonItem18, Me.ButtonItem19, Me.ButtonItem20, Me.ButtonItem21, Me.ButtonItem23})
        Me.ButtonItem6.Text = "Style"
        Me.ButtonItem6.Tooltip = "Style des Programms"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.AutoCheckOnClick = True
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.OptionGroup = "Styling"
        Me.ButtonItem9.Text = "Office 2007 Blue"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.AutoCheckOnClick = True
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.OptionGroup = "Styling"
        Me.ButtonItem10.Text = "Office 2007 Silver"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.AutoCheckOnClick = True
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.OptionGroup = "Styling"
        Me.ButtonItem11.Text = "Office 2007 Black"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.AutoCheckOnClick = True
        Me.ButtonItem12.Checked = True
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.OptionGroup = "Styling"
        Me.ButtonItem12.Text = "Office 2007 VistaGlass"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.AutoCheckOnClick = True
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.OptionGroup = "Styling"
        Me.ButtonItem13.Text = "Office 2010 Silver"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.AutoCheckOnClick = True
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.OptionGroup = "Styling"
        Me.ButtonItem14.Text = "Office 2010 Blue"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.AutoCheckOnClick = True
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.OptionGroup = "Styling"
        Me.ButtonItem15.Text = "Office 2010 Black"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.AutoCheckOnClick = True
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.OptionGroup = "Styling"
        Me.ButtonItem16.Text = "Windows 7 Blue"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.AutoCheckOnClick = True
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.OptionGroup = "Styling"
        Me.ButtonItem17.Text = "Visual Studio 2010 Blue"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.AutoCheckOnClick = True
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.OptionGroup = "Styling"
        Me.ButtonItem18.Text = "Office 2013"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.AutoCheckOnClick = True
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.OptionGroup = "Styling"
        Me.ButtonItem19.Text = "Visual Studio 2012 Light"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.AutoCheckOnClick = True
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.OptionGroup = "Styling"
        Me.ButtonItem20.Text = "Visual Studio 2012 Dark"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.AutoCheckOnClick = True
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.OptionGroup = "Styling"
        Me.ButtonItem21.Text = "Office 2014 Mobile"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.AutoCheckOnClick = True
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.OptionGroup = "Styling"
        Me.ButtonItem23.Text = "&Office 2016"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.BeginGroup = True
        Me.ButtonItem7.Image = CType(resources.GetObject("ButtonItem7.Image"), System.Drawing.Image)
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "?"
        Me.ButtonItem7.Tooltip = "Online-Update"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Image = CType(resources.GetObject("ButtonItem8.Image"), System.Drawing.Image)
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Copyright"
        Me.ButtonItem8.Tooltip = "Copyright"
        '
        'SchaltAbAnzeigenToolStripMenuItem
        '
        Me.SchaltAbAnzeigenToolStripMenuItem.Image = CType(resources.GetObject("SchaltAbAnzeigenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SchaltAbAnzeigenToolStripMenuItem.Name = "SchaltAbAnzeigenToolStripMenuItem"
        Me.SchaltAbAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(197, 30)
        Me.SchaltAbAnzeigenToolStripMenuItem.Text = """Schalt ab"" anzeigen"
        '
        'NachUpdatesSuchenToolStripMenuItem
        '
        Me.NachUpdatesSuchenToolStripMenuItem.Image = CType(resources.GetObject("NachUpdatesSuchenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NachUpdatesSuchenToolStripMenuItem.Name = "NachUpdatesSuchenToolStripMenuItem"
        Me.NachUpdatesSuchenToolStripMenuItem.Size = New System.Drawing.Size(197, 30)
        Me.NachUpdatesSuchenToolStripMenuItem.Text = "Nach Updates suchen"
        '
        'JetztToolStripMenuItem
        '
        Me.JetztToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HerunterfahrenToolStripMenuItem, Me.NeustartToolStripMenuItem, Me.RuhezustandToolStripMenuItem, Me.SperrenToolStripMenuItem})
        Me.JetztToolStripMenuItem.Image = CType(resources.GetObject("JetztToolStripMenuItem.Image"), System.Drawing.Image)
        Me.JetztToolStripMenuItem.Name = "JetztToolStripMenuItem"
        Me.JetztToolStripMenuItem.Size = New System.Drawing.Size(197, 30)
        Me.JetztToolStripMenuItem.Text = "Jetzt ausführen"
        '
        'HerunterfahrenToolStripMenuItem
        '
        Me.HerunterfahrenToolStripMenuItem.Image = CType(resources.GetObject("HerunterfahrenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HerunterfahrenToolStripMenuItem.Name = "HerunterfahrenToolStripMenuItem"
        Me.HerunterfahrenToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.HerunterfahrenToolStripMenuItem.Text = "Herunterfahren"
        '
        'NeustartToolStripMenuItem
        '
        Me.NeustartToolStripMenuItem.Image = CType(resources.GetObject("NeustartToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeustartToolStripMenuItem.Name = "NeustartToolStripMenuItem"
        Me.NeustartToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.NeustartToolStripMenuItem.Text = "Neustart"
        '
        'RuhezustandToolStripMenuItem
        '
        Me.RuhezustandToolStripMenuItem.Image = CType(resources.GetObject("RuhezustandToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RuhezustandToolStripMenuItem.Name = "RuhezustandToolStripMenuItem"
        Me.RuhezustandToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RuhezustandToolStripMenuItem.Text = "Ruhezustand"
        '
        'SperrenToolStripMenuItem
        '
        Me.SperrenToolStripMenuItem.Image = CType(resources.GetObject("SperrenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SperrenToolStripMenuItem.Name = "SperrenToolStripMenuItem"
        Me.SperrenToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SperrenToolStripMenuItem.Text = "Sperren"
        '
        'ProgrammbeendenToolStripMenuItem
        '
        Me.ProgrammbeendenToolStripMenuItem.Image = CType(resources.GetObject("ProgrammbeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProgrammbeendenToolStripMenuItem.Name = "ProgrammbeendenToolStripMenuItem"
        Me.ProgrammbeendenToolStripMenuItem.Size = New System.Drawing.Size(197, 30)
        Me.ProgrammbeendenToolStripMenuItem.Text = "Programm &beenden"
        '
        'BalloonTip1
        '
        Me.BalloonTip1.CaptionImage = CType(resources.GetObject("BalloonTip1.CaptionImage"), System.Drawing.Image)
        Me.BalloonTip1.ShowCloseButton = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 222)
        Me.Controls.Add(Me.chkAutostart)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.CheckBoxX7)
        Me.Controls.Add(Me.Grouppanel2)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.AnalogClockControl1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schalt ab   -   FREEWARE"
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grouppanel2.ResumeLayout(False)
        Me.Grouppanel2.PerformLayout()
        CType(Me.MaskedTextBoxAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents AnalogClockControl1 As DevComponents.DotNetBar.Controls.AnalogClockControl
    Friend WithEvents CheckBoxX3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RatingItem1 As DevComponents.DotNetBar.RatingItem
    Friend WithEvents IntegerInput1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxX4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Grouppanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chkZeit As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkMinuten As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX7 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ProgrammbeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchaltAbAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents CircularProgressItem1 As DevComponents.DotNetBar.CircularProgressItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents JetztToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerunterfahrenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeustartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RuhezustandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SperrenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NachUpdatesSuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents chkAutostart As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MaskedTextBoxAdv1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem

End Class
