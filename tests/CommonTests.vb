Imports System.Diagnostics
Imports System.IO
Imports FloatingIcons

''' <summary>The common pieces (issue 4): data files, registry and its encoding, the free day limit, the single copy, dialogs, zip.</summary>
Public Class CommonTests
    ''' <summary>
    ''' Only the packing step uses this password. The extraction then passes a different one, so the
    ''' refusal can be seen.
    ''' </summary>
    Private Const ZipPwd As String = "ZIP_PASSWORD_PLACEHOLDER"     'the password InitialMenuForm passes

    '--------------------------------------------------------------------------------------------------------------
    ' Jobs
    '--------------------------------------------------------------------------------------------------------------

    <Fact>
    Public Sub SettingsKeyAndPatternFilesAreWrittenUnderDatAndReadBackAtTheNextStart()
        StartProgramState()
        ' Every value differs from its default, so reading the same values back after the reset
        ' below shows they came from the file.
        With PatternPersistence.o1Set
            .ClipPatternAap = "＜朝の計画＞" & vbTab & "＜夜＞"
            .bRndAar = True
            .nRndLft = 12
            .nAapTop = 345
        End With
        MainModule.ClipboardKey = "キー" & vbTab & "Ctrl"
        Assert.True(PatternPersistence.TrySave("set", "", 0, ""))
        Assert.True(PatternPersistence.TrySave("kye", "", 0, ""))
        ' A con save names its file from the kind and a two-digit number: kind aas with number 7
        ' gives mcb6xaas07.lcl.
        Assert.True(PatternPersistence.TrySave("con", "aas", 7, "行1" & vbTab & "行2"))
        Dim qDat = Path.Combine(BinDir, "dat")
        For Each qNme In {"mcb6xset.lcl", "mcb6xkye.lcl", "mcb6xaas07.lcl"}
            Assert.True(File.Exists(Path.Combine(qDat, qNme)), qNme)
        Next
        ' The test only checks that the clear text Ctrl is absent, not what the encoded form looks
        ' like.
        Assert.DoesNotContain("Ctrl", File.ReadAllText(Path.Combine(qDat, "mcb6xkye.lcl")))       'stored encoded

        Priv("aZza_Ini1")                                  'the next start: defaults, then the files
        ' The key is cleared by hand, so only loading the key file can bring the old value back.
        MainModule.ClipboardKey = ""
        Dim qClp = ""
        Assert.True(PatternPersistence.TryLoad("set", "", 0, ""))
        Assert.True(PatternPersistence.TryLoad("kye", "", 0, ""))
        ' qClp is passed in empty, and the con load fills it with the stored text.
        Assert.True(PatternPersistence.TryLoad("con", "aas", 7, qClp))
        With PatternPersistence.o1Set
            Assert.Equal("＜朝の計画＞" & vbTab & "＜夜＞", .ClipPatternAap)
            Assert.True(.bRndAar)
            Assert.Equal(12, .nRndLft)
            Assert.Equal(345, .nAapTop)
        End With
        Assert.Equal("キー" & vbTab & "Ctrl", MainModule.ClipboardKey)
        Assert.Equal("行1" & vbTab & "行2", qClp)
    End Sub

    <Fact>
    Public Sub DamagedKeyFileIsReportedAndOffersRetry()
        StartProgramState()
        Dim qFil = CommonUtil.o0App.qFolDatE & MainModule.KeyFile
        ' The key file is overwritten with text that does not decode as a stored key.
        File.WriteAllText(qFil, "damaged")
        MainModule.ClipboardKey = "old"
        Dim bRet = True
        ' Answers runs the load and answers its single message with キャンセル. The load must then
        ' fail, keep the old key and report a file error whose text holds (-1).
        Dim qMsg = Answers(Sub() bRet = PatternPersistence.TryLoad("kye", "", 0, ""), "キャンセル")
        Assert.False(bRet)
        Assert.Equal("old", MainModule.ClipboardKey)
        Assert.StartsWith("■ ファイルエラー ■", Assert.Single(qMsg))
        Assert.Contains("(-1)", qMsg(0))

        ' Here the error dialog stays open while the callback writes a good key file and then sets
        ' the key back to old. Answering 再試行 must re-read the mended file, so the result is True
        ' and the key becomes F5.
        Modal(Of ErrorDialog)(Sub() bRet = PatternPersistence.TryLoad("kye", "", 0, ""),
            Sub(d)
                MainModule.ClipboardKey = "F5"                'the file mended, then retry
                Assert.True(PatternPersistence.TrySave("kye", "", 0, ""))
                MainModule.ClipboardKey = "old"
                Answer(d, "再試行")
            End Sub)
        Assert.True(bRet)
        Assert.Equal("F5", MainModule.ClipboardKey)
    End Sub

    <Fact>
    Public Sub FourthFreeStartOfADayIsRefusedAndTheNextDayStartsAgain()
        StartProgramState()
        Try
            With CommonUtil.o0App                          'three starts today, as the registry holds them
                ' q_Dte(-1, False, 11) is the form in which a start records today's date (the
                ' daily count test checks this). With a count of 3, the next start is the fourth
                ' of the day.
                .qUseDte = CommonUtil.q_Dte(-1, False, 11)
                .nUseDteS = 3
            End With
            ' The values are written to the registry so the started program reads them.
            MainModule.aZza_RegSet()
            Using p = StartProgram("mcb6.exe", "")
                Try
                    ' The limit message is expected only after the 複数同時 button has been clicked.
                    ClickWindow("複数同時")
                    Assert.True(WaitWindow(Function(n) n.StartsWith("無料版1日使用回数（3回）を超えましたので、終了します。")), "no day-limit message")
                    Assert.Single(XWindows(Function(n) n = "■ 無料版 使用回数制限 ■"))
                    ClickWindow("OK")
                    Assert.True(p.WaitForExit(20000), "the fourth start did not end")
                Finally
                    Kill(p)
                End Try
            End Using

            ' Yesterday's date is given in yyyy/MM/dd with a count of 4. Because it is a new day,
            ' the count starts again and the mode window shows 本日 1/3.
            CommonUtil.o0App.qUseDte = Today.AddDays(-1).ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
            CommonUtil.o0App.nUseDteS = 4
            MainModule.aZza_RegSet()
            Using p = StartProgram("mcb6.exe", "")
                Try
                    ClickWindow("複数同時")
                    Assert.True(WaitWindow(Function(n) n = "本日 1/3"), "the next day's start opened no mode window")
                    Assert.False(p.HasExited)
                Finally
                    Kill(p)
                End Try
            End Using
        Finally
            ' The app key is deleted so that later tests start with no stored usage values.
            CommonUtil.b_RegDel("mcb6\app", 0, "")
        End Try
    End Sub

    <Fact>
    Public Sub SecondCopyOfTheMainProgramIsRefused()
        ' The lock is taken under the main program's id and name before it starts, so the program
        ' must refuse to run.
        Assert.True(CommonUtil.b_AppOne("stt", MainModule.z1AppId, MainModule.z1AppNme, False))
        Try
            Using p = StartProgram("mcb6.exe", "")
                Try
                    Assert.True(WaitWindow(Function(n) n = "■ 二重起動 ■"), "no second-copy message")
                    ClickWindow("OK")
                    Assert.True(p.WaitForExit(20000), "the second copy did not end")
                Finally
                    Kill(p)
                End Try
            End Using
        Finally
            ' Releasing the lock in Finally frees it even when an assertion above fails.
            Assert.True(CommonUtil.b_AppOne("end", MainModule.z1AppId, MainModule.z1AppNme, False))
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Rules: data files
    '--------------------------------------------------------------------------------------------------------------

    <Theory>
    <InlineData("aar", 10, "mcb6xaar10.lcl")>
    <InlineData("aap", 1, "mcb6xaap01.lcl")>
    Public Sub PatternFileOfEachKindAndNumberReadsBackAndAMissingOneKeepsTheCallersText(qKnd As String, nPtn As Integer, qNme As String)
        StartProgramState()
        ' Kind and number give the file name. For example, aar with 10 gives mcb6xaar10.lcl, and
        ' aap with 1 gives mcb6xaap01.lcl.
        Assert.True(PatternPersistence.TrySave("con", qKnd, nPtn, "＜パターン＞"))
        Assert.True(File.Exists(Path.Combine(BinDir, "dat", qNme)))
        Dim qClp = ""
        Assert.True(PatternPersistence.TryLoad("con", qKnd, nPtn, qClp))
        Assert.Equal("＜パターン＞", qClp)
        ' Number nPtn + 1 has no file, yet the load still returns True and leaves the caller's
        ' text, 既定, as it was.
        qClp = "既定"
        Assert.True(PatternPersistence.TryLoad("con", qKnd, nPtn + 1, qClp))
        Assert.Equal("既定", qClp)
    End Sub

    <Fact>
    Public Sub SettingsLineThatIsNoNumberEndsTheReadQuietlyKeepingTheRest()
        StartProgramState()
        PatternPersistence.o1Set.nRndLft = 12
        ' nRndLft is stored before the damaged row and nCboMveCurveX after it. The later checks
        ' expect 12 and the default 5, which shows that reading stops at the bad row.
        PatternPersistence.o1Set.nCboMveCurveX = 9
        Dim qLin = SavedSettingsLines()
        qLin(12) = "x"                                     'nRndTop
        ' The lines are written back in shift_jis, the encoding SavedSettingsLines reads them
        ' with.
        File.WriteAllLines(CommonUtil.o0App.qFolDatE & MainModule.z1FilSet, qLin, Text.Encoding.GetEncoding("shift_jis"))
        ' The reset restores defaults, so any non-default value after the load has to come from
        ' the file.
        Priv("aZza_Ini1")
        Dim bRet = False
        ' A row that is not a number produces no message at all, and the load still returns True.
        Assert.Empty(Answers(Sub() bRet = PatternPersistence.TryLoad("set", "", 0, "")))
        Assert.True(bRet)
        Assert.Equal(12, PatternPersistence.o1Set.nRndLft)        'read before the bad line
        Assert.Equal(5, PatternPersistence.o1Set.nCboMveCurveX)   'after it: the default stays
        Assert.Empty(Answers(Sub() bRet = PatternPersistence.TrySave("set", "", 0, "")))   'the read let go of the file
        Assert.True(bRet)
    End Sub

    <Fact>
    Public Sub OtherSettingsFileErrorAsksToIgnoreOrToSeeTheErrorAndRetry()
        StartProgramState()
        Dim qLin = SavedSettingsLines()
        qLin(12) = "99999999999"                           'too big for an Integer
        File.WriteAllLines(CommonUtil.o0App.qFolDatE & MainModule.z1FilSet, qLin, Text.Encoding.GetEncoding("shift_jis"))
        Dim bRet = False
        ' A number that overflows Integer takes another path: a minor-error message. Answering OK
        ' ignores it, and the load returns True.
        Dim qMsg = Answers(Sub() bRet = PatternPersistence.TryLoad("set", "", 0, ""), "OK")
        Assert.True(bRet)
        Assert.Contains("軽微なファイルエラー", Assert.Single(qMsg))
        ' Answering キャンセル to the minor-error message leads on to a second message, ■ ファイルエラー ■.
        ' Cancelling that one too makes the load return False.
        qMsg = Answers(Sub() bRet = PatternPersistence.TryLoad("set", "", 0, ""), "キャンセル", "キャンセル")
        Assert.False(bRet)
        Assert.Equal(2, qMsg.Count)
        Assert.StartsWith("■ ファイルエラー ■", qMsg(1))
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Rules: registry, encoding, the day counter, numbers, text rows
    '--------------------------------------------------------------------------------------------------------------

    <Fact>
    Public Sub RegistryValuesAreStoredEncodedAndReadBackAtTheNextStart()
        StartProgramState()
        Try
            With CommonUtil.o0App
                .qUsrNme = "山田 太郎"
                ' The tab and the non-ASCII character check that encoding round-trips both kinds
                ' of text.
                .qPwd = "pw☆" & vbTab & "1"
                .nLmt = 20261231
                .qPay = "RndKye"
                .mUseS = 41
                .nGrpNow = 3
            End With
            MainModule.aZza_RegSet()
            Dim qRaw = ""
            ' b_Reg with mode 1 reads the value as it is stored in the registry, without decoding
            ' it.
            CommonUtil.b_Reg(1, "mcb6", "app", "nme", qRaw, 0, "")
            Assert.NotEqual("", qRaw)
            Assert.DoesNotContain("山田", qRaw)
            CommonUtil.b_Reg(1, "mcb6", "app", "pwd", qRaw, 0, "")
            ' A single decode with q_PwdDec mode 2 must not give the password back.
            Assert.NotEqual("pw☆" & vbTab & "1", CommonUtil.q_PwdDec(2, qRaw, False))    'encoded twice

            ' This repeats a program start: defaults first, then the registry read.
            Priv("aZza_Ini1")
            Priv("aZza_RegGet")
            With CommonUtil.o0App
                Assert.Equal("山田 太郎", .qUsrNme)
                Assert.Equal("pw☆" & vbTab & "1", .qPwd)
                Assert.Equal(20261231, .nLmt)
                Assert.Equal("RndKye", .qPay)
                Assert.Equal(42L, .mUseS)                  'this start counted
                Assert.Equal(3, .nGrpNow)
            End With
        Finally
            CommonUtil.b_RegDel("mcb6\app", 0, "")
        End Try
    End Sub

    <Theory>
    <InlineData("1")>                                       'plain: no Base64
    <InlineData("MQ==")>                                    'Base64 of a plain "1"
    <InlineData("AQIDBAUG")>                                'Base64 whose check value fails
    Public Sub UndecodableEditionValueLeavesTheFreeEdition(qRaw As String)
        StartProgramState()
        Try
            ' b_Reg with mode 2 writes the raw value under pad. None of the three decodes, so
            ' nKndPaid stays 0, and q_PwdDec returns empty and sets bFail.
            CommonUtil.b_Reg(2, "mcb6", "app", "pad", qRaw, 0, "")
            Priv("aZza_RegGet")
            Assert.Equal(0, CommonUtil.o0App.nKndPaid)
            Dim bFail = False
            Assert.Equal("", CommonUtil.q_PwdDec(2, qRaw, bFail))
            Assert.True(bFail)
        Finally
            CommonUtil.b_RegDel("mcb6\app", 0, "")
        End Try
    End Sub

    <Fact>
    Public Sub DailyCountStartsAtOneAndCountsEachStartOfTheDay()
        StartProgramState()
        Try
            ' The key is deleted first, so the count starts from nothing whatever earlier tests
            ' stored.
            CommonUtil.b_RegDel("mcb6\app", 0, "")
            For nCnt = 1 To 3
                Priv("aZza_RegGet")                        'each start, without aZza_RegSet between (the free exits skip it)
                Assert.Equal(nCnt, CommonUtil.o0App.nUseDteS)
            Next
            ' After these reads, the stored date is today's date in the q_Dte(-1, False, 11) form.
            Assert.Equal(CommonUtil.q_Dte(-1, False, 11), CommonUtil.o0App.qUseDte)
        Finally
            CommonUtil.b_RegDel("mcb6\app", 0, "")
        End Try
    End Sub

    <Theory>
    <InlineData("20261231", 20261231, 20261231L, 20261231.0)>
    <InlineData("99999999999", 0, 99999999999L, 99999999999.0)>
    <InlineData("x1", 0, 0L, 0.0)>
    Public Sub NumberConversionsGiveZeroForWhatTheyCannotRead(qVal As String, nExp As Integer, mExp As Long, jExp As Double)
        ' "99999999999" overflows Integer, so n_Cchg gives 0 while the Long and Decimal
        ' conversions keep the number. "x1" gives 0 from all three.
        Assert.Equal(nExp, CommonUtil.n_Cchg(qVal))
        Assert.Equal(mExp, CommonUtil.m_Cchg(qVal))
        Assert.Equal(CDec(jExp), CommonUtil.j_Cchg(qVal))
    End Sub

    <Fact>
    Public Sub ImportedPatternNameFileGivesOneRowPerSheetAndEachRowTheSheetsNames()
        Dim qClp(4) As String                              'as SetDialog declares it
        Dim nRow = 0
        ' There are five lines, each ending in a line break, and only the first holds a tab. Rows
        ' fill from index 1, so "e" lands in qClp(5). Since qClp only reaches index 4 when
        ' declared, a_ClpAryRow must enlarge the array as rows arrive.
        CommonUtil.a_ClpAryRow("朝" & vbTab & "昼" & vbCrLf & "b" & vbCrLf & "c" & vbCrLf & "d" & vbCrLf & "e" & vbCrLf, nRow, qClp)
        Assert.Equal(5, nRow)                              'the last line break ends a row, not a new one
        Assert.Equal("e", qClp(5))
        ' Mode 2 turns the row's tab into a line break and mode 1 turns it back, so the row
        ' round-trips. Nothing becomes empty text.
        Assert.Equal("朝" & vbCrLf & "昼", CommonUtil.q_ClpCrlfTab(2, qClp(1)))
        Assert.Equal(qClp(1), CommonUtil.q_ClpCrlfTab(1, CommonUtil.q_ClpCrlfTab(2, qClp(1))))
        Assert.Equal("", CommonUtil.q_ClpCrlfTab(2, Nothing))      'a short settings file
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Rules: dialogs, zip
    '--------------------------------------------------------------------------------------------------------------

    <Theory>
    <InlineData("OK", True, 1)>
    <InlineData("", True, 1)>                               'timeout: OK is the default
    <InlineData("", False, 2)>                              'timeout of a risky question: Cancel is the default
    Public Sub QuestionReturnsOkOneOrCancelTwoAndItsDefaultOnTimeout(qBtn As String, bFlag As Boolean, nExp As Integer)
        Dim nRet = 0
        If qBtn = "" Then
            ' With the short last argument no button is pressed and the dialog ends by itself.
            ' bFlag then picks the default answer: True gives 1, False gives 2.
            nRet = ErrorDialog.n_MsgBox(2, "質問", "■ 確認 ■", 1, bFlag)
        Else
            ' The value 30 leaves time for the callback to press the named button before any
            ' timeout.
            Modal(Of ErrorDialog)(Sub() nRet = ErrorDialog.n_MsgBox(2, "質問", "■ 確認 ■", 30, bFlag), Sub(d) Answer(d, qBtn))
        End If
        Assert.Equal(nExp, nRet)
    End Sub

    <Fact>
    Public Sub PasswordEntryShowsTheRememberedOneMaskedAndCancelGivesEmpty()
        Dim qRet = "x"
        Modal(Of PasswordDialog)(Sub() qRet = PasswordDialog.q_Pwd("パスワード", "■ パスワード入力 ■", "mem", False),
            Sub(d)
                Dim t = d.Controls.OfType(Of TextBox)().Single()
                Assert.Equal("mem", t.Text)
                ' A non-zero PasswordChar means the remembered text is masked. After typing,
                ' Cancel must return empty rather than the typed text or the remembered one.
                Assert.NotEqual(ChrW(0), t.PasswordChar)
                t.Text = "typed"
                d.Controls.OfType(Of Button)().Single(Function(b) b.Text = "キャンセル").PerformClick()
            End Sub)
        Assert.Equal("", qRet)
    End Sub

    <Fact>
    Public Sub BackupZipRefusesAWrongPassword()
        StartProgramState()
        Dim qTmp = CommonUtil.o0App.qFolTmp
        File.WriteAllText(qTmp & MainModule.KeyFile, "data")
        ' The file list starts at index 1, leaving element 0 empty, the same as in the extract
        ' call. KeyFile is packed from qTmp into t4.zip.
        Assert.True(ZipHelper.bXc1_ZipFilPak(1, {"", MainModule.KeyFile}, qTmp, ZipPwd, "t4", "", 0, ""))
        ' The source file is deleted, so a file found after the failed extract could only have
        ' come from the archive.
        File.Delete(qTmp & MainModule.KeyFile)
        Dim nErr = 0, qErr = ""
        Assert.False(ZipHelper.bXc1_ZipFilExp(1, {"", qTmp & "t4.zip"}, qTmp, "wrong", nErr, qErr))
        Assert.NotEqual("", qErr)
        Assert.False(File.Exists(qTmp & MainModule.KeyFile))
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Helpers
    '--------------------------------------------------------------------------------------------------------------

    ''' <summary>The lines of the settings file as TrySave writes it now.</summary>
    Private Shared Function SavedSettingsLines() As String()
        ' The current settings are saved first, so the lines match the format TrySave writes now.
        Assert.True(PatternPersistence.TrySave("set", "", 0, ""))
        Return File.ReadAllLines(CommonUtil.o0App.qFolDatE & MainModule.z1FilSet, Text.Encoding.GetEncoding("shift_jis"))
    End Function

    Private Shared Sub Kill(p As Process)
        ' HasExited is checked first because a refused copy may already have ended. WaitForExit
        ' then makes sure the process is gone before the test goes on.
        If Not p.HasExited Then p.Kill()
        p.WaitForExit()
    End Sub
End Class
