Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread

Public Class aap1

    Private Const z2FrmTtl As String = "複数計画"
    Private Const z2FrmMsg As String = "　マウスフォームを配置し、処理を実行してください。"

    Public Const z2TmeColDsp As Integer = 1     '列：表示
    Public Const z2TmeColEnt As Integer = 2     '列：設定
    Public Const z2TmeColNow As Integer = 3     '列：現在
    Public Const z2TmeColPls As Integer = 4     '列：＋１分

    Private b2Kye As Boolean = False    'キー押下実行
    'クリック
    Private n2OldX As Integer = 0
    Private n2OldY As Integer = 0
    '実行 処理済みの時刻（秒）
    Private q2TmeLst As String = ""

    '===============================================================================
    '   フォーム
    '===============================================================================
    Private Sub aap1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '------------------------------------------------------------------------------------------------------------------------
        '   閉じる
        '------------------------------------------------------------------------------------------------------------------------
        'フォーカス制御
        Me.Focus()
        'パターン保存
        aAax_PtnFil(True, False, o1Set.PatternAap)
        '全クリック停止
        CloseMacroFrames()
        'フォーム位置更新
        With o1Set
            ' aAax_FrmDsp reuses these values the next time the form opens.
            .nAapLft = Me.Left  'フォームの左座標.
            .nAapTop = Me.Top  'フォームの上座標.
        End With
    End Sub

    ''' <summary>
    ''' This fires only while KeyPreview is on (aAax_KyeOnn). It is ignored during a run. FindKeyRow
    ''' gives 0 for a key with no pattern.
    ''' </summary>
    Private Sub aap1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        '------------------------------------------------------------------------------------------------------------------------
        '   KeyDown
        '------------------------------------------------------------------------------------------------------------------------
        'キー番号
        Dim nKey As Integer
        '実行中でない場合
        If PnlExe1.Visible = False Then
            'キー変換
            FindKeyRow(e.KeyCode, AapPatternLimit, nKey)
            'キー押下実行
            If nKey <> 0 Then
                'キー実行
                MoveCursorToKeyRow(Me, nKey)
                'パターン退避
                aAax_PtnFil(True, True, nKey)
                'パターン選択
                aAax_PtnSel(nKey, 0)
                aXss_CelMve(XssPtn1, z1PtnColExe, nKey, True, False, False)
                ' Same sequence as the 実行 button: save the current pattern, load, select, then
                ' start.
                aAax_PtnExe(nKey)
            End If
        End If
    End Sub

    ''' <summary>
    ''' FlowCommand starts as "end". Only the switch buttons change it before closing, so any other
    ''' close reports "end".
    ''' </summary>
    Private Sub aap1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------------------------------------------------------
        '   初期処理
        '------------------------------------------------------------------------------------------------------------------------
        'フォームフロー
        FlowCommand = "end"
        With SpreadLinkState
            ' These are 1-based column numbers of the X and Y cells.
            .nCooLft = z1AapColLft    'クリック座標左座標の列
            .nCooTop = z1AapColTop    '　　　　　　上座標の列
            .SpreadAax = XssAax1
        End With
        'フォーム非表示
        a_FrmHid(Me, True)
        '変数設定
        aAax_Prp()
        '有料無料制限
        aAax_PayFre()
    End Sub

    ''' <summary>
    ''' Defaults are set first, then the pattern loads, so saved data overrides the defaults.
    ''' </summary>
    Private Sub aap1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '------------------------------------------------------------------------------------------------------------------------
        '   Load後
        '------------------------------------------------------------------------------------------------------------------------
        'パターン設定
        aAax_SetCon()
        'パターン名表示
        aAax_SetPtnNme()
        'フォーカス＞パターン
        aXss_CelMve(XssPtn1, z1PtnColSel, o1Set.PatternAap, True, False, False)
        aXss_CelMve(XssAax1, z1AapColDsp, 1, False, False, False)
        aXss_CelMve(XssTme1, z2TmeColEnt, 1, False, False, False)
        'パターン選択
        aAax_PtnSel(o1Set.PatternAap, 0)
        'フォーム表示と点滅
        aAax_FrmDsp()
        'カーソル表示
        Me.Cursor = Cursors.Default
        '保守
        ShowMaintenanceNotice(LblMnt1, TmrMnt1)
    End Sub

    ''' <summary>
    ''' FlowCommand is set before Close, so it is in place during FormClosing, which still saves the
    ''' pattern.
    ''' </summary>
    Private Sub BtnAar1_Click(sender As Object, e As EventArgs) Handles BtnAar1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   「複数連打に切替」ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        FlowCommand = "aar"
        Me.Close()
    End Sub

    Private Sub BtnAas1_Click(sender As Object, e As EventArgs) Handles BtnAas1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   「複数同時に切替」ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        FlowCommand = "aas"
        Me.Close()
    End Sub

    Private Sub BtnBuy1_Click(sender As Object, e As EventArgs) Handles BtnBuy1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   「有料版購入」ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        b0Dmy = OpenSiteInBrowser(True, "https://www.shop.example/mcb6/McbBuy.html")
    End Sub

    Private Sub BtnCls1_Click(sender As Object, e As EventArgs) Handles BtnCls1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   「クリア」ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        aAax_Cls()
    End Sub

    Private Sub BtnHlp1_Click(sender As Object, e As EventArgs) Handles BtnHlp1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   ヘルプ（？）ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        ShowTopicHelp(Me, "aap1")
    End Sub

    Private Sub TmrFre1_Tick(sender As Object, e As EventArgs) Handles TmrFre1.Tick
        '------------------------------------------------------------------------------------------------------------------------
        '   使用時間カウントダウン
        '------------------------------------------------------------------------------------------------------------------------
        aZzc_CntDwn(Me, TmrFre1, LblTme1)
    End Sub

    Private Sub BtnKey1_Click(sender As Object, e As EventArgs) Handles BtnKey1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   キー押下実行　オン　押下時
        '------------------------------------------------------------------------------------------------------------------------
        aAax_KyeOnn()
    End Sub

    Private Sub BtnKey2_Click(sender As Object, e As EventArgs) Handles BtnKey2.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   キー押下実行　オフ　押下時
        '------------------------------------------------------------------------------------------------------------------------
        aAax_KyeOff()
    End Sub

    Private Sub BtnSet1_Click(sender As Object, e As EventArgs) Handles BtnSet1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   「設定」ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        LaunchTool("set1", 0, False)
    End Sub

    Private Sub BtnStp1_Click(sender As Object, e As EventArgs) Handles BtnStp1.Click
        '------------------------------------------------------------------------------------------------------------------------
        '   「停止」ボタン押下時
        '------------------------------------------------------------------------------------------------------------------------
        aAax_Stp()
    End Sub

    Private Sub TmrAax1_Tick(sender As Object, e As EventArgs) Handles TmrAax1.Tick
        '------------------------------------------------------------------------------------------------------------------------
        '   実行処理
        '------------------------------------------------------------------------------------------------------------------------
        aAax_Aap()
    End Sub

    Private Sub TmrMnt1_Tick(sender As Object, e As EventArgs) Handles TmrMnt1.Tick
        '------------------------------------------------------------------------------------------------------------------------
        '   保守
        '------------------------------------------------------------------------------------------------------------------------
        ShowMaintenanceNotice(LblMnt1, TmrMnt1)
    End Sub

    ''' <summary>
    ''' Spread gives 0-based Row and Column. The aAax_ helpers take 1-based values, hence the +1.
    ''' </summary>
    Private Sub XssAax1_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles XssAax1.ButtonClicked
        '------------------------------------------------------------------------------------------------------------------------
        '   ボタンクリック
        '------------------------------------------------------------------------------------------------------------------------
        With e
            aAax_BtnAax(.Column + 1, .Row + 1)
        End With
    End Sub

    Private Sub XssAax1_Change(sender As Object, e As ChangeEventArgs) Handles XssAax1.Change
        '------------------------------------------------------------------------------------------------------------------------
        '   変更
        '------------------------------------------------------------------------------------------------------------------------
        Dim nCol As Integer = e.Column + 1
        '列判定
        Select Case nCol
            Case z1AapColSec   '列:計画タイム
                '使用時刻表示
                aAax_TmeDsp()
        End Select
    End Sub

    Private Sub XssAax1_EditModeOff(sender As Object, e As EventArgs) Handles XssAax1.EditModeOff
        '------------------------------------------------------------------------------------------------------------------------
        '   編集モードが終了した時
        '------------------------------------------------------------------------------------------------------------------------
        'KeyDown イベントを消す
        RemoveHandler XssAax1.EditingControl.KeyDown, AddressOf aXss_EdtKeyDwn
    End Sub

    ''' <summary>
    ''' The handler added here is removed in EditModeOff. The pair must stay balanced, or one key
    ''' press is handled several times.
    ''' </summary>
    Private Sub XssAax1_EditModeOn(sender As Object, e As EventArgs) Handles XssAax1.EditModeOn
        '------------------------------------------------------------------------------------------------------------------------
        '   編集モードになった時
        '------------------------------------------------------------------------------------------------------------------------
        'KeyDown イベントを起こす
        AddHandler XssAax1.EditingControl.KeyDown, AddressOf aXss_EdtKeyDwn
    End Sub

    Private Sub XssAax1_SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs) Handles XssAax1.SubEditorOpening
        '------------------------------------------------------------------------------------------------------------------------
        '   サブエディタが表示される前
        '------------------------------------------------------------------------------------------------------------------------
        With XssAax1.ActiveSheet
            'テキストボックスコントロール
            If TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is FarPoint.Win.Spread.CellType.TextCellType _
                Or TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType Then
                e.Cancel = True     'EditingControlを無効にする
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same 0-based to 1-based shift. Column 3 is 実行, which also starts the run.
    ''' </summary>
    Private Sub XssPtn1_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles XssPtn1.ButtonClicked
        '------------------------------------------------------------------------------------------------------------------------
        '   ボタンクリック
        '------------------------------------------------------------------------------------------------------------------------
        With e
            aAax_BtnPtn(.Column + 1, .Row + 1)
        End With
    End Sub

    Private Sub XssTme1_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles XssTme1.ButtonClicked
        '------------------------------------------------------------------------------------------------------------------------
        '   ボタンクリック
        '------------------------------------------------------------------------------------------------------------------------
        With e
            aAax_BtnTme(.Column + 1)
        End With
    End Sub

    '===============================================================================
    '   Ａ処理
    '===============================================================================
    Private Sub aAax_Aap()
        '------------------------------------------------------------------------------------------------------------------------
        '   実行処理
        '------------------------------------------------------------------------------------------------------------------------
        Dim nNxtX As Integer    'X座標.クリック座標.次
        Dim nNxtY As Integer    'Y座標.クリック座標.次
        ' Sized MfxLimit + 1 so rows can be indexed 1 to MfxLimit. Element 0 stays unused.
        Dim bRnd(MfxLimit + 1) As Boolean  'ランダム時のフラグ
        Dim nClk As Integer     'クリック種類
        Dim sWaiClk As Single   'ウェイト
        Dim sWaiNxt As Single   'ウェイト.次
        Dim qTmeRow As String
        Dim oInpLft As INPUT()
        Dim oInpRit As INPUT()
        oInpLft = New INPUT(1) {}
        '左クリックの設定
        oInpLft(0).type = 0
        oInpLft(0).MouseInput.dwFlags = 2   '左ボタン押下
        oInpLft(0).MouseInput.DeltaX = 0
        oInpLft(0).MouseInput.DeltaY = 0
        oInpLft(0).MouseInput.mouseData = 0
        oInpLft(0).MouseInput.dwExtraInfo = IntPtr.Zero
        oInpLft(0).MouseInput.time = 0

        '左クリックの設定
        oInpLft(1).type = 0
        oInpLft(1).MouseInput.dwFlags = 4   '左ボタン解放
        oInpLft(1).MouseInput.DeltaX = 0
        oInpLft(1).MouseInput.DeltaY = 0
        oInpLft(1).MouseInput.mouseData = 0
        oInpLft(1).MouseInput.dwExtraInfo = IntPtr.Zero
        oInpLft(1).MouseInput.time = 0

        '右クリックの設定
        oInpRit = New INPUT(1) {}
        oInpRit(0).type = 0
        oInpRit(0).MouseInput.dwFlags = 8   '右ボタン押下
        oInpRit(0).MouseInput.DeltaX = 0
        oInpRit(0).MouseInput.DeltaY = 0
        oInpRit(0).MouseInput.mouseData = 0
        oInpRit(0).MouseInput.dwExtraInfo = IntPtr.Zero
        oInpRit(0).MouseInput.time = 0

        '右クリックの設定
        oInpRit(1).type = 0
        oInpRit(1).MouseInput.dwFlags = 16  '右ボタン解放
        oInpRit(1).MouseInput.DeltaX = 0
        oInpRit(1).MouseInput.DeltaY = 0
        oInpRit(1).MouseInput.mouseData = 0
        oInpRit(1).MouseInput.dwExtraInfo = IntPtr.Zero
        oInpRit(1).MouseInput.time = 0

        '処理時刻（秒）
        Dim qTme As String = Now.ToString("HH:mm:ss")
        ' The seconds after the last tick's, up to this one, are due (qLst above qTme: midnight
        ' has passed), so a second that gets no tick or two ticks neither loses nor repeats a row.
        Dim qLst As String = q2TmeLst
        q2TmeLst = qTme
        'ウェイト（秒）
        sWaiClk = sZzc_Wait(o1Set.nCboWaitClk)
        ' sWaiClk separates repeated presses in double and triple clicks. sWaiNxt is waited after every
        ' fired row, including "do nothing".
        sWaiNxt = sZzc_Wait(o1Set.nCboWaitNxt)
        'フォーム全表示.-------------------------------------------------------------------------------------------------------------
        With SpreadLinkState.SpreadAax.ActiveSheet
            For i1 = 1 To MfxLimit
                qTmeRow = .GetValue(i1 - 1, 7)    '時刻
                ' A row fires once, on the first tick at or after its 処理時刻 (HH:mm:ss), and only
                ' while its marker is shown. A hidden row has the same fore and back colour on its
                ' X cell. Rows due on the same tick fire in row order.
                If qTmeRow <> "" AndAlso If(qLst <= qTme, qTmeRow > qLst AndAlso qTmeRow <= qTme, qTmeRow > qLst OrElse qTmeRow <= qTme) _
                    AndAlso .Cells(i1 - 1, 0).ForeColor = MainModule.ForeColor Then
                    '--------------------------------------------------
                    '　表示の場合：マウスフォームが非表示の場合は除く
                    '--------------------------------------------------
                    'クリック座標取得
                    nNxtX = .GetValue(i1 - 1, 0)     'X座標.クリック座標
                    nNxtY = .GetValue(i1 - 1, 1)     'Y座標.クリック座標
                    ' The combo stores the item index (0 to 4), so adding 1 gives 1 click, 2
                    ' double, 3 triple, 4 right, 5 nothing. Case Else handles 1 and any other
                    ' value as a single click.
                    nClk = .GetValue(i1 - 1, 8) + 1 'クリック種類
                    'カーソル移動
                    If ActiveFunctions.IsMoveEnabled = True And o1Set.MoveAap = True Then SmoothMoveCursor(nNxtX, nNxtY, n2OldX, n2OldY)
                    '選択時のランダム
                    Select Case o1Set.bRndAap
                        Case True
                            '選択中色付け.--------------
                            LaunchTool("mfx", i1, False)
                            bRnd(i1) = True
                            'ランダム.------------------
                            aZzc_RndPos(nNxtX, nNxtY)
                        Case Else
                            'ランダム設定なしの場合
                            Cursor.Position = New Point(nNxtX - 1, nNxtY - 1)
                    End Select
                    'クリック種類.------------------
                    Select Case nClk
                        Case 2  'ダブルクリック
                            ' A count of 2 sends element 0 and the element after it in one call,
                            ' so each call is a full press and release.
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))
                            a_Sleep(sWaiClk)
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))
                        Case 3  'トリプルクリック
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))
                            a_Sleep(sWaiClk)
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))
                            a_Sleep(sWaiClk)
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))
                        Case 4  '右クリック
                            SendInput(2, oInpRit(0), Marshal.SizeOf(oInpRit(0)))
                        Case 5  '何もしない
                        Case Else
                            'クリックする
                            SendInput(2, oInpLft(0), Marshal.SizeOf(oInpLft(0)))
                    End Select
                    'クリック後ウェイト（秒）
                    a_Sleep(sWaiNxt)
                    'カーソル移動
                    If ActiveFunctions.IsMoveEnabled = True And o1Set.MoveAap = True Then
                        ' The previous position is tracked only while moves are enabled. aAax_Stp
                        ' resets it to 0.
                        n2OldX = nNxtX
                        n2OldY = nNxtY
                    End If
                End If
            Next
        End With
        '選択中色付け.--------------
        Select Case o1Set.bRndAap
            Case True
                For i1 = 1 To MfxLimit
                    If bRnd(i1) = True Then
                        LaunchTool("mfx", i1, True)
                    End If
                Next
        End Select
        'ウェイト（秒）
        a_Sleep(0.3)
    End Sub

    '===============================================================================
    '   Ａ情報処理
    '===============================================================================
    Private Sub aAax_BtnAax(nCol As Integer, nRow As Integer)
        '------------------------------------------------------------------------------------------------------------------------
        '   処理ボタン　種別：ボタンクリック
        '   引数：列
        '------------------------------------------------------------------------------------------------------------------------
        Dim oClrFor, oClrBak As Color
        '列判定
        Select Case nCol
            Case z1AapColDsp   'マウスフォーム 表示
                '座標取得
                With FrameCoordinates(nRow)
                    .nCooX = nXss_GetNum(XssAax1, z1AapColLft, nRow)
                    .nCooY = nXss_GetNum(XssAax1, z1AapColTop, nRow)
                    ' Only when both are 0 or less is the row reset to CoordinateFirst. The value
                    ' is written back so saving keeps it.
                    If .nCooX <= 0 And .nCooY <= 0 Then
                        .nCooX = CoordinateFirst
                        .nCooY = CoordinateFirst
                        aXss_SetTxt(XssAax1, z1AapColLft, nRow, .nCooX.ToString)
                        aXss_SetTxt(XssAax1, z1AapColTop, nRow, .nCooY.ToString)
                    End If
                End With
                'フォーム処理
                MoveMacroFrame(nRow)
                '編集中色付け
                LaunchTool("mfx", nRow, True)
                aXss_Clr(XssAax1, z1AapColLft, nRow, MainModule.ForeColor, MainModule.BackColor)
                aXss_Clr(XssAax1, z1AapColTop, nRow, MainModule.ForeColor, MainModule.BackColor)
            Case z1AapColHid   'マウスフォーム 非表示
                '編集中色なし
                LaunchTool("mfx", nRow, False)
                ' A hidden marker is recorded as fore colour equal to back colour on the
                ' coordinate cells. aAax_Aap, aAax_PtnFil and the edit case below all read it this
                ' way.
                aXss_Clr(XssAax1, z1AapColLft, nRow, MainModule.BackColor, MainModule.BackColor)
                aXss_Clr(XssAax1, z1AapColTop, nRow, MainModule.BackColor, MainModule.BackColor)
            Case z1AapColCoo   'マウスフォーム 編集
                'パターン背景色取得
                aXss_GetClr(XssAax1, z1AapColLft, nRow, oClrFor, oClrBak)
                ' Editing coordinates needs a shown marker.
                If oClrFor = oClrBak Then
                    q0Msg = "マウスフォームが非表示です。"
                    q0Ttl = "■ マウスフォーム非表示 ■"
                    n0Dmy = My.Forms.ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
                    Exit Sub
                End If
                InitCursorState()
                With CursorState
                    .X = nXss_GetNum(XssAax1, z1AapColLft, nRow)
                    .Y = nXss_GetNum(XssAax1, z1AapColTop, nRow)
                End With
                'クリック場所の設定
                LaunchTool("coo1", 0, False)
                ' Coordinates change only when the dialog reports an entry. Cancelling leaves the
                ' row and frame as they were.
                If CursorState.IsEntered = True Then
                    '座標再設定
                    aXss_SetTxt(XssAax1, z1AapColLft, nRow, CursorState.X.ToString)
                    aXss_SetTxt(XssAax1, z1AapColTop, nRow, CursorState.Y.ToString)
                    FrameCoordinates(nRow).nCooX = CursorState.X
                    FrameCoordinates(nRow).nCooY = CursorState.Y
                    MoveMacroFrame(nRow)
                End If
        End Select
    End Sub

    Private Sub aAax_BtnPtn(nCol As Integer, nRow As Integer)
        '------------------------------------------------------------------------------------------------------------------------
        '   パターンボタン　種別：ボタンクリック
        '   引数：列
        '------------------------------------------------------------------------------------------------------------------------
        'パターン退避
        aAax_PtnFil(True, True, nRow)
        'パターン選択
        aAax_PtnSel(nRow, 0)
        '［実行］なら実行処理
        If nCol = z1PtnColExe Then aAax_PtnExe(nRow)
    End Sub

    ''' <summary>
    ''' 現在 and ＋１分 only fill the time box. Nothing is scheduled until 決定 copies it to row 1 and
    ''' recomputes.
    ''' </summary>
    Private Sub aAax_BtnTme(nCol As Integer)
        '------------------------------------------------------------------------------------------------------------------------
        '   時刻セット　種別：ボタンクリック
        '   引数：列
        '------------------------------------------------------------------------------------------------------------------------
        Dim qTme As String
        '列判定
        Select Case nCol
            Case z2TmeColEnt    '列：設定
                '時刻取得
                qTme = qXss_GetTxt(XssTme1, z2TmeColDsp, 1)
                qTme = q_StrRit(qTme, 8, 0)
                'セル表示
                aXss_SetTxt(XssAax1, z1AapColTme, 1, qTme)
                '使用時刻表示
                aAax_TmeDsp()
            Case z2TmeColNow    '列：現在
                qTme = Now.ToString("HH:mm:ss")
                qTme = q_StrRit(qTme, 8, 0)
                aXss_SetTxt(XssTme1, z2TmeColDsp, 1, qTme)
            Case z2TmeColPls    '列：＋１分
                qTme = Now.AddMinutes(1).ToString("HH:mm:ss")
                qTme = q_StrRit(qTme, 8, 0)
                aXss_SetTxt(XssTme1, z2TmeColDsp, 1, qTme)
        End Select
    End Sub

    ''' <summary>
    ''' Only times and click types are cleared. Coordinates and marker positions are not touched.
    ''' </summary>
    Private Sub aAax_Cls()
        '------------------------------------------------------------------------------------------------------------------------
        '   クリア
        '------------------------------------------------------------------------------------------------------------------------
        q0Msg = "時刻関連や クリック種類をクリアします。" & vbCrLf & vbCrLf & "クリアしてよろしいですか？"
        q0Ttl = "■ クリア ■"
        If My.Forms.ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 30, True) = 1 Then
            '処理時刻クリア
            aXss_Cls(XssAax1, z1AapColTme, 1, z1AapColTme, MfxLimit, True)
            '開始時刻クリア
            aXss_Cls(XssTme1, z2TmeColDsp, 1, z2TmeColDsp, 1, True)
            '計画タイム
            aXss_SetTxt(XssAax1, z1AapColSec, 2, z1AapColSec, MfxLimit, "0")
            aXss_SetTxt(XssAax1, z1AapColAft, 2, z1AapColAft, MfxLimit, "秒後")
            ' Index 4 is the last combo item, so cleared rows default to doing nothing (nClk 5 in
            ' aAax_Aap).
            aXss_SetTxt(XssAax1, z1AapColClk, 1, z1AapColClk, MfxLimit, (4).ToString())
        End If
    End Sub

    ''' <summary>
    ''' A run disables all editing so the sheet cannot change while ticks read it. The key buttons
    ''' are touched only when the key feature exists.
    ''' </summary>
    Private Sub aAax_Ena(bExe As Boolean)
        '------------------------------------------------------------------------------------------------------------------------
        '   入力項目の制御
        ' 入　：実行処理中か（True：中）
        '------------------------------------------------------------------------------------------------------------------------
        '実行処理中か
        Select Case bExe
            Case True     '実行処理中の場合
                BtnSet1.Enabled = False
                BtnCls1.Enabled = False
                BtnAas1.Enabled = False
                BtnAar1.Enabled = False
                BtnHlp1.Enabled = False
                BtnStp1.Enabled = True
                BtnBuy1.Enabled = False
                XssPtn1.Enabled = False
                XssAax1.Enabled = False
                XssTme1.Enabled = False
                ' PnlExe1 visibility is also the running flag that aap1_KeyDown reads.
                PnlExe1.Visible = True
                'キー押下実行中の場合
                If ActiveFunctions.IsKeyEnabled = True Then
                    BtnKey1.Enabled = False
                    BtnKey2.Enabled = False
                    LblKeyE.Visible = False
                End If
            Case Else  '実行処理中ではない場合
                ' 切替 only for the paid edition online, 設定 only online (aAax_PayFre, aAax_Prp).
                BtnSet1.Enabled = Not o0App.bOfflin
                BtnCls1.Enabled = True
                BtnAas1.Enabled = o0App.nKndPaid = 1 And Not o0App.bOfflin
                BtnAar1.Enabled = o0App.nKndPaid = 1 And Not o0App.bOfflin
                BtnHlp1.Enabled = True
                BtnStp1.Enabled = False
                BtnBuy1.Enabled = True
                XssPtn1.Enabled = True
                XssAax1.Enabled = True
                XssTme1.Enabled = True
                PnlExe1.Visible = False
                'キー押下実行中の場合
                If ActiveFunctions.IsKeyEnabled = True Then
                    BtnKey1.Enabled = True
                    BtnKey2.Enabled = True
                    LblKeyE.Visible = True
                End If
        End Select
    End Sub

    Private Sub aAax_FrmDsp()
        '------------------------------------------------------------------------------------------------------------------------
        '   フォームの表示と点滅
        '------------------------------------------------------------------------------------------------------------------------
        If o1Set.nAapLft <= 0 And o1Set.nAapTop <= 0 Then
            a_FrmCtr(Me, False)
        Else
            Me.Left = o1Set.nAapLft
            Me.Top = o1Set.nAapTop
        End If
        Me.TopMost = True
        '半透明Ａ
        ApplyAaxOpacity(Me)
    End Sub

    Private Sub aAax_KyeOff()
        '------------------------------------------------------------------------------------------------------------------------
        '   キー押下実行　オフ
        '------------------------------------------------------------------------------------------------------------------------
        With LblKeyE
            .Text = "キー押下実行 現在オフ"
            .BackColor = Color.PaleGoldenrod
            .BackColor = MainModule.BackColor
        End With
        BtnKey1.Visible = True
        BtnKey2.Visible = False
        Me.KeyPreview = False
        XssPtn1.Focus()
    End Sub

    Private Sub aAax_KyeOnn()
        '------------------------------------------------------------------------------------------------------------------------
        '   キー押下実行　オン
        '------------------------------------------------------------------------------------------------------------------------
        With LblKeyE
            .Text = "キー押下実行 現在オン"
            .BackColor = Color.GreenYellow
        End With
        BtnKey2.Visible = True
        BtnKey1.Visible = False
        ' KeyPreview is what lets aap1_KeyDown receive keys.
        Me.KeyPreview = True
        XssPtn1.Focus()
    End Sub

    Private Sub aAax_PayFre()
        '------------------------------------------------------------------------------------------------------------------------
        '   有料・無料制限
        '------------------------------------------------------------------------------------------------------------------------
        Dim nDay As Integer = 3     '無料版の制限《日》
        Dim nTme As Integer = 180     '無料版の制限《秒》
        '有料・無料
        Select Case o0App.nKndPaid
            Case 1  '有料
                PnlBtm1.Visible = False
                Me.Height = 485
                ' With more than 5 patterns the list needs the space, so the hint label is hidden.
                If AapPatternLimit > 5 Then
                    LblPtn1.Visible = False
                Else
                    LblPtn1.Top = 188
                End If
            Case Else  '無料
                'ボタン
                BtnAas1.Enabled = False
                BtnAar1.Enabled = False
                'メッセージ
                LblFre0.Visible = True
                LblFre1.Text = "無料版は、一日" & nDay.ToString & "回で、実行後 " & nTme.ToString & "秒の使用制限があります。"
                LblTms1.Text = "本日 " & o0App.nUseDteS & "/" & nDay.ToString
                LblTme1.Text = ""
                Me.Height = 440
                With TmrFre1
                    .Interval = 1000
                    .Enabled = True
                End With
        End Select
    End Sub

    Private Sub aAax_Prp()
        '------------------------------------------------------------------------------------------------------------------------
        '   変数設定
        '------------------------------------------------------------------------------------------------------------------------
        'フォーム
        ApplyFormStyle(Me, StaLbl1, z2FrmTtl, z2FrmMsg)
        'ヘルプ
        a_TolTip(BtnHlp1, "表示しているウインドウのヘルプを表示します", 500, 5000)
        'パターン
        aXss_Ini(XssPtn1, 1, True, True, True, False, False, False, True, True, True)
        'クリック
        aXss_Ini(XssAax1, 1, True, True, True, False, False, False, False, True, True)
        '時刻
        aXss_Ini(XssTme1, 1, True, True, True, False, False, False, False, True, True)
        'クリア
        ApplySpreadColors(XssPtn1, 1, 1)
        ApplySpreadColors(XssAax1, 1, 1)
        ApplySpreadColors(XssTme1, 1, 1)
        'パターン
        XssPtn1.ActiveSheet.RowCount = AapPatternLimit
        aXss_FmtLbl(XssPtn1, z1PtnColNme, -1, False, False, Nothing)
        aXss_Clr(XssPtn1, z1PtnColNme, -1, MainModule.ForeColor, MainModule.BackColor)
        'マウスフォーム
        With XssAax1
            .ActiveSheet.RowCount = MfxLimit
            .Dock = DockStyle.Fill
        End With
        aXss_FmtLbl(XssAax1, z1AapColLft, -1, False, False, Nothing)
        aXss_FmtLbl(XssAax1, z1AapColTop, -1, False, False, Nothing)
        aXss_FmtCbo(XssAax1, z1AapColClk, -1, True)
        ' Plan seconds run from 0 to 86400, up to 24 hours after the start.
        aXss_FmtNum(XssAax1, z1AapColSec, -1, False, True, True, True, 0, True, 0, 86400, True)
        aXss_FmtLbl(XssAax1, z1AapColAft, -1, False, False, Nothing)
        ' Column 8 is computed by aAax_TmeDsp, so it is shown as a label.
        aXss_FmtLbl(XssAax1, z1AapColTme, -1, True, False, Color.LightSteelBlue)
        ' Row 1 has no plan seconds because it is the start itself.
        aXss_FmtLbl(XssAax1, z1AapColSec, 1, True, False, Color.LightSlateGray)
        'クリア
        aXss_Clr(XssAax1, z1AapColLft, -1, MainModule.ForeColor, MainModule.BackColor)
        aXss_Clr(XssAax1, z1AapColTop, -1, MainModule.ForeColor, MainModule.BackColor)
        'キー押下実行
        If ActiveFunctions.IsKeyEnabled = True Then
            LblKeyE.ForeColor = Color.Black
            BtnKey1.Enabled = True
            BtnKey2.Enabled = True
            aAax_KyeOff()
        End If
        'オフライン
        If o0App.bOfflin = True Then
            PicOfl1.Visible = True
            BtnAas1.Enabled = False
            BtnAar1.Enabled = False
            BtnSet1.Enabled = False
        End If
    End Sub

    Private Sub aAax_PtnExe(nRowExe As Integer)
        '------------------------------------------------------------------------------------------------------------------------
        '   パターン実行
        '------------------------------------------------------------------------------------------------------------------------
        '入力項目の制御＞実行中
        aAax_Ena(True)
        'タイマ.実行開始
        With TmrAax1
            ' The interval is just under one second so that each wall-clock second normally gets a
            ' tick. A second with no tick is taken by the next one: the run starts with the second
            ' before the start as handled, so rows from the start second on are due.
            q2TmeLst = Now.AddSeconds(-1).ToString("HH:mm:ss")
            .Interval = 999
            .Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Saves the sheet under o1Set.PatternAap, not nPtn, then loads nPtn. Switching relies on this
    ''' order: the old number is still current when saving and changes only after a successful load.
    ''' </summary>
    Private Sub aAax_PtnFil(bSve As Boolean, bLod As Boolean, nPtn As Integer)
        '------------------------------------------------------------------------------------------------------------------------
        '   パターン保存と読込
        ' 入　：保存（True：する）
        '       読込（True：する）
        '       パターンNo
        '------------------------------------------------------------------------------------------------------------------------
        'パターン.保存
        If bSve = True Then
            '非表示のマウスフォームの座標を削除する
            With XssAax1.ActiveSheet
                ' Hidden rows are saved with blank coordinates, so they come back hidden on load
                ' (X or Y not above 0).
                For i1 = 1 To MfxLimit
                    If .Cells(i1 - 1, 0).ForeColor <> MainModule.ForeColor Then
                        .SetValue(i1 - 1, 0, "")     'X座標.クリック座標
                        .SetValue(i1 - 1, 1, "")     'Y座標.クリック座標
                    End If
                Next
            End With
            ' Columns 1 to 9 of every row go out as one text block. aXss_SetClp reads the same
            ' range back, so both ranges must change together.
            Dim qCopy As String = qXss_GetClp(XssAax1, 1, 1, 9, MfxLimit, False)    'フォーム
            ' A failed save also skips the load, so the sheet and pattern number stay as they
            ' were.
            If TrySave("con", "aap", o1Set.PatternAap, qCopy) = False Then Exit Sub
        End If
        '　パターン.読込
        If bLod = True Then
            Dim qTxt As String = ""
            Dim nCooX As Integer     'X座標.クリック座標
            Dim nCooY As Integer     'Y座標.クリック座標
            If TryLoad("con", "aap", nPtn, qTxt) = True Then
                '空の場合は、すべてクリア
                If qTxt = "" Then
                    aXss_Cls(XssAax1, 1, 1, 9, MfxLimit, True)
                    'フォーム.初期設定
                    aXss_SetTxt(XssAax1, z1AapColSec, 2, z1AapColSec, MfxLimit, "0")
                    aXss_SetTxt(XssAax1, z1AapColAft, 2, z1AapColAft, MfxLimit, "秒後")
                    aXss_SetTxt(XssAax1, z1AapColClk, 1, z1AapColClk, MfxLimit, (4).ToString())
                    'フォーム全クリック停止
                    CloseMacroFrames()
                Else
                    'フォーム
                    aXss_SetClp(XssAax1, 1, 1, 9, MfxLimit, qTxt, False, True)
                    aXss_SetTxt(XssAax1, z1AapColAft, 2, z1AapColAft, MfxLimit, "秒後")
                    '再計算
                    XssAax1.Refresh()
                    'フォーム読込.
                    For i1 = 1 To MfxLimit
                        nCooX = nXss_GetNum(XssAax1, z1AapColLft, i1)
                        nCooY = nXss_GetNum(XssAax1, z1AapColTop, i1)
                        ' Both coordinates must be positive to show the marker. Otherwise the
                        ' frame goes to CoordinateFirst and the row is marked hidden.
                        If nCooX > 0 And nCooY > 0 Then
                            'クリック座標設定
                            With FrameCoordinates(i1)
                                .nCooX = nCooX
                                .nCooY = nCooY
                            End With
                            MoveMacroFrame(i1)
                            'フォーム：編集中の色付け
                            LaunchTool("mfx", i1, True)
                            aXss_Clr(XssAax1, z1AapColLft, i1, MainModule.ForeColor, MainModule.BackColor)
                            aXss_Clr(XssAax1, z1AapColTop, i1, MainModule.ForeColor, MainModule.BackColor)
                        Else
                            'クリック座標設定
                            With FrameCoordinates(i1)
                                .nCooX = CoordinateFirst
                                .nCooY = CoordinateFirst
                            End With
                            MoveMacroFrame(i1)
                            'フォーム：編集中の色なし
                            LaunchTool("mfx", i1, False)
                            aXss_Clr(XssAax1, z1AapColLft, i1, MainModule.BackColor, MainModule.BackColor)
                            aXss_Clr(XssAax1, z1AapColTop, i1, MainModule.BackColor, MainModule.BackColor)
                        End If
                    Next
                End If
                'パターン番号設定
                o1Set.PatternAap = nPtn
            End If
        End If
    End Sub

    ''' <summary>
    ''' Highlights only row nRowSel. A row outside the range leaves none highlighted. A nonzero
    ''' nBtnFoc moves focus to that row's 選択 button.
    ''' </summary>
    Private Sub aAax_PtnSel(nRowSel As Integer, nBtnFoc As Integer)
        '------------------------------------------------------------------------------------------------------------------------
        '   選択中（パターン）
        '------------------------------------------------------------------------------------------------------------------------
        '選択中は色を付ける
        Dim n1Idx As Integer = 0
        Dim oCel As Cell
        With XssPtn1.ActiveSheet
            For n1Idx = 1 To AapPatternLimit
                oCel = .Cells(n1Idx - 1, 0)
                If n1Idx = nRowSel Then
                    oCel.BackColor = PatternColor
                Else
                    oCel.BackColor = MainModule.BackColor
                End If
                oCel = Nothing
            Next
            'ボタンへフォーカスセット
            If nBtnFoc <> 0 Then aXss_CelMve(XssPtn1, z1PtnColSel, nRowSel, True, False, False)
        End With
    End Sub

    Private Sub aAax_SetPtnNme()
        '------------------------------------------------------------------------------------------------------------------------
        '   パターン名セット
        '------------------------------------------------------------------------------------------------------------------------
        'パターンデータをセット
        aXss_SetClp(XssPtn1, z1PtnColNme, 1, z1PtnColNme, AapPatternLimit, q_ClpCrlfTab(2, o1Set.ClipPatternAap), False, True)
    End Sub

    Private Sub aAax_SetCon()
        '------------------------------------------------------------------------------------------------------------------------
        '   コントロールの初期設定
        '------------------------------------------------------------------------------------------------------------------------
        'フォーム.初期設定
        aXss_SetTxt(XssAax1, z1AapColSec, 2, z1AapColSec, MfxLimit, "0")
        aXss_SetTxt(XssAax1, z1AapColAft, 2, z1AapColAft, MfxLimit, "秒後")
        aXss_SetTxt(XssAax1, z1AapColClk, 1, z1AapColClk, MfxLimit, (4).ToString())
        'パターン
        aAax_PtnFil(False, True, o1Set.PatternAap)
    End Sub

    Private Sub aAax_Stp()
        '------------------------------------------------------------------------------------------------------------------------
        '   処理停止
        '------------------------------------------------------------------------------------------------------------------------
        'タイマー停止
        TmrAax1.Enabled = False
        'クリックをリセット.-------------------------------------------------------------------------------------------------------
        n2OldX = 0
        n2OldY = 0
        '入力項目の制御＞未実行
        aAax_Ena(False)
    End Sub

    ''' <summary>
    ''' Row 1 column 8 holds the start time. Each later row gets start plus its column 6 seconds,
    ''' written to its column 8. Example: start 09:00:00 and 90 gives 09:01:30. A value of 0 blanks
    ''' the row, so it never fires.
    ''' </summary>
    Private Sub aAax_TmeDsp()
        '------------------------------------------------------------------------------------------------------------------------
        '   使用時刻.セット
        '------------------------------------------------------------------------------------------------------------------------
        Dim nTme As Integer      '処理時刻（秒）
        Dim qTme As String
        Dim dDte As Date
        Dim bError As Boolean
        '開始時刻取得.-------------------------------------------------------------------------------------------------------------
        qTme = qXss_GetTxt(XssAax1, z1AapColTme, 1) '時刻
        If qTme <> "" Then
            'DateType型へ変換
            dDte = Date.MinValue
            Dim cultjp As New System.Globalization.CultureInfo("ja-JP")
            Try
                dDte = Date.Parse(qTme, cultjp, System.Globalization.DateTimeStyles.AssumeLocal)
            Catch ex As Exception
                bError = True
            End Try
            ' If the start time does not parse, the plan seconds are cleared. The 処理時刻 cells
            ' already written are left as they were.
            If bError Then
                '計画タイムクリア
                aXss_SetTxt(XssAax1, z1AapColSec, 2, z1AapColSec, MfxLimit, "")
                Exit Sub
            End If
            ' Row 1 is the start row itself and has no offset. Its column 6 cell is made a label
            ' in aAax_Prp.
            For i1 = 2 To MfxLimit
                '－－－－－－－－
                '　＋（プラス）
                '－－－－－－－－
                nTme = nXss_GetNum(XssAax1, z1AapColSec, i1)
                If nTme = 0 Then
                    aXss_SetTxt(XssAax1, z1AapColTme, i1, "")
                Else
                    ' Only the time of day is kept, so passing midnight wraps: 23:59:30 plus 60
                    ' gives 00:00:30. This is the same HH:mm:ss format as row 1 (aAax_BtnTme) and
                    ' as aAax_Aap compares against.
                    aXss_SetTxt(XssAax1, z1AapColTme, i1, dDte.AddSeconds(nTme).ToString("HH:mm:ss"))
                End If
            Next
        End If
    End Sub

End Class
