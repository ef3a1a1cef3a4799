Imports System.Linq
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Microsoft.Win32

Public Class Form1Tests

    <Fact>
    Sub StartRestoresTheDefaultsAndTicksTheClockQuietly()
        Dim f = StartForm1()
        ' After a settings reset the form must show these defaults: clock style 2 with glass, the
        ' Office2016 colour item checked, autostart off and cancel disabled.
        Assert.Equal(eClockStyles.Style2, f.AnalogClockControl1.ClockStyle)
        Assert.True(f.AnalogClockControl1.ShowGlassOverlay)
        Assert.True(f.ButtonItem23.Checked)
        Assert.Equal(eStyle.Office2016, f.StyleManager1.ManagerStyle)
        Assert.False(f.chkAutostart.Checked)
        Assert.False(f.ButtonItem5.Enabled)
        ' The label starts as "Uhrzeit" and the clock timer must replace it with the time within
        ' 2.5 s.
        Assert.True(PumpUntil(Function() f.LabelItem1.Text <> "Uhrzeit", 2500))
        ' Duration makes the difference positive, so a shown time up to 3 s ahead of or behind now
        ' passes.
        Assert.True(Date.Parse(f.LabelItem1.Text).TimeOfDay.Subtract(Now.TimeOfDay).Duration.TotalSeconds < 3)
        ' Starting must not open the update form on its own.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is frmAutoUpdate AndAlso x.Visible)
    End Sub

    <Fact>
    Sub ActNowRunsTheChosenAction()
        Dim f = StartForm1()
        ' With default settings, acting now issues "-s" and enables the cancel button ButtonItem5.
        f.ButtonItem2.PerformClick()
        Assert.True(f.ButtonItem5.Enabled)
        ExpectLog("-s")
        f = StartForm1(resetSettings:=False)
        ' Checking CheckBoxX4 must uncheck CheckBoxX1, and acting then writes "lock", added after
        ' the "-s" kept from the first start.
        f.CheckBoxX4.Checked = True
        Assert.False(f.CheckBoxX1.Checked)
        f.ButtonItem2.PerformClick()
        ExpectLog("-s", "lock")
    End Sub

    <Fact>
    Sub MinutesModeSchedulesInSecondsAndCountsDown()
        Dim f = StartForm1()
        ' Here CheckBoxX2 selects "-r" and minutes mode turns 2 minutes into -t 120 (2 × 60 s).
        f.CheckBoxX2.Checked = True
        f.CheckBoxX7.Checked = True
        f.chkMinuten.Checked = True
        f.IntegerInput1.Text = "2"
        f.ButtonItem2.PerformClick()
        ExpectLog("-r -t 120")
        Assert.True(f.CircularProgressItem1.Visible)
        ' One tick after the start the countdown must read 119 s, one less than the 120 s
        ' scheduled.
        Assert.True(PumpUntil(Function() f.LabelX3.Text = "Aktion erfolgt in 119 Sek.", 2500))
        ' Cancelling logs "-a". An entry of 0 with CheckBoxX1 then gives "-s -t 60": a zero entry
        ' is sent as 60 s, not 0.
        f.ButtonItem5.PerformClick()
        f.CheckBoxX1.Checked = True
        f.IntegerInput1.Text = "0"
        f.ButtonItem2.PerformClick()
        ExpectLog("-r -t 120", "-a", "-s -t 60")
        f.ButtonItem5.PerformClick()
        ' Turning CheckBoxX7 off and on and choosing minutes again must leave the command
        ' unchanged at "-s -t 60".
        f.CheckBoxX7.Checked = False
        f.CheckBoxX7.Checked = True
        f.chkMinuten.Checked = True
        f.ButtonItem2.PerformClick()
        ExpectLog("-r -t 120", "-a", "-s -t 60", "-a", "-s -t 60")
    End Sub

    <Fact>
    Sub ClockTimeModeFiresWhenTheTimeIsReached()
        Dim f = StartForm1()
        f.CheckBoxX7.Checked = True
        f.chkZeit.Checked = True
        ' The target is 3 s ahead, written with CStr in the current culture's time format, the
        ' same text the label is expected to show.
        Dim target = CStr(TimeOfDay.AddSeconds(3))
        f.MaskedTextBoxAdv1.Text = target
        f.ButtonItem2.PerformClick()
        ' The action must fire once the clock reaches the target, so the test allows up to 6 s for
        ' the 3 s wait.
        Assert.True(PumpUntil(Function() LogLines().Contains("-s"), 6000))
        Assert.Equal("Aktion erfolgt um " & target & " Uhr.", f.LabelX3.Text)
    End Sub

    <Fact>
    Sub ClockTimeModeWaitsWhileTheTimeDiffers()
        Dim f = StartForm1()
        f.CheckBoxX7.Checked = True
        f.chkZeit.Checked = True
        ' With a target an hour away, nothing may be logged during 1.5 s of ticking, but the label
        ' must already name the time.
        f.MaskedTextBoxAdv1.Text = CStr(TimeOfDay.AddHours(1))
        f.ButtonItem2.PerformClick()
        PumpUntil(Function() False, 1500)
        Assert.Empty(LogLines())
        Assert.StartsWith("Aktion erfolgt um ", f.LabelX3.Text)
    End Sub

    <Fact>
    Sub CancelAbortsAndResets()
        Dim f = StartForm1()
        f.CheckBoxX7.Checked = True
        f.chkMinuten.Checked = True
        f.IntegerInput1.Text = "5"
        f.ButtonItem2.PerformClick()
        ExpectLog("-s -t 300")
        f.ButtonItem5.PerformClick()
        ' Cancelling a scheduled shutdown logs "-a", stops Timer4 and restores the idle label, the
        ' start button and the hidden progress item.
        ExpectLog("-s -t 300", "-a")
        Assert.False(f.Timer4.Enabled)
        Assert.Equal("Keine Zeitsteuerung aktiv.", f.LabelX3.Text)
        Assert.True(f.ButtonItem2.Enabled)
        Assert.False(f.CircularProgressItem1.Visible)
    End Sub

    <Fact>
    Sub ClockStyleAndGlassAreSavedAndRestored()
        Dim f = StartForm1()
        ' ButtonItem3 picks clock style 1 and unchecks ButtonItem4, and ButtonItem22 turns the
        ' glass off; both must survive a restart without a reset.
        f.ButtonItem3.PerformClick()
        f.ButtonItem22.PerformClick()
        Assert.False(f.ButtonItem4.Checked)
        f = StartForm1(resetSettings:=False)
        Assert.True(f.ButtonItem3.Checked)
        Assert.Equal(eClockStyles.Style1, f.AnalogClockControl1.ClockStyle)
        Assert.False(f.AnalogClockControl1.ShowGlassOverlay)
        f.ButtonItem4.PerformClick()
        f = StartForm1(resetSettings:=False)
        Assert.Equal(eClockStyles.Style2, f.AnalogClockControl1.ClockStyle)
    End Sub

    ''' <summary>
    ''' The array position must equal both the saved Aussehen value and the eStyle value.
    ''' ButtonItem23 sits at 13, and in the stub's enum Office2016 is the 14th member, value 13,
    ''' which matches the default checked at start.
    ''' </summary>
    Private Shared Function ColourItems(f As Form1) As ButtonItem()
        Return {f.ButtonItem9, f.ButtonItem10, f.ButtonItem11, f.ButtonItem12, f.ButtonItem13, f.ButtonItem14, f.ButtonItem15,
                f.ButtonItem16, f.ButtonItem17, f.ButtonItem18, f.ButtonItem19, f.ButtonItem20, f.ButtonItem21, f.ButtonItem23}
    End Function

    <Fact>
    Sub EachColourStyleIsSavedAsItsIndexAndRestored()
        Dim f = StartForm1()
        For i = 0 To 13
            ColourItems(f)(i).PerformClick()
            Assert.Equal(i, Schalt_ab.My.MySettings.Default.Aussehen)
            f = StartForm1(resetSettings:=False)
            Assert.Equal(CType(i, eStyle), f.StyleManager1.ManagerStyle)
            ' After each restart exactly one colour item, the one at index i, may be checked.
            Assert.Equal({i}, Enumerable.Range(0, 14).Where(Function(k) ColourItems(f)(k).Checked))
        Next
    End Sub

    <Fact>
    Sub TrayHidesAndShowsAndActsNow()
        Dim f = StartForm1()
        ' The form gets 500 ms to settle before being minimised.
        PumpUntil(Function() False, 500)
        ' Minimising must hide the form into the tray within 3 s and set the balloon text.
        f.WindowState = FormWindowState.Minimized
        Assert.True(PumpUntil(Function() Not f.Visible, 3000))
        Assert.Equal("Das Programm wurde hierher minimiert!", f.NotifyIcon1.BalloonTipText)
        f.SchaltAbAnzeigenToolStripMenuItem.PerformClick()
        PumpUntil(Function() False, 500)
        Assert.True(f.Visible)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
        f.SperrenToolStripMenuItem.PerformClick()
        ExpectLog("lock")
        ' Choosing sleep must close and dispose the form. The three log lines come from separately
        ' started commands, so they are compared in sorted order.
        f.RuhezustandToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        PumpUntil(Function() LogLines().Length >= 3)
        Assert.Equal({"-a", "-h", "lock"}, LogLines().OrderBy(Function(x) x))
        ' This start resets the log, so restarting from the tray must leave "-r" as its only line.
        f = StartForm1()
        f.NeustartToolStripMenuItem.PerformClick()
        PumpUntil(Function() False, 1000)
        Assert.Equal({"-r"}, LogLines())
    End Sub

    <Fact>
    Sub QuittingFromTheTrayOrClosingTheWindowAborts()
        Dim f = StartForm1()
        ' Quitting from the tray and closing the window must each log "-a" twice; the second start
        ' keeps the log, giving four lines.
        f.ProgrammbeendenToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        ExpectLog("-a", "-a")
        f = StartForm1(resetSettings:=False)
        f.Close()
        ExpectLog("-a", "-a", "-a", "-a")
    End Sub

    <Fact>
    Sub AutostartWritesAndRemovesTheRunValue()
        Dim f = StartForm1()
        f.chkAutostart.Checked = True
        ' The Run key below HKEY_CURRENT_USER must hold the executable path under the value name
        ' "Schalt ab".
        Dim run = "Software\Microsoft\Windows\CurrentVersion\Run\"
        Assert.Equal(Application.ExecutablePath, Registry.CurrentUser.OpenSubKey(run).GetValue("Schalt ab"))
        f = StartForm1(resetSettings:=False)
        Assert.True(f.chkAutostart.Checked)
        ' Unchecking must remove the value and clear the Autostart setting. AutostartDelete must
        ' still return True when the value is already gone.
        f.chkAutostart.Checked = False
        Assert.Null(Registry.CurrentUser.OpenSubKey(run).GetValue("Schalt ab"))
        Assert.False(Schalt_ab.My.MySettings.Default.Autostart)
        Assert.True(f.AutostartDelete("Nicht eingetragen"))
    End Sub

End Class
