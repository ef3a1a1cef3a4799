Imports System.IO
Imports System.Linq

Public Class DialogTests

    ''' <summary>
    ''' Keeps the My forms collection itself rather than a form, so each read of Forms.Form1 or
    ''' Forms.frmStars returns the default instance that exists at that moment, including the one
    ''' StartForm1 has just replaced.
    ''' </summary>
    Private ReadOnly Forms As Schalt_ab.My.MyProject.MyForms = Schalt_ab.My.MyProject.Forms

    ''' <summary>
    ''' Drives the rating text without clicking. It sets the main form's rating, calls
    ''' Rating_Auswertung directly and reads the label of the frmStars default instance, so no modal
    ''' dialog is opened and Dialogs is not needed.
    ''' </summary>
    Private Shared Function Stars(value As Integer) As String
        Dim f = Schalt_ab.My.MyProject.Forms.Form1
        f.RatingItem1.RatingValue = value
        f.Rating_Auswertung()
        Return Schalt_ab.My.MyProject.Forms.frmStars.LabelX1.Text
    End Function

    <Fact>
    Sub RatingItemOpensTheDialogWithItsText()
        Dim f = StartForm1()
        f.RatingItem1.RatingValue = 2
        Dim text As String = Nothing
        ' The inspect callback reads the label while the dialog is still open, because Dialogs
        ' closes it right after handing it over.
        Dim titles = Dialogs(Sub() f.RatingItem1.PerformClick(), Sub(d) text = CType(d, frmStars).LabelX1.Text)
        Assert.Equal({"Ihre Bewertung"}, titles)
        Assert.StartsWith("Zwei Sterne.", text)
        ' Clicking the rating item also stores its value in the Sterne setting.
        Assert.Equal(2, Schalt_ab.My.MySettings.Default.Sterne)
    End Sub

    <Fact>
    Sub RatingTextsFollowTheStarsAndOtherValuesLeaveTheText()
        StartForm1()
        ' The values 1 to 5 give texts(0) to texts(4).
        Dim texts = Enumerable.Range(1, 5).Select(Function(i) Stars(i)).ToArray()
        Assert.StartsWith("Ohoh, nur einen Stern?", texts(0))
        Assert.StartsWith("Zwei Sterne.", texts(1))
        Assert.StartsWith("Sie bewerten die Software als durchschnittlich.", texts(2))
        Assert.StartsWith("Hey, 4 Sterne.", texts(3))
        Assert.StartsWith("5 Sterne, dass ist die Bestnote.", texts(4))
        ' A value of 0 matches no text, so the label keeps the five-star text left there by
        ' Stars(5), the last call before it.
        Assert.Equal(texts(4), Stars(0))
        ' Setting the dialog's own star control to 3 must give the same text that 3 stars set on
        ' the main form gave.
        Forms.frmStars.RatingStar1.RatingValue = 3
        Assert.Equal(texts(2), Forms.frmStars.LabelX1.Text)
    End Sub

    <Fact>
    Sub SendMailsTheRatingMessageAndAddress()
        StartForm1()
        Dim mail = Path.Combine(Root, "stubs", "mail")
        ' The folder may not exist before the first message, so the count then starts at 0.
        Dim before = If(Directory.Exists(mail), Directory.GetFiles(mail).Length, 0)
        Dim s = Forms.frmStars
        s.Show()
        s.RatingStar1.RatingValue = 4
        s.txtMitteilung.Text = "Gefällt mir"
        s.txtAbsender.Text = "kunde@example.org"
        Assert.Equal({"Bewertung übermittelt"}, Dialogs(Sub() s.ButtonX1.PerformClick()))
        ' The files are sorted by name, and the last one in that order is read as the new message.
        Dim sent = Directory.GetFiles(mail).OrderBy(Function(x) x).ToArray()
        Assert.Equal(before + 1, sent.Length)
        Dim raw = File.ReadAllText(sent.Last())
        Assert.Contains("Content-Transfer-Encoding: base64", raw)
        ' The body is taken from the last blank line (CRLF CRLF) to the end. Those leading line
        ' breaks do not matter because Convert.FromBase64String skips white space, and the decoded
        ' bytes are read as UTF-8 so that "ä" survives.
        Dim message = Text.Encoding.UTF8.GetString(Convert.FromBase64String(raw.Substring(raw.LastIndexOf(vbCrLf & vbCrLf))))
        Assert.Contains("Bewertet mit <b>4</b> Sternen", message)
        Assert.Contains("<i>Gefällt mir</i>", message)
        Assert.Contains("kunde@example.org", message)
        ' Sending copies the dialog's rating of 4 back to the main form's rating item.
        Assert.Equal(4, Forms.Form1.RatingItem1.RatingValue)
    End Sub

    <Fact>
    Sub SendShowsAnErrorWhenTheMailServerIsDown()
        StartForm1()
        Run("pkill", "-f mailserver.py")
        Try
            Forms.frmStars.Show()
            Assert.Equal({"Fehler"}, Dialogs(Sub() Forms.frmStars.ButtonX1.PerformClick()))
        Finally
            Run("bash", Path.Combine(Root, "stubs", "run.sh") & " true")
        End Try
    End Sub

    <Fact>
    Sub UpdateCheckShowsANewerVersionOrNoUpdate()
        ' The update file's own content is saved so the Finally block can restore it for later
        ' tests.
        Dim own = File.ReadAllText(Ini)
        Dim f = StartForm1()
        Try
            ' A version of 9.9.9 differs from the program's version, so the check opens the update
            ' form instead of the no-update dialog.
            File.WriteAllText(Ini, "9.9.9")
            f.ButtonItem7.PerformClick()
            Dim u = Forms.frmAutoUpdate
            Assert.True(u.Visible)
            Assert.Contains("9.9.9", u.lblOnline.Text)
            Assert.Equal(FileVersionInfo.GetVersionInfo(GetType(Form1).Assembly.Location).ProductVersion, u.lblOffline.Text)
            Assert.Equal("https://www.updates.example/schalt_ab.exe", u.lblDownloadURL.Text)
            Assert.Equal("1", f.ButtonItem7.NotificationMarkText)
            u.Button3.PerformClick()
            Assert.False(u.Visible)
            ' The original version followed by a line feed must still count as no update, so a
            ' trailing line break in the file is not read as a new version.
            File.WriteAllText(Ini, own & vbLf)
            Assert.Equal({"Online-Update"}, Dialogs(Sub() f.ButtonItem7.PerformClick()))
        Finally
            File.WriteAllText(Ini, own)
        End Try
        Assert.Equal({"Online-Update"}, Dialogs(Sub() f.NachUpdatesSuchenToolStripMenuItem.PerformClick()))
        Assert.Equal("Online-Update", Forms.frmNoUpdate.Text)
        Run("pkill", "-f ""http.server 80""")
        Try
            ' With the HTTP server stopped, a new form must still load and stay visible; only the
            ' manual check reports "Fehler".
            f = StartForm1(resetSettings:=False)
            Assert.True(f.Visible)
            Assert.Equal({"Fehler"}, Dialogs(Sub() f.ButtonItem7.PerformClick()))
        Finally
            Run("bash", Path.Combine(Root, "stubs", "run.sh") & " true")
        End Try
    End Sub

    <Fact>
    Sub AutoUpdateDownloadsShowsTheChangelogAndInstalls()
        StartForm1()
        Dim u = Forms.frmAutoUpdate
        u.Show()
        Dim url = u.DownloadPfad2
        ' Points the download at a file that does not exist. The error must leave Button1 usable
        ' and keep the install button ButtonX1 hidden.
        u.DownloadPfad2 = url.Replace("schalt_ab.exe", "fehlt.exe")
        Assert.Equal({"Fehler"}, Dialogs(Sub() u.Button1.PerformClick()))
        Assert.True(u.Button1.Visible AndAlso u.Button1.Enabled AndAlso Not u.ButtonX1.Visible)
        u.DownloadPfad2 = url
        Dim update = Path.Combine(Application.StartupPath, "schaltab_update.exe")
        ' An earlier download is removed first, so the size comparison below can only match a file
        ' written by this run.
        File.Delete(update)
        u.Button1.PerformClick()
        ' The download runs while the test pumps messages, and ButtonX1 appearing marks its end;
        ' the test waits up to 20 s.
        Assert.True(PumpUntil(Function() u.ButtonX1.Visible, 20000))
        Assert.Equal(New FileInfo(Path.Combine(Root, "stubs", "www", "schalt_ab.exe")).Length, New FileInfo(update).Length)
        Assert.Equal({"Changelog"}, Dialogs(Sub() u.Button2.PerformClick()))
        u.ButtonX1.PerformClick()
        ' pgrep returns exit code 0 once a process matches. The result is kept and asserted only
        ' after pkill, so the started process is stopped even if the assertion fails.
        Dim started = PumpUntil(Function() Run("pgrep", "-f schaltab_update.exe") = 0, 5000)
        Run("pkill", "-f schaltab_update.exe")
        Assert.True(started)
    End Sub

    <Fact>
    Sub CopyrightShowsProductVersionAndCopyright()
        Dim f = StartForm1()
        Dim text As String = Nothing
        Assert.Equal({"Copyright"}, Dialogs(Sub() f.ButtonItem8.PerformClick(), Sub(d) text = CType(d, Copyright).LabelX1.Text))
        Assert.Contains(GetType(Form1).Assembly.GetName().Version.ToString(), text)
        Assert.Contains("Copyright", text)
    End Sub

End Class
