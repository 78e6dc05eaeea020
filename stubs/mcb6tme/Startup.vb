'=========================================================
'　代替：時刻同期ツール（mcb6tme.exe）の代わり
'　本物のツールは手に入らないため、引数 "mcb6" で起動されたときに
'　このPCの現在時刻（ローカル）を表示するだけ。PCの時計は合わせない。
'=========================================================
Module Startup

    Sub Main()

        Application.EnableVisualStyles()
        For Each qArg As String In Environment.GetCommandLineArgs()
            If qArg = "mcb6" Then                       '本体からの起動のみ
                Application.Run(New TmeForm)
                Exit For
            End If
        Next qArg

    End Sub

End Module

Public Class TmeForm
    Inherits Form

    Private ReadOnly o2Lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(FontFamily.GenericSansSerif, 28)}
    Private WithEvents o2Tmr As New Timer With {.Interval = 200}

    Public Sub New()
        Text = "時刻同期（代替）　現在時刻"
        ClientSize = New Size(480, 160)
        StartPosition = FormStartPosition.CenterScreen
        BackColor = Color.FromArgb(216, 208, 184)
        Controls.Add(o2Lbl)
        aTme_Dsp()
        o2Tmr.Start()
    End Sub

    Private Sub o2Tmr_Tick(sender As Object, e As EventArgs) Handles o2Tmr.Tick
        aTme_Dsp()
    End Sub

    Private Sub aTme_Dsp()
        o2Lbl.Text = Now.ToString("yyyy/MM/dd" & vbCrLf & "HH:mm:ss")
    End Sub

End Class
