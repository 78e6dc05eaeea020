'=========================================================
'　モジュール名：SpreadHelper
'　処理　　　　：表（スプレッド）の書式設定・値の読み書き
'　引数の列・行は 1 から（表そのものの呼び出しは 0 から）。行 -1 = 全行。範囲は (列1, 行1, 列2, 行2)。
'　表が無い、列・行が範囲外のときは何もしない（読み取りは 0 / "" / False）。
'=========================================================
Module SpreadHelper

    '---------------------------------------------------------
    '　初期設定：アクティブセルを先頭へ（表数・フラグは見ない）
    '---------------------------------------------------------
    Public Sub aXss_Ini(sp As FarPoint.Win.Spread.FpSpread, nShtCnt As Integer,
                        b1 As Boolean, b2 As Boolean, b3 As Boolean, b4 As Boolean, b5 As Boolean,
                        b6 As Boolean, b7 As Boolean, b8 As Boolean, b9 As Boolean)
        ' The size check leaves an empty sheet untouched. Only the active sheet is affected,
        ' whatever nShtCnt says.
        If sp Is Nothing Then Exit Sub
        With sp.ActiveSheet
            If .RowCount > 0 And .ColumnCount > 0 Then .SetActiveCell(0, 0)
        End With
    End Sub

    '---------------------------------------------------------
    '　フォント指定
    '---------------------------------------------------------
    Public Sub aXss_Fnt(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer,
                        nStyle As Integer, sSize As Single, qName As String)
        ' oXss_Tgt returns a whole column when nRow is -1 and a single cell otherwise. It is typed
        ' Object, so the same late-bound property sets work on either. nStyle is cast straight to
        ' FontStyle flags, so 3 means Bold plus Italic.
        Dim oTgt As Object = oXss_Tgt(sp, nCol, nRow)
        If oTgt Is Nothing Then Exit Sub
        oTgt.Font = New Font(qName, sSize, CType(nStyle, FontStyle))
    End Sub

    '---------------------------------------------------------
    '　表示専用（ラベル）：入力不可、clr が空でなければ背景色（b1, b2 は見ない）
    '---------------------------------------------------------
    Public Sub aXss_FmtLbl(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer,
                           b1 As Boolean, b2 As Boolean, clr As Color)
        Dim oTgt As Object = oXss_Tgt(sp, nCol, nRow)
        If oTgt Is Nothing Then Exit Sub
        ' An existing TextCellType is kept together with its settings, such as MaxLength. Only a
        ' different cell type is replaced.
        If Not TypeOf oTgt.CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
            oTgt.CellType = New FarPoint.Win.Spread.CellType.TextCellType()
        End If
        oTgt.Locked = True
        ' Color.Empty leaves the current background as it is. Any real color, even Color.White, is
        ' applied.
        If Not clr.IsEmpty Then oTgt.BackColor = clr
    End Sub

    '---------------------------------------------------------
    '　数値入力：小数桁、最小～最大、右寄せ（フラグは見ない）
    '---------------------------------------------------------
    Public Sub aXss_FmtNum(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer,
                           b1 As Boolean, b2 As Boolean, b3 As Boolean, b4 As Boolean, nDec As Integer,
                           b5 As Boolean, jMin As Double, jMax As Double, b6 As Boolean)
        Dim oTgt As Object = oXss_Tgt(sp, nCol, nRow)
        If oTgt Is Nothing Then Exit Sub
        ' A new NumberCellType replaces whatever type the target had, so earlier cell-type
        ' settings are lost. For example, nDec 2 with jMin 0 and jMax 100 sets a two-decimal type
        ' with bounds 0 to 100.
        Dim oNum As New FarPoint.Win.Spread.CellType.NumberCellType()
        oNum.DecimalPlaces = nDec
        oNum.MinimumValue = jMin
        oNum.MaximumValue = jMax
        oTgt.CellType = oNum
        oTgt.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
    End Sub

    '---------------------------------------------------------
    '　文字入力：1 行テキスト、最大文字数（他の引数は見ない）
    '---------------------------------------------------------
    Public Sub aXss_FmtTxt(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer,
                           b1 As Boolean, nMaxLen As Integer, b2 As Boolean, q As String, b3 As Boolean, b4 As Boolean)
        Dim oTgt As Object = oXss_Tgt(sp, nCol, nRow)
        If oTgt Is Nothing Then Exit Sub
        ' Unlike aXss_FmtLbl, this always installs a fresh TextCellType, so any previous cell-type
        ' settings on the target are dropped.
        Dim oTxt As New FarPoint.Win.Spread.CellType.TextCellType()
        oTxt.MaxLength = nMaxLen
        oTgt.CellType = oTxt
    End Sub

    '---------------------------------------------------------
    '　チェックボックス：既存（キャプション付き）はそのまま
    '---------------------------------------------------------
    Public Sub aXss_FmtChk(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, b As Boolean)
        Dim oTgt As Object = oXss_Tgt(sp, nCol, nRow)
        If oTgt Is Nothing Then Exit Sub
        ' An existing checkbox type is kept, so a caption set in the designer survives. Only
        ' another type is swapped for a bare checkbox.
        If Not TypeOf oTgt.CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
            oTgt.CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        End If
    End Sub

    '---------------------------------------------------------
    '　コンボ：既存（デザイナの項目・EditorValue）はそのまま
    '---------------------------------------------------------
    Public Sub aXss_FmtCbo(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, b As Boolean)
        Dim oTgt As Object = oXss_Tgt(sp, nCol, nRow)
        If oTgt Is Nothing Then Exit Sub
        ' Replacing the type only when it differs keeps designer-set Items and EditorValue. A new
        ' ComboBoxCellType starts with no items.
        If Not TypeOf oTgt.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
            oTgt.CellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        End If
    End Sub

    '---------------------------------------------------------
    '　行ごとに背景色を交互に
    '---------------------------------------------------------
    Public Sub aXss_RowAlternation(sp As FarPoint.Win.Spread.FpSpread, clr1 As Color, clr2 As Color)
        If sp Is Nothing Then Exit Sub
        With sp.ActiveSheet
            ' Uses 0-based indexes, so sheet rows 1, 3, 5 get clr1 and rows 2, 4 get clr2. Rows
            ' added after this call are not colored.
            For nR As Integer = 0 To .RowCount - 1
                .Rows.Get(nR).BackColor = If(nR Mod 2 = 0, clr1, clr2)
            Next
        End With
    End Sub

    '---------------------------------------------------------
    '　文字色・背景色（セル単位、渡された色をそのまま）
    '---------------------------------------------------------
    Public Sub aXss_Clr(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, clrFor As Color, clrBak As Color)
        Dim nC1, nR1, nC2, nR2 As Integer
        ' The range is a single cell, but nRow -1 makes oXss_Rng span every row, so the loop then
        ' colors the whole column.
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        For nR As Integer = nR1 To nR2
            With oSht.Cells(nR, nC1)
                .ForeColor = clrFor
                .BackColor = clrBak
            End With
        Next
    End Sub

    Public Sub aXss_GetClr(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, ByRef clrFor As Color, ByRef clrBak As Color)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        ' Only the first resolved cell is read, which is row 1 when nRow is -1. Out of range, the
        ' ByRef colors keep the caller's values.
        With oSht.Cells(nR1, nC1)
            clrFor = .ForeColor
            clrBak = .BackColor
        End With
    End Sub

    '---------------------------------------------------------
    '　値：文字セット（1 セル／範囲）
    '---------------------------------------------------------
    Public Sub aXss_SetTxt(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, qTxt As String)
        ' Passes the same corner twice to the range overload, so nRow -1 writes qTxt into every
        ' row of the column.
        aXss_SetTxt(sp, nCol, nRow, nCol, nRow, qTxt)
    End Sub

    Public Sub aXss_SetTxt(sp As FarPoint.Win.Spread.FpSpread, nCol1 As Integer, nRow1 As Integer,
                           nCol2 As Integer, nRow2 As Integer, qTxt As String)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol1, nRow1, nCol2, nRow2, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        For nR As Integer = nR1 To nR2
            For nC As Integer = nC1 To nC2
                ' Every cell goes through oXss_TxtVal, so "" clears the cell and index-type combos
                ' store a position rather than text.
                oSht.SetValue(nR, nC, oXss_TxtVal(oSht, nR, nC, qTxt))
            Next
        Next
    End Sub

    '　表示文字（空は ""）
    Public Function qXss_GetTxt(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer) As String
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Return ""
        Dim oVal As Object = oSht.GetValue(nR1, nC1)
        Dim oCbo = TryCast(oSht.GetCellType(nR1, nC1), FarPoint.Win.Spread.CellType.ComboBoxCellType)
        ' A combo that stores an index returns the item text: value 2 with items A, B, C gives
        ' "C". An integer outside Items, such as 5, falls through and returns "5".
        If oCbo IsNot Nothing AndAlso TypeOf oVal Is Integer AndAlso oVal >= 0 AndAlso oVal < oCbo.Items.Length Then
            Return oCbo.Items(oVal)
        End If
        Return qXss_ValTxt(oVal)
    End Function

    '　数値（"," 無視、数値でなければ 0）
    Public Function nXss_GetNum(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer) As Integer
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Return 0
        Dim oVal As Object = oSht.GetValue(nR1, nC1)
        Dim jVal As Double
        If oVal Is Nothing Then Return 0
        If TypeOf oVal Is String Then
            ' Commas are stripped and the text is parsed in the invariant culture: "1,234.6" gives
            ' 1234.6, which CInt rounds to 1235. Text that does not parse returns 0.
            If Double.TryParse(Replace(Trim(oVal), ",", ""), Globalization.NumberStyles.Float,
                               Globalization.CultureInfo.InvariantCulture, jVal) Then Return CInt(jVal)
            Return 0
        End If
        ' Non-string values go straight to CInt, which rounds half to even: a Double of 2.5 gives
        ' 2.
        Return CInt(oVal)
    End Function

    '---------------------------------------------------------
    '　チェックボックス
    '---------------------------------------------------------
    Public Sub aXss_SetChk(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, b As Boolean)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        ' A Boolean is stored whatever the cell type is.
        oSht.SetValue(nR1, nC1, b)
    End Sub

    Public Function bXss_GetChk(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer) As Boolean
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Return False
        Dim oVal As Object = oSht.GetValue(nR1, nC1)
        Dim b As Boolean
        ' A stored Boolean is returned as is. Anything else is turned into text for
        ' Boolean.TryParse, so "True" and "false" work but "1" or an empty cell give False.
        If TypeOf oVal Is Boolean Then Return oVal
        Boolean.TryParse(qXss_ValTxt(oVal), b)
        Return b
    End Function

    '---------------------------------------------------------
    '　コンボ：項目の位置（1 から。範囲外の位置もそのまま保持）
    '---------------------------------------------------------
    Public Sub aXss_SetCboIdx(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer, nIdx As Integer)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        Dim oCbo = TryCast(oSht.GetCellType(nR1, nC1), FarPoint.Win.Spread.CellType.ComboBoxCellType)
        '位置は 1 から（1：先頭項目）。文字で持つコンボは項目の文字、それ以外は表の位置（0 から）
        If oCbo IsNot Nothing AndAlso oCbo.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.String _
            AndAlso nIdx >= 1 AndAlso nIdx <= oCbo.Items.Length Then
            oSht.SetValue(nR1, nC1, oCbo.Items(nIdx - 1))
        Else
            oSht.SetValue(nR1, nC1, nIdx - 1)
        End If
    End Sub

    Public Function nXss_GetCboIdx(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer) As Integer
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Return 0
        Dim oVal As Object = oSht.GetValue(nR1, nC1)
        Dim nIdx As Integer
        ' Nothing returns 0, the same result as a value that cannot be resolved.
        If oVal Is Nothing Then Return 0
        If TypeOf oVal Is String Then
            Dim oCbo = TryCast(oSht.GetCellType(nR1, nC1), FarPoint.Win.Spread.CellType.ComboBoxCellType)
            nIdx = -1
            ' Text is looked up in Items first: "B" with items A, B, C gives 2. Text that is not
            ' an item is parsed as a number, so "2" also returns 3.
            If oCbo IsNot Nothing Then nIdx = Array.IndexOf(oCbo.Items, oVal)
            If nIdx < 0 AndAlso Not Integer.TryParse(oVal, nIdx) Then Return 0
            Return nIdx + 1
        End If
        ' Stored positions are 0-based, so 0 returns 1, and a stored -1 returns 0.
        Return CInt(oVal) + 1
    End Function

    '---------------------------------------------------------
    '　クリア：値だけ消す（Nothing、書式・色は残す）
    '---------------------------------------------------------
    Public Sub aXss_Cls(sp As FarPoint.Win.Spread.FpSpread, nCol1 As Integer, nRow1 As Integer,
                        nCol2 As Integer, nRow2 As Integer, b As Boolean)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol1, nRow1, nCol2, nRow2, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        For nR As Integer = nR1 To nR2
            For nC As Integer = nC1 To nC2
                ' Nothing rather than "" leaves the cell truly empty, the same state oXss_TxtVal
                ' produces for "".
                oSht.SetValue(nR, nC, Nothing)
            Next
        Next
    End Sub

    '---------------------------------------------------------
    '　クリップボード形式（セルはタブ区切り、行ごとに CRLF、最終行も）
    '---------------------------------------------------------
    Public Function qXss_GetClp(sp As FarPoint.Win.Spread.FpSpread, nCol1 As Integer, nRow1 As Integer,
                                nCol2 As Integer, nRow2 As Integer, b As Boolean) As String
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol1, nRow1, nCol2, nRow2, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Return ""
        Dim oSb As New System.Text.StringBuilder()
        ' Cells are joined by tabs and every row ends with CRLF, so a 2x2 block of a, b, c, d
        ' gives "a<TAB>b<CRLF>c<TAB>d<CRLF>". Empty cells still produce a field, which keeps the
        ' columns aligned.
        For nR As Integer = nR1 To nR2
            For nC As Integer = nC1 To nC2
                If nC > nC1 Then oSb.Append(vbTab)
                oSb.Append(qXss_ValTxt(oSht.GetValue(nR, nC)))
            Next
            oSb.Append(vbCrLf)
        Next
        Return oSb.ToString()
    End Function

    '　貼付け：範囲内だけ書く（はみ出した行・列は捨てる、無い欄は変えない、空欄は Nothing）
    Public Sub aXss_SetClp(sp As FarPoint.Win.Spread.FpSpread, nCol1 As Integer, nRow1 As Integer,
                           nCol2 As Integer, nRow2 As Integer, qTxt As String, b1 As Boolean, b2 As Boolean)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol1, nRow1, nCol2, nRow2, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Exit Sub
        ' CRLF is folded to LF before the split. The trailing newline that qXss_GetClp writes
        ' leaves an empty last element, which is then dropped.
        Dim qRow() As String = Split(Replace(qTxt, vbCrLf, vbLf), vbLf)
        Dim nRowCnt As Integer = qRow.Length
        ' An empty qTxt splits into a single "", so nRowCnt becomes 0 and nothing is written.
        If qRow(nRowCnt - 1) = "" Then nRowCnt -= 1     '最後の空行は無視
        For i As Integer = 0 To nRowCnt - 1
            ' Positions are counted from the nCol1 and nRow1 as passed, not the clamped start.
            ' Pieces that fall before the first row or column are dropped by the check below
            ' rather than shifted in.
            Dim nR As Integer = nRow1 - 1 + i
            If nR > nR2 Then Exit For
            Dim qCel() As String = Split(qRow(i), vbTab)
            For j As Integer = 0 To qCel.Length - 1
                Dim nC As Integer = nCol1 - 1 + j
                If nC > nC2 Then Exit For
                ' A short line leaves the cells to its right unchanged. An empty field clears its
                ' cell through oXss_TxtVal.
                If nR >= nR1 And nC >= nC1 Then oSht.SetValue(nR, nC, oXss_TxtVal(oSht, nR, nC, qCel(j)))
            Next
        Next
    End Sub

    '---------------------------------------------------------
    '　セル移動（フォーカスも）
    '---------------------------------------------------------
    Public Sub aXss_CelMve(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer,
                           bFocus As Boolean, b2 As Boolean, b3 As Boolean)
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        ' Row -1 is refused because oXss_Rng would read it as the whole column, not one cell.
        If oSht Is Nothing Or nRow = -1 Then Exit Sub
        oSht.SetActiveCell(nR1, nC1)
        If bFocus Then sp.Focus()
    End Sub

    '---------------------------------------------------------
    '　編集中のキー：上下・Enter で確定して上下の（フォーカスできる）セルへ。表のほうは処理済みのキーを見ない
    '---------------------------------------------------------
    Public Sub aXss_EdtKeyDwn(sender As Object, e As KeyEventArgs)
        ' The editor must be a TextBox whose Parent is the Spread control itself; anything else is
        ' left to normal handling.
        If Not TypeOf sender Is TextBox Then Exit Sub     'コンボなどは対象外
        Dim sp = TryCast(CType(sender, Control).Parent, FarPoint.Win.Spread.FpSpread)
        If sp Is Nothing Then Exit Sub
        Dim nMve As Integer
        Select Case e.KeyCode
            Case Keys.Up : nMve = -1
            Case Keys.Down, Keys.Enter : nMve = 1
            Case Else : Exit Sub
        End Select
        ' Marking the key handled and suppressing it keeps the Spread from also moving the cell by
        ' itself.
        e.Handled = True
        e.SuppressKeyPress = True
        With sp.ActiveSheet
            Dim nC As Integer = .ActiveColumnIndex
            Dim nR As Integer = .ActiveRowIndex
            ' Rows whose cell cannot take focus are skipped: Down from row 3 past a non-focusable
            ' row 4 lands on row 5.
            Do
                nR += nMve
            Loop While nR >= 0 AndAlso nR < .RowCount AndAlso Not .Cells(nR, nC).CanFocus
            ' With no focusable row before the edge, the active row stays the same. For example,
            ' Enter on the last row stays there.
            If nR < 0 Or nR >= .RowCount Then nR = .ActiveRowIndex   '端では確定だけ
            .SetActiveCell(nR, nC)                                  '移る前に編集を確定
        End With
    End Sub

    '---------------------------------------------------------
    '　列幅調整：最後の列で余りを埋める
    '---------------------------------------------------------
    Public Sub aXss_ColWidAdj(sp As FarPoint.Win.Spread.FpSpread)
        If sp Is Nothing Then Exit Sub
        With sp.ActiveSheet
            If .ColumnCount = 0 Then Exit Sub
            ' What is left is the client width minus the row-header columns, every column but the
            ' last, and a visible vertical scrollbar. For example, 500 - 40 - (100 + 120) - 17 =
            ' 223 becomes the last column's width.
            Dim sWid As Single = sp.ClientSize.Width
            If .RowHeader.Visible Then
                For i As Integer = 0 To .RowHeader.ColumnCount - 1
                    sWid -= .RowHeader.Columns.Get(i).Width
                Next
            End If
            For i As Integer = 0 To .ColumnCount - 2
                sWid -= .Columns.Get(i).Width
            Next
            For Each oCtl As Control In sp.Controls
                If TypeOf oCtl Is VScrollBar AndAlso oCtl.Visible Then sWid -= oCtl.Width
            Next
            ' A leftover of zero or less leaves the last column as it is.
            If sWid > 0 Then .Columns.Get(.ColumnCount - 1).Width = sWid
        End With
    End Sub

    '---------------------------------------------------------
    '　貼付け後の後始末：文字のタブ・改行を取り除く（変わるときだけ書く）
    '---------------------------------------------------------
    Public Sub aXss_DelCpyPst(sp As FarPoint.Win.Spread.FpSpread)
        If sp Is Nothing Then Exit Sub
        With sp.ActiveSheet
            For nR As Integer = 0 To .RowCount - 1
                For nC As Integer = 0 To .ColumnCount - 1
                    Dim qOld = TryCast(.GetValue(nR, nC), String)
                    If qOld IsNot Nothing Then
                        Dim qNew As String = qOld.Replace(vbTab, "").Replace(vbCr, "").Replace(vbLf, "")
                        ' Only changed strings are written back. A cell that held nothing but tabs
                        ' or line breaks becomes Nothing, and non-string values are never touched.
                        If qNew <> qOld Then .SetValue(nR, nC, If(qNew = "", Nothing, qNew))
                    End If
                Next
            Next
        End With
    End Sub

    '=========================================================
    '　内部
    '=========================================================
    '　範囲（1 から）を表の中に収めて 0 からに直す。行 -1 = 全行。何も残らなければ Nothing
    Private Function oXss_Rng(sp As FarPoint.Win.Spread.FpSpread, nCol1 As Integer, nRow1 As Integer,
                              nCol2 As Integer, nRow2 As Integer,
                              ByRef nC1 As Integer, ByRef nR1 As Integer, ByRef nC2 As Integer, ByRef nR2 As Integer) As FarPoint.Win.Spread.SheetView
        ' Checked before ActiveSheet is read. Every public method relies on a Nothing result to do
        ' nothing.
        If sp Is Nothing Then Return Nothing
        Dim oSht As FarPoint.Win.Spread.SheetView = sp.ActiveSheet
        ' Both statements belong to the single-line If, so row -1 spans 1 to RowCount and any
        ' nRow2 passed in is ignored.
        If nRow1 = -1 Then nRow1 = 1 : nRow2 = oSht.RowCount
        ' Columns 0 to 7 on a 5-column sheet clamp to nC1 0 and nC2 4. On a sheet with 0 rows nR2
        ' becomes -1, so the next check returns Nothing.
        nC1 = Math.Max(nCol1, 1) - 1 : nC2 = Math.Min(nCol2, oSht.ColumnCount) - 1
        nR1 = Math.Max(nRow1, 1) - 1 : nR2 = Math.Min(nRow2, oSht.RowCount) - 1
        ' A reversed range or one lying wholly outside the sheet yields Nothing.
        If nC1 > nC2 Or nR1 > nR2 Then Return Nothing
        Return oSht
    End Function

    '　書式の対象：行 -1 は列（後から増える行にも効く）、それ以外はセル。範囲外は Nothing
    Private Function oXss_Tgt(sp As FarPoint.Win.Spread.FpSpread, nCol As Integer, nRow As Integer) As Object
        Dim nC1, nR1, nC2, nR2 As Integer
        Dim oSht As FarPoint.Win.Spread.SheetView = oXss_Rng(sp, nCol, nRow, nCol, nRow, nC1, nR1, nC2, nR2)
        If oSht Is Nothing Then Return Nothing
        ' The test uses the original nRow, because oXss_Rng has already replaced -1 with the first
        ' row in nR1.
        If nRow = -1 Then Return oSht.Columns.Get(nC1)
        Return oSht.Cells(nR1, nC1)
    End Function

    '　文字 → 格納値："" は Nothing、位置で持つコンボは数字か項目の文字を位置へ
    Private Function oXss_TxtVal(oSht As FarPoint.Win.Spread.SheetView, nR As Integer, nC As Integer, qTxt As String) As Object
        If qTxt = "" Then Return Nothing
        Dim oCbo = TryCast(oSht.GetCellType(nR, nC), FarPoint.Win.Spread.CellType.ComboBoxCellType)
        ' Numeric text is tried before item text, so "1" stores position 1 even when an item named
        ' "1" sits at another position. Text that matches neither is stored as the plain string.
        If oCbo IsNot Nothing AndAlso oCbo.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index Then
            Dim nIdx As Integer
            If Integer.TryParse(qTxt, nIdx) Then Return nIdx
            nIdx = Array.IndexOf(oCbo.Items, qTxt)
            If nIdx >= 0 Then Return nIdx
        End If
        Return qTxt
    End Function

    '　格納値 → 文字：Nothing は ""、数は区切り無しの数字、時刻は HH:mm:ss
    Private Function qXss_ValTxt(oVal As Object) As String
        If oVal Is Nothing Then Return ""
        ' A Date keeps only its time of day, for example "14:05:09"; the date part is dropped.
        If TypeOf oVal Is Date Then Return CDate(oVal).ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        ' The invariant culture gives numbers without group separators, so 1234.5 becomes "1234.5"
        ' on any locale.
        Return Convert.ToString(oVal, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
