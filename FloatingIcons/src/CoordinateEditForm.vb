' Shows a small spreadsheet for editing an X/Y coordinate held in ClickHelpers.CursorState. Load
' hides the form and formats the spreadsheet. Shown then fills in the current X and Y and a range
' hint, and makes the form visible again. The Enter button writes both values back, sets IsEntered
' and closes. The Esc button closes without writing anything.
Option Explicit On
Option Strict On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports GrapeCity.Win.Spread.InputMan.CellType

Public Class CoordinateEditForm
    'CoordinateEditForm: 座標修正
    '---------------------------------------------------------------------------------------------------
    '文字定数
    Const z2FrmTtl As String = "座標編集" : Const z2FrmMsg As String = "　座標を編集してください。"
    '数値定数
    Const z2NumMax As Double = 999999 : Const z2NumMin As Double = 1

    ''' <summary>
    ''' The form stays hidden until Shown has filled the cells, so the user never sees a half-set-up
    ''' grid.
    ''' </summary>
    Private Sub CoordinateEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォームの表示を隠す
        CommonUtil.a_FrmHid(Me, True)
        'プロパティの設定
        aCoo_Prp()
    End Sub
    ''' <summary>
    ''' This must run after aCoo_Prp has applied the numeric format, so the X/Y text is placed into
    ''' cells that are already formatted.
    ''' </summary>
    Private Sub CoordinateEditForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'コントロール初期設定
        aCoo_SetCon()
        'フォームの表示を再び表示
        CommonUtil.a_FrmCtr(Me, False)
        ' Focus goes to the spreadsheet so the user can type straight away, and the cursor is set
        ' back to default.
        Me.XssNum1.Focus() : Me.Cursor = Cursors.Default
    End Sub
    Private Sub BtnEnt1_Click(sender As Object, e As EventArgs) Handles BtnEnt1.Click
        '決定/閉じる
        aCoo_Ent()
    End Sub
    ''' <summary>
    ''' Closing here leaves CursorState untouched, including IsEntered.
    ''' </summary>
    Private Sub BtnEsc1_Click(sender As Object, e As EventArgs) Handles BtnEsc1.Click
        'フォームを閉じる
        Me.Close()
    End Sub
    ''' <summary>
    ''' This pairs with EditModeOn: removing the handler on every exit keeps KeyDown from being
    ''' attached more than once across repeated edits.
    ''' </summary>
    Private Sub XssNum1_EditModeOff(sender As Object, e As EventArgs) Handles XssNum1.EditModeOff
        'マニュアルイベントをオフ
        With Me.XssNum1.EditingControl : RemoveHandler .KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn : End With
    End Sub
    Private Sub XssNum1_EditModeOn(sender As Object, e As EventArgs) Handles XssNum1.EditModeOn
        'マニュアルイベントをオン
        With Me.XssNum1.EditingControl : AddHandler .KeyDown, AddressOf SpreadHelper.aXss_EdtKeyDwn : End With
    End Sub
    Private Sub XssNum1_SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs) Handles XssNum1.SubEditorOpening
        'セルタイプがテキストセルタイプかGCテキストボックスセルタイプの場合は、SubEditorをOpenさせない
        With Me.XssNum1.ActiveSheet
            ' Cancelling keeps editing inside the cell for text-type cells instead of opening a
            ' sub-editor.
            If TypeOf (.GetCellType(.ActiveRowIndex, .ActiveColumnIndex)) Is TextCellType Or TypeOf (.GetCellType(.ActiveRowIndex, .ActiveColumnIndex)) Is GcTextBoxCellType Then
                e.Cancel = True 'セルをコントロールで編集に切り変える
            End If
        End With
    End Sub
    '-------------------------------
    '処理全般
    '-------------------------------
    '--------------------------------------------------------------------------------
    '処理名    ：aCoo_Ent
    '機能概要  ：値を設定/閉じる
    '引数      ：なし
    '戻り値    ：なし
    '--------------------------------------------------------------------------------
    Private Sub aCoo_Ent()
        '座標を設定
        With ClickHelpers.CursorState : .IsEntered = True : .X = SpreadHelper.nXss_GetNum(Me.XssNum1, 1, 1) : .Y = SpreadHelper.nXss_GetNum(Me.XssNum1, 1, 2) : End With
        ' IsEntered, X and Y are all set before closing, so code reading CursorState after the
        ' form closes sees the new values.
        Me.Close()  'フォームを閉じる
    End Sub
    '-------------------------------
    '初期設定
    '-------------------------------
    '--------------------------------------------------------------------------------
    '処理名    ：aCoo_Prp
    '機能概要  ：フォームを初期設定する
    '引数      ：なし
    '戻り値    ：なし
    '--------------------------------------------------------------------------------
    Private Sub aCoo_Prp()
        'フォームのスタイルを設定
        With Me : ClickHelpers.ApplyFormStyle(Me, .StatusLabel, z2FrmTtl, z2FrmMsg) : End With
        With Me : SpreadHelper.aXss_Ini(.XssNum1, 1, True, True, True, False, False, False, False, True, True) : End With   'スプレッドを初期設定する
        With Me : ClickHelpers.ApplySpreadColors(.XssNum1, 1, 1) : End With  '列の色（書式設定）を設定
        ' The bounds come from z2NumMin and z2NumMax, the same constants shown to the user as the
        ' range hint in aCoo_SetCon.
        With Me : SpreadHelper.aXss_FmtNum(.XssNum1, 1, -1, True, True, True, True, 0, True, z2NumMin, z2NumMax, True) : End With    '列の書式を設定する
        ' Index 2 gets a label format; aCoo_SetCon writes the min–max hint into cell (2,1).
        With Me : SpreadHelper.aXss_FmtLbl(.XssNum1, 2, -1, False, False, Nothing) : End With '行の書式を設定する
    End Sub
    '-------------------------------
    '各種処理
    '-------------------------------
    '--------------------------------------------------------------------------------
    '処理名    ：aCoo_SetCon
    '機能概要  ：コントロール初期設定
    '引数      ：なし
    '戻り値    ：なし
    '--------------------------------------------------------------------------------
    Private Sub aCoo_SetCon()
        Dim qTxt As String

        '座標を設定
        With ClickHelpers.CursorState
            ' The stored X and Y are written as plain ToString text at (1,1) and (1,2), the same
            ' cells aCoo_Ent reads back.
            SpreadHelper.aXss_SetTxt(Me.XssNum1, 1, 1, .X.ToString)
            SpreadHelper.aXss_SetTxt(Me.XssNum1, 1, 2, .Y.ToString)
        End With

        '最小値、最大値を示す
        qTxt = "（" &
            z2NumMin.ToString & "～" &
            CommonUtil.q_NumFmt(True, False, 10, 0, CommonUtil.j_Cchg(z2NumMax.ToString)) & "）" : With Me : SpreadHelper.aXss_SetTxt(.XssNum1, 2, 1, qTxt) : End With
    End Sub
End Class
