Option Explicit On

''' <summary>
''' Holds the program-wide constants and shared state, plus Main, which drives startup, the mode
''' loop and shutdown. The private helpers below are called from Main, and each fills fields of
''' o0App, o1Set or ActiveFunctions that later steps read.
''' </summary>
Module MainModule
    '=========================================================
    '　モジュール名：MainModule
    '　処理　　　　：初期、終了
    '=========================================================

    Public Const z1PtnColNme As Integer = 1
    ''' <summary>
    ''' These constant groups are 1-based position numbers, one group per pattern kind (Ptn, Aap,
    ''' Aar, Aas). Positions are unique within a group, and the same number means different things
    ''' in different groups, so always use the constant of the matching kind.
    ''' </summary>
    Public Const z1PtnColSel As Integer = 2
    Public Const z1PtnColExe As Integer = 3

    Public Const z1AapColLft As Integer = 1
    Public Const z1AapColTop As Integer = 2
    Public Const z1AapColDsp As Integer = 3
    Public Const z1AapColHid As Integer = 4
    Public Const z1AapColCoo As Integer = 5
    Public Const z1AapColSec As Integer = 6
    Public Const z1AapColAft As Integer = 7
    Public Const z1AapColTme As Integer = 8
    Public Const z1AapColClk As Integer = 9

    Public Const z1AarColLft As Integer = 1
    Public Const z1AarColTop As Integer = 2
    Public Const z1AarColDsp As Integer = 3
    Public Const z1AarColHid As Integer = 4
    Public Const z1AarColCoo As Integer = 5
    Public Const z1AarColNum As Integer = 6
    Public Const z1AarColCls As Integer = 7

    Public Const z1AasColLft As Integer = 1
    Public Const z1AasColTop As Integer = 2
    Public Const z1AasColDsp As Integer = 3
    Public Const z1AasColHid As Integer = 4
    Public Const z1AasColCoo As Integer = 5
    Public Const z1AasColClk As Integer = 6

    ''' <summary>
    ''' Every b_Reg call in this module passes this id. b_AppOne also gets it with "stt" at startup
    ''' and "end" at END_rtn, so both calls must keep using the same value or the lock is never
    ''' released.
    ''' </summary>
    Public Const z1AppId As String = "mcb6"                         'アプリケーションＩＤ(英数字）　フォルダー／ファイル名・レジストリキー
    Public Const z1AppNme As String = "『マルチクリック番６』"     'アプリケーション名（日本語可）
    Public Const z1AppTtl As String = "特殊なマウスクリックに対応する、ユーティリティソフト"
    Public Const z1AppVer As String = "6.0.0.01.a"

    Public Const z1AppCpy As String = "Copyright(C) 2013-2025 Sample Works."

    'この番号変えると、アカウント整合性ＮＧ
    Public Const ClickExeName As String = "mcb6clk.exe"
    Public Const TimeExeName As String = "mcb6tme.exe"

    Public Const LocalFileExtension As String = ".lcl"

    ''' <summary>
    ''' Becomes o0App.qFilDat in aZza_Ini1 and is also passed to both aSky_Set calls in Main, so a
    ''' change reaches both data file naming and those calls.
    ''' </summary>
    Public Const FileHeader As String = "mcb6x"                       '拡張子なしデータファイル名（フォルダー＿バージョンアップ用、末尾アルファベット）
    Public Const z1FilSet As String = "mcb6xset.lcl"                '設定ファイル名
    Public Const KeyFile As String = "mcb6xkye.lcl"                 'キー定義ファイル名

    Public Const AapFile As String = "mcb6xaap"                     '複数計画パターンファイル名（拡張子なし）
    Public Const AarFile As String = "mcb6xaar"                     '複数連打パターンファイル名（拡張子なし）
    Public Const AasFile As String = "mcb6xaas"                     '複数同時パターンファイル名（拡張子なし）

    Public Const HelpFile As String = "mcb6.chm"                    'ヘルプファイル名

    Public Const InfoFile As String = "mcb6inf.dat"                 'お知らせファイル名
    Public Const MaintenanceFile As String = "mcb6mnt.dat"          'メンテナンスファイル名

    Public Const z1FilNew As String = "mcb6new.dat"                 '新規のデータファイルの初期版

    Public Const z1FolDat As String = "dat\"                        'データフォルダー名（サブフォルダー名）
    Public Const z1FolTmp As String = "tmp\"                        '一時フォルダー名（サブフォルダー名）

    ''' <summary>
    ''' Main ends the free edition (nKndPaid 0) when o0App.nUseDteS is greater than this. With 3, a
    ''' count of 3 still runs and a count of 4 shows the limit message and exits.
    ''' </summary>
    Public Const z1FreUseS As Integer = 3                           '無料版１日使用回数

    Public Const MoveStep As Integer = 1                            '指定コントロール移動用

    Public Const EncryptionPassword As String = "<encryption-password>"

    Public Const ItemSize As Integer = 24                           '文字サイズ・ボタン大きさ・初期値　　コントロール位置幅・高さ調整用（初期値：16で計算しているようだ）

    Public Const FreeTimeSeconds As Integer = 180                   '無料版使用時間（秒単位）

    ''' <summary>
    ''' Sets the size of KeyTable in aZza_Ini1, which is ReDim KeyTable(100), giving indices 0 to
    ''' 100. It also sets the number of placeholder entries, 1 to 99, built for each pattern kind
    ''' there.
    ''' </summary>
    Public Const MaxPatternCount As Integer = 99                    'パターン数変数列数上限値

    Public Const z1UltRnd As Integer = 64

    Public Const z1UrlTop As String = "https://www.vendor.example/"
    Public Const z1UrlBfr As String = "https://www.vendor.example/qfrm/SslBfr.html"
    Public Const QuestionUrl As String = "https://www.vendor.example/qfrm/SslUsr.html"
    Public Const z1UrlSec As String = "https://www.vendor.example/bas/BasSec.html"
    Public Const z1UrlReg As String = "https://www.vendor.example/qfrm/SslReg.html"

    Public Const ProductUrl As String = "https://www.vendor.example/mcb6/"
    Public Const z1UrlBuy As String = "https://www.vendor.example/mcb6/McbBuy.html"
    Public Const z1UrlUpd As String = "https://www.vendor.example/mcb6/McbUpd.html"

    ''' <summary>
    ''' Passed together with UpdateFileName to b_Upx3 in Main. A True result from that call ends the
    ''' program before the OS check.
    ''' </summary>
    Public Const UpdateFolderUrl As String = "https://www.vendor.example/upx/mcb6/"
    Public Const UpdateFileName As String = "mcb6.upx"

    Public Const z1UrlMcb6Rot As String = "https://www.vendor-net.example/mcb6/"         '旧

    Public Const z1UrlMcb6Aco As String = "https://www.vendor-net.example/mcb6/aco/"
    Public Const FtpProductFolder As String = "ftp://ftp.vendor-net.example/site/public_html/mcb6/"
    Public Const z1FtpMcb6Aco As String = "ftp://ftp.vendor-net.example/site/public_html/mcb6/aco/"
    Public Const z1FtpMcb6Log As String = "ftp://ftp.vendor-net.example/site/public_html/mcb6/log/"
    Public Const FtpLogin As String = "<ftp-login>"                    'ログインフォルダー
    Public Const FtpPassword As String = "<ftp-password>"              'ログイン暗証キー

    ''' <summary>
    ''' Only aSky_SetEch receives this folder, together with the backup login pair below.
    ''' </summary>
    Public Const z1FtpMcb6Bak01 As String = "ftp://ftp.vendor-net.example/site/public_html/mcb6/bak/"
    Public Const FtpBackupLogin As String = "<ftp-login>"              'ログインフォルダー
    Public Const FtpBackupPassword As String = "<ftp-password>"        'ログイン暗証キー

    Public Const z1AdrFrom As String = "send@vendor.example"
    Public Const z1NmeFrom As String = "Sample Works"
    'SMTP直接通信

    Public Const SmtpServer As String = "smtp.vendor.example"       'SMTP直接通信－サーバー名
    ''' <summary>
    ''' Kept as a String because aSky_SetApp receives it as text together with the server name.
    ''' </summary>
    Public Const SmtpPort As String = "587"                         'SMTP直接通信－ポート番号

    Public Const CredentialUser As String = "send@vendor.example"   'パスワード作成ユーザー名
    Public Const CredentialPartOne As String = "<credential-part-one>"      'パスワード要素（１）
    Public Const CredentialPartTwo As String = "<credential-part-two>"      'パスワード要素（２）
    Public Const CredentialPassword As String = "<credential-password>"     'パスワード文字列

    ''' <summary>
    ''' Sized in aZza_Ini1. Main fills it through LoadKeyArray only when
    ''' ActiveFunctions.IsKeyEnabled is True, and only aZza_LicPay sets that flag, when qPay
    ''' contains "Kye".
    ''' </summary>
    Public KeyTable() As Integer

    Public CoordinateFirst As Integer = 1              '座標（１）　0：絶対（副作用なし）、1：相対（副作用あり）

    Public BackColor As Color = Color.FromArgb(216, 208, 184)
    Public ForeColor As Color = Color.Black
    Public PatternColor As Color = Color.Gold
    Public EditColorOne As Color = Color.LightYellow
    Public EditColorTwo As Color = Color.FloralWhite

    ''' <summary>
    ''' Set by aZza_Ini2 to 16 for the paid edition (nKndPaid 1) and to 3 otherwise.
    ''' </summary>
    Public MfxLimit As Integer = 0          'マウスフォーム数（表の行数）

    ''' <summary>
    ''' These start at 5 for paid and 2 otherwise in aZza_Ini2. aZza_LicPay raises all three to 10
    ''' when qPay contains "P10", so aZza_Ini2 must run before aZza_LicPay or the raise would be
    ''' overwritten.
    ''' </summary>
    Public AapPatternLimit As Integer = 0   '使用パターン数（複数計画)
    Public AarPatternLimit As Integer = 0   '使用パターン数（複数連打)
    Public AasPatternLimit As Integer = 0   '使用パターン数（複数同時)

    ''' <summary>
    ''' Set by aZza_Ini2: 999 for the paid edition, 9 otherwise.
    ''' </summary>
    Public RepeatLimit As Integer = 0       '繰り返し回数
    Public FreeTimeLimit As Integer = 0     '無料版使用可能時間

    ''' <summary>
    ''' These four bounds are filled by aZza_Ini2 and are only read when Main passes them to
    ''' bSrt_WinVer. They must be set before that call.
    ''' </summary>
    Public n1WinBldH As Integer = 0         '対応最高ビルド番号
    Public n1WinBldL As Integer = 0         '対応最低ビルド番号
    Public j1WinVerH As Decimal = 0         '対応最高バージョン番号
    Public j1WinVerL As Decimal = 0         '対応最低バージョン番号

    Public ClipboardKey As String = ""      'クリップボード　データ行
    ''' <summary>
    ''' Holds the next-step word that Main reads after each LaunchTool call. Main handles "end",
    ''' "abt", "aas", "aar" and "aap" explicitly, and any other value leaves the mode loop through
    ''' EXT_rtn.
    ''' </summary>
    Public FlowCommand As String = ""
    ''' <summary>
    ''' Descriptive text of the supported systems, filled by aZza_Ini2 and passed to bSrt_WinVer.
    ''' </summary>
    Public q1WinOsx As String = ""

    ''' <summary>
    ''' Every exit, early or normal, reaches END_rtn, which releases the single-instance lock and
    ''' deletes the temp folder. Only the EXT_rtn path also reports usage when online and saves the
    ''' registry. A failed instance, drive or OS check jumps straight to END_rtn.
    ''' </summary>
    Sub Main()                          'プログラム起動元

        ' aZza_Pre sets this to True when the registry has no stored program folder, which means a
        ' first start. The offline paid path also sets it. While it is True the update check is
        ' skipped.
        Dim bFst As Boolean

        Application.EnableVisualStyles()
        a_DelTmp("C:\ProgramWaTmp\")

        ' In development mode (b_Dev True) the single-instance check is bypassed. END_rtn skips
        ' the matching release under the same condition, so lock and unlock stay paired.
        If b_Dev() = True OrElse b_AppOne("stt", z1AppId, z1AppNme, True) = True Then               '二重起動防止処理（終了時に解除)
            ' Startup continues only when b_HddSsd returns True. Otherwise control falls through
            ' to END_rtn without loading anything.
            If b_HddSsd(z1AppNme) = True Then
                ' Makes relative file names used by the later loads resolve against the program
                ' folder instead of whatever folder the process was started from.
                Environment.CurrentDirectory = q_AppPth(True)
                '前処理
                aZza_Pre(bFst)

                ' Must run before the folder calls below, because it sets qFolDatE and qFolTmp. It
                ' must also run before aZza_RegGet, which overwrites a default only when the
                ' matching registry value is non-empty.
                aZza_Ini1()

                With o0App
                    ' The data folder created here is the default path from aZza_Ini1. aZza_RegGet
                    ' can later replace qFolDatE with a stored path.
                    b0Dmy = b_FolMak(.qFolDatE, 0, "")
                    ' The same temp folder is removed with b_FolDel at END_rtn.
                    a_FolDelMak(.qFolTmp)
                End With

                ' Fills o0App from the registry, including nKndPaid, which selects the free or
                ' paid branches below.
                aZza_RegGet()                                                                               'アカウント頂上整合性調査含む
                ' The settings file load runs after aZza_Ini1 has put defaults into o1Set. The
                ' result of this load, and of the key-definition load after it, is discarded into
                ' b0Dmy.
                b0Dmy = TryLoad("set", "", 0, "")
                b0Dmy = TryLoad("kye", "", 0, "")                                                           'キー定義ファイル
                FillPatternNames()
                'スカイプ通信用
                aSky_SetBas(FtpProductFolder, z1FtpMcb6Aco, z1FtpMcb6Log, z1FtpMcb6Aco, z1FtpMcb6Log, "<ftp-login>", "<ftp-password>", z1UrlMcb6Rot, z1UrlMcb6Aco, z1UrlMcb6Aco, FileHeader, "", False)
                'スカイプ通信ファイル名
                aSky_SetApp(True, FileHeader, 0, 1, z1AppNme, z1AppVer, EncryptionPassword, Environment.MachineName, q_MacAdr(), z1AdrFrom, z1NmeFrom, SmtpServer, SmtpPort, CredentialUser, CredentialPassword, o0App.mUseS)
                ' The upper bound is nSvrS + 1. aZza_Ini1 sets nSvrS to 1 and nothing here changes
                ' it, so the array has indices 0 to 2, which is three elements.
                o0SksA = New CloudService.SksStr(o0App.nSvrS + 1) {}          'トレース－情報使わない
                aSky_SetEch(1, "", z1FtpMcb6Bak01, "", FtpBackupLogin, FtpBackupPassword)
                ' Only the free edition (0) has a step before aZza_Ini2. Its window can end the
                ' program, and after it the daily-use limit is checked.
                Select Case o0App.nKndPaid
                    Case 0
                        LaunchTool("fre1", 0, False)
                        If FlowCommand = "end" Then GoTo END_rtn
                        If o0App.nUseDteS > z1FreUseS Then
                            q0Msg = "無料版1日使用回数（" & z1FreUseS & "回）を超えましたので、終了します。" & vbCrLf & _
                                    "（有料版は、無制限となります）" & vbCrLf & vbCrLf & _
                                    "翌日になりますと リセットされ、無料版ご使用が可能となります。"
                            q0Ttl = "■ 無料版 使用回数制限 ■"
                            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
                            GoTo END_rtn
                        End If
                End Select
                ' aZza_Ini2 resets all ActiveFunctions flags and the limits, so it must come
                ' before the paid licensing calls that switch them back on.
                aZza_Ini2()
                InitFramePositions()
                ' Only nKndPaid 1 runs the paid window and the license handling. The licensing
                ' result is written to the registry immediately through aZza_RegSet.
                Select Case o0App.nKndPaid
                    Case 1
                        LaunchTool("fst1", 0, False)
                        If FlowCommand = "end" Then GoTo END_rtn
                        '本質情報変更・メンテナンス情報行わない

                        If o0App.qCst <> "" Then                                                            'オプション情報
                            aZza_LicCst()
                        End If

                        If o0App.qPay <> "" Then                                                            '使用権利情報
                            aZza_LicPay()
                        End If

                        aZza_RegSet()

                        ' Offline paid use skips the second window and sets bFst, so the update
                        ' check below is skipped as well.
                        If o0App.bOfflin = True Then
                            bFst = True
                        Else
                            LaunchTool("fst2", 0, False)
                            If FlowCommand = "end" Then GoTo END_rtn
                        End If
                End Select
                ' Runs for free and online paid starts that are not first starts. The extra
                ' message text is handed to b_Upx3 for display.
                If bFst = False Then                                                                        '有料版・最新ソフト指定
                    q0Msg = vbCrLf & vbCrLf & "なお、「設定」ウインドウのサイト表示枠に［修正版／最新版情報］がありますので、更新内容を確認することができます。"
                    If b_Upx3(UpdateFolderUrl, UpdateFileName, q_StrLft(z1AppVer, 8, 0), "mcb6.exe", z1AppNme, q0Msg, True) = True Then GoTo END_rtn
                End If

                ' If the OS check fails, the mode loop and the final aZza_RegSet are skipped, and
                ' control goes to END_rtn.
                If bSrt_WinVer(j1WinVerL, j1WinVerH, n1WinBldL, n1WinBldH, z1AppNme, q1WinOsx, True, QuestionUrl) = True Then
                    If ActiveFunctions.IsKeyEnabled = True Then LoadKeyArray()
                    aZzc_FrmSet()
' Loop head for switching between pattern modes. qExtDat records the step word before any window
' opens, and aZza_RegSet stores it as "exd" at EXT_rtn.
MEN_rtn:
                    o0App.qExtDat = FlowCommand
                    ' On the first pass FlowCommand still holds the value left by an earlier
                    ' window. If that value is not a mode word, no window opens here and the loop
                    ' exits through EXT_rtn after saving.
                    Select Case FlowCommand
                        Case "aas"
                            LaunchTool("aas1", 0, False)
                        Case "aar"
                            LaunchTool("aar1", 0, False)
                        Case "aap"
                            LaunchTool("aap1", 0, False)
                    End Select

                    ' Offline runs one mode window only, but still saves the settings and, at EXT_rtn, the registry.
                    If o0App.bOfflin = True Then FlowCommand = "end"

                    ' Settings are saved after every mode window, so each switch keeps what the
                    ' user changed before the next window opens.
                    b0Dmy = TrySave("set", "", 0, "")

                    ' "end" still uploads and saves the registry at EXT_rtn, while "abt" jumps
                    ' past both to END_rtn.
                    If FlowCommand = "end" Then
                        GoTo EXT_rtn
                    ElseIf FlowCommand = "abt" Then
                        GoTo END_rtn
                    End If

                    Dim qKnd As String                                                                      '複数処理切り替え

                    ' Worked example: the "aas" window returns "aar", so a notice about switching
                    ' to 複数連打 is shown, control goes back to MEN_rtn, and the "aar1" window opens.
                    Select Case FlowCommand
                        Case "aas"
                            qKnd = "複数同時"
                        Case "aar"
                            qKnd = "複数連打"
                        Case "aap"
                            qKnd = "複数計画"
                        Case Else
                            GoTo EXT_rtn
                    End Select

                    q0Msg = qKnd & "に切り替えます。"
                    q0Ttl = "■ " & qKnd & " ■"
                    MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 3, True)
                    GoTo MEN_rtn
EXT_rtn:
                    ' Usage reporting and upload run only online. The registry save after them
                    ' runs in both cases.
                    If o0App.bOfflin = False Then
                        With o0App
                            b0Dmy = bSky_UseSttEnd2(2, z1AppVer, .qNbx, 0, 0, .qClpXpm, 0, "")
                            b0Dmy = bSky_AcsUpl2(z1AppId, 0, "")
                        End With
                    End If
                    aZza_RegSet()
                End If
            End If                                  'フォルダー整合性レジストリ整合性　チェック
        End If                                      'アプリユニーク起動

END_rtn:
        ' Reached from every exit path, including the early ones.
        If b_Dev() = False Then b0Dmy = b_AppOne("end", z1AppId, z1AppNme, True)                   '二重起動防止処理解除
        b0Dmy = b_FolDel(o0App.qFolTmp, 0, "")

        ' Application.Exit closes the message loops, and End then stops the process at once, so no
        ' code after Main's call site runs.
        Application.Exit()
        End

    End Sub

    ''' <summary>
    ''' Writes each o0App field to the "app" section. Most values pass through q_PwdEnc mode 2,
    ''' "pwd" is encoded with mode 1 and then mode 2, and "grp", "ctg" and the window-geometry
    ''' values are stored as plain text. aZza_RegGet decodes each key the same way, so a change to
    ''' one side must be made on the other.
    ''' </summary>
    Sub aZza_RegSet()

        With o0App
            b0Dmy = b_Reg(2, z1AppId, "app", "pad", q_PwdEnc(2, .nKndPaid.ToString, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "prd", q_PwdEnc(2, .nKndPrd.ToString, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "nbx", q_PwdEnc(2, .qNbx, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "lmt", q_PwdEnc(2, .nLmt.ToString, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "edi", q_PwdEnc(2, .qEdi, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "ist", q_PwdEnc(2, .nIstS.ToString, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "nme", q_PwdEnc(2, .qUsrNme, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "mal", q_PwdEnc(2, .qUsrMal, False), 0, "")
            ' Encoding order is 1 and then 2. aZza_RegGet undoes this with 2 and then 1.
            b0Dmy = b_Reg(2, z1AppId, "app", "pwd", q_PwdEnc(2, q_PwdEnc(1, .qPwd, False), False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "svr", q_PwdEnc(2, .nSvrNbr.ToString, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "cst", q_PwdEnc(2, .qCst, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "pay", q_PwdEnc(2, .qPay, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "app", q_PwdEnc(2, .qAppNme, False), 0, "")

            b0Dmy = b_Reg(2, z1AppId, "app", "lif", q_PwdEnc(2, .qLicInf, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "reg", q_PwdEnc(2, .qUsrReg, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "mes", q_PwdEnc(2, .qMesDtx, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "bak", q_PwdEnc(2, .qCldBak, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "bax", q_PwdEnc(2, .qCldBax, False), 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "baq", q_PwdEnc(2, .qCldBaq, False), 0, "")

            b0Dmy = b_Reg(2, z1AppId, "app", "pwm", q_PwdEnc(2, .qPwdMry, False), 0, "")
            ' Plain text, read back with n_Cchg and no decode. Adding q_PwdEnc here alone would
            ' break reading.
            b0Dmy = b_Reg(2, z1AppId, "app", "grp", .nGrpNow.ToString, 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "ctg", .nCtg.ToString, 0, "")
            ' mUseS has already been incremented in aZza_RegGet, so each run that reaches this
            ' save stores a count one higher.
            b0Dmy = b_Reg(2, z1AppId, "app", "uss", q_PwdEnc(2, .mUseS.ToString, False), 0, "")                 '使用日数（月、日と確認を繰り返す必要なし）
            b0Dmy = b_Reg(2, z1AppId, "app", "udt", q_PwdEnc(2, .qUseDte, False), 0, "")                        '今日の年月日
            b0Dmy = b_Reg(2, z1AppId, "app", "uds", q_PwdEnc(2, .nUseDteS.ToString, False), 0, "")              '使用日数（月、日と確認を繰り返す必要なし）
            b0Dmy = b_Reg(2, z1AppId, "app", "new", q_PwdEnc(2, .qInfNew, False), 0, "")                        '最新お知らせ日時
            b0Dmy = b_Reg(2, z1AppId, "app", "exd", q_PwdEnc(2, .qExtDat, False), 0, "")                        'ファイルを開かずに終了処理対応　アカウント整合性大事

            b0Dmy = b_Reg(2, z1AppId, "app", "fol", q_PwdEnc(2, .qFolDatE, False), 0, "")

            b0Dmy = b_Reg(2, z1AppId, "app", "mdi", .nMdiWin.ToString, 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "lft", .nMdiLft.ToString, 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "top", .nMdiTop.ToString, 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "wid", .nMdiWid.ToString, 0, "")
            b0Dmy = b_Reg(2, z1AppId, "app", "hei", .nMdiHei.ToString, 0, "")
        End With

    End Sub

    ''' <summary>
    ''' Returns b_RegDel's result and passes error details back through the ByRef arguments. The
    ''' literal path joins z1AppId and the "app" section used elsewhere, so it must follow any
    ''' change to them.
    ''' </summary>
    Function bZza_RegLix(ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean

        bZza_RegLix = b_RegDel("mcb6\app", nRetErr, qRetErr)

    End Function

    Private Sub aZza_Ini1()
        ' MaxPatternCount + 1 = 100, so KeyTable gets indices 0 to 100.
        ReDim KeyTable(MaxPatternCount + 1)
        '初期値設定
        With o0App
            .bSimple = True               '操作・クイックスタート（Simple)・プロパティ(Complex)
            .qFilDat = FileHeader         'データファイル名
            .nGrpS = 1                    'ファイルのグループ数
            .nSvrS = 1                    'サーバー数
            .qApp = z1AppNme              'アプリケーション名(日本語)
            .qVer = z1AppVer              'アプリケーションバージョン
            .qPwdMdb = ""                 'パスワード
            .qMyPc = ""                   'ＰＣ名
            .qMacAdr = ""                 'ＰＣのＭＡＣアドレス
            .qAdrFrom = ""                'メール送信用－自社メールアドレス
            .qNmeFrom = ""                'メール送信用－自社社名
            .qSvrSmtp = ""                'メール送信用－SMTPサーバー
            .qSvrPrt = ""                 'メール送信用－SMTPポート
            .qCreUsr = ""                 'パスワード変換－ユーザー名用
            .qCrePwd = ""                 'パスワード変換－パスワード用
            .nKndPaid = 0                 '(終了処理時最新ソフトの有無チェックに必要不用） 自動更新は、SkypeＷEｂを使う　修正完全自動処理可能
            ' aZza_RegGet always resets nKndPrd to 0 and then sets 1 or 2 from the registry, so
            ' this 3 never survives startup.
            .nKndPrd = 3
            .bOfflin = False
            .qNbx = ""                    'お客様番号
            .nLmt = 0                     '起動済み数
            .qEdi = ""                    '使用権利
            .nIstS = 1                    '同時起動可能数
            .qUsrNme = ""                 '利用者様名
            .qUsrMal = ""                 'ＳｋｙＰｅ通信用メールアドレス
            .qPwd = ""                    'ログイン暗証キー
            .nSvrNbr = 0                  'サーバー番号
            .qCst = ""                    'カスタマイズ
            .qPay = ""                    'オプション（使用権利）
            .qClpXpm = ""                 '選択中パターンの種類名（AaaAarAap)
            .nAdmRow = 1                  '選択中パターンリスト行番号
            .qAppNme = ""                 'アプリケーション名
            .qLicInf = ""                 'ライセンス情報
            .qUsrReg = ""                 'アカウント登録ユーザー情報
            .qMesDtx = ""                 'アカウント権利内容説明書
            .qCldBak = ""
            .qCldBax = ""
            .qCldBaq = ""
            .qPwdMry = ""                 '作成時点のマスタ用の暗証キー
            .nGrpNow = 1                  '現在グループ番号
            .nCtg = 0                     '画面種類（0：純粋テレコ、1：キー押下、2：ピコーン
            .mUseS = 0                    '作成時点のマスタ同期の場合月数
            .qUseDte = ""                 '作成時点の年月日
            .nUseDteS = 0                 '連続使用日数（有：無料版最後の１日（５日目）はファイルなし
            .qInfNew = ""                 '最新お知らせ年月日時（ＳｋｙＰｅ通信後安定させる必要あり）（時を必要）
            .nExtDat = 0
            .jExtDat = 0
            .qExtDat = ""
            ' qFolDatE is the program path plus "dat\", and qFolTmp below is the program path plus
            ' "tmp\". Both therefore end with a backslash.
            .qFolDatE = q_AppPth(True) & z1FolDat
            .qFolDatF = q_AppPth(True) & ""
            .qFolDatS = q_AppPth(True) & ""
            .qFolTpl = q_AppPth(True) & ""
            .qFolTmp = q_AppPth(True) & z1FolTmp

            .nMdiWin = 0
            .nMdiLft = 0
            .nMdiTop = 0
            .nMdiWid = 0
            .nMdiHei = 0
        End With

        ' These o1Set defaults are in place before Main runs TryLoad("set").
        With o1Set
            .nCboOpaAax = 10   'マウスオーバー時の不透明度（マウス移動対象）
            .nCboOpaMfx = 10   '起動マウスオーバー時の不透明度
            .nCboMfxBak = 1
            .nCboWaitClk = 10       'クリックウェイト時間(マイクロ秒)
            .nCboWaitNxt = 1        '次パターン実行間時の間隔（秒）
            .ClipPatternAas = ""    '複数同時パターンクリップボード情報
            .ClipPatternAar = ""    '複数連打パターンクリップボード情報
            .ClipPatternAap = ""    '複数計画パターンクリップボード情報

            ' Builds 99 tab-terminated placeholder names per kind, for example "＜複数同時－1＞", a tab,
            ' and so on up to "＜複数同時－99＞" and a tab. Because the text ends with a tab, splitting
            ' it on tabs gives 100 parts, and the last part is empty.
            For nLix As Integer = 1 To MaxPatternCount
                .ClipPatternAas &= "＜複数同時－" & nLix.ToString & "＞" & vbTab
                .ClipPatternAar &= "＜複数連打－" & nLix.ToString & "＞" & vbTab
                .ClipPatternAap &= "＜複数計画－" & nLix.ToString & "＞" & vbTab
            Next nLix

            .bRndAas = False        '複数同時ランダム処理
            .bRndAar = False        '複数連打ランダム処理
            .bRndAap = False        '複数計画ランダム処理
            .nRndLft = 0            'ランダム範囲－左（現幅より縮小設定時のみ有）
            .nRndTop = 0            'ランダム範囲－上（現高より縮小設定時のみ有）
            .nRndRit = 0            'ランダム範囲－右（現幅より縮小設定時のみ有）
            .nRndBtm = 0            'ランダム範囲－下（現高より縮小設定時のみ有）
            .MoveAas = False        '複数同時操作時マウスオーバー動作
            .MoveAar = False        '複数連打操作時マウスオーバー動作
            .MoveAap = False        '複数計画操作時マウスオーバー動作
            .nCboMveAdjTme = 4      '動作時間調整秒数
            .nCboMveCurveX = 5      '接線Ｘ軸交点数
            .nCboMveCurveY = 3      '接線Ｙ軸交点数
            .PatternAas = 1         '複数同時選択中パターン
            .PatternAar = 1         '複数連打選択中パターン
            .PatternAap = 1         '複数計画選択中パターン
            .nAasLft = 0            '複数同時枠位置左
            .nAasTop = 0            '複数同時枠位置高
            .nAarLft = 0            '複数連打枠位置左
            .nAarTop = 0            '複数連打枠位置高
            .nAapLft = 0            '複数計画枠位置左
            .nAapTop = 0            '複数計画枠位置高
        End With

    End Sub

    ''' <summary>
    ''' Sets the supported OS range and the edition limits, and switches every optional feature off.
    ''' Paid options are switched back on afterwards only by aZza_LicPay.
    ''' </summary>
    Private Sub aZza_Ini2()

        j1WinVerL = "10.0"
        j1WinVerH = "11.0"
        ' The OS bounds are Windows 10.0 to 11.0 and builds 10240 to 26101, all handed to
        ' bSrt_WinVer as they are.
        n1WinBldL = 10240
        n1WinBldH = 26101
        q1WinOsx = "日本語 Windows 11(大型アップデート考慮制限) / Windows 10"

        With ActiveFunctions
            .IsP10 = False                  '10パターン処理可能性
            .bRnd = False                   'ランダム処理
            .IsKeyEnabled = False           'キー押下
            .IsMoveEnabled = False          'マウスオーバー実行
        End With

        ' aZza_RegGet only produces 0 or 1, and any value other than 1 gets the free limits.
        Select Case o0App.nKndPaid
            Case 1
                MfxLimit = 16
                AasPatternLimit = 5
                AarPatternLimit = 5
                AapPatternLimit = 5
                RepeatLimit = 999
            Case Else
                MfxLimit = 3
                AasPatternLimit = 2
                AarPatternLimit = 2
                AapPatternLimit = 2
                RepeatLimit = 9
                ' Set only in the free branch, so FreeTimeLimit stays 0 for the paid edition.
                FreeTimeLimit = 181
        End Select

    End Sub

#Region "ライセンス処理"

    ''' <summary>
    ''' Only "x01" is recognised, and it appends its text to qLicInf. Any other qCst value leaves
    ''' everything unchanged.
    ''' </summary>
    Private Sub aZza_LicCst()

        With o0App
            Select Case .qCst
                Case "x01"
                    .qLicInf &= vbCrLf & vbCrLf & "▼サンプル工房 カスタマイズ開発" & vbCrLf & "◇今のところなし１" & vbCrLf & "◇今のところなし２"

            End Select
        End With

        Exit Sub

    End Sub

    ''' <summary>
    ''' Each option is a case-sensitive substring test with InStr, which returns 0 when the text is
    ''' absent. Tokens can appear in any order or combination. For example, "RndKye" turns on random
    ''' clicking and key press but leaves the pattern limits at 5.
    ''' </summary>
    Private Sub aZza_LicPay()

        With o0App

            ' The heading is appended even when none of the tokens below matches.
            .qLicInf &= vbCrLf & vbCrLf & "▼有料サービス"

            If InStr(.qPay, "Rnd") > 0 Then                         'ランダム処理
                ActiveFunctions.bRnd = True
                .qLicInf &= vbCrLf & "ランダムクリック機能"
            End If

            If InStr(.qPay, "P10") > 0 Then                         '10パターン処理可能性
                ActiveFunctions.IsP10 = True
                ' Overrides the value of 5 set by aZza_Ini2, which runs earlier in Main.
                AasPatternLimit = 10
                AarPatternLimit = 10
                AapPatternLimit = 10
                .qLicInf &= vbCrLf & "10パターン拡張"
            End If

            If InStr(.qPay, "Mve") > 0 Then                         'マウスオーバー実行
                ActiveFunctions.IsMoveEnabled = True
                .qLicInf &= vbCrLf & "カーソル移動機能"
            End If

            If InStr(.qPay, "Kye") > 0 Then                         'キー押下
                ActiveFunctions.IsKeyEnabled = True
                .qLicInf &= vbCrLf & "キー押下実行機能"
            End If

        End With

        Exit Sub

    End Sub

#End Region                 'ライセンス処理

    ''' <summary>
    ''' Calls with 1 fill qDat, which is tested right after. Calls with 2 store the given value. An
    ''' empty stored folder marks a first start.
    ''' </summary>
    Private Sub aZza_Pre(ByRef bRetFst As Boolean)

        Dim qDat As String = ""

        b0Dmy = b_Reg(1, z1AppId, "zzz", "app", qDat, 0, "")               'アプリケーション所在場所フォルダー（変更時の修正情報を取得含む）

        If qDat = "" Then
            bRetFst = True
        End If

        ' The current folder is always written, so only the very first start sees an empty value.
        ' A moved program folder is not treated as a first start.
        b0Dmy = b_Reg(2, z1AppId, "zzz", "app", My.Application.Info.DirectoryPath, 0, "")

    End Sub

    Private Sub aZza_RegGet()
        Dim qDat As String = ""

        ' The primary screen's working area sets the accepted range for the saved window position.
        Dim rDskTop As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea

        With o0App

            ' Each field is reset before its key is read, so a missing key leaves the default.
            .nKndPaid = 0
            b0Dmy = b_Reg(1, z1AppId, "app", "pad", qDat, 0, "")
            ' Only a decoded "1" makes the paid edition. Any other content, including unreadable
            ' text, gives 0.
            Select Case q_PwdDec(2, qDat, False)
                Case "1"
                    .nKndPaid = 1
                Case Else
            End Select

            .nKndPrd = 0
            b0Dmy = b_Reg(1, z1AppId, "app", "prd", qDat, 0, "")
            Select Case q_PwdDec(2, qDat, False)
                Case "1"
                    .nKndPrd = 1
                Case "2"
                    .nKndPrd = 2
                Case Else
            End Select

            .qNbx = ""
            b0Dmy = b_Reg(1, z1AppId, "app", "nbx", qDat, 0, "")
            If qDat <> "" Then
                .qNbx = q_PwdDec(2, qDat, False)
            End If
            .nLmt = 0
            b0Dmy = b_Reg(1, z1AppId, "app", "lmt", qDat, 0, "")
            If qDat <> "" Then
                .nLmt = n_Cchg(q_PwdDec(2, qDat, False))
            End If

            .qEdi = ""
            b0Dmy = b_Reg(1, z1AppId, "app", "edi", qDat, 0, "")
            If qDat <> "" Then
                .qEdi = q_PwdDec(2, qDat, False)
            End If

            .nIstS = 1
            b0Dmy = b_Reg(1, z1AppId, "app", "ist", qDat, 0, "")
            If qDat <> "" Then
                .nIstS = n_Cchg(q_PwdDec(2, qDat, False))
            End If

            .qUsrNme = ""
            b0Dmy = b_Reg(1, z1AppId, "app", "nme", qDat, 0, "")
            If qDat <> "" Then
                .qUsrNme = q_PwdDec(2, qDat, False)
            End If

            .qUsrMal = ""
            b0Dmy = b_Reg(1, z1AppId, "app", "mal", qDat, 0, "")
            If qDat <> "" Then
                .qUsrMal = q_PwdDec(2, qDat, False)
            End If

            .qPwd = ""
            ' Decoding runs mode 2 and then mode 1, the reverse of the encoding in aZza_RegSet.
            b0Dmy = b_Reg(1, z1AppId, "app", "pwd", qDat, 0, "")
            If qDat <> "" Then
                qDat = q_PwdDec(2, qDat, False)
                .qPwd = q_PwdDec(1, qDat, False)
            End If

            .nSvrNbr = 0
            b0Dmy = b_Reg(1, z1AppId, "app", "svr", qDat, 0, "")
            If qDat <> "" Then
                .nSvrNbr = n_Cchg(q_PwdDec(2, qDat, False))
            End If

            .qCst = ""
            b0Dmy = b_Reg(1, z1AppId, "app", "cst", qDat, 0, "")
            If qDat <> "" Then
                .qCst = q_PwdDec(2, qDat, False)
            End If
            .qPay = ""
            b0Dmy = b_Reg(1, z1AppId, "app", "pay", qDat, 0, "")
            If qDat <> "" Then
                .qPay = q_PwdDec(2, qDat, False)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "app", qDat, 0, "")
            If qDat <> "" Then
                .qAppNme = q_PwdDec(2, qDat, False)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "lif", qDat, 0, "")
            If qDat <> "" Then
                .qLicInf = q_PwdDec(2, qDat, False)
            End If

            b0Dmy = b_Reg(1, z1AppId, "app", "reg", qDat, 0, "")
            If qDat <> "" Then
                .qUsrReg = q_PwdDec(2, qDat, False)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "mes", qDat, 0, "")
            If qDat <> "" Then
                .qMesDtx = q_PwdDec(2, qDat, False)
            End If

            b0Dmy = b_Reg(1, z1AppId, "app", "bak", qDat, 0, "")
            If qDat <> "" Then
                .qCldBak = q_PwdDec(2, qDat, False)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "bax", qDat, 0, "")
            If qDat <> "" Then
                .qCldBax = q_PwdDec(2, qDat, False)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "baq", qDat, 0, "")
            If qDat <> "" Then
                .qCldBaq = q_PwdDec(2, qDat, False)
            End If

            b0Dmy = b_Reg(1, z1AppId, "app", "pwm", qDat, 0, "")
            If qDat <> "" Then
                .qPwdMry = q_PwdDec(2, qDat, False)
            End If

            b0Dmy = b_Reg(1, z1AppId, "app", "grp", qDat, 0, "")
            If qDat <> "" Then
                .nGrpNow = n_Cchg(qDat)
            End If
            ' A stored 0 is raised to 1.
            If .nGrpNow = 0 Then .nGrpNow = 1

            b0Dmy = b_Reg(1, z1AppId, "app", "ctg", qDat, 0, "")
            If qDat <> "" Then
                .nCtg = n_Cchg(qDat)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "uss", qDat, 0, "")
            If qDat <> "" Then
                .mUseS = m_Cchg(q_PwdDec(2, qDat, False))
            End If

            ' The count goes up on every start, but it is saved only when aZza_RegSet runs later.
            .mUseS += 1
            Call a_UseDte(z1AppId, "app", "udt", "uds", .qUseDte, .nUseDteS)

            b0Dmy = b_Reg(1, z1AppId, "app", "new", qDat, 0, "")
            If qDat <> "" Then
                .qInfNew = q_PwdDec(2, qDat, False)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "fol", qDat, 0, "")
            If qDat <> "" Then
                ' A stored data folder replaces the default from aZza_Ini1. The default folder has
                ' already been created by Main at that point.
                .qFolDatE = q_PwdDec(2, qDat, False)
            End If

            ' Defaults to 2, and a stored value other than 1 or 2 is also forced back to 2.
            .nMdiWin = 2
            b0Dmy = b_Reg(1, z1AppId, "app", "mdi", qDat, 0, "")
            If qDat <> "" Then
                .nMdiWin = n_Cchg(qDat)
                Select Case .nMdiWin
                    Case 1, 2

                    Case Else
                        .nMdiWin = 2
                End Select

            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "lft", qDat, 0, "")
            If qDat <> "" Then
                .nMdiLft = n_Cchg(qDat)
                Select Case .nMdiLft
                    ' Example: with a working width of 1920, stored values 1 to 1890 are kept,
                    ' while 0, negative values and 1891 or more become 0. The top value below
                    ' works the same way using the height.
                    Case 1 To rDskTop.Width - 30

                    Case Else
                        .nMdiLft = 0
                End Select
            End If

            b0Dmy = b_Reg(1, z1AppId, "app", "top", qDat, 0, "")
            If qDat <> "" Then
                .nMdiTop = n_Cchg(qDat)
                Select Case .nMdiTop
                    Case 1 To rDskTop.Height - 30

                    Case Else
                        .nMdiTop = 0
                End Select
            End If

            b0Dmy = b_Reg(1, z1AppId, "app", "wid", qDat, 0, "")
            If qDat <> "" Then
                ' Only positive values replace the 0 from aZza_Ini1, and there is no upper bound
                ' for width or height.
                If n_Cchg(qDat) > 0 Then .nMdiWid = n_Cchg(qDat)
            End If
            b0Dmy = b_Reg(1, z1AppId, "app", "hei", qDat, 0, "")
            If qDat <> "" Then
                If n_Cchg(qDat) > 0 Then .nMdiHei = n_Cchg(qDat)
            End If

        End With
    End Sub

End Module
