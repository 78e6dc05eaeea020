<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiClickForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedColumnHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefaultEnhanced")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderDefaultEnhanced")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefaultEnhanced")
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefaultEnhanced")
        Dim FlatCornerHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterDefaultEnhanced")
        Dim FlatCornerFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin2 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderDefaultEnhanced")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefaultEnhanced")
        Dim FlatCornerHeaderRenderer5 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterDefaultEnhanced")
        Dim FlatCornerFooterRenderer5 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType5 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefaultEnhanced")
        Dim FilterBarCellType5 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefaultEnhanced")
        Dim FlatFocusIndicatorRenderer2 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(3, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.White)
        Dim EnhancedInterfaceRenderer2 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim StatusBarSkin2 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType3 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MultiClickForm))
        Dim ButtonCellType4 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType5 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType6 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType7 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Me.LeftPanel = New System.Windows.Forms.Panel()
        Me.BtnKey2 = New System.Windows.Forms.Button()
        Me.BtnKey1 = New System.Windows.Forms.Button()
        Me.LblKeyE = New System.Windows.Forms.Label()
        Me.PatternHelpLabel = New System.Windows.Forms.Label()
        Me.PatternSpread = New FarPoint.Win.Spread.FpSpread()
        Me.XssPtn1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LblBuy1 = New System.Windows.Forms.Label()
        Me.BtnSet1 = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.OfflinePicture = New System.Windows.Forms.PictureBox()
        Me.SwitchToMultiPlanButton = New System.Windows.Forms.Button()
        Me.BtnAas1 = New System.Windows.Forms.Button()
        Me.UsageTimeLabel = New System.Windows.Forms.Label()
        Me.FreeNoticeLabel = New System.Windows.Forms.Label()
        Me.FreePicture = New System.Windows.Forms.PictureBox()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.BtnBuy1 = New System.Windows.Forms.Button()
        Me.DailyCountLabel = New System.Windows.Forms.Label()
        Me.FreeUsageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MaintenanceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MaintenanceLabel = New System.Windows.Forms.Label()
        Me.BtnCls1 = New System.Windows.Forms.Button()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.MouseFormSpread = New FarPoint.Win.Spread.FpSpread()
        Me.XssAax1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FreeLimitLabel = New System.Windows.Forms.Label()
        Me.LeftPanel.SuspendLayout()
        CType(Me.PatternSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssPtn1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfflinePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomPanel.SuspendLayout()
        Me.StaStr1.SuspendLayout()
        Me.PnlTop1.SuspendLayout()
        CType(Me.MouseFormSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssAax1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedColumnHeaderRenderer5
        '
        EnhancedColumnHeaderRenderer5.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer5.Name = "EnhancedColumnHeaderRenderer5"
        EnhancedColumnHeaderRenderer5.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer5, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer5.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer5.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer5.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer5, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedColumnHeaderRenderer5, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer5, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer5.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer5.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer5, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedRowHeaderRenderer5, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedColumnHeaderRenderer1
        '
        EnhancedColumnHeaderRenderer1.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer1.Name = "EnhancedColumnHeaderRenderer1"
        EnhancedColumnHeaderRenderer1.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer1, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer1.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer1, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedColumnHeaderRenderer1, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer1, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer1, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedRowHeaderRenderer1, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedColumnHeaderRenderer3
        '
        EnhancedColumnHeaderRenderer3.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer3.Name = "EnhancedColumnHeaderRenderer3"
        EnhancedColumnHeaderRenderer3.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer3, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer3.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer3.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer3.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer3, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedColumnHeaderRenderer3, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer3, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer3.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer3.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer3, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedRowHeaderRenderer3, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedColumnHeaderRenderer2
        '
        EnhancedColumnHeaderRenderer2.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer2.Name = "EnhancedColumnHeaderRenderer2"
        EnhancedColumnHeaderRenderer2.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer2, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer2.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer2.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer2.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer2, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedColumnHeaderRenderer2, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer2, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer2.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer2.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer2, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedRowHeaderRenderer2, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedColumnHeaderRenderer4
        '
        EnhancedColumnHeaderRenderer4.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer4.Name = "EnhancedColumnHeaderRenderer4"
        EnhancedColumnHeaderRenderer4.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer4, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer4.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer4.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer4.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer4, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedColumnHeaderRenderer4, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer4, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer4.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer4.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer4, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedRowHeaderRenderer4, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedColumnHeaderRenderer7
        '
        EnhancedColumnHeaderRenderer7.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer7.Name = "EnhancedColumnHeaderRenderer7"
        EnhancedColumnHeaderRenderer7.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer7, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer7.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer7.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer7.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedColumnHeaderRenderer7, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedColumnHeaderRenderer7, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer7, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer7.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer7.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DirectCast(EnhancedRowHeaderRenderer7, FarPoint.Win.FpButton).TextRotationAngle = 0.0R
        DirectCast(EnhancedRowHeaderRenderer7, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        '
        'LeftPanel
        '
        Me.LeftPanel.Controls.Add(Me.BtnKey2)
        Me.LeftPanel.Controls.Add(Me.BtnKey1)
        Me.LeftPanel.Controls.Add(Me.LblKeyE)
        Me.LeftPanel.Controls.Add(Me.PatternHelpLabel)
        Me.LeftPanel.Controls.Add(Me.PatternSpread)
        Me.LeftPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftPanel.Location = New System.Drawing.Point(0, 63)
        Me.LeftPanel.Name = "LeftPanel"
        Me.LeftPanel.Size = New System.Drawing.Size(261, 358)
        Me.LeftPanel.TabIndex = 45
        '
        'BtnKey2
        '
        Me.BtnKey2.Enabled = False
        Me.BtnKey2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnKey2.ForeColor = System.Drawing.Color.Black
        Me.BtnKey2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnKey2.Location = New System.Drawing.Point(200, 323)
        Me.BtnKey2.Name = "BtnKey2"
        Me.BtnKey2.Size = New System.Drawing.Size(50, 26)
        Me.BtnKey2.TabIndex = 14
        Me.BtnKey2.Text = "オフ"
        Me.BtnKey2.UseVisualStyleBackColor = True
        '
        'BtnKey1
        '
        Me.BtnKey1.Enabled = False
        Me.BtnKey1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnKey1.ForeColor = System.Drawing.Color.Black
        Me.BtnKey1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnKey1.Location = New System.Drawing.Point(10, 324)
        Me.BtnKey1.Name = "BtnKey1"
        Me.BtnKey1.Size = New System.Drawing.Size(50, 26)
        Me.BtnKey1.TabIndex = 13
        Me.BtnKey1.Text = "オン"
        Me.BtnKey1.UseVisualStyleBackColor = True
        '
        'LblKeyE
        '
        Me.LblKeyE.BackColor = System.Drawing.Color.Silver
        Me.LblKeyE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKeyE.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKeyE.ForeColor = System.Drawing.Color.DimGray
        Me.LblKeyE.Location = New System.Drawing.Point(4, 320)
        Me.LblKeyE.Name = "LblKeyE"
        Me.LblKeyE.Size = New System.Drawing.Size(252, 33)
        Me.LblKeyE.TabIndex = 12
        Me.LblKeyE.Text = "キー押下実行機能なし"
        Me.LblKeyE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PatternHelpLabel
        '
        Me.PatternHelpLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PatternHelpLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PatternHelpLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PatternHelpLabel.ForeColor = System.Drawing.Color.Maroon
        Me.PatternHelpLabel.Location = New System.Drawing.Point(25, 107)
        Me.PatternHelpLabel.Name = "PatternHelpLabel"
        Me.PatternHelpLabel.Size = New System.Drawing.Size(202, 118)
        Me.PatternHelpLabel.TabIndex = 12
        Me.PatternHelpLabel.Text = "パターンは、下記の通りです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　［選択］は選択のみ、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　［実行］は選択＋実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パターンの名称は、［設定］で編集できます。"
        Me.PatternHelpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PatternSpread
        '
        Me.PatternSpread.AccessibleDescription = "PatternSpread, Sheet1, Row 0, Column 0, "
        Me.PatternSpread.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PatternSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.PatternSpread.Location = New System.Drawing.Point(0, 0)
        Me.PatternSpread.Name = "PatternSpread"
        NamedStyle2.BackColor = System.Drawing.Color.White
        FilterBarCellType2.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType2
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Renderer = FilterBarCellType2
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle3.BackColor = System.Drawing.Color.White
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle4.BackColor = System.Drawing.Color.White
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle5.BackColor = System.Drawing.Color.White
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerHeaderRenderer2.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer2.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer2.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerHeaderRenderer2.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        NamedStyle5.Renderer = FlatCornerHeaderRenderer2
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle6.BackColor = System.Drawing.Color.White
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerFooterRenderer2.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer2.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer2.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerFooterRenderer2.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        NamedStyle6.Renderer = FlatCornerFooterRenderer2
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.VisualStyles = FarPoint.Win.VisualStyles.Auto
        NamedStyle8.BackColor = System.Drawing.SystemColors.Window
        NamedStyle8.CellType = GeneralCellType2
        NamedStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = GeneralCellType2
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle8.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.PatternSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssPtn1_Sheet1})
        Me.PatternSpread.Size = New System.Drawing.Size(259, 317)
        NamedStyle10.BackColor = System.Drawing.Color.White
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = EnhancedColumnHeaderRenderer5
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin2.ColumnFooterDefaultStyle = NamedStyle10
        SpreadSkin2.ColumnHeaderDefaultStyle = NamedStyle10
        NamedStyle11.BackColor = System.Drawing.Color.White
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerHeaderRenderer5.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer5.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer5.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerHeaderRenderer5.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        NamedStyle11.Renderer = FlatCornerHeaderRenderer5
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin2.CornerDefaultStyle = NamedStyle11
        NamedStyle12.BackColor = System.Drawing.Color.White
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerFooterRenderer5.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer5.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer5.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerFooterRenderer5.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        NamedStyle12.Renderer = FlatCornerFooterRenderer5
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin2.CornerFooterDefaultStyle = NamedStyle12
        NamedStyle14.BackColor = System.Drawing.SystemColors.Window
        NamedStyle14.CellType = GeneralCellType5
        NamedStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = GeneralCellType5
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle14.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin2.DefaultStyle = NamedStyle14
        NamedStyle15.BackColor = System.Drawing.Color.White
        FilterBarCellType5.FormatString = ""
        NamedStyle15.CellType = FilterBarCellType5
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = FilterBarCellType5
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin2.FilterBarDefaultStyle = NamedStyle15
        NamedStyle16.BackColor = System.Drawing.Color.White
        NamedStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = EnhancedRowHeaderRenderer5
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin2.FilterBarHeaderDefaultStyle = NamedStyle16
        FlatFocusIndicatorRenderer2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        FlatFocusIndicatorRenderer2.Thickness = 3
        SpreadSkin2.FocusRenderer = FlatFocusIndicatorRenderer2
        EnhancedInterfaceRenderer2.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        EnhancedInterfaceRenderer2.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer2.GrayAreaColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.RangeGroupBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.RangeGroupButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        EnhancedInterfaceRenderer2.RangeGroupLineColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        EnhancedInterfaceRenderer2.ScrollBoxBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.SheetTabBorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer2.SplitBarDarkColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer2.SplitBarLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer2.SplitBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        EnhancedInterfaceRenderer2.SplitBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.TabStripButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripButtonFlatStyle = System.Windows.Forms.FlatStyle.Flat
        EnhancedInterfaceRenderer2.TabStripButtonLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripButtonLowerNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.TabStripButtonLowerPressedColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripButtonStyle = FarPoint.Win.Spread.EnhancedInterfaceRenderer.ButtonStyles.Flat
        EnhancedInterfaceRenderer2.TabStripButtonUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripButtonUpperNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer2.TabStripButtonUpperPressedColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        SpreadSkin2.InterfaceRenderer = EnhancedInterfaceRenderer2
        SpreadSkin2.Name = "CustomSkin1"
        SpreadSkin2.RowHeaderDefaultStyle = NamedStyle16
        SpreadSkin2.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.DarkOrange, System.Drawing.Color.DarkOrange, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 50)
        StatusBarSkin2.BackColor = System.Drawing.Color.White
        StatusBarSkin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin2.ForeColor = System.Drawing.Color.Black
        StatusBarSkin2.Name = "Default"
        StatusBarSkin2.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        StatusBarSkin2.ZoomSliderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        StatusBarSkin2.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        StatusBarSkin2.ZoomSliderTrackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        SpreadSkin2.StatusBarSkin = StatusBarSkin2
        Me.PatternSpread.Skin = SpreadSkin2
        Me.PatternSpread.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle8})
        Me.PatternSpread.TabIndex = 11
        Me.PatternSpread.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssPtn1_Sheet1
        '
        Me.XssPtn1_Sheet1.Reset()
        Me.XssPtn1_Sheet1.SheetName = "Sheet1"
        Me.XssPtn1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssPtn1_Sheet1.ColumnCount = 3
        Me.XssPtn1_Sheet1.RowCount = 10
        Me.XssPtn1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssPtn1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssPtn1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "パターン　　　."
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = " "
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = " "
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssPtn1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.XssPtn1_Sheet1.Columns.Get(0).Label = "パターン　　　."
        Me.XssPtn1_Sheet1.Columns.Get(0).Locked = False
        Me.XssPtn1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssPtn1_Sheet1.Columns.Get(0).Width = 130.0!
        ButtonCellType2.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType2.Text = "選択"
        Me.XssPtn1_Sheet1.Columns.Get(1).CellType = ButtonCellType2
        Me.XssPtn1_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.XssPtn1_Sheet1.Columns.Get(1).Label = " "
        Me.XssPtn1_Sheet1.Columns.Get(1).Width = 45.0!
        ButtonCellType3.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType3.Text = "実行"
        Me.XssPtn1_Sheet1.Columns.Get(2).CellType = ButtonCellType3
        Me.XssPtn1_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.XssPtn1_Sheet1.Columns.Get(2).Label = " "
        Me.XssPtn1_Sheet1.Columns.Get(2).Width = 55.0!
        Me.XssPtn1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssPtn1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssPtn1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssPtn1_Sheet1.RowHeader.Columns.Get(0).Width = 21.0!
        Me.XssPtn1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssPtn1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.Rows.Get(0).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(1).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(2).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(3).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(4).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(5).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(6).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(7).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(8).Height = 28.0!
        Me.XssPtn1_Sheet1.Rows.Get(9).Height = 28.0!
        Me.XssPtn1_Sheet1.SelectionBackColor = System.Drawing.Color.White
        Me.XssPtn1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssPtn1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LblBuy1
        '
        Me.LblBuy1.BackColor = System.Drawing.Color.SandyBrown
        Me.LblBuy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBuy1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBuy1.Location = New System.Drawing.Point(390, 38)
        Me.LblBuy1.Name = "LblBuy1"
        Me.LblBuy1.Size = New System.Drawing.Size(266, 27)
        Me.LblBuy1.TabIndex = 35
        Me.LblBuy1.Text = "有料版は、使用制限がありません。"
        Me.LblBuy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSet1
        '
        Me.BtnSet1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSet1.ForeColor = System.Drawing.Color.Black
        Me.BtnSet1.Image = CType(resources.GetObject("BtnSet1.Image"), System.Drawing.Image)
        Me.BtnSet1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSet1.Location = New System.Drawing.Point(164, 14)
        Me.BtnSet1.Name = "BtnSet1"
        Me.BtnSet1.Size = New System.Drawing.Size(75, 40)
        Me.BtnSet1.TabIndex = 43
        Me.BtnSet1.Text = "設定"
        Me.BtnSet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSet1.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(8, 8)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(139, 25)
        Me.TitleLabel.TabIndex = 40
        Me.TitleLabel.Text = "複数連打"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OfflinePicture
        '
        Me.OfflinePicture.Image = CType(resources.GetObject("PicOfl1.Image"), System.Drawing.Image)
        Me.OfflinePicture.Location = New System.Drawing.Point(8, 39)
        Me.OfflinePicture.Name = "OfflinePicture"
        Me.OfflinePicture.Size = New System.Drawing.Size(60, 17)
        Me.OfflinePicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.OfflinePicture.TabIndex = 341
        Me.OfflinePicture.TabStop = False
        Me.OfflinePicture.Visible = False
        '
        'SwitchToMultiPlanButton
        '
        Me.SwitchToMultiPlanButton.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SwitchToMultiPlanButton.ForeColor = System.Drawing.Color.Black
        Me.SwitchToMultiPlanButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwitchToMultiPlanButton.Location = New System.Drawing.Point(513, 32)
        Me.SwitchToMultiPlanButton.Name = "SwitchToMultiPlanButton"
        Me.SwitchToMultiPlanButton.Size = New System.Drawing.Size(104, 26)
        Me.SwitchToMultiPlanButton.TabIndex = 62
        Me.SwitchToMultiPlanButton.Text = "複数計画に切替"
        Me.SwitchToMultiPlanButton.UseVisualStyleBackColor = True
        '
        'BtnAas1
        '
        Me.BtnAas1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAas1.ForeColor = System.Drawing.Color.Black
        Me.BtnAas1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAas1.Location = New System.Drawing.Point(513, 4)
        Me.BtnAas1.Name = "BtnAas1"
        Me.BtnAas1.Size = New System.Drawing.Size(104, 26)
        Me.BtnAas1.TabIndex = 61
        Me.BtnAas1.Text = "複数同時に切替"
        Me.BtnAas1.UseVisualStyleBackColor = True
        '
        'UsageTimeLabel
        '
        Me.UsageTimeLabel.BackColor = System.Drawing.Color.Black
        Me.UsageTimeLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UsageTimeLabel.ForeColor = System.Drawing.Color.OldLace
        Me.UsageTimeLabel.Location = New System.Drawing.Point(477, 7)
        Me.UsageTimeLabel.Name = "UsageTimeLabel"
        Me.UsageTimeLabel.Size = New System.Drawing.Size(178, 27)
        Me.UsageTimeLabel.TabIndex = 33
        Me.UsageTimeLabel.Text = "使用時間：あと ???? 秒"
        Me.UsageTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FreeNoticeLabel
        '
        Me.FreeNoticeLabel.BackColor = System.Drawing.Color.SandyBrown
        Me.FreeNoticeLabel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FreeNoticeLabel.Location = New System.Drawing.Point(8, 8)
        Me.FreeNoticeLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.FreeNoticeLabel.Name = "FreeNoticeLabel"
        Me.FreeNoticeLabel.Size = New System.Drawing.Size(373, 24)
        Me.FreeNoticeLabel.TabIndex = 31
        Me.FreeNoticeLabel.Text = "無料版は、一日★回で、実行後 ★秒の使用制限があります。"
        Me.FreeNoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FreePicture
        '
        Me.FreePicture.Image = CType(resources.GetObject("PicFre1.Image"), System.Drawing.Image)
        Me.FreePicture.Location = New System.Drawing.Point(11, 41)
        Me.FreePicture.Name = "FreePicture"
        Me.FreePicture.Size = New System.Drawing.Size(60, 24)
        Me.FreePicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FreePicture.TabIndex = 340
        Me.FreePicture.TabStop = False
        '
        'BottomPanel
        '
        Me.BottomPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomPanel.Controls.Add(Me.BtnBuy1)
        Me.BottomPanel.Controls.Add(Me.DailyCountLabel)
        Me.BottomPanel.Controls.Add(Me.LblBuy1)
        Me.BottomPanel.Controls.Add(Me.UsageTimeLabel)
        Me.BottomPanel.Controls.Add(Me.FreeNoticeLabel)
        Me.BottomPanel.Controls.Add(Me.FreePicture)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 421)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(668, 75)
        Me.BottomPanel.TabIndex = 30
        '
        'BtnBuy1
        '
        Me.BtnBuy1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnBuy1.ForeColor = System.Drawing.Color.Black
        Me.BtnBuy1.Image = CType(resources.GetObject("BtnBuy1.Image"), System.Drawing.Image)
        Me.BtnBuy1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBuy1.Location = New System.Drawing.Point(280, 38)
        Me.BtnBuy1.Name = "BtnBuy1"
        Me.BtnBuy1.Size = New System.Drawing.Size(101, 27)
        Me.BtnBuy1.TabIndex = 34
        Me.BtnBuy1.Text = "有料版購入"
        Me.BtnBuy1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBuy1.UseVisualStyleBackColor = True
        '
        'DailyCountLabel
        '
        Me.DailyCountLabel.BackColor = System.Drawing.Color.SandyBrown
        Me.DailyCountLabel.Location = New System.Drawing.Point(391, 7)
        Me.DailyCountLabel.Name = "DailyCountLabel"
        Me.DailyCountLabel.Size = New System.Drawing.Size(76, 24)
        Me.DailyCountLabel.TabIndex = 32
        Me.DailyCountLabel.Text = "本日 n/n"
        Me.DailyCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FreeUsageTimer
        '
        '
        'MaintenanceTimer
        '
        Me.MaintenanceTimer.Enabled = True
        Me.MaintenanceTimer.Interval = 60000
        '
        'MaintenanceLabel
        '
        Me.MaintenanceLabel.BackColor = System.Drawing.Color.Red
        Me.MaintenanceLabel.ForeColor = System.Drawing.Color.LightYellow
        Me.MaintenanceLabel.Location = New System.Drawing.Point(8, 37)
        Me.MaintenanceLabel.Name = "MaintenanceLabel"
        Me.MaintenanceLabel.Padding = New System.Windows.Forms.Padding(2)
        Me.MaintenanceLabel.Size = New System.Drawing.Size(139, 19)
        Me.MaintenanceLabel.TabIndex = 41
        Me.MaintenanceLabel.Text = "弊社サーバーメンテ中"
        Me.MaintenanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MaintenanceLabel.Visible = False
        '
        'BtnCls1
        '
        Me.BtnCls1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnCls1.ForeColor = System.Drawing.Color.Black
        Me.BtnCls1.Image = CType(resources.GetObject("BtnCls1.Image"), System.Drawing.Image)
        Me.BtnCls1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCls1.Location = New System.Drawing.Point(293, 14)
        Me.BtnCls1.Name = "BtnCls1"
        Me.BtnCls1.Size = New System.Drawing.Size(88, 40)
        Me.BtnCls1.TabIndex = 51
        Me.BtnCls1.Text = "クリア"
        Me.BtnCls1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCls1.UseVisualStyleBackColor = True
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.ToolStripStatusLabel1})
        Me.StaStr1.Location = New System.Drawing.Point(0, 496)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(668, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 43
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(22, 20)
        Me.StatusLabel.Text = "　"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 20)
        '
        'PnlTop1
        '
        Me.PnlTop1.Controls.Add(Me.OfflinePicture)
        Me.PnlTop1.Controls.Add(Me.SwitchToMultiPlanButton)
        Me.PnlTop1.Controls.Add(Me.BtnAas1)
        Me.PnlTop1.Controls.Add(Me.BtnSet1)
        Me.PnlTop1.Controls.Add(Me.TitleLabel)
        Me.PnlTop1.Controls.Add(Me.MaintenanceLabel)
        Me.PnlTop1.Controls.Add(Me.HelpButton)
        Me.PnlTop1.Controls.Add(Me.BtnCls1)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(668, 63)
        Me.PnlTop1.TabIndex = 44
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(623, 14)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(40, 38)
        Me.HelpButton.TabIndex = 70
        Me.HelpButton.UseVisualStyleBackColor = True
        '
        'MouseFormSpread
        '
        Me.MouseFormSpread.AccessibleDescription = "MouseFormSpread, Sheet1, Row 0, Column 0, "
        Me.MouseFormSpread.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MouseFormSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.MouseFormSpread.Location = New System.Drawing.Point(265, 64)
        Me.MouseFormSpread.Name = "MouseFormSpread"
        Me.MouseFormSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssAax1_Sheet1})
        Me.MouseFormSpread.Size = New System.Drawing.Size(397, 352)
        Me.MouseFormSpread.TabIndex = 21
        Me.MouseFormSpread.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssAax1_Sheet1
        '
        Me.XssAax1_Sheet1.Reset()
        Me.XssAax1_Sheet1.SheetName = "Sheet1"
        Me.XssAax1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssAax1_Sheet1.ColumnCount = 7
        Me.XssAax1_Sheet1.RowCount = 16
        Me.XssAax1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAax1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssAax1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "左座標"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "上座標"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "マウスフォーム"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "座標"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "連打数"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "個別"
        Me.XssAax1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAax1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssAax1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.XssAax1_Sheet1.Columns.Get(0).Label = "左座標"
        Me.XssAax1_Sheet1.Columns.Get(0).Locked = False
        Me.XssAax1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Columns.Get(0).Width = 50.0!
        Me.XssAax1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.XssAax1_Sheet1.Columns.Get(1).Label = "上座標"
        Me.XssAax1_Sheet1.Columns.Get(1).Locked = False
        Me.XssAax1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Columns.Get(1).Width = 50.0!
        ButtonCellType4.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType4.Text = "表示"
        Me.XssAax1_Sheet1.Columns.Get(2).CellType = ButtonCellType4
        Me.XssAax1_Sheet1.Columns.Get(2).Label = "マウスフォーム"
        Me.XssAax1_Sheet1.Columns.Get(2).Width = 50.0!
        ButtonCellType5.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType5.Text = "非表示"
        Me.XssAax1_Sheet1.Columns.Get(3).CellType = ButtonCellType5
        Me.XssAax1_Sheet1.Columns.Get(3).Width = 50.0!
        ButtonCellType6.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType6.Text = "編集"
        Me.XssAax1_Sheet1.Columns.Get(4).CellType = ButtonCellType6
        Me.XssAax1_Sheet1.Columns.Get(4).Label = "座標"
        Me.XssAax1_Sheet1.Columns.Get(4).Width = 50.0!
        Me.XssAax1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.XssAax1_Sheet1.Columns.Get(5).Label = "連打数"
        Me.XssAax1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Columns.Get(5).Width = 50.0!
        ButtonCellType7.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType7.Text = "クリア"
        Me.XssAax1_Sheet1.Columns.Get(6).CellType = ButtonCellType7
        Me.XssAax1_Sheet1.Columns.Get(6).Label = "個別"
        Me.XssAax1_Sheet1.Columns.Get(6).Width = 50.0!
        Me.XssAax1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssAax1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAax1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssAax1_Sheet1.RowHeader.Columns.Get(0).Width = 30.0!
        Me.XssAax1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAax1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAax1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAax1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssAax1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAax1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FreeLimitLabel
        '
        Me.FreeLimitLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.FreeLimitLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FreeLimitLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FreeLimitLabel.ForeColor = System.Drawing.Color.Maroon
        Me.FreeLimitLabel.Location = New System.Drawing.Point(280, 170)
        Me.FreeLimitLabel.Name = "FreeLimitLabel"
        Me.FreeLimitLabel.Size = New System.Drawing.Size(367, 118)
        Me.FreeLimitLabel.TabIndex = 22
        Me.FreeLimitLabel.Text = "　▽ 無料版制限 ▽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　パターン数やマウスフォーム数が少なく、その他スペック制限がございます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　また 一日の稼働回数や稼働時間の制限がございます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　その旨、ご理解の程お願い申しあげます。"
        Me.FreeLimitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FreeLimitLabel.Visible = False
        '
        'MultiClickForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 521)
        Me.Controls.Add(Me.FreeLimitLabel)
        Me.Controls.Add(Me.MouseFormSpread)
        Me.Controls.Add(Me.LeftPanel)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(EnhancedColumnHeaderRenderer1)
        Me.Controls.Add(EnhancedRowHeaderRenderer1)
        Me.Controls.Add(EnhancedColumnHeaderRenderer3)
        Me.Controls.Add(EnhancedRowHeaderRenderer3)
        Me.Controls.Add(EnhancedColumnHeaderRenderer2)
        Me.Controls.Add(EnhancedRowHeaderRenderer2)
        Me.Controls.Add(EnhancedColumnHeaderRenderer4)
        Me.Controls.Add(EnhancedRowHeaderRenderer4)
        Me.Controls.Add(EnhancedColumnHeaderRenderer7)
        Me.Controls.Add(EnhancedColumnHeaderRenderer5)
        Me.Controls.Add(EnhancedRowHeaderRenderer5)
        Me.Controls.Add(Me.StaStr1)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(EnhancedRowHeaderRenderer7)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.Name = "MultiClickForm"
        Me.LeftPanel.ResumeLayout(False)
        CType(Me.PatternSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssPtn1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfflinePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPanel.ResumeLayout(False)
        Me.BottomPanel.PerformLayout()
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.PnlTop1.ResumeLayout(False)
        Me.PnlTop1.PerformLayout()
        CType(Me.MouseFormSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssAax1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LeftPanel As Panel
    Friend WithEvents BtnKey2 As Button
    Friend WithEvents BtnKey1 As Button
    Friend WithEvents LblKeyE As Label
    Friend WithEvents PatternHelpLabel As Label
    Friend WithEvents PatternSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssPtn1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LblBuy1 As Label
    Friend WithEvents BtnSet1 As Button
    Friend WithEvents TitleLabel As Label
    Friend WithEvents OfflinePicture As PictureBox
    Friend WithEvents SwitchToMultiPlanButton As Button
    Friend WithEvents BtnAas1 As Button
    Friend WithEvents UsageTimeLabel As Label
    Friend WithEvents FreeNoticeLabel As Label
    Friend WithEvents FreePicture As PictureBox
    Friend WithEvents BottomPanel As Panel
    Friend WithEvents DailyCountLabel As Label
    Friend WithEvents FreeUsageTimer As Timer
    Friend WithEvents MaintenanceTimer As Timer
    Friend WithEvents MaintenanceLabel As Label
    Friend WithEvents BtnCls1 As Button
    Friend WithEvents StaStr1 As StatusStrip
    Friend WithEvents StatusLabel As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents PnlTop1 As Panel
    Friend Shadows WithEvents HelpButton As Button
    Friend WithEvents MouseFormSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssAax1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FreeLimitLabel As Label
    Friend WithEvents BtnBuy1 As Button
End Class
