Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports FloatingIcons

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

    ''' <summary>
    ''' The visible X windows whose name passes bName. Mono gives every control its own window, named by its text;
    ''' xdotool's name search takes no Japanese pattern, so the names are read one by one.
    ''' </summary>
    Public Function XWindows(bName As Func(Of String, Boolean)) As List(Of String)
        Dim qIds As New List(Of String)
        For Each qId In XOut("search --onlyvisible --name .").Split({ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
            Dim qNme = XOut("getwindowname " & qId)
            If qNme.EndsWith(ChrW(10)) AndAlso bName(qNme.Substring(0, qNme.Length - 1)) Then qIds.Add(qId)
        Next
        Return qIds
    End Function

    Private Function XOut(qArgs As String) As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", qArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True,
                .RedirectStandardError = True, .StandardOutputEncoding = Text.Encoding.UTF8})
            Dim qOut = p.StandardOutput.ReadToEnd()
            p.StandardError.ReadToEnd()                    'windows that closed meanwhile
            p.WaitForExit()
            Return qOut
        End Using
    End Function

    ''' <summary>Waits (up to 30 s: a program's start under Mono) for a visible window whose name passes bName.</summary>
    Public Function WaitWindow(bName As Func(Of String, Boolean)) As Boolean
        Return Pump(30000, Function() XWindows(bName).Count > 0)
    End Function

    ''' <summary>A real click on the one visible control named qName (e.g. a button of another process).</summary>
    Public Sub ClickWindow(qName As String)
        Assert.True(WaitWindow(Function(n) n = qName), qName & " did not appear")
        XDo("mousemove --window " & Assert.Single(XWindows(Function(n) n = qName)) & " 20 14 click 1")
    End Sub
    '--------------------------------------------------------------------------------------------------------------
    ' The main program in-process
    '--------------------------------------------------------------------------------------------------------------

    ''' <summary>A fresh copy of the vendor-site stand-in (stubs/site) in a temp folder; MCB6_SITE points at it.</summary>
    Public Function NewSite() As String
        Dim qSrc = Path.GetFullPath(Path.Combine(BinDir, "..", "stubs", "site"))
        Dim qSit = Path.Combine(Path.GetTempPath(), "site" & Guid.NewGuid().ToString("N"))
        For Each qFil In Directory.GetFiles(qSrc, "*", SearchOption.AllDirectories)
            Dim qDst = Path.Combine(qSit, qFil.Substring(qSrc.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(qDst))
            File.Copy(qFil, qDst)
        Next
        Environment.SetEnvironmentVariable("MCB6_SITE", qSit)
        Return qSit
    End Function

    ''' <summary>
    ''' Sets the main program up as MainModule.Main does before its first window, through its own steps (the private
    ''' ones by reflection): defaults, empty data and temp folders, settings and keys, the site addresses (a fresh copy
    ''' of stubs/site, returned), the edition limits, the markers' positions and the three mode windows.
    ''' nPaid 1 is the state the paid path reaches.
    ''' </summary>
    Public Function StartProgramState(Optional nPaid As Integer = 0) As String
        Dim qSit = NewSite()
        Priv("aZza_Ini1")
        MainModule.ClipboardKey = ""
        With CommonUtil.o0App
            If Directory.Exists(.qFolDatE) Then Directory.Delete(.qFolDatE, True)
            CommonUtil.b_FolMak(.qFolDatE, 0, "")
            CommonUtil.a_FolDelMak(.qFolTmp)
        End With
        PatternPersistence.TryLoad("set", "", 0, "")
        PatternPersistence.TryLoad("kye", "", 0, "")
        ClickHelpers.FillPatternNames()
        CloudService.aSky_SetBas(MainModule.FtpProductFolder, MainModule.z1FtpMcb6Aco, MainModule.z1FtpMcb6Log, MainModule.z1FtpMcb6Aco, MainModule.z1FtpMcb6Log, "<ftp-login>", "<ftp-password>", MainModule.z1UrlMcb6Rot, MainModule.z1UrlMcb6Aco, MainModule.z1UrlMcb6Aco, MainModule.FileHeader, "", False)
        CloudService.aSky_SetApp(True, MainModule.FileHeader, 0, 1, MainModule.z1AppNme, MainModule.z1AppVer, MainModule.EncryptionPassword, Environment.MachineName, CommonUtil.q_MacAdr(), MainModule.z1AdrFrom, MainModule.z1NmeFrom, MainModule.SmtpServer, MainModule.SmtpPort, MainModule.CredentialUser, MainModule.CredentialPassword, CommonUtil.o0App.mUseS)
        CloudService.o0SksA = New CloudService.SksStr(CommonUtil.o0App.nSvrS + 1) {}
        CloudService.aSky_SetEch(1, "", MainModule.z1FtpMcb6Bak01, "", MainModule.FtpBackupLogin, MainModule.FtpBackupPassword)
        CommonUtil.o0App.nKndPaid = nPaid
        Priv("aZza_Ini2")
        ClickHelpers.InitFramePositions()
        'a closed mode window is only hidden: the earlier test's ones go, or their free-edition timers run on
        For Each f In {ToolLauncher.AapForm, ToolLauncher.AarForm, ToolLauncher.AasForm}
            If f IsNot Nothing Then f.Dispose()
        Next
        ClickHelpers.aZzc_FrmSet()
        Return qSit
    End Function

    ''' <summary>Calls one of MainModule's private steps.</summary>
    Public Sub Priv(qName As String)
        GetType(MainModule).GetMethod(qName, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs launch (which shows a modal window, e.g. ToolLauncher.LaunchTool) and, once a visible form of type T is up,
    ''' runs act on it inside that window's message loop. A failure inside act closes that form and is rethrown here.
    ''' act must make the form close (or leave that to the form), else launch never returns.
    ''' </summary>
    Public Sub Modal(Of T As Form)(launch As Action, act As Action(Of T))
        Dim oErr As Exception = Nothing
        Dim oTmr As New Timer With {.Interval = 100}
        AddHandler oTmr.Tick, Sub()
                                  Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                  If f Is Nothing Then Return
                                  oTmr.Stop()
                                  Try
                                      act(f)
                                  Catch ex As Exception
                                      oErr = ex
                                      If Not f.IsDisposed Then f.Close()
                                  End Try
                              End Sub
        oTmr.Start()
        Try
            launch()
        Finally
            oTmr.Stop()
            oTmr.Dispose()
        End Try
        If oErr IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oErr).Throw()
    End Sub

    ''' <summary>
    ''' Runs act and answers, in turn, each dialog it opens: the ErrorDialog's button of that text, or the PasswordDialog's
    ''' text then OK. Returns each dialog's title and message. A dialog beyond the answers gets its last button (cancel).
    ''' </summary>
    Public Function Answers(act As Action, ParamArray qAns() As String) As List(Of String)
        Dim qMsg As New List(Of String)
        Dim oDon As New HashSet(Of Form)
        Dim oErr As Exception = Nothing
        Dim oTmr As New Timer With {.Interval = 100}
        AddHandler oTmr.Tick,
            Sub()
                Dim d = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso Not oDon.Contains(x) AndAlso (TypeOf x Is ErrorDialog OrElse TypeOf x Is PasswordDialog))
                If d Is Nothing Then Return
                oDon.Add(d)
                Dim qA = If(qMsg.Count < qAns.Length, qAns(qMsg.Count), Nothing)
                Try
                    If TypeOf d Is ErrorDialog Then
                        qMsg.Add(d.Text & vbLf & Answer(DirectCast(d, ErrorDialog), If(qA, d.Controls.OfType(Of Button)().Last().Text)))
                    Else
                        qMsg.Add(d.Text & vbLf & String.Join(vbLf, d.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
                        d.Controls.OfType(Of TextBox)().Single().Text = qA
                        d.Controls.OfType(Of Button)().Single(Function(b) b.Text = If(qA Is Nothing, "キャンセル", "OK")).PerformClick()
                    End If
                Catch ex As Exception
                    oErr = ex
                    d.Close()
                End Try
            End Sub
        oTmr.Start()
        Try
            act()
        Finally
            oTmr.Stop()
            oTmr.Dispose()
        End Try
        If oErr IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oErr).Throw()
        Return qMsg
    End Function

    ''' <summary>Answers the program's message dialog (ErrorDialog) with the button of that text; returns its message.</summary>
    Public Function Answer(d As ErrorDialog, qBtn As String) As String
        Dim qMsg = String.Join(vbLf, d.Controls.OfType(Of Label)().Select(Function(l) l.Text))
        d.Controls.OfType(Of Button)().Single(Function(b) b.Text = qBtn).PerformClick()
        Return qMsg
    End Function

    ''' <summary>A real left click (xdotool) on cell (r, c), 0-based, of a grid: the way the user presses a grid button.</summary>
    Public Sub ClickCell(sp As FarPoint.Win.Spread.FpSpread, r As Integer, c As Integer, Optional nBtn As Integer = 1)
        Dim rc = DirectCast(GetType(FarPoint.Win.Spread.FpSpread).GetMethod("oCelRct", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sp, New Object() {r, c}), Rectangle)
        XClick(sp.PointToScreen(New Point(rc.Left + rc.Width \ 2, rc.Top + rc.Height \ 2)), nBtn)
        Pump(300)
    End Sub
End Module
