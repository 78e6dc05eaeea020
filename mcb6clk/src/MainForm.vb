''' <summary>
''' クリックテスト：クリックされた回数・種類（クリック／ダブル／トリプル／右）・位置（画面座標）を表示する。
''' </summary>
Public Class MainForm
    Inherits Form

    Private ReadOnly o2Lbl As New Label With {.Dock = DockStyle.Top, .Height = 40}
    Private ReadOnly o2Lst As New ListBox With {.Dock = DockStyle.Right, .Width = 300, .IntegralHeight = False}
    Private n2Cnt As Integer            'クリック数
    Private n2Seq As Integer            '連続クリック数（1：クリック、2：ダブル、3：トリプル）
    Private d2Lst As Date               '前回クリック時刻
    Private o2Pnt As Point              '前回クリック位置

    Public Sub New()
        Text = z1AppNme & "　クリックテスト　" & z1AppVer
        BackColor = Startup.BackgroundColor
        ClientSize = New Size(640, 400)
        StartPosition = FormStartPosition.CenterScreen
        o2Lbl.Text = "この枠内をクリックしてください。"
        ' The list is added first and the label after it, so docking places the label across the
        ' full width and the list on the right below it.
        Controls.Add(o2Lst)
        Controls.Add(o2Lbl)
    End Sub

    ''' <summary>
    ''' Startup shows the form with a wait cursor; it is reset here once the form is on screen.
    ''' </summary>
    Private Sub clk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only clicks on the form's own surface arrive here; clicks on the label or the list go to
    ''' those controls and are not counted.
    ''' </summary>
    Private Sub clk_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        Dim oPnt As Point = PointToScreen(e.Location)
        Dim qKnd As String
        If e.Button = MouseButtons.Right Then
            ' A right click breaks any sequence, so the next left click counts as a single click.
            n2Seq = 0
            qKnd = "右クリック"
        Else
            '猶予時間内・猶予範囲内の次のクリックは、ダブル・トリプルクリックとして数える
            If n2Seq > 0 AndAlso n2Seq < 3 AndAlso (Now - d2Lst).TotalMilliseconds <= SystemInformation.DoubleClickTime _
               AndAlso Math.Abs(oPnt.X - o2Pnt.X) <= SystemInformation.DoubleClickSize.Width _
               AndAlso Math.Abs(oPnt.Y - o2Pnt.Y) <= SystemInformation.DoubleClickSize.Height Then
                ' Example: a second left click within DoubleClickTime and inside DoubleClickSize
                ' of the first makes n2Seq 2, which is shown as a double click. A fourth quick
                ' click fails n2Seq < 3 and starts over at 1.
                n2Seq += 1
            Else
                n2Seq = 1
            End If
            qKnd = {"クリック", "ダブルクリック", "トリプルクリック"}(n2Seq - 1)
        End If
        ' The time and position are stored after the check, so the next click's grace window is
        ' measured from this one.
        d2Lst = Now
        o2Pnt = oPnt
        n2Cnt += 1
        o2Lbl.Text = "クリック数：" & n2Cnt & "　" & qKnd & "　（" & oPnt.X & ", " & oPnt.Y & "）"
        o2Lst.Items.Add(n2Cnt & "：" & qKnd & "（" & oPnt.X & ", " & oPnt.Y & "）　" & d2Lst.ToString("HH:mm:ss.fff"))
        ' Scrolls so that the newest entry is visible.
        o2Lst.TopIndex = o2Lst.Items.Count - 1
    End Sub
End Class
