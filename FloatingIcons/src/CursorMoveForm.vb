''' <summary>
''' Lets the user view, test and save the cursor-movement settings in PatternPersistence.o1Set,
''' shown as three check items and three combo items in CursorSpread. Load styles the form and
''' formats the spread. Shown then copies the stored settings into the spread with CommonUtil.b0Evt
''' turned off, so the Change handler does not count them as edits; later edits set b2Chg. The test
''' button works out five screen targets from the LblPos labels and steps the cursor to each, using
''' timing and curve values taken from the current, unsaved combo choices. Saving copies the spread
''' back into o1Set and writes it through PatternPersistence.TrySave, and closing with unsaved edits
''' asks first and may cancel the close.
''' </summary>
Public Class CursorMoveForm
    '******************************************************************************
    'm_System   : 共通システム
    'm_Module   : マウス操作設定
    'm_Name     : CursorMoveForm
    'm_Explan   : 
    '                   ■ カーソル移動
    '			        (1) カーソル移動関連
    '					    -
    '                   ■ 補足事項
    '           	        -
    '******************************************************************************
    Const z2FrmTtl As String = "カーソル移動"
    Const z2FrmMsg As String = "　カーソル移動に関する設定値を設定・保存できます。"

    ''' <summary>
    ''' Unsaved-edit flag: set by CursorSpread_Change only while events are enabled, cleared by a
    ''' successful save or an approved close.
    ''' </summary>
    Dim b2Chg As Boolean = False
    ''' <summary>
    ''' Screen X coordinates of the test targets, filled by aMve_SetAry at indices 1 to 5 and read
    ''' by aMveTst.
    ''' </summary>
    Dim n2XA() As Integer
    ''' <summary>
    ''' Screen Y coordinates matching n2XA index for index.
    ''' </summary>
    Dim n2YA() As Integer

    ''' <summary>
    ''' With -1 the form saves and stays open if saving fails, with 0 the close is cancelled, and
    ''' with 1 it closes without saving.
    ''' </summary>
    Private Sub mve1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Focus()
        Select Case My.Forms.ErrorDialog.n_UnloadCnf(b2Chg, "保存")
            Case -1
                If bMve_Sve() = False Then
                    e.Cancel = True : Exit Sub
                End If
            Case 0
                e.Cancel = True : Exit Sub
            Case 1
        End Select
        ' Cleared once the close goes ahead, so a later close of the same instance does not ask
        ' again.
        b2Chg = False
    End Sub

    ''' <summary>
    ''' Formatting happens here, before the form is visible; filling in values waits for Shown.
    ''' </summary>
    Private Sub mve1_Load(sender As Object, e As EventArgs) Handles Me.Load
        '--------------------------------------------------------------------
        '　機能：初期処理
        '　引数：NON
        '引　数：なし
        '戻り値：なし
        '機能説明：
        '備　考：
        '--------------------------------------------------------------------
        '****************************************
        'フォームを非表示にする
        '****************************************
        CommonUtil.a_FrmHid(Me, True)
        '****************************************
        'プロパティ設定処理
        '****************************************
        aMve_Prp()
    End Sub

    ''' <summary>
    ''' The order matters: values are loaded first, then focus goes to the test button, then the
    ''' form is centred and the cursor reset.
    ''' </summary>
    Private Sub mve1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        '****************************************
        '表示設定処理
        '****************************************
        aMve_SetCon()
        '****************************************
        'カーソル設定処理
        '****************************************
        BtnMve1.Focus()
        '****************************************
        'フォーム中央配置
        '****************************************
        CommonUtil.a_FrmCtr(Me, False)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnClo1_Click(sender As Object, e As EventArgs) Handles BtnClo1.Click
        Me.Close() : Exit Sub
    End Sub

    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        'ヘルプ表示
        ClickHelpers.ShowTopicHelp(Me, "mve1")
    End Sub

    Private Sub BtnMve1_Click(sender As Object, e As EventArgs) Handles BtnMve1.Click
        '--------------------------------------------------------------------
        '機能：カーソル移動テスト
        'カーソル移動テストボタン押下
        '戻り値：なし
        '機能説明：
        '備考：
        '--------------------------------------------------------------------

        Call aMveTst()

    End Sub

    Private Sub BtnSve1_Click(sender As Object, e As EventArgs) Handles BtnSve1.Click
        '--------------------------------------------------------------------
        '　機能：保存処理
        '戻り値：なし
        '機能説明：
        '備　考：
        '--------------------------------------------------------------------
        CommonUtil.b0Dmy = bMve_Sve()
    End Sub

    ''' <summary>
    ''' b0Evt is False while aMve_SetCon fills the spread, so only user edits mark the form as
    ''' changed.
    ''' </summary>
    Private Sub CursorSpread_Change(sender As Object, e As FarPoint.Win.Spread.ChangeEventArgs) Handles CursorSpread.Change
        '--------------------------------------------------------------------
        '　機能：変更フラグtrue
        '戻り値：なし
        '機能説明：
        '備考：
        '--------------------------------------------------------------------
        '****************************************
        '変更フラグ設定処理
        '****************************************
        If CommonUtil.b0Evt = True Then b2Chg = True
    End Sub

    ''' <summary>
    ''' Moves the cursor from the position in nRetOldX/nRetOldY towards (nCooX, nCooY) in nMveTme
    ''' steps, 5 ms apart, bending the path with the curve values. On return the ByRef pair holds
    ''' the last point reached, not the target; aMveTst snaps to the exact target afterwards.
    ''' </summary>
    Private Sub aMve_Mve(ByVal nAdjTmeS As Integer, _
                         ByVal nCurveX As Integer,
                         ByVal nCurveY As Integer,
                         ByVal nCooX As Integer,
                         ByVal nCooY As Integer,
                         ByRef nRetOldX As Integer,
                         ByRef nRetOldY As Integer)
        '--------------------------------------------------------------------
        '　機能：任意座標移動処理（クセあり）
        '引　数：nAdjTmeS   in  任意座標移動完了までにかけるおおよその秒数
        '      ：nCurveX    in  移動クセ度合い(X座標)
        '      ：nCurveY    in  移動クセ度合い(Y座標)
        '      ：nCooX      in  移動終了X座標
        '      ：nCooY      in  移動終了Y座標
        '      ：nRetOldX   out 関数開始前のX終了座標（戻り値）
        '      ：nRetOldY   out 関数開始前のY座標（戻り値）
        '戻り値：なし
        '機能説明：
        '備　考：揺らぎ（人間の被操作感）を考慮して移動
        '－
        '--------------------------------------------------------------------
        Dim nAddX As Integer = 0
        Dim nAddY As Integer = 0
        Dim nMveTme As Integer = 0

        ' The step count comes from ClickHelpers.ComputeMoveDuration, which is also given the
        ' start pair by reference.
        nMveTme = ClickHelpers.ComputeMoveDuration(nAdjTmeS, nCooX, nCooY, _
                                   nRetOldX, nRetOldY)

        ' If the start pair is (0, 0) after that call, no steps are drawn and the caller's direct
        ' jump is the whole move.
        If nRetOldX = 0 And nRetOldY = 0 Then
            Exit Sub
        End If

        ' The "/" operator yields a Double, and CType rounds it to the nearest Integer. Example:
        ' start (100,100), target (200,150), 10 steps gives nAddX 10 and nAddY 5.
        nAddX = CType((nCooX - nRetOldX) / nMveTme, Integer)
        nAddY = CType((nCooY - nRetOldY) / nMveTme, Integer)

        ' Only nMveTme - 1 steps are drawn, leaving the last one to the caller's jump.
        For ii = 1 To nMveTme - 1
            '加算
            nRetOldX = nRetOldX + nAddX
            nRetOldY = nRetOldY + nAddY

            ' Steps up to nMveTme \ 2 push the path out and the rest pull it back. Note that
            ' nCurveY bends X and nCurveX bends Y. In the example with nCurveX 2, nCurveY 3 there
            ' are 5 pushes and 4 pulls over 9 steps, ending at (193,147) before the jump to
            ' (200,150).
            Select Case ii
                Case 1 To nMveTme \ 2
                    '前半分はクセ成分を上から加味
                    nRetOldX = nRetOldX + nCurveY
                    nRetOldY = nRetOldY + nCurveX
                Case Else
                    '後半分はクセ成分を不移動値から押し戻し
                    nRetOldX = nRetOldX - nCurveY
                    nRetOldY = nRetOldY - nCurveX
            End Select

            Cursor.Position = New Point(nRetOldX, nRetOldY)
            ' The pause is what makes the motion visible; without it the steps would pass too
            ' quickly to see.
            System.Threading.Thread.Sleep(5)
        Next ii

    End Sub

    Private Sub aMve_Prp()
        Dim ii As Integer
        '********************************
        'スタイル設定処理
        '********************************
        ClickHelpers.ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2FrmMsg)
        '********************************
        'スプレッド初期設定処理
        '********************************
        SpreadHelper.aXss_Ini(CursorSpread, 1, True, True, True, False, False, False, False, True, True)
        '********************************
        'スプレッド初期化処理
        '********************************
        ClickHelpers.ApplySpreadColors(CursorSpread, 1, 1)
        '********************************
        'スプレッドフォーマット設定 論理型
        '********************************
        For ii = 1 To 3
            ' Items 1 to 3 become check boxes, matching the three Boolean Move settings.
            SpreadHelper.aXss_FmtChk(CursorSpread, 1, ii, True)
        Next ii
        '********************************
        'スプレッドフォーマット設定 配列型
        '********************************
        For ii = 4 To 6
            ' Items 4 to 6 become combo boxes whose selected index is what is stored.
            SpreadHelper.aXss_FmtCbo(CursorSpread, 1, ii, True)
        Next ii
        '********************************
        '非公開ラベル設定処理
        '********************************
        NoticeLabel.Visible = Not ClickHelpers.ActiveFunctions.IsMoveEnabled
        '********************************
        'ウインドウを最前面へ移動
        '********************************
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Converts each LblPos label into a screen point by adding the form's Left/Top, the label's
    ''' Left/Top and the fixed offsets nSubX/nSubY. It runs on every test, so moving the form
    ''' between tests is taken into account.
    ''' </summary>
    Private Sub aMve_SetAry()
        '*****************************************************************************************
        'm_ProcName : aMve_SetAry
        'm_Process  : マウス移動用座標設定処理
        'm_ClsName  : -
        'm_MthName  : -
        'm_Argument : なし
        '  Ret Value: なし
        'm_Explan   :
        '  備考     :
        '*****************************************************************************************
        Dim nSubX As Integer = 0
        Dim nSubY As Integer = 0

        Dim nWrkFrmLftX As Integer = 0
        Dim nWrkFrmTopY As Integer = 0

        nSubX = 21
        nSubY = 45

        ' ReDim creates fresh arrays with indices 0 to 6; only 1 to 5 are filled.
        ReDim n2XA(6)
        ReDim n2YA(6)

        nWrkFrmLftX = Me.Left
        nWrkFrmTopY = Me.Top

        With LblPos1
            n2XA(1) = nWrkFrmLftX + .Left + nSubX
            n2YA(1) = nWrkFrmTopY + .Top + nSubY
        End With

        With LblPos2
            n2XA(2) = nWrkFrmLftX + .Left + nSubX
            n2YA(2) = nWrkFrmTopY + .Top + nSubY
        End With

        With LblPos3
            n2XA(3) = nWrkFrmLftX + .Left + nSubX
            n2YA(3) = nWrkFrmTopY + .Top + nSubY
        End With

        With LblPos4
            n2XA(4) = nWrkFrmLftX + .Left + nSubX
            n2YA(4) = nWrkFrmTopY + .Top + nSubY
        End With

        With LblPos5
            n2XA(5) = nWrkFrmLftX + .Left + nSubX
            n2YA(5) = nWrkFrmTopY + .Top + nSubY
        End With

    End Sub

    Private Sub aMve_SetCon()
        '********************************
        'イベント不許可
        '********************************
        CommonUtil.b0Evt = False
        '********************************
        'レイアウト中一時停止
        '********************************
        With CursorSpread
            .SuspendLayout()
            '********************************
            '画面設定値を画面上に設定する
            '********************************
            With PatternPersistence.o1Set
                SpreadHelper.aXss_SetChk(CursorSpread, 1, 1, .MoveAas)
                SpreadHelper.aXss_SetChk(CursorSpread, 1, 2, .MoveAar)
                SpreadHelper.aXss_SetChk(CursorSpread, 1, 3, .MoveAap)
                SpreadHelper.aXss_SetCboIdx(CursorSpread, 1, 4, .nCboMveAdjTme)
                SpreadHelper.aXss_SetCboIdx(CursorSpread, 1, 5, .nCboMveCurveX)
                SpreadHelper.aXss_SetCboIdx(CursorSpread, 1, 6, .nCboMveCurveY)
            End With
            '********************************
            '無効項目の設定
            '********************************
            If ClickHelpers.ActiveFunctions.IsMoveEnabled = False Then
                For ii As Integer = 1 To 3
                    '********************************
                    '複数同時・複数連打・複数計画
                    '********************************
                    SpreadHelper.aXss_SetChk(CursorSpread, 1, ii, False)
                    '********************************
                    'セルフォーカス禁止
                    'グレー化
                    '********************************
                    With .ActiveSheet.Cells(ii - 1, 0)
                        .CanFocus = False
                        .BackColor = Color.Gray
                    End With
                Next ii
            End If
            '********************************
            'レイアウト停止解除
            '********************************
            .ResumeLayout()
        End With
        '********************************
        'イベント許可
        '********************************
        CommonUtil.b0Evt = True
    End Sub

    ''' <summary>
    ''' The exact reverse of the value block in aMve_SetCon: it writes the same six items back into
    ''' o1Set, using the same item numbers.
    ''' </summary>
    Private Sub aMve_SetDat()
        '*****************************************************************************************
        'm_ProcName : aMve_SetDat
        'm_Process  : マウス移動用メモリに値をセット
        'm_ClsName  : 
        'm_MthName  : 
        'm_Argument : なし
        '  Ret Value: なし
        'm_Explan   :
        '  備考     :
        '*****************************************************************************************
        With PatternPersistence.o1Set
            .MoveAas = SpreadHelper.bXss_GetChk(CursorSpread, 1, 1)
            .MoveAar = SpreadHelper.bXss_GetChk(CursorSpread, 1, 2)
            .MoveAap = SpreadHelper.bXss_GetChk(CursorSpread, 1, 3)
            .nCboMveAdjTme = SpreadHelper.nXss_GetCboIdx(CursorSpread, 1, 4)
            .nCboMveCurveX = SpreadHelper.nXss_GetCboIdx(CursorSpread, 1, 5)
            .nCboMveCurveY = SpreadHelper.nXss_GetCboIdx(CursorSpread, 1, 6)
        End With

    End Sub

    ''' <summary>
    ''' Runs the test with the combo choices currently on screen, even if they are not saved, but
    ''' takes the pause between targets from the stored nCboWaitClk setting.
    ''' </summary>
    Private Sub aMveTst()
        '*****************************************************************************************
        'm_ProcName : aMveTst
        'm_Process  : マウス移動テスト　パラメタセット部
        'm_ClsName  : -
        'm_MthName  : -
        'm_Argument : なし
        '  Ret Value: なし
        'm_Explan   :
        '  備考     : いろんなパターンのマウス移動を行う
        '*****************************************************************************************
        Dim nAdjTmeS As Integer = 0
        Dim nCurveX As Integer = 0
        Dim nCurveY As Integer = 0
        Dim nCooX As Integer = 0
        Dim nCooY As Integer = 0
        Dim nOldX As Integer = 0
        Dim nOldY As Integer = 0
        Dim ii As Integer = 0

        ' Targets are recomputed first, since they depend on where the form is now.
        aMve_SetAry()

        '********************************
        'カーソル移動値をローカル変数へセット
        '********************************
        ClickHelpers.aZzc_MveGet(SpreadHelper.nXss_GetCboIdx(CursorSpread, 1, 4), _
                                     SpreadHelper.nXss_GetCboIdx(CursorSpread, 1, 5), _
                                     SpreadHelper.nXss_GetCboIdx(CursorSpread, 1, 6), _
                                     nAdjTmeS, nCurveX, nCurveY)

        ' Visits the five label targets in order. nOldX/nOldY start at 0 for the first leg, and
        ' after each leg they are set to the target, so the next leg starts from there.
        For ii = 1 To 5
            nCooX = n2XA(ii)
            nCooY = n2YA(ii)

            Call aMve_Mve(nAdjTmeS, nCurveX, nCurveY, nCooX, nCooY, nOldX, nOldY)
            ' The jump puts the cursor exactly on the target, whatever rounding or curve offset
            ' the stepped path left behind.
            Cursor.Position = New Point(nCooX, nCooY)

            CommonUtil.a_Sleep(ClickHelpers.sZzc_Wait(PatternPersistence.o1Set.nCboWaitClk))

            nOldX = nCooX
            nOldY = nCooY
        Next ii

    End Sub

    ''' <summary>
    ''' Returns True only when TrySave succeeds. o1Set is updated before the file write, so after a
    ''' failed save memory holds the new values while b2Chg stays set.
    ''' </summary>
    Private Function bMve_Sve() As Boolean
        '--------------------------------------------------------------------
        '　機能：カーソル移動　保存処理
        '　引数：NON
        '  　　：NON 
        '戻り値：正常終了
        '機能説明：
        '　　　：メモリから変数に移す
        '備　考：
        '--------------------------------------------------------------------
        'ローカル変数の定義
        bMve_Sve = False
        '保存処理
        Call aMve_SetDat()
        '画面設定値をファイルへ入れ込む
        If PatternPersistence.TrySave("set", "", 0, "") = False Then Exit Function
        '正常終了
        b2Chg = False
        CommonUtil.q0Msg = "保存しました。"
        CommonUtil.q0Ttl = "■ ファイル保存 ■"
        CommonUtil.MessageBoxResult = My.Forms.ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 10, True)
        bMve_Sve = True
    End Function

End Class
