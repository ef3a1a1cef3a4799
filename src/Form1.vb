' Schedules a shutdown, restart, hibernation or session lock of the PC: right away, after a number
' of minutes, or at a clock time. It also shows a clock and a tray icon, and keeps the clock look,
' theme, rating and autostart choice in My.Settings. ButtonItem2_Click picks one of three paths
' from CheckBoxX7, chkMinuten and chkZeit. The minute path hands the delay to shutdown -t, and
' Timer4 only counts it down on screen. The time path has no OS timer: Timer3 polls until
' MaskedTextBoxAdv1's text equals the clock string that Timer2 writes into LabelItem1.
' ButtonItem5, the tray's exit item and closing the form all stop the timers and run shutdown -a.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Microsoft.Win32
Imports System.Security.AccessControl

Public Class Form1
    ''' <summary>
    ''' Locks the session through the Windows API. It is called directly for the lock action, while
    ''' the other three actions go through the shutdown command.
    ''' </summary>
    Private Declare Function LockWorkStation Lib "user32.dll" Alias "LockWorkStation" () As Long
    Public Sekunden As Integer = 0
    ''' <summary>
    ''' Seconds left on the minute countdown. Minutentakt sets it to minutes times 60 (15 minutes
    ''' gives 900), and each Timer4 tick takes one off.
    ''' </summary>
    Public Sekunden2 As Integer = 0
    ''' <summary>Set by the tray's Herunterfahren and Neustart, which exit on purpose after the action starts.</summary>
    Private KeinAbbruch As Boolean

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Timer3 is stopped first so a polled clock time cannot fire its action while the form is
        ' closing.
        Timer3.Enabled = False
        ' Closing the form aborts any shutdown scheduled with -t. This is why the toasts warn that
        ' the program must stay open. The tray's Herunterfahren and Neustart keep theirs.
        If Not KeinAbbruch Then Shell("shutdown -a")
        ' Mono finalizes a still visible tray icon after the X connection is closed, and the process
        ' then never ends, so the icon is hidden before the program exits.
        NotifyIcon1.Visible = False
        ' Application.Exit raises FormClosing again; Mono's Exit, unlike .NET's, does not ignore a
        ' nested call, so only a close that Exit did not start calls it.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Upgrade pulls user settings over from the previous application version's settings file.
        ' A fresh settings file starts with Upgraded False, so this runs once per new settings
        ' file and not on every start.
        If My.Settings.Upgraded = False Then
            My.Settings.Upgrade()
            My.Settings.Upgraded = True
        End If

        ' Timer2 keeps LabelItem1 current, and Timer3's time match depends on that label.
        Timer2.Enabled = True

        ' The scheduling inputs start locked. CheckBoxX7 unlocks chkMinuten and chkZeit, and those
        ' unlock their own input and label. ButtonItem5 stays off until ButtonItem2 starts
        ' something.
        IntegerInput1.Enabled = False
        MaskedTextBoxAdv1.Enabled = False
        chkMinuten.Enabled = False
        chkZeit.Enabled = False
        ButtonItem5.Enabled = False
        LabelX1.Enabled = False
        LabelX2.Enabled = False
        CircularProgressItem1.Visible = False

        RatingItem1.RatingValue = My.Settings.Sterne
        ButtonItem3.Checked = My.Settings.Uhr1
        ButtonItem4.Checked = My.Settings.Uhr2
        ButtonItem22.Checked = My.Settings.Glaseffekt


        ' ButtonItem3_Click and ButtonItem4_Click store these two flags as opposites. If both were
        ' ever True, Style2 would win because it is applied last.
        If ButtonItem3.Checked = True Then
            AnalogClockControl1.ClockStyle = eClockStyles.Style1
        End If

        If ButtonItem4.Checked = True Then
            AnalogClockControl1.ClockStyle = eClockStyles.Style2
        End If

        If ButtonItem22.Checked = True Then
            AnalogClockControl1.ShowGlassOverlay = True
        Else
            AnalogClockControl1.ShowGlassOverlay = False
        End If

        ' Setting Checked raises chkAutostart_CheckedChanged whenever the saved value differs from
        ' the designer's, so the Run entry can be rewritten and a toast shown during load.
        chkAutostart.Checked = My.Settings.Autostart

        ' The stored number is handed to the style manager as it is. WelcherStyleIstAktiv then
        ' marks the menu item whose click handler stores that same number.
        StyleManager1.ManagerStyle = My.Settings.Aussehen
        WelcherStyleIstAktiv()
        Updatepruefung()

    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' TimeOfDay becomes text in the current culture's time format. An entered time in
        ' MaskedTextBoxAdv1 matches only if its text equals this string character for character.
        LabelItem1.Text = TimeOfDay
    End Sub

    Private Sub CheckBoxX7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxX7.CheckedChanged
        ' chkMinuten and chkZeit are not exclusive. If both are checked, ButtonItem2_Click starts
        ' both paths.
        If CheckBoxX7.Checked = True Then
            IntegerInput1.Enabled = False
            MaskedTextBoxAdv1.Enabled = False
            chkMinuten.Enabled = True
            chkZeit.Enabled = True
        Else
            ' Clearing and unchecking here raises the two mode boxes' own handlers, which lock
            ' their inputs again.
            IntegerInput1.Text = ""
            MaskedTextBoxAdv1.Text = ""
            IntegerInput1.Enabled = False
            MaskedTextBoxAdv1.Enabled = False
            chkMinuten.Enabled = False
            chkZeit.Enabled = False
            chkMinuten.CheckState = CheckState.Unchecked
            chkZeit.CheckState = CheckState.Unchecked
            LabelX1.Enabled = False
            LabelX2.Enabled = False
        End If
    End Sub

    Private Sub chkMinuten_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinuten.CheckedChanged
        If chkMinuten.Checked = True Then
            IntegerInput1.Enabled = True
            ' Focus moves to the input so the user can type at once.
            IntegerInput1.Select()
            LabelX1.Enabled = True
        Else
            IntegerInput1.Enabled = False
            LabelX1.Enabled = False
        End If
    End Sub

    Private Sub chkZeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeit.CheckedChanged
        If chkZeit.Checked = True Then
            MaskedTextBoxAdv1.Enabled = True
            MaskedTextBoxAdv1.Select()
            LabelX2.Enabled = True
        Else
            MaskedTextBoxAdv1.Enabled = False
            LabelX2.Enabled = False
        End If
    End Sub

    Private Sub ButtonItem3_Click(sender As Object, e As EventArgs) Handles ButtonItem3.Click
        AnalogClockControl1.ClockStyle = eClockStyles.Style1
        ' The two flags are always saved as a pair, one True and one False, and Form1_Load reads
        ' them back in that order.
        My.Settings.Uhr1 = True
        My.Settings.Uhr2 = False
        My.Settings.Save()
    End Sub

    Private Sub ButtonItem4_Click(sender As Object, e As EventArgs) Handles ButtonItem4.Click
        AnalogClockControl1.ClockStyle = eClockStyles.Style2
        My.Settings.Uhr1 = False
        My.Settings.Uhr2 = True
        My.Settings.Save()
    End Sub

    Private Sub ButtonItem2_Click(sender As Object, e As EventArgs) Handles ButtonItem2.Click
        ' Start and stop swap enabled states. If CheckBoxX7 is checked and neither mode box is,
        ' none of the three paths below runs, yet the buttons still swap.
        ButtonItem2.Enabled = False
        ButtonItem5.Enabled = True

        If CheckBoxX7.Checked = True And chkMinuten.Checked = True Then
            StartMinutentakt()
        End If
        If CheckBoxX7.Checked = True And chkZeit.Checked = True Then
            StartZeittakt()
        End If
        If CheckBoxX7.Checked = False Then
            StartOhneTimer()
        End If
    End Sub

    Private Sub ButtonItem5_Click(sender As Object, e As EventArgs) Handles ButtonItem5.Click
        ' Both timers are stopped and shutdown -a cancels a pending -t countdown. A lock that has
        ' already happened is not undone.
        Timer3.Enabled = False
        Timer4.Enabled = False
        Shell("shutdown -a")
        ButtonItem5.Enabled = False
        ButtonItem2.Enabled = True
        CircularProgressItem1.IsRunning = False
        CircularProgressItem1.Visible = False
        LabelX3.Text = "Keine Zeitsteuerung aktiv."
        ToastNotification.Show(Me, "Timer gelöscht. Der PC muss nun manuell heruntergefahren werden.", My.Resources.muell, 5000, DevComponents.DotNetBar.eToastGlowColor.Blue, DevComponents.DotNetBar.eToastPosition.BottomCenter)

        ' These DesktopAlert settings are shared properties, so they are set again before every
        ' Show.
        DevComponents.DotNetBar.Controls.DesktopAlert.AlertPosition = DevComponents.DotNetBar.Controls.eAlertPosition.TopRight
        DevComponents.DotNetBar.Controls.DesktopAlert.AlertColor = DevComponents.DotNetBar.Controls.eDesktopAlertColor.Blue
        DevComponents.DotNetBar.Controls.DesktopAlert.AutoCloseTimeOut = 6
        DevComponents.DotNetBar.Controls.DesktopAlert.TextMarkupEnabled = True
        DevComponents.DotNetBar.Controls.DesktopAlert.Show("Der Timer wurde gelöscht. Der PC muss nun manuell heruntergefahren werden.", My.Resources.muell)
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Minimizing hides the window, leaving only the tray icon.
        ' SchaltAbAnzeigenToolStripMenuItem_Click brings it back.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = False
            NotifyIcon1.BalloonTipTitle = "Schalt ab"
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipText = "Das Programm wurde hierher minimiert!"
            NotifyIcon1.ShowBalloonTip(5)
        End If
    End Sub

    Private Sub SchaltAbAnzeigenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SchaltAbAnzeigenToolStripMenuItem.Click
        ' Mono reads WindowState from the window manager's last report, so a hidden window still reads
        ' Minimized and Form1_Resize would hide it again; the events run until Normal is reported.
        Me.WindowState = FormWindowState.Normal
        Do While Me.WindowState = FormWindowState.Minimized
            Application.DoEvents()
        Loop
        ' Visible is set only after the loop, once WindowState no longer reads Minimized, so
        ' Form1_Resize does not hide the window again.
        Me.Visible = True
        Me.Show()
    End Sub

    Private Sub ProgrammbeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgrammbeendenToolStripMenuItem.Click
        ' Application.Exit raises FormClosing with ApplicationExitCall. That handler does not call
        ' Exit again, and since KeinAbbruch is False it runs shutdown -a once more.
        Timer3.Enabled = False
        Shell("shutdown -a")
        Application.Exit()
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        ' The action fires only on a tick where the clock label equals the entered text. For
        ' example, an entry of 22:30:00 fires on the tick whose label reads 22:30:00. Each checked
        ' action box runs its own action, and the timer then stops, so the action runs once.
        If MaskedTextBoxAdv1.Text = LabelItem1.Text Then
            If CheckBoxX1.Checked = True Then
                Shell("shutdown -s")
            End If
            If CheckBoxX2.Checked = True Then
                Shell("shutdown -r")
            End If
            If CheckBoxX3.Checked = True Then
                Shell("shutdown -h")
            End If
            If CheckBoxX4.Checked = True Then
                LockWorkStation()
            End If
            Timer3.Enabled = False
        End If
        ' This runs on every tick, including the tick that fired, so the status text always shows
        ' the target time.
        LabelX3.Text = "Aktion erfolgt um " & MaskedTextBoxAdv1.Text & " Uhr."
    End Sub

    Private Sub StartMinutentakt()
        ' The clock label is refreshed at once instead of waiting for the next Timer2 tick.
        LabelItem1.Text = TimeOfDay

        If chkMinuten.Checked = True Then
            ' Value, unlike an emptied Text, always holds a number.
            Minutentakt(IntegerInput1.Value)
        End If
    End Sub

    ''' <summary>
    ''' The operating system does the waiting. The minutes are turned into seconds for shutdown -t,
    ''' so 15 becomes "shutdown -s -t 900", and Timer4 only shows the countdown. A lock is not
    ''' delayed: it happens at once and hides the progress indicator.
    ''' </summary>
    Private Sub Minutentakt(ByVal Minuten As Integer)
        With CircularProgressItem1
            .Visible = True
            .AnimationSpeed = 100
            .Enabled = True
            .IsRunning = True
        End With
        ' The countdown uses the same IntegerInput1.Value that StartMinutentakt passed in as
        ' Minuten.
        Sekunden2 = IntegerInput1.Value * 60
        Minuten = Minuten * 60
        If CheckBoxX1.Checked = True Then
            Shell("shutdown -s -t " & Minuten)
        End If
        If CheckBoxX2.Checked = True Then
            Shell("shutdown -r -t " & Minuten)
        End If
        If CheckBoxX3.Checked = True Then
            Shell("shutdown -h -t " & Minuten)
        End If
        If CheckBoxX4.Checked = True Then
            LockWorkStation()
            CircularProgressItem1.IsRunning = False
            CircularProgressItem1.Visible = False
        End If

        ' Timer4 starts the on-screen countdown even for the lock action.
        Timer4.Enabled = True
        ToastNotification.CustomGlowColor = Color.Blue
        ToastNotification.Show(Me, "Die ausgewählte Aktion startet in " & IntegerInput1.Value & " Minuten." & vbNewLine & vbNewLine & "Das Programm darf nicht beendet werden, da der Timer ansonsten nicht funktioniert!", My.Resources.sanduhr, 5000, DevComponents.DotNetBar.eToastGlowColor.Green, DevComponents.DotNetBar.eToastPosition.BottomCenter)

    End Sub

    ''' <summary>
    ''' Unlike the minute path, no shutdown command runs here. Timer3 has to keep polling, so the
    ''' program must stay open until the time is reached.
    ''' </summary>
    Private Sub StartZeittakt()
        LabelItem1.Text = TimeOfDay
        With CircularProgressItem1
            .Visible = True
            .AnimationSpeed = 100
            .Enabled = True
            .IsRunning = True
        End With
        ' chkZeit is enabled whenever CheckBoxX7 is checked, which ButtonItem2_Click already
        ' requires before calling here.
        If chkZeit.Enabled = True Then

            Timer3.Enabled = True

        End If
        ToastNotification.CustomGlowColor = Color.Blue
        ToastNotification.Show(Me, "Die ausgewählte Aktion erfolgt um " & MaskedTextBoxAdv1.Text & " Uhr." & vbNewLine & vbNewLine & "Das Programm darf nicht beendet werden, da der Timer ansonsten nicht funktioniert!", My.Resources.wecker, 5000, DevComponents.DotNetBar.eToastGlowColor.Green, DevComponents.DotNetBar.eToastPosition.BottomCenter)
    End Sub

    ''' <summary>
    ''' Each checked action runs at once; the shutdown commands carry no -t delay.
    ''' </summary>
    Private Sub StartOhneTimer()
        If CheckBoxX1.Checked = True Then
            Shell("shutdown -s")
        End If
        If CheckBoxX2.Checked = True Then
            Shell("shutdown -r")
        End If
        If CheckBoxX3.Checked = True Then
            Shell("shutdown -h")
        End If
        If CheckBoxX4.Checked = True Then
            LockWorkStation()
        End If

        ToastNotification.CustomGlowColor = Color.Blue
        ToastNotification.Show(Me, "Die gewählte Aktion wird in weniger als einer Minute ausgeführt.", My.Resources.ausfuehren, 5000, DevComponents.DotNetBar.eToastGlowColor.Red, DevComponents.DotNetBar.eToastPosition.BottomCenter)
    End Sub

    Private Sub ButtonItem8_Click(sender As Object, e As EventArgs) Handles ButtonItem8.Click
        Copyright.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' The rating value, message and setting are prepared first. ShowDialog then opens frmStars
    ''' modally over this form.
    ''' </summary>
    Private Sub RatingItem1_Click(sender As Object, e As EventArgs) Handles RatingItem1.Click
        frmStars.RatingStar1.RatingValue = RatingItem1.RatingValue
        Rating_Auswertung()

        My.Settings.Sterne = RatingItem1.RatingValue
        My.Settings.Save()

        frmStars.ShowDialog(Me)

    End Sub
    ''' <summary>
    ''' Only the values 1 to 5 set a message. Any other value leaves the label's earlier text.
    ''' </summary>
    Sub Rating_Auswertung()
        If RatingItem1.RatingValue = 1 Then
            frmStars.LabelX1.Text = "Ohoh, nur einen Stern? Scheinbar haben wir nicht Ihren Geschmack oder Bedarf getroffen. Teilen Sie uns doch bitte Ihre Meinung mit, damit wir uns verbessern können."
        End If
        If RatingItem1.RatingValue = 2 Then
            frmStars.LabelX1.Text = "Zwei Sterne. Ihnen scheint etwas nicht zu gefallen. Teilen Sie uns doch bitte mit, was wir ändern können."
        End If
        If RatingItem1.RatingValue = 3 Then
            frmStars.LabelX1.Text = "Sie bewerten die Software als durchschnittlich. Haben Sie evtl. Anregungen, wie wir die Software in Ihren Augen verbessern können?"
        End If
        If RatingItem1.RatingValue = 4 Then
            frmStars.LabelX1.Text = "Hey, 4 Sterne. Das freut uns sehr. Scheinbar haben wir Ihren Geschmack und Bedarf getroffen. Was können wir tun, damit aus den vier vielleicht doch fünf Sterne werden?"
        End If
        If RatingItem1.RatingValue = 5 Then
            frmStars.LabelX1.Text = "5 Sterne, dass ist die Bestnote. Vielen herzlichen Dank dafür. Wenn Sie uns noch etwas zu Ihrer geschätzten Bewertung mitteilen möchten, dann schreiben Sie uns. Danke ♥"
        End If
    End Sub

    Private Sub ButtonItem9_Click(sender As Object, e As EventArgs) Handles ButtonItem9.Click
        ' Each theme item applies its style and stores its number from 0 to 13. Nothing is saved
        ' here, so the choice lasts only if a later My.Settings.Save runs.
        StyleManager1.ManagerStyle = eStyle.Office2007Blue
        My.Settings.Aussehen = 0
    End Sub

    Private Sub ButtonItem10_Click(sender As Object, e As EventArgs) Handles ButtonItem10.Click
        StyleManager1.ManagerStyle = eStyle.Office2007Silver
        My.Settings.Aussehen = 1
    End Sub

    Private Sub ButtonItem11_Click(sender As Object, e As EventArgs) Handles ButtonItem11.Click
        StyleManager1.ManagerStyle = eStyle.Office2007Black
        My.Settings.Aussehen = 2
    End Sub

    Private Sub ButtonItem12_Click(sender As Object, e As EventArgs) Handles ButtonItem12.Click
        StyleManager1.ManagerStyle = eStyle.Office2007VistaGlass
        My.Settings.Aussehen = 3
    End Sub

    Private Sub ButtonItem13_Click(sender As Object, e As EventArgs) Handles ButtonItem13.Click
        StyleManager1.ManagerStyle = eStyle.Office2010Silver
        My.Settings.Aussehen = 4
    End Sub

    Private Sub ButtonItem14_Click(sender As Object, e As EventArgs) Handles ButtonItem14.Click
        StyleManager1.ManagerStyle = eStyle.Office2010Blue
        My.Settings.Aussehen = 5
    End Sub

    Private Sub ButtonItem15_Click(sender As Object, e As EventArgs) Handles ButtonItem15.Click
        StyleManager1.ManagerStyle = eStyle.Office2010Black
        My.Settings.Aussehen = 6
    End Sub

    Private Sub ButtonItem16_Click(sender As Object, e As EventArgs) Handles ButtonItem16.Click
        StyleManager1.ManagerStyle = eStyle.Windows7Blue
        My.Settings.Aussehen = 7
    End Sub

    Private Sub ButtonItem17_Click(sender As Object, e As EventArgs) Handles ButtonItem17.Click
        StyleManager1.ManagerStyle = eStyle.VisualStudio2010Blue
        My.Settings.Aussehen = 8
    End Sub

    Private Sub ButtonItem18_Click(sender As Object, e As EventArgs) Handles ButtonItem18.Click
        StyleManager1.ManagerStyle = eStyle.Office2013
        My.Settings.Aussehen = 9
    End Sub

    Private Sub ButtonItem19_Click(sender As Object, e As EventArgs) Handles ButtonItem19.Click
        StyleManager1.ManagerStyle = eStyle.VisualStudio2012Light
        My.Settings.Aussehen = 10
    End Sub

    Private Sub ButtonItem20_Click(sender As Object, e As EventArgs) Handles ButtonItem20.Click
        StyleManager1.ManagerStyle = eStyle.VisualStudio2012Dark
        My.Settings.Aussehen = 11
    End Sub

    Private Sub ButtonItem21_Click(sender As Object, e As EventArgs) Handles ButtonItem21.Click
        StyleManager1.ManagerStyle = eStyle.OfficeMobile2014
        My.Settings.Aussehen = 12
    End Sub

    Private Sub ButtonItem23_Click(sender As Object, e As EventArgs) Handles ButtonItem23.Click
        ' Number 13 is the last code, and WelcherStyleIstAktiv checks the same range.
        StyleManager1.ManagerStyle = eStyle.Office2016
        My.Settings.Aussehen = 13
    End Sub

    ''' <summary>
    ''' Checks the theme menu item whose click handler stores the current Aussehen number. A number
    ''' outside 0 to 13 checks no item.
    ''' </summary>
    Private Sub WelcherStyleIstAktiv()
        If My.Settings.Aussehen = 0 Then
            ButtonItem9.Checked = True
        End If
        If My.Settings.Aussehen = 1 Then
            ButtonItem10.Checked = True
        End If
        If My.Settings.Aussehen = 2 Then
            ButtonItem11.Checked = True
        End If
        If My.Settings.Aussehen = 3 Then
            ButtonItem12.Checked = True
        End If
        If My.Settings.Aussehen = 4 Then
            ButtonItem13.Checked = True
        End If
        If My.Settings.Aussehen = 5 Then
            ButtonItem14.Checked = True
        End If
        If My.Settings.Aussehen = 6 Then
            ButtonItem15.Checked = True
        End If
        If My.Settings.Aussehen = 7 Then
            ButtonItem16.Checked = True
        End If
        If My.Settings.Aussehen = 8 Then
            ButtonItem17.Checked = True
        End If
        If My.Settings.Aussehen = 9 Then
            ButtonItem18.Checked = True
        End If
        If My.Settings.Aussehen = 10 Then
            ButtonItem19.Checked = True
        End If
        If My.Settings.Aussehen = 11 Then
            ButtonItem20.Checked = True
        End If
        If My.Settings.Aussehen = 12 Then
            ButtonItem21.Checked = True
        End If
        If My.Settings.Aussehen = 13 Then
            ButtonItem23.Checked = True
        End If
    End Sub


    Private Sub ButtonItem7_Click(sender As Object, e As EventArgs) Handles ButtonItem7.Click
        Updatepruefung_manuell()
    End Sub

    Private Sub HerunterfahrenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HerunterfahrenToolStripMenuItem.Click
        Shell("shutdown -s")
        ' KeinAbbruch must be set before Exit, because Exit raises FormClosing, which skips
        ' shutdown -a only when this flag is True.
        KeinAbbruch = True
        Application.Exit()
    End Sub

    Private Sub NeustartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeustartToolStripMenuItem.Click
        Shell("shutdown -r")
        KeinAbbruch = True
        Application.Exit()
    End Sub

    Private Sub RuhezustandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RuhezustandToolStripMenuItem.Click
        ' KeinAbbruch is not set here, so FormClosing still runs shutdown -a on the way out.
        Shell("shutdown -h")
        Application.Exit()
    End Sub

    Private Sub SperrenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SperrenToolStripMenuItem.Click
        ' Locks the session without closing the program.
        LockWorkStation()
    End Sub

    Private Sub NachUpdatesSuchenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NachUpdatesSuchenToolStripMenuItem.Click
        Updatepruefung_manuell()
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ' Counts down from the value set by Minutentakt, so 900 shows 899 after the first tick.
        ' The timer stops on the tick that reaches exactly 0.
        Sekunden2 = Sekunden2 - 1
        LabelX3.Text = "Aktion erfolgt in " & Sekunden2 & " Sek."
        If Sekunden2 = 0 Then Timer4.Enabled = False
    End Sub

    Private Sub chkAutostart_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutostart.CheckedChanged
        ' The entry is written under the product name with the executable's path, and the checkbox
        ' state is saved so Form1_Load can restore it.
        If chkAutostart.Checked Then
            AutostartAdd(Application.ProductName, Application.ExecutablePath, True)
            ToastNotification.Show(Me, "In den Autostart eingetragen!", eToastPosition.BottomCenter)
            My.Settings.Autostart = True

        Else
            AutostartDelete(Application.ProductName)
            ToastNotification.Show(Me, "Ausgetragen !", eToastPosition.BottomCenter)
            My.Settings.Autostart = False

        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens the current user's Run key with write access and sets the value. It returns True on
    ''' success and False if SetValue throws, closing the key on both paths.
    ''' </summary>
    Public Function AutostartAdd(ByVal AppName As String, ByVal AppPath As String, ByVal AllUsers As Boolean) As Boolean
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run\", True)
        Try
            key.SetValue(AppName, AppPath)
            key.Close()
            Return True
        Catch ex As Exception
            key.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shorter overload that forwards with AllUsers True and returns the same result.
    ''' </summary>
    Public Function AutostartAdd(ByVal AppName As String, ByVal AppPath As String)
        Return AutostartAdd(AppName, AppPath, True)
    End Function

    Public Function AutostartDelete(ByVal AppName As String, ByVal AllUsers As Boolean) As Boolean
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run\", True)
        Try
            ' CStr of a missing value gives an empty string. A name that is not present is then
            ' left alone and the method still returns True.
            If Len(CStr(key.GetValue(AppName))) > 0 Then
                key.DeleteValue(AppName)
            End If
            key.Close()
            Return True
        Catch ex As Exception
            key.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shorter overload that forwards with AllUsers True and returns the same result.
    ''' </summary>
    Public Function AutostartDelete(ByVal AppName As String) As Boolean
        Return AutostartDelete(AppName, True)
    End Function

    Private Sub ButtonItem22_Click(sender As Object, e As EventArgs) Handles ButtonItem22.Click
        ' Uses Checked as it stands when Click is handled, applies it to the clock and saves it
        ' for Form1_Load.
        If ButtonItem22.Checked Then
            AnalogClockControl1.ShowGlassOverlay = True
        End If
        If Not ButtonItem22.Checked Then
            AnalogClockControl1.ShowGlassOverlay = False
        End If

        My.Settings.Glaseffekt = ButtonItem22.Checked
        My.Settings.Save()

    End Sub
End Class
