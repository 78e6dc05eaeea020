Imports FarPoint.Win.Spread

Public Class AboutForm

    Private Const z2FrmTtl As String = "バージョン情報"  'フォームタイトル

    Private Sub ver1_Load(sender As Object, e As EventArgs) Handles Me.Load
        '
        '2020/09/20

        Call CommonUtil.a_FrmHid(Me, True)  'フォーム：初期非表示
        ' aVer_Prp prepares SettingsGrid through SpreadHelper, and aVer_SetCon writes into that
        ' grid later in Shown.
        Call aVer_Prp()                'プロパティ
        Call aVer_Fre()                'フリー
        '
    End Sub

    Private Sub ver1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '
        '2020/09/20

        Call aVer_SetCon()                       '内容表示
        Call CommonUtil.a_FrmCtr(Me, False)
        Me.Cursor = Cursors.Default
        '
    End Sub

    Private Sub BtnClo1_Click(sender As Object, e As EventArgs) Handles BtnClo1.Click
        '
        '2020/09/20

        Me.Close()
        '
    End Sub

    Private Sub PicImg1_Click(sender As Object, e As EventArgs) Handles PicImg1.Click
        '
        '2021/09/06

        Call CommonUtil.a_HidVer("『マルチクリック番６』", "6.0.0.01.a")  'バージョン番号を表示する
        '
    End Sub

    Private Sub aVer_Fre()
        '
        '2020/09/20

        Dim l1Knd As Integer : l1Knd = CommonUtil.o0App.nKndPaid

        ' Only kind 1 keeps the default layout; any other value, such as 0, shows the free badge
        ' and hides both customer-number labels.
        Select Case l1Knd
            Case 1  '製品
            Case Else  'フリー
                FreeBadgePicture.Visible = True
                CustomerNoLabel.Visible = False  'お客様番号
                CustomerNoValueLabel.Visible = False  'お客様番号
        End Select
        '
    End Sub

    Private Sub aVer_Prp()
        '
        '2021/09/06
        '
        AppNameLabel.Text = CommonUtil.o0App.qAppNme
        OsLabel.Text = MainModule.q1WinOsx
        CopyrightLabel.Text = "Copyright(C) 2013-2025 Northwind Apps."

        ' The message goes through the shared q0Msg field into ApplyFormStyle, which replaces
        ' whatever q0Msg held before.
        CommonUtil.q0Msg = "　詳細バージョン番号： " & CommonUtil.q_StrLft(z1AppVer, 8, 0)  '第１の書式（翻訳ファイル記述不要）：バージョン番号のみを設定する（a/b無し）
        ClickHelpers.ApplyFormStyle(Me, StatusLabel, z2FrmTtl, CommonUtil.q0Msg)  'フォーム：共通設定

        Call SpreadHelper.aXss_Ini(SettingsGrid, 2, True, True, True, False, False, False, False, True, True)  'スプレッド：初期設定
        Call ClickHelpers.ApplySpreadColors(SettingsGrid, 1, 1)  'スプレッド：色指定
        Call SpreadHelper.aXss_Fnt(SettingsGrid, 1, -1, 0, 11, "MS UI Gothic")  'スプレッド：一部分フォント指定
        '
    End Sub

    Private Sub aVer_SetCon()
        '
        '2021/09/06
        CustomerNoValueLabel.Text = CommonUtil.o0App.qNbx  'お客様番号

        With SettingsGrid.ActiveSheet
            .SetValue(0, 0, MainModule.MfxLimit.ToString())  'マウスフォーム数
            .SetValue(1, 0, MainModule.AasPatternLimit.ToString())  '複数同時パターン数
            .SetValue(2, 0, MainModule.AarPatternLimit.ToString())  '複数連打パターン数
            .SetValue(3, 0, MainModule.AapPatternLimit.ToString())  '複数計画パターン数
            ' 60*60*24 gives 86400, the seconds in one day, shown with a 秒 suffix.
            .SetValue(4, 0, CommonUtil.q_NumFmt(True, True, 10, 0, 60 * 60 * 24) & "秒")  '複数計画最大タイム
            ' Row 6 is skipped, so this method leaves that cell untouched.
            .SetValue(5, 0, "５種類")  '複数同時・複数計画クリック種類
            .SetValue(7, 0, CommonUtil.q_NumFmt(True, True, 10, 0, MainModule.RepeatLimit))  '同時連打連続クリック数
            .SetValue(8, 0, "10%～100%")  '不透明度
            .SetValue(9, 0, "0.01秒")  'ダブルクリック等最小猶予時間
            .SetValue(10, 0, "0.001秒")  '連続クリック処理最小猶予時間
        End With
        '
    End Sub

End Class
