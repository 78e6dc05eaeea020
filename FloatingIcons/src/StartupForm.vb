Option Strict Off
Option Explicit On

''' <summary>
''' Startup window that restores saved settings, shows the latest news and a maintenance notice, and
''' decides the next step by setting FlowCommand before it closes. Load fills the controls from
''' o0App while the form is hidden. Shown arms StartupTimer, whose single tick fetches the news and
''' hands MaintenanceTimer to ShowMaintenanceNotice. Later MaintenanceTimer ticks refresh the news
''' quietly. FlowCommand becomes "nxt" only when the cloud downloads, the password check and the
''' limit check in aFst_Att all pass, or an "aa" value when the user confirms offline mode; every
''' other way out leaves "end".
''' </summary>
Public Class StartupForm
    Private Const z2FrmTtl = "初期接続"            'Form_Load_Title

    ''' <summary>
    ''' Counts mismatched passwords for the life of this form; nothing resets it, so mismatches add
    ''' up across retries and the fourth one locks the user out.
    ''' </summary>
    Private n2InpS As Integer = 0   'パスワード入力回数

    '/*=========================================================================================*/
    Private Sub StartupForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Default outcome: the end button, the window close box, the password lockout and every
        ' failed check leave this value in place.
        FlowCommand = "end"

        a_FrmHid(Me, True)      '最初非表示

        aFst_Prp()              'プロパティ

    End Sub

    Private Sub StartupForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        a_FrmCtr(Me, False)     '初画面ロケーション（通常）
        '
        CustomerNumberBox.Focus()         '共通対応．（TabOrder設定でもいけるが．セットBackコードで．ボタンFocusのあるボタンEnter不作動となるのか．）
        '
        Me.Cursor = Cursors.Default
        '
        StartupTimer.Enabled = True  '最初の更新
        '
    End Sub

    Private Sub StartupTimer_Tick(sender As Object, e As EventArgs) Handles StartupTimer.Tick

        ' Disabled first so this tick runs only once; passing True makes aFst_Inf show a failure
        ' note if the news can't be fetched.
        StartupTimer.Enabled = False

        StatusText.Text = ""       '最新情報中表示を止める．

        aFst_Inf(True)          '最新情報表示．

        ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)  'サーバーメンテ確認．

    End Sub

    Private Sub MaintenanceTimer_Tick(sender As Object, e As EventArgs) Handles MaintenanceTimer.Tick

        ' False here means a failed fetch keeps whatever news text is already shown rather than
        ' overwriting it with the failure note.
        aFst_Inf(False)         '最新情報表示．

        ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)  'サーバーメンテ確認．

    End Sub

    '/*=========================================================================================*/
    Private Sub BtnEnd1_Click(sender As Object, e As EventArgs) Handles BtnEnd1.Click

        Me.Close()

    End Sub

    Private Sub BtnFol1_Click(sender As Object, e As EventArgs) Handles BtnFol1.Click

        OpenAppFolder(Me, 1)
        '
    End Sub

    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click

        ShowTopicHelp(Me, “fst1”)

    End Sub

    Private Sub BtnOfl1_Click(sender As Object, e As EventArgs) Handles BtnOfl1.Click

        aFst_Ofl()

    End Sub

    Private Sub BtnSitL_Click(sender As Object, e As EventArgs) Handles BtnSitL.Click

        b0Dmy = OpenSiteInBrowser(True, "https://www.zenvovio.example/mcb6/McbBuy.html")  'サイト有効期限延長

    End Sub

    Private Sub BtnSitM_Click(sender As Object, e As EventArgs) Handles BtnSitM.Click

        b0Dmy = OpenSiteInBrowser(True, "https://www.zenvovio.example/mcb6/")             'サイト『マルチクリック番』

    End Sub

    Private Sub BtnSitQ_Click(sender As Object, e As EventArgs) Handles BtnSitQ.Click

        b0Dmy = OpenSiteInBrowser(True, "https://www.zenvovio.example/qfrm/SslUsr.html")  'サイト問合せ

    End Sub

    Private Sub BtnSitW_Click(sender As Object, e As EventArgs) Handles BtnSitW.Click

        b0Dmy = OpenSiteInBrowser(True, "https://www.zenvovio.example/")                  'サイトトップ

    End Sub

    Private Sub BtnSitZ_Click(sender As Object, e As EventArgs) Handles BtnSitZ.Click

        b0Dmy = OpenSiteInBrowser(True, "https://www.zenvovio.example/bas/BasSec.html")   'サイトセキュリティ対策

    End Sub


    Private Sub BtnUpd1_Click(sender As Object, e As EventArgs) Handles BtnUpd1.Click

        ForceUpdate(Me)

    End Sub

    Private Sub BtnAtt1_Click(sender As Object, e As EventArgs) Handles BtnAtt1.Click

        aFst_Att()

    End Sub

    '/*=========================================================================================*/
    Private Sub aFst_Att()          '初期属性

        Dim nSky As Integer = 0     'クラウド時
        Dim qSky As String = ""

        Dim qDir As String = ""
        Dim qKey As String = ""

        ' Picks the cloud folder: a value of 2 uses qUrlSkyAco, any other value uses qUrlEvrAco.
        Dim nStt As Integer = o0App.nKndPrd     '2:code ★ aAppStr_Set にて 設定．

        If (nStt = 2) Then                      'code
            qDir = o0Sky.qUrlSkyAco
        Else
            qDir = o0Sky.qUrlEvrAco
        End If

        ' The trimmed customer number becomes the file base name, e.g. "123" gives qDir &
        ' "123.sku" and qDir & "123.skv".
        qKey = CustomerNumberBox.Text.Trim

        '.sku情報をダウンロードする（3秒程度）
        If (bSky_GetXus3(qDir & qKey & ".sku", “”, nSky, qSky) = False) Then
            ' nSky carries the error code shown to the user; the form stays open so the number can
            ' be corrected and the button pressed again.
            q0Msg = “クラウド接続で、エラー（” & nSky.ToString & “）がありました” & vbCrLf & vbCrLf & “お客様番号を確認し、もし問題なければ 弊社にご連絡ください。”
            q0Ttl = “■ クラウドエラー ■”
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 120, True)
            Exit Sub
        End If

        '.skv情報をダウンロードする（3秒程度）
        If (bSky_GetSkv(qDir & qKey & ".skv", nSky, qSky) = False) Then
            q0Msg = “クラウド接続で、エラー（” & nSky.ToString & “）がありました” & vbCrLf & vbCrLf & “お客様番号を確認し、もし問題なければ 弊社にご連絡ください。”
            q0Ttl = “■ クラウドエラー ■”
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 120, True)
            Exit Sub
        End If

        'パスワード確認．
        If bFst_Pwd() = False Then Exit Sub

        '/*************************/
        With o0App

            ' Only the remembered copy qPwdMry changes; it prefills the password dialog and sets
            ' the check box on the next load.
            If (RememberPasswordCheck.Checked = True) Then
                .qPwdMry = .qPwd    'パスワード記憶.（ただし，テキストは空表示）
            Else
                .qPwdMry = “”
            End If
            '
            .qAppNme = qZzc_AppNme(True, .nIstS)
            '
            .qLicInf = "◆製品名：" & .qAppNme & vbCrLf & "◇有効期限：" & q_Dte(.nLmt, False, 11)

        End With
        'レジストリを書き込む．
        aZza_RegSet()

        a_LmtDsp(o0App.nLmt, 7)     '有効期限．貫通．
        '
        If bSky_Lmt(o0App.nLmt) = False Then
            ' The settings were already written by aZza_RegSet above, so they persist even when
            ' the limit has passed; the form stays open with FlowCommand still "end".
            q0Msg = "有効期限が過ぎています。" & vbCrLf & vbCrLf & "有効期限：" & q_Dte(o0App.nLmt, False, 11) & vbCrLf & vbCrLf & "お手数をおかけいたしますが、弊社までご連絡いただけますでしょうか。"
            q0Ttl = "■ 有効期限 ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 120, True)
            Exit Sub
        End If
        '
        '/*************************/
        FlowCommand = "nxt"

        ' The only exit from aFst_Att that reports success to the rest of the program.
        Me.Close()

    End Sub

    Private Sub aFst_Inf(ByVal bFst As Boolean)     '最新情報をテキスト表示する．

        Dim qInf As String = “”
        Dim qNew As String = “”

        With TxtInf1
            ' On success the news shows in black; on failure the text is replaced only on the
            ' first call, so later timer refreshes keep the last good text.
            If (bZzc_GetInf(qInf) = True) Then
                .ForeColor = Color.Black
                .Text = qInf
            Else
                If (bFst = True) Then
                    .ForeColor = Color.Sienna
                    .Text = vbCrLf & “※取得できませんでした。”                'システム情報
                End If
            End If
        End With

        ' qInfNew holds the newest news stamp already seen; when it is empty it is seeded from
        ' q_Dte(-1, ...) and no NEW label is shown on this pass.
        If (o0App.qInfNew = “”) Then  'まだ未設定ならば．（最新情報を既読した表示以後は，t_FirstのqInfNewは，None以外を格納）
            o0App.qInfNew = q_Dte(-1, False, 11)    '0年（最初）を設定する．
        Else
            ' A plain string comparison: when the fetched stamp sorts after the stored one, it
            ' replaces it and the NEW label appears.
            If (bZzc_GetNew(qNew) = True) AndAlso (qNew > o0App.qInfNew) Then
                o0App.qInfNew = qNew                '上書き
                LblNew1.Visible = True  'NEW！表示する．
            End If
        End If

        StatusText.Text = “”

    End Sub

    Private Sub aFst_Ofl()          'オフライン稼働
        '
        q0Msg = "★ 注意 ★" & vbCrLf & vbCrLf & "オフライン稼働は 暫定の稼働で、種々の制限（設定処理できない、切替できない 等）があります。" & vbCrLf & vbCrLf & "※この処理は、（今だけ）クラウド接続できない等、特殊な事情時のみご使用ください。" & vbCrLf & vbCrLf & "オフライン稼働しますか？"
        q0Ttl = "■ オフライン稼働 ■"
        ' Any answer but Yes leaves offline mode off and the form open.
        If (ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 120, False) <> 1) Then Exit Sub    'ダイアログ　戻り値(Yes:1, No:-1, Cancel:0)
        '
        o0App.bOfflin = True
        '
        Select Case (ModeCombo.SelectedIndex + 1)
            ' SelectedIndex is zero-based, so index 1 maps to "aar", index 2 to "aap", and index 0
            ' or -1 (no selection) to "aas".
            Case 2  '複連
                FlowCommand = "aar"
            Case 3  '複計
                FlowCommand = "aap"
            Case Else
                FlowCommand = "aas"
        End Select
        '
        Me.Close()
        '
    End Sub

    Private Sub aFst_Prp()          'プロパティ設定．

        ApplyFormStyle(Me, StatusText, z2FrmTtl, “　最新情報取得中です・・・”)

        a_TolTip(HelpButton, "表示しているウインドウのヘルプを表示します", 500, 5000)

        LblTtl1.Text = z1AppTtl

        VersionLabel.Text = "詳細バージョン番号：" & q_StrLen(z1AppVer, 8)   'バージョン

        With o0App

            CustomerNumberBox.Text = .qNbx                                        'お客様番号
            ' The box is ticked exactly when a remembered password exists.
            RememberPasswordCheck.Checked = (.qPwdMry <> “”)                          'パスワードチェックon/offは，取得レジストリを基本としている．

            LblApp1.Text = "◆製品名：" & .qAppNme & vbCrLf & "◇有効期限：" & q_Dte(.nLmt, False, 11)

            CloudBackupLabel.Text = "前回クラウドバックアップ日付： " & .qCldBak

            ' Index 0 is the default mode, which aFst_Ofl maps to "aas".
            ModeCombo.SelectedIndex = 0       '複同   2:複連 3:複計）
        End With


    End Sub

    Private Function bFst_Pwd() As Boolean    'パスワード確認．

        Dim bCan As Boolean = False

        Dim qStrg As String = ""            '新パスワードを格納．

        q0Msg = "パスワードを入力してください。"
        q0Ttl = "■ パスワード入力 ■"
        ' The remembered password prefills the dialog; an empty return counts as cancel and yields
        ' False without using up an attempt.
        qStrg = PasswordDialog.q_Pwd(q0Msg, q0Ttl, o0App.qPwdMry, False)

        If (qStrg <> "") Then
            If (qStrg <> o0App.qPwd) Then

                n2InpS += 1

                Select Case (n2InpS)
                    ' Mismatches one to three only warn and return False so the user can retry;
                    ' the fourth falls through to the lockout.
                    Case (1) To (4 - 1)
                        q0Msg = "パスワードが異なります。"
                        q0Ttl = "■ パスワード不合致 ■"
                        MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
                    Case Else
                        q0Msg = "パスワード不合致が3回をこえましたので、『マルチクリック番６』を一度終了します。" & vbCrLf & vbCrLf & "問題ない場合は、『マルチクリック番６』を再起動して 再試行してください。"
                        q0Ttl = "■ パスワード不合致 ■"
                        MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 30, True)
                        ' Shows a wait state and refreshes StaStr1 so the text paints before the
                        ' blocking a_Sleep(5), then closes with FlowCommand still "end".
                        Me.Cursor = Cursors.WaitCursor
                        StatusText.Text = "　強制終了中です・・・"
                        StaStr1.Refresh()                   '再描画
                        a_Sleep(5)                          'ループ待機
                        Me.Cursor = Cursors.Default
                        Me.Close()                          '起動せずに終了
                        ' Returns False after the close, so aFst_Att stops at its password step.
                        Exit Function
                End Select
            Else
                ' Only a non-empty entry equal to o0App.qPwd makes the function return True.
                bCan = True   '中断とは逆（キャンセルボタンとは異なる）．
            End If
        Else
            '中断．
        End If

        bFst_Pwd = bCan

    End Function

End Class
