'=========================================================
'　モジュール名：ClickHelpers
'　処理　　　　：クリック実行・マウスフォーム・共通画面処理
'=========================================================
Module ClickHelpers

#Region "定義"

    '表（マウスフォーム座標）との連携
    Public Structure XssLnkStr
        Public SpreadAax As FarPoint.Win.Spread.FpSpread    'マウスフォームの表
        Public nCooLft As Integer                           'X 座標の列
        Public nCooTop As Integer                           'Y 座標の列
    End Structure

    '有料機能
    Public Structure FncStr
        Public IsP10 As Boolean             '10パターン
        Public bRnd As Boolean              'ランダムクリック
        Public IsKeyEnabled As Boolean      'キー押下実行
        Public IsMoveEnabled As Boolean     'カーソル移動
    End Structure

    'マウスフォーム座標
    Public Structure CooStr
        ''' <summary>
        ''' Screen position in pixels for one mouse frame. InitFramePositions gives both fields
        ''' CoordinateFirst, and MoveMacroFrame copies them to the form's Left and Top.
        ''' </summary>
        Public nCooX As Integer
        Public nCooY As Integer
    End Structure

    '座標入力結果
    Public Structure CurStr
        ''' <summary>
        ''' IsEntered shows whether X and Y hold a captured position. InitCursorState clears all
        ''' three fields.
        ''' </summary>
        Public IsEntered As Boolean
        Public X As Integer
        Public Y As Integer
    End Structure

    'キー割り当て結果
    Public Structure KyeStr
        ''' <summary>
        ''' InitKeyState resets IsEntered, ContentText and KeyCode, but PatternIndex keeps whatever
        ''' value it last had.
        ''' </summary>
        Public IsEntered As Boolean
        Public ContentText As String
        Public KeyCode As Integer
        Public PatternIndex As Integer
    End Structure

    'SendInput 用（Win32 INPUT / MOUSEINPUT）
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)>
    Public Structure MOUSEINPUT
        ''' <summary>
        ''' Sequential layout keeps these fields in the order and sizes of the Win32 MOUSEINPUT
        ''' structure, where DeltaX and DeltaY sit in the dx and dy slots. dwExtraInfo is an IntPtr,
        ''' so its width follows the process bitness.
        ''' </summary>
        Public DeltaX As Integer
        Public DeltaY As Integer
        Public mouseData As Integer
        Public dwFlags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    ''' <summary>
    ''' Only the mouse variant of the Win32 INPUT union is declared. SendInput reads MouseInput when
    ''' type holds the mouse input kind.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)>
    Public Structure INPUT
        Public type As Integer
        Public MouseInput As MOUSEINPUT
    End Structure

    ''' <summary>
    ''' pInputs is passed ByRef to one INPUT, so only the address of a single structure reaches the
    ''' API and nInputs must be 1. The return value is the number of events actually inserted.
    ''' </summary>
    Public Declare Function SendInput Lib "user32.dll" (ByVal nInputs As Integer, ByRef pInputs As INPUT, ByVal cbSize As Integer) As Integer

    Public SpreadLinkState As XssLnkStr
    Public ActiveFunctions As FncStr
    ''' <summary>
    ''' The upper bound of 16 gives 17 entries. The frame helpers here address slots 1 to 16, and
    ''' only InitFramePositions also touches slot 0.
    ''' </summary>
    Public FrameCoordinates(16) As CooStr      '1～16（16：FloatingWidget）
    Public CursorState As CurStr
    Public KeyState As KyeStr

    ''' <summary>
    ''' One shared instance serves the whole module, so random positions don't repeat, as they can
    ''' when several clock-seeded Random objects are created in quick succession.
    ''' </summary>
    Private o2Rnd As New Random

#End Region

#Region "状態の初期化"

    Public Sub InitCursorState()
        With CursorState
            .IsEntered = False
            .X = 0
            .Y = 0
        End With
    End Sub

    Public Sub InitKeyState()
        With KeyState
            .IsEntered = False
            .ContentText = ""
            .KeyCode = 0
        End With
    End Sub

    ''' <summary>
    ''' The loop covers every slot from 0 to UBound, so each frame starts at CoordinateFirst until
    ''' real positions are stored.
    ''' </summary>
    Public Sub InitFramePositions()
        'マウスフォーム座標　初期値
        For ii As Integer = 0 To UBound(FrameCoordinates)
            FrameCoordinates(ii).nCooX = CoordinateFirst
            FrameCoordinates(ii).nCooY = CoordinateFirst
        Next ii
    End Sub

    ''' <summary>
    ''' Each call creates new instances of the three pattern screens and stores them on
    ''' ToolLauncher, replacing any instances made by an earlier call.
    ''' </summary>
    Public Sub aZzc_FrmSet()
        '３つの処理画面（切り替え時に再利用）
        ToolLauncher.AapForm = New aap1                 '複数計画
        ToolLauncher.AarForm = New MultiClickForm       '複数連打
        ToolLauncher.AasForm = New MultiClickForm2      '複数同時
    End Sub

    Public Sub FillPatternNames()
        'パターン名リストの不足分を初期名で補う（設定画面は使用パターン数分だけ保存するため）
        With o1Set
            ' After these calls, each list holds exactly MaxPatternCount names, each followed by a
            ' tab.
            .ClipPatternAas = qZzc_PtnLst(.ClipPatternAas, "複数同時")
            .ClipPatternAar = qZzc_PtnLst(.ClipPatternAar, "複数連打")
            .ClipPatternAap = qZzc_PtnLst(.ClipPatternAap, "複数計画")
        End With
    End Sub

    ''' <summary>
    ''' Pads or trims a tab-separated name list to exactly MaxPatternCount entries. Example with
    ''' MaxPatternCount 3, qKnd "複数連打" and input "A&lt;TAB&gt;B&lt;TAB&gt;": the trailing tab is
    ''' dropped, the split gives A and B, and the result is
    ''' "A&lt;TAB&gt;B&lt;TAB&gt;＜複数連打－3＞&lt;TAB&gt;". Names beyond MaxPatternCount are discarded.
    ''' </summary>
    Private Function qZzc_PtnLst(qLst As String, qKnd As String) As String
        ' Concatenating with an empty string turns Nothing into "", so a missing setting behaves
        ' like an empty list.
        Dim qTrm As String = qLst & ""
        ' Only one trailing tab is removed. Without this, the split would give an empty last name,
        ' which would be kept as a real entry.
        If qTrm.EndsWith(vbTab) Then qTrm = qTrm.Substring(0, qTrm.Length - 1)
        ' Empty input yields zero names rather than one empty name, so every slot receives a
        ' default name.
        Dim aNme() As String = If(qTrm = "", New String() {}, qTrm.Split(CChar(vbTab)))
        Dim qRet As String = ""
        For nLix As Integer = 1 To MaxPatternCount
            If nLix <= aNme.Length Then
                qRet &= aNme(nLix - 1) & vbTab
            Else
                qRet &= "＜" & qKnd & "－" & nLix.ToString & "＞" & vbTab
            End If
        Next nLix
        Return qRet
    End Function

    ''' <summary>
    ''' An unpaid product returns the free title whatever nIst holds. For a paid product, a count of
    ''' 0 or 1 gives the plain paid title, and 3 adds the count, as in "有料版（3台）".
    ''' </summary>
    Public Function qZzc_AppNme(bPaid As Boolean, nIst As Integer) As String
        '製品表示名
        If Not bPaid Then Return z1AppNme & " 無料版"
        If nIst > 1 Then Return z1AppNme & " 有料版（" & nIst.ToString & "台）"
        Return z1AppNme & " 有料版"
    End Function

#End Region

#Region "キー押下実行"

    ''' <summary>
    ''' Row n of ClipboardKey supplies the code for pattern n. Only the second tab column is read,
    ''' converted with n_Cchg. A row with fewer than two columns leaves 0, which FindKeyRow treats
    ''' as no key.
    ''' </summary>
    Public Sub LoadKeyArray()
        'キー定義（キー文字<TAB>キーコード の行）→ KeyTable(パターン)
        If KeyTable Is Nothing Then ReDim KeyTable(MaxPatternCount + 1)
        Array.Clear(KeyTable, 0, KeyTable.Length)
        ' CRLF is folded to LF before splitting, so both line-ending styles give the same rows. A
        ' missing definition gives one empty row.
        Dim aRow() As String = (ClipboardKey & "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
        ' The loop stops at the smaller of the row count and UBound. Extra rows are ignored, and
        ' index 0 always stays 0.
        For ii As Integer = 1 To Math.Min(aRow.Length, UBound(KeyTable))
            Dim aCol() As String = aRow(ii - 1).Split(CChar(vbTab))
            If aCol.Length >= 2 Then KeyTable(ii) = n_Cchg(aCol(1))
        Next ii
    End Sub

    ''' <summary>
    ''' Returns the first matching pattern, so a key defined twice resolves to the lower pattern
    ''' number. nLimit stops the search before later patterns are checked.
    ''' </summary>
    Public Sub FindKeyRow(nKeyCode As Integer, nLimit As Integer, ByRef nRow As Integer)
        'バーチャルキーに対応したパターン番号（なし：0）
        nRow = 0
        For ii As Integer = 1 To Math.Min(nLimit, UBound(KeyTable))
            ' The nonzero test keeps a code of 0 from matching the cleared slots.
            If KeyTable(ii) <> 0 AndAlso KeyTable(ii) = nKeyCode Then
                nRow = ii
                Exit Sub
            End If
        Next ii
    End Sub

    ''' <summary>
    ''' The point is in client pixels and is converted to screen coordinates. Example: nRow 3 gives
    ''' y = 63 + 30 + 56 + 14 = 163, the vertical middle of the third data row.
    ''' </summary>
    Public Sub MoveCursorToKeyRow(frm As Form, nRow As Integer)
        'パターン表の該当行（実行列）へカーソル移動
        '左パネル(0,63)、列見出し30、行28、行見出し21＋列130＋45＋実行列の中央
        Cursor.Position = frm.PointToScreen(New Point(223, 63 + 30 + 28 * (nRow - 1) + 14))
    End Sub

#End Region

#Region "マウスフォーム"

    ''' <summary>
    ''' Maps slot numbers 1 to 16 to their form instances. Any other number returns Nothing.
    ''' </summary>
    Private Function oZzc_Mfx(n As Integer) As Form
        Select Case n
            Case 1 : Return ToggleFormSlot01
            Case 2 : Return ToggleFormSlot02
            Case 3 : Return ToggleFormSlot03
            Case 4 : Return ToggleFormSlot04
            Case 5 : Return ToggleFormSlot05
            Case 6 : Return ToggleFormSlot06
            Case 7 : Return ToggleFormSlot07
            Case 8 : Return ToggleFormSlot08
            Case 9 : Return ToggleFormSlot09
            Case 10 : Return ToggleFormSlot10
            Case 11 : Return ToggleFormSlot11
            Case 12 : Return ToggleFormSlot12
            Case 13 : Return ToggleFormSlot13
            Case 14 : Return ToggleFormSlot14
            Case 15 : Return ToggleFormSlot15
            Case 16 : Return ToggleFormSlot16
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' n must be between 1 and 16 so that both the form lookup and the FrameCoordinates index are
    ''' valid.
    ''' </summary>
    Public Sub MoveMacroFrame(n As Integer)
        'マウスフォームを座標格納位置に移動（表示は呼び出し側）
        With oZzc_Mfx(n)
            .Left = FrameCoordinates(n).nCooX
            .Top = FrameCoordinates(n).nCooY
        End With
    End Sub

    ''' <summary>
    ''' Only frames that are currently visible are passed to LaunchTool with False, so hidden frames
    ''' are left alone.
    ''' </summary>
    Public Sub CloseMacroFrames()
        'マウスフォーム 全非表示（再利用するため閉じない）
        For n As Integer = 1 To 16
            If oZzc_Mfx(n).Visible Then LaunchTool("mfx", n, False)
        Next n
    End Sub

    ''' <summary>
    ''' Index 1, and any value outside 2 to 9, falls through to yellow, so an unset or unexpected
    ''' setting still yields a colour.
    ''' </summary>
    Public Function GetMacroFrameBackColor(idx As Integer) As Color
        'マウスフォーム背景色（設定の並び、1から）
        Select Case idx
            Case 2 : Return Color.Aqua            '水色
            Case 3 : Return Color.LightGreen      '薄緑色
            Case 4 : Return Color.LightPink       '薄赤色
            Case 5 : Return Color.LightBlue       '薄青色
            Case 6 : Return Color.Plum            '薄紫色
            Case 7 : Return Color.Orange          '橙色
            Case 8 : Return Color.LightGray       '薄灰色
            Case 9 : Return Color.White           '白色
        End Select
        Return Color.Yellow                       '黄色
    End Function

    ''' <summary>
    ''' The setting is clamped to 1..10 before a floating division by 10. A value of 0 gives 0.1 and
    ''' 15 gives 1.0, so Opacity never reaches 0.
    ''' </summary>
    Public Sub ApplyMfxOpacity(f As Form)
        'マウスフォーム不透明度（10～100%）
        f.Opacity = Math.Min(Math.Max(o1Set.nCboOpaMfx, 1), 10) / 10
    End Sub

    Public Sub ApplyAaxOpacity(f As Form)
        'メインウインドウ不透明度（10～100%）
        f.Opacity = Math.Min(Math.Max(o1Set.nCboOpaAax, 1), 10) / 10
    End Sub

#End Region

#Region "クリック実行"

    ''' <summary>
    ''' Maps a list index to seconds. Examples: 5 gives 0.005, 12 gives 0.03, 20 gives 0.2, and 29
    ''' gives 1.25 from the table. Indexes of 0 or less, and 41 or more, give 0.
    ''' </summary>
    Public Function sZzc_Wait(idx As Integer) As Single
        '待機時間（秒）　設定の並び：0.001～0.009、0.01～0.09、0.1～0.9、1.0～9.0、なし
        Select Case idx
            ' The product is computed in Double and then narrowed to Single, so small values such
            ' as 0.003 carry Single rounding.
            Case 1 To 9 : Return CSng(idx * 0.001)
            Case 10 To 18 : Return CSng((idx - 9) * 0.01)
            Case 19 To 27 : Return CSng((idx - 18) * 0.1)
            Case 28 To 40
                ' The table has thirteen entries for indexes 28 to 40, and subtracting 28 maps
                ' index 28 to element 0.
                Dim aSec() As Single = {1.0!, 1.25!, 1.5!, 1.75!, 2.0!, 2.5!, 3.0!, 4.0!, 5.0!, 6.0!, 7.0!, 8.0!, 9.0!}
                Return aSec(idx - 28)
        End Select
        Return 0                                  'なし
    End Function

    ''' <summary>
    ''' Random.Next excludes its upper bound, hence the + 1, so the X range runs from nCooX - 1 -
    ''' left to nCooX - 1 + right inclusive. Example: left 3, right 5 and nCooX 100 give an X
    ''' between 96 and 104.
    ''' </summary>
    Public Sub aZzc_RndPos(nCooX As Integer, nCooY As Integer)
        'フォームからのランダム座標をもとめてカーソル座標に設定
        With o1Set
            Dim nX As Integer = nCooX - 1 + o2Rnd.Next(-nZzc_Rng(.nRndLft), nZzc_Rng(.nRndRit) + 1)
            Dim nY As Integer = nCooY - 1 + o2Rnd.Next(-nZzc_Rng(.nRndTop), nZzc_Rng(.nRndBtm) + 1)
            Cursor.Position = New Point(nX, nY)
        End With
    End Sub

    ''' <summary>
    ''' Clamps a margin to 0..z1UltRnd. Negative settings act as 0, and large ones are capped at
    ''' z1UltRnd.
    ''' </summary>
    Private Function nZzc_Rng(n As Integer) As Integer
        Return Math.Min(Math.Max(n, 0), z1UltRnd)
    End Function

    ''' <summary>
    ''' Example: idxAdj 2, idxCurveX 6 and idxCurveY 1 give nAdjTmeS 6, nCurveX 2 and nCurveY -3.
    ''' Any out-of-range index acts as the neutral 4.
    ''' </summary>
    Public Sub aZzc_MveGet(idxAdj As Integer, idxCurveX As Integer, idxCurveY As Integer,
                           ByRef nAdjTmeS As Integer, ByRef nCurveX As Integer, ByRef nCurveY As Integer)
        'カーソル移動設定（1～7、4：標準／クセなし）→ 経由の多さ、クセ（X：上下、Y：左右）
        nAdjTmeS = 8 - nZzc_Idx7(idxAdj)              '7（低速）～1（高速）
        nCurveX = nZzc_Idx7(idxCurveX) - 4            '上－ 下＋
        nCurveY = nZzc_Idx7(idxCurveY) - 4            '左－ 右＋
    End Sub

    ''' <summary>
    ''' Or evaluates both tests. Any index outside 1..7, including 0 for an unset value, becomes the
    ''' middle value 4.
    ''' </summary>
    Private Function nZzc_Idx7(idx As Integer) As Integer
        If idx < 1 Or idx > 7 Then Return 4
        Return idx
    End Function

    ''' <summary>
    ''' The step count is the straight-line distance times nAdjTmeS divided by 80, clamped to
    ''' 1..100. Example: a move from (0,0) to (300,400) is 500 pixels, and with nAdjTmeS 4 that
    ''' gives 25 steps. A 10-pixel move with nAdjTmeS 1 gives 0.125, which is raised to 1.
    ''' </summary>
    Public Function ComputeMoveDuration(nAdjTmeS As Integer, nCooX As Integer, nCooY As Integer,
                                        nOldX As Integer, nOldY As Integer) As Integer
        '移動の段数（1段 約5ミリ秒）：距離と経由の多さに比例、1～100
        Dim jDst As Double = Math.Sqrt(CDbl(nCooX - nOldX) ^ 2 + CDbl(nCooY - nOldY) ^ 2)
        ' The lower bound of 1 keeps the divisions in SmoothMoveCursor from dividing by zero.
        Return CInt(Math.Min(Math.Max(jDst * nAdjTmeS / 80, 1), 100))
    End Function

    ''' <summary>
    ''' Blocks the calling thread for about (steps - 1) × 5 ms, up to roughly half a second. The
    ''' curve offsets are added during the first half of the steps and removed during the second
    ''' half.
    ''' </summary>
    Public Sub SmoothMoveCursor(nCooX As Integer, nCooY As Integer, nPrvX As Integer, nPrvY As Integer)
        '前回位置から目的座標へ、クセ付きで移動（前回 0,0 は直接）
        Dim nAdjTmeS, nCurveX, nCurveY As Integer
        With o1Set
            aZzc_MveGet(.nCboMveAdjTme, .nCboMveCurveX, .nCboMveCurveY, nAdjTmeS, nCurveX, nCurveY)
        End With
        ' A previous point of (0,0) means no known start, so the cursor jumps straight to the
        ' target.
        If Not (nPrvX = 0 And nPrvY = 0) Then
            Dim nMveTme As Integer = ComputeMoveDuration(nAdjTmeS, nCooX, nCooY, nPrvX, nPrvY)
            ' Each step is rounded to whole pixels, so the path can drift off the straight line.
            ' The final assignment after the loop puts the cursor exactly on the target.
            Dim nAddX As Integer = CInt((nCooX - nPrvX) / nMveTme)
            Dim nAddY As Integer = CInt((nCooY - nPrvY) / nMveTme)
            ' The loop runs steps - 1 times because the last step is the direct set after it. With
            ' a single step, no intermediate points are drawn.
            For ii As Integer = 1 To nMveTme - 1
                nPrvX += nAddX
                nPrvY += nAddY
                ' With an odd step count the offsets cancel: 5 steps run the loop 4 times, adding
                ' on 1 and 2 and removing on 3 and 4. With an even count one offset remains: 6
                ' steps add on 1 to 3 and remove on 4 and 5. The final jump absorbs that leftover.
                If ii <= nMveTme \ 2 Then           '前半はクセを加え、後半で戻す
                    ' nCurveY shifts X and nCurveX shifts Y, which matches the settings' use of X
                    ' for up/down and Y for left/right.
                    nPrvX += nCurveY
                    nPrvY += nCurveX
                Else
                    nPrvX -= nCurveY
                    nPrvY -= nCurveX
                End If
                Cursor.Position = New Point(nPrvX, nPrvY)
                Threading.Thread.Sleep(5)
            Next ii
        End If
        Cursor.Position = New Point(nCooX, nCooY)
    End Sub

    ''' <summary>
    ''' Called once per timer tick, and the shared counter only decreases here.
    ''' </summary>
    Public Sub aZzc_CntDwn(f As Form, tmr As Timer, lbl As Label)
        '無料版 使用時間カウントダウン（1秒ごと）
        FreeTimeLimit -= 1
        lbl.Text = "使用時間：あと " & FreeTimeLimit.ToString & " 秒"
        ' The timer is disabled before the blocking dialog so no further ticks arrive. FlowCommand
        ' is then set to abt before the form is closed.
        If FreeTimeLimit <= 0 Then
            tmr.Enabled = False
            q0Msg = "無料版の使用時間（" & FreeTimeSeconds.ToString & "秒）が終了しましたので、終了します。" & vbCrLf &
                    "（有料版は、無制限となります）"
            q0Ttl = "■ 無料版 使用時間終了 ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
            FlowCommand = "abt"
            f.Close()
        End If
    End Sub

#End Region

#Region "画面共通"

    ''' <summary>
    ''' The screen name comes first in the title, followed by a full-width space and the application
    ''' name.
    ''' </summary>
    Public Sub ApplyFormStyle(f As Form, st As ToolStripStatusLabel, qTtl As String, qMsg As String)
        'タイトル・背景色・ステータス
        f.Text = qTtl & "　" & z1AppNme
        f.BackColor = MainModule.BackColor
        st.Text = qMsg
    End Sub

    ''' <summary>
    ''' Colours the first nHdrRows column-header rows across every column, and the first nHdrCols
    ''' row-header columns down every row. Passing 0 for either count leaves that header type
    ''' untouched.
    ''' </summary>
    Public Sub ApplySpreadColors(s As FarPoint.Win.Spread.FpSpread, nHdrRows As Integer, nHdrCols As Integer)
        '表の背景・見出しの色（見出し行数、見出し列数）
        s.BackColor = MainModule.BackColor
        With s.ActiveSheet
            For nR As Integer = 0 To nHdrRows - 1
                For nC As Integer = 0 To .ColumnCount - 1
                    .ColumnHeader.Cells.Get(nR, nC).BackColor = MainModule.BackColor
                    .ColumnHeader.Cells.Get(nR, nC).ForeColor = MainModule.ForeColor
                Next nC
            Next nR
            For nC As Integer = 0 To nHdrCols - 1
                For nR As Integer = 0 To .RowCount - 1
                    .RowHeader.Cells.Get(nR, nC).BackColor = MainModule.BackColor
                    .RowHeader.Cells.Get(nR, nC).ForeColor = MainModule.ForeColor
                Next nR
            Next nC
        End With
    End Sub

    ''' <summary>
    ''' The topic name has .htm appended, so callers pass it without an extension.
    ''' </summary>
    Public Sub ShowTopicHelp(f As Form, qTpc As String)
        'ヘルプ（mcb6.chm の該当トピック）
        Dim qHlp As String = q_AppPth(True) & HelpFile
        Try
            ' A missing file is turned into an exception so that it shows the same message,
            ' including the path, as any other ShowHelp failure.
            If Not IO.File.Exists(qHlp) Then Throw New IO.FileNotFoundException(qHlp)
            Help.ShowHelp(f, qHlp, HelpNavigator.Topic, qTpc & ".htm")
        Catch ex As Exception
            q0Msg = "ヘルプを表示できませんでした。" & vbCrLf & vbCrLf & qHlp
            q0Ttl = "■ ヘルプ ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
        End Try
    End Sub

    Public Sub OpenAppFolder(f As Form, nKnd As Integer)
        'ソフトのフォルダーを開く
        Dim qFol As String = q_AppPth(True)
        Try
            ' Starting a folder path hands it to the shell, which opens it in a window. Any
            ' failure shows the folder path instead.
            System.Diagnostics.Process.Start(qFol)
        Catch ex As Exception
            q0Msg = "フォルダーを開けませんでした。" & vbCrLf & vbCrLf & qFol
            q0Ttl = "■ フォルダー ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 30, True)
        End Try
    End Sub

    Public Sub LaunchClickTest()
        LaunchTool("ExeClk")
    End Sub

    Public Sub LaunchTimeSync()
        LaunchTool("ExeTme")
    End Sub

    ''' <summary>
    ''' Returns True only after the user confirms and every matching file has been deleted. Only
    ''' files in the data folder whose names start with FileHeader are removed.
    ''' </summary>
    Public Function ResetEnvironment() As Boolean
        'データファイル（設定・キー・パターン）を削除（ライセンス・使用回数は残す）
        ResetEnvironment = False
        q0Msg = "設定・キー定義・パターンのデータをすべて削除し、初期状態に戻します。" & vbCrLf & vbCrLf &
                "よろしいですか？"
        q0Ttl = "■ リセット ■"
        ' Any answer other than 1 cancels and returns False before anything is touched.
        If ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 30, False) <> 1 Then Exit Function
        Try
            If IO.Directory.Exists(o0App.qFolDatE) Then
                For Each qFil As String In IO.Directory.GetFiles(o0App.qFolDatE, FileHeader & "*")
                    IO.File.Delete(qFil)
                Next
            End If
        Catch ex As Exception
            ' Files deleted before the error stay deleted, and False is returned after the report.
            q0Msg = "リセットで、エラーが発生しました。" & vbCrLf & vbCrLf & ex.Message
            q0Ttl = "■ リセット エラー ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 30, True)
            Exit Function
        End Try
        q0Msg = "リセットしました。" & vbCrLf & vbCrLf & "終了しますので、もう一度起動してください。"
        q0Ttl = "■ リセット ■"
        MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)
        ResetEnvironment = True
    End Function

#End Region

#Region "弊社サイト"

    ''' <summary>
    ''' Returns False when the user declines or the launch fails. The failure message shows the
    ''' final address so it can be opened by hand.
    ''' </summary>
    Public Function OpenSiteInBrowser(bConfirm As Boolean, qUrl As String) As Boolean
        'ブラウザーでページを表示
        OpenSiteInBrowser = False
        If bConfirm Then
            q0Msg = "ブラウザーを起動して、ページを表示します。" & vbCrLf & vbCrLf & qUrl & vbCrLf & vbCrLf &
                    "よろしいですか？"
            q0Ttl = "■ ブラウザー起動 ■"
            If ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 30, True) <> 1 Then Exit Function
        End If
        ' The address passes through qSky_Url, so when the site override is set the browser opens
        ' the local file copy.
        Dim qAdr As String = CloudService.qSky_Url(qUrl)
        Try
            System.Diagnostics.Process.Start(qAdr)
            OpenSiteInBrowser = True
        Catch ex As Exception
            q0Msg = "ブラウザーを起動できませんでした。次のページを開いてください。" & vbCrLf & vbCrLf & qAdr
            q0Ttl = "■ ブラウザー起動 ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 30, True)
        End Try
    End Function

    ''' <summary>
    ''' Shows the label only if the download succeeds and the first line is non-blank. A from= line
    ''' in the future, or a to= line in the past, hides it. Dates are parsed with the invariant
    ''' culture, and lines that fail to parse are ignored.
    ''' </summary>
    Public Sub ShowMaintenanceNotice(lbl As Label, tmr As Timer)
        'メンテナンス中表示（1行目：表示文、from=／to=：期間）　無し・空・エラー：非表示
        Dim qTxt As String = ""
        Dim nErr As Integer = 0
        Dim qErr As String = ""
        Dim bMnt As Boolean = False
        ' The timer is enabled whether or not a notice ends up shown.
        tmr.Enabled = True
        If CloudService.bSky_GetTxt(CloudService.o0Sky.qUrlRot & MaintenanceFile, qTxt, nErr, qErr) Then
            Dim aLin() As String = qTxt.Split(New String() {vbCrLf}, StringSplitOptions.None)
            If aLin(0).Trim <> "" Then
                bMnt = True
                lbl.Text = aLin(0).Trim
                For Each qLin As String In aLin
                    Dim dDte As Date
                    ' Each from= and to= line is checked on its own, so any one of them can hide
                    ' the notice, and no later line turns it back on.
                    If qLin.StartsWith("from=") AndAlso Date.TryParse(qLin.Substring(5), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dDte) AndAlso Now < dDte Then bMnt = False
                    If qLin.StartsWith("to=") AndAlso Date.TryParse(qLin.Substring(3), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dDte) AndAlso Now > dDte Then bMnt = False
                Next
            End If
        End If
        lbl.Visible = bMnt
    End Sub

    ''' <summary>
    ''' qInf is assigned only on success. On failure it keeps the caller's value.
    ''' </summary>
    Public Function bZzc_GetInf(ByRef qInf As String) As Boolean
        'お知らせ取得
        Dim qTxt As String = ""
        Dim nErr As Integer = 0
        Dim qErr As String = ""
        If Not CloudService.bSky_GetTxt(CloudService.o0Sky.qUrlRot & InfoFile, qTxt, nErr, qErr) Then Return False
        qInf = qTxt
        Return True
    End Function

    ''' <summary>
    ''' Returns the first line whose first ten characters parse as yyyy/MM/dd, trimmed. Text after
    ''' those ten characters is not validated. Returns False when the download fails or no line
    ''' matches.
    ''' </summary>
    Public Function bZzc_GetNew(ByRef qNew As String) As Boolean
        'お知らせ一番上の日時（"yyyy/MM/dd HH:mm" の行）
        Dim qTxt As String = ""
        Dim dDte As Date
        If Not bZzc_GetInf(qTxt) Then Return False
        For Each qLin As String In qTxt.Split(New String() {vbCrLf}, StringSplitOptions.None)
            If qLin.Length >= 10 AndAlso Date.TryParseExact(qLin.Substring(0, 10), "yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dDte) Then
                qNew = qLin.Trim
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub ForceUpdate(f As Form)
        '最新版への強制更新
        q0Msg = "公開中の最新版に更新します。" & vbCrLf & vbCrLf & "よろしいですか？"
        q0Ttl = "■ 最新版に更新 ■"
        If ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 30, False) <> 1 Then Exit Sub
        ' On success, FlowCommand becomes end and the form closes, so whatever reads FlowCommand
        ' decides the next step.
        If VersionChecker.b_Upx3(UpdateFolderUrl, UpdateFileName, "", "mcb6.exe", z1AppNme, "", True) Then
            FlowCommand = "end"
            f.Close()
        Else
            q0Msg = "更新できませんでした。" & vbCrLf & vbCrLf & "（公開中の更新が無いか、弊社サーバーに接続できません）"
            q0Ttl = "■ 最新版に更新 ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
        End If
    End Sub

#End Region

End Module
