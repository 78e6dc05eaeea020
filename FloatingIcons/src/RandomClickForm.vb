''' <summary>
''' Shows the random-click settings in a one-column spread grid, with three checkbox rows and four
''' numeric pixel rows, and saves them. Load formats the grid while the form is hidden. Shown then
''' fills it from o1Set with b0Evt off, so the fill does not count as an edit. Later cell edits set
''' b2Chg. Saving copies the grid back into o1Set and calls TrySave. Closing asks through
''' n_UnloadCnf whether to save unsaved edits.
''' </summary>
Public Class RandomClickForm
    'RandomClickForm.vb - ランダム設定

    Const z2FrmTtl As String = "ランダム設定"                   'フォームのタイトル
    Const z2FrmMsg As String = "　ランダムクリックに関する設定値を設定・保存できます。"

    ''' <summary>
    ''' Set only by the Change handler while b0Evt is True, and cleared by a successful save or when
    ''' the form closes.
    ''' </summary>
    Dim b2Chg As Boolean = False            '一覧に変更があった場合、True

    Private Sub rnd1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'フォームが閉じられる直前

        Me.Focus()

        ' A result of -1 saves first and keeps the form open if the save fails. A result of 0
        ' cancels the close. Any other result closes the form without saving.
        Select Case My.Forms.ErrorDialog.n_UnloadCnf(b2Chg, "保存")
            Case -1
                If bRnd_Sve() = False Then
                    e.Cancel = True
                    Return
                End If
            Case 0
                e.Cancel = True
                Return
        End Select
        b2Chg = False
    End Sub

    Private Sub rnd1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'フォームを開く直前

        a_FrmHid(Me, True)                  'フォームを非表示（初期化まで）
        aRnd_Prp()
    End Sub

    Private Sub rnd1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs on Shown rather than Load, so the cells are formatted by aRnd_Prp before values are
        ' written into them.
        aRnd_SetCon()
        a_FrmCtr(Me, False)                  'フォームをアクティブにする
        ' Makes column 1, row 1 the active cell.
        aXss_CelMve(XssRnd1, 1, 1, True, False, False)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnClo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClo1.Click
        '閉じる
        Me.Close()                            'フォームを閉じる
    End Sub

    Private Sub HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton.Click
        'ヘルプ
        ShowTopicHelp(Me, "rnd1")
    End Sub

    Private Sub BtnSve1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSve1.Click
        '保存
        b0Dmy = bRnd_Sve()
    End Sub

    Private Sub XssRnd1_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles XssRnd1.Change
        'セルの値が変わった場合
        If b0Evt = False Then Return

        b2Chg = True
    End Sub

    Private Sub XssRnd1_ColumnWidthChanged(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ColumnWidthChangedEventArgs) Handles XssRnd1.ColumnWidthChanged
        'スプレッドの列幅が変わった場合、列幅を自動調整する
        aXss_ColWidAdj(XssRnd1)
    End Sub

    Private Sub XssRnd1_SubEditorOpening(sender As Object, e As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles XssRnd1.SubEditorOpening
        'セルにフォーカスが移動時、サブエディタの表示を防ぐ
        With XssRnd1.ActiveSheet
            ' For both text cell types, cancelling keeps the sub-editor from opening just because
            ' the cell gains focus.
            If TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is FarPoint.Win.Spread.CellType.TextCellType _
                Or TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType Then
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub aRnd_Prp()
        'フォームに関連した値の取得・設定

        Dim i1 As Integer = 0

        ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2FrmMsg)

        aXss_Ini(XssRnd1, 1, True, True, True, False, False, False, False, True, True)                                '初期化

        ApplySpreadColors(XssRnd1, 1, 2)

        ' Rows 1 to 3 become checkboxes, matching the three Boolean settings.
        For i1 = 1 To 3
            aXss_FmtChk(XssRnd1, 1, i1, True)
        Next

        ' Rows 4 to 7 become numeric cells for the left, top, right and bottom values.
        For i1 = 4 To 7
            aXss_FmtNum(XssRnd1, 1, i1, True, True, True, True, 0, True, 0, z1UltRnd, True)
        Next

        ' The 0 in this text repeats the lower limit given to aXss_FmtNum above. Column 2, row 4 is
        ' the merged cell covering rows 4 to 7.
        aXss_SetTxt(XssRnd1, 2, 4, "（0～" & z1UltRnd & "ピクセル）")

        Me.TopMost = True
    End Sub

    Private Sub aRnd_SetCon()
        'コントロールへの描画

        b0Evt = False

        With XssRnd1
            .SuspendLayout()

            With o1Set
                aXss_SetChk(XssRnd1, 1, 1, .bRndAas)
                aXss_SetChk(XssRnd1, 1, 2, .bRndAar)
                aXss_SetChk(XssRnd1, 1, 3, .bRndAap)
                aXss_SetTxt(XssRnd1, 1, 4, .nRndLft.ToString)       '   左
                aXss_SetTxt(XssRnd1, 1, 5, .nRndTop.ToString)       '   上
                aXss_SetTxt(XssRnd1, 1, 6, .nRndRit.ToString)       '   右
                aXss_SetTxt(XssRnd1, 1, 7, .nRndBtm.ToString)       '   下
            End With

            .ResumeLayout()
        End With

        b0Evt = True
    End Sub

    Private Sub aRnd_SetDat()
        'スプレッドのデータをメモリの値に設定

        With o1Set
            ' The row order must match aRnd_SetCon, or values would be saved into the wrong
            ' settings.
            .bRndAas = bXss_GetChk(XssRnd1, 1, 1)
            .bRndAar = bXss_GetChk(XssRnd1, 1, 2)
            .bRndAap = bXss_GetChk(XssRnd1, 1, 3)
            .nRndLft = nXss_GetNum(XssRnd1, 1, 4)
            .nRndTop = nXss_GetNum(XssRnd1, 1, 5)
            .nRndRit = nXss_GetNum(XssRnd1, 1, 6)
            .nRndBtm = nXss_GetNum(XssRnd1, 1, 7)
        End With
    End Sub

    Private Function bRnd_Sve() As Boolean
        'ファイルに保存

        bRnd_Sve = False            '初期化

        ' The grid values are copied into o1Set before TrySave. If the save fails, o1Set still
        ' holds the edits while b2Chg stays True.
        aRnd_SetDat()                       'データを読込

        If TrySave("set", "", 0, "") = True Then
            '保存処理が成功した場合

            b2Chg = False

            q0Msg = "保存しました。"
            q0Ttl = "■ ファイル保存 ■"

            MessageBoxResult = My.Forms.ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 10, True)
            bRnd_Sve = True
        End If
    End Function

End Class
