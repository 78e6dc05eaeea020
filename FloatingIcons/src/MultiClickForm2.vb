Imports System.Runtime.InteropServices

''' <summary>
''' Screen that clicks once per shown marker, in grid order. Rows are numbered from 1 by the aXss
''' helpers. A row counts as shown while its coordinate columns are drawn in MainModule.ForeColor.
''' </summary>
Public Class MultiClickForm2

#Region "宣言"

    Const z2FrmTtl As String = "複数同時"                                                                           'フォーム名称
    Const z2FrmMsg As String = "　マウスフォームを配置し、処理を実行してください。"                                'ステータスバーにでるメッセージ
    Private b2Kye As Boolean = False                                                                                'キー押下実行機能

#End Region

#Region "フォームイベント処理"

    'フォーム クロース
    Private Sub aas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing                 'フォームを閉じる直前に発生するイベント
        ' This must run before the save below, so the grid has left edit mode when its contents
        ' are read.
        Focus()                                                                                                     'フォームにフォーカスを当てる（データグリッドビューのデータ入力中、コントロールがオレンジ色の状態で、閉じるボタンを押してもデータグリッドビューのイベントが動く為）

        ' Saves the current grid only; with loading off, o1Set.PatternAas is not changed.
        aAax_PtnFil(True, False, o1Set.PatternAas)                                                                  'パターン ファイル保存
        CloseMacroFrames()                                                                                          'マウスフォーム 全閉じ

        With o1Set
            .nAasLft = Left                                                                                         '左位置
            .nAasTop = Top                                                                                          '上位置
        End With

    End Sub

    'キー押下実行 フォーム場合
    Private Sub aas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown                                '指定したキーが押された場合に発生するイベント
        Dim nKey As Integer

        FindKeyRow(e.KeyCode, MainModule.AasPatternLimit, nKey)                                                     'キー押下実行 キーチェック
        ' nKey starts at 0, and 0 means no pattern is run.
        If nKey <> 0 Then                                                                                           '数値が入っていたら

            MoveCursorToKeyRow(Me, nKey)                                                                            'フォーム移動
            ' One call saves the grid under the current pattern, then loads nKey and makes it
            ' current.
            aAax_PtnFil(True, True, nKey)                                                                           'パターン ファイル保存 & 読込
            ' Passing 0 skips the cell move inside, because the next line moves to column 3, the
            ' run button, instead.
            aAax_PtnSel(nKey, 0)                                                                                    'ボタンフォーカスは変えない
            aXss_CelMve(PatternSpread, z1PtnColExe, nKey, True, False, False)                                                 'パターン選択 セル移動
            aAax_Aas()                                                                                              '複数同時 実行

        End If
    End Sub

    'フォーム ロード
    Private Sub aas_Load(sender As Object, e As EventArgs) Handles MyBase.Load  'このフォームがロードされる直前に発生するイベント
        ' This is the default result. Only the two mode buttons change it before closing, so any
        ' other close leaves "end".
        MainModule.FlowCommand = "end"                                          'フロー

        With SpreadLinkState
            .nCooLft = z1AasColLft                                              'X座標の列
            .nCooTop = z1AasColTop                                              'Y座標の列
            .SpreadAax = MouseFormSpread                                        'マウスフォーム Xss
        End With

        a_FrmHid(Me, True)                                                      'フォーム非表示

        aAax_Prp()                                                              '開始プロパティー
        aAax_PayFre()                                                           '有料・無料

    End Sub

    'フォームが表示された
    Private Sub aas_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown   'フォームが最初に表示されたときに発生するイベント
        aAax_SetCon()                                                               'コントロールパラメータ
        aAax_SetPtnNme()                                                            'パターン設定 Excel >> Xss
        aXss_CelMve(PatternSpread, z1PtnColSel, o1Set.PatternAas, True, False, False)         'パターン選択 セル移動
        aXss_CelMve(MouseFormSpread, z1AasColDsp, 1, False, False, False)                     '最終行前で止まってしまうため
        ' Passing 0 skips a second cell move, since the select column was already moved to two
        ' lines above.
        aAax_PtnSel(o1Set.PatternAas, 0)                                            'パターン選択
        aAax_FrmDsp()                                                               'フォーム 位置と表示

        Cursor = System.Windows.Forms.Cursors.Default                               'マウスポインタをデフォルトとします。

        ' The timer is enabled in the designer at 60000 ms; this call makes the first check now
        ' instead of a minute later.
        ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)                   '弊社ソフト メンテナンス中チェックタイマー開始

    End Sub

    '複数計画に変更
    Private Sub SwitchToMultiPlanButton_Click(sender As Object, e As EventArgs) Handles SwitchToMultiPlanButton.Click  'ボタン クリック時のイベント
        MainModule.FlowCommand = "aap"                                                                              '複数計画
        Close()                                                                                                     '終了
    End Sub

    '複数連打に変更
    Private Sub BtnAar1_Click(sender As Object, e As EventArgs) Handles BtnAar1.Click                               'ボタン クリック時のイベント
        MainModule.FlowCommand = "aar"                                                                              '複数連打
        Close()                                                                                                     '終了
    End Sub

    '購入へのリンク
    Private Sub BtnBuy1_Click(sender As Object, e As EventArgs) Handles BtnBuy1.Click                               'ボタン クリック時のイベント
        b0Dmy = OpenSiteInBrowser(True, "https://shop.example/buy.html")                                            'サイト表示
    End Sub

    'クリア
    Private Sub BtnCls1_Click(sender As Object, e As EventArgs) Handles BtnCls1.Click
        aAax_Cls()
    End Sub

    'フォーム表示中のヘルプを呼び出す
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        ShowTopicHelp(Me, "aas1")                                                                                   'ヘルプ
    End Sub

    '押下実行キー 現在オン
    Private Sub BtnKey1_Click(sender As Object, e As EventArgs) Handles BtnKey1.Click
        aAax_KyeOnn()
    End Sub

    '押下実行キー 現在オフ
    Private Sub BtnKey2_Click(sender As Object, e As EventArgs) Handles BtnKey2.Click
        aAax_KyeOff()
    End Sub

    '設定
    Private Sub BtnSet1_Click(sender As Object, e As EventArgs) Handles BtnSet1.Click
        ToolLauncher.LaunchTool("set1", 0, False)                                                                   '設定 フォーム
    End Sub

    '表示中のシートの無料版 使用時間をカウントダウン 
    Private Sub FreeTimer_Tick(sender As Object, e As EventArgs) Handles FreeTimer.Tick         'タイマーイベント
        ' This timer runs only in the free edition, where aAax_PayFre starts it at 1000 ms, so
        ' each tick is one second.
        aZzc_CntDwn(Me, FreeTimer, RemainingTimeLabel)                                          '表示中のシートの無料版 使用時間をカウントダウン 
    End Sub

    'メンテナンスチェックの為のタイマー
    Private Sub MaintenanceTimer_Tick(sender As Object, e As EventArgs) Handles MaintenanceTimer.Tick
        ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)                           '弊社ソフト メンテナンス中チェックタイマー  
    End Sub

    'Xss ボタンをクリックした時に発生するイベント
    Private Sub MouseFormSpread_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles MouseFormSpread.ButtonClicked
        With e                                                                                                      '引数は、sender イベントを発生させたオブジェクト、e イベントハンドルと組み合わせて使う引数
            ' Spread indexes are 0-based. Adding 1 gives the numbers aAax_BtnAax expects: 3 show,
            ' 4 hide, 5 edit.
            aAax_BtnAax(.Column + 1, .Row + 1)                                                                      'ボタンクリック時
        End With
    End Sub

    'Xss セルの編集を終了したときに発生するイベント
    Private Sub MouseFormSpread_EditModeOff(sender As Object, e As EventArgs) Handles MouseFormSpread.EditModeOff
        ' This is paired with the AddHandler in EditModeOn, so aXss_EdtKeyDwn is attached only
        ' while a cell is being edited.
        RemoveHandler MouseFormSpread.EditingControl.KeyDown, AddressOf aXss_EdtKeyDwn
    End Sub

    'Xss セルの編集を始めたときに発生するイベント
    Private Sub MouseFormSpread_EditModeOn(sender As Object, e As EventArgs) Handles MouseFormSpread.EditModeOn
        AddHandler MouseFormSpread.EditingControl.KeyDown, AddressOf aXss_EdtKeyDwn
    End Sub

    'セル編集コントロールが表示される前に発生するイベント
    Private Sub MouseFormSpread_SubEditorOpening(sender As Object, e As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles MouseFormSpread.SubEditorOpening
        With MouseFormSpread.ActiveSheet
            ' Only text cells of either library type have their sub editor cancelled; button and
            ' combo cells open as usual.
            If TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is FarPoint.Win.Spread.CellType.TextCellType _
            Or TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType Then

                e.Cancel = True                                                                                     'テキストタイプ以外はOK
            End If
        End With
    End Sub

    'Xss ボタンをクリックした時に発生するイベント
    Private Sub PatternSpread_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles PatternSpread.ButtonClicked
        With e                                                                                                      '引数は、sender イベントを発生させたオブジェクト、e イベントハンドルと組み合わせて使う引数
            ' Adding 1 makes the button columns 2 (select) and 3 (select and run).
            aAax_BtnPtn(.Column + 1, .Row + 1)                                                                      'ボタンクリック時
        End With
    End Sub

#End Region

#Region "ユーザー定義プロシージャー"

    '複数 同時
    Private Sub aAax_Aas()

        ' Runs every shown row in order, then puts the cursor back where it was.
        Dim nClk As Integer                                                                                         'クリック種類
        Dim nCooX As Integer                                                                                        'X座標
        Dim nCooY As Integer                                                                                        'Y座標
        Dim nCooXDef As Integer                                                                                     'フォーム相対座標 X
        Dim nCooYDef As Integer                                                                                     'フォーム相対座標 Y
        Dim nCooXPrv As Integer                                                                                     'マウスカーソル移動 前回のX座標
        Dim nCooYPrv As Integer                                                                                     'マウスカーソル移動 前回のY座標
        Dim nRowMfx As Integer                                                                                      'For Next用変数
        Dim sWaiClk As Single                                                                                       '待機時間 クリック後
        Dim sWaiNxt As Single                                                                                       '待機時間 一連の動作後
        ' Indexed by row number 1 to MfxLimit; index 0 and the last slot are not used.
        Dim bRnd(MainModule.MfxLimit + 1) As Boolean                                                                'フラグ
        ' Each array holds button down then button up, so one SendInput call with a count of 2
        ' sends a whole click. Type 0 is the Win32 mouse input type.
        Dim oInpLft(1) As ClickHelpers.INPUT                                                                        '左クリック用
        Dim oInpRit(1) As ClickHelpers.INPUT                                                                        '右クリック用

        With oInpLft(0)
            .type = 0
            .MouseInput.dwFlags = &H2                                                                               '左ボタンダウン
            .MouseInput.DeltaX = 0
            .MouseInput.DeltaY = 0
            .MouseInput.mouseData = 0
            .MouseInput.dwExtraInfo = IntPtr.Zero
            .MouseInput.time = 0
        End With
        With oInpLft(1)
            .type = 0
            .MouseInput.dwFlags = &H4                                                                               '左ボタンアップ
            .MouseInput.DeltaX = 0
            .MouseInput.DeltaY = 0
            .MouseInput.mouseData = 0
            .MouseInput.dwExtraInfo = IntPtr.Zero
            .MouseInput.time = 0
        End With
        With oInpRit(0)
            .type = 0
            .MouseInput.dwFlags = &H8                                                                               '右ボタンダウン
            .MouseInput.DeltaX = 0
            .MouseInput.DeltaY = 0
            .MouseInput.mouseData = 0
            .MouseInput.dwExtraInfo = IntPtr.Zero
            .MouseInput.time = 0
        End With
        With oInpRit(1)
            .type = 0
            .MouseInput.dwFlags = &H10                                                                              '右ボタンアップ
            .MouseInput.DeltaX = 0
            .MouseInput.DeltaY = 0
            .MouseInput.mouseData = 0
            .MouseInput.dwExtraInfo = IntPtr.Zero
            .MouseInput.time = 0
        End With

        ' The cursor is saved relative to the form's client area, not the screen.
        Dim pCoo As System.Drawing.Point = ToolLauncher.AasForm.PointToClient(System.Windows.Forms.Cursor.Position)       '相対座標（左上を0、0とする）に変換
        nCooXDef = pCoo.X                                                                                           'ユーザー・マウス座標 X
        nCooYDef = pCoo.Y                                                                                           'ユーザー・マウス座標 Y

        sWaiClk = sZzc_Wait(o1Set.nCboWaitClk)                                                                      '待機時間 クリック後
        sWaiNxt = sZzc_Wait(o1Set.nCboWaitNxt)                                                                      '待機時間 一連の動作後

        With SpreadLinkState.SpreadAax.ActiveSheet
            For nRowMfx = 1 To MainModule.MfxLimit
                ' Only rows drawn in MainModule.ForeColor are run. Hidden markers have fore color
                ' equal to back color and are skipped.
                If .Cells(nRowMfx - 1, 0).ForeColor = MainModule.ForeColor Then
                    nCooX = CInt(.GetValue(nRowMfx - 1, 0))                                                         'マウスフォームの X座標
                    nCooY = CInt(.GetValue(nRowMfx - 1, 1))                                                         'マウスフォームの Y座標
                    ' The combo stores a 0-based item index. Adding 1 gives 1 click, 2 double, 3
                    ' triple, 4 right, 5 nothing, so a stored 4 becomes 5 (nothing).
                    nClk = CInt(.GetValue(nRowMfx - 1, 5) + 1)                                                      'クリック種類

                    ' For the first shown row the previous position passed in is still 0, 0.
                    If ActiveFunctions.IsMoveEnabled And o1Set.MoveAas Then
                        SmoothMoveCursor(nCooX, nCooY, nCooXPrv, nCooYPrv)                                          'マウスカーソル移動
                    End If

                    ' In random mode, marker nRowMfx is hidden before its click and flagged in
                    ' bRnd, so it is shown again after all rows have run.
                    Select Case o1Set.bRndAas                                                                       '座標を毎回変える場合
                        Case True
                            ToolLauncher.LaunchTool("mfx", nRowMfx, False)                                          'マウスフォーム フォームを非表示
                            bRnd(nRowMfx) = True                                                                    '表示を元に戻す為

                            aZzc_RndPos(nCooX, nCooY)                                                               'マウスフォームの座標をランダムに変えます。

                        Case Else
                            ' The cursor goes one pixel up and left of the stored point: 100, 200
                            ' puts it at 99, 199.
                            System.Windows.Forms.Cursor.Position = New Drawing.Point(nCooX - 1, nCooY - 1)          '指定した座標にマウスを移動

                    End Select

                    Select Case nClk
                        Case 2                                                                                      'ダブルクリック
                            ' A double click is two down/up pairs with sWaiClk between them; a
                            ' triple click adds a third pair.
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))                                    '※第一引数は整数を設定 ※第二引数は配列を設定 ※第三引数は固定値 ボタンダウン＋アップ
                            a_Sleep(sWaiClk)                                                                        '待機　秒
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))                                    'ボタンダウン＋アップ

                        Case 3                                                                                      'トリプルクリック
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))                                    '※第一引数は整数を設定 ※第二引数は配列を設定 ※第三引数は固定値 ボタンダウン＋アップ
                            a_Sleep(sWaiClk)                                                                        '待機　秒
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))                                    'ボタンダウン＋アップ
                            a_Sleep(sWaiClk)                                                                        '待機　秒
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))                                    'ボタンダウン＋アップ

                        Case 4                                                                                      '右クリック
                            SendInput(2, oInpRit(0), Marshal.SizeOf(oInpRit(0)))                                    '右ボタンダウン＋アップ

                        ' Nothing is sent, but the wait after the row still applies.
                        Case 5                                                                                      '何もしない   
                        ' Index 1 and any value outside 2 to 5 give a single left click.
                        Case Else                                                                                   'クリック
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))                                    '※第一引数は整数を設定 ※第二引数は配列を設定 ※第三引数は固定値 ボタンダウン＋アップ

                    End Select

                    ' This wait follows every shown row, whatever its click type.
                    a_Sleep(sWaiNxt)                                                                                '待機　秒       一連の動作間の待ち時間

                    If ActiveFunctions.IsMoveEnabled And o1Set.MoveAas Then
                        nCooXPrv = nCooX                                                                            'マウスフォームの X座標
                        nCooYPrv = nCooY                                                                            'マウスフォームの Y座標
                    End If
                End If
            Next
        End With

        Select Case o1Set.bRndAas                                                                                   '座標を毎回変える場合
            Case True
                For nRowMfx = 1 To MainModule.MfxLimit
                    ' Only markers hidden by this run are shown again.
                    If bRnd(nRowMfx) Then
                        ToolLauncher.LaunchTool("mfx", nRowMfx, True)                                               'マウスフォーム フォームを表示
                    End If
                Next
        End Select

        ' The saved client point is turned back into screen coordinates, so the cursor returns to
        ' the same spot on the form even if the form has moved.
        System.Windows.Forms.Cursor.Position = ToolLauncher.AasForm.PointToScreen(New Drawing.Point(nCooXDef, nCooYDef))  '指定した座標にマウスを移動
        SendInput(2, oInpRit(0), Marshal.SizeOf(oInpRit(0)))                                                        'イベント送信

    End Sub

    'ボタン クリック時
    Private Sub aAax_BtnAax(nCol As Integer, nRow As Integer)

        Select Case nCol
            Case z1AasColDsp                                                    '表示ボタン
                With FrameCoordinates(nRow)
                    .nCooX = nXss_GetNum(MouseFormSpread, z1AasColLft, nRow)                  '選択されたマウスフォームに座標セット
                    .nCooY = nXss_GetNum(MouseFormSpread, z1AasColTop, nRow)
                    ' The fallback to CoordinateFirst applies only when both coordinates are 0 or
                    ' less; a row with one positive value keeps it.
                    If .nCooX <= 0 And .nCooY <= 0 Then
                        .nCooX = MainModule.CoordinateFirst
                        .nCooY = MainModule.CoordinateFirst
                        aXss_SetTxt(MouseFormSpread, z1AasColLft, nRow, .nCooX.ToString)      '選択されたマウスフォームに座標セット
                        aXss_SetTxt(MouseFormSpread, z1AasColTop, nRow, .nCooY.ToString)
                    End If
                    MoveMacroFrame(nRow)                                        'マウスフォーム 座標格納位置にマウスフォームを移動 表示
                    ToolLauncher.LaunchTool("mfx", nRow, True)                  'マウスフォーム フォームを表示
                    ' Drawing columns 1 and 2 in ForeColor marks the row as shown. The run, the
                    ' save and the edit button all test this color.
                    aXss_Clr(MouseFormSpread, z1AasColLft, nRow, MainModule.ForeColor, MainModule.BackColor)
                    aXss_Clr(MouseFormSpread, z1AasColTop, nRow, MainModule.ForeColor, MainModule.BackColor)
                End With

            Case z1AasColHid                                                    '非表示ボタン
                ToolLauncher.LaunchTool("mfx", nRow, False)                     'マウスフォーム フォームを非表示
                ' Fore color equal to back color marks the row as hidden, hides its numbers and
                ' makes the next save blank them.
                aXss_Clr(MouseFormSpread, z1AasColLft, nRow, MainModule.BackColor, MainModule.BackColor)
                aXss_Clr(MouseFormSpread, z1AasColTop, nRow, MainModule.BackColor, MainModule.BackColor)

            Case z1AasColCoo                                                    '編集ボタン
                Dim oClrFor As System.Drawing.Color
                Dim oClrBak As System.Drawing.Color

                aXss_GetClr(MouseFormSpread, z1AasColLft, nRow, oClrFor, oClrBak)         '背景色などを取得
                ' Equal colors mean the marker is hidden, so coordinate editing is refused.
                If oClrFor = oClrBak Then
                    q0Msg = "マウスフォームが非表示です。"
                    q0Ttl = "■ マウスフォーム非表示 ■"
                    MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
                    Exit Sub
                End If

                InitCursorState()
                With CursorState
                    .X = nXss_GetNum(MouseFormSpread, z1AasColLft, nRow)                  '選択されたマウスフォームに座標セット
                    .Y = nXss_GetNum(MouseFormSpread, z1AasColTop, nRow)
                End With
                ToolLauncher.LaunchTool("coo1", 0, False)                       '座標編集
                With CursorState
                    ' The grid and marker are updated only when the editor sets IsEntered.
                    If .IsEntered Then
                        aXss_SetTxt(MouseFormSpread, z1AasColLft, nRow, .X.ToString)      '選択されたマウスフォームに座標セット
                        aXss_SetTxt(MouseFormSpread, z1AasColTop, nRow, .Y.ToString)
                        FrameCoordinates(nRow).nCooX = .X
                        FrameCoordinates(nRow).nCooY = .Y
                        MoveMacroFrame(nRow)                                    'マウスフォーム 座標格納位置にマウスフォームを移動 表示
                    End If
                End With

        End Select

    End Sub

    'ボタン クリック時
    Private Sub aAax_BtnPtn(nCol As Integer, nRow As Integer)

        ' The grid is saved under the current pattern before row nRow is loaded. nCol 2 only
        ' selects; nCol 3 also runs the clicks.
        aAax_PtnFil(True, True, nRow)                                       'パターン ファイル保存 & 読込
        aAax_PtnSel(nRow, 0)                                                'パターン選択
        If nCol = z1PtnColExe Then
            aAax_Aas()
        End If

    End Sub

    '表の クリック種類をクリア
    Private Sub aAax_Cls()

        q0Msg = "表の クリック種類をクリアします。" & vbCrLf & vbCrLf & "クリアしてよろしいですか？"
        q0Ttl = "■ クリア ■"
        ' Only a dialog result of 1 clears the table.
        If ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 30, True) = 1 Then
            ' Writes index 4 (do nothing) into column 6 of rows 1 to MfxLimit; coordinates and
            ' markers are not touched.
            aXss_SetTxt(MouseFormSpread, z1AasColClk, 1, z1AasColClk, MainModule.MfxLimit, 4.ToString)   '4 = 何もしない
        End If

    End Sub

    'フォーム 位置と表示
    Private Sub aAax_FrmDsp()

        ' When both values are 0 or less there is no saved position, so the form is centred.
        ' Otherwise the saved values are used even if one of them is 0 or less.
        If o1Set.nAasLft <= 0 And o1Set.nAasTop <= 0 Then
            a_FrmCtr(Me, False)
        Else
            Left = o1Set.nAasLft
            Top = o1Set.nAasTop
        End If
        TopMost = True                                                      '必ず最前列にもってくる

        ApplyAaxOpacity(Me)                                                 'マウスフォームの不透明度と最前は、プロパティーの初期設定(aAax_Prp)が終わった後にセットする。

    End Sub

    '有料・無料判定
    Private Sub aAax_PayFre()

        With o0App                                                          '表示中のアプリケーション

            ' 1 is the paid edition; every other value is treated as free.
            Select Case .nKndPaid
                Case 1                                                      '有料

                    BottomPanel.Visible = False
                    Height = 485
                    If MainModule.AasPatternLimit > 5 Then
                        PatternHelpLabel.Visible = False
                    Else
                        PatternHelpLabel.Top = 188
                    End If

                Case Else                                                   '無料
                    BtnAar1.Enabled = False
                    SwitchToMultiPlanButton.Enabled = False
                    FreeLimitLabel.Visible = True
                    ' The 3 runs a day and 180 seconds here also appear in the count text below,
                    ' so change them together.
                    FreeNoticeLabel.Text = "無料版は、一日" & 3.ToString & "回で、実行後 " & 180.ToString & "秒の使用制限があります。"
                    ' For example, nUseDteS of 2 shows "本日 2/3".
                    UsageCountLabel.Text = "本日 " & .nUseDteS & "/" & 3.ToString
                    RemainingTimeLabel.Text = ""
                    Height = 440
                    With FreeTimer
                        .Interval = 1000
                        .Enabled = True
                    End With

            End Select

        End With

    End Sub

    '押下実行オフ
    Private Sub aAax_KyeOff()

        With LblKeyE
            .Text = "キー押下実行 現在オフ"
            .BackColor = Color.PaleGoldenrod
            .BackColor = MainModule.BackColor
        End With
        BtnKey1.Visible = True
        BtnKey2.Visible = False
        ' With KeyPreview off, keys reach only the focused control, so aas_KeyDown stops running
        ' patterns while a grid has focus.
        KeyPreview = False          'キーダウンイベントをフォームに通知しない
        PatternSpread.Focus()

    End Sub

    '押下実行オン
    Private Sub aAax_KyeOnn()

        With LblKeyE
            .Text = "キー押下実行 現在オン"
            .BackColor = Color.GreenYellow
        End With

        BtnKey2.Visible = True
        BtnKey1.Visible = False
        ' KeyPreview lets aas_KeyDown see keys pressed while a grid has focus.
        KeyPreview = True           'キーダウンイベントをフォームに通知
        PatternSpread.Focus()

    End Sub

    '開始プロパティー
    Private Sub aAax_Prp()

        ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2FrmMsg)                                                         'フォームスタイル 引数でタイトルとステータスメッセージを受け取る

        a_TolTip(HelpButton, "表示しているウインドウのヘルプを表示します", 500, 5000)                               'ツールチップ

        aXss_Ini(PatternSpread, 1, True, True, True, False, False, False, True, True, True)                         'パターン Xss 初期設定
        aXss_Ini(MouseFormSpread, 1, True, True, True, False, False, False, False, True, True)                      'マウスフォーム Xss 初期設定

        ApplySpreadColors(PatternSpread, 1, 1)                                                      '初期値クリア パターン
        ApplySpreadColors(MouseFormSpread, 1, 1)                                                    '初期値クリア マウスフォーム

        ' This replaces the designer's 10 pattern rows; every loop over patterns uses
        ' AasPatternLimit.
        PatternSpread.ActiveSheet.RowCount = MainModule.AasPatternLimit                             '行数
        aXss_FmtLbl(PatternSpread, z1PtnColNme, -1, False, False, Nothing)                                    'フォーマット
        aXss_Clr(PatternSpread, z1PtnColNme, -1, MainModule.ForeColor, MainModule.BackColor)                  'クリア

        With MouseFormSpread
            ' This replaces the designer's 16 rows; MfxLimit also bounds the run, save and load
            ' loops.
            .ActiveSheet.RowCount = MainModule.MfxLimit                                             '行数
            .Dock = DockStyle.Fill
        End With
        aXss_FmtLbl(MouseFormSpread, z1AasColLft, -1, False, False, Nothing)                                  'フォーマット
        aXss_FmtLbl(MouseFormSpread, z1AasColTop, -1, False, False, Nothing)
        aXss_FmtCbo(MouseFormSpread, z1AasColClk, -1, True)                                                   'タイプコマンド
        aXss_Clr(MouseFormSpread, z1AasColLft, -1, MainModule.ForeColor, MainModule.BackColor)                'クリア
        aXss_Clr(MouseFormSpread, z1AasColTop, -1, MainModule.ForeColor, MainModule.BackColor)                'クリア

        ' The key buttons stay disabled unless the feature is available; when it is, the form
        ' starts with it off.
        If ActiveFunctions.IsKeyEnabled = True Then                                                         'キー押下実行機能
            LblKeyE.ForeColor = System.Drawing.Color.Black
            BtnKey1.Enabled = True
            BtnKey2.Enabled = True
            aAax_KyeOff()
        End If

        ' The offline edition cannot switch screens or open settings.
        If o0App.bOfflin Then                                                                       'オフライン版
            OfflineIcon.Visible = True
            BtnAar1.Enabled = False
            SwitchToMultiPlanButton.Enabled = False
            BtnSet1.Enabled = False
        End If

    End Sub

    'パターン ファイル保存 & 読込          '※最後に パターン選択を実行をすること。
    Private Sub aAax_PtnFil(bSve As Boolean, bLod As Boolean, nPtn As Integer)

        ' Saves the grid under the current pattern, loads nPtn, or both. Callers mark the pattern
        ' row afterwards with aAax_PtnSel.
        Dim i1Row As Integer                                                'For Next用変数
        Dim nCooX As Integer                                                '座標 X
        Dim nCooY As Integer                                                '座標 Y
        Dim q1Tsv As String                                                 'TSVデータ

        ' Saving always writes to o1Set.PatternAas, the pattern now shown, and never to nPtn; nPtn
        ' is only the pattern to load.
        If bSve Then
            With MouseFormSpread.ActiveSheet
                For i1Row = 1 To MainModule.MfxLimit
                    ' Hidden rows lose their coordinates here. After a reload they read as 0, so
                    ' their markers stay hidden.
                    If .Cells(i1Row - 1, 0).ForeColor <> MainModule.ForeColor Then  '有効な行以外は削除
                        .SetValue(i1Row - 1, 0, "")
                        .SetValue(i1Row - 1, 1, "")
                    End If
                Next
            End With
            q1Tsv = qXss_GetClp(MouseFormSpread, 1, 1, 6, MainModule.MfxLimit, False)   'クリップボード形式で取得

            ' A failed save also skips the load, so the grid and o1Set.PatternAas stay as they
            ' were.
            If TrySave("con", "aas", o1Set.PatternAas, q1Tsv) = False Then  '保存失敗時は終了
                Exit Sub
            End If

        End If

        If bLod Then
            q1Tsv = ""
            ' If loading fails, the grid keeps its current contents and o1Set.PatternAas is not
            ' changed.
            If TryLoad("con", "aas", nPtn, q1Tsv) Then
                ' An empty saved pattern resets every row to click type index 4 and closes all
                ' markers; FrameCoordinates keeps its old values.
                If q1Tsv = "" Then
                    aXss_Cls(MouseFormSpread, 1, 1, 6, MainModule.MfxLimit, True)
                    aXss_SetTxt(MouseFormSpread, z1AasColClk, 1, z1AasColClk, MainModule.MfxLimit, 4.ToString)   '初期値 (1 - 5) 4 
                    CloseMacroFrames()
                Else
                    aXss_SetClp(MouseFormSpread, 1, 1, 6, MainModule.MfxLimit, q1Tsv, False, True)  'クリップボード形式で貼付け
                    MouseFormSpread.Refresh()                               'マウスフォーム
                    For i1Row = 1 To MainModule.MfxLimit
                        nCooX = nXss_GetNum(MouseFormSpread, z1AasColLft, i1Row)
                        nCooY = nXss_GetNum(MouseFormSpread, z1AasColTop, i1Row)
                        ' A marker is shown only when both coordinates are above 0. Any other row
                        ' is moved to CoordinateFirst and hidden, with its text drawn in the back
                        ' color.
                        If nCooX > 0 And nCooY > 0 Then
                            With FrameCoordinates(i1Row)                    '選択されたマウスフォームに座標セット
                                .nCooX = nCooX
                                .nCooY = nCooY
                            End With
                            MoveMacroFrame(i1Row)                           'マウスフォーム 座標格納位置にマウスフォームを移動 表示
                            ToolLauncher.LaunchTool("mfx", i1Row, True)     'マウスフォーム フォームを表示
                            aXss_Clr(MouseFormSpread, z1AasColLft, i1Row, MainModule.ForeColor, MainModule.BackColor)
                            aXss_Clr(MouseFormSpread, z1AasColTop, i1Row, MainModule.ForeColor, MainModule.BackColor)
                        Else
                            With FrameCoordinates(i1Row)                    '選択されたマウスフォームに座標セット
                                .nCooX = MainModule.CoordinateFirst
                                .nCooY = MainModule.CoordinateFirst
                            End With
                            MoveMacroFrame(i1Row)                           'マウスフォーム 座標格納位置にマウスフォームを移動
                            ToolLauncher.LaunchTool("mfx", i1Row, False)    'マウスフォーム フォームを非表示
                            aXss_Clr(MouseFormSpread, z1AasColLft, i1Row, MainModule.BackColor, MainModule.BackColor)
                            aXss_Clr(MouseFormSpread, z1AasColTop, i1Row, MainModule.BackColor, MainModule.BackColor)
                        End If
                    Next
                End If
                ' This is set only after a successful load, so the next save goes to this pattern.
                o1Set.PatternAas = nPtn
            End If
        End If

    End Sub

    'パターン選択
    Private Sub aAax_PtnSel(nRowSel As Integer, nBtnFoc As Integer)

        Dim i1Row As Integer = 0                                            '行数

        With PatternSpread.ActiveSheet
            For i1Row = 1 To MainModule.AasPatternLimit                     '複数形式 行数
                With .Cells(i1Row - 1, 0)
                    ' Only column 0 of the selected row is marked; a row outside 1 to
                    ' AasPatternLimit leaves none marked.
                    If i1Row = nRowSel Then
                        .BackColor = MainModule.PatternColor
                    Else
                        .BackColor = MainModule.BackColor
                    End If
                End With
            Next
            ' A non-zero value also moves the cell to the select column, 2.
            If nBtnFoc <> 0 Then
                aXss_CelMve(PatternSpread, z1PtnColSel, nRowSel, True, False, False)  'パターン選択 セル移動
            End If
        End With

    End Sub

    'コントロールパラメータ
    Private Sub aAax_SetCon()

        ' Defaults are written first, so if the load fails every row reads as index 4 (do
        ' nothing).
        aXss_SetTxt(MouseFormSpread, z1AasColClk, 1, z1AasColClk, MainModule.MfxLimit, 4.ToString)   '4 = 何もしない
        ' Load only. Saving here would write the grid, just reset to defaults, over the stored
        ' current pattern.
        aAax_PtnFil(False, True, o1Set.PatternAas)

    End Sub

    'パターン設定 Excel >> Xss
    Private Sub aAax_SetPtnNme()

        ' Pattern names fill column 1 of rows 1 to AasPatternLimit.
        aXss_SetClp(PatternSpread, z1PtnColNme, 1, z1PtnColNme, MainModule.AasPatternLimit, q_ClpCrlfTab(2, o1Set.ClipPatternAas), False, True)

    End Sub

#End Region


End Class
