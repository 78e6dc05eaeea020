' Stand-in for the FarPoint Spread grid control, which can't be had here: a small grid control written from this
' project's callers (the main program's forms, their designer files and SpreadHelper). It shows the first sheet with plain GDI+
' painting (works under Mono): headers, cells by their type, the active cell and a vertical scroll bar. The user
' selects a cell, types into text/number/time cells (a TextBox editor), picks combo items, toggles check boxes and
' presses buttons. Change is raised only for such user edits.

Namespace Global.FarPoint.Win.Spread

    Public Class FpSpread
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event ButtonClicked(sender As Object, e As EditorNotifyEventArgs)
        Public Event Change(sender As Object, e As ChangeEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event SubEditorOpening(sender As Object, e As SubEditorOpeningEventArgs)
        Public Event ColumnWidthChanged(sender As Object, e As ColumnWidthChangedEventArgs) '列幅のドラッグ変更は無いので起きない

        Private ReadOnly m_oVsb As New VScrollBar
        Private ReadOnly m_oEdt As New EditBox
        Private ReadOnly m_oCbo As New ContextMenuStrip
        Private m_oEdtCtl As Control                    '編集中のエディタ
        Private m_nVsbPol As ScrollBarPolicy
        Private m_nTop, m_nTopMax As Integer            '先頭に表示する行
        Private m_nEdtR, m_nEdtC, m_nCboR, m_nCboC As Integer
        Private m_nPshR As Integer = -1, m_nPshC As Integer
        Private m_qEdtOld As String
        Private m_bEnd, m_bLay As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.Selectable, True)
            Sheets = New SheetViewCollection(Me)
            m_oVsb.Dock = DockStyle.Right
            m_oVsb.Visible = False
            m_oEdt.BorderStyle = Windows.Forms.BorderStyle.None
            m_oEdt.Visible = False
            Controls.Add(m_oVsb)
            Controls.Add(m_oEdt)
            AddHandler m_oVsb.ValueChanged, Sub() If Not m_bLay Then aTopSet(m_oVsb.Value)
            AddHandler m_oEdt.LostFocus, Sub() aEdtEnd(True)
            AddHandler m_oCbo.ItemClicked, AddressOf aCboClk
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_oCbo.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            aLay()
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property NamedStyles As New List(Of NamedStyle)
        ''' <summary>
        ''' Skin and BorderStyle are only stored in this stub and never read by the painting code,
        ''' so neither changes how the grid looks, unlike FarPoint Spread, which applies the skin
        ''' and draws the chosen border.
        ''' </summary>
        Public Property Skin As SpreadSkin
        Public Property BorderStyle As Windows.Forms.BorderStyle
        ''' <summary>
        ''' HorizontalScrollBarPolicy is stored but ignored: this stub never shows a horizontal
        ''' scroll bar, and columns beyond the right edge are simply clipped, whereas FarPoint
        ''' Spread shows a horizontal bar according to this policy.
        ''' </summary>
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy

        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return m_nVsbPol
            End Get
            Set(v As ScrollBarPolicy)
                ' Only Never is handled differently here: with Always the bar still appears only
                ' when the rows overflow (m_nTopMax > 0), unlike FarPoint Spread, where Always
                ' keeps the vertical bar visible even when every row fits.
                m_nVsbPol = v : aLay()
            End Set
        End Property

        ''' <summary>
        ''' In this stub the active sheet is always the first sheet in Sheets, and the property
        ''' cannot be set, unlike FarPoint Spread, where ActiveSheet is read/write and follows
        ''' ActiveSheetIndex; painting, hit-testing and editing here therefore never reach the other
        ''' sheets.
        ''' </summary>
        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return If(Sheets.lst.Count = 0, Nothing, Sheets.lst(0))
            End Get
        End Property

        ''' <summary>編集中のテキストボックス（EditModeOn から EditModeOff まで）</summary>
        Public ReadOnly Property EditingControl As Control
            Get
                Return m_oEdtCtl
            End Get
        End Property

        '===== 配置 =====

        Private Function nHdrH() As Integer
            Dim o As SheetView = ActiveSheet
            Return If(o.ColumnHeader.Visible, o.ColumnHeader.oAra.nHgt(0), 0)
        End Function

        Private Function nHdrW() As Integer
            Dim o As SheetView = ActiveSheet, n As Integer = 0
            If Not o.RowHeader.Visible Then Return 0
            For i As Integer = 0 To o.RowHeader.ColumnCount - 1 : n += o.RowHeader.oAra.nWid(i) : Next
            Return n
        End Function

        Private Function nDatR() As Integer
            Return ClientSize.Width - If(m_oVsb.Visible, m_oVsb.Width, 0)
        End Function

        Private Function nColX(c As Integer) As Integer
            Dim n As Integer = nHdrW()
            For i As Integer = 0 To c - 1 : n += ActiveSheet.oAra.nWid(i) : Next
            Return n
        End Function

        Private Function nRowY(r As Integer) As Integer
            Dim n As Integer = nHdrH()
            For i As Integer = m_nTop To r - 1 : n += ActiveSheet.oAra.nHgt(i) : Next
            For i As Integer = r To m_nTop - 1 : n -= ActiveSheet.oAra.nHgt(i) : Next
            Return n
        End Function

        ''' <summary>セル（結合込み）の位置</summary>
        Private Function oCelRct(r As Integer, c As Integer) As Rectangle
            Dim o As SheetView = ActiveSheet, oCel As Cell = o.oAra.oCel(r, c, False)
            Dim w As Integer = 0, h As Integer = 0, nRs As Integer = 1, nCs As Integer = 1
            If oCel IsNot Nothing Then nRs = oCel.RowSpan : nCs = oCel.ColumnSpan
            For i As Integer = c To c + nCs - 1 : w += o.oAra.nWid(i) : Next
            For i As Integer = r To r + nRs - 1 : h += o.oAra.nHgt(i) : Next
            Return New Rectangle(nColX(c), nRowY(r), w, h)
        End Function

        ''' <summary>位置のセル（結合なら先頭）</summary>
        Private Function bHit(pt As Point, ByRef r As Integer, ByRef c As Integer) As Boolean
            Dim o As SheetView = ActiveSheet
            If o Is Nothing OrElse pt.X >= nDatR() Then Return False
            r = -1 : c = -1
            Dim y As Integer = nHdrH(), x As Integer = nHdrW()
            If pt.Y < y OrElse pt.X < x Then Return False
            For i As Integer = m_nTop To o.RowCount - 1
                y += o.oAra.nHgt(i)
                If pt.Y < y Then r = i : Exit For
            Next
            For i As Integer = 0 To o.ColumnCount - 1
                x += o.oAra.nWid(i)
                If pt.X < x Then c = i : Exit For
            Next
            If r < 0 OrElse c < 0 Then Return False
            Dim oAnc As Cell = o.oAra.oAnc(r, c)
            If oAnc IsNot Nothing Then r = oAnc.nRow : c = oAnc.nCol
            Return True
        End Function

        ''' <summary>スクロールバーと先頭行を合わせて再描画</summary>
        Friend Sub aLay()
            Dim o As SheetView = ActiveSheet
            If o Is Nothing Then Return
            Dim nAvl As Integer = ClientSize.Height - nHdrH(), nSum As Integer = 0
            m_nTopMax = o.RowCount
            Do While m_nTopMax > 0 AndAlso nSum + o.oAra.nHgt(m_nTopMax - 1) <= nAvl
                m_nTopMax -= 1
                nSum += o.oAra.nHgt(m_nTopMax)
            Loop
            If m_nTop > m_nTopMax Then m_nTop = m_nTopMax
            m_bLay = True
            m_oVsb.Visible = m_nTopMax > 0 AndAlso m_nVsbPol <> ScrollBarPolicy.Never
            If m_oVsb.Visible Then
                Dim nPag As Integer = Math.Max(1, o.RowCount - m_nTopMax)
                m_oVsb.Minimum = 0
                m_oVsb.Maximum = m_nTopMax + nPag - 1
                m_oVsb.LargeChange = nPag
                m_oVsb.Value = m_nTop
            End If
            m_bLay = False
            Invalidate()
        End Sub

        Private Sub aTopSet(n As Integer)
            n = Math.Max(0, Math.Min(n, m_nTopMax))
            If n = m_nTop Then Return
            aEdtEnd(True)
            m_nTop = n
            aLay()
        End Sub

        ''' <summary>アクティブセルが見えるようにする</summary>
        Friend Sub aActShw()
            Dim o As SheetView = ActiveSheet, r As Integer = o.ActiveRowIndex
            If r >= 0 AndAlso r < o.RowCount Then
                If r < m_nTop Then m_nTop = r
                Do While m_nTop < r AndAlso nRowY(r) + o.oAra.nHgt(r) > ClientSize.Height
                    m_nTop += 1
                Loop
            End If
            aLay()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            aLay()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        '===== 描画 =====

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics, o As SheetView = ActiveSheet
            g.Clear(BackColor)
            If o Is Nothing Then Return
            Dim nHh As Integer = nHdrH(), nHw As Integer = nHdrW(), nR As Integer = nDatR(), nB As Integer = ClientSize.Height
            '列の位置・幅、行の位置・高さ
            Dim xs(o.ColumnCount - 1), ws(o.ColumnCount - 1), ys(o.RowCount - 1), hs(o.RowCount - 1) As Integer
            Dim x As Integer = nHw, y As Integer = nRowY(0)
            For c As Integer = 0 To o.ColumnCount - 1
                xs(c) = x : ws(c) = o.oAra.nWid(c) : x += ws(c)
            Next
            For r As Integer = 0 To o.RowCount - 1
                ys(r) = y : hs(r) = o.oAra.nHgt(r) : y += hs(r)
            Next
            'セル
            aPntBlk(g, o.oAra, xs, ws, ys, hs, 0, New Rectangle(nHw, nHh, nR - nHw, nB - nHh))
            'アクティブセル
            If o.ActiveRowIndex >= 0 AndAlso o.ActiveRowIndex < o.RowCount AndAlso o.ActiveColumnIndex >= 0 AndAlso o.ActiveColumnIndex < o.ColumnCount _
                AndAlso bCanFoc(o.ActiveRowIndex, o.ActiveColumnIndex) Then
                Dim rc As Rectangle = oCelRct(o.ActiveRowIndex, o.ActiveColumnIndex)
                g.SetClip(New Rectangle(nHw, nHh, nR - nHw, nB - nHh))
                Using oPen As New Pen(If(Enabled, Color.Black, SystemColors.GrayText), 2)
                    g.DrawRectangle(oPen, rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2)
                End Using
                g.ResetClip()
            End If
            '列ヘッダー
            If nHh > 0 Then
                aPntBlk(g, o.ColumnHeader.oAra, xs, ws, {0}, {nHh}, 1, New Rectangle(nHw, 0, nR - nHw, nHh))
            End If
            '行ヘッダー
            If nHw > 0 Then
                Dim nCnt As Integer = o.RowHeader.ColumnCount
                Dim hx(nCnt - 1), hw(nCnt - 1) As Integer
                x = 0
                For c As Integer = 0 To nCnt - 1
                    hx(c) = x : hw(c) = o.RowHeader.oAra.nWid(c) : x += hw(c)
                Next
                aPntBlk(g, o.RowHeader.oAra, hx, hw, ys, hs, 2, New Rectangle(0, nHh, nHw, nB - nHh))
            End If
            '左上の角
            If nHh > 0 AndAlso nHw > 0 Then aPntHdr(g, Nothing, 0, 0, New Rectangle(0, 0, nHw, nHh), "", False)
        End Sub

        ''' <summary>ひとまとまりのセルを描く（nKnd 0:データ 1:列ヘッダー 2:行ヘッダー）</summary>
        Private Sub aPntBlk(g As Graphics, oAra As Area, xs() As Integer, ws() As Integer, ys() As Integer, hs() As Integer, nKnd As Integer, rcClp As Rectangle)
            Dim hDon As New HashSet(Of Long)
            g.SetClip(rcClp)
            For r As Integer = 0 To ys.Length - 1
                If ys(r) >= rcClp.Bottom Then Exit For
                For c As Integer = 0 To xs.Length - 1
                    If xs(c) >= rcClp.Right Then Exit For
                    Dim ra As Integer = r, ca As Integer = c, nRs As Integer = 1, nCs As Integer = 1
                    Dim oAnc As Cell = oAra.oAnc(r, c)
                    If oAnc IsNot Nothing Then ra = oAnc.nRow : ca = oAnc.nCol : nRs = oAnc.RowSpan : nCs = oAnc.ColumnSpan
                    Dim w As Integer = 0, h As Integer = 0
                    For i As Integer = ca To Math.Min(ca + nCs, xs.Length) - 1 : w += ws(i) : Next
                    For i As Integer = ra To Math.Min(ra + nRs, ys.Length) - 1 : h += hs(i) : Next
                    Dim rc As New Rectangle(xs(ca), ys(ra), w, h)
                    If Not rc.IntersectsWith(rcClp) OrElse Not hDon.Add(Area.nKey(ra, ca)) Then Continue For
                    Select Case nKnd
                        Case 0 : aPntCel(g, ra, ca, rc)
                        Case 1 : aPntHdr(g, oAra, ra, ca, rc, If(ra = ys.Length - 1, qColNam(ca), ""), True)
                        Case Else : aPntHdr(g, oAra, ra, ca, rc, If(ca = xs.Length - 1, (ra + 1).ToString(), ""), True)
                    End Select
                Next
            Next
            g.ResetClip()
        End Sub

        ''' <summary>A, B, … Z, AA …（見出しが無い列）</summary>
        Private Shared Function qColNam(c As Integer) As String
            Dim q As String = "", n As Integer = c + 1
            Do While n > 0
                n -= 1
                q = ChrW(65 + n Mod 26) & q
                n \= 26
            Loop
            Return q
        End Function

        ''' <summary>見出しセル（改行を含む文字だけ折り返す）</summary>
        Private Sub aPntHdr(g As Graphics, oAra As Area, r As Integer, c As Integer, rc As Rectangle, qDef As String, bCel As Boolean)
            g.FillRectangle(SystemBrushes.Control, rc)
            g.DrawLine(SystemPens.ControlDark, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
            g.DrawLine(SystemPens.ControlDark, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            If Not bCel Then Return
            Dim oCel As Cell = oAra.oCel(r, c, False), oFnt As Font = Font, nAln As StringAlignment = StringAlignment.Center
            Dim q As String = qDef
            If oCel IsNot Nothing Then
                If oCel.Value IsNot Nothing Then q = CStr(oCel.Value)
                If oCel.Font IsNot Nothing Then oFnt = oCel.Font
                If oCel.HorizontalAlignment = CellHorizontalAlignment.Left Then nAln = StringAlignment.Near
                If oCel.HorizontalAlignment = CellHorizontalAlignment.Right Then nAln = StringAlignment.Far
            End If
            aTxt(g, q, oFnt, If(Enabled, SystemColors.ControlText, SystemColors.GrayText), rc, nAln, q.Contains(vbLf))
        End Sub

        Private Sub aPntCel(g As Graphics, r As Integer, c As Integer, rc As Rectangle)
            Dim o As SheetView = ActiveSheet, oTyp As ICellType = o.GetCellType(r, c)
            Dim oBak As Color = Area.oClr(o.oAra.oEff(r, c, "BackColor"))
            Dim oFor As Color = Area.oClr(o.oAra.oEff(r, c, "ForeColor"))
            Dim oFnt As Font = If(DirectCast(o.oAra.oEff(r, c, "Font"), Font), Font)
            If oBak.IsEmpty Then oBak = SystemColors.Window
            If oFor.IsEmpty Then oFor = SystemColors.WindowText
            If Not Enabled Then oFor = SystemColors.GrayText
            Using oBr As New SolidBrush(oBak)
                g.FillRectangle(oBr, rc)
            End Using
            g.DrawLine(Pens.LightGray, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
            g.DrawLine(Pens.LightGray, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            Dim rcIn As New Rectangle(rc.X + 2, rc.Y + 1, rc.Width - 5, rc.Height - 3)
            Dim nOff As ButtonState = If(Enabled, ButtonState.Normal, ButtonState.Inactive)
            If TypeOf oTyp Is ButtonCellType Then
                ControlPaint.DrawButton(g, New Rectangle(rc.X + 1, rc.Y + 1, rc.Width - 3, rc.Height - 3), If(r = m_nPshR AndAlso c = m_nPshC, ButtonState.Pushed, nOff))
                aTxt(g, DirectCast(oTyp, ButtonCellType).Text, oFnt, If(Enabled, SystemColors.ControlText, SystemColors.GrayText), rcIn, StringAlignment.Center, False)
            ElseIf TypeOf oTyp Is CheckBoxCellType Then
                ControlPaint.DrawCheckBox(g, rc.X + 3, rc.Y + (rc.Height - 13) \ 2, 13, 13, If(bChk(o.GetValue(r, c)), ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
                aTxt(g, DirectCast(oTyp, CheckBoxCellType).Caption, oFnt, oFor, New Rectangle(rc.X + 19, rcIn.Y, rc.Width - 21, rcIn.Height), StringAlignment.Near, False)
            ElseIf TypeOf oTyp Is ComboBoxCellType Then
                ControlPaint.DrawComboButton(g, New Rectangle(rc.Right - 18, rc.Y + 1, 16, rc.Height - 3), nOff)
                aTxt(g, qDsp(r, c), oFnt, oFor, New Rectangle(rcIn.X, rcIn.Y, rcIn.Width - 16, rcIn.Height), nAln(r, c), False)
            Else
                Dim oTxt As TextCellType = TryCast(oTyp, TextCellType)
                aTxt(g, qDsp(r, c), oFnt, oFor, rcIn, nAln(r, c), oTxt IsNot Nothing AndAlso oTxt.Multiline)
            End If
        End Sub

        ''' <summary>横位置：General は数値なら右、それ以外は左</summary>
        Private Function nAln(r As Integer, c As Integer) As StringAlignment
            Dim o As SheetView = ActiveSheet
            Select Case CType(If(o.oAra.oEff(r, c, "HorizontalAlignment"), CellHorizontalAlignment.General), CellHorizontalAlignment)
                Case CellHorizontalAlignment.Left : Return StringAlignment.Near
                Case CellHorizontalAlignment.Center : Return StringAlignment.Center
                Case CellHorizontalAlignment.Right : Return StringAlignment.Far
            End Select
            Dim v As Object = o.GetValue(r, c)
            If TypeOf o.GetCellType(r, c) Is NumberCellType OrElse (v IsNot Nothing AndAlso Not TypeOf v Is String AndAlso IsNumeric(v)) Then Return StringAlignment.Far
            Return StringAlignment.Near
        End Function

        Private Shared Sub aTxt(g As Graphics, q As String, oFnt As Font, oClr As Color, rc As Rectangle, nAln As StringAlignment, bWrp As Boolean)
            Using oFmt As New StringFormat(), oBr As New SolidBrush(oClr)
                oFmt.Alignment = nAln
                oFmt.LineAlignment = StringAlignment.Center
                If Not bWrp Then oFmt.FormatFlags = StringFormatFlags.NoWrap : oFmt.Trimming = StringTrimming.EllipsisCharacter
                g.DrawString(q, oFnt, oBr, rc, oFmt)
            End Using
        End Sub

        ''' <summary>セルの表示文字（テキスト編集の初期値にも使う）</summary>
        Private Function qDsp(r As Integer, c As Integer) As String
            Dim o As SheetView = ActiveSheet, v As Object = o.GetValue(r, c), oTyp As ICellType = o.GetCellType(r, c)
            If v Is Nothing Then Return ""
            If TypeOf oTyp Is ComboBoxCellType Then
                Dim oCbo As ComboBoxCellType = DirectCast(oTyp, ComboBoxCellType), n As Integer = nCboIdx(oCbo, v)
                If n >= 0 AndAlso n < oCbo.Items.Length Then Return oCbo.Items(n)
            ElseIf TypeOf oTyp Is NumberCellType Then
                If IsNumeric(v) Then Return CDbl(v).ToString("F" & DirectCast(oTyp, NumberCellType).DecimalPlaces)
            ElseIf TypeOf oTyp Is DateTimeCellType Then
                If IsDate(v) Then Return CDate(v).ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            End If
            Return CStr(v)
        End Function

        ''' <summary>コンボの値の項目番号（項目文字列ならその位置、数値ならその番号）</summary>
        Private Shared Function nCboIdx(oCbo As ComboBoxCellType, v As Object) As Integer
            Dim n As Integer = If(TypeOf v Is String, Array.IndexOf(oCbo.Items, v), -1)
            If n < 0 AndAlso v IsNot Nothing AndAlso IsNumeric(v) Then n = CInt(v)
            Return n
        End Function

        Private Shared Function bChk(v As Object) As Boolean
            Return v IsNot Nothing AndAlso CBool(v)
        End Function

        '===== マウス・キー =====

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim r, c As Integer, o As SheetView = ActiveSheet
            If e.Button <> MouseButtons.Left Then Return
            Focus()
            If Not bHit(e.Location, r, c) OrElse Not bCanFoc(r, c) Then Return
            Dim bAct As Boolean = (o.ActiveRowIndex = r AndAlso o.ActiveColumnIndex = c)
            o.SetActiveCell(r, c)
            Dim oTyp As ICellType = o.GetCellType(r, c)
            If TypeOf oTyp Is ButtonCellType Then
                m_nPshR = r : m_nPshC = c
                Invalidate()
            ElseIf bLck(r, c) Then
            ElseIf TypeOf oTyp Is CheckBoxCellType Then
                aChkTgl(r, c)
            ElseIf TypeOf oTyp Is ComboBoxCellType Then
                aCboOpn(r, c)
            ElseIf bAct Then
                aEdtBeg(Nothing)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If m_nPshR < 0 Then Return
            Dim r, c As Integer, nPr As Integer = m_nPshR, nPc As Integer = m_nPshC
            m_nPshR = -1
            Invalidate()
            'マウスの捕捉を先に放す（ボタンの処理が送るクリックを、この表が受けないように）
            Capture = False
            If bHit(e.Location, r, c) AndAlso r = nPr AndAlso c = nPc Then RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            aTopSet(m_nTop - Math.Sign(e.Delta) * 3)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter : Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim o As SheetView = ActiveSheet
            If e.Handled OrElse o Is Nothing Then Return
            Dim r As Integer = o.ActiveRowIndex, c As Integer = o.ActiveColumnIndex
            Dim oTyp As ICellType = o.GetCellType(r, c)
            Dim bUse As Boolean = r >= 0 AndAlso r < o.RowCount AndAlso c >= 0 AndAlso c < o.ColumnCount AndAlso Not bLck(r, c)
            Select Case e.KeyCode
                Case Keys.Up : aMve(-1, 0)
                Case Keys.Left : aMve(0, -1)
                Case Keys.Right : aMve(0, 1)
                Case Keys.Down, Keys.Enter, Keys.F4
                    If (e.KeyCode = Keys.F4 OrElse e.Alt) AndAlso TypeOf oTyp Is ComboBoxCellType Then
                        If bUse Then aCboOpn(r, c)
                    ElseIf e.KeyCode <> Keys.F4 Then
                        aMve(1, 0)
                    End If
                Case Keys.F2 : aEdtBeg(Nothing)
                Case Keys.Space
                    If TypeOf oTyp Is ButtonCellType Then
                        RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c))
                    ElseIf TypeOf oTyp Is CheckBoxCellType Then
                        If bUse Then aChkTgl(r, c)
                    ElseIf TypeOf oTyp Is ComboBoxCellType Then
                        If bUse Then aCboOpn(r, c)
                    Else
                        Return                  '文字として編集を始める
                    End If
                Case Else : Return
            End Select
            e.Handled = True
            e.SuppressKeyPress = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            aEdtBeg(e.KeyChar.ToString())
            e.Handled = True
        End Sub

        Private Function bLck(r As Integer, c As Integer) As Boolean
            Return CBool(If(ActiveSheet.oAra.oEff(r, c, "Locked"), False))
        End Function

        Private Function bCanFoc(r As Integer, c As Integer) As Boolean
            Return CBool(If(ActiveSheet.oAra.oEff(r, c, "CanFocus"), True))
        End Function

        ''' <summary>隣のフォーカスできるセルへ（結合セルは飛び越す）</summary>
        Private Sub aMve(nDr As Integer, nDc As Integer)
            Dim o As SheetView = ActiveSheet, r As Integer = o.ActiveRowIndex, c As Integer = o.ActiveColumnIndex
            Do
                r += nDr : c += nDc
                If r < 0 OrElse c < 0 OrElse r >= o.RowCount OrElse c >= o.ColumnCount Then Return
                Dim ra As Integer = r, ca As Integer = c, oAnc As Cell = o.oAra.oAnc(r, c)
                If oAnc IsNot Nothing Then ra = oAnc.nRow : ca = oAnc.nCol
                If (ra <> o.ActiveRowIndex OrElse ca <> o.ActiveColumnIndex) AndAlso bCanFoc(ra, ca) Then
                    o.SetActiveCell(ra, ca)
                    Return
                End If
            Loop
        End Sub

        Private Sub aChkTgl(r As Integer, c As Integer)
            ActiveSheet.SetValue(r, c, Not bChk(ActiveSheet.GetValue(r, c)))
            RaiseEvent Change(Me, New ChangeEventArgs(r, c))
        End Sub

        '===== コンボ =====

        ''' <summary>SubEditorOpening で取り消されなければ一覧を出す</summary>
        Private Sub aCboOpn(r As Integer, c As Integer)
            Dim oCbo As ComboBoxCellType = DirectCast(ActiveSheet.GetCellType(r, c), ComboBoxCellType)
            Dim ea As New SubEditorOpeningEventArgs()
            RaiseEvent SubEditorOpening(Me, ea)
            If ea.Cancel Then Return
            m_nCboR = r : m_nCboC = c
            Dim nCur As Integer = nCboIdx(oCbo, ActiveSheet.GetValue(r, c))
            m_oCbo.Items.Clear()
            For i As Integer = 0 To oCbo.Items.Length - 1
                m_oCbo.Items.Add(New ToolStripMenuItem(oCbo.Items(i)) With {.Tag = i, .Checked = (i = nCur)})
            Next
            m_oCbo.Font = Font
            Dim rc As Rectangle = oCelRct(r, c)
            m_oCbo.Show(Me, New Point(rc.Left, rc.Bottom))
        End Sub

        Private Sub aCboClk(sender As Object, e As ToolStripItemClickedEventArgs)
            Dim o As SheetView = ActiveSheet, r As Integer = m_nCboR, c As Integer = m_nCboC
            Dim oCbo As ComboBoxCellType = DirectCast(o.GetCellType(r, c), ComboBoxCellType)
            Dim i As Integer = CInt(e.ClickedItem.Tag)
            Dim v As Object = If(oCbo.EditorValue = EditorValue.Index, CObj(i), oCbo.Items(i))
            If Object.Equals(v, o.GetValue(r, c)) Then Return
            o.SetValue(r, c, v)
            RaiseEvent Change(Me, New ChangeEventArgs(r, c))
        End Sub

        '===== テキスト編集 =====

        ''' <summary>アクティブセルの編集を始める（qIni があればそれで置き換え）</summary>
        Private Sub aEdtBeg(qIni As String)
            Dim o As SheetView = ActiveSheet, r As Integer = o.ActiveRowIndex, c As Integer = o.ActiveColumnIndex
            If m_oEdtCtl IsNot Nothing OrElse r < 0 OrElse c < 0 OrElse r >= o.RowCount OrElse c >= o.ColumnCount Then Return
            Dim oTyp As ICellType = o.GetCellType(r, c)
            If TypeOf oTyp Is ButtonCellType OrElse TypeOf oTyp Is CheckBoxCellType OrElse TypeOf oTyp Is ComboBoxCellType Then Return
            If bLck(r, c) OrElse Not bCanFoc(r, c) Then Return
            Dim oTxt As TextCellType = TryCast(oTyp, TextCellType)
            m_nEdtR = r : m_nEdtC = c
            m_qEdtOld = qDsp(r, c)
            m_oEdt.Multiline = oTxt IsNot Nothing AndAlso oTxt.Multiline
            m_oEdt.MaxLength = If(oTxt IsNot Nothing AndAlso oTxt.MaxLength > 0, oTxt.MaxLength, 32767)
            m_oEdt.TextAlign = If(TypeOf oTyp Is NumberCellType, HorizontalAlignment.Right, HorizontalAlignment.Left)
            m_oEdt.Font = If(DirectCast(o.oAra.oEff(r, c, "Font"), Font), Font)
            m_oEdt.Bounds = Rectangle.Inflate(oCelRct(r, c), -3, -3)
            m_oEdt.Text = If(qIni, m_qEdtOld)
            m_oEdt.Visible = True
            m_oEdt.Focus()
            m_oEdt.SelectionStart = m_oEdt.TextLength
            m_oEdtCtl = m_oEdt
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            'フォームが EditModeOn で付けた KeyDown の後に動く
            AddHandler m_oEdt.KeyDown, AddressOf aEdtKey
        End Sub

        ''' <summary>編集を終える（bSav なら確定、値が変われば Change）</summary>
        Friend Sub aEdtEnd(bSav As Boolean)
            If m_oEdtCtl Is Nothing OrElse m_bEnd Then Return
            m_bEnd = True
            RemoveHandler m_oEdt.KeyDown, AddressOf aEdtKey
            Dim o As SheetView = ActiveSheet, r As Integer = m_nEdtR, c As Integer = m_nEdtC, v As Object = Nothing
            Dim bChg As Boolean = bSav AndAlso m_oEdt.Text <> m_qEdtOld AndAlso bPrs(o.GetCellType(r, c), m_oEdt.Text, v) AndAlso Not Object.Equals(v, o.GetValue(r, c))
            If bChg Then o.SetValue(r, c, v)
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            m_oEdtCtl = Nothing
            If m_oEdt.Focused Then Focus()
            m_oEdt.Visible = False
            m_bEnd = False
            If bChg Then RaiseEvent Change(Me, New ChangeEventArgs(r, c))
            Invalidate()
        End Sub

        ''' <summary>入力文字を値に（数値・時刻にならなければ False で元の値のまま）</summary>
        Private Shared Function bPrs(oTyp As ICellType, q As String, ByRef v As Object) As Boolean
            Dim d As Double, t As Date
            If q = "" Then
                v = Nothing
            ElseIf TypeOf oTyp Is NumberCellType Then
                Dim oNum As NumberCellType = DirectCast(oTyp, NumberCellType)
                If Not Double.TryParse(q, d) Then Return False
                d = Math.Round(Math.Min(Math.Max(d, oNum.MinimumValue), oNum.MaximumValue), oNum.DecimalPlaces)
                v = If(oNum.DecimalPlaces = 0 AndAlso Math.Abs(d) <= Integer.MaxValue, CObj(CInt(d)), d)
            ElseIf TypeOf oTyp Is DateTimeCellType Then
                If Not Date.TryParse(q, t) Then Return False
                v = t.ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            Else
                v = q
            End If
            Return True
        End Function

        Private Sub aEdtKey(sender As Object, e As KeyEventArgs)
            If e.Handled OrElse m_oEdtCtl Is Nothing Then Return
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Down : aEdtEnd(True) : aMve(1, 0)
                Case Keys.Up : aEdtEnd(True) : aMve(-1, 0)
                Case Keys.Tab : aEdtEnd(True) : aMve(0, If(e.Shift, -1, 1))
                Case Keys.Escape : aEdtEnd(False)
                Case Else : Return
            End Select
            e.Handled = True
            e.SuppressKeyPress = True
        End Sub

        ''' <summary>セル内エディタ：Enter・Esc・Tab・上下をフォームに取られないように受ける</summary>
        Private Class EditBox
            Inherits TextBox
            Public Sub New()
                AutoSize = False
            End Sub
            Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
                Select Case keyData And Keys.KeyCode
                    Case Keys.Enter, Keys.Escape, Keys.Tab, Keys.Up, Keys.Down : Return True
                End Select
                Return MyBase.IsInputKey(keyData)
            End Function
        End Class

    End Class

End Namespace
