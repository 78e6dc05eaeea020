''' <summary>
''' Free-edition start screen. It preloads FlowCommand with "end", styles the form on Load, and
''' after Shown it uses a one-shot timer to fetch the notices and show the maintenance notice, which
''' MaintenanceTimer then refreshes. Action buttons store a code in FlowCommand and close, so the
''' caller decides what runs next. Other buttons open web pages or helpers. BtnPay1 runs the paid
''' upgrade: it fetches two remote files named by the customer number, asks for the password,
''' updates o0App and closes. Wrong passwords are counted in n2InpS across clicks.
''' </summary>
Public Class FreeEditionForm
    ''' <summary>
    ''' Window title handed to ApplyFormStyle in aFre_Prp.
    ''' </summary>
    Const z2FrmTtl As String = "無料版初期"

#Region "▲ Private変数 ＝＝＝＝＝＝＝＝＝"
    ''' <summary>
    ''' Count of wrong passwords for the life of this form; it is never reset, so retries across
    ''' several BtnPay1 clicks add up.
    ''' </summary>
    Dim n2InpS As Integer = 0
#End Region

#Region "処理ルーチン"

    Private Sub FreeEditionForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Default result, so any close that does not pass through aFre_Nxt leaves "end" for the
        ' caller.
        FlowCommand = "end"
        a_FrmHid(Me, True)
        Call aFre_Prp()
    End Sub

    Private Sub FreeEditionForm_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        a_FrmCtr(Me, False)
        Cursor = Cursors.Default

        ' The notice fetch runs in the timer tick, so it starts only after the form has been
        ' shown.
        StartupTimer.Enabled = True
    End Sub

    Private Sub StartupTimer_Tick(sender As System.Object, e As System.EventArgs) Handles StartupTimer.Tick

        ' Disabled first, so the tick runs once.
        StartupTimer.Enabled = False

        StatusLabel.Text = ""

        ' True marks the first fetch, so a failure writes the error text into TxtInf1.
        Call aFre_Inf(True)

        ClickHelpers.ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)
    End Sub
    Private Sub MaintenanceTimer_Tick(sender As Object, e As EventArgs) Handles MaintenanceTimer.Tick

        ' Refreshes pass False, so a failed fetch keeps the text already shown.
        Call aFre_Inf(False)

        ClickHelpers.ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)
    End Sub

    Private Sub PlanButton_Click(sender As System.Object, e As System.EventArgs) Handles PlanButton.Click
        ' The code string reaches the caller only through FlowCommand; aFre_Nxt closes the form.
        Call aFre_Nxt("aap")
    End Sub
    Private Sub BtnAar1_Click(sender As System.Object, e As System.EventArgs) Handles BtnAar1.Click
        Call aFre_Nxt("aar")
    End Sub
    Private Sub BtnAas1_Click(sender As System.Object, e As System.EventArgs) Handles BtnAas1.Click
        Call aFre_Nxt("aas")
    End Sub

    Private Sub BtnBuy1_Click(sender As Object, e As EventArgs) Handles BtnBuy1.Click
        '有料版購入 弊社サイトの有料版購入ページへ移動する
        b0Dmy = ClickHelpers.OpenSiteInBrowser(True, "https://www.vendor.example/mcb6/McbBuy.html")
    End Sub

    Private Sub BtnClk1_Click(sender As System.Object, e As System.EventArgs) Handles BtnClk1.Click
        ClickHelpers.LaunchClickTest()
    End Sub

    Private Sub BtnEnd1_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnd1.Click
        Me.Close()
    End Sub

    Private Sub BtnFol1_Click(sender As System.Object, e As System.EventArgs) Handles BtnFol1.Click
        '無料版初期 フォルダーボタン
        ClickHelpers.OpenAppFolder(Me, 1)
    End Sub

    Private Sub HelpButton_Click(sender As System.Object, e As System.EventArgs) Handles HelpButton.Click
        ClickHelpers.ShowTopicHelp(Me, "fre1")
    End Sub

    Private Sub BtnPay1_Click(sender As Object, e As EventArgs) Handles BtnPay1.Click
        '有料版変更
        Call aFre_Pay()
    End Sub

    Private Sub BtnRst1_Click(sender As System.Object, e As System.EventArgs) Handles BtnRst1.Click
        '無料版初期 リセットボタン
        If ClickHelpers.ResetEnvironment() Then
            Me.Close()
        End If
    End Sub

    Private Sub BtnSitM_Click(sender As Object, e As EventArgs) Handles BtnSitM.Click
        '『マルチクリック番６』サイトを表示する
        b0Dmy = ClickHelpers.OpenSiteInBrowser(True, ProductUrl)
    End Sub

    Private Sub BtnSitQ_Click(sender As Object, e As EventArgs) Handles BtnSitQ.Click
        'お問い合わせフォームを表示する
        b0Dmy = ClickHelpers.OpenSiteInBrowser(True, z1UrlBfr)
    End Sub
    Private Sub BtnSitW_Click(sender As Object, e As EventArgs) Handles BtnSitW.Click
        '弊社サイトを表示する
        b0Dmy = ClickHelpers.OpenSiteInBrowser(True, z1UrlTop)
    End Sub
    Private Sub BtnSitZ_Click(sender As Object, e As EventArgs) Handles BtnSitZ.Click
        '弊社サイト「セキュリティに関する基本的な考え方」を表示する
        b0Dmy = ClickHelpers.OpenSiteInBrowser(True, z1UrlSec)
    End Sub

    Private Sub BtnTme1_Click(sender As System.Object, e As System.EventArgs) Handles BtnTme1.Click
        ClickHelpers.LaunchTimeSync()
    End Sub

    Private Sub BtnUpd1_Click(sender As System.Object, e As System.EventArgs) Handles BtnUpd1.Click
        ClickHelpers.ForceUpdate(Me)
    End Sub
#End Region

#Region "処理Private Sub"
    ''' <summary>
    ''' Fills TxtInf1 with the notices, then decides whether to show LblNew1 by comparing the newest
    ''' notice value with the one stored in o0App.qInfNew.
    ''' </summary>
    Private Sub aFre_Inf(bFst As Boolean)
        '無料版各初期 「お知らせ」取得
        Dim l3Inf As String = ""
        Dim l3New As String = "" 'お知らせ一番上の日付

        'お知らせを取得
        If ClickHelpers.bZzc_GetInf(l3Inf) Then
            TxtInf1.ForeColor = Color.Black
            TxtInf1.Text = l3Inf
        Else
            '初回取得時のみ エラー表示
            If bFst Then
                TxtInf1.ForeColor = Color.Sienna
                TxtInf1.Text = vbCrLf & "※取得できませんでした。"
            End If
        End If

        '新しいお知らせがあるかどうかをチェック
        If o0App.qInfNew = "" Then
            o0App.qInfNew = q_Dte(-1, False, 11)
        ElseIf ClickHelpers.bZzc_GetNew(l3New) Then
            '取得できていれば比較
            If l3New > o0App.qInfNew Then
                o0App.qInfNew = l3New
                LblNew1.Visible = True
            End If
        End If

        'ステータスバー
        StatusLabel.Text = ""

    End Sub
    ''' <summary>
    ''' qAppNme is set to the free-edition name before handing the code to the caller.
    ''' </summary>
    Private Sub aFre_Nxt(ByVal qKnd As String)
        'パターン数制限モードの、指定の アプリアクションへ
        o0App.qAppNme = ClickHelpers.qZzc_AppNme(False, 1)
        FlowCommand = qKnd
        Me.Close()
    End Sub
    ''' <summary>
    ''' Steps run in a fixed order: fetch the .sku file, fetch the .skv file, then check the
    ''' password. The first failure shows the error code from l1Ret and returns, leaving o0App
    ''' unchanged.
    ''' </summary>
    Private Sub aFre_Pay()
        '有料版変更
        Dim l1Ret As Integer = 0
        Dim l3Err As String = ""
        Dim l3Url As String = ""
        Dim l3Nbx As String = ""
        Dim l3Fle As String = ""

        'インターネット上のフォルダーを参照する
        l3Url = o0Sky.qUrlEvrAco
        ' The trimmed customer number is the file name for both fetches; if it is empty, the names
        ' are just ".sku" and ".skv" under l3Url.
        l3Nbx = CustomerNumberBox.Text.Trim

        l3Fle = l3Url & l3Nbx & ".sku"
        If Not bSky_GetXus3(l3Fle, "", l1Ret, l3Err) Then

            q0Msg = "有料版変更で、エラー（" & l1Ret.ToString & "）がありました" & vbCrLf _
                  & vbCrLf _
                  & "お客様番号を確認し、もし問題なければ 弊社にご連絡ください。"
            q0Ttl = "■ " & "有料版変更" & " ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)

            Exit Sub
        End If

        'スカイフォルダーからの確認
        If Not bSky_GetSkv(l3Url & l3Nbx & ".skv", l1Ret, l3Err) Then

            q0Msg = "有料版変更で、エラー（" & l1Ret.ToString & "）がありました" & vbCrLf _
                  & vbCrLf _
                  & "お客様番号を確認し、もし問題なければ 弊社にご連絡ください。"
            q0Ttl = "■ " & "有料版変更" & " ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)

            Exit Sub
        End If

        'パスワードを入力し、一致したら有料版に変更する
        If bFre_Pwd() Then

            ' Reached only after both fetches succeed and the password matches.
            With o0App
                .nKndPaid = 1   '有料版
                .qNbx = l3Nbx   'お客様番号
                .bOfflin = False '以後オンライン
                .qAppNme = ClickHelpers.qZzc_AppNme(True, .nIstS)
                .qLicInf = "◆製品名：" & .qAppNme & vbCrLf _
                         & "◇有効期限：" & q_Dte(.nLmt, False, 11)
            End With

            ' Runs after every o0App field above has been set.
            Call aZza_RegSet()

            'メッセージを表示し
            q0Msg = "『マルチクリック番６』を有料版に変更いたしました。" & vbCrLf _
                  & vbCrLf _
                  & "環境等整合性のため、『マルチクリック番６』を一度終了します。" & vbCrLf _
                  & vbCrLf _
                  & "お手数ですが、終了後『マルチクリック番６』を起動していただけますでしょうか。"
            q0Ttl = "■ " & "有料版変更" & " ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)

            ' FlowCommand is still "end" here, so the caller ends the run, as the message says.
            Me.Close()
        End If
    End Sub
    Private Sub aFre_Prp()
        '無料版各初期
        Const z2Ing As String = "　最新情報取得中です・・・"

        'フォームの主要プロパティを設定
        ClickHelpers.ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2Ing)

        'ツールチップ
        a_TolTip(HelpButton, "表示しているウインドウのヘルプを表示します", 500, 5000)

        '見出し設定
        LblTtl1.Text = z1AppTtl

        '見出し設定
        VersionLabel.Text = "詳細バージョン番号：" & q_StrLen(z1AppVer, 8)

    End Sub

    ''' <summary>
    ''' Returns True only when the entered text equals o0App.qPwd. An empty answer returns False and
    ''' is not counted.
    ''' </summary>
    Private Function bFre_Pwd() As Boolean
        '有料版変更のため パスワードを入力してもらい、一致を確認する
        Dim l1Ans As String

        bFre_Pwd = False

        '有料版変更
        q0Msg = "パスワードを入力してください。"
        q0Ttl = "■ " & "パスワード入力" & " ■"
        l1Ans = PasswordDialog.q_Pwd(q0Msg, q0Ttl, "", False)

        If l1Ans <> "" Then

            'パスワード不合致
            If l1Ans <> o0App.qPwd Then

                '３回までは再入力。それ以上は終了させる
                n2InpS += 1

                ' Trace: wrong entries 1, 2 and 3 each show a retry message and return False, so
                ' the user can press BtnPay1 again. The 4th wrong entry shows the exit message and
                ' closes the form.
                Select Case n2InpS
                    Case 1 To 3
                        q0Msg = "パスワードが異なります。"
                        q0Ttl = "■ " & "パスワード不合致" & " ■"
                        MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)

                    Case Else
                        q0Msg = "パスワード不合致が3回をこえましたので、『マルチクリック番６』を一度終了します。" & vbCrLf _
                              & vbCrLf _
                              & "問題ない場合は、『マルチクリック番６』を再起動して 再試行してください。"
                        q0Ttl = "■ " & "パスワード不合致" & " ■"
                        MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 30, True)

                        Cursor = Cursors.WaitCursor
                        StatusLabel.Text = "　強制終了中です・・・"
                        ' The status bar is redrawn before a_Sleep(5), so the closing text is
                        ' visible during the wait.
                        StaStr1.Refresh()
                        a_Sleep(5)
                        Cursor = Cursors.Default
                        ' After the close the function still returns False, so aFre_Pay makes no
                        ' changes.
                        Me.Close()

                End Select

            Else    'パスワード合致
                bFre_Pwd = True

            End If

        End If

    End Function

#End Region

End Class
