' Startup entry point that clears a temporary folder, passes a start check through CommonUtil
' (skipped in development mode) and a storage check, then opens the main window only when the
' program was launched with its id as a command-line argument. After that, outside development
' mode, it makes a matching end call to the same CommonUtil check, whatever happened before, and
' exits.
Option Strict On
Option Explicit On

Module Startup
    '----------------------------------------------------------------------
    Public Const z1AppId As String = "mcb6"
    Public Const z1AppNme As String = "『マルチクリック番６』"
    Public Const z1AppVer As String = "6.0.0.00.a"
    Public BackgroundColor As Color = Color.FromArgb(216, 208, 184)
    '----------------------------------------------------------------------
    <STAThread>
    Sub Main()
        '----------------------------------------------------------------------
        Const zSbt As String = NameOf(mcb6clk)
        '----------------------------------------------------------------------
        Dim wPrm As Boolean
        Dim wLne(), wArg As String
        '----------------------------------------------------------------------
        Application.EnableVisualStyles()
        'Tmp 削除。
        CommonUtil.a_DelTmp("C:\ProgramWaTmp\")
        If CommonUtil.b_Dev() OrElse CommonUtil.b_AppOne("stt", zSbt, z1AppNme, True) Then
            '起動を続行します。
            If CommonUtil.b_HddSsd(z1AppNme) Then
                Environment.CurrentDirectory = CommonUtil.q_AppPth(True)
                'プログラム起動時のコマンドライン引数を取得する
                wLne = Environment.GetCommandLineArgs()
                ' The comparison is exact and case-sensitive, so an argument like "MCB6" is not
                ' accepted.
                For Each wArg In wLne
                    If wArg = z1AppId Then
                        wPrm = True
                    End If
                Next wArg
                If wPrm Then
                    Dim wFrm As New MainForm() With {.Cursor = Cursors.WaitCursor}
                    ' ShowDialog blocks until the form closes, and a form shown modally is not
                    ' disposed on its own.
                    wFrm.ShowDialog()
                    wFrm.Dispose()
                End If
            End If
        End If
        If CommonUtil.b_Dev() Then
        Else
            ' This end call runs even when startup was refused at the checks above.
            CommonUtil.b0Dmy = CommonUtil.b_AppOne("end", zSbt, z1AppNme, True)
        End If
        Application.Exit()
        End
    End Sub
End Module
