''' <summary>
''' Initial menu window that decides what the program does next: each mode button stores a mode code
''' in MainModule.FlowCommand and closes the form, while Load first sets that value to "end". Load
''' hides and styles the form, and Shown fills the permitted-PC box, centers the form and focuses a
''' button picked from qExtDat. StartupTimer then fires once to run the cloud permission check and
''' hands over to MaintenanceTimer. Other buttons run cloud backup and restore, license removal, a
''' password check and helper tools. Backup and restore share the working folder qFolTmp and repeat
''' each failing step while ErrorDialog.b_ErrRetry returns True.
''' </summary>
Public Class InitialMenuForm
    Const z2FrmTtl = "初期メニュー"
    Const z2FrmMsg = "　処理を選択してください。"

    Private Sub InitialMenuForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' "end" is the default outcome, and only aFst_Stt replaces it before closing, so the close
        ' button, restore, license removal and reset all close with "end".
        MainModule.FlowCommand = "end"
        CommonUtil.a_FrmHid(Me, True)
        aFst_Prp()
    End Sub
    Private Sub InitialMenuForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        aFst_SetCon()

        CommonUtil.a_FrmCtr(Me, False)
        ' "aar" and "aap" focus their own buttons, and any other value, including an empty one,
        ' focuses BtnAas1.
        Select Case CommonUtil.o0App.qExtDat
            Case "aar" : BtnAar1.Focus()
            Case "aap" : MultiPlanButton.Focus()
            Case Else : BtnAas1.Focus()
        End Select
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' The timer is started only at the end of Shown, so the cloud permission check runs after
        ' the window is on screen.
        StartupTimer.Enabled = True
    End Sub
    Private Sub StartupTimer_Tick(sender As Object, e As EventArgs) Handles StartupTimer.Tick

        ' Disabling the timer first makes this tick run once, and MaintenanceTimer starts only
        ' after aSky_XpmEasy returns.
        StartupTimer.Enabled = False
        CloudService.aSky_XpmEasy(Me, StaStr1, StatusLabel, PermissionButton, "『マルチクリック番６』")
        MaintenanceTimer.Enabled = True
    End Sub
    Private Sub MaintenanceTimer_Tick(sender As Object, e As EventArgs) Handles MaintenanceTimer.Tick
        ClickHelpers.ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)
    End Sub
    Private Sub MultiPlanButton_Click(sender As Object, e As EventArgs) Handles MultiPlanButton.Click
        aFst_Stt("aap")
    End Sub
    Private Sub BtnAar1_Click(sender As Object, e As EventArgs) Handles BtnAar1.Click
        aFst_Stt("aar")
    End Sub
    Private Sub BtnAas1_Click(sender As Object, e As EventArgs) Handles BtnAas1.Click
        aFst_Stt("aas")
    End Sub
    Private Sub BtnBak1_Click(sender As Object, e As EventArgs) Handles BtnBak1.Click
        aFst_CldBak()
    End Sub
    Private Sub BtnClk1_Click(sender As Object, e As EventArgs) Handles BtnClk1.Click
        ClickHelpers.LaunchClickTest()
    End Sub
    Private Sub BtnEnd1_Click(sender As Object, e As EventArgs) Handles BtnEnd1.Click
        Me.Close()
    End Sub
    Private Sub BtnFol1_Click(sender As Object, e As EventArgs) Handles BtnFol1.Click
        ClickHelpers.OpenAppFolder(Me, 1)
    End Sub
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        ClickHelpers.ShowTopicHelp(Me, "fst2")
    End Sub
    Private Sub BtnInf1_Click(sender As Object, e As EventArgs) Handles BtnInf1.Click

        CommonUtil.q0Msg = CommonUtil.o0App.qLicInf
        CommonUtil.q0Ttl = "■ ライセンス情報 ■"
        CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 0, True)
    End Sub
    Private Sub BtnLix1_Click(sender As Object, e As EventArgs) Handles BtnLix1.Click
        aFst_Lix()
    End Sub
    Private Sub PasswordChangeButton_Click(sender As Object, e As EventArgs) Handles PasswordChangeButton.Click
        aFst_Pwd()
    End Sub
    Private Sub BtnRes1_Click(sender As Object, e As EventArgs) Handles BtnRes1.Click
        aFst_CldRes()
    End Sub
    Private Sub BtnRst1_Click(sender As Object, e As EventArgs) Handles BtnRst1.Click
        ' The form closes only when ResetEnvironment returns True, and FlowCommand is still "end"
        ' at that point.
        If ClickHelpers.ResetEnvironment() Then
            Me.Close()
        End If
    End Sub
    Private Sub BtnSet1_Click(sender As Object, e As EventArgs) Handles BtnSet1.Click
        ToolLauncher.LaunchTool("set1", 0, False)
    End Sub
    Private Sub BtnSpd1_Click(sender As Object, e As EventArgs) Handles BtnSpd1.Click
        CloudService.aSky_Spd(z1AppId)
    End Sub
    Private Sub BtnTme1_Click(sender As Object, e As EventArgs) Handles BtnTme1.Click
        ClickHelpers.LaunchTimeSync()
    End Sub
    Private Sub BtnUpd1_Click(sender As Object, e As EventArgs) Handles BtnUpd1.Click
        ClickHelpers.ForceUpdate(Me)
    End Sub
    Private Sub BtnVer1_Click(sender As Object, e As EventArgs) Handles BtnVer1.Click
        ToolLauncher.LaunchTool("ver1", 0, False)
    End Sub
    Private Sub PermissionButton_Click(sender As Object, e As EventArgs) Handles PermissionButton.Click
        CloudService.aSky_Xpm()
    End Sub

    ''' <summary>
    ''' Backs up the files matching "mcb6x*.*" in qFolDatE. It copies them to qFolTmp, lists them,
    ''' zips them there and uploads qMacAdr + ".zip" to this user's server folder. Every path,
    ''' whether success, cancel or an abandoned retry, ends at Fnx_Etx, which resets qFolTmp and
    ''' restores the status text and cursor.
    ''' </summary>
    Private Sub aFst_CldBak()

        Dim n0Ret As Integer, n0Fil As Integer, q0Ret As String
        Dim qDtl(0) As String
        Dim qMsg As String

        ' The current status text is saved so that Fnx_Etx can put it back after the progress
        ' message.
        qMsg = StatusLabel.Text
        CommonUtil.q0Msg = "データ紛失回避に備え、このPCの『マルチクリック番６』データを、弊社クラウドサーバーへバックアップします。" + vbCrLf +
                "（安全性を最優先し、このPCのデータは このPCでしかリストア（復元）できません）" + vbCrLf + vbCrLf +
                "バックアップしてよろしいですか？"
        CommonUtil.q0Ttl = "■ バックアップ ■"
        ' Any result other than vbOK skips all work and goes straight to the cleanup at Fnx_Etx.
        If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) = vbOK Then

            Me.Cursor = Cursors.WaitCursor
            StatusLabel.Text = "　弊社クラウドサーバーへのバックアップを実行中です・・・"
            ' Refreshing the status strip lets the progress text paint before the blocking copy,
            ' zip and upload begin.
            StaStr1.Refresh()
            ' qFolTmp is the working folder for the copy, zip and upload steps, and it is reset
            ' here and again at Fnx_Etx.
            CommonUtil.a_FolDelMak(CommonUtil.o0App.qFolTmp)
            ' Each step follows the same pattern: on failure b_ErrRetry receives n0Ret and q0Ret,
            ' True repeats the step, False jumps to Fnx_Etx, and success leaves the loop.
            Do
                If Not CommonUtil.b_FilCpyWil(True, CommonUtil.o0App.qFolDatE, "mcb6x*.*", CommonUtil.o0App.qFolTmp, n0Ret, q0Ret) Then
                    If ErrorDialog.b_ErrRetry(n0Ret, "ファイルエラー", q0Ret) Then Continue Do Else GoTo Fnx_Etx
                End If
                Exit Do
            Loop
            Do
                ' The listing is read from qFolDatE, not from qFolTmp, and its n0Fil and qDtl feed
                ' the zip step that follows.
                If Not CommonUtil.b_Dir3(CommonUtil.o0App.qFolDatE + "mcb6x*.*", n0Fil, qDtl, n0Ret, q0Ret) Then
                    If ErrorDialog.b_ErrRetry(n0Ret, "ファイルエラー", q0Ret) Then Continue Do Else GoTo Fnx_Etx
                End If
                Exit Do
            Loop
            Do
                ' The archive is written into qFolTmp, and the upload below expects it there under
                ' the name qMacAdr + ".zip".
                If Not ZipHelper.bXc1_ZipFilPak(n0Fil, qDtl, CommonUtil.o0App.qFolTmp, "ZIP_PASSWORD_PLACEHOLDER", CommonUtil.o0App.qMacAdr, "", n0Ret, q0Ret) Then
                    If ErrorDialog.b_ErrRetry(n0Ret, "ファイルエラー", q0Ret) Then Continue Do Else GoTo Fnx_Etx
                End If
                Exit Do
            Loop

            With CommonUtil.o0App
                ' The remote folder is the qFtpEvrBak of server entry nSvrNbr plus qNbx plus "/".
                ' For example, "bak/" and "123" give "bak/123/".
                Dim q0Dnx As String = CloudService.o0SksA(.nSvrNbr).qFtpEvrBak + .qNbx + "/"
                Dim q0Fil As String = .qMacAdr + ".zip"
                ' qCldBak is stamped and the completion message shown only when the upload
                ' succeeds, and either way the code falls through to Fnx_Etx.
                If CloudService.bSky_UplFilEch(.nSvrNbr, q0Dnx, .qFolTmp, q0Fil, n0Ret, q0Ret) Then
                    CommonUtil.o0App.qCldBak = CommonUtil.q_Dte(-1, False, 11)
                    CommonUtil.q0Msg = "弊社クラウドサーバーへ バックアップを完了いたしました。"
                    CommonUtil.q0Ttl = "■ バックアップ ■"
                    CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
                End If
            End With
        End If

Fnx_Etx:
        CommonUtil.a_FolDelMak(CommonUtil.o0App.qFolTmp)
        StatusLabel.Text = qMsg
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Reverses the backup. It downloads the archive named after this PC's qMacAdr into qFolTmp,
    ''' extracts it there, copies the "mcb6x*.*" files into qFolDatE and closes the form. Because
    ''' the file name comes from qMacAdr, another PC asks for a different file.
    ''' </summary>
    Private Sub aFst_CldRes()

        Dim n0Ret As Integer, q0Ret As String
        Dim qFil As String, qMsg As String
        ' Only qDtl(1) is used; it carries the single archive path, which matches the count of 1
        ' passed to bXc1_ZipFilExp.
        Dim qDtl(2) As String

        qMsg = StatusLabel.Text
        CommonUtil.q0Msg = "弊社クラウドサーバーから、バックアップデータをリストア（復元）します。" + vbCrLf +
                "（リストアは、既存データがあれば 上書きします）" + vbCrLf + vbCrLf +
                "※バックアップデータは そのPC固有のデータで、他のPCではリストアできません。" + vbCrLf + vbCrLf +
                "リストア（復元）してよろしいですか？"
        CommonUtil.q0Ttl = "■ リストア ■"
        If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) = vbOK Then

            Me.Cursor = Cursors.WaitCursor
            StatusLabel.Text = "　弊社クラウドサーバーからのリストアを実行中です・・・"
            StaStr1.Refresh()
            CommonUtil.a_FolDelMak(CommonUtil.o0App.qFolTmp)

            Do
                With CommonUtil.o0App
                    Dim q0Dnx As String = CloudService.o0SksA(.nSvrNbr).qFtpEvrBak + .qNbx + "/"
                    qFil = .qMacAdr + ".zip"
                    ' A successful download jumps past the retry loop to the extract step at
                    ' Frp_Exi.
                    If CommonUtil.b_WebFtpDwl(q0Dnx, CloudService.o0SksA(.nSvrNbr).qFtpLgi, CloudService.o0SksA(.nSvrNbr).qFtpPwd, .qFolTmp, qFil, n0Ret, q0Ret) Then GoTo Frp_Exi
                    ' Code 5 is handled as "no backup for this PC": the user sees a message and
                    ' the restore stops without offering a retry.
                    If n0Ret = 5 Then
                        CommonUtil.q0Msg = "このPC固有のバックアップデータが見つかりませんでした。" + vbCrLf +
                                      "（バックアップデータは そのPC固有のデータで、他のPCではリストアできません）" + vbCrLf + vbCrLf +
                                      "もしおかしいと感じる場合は、弊社までお問い合わせください。"
                        CommonUtil.q0Ttl = "■ リストア ■"
                        CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(3, CommonUtil.q0Msg, CommonUtil.q0Ttl, 120, True)
                        GoTo Fnx_Etx
                    End If
                    ' All other download errors go through the usual retry prompt, labelled as a
                    ' cloud error.
                    If ErrorDialog.b_ErrRetry(n0Ret, "クラウドエラー", q0Ret) Then Continue Do Else GoTo Fnx_Etx
                End With
            Loop
Frp_Exi:

            Do
                qDtl(1) = CommonUtil.o0App.qFolTmp + qFil
                If Not ZipHelper.bXc1_ZipFilExp(1, qDtl, CommonUtil.o0App.qFolTmp, "ZIP_PASSWORD_PLACEHOLDER", n0Ret, q0Ret) Then
                    If ErrorDialog.b_ErrRetry(n0Ret, "ファイルエラー", q0Ret) Then Continue Do Else GoTo Fnx_Etx
                End If
                Exit Do
            Loop
            Do
                ' The copy runs in the opposite direction from the backup, from qFolTmp into
                ' qFolDatE.
                If Not CommonUtil.b_FilCpyWil(True, CommonUtil.o0App.qFolTmp, "mcb6x*.*", CommonUtil.o0App.qFolDatE, n0Ret, q0Ret) Then
                    If ErrorDialog.b_ErrRetry(n0Ret, "ファイルエラー", q0Ret) Then Continue Do Else GoTo Fnx_Etx
                End If
                Exit Do
            Loop

            CommonUtil.q0Msg = "弊社クラウドサーバーからの リストア（復元）を完了いたしました。" + vbCrLf + vbCrLf +
            "整合性保持のため、『マルチクリック番６』を終了します。"
            CommonUtil.q0Ttl = "■ リストア ■"
            CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
            ' Close does not leave the Sub, so Fnx_Etx still cleans qFolTmp afterwards, and
            ' FlowCommand stays "end", so no mode starts after a restore.
            Me.Close()
        End If

Fnx_Etx:
        CommonUtil.a_FolDelMak(CommonUtil.o0App.qFolTmp)
        StatusLabel.Text = qMsg
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub aFst_Lix()

        Dim n0Ret As Integer = 0, q0Ret As String = ""

        CommonUtil.q0Msg = "現在 登録しているライセンスを 削除します。" + vbCrLf + vbCrLf +
                "一度ライセンスを削除しますと、再度ライセンス登録が必要となります。" + vbCrLf + vbCrLf +
                "ライセンスを削除しますか？"
        CommonUtil.q0Ttl = "■ ライセンス削除 ■"
        ' Only vbOK acts, and any other result returns with the form left open.
        Select Case ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, False)
            Case vbOK
                If MainModule.bZza_RegLix(n0Ret, q0Ret) Then
                    CommonUtil.q0Msg = "ライセンスを 削除しました。" + vbCrLf + vbCrLf +
                                  "ライセンスがないので、『マルチクリック番６』を終了します。"
                    CommonUtil.q0Ttl = "■ ライセンス削除 ■"
                    CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
                Else
                    CommonUtil.q0Msg = "ライセンス削除処理でエラーがありました。" + vbCrLf + vbCrLf +
                                  "エラー内容(" + n0Ret.ToString + ")： " + q0Ret
                    CommonUtil.q0Ttl = "■ ライセンス削除 ■"
                    CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(4, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
                    ' On failure the form stays open; only a successful removal reaches Me.Close
                    ' with FlowCommand still "end".
                    Exit Sub
                End If
                Me.Close()
        End Select
    End Sub
    Private Sub aFst_Prp()

        ClickHelpers.ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2FrmMsg)
        CommonUtil.a_TolTip(HelpButton, "表示しているウインドウのヘルプを表示します", 500, 5000)

        LblTtl1.Text = z1AppTtl
        VersionLabel.Text = "詳細バージョン番号：" + CommonUtil.q_StrLen(z1AppVer, 8)
    End Sub
    Private Sub aFst_Pwd()

        CommonUtil.q0Msg = "現在のパスワードを入力してください。"
        CommonUtil.q0Ttl = "■ パスワード入力 ■"
        ' Case "" is tested first, so an empty entry does nothing. If qPwd were itself empty, an
        ' empty entry would also match that first case and aSky_Xpw would not run.
        Select Case PasswordDialog.q_Pwd(CommonUtil.q0Msg, CommonUtil.q0Ttl, "", False)
            Case ""
            Case CommonUtil.o0App.qPwd
                CloudService.aSky_Xpw()
            Case Else
                CommonUtil.q0Msg = "パスワードが異なります。"
                CommonUtil.q0Ttl = "■ パスワード不合致 ■"
                CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(3, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
                ' A wrong password shows the message and then waits through a_Sleep(3) before
                ' returning to the menu.
                CommonUtil.a_Sleep(3)
        End Select
    End Sub
    Private Sub aFst_SetCon()
        PermittedPcTextBox.Text = CommonUtil.o0App.qMyPc
    End Sub
    ''' <summary>
    ''' Starts a mode only after the PC passes bSky_Adm. On failure the form stays open, FlowCommand
    ''' stays "end" and focus moves to PermissionButton. Next comes user registration, but only
    ''' while qUsrReg is empty, then the usage report; after that qKnd ("aap", "aar" or "aas")
    ''' becomes FlowCommand and the form closes.
    ''' </summary>
    Private Sub aFst_Stt(ByVal qKnd As String)

        If Not CloudService.bSky_Adm(CommonUtil.o0App.qClpXpm, CommonUtil.o0App.nAdmRow) Then
            CommonUtil.q0Msg = "現在ご使用のPCは、使用許可PCでありません。" + vbCrLf + vbCrLf +
                          "ウインドウの使用許可枠で、使用許可PCに設定してください。"
            CommonUtil.q0Ttl = "■ 使用未許可PC ■"
            CommonUtil.MessageBoxResult = ErrorDialog.n_MsgBox(3, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
            PermissionButton.Focus()
            Exit Sub
        End If
        If CommonUtil.o0App.qUsrReg = "" Then aFst_UsrReg()

        ' The usage-report result goes to a dummy, so the mode starts even if reporting fails.
        CommonUtil.b0Dmy = CloudService.bSky_UseSttEnd2(2, z1AppVer, CommonUtil.o0App.qNbx, 0, 0, CommonUtil.o0App.qClpXpm, 0, "")
        ' FlowCommand must be set before Close so that whatever runs after this form sees the
        ' chosen mode instead of "end".
        MainModule.FlowCommand = qKnd
        Me.Close()
    End Sub
    Private Sub aFst_UsrReg()

        CommonUtil.q0Msg = "最初の起動ですので、「製品ユーザー登録」ページを表示するため ブラウザーを起動します。" + vbCrLf + vbCrLf +
                      "（すでに 『マルチクリック番６』製品のユーザー登録済みの場合は、登録をスキップしてください）" + vbCrLf + vbCrLf +
                      "ブラウザーを起動してよろしいですか？"
        CommonUtil.q0Ttl = "■ ブラウザー起動 ■"
        If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) = vbOK Then
            CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(False, z1UrlReg)
            CommonUtil.a_Sleep(3)
        End If
        ' qUsrReg is stamped whether or not the browser was opened. It is no longer empty
        ' afterwards, so aFst_Stt will not call this again while that value holds; aZza_RegSet is
        ' called with the new stamp in place.
        CommonUtil.o0App.qUsrReg = CommonUtil.q_Dte(-1, False, 11) + " " + CommonUtil.q_Tme(-1)
        MainModule.aZza_RegSet()
    End Sub
End Class
