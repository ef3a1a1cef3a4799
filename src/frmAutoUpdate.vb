Imports System.Net
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Public Class frmAutoUpdate
    Inherits DevComponents.DotNetBar.OfficeForm
#Region "Form Events"
    ''' <summary>
    ''' URL that Button1_Click_1 downloads; the load handler copies it into lblDownloadURL, and
    ''' clicking that label opens the same text through Process.Start.
    ''' </summary>
    Public DownloadPfad2 As String = "https://www.updates.example/schalt_ab.exe"
    Public DownloadDateiZeichen As Integer
    Public LocalFile As String

    ''' <summary>
    ''' Shows the running version and the download URL, and pulses ButtonX1 so that button stands
    ''' out when the form opens.
    ''' </summary>
    Private Sub frmAutoUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StyleManager1.ManagerStyle = My.Settings.Aussehen
        lblOffline.Text = Application.ProductVersion
        LocalFile = Application.LocalUserAppDataPath
        lblDownloadURL.Text = DownloadPfad2
        ButtonX1.Pulse()
    End Sub

#End Region

#Region "http Worker Events"
    ''' <summary>
    ''' Button1_Click_1 creates a new instance for each download, and the progress and completion
    ''' handlers below update the form from its events.
    ''' </summary>
    Private WithEvents httpClient As WebClient

    ''' <summary>
    ''' Runs once the asynchronous download ends, whether it succeeded or not, so it first restores
    ''' the controls that Button1_Click_1 hid or disabled.
    ''' </summary>
    Private Sub httpClient_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles httpClient.DownloadFileCompleted
        ProgressBarX1.Visible = False
        lblProgress.Visible = False
        Button1.Enabled = True
        Button2.Enabled = True
        ' A failed download leaves Update starten in place, so no missing or partial file is started.
        If e.Error IsNot Nothing Then
            MessageBoxEx.Show(e.Error.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' On success the download button gives way to ButtonX1, which starts the file that was
        ' just saved.
        Button1.Visible = False
        ButtonX1.Visible = True
        ButtonX1.Pulse()
    End Sub

    Private Sub httpClient_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles httpClient.DownloadProgressChanged

        With ProgressBarX1

            Dim DateiZeichen As Long
            Dim DownloadedZeichen As Long

            ' ProgressPercentage already runs from 0 to 100, which fits the Maximum set in
            ' Button1_Click_1.
            .Value = e.ProgressPercentage

            ' CLng rounds half to even, so 2560 bytes (2.5 KB) gives 2 KB. If the server sends no
            ' length, TotalBytesToReceive is -1, which rounds to 0 and the check below lifts it to
            ' 1.
            DateiZeichen = CLng(e.TotalBytesToReceive / 1024)
            DownloadedZeichen = CLng(e.BytesReceived / 1024)

            If DateiZeichen < 1 Then
                DateiZeichen = 1
            End If

            If DownloadedZeichen < 1 Then
                DownloadedZeichen = 1
            End If

            lblProgress.Text = DownloadedZeichen.ToString & " KB von " & DateiZeichen.ToString & " KB"

        End With

    End Sub
#End Region

#Region "Download, Close, Afterwards Events"

    ''' <summary>
    ''' Saves to schaltab_update.exe in the startup folder, the same path ButtonX1_Click later
    ''' starts. Button1 and Button2 stay disabled until DownloadFileCompleted enables them again.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        lblProgress.Text = "0 KB"
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = 100
        Button2.Enabled = False


        httpClient = New WebClient()
        Button1.Enabled = False

        ' DownloadFileAsync returns at once, so this Catch only sees errors raised before the
        ' transfer starts, such as a malformed URI. Transfer errors arrive later in e.Error.
        Try
            httpClient.DownloadFileAsync(New Uri(DownloadPfad2), IO.Path.Combine(Application.StartupPath, "schaltab_update.exe"))
            lblProgress.Visible = True
            ProgressBarX1.Visible = True
        Catch ex As Exception
                MessageBoxEx.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Button1.Enabled = True
        End Try

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Starts the downloaded file, then ends this application. If the start fails, the error is
    ''' shown and the application keeps running.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Try
            Process.Start(IO.Path.Combine(Application.StartupPath, "schaltab_update.exe"))
            Application.Exit()
        Catch ex As Exception
                MessageBoxEx.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
    End Sub


    Private Sub lblDownloadURL_Click(sender As Object, e As EventArgs) Handles lblDownloadURL.Click
        Try
            Process.Start(lblDownloadURL.Text)
        Catch ex As Exception
                MessageBoxEx.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
    End Sub

#End Region

#Region "Datei returnen"
    ''' <summary>
    ''' Fetches the changelog synchronously as UTF-8 text, so the form waits until the request
    ''' finishes or fails.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Using client As New WebClient()
                client.Encoding = System.Text.Encoding.UTF8
                MessageBoxEx.Show(client.DownloadString("http://www.vendor.example/update/changelog.txt"), "Changelog")
            End Using
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


End Class
