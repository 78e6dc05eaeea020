Imports System.Diagnostics
Imports System.IO
Imports FloatingIcons

''' <summary>The online jobs (issue 8): news, maintenance, update, upgrade, the tools, and the paid menu's cloud jobs.</summary>
Public Class OnlineTests
    ''' <summary>
    ''' Account number used as the base name of the .sku and .skv files in the site copy's aco
    ''' folder, and as the folder under bak that holds this PC's backup zip.
    ''' </summary>
    Private Const Nbx As String = "T8001"           'the test account, only in the site copy
    ''' <summary>
    ''' PaidState writes this into the .sku file as its pwd= line; the fetch then puts it in
    ''' o0App.qPwd, which the password-change test compares against after typing it with an extra
    ''' "x".
    ''' </summary>
    Private Const Pwd As String = "pw-T8"
    ''' <summary>
    ''' Registry key under CurrentUser: it is absent after a refused upgrade and after licence
    ''' deletion, and present once aZza_RegSet has run.
    ''' </summary>
    Private Const RegApp As String = "Software\VB and VBA Program Settings\mcb6\app"

    '--------------------------------------------------------------------------------------------------------------
    ' Free start screen
    '--------------------------------------------------------------------------------------------------------------

    <Fact>
    Public Sub FreeStartScreenShowsTheSiteNewsAndNewInformationForANewerItem()
        ' StartProgramState returns the root of a fresh site copy; the first line of its news file
        ' is the newest item.
        Dim qSit = StartProgramState()
        Dim qTop = File.ReadLines(Path.Combine(qSit, "net", "mcb6", MainModule.InfoFile)).First()
        ' An old stamp makes the site's top line newer, so the new-information label must appear;
        ' the form then stores the top line, which is checked after the window closes.
        CommonUtil.o0App.qInfNew = "2000/01/01"          'stored by an earlier start
        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"),
            Sub(f)
                ' Pump waits up to 5000 ms and returns whether the condition became true, so the
                ' assert fails if the label never shows.
                Assert.True(Pump(5000, Function() f.LblNew1.Visible))
                Assert.StartsWith(qTop, f.TxtInf1.Text)
                f.Close()
            End Sub)
        Assert.Equal(qTop, CommonUtil.o0App.qInfNew)
    End Sub

    <Fact>
    Public Sub MaintenanceFileInTheSiteShowsTheMaintenanceLabelUntilItIsGone()
        ' The maintenance label depends only on whether this file exists in the site copy.
        Dim qMnt = Path.Combine(StartProgramState(), "net", "mcb6", MainModule.MaintenanceFile)
        File.WriteAllText(qMnt, "メンテナンス中（試験）" & vbCrLf)
        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"),
            Sub(f)
                Assert.True(Pump(5000, Function() f.MaintenanceLabel.Visible))
                Assert.Equal("メンテナンス中（試験）", f.MaintenanceLabel.Text)
                File.Delete(qMnt)
                f.MaintenanceTimer.Interval = 100        'the minute's poll, sooner
                ' The label hides only on a later timer tick that finds the file gone; with the
                ' short interval, that tick falls within the 5 s wait.
                Assert.True(Pump(5000, Function() Not f.MaintenanceLabel.Visible))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub UpgradeWithACustomerNumberIsRefusedByTheCloudAndStaysFree()
        StartProgramState()
        ' Removing the section first means the final Null check shows the refused upgrade wrote
        ' nothing to the registry.
        CommonUtil.b_RegDel("mcb6\app")
        Dim qMsg As List(Of String) = Nothing
        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"),
            Sub(f)
                f.CustomerNumberBox.Text = "10001"
                ' Answers runs the action, replies to each dialog in turn with the given answers
                ' and returns the dialog texts; exactly one dialog is expected here.
                qMsg = Answers(Sub() f.BtnPay1.PerformClick(), "OK")
                Assert.True(f.Visible)
                f.Close()
            End Sub)
        Assert.Contains("有料版変更で、エラー（5）がありました", Assert.Single(qMsg))
        ' After error 5 the free state is unchanged: paid kind 0 and no account number.
        Assert.Equal(0, CommonUtil.o0App.nKndPaid)
        Assert.Equal("", CommonUtil.o0App.qNbx)
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegApp))
    End Sub

    <Theory>
    <InlineData("BtnTme1", "mcb6tme.exe", "時刻同期（代替）")>
    <InlineData("BtnClk1", "mcb6clk.exe", "6.0.0.00.a")>
    Public Sub ToolButtonStartsItsToolWithItsWindow(qBtn As String, qExe As String, qTitle As String)
        StartProgramState()
        Dim p As Process = Nothing
        Try
            Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"),
                Sub(f)
                    ' Find with searchAllChildren True also locates buttons inside containers;
                    ' Single fails if the name is missing or duplicated.
                    DirectCast(f.Controls.Find(qBtn, True).Single(), Button).PerformClick()
                    f.Close()
                End Sub)
            ' The lambda stores the found process in p so that the Finally block can stop it.
            Assert.True(Pump(5000, Function()
                                       p = ChildProcess(qExe)
                                       Return p IsNot Nothing
                                   End Function), qExe & " was not started")
            Assert.True(Pump(20000, Function() XWindows(Function(q) q.Contains(qTitle)).Count > 0), qExe & " showed no window")
        Finally
            ' Stops a tool that is still running, so it does not outlive this test.
            If p IsNot Nothing AndAlso Not p.HasExited Then
                p.Kill()
                p.WaitForExit()
            End If
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Update check
    '--------------------------------------------------------------------------------------------------------------

    <Fact>
    Public Sub NewerUpdateIsReportedInstalledAndTheStartEnds()
        ' Publish returns the path in BinDir where the update's file lands once installed.
        Dim qFil = Publish(StartProgramState(), "6.0.0.02")
        Try
            Dim bEnd As Boolean
            ' With the last argument True two dialogs are answered, the first reporting the new
            ' version and the appended text; the theory below passes False and answers none.
            Dim qMsg = Answers(Sub() bEnd = VersionChecker.b_Upx3(MainModule.UpdateFolderUrl, MainModule.UpdateFileName, CommonUtil.q_StrLft(MainModule.z1AppVer, 8, 0), "mcb6.exe", MainModule.z1AppNme, "（追記）", True), "OK", "OK")
            Assert.True(bEnd)                              'Main then ends (GoTo END_rtn)
            Assert.Equal(2, qMsg.Count)
            Assert.Contains("新しいバージョン（6.0.0.02）", qMsg(0))
            Assert.Contains("（追記）", qMsg(0))
            ' The installed file holds the published version text, so it was copied from the site
            ' copy.
            Assert.Equal("6.0.0.02", File.ReadAllText(qFil))
        Finally
            File.Delete(qFil)
        End Try
    End Sub

    <Theory>
    <InlineData("", False)>
    <InlineData("6.0.0.01", False)>
    <InlineData("5.9.9.99", False)>
    <InlineData("10.0.0.00", True)>
    Public Sub UpdateOnlyForAPublishedVersionNumericallyNewer(qVer As String, bNew As Boolean)
        Dim qSit = StartProgramState()
        Dim qFil = If(qVer = "", Path.Combine(BinDir, "t8upd.txt"), Publish(qSit, qVer))       '"": none published
        Try
            Assert.Equal(bNew, VersionChecker.b_Upx3(MainModule.UpdateFolderUrl, MainModule.UpdateFileName, CommonUtil.q_StrLft(MainModule.z1AppVer, 8, 0), "mcb6.exe", MainModule.z1AppNme, "", False))
            Assert.Equal(bNew, File.Exists(qFil))
        Finally
            ' File.Delete raises no error when the file does not exist, so this cleanup is
            ' harmless in the cases that install nothing.
            File.Delete(qFil)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Paid menu (behind the licence: the state the paid start leaves, with a test account in the site copy)
    '--------------------------------------------------------------------------------------------------------------

    <Fact>
    Public Sub BackupPutsThePasswordZipInTheSiteAndRestoreBringsTheDataBack()
        Dim qSit = PaidState()
        ' Saving first gives the backup a settings file; its bytes are kept to compare after the
        ' restore.
        Assert.True(PatternPersistence.TrySave("set", "", 0, ""))
        Dim qDat = CommonUtil.o0App.qFolDatE & MainModule.z1FilSet
        Dim bOrg = File.ReadAllBytes(qDat)
        ' The backup lands in bak, then the account folder, as a zip named after this PC's MAC
        ' address.
        Dim qZip = Path.Combine(qSit, "net", "mcb6", "bak", Nbx, CommonUtil.o0App.qMacAdr & ".zip")
        Dim qBak As List(Of String) = Nothing, qRes As List(Of String) = Nothing
        Modal(Of InitialMenuForm)(Sub() ToolLauncher.LaunchTool("fst2"),
            Sub(f)
                qBak = Answers(Sub() f.BtnBak1.PerformClick(), "OK", "OK")
                Using z = Ionic.Zip.ZipFile.Read(qZip)
                    ' The settings entry inside the zip must be password encrypted.
                    Assert.True(z(MainModule.z1FilSet).UsesEncryption)
                End Using
                ' Deleting the data file means only the restore can make the byte comparison below
                ' succeed.
                File.Delete(qDat)
                qRes = Answers(Sub() f.BtnRes1.PerformClick(), "OK", "OK")    'ends: closes the menu
            End Sub)
        Assert.Contains("バックアップを完了", qBak.Last())
        Assert.Equal(CommonUtil.q_Dte(-1, False, 11), CommonUtil.o0App.qCldBak)
        Assert.Contains("リストア（復元）を完了", qRes.Last())
        Assert.Equal(bOrg, File.ReadAllBytes(qDat))
        ' After a restore the flow command is "end", and the menu closes.
        Assert.Equal("end", MainModule.FlowCommand)
    End Sub

    <Fact>
    Public Sub MissingBackupIsReportedAsNoBackupForThisPc()
        PaidState()
        Dim qMsg As List(Of String) = Nothing
        Modal(Of InitialMenuForm)(Sub() ToolLauncher.LaunchTool("fst2"),
            Sub(f)
                ' A fresh site copy has no backup for this account, so the restore finds nothing.
                qMsg = Answers(Sub() f.BtnRes1.PerformClick(), "OK", "OK")
                Assert.True(f.Visible)
                f.Close()
            End Sub)
        ' Exactly two dialogs: the second reports the missing backup and no retry question
        ' follows; the menu stays open.
        Assert.Equal(2, qMsg.Count)                        'no retry offered
        Assert.Contains("このPC固有のバックアップデータが見つかりませんでした", qMsg(1))
    End Sub

    <Fact>
    Public Sub PermissionAddsThisPcToTheList()
        ' PaidState leaves the permission list empty by default, so bSky_Adm is False before the
        ' button is used.
        Dim qSkv = Path.Combine(PaidState(), "net", "mcb6", "aco", Nbx & ".skv")
        Assert.False(CloudService.bSky_Adm(CommonUtil.o0App.qClpXpm, CommonUtil.o0App.nAdmRow))
        Modal(Of InitialMenuForm)(Sub() ToolLauncher.LaunchTool("fst2"),
            Sub(f)
                Assert.Contains("設定しました", Answers(Sub() f.PermissionButton.PerformClick(), "OK", "OK").Last())
                f.Close()
            End Sub)
        With CommonUtil.o0App
            ' Each list entry is the PC name, MAC address and the q_Dte stamp, tab-separated,
            ' ending in CRLF.
            Assert.Equal(.qMyPc & vbTab & .qMacAdr & vbTab & CommonUtil.q_Dte(-1, False, 11) & vbCrLf, File.ReadAllText(qSkv))
            Assert.True(CloudService.bSky_Adm(.qClpXpm, .nAdmRow))
        End With
    End Sub

    <Fact>
    Public Sub PermissionIsRefusedOnceTheListHoldsAsManyPcsAsLicences()
        ' Two PCs already listed, and PaidState is given a licence count of 2, so the list is
        ' full.
        Dim qLst = "PC-A" & vbTab & "0A0000000001" & vbTab & "2026/01/01" & vbCrLf & "PC-B" & vbTab & "0A0000000002" & vbTab & "2026/01/01" & vbCrLf
        Dim qSkv = Path.Combine(PaidState(qLst, 2), "net", "mcb6", "aco", Nbx & ".skv")
        Dim qMsg = Answers(Sub() CloudService.aSky_Xpm(), "OK")
        Assert.Contains("ライセンス数（2台）に達しています", Assert.Single(qMsg))
        ' The refusal leaves the list file byte for byte as written.
        Assert.Equal(qLst, File.ReadAllText(qSkv))
        Assert.False(CloudService.bSky_Adm(CommonUtil.o0App.qClpXpm, CommonUtil.o0App.nAdmRow))
    End Sub

    <Fact>
    Public Sub PasswordChangeRefusesAWrongCurrentPassword()
        Dim qSku = Path.Combine(PaidState(), "net", "mcb6", "aco", Nbx & ".sku")
        Dim qOrg = File.ReadAllText(qSku)
        Dim qMsg As List(Of String) = Nothing
        Modal(Of InitialMenuForm)(Sub() ToolLauncher.LaunchTool("fst2"),
            Sub(f)
                ' The first dialog gets the wrong password and the second gets OK; only two
                ' dialogs means no new password was asked for.
                qMsg = Answers(Sub() f.PasswordChangeButton.PerformClick(), Pwd & "x", "OK")
                f.Close()
            End Sub)
        Assert.Equal(2, qMsg.Count)                        'no new-password dialog
        Assert.Contains("パスワードが異なります", qMsg(1))
        Assert.Equal(Pwd, CommonUtil.o0App.qPwd)
        ' Neither the stored password nor the .sku file changes.
        Assert.Equal(qOrg, File.ReadAllText(qSku))
    End Sub

    <Fact>
    Public Sub SpeedCheckShowsTheResult()
        PaidState()
        Dim qMsg As List(Of String) = Nothing
        Modal(Of InitialMenuForm)(Sub() ToolLauncher.LaunchTool("fst2"),
            Sub(f)
                qMsg = Answers(Sub() f.BtnSpd1.PerformClick(), "OK")
                f.Close()
            End Sub)
        ' [\s\S]* also spans line breaks, so the upload and download rates may be on separate
        ' lines; rates may contain thousands commas.
        Assert.Matches("アップロード：[\d,]+ KB/秒[\s\S]*ダウンロード：[\d,]+ KB/秒", Assert.Single(qMsg))
    End Sub

    <Fact>
    Public Sub LicenceDeletionRemovesTheRegistrySectionAndTheNextStartIsFree()
        PaidState()
        ' Writes the registry section so the deletion has something to remove.
        MainModule.aZza_RegSet()                           'as the paid start leaves it
        Assert.NotNull(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegApp))
        Modal(Of InitialMenuForm)(Sub() ToolLauncher.LaunchTool("fst2"),
            Sub(f)
                Assert.Contains("ライセンスを 削除しました", Answers(Sub() f.BtnLix1.PerformClick(), "OK", "OK").Last())
            End Sub)                                       'ends: closes the menu
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegApp))
        ' Rereads the registry the way a start does; with the section gone, the paid kind comes
        ' back as 0.
        Priv("aZza_RegGet")
        Assert.Equal(0, CommonUtil.o0App.nKndPaid)
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Rules
    '--------------------------------------------------------------------------------------------------------------

    <Theory>
    <InlineData("+0", True)>
    <InlineData("+1", True)>
    <InlineData("-1", False)>
    <InlineData("0", False)>
    <InlineData("20261332", False)>
    Public Sub ExpiryHoldsUntilTheEndOfTheDate(qLmt As String, bOk As Boolean)
        ' "+n" and "-n" are day offsets from today, turned into a yyyyMMdd integer; other strings
        ' are used as they are. "+0" (today) holds, "-1" (yesterday) fails, and "0" or a date with
        ' month 13 fails.
        Dim nLmt = If(qLmt.StartsWith("+") OrElse qLmt.StartsWith("-"), CInt(Today.AddDays(CInt(qLmt)).ToString("yyyyMMdd")), CInt(qLmt))
        Assert.Equal(bOk, CloudService.bSky_Lmt(nLmt))
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("T8none")>
    Public Sub MissingAccountIsRefused(qNbx As String)
        Dim qAco = Path.Combine(StartProgramState(), "net", "mcb6", "aco")
        Directory.CreateDirectory(qAco)
        ' With an empty number the URL built below ends in exactly ".sku", which names this file,
        ' so error 5 proves an empty number is refused even though the file exists.
        File.WriteAllText(Path.Combine(qAco, ".sku"), "pwd=stray" & vbCrLf)   'a stray file: the empty number must still ask nothing
        Dim nErr As Integer, qErr As String = ""
        ' The error number comes back in nErr; 5 is the same code the refused upgrade reports.
        Assert.False(CloudService.bSky_GetXus3(CloudService.o0Sky.qUrlEvrAco & qNbx & ".sku", "", nErr, qErr))
        Assert.Equal(5, nErr)
        Assert.False(CloudService.bSky_GetSkv(CloudService.o0Sky.qUrlEvrAco & "T8none.skv", nErr, qErr))
        Assert.Equal(5, nErr)
        ' A refused fetch leaves the password and the account number in o0App empty.
        Assert.Equal("", CommonUtil.o0App.qPwd)
        Assert.Equal("", CommonUtil.o0App.qNbx)
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Helpers
    '--------------------------------------------------------------------------------------------------------------

    ''' <summary>The paid start's state: a test account (and permission list) in a fresh site copy, fetched as StartupForm does.</summary>
    Private Function PaidState(Optional qSkv As String = "", Optional nIst As Integer = 1) As String
        ' StartProgramState(1) gives the paid kind; the account files below are added to its site
        ' copy.
        Dim qSit = StartProgramState(1)
        Dim qAco = Path.Combine(qSit, "net", "mcb6", "aco")
        Directory.CreateDirectory(qAco)
        ' The .sku file has a password line, an expiry one year ahead and a licence count, each as
        ' key=value on its own line.
        File.WriteAllText(Path.Combine(qAco, Nbx & ".sku"), "pwd=" & Pwd & vbCrLf & "lmt=" & Today.AddYears(1).ToString("yyyyMMdd") & vbCrLf & "ist=" & nIst & vbCrLf)
        File.WriteAllText(Path.Combine(qAco, Nbx & ".skv"), qSkv)
        ' These two fetches fill o0App from the site copy, as a paid start does, before any menu
        ' opens.
        Assert.True(CloudService.bSky_GetXus3(CloudService.o0Sky.qUrlEvrAco & Nbx & ".sku", "", 0, ""))
        Assert.True(CloudService.bSky_GetSkv(CloudService.o0Sky.qUrlEvrAco & Nbx & ".skv", 0, ""))
        Return qSit
    End Function

    ''' <summary>Publishes an update qVer in the site copy (one harmless file); returns where it would be installed.</summary>
    Private Function Publish(qSit As String, qVer As String) As String
        Dim qUpx = Path.Combine(qSit, "www", "upx", "mcb6")
        Directory.CreateDirectory(qUpx)
        ' The update description names its version and the file to install; t8upd.txt contains
        ' only the version text.
        File.WriteAllText(Path.Combine(qUpx, MainModule.UpdateFileName), "ver=" & qVer & vbCrLf & "file=t8upd.txt" & vbCrLf)
        File.WriteAllText(Path.Combine(qUpx, "t8upd.txt"), qVer)
        ' The install target is BinDir, not the site copy, so the caller deletes it there.
        Return Path.Combine(BinDir, "t8upd.txt")
    End Function

    ''' <summary>The process qExe that this test process started (its child), or Nothing.</summary>
    Private Function ChildProcess(qExe As String) As Process
        ' A process is counted only if its parent is this test process, so tools started by other
        ' runs are ignored.
        Dim nMe = Process.GetCurrentProcess().Id
        For Each qDir In Directory.GetDirectories("/proc")
            Dim nPid As Integer
            If Not Integer.TryParse(Path.GetFileName(qDir), nPid) Then Continue For
            ' A process can end between listing and reading; its IOException skips it.
            Try
                Dim qSta = File.ReadAllText(qDir & "/stat")
                ' The stat line reads "pid (name) state ppid …"; the name may contain spaces or
                ' ")", so parsing starts two characters after the last ")". For "4321
                ' (mcb6tme.exe) S 1000 …" the rest is "S 1000 …", and item 1 is the parent id
                ' 1000.
                Dim nPar = CInt(qSta.Substring(qSta.LastIndexOf(")"c) + 2).Split(" "c)(1))
                If nPar = nMe AndAlso File.ReadAllText(qDir & "/cmdline").Contains(qExe) Then Return Process.GetProcessById(nPid)
            Catch ex As IOException
            End Try
        Next
        ' Nothing when no child's command line contains qExe.
        Return Nothing
    End Function
End Class
