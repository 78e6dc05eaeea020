' Stand-in for the FarPoint Spread grid control, which can't be had here: the sheet (cell values, cell types,
' Locked/CanFocus/colours at cell, row and column level, spans, headers, active cell). Written from the main program's callers.
' Indices are 0-based. Every value write raises Models.Data.Changed; the control's Change event is FpSpread's.

Namespace Global.FarPoint.Win.Spread

    ''' <summary>セル・行・列の置き場（データ部と各ヘッダーで共用）</summary>
    Friend Class Area
        Friend ReadOnly oSht As SheetView
        Friend ReadOnly bDat As Boolean                 'データ部（値の変更を通知する）
        Friend ReadOnly nDefHgt As Single, nDefWid As Single
        Friend ReadOnly dCel As New Dictionary(Of Long, Cell)
        Friend ReadOnly dRow As New Dictionary(Of Integer, Row)
        Friend ReadOnly dCol As New Dictionary(Of Integer, Column)
        Friend ReadOnly lSpn As New List(Of Cell)       '結合セル

        Friend Sub New(o As SheetView, b As Boolean, nHgt As Single, nWid As Single)
            oSht = o : bDat = b : nDefHgt = nHgt : nDefWid = nWid
        End Sub

        Friend Shared Function nKey(r As Integer, c As Integer) As Long
            Return CLng(r) * 65536 + c
        End Function

        Friend Function oCel(r As Integer, c As Integer, bNew As Boolean) As Cell
            Dim o As Cell = Nothing
            If Not dCel.TryGetValue(nKey(r, c), o) AndAlso bNew Then
                o = New Cell(Me, r, c)
                dCel(nKey(r, c)) = o
            End If
            Return o
        End Function

        Friend Function oRow(i As Integer) As Row
            Dim o As Row = Nothing
            If Not dRow.TryGetValue(i, o) Then o = New Row(Me, i) : dRow(i) = o
            Return o
        End Function

        Friend Function oCol(i As Integer) As Column
            Dim o As Column = Nothing
            If Not dCol.TryGetValue(i, o) Then o = New Column(Me, i) : dCol(i) = o
            Return o
        End Function

        ''' <summary>効く値：セル → 行 → 列、どこにも無ければ Nothing</summary>
        Friend Function oEff(r As Integer, c As Integer, q As String) As Object
            Dim o As Object = Nothing, oC As Cell = Nothing, oRw As Row = Nothing, oL As Column = Nothing
            If dCel.TryGetValue(nKey(r, c), oC) AndAlso oC.dSty.TryGetValue(q, o) Then Return o
            If dRow.TryGetValue(r, oRw) AndAlso oRw.dSty.TryGetValue(q, o) Then Return o
            If dCol.TryGetValue(c, oL) AndAlso oL.dSty.TryGetValue(q, o) Then Return o
            Return Nothing
        End Function

        ''' <summary>(r,c) を含む結合セルの先頭、無ければ Nothing</summary>
        Friend Function oAnc(r As Integer, c As Integer) As Cell
            For Each o As Cell In lSpn
                If r >= o.nRow AndAlso r < o.nRow + o.RowSpan AndAlso c >= o.nCol AndAlso c < o.nCol + o.ColumnSpan Then Return o
            Next
            Return Nothing
        End Function

        Friend Function nHgt(i As Integer) As Integer
            Dim o As Row = Nothing
            Return CInt(If(dRow.TryGetValue(i, o), o.Height, nDefHgt))
        End Function

        Friend Function nWid(i As Integer) As Integer
            Dim o As Column = Nothing
            Return CInt(If(dCol.TryGetValue(i, o), o.Width, nDefWid))
        End Function

        ''' <summary>変更の後始末：値なら Changed、いつでも再描画</summary>
        Friend Sub aTch(bVal As Boolean)
            If bVal AndAlso bDat Then oSht.Models.Data.aChg()
            If oSht.oOwn IsNot Nothing Then oSht.oOwn.aLay()
        End Sub

        Friend Shared Function oGet(d As Dictionary(Of String, Object), q As String) As Object
            Dim o As Object = Nothing
            d.TryGetValue(q, o)
            Return o
        End Function

        Friend Shared Function oClr(o As Object) As Color
            Return If(o Is Nothing, Color.Empty, DirectCast(o, Color))
        End Function
    End Class

    ''' <summary>1 セル（シート上の生きた参照）。取得値は セル → 行 → 列 の順で効くもの</summary>
    Public Class Cell
        Private ReadOnly m_oAra As Area
        Friend ReadOnly nRow As Integer, nCol As Integer
        Friend ReadOnly dSty As New Dictionary(Of String, Object)
        Private m_oVal As Object
        Private m_nRs As Integer = 1, m_nCs As Integer = 1

        Friend Sub New(o As Area, r As Integer, c As Integer)
            m_oAra = o : nRow = r : nCol = c
        End Sub

        Public Property Value As Object
            Get
                Return m_oVal
            End Get
            Set(v As Object)
                If Object.Equals(m_oVal, v) Then Return
                m_oVal = v
                m_oAra.aTch(True)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Return DirectCast(m_oAra.oEff(nRow, nCol, "CellType"), ICellType)
            End Get
            Set(v As ICellType)
                aSet("CellType", v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return CBool(If(m_oAra.oEff(nRow, nCol, "Locked"), False))
            End Get
            Set(v As Boolean)
                aSet("Locked", v)
            End Set
        End Property

        Public Property CanFocus As Boolean
            Get
                Return CBool(If(m_oAra.oEff(nRow, nCol, "CanFocus"), True))
            End Get
            Set(v As Boolean)
                aSet("CanFocus", v)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Area.oClr(m_oAra.oEff(nRow, nCol, "BackColor"))
            End Get
            Set(v As Color)
                aSet("BackColor", v)
            End Set
        End Property

        ''' <summary>セルにだけ持つ。設定されたままの Color を返す（未設定は Color.Empty）</summary>
        Public Property ForeColor As Color
            Get
                Return Area.oClr(m_oAra.oEff(nRow, nCol, "ForeColor"))
            End Get
            Set(v As Color)
                aSet("ForeColor", v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return DirectCast(m_oAra.oEff(nRow, nCol, "Font"), Font)
            End Get
            Set(v As Font)
                aSet("Font", v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return CType(If(m_oAra.oEff(nRow, nCol, "HorizontalAlignment"), CellHorizontalAlignment.General), CellHorizontalAlignment)
            End Get
            Set(v As CellHorizontalAlignment)
                aSet("HorizontalAlignment", v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return CType(If(m_oAra.oEff(nRow, nCol, "VerticalAlignment"), CellVerticalAlignment.General), CellVerticalAlignment)
            End Get
            Set(v As CellVerticalAlignment)
                aSet("VerticalAlignment", v)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Return m_nRs
            End Get
            Set(v As Integer)
                m_nRs = v : aSpn()
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Return m_nCs
            End Get
            Set(v As Integer)
                m_nCs = v : aSpn()
            End Set
        End Property

        Private Sub aSpn()
            If Not m_oAra.lSpn.Contains(Me) Then m_oAra.lSpn.Add(Me)
            m_oAra.aTch(False)
        End Sub

        Private Sub aSet(q As String, v As Object)
            dSty(q) = v
            m_oAra.aTch(False)
        End Sub
    End Class

    ''' <summary>1 行（セルが設定していなければ行の CellType・BackColor が効く）</summary>
    Public Class Row
        Private ReadOnly m_oAra As Area
        Private ReadOnly m_nIdx As Integer
        Friend ReadOnly dSty As New Dictionary(Of String, Object)
        Private m_nHgt As Single = -1

        Friend Sub New(o As Area, i As Integer)
            m_oAra = o : m_nIdx = i
        End Sub

        Public Property CellType As ICellType
            Get
                Return DirectCast(Area.oGet(dSty, "CellType"), ICellType)
            End Get
            Set(v As ICellType)
                dSty("CellType") = v : m_oAra.aTch(False)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Area.oClr(Area.oGet(dSty, "BackColor"))
            End Get
            Set(v As Color)
                dSty("BackColor") = v : m_oAra.aTch(False)
            End Set
        End Property

        Public Property Height As Single
            Get
                Return If(m_nHgt < 0, m_oAra.nDefHgt, m_nHgt)
            End Get
            Set(v As Single)
                m_nHgt = v : m_oAra.aTch(False)
            End Set
        End Property

        ''' <summary>行ヘッダー（最後の列）の文字</summary>
        Public Property Label As String
            Get
                Return CStr(oHdr().Value)
            End Get
            Set(v As String)
                oHdr().Value = v
            End Set
        End Property

        Private Function oHdr() As Cell
            With m_oAra.oSht.RowHeader
                Return .Cells.Get(m_nIdx, .ColumnCount - 1)
            End With
        End Function
    End Class

    ''' <summary>1 列（後から増えた行にも効く。セル・行が設定していればそちらが勝つ）</summary>
    Public Class Column
        Private ReadOnly m_oAra As Area
        Private ReadOnly m_nIdx As Integer
        Friend ReadOnly dSty As New Dictionary(Of String, Object)
        Private m_nWid As Single = -1

        Friend Sub New(o As Area, i As Integer)
            m_oAra = o : m_nIdx = i
        End Sub

        Public Property CellType As ICellType
            Get
                Return DirectCast(Area.oGet(dSty, "CellType"), ICellType)
            End Get
            Set(v As ICellType)
                aSet("CellType", v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return CBool(If(Area.oGet(dSty, "Locked"), False))
            End Get
            Set(v As Boolean)
                aSet("Locked", v)
            End Set
        End Property

        Public Property CanFocus As Boolean
            Get
                Return CBool(If(Area.oGet(dSty, "CanFocus"), True))
            End Get
            Set(v As Boolean)
                aSet("CanFocus", v)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Area.oClr(Area.oGet(dSty, "BackColor"))
            End Get
            Set(v As Color)
                aSet("BackColor", v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return DirectCast(Area.oGet(dSty, "Font"), Font)
            End Get
            Set(v As Font)
                aSet("Font", v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return CType(If(Area.oGet(dSty, "HorizontalAlignment"), CellHorizontalAlignment.General), CellHorizontalAlignment)
            End Get
            Set(v As CellHorizontalAlignment)
                aSet("HorizontalAlignment", v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return CType(If(Area.oGet(dSty, "VerticalAlignment"), CellVerticalAlignment.General), CellVerticalAlignment)
            End Get
            Set(v As CellVerticalAlignment)
                aSet("VerticalAlignment", v)
            End Set
        End Property

        ''' <summary>コードからの変更では ColumnWidthChanged は起きない</summary>
        Public Property Width As Single
            Get
                Return If(m_nWid < 0, m_oAra.nDefWid, m_nWid)
            End Get
            Set(v As Single)
                m_nWid = v : m_oAra.aTch(False)
            End Set
        End Property

        Public Property Resizable As Boolean = True

        ''' <summary>列ヘッダーの文字</summary>
        Public Property Label As String
            Get
                Return CStr(m_oAra.oSht.ColumnHeader.Cells.Get(0, m_nIdx).Value)
            End Get
            Set(v As String)
                m_oAra.oSht.ColumnHeader.Cells.Get(0, m_nIdx).Value = v
            End Set
        End Property

        Private Sub aSet(q As String, v As Object)
            dSty(q) = v
            m_oAra.aTch(False)
        End Sub
    End Class

    Public Class CellList
        Private ReadOnly m_oAra As Area
        Friend Sub New(o As Area)
            m_oAra = o
        End Sub
        Public Function [Get](r As Integer, c As Integer) As Cell
            Return m_oAra.oCel(r, c, True)
        End Function
        Default Public ReadOnly Property Item(r As Integer, c As Integer) As Cell
            Get
                Return m_oAra.oCel(r, c, True)
            End Get
        End Property
    End Class

    Public Class RowList
        Private ReadOnly m_oAra As Area
        Friend Sub New(o As Area)
            m_oAra = o
        End Sub
        Public Function [Get](i As Integer) As Row
            Return m_oAra.oRow(i)
        End Function
    End Class

    Public Class ColumnList
        Private ReadOnly m_oAra As Area
        Friend Sub New(o As Area)
            m_oAra = o
            ' This column is built with index -1 and kept outside dCol, so Area.oEff and Area.nWid
            ' never read it. Styles and Width set on it do not reach any cell, unlike Spread,
            ' where Columns.Default holds the settings every column falls back to.
            [Default] = New Column(o, -1)
        End Sub
        Public Function [Get](i As Integer) As Column
            Return m_oAra.oCol(i)
        End Function
        Public ReadOnly Property [Default] As Column
    End Class

    ''' <summary>列ヘッダー・行ヘッダー・列フッター・フィルタバー</summary>
    Public Class SheetHeader
        Friend ReadOnly oAra As Area
        Private m_nColCnt As Integer = 1
        Private m_bVis As Boolean = True

        Friend Sub New(oSht As SheetView, nHgt As Single, nWid As Single)
            oAra = New Area(oSht, False, nHgt, nWid)
            Cells = New CellList(oAra)
            Rows = New RowList(oAra)
            Columns = New ColumnList(oAra)
        End Sub

        Public ReadOnly Property Cells As CellList
        Public ReadOnly Property Rows As RowList
        Public ReadOnly Property Columns As ColumnList
        Public ReadOnly Property DefaultStyle As New StyleInfo

        ''' <summary>行ヘッダーの列数</summary>
        Public Property ColumnCount As Integer
            Get
                Return m_nColCnt
            End Get
            Set(v As Integer)
                m_nColCnt = v : oAra.aTch(False)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_bVis
            End Get
            Set(v As Boolean)
                m_bVis = v : oAra.aTch(False)
            End Set
        End Property
    End Class

    Public Class SheetModels
        Public ReadOnly Property Data As New DefaultSheetDataModel
    End Class

    Public Class SheetView
        Implements System.ComponentModel.ISupportInitialize

        Friend oOwn As FpSpread                 '表示しているコントロール（Reset でも残す）
        Friend oAra As Area
        Private m_oCel As CellList, m_oRow As RowList, m_oCol As ColumnList
        Private m_oColHdr, m_oRowHdr, m_oColFtr, m_oFlt As SheetHeader
        Private m_nRowCnt, m_nColCnt, m_nActR, m_nActC As Integer

        Public Sub New()
            Reset()
        End Sub

        ''' <summary>中身を空に戻す（表示先と Models.Data はそのまま）</summary>
        Public Sub Reset()
            oAra = New Area(Me, True, 20, 60)
            m_oCel = New CellList(oAra)
            m_oRow = New RowList(oAra)
            m_oCol = New ColumnList(oAra)
            m_oColHdr = New SheetHeader(Me, 20, 60)
            m_oRowHdr = New SheetHeader(Me, 20, 40)
            m_oColFtr = New SheetHeader(Me, 20, 60)
            m_oFlt = New SheetHeader(Me, 20, 60)
            m_nRowCnt = 0 : m_nColCnt = 0 : m_nActR = 0 : m_nActC = 0
            oAra.aTch(False)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Models As New SheetModels
        Public Property SheetName As String
        Public Property ReferenceStyle As ReferenceStyle
        Public Property SelectionBackColor As Color
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public ReadOnly Property SheetCornerStyle As New StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo
        Public ReadOnly Property FilterBarHeaderStyle As New StyleInfo

        Public ReadOnly Property Cells As CellList
            Get
                Return m_oCel
            End Get
        End Property
        Public ReadOnly Property Rows As RowList
            Get
                Return m_oRow
            End Get
        End Property
        Public ReadOnly Property Columns As ColumnList
            Get
                Return m_oCol
            End Get
        End Property
        Public ReadOnly Property ColumnHeader As SheetHeader
            Get
                Return m_oColHdr
            End Get
        End Property
        Public ReadOnly Property RowHeader As SheetHeader
            Get
                Return m_oRowHdr
            End Get
        End Property
        Public ReadOnly Property ColumnFooter As SheetHeader
            Get
                Return m_oColFtr
            End Get
        End Property
        Public ReadOnly Property FilterBar As SheetHeader
            Get
                Return m_oFlt
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return m_nRowCnt
            End Get
            Set(v As Integer)
                m_nRowCnt = v : oAra.aTch(False)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return m_nColCnt
            End Get
            Set(v As Integer)
                m_nColCnt = v : oAra.aTch(False)
            End Set
        End Property

        ''' <summary>保存されている値そのもの（無ければ Nothing）</summary>
        Public Function GetValue(r As Integer, c As Integer) As Object
            Dim o As Cell = oAra.oCel(r, c, False)
            Return If(o Is Nothing, Nothing, o.Value)
        End Function

        Public Sub SetValue(r As Integer, c As Integer, v As Object)
            oAra.oCel(r, c, True).Value = v
        End Sub

        ''' <summary>効くセル型（セル → 行 → 列）、どれも無ければ Nothing</summary>
        Public Function GetCellType(r As Integer, c As Integer) As ICellType
            Return DirectCast(oAra.oEff(r, c, "CellType"), ICellType)
        End Function

        ''' <summary>
        ''' Read-only in this stub, unlike Spread, where ActiveRowIndex and ActiveColumnIndex can
        ''' also be set directly. Here only SetActiveCell and Reset move the active cell.
        ''' </summary>
        Public ReadOnly Property ActiveRowIndex As Integer
            Get
                Return m_nActR
            End Get
        End Property

        Public ReadOnly Property ActiveColumnIndex As Integer
            Get
                Return m_nActC
            End Get
        End Property

        ''' <summary>編集中なら確定してから移り、見える位置までスクロールする</summary>
        Public Sub SetActiveCell(r As Integer, c As Integer)
            If oOwn IsNot Nothing Then oOwn.aEdtEnd(True)
            m_nActR = r : m_nActC = c
            If oOwn IsNot Nothing Then oOwn.aActShw()
        End Sub
    End Class

    Public Class SheetViewCollection
        Private ReadOnly m_oOwn As FpSpread
        Friend ReadOnly lst As New List(Of SheetView)

        Friend Sub New(o As FpSpread)
            m_oOwn = o
        End Sub

        Public Sub AddRange(a As SheetView())
            For Each o As SheetView In a
                o.oOwn = m_oOwn
                lst.Add(o)
            Next
            m_oOwn.aLay()
        End Sub
    End Class

End Namespace
