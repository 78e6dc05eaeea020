Module Startup
    Public Const z1AppNme As String = "『マルチクリック番６』"
    Public Const z1AppId  As String = "mcb6"
    Public Const z1AppVer As String = "6.0.0.00.a"

    Public BackgroundColor As Color = Color.FromArgb( 216, 208, 184)
    '
    '
    '
    <STAThread>
    Public Sub Main( )
        Dim iGtSw As Boolean  = False
        Dim args( ) As String = Environment.GetCommandLineArgs
        For Each arg As String In args
            ' Exact, case-sensitive match; any argument position counts.
            If arg = MultiClickApp.Startup.z1AppId Then
                iGtSw = True
            End If
        Next
        If iGtSw Then
            System.Windows.Forms.Application.EnableVisualStyles( )
            Dim wmdCsg As New MainDialog
            wmdCsg.Cursor = Cursors.WaitCursor
            wmdCsg.ShowDialog( )
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            wmdCsg.Dispose
        End If
        Application.Exit
        End
    End Sub
End Module
