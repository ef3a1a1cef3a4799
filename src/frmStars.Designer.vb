<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStars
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStars))
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.txtAbsender = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMitteilung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.RatingStar1 = New DevComponents.DotNetBar.Controls.RatingStar()
        Me.SuspendLayout()
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(9, 249)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(120, 39)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 9
        Me.ButtonX2.Text = "Sch&ließen"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(181, 249)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(119, 39)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = "&Senden"
        '
        'txtAbsender
        '
        Me.txtAbsender.Border.Class = "TextBoxBorder"
        Me.txtAbsender.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAbsender.DisabledBackColor = System.Drawing.Color.White
        Me.txtAbsender.Location = New System.Drawing.Point(9, 215)
        Me.txtAbsender.Name = "txtAbsender"
        Me.txtAbsender.PreventEnterBeep = True
        Me.txtAbsender.Size = New System.Drawing.Size(291, 20)
        Me.txtAbsender.TabIndex = 8
        Me.txtAbsender.WatermarkText = "Ihre E-Mail, wenn Antwort gewünscht..."
        '
        'txtMitteilung
        '
        Me.txtMitteilung.Border.Class = "TextBoxBorder"
        Me.txtMitteilung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMitteilung.DisabledBackColor = System.Drawing.Color.White
        Me.txtMitteilung.Location = New System.Drawing.Point(9, 93)
        Me.txtMitteilung.Multiline = True
        Me.txtMitteilung.Name = "txtMitteilung"
        Me.txtMitteilung.PreventEnterBeep = True
        Me.txtMitteilung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMitteilung.Size = New System.Drawing.Size(292, 106)
        Me.txtMitteilung.TabIndex = 6
        Me.txtMitteilung.WatermarkText = "Wenn Sie uns etwas mitteilen wollen, dann schreiben Sie uns hier..."
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(9, 28)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(291, 59)
        Me.LabelX1.TabIndex = 7
        Me.LabelX1.Text = "LabelX1"
        Me.LabelX1.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX1.WordWrap = True
        '
        'RatingStar1
        '
        Me.RatingStar1.AutoSize = True
        Me.RatingStar1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.RatingStar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RatingStar1.ForeColor = System.Drawing.Color.Black
        Me.RatingStar1.Location = New System.Drawing.Point(123, 7)
        Me.RatingStar1.Name = "RatingStar1"
        Me.RatingStar1.Size = New System.Drawing.Size(68, 15)
        Me.RatingStar1.TabIndex = 5
        Me.RatingStar1.TextColor = System.Drawing.Color.Empty
        '
        'frmStars
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 298)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.txtAbsender)
        Me.Controls.Add(Me.txtMitteilung)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.RatingStar1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStars"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ihre Bewertung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtAbsender As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMitteilung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents RatingStar1 As DevComponents.DotNetBar.Controls.RatingStar
End Class
