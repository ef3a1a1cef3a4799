Imports Microsoft.VisualBasic.FileSystem
Imports System.Net.Mail
Module Module1

    ''' <summary>
    ''' Runs silently. With no network, a failed download or no newer version, it returns or deletes
    ''' the file without any message. It compares the downloaded text with the running product
    ''' version and announces a newer one on frmAutoUpdate, Form1 and a desktop alert.
    ''' </summary>
    Public Sub Updatepruefung()
        ' Leaving here before the download means no file is written or left behind when the
        ' network is down.
        If My.Computer.Network.IsAvailable = False Then
            Exit Sub
        End If
        ' An unreachable update server must not stop the program's start.
        Try
            My.Computer.Network.DownloadFile("http://www.vendor.example/update/schaltab.ini", Application.CommonAppDataPath & "schaltab.ini")
        Catch ex As Exception
            Exit Sub
        End Try
        ' The downloaded file is expected to hold only a version number as text, read in one
        ' piece.
        Dim neueVersion As String = My.Computer.FileSystem.ReadAllText(Application.CommonAppDataPath & "schaltab.ini")
        ' Compared as versions, not as text: 1.10 is newer than 1.9, and a closing line break is no change.
        Dim online As Version = Nothing
        ' Text that does not parse as a version, or a version equal to or older than the running
        ' one, falls to the Else branch and counts as no update.
        If Version.TryParse(neueVersion.Trim(), online) AndAlso online > New Version(Application.ProductVersion) Then
            ' Escape turns markup characters from the downloaded text into entities, so they show
            ' as text inside the label's own markup. The untrimmed text is shown.
            frmAutoUpdate.lblOnline.Text = "<b><font size=""+10""><font color=""#B02B2C"">" & System.Security.SecurityElement.Escape(neueVersion) & "</font></font></b>"
            frmAutoUpdate.Show(Form1)
            ' The mark "1" on Form1's button flags the pending update while the program keeps
            ' running.
            Form1.ButtonItem7.NotificationMarkText = "1"
            ' The file is deleted on both branches, so each check reads only a freshly downloaded
            ' file.
            Kill(Application.CommonAppDataPath & "schaltab.ini")

            ' These are static settings of DesktopAlert, so they also apply to any alert shown
            ' later. The timeout of 10 closes this alert on its own.
            DevComponents.DotNetBar.Controls.DesktopAlert.AlertPosition = DevComponents.DotNetBar.Controls.eAlertPosition.TopLeft
            DevComponents.DotNetBar.Controls.DesktopAlert.AlertColor = DevComponents.DotNetBar.Controls.eDesktopAlertColor.LightOrange
            DevComponents.DotNetBar.Controls.DesktopAlert.AutoCloseTimeOut = 10
            DevComponents.DotNetBar.Controls.DesktopAlert.TextMarkupEnabled = True
            DevComponents.DotNetBar.Controls.DesktopAlert.Show("Es ist eine neue Version verfügbar. Bitte aktualisieren Sie die Software <b>Schalt ab</b>.", My.Resources.NewUpdate)

        Else
            Kill(Application.CommonAppDataPath & "schaltab.ini")
        End If
    End Sub


    ''' <summary>
    ''' Follows the same path as Updatepruefung but reports to the user: a download error shows its
    ''' message, and no newer version opens frmNoUpdate. Only an unavailable network still returns
    ''' without a word.
    ''' </summary>
    Public Sub Updatepruefung_manuell()
        If My.Computer.Network.IsAvailable = False Then
            Exit Sub
        End If
        Try
            My.Computer.Network.DownloadFile("http://www.vendor.example/update/schaltab.ini", Application.CommonAppDataPath & "schaltab.ini")
        Catch ex As Exception
            ' The exception text is shown unchanged, then the method ends before any file is read.
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim neueVersion As String = My.Computer.FileSystem.ReadAllText(Application.CommonAppDataPath & "schaltab.ini")
        Dim online As Version = Nothing
        If Version.TryParse(neueVersion.Trim(), online) AndAlso online > New Version(Application.ProductVersion) Then
            frmAutoUpdate.lblOnline.Text = "<b><font size=""+10""><font color=""#B02B2C"">" & System.Security.SecurityElement.Escape(neueVersion) & "</font></font></b>"
            frmAutoUpdate.Show(Form1)
            Form1.ButtonItem7.NotificationMarkText = "1"
            Kill(Application.CommonAppDataPath & "schaltab.ini")

            DevComponents.DotNetBar.Controls.DesktopAlert.AlertPosition = DevComponents.DotNetBar.Controls.eAlertPosition.TopLeft
            DevComponents.DotNetBar.Controls.DesktopAlert.AlertColor = DevComponents.DotNetBar.Controls.eDesktopAlertColor.LightOrange
            DevComponents.DotNetBar.Controls.DesktopAlert.AutoCloseTimeOut = 10
            DevComponents.DotNetBar.Controls.DesktopAlert.TextMarkupEnabled = True
            DevComponents.DotNetBar.Controls.DesktopAlert.Show("Es ist eine neue Version verfügbar. Bitte aktualisieren Sie die Software <b>Schalt ab</b>.", My.Resources.NewUpdate)

        Else
            Kill(Application.CommonAppDataPath & "schaltab.ini")
            ' ShowDialog blocks here until the notice is closed, with Form1 as its owner.
            frmNoUpdate.ShowDialog(Form1)
        End If
    End Sub

End Module
