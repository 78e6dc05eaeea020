Imports System.Diagnostics
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starting the built programs, pumping the UI and sending real X input (xdotool) for the tests.</summary>
Public Module Support
    Public ReadOnly BinDir As String = Path.GetDirectoryName(GetType(Support).Assembly.Location)

    ''' <summary>Starts one of the built programs under Mono, as the README's start command does.</summary>
    Public Function StartProgram(qExe As String, qArgs As String) As Process
        Dim oInf As New ProcessStartInfo("mono", """" & Path.Combine(BinDir, qExe) & """ " & qArgs) With {
            .UseShellExecute = False, .WorkingDirectory = BinDir}
        oInf.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(oInf)
    End Function

    ''' <summary>Processes window messages until bDone returns True or nMs pass; returns bDone's last answer.</summary>
    Public Function Pump(nMs As Integer, Optional bDone As Func(Of Boolean) = Nothing) As Boolean
        Dim oSw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If bDone IsNot Nothing AndAlso bDone() Then Return True
            Threading.Thread.Sleep(20)
        Loop While oSw.ElapsedMilliseconds < nMs
        Return bDone IsNot Nothing AndAlso bDone()
    End Function

    ''' <summary>Runs xdotool with the given arguments and waits for it.</summary>
    Public Sub XDo(qArgs As String)
        Using p = Process.Start(New ProcessStartInfo("xdotool", qArgs) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>A real pointer click (button 1 left, 3 right) repeated nCnt times at a screen point.</summary>
    Public Sub XClick(oPnt As Point, nBtn As Integer, Optional nCnt As Integer = 1)
        XDo($"mousemove {oPnt.X} {oPnt.Y} click --repeat {nCnt} --delay 60 {nBtn}")
    End Sub

    ''' <summary>True when a visible window whose title matches qTitle is on the display.</summary>
    Public Function WindowShown(qTitle As String) As Boolean
        Using p = Process.Start(New ProcessStartInfo("xdotool", $"search --onlyvisible --name ""{qTitle}""") With {
                .UseShellExecute = False, .RedirectStandardOutput = True})
            Dim qOut = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return qOut.Trim() <> ""
        End Using
    End Function
End Module
