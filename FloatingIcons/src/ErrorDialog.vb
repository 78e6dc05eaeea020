''' <summary>
''' Builds modal message dialogs entirely in code and returns an integer for the user's choice. The
''' shared entry points choose an icon, button captions and return values, then pass them to
''' nDlg_Shw, which lays out the form and shows it. Each button's Tag holds its return value; a
''' click copies it into n2Ret and closes the form. When a timeout is given, the timer counts down
''' and closes the form with the default button's value.
''' </summary>
Public Class ErrorDialog
    Inherits Form
    '=========================================================
    '　クラス名：ErrorDialog
    '　処理　　：メッセージダイアログ（コードで作成、リソース無し）
    '　※mcb6・mcb6clk 共用。
    '=========================================================

    Private n2Ret As Integer                                    '戻り値
    Private n2Dft As Integer                                    'タイムアウト時の戻り値（既定ボタン）
    ''' <summary>
    ''' The timer ticks every 1000 ms, so this counter equals the seconds left before the dialog
    ''' closes itself.
    ''' </summary>
    Private n2Sec As Integer                                    '残り秒数
    Private WithEvents oTmr As New System.Windows.Forms.Timer With {.Interval = 1000}

    ''' <summary>
    ''' 種類 1：情報、2：OK／キャンセル、3：警告、4：エラー。戻り値 OK：1、キャンセル：2
    ''' nSec：タイムアウト秒（0：無し、既定ボタンを返す）　bFlag False：キャンセルが既定
    ''' </summary>
    Public Shared Function n_MsgBox(nKnd As Integer, qMsg As String, qTtl As String, nSec As Integer, bFlag As Boolean) As Integer
        Dim oIcn As Icon
        Select Case nKnd
            Case 2 : oIcn = SystemIcons.Question
            Case 3 : oIcn = SystemIcons.Warning
            Case 4 : oIcn = SystemIcons.Error
            Case Else : oIcn = SystemIcons.Information
        End Select
        If nKnd = 2 Then
            ' A True bFlag makes OK (index 0) the default. False makes Cancel the default, so a
            ' timeout then returns 2.
            Return nDlg_Shw(qMsg, qTtl, oIcn, nSec, {"OK", "キャンセル"}, {1, 2}, If(bFlag, 0, 1))
        End If
        Return nDlg_Shw(qMsg, qTtl, oIcn, nSec, {"OK"}, {1}, 0)
    End Function

    ''' <summary>
    ''' エラー表示：再試行 True、キャンセル False
    ''' </summary>
    Public Shared Function b_ErrRetry(nErr As Integer, qKind As String, qErr As String) As Boolean
        Dim qMsg As String = qKind & "が発生しました。" & vbCrLf & vbCrLf &
                             "エラー内容(" & nErr.ToString & ")： " & qErr & vbCrLf & vbCrLf &
                             "再試行しますか？"
        ' There is no timeout here. The result is True only when Retry (value 4) is clicked;
        ' Cancel, × and Esc all give 2.
        Return nDlg_Shw(qMsg, "■ " & qKind & " ■", SystemIcons.Error, 0, {"再試行", "キャンセル"}, {4, 2}, 0) = 4
    End Function

    ''' <summary>
    ''' 終了確認：変更無し 1（表示無し）、はい -1、いいえ 1、キャンセル 0
    ''' </summary>
    Public Shared Function n_UnloadCnf(bChanged As Boolean, qAction As String) As Integer
        ' Nothing unchanged returns 1 without showing anything, the same value as "no".
        If Not bChanged Then Return 1
        Return nDlg_Shw("変更されています。" & vbCrLf & vbCrLf & qAction & "しますか？", "■ 確認 ■", SystemIcons.Question, 0, {"はい", "いいえ", "キャンセル"}, {-1, 1, 0}, 0)
    End Function

    Private Shared Function nDlg_Shw(qMsg As String, qTtl As String, oIcn As Icon, nSec As Integer, qBtn() As String, nVal() As Integer, nDft As Integer) As Integer
        '閉じる（×・Esc）は最後のボタン
        Using oDlg As New ErrorDialog
            With oDlg
                .Text = qTtl
                .FormBorderStyle = FormBorderStyle.FixedDialog
                .MaximizeBox = False
                .MinimizeBox = False
                .StartPosition = FormStartPosition.CenterScreen
                .TopMost = True
                ' This is preset to the last button's value, so closing with × or Esc returns it.
                ' nVal must match qBtn in length, and nDft must index both arrays.
                .n2Ret = nVal(nVal.Length - 1)
                .n2Dft = nVal(nDft)
                .n2Sec = nSec

                Dim oPic As New PictureBox With {.Image = oIcn.ToBitmap, .Location = New Point(16, 16), .Size = New Size(32, 32)}
                Dim oLbl As New Label With {.MaximumSize = New Size(480, 0), .Location = New Point(64, 20), .Text = qMsg}
                .Controls.Add(oPic)
                .Controls.Add(oLbl)
                Dim oSiz As Size = oLbl.GetPreferredSize(New Size(480, 0))
                oLbl.Size = oSiz                                'Mono の AutoSize は日本語を折り返さないため、測った大きさにする
                ' This is the top of the button row. A label 30 high gives Max(50,48)+20 = 70; a
                ' label 10 high gives 48+20 = 68.
                Dim nTop As Integer = Math.Max(oSiz.Height + 20, 48) + 20
                ' The dialog is wide enough for the label or the buttons. A label 300 wide with
                ' two buttons gives Max(388, 224) = 388.
                Dim nWid As Integer = Math.Max(64 + oSiz.Width + 24, qBtn.Length * 100 + 24)
                .ClientSize = New Size(nWid, nTop + 28 + 16)

                For ii As Integer = 0 To qBtn.Length - 1
                    ' Buttons are right-aligned at a 100 px pitch. With width 388 and two buttons,
                    ' Left is 184 and 284, so the last button ends at 376.
                    Dim oBtn As New Button With {.Text = qBtn(ii), .Size = New Size(92, 28), .Tag = nVal(ii),
                                                 .Location = New Point(nWid - (qBtn.Length - ii) * 100 - 12 + 8, nTop)}
                    AddHandler oBtn.Click, AddressOf oDlg.aDlg_BtnClk
                    .Controls.Add(oBtn)
                    If ii = nDft Then .AcceptButton = oBtn : .ActiveControl = oBtn
                    If ii = qBtn.Length - 1 Then .CancelButton = oBtn
                Next ii

                ' When nSec is zero or negative, the timer never starts, so only a button or
                ' closing the form ends the dialog.
                If nSec > 0 Then .oTmr.Start()
                .ShowDialog()
                .oTmr.Stop()
                Return .n2Ret
            End With
        End Using
    End Function

    Private Sub aDlg_BtnClk(sender As Object, e As EventArgs)
        n2Ret = CInt(DirectCast(sender, Button).Tag)
        Close()
    End Sub

    Private Sub oTmr_Tick(sender As Object, e As EventArgs) Handles oTmr.Tick
        'タイムアウト：既定ボタン
        n2Sec -= 1
        ' With nSec 3, ticks reduce it to 2, 1 and 0, so the third tick, about 3 s in, closes with
        ' the default.
        If n2Sec > 0 Then Exit Sub
        oTmr.Stop()
        n2Ret = n2Dft
        Close()
    End Sub

End Class
