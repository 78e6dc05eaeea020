Imports FarPoint.Win.Spread.CellType
Imports FloatingIcons

''' <summary>
''' Issue 6: the mode windows as the program joins them, the markers (show, hide, drag, edit), the settings dialogs,
''' the free edition's countdown and end button, and the ClickHelpers rules these rest on.
''' </summary>
Public Class ClickHelpersTests
    Implements IDisposable

    'マウスフォーム画面は閉じても隠れるだけで、無料版の FreeTimer が共有の FreeTimeLimit を数え続ける：前後のテストの分を捨てる
    Public Sub New()
        EndModeForms()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        EndModeForms()
        ' KeyLookupFindsTheAssignedPatternWithinTheLimit fills ClipboardKey with its own key
        ' table, and LoadKeyArray reads it. Emptying it keeps that table out of the tests that
        ' follow.
        MainModule.ClipboardKey = ""                                        'StartProgramState は戻さない
    End Sub

    '----- jobs ------------------------------------------------------------------------------------------------------

    <Fact>
    Public Sub FreeStartScreenModeButtonsOpenThoseModeWindows()
        StartProgramState()
        ' Each round presses one mode button on the free start screen and checks the FlowCommand
        ' code it leaves. It then launches that code with "1" appended, the same form the other
        ' tests use when they launch "aar1" or "aas1" directly. Closing the mode window must leave
        ' FlowCommand at "end".
        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"), Sub(f) Press(f.BtnAar1))
        Assert.Equal("aar", MainModule.FlowCommand)
        Modal(Of MultiClickForm)(Sub() ToolLauncher.LaunchTool(MainModule.FlowCommand & "1"),
            Sub(f)
                Pump(300)
                Assert.StartsWith("複数連打", f.Text)
                Assert.Equal(9.0, RepeatMax(f))                           '無料版：繰り返し 9 回まで
                f.Close()
            End Sub)
        Assert.Equal("end", MainModule.FlowCommand)

        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"), Sub(f) Press(f.PlanButton))
        Assert.Equal("aap", MainModule.FlowCommand)
        Modal(Of aap1)(Sub() ToolLauncher.LaunchTool(MainModule.FlowCommand & "1"),
            Sub(f)
                Pump(300)
                Assert.StartsWith("複数計画", f.Text)
                f.Close()
            End Sub)
        Assert.Equal("end", MainModule.FlowCommand)

        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"), Sub(f) Press(f.BtnAas1))
        Assert.Equal("aas", MainModule.FlowCommand)
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool(MainModule.FlowCommand & "1"),
            Sub(f)
                Pump(300)
                Assert.StartsWith("複数同時", f.Text)
                f.Close()
            End Sub)
        Assert.Equal("end", MainModule.FlowCommand)
    End Sub

    ''' <summary>複数計画, free edition: 停止 after 実行 gives 設定 back and leaves the mode-switch buttons locked.</summary>
    <Fact>
    Public Sub FreePlanStopKeepsTheSwitchButtonsLocked()
        StartProgramState()
        Modal(Of aap1)(Sub() ToolLauncher.LaunchTool("aap1"),
            Sub(f)
                Pump(300)
                ClickCell(f.XssPtn1, 0, 2)                                  '実行
                Assert.True(f.BtnStp1.Enabled)
                f.BtnStp1.PerformClick()
                ' The three Enabled flags are compared as one array. Both mode-switch buttons must
                ' still be off while 設定 is back on.
                Assert.Equal({False, False, True}, {f.BtnAas1.Enabled, f.BtnAar1.Enabled, f.BtnSet1.Enabled})
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub FreeStartScreenEndButtonEndsTheProgram()
        StartProgramState()
        ' FlowCommand is preset to a mode code so that the "end" checked below must come from the
        ' end button and not from an earlier test.
        MainModule.FlowCommand = "aas"
        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"), Sub(f) Press(f.BtnEnd1))
        Assert.Equal("end", MainModule.FlowCommand)
        ' Press already waits for the pressed button's own form to hide. This also fails if any
        ' other FreeEditionForm instance is still showing.
        Assert.False(Application.OpenForms.OfType(Of FreeEditionForm)().Any(Function(x) x.Visible))
    End Sub

    <Fact>
    Public Sub ShowPutsTheMarkerAtItsRowsCoordinatesAndHideHidesItAndRefusesEdit()
        StartProgramState()
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                Pump(300)
                Dim sp = f.MouseFormSpread
                ' Row index 2 belongs to marker slot 03. Column 0 holds X and column 1 holds Y, so
                ' 表示 must place that marker's top-left at (300, 200).
                sp.ActiveSheet.SetValue(2, 0, 300)
                sp.ActiveSheet.SetValue(2, 1, 200)
                ClickCell(sp, 2, 2)                                         '表示
                Dim m = ToolLauncher.ToggleFormSlot03
                Assert.True(m.Visible)
                Assert.Equal(New Point(300, 200), m.Location)
                ClickCell(sp, 2, 3)                                         '非表示
                Assert.False(m.Visible)
                Dim qMsg = ""
                Modal(Of ErrorDialog)(Sub() ClickCell(sp, 2, 4), Sub(d) qMsg = Answer(d, "OK"))   '編集：非表示なので断る
                Assert.Contains("非表示", qMsg)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAPatternShowsEachOfTheSixteenMarkersAtItsOwnRowsCoordinates()
        StartProgramState(1)
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                Pump(300)
                Dim sp = f.MouseFormSpread
                For n = 1 To 16
                    ' Row n - 1 gets X = 60n and Y = 40n, for example (60, 40) for marker 1 and
                    ' (960, 640) for marker 16. Every marker has its own place, so two swapped
                    ' slots would fail the check below.
                    sp.ActiveSheet.SetValue(n - 1, 0, 60 * n)
                    sp.ActiveSheet.SetValue(n - 1, 1, 40 * n)
                Next
                ClickCell(f.PatternSpread, 0, 1)                            'パターン－1 選択：保存して読み込む
                Pump(300)
                Dim aMfx() As Form = {ToolLauncher.ToggleFormSlot01, ToolLauncher.ToggleFormSlot02, ToolLauncher.ToggleFormSlot03,
                    ToolLauncher.ToggleFormSlot04, ToolLauncher.ToggleFormSlot05, ToolLauncher.ToggleFormSlot06, ToolLauncher.ToggleFormSlot07,
                    ToolLauncher.ToggleFormSlot08, ToolLauncher.ToggleFormSlot09, ToolLauncher.ToggleFormSlot10, ToolLauncher.ToggleFormSlot11,
                    ToolLauncher.ToggleFormSlot12, ToolLauncher.ToggleFormSlot13, ToolLauncher.ToggleFormSlot14, ToolLauncher.ToggleFormSlot15,
                    ToolLauncher.ToggleFormSlot16}
                For n = 1 To 16
                    Assert.True(aMfx(n - 1).Visible, "マウスフォーム " & n)
                    Assert.Equal(New Point(60 * n, 40 * n), aMfx(n - 1).Location)
                    ' nXss_GetNum takes a 1-based column and then a 1-based row, so (sp, 1, n)
                    ' reads the X cell that SetValue wrote at (n - 1, 0). Reading the same numbers
                    ' after the pattern was saved and loaded shows the table survived the round
                    ' trip.
                    Assert.Equal({60 * n, 40 * n}, {SpreadHelper.nXss_GetNum(sp, 1, n), SpreadHelper.nXss_GetNum(sp, 2, n)})
                Next
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingAMarkerWritesItsNewPlaceIntoTheTable()
        StartProgramState()
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                Pump(300)
                Dim sp = f.MouseFormSpread
                sp.ActiveSheet.SetValue(0, 0, 200)
                sp.ActiveSheet.SetValue(0, 1, 150)
                ClickCell(sp, 0, 2)                                         '表示
                Dim m = ToolLauncher.ToggleFormSlot01
                ' The pointer grabs the marker 12 px right and below its top-left at (200, 150).
                ' It then drags in two 50 px steps, which would leave the marker near (300, 250)
                ' if every move arrived.
                XDo("mousemove 212 162") : Pump(100)
                XDo("mousedown 1") : Pump(100)
                For Each p In {New Point(262, 212), New Point(312, 262)}
                    XDo($"mousemove {p.X} {p.Y}") : Pump(150)
                Next
                XDo("mouseup 1") : Pump(300)
                '前の画面で表示したことのあるマウスフォームは Mono で最初の一歩を取りこぼす（報告済み）ので、行き先は問わない
                Assert.True(m.Left > 200 AndAlso m.Top > 150, "動かない：" & m.Location.ToString)
                ' Whatever place the drag actually reached, the X and Y cells of row 1 must hold
                ' the marker's final Left and Top.
                Assert.Equal({m.Left, m.Top}, {SpreadHelper.nXss_GetNum(sp, 1, 1), SpreadHelper.nXss_GetNum(sp, 2, 1)})
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub EditOpensTheCoordinateEditorAndMovesTheMarker()
        StartProgramState()
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                Pump(300)
                Dim sp = f.MouseFormSpread
                sp.ActiveSheet.SetValue(1, 0, 200)
                sp.ActiveSheet.SetValue(1, 1, 150)
                ClickCell(sp, 1, 2)                                         '表示
                Modal(Of CoordinateEditForm)(Sub() ClickCell(sp, 1, 4),      '編集
                    Sub(c)
                        Pump(200)
                        ' The editor grid keeps X and Y down its first column (X in row 1, Y in
                        ' row 2), while the marker table keeps them across a row. The 420 and 330
                        ' written at (0, 0) and (1, 0) therefore become the new X and Y.
                        Assert.Equal(200, SpreadHelper.nXss_GetNum(c.XssNum1, 1, 1))
                        Assert.Equal(150, SpreadHelper.nXss_GetNum(c.XssNum1, 1, 2))
                        c.XssNum1.ActiveSheet.SetValue(0, 0, 420)
                        c.XssNum1.ActiveSheet.SetValue(1, 0, 330)
                        c.BtnEnt1.PerformClick()                            '決定
                    End Sub)
                ' Row index 1 of the marker table belongs to slot 02, so that marker must move and
                ' its row must show the edited numbers.
                Assert.Equal(New Point(420, 330), ToolLauncher.ToggleFormSlot02.Location)
                Assert.Equal(420, SpreadHelper.nXss_GetNum(sp, 1, 2))
                Assert.Equal(330, SpreadHelper.nXss_GetNum(sp, 2, 2))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub FreeCountdownEndsTheProgramWhenItsTimeIsUsedUp()
        StartProgramState()
        ' FreeTimeLimit is lowered so the shared countdown runs out while the pump below waits at
        ' most 5000 ms. The message checked later must still contain 180秒 whatever value is set
        ' here.
        MainModule.FreeTimeLimit = 2
        Dim qMsg = ""
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                ' The pump stops early once qMsg is filled. That happens when the ErrorDialog
                ' raised by the expiring countdown is answered with OK and its text is kept.
                Modal(Of ErrorDialog)(Sub() Pump(5000, Function() qMsg <> ""), Sub(d) qMsg = Answer(d, "OK"))
                Assert.NotEqual("", qMsg)
                Assert.Equal("使用時間：あと 0 秒", f.RemainingTimeLabel.Text)
            End Sub)
        Assert.Contains("180秒", qMsg)
        ' After the message the program must move on to "abt" and hide the shared aas window, not
        ' merely stop counting.
        Assert.Equal("abt", MainModule.FlowCommand)
        Assert.False(ToolLauncher.AasForm.Visible)
    End Sub

    <Fact>
    Public Sub PaidSettingsOpenAboutKeyAssignCursorMoveAndRandom()
        StartProgramState(1)
        ' Each item in qPay is checked by a later assertion. P10 gives ten pattern rows and the
        ' 10パターン label, and Kye, Mve and Rnd turn on the key-press, cursor-move and random-click
        ' buttons.
        CommonUtil.o0App.qPay = "Rnd,P10,Mve,Kye"
        Priv("aZza_LicPay")
        ClickHelpers.LoadKeyArray()                                         'Main：IsKeyEnabled のとき
        Modal(Of MultiClickForm)(Sub() ToolLauncher.LaunchTool("aar1"),
            Sub(f)
                Pump(300)
                Assert.Equal(10, f.PatternSpread.ActiveSheet.RowCount)      'P10
                Assert.Equal(16, f.MouseFormSpread.ActiveSheet.RowCount)    '有料版：マウスフォーム 16
                Assert.Equal(999.0, RepeatMax(f))                           '有料版：繰り返し 999 回まで
                Assert.True(f.BtnKey1.Enabled)                              'Kye：キー押下実行ボタン
                Modal(Of SetDialog)(Sub() f.BtnSet1.PerformClick(),
                    Sub(s)
                        Pump(200)
                        Assert.Equal("10パターン拡張オン", s.LblP101.Text)          'P10
                        Assert.True(s.BtnKye1.Enabled AndAlso s.BtnMve1.Enabled AndAlso s.BtnRnd1.Enabled)   'Kye・Mve・Rnd
                        Modal(Of AboutForm)(Sub() s.BtnVer1.PerformClick(),
                            Sub(a)
                                Pump(200)
                                Assert.Equal("16", SpreadHelper.qXss_GetTxt(a.SettingsGrid, 1, 1))
                                a.BtnClo1.PerformClick()
                            End Sub)
                        Modal(Of KeyPressForm)(Sub() s.BtnKye1.PerformClick(),
                            Sub(k)
                                Pump(200)
                                Modal(Of KeyAssignForm)(Sub() ClickCell(k.PatternSpread, 1, 3), Sub(ka) ClickCell(ka.KeySpread, 0, 0))  'パターン－2 ← テンキーの[1]
                                Assert.Equal("テンキーの[1]", SpreadHelper.qXss_GetTxt(k.PatternSpread, 2, 2))
                                Modal(Of ErrorDialog)(Sub() k.BtnSve1.PerformClick(), Sub(d) Answer(d, "OK"))
                                k.BtnClo1.PerformClick()
                            End Sub)
                        Dim nRow As Integer
                        ' After the key-press form saved テンキーの[1] for pattern 2, the lookup with
                        ' the 複数連打 pattern limit must find row 2.
                        ClickHelpers.FindKeyRow(Keys.NumPad1, MainModule.AarPatternLimit, nRow)
                        Assert.Equal(2, nRow)
                        Modal(Of CursorMoveForm)(Sub() s.BtnMve1.PerformClick(), Sub(c) c.BtnClo1.PerformClick())
                        Modal(Of RandomClickForm)(Sub() s.BtnRnd1.PerformClick(), Sub(r) r.BtnClo1.PerformClick())
                        s.BtnClo1.PerformClick()
                    End Sub)
                f.Close()
            End Sub)
    End Sub

    '----- rules -----------------------------------------------------------------------------------------------------

    <Theory>
    <InlineData(&H63, 5, 3)>
    <InlineData(&H63, 2, 0)>
    <InlineData(&H62, 5, 0)>
    Public Sub KeyLookupFindsTheAssignedPatternWithinTheLimit(nKey As Integer, nLimit As Integer, nExp As Integer)
        StartProgramState()
        MainModule.ClipboardKey = "テンキーの[1]" & vbTab & "97" & vbCrLf & vbTab & vbCrLf & "テンキーの[3]" & vbTab & "99" & vbCrLf & vbTab
        ClickHelpers.LoadKeyArray()
        ' nRow starts at -1 so that an expected 0 proves FindKeyRow wrote "not found" instead of
        ' leaving the variable alone.
        Dim nRow As Integer = -1
        ClickHelpers.FindKeyRow(nKey, nLimit, nRow)
        Assert.Equal(nExp, nRow)
    End Sub

    <Fact>
    Public Sub WaitTableGivesTheSecondsOfEachItemOfTheSettingsWaitList()
        Using s As New SetDialog
            ' The wait list is the combo box that the settings dialog puts in row 4, column 0 of
            ' its general grid.
            Dim aItm = DirectCast(s.XssGen1.ActiveSheet.GetCellType(4, 0), ComboBoxCellType).Items
            Assert.Equal(41, aItm.Length)
            For i = 1 To aItm.Length
                ' Item i (1-based) must give the same seconds as sZzc_Wait(i) to 4 decimal places.
                ' なし counts as 0, and Val reads the leading number of every other item, so a label
                ' and the table cannot drift apart.
                Assert.Equal(If(aItm(i - 1) = "なし", 0, Val(aItm(i - 1))), CDbl(ClickHelpers.sZzc_Wait(i)), 4)
            Next
        End Using
    End Sub

    <Theory>
    <InlineData(0, 0, 0, 0, 0, 0, 0, 0)>
    <InlineData(5, 3, 10, 7, -5, -3, 10, 7)>
    <InlineData(100, -4, 64, 65, -64, 0, 64, 64)>
    Public Sub RandomClickLandsWithinTheOffsetsEachClampedTo0To64(nLft As Integer, nTop As Integer, nRit As Integer, nBtm As Integer,
                                                                  nMinX As Integer, nMinY As Integer, nMaxX As Integer, nMaxY As Integer)
        StartProgramState()
        ' Offsets outside 0 to 64 are clamped on each side. In the third case, left 100 becomes 64
        ' and gives min X -64, top -4 becomes 0 and gives min Y 0, right stays 64, and bottom 65
        ' becomes 64.
        With PatternPersistence.o1Set
            .nRndLft = nLft : .nRndTop = nTop : .nRndRit = nRit : .nRndBtm = nBtm
        End With
        Dim nLoX = Integer.MaxValue, nHiX = Integer.MinValue, nLoY = Integer.MaxValue, nHiY = Integer.MinValue
        For i = 1 To 3000
            ClickHelpers.aZzc_RndPos(640, 512)
            Dim p = Cursor.Position
            ' With all offsets zero the first case expects every click at exactly (639, 511), so
            ' offsets are measured from that point. Left and top give the negative limits, right
            ' and bottom the positive ones.
            nLoX = Math.Min(nLoX, p.X - 639) : nHiX = Math.Max(nHiX, p.X - 639)
            nLoY = Math.Min(nLoY, p.Y - 511) : nHiY = Math.Max(nHiY, p.Y - 511)
        Next
        '両端ちょうどまで散らばる（3000 回で端に届かない確率は 1e-9 未満）
        Assert.Equal({nMinX, nMaxX, nMinY, nMaxY}, {nLoX, nHiX, nLoY, nHiY})
    End Sub

    ''' <summary>
    ''' Indexes 1 to 9 each pick their own colour. Index 0 and index 10 lie outside that range and
    ''' must fall back to the same yellow as 1.
    ''' </summary>
    <Theory>
    <InlineData(1, KnownColor.Yellow)>
    <InlineData(2, KnownColor.Aqua)>
    <InlineData(3, KnownColor.LightGreen)>
    <InlineData(4, KnownColor.LightPink)>
    <InlineData(5, KnownColor.LightBlue)>
    <InlineData(6, KnownColor.Plum)>
    <InlineData(7, KnownColor.Orange)>
    <InlineData(8, KnownColor.LightGray)>
    <InlineData(9, KnownColor.White)>
    <InlineData(0, KnownColor.Yellow)>
    <InlineData(10, KnownColor.Yellow)>
    Public Sub MarkerTakesTheBackColourChosenInTheSettings(idx As Integer, clr As KnownColor)
        StartProgramState()
        PatternPersistence.o1Set.nCboMfxBak = idx
        Using m As New FloatingIcon1
            m.Show()
            Pump(100)
            ' The colours are compared by ToArgb because Color equality also compares how a colour
            ' was made. A known Yellow and an ARGB yellow would differ even though they show the
            ' same.
            Assert.Equal(Color.FromKnownColor(clr).ToArgb(), m.BackColor.ToArgb())
        End Using
    End Sub

    '----- helpers ---------------------------------------------------------------------------------------------------

    ''' <summary>画面を閉じるボタンを押す（閉じなければ失敗、Modal が閉じる）</summary>
    Private Shared Sub Press(b As Button)
        b.PerformClick()
        ' Pump returns whether the condition came true within 1000 ms. A button that fails to hide
        ' its form fails here, and Modal then closes the form.
        Assert.True(Pump(1000, Function() Not b.FindForm().Visible), b.Text & " で閉じない")
    End Sub

    Private Shared Sub EndModeForms()
        ' The three mode windows are shared through ToolLauncher and may never have been created
        ' in a given test. Disposing them makes the next launch build fresh ones.
        For Each f In {ToolLauncher.AapForm, ToolLauncher.AarForm, ToolLauncher.AasForm}
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub

    ''' <summary>複数連打のマウスフォーム表、繰り返し回数列（6列目）の上限</summary>
    Private Shared Function RepeatMax(f As MultiClickForm) As Double
        ' The cell type of the first row, column index 5, sets the limit for the whole repeat
        ' column. MaximumValue is a Double, which is why callers compare it with 9.0 and 999.0.
        Return DirectCast(f.MouseFormSpread.ActiveSheet.GetCellType(0, 5), NumberCellType).MaximumValue
    End Function
End Class
