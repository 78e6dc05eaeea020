<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyPressForm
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
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedColumnHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyPressForm))
        Dim FilterBarDefaultEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefaultEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim ColumnHeaderDefaultEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderDefaultEnhanced")
        Dim RowHeaderDefaultEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefaultEnhanced")
        Dim CornerDefaultEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefaultEnhanced")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim CornerFooterDefaultEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterDefaultEnhanced")
        Dim FlatCornerFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim DataAreaDefault As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim CustomSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim ColumnHeaderDefaultEnhanced1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderDefaultEnhanced")
        Dim CornerDefaultEnhanced1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefaultEnhanced")
        Dim FlatCornerHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim CornerFooterDefaultEnhanced1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterDefaultEnhanced")
        Dim FlatCornerFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim DataAreaDefault1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FilterBarDefaultEnhanced1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefaultEnhanced")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim RowHeaderDefaultEnhanced1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefaultEnhanced")
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(3, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.White)
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim DefaultStatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.BtnClo1 = New System.Windows.Forms.Button()
        Me.BtnSve1 = New System.Windows.Forms.Button()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.PatternSpread = New FarPoint.Win.Spread.FpSpread()
        Me.PatternSpread_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.BottomLabel = New System.Windows.Forms.Label()
        Me.StaStr1.SuspendLayout()
        Me.PnlTop1.SuspendLayout()
        CType(Me.PatternSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PatternSpread_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        'EnhancedColumnHeaderRenderer2
        EnhancedColumnHeaderRenderer2.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer2, System.Windows.Forms.Control).Name = "EnhancedColumnHeaderRenderer2"
        EnhancedColumnHeaderRenderer2.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer2, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer2.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer2.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer2.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer2, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedColumnHeaderRenderer2, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer2
        EnhancedRowHeaderRenderer2.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedRowHeaderRenderer2, System.Windows.Forms.Control).Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer2, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer2.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer2.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer2, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedRowHeaderRenderer2, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedColumnHeaderRenderer1
        EnhancedColumnHeaderRenderer1.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer1, System.Windows.Forms.Control).Name = "EnhancedColumnHeaderRenderer1"
        EnhancedColumnHeaderRenderer1.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer1, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer1.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer1, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedColumnHeaderRenderer1, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer1
        EnhancedRowHeaderRenderer1.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedRowHeaderRenderer1, System.Windows.Forms.Control).Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer1, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer1.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer1.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer1, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedRowHeaderRenderer1, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedColumnHeaderRenderer3
        EnhancedColumnHeaderRenderer3.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer3, System.Windows.Forms.Control).Name = "EnhancedColumnHeaderRenderer3"
        EnhancedColumnHeaderRenderer3.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer3, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer3.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer3.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer3.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer3, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedColumnHeaderRenderer3, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer3
        EnhancedRowHeaderRenderer3.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedRowHeaderRenderer3, System.Windows.Forms.Control).Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer3, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer3.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer3.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer3, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedRowHeaderRenderer3, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedColumnHeaderRenderer6
        EnhancedColumnHeaderRenderer6.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer6, System.Windows.Forms.Control).Name = "EnhancedColumnHeaderRenderer6"
        EnhancedColumnHeaderRenderer6.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer6, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedColumnHeaderRenderer6.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedColumnHeaderRenderer6.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedColumnHeaderRenderer6.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedColumnHeaderRenderer6, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedColumnHeaderRenderer6, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer6
        EnhancedRowHeaderRenderer6.ActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CType(EnhancedRowHeaderRenderer6, System.Windows.Forms.Control).Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.NormalGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.FpButton).PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedRowHeaderRenderer6.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        EnhancedRowHeaderRenderer6.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.FpButton).TextRotationAngle = 0R
        CType(EnhancedRowHeaderRenderer6, FarPoint.Win.FpButton).ZoomFactor = 1.0!
        'StaStr1
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StaStr1.Location = New System.Drawing.Point(0, 535)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(353, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 128
        'StatusLabel
        Me.StatusLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(22, 20)
        Me.StatusLabel.Text = "　"
        'PnlTop1
        Me.PnlTop1.Controls.Add(Me.BtnClo1)
        Me.PnlTop1.Controls.Add(Me.BtnSve1)
        Me.PnlTop1.Controls.Add(Me.HelpButton)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(353, 56)
        Me.PnlTop1.TabIndex = 101
        'BtnClo1
        Me.BtnClo1.Image = CType(resources.GetObject("BtnClo1.Image"), System.Drawing.Image)
        Me.BtnClo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClo1.Location = New System.Drawing.Point(106, 8)
        Me.BtnClo1.Name = "BtnClo1"
        Me.BtnClo1.Padding = New System.Windows.Forms.Padding(4)
        Me.BtnClo1.Size = New System.Drawing.Size(96, 39)
        Me.BtnClo1.TabIndex = 102
        Me.BtnClo1.Text = "閉じる"
        Me.BtnClo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClo1.UseVisualStyleBackColor = True
        'BtnSve1
        Me.BtnSve1.Image = CType(resources.GetObject("BtnSve1.Image"), System.Drawing.Image)
        Me.BtnSve1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSve1.Location = New System.Drawing.Point(12, 8)
        Me.BtnSve1.Name = "BtnSve1"
        Me.BtnSve1.Padding = New System.Windows.Forms.Padding(4)
        Me.BtnSve1.Size = New System.Drawing.Size(88, 39)
        Me.BtnSve1.TabIndex = 86
        Me.BtnSve1.Text = "保存"
        Me.BtnSve1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSve1.UseVisualStyleBackColor = True
        'HelpButton
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(305, 8)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(40, 38)
        Me.HelpButton.TabIndex = 121
        Me.HelpButton.UseVisualStyleBackColor = True
        'PatternSpread
        Me.PatternSpread.AccessibleDescription = "PatternSpread, Sheet1, Row 0, Column 0, "
        Me.PatternSpread.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PatternSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        CType(Me.PatternSpread, System.Windows.Forms.Control).Location = New System.Drawing.Point(12, 62)
        Me.PatternSpread.Name = "PatternSpread"
        FilterBarDefaultEnhanced.BackColor = System.Drawing.Color.White
        FilterBarCellType1.FormatString = ""
        FilterBarDefaultEnhanced.CellType = FilterBarCellType1
        FilterBarDefaultEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarDefaultEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarDefaultEnhanced.NoteIndicatorColor = System.Drawing.Color.Red
        FilterBarDefaultEnhanced.Renderer = FilterBarCellType1
        FilterBarDefaultEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarDefaultEnhanced.VisualStyles = FarPoint.Win.VisualStyles.Auto
        ColumnHeaderDefaultEnhanced.BackColor = System.Drawing.Color.White
        ColumnHeaderDefaultEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderDefaultEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderDefaultEnhanced.NoteIndicatorColor = System.Drawing.Color.Red
        ColumnHeaderDefaultEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnHeaderDefaultEnhanced.VisualStyles = FarPoint.Win.VisualStyles.Auto
        RowHeaderDefaultEnhanced.BackColor = System.Drawing.Color.White
        RowHeaderDefaultEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderDefaultEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderDefaultEnhanced.NoteIndicatorColor = System.Drawing.Color.Red
        RowHeaderDefaultEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        RowHeaderDefaultEnhanced.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CornerDefaultEnhanced.BackColor = System.Drawing.Color.White
        CornerDefaultEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        CornerDefaultEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerDefaultEnhanced.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerHeaderRenderer1.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer1.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer1.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerHeaderRenderer1.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CornerDefaultEnhanced.Renderer = FlatCornerHeaderRenderer1
        CornerDefaultEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerDefaultEnhanced.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CornerFooterDefaultEnhanced.BackColor = System.Drawing.Color.White
        CornerFooterDefaultEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        CornerFooterDefaultEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerFooterDefaultEnhanced.NoteIndicatorColor = System.Drawing.Color.Red
        CType(FlatCornerFooterRenderer1, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CType(FlatCornerFooterRenderer1, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CType(FlatCornerFooterRenderer1, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(FlatCornerFooterRenderer1, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CornerFooterDefaultEnhanced.Renderer = FlatCornerFooterRenderer1
        CornerFooterDefaultEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerFooterDefaultEnhanced.VisualStyles = FarPoint.Win.VisualStyles.Auto
        DataAreaDefault.BackColor = System.Drawing.SystemColors.Window
        DataAreaDefault.CellType = GeneralCellType1
        DataAreaDefault.ForeColor = System.Drawing.SystemColors.WindowText
        DataAreaDefault.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        DataAreaDefault.NoteIndicatorColor = System.Drawing.Color.Red
        DataAreaDefault.Renderer = GeneralCellType1
        DataAreaDefault.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        DataAreaDefault.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.PatternSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.PatternSpread_Sheet1})
        CType(Me.PatternSpread, System.Windows.Forms.Control).Size = New System.Drawing.Size(358, 314)
        ColumnHeaderDefaultEnhanced1.BackColor = System.Drawing.Color.White
        ColumnHeaderDefaultEnhanced1.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderDefaultEnhanced1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderDefaultEnhanced1.NoteIndicatorColor = System.Drawing.Color.Red
        ColumnHeaderDefaultEnhanced1.Renderer = EnhancedColumnHeaderRenderer6
        ColumnHeaderDefaultEnhanced1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColumnHeaderDefaultEnhanced1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CustomSkin1.ColumnFooterDefaultStyle = ColumnHeaderDefaultEnhanced1
        CustomSkin1.ColumnHeaderDefaultStyle = ColumnHeaderDefaultEnhanced1
        CornerDefaultEnhanced1.BackColor = System.Drawing.Color.White
        CornerDefaultEnhanced1.ForeColor = System.Drawing.SystemColors.ControlText
        CornerDefaultEnhanced1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerDefaultEnhanced1.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerHeaderRenderer2.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer2.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer2.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerHeaderRenderer2.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CornerDefaultEnhanced1.Renderer = FlatCornerHeaderRenderer2
        CornerDefaultEnhanced1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerDefaultEnhanced1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CustomSkin1.CornerDefaultStyle = CornerDefaultEnhanced1
        CornerFooterDefaultEnhanced1.BackColor = System.Drawing.Color.White
        CornerFooterDefaultEnhanced1.ForeColor = System.Drawing.SystemColors.ControlText
        CornerFooterDefaultEnhanced1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CornerFooterDefaultEnhanced1.NoteIndicatorColor = System.Drawing.Color.Red
        CType(FlatCornerFooterRenderer2, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CType(FlatCornerFooterRenderer2, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CType(FlatCornerFooterRenderer2, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        CType(FlatCornerFooterRenderer2, FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer).NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        CornerFooterDefaultEnhanced1.Renderer = FlatCornerFooterRenderer2
        CornerFooterDefaultEnhanced1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CornerFooterDefaultEnhanced1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CustomSkin1.CornerFooterDefaultStyle = CornerFooterDefaultEnhanced1
        DataAreaDefault1.BackColor = System.Drawing.SystemColors.Window
        DataAreaDefault1.CellType = GeneralCellType2
        DataAreaDefault1.ForeColor = System.Drawing.SystemColors.WindowText
        DataAreaDefault1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        DataAreaDefault1.NoteIndicatorColor = System.Drawing.Color.Red
        DataAreaDefault1.Renderer = GeneralCellType2
        DataAreaDefault1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        DataAreaDefault1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CustomSkin1.DefaultStyle = DataAreaDefault1
        FilterBarDefaultEnhanced1.BackColor = System.Drawing.Color.White
        FilterBarCellType2.FormatString = ""
        FilterBarDefaultEnhanced1.CellType = FilterBarCellType2
        FilterBarDefaultEnhanced1.ForeColor = System.Drawing.SystemColors.ControlText
        FilterBarDefaultEnhanced1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FilterBarDefaultEnhanced1.NoteIndicatorColor = System.Drawing.Color.Red
        FilterBarDefaultEnhanced1.Renderer = FilterBarCellType2
        FilterBarDefaultEnhanced1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        FilterBarDefaultEnhanced1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CustomSkin1.FilterBarDefaultStyle = FilterBarDefaultEnhanced1
        RowHeaderDefaultEnhanced1.BackColor = System.Drawing.Color.White
        RowHeaderDefaultEnhanced1.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderDefaultEnhanced1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderDefaultEnhanced1.NoteIndicatorColor = System.Drawing.Color.Red
        RowHeaderDefaultEnhanced1.Renderer = EnhancedRowHeaderRenderer6
        RowHeaderDefaultEnhanced1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        RowHeaderDefaultEnhanced1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CustomSkin1.FilterBarHeaderDefaultStyle = RowHeaderDefaultEnhanced1
        FlatFocusIndicatorRenderer1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        FlatFocusIndicatorRenderer1.Thickness = 3
        CustomSkin1.FocusRenderer = FlatFocusIndicatorRenderer1
        EnhancedInterfaceRenderer1.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        EnhancedInterfaceRenderer1.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer1.GrayAreaColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.RangeGroupBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.RangeGroupButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        EnhancedInterfaceRenderer1.RangeGroupLineColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.SheetTabBorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer1.SplitBarDarkColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer1.SplitBarLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer1.SplitBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        EnhancedInterfaceRenderer1.SplitBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.TabStripButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripButtonFlatStyle = System.Windows.Forms.FlatStyle.Flat
        EnhancedInterfaceRenderer1.TabStripButtonLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripButtonLowerNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.TabStripButtonLowerPressedColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripButtonStyle = FarPoint.Win.Spread.EnhancedInterfaceRenderer.ButtonStyles.Pager
        EnhancedInterfaceRenderer1.TabStripButtonUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripButtonUpperNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer1.TabStripButtonUpperPressedColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        CustomSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        CustomSkin1.Name = "CustomSkin1"
        CustomSkin1.RowHeaderDefaultStyle = RowHeaderDefaultEnhanced1
        CustomSkin1.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.DarkOrange, System.Drawing.Color.DarkOrange, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 50)
        DefaultStatusBarSkin1.BackColor = System.Drawing.Color.White
        DefaultStatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DefaultStatusBarSkin1.ForeColor = System.Drawing.Color.Black
        DefaultStatusBarSkin1.Name = "Default"
        DefaultStatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        DefaultStatusBarSkin1.ZoomSliderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        DefaultStatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        DefaultStatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        CustomSkin1.StatusBarSkin = DefaultStatusBarSkin1
        Me.PatternSpread.Skin = CustomSkin1
        Me.PatternSpread.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {FilterBarDefaultEnhanced, ColumnHeaderDefaultEnhanced, RowHeaderDefaultEnhanced, CornerDefaultEnhanced, CornerFooterDefaultEnhanced, DataAreaDefault})
        CType(Me.PatternSpread, System.Windows.Forms.Control).TabIndex = 0
        Me.PatternSpread.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        'PatternSpread_Sheet1
        Me.PatternSpread_Sheet1.Reset()
        Me.PatternSpread_Sheet1.SheetName = "Sheet1"
        Me.PatternSpread_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.PatternSpread_Sheet1.ColumnCount = 4
        Me.PatternSpread_Sheet1.RowCount = 10
        Me.PatternSpread_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.PatternSpread_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.PatternSpread_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "パターン"
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 3
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "割り当てキー"
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "<asc>"
        Me.PatternSpread_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = " "
        Me.PatternSpread_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.PatternSpread_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.PatternSpread_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PatternSpread_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.PatternSpread_Sheet1.Columns.Get(0).Label = "パターン"
        Me.PatternSpread_Sheet1.Columns.Get(0).Locked = False
        Me.PatternSpread_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.PatternSpread_Sheet1.Columns.Get(0).Width = 100.0!
        Me.PatternSpread_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PatternSpread_Sheet1.Columns.Get(1).Label = "割り当てキー"
        Me.PatternSpread_Sheet1.Columns.Get(1).Width = 160.0!
        Me.PatternSpread_Sheet1.Columns.Get(2).Label = "<asc>"
        Me.PatternSpread_Sheet1.Columns.Get(2).Width = 20.0!
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Text = "割り当て"
        Me.PatternSpread_Sheet1.Columns.Get(3).CellType = ButtonCellType1
        Me.PatternSpread_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PatternSpread_Sheet1.Columns.Get(3).Label = " "
        Me.PatternSpread_Sheet1.Columns.Get(3).Width = 70.0!
        Me.PatternSpread_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.PatternSpread_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.PatternSpread_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.PatternSpread_Sheet1.RowHeader.Columns.Get(0).Width = 21.0!
        Me.PatternSpread_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.PatternSpread_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.RowHeader.Visible = False
        Me.PatternSpread_Sheet1.Rows.Get(0).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(1).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(2).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(3).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(4).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(5).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(6).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(7).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(8).Height = 28.0!
        Me.PatternSpread_Sheet1.Rows.Get(9).Height = 28.0!
        Me.PatternSpread_Sheet1.SelectionBackColor = System.Drawing.Color.White
        Me.PatternSpread_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.PatternSpread_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.PatternSpread_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.PatternSpread_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.PatternSpread_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'BottomPanel
        Me.BottomPanel.Controls.Add(Me.BottomLabel)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 381)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(353, 154)
        Me.BottomPanel.TabIndex = 129
        'BottomLabel
        Me.BottomLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.BottomLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BottomLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BottomLabel.Location = New System.Drawing.Point(12, 12)
        Me.BottomLabel.Name = "BottomLabel"
        Me.BottomLabel.Size = New System.Drawing.Size(332, 128)
        Me.BottomLabel.TabIndex = 0
        Me.BottomLabel.Text = "　キー押下実行機能ですが、キーを受け付ける条件としまして、フォーカスがメインウイン" &
    "ドウにあることが前提となります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　したがいまして、フォーカスがあるか" &
    "どうか心配な時は、メインウインドウのどこかをマウスクリックして" & Global.Microsoft.VisualBasic.ChrW(32) & "フォーカスさせてください。"
        Me.BottomLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'KeyPressForm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 560)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.PatternSpread)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KeyPressForm"
        Me.ShowInTaskbar = False
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.PnlTop1.ResumeLayout(False)
        Me.PnlTop1.PerformLayout()
        CType(Me.PatternSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PatternSpread_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StaStr1 As StatusStrip
    Friend WithEvents StatusLabel As ToolStripStatusLabel
    Friend WithEvents PnlTop1 As Panel
    Friend WithEvents BtnClo1 As Button
    Friend WithEvents BtnSve1 As Button
    Friend WithEvents HelpButton As Button
    Friend WithEvents PatternSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents PatternSpread_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents BottomPanel As Panel
    Friend WithEvents BottomLabel As Label
End Class
