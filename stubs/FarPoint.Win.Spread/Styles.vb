' Stand-in for the FarPoint Spread grid control, which can't be had here: the look-and-feel types that the main program's
' designer files set (skins, named styles, renderers, enums) and the event arguments. Written from those callers;
' the styling classes only keep the values set.

Namespace Global.FarPoint.Win

    ''' <summary>ヘッダー描画部品の基底（フォームに Controls.Add されるので Control）</summary>
    Public Class FpButton
        Inherits Control
        Public Property PictureZoomEffect As Boolean
        Public Property TextRotationAngle As Double
        Public Property ZoomFactor As Single
    End Class

    Public Enum VisualStyles
        Auto
        Off
    End Enum

    Public Enum AutoSearch
        None
    End Enum

    Public Enum ButtonAlign
        Right
    End Enum

End Namespace

Namespace Global.FarPoint.Win.SuperEdit

    Public Enum AcceptsArrowKeys
        AllArrows
        None
    End Enum

End Namespace

Namespace Global.FarPoint.Win.Spread

    Public Enum ScrollBarPolicy
        AsNeeded
        Never
    End Enum

    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Center
    End Enum

    ''' <summary>シート各部の既定スタイル（値を保持するだけ）</summary>
    Public Class StyleInfo
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property NoteIndicatorColor As Color
        Public Property Parent As String
    End Class

    Public Class NamedStyle
        Public Sub New(qName As String)
            Name = qName
        End Sub
        Public ReadOnly Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property CellType As ICellType
        Public Property Renderer As Object
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property NoteIndicatorColor As Color
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Class SpreadSkin
        Public Property Name As String
        Public Property StatusBarSkin As StatusBarSkin
        Public Property FocusRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property SelectionRenderer As Object
        Public Property DefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
        Public Property CornerFooterDefaultStyle As NamedStyle
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property FilterBarDefaultStyle As NamedStyle
        Public Property FilterBarHeaderDefaultStyle As NamedStyle
    End Class

    Public Class StatusBarSkin
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ZoomButtonHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderTrackColor As Color
    End Class

    Public Class FlatFocusIndicatorRenderer
        Public Sub New(nThk As Integer, oClr As Color, oClr2 As Color)
            Thickness = nThk
            Color = oClr
        End Sub
        Public Property Thickness As Integer
        Public Property Color As Color
    End Class

    Public Class GradientSelectionRenderer
        ''' <summary>
        ''' All four arguments are dropped and the object keeps nothing, unlike Spread's renderer,
        ''' which paints the selection with the given colours, gradient mode and alpha.
        ''' </summary>
        Public Sub New(oClr1 As Color, oClr2 As Color, nMod As Drawing2D.LinearGradientMode, nAlp As Integer)
        End Sub
    End Class

    Public Class EnhancedInterfaceRenderer
        Public Enum ButtonStyles
            Flat
            Office2003
            Pager
            VS2005Style
        End Enum
        Public Property ArrowColorDisabled As Color
        Public Property ArrowColorEnabled As Color
        Public Property GrayAreaColor As Color
        Public Property RangeGroupBackgroundColor As Color
        Public Property RangeGroupButtonBorderColor As Color
        Public Property RangeGroupLineColor As Color
        Public Property ScrollBoxBackgroundColor As Color
        Public Property SheetTabBorderColor As Color
        Public Property SheetTabLowerActiveColor As Color
        Public Property SheetTabLowerNormalColor As Color
        Public Property SheetTabUpperActiveColor As Color
        Public Property SheetTabUpperNormalColor As Color
        Public Property SplitBarBackgroundColor As Color
        Public Property SplitBarDarkColor As Color
        Public Property SplitBarLightColor As Color
        Public Property SplitBoxBackgroundColor As Color
        Public Property SplitBoxBorderColor As Color
        Public Property TabStripBackgroundColor As Color
        Public Property TabStripButtonBorderColor As Color
        Public Property TabStripButtonFlatStyle As FlatStyle
        Public Property TabStripButtonLowerActiveColor As Color
        Public Property TabStripButtonLowerNormalColor As Color
        Public Property TabStripButtonLowerPressedColor As Color
        Public Property TabStripButtonStyle As ButtonStyles
        Public Property TabStripButtonUpperActiveColor As Color
        Public Property TabStripButtonUpperNormalColor As Color
        Public Property TabStripButtonUpperPressedColor As Color
    End Class

    '----- イベント引数（行・列は 0 始まり）-----

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Friend Sub New(nRow As Integer, nCol As Integer)
            Row = nRow
            Column = nCol
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Friend Sub New(nRow As Integer, nCol As Integer)
            Row = nRow
            Column = nCol
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public Class SubEditorOpeningEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class ColumnWidthChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace Global.FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    ''' <summary>値が変わるたびに Changed を起こす（コードからの書き込みも含む）</summary>
    Public Class DefaultSheetDataModel
        Public Event Changed(sender As Object, e As SheetDataModelEventArgs)
        Friend Sub aChg()
            ' The arguments carry no position or change type here, unlike Spread, whose
            ' SheetDataModelEventArgs name the changed rows and columns. A handler can learn only
            ' that something changed.
            RaiseEvent Changed(Me, New SheetDataModelEventArgs())
        End Sub
    End Class

    Public Class SheetDataModelEventArgs
        Inherits EventArgs
    End Class

End Namespace
