Imports System.Diagnostics
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What ends the process (the start, Exit) runs in a child process: this test assembly started with
''' mono, doing one job in the working folder it is given; Exit may be given a
''' second folder to switch to before it.
''' </summary>
Module ChildProcess

    Sub Main(ByVal args As String())
        If args(0) = "exit" Then
            Dim bodyGuard As New MainForm(Nothing, args(1))
            bodyGuard.Startup()
            bodyGuard.Scroll("tbWorkingTime", 95)
            If args.Length > 2 Then Environment.CurrentDirectory = args(2)
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine("tray icon visible: " & bodyGuard("NotifyIconBodyGuard").Visible.ToString)
            bodyGuard.Click("mnuExitBodyGuard")
            Console.WriteLine("still running")
        End If
    End Sub

    ''' <summary>Runs mono with the arguments in a working folder; returns its exit code, or -1 if it did not end within 30 seconds.</summary>
    Function RunMono(ByVal arguments As String, ByVal workFolder As String, Optional ByRef output As String = Nothing) As Integer
        Dim info As New ProcessStartInfo("mono", arguments)
        info.WorkingDirectory = workFolder
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using child As Process = Process.Start(info)
            Dim reading As Threading.Tasks.Task(Of String) = child.StandardOutput.ReadToEndAsync()
            If Not child.WaitForExit(30000) Then
                child.Kill()
                Return -1
            End If
            output = reading.Result
            Return child.ExitCode
        End Using
    End Function

End Module
