Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Public Class MultiClickForm

    ' 連続打鍵 画面 ' 20170407

    ' フォーム用 定数
    Const z2FrmTtl = "複数連打"
    Const z2FrmMsg = "　マウスフォームを配置し、処理を実行してください。"

    ' フォーム用 変数
    Private b2Kye As Boolean = False

    '---------------
    ' 画面制御 - 終
    '---------------

    Private Sub MultiClickForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' The pattern is saved under the current PatternAar while the row colours still hold, then
        ' the marker frames are closed. The window position is stored last for aAax_FrmDsp.
        Me.Focus()
        ' 10981 パターン記録
        aAax_PtnFil(True, False, PatternPersistence.o1Set.PatternAar)
        ' 10982 マウスフォーム消去
        ClickHelpers.CloseMacroFrames()

        ' 10905 座標と状態設定
        PatternPersistence.o1Set.nAarLft = Me.Left
        PatternPersistence.o1Set.nAarTop = Me.Top

    End Sub

    ''' <summary>
    ''' With KeyPreview on (aAax_KyeOnn), keys pressed while a table has focus reach this handler
    ''' first. With it off, only keys aimed at the form itself arrive.
    ''' </summary>
    Private Sub MultiClickForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Dim nPtn As Integer

        'バーチャルキーに対応した番号を検索
        'マクロ定義のパターン数を上限とする
        ClickHelpers.FindKeyRow(e.KeyCode, MainModule.AarPatternLimit, nPtn)

        ' nPtn starts at 0, and under Option Strict Off any nonzero value counts as True, so only
        ' a matched key runs anything.
        If nPtn Then
            ' 10905 画面の移動
            ClickHelpers.MoveCursorToKeyRow(Me, nPtn)

            ' 10981 パターン記録 変更があれば
            aAax_PtnFil(True, True, nPtn)

            ' パターン抽出
            aAax_PtnSel(nPtn, 0)

            ' フォーカスセル移動
            SpreadHelper.aXss_CelMve(
                PatternSpread,
                z1PtnColExe,
                nPtn,
                True,
                False,
                False)

            ' 10982 実行
            aAax_Aar()

        End If

    End Sub

    Private Sub MultiClickForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' 複数連打用変数設定
        MainModule.FlowCommand = "end"

        ' 20170414 シートタイトル Y行追加
        With ClickHelpers.SpreadLinkState
            .nCooLft = z1AarColLft
            .nCooTop = z1AarColTop
            .SpreadAax = MouseFormSpread
        End With

        ' 10905 ウインドウの準備
        CommonUtil.a_FrmHid(Me, True)

        ' 複数連打Form用プロパティの設定
        aAax_Prp()

        '支払状況チェック
        aAax_PayFre()

    End Sub

    ''' <summary>
    ''' Order matters here. Counts are cleared and the saved pattern loaded before its row is
    ''' highlighted and the window is placed.
    ''' </summary>
    Private Sub MultiClickForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        '------------------------
        ' 10981 パターン記録あれば
        '------------------------
        '記録済みの連打準備設定
        aAax_SetCon()

        'パターン名設定
        aAax_SetPtnNme()

        '前回のパターン番号を選択
        SpreadHelper.aXss_CelMve(
            PatternSpread,
            z1PtnColSel,
            PatternPersistence.o1Set.PatternAar,
            True,
            False,
            False)

        'フォーカスセルをマウスフォーム表の１列目に移動
        SpreadHelper.aXss_CelMve(
            MouseFormSpread,
            z1AarColDsp,
            1,
            False,
            False,
            False)

        'パターン抽出
        aAax_PtnSel(PatternPersistence.o1Set.PatternAar, 0)

        ' マウスフォーム表示
        aAax_FrmDsp()

        ' カーソルを標準に戻す
        Me.Cursor = Cursors.Default

        '------------
        ' 10961 保守
        '------------
        ClickHelpers.ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)

    End Sub

    '-----------------
    ' 複数計画に切替
    '-----------------
    Private Sub SwitchToMultiPlanButton_Click(sender As Object, e As EventArgs) Handles SwitchToMultiPlanButton.Click

        ' FlowCommand must be set before Close. Load set it to "end", which stays when the window
        ' is closed any other way.
        MainModule.FlowCommand = "aap"

        Me.Close()

    End Sub

    '-----------------
    ' 複数同時に切替
    '-----------------
    Private Sub BtnAas1_Click(sender As Object, e As EventArgs) Handles BtnAas1.Click

        MainModule.FlowCommand = "aas"

        Me.Close()

    End Sub

    Private Sub BtnBuy1_Click(sender As Object, e As EventArgs) Handles BtnBuy1.Click
        CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(True, "https://www.shop.example/mcb6/McbBuy.html")
    End Sub

    '-----------------------------------------
    ' 記録済みの連打数、座標のクリア - 開始
    '-----------------------------------------
    Private Sub BtnCls1_Click(sender As Object, e As EventArgs) Handles BtnCls1.Click

        aAax_Cls()

    End Sub
    '---------------	
    ' ヘルプの表示
    '---------------
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click

        ClickHelpers.ShowTopicHelp(Me, "aar1")

    End Sub

    '-----------------------
    ' キー押下による実行開始
    '-----------------------
    Private Sub BtnKey1_Click(sender As Object, e As EventArgs) Handles BtnKey1.Click

        aAax_KyeOnn()

    End Sub

    '-----------------------
    ' キー押下による実行停止
    '-----------------------
    Private Sub BtnKey2_Click(sender As Object, e As EventArgs) Handles BtnKey2.Click

        aAax_KyeOff()

    End Sub

    '---------------------------
    ' 設定画面の表示
    '---------------------------
    Private Sub BtnSet1_Click(sender As Object, e As EventArgs) Handles BtnSet1.Click
        ToolLauncher.LaunchTool("set1", 0, False)

    End Sub

    ' 無料版 使用時間カウントダウン
    Private Sub FreeUsageTimer_Tick(sender As Object, e As EventArgs) Handles FreeUsageTimer.Tick
        ClickHelpers.aZzc_CntDwn(Me, FreeUsageTimer, UsageTimeLabel)

    End Sub

    ''' <summary>
    ''' The designer enables this timer at 60000 ms, so the notice is rechecked every minute in both
    ''' editions.
    ''' </summary>
    Private Sub MaintenanceTimer_Tick(sender As Object, e As EventArgs) Handles MaintenanceTimer.Tick
        ClickHelpers.ShowMaintenanceNotice(MaintenanceLabel, MaintenanceTimer)
    End Sub

    '------------------------
    ' マウスフォーム表 利用
    '------------------------
    Private Sub MouseFormSpread_ButtonClicked(
        sender As Object,
        e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles MouseFormSpread.ButtonClicked
        ' Spread reports 0-based row and column, but the helpers take 1-based ones. Here 3 is the
        ' show button, 4 hide, 5 edit coordinates and 7 clear count.
        With e
            aAax_BtnAax(
                .Column + 1,
                .Row + 1)
        End With
    End Sub

    Private Sub MouseFormSpread_EditModeOff(
        sender As Object,
        e As EventArgs) Handles MouseFormSpread.EditModeOff
        ' This pairs with the AddHandler in EditModeOn. Keeping both means the key handler is
        ' attached once per edit session instead of piling up.
        RemoveHandler Me.MouseFormSpread.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn

    End Sub

    Private Sub MouseFormSpread_EditModeOn(
        sender As Object,
        e As EventArgs) Handles MouseFormSpread.EditModeOn
        AddHandler Me.MouseFormSpread.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn

    End Sub

    Private Sub MouseFormSpread_SubEditorOpening(
        sender As Object,
        e As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles MouseFormSpread.SubEditorOpening

        With MouseFormSpread.ActiveSheet
            'テキスト、数字だけ編集可、ボタンは実行
            If TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is FarPoint.Win.Spread.CellType.TextCellType _
            Or TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType Then
                ' Text cells lose their pop-up sub-editor, while other cell types still open
                ' theirs.
                e.Cancel = True
            End If

        End With

    End Sub

    '-------------------------
    ' パターン表 情報選択開始
    '-------------------------
    Private Sub PatternSpread_ButtonClicked(
        sender As Object,
        e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles PatternSpread.ButtonClicked
        With e
            ' After the same 0-based to 1-based shift, column 2 is select only and 3 is select and
            ' run.
            aAax_BtnPtn(
                .Column + 1,
                .Row + 1)
        End With
    End Sub

    '------------------------------------
    ' 複数連打実行
    '------------------------------------
    Private Sub aAax_Aar()

        ' These are the Win32 mouse flags for left down, left up, right down and right up. Type 0
        ' is a mouse input, and with no move flag DeltaX and DeltaY are ignored, so each click
        ' lands wherever the cursor is.
        Const zLftDwn = &H2
        Const zLftUp = &H4
        Const zRitDwn = &H8
        Const zRitUp = &H10

        ' Each array holds a button-down followed by its button-up, passed to SendInput with a
        ' count of 2 so one call makes one click.
        Dim oInpLft(0 To 1) As ClickHelpers.INPUT
        Dim oInpRit(0 To 1) As ClickHelpers.INPUT
        ' Used from 1 to MfxLimit to mark the markers handed to "mfx" during the run, so the loop
        ' after the table calls it again with True for exactly those.
        Dim bRnd(0 To MainModule.MfxLimit + 1) As Boolean

        Dim pCoo As Point

        Dim nCooXDef As Integer
        Dim nCooYDef As Integer
        Dim nCooX As Integer
        Dim nCooY As Integer
        Dim nCooXPrv As Integer
        Dim nCooYPrv As Integer

        Dim nRpt As Integer
        Dim nRptS As Integer
        Dim nRowMfx As Integer
        Dim sWaiNxt As Single


        With oInpLft(0)
            .type = 0
            With .MouseInput
                .dwFlags = zLftDwn
                .DeltaX = 0
                .DeltaY = 0
                .mouseData = 0
                .dwExtraInfo = 0
                .time = 0
            End With
        End With

        With oInpLft(1)
            .type = 0
            With .MouseInput
                .dwFlags = zLftUp
                .DeltaX = 0
                .DeltaY = 0
                .mouseData = 0
                .dwExtraInfo = 0
                .time = 0
            End With

        End With

        With oInpRit(0)
            .type = 0
            With .MouseInput
                .dwFlags = zRitDwn
                .DeltaX = 0
                .DeltaY = 0
                .mouseData = 0
                .dwExtraInfo = 0
                .time = 0
            End With
        End With

        With oInpRit(1)
            .type = 0
            With .MouseInput
                .dwFlags = zRitUp
                .DeltaX = 0
                .DeltaY = 0
                .mouseData = 0
                .dwExtraInfo = 0
                .time = 0
            End With

        End With

        'フォームの相対座標
        With ToolLauncher.AarForm
            ' The start point is kept relative to AarForm's client area and turned back into
            ' screen coordinates at the end, so it follows that form if it moves.
            pCoo = .PointToClient(Cursor.Position)
            nCooXDef = pCoo.X
            nCooYDef = pCoo.Y
        End With

        '連打間隔
        sWaiNxt = ClickHelpers.sZzc_Wait(PatternPersistence.o1Set.nCboWaitNxt)

        With ClickHelpers.SpreadLinkState.SpreadAax.ActiveSheet

            ' 連打数設定判断
            For nRowMfx = 1 To MainModule.MfxLimit
                ' A row takes part only when its left-coordinate cell is painted
                ' MainModule.ForeColor. Hiding a row paints it BackColor on BackColor, so the cell
                ' colour is the selection flag that saving and editing also test.
                If .Cells(nRowMfx - 1, 0).ForeColor = MainModule.ForeColor Then

                    'マウスフォームの座標,連打数,個別を取得
                    nCooX = .GetValue(nRowMfx - 1, 0)
                    nCooY = .GetValue(nRowMfx - 1, 1)
                    ' The repeat count comes from column 6. A count of 0 makes the inner loops
                    ' skip the row.
                    nRptS = SpreadHelper.nXss_GetNum(
                        ClickHelpers.SpreadLinkState.SpreadAax,
                        z1AarColNum,
                        nRowMfx)

                    ' 矢印移動
                    If ClickHelpers.ActiveFunctions.IsMoveEnabled And PatternPersistence.o1Set.MoveAar Then
                        ' nCooXPrv and nCooYPrv start at 0, so the first move of a run starts from
                        ' 0,0. They are updated only while movement is on.
                        ClickHelpers.SmoothMoveCursor(
                            nCooX,
                            nCooY,
                            nCooXPrv,
                            nCooYPrv)
                    End If

                    ' 20170123
                    Select Case PatternPersistence.o1Set.bRndAar
                        '順番連打
                        Case Is = True
                            ' 順番選択
                            ToolLauncher.LaunchTool("mfx", nRowMfx, False)

                            ' マウスフォーム選択記録
                            bRnd(nRowMfx) = True

                            'マウスフォームの連打数分繰り返す
                            For nRpt = 1 To nRptS
                                'フォームからのランダム座標をもとめてカーソル座標に設定
                                ClickHelpers.aZzc_RndPos(
                                    nCooX,
                                    nCooY)

                                ClickHelpers.SendInput(
                                    2,
                                    oInpLft(0),
                                    Marshal.SizeOf(
                                        oInpLft(0)))

                                ' 連打間隔
                                CommonUtil.a_Sleep(sWaiNxt)
                            Next

                        ' The cursor is placed once and every click of the row lands on that
                        ' point, one pixel up and left of the stored coordinate.
                        Case Is = False
                            '同一位置連打
                            Cursor.Position = New Point(
                                nCooX - 1,
                                nCooY - 1)

                            For nRpt = 1 To nRptS

                                ClickHelpers.SendInput(
                                    2,
                                    oInpLft(0),
                                    Marshal.SizeOf(
                                        oInpLft(0)))

                                ' 連打間隔
                                CommonUtil.a_Sleep(sWaiNxt)

                            Next

                    End Select

                    ' 矢印前回位置記録
                    If ClickHelpers.ActiveFunctions.IsMoveEnabled And PatternPersistence.o1Set.MoveAar Then
                        nCooXPrv = nCooX
                        nCooYPrv = nCooY
                    End If

                End If

            Next

        End With

        Select Case PatternPersistence.o1Set.bRndAar
            Case Is = True
                '順番連打
                For nRowMfx = 1 To MainModule.MfxLimit
                    If bRnd(nRowMfx) Then
                        ' 順番選択解除
                        ToolLauncher.LaunchTool(
                            "mfx",
                            nRowMfx,
                            True)
                    End If
                Next
            Case Is = False
                '同一位置連打
        End Select

        'クリックしたボタンを開放
        Cursor.Position = ToolLauncher.AarForm.PointToScreen(
            New Point(
                nCooXDef,
                nCooYDef))

        ' After the run the cursor goes back to its start point, and a right-button down and up
        ' are sent there.
        ClickHelpers.SendInput(
            2,
            oInpRit(0),
            Marshal.SizeOf(oInpRit(0)))

    End Sub

    Private Sub aAax_BtnAax(
        nCol As Integer,
        nRow As Integer)

        '-----------------------------
        ' 情報選択
        '-----------------------------

        Select Case nCol

            '--------------
            ' 情報選択
            '--------------
            Case Is = z1AarColDsp
                ' The default is applied only when both values are 0 or less. A row with one
                ' positive coordinate keeps both as typed, though loading later needs both above
                ' 0.
                With ClickHelpers.FrameCoordinates(nRow)

                    ' マウスフォームの座標取得
                    .nCooX = SpreadHelper.nXss_GetNum(MouseFormSpread, z1AarColLft, nRow)
                    .nCooY = SpreadHelper.nXss_GetNum(MouseFormSpread, z1AarColTop, nRow)
                    ' 座標が設定されていない場合
                    If .nCooX <= 0 And .nCooY <= 0 Then

                        ' マウスフォームの座標初期設定
                        .nCooX = MainModule.CoordinateFirst
                        .nCooY = MainModule.CoordinateFirst

                        SpreadHelper.aXss_SetTxt(MouseFormSpread, z1AarColLft, nRow, .nCooX.ToString)
                        SpreadHelper.aXss_SetTxt(MouseFormSpread, z1AarColTop, nRow, .nCooY.ToString)

                    End If

                    ' マウスフォーム移動
                    ClickHelpers.MoveMacroFrame(nRow)

                    ' マウスフォーム選択
                    ToolLauncher.LaunchTool("mfx", nRow, True)
                    ' Painting the coordinates ForeColor marks the row selected for runs and
                    ' saves.
                    SpreadHelper.aXss_Clr(
                        MouseFormSpread,
                        z1AarColLft,
                        nRow,
                        MainModule.ForeColor,
                        MainModule.BackColor)
                    SpreadHelper.aXss_Clr(
                        MouseFormSpread,
                        z1AarColTop,
                        nRow,
                        MainModule.ForeColor,
                        MainModule.BackColor)

                End With

            '--------------------
            ' 情報選択解除
            '--------------------
            Case Is = z1AarColHid
                ' 情報選択解除
                ToolLauncher.LaunchTool("mfx", nRow, False)
                SpreadHelper.aXss_Clr(
                    MouseFormSpread,
                    z1AarColLft,
                    nRow,
                    MainModule.BackColor,
                    MainModule.BackColor)
                SpreadHelper.aXss_Clr(
                    MouseFormSpread,
                    z1AarColTop,
                    nRow,
                    MainModule.BackColor,
                    MainModule.BackColor)

            '-----------------
            ' 座標編集
            '-----------------
            Case Is = z1AarColCoo

                Dim oClrFor As Color
                Dim oClrBak As Color

                SpreadHelper.aXss_GetClr(
                    MouseFormSpread,
                    z1AarColLft,
                    nRow,
                    oClrFor,
                    oClrBak)
                ' A foreground equal to the background marks a hidden row, so editing is refused
                ' with a message instead of opening the coordinate tool.
                If oClrFor = oClrBak Then
                    CommonUtil.q0Msg = "マウスフォームが非表示です。"
                    CommonUtil.q0Ttl = "■ マウスフォーム非表示 ■"
                    CommonUtil.n0Dmy = My.Forms.ErrorDialog.n_MsgBox(3, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
                Else
                    ClickHelpers.InitCursorState()
                    With ClickHelpers.CursorState
                        .X = SpreadHelper.nXss_GetNum(MouseFormSpread, z1AarColLft, nRow)
                        .Y = SpreadHelper.nXss_GetNum(MouseFormSpread, z1AarColTop, nRow)
                        ToolLauncher.LaunchTool("coo1", 0, False)

                        ' The table, the frame record and the frame position change only when the
                        ' coordinate tool reports IsEntered. Cancelling leaves them as they were.
                        If .IsEntered Then
                            'マウスフォームの座標設定
                            SpreadHelper.aXss_SetTxt(MouseFormSpread, z1AarColLft, nRow, .X.ToString)
                            SpreadHelper.aXss_SetTxt(MouseFormSpread, z1AarColTop, nRow, .Y.ToString)
                            ' マウスフォーム記録
                            ClickHelpers.FrameCoordinates(nRow).nCooX = .X
                            ClickHelpers.FrameCoordinates(nRow).nCooY = .Y

                            ' カーソル移動
                            ClickHelpers.MoveMacroFrame(nRow)

                        End If

                    End With

                End If

            Case Is = z1AarColCls

                '連打数クリア
                SpreadHelper.aXss_SetTxt(MouseFormSpread, z1AarColNum, nRow, "")

        End Select

    End Sub

    'ボタン押下
    Private Sub aAax_BtnPtn(
        nCol As Integer,
        nRow As Integer)

        '-------------------------
        ' パターンの選択
        '-------------------------
        'パターン記録
        aAax_PtnFil(True, True, nRow)

        'パターン抽出
        aAax_PtnSel(nRow, 0)

        Select Case nCol

            ' Only 3 runs. Column 2 has already saved, loaded and highlighted the pattern by this
            ' point.
            Case Is = z1PtnColExe

                '-------------------------
                ' パターン連打実行
                '-------------------------
                aAax_Aar()

        End Select


    End Sub

    '-------------------
    ' 連打数クリア
    '-------------------
    Private Sub aAax_Cls()

        CommonUtil.q0Msg = "表の 連打数を全クリアします。" & vbNewLine & vbNewLine &
            "全クリアしてよろしいですか？"
        CommonUtil.q0Ttl = "■ クリア ■"
        ' Only a result of 1 clears the counts.
        If My.Forms.ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) = 1 Then
            aAax_ClsNum()
        End If

    End Sub

    Private Sub aAax_ClsNum()

        ' 複数連打表 連打数クリア
        SpreadHelper.aXss_SetTxt(
            MouseFormSpread,
            z1AarColNum,
            1,
            z1AarColNum,
            MainModule.MfxLimit,
            "")


    End Sub

    Private Sub aAax_FrmDsp()

        ' Both values at 0 or less means no position was stored yet, so the window is centred. A
        ' window closed at 0,0 is also centred next time.
        If PatternPersistence.o1Set.nAarLft <= 0 And PatternPersistence.o1Set.nAarTop <= 0 Then
            'はじめては中央へ
            CommonUtil.a_FrmCtr(Me, False)
        Else
            ' 前回の終了位置へ
            Me.Left = PatternPersistence.o1Set.nAarLft
            Me.Top = PatternPersistence.o1Set.nAarTop
        End If

        TopMost = True

        ' 透明度設定
        ClickHelpers.ApplyAaxOpacity(Me)

    End Sub

    Private Sub aAax_KyeOff()

        With LblKeyE
            'キー押下実行機能はオフ
            .Text = "キー押下実行 現在オフ"
            .BackColor = Color.PaleGoldenrod

            .BackColor = MainModule.BackColor
        End With

        '表示切り替え
        Me.BtnKey1.Visible = True
        ' KeyPreview off stops MultiClickForm_KeyDown from seeing keys typed in the tables.
        Me.BtnKey2.Visible = False

        'キープレビュープロパティ
        KeyPreview = False
        'パターン表にフォーカスを移し忘れないように

        PatternSpread.Focus()

    End Sub

    '-----------------------
    ' キー押下実行開始設定
    '-----------------------
    Private Sub aAax_KyeOnn()

        With LblKeyE
            .Text = "キー押下実行 現在オン"
            .BackColor = Color.GreenYellow  ' わかりやすく
        End With


        '表示切り替え
        Me.BtnKey2.Visible = True
        Me.BtnKey1.Visible = False

        'キープレビュープロパティ
        KeyPreview = True
        'パターン表にフォーカスを移し忘れないように

        PatternSpread.Focus()

    End Sub


    '-----------------------
    ' 支払い状況やフリータイマー
    '-----------------------
    Private Sub aAax_PayFre()

        ' 1 is the paid edition. Any other value gets the free layout, the timer and disabled
        ' switch buttons.
        Select Case CommonUtil.o0App.nKndPaid

            Case Is = 1

                '有料版の場合
                Me.BottomPanel.Visible = False
                Me.Height = 485

                If MainModule.AarPatternLimit > 5 Then
                    Me.PatternHelpLabel.Visible = False
                Else
                    ' The header is 30 and each row 28, so five rows end at 30 + 5 × 28 = 170 and
                    ' 188 sits below them. With more than five rows the label would overlap the
                    ' table, so it is hidden.
                    Me.PatternHelpLabel.Top = 188


                End If


            Case Else

                ' 複数同時 複数計画ボタン無効
                Me.BtnAas1.Enabled = False
                Me.SwitchToMultiPlanButton.Enabled = False

                Me.FreeLimitLabel.Visible = True

                ' 無料版表示
                Me.FreeNoticeLabel.Text = "無料版は、一日" +
                    (3).ToString +
                    "回で、実行後 " +
                    (180).ToString +
                    "秒の使用制限があります。"
                ' The 3 and 180 in these labels are text only within this method. The count shown
                ' is nUseDteS out of a fixed 3.
                Me.DailyCountLabel.Text = "本日 " &
                    CommonUtil.o0App.nUseDteS &
                    "/" &
                    (3).ToString
                Me.UsageTimeLabel.Text = ""

                Me.Height = 440

                With FreeUsageTimer
                    'タイマーを使用する
                    .Interval = 1000
                    ' The countdown advances one tick per second.
                    .Enabled = True

                End With

        End Select

    End Sub


    '-----------------------------
    ' 複数連打Form用 プロパティ設定
    '-----------------------------
    Private Sub aAax_Prp()

        ' 画面のタイトル、ステータスバー
        '                     Info    Msg
        ClickHelpers.ApplyFormStyle(
            Me,
            StatusLabel,
            z2FrmTtl,
            z2FrmMsg)


        ' ヘルプボタン ツールヒント
        CommonUtil.a_TolTip(
            HelpButton,
            "表示しているウインドウのヘルプを表示します",
            500,
            5000)


        'パターン表初期化
        SpreadHelper.aXss_Ini(
            PatternSpread,
            1,                      ' 表数
            True,
            True,
            True,
            False,
            False,
            False,
            True,
            True,
            True)

        'マウスフォーム表初期化
        SpreadHelper.aXss_Ini(
            MouseFormSpread,
            1,                   ' 表数
            True,
            True,
            True,
            False,
            False,
            False,
            False,
            True,
            True)

        ' セルの色設定
        ClickHelpers.ApplySpreadColors(PatternSpread, 1, 1)
        ClickHelpers.ApplySpreadColors(MouseFormSpread, 1, 1)


        ' パターン
        ' 行数設定
        PatternSpread.ActiveSheet.RowCount = MainModule.AarPatternLimit

        ' 初期化
        SpreadHelper.aXss_FmtLbl(
            PatternSpread,
            z1PtnColNme,
            -1,
            False,
            False,
            Nothing)
        SpreadHelper.aXss_Clr(
            PatternSpread,
            z1PtnColNme,
            -1,
            MainModule.ForeColor,
            MainModule.BackColor)

        ' マウスフォーム
        ' 行数設定
        With MouseFormSpread
            ' The row counts set from the limits must match the loops that walk rows 1 to MfxLimit
            ' and 1 to AarPatternLimit.
            .ActiveSheet.RowCount = MainModule.MfxLimit
            .Dock = DockStyle.Fill
        End With

        ' 初期化
        ' 表示
        SpreadHelper.aXss_FmtLbl(
            MouseFormSpread,
            z1AarColLft,
            -1,
            False,
            False,
            Nothing)
        SpreadHelper.aXss_FmtLbl(
            MouseFormSpread,
            z1AarColTop,
            -1,
            False,
            False,
            Nothing)

        ' Column 6, the repeat count, takes numbers from 0 to RepeatLimit.
        SpreadHelper.aXss_FmtNum(
            MouseFormSpread,
            z1AarColNum,
            -1,
            True,
            True,
            False,
            True,
            0,
            True,
            0,
            MainModule.RepeatLimit,
            True)

        SpreadHelper.aXss_Clr(
            MouseFormSpread,
            z1AarColLft,
            -1,
            MainModule.ForeColor,
            MainModule.BackColor)
        SpreadHelper.aXss_Clr(
            MouseFormSpread,
            z1AarColTop,
            -1,
            MainModule.ForeColor,
            MainModule.BackColor)

        ' Without IsKeyEnabled the key buttons stay disabled as designed, and LblKeyE keeps its
        ' no-key-function text. With it, key execution starts off.
        If ClickHelpers.ActiveFunctions.IsKeyEnabled Then
            'キー実行ボタンは黒文字
            LblKeyE.ForeColor = Color.Black

            'キー実行ボタンが有効
            Me.BtnKey1.Enabled = True
            Me.BtnKey2.Enabled = True

            '全て終了後
            aAax_KyeOff()
        End If

        ' オフライン
        If CommonUtil.o0App.bOfflin Then
            ' When offline, the switch buttons and settings are disabled and the offline picture
            ' is shown.
            OfflinePicture.Visible = True

            BtnAas1.Enabled = False ' 切替
            SwitchToMultiPlanButton.Enabled = False
            BtnSet1.Enabled = False

        End If

    End Sub

    '-----------------------------
    ' 記録済みの連打準備設定
    '-----------------------------
    Private Sub aAax_SetCon()

        ' Counts are blanked first, so if nothing is loaded the table keeps its coordinates but
        ' has no counts.
        aAax_ClsNum()

        '記録済みの連打準備設定
        aAax_PtnFil(
            False,
            True,
            PatternPersistence.o1Set.PatternAar)

    End Sub

    '------------------------
    ' パターン記録 変更あれば
    '------------------------
    Private Sub aAax_PtnFil(
        bSve As Boolean,
        bLod As Boolean,
        nPtn As Integer)
        Dim nRowMfx As Integer
        Dim nCooX As Integer
        Dim nCooY As Integer
        Dim qClp As String

        ' Saving always writes under o1Set.PatternAar, the pattern being left, and nPtn is used
        ' only by the load branch. Callers save first and then load, so edits to the old pattern
        ' are kept.
        If bSve Then
            ' 保存 Write

            With MouseFormSpread.ActiveSheet

                For nRowMfx = 1 To MainModule.MfxLimit
                    ' Unselected rows have their coordinates blanked before saving, so on the next
                    ' load they fail the both-above-0 test and come back hidden at the default
                    ' position.
                    If .Cells(nRowMfx - 1, 0).ForeColor <> MainModule.ForeColor Then
                        .SetValue(nRowMfx - 1, 0, "")
                        .SetValue(nRowMfx - 1, 1, "")
                    End If
                Next

            End With

            ' xss -> clp
            qClp = SpreadHelper.qXss_GetClp(
                MouseFormSpread,
                1,
                1,
                7,
                MainModule.MfxLimit,
                False)

            ' Fil
            If Not PatternPersistence.TrySave(
                "con",
                "aar",
                PatternPersistence.o1Set.PatternAar,
                qClp) Then
                ' A failed save returns before loading, so the form stays on the current pattern
                ' and PatternAar does not change.
                Exit Sub
            End If

        End If

        If bLod Then

            ' 読み込み Read
            qClp = ""
            ' If TryLoad fails, the table and PatternAar are left as they were.
            If PatternPersistence.TryLoad(
                "con",
                "aar",
                nPtn,
                qClp) Then

                ' An empty saved pattern clears all seven columns and closes every marker frame.
                If qClp = "" Then

                    ' 初期化
                    SpreadHelper.aXss_Cls(
                        MouseFormSpread,
                        1,
                        1,
                        7,
                        MainModule.MfxLimit,
                        True)
                    ' マウスフォーム消去処理
                    ClickHelpers.CloseMacroFrames()

                Else
                    ' clp復元
                    ' clp -> xss
                    SpreadHelper.aXss_SetClp(
                        MouseFormSpread,
                        1,
                        1,
                        7,
                        MainModule.MfxLimit,
                        qClp,
                        False,
                        True)

                    MouseFormSpread.Refresh()

                    ' *** マウスフォーム、選択 ***
                    ' マウスフォーム座標の設定
                    For nRowMfx = 1 To MainModule.MfxLimit
                        ' Only rows with both coordinates above 0 are shown and selected. Every
                        ' other row is reset to CoordinateFirst and hidden.
                        nCooX = SpreadHelper.nXss_GetNum(MouseFormSpread, z1AarColLft, nRowMfx)
                        nCooY = SpreadHelper.nXss_GetNum(MouseFormSpread, z1AarColTop, nRowMfx)
                        ' 座標が設定されている場合
                        If nCooX > 0 And nCooY > 0 Then

                            ' マウスフォーム座標設定
                            With ClickHelpers.FrameCoordinates(nRowMfx)
                                .nCooX = nCooX
                                .nCooY = nCooY
                            End With

                            ' マウスフォーム移動
                            ClickHelpers.MoveMacroFrame(nRowMfx)

                            ToolLauncher.LaunchTool("mfx", nRowMfx, True)
                            SpreadHelper.aXss_Clr(
                                MouseFormSpread,
                                z1AarColLft,
                                nRowMfx,
                                MainModule.ForeColor,
                                MainModule.BackColor)
                            SpreadHelper.aXss_Clr(
                                MouseFormSpread,
                                z1AarColTop,
                                nRowMfx,
                                MainModule.ForeColor,
                                MainModule.BackColor)

                        Else

                            ' マウスフォーム座標設定　初期値
                            With ClickHelpers.FrameCoordinates(nRowMfx)
                                .nCooX = MainModule.CoordinateFirst
                                .nCooY = MainModule.CoordinateFirst
                            End With

                            ' マウスフォーム移動　初期値
                            ClickHelpers.MoveMacroFrame(nRowMfx)

                            ' マウスフォーム非選択
                            ToolLauncher.LaunchTool("mfx", nRowMfx, False)
                            SpreadHelper.aXss_Clr(
                                MouseFormSpread,
                                z1AarColLft,
                                nRowMfx,
                                MainModule.BackColor,
                                MainModule.BackColor)
                            SpreadHelper.aXss_Clr(
                                MouseFormSpread,
                                z1AarColTop,
                                nRowMfx,
                                MainModule.BackColor,
                                MainModule.BackColor)

                        End If
                    Next

                End If

                '現在のパターン番号保存
                PatternPersistence.o1Set.PatternAar = nPtn

            End If
        End If

    End Sub

    ' パターン抽出(対象行はnRowSel) 背景色変更
    ' nBtnFocでフォーカス移動を指定
    '-----------------------
    ' パターン表 現在抽出状態
    '-----------------------
    Private Sub aAax_PtnSel(
        nRowSel As Integer,
        nBtnFoc As Integer)

        Dim nRowCmb As Integer

        With PatternSpread.ActiveSheet

            For nRowCmb = 1 To MainModule.AarPatternLimit

                With .Cells(nRowCmb - 1, 0)

                    If nRowCmb = nRowSel Then
                        .BackColor = MainModule.PatternColor
                    Else
                        .BackColor = MainModule.BackColor

                    End If

                End With
            Next

            ' A nonzero nBtnFoc moves the focus to column 2 of the selected row. Callers here pass
            ' 0.
            If nBtnFoc Then
                SpreadHelper.aXss_CelMve(
                    PatternSpread,
                    z1PtnColSel,
                    nRowSel,
                    True,
                    False,
                    False)
            End If

        End With

    End Sub

    ' パターン名設定
    Private Sub aAax_SetPtnNme()

        ' Clp設定
        SpreadHelper.aXss_SetClp(
            PatternSpread,
            z1PtnColNme,
            1,
            z1PtnColNme,
            MainModule.AarPatternLimit,
            CommonUtil.q_ClpCrlfTab(2, PatternPersistence.o1Set.ClipPatternAar),
            False,
            True)

    End Sub

End Class
