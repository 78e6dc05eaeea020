' Lets the user assign a key press to each pattern row of a grid and save the assignments. On
' load, the row count is set to the largest of five and three pattern limits, and the grid is
' styled. On show, the grid gets pattern labels and its stored data is restored from the shared
' ClipboardKey text. Clicking a row's button launches the kye2 tool, then reads KeyState into
' columns 2 and 3. Saving copies those columns back into ClipboardKey before persisting, and
' closing asks whether to save unsaved edits.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class KeyPressForm
	'=========================================================
	' キー押下設定
	'=========================================================
	
	Const z2FrmTtl As String = "キー押下設定"
	Const z2FrmMsg As String = "　キー押下実行のキーを 割り当て設定できます。"
	
	''' <summary>
	''' Number of pattern rows shown; never below 5.
	''' </summary>
	Dim n2PtnS As Integer
	''' <summary>
	''' True while grid assignments are unsaved; set by an assignment, cleared by a successful save
	''' or an accepted close.
	''' </summary>
	Dim b2Chg As Boolean = False
	
	Private Sub KeyPressForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
		'-----------------------------------------------------------
		' フォーム終了
		'-----------------------------------------------------------
		Select Case ErrorDialog.n_UnloadCnf(b2Chg, "保存")
			' Case -1 saves first; a failed save cancels the close so the edits are kept. Any
			' value other than -1 or 0 closes without saving.
			Case -1
				If bKye_Sve() = False Then
					e.Cancel = True
					Exit Sub
				End If
			Case 0
				e.Cancel = True
				Exit Sub
		End Select
		b2Chg = False
	End Sub
	
	Private Sub KeyPressForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'-----------------------------------------------------------
		' フォーム読込
		'-----------------------------------------------------------
		
		n2PtnS = 5
		' Example: limits of 3, 8 and 6 give 8 rows.
		If AasPatternLimit > n2PtnS Then n2PtnS = AasPatternLimit
		If AarPatternLimit > n2PtnS Then n2PtnS = AarPatternLimit
		If AapPatternLimit > n2PtnS Then n2PtnS = AapPatternLimit
		
		Call CommonUtil.a_FrmHid(Me, True)
		
		Call aKye_Prp()
	End Sub
	
	Private Sub KeyPressForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
		'-----------------------------------------------------------
		' フォーム表示
		'-----------------------------------------------------------
		' コントロール値設定
		Call aKye_SetCon()
		
		' フォーム中央表示
		Call CommonUtil.a_FrmCtr(Me, False)
		
		Call SpreadHelper.aXss_CelMve(PatternSpread, 4, 1, True, False, False)
		
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub BtnClo1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClo1.Click
		Me.Close()
	End Sub
	
	Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
		Call ClickHelpers.ShowTopicHelp(Me, "kye1")
	End Sub
	
	Private Sub BtnSve1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSve1.Click
		' The result is not needed here because bKye_Sve updates the change flag itself.
		b0Dmy = bKye_Sve()
	End Sub
	
	Private Sub PatternSpread_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles PatternSpread.ButtonClicked
		With e
			' The event gives zero-based indexes, while the helpers use 1-based rows and columns,
			' so zero-based row 0 becomes pattern 1.
			Call aKye_BtnKye(.Column + 1, .Row + 1)
		End With
	End Sub
	
	Private Sub aKye_BtnKye(ByVal nCol As Integer, ByVal nRow As Integer)
		'-----------------------------------------------------------
		' ボタン（割り当て）クリック
		'-----------------------------------------------------------
		
		' キー押下設定
		Call ClickHelpers.InitKeyState()
		' The clicked row tells the key tool which pattern is being edited.
		KeyState.PatternIndex = nRow
		Call ToolLauncher.LaunchTool("kye2", 0, False)
		
		With KeyState
			' Only an entered result updates the row; otherwise the cells and the change flag stay
			' as they were.
			If .IsEntered Then
				Call SpreadHelper.aXss_SetTxt(PatternSpread, 2, nRow, .ContentText)
				Call SpreadHelper.aXss_SetTxt(PatternSpread, 3, nRow, CStr(.KeyCode))
				b2Chg = True
			End If
		End With
	End Sub
	
	Private Sub aKye_Prp()
		'-----------------------------------------------------------
		' プロパティ設定
		'-----------------------------------------------------------
		
		Call ClickHelpers.ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2FrmMsg)
		Call CommonUtil.a_TolTip(HelpButton, "表示しているウインドウのヘルプを表示します", 500, 5000)
		
		Call SpreadHelper.aXss_Ini(PatternSpread, 1, True, True, True, False, False, False, False, True, True)
		Call ClickHelpers.ApplySpreadColors(PatternSpread, 1, 1)
		' The row count must be set before the columns are formatted and filled.
		PatternSpread.ActiveSheet.RowCount = n2PtnS
		Call SpreadHelper.aXss_FmtLbl(PatternSpread, 1, -1, False, False, Nothing)
		Call SpreadHelper.aXss_FmtLbl(PatternSpread, 2, -1, False, False, Nothing)
		Call SpreadHelper.aXss_Clr(PatternSpread, 1, -1, MainModule.ForeColor, Color.Tan)
		
		Me.TopMost = True
		
		' With only the default five rows, the form and grid shrink and the bottom panel is
		' hidden.
		If n2PtnS = 5 Then
			Me.Height = 312
			PatternSpread.Height = 172
			BottomPanel.Visible = False
		End If
	End Sub
	
	Private Sub aKye_SetCon()
		'-----------------------------------------------------------
		' コントロール値設定
		'-----------------------------------------------------------
		
		Dim n2Ptn As Integer
		
		For n2Ptn = 1 To n2PtnS
			Call SpreadHelper.aXss_SetTxt(PatternSpread, 1, n2Ptn, "パターン－" & CStr(n2Ptn))
		Next 
		
		' Restores columns 2–3 of every pattern row from ClipboardKey.
		Call SpreadHelper.aXss_SetClp(PatternSpread, 2, 1, 3, n2PtnS, ClipboardKey, False, True)
	End Sub
	
	Private Function bKye_Sve() As Boolean
		'-----------------------------------------------------------
		' データ保存
		'-----------------------------------------------------------
		bKye_Sve = False
		' Reads the same rectangle that aKye_SetCon fills, so the text round-trips. ClipboardKey
		' changes even if the save then fails.
		ClipboardKey = SpreadHelper.qXss_GetClp(PatternSpread, 2, 1, 3, n2PtnS, False)
		
		' On failure the function returns False and b2Chg stays True, so closing will prompt
		' again.
		If PatternPersistence.TrySave("kye", "", 0, "") Then
			b2Chg = False
			q0Msg = "保存しました。"
			q0Ttl = "■ ファイル保存 ■"
			MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 10, True)
			bKye_Sve = True
		End If
	End Function
	
End Class
