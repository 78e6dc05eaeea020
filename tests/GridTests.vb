Imports System.Reflection
Imports FloatingIcons
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

''' <summary>
''' The tables of the mode windows and of the settings dialogs (issue 5, SpreadHelper), through the forms as the program
''' opens them: what they show, what the user types or picks into them, and what is saved and shown again.
''' </summary>
Public Class GridTests

    '--------------------------------------------------------------------------------------------------------------
    ' Mode windows
    '--------------------------------------------------------------------------------------------------------------

    ''' <summary>Rows follow the edition's limits; every row of the marker table has the designed columns.</summary>
    <Theory>
    <InlineData("aas1", 1, "複数同時", "Text*=|Text*=|Button 表示|Button 非表示|Button 編集|Combo=何もしない", Nothing)>
    <InlineData("aar1", 0, "複数連打", "Text*=|Text*=|Button 表示|Button 非表示|Button 編集|Number 0-9=|Button クリア", Nothing)>
    <InlineData("aap1", 1, "複数計画", "Text*=|Text*=|Button 表示|Button 非表示|Button 編集|Number 0-86400=0|Text*=秒後|Text*=|Combo=何もしない",
                "Text*=|Text*=|Button 表示|Button 非表示|Button 編集|Text*=|Text*=|Text*=|Combo=何もしない")>
    Public Sub ModeWindowLaysOutPatternListAndMarkerTable(qKnd As String, nPaid As Integer, qMode As String, qMfxRow As String, qMfxRow1 As String)
        StartProgramState(nPaid)
        InMode(qKnd,
            Sub(f, ptn, mfx)
                Assert.Equal(If(nPaid = 1, 5, 2), ptn.ActiveSheet.RowCount)
                Assert.Equal($"Text*=＜{qMode}－1＞|Button 選択|Button 実行", Desc(ptn, 0))
                Assert.Equal($"Text*=＜{qMode}－{ptn.ActiveSheet.RowCount}＞|Button 選択|Button 実行", Desc(ptn, ptn.ActiveSheet.RowCount - 1))
                Assert.Equal(MainModule.PatternColor, ptn.ActiveSheet.Cells(0, 0).BackColor)
                Assert.Equal(If(nPaid = 1, 16, 3), mfx.ActiveSheet.RowCount)
                Assert.Equal(If(qMfxRow1, qMfxRow), Desc(mfx, 0))
                Assert.Equal(qMfxRow, Desc(mfx, 1))
                Assert.Equal(qMfxRow, Desc(mfx, mfx.ActiveSheet.RowCount - 1))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' 複数同時: coordinates typed in the coordinate dialog and click kinds picked are saved with the pattern when
    ''' another is chosen, and come back when it is chosen again; a hidden row stays hidden.
    ''' </summary>
    <Fact>
    Public Sub MultiSimultaneousTableIsKeptWithItsPattern()
        StartProgramState(1)
        InMode("aas1",
            Sub(f, ptn, mfx)
                ClickCell(mfx, 0, 2)                                            '1: 表示
                Modal(Of CoordinateEditForm)(Sub() ClickCell(mfx, 0, 4),        '1: 編集
                    Sub(d)
                        TypeInto(d.XssNum1, 0, 0, "45")
                        TypeInto(d.XssNum1, 1, 0, "67")
                        d.BtnEnt1.PerformClick()
                    End Sub)
                Pick(mfx, 0, 5, "ダブルクリック")
                ClickCell(mfx, 1, 2) : ClickCell(mfx, 1, 3)                     '2: 表示, 非表示
                Pick(mfx, 1, 5, "右クリック")
                ClickCell(ptn, 1, 1)                                            'パターン2 選択
                Assert.Equal(2, o1Set.PatternAas)
                Assert.Equal("||何もしない", Txt(mfx, 1, 1, 2, 6))
                Pick(mfx, 2, 5, "トリプルクリック")
                ClickCell(ptn, 0, 1)                                            'パターン1 に戻る
                Assert.Equal("45|67|ダブルクリック", Txt(mfx, 1, 1, 2, 6))
                Assert.Equal(2, CInt(mfx.ActiveSheet.GetValue(0, 5) + 1))        'the kind as the run reads it: 2 = ダブルクリック
                Assert.Equal("||右クリック", Txt(mfx, 2, 1, 2, 6))
                Assert.Equal("||何もしない", Txt(mfx, 3, 1, 2, 6))
                Assert.Equal(MainModule.ForeColor, mfx.ActiveSheet.Cells(0, 0).ForeColor)
                Assert.Equal(MainModule.BackColor, mfx.ActiveSheet.Cells(1, 0).ForeColor)
                Assert.True(ToolLauncher.ToggleFormSlot01.Visible)
                Assert.Equal(New Point(45, 67), ToolLauncher.ToggleFormSlot01.Location)
                Assert.False(ToolLauncher.ToggleFormSlot02.Visible)
                ClickCell(ptn, 1, 1)
                Assert.Equal("||トリプルクリック", Txt(mfx, 3, 1, 2, 6))
                Assert.Equal("||何もしない", Txt(mfx, 1, 1, 2, 6))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>複数連打: typed repeat counts (kept within RepeatLimit, or cleared by クリア) come back with their pattern.</summary>
    <Fact>
    Public Sub MultiRepeatCountsAreKeptWithTheirPattern()
        StartProgramState(1)
        InMode("aar1",
            Sub(f, ptn, mfx)
                ClickCell(mfx, 0, 2)                                            '1: 表示
                TypeInto(mfx, 0, 5, "3")
                TypeInto(mfx, 1, 5, "1500")
                TypeInto(mfx, 2, 5, "5")
                ClickCell(mfx, 2, 6)                                            '3: クリア
                ClickCell(ptn, 1, 1)
                Assert.Equal("|", Txt(mfx, 1, 1, 2))
                Assert.Equal("||", Col(mfx, 6, 1, 3))
                ClickCell(ptn, 0, 1)
                Assert.Equal("1|1", Txt(mfx, 1, 1, 2))
                Assert.Equal("3|999|", Col(mfx, 6, 1, 3))
                Assert.Equal(999, nXss_GetNum(mfx, 6, 2))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' 複数計画: the start time typed and set by 決定, typed plan seconds (the time is computed, in row 1's HH:mm:ss that
    ''' the run compares, also in the users' ja-JP culture, whose long time has no leading zero) and the click kind come
    ''' back with their pattern.
    ''' </summary>
    <Fact>
    Public Sub MultiPlanTimesAreKeptWithTheirPattern()
        StartProgramState(1)
        Dim qAt = "09:01:30"
        Dim oCul = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        Try
            InMode("aap1",
                Sub(f, ptn, mfx)
                    Dim tme = DirectCast(f, aap1).XssTme1
                    TypeInto(tme, 0, 0, "09:00:00")
                    ClickCell(tme, 0, 1)                                            '決定
                    ClickCell(mfx, 1, 2)                                            '2: 表示
                    TypeInto(mfx, 1, 5, "90")
                    Pick(mfx, 1, 8, "右クリック")
                    Assert.Equal("09:00:00", qXss_GetTxt(mfx, 8, 1))
                    Assert.Equal($"90|秒後|{qAt}|右クリック", Txt(mfx, 2, 6, 7, 8, 9))
                    ClickCell(ptn, 1, 1)
                    Assert.Equal("0|秒後||何もしない", Txt(mfx, 2, 6, 7, 8, 9))
                    ClickCell(ptn, 0, 1)
                    Assert.Equal("09:00:00", qXss_GetTxt(mfx, 8, 1))
                    Assert.Equal($"1|1|90|秒後|{qAt}|右クリック", Txt(mfx, 2, 1, 2) & "|" & Txt(mfx, 2, 6, 7, 8, 9))
                    Assert.Equal(4, CInt(mfx.ActiveSheet.GetValue(1, 8) + 1))        'the kind as the run reads it: 4 = 右クリック
                    f.Close()
                End Sub)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = oCul
        End Try
    End Sub

    ''' <summary>A marker beyond the edition's table (9 of 3) stores its place without writing into the table.</summary>
    <Fact>
    Public Sub MarkerBeyondTheTableWritesNothing()
        StartProgramState(0)
        InMode("aas1",
            Sub(f, ptn, mfx)
                Dim qBef = qXss_GetClp(mfx, 1, 1, 6, 3, False)
                With ClickHelpers.FrameCoordinates(9) : .nCooX = 40 : .nCooY = 40 : End With
                ClickHelpers.MoveMacroFrame(9)
                ToolLauncher.LaunchTool("mfx", 9, True)
                Try
                    Pump(300)
                    XDo("mousemove 52 52 mousedown 1 mousemove 57 57 mousemove 62 62 mouseup 1")    'drag by 10
                    Pump(500)
                    Assert.Equal(50, ClickHelpers.FrameCoordinates(9).nCooX)
                    Assert.Equal(3, mfx.ActiveSheet.RowCount)
                    Assert.Null(mfx.ActiveSheet.GetValue(8, 0))
                    Assert.Equal(qBef, qXss_GetClp(mfx, 1, 1, 6, 3, False))
                Finally
                    ToolLauncher.LaunchTool("mfx", 9, False)
                End Try
                f.Close()
            End Sub)
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Settings dialogs
    '--------------------------------------------------------------------------------------------------------------

    ''' <summary>SetDialog shows the settings' combo positions and pattern names; 保存 stores what was picked and typed.</summary>
    <Fact>
    Public Sub SettingsDialogShowsAndSavesComboPositionsAndPatternNames()
        StartProgramState(1)
        Modal(Of SetDialog)(Sub() ToolLauncher.LaunchTool("set1"),
            Sub(f)
                Pump(300)
                Assert.Equal("100%|100%|黄色|0.01秒|0.001秒", Col(f.XssGen1, 1, 1, 5))
                Pick(f.XssGen1, 2, 0, "水色")
                f.TabSet1.SelectedTab = f.TabPageS
                Pump(300)
                Assert.Equal("＜複数同時－1＞|＜複数同時－2＞", Col(f.XssAas1, 1, 1, 2))
                TypeInto(f.XssAas1, 1, 0, "Morning")
                Modal(Of ErrorDialog)(Sub() f.BtnSve1.PerformClick(), Sub(d) Assert.Equal("保存しました。", Answer(d, "OK")))
                f.Close()
            End Sub)
        Dim qNme = "＜複数同時－1＞" & vbTab & "Morning" & vbTab & "＜複数同時－3＞" & vbTab
        For Each bFil In {False, True}
            If bFil Then o1Set = New PatternPersistence.SetStr() : Assert.True(PatternPersistence.TryLoad("set", "", 0, ""))
            Assert.Equal({10, 10, 2, 10, 1}, {o1Set.nCboOpaAax, o1Set.nCboOpaMfx, o1Set.nCboMfxBak, o1Set.nCboWaitClk, o1Set.nCboWaitNxt})
            Assert.StartsWith(qNme, o1Set.ClipPatternAas)
        Next
    End Sub

    ''' <summary>KeyPressForm shows the saved key table; a key assigned through 割り当て is saved by 保存.</summary>
    <Fact>
    Public Sub KeyPressTableShowsAndSavesTheAssignedKeys()
        StartProgramState(1)
        MainModule.ClipboardKey = "テンキーの[1]" & vbTab & "97" & vbCrLf
        Try
            Modal(Of KeyPressForm)(Sub() ToolLauncher.LaunchTool("kye1"),
                Sub(f)
                    Pump(300)
                    Dim sp = f.PatternSpread
                    Assert.Equal(5, sp.ActiveSheet.RowCount)
                    Assert.Equal("パターン－1|テンキーの[1]|97", Txt(sp, 1, 1, 2, 3))
                    Modal(Of KeyAssignForm)(Sub() ClickCell(sp, 1, 3), Sub(k) ClickCell(k.KeySpread, 0, 5))    '割り当て → A
                    Assert.Equal("パターン－2|キーボードの[A]|65", Txt(sp, 2, 1, 2, 3))
                    Modal(Of ErrorDialog)(Sub() f.BtnSve1.PerformClick(), Sub(d) Answer(d, "OK"))
                    f.Close()
                End Sub)
            Dim qExp = "テンキーの[1]" & vbTab & "97" & vbCrLf & "キーボードの[A]" & vbTab & "65" & vbCrLf &
                       String.Concat(Enumerable.Repeat(vbTab & vbCrLf, 3))
            Assert.Equal(qExp, MainModule.ClipboardKey)
            MainModule.ClipboardKey = ""
            Assert.True(PatternPersistence.TryLoad("kye", "", 0, ""))
            Assert.Equal(qExp, MainModule.ClipboardKey)
        Finally
            MainModule.ClipboardKey = ""
        End Try
    End Sub

    ''' <summary>RandomClickForm shows the random settings; a toggled check and a typed (bounded) margin are saved.</summary>
    <Fact>
    Public Sub RandomSettingsAreShownAndSaved()
        StartProgramState(1)
        o1Set.bRndAar = True : o1Set.nRndTop = 5
        Modal(Of RandomClickForm)(Sub() ToolLauncher.LaunchTool("rnd1"),
            Sub(f)
                Pump(300)
                Dim sp = f.XssRnd1
                Assert.Equal("False|True|False|0|5|0|0", Col(sp, 1, 1, 7))
                Assert.Equal("（0～64ピクセル）", qXss_GetTxt(sp, 2, 4))
                ClickCell(sp, 0, 0)                                             '複数同時で使用する
                TypeInto(sp, 3, 0, "70")                                        '左: 0～64
                Modal(Of ErrorDialog)(Sub() f.BtnSve1.PerformClick(), Sub(d) Answer(d, "OK"))
                f.Close()
            End Sub)
        With o1Set
            Assert.Equal({True, True, False}, { .bRndAas, .bRndAar, .bRndAap})
            Assert.Equal({64, 5, 0, 0}, { .nRndLft, .nRndTop, .nRndRit, .nRndBtm})
        End With
    End Sub

    ''' <summary>CursorMoveForm shows the stored item positions of its text combos; a picked item is saved as its position.</summary>
    <Fact>
    Public Sub CursorMoveSettingsAreShownAndSaved()
        StartProgramState(1)
        Modal(Of CursorMoveForm)(Sub() ToolLauncher.LaunchTool("mve1"),
            Sub(f)
                Pump(300)
                Assert.Equal("標準|下方向小|左方向小", Col(f.CursorSpread, 1, 4, 6))
                Pick(f.CursorSpread, 3, 0, "多大（低速移動）")
                Modal(Of ErrorDialog)(Sub() f.BtnSve1.PerformClick(), Sub(d) Answer(d, "OK"))
                f.Close()
            End Sub)
        Assert.Equal({1, 5, 3}, {o1Set.nCboMveAdjTme, o1Set.nCboMveCurveX, o1Set.nCboMveCurveY})
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' Helpers
    '--------------------------------------------------------------------------------------------------------------

    ''' <summary>Opens a mode window as the program does and runs act on it (pattern grid, marker grid); act closes it.</summary>
    Private Sub InMode(qKnd As String, act As Action(Of Form, FpSpread, FpSpread))
        Dim run = Sub(f As Form, ptn As FpSpread, mfx As FpSpread)
                      Pump(300)
                      act(f, ptn, mfx)
                  End Sub
        Select Case qKnd
            Case "aas1" : Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool(qKnd), Sub(f) run(f, f.PatternSpread, f.MouseFormSpread))
            Case "aar1" : Modal(Of MultiClickForm)(Sub() ToolLauncher.LaunchTool(qKnd), Sub(f) run(f, f.PatternSpread, f.MouseFormSpread))
            Case "aap1" : Modal(Of aap1)(Sub() ToolLauncher.LaunchTool(qKnd), Sub(f) run(f, f.XssPtn1, f.XssAax1))
        End Select
    End Sub

    ''' <summary>
    ''' What row r (0-based) of a grid offers, column by column: cell type ("*" when locked; a button's caption, a number
    ''' cell's range) and the text shown.
    ''' </summary>
    Private Function Desc(sp As FpSpread, r As Integer) As String
        Dim o = sp.ActiveSheet, a As New List(Of String)
        For c = 0 To o.ColumnCount - 1
            Dim t = o.GetCellType(r, c), q = If(t Is Nothing, "None", t.GetType().Name.Replace("CellType", ""))
            If o.Cells(r, c).Locked Then q &= "*"
            If TypeOf t Is ButtonCellType Then
                q &= " " & DirectCast(t, ButtonCellType).Text
            Else
                If TypeOf t Is NumberCellType Then q &= $" {DirectCast(t, NumberCellType).MinimumValue}-{DirectCast(t, NumberCellType).MaximumValue}"
                q &= "=" & qXss_GetTxt(sp, c + 1, r + 1)
            End If
            a.Add(q.Replace("ComboBox", "Combo"))
        Next
        Return String.Join("|", a)
    End Function

    ''' <summary>The texts shown in row r at columns cs (1-based, as the program's helpers count), joined by "|".</summary>
    Private Function Txt(sp As FpSpread, r As Integer, ParamArray cs() As Integer) As String
        Return String.Join("|", cs.Select(Function(c) qXss_GetTxt(sp, c, r)))
    End Function

    ''' <summary>The texts shown in column c (1-based) from row r1 to r2, joined by "|".</summary>
    Private Function Col(sp As FpSpread, c As Integer, r1 As Integer, r2 As Integer) As String
        Return String.Join("|", Enumerable.Range(r1, r2 - r1 + 1).Select(Function(r) qXss_GetTxt(sp, c, r)))
    End Function

    ''' <summary>Types q into cell (r, c), 0-based, as the user does: select the cell, type, Enter.</summary>
    Private Sub TypeInto(sp As FpSpread, r As Integer, c As Integer, q As String)
        ClickCell(sp, r, c)
        If sp.EditingControl IsNot Nothing Then XDo("key Escape") : Pump(100)   'a click on the active cell starts editing its old text
        XDo("type " & q)
        XDo("key Return")
        Pump(300)
    End Sub

    ''' <summary>Opens the item list of a combo cell (r, c), 0-based, with a click and clicks the item qItem.</summary>
    Private Sub Pick(sp As FpSpread, r As Integer, c As Integer, qItem As String)
        ClickCell(sp, r, c)
        Dim oLst = DirectCast(GetType(FpSpread).GetField("m_oCbo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(sp), ContextMenuStrip)
        Dim rc = oLst.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = qItem).Bounds
        XClick(oLst.PointToScreen(New Point(rc.X + rc.Width \ 2, rc.Y + rc.Height \ 2)), 1)
        Pump(300)
    End Sub
End Class
