' Stand-in for the FarPoint Spread grid control, which can't be had here: the cell types and header renderers that
' the main program's forms and SpreadHelper use. FpSpread.vb paints and edits a cell by its type.

Namespace Global.FarPoint.Win.Spread.CellType

    ''' <summary>すべてのセル型</summary>
    Public Interface ICellType
    End Interface

    ''' <summary>
    ''' The library's EditorValue also has an ItemData member, which this stub leaves out.
    ''' </summary>
    Public Enum EditorValue
        Index
        [String]
    End Enum

    ''' <summary>
    ''' Only TimeOnly is declared here, whereas the library's DateTimeFormat also offers date
    ''' formats such as ShortDate and LongDate.
    ''' </summary>
    Public Enum DateTimeFormat
        TimeOnly
    End Enum

    ''' <summary>1 行の文字入力（Multiline なら改行も表示）</summary>
    Public Class TextCellType
        Implements ICellType
        Public Property Multiline As Boolean
        Public Property MaxLength As Integer '0 = 無制限
    End Class

    ''' <summary>数値入力：右寄せ・区切りなし、確定時に数値以外は戻し、範囲に収めて数値で保存</summary>
    Public Class NumberCellType
        Implements ICellType
        Public Property DecimalPlaces As Integer
        Public Property MinimumValue As Double = Double.MinValue
        Public Property MaximumValue As Double = Double.MaxValue
    End Class

    ''' <summary>押すと ButtonClicked。Text は表示名で値ではない</summary>
    Public Class ButtonCellType
        Implements ICellType
        Public Property Text As String
        Public Property ButtonColor2 As Color
    End Class

    ''' <summary>Boolean 値、クリックで反転</summary>
    Public Class CheckBoxCellType
        Implements ICellType
        Public Property Caption As String
    End Class

    ''' <summary>一覧から選ぶ。EditorValue が Index なら番号、String なら項目文字列を保存</summary>
    Public Class ComboBoxCellType
        Implements ICellType
        Public Property Items As String() = New String() {}
        Public Property EditorValue As EditorValue
        Public Property AcceptsArrowKeys As FarPoint.Win.SuperEdit.AcceptsArrowKeys
        Public Property AllowEditorVerticalAlign As Boolean
        Public Property AutoSearch As FarPoint.Win.AutoSearch
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign
        Public Property MaxDrop As Integer
    End Class

    ''' <summary>時刻 "HH:mm:ss" で表示・入力</summary>
    Public Class DateTimeCellType
        Implements ICellType
        Public Property DateTimeFormat As DateTimeFormat
        Public Property Calendar As System.Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property MaximumTime As TimeSpan
        Public Property SpinButton As Boolean
        Public Property TimeDefault As Date
    End Class

    ''' <summary>
    ''' This stub has an empty body with no format settings, unlike the library's GeneralCellType.
    ''' </summary>
    Public Class GeneralCellType
        Implements ICellType
    End Class

    Public Class FilterBarCellType
        Implements ICellType
        Public Property FormatString As String
    End Class

    '----- ヘッダー描画部品（値を保持するだけ）-----

    Public Class EnhancedColumnHeaderRenderer
        Inherits FarPoint.Win.FpButton
        Public Property ActiveBackgroundColor As Color
        Public Property NormalGridLineColor As Color
        Public Property SelectedActiveBackgroundColor As Color
        Public Property SelectedBackgroundColor As Color
        Public Property SelectedGridLineColor As Color
    End Class

    Public Class EnhancedRowHeaderRenderer
        Inherits FarPoint.Win.FpButton
        Public Property ActiveBackgroundColor As Color
        Public Property NormalGridLineColor As Color
        Public Property SelectedActiveBackgroundColor As Color
        Public Property SelectedBackgroundColor As Color
        Public Property SelectedGridLineColor As Color
    End Class

    Public Class FlatCornerHeaderRenderer
        Public Property ActiveForeColor As Color
        Public Property ActiveMouseOverForeColor As Color
        Public Property GridLineColor As Color
        Public Property NormalTriangleColor As Color
    End Class

    Public Class FlatCornerFooterRenderer
        Inherits FlatCornerHeaderRenderer
    End Class

End Namespace

Namespace Global.GrapeCity.Win.Spread.InputMan.CellType

    ''' <summary>TypeOf の判定先としてだけ使われる</summary>
    Public Class GcTextBoxCellType
        Implements FarPoint.Win.Spread.CellType.ICellType
    End Class

End Namespace
