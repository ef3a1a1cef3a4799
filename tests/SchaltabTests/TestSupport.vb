Imports System.IO
Imports System.Linq
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared steps: the shutdown stand-in's log, the update server's files, a message pump, a fresh
''' main form as at a program start, and modal dialogs closed (and read) while an action runs.
''' </summary>
Module TestSupport

    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Public ReadOnly Ini As String = Path.Combine(Root, "stubs", "www", "update", "schaltab.ini")

    Function LogLines() As String()
        Dim log = Environment.GetEnvironmentVariable("SHUTDOWN_LOG")
        If Not File.Exists(log) Then Return New String() {}
        Return File.ReadAllLines(log)
    End Function

    ''' <summary>The shutdown stand-in runs apart from the program (Shell does not wait): waits for the lines, then compares.</summary>
    Sub ExpectLog(ParamArray lines As String())
        PumpUntil(Function() LogLines().Length >= lines.Length, 5000)
        Assert.Equal(lines, LogLines())
    End Sub

    Function Run(command As String, arguments As String) As Integer
        Using p = Process.Start(command, arguments)
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Function PumpUntil(done As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do Until done() OrElse watch.ElapsedMilliseconds > ms
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>Clean settings, an empty log, and a newly loaded Form1 default instance.</summary>
    Function StartForm1(Optional resetSettings As Boolean = True) As Form1
        If resetSettings Then
            Schalt_ab.My.MySettings.Default.Reset()
            File.WriteAllText(Environment.GetEnvironmentVariable("SHUTDOWN_LOG"), "")
        End If
        Schalt_ab.My.MyProject.Forms.Form1 = Nothing
        Dim f = Schalt_ab.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Runs action; each modal dialog it opens is handed to inspect, then closed. Returns their titles.</summary>
    Function Dialogs(action As Action, Optional inspect As Action(Of Form) = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Using closer As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                            titles.Add(d.Text)
                                            If inspect IsNot Nothing Then inspect(d)
                                            d.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
            PumpUntil(Function() titles.Count > 0, 1500)
        End Using
        Return titles
    End Function

End Module
