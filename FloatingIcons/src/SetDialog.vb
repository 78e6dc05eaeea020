' Implements a settings dialog whose values live in PatternPersistence.o1Set: a general grid of
' five combo indices and three grids of pattern names. Load hides the form and builds the grids,
' Shown fills them from o1Set, and a save copies them back through aSet_SetDat before
' PatternPersistence.TrySave. The shared flag CommonUtil.b0Evt is switched off while code fills
' the grids, so the Change and data-model handlers set the dirty flag b2Chg only for user edits.
' FormClosing reads b2Chg to offer a save, and the three name grids can also be imported from or
' exported to a three-line text file.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Public Class SetDialog

    ''' <summary>
    ''' Title and status message handed to ClickHelpers.ApplyFormStyle in aSet_Prp.
    ''' </summary>
    Private Const z2FrmTtl As String = "設定"
    Private Const z2FrmMsg As String = "　設定値を設定・保存できます。"
    ''' <summary>
    ''' Data models of XssAas1, XssAar1 and XssAap1 (in that order), captured in Load so their
    ''' Changed events can be handled by the oDataModelN_Changed methods at the bottom.
    ''' </summary>
    Private WithEvents oDataModel1 As DefaultSheetDataModel '変更通知用
    Private WithEvents oDataModel2 As DefaultSheetDataModel '変更通知用
    Private WithEvents oDataModel3 As DefaultSheetDataModel '変更通知用
    ''' <summary>
    ''' Dirty flag: set by the change handlers only while b0Evt is True, and cleared after a
    ''' successful save or when a close goes ahead; FormClosing reads it.
    ''' </summary>
    Private b2Chg As Boolean = False

    ''' <summary>
    ''' フォームクロース時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub set1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Focus()
        ' n_UnloadCnf gets the dirty flag; a result of -1 saves before closing, 0 keeps the form
        ' open, and any other result closes without saving.
        Select Case ErrorDialog.n_UnloadCnf(b2Chg, "保存")
            ' If the save fails the close is cancelled, so the unsaved edits stay on screen.
            Case -1 : If bSet_Sve() = False Then e.Cancel = True : Exit Sub
            Case 0 : e.Cancel = True : Exit Sub
        End Select
        b2Chg = False
    End Sub

    Private Sub set1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Event handling stays off while the grids are filled, so loading values into them does
        ' not mark the dialog as changed.
        CommonUtil.b0Evt = False
        ' The models are taken before aSet_Prp formats the grids, so later row and value changes
        ' reach the Changed handlers.
        oDataModel1 = XssAas1.ActiveSheet.Models.Data
        oDataModel2 = XssAar1.ActiveSheet.Models.Data
        oDataModel3 = XssAap1.ActiveSheet.Models.Data
        ' The form stays hidden while aSet_Prp and aSet_Fre set it up; it is centred and focused
        ' in Shown.
        CommonUtil.a_FrmHid(Me, True) '一旦非表示 「通常動作」
        Call aSet_Prp() 'プロパティ設定
        Call aSet_Fre()
    End Sub

    Private Sub set1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Values are loaded only once the form is shown; aSet_SetCon and aSet_Pay each turn b0Evt
        ' off and on again, and b0Evt is set True once more at the end so user edits from here on
        ' mark the form dirty.
        Call aSet_SetCon()
        Call aSet_Pay()
        CommonUtil.a_FrmCtr(Me, False) '画面中央化 「通常動作」
        Me.TabSet1.Focus() '「通常動作」
        Me.Cursor = Cursors.Default
        CommonUtil.b0Evt = True
    End Sub

    ''' <summary>
    ''' クリック：ユーザーサイト／修正版／最新版情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnSitU_Click(sender As Object, e As EventArgs) Handles BtnSitU.Click
        ' Returns of the OpenSiteInBrowser calls go into the shared b0Dmy and are not read here.
        CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(True, z1UrlUpd)
    End Sub

    ''' <summary>
    ''' クリック：ユーザーサイト
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnSitW_Click(sender As Object, e As EventArgs) Handles BtnSitW.Click
        CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(True, z1UrlTop)
    End Sub

    ''' <summary>
    ''' クリック：ユーザーサイト／マルチクリック番６
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnSitM_Click(sender As Object, e As EventArgs) Handles BtnSitM.Click
        CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(True, ProductUrl)
    End Sub

    ''' <summary>
    ''' クリック：ユーザーサイト／お問い合わせ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnSitQ_Click(sender As Object, e As EventArgs) Handles BtnSitQ.Click
        CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(True, QuestionUrl)
    End Sub

    ''' <summary>
    ''' クリック：有料サービスお問い合わせ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnPay1_Click(sender As Object, e As EventArgs) Handles BtnPay1.Click
        ' Opens the same QuestionUrl as BtnSitQ.
        CommonUtil.b0Dmy = ClickHelpers.OpenSiteInBrowser(True, QuestionUrl)
    End Sub

    ''' <summary>
    ''' クリック：閉じる
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnClo1_Click(sender As Object, e As EventArgs) Handles BtnClo1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' クリック：保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnSve1_Click(sender As Object, e As EventArgs) Handles BtnSve1.Click
        ' The Boolean result is ignored here; bSet_Sve itself clears b2Chg and shows the message
        ' on success.
        CommonUtil.b0Dmy = bSet_Sve()
    End Sub

    ''' <summary>
    ''' クリック：ヘルプ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnHlp1_Click(sender As Object, e As EventArgs) Handles BtnHlp1.Click
        ClickHelpers.ShowTopicHelp(Me, "set1")
    End Sub

    ''' <summary>
    ''' クリック：バージョン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnVer1_Click(sender As Object, e As EventArgs) Handles BtnVer1.Click
        ToolLauncher.LaunchTool("ver1", 0, False)
    End Sub

    ''' <summary>
    ''' トラックバーによる不透明度コントロール
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TrkSet1_ValueChanged(sender As Object, e As EventArgs) Handles TrkSet1.ValueChanged
        ' Track value maps to opacity in tenths: 10 gives 1.0 (fully opaque), 5 gives 0.5;
        ' aSet_SetCon starts it at 10.
        Me.Opacity = Me.TrkSet1.Value / 10
    End Sub

    Private Sub XssGen1_Change(sender As Object, e As ChangeEventArgs) Handles XssGen1.Change
        ' Cell edits count as changes only after loading has turned b0Evt back on.
        If CommonUtil.b0Evt Then b2Chg = True
    End Sub

    Private Sub XssGen1_EditModeOff(sender As Object, e As EventArgs) Handles XssGen1.EditModeOff
        ' The KeyDown handler is attached when editing starts and removed when it ends, so each
        ' editing session has it hooked once on the editor control in use.
        RemoveHandler XssGen1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    Private Sub XssGen1_EditModeOn(sender As Object, e As EventArgs) Handles XssGen1.EditModeOn
        AddHandler XssGen1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    ''' <summary>
    ''' 編集制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XssGen1_SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs) Handles XssGen1.SubEditorOpening
        ' Sub-editors are blocked only when the active cell is a Spread TextCellType or an
        ' InputMan GcTextBoxCellType; other cell types, such as the combo cells, open theirs
        ' normally.
        With XssGen1.ActiveSheet
            If (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is TextCellType) _
                 Or (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType) Then
                e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same dirty-flag rule as XssGen1_Change.
    ''' </summary>
    Private Sub XssAap1_Change(sender As Object, e As ChangeEventArgs) Handles XssAap1.Change
        If CommonUtil.b0Evt Then b2Chg = True
    End Sub

    Private Sub XssAap1_EditModeOff(sender As Object, e As EventArgs) Handles XssAap1.EditModeOff
        ' Same attach/detach pairing of the KeyDown handler as XssGen1.
        RemoveHandler XssAap1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    Private Sub XssAap1_EditModeOn(sender As Object, e As EventArgs) Handles XssAap1.EditModeOn
        AddHandler XssAap1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    ''' <summary>
    ''' 編集制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XssAap1_SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs) Handles XssAap1.SubEditorOpening
        ' Same text-cell sub-editor block as XssGen1_SubEditorOpening.
        With XssAap1.ActiveSheet
            If (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is TextCellType) _
                 Or (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType) Then
                e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same dirty-flag rule as XssGen1_Change.
    ''' </summary>
    Private Sub XssAar1_Change(sender As Object, e As ChangeEventArgs) Handles XssAar1.Change
        If CommonUtil.b0Evt Then b2Chg = True
    End Sub

    Private Sub XssAar1_EditModeOff(sender As Object, e As EventArgs) Handles XssAar1.EditModeOff
        ' Same attach/detach pairing of the KeyDown handler as XssGen1.
        RemoveHandler XssAar1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    Private Sub XssAar1_EditModeOn(sender As Object, e As EventArgs) Handles XssAar1.EditModeOn
        AddHandler XssAar1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    ''' <summary>
    ''' 編集制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XssAar1_SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs) Handles XssAar1.SubEditorOpening
        ' Same text-cell sub-editor block as XssGen1_SubEditorOpening.
        With XssAar1.ActiveSheet
            If (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is TextCellType) _
                 Or (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType) Then
                e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same dirty-flag rule as XssGen1_Change.
    ''' </summary>
    Private Sub XssAas1_Change(sender As Object, e As ChangeEventArgs) Handles XssAas1.Change
        If CommonUtil.b0Evt Then b2Chg = True
    End Sub

    Private Sub XssAas1_EditModeOff(sender As Object, e As EventArgs) Handles XssAas1.EditModeOff
        ' Same attach/detach pairing of the KeyDown handler as XssGen1.
        RemoveHandler XssAas1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    Private Sub XssAas1_EditModeOn(sender As Object, e As EventArgs) Handles XssAas1.EditModeOn
        AddHandler XssAas1.EditingControl.KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn '----<イベント>--
    End Sub

    ''' <summary>
    ''' 編集制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XssAas1_SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs) Handles XssAas1.SubEditorOpening
        ' Same text-cell sub-editor block as XssGen1_SubEditorOpening.
        With XssAas1.ActiveSheet
            If (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is TextCellType) _
                 Or (TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType) Then
                e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' 無料サービスアイテム設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub aSet_Fre()
        ' With nKndPaid equal to 1 PicFre1 is left as designed; any other value makes it visible.
        Select Case CommonUtil.o0App.nKndPaid
            Case 1
            Case Else : PicFre1.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' 有料サービス設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub aSet_Pay()
        ' Flags are turned off while the controls are set and back on at the end.
        CommonUtil.b0Evt = False
        ' The label only changes when IsP10 is True; otherwise it keeps its designer text and
        ' state.
        If ClickHelpers.ActiveFunctions.IsP10 Then
            With LblP101
                .Text = "10パターン拡張オン"
                .BackColor = Color.PaleGreen
                .Enabled = True
            End With
        End If
        ' Each button is enabled only when its matching ActiveFunctions flag is True.
        BtnRnd1.Enabled = ClickHelpers.ActiveFunctions.bRnd
        BtnKye1.Enabled = ClickHelpers.ActiveFunctions.IsKeyEnabled
        BtnMve1.Enabled = ClickHelpers.ActiveFunctions.IsMoveEnabled
        CommonUtil.b0Evt = True
    End Sub

    ''' <summary>
    ''' クリック：カーソル移動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnMve1_Click(sender As Object, e As EventArgs) Handles BtnMve1.Click
        Call aSetMve()
    End Sub

    Private Sub aSetMve()
        Const sNotPaid As String = "お客様は カーソル移動の有料サービスをご購入いただいておりませんが、カーソル移動テストはできます。" & vbCrLf & vbCrLf &
                                   "カーソル移動テストをしますか？"
        Const sTtl As String = "■ カーソル移動 ■"
        ' Without IsMoveEnabled the user must confirm a test run; only a response of 1 continues to the
        ' launch.
        If ClickHelpers.ActiveFunctions.IsMoveEnabled = False Then
            CommonUtil.q0Msg = sNotPaid
            CommonUtil.q0Ttl = sTtl
            ' n_MsgBox style 2 asks a question; any answer other than 1 cancels the launch.
            If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) <> 1 Then Exit Sub
        End If
        ToolLauncher.LaunchTool("mve1", 0, False)
    End Sub

    ''' <summary>
    ''' クリック：キー押下イベント実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnKye1_Click(sender As Object, e As EventArgs) Handles BtnKye1.Click
        ToolLauncher.LaunchTool("kye1", 0, False)
        ' Key data is reloaded through ClickHelpers after the kye1 tool is launched.
        ClickHelpers.LoadKeyArray()
    End Sub

    ''' <summary>
    ''' クリック：パターン名インポート
    ''' </summary>
    Private Sub BtnInp1_Click(sender As Object, e As EventArgs) Handles BtnInp1.Click
        aSet_PtnInp()
    End Sub

    ''' <summary>
    ''' PtnInp パターン名インポート処理
    ''' </summary>
    Private Sub aSet_PtnInp()
        ' Start folder for the open-file dialog: the Personal special folder, passed through
        ' q_AddYen.
        Dim qPath As String = CommonUtil.q_AddYen(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal))
        Dim qFlNm As String
        Dim qTxt As String
        Dim nRow As Integer
        Dim nFlNo As Integer
        Dim qMsg As String
        ' Indexes 1 to 3 hold one line each for the three name grids; index 0 and 4 are not read
        ' here.
        Dim qClp(4) As String '1から始まる
        Const sTtl As String = "■ パターン名インポート ■"

        CommonUtil.q0Msg = "外部ファイルから パターン名を インポート（データ入力）します。" & vbCrLf & vbCrLf &
                      "実行しますか？"
        CommonUtil.q0Ttl = sTtl
        ' Import runs only if the user answers 1 to the confirmation and then picks a file.
        If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) <> 1 Then Exit Sub
        If CommonUtil.b_DiaFilOpn(11, qPath, "", qFlNm, False, "") = False Then Exit Sub

        ' The read is retried until b_FilDioI succeeds; if b_ErrRetry returns False the import is
        ' abandoned and no grid is touched.
        Do
            If CommonUtil.b_FilDioI(qFlNm, qTxt, nFlNo, qMsg) Then Exit Do
            If ErrorDialog.b_ErrRetry(nFlNo, "ファイルエラー", qMsg) = False Then Exit Sub
        Loop
        ' Splits the file text into rows: nRow gets the row count and qClp(1..) the rows.
        CommonUtil.a_ClpAryRow(qTxt, nRow, qClp)

        ' Only the first three rows are used: row 1 fills XssAas1, row 2 XssAar1, row 3 XssAap1. A
        ' two-row file leaves XssAap1 as it was, and a fifth row is ignored.
        For ii = 1 To nRow
            If ii > 3 Then Exit For
            Select Case ii
                ' q_ClpCrlfTab mode 2 is used wherever stored single-line text goes into a grid,
                ' and mode 1 wherever grid text is stored; rows 1 to the grid's limit in column 1
                ' are filled.
                Case 1 : SpreadHelper.aXss_SetClp(XssAas1, 1, 1, 1, AasPatternLimit, CommonUtil.q_ClpCrlfTab(2, qClp(1)), False, True)
                Case 2 : SpreadHelper.aXss_SetClp(XssAar1, 1, 1, 1, AarPatternLimit, CommonUtil.q_ClpCrlfTab(2, qClp(2)), False, True)
                Case 3 : SpreadHelper.aXss_SetClp(XssAap1, 1, 1, 1, AapPatternLimit, CommonUtil.q_ClpCrlfTab(2, qClp(3)), False, True)
            End Select
        Next ii
        CommonUtil.q0Msg = "インポート（データ入力）しました。"
        CommonUtil.q0Ttl = sTtl
        CommonUtil.n0Dmy = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 10, True)
    End Sub

    ''' <summary>
    ''' クリック：パターン名エクスポート
    ''' </summary>
    Private Sub BtnExp1_Click(sender As Object, e As EventArgs) Handles BtnExp1.Click
        aSet_PtnExp()
    End Sub

    ''' <summary>
    ''' PtnExp パターン名エクスポート処理
    ''' </summary>
    Private Sub aSet_PtnExp()
        ' Default file name offered in the save dialog; the Personal folder is the start folder.
        Dim qFlNm As String = "パターン名.txt"
        Dim qPath As String = CommonUtil.q_AddYen(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal))
        Dim qFlPth As String
        Dim qTxt As String
        Dim nFlNo As Integer
        Dim qMsg As String
        Dim qClp(4) As String '1から始まる
        Const sTtl As String = "■ パターン名エクスポート ■"

        CommonUtil.q0Msg = "すべてのパターン名を エクスポート（ファイル出力）します。" & vbCrLf & vbCrLf &
                      "実行しますか？"
        CommonUtil.q0Ttl = sTtl
        If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) <> 1 Then Exit Sub
        ' qFlPth receives the full path chosen, used for both the write and the final message.
        If CommonUtil.b_DiaFilSve(11, qPath, qFlNm, qFlPth, "") = False Then Exit Sub

        ' Each grid's rows 1 to its limit are read and turned into a single line with mode 1, so
        ' the file has exactly three lines in the same order that aSet_PtnInp reads.
        qClp(1) = CommonUtil.q_ClpCrlfTab(1, SpreadHelper.qXss_GetClp(XssAas1, 1, 1, 1, AasPatternLimit, False))
        qClp(2) = CommonUtil.q_ClpCrlfTab(1, SpreadHelper.qXss_GetClp(XssAar1, 1, 1, 1, AarPatternLimit, False))
        qClp(3) = CommonUtil.q_ClpCrlfTab(1, SpreadHelper.qXss_GetClp(XssAap1, 1, 1, 1, AapPatternLimit, False))
        qTxt = qClp(1) + vbCrLf + qClp(2) + vbCrLf + qClp(3)
        ' Same retry loop as the import: repeat the write until it succeeds or the user declines.
        Do
            If CommonUtil.b_FilDioO(qFlPth, qTxt, nFlNo, qMsg) Then Exit Do
            If ErrorDialog.b_ErrRetry(nFlNo, "ファイルエラー", qMsg) = False Then Exit Sub
        Loop
        CommonUtil.q0Msg = "エクスポート（ファイル出力）しました。" & vbCrLf & vbCrLf &
                      "出力ファイル名： 「" & qFlPth & "」"
        CommonUtil.q0Ttl = sTtl
        CommonUtil.n0Dmy = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 10, True)
    End Sub

    ''' <summary>
    ''' クリック：ランダム設定
    ''' </summary>
    Private Sub BtnRnd1_Click(sender As Object, e As EventArgs) Handles BtnRnd1.Click
        ToolLauncher.LaunchTool("rnd1", 0, False)
    End Sub

    ''' <summary>
    ''' 設定値ロード＆表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub aSet_SetCon()
        ' Off while the values are loaded, and back on at the end.
        CommonUtil.b0Evt = False
        ' Layout is suspended while the five combo cells in row 1 of XssGen1 are set.
        XssGen1.SuspendLayout()
        With PatternPersistence.o1Set
            ' Columns 1 to 5 of row 1 are the combo cells formatted in aSet_Prp; aSet_SetDat reads
            ' back the same cells into the same o1Set fields.
            SpreadHelper.aXss_SetCboIdx(XssGen1, 1, 1, .nCboOpaAax)
            SpreadHelper.aXss_SetCboIdx(XssGen1, 1, 2, .nCboOpaMfx)
            SpreadHelper.aXss_SetCboIdx(XssGen1, 1, 3, .nCboMfxBak)
            SpreadHelper.aXss_SetCboIdx(XssGen1, 1, 4, .nCboWaitClk)
            SpreadHelper.aXss_SetCboIdx(XssGen1, 1, 5, .nCboWaitNxt)
        End With
        XssGen1.ResumeLayout()
        With PatternPersistence.o1Set
            ' Stored single-line names are converted with mode 2 and pasted from row 1 up to each
            ' grid's pattern limit.
            SpreadHelper.aXss_SetClp(XssAas1, 1, 1, 1, AasPatternLimit, CommonUtil.q_ClpCrlfTab(2, .ClipPatternAas), False, True)
            SpreadHelper.aXss_SetClp(XssAar1, 1, 1, 1, AarPatternLimit, CommonUtil.q_ClpCrlfTab(2, .ClipPatternAar), False, True)
            SpreadHelper.aXss_SetClp(XssAap1, 1, 1, 1, AapPatternLimit, CommonUtil.q_ClpCrlfTab(2, .ClipPatternAap), False, True)
        End With
        ' The opacity track starts at 10 on each load, so the form opens fully opaque.
        Me.TrkSet1.Value = 10
        CommonUtil.b0Evt = True
    End Sub

    ''' <summary>
    ''' Mirror of aSet_SetCon: copies the same five combo cells and three grids back into o1Set,
    ''' using mode 1 for the name text; bSet_Sve calls it before TrySave.
    ''' </summary>
    Private Sub aSet_SetDat()
        With PatternPersistence.o1Set
            .nCboOpaAax = SpreadHelper.nXss_GetCboIdx(XssGen1, 1, 1)
            .nCboOpaMfx = SpreadHelper.nXss_GetCboIdx(XssGen1, 1, 2)
            .nCboMfxBak = SpreadHelper.nXss_GetCboIdx(XssGen1, 1, 3)
            .nCboWaitClk = SpreadHelper.nXss_GetCboIdx(XssGen1, 1, 4)
            .nCboWaitNxt = SpreadHelper.nXss_GetCboIdx(XssGen1, 1, 5)
            .ClipPatternAas = CommonUtil.q_ClpCrlfTab(1, SpreadHelper.qXss_GetClp(XssAas1, 1, 1, 1, AasPatternLimit, False))
            .ClipPatternAar = CommonUtil.q_ClpCrlfTab(1, SpreadHelper.qXss_GetClp(XssAar1, 1, 1, 1, AarPatternLimit, False))
            .ClipPatternAap = CommonUtil.q_ClpCrlfTab(1, SpreadHelper.qXss_GetClp(XssAap1, 1, 1, 1, AapPatternLimit, False))
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when TrySave succeeds; on failure b2Chg is kept and False is returned,
    ''' which makes FormClosing cancel the close.
    ''' </summary>
    Private Function bSet_Sve() As Boolean
        bSet_Sve = False
        aSet_SetDat()
        ' Grid contents are written to o1Set first, so TrySave sees the current edits.
        If PatternPersistence.TrySave("set", "", 0, "") Then
            b2Chg = False
            CommonUtil.q0Msg = "保存しました。"
            CommonUtil.q0Ttl = "■ ファイル保存 ■"
            CommonUtil.n0Dmy = ErrorDialog.n_MsgBox(1, CommonUtil.q0Msg, CommonUtil.q0Ttl, 10, True)
            bSet_Sve = True
        End If
    End Function

    ''' <summary>
    ''' フォームプロパティ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub aSet_Prp()
        Dim ii As Integer
        ClickHelpers.ApplyFormStyle(Me, StaLbl1, z2FrmTtl, z2FrmMsg) 'ステータスカラーリング など
        Call CommonUtil.a_TolTip(BtnHlp1, "表示しているウインドウのヘルプを表示します", 500, 5000) '　ツールチップ表示

        ' All five tab pages take the shared MainModule.BackColor.
        TabPageG.BackColor = MainModule.BackColor
        TabPageS.BackColor = MainModule.BackColor
        TabPageR.BackColor = MainModule.BackColor
        TabPageP.BackColor = MainModule.BackColor
        TabPageO.BackColor = MainModule.BackColor

        ' The four grids get identical initialisation and colour settings.
        SpreadHelper.aXss_Ini(XssGen1, 1, True, True, True, False, False, False, False, True, True)
        SpreadHelper.aXss_Ini(XssAas1, 1, True, True, True, False, False, False, False, True, True)
        SpreadHelper.aXss_Ini(XssAar1, 1, True, True, True, False, False, False, False, True, True)
        SpreadHelper.aXss_Ini(XssAap1, 1, True, True, True, False, False, False, False, True, True)
        ClickHelpers.ApplySpreadColors(XssGen1, 1, 1)
        ClickHelpers.ApplySpreadColors(XssAas1, 1, 1)
        ClickHelpers.ApplySpreadColors(XssAar1, 1, 1)
        ClickHelpers.ApplySpreadColors(XssAap1, 1, 1)

        XssGen1.Dock = DockStyle.Fill
        ' Row 1, columns 1 to 5 of XssGen1 become combo cells, matching the indexes read and
        ' written in aSet_SetCon and aSet_SetDat.
        For ii = 1 To 5
            SpreadHelper.aXss_FmtCbo(XssGen1, 1, ii, True)
        Next ii
        SpreadHelper.aXss_FmtLbl(XssGen1, 2, 1, True, False, Nothing)

        XssAas1.Dock = DockStyle.Fill
        ' Row count equals the pattern limit, so the range 1 to AasPatternLimit used by the paste
        ' and copy calls covers every row.
        XssAas1.ActiveSheet.RowCount() = AasPatternLimit
        SpreadHelper.aXss_FmtTxt(XssAas1, 1, -1, True, 60, False, "", False, False)
        ' Alternate row colours come from EditColorOne and EditColorTwo.
        SpreadHelper.aXss_RowAlternation(XssAas1, EditColorOne, EditColorTwo)

        XssAar1.Dock = DockStyle.Fill
        ' Same layout as XssAas1, sized to AarPatternLimit.
        XssAar1.ActiveSheet.RowCount() = AarPatternLimit
        SpreadHelper.aXss_FmtTxt(XssAar1, 1, -1, True, 60, False, "", False, False)
        SpreadHelper.aXss_RowAlternation(XssAar1, EditColorOne, EditColorTwo)

        XssAap1.Dock = DockStyle.Fill
        ' Same layout as XssAas1, sized to AapPatternLimit.
        XssAap1.ActiveSheet.RowCount() = AapPatternLimit
        SpreadHelper.aXss_FmtTxt(XssAap1, 1, -1, True, 60, False, "", False, False)
        SpreadHelper.aXss_RowAlternation(XssAap1, EditColorOne, EditColorTwo)

        ' Keeps the dialog above other windows while it is open.
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Model changes, including those that do not go through the grid's Change event, mark the form
    ''' dirty and are passed to aXss_DelCpyPst for XssAas1; both happen only while b0Evt is True.
    ''' </summary>
    Private Sub oDataModel1_Changed(sender As Object, e As SheetDataModelEventArgs) Handles oDataModel1.Changed
        If CommonUtil.b0Evt Then
            b2Chg = True
            SpreadHelper.aXss_DelCpyPst(XssAas1)
        End If
    End Sub
    ''' <summary>
    ''' Same handling as oDataModel1_Changed, for XssAar1.
    ''' </summary>
    Private Sub oDataModel2_Changed(sender As Object, e As SheetDataModelEventArgs) Handles oDataModel2.Changed
        If CommonUtil.b0Evt Then
            b2Chg = True
            SpreadHelper.aXss_DelCpyPst(XssAar1)
        End If
    End Sub
    ''' <summary>
    ''' Same handling as oDataModel1_Changed, for XssAap1.
    ''' </summary>
    Private Sub oDataModel3_Changed(sender As Object, e As SheetDataModelEventArgs) Handles oDataModel3.Changed
        If CommonUtil.b0Evt Then
            b2Chg = True
            SpreadHelper.aXss_DelCpyPst(XssAap1)
        End If
    End Sub

End Class
