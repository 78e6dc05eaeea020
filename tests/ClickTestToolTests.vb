''' <summary>The click-test tool (mcb6clk.exe) and its second start module (MultiClickApp.exe).</summary>
Public Class ClickTestToolTests
    'the window's title holds z1AppVer
    Private Shared ReadOnly Shown As Func(Of String, Boolean) = Function(n) n.Contains(mcb6clk.Startup.z1AppVer)

    <Fact>
    Public Sub WithoutTheArgumentMcb6BothProgramsEndWithoutAWindow()
        ' Each program is started with an argument other than mcb6. It must end by itself within
        ' 20 seconds with exit code 0, so a copy that stays open fails the test.
        For Each qExe In {"mcb6clk.exe", "MultiClickApp.exe"}
            Using p = StartProgram(qExe, "mcb6x")
                Assert.True(p.WaitForExit(20000), qExe & " kept running")
                Assert.Equal(0, p.ExitCode)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub WithMcb6BothProgramsOpenTheClickTestWindow()
        ' The Shown check matches a window title that contains z1AppVer. Finally kills each copy
        ' whether or not its window appeared, so the next pass and later tests never meet a
        ' leftover process.
        For Each qExe In {"mcb6clk.exe", "MultiClickApp.exe"}
            Using p = StartProgram(qExe, "mcb6")
                Try
                    Assert.True(WaitWindow(Shown), qExe & " showed no window")
                Finally
                    p.Kill()
                    p.WaitForExit()
                End Try
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ClickTestWindowCountsEachClickWithItsKindAndPlace()
        ' The form starts with the wait cursor, so the check below proves that showing it puts the
        ' default cursor back.
        Using f As New mcb6clk.MainForm() With {.Cursor = Cursors.WaitCursor}
            f.Show()
            Pump(500)
            Assert.Equal(Cursors.Default, f.Cursor)
            Assert.Equal(mcb6clk.Startup.BackgroundColor, f.BackColor)
            ' The point is converted to screen coordinates because each list row is expected to
            ' carry those screen coordinates.
            Dim oPnt = f.PointToScreen(New Point(60, 120))
            Dim oLst = f.Controls.OfType(Of ListBox)().Single()
            ' The 800 ms gaps keep the gestures apart. By the expected kinds, a double click logs
            ' a click and then a double click, and a triple click logs click, double and triple.
            ' So the four gestures give 1+2+3+1 = 7 rows.
            XClick(oPnt, 1) : Pump(800)
            XClick(oPnt, 1, 2) : Pump(800)
            XClick(oPnt, 1, 3) : Pump(800)
            ' This last wait stops as soon as seven rows exist, or else after 2000 ms.
            XClick(oPnt, 3) : Pump(2000, Function() oLst.Items.Count >= 7)
            Dim qWhere = $"（{oPnt.X}, {oPnt.Y}）"
            Dim qKnd = {"クリック", "クリック", "ダブルクリック", "クリック", "ダブルクリック", "トリプルクリック", "右クリック"}
            Assert.Equal(qKnd.Length, oLst.Items.Count)
            For i = 0 To qKnd.Length - 1
                ' Each row must begin with its one-based number, its kind and the place. For
                ' example, row 1 starts "1：クリック（x, y）". Any text after that is not checked.
                Assert.StartsWith($"{i + 1}：{qKnd(i)}{qWhere}", CStr(oLst.Items(i)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SecondCopyIsRefusedWhileTheFirstRunsAndStartsOnceItIsGone()
        Using p1 = StartProgram("mcb6clk.exe", "mcb6")
            Assert.True(WaitWindow(Shown))
            Using p2 = StartProgram("mcb6clk.exe", "mcb6")
                ' The refusal is a window titled ■ 二重起動 ■. OK has to be clicked before the refused
                ' copy can exit.
                Assert.True(WaitWindow(Function(n) n = "■ 二重起動 ■"), "the second copy was not refused")
                ClickWindow("OK")
                Assert.True(p2.WaitForExit(10000), "the refused copy did not end")
            End Using
            ' Refusing the second copy must leave the first one running.
            Assert.False(p1.HasExited)
            p1.Kill()
            p1.WaitForExit()
        End Using
        Using p3 = StartProgram("mcb6clk.exe", "mcb6")
            Try
                ' A copy that is still running after 5 seconds makes WaitForExit return False,
                ' which counts as a successful start.
                Assert.False(p3.WaitForExit(5000), "a new copy did not start after the first was gone")
            Finally
                p3.Kill()
                p3.WaitForExit()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SingleCopyLockRefusesUntilItsHolderReleasesIt()
        ' The test takes the single-copy lock itself with "stt", under the program's id and name,
        ' so the program started next finds the lock held.
        Assert.True(mcb6clk.CommonUtil.b_AppOne("stt", "mcb6clk", mcb6clk.Startup.z1AppNme, False))
        Try
            Using p = StartProgram("mcb6clk.exe", "mcb6")
                Assert.True(WaitWindow(Function(n) n = "■ 二重起動 ■"), "the lock held here did not refuse the program")
                ClickWindow("OK")
                Assert.True(p.WaitForExit(10000), "the refused program did not end")
            End Using
        Finally
            ' The lock is released with "end" in Finally, so a failed assertion cannot leave it
            ' held for later tests.
            Assert.True(mcb6clk.CommonUtil.b_AppOne("end", "mcb6clk", mcb6clk.Startup.z1AppNme, False))
        End Try
        Using p = StartProgram("mcb6clk.exe", "mcb6")
            Try
                Assert.False(p.WaitForExit(5000), "the released lock still refused the program")
            Finally
                p.Kill()
                p.WaitForExit()
            End Try
        End Using
    End Sub
End Class
