Imports FloatingIcons

''' <summary>The input device stand-in (issue 7): a mode window's run sends its clicks through SendInput to the X display.</summary>
Public Class InputTests
    ''' <summary>
    ''' A plain window of the test that records every button press it receives: away from the mode window, and over the
    ''' screen corner, where a row without coordinates (a hidden one, once saved) would click.
    ''' </summary>
    Private Class Target
        Inherits Form
        Public ReadOnly Got As New List(Of String)
        Public Sub New()
            StartPosition = FormStartPosition.Manual
            FormBorderStyle = FormBorderStyle.None
            Bounds = New Rectangle(0, 0, 280, 240)
            AddHandler MouseDown, Sub(s, e) Got.Add($"{e.Button} {e.Clicks} {PointToScreen(e.Location)}")
        End Sub
    End Class

    ''' <summary>
    ''' In 複数同時 (paid state): puts each row's marker at its point, sets its click kind (0 click, 1 double, 3 right) and
    ''' shows it with the row's 表示 button; hides the rows in nHid with 非表示; presses 実行; returns what the window got.
    ''' </summary>
    Private Function Run(oRow As (X As Integer, Y As Integer, Kind As String)(), nHid As Integer(), nWant As Integer) As List(Of String)
        Dim oGot As List(Of String) = Nothing
        StartProgramState(1)
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                Using t As New Target
                    t.Show()
                    Pump(300)
                    For i = 0 To oRow.Length - 1
                        SpreadHelper.aXss_SetTxt(f.MouseFormSpread, 1, i + 1, oRow(i).X.ToString)
                        SpreadHelper.aXss_SetTxt(f.MouseFormSpread, 2, i + 1, oRow(i).Y.ToString)
                        SpreadHelper.aXss_SetTxt(f.MouseFormSpread, 6, i + 1, oRow(i).Kind)
                        ClickCell(f.MouseFormSpread, i, 2)                                  '表示
                    Next
                    For Each n In nHid
                        ClickCell(f.MouseFormSpread, n - 1, 3)                              '非表示
                    Next
                    ClickCell(f.PatternSpread, PatternPersistence.o1Set.PatternAas - 1, 2)  '実行
                    Pump(3000, Function() t.Got.Count >= nWant)
                    Pump(300)
                    oGot = New List(Of String)(t.Got)
                End Using
                f.Close()
            End Sub)
        Return oGot
    End Function

    <Fact>
    Public Sub RunOfShownMarkersClicksTheTestWindowAtEachMarkerWithItsKind()
        Dim oGot = Run({(100, 100, "0"), (200, 100, "1"), (150, 180, "3")}, {}, 4)
        Assert.Equal({"Left 1 {X=99,Y=99}", "Left 1 {X=199,Y=99}", "Left 2 {X=199,Y=99}", "Right 1 {X=149,Y=179}"}, oGot)
    End Sub

    ''' <summary>
    ''' 複数計画 (paid state): each shown row clicks once, also when its second gets no tick (rows 1 and 2, the program
    ''' busy) or two ticks (row 3).
    ''' </summary>
    <Fact>
    Public Sub PlanRunClicksEachRowOnceThoughItsSecondGetsNoTickOrTwo()
        Dim oGot As List(Of String) = Nothing
        StartProgramState(1)
        Modal(Of aap1)(Sub() ToolLauncher.LaunchTool("aap1"),
            Sub(f)
                Using t As New Target
                    t.Show()
                    Pump(300)
                    For i = 1 To 3
                        SpreadHelper.aXss_SetTxt(f.XssAax1, 1, i, (50 * i).ToString)
                        SpreadHelper.aXss_SetTxt(f.XssAax1, 2, i, "100")
                        SpreadHelper.aXss_SetTxt(f.XssAax1, 9, i, "0")                      'クリック
                        ClickCell(f.XssAax1, i - 1, 2)                                      '表示
                    Next
                    ClickCell(f.XssPtn1, PatternPersistence.o1Set.PatternAap - 1, 2)        '実行
                    Dim dAt = Date.Today.AddSeconds(Math.Floor(Now.TimeOfDay.TotalSeconds) + 2)
                    For i = 1 To 3
                        SpreadHelper.aXss_SetTxt(f.XssAax1, 8, i, dAt.AddSeconds({0, 1, 3}(i - 1)).ToString("HH:mm:ss"))
                    Next
                    Threading.Thread.Sleep(dAt.AddSeconds(2.3) - Now)
                    Pump(3000, Function() Now >= dAt.AddSeconds(3))
                    Dim oTick = GetType(aap1).GetMethod("TmrAax1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    oTick.Invoke(f, {f, EventArgs.Empty})
                    oTick.Invoke(f, {f, EventArgs.Empty})
                    Pump(1000)
                    oGot = New List(Of String)(t.Got)
                End Using
                f.Close()
            End Sub)
        Assert.Equal({"Left 1 {X=49,Y=99}", "Left 1 {X=99,Y=99}", "Left 1 {X=149,Y=99}"}, oGot)
    End Sub

    <Fact>
    Public Sub RowWhoseMarkerIsHiddenSendsNothing()
        Dim oGot = Run({(100, 100, "0"), (200, 150, "0")}, {1}, 1)
        Assert.Equal({"Left 1 {X=199,Y=149}"}, oGot)
    End Sub
End Class
