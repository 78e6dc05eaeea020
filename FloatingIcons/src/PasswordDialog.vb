''' <summary>
''' Shows a masked password prompt built entirely in code and returns the typed text, or "" when the
''' dialog closes any way other than OK. q_Pwd is shared and creates a fresh instance for each call
''' inside Using, so the form is disposed once the answer has been read. AcceptButton and
''' CancelButton let Enter act as OK and Esc as Cancel. ActiveControl puts the caret straight into
''' the box.
''' </summary>
Public Class PasswordDialog
    Inherits Form
    '=========================================================
    '　クラス名：PasswordDialog
    '　処理　　：パスワード入力（伏せ字）。キャンセルは ""
    '=========================================================

    Public Shared Function q_Pwd(qMsg As String, qTtl As String, qDef As String, bFlag As Boolean) As String
        Using oDlg As New PasswordDialog
            With oDlg
                .Text = qTtl
                .FormBorderStyle = FormBorderStyle.FixedDialog
                .MaximizeBox = False
                .MinimizeBox = False
                .StartPosition = FormStartPosition.CenterScreen
                .TopMost = True
                .ClientSize = New Size(360, 128)

                Dim oLbl As New Label With {.AutoSize = True, .Location = New Point(16, 16), .Text = qMsg}
                Dim oTxt As New TextBox With {.Location = New Point(16, 44), .Size = New Size(328, 24), .PasswordChar = "*"c, .Text = qDef}
                Dim oBtnOk As New Button With {.Text = "OK", .Location = New Point(152, 84), .Size = New Size(92, 28), .DialogResult = DialogResult.OK}
                Dim oBtnCan As New Button With {.Text = "キャンセル", .Location = New Point(252, 84), .Size = New Size(92, 28), .DialogResult = DialogResult.Cancel}
                .Controls.AddRange(New Control() {oLbl, oTxt, oBtnOk, oBtnCan})
                .AcceptButton = oBtnOk
                .CancelButton = oBtnCan
                .ActiveControl = oTxt

                ' The text box is read after ShowDialog returns but before Using disposes the
                ' form. An OK with an empty box also yields "", so a caller cannot tell it apart
                ' from Cancel.
                If .ShowDialog() <> DialogResult.OK Then Return ""
                Return oTxt.Text
            End With
        End Using
    End Function

End Class
