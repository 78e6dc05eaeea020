Module Startup
    Public Const z1AppNme As String = "『マルチクリック番６』"
    Public Const z1AppId As String = "mcb6"
    Public Const z1AppVer As String = "6.0.0.00.a"

    Public BackgroundColor As Color = Color.FromArgb(216, 208, 184)
    '
    '
    '
    <STAThread>
    Public Sub Main()
        Dim wPrm As Boolean = False
        Dim args() As String = Environment.GetCommandLineArgs
        For Each arg As String In args
            ' Exact, case-sensitive match; any argument position counts.
            If arg = z1AppId Then
                wPrm = True
            End If
        Next
        If wPrm Then
            Application.EnableVisualStyles()
            Dim wFrm As New MainForm
            wFrm.Cursor = Cursors.WaitCursor
            wFrm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            wFrm.Dispose()
        End If
        Application.Exit()
        End
    End Sub
End Module
