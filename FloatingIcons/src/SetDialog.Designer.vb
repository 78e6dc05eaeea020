<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetDialog
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetDialog))
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType4 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType5 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StaLbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.PicFre1 = New System.Windows.Forms.PictureBox()
        Me.BtnVer1 = New System.Windows.Forms.Button()
        Me.BtnClo1 = New System.Windows.Forms.Button()
        Me.BtnSve1 = New System.Windows.Forms.Button()
        Me.BtnHlp1 = New System.Windows.Forms.Button()
        Me.TabSet1 = New System.Windows.Forms.TabControl()
        Me.TabPageG = New System.Windows.Forms.TabPage()
        Me.XssGen1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssGen1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPageS = New System.Windows.Forms.TabPage()
        Me.XssAas1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssAas1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPageR = New System.Windows.Forms.TabPage()
        Me.XssAar1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssAar1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPageP = New System.Windows.Forms.TabPage()
        Me.XssAap1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssAap1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPageO = New System.Windows.Forms.TabPage()
        Me.LblTrk2 = New System.Windows.Forms.Label()
        Me.LblTrk1 = New System.Windows.Forms.Label()
        Me.TrkSet1 = New System.Windows.Forms.TrackBar()
        Me.GrpSit1 = New System.Windows.Forms.GroupBox()
        Me.BtnSitQ = New System.Windows.Forms.Button()
        Me.BtnSitU = New System.Windows.Forms.Button()
        Me.BtnSitM = New System.Windows.Forms.Button()
        Me.BtnSitW = New System.Windows.Forms.Button()
        Me.GrpPay1 = New System.Windows.Forms.GroupBox()
        Me.BtnKye1 = New System.Windows.Forms.Button()
        Me.BtnMve1 = New System.Windows.Forms.Button()
        Me.LblP101 = New System.Windows.Forms.Label()
        Me.BtnPay1 = New System.Windows.Forms.Button()
        Me.BtnRnd1 = New System.Windows.Forms.Button()
        Me.BtnInp1 = New System.Windows.Forms.Button()
        Me.BtnExp1 = New System.Windows.Forms.Button()
        Me.StaStr1.SuspendLayout()
        Me.PnlTop1.SuspendLayout()
        CType(Me.PicFre1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSet1.SuspendLayout()
        Me.TabPageG.SuspendLayout()
        CType(Me.XssGen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssGen1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageS.SuspendLayout()
        CType(Me.XssAas1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssAas1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageR.SuspendLayout()
        CType(Me.XssAar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssAar1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageP.SuspendLayout()
        CType(Me.XssAap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssAap1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageO.SuspendLayout()
        CType(Me.TrkSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSit1.SuspendLayout()
        Me.GrpPay1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(64, 64, 0)
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StaLbl1})
        Me.StaStr1.Location = New System.Drawing.Point(0, 567)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(570, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 127
        '
        'StaLbl1
        '
        Me.StaLbl1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StaLbl1.ForeColor = System.Drawing.Color.White
        Me.StaLbl1.Name = "StaLbl1"
        Me.StaLbl1.Size = New System.Drawing.Size(22, 20)
        Me.StaLbl1.Text = "　"
        '
        'PnlTop1
        '
        Me.PnlTop1.Controls.Add(Me.PicFre1)
        Me.PnlTop1.Controls.Add(Me.BtnVer1)
        Me.PnlTop1.Controls.Add(Me.BtnClo1)
        Me.PnlTop1.Controls.Add(Me.BtnSve1)
        Me.PnlTop1.Controls.Add(Me.BtnHlp1)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(570, 56)
        Me.PnlTop1.TabIndex = 128
        '
        'PicFre1
        '
        Me.PicFre1.Image = CType(resources.GetObject("PicFre1.Image"), System.Drawing.Image)
        Me.PicFre1.Location = New System.Drawing.Point(270, 12)
        Me.PicFre1.Name = "PicFre1"
        Me.PicFre1.Size = New System.Drawing.Size(60, 24)
        Me.PicFre1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicFre1.TabIndex = 131
        Me.PicFre1.TabStop = False
        Me.PicFre1.Visible = False
        '
        'BtnVer1
        '
        Me.BtnVer1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnVer1.ForeColor = System.Drawing.Color.Black
        Me.BtnVer1.Image = CType(resources.GetObject("BtnVer1.Image"), System.Drawing.Image)
        Me.BtnVer1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVer1.Location = New System.Drawing.Point(336, 8)
        Me.BtnVer1.Name = "BtnVer1"
        Me.BtnVer1.Size = New System.Drawing.Size(169, 40)
        Me.BtnVer1.TabIndex = 114
        Me.BtnVer1.Text = "バージョン情報(&V)"
        Me.BtnVer1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnVer1.UseVisualStyleBackColor = True
        '
        'BtnClo1
        '
        Me.BtnClo1.Image = CType(resources.GetObject("BtnClo1.Image"), System.Drawing.Image)
        Me.BtnClo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClo1.Location = New System.Drawing.Point(106, 8)
        Me.BtnClo1.Name = "BtnClo1"
        Me.BtnClo1.Padding = New System.Windows.Forms.Padding(4)
        Me.BtnClo1.Size = New System.Drawing.Size(96, 39)
        Me.BtnClo1.TabIndex = 87
        Me.BtnClo1.Text = "閉じる"
        Me.BtnClo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClo1.UseVisualStyleBackColor = True
        '
        'BtnSve1
        '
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
        '
        'BtnHlp1
        '
        Me.BtnHlp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnHlp1.AutoSize = True
        Me.BtnHlp1.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.BtnHlp1.Location = New System.Drawing.Point(522, 8)
        Me.BtnHlp1.Name = "BtnHlp1"
        Me.BtnHlp1.Size = New System.Drawing.Size(40, 38)
        Me.BtnHlp1.TabIndex = 121
        Me.BtnHlp1.UseVisualStyleBackColor = True
        '
        'TabSet1
        '
        Me.TabSet1.Controls.Add(Me.TabPageG)
        Me.TabSet1.Controls.Add(Me.TabPageS)
        Me.TabSet1.Controls.Add(Me.TabPageR)
        Me.TabSet1.Controls.Add(Me.TabPageP)
        Me.TabSet1.Controls.Add(Me.TabPageO)
        Me.TabSet1.HotTrack = True
        Me.TabSet1.ItemSize = New System.Drawing.Size(105, 21)
        Me.TabSet1.Location = New System.Drawing.Point(12, 62)
        Me.TabSet1.Name = "TabSet1"
        Me.TabSet1.SelectedIndex = 0
        Me.TabSet1.Size = New System.Drawing.Size(550, 267)
        Me.TabSet1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabSet1.TabIndex = 129
        '
        'TabPageG
        '
        Me.TabPageG.Controls.Add(Me.XssGen1)
        Me.TabPageG.Location = New System.Drawing.Point(4, 25)
        Me.TabPageG.Name = "TabPageG"
        Me.TabPageG.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageG.Size = New System.Drawing.Size(542, 238)
        Me.TabPageG.TabIndex = 7
        Me.TabPageG.Text = "一般"
        Me.TabPageG.UseVisualStyleBackColor = True
        '
        'XssGen1
        '
        Me.XssGen1.AccessibleDescription = "XssGen1, Sheet1, Row 0, Column 0, "
        Me.XssGen1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssGen1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.XssGen1.Location = New System.Drawing.Point(6, 6)
        Me.XssGen1.Name = "XssGen1"
        Me.XssGen1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssGen1_Sheet1})
        Me.XssGen1.Size = New System.Drawing.Size(530, 153)
        Me.XssGen1.TabIndex = 3
        Me.XssGen1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssGen1_Sheet1
        '
        Me.XssGen1_Sheet1.Reset()
        Me.XssGen1_Sheet1.SheetName = "Sheet1"
        Me.XssGen1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssGen1_Sheet1.ColumnCount = 2
        Me.XssGen1_Sheet1.RowCount = 5
        ComboBoxCellType1.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.AllArrows
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.AutoSearch = FarPoint.Win.AutoSearch.None
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
        ComboBoxCellType1.Items = New String() {"10%", "20%", "30%", "40%", "50%", "60%", "70%", "80%", "90%", "100%"}
        ComboBoxCellType1.MaxDrop = 10
        Me.XssGen1_Sheet1.Cells.Get(0, 0).CellType = ComboBoxCellType1
        Me.XssGen1_Sheet1.Cells.Get(0, 1).CellType = TextCellType1
        Me.XssGen1_Sheet1.Cells.Get(0, 1).Locked = True
        Me.XssGen1_Sheet1.Cells.Get(0, 1).RowSpan = 3
        Me.XssGen1_Sheet1.Cells.Get(0, 1).Value = "（再起動後に有効）"
        Me.XssGen1_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ComboBoxCellType2.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.AllArrows
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.AutoSearch = FarPoint.Win.AutoSearch.None
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType2.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
        ComboBoxCellType2.Items = New String() {"10%", "20%", "30%", "40%", "50%", "60%", "70%", "80%", "90%", "100%"}
        ComboBoxCellType2.MaxDrop = 10
        Me.XssGen1_Sheet1.Cells.Get(1, 0).CellType = ComboBoxCellType2
        ComboBoxCellType3.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.AllArrows
        ComboBoxCellType3.AllowEditorVerticalAlign = True
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType3.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
        ComboBoxCellType3.Items = New String() {"黄色", "水色", "薄緑色", "薄赤色", "薄青色", "薄紫色", "橙色", "薄灰色", "白色"}
        ComboBoxCellType3.MaxDrop = 10
        Me.XssGen1_Sheet1.Cells.Get(2, 0).CellType = ComboBoxCellType3
        ComboBoxCellType4.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.AllArrows
        ComboBoxCellType4.AllowEditorVerticalAlign = True
        ComboBoxCellType4.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType4.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
        ComboBoxCellType4.Items = New String() {"0.001秒", "0.002秒", "0.003秒", "0.004秒", "0.005秒", "0.006秒", "0.007秒", "0.008秒", "0.009秒", "0.01秒", "0.02秒", "0.03秒", "0.04秒", "0.05秒", "0.06秒", "0.07秒", "0.08秒", "0.09秒", "0.1秒", "0.2秒", "0.3秒", "0.4秒", "0.5秒", "0.6秒", "0.7秒", "0.8秒", "0.9秒"}
        ComboBoxCellType4.MaxDrop = 16
        Me.XssGen1_Sheet1.Cells.Get(3, 0).CellType = ComboBoxCellType4
        Me.XssGen1_Sheet1.Cells.Get(3, 0).ColumnSpan = 2
        ComboBoxCellType5.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.AllArrows
        ComboBoxCellType5.AllowEditorVerticalAlign = True
        ComboBoxCellType5.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType5.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
        ComboBoxCellType5.Items = New String() {"0.001秒", "0.002秒", "0.003秒", "0.004秒", "0.005秒", "0.006秒", "0.007秒", "0.008秒", "0.009秒", "0.01秒", "0.02秒", "0.03秒", "0.04秒", "0.05秒", "0.06秒", "0.07秒", "0.08秒", "0.09秒", "0.1秒", "0.2秒", "0.3秒", "0.4秒", "0.5秒", "0.6秒", "0.7秒", "0.8秒", "0.9秒", "1.0秒", "1.25秒", "1.5秒", "1.75秒", "2.0秒", "2.5秒", "3.0秒", "4.0秒", "5.0秒", "6.0秒", "7.0秒", "8.0秒", "9.0秒", "なし"}
        ComboBoxCellType5.MaxDrop = 16
        Me.XssGen1_Sheet1.Cells.Get(4, 0).CellType = ComboBoxCellType5
        Me.XssGen1_Sheet1.Cells.Get(4, 0).ColumnSpan = 2
        Me.XssGen1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssGen1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssGen1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.XssGen1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "設定値"
        Me.XssGen1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssGen1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssGen1_Sheet1.Columns.Get(0).Label = "設定値"
        Me.XssGen1_Sheet1.Columns.Get(0).Width = 160.0!
        Me.XssGen1_Sheet1.Columns.Get(1).Width = 120.0!
        Me.XssGen1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.XssGen1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssGen1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssGen1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.RowHeader.Cells.Get(0, 0).Value = "メインウインドウ不透明度"
        Me.XssGen1_Sheet1.RowHeader.Cells.Get(1, 0).Value = "マウスフォーム不透明度"
        Me.XssGen1_Sheet1.RowHeader.Cells.Get(2, 0).Value = "マウスフォーム背景色"
        Me.XssGen1_Sheet1.RowHeader.Cells.Get(3, 0).Value = "ダブル／トリプルクリック猶予時間"
        Me.XssGen1_Sheet1.RowHeader.Cells.Get(4, 0).Value = "連続クリック処理猶予時間"
        Me.XssGen1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssGen1_Sheet1.RowHeader.Columns.Get(0).Width = 230.0!
        Me.XssGen1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssGen1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssGen1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssGen1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssGen1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssGen1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabPageS
        '
        Me.TabPageS.Controls.Add(Me.XssAas1)
        Me.TabPageS.Location = New System.Drawing.Point(4, 25)
        Me.TabPageS.Name = "TabPageS"
        Me.TabPageS.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageS.Size = New System.Drawing.Size(542, 238)
        Me.TabPageS.TabIndex = 8
        Me.TabPageS.Text = "複数同時パターン"
        Me.TabPageS.UseVisualStyleBackColor = True
        '
        'XssAas1
        '
        Me.XssAas1.AccessibleDescription = "XssStd1, Sheet1, Row 0, Column 0, "
        Me.XssAas1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssAas1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.XssAas1.Location = New System.Drawing.Point(6, 6)
        Me.XssAas1.Name = "XssAas1"
        Me.XssAas1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssAas1_Sheet1})
        Me.XssAas1.Size = New System.Drawing.Size(424, 143)
        Me.XssAas1.TabIndex = 4
        Me.XssAas1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssAas1_Sheet1
        '
        Me.XssAas1_Sheet1.Reset()
        Me.XssAas1_Sheet1.SheetName = "Sheet1"
        Me.XssAas1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssAas1_Sheet1.ColumnCount = 1
        Me.XssAas1_Sheet1.RowCount = 5
        Me.XssAas1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAas1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssAas1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "複数同時パターン名"
        Me.XssAas1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAas1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssAas1_Sheet1.Columns.Get(0).Label = "複数同時パターン名"
        Me.XssAas1_Sheet1.Columns.Get(0).Width = 360.0!
        Me.XssAas1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.XssAas1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssAas1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAas1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssAas1_Sheet1.RowHeader.Columns.Get(0).Width = 40.0!
        Me.XssAas1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAas1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAas1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAas1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssAas1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAas1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabPageR
        '
        Me.TabPageR.Controls.Add(Me.XssAar1)
        Me.TabPageR.Location = New System.Drawing.Point(4, 25)
        Me.TabPageR.Name = "TabPageR"
        Me.TabPageR.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageR.Size = New System.Drawing.Size(542, 238)
        Me.TabPageR.TabIndex = 9
        Me.TabPageR.Text = "複数連打パターン"
        Me.TabPageR.UseVisualStyleBackColor = True
        '
        'XssAar1
        '
        Me.XssAar1.AccessibleDescription = "XssStd1, Sheet1, Row 0, Column 0, "
        Me.XssAar1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssAar1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.XssAar1.Location = New System.Drawing.Point(6, 6)
        Me.XssAar1.Name = "XssAar1"
        Me.XssAar1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssAar1_Sheet1})
        Me.XssAar1.Size = New System.Drawing.Size(424, 143)
        Me.XssAar1.TabIndex = 5
        Me.XssAar1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssAar1_Sheet1
        '
        Me.XssAar1_Sheet1.Reset()
        Me.XssAar1_Sheet1.SheetName = "Sheet1"
        Me.XssAar1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssAar1_Sheet1.ColumnCount = 1
        Me.XssAar1_Sheet1.RowCount = 5
        Me.XssAar1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAar1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssAar1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "複数連打パターン名"
        Me.XssAar1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAar1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssAar1_Sheet1.Columns.Get(0).Label = "複数連打パターン名"
        Me.XssAar1_Sheet1.Columns.Get(0).Width = 360.0!
        Me.XssAar1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.XssAar1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssAar1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAar1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssAar1_Sheet1.RowHeader.Columns.Get(0).Width = 40.0!
        Me.XssAar1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAar1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAar1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAar1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssAar1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAar1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabPageP
        '
        Me.TabPageP.Controls.Add(Me.XssAap1)
        Me.TabPageP.Location = New System.Drawing.Point(4, 25)
        Me.TabPageP.Name = "TabPageP"
        Me.TabPageP.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageP.Size = New System.Drawing.Size(542, 238)
        Me.TabPageP.TabIndex = 10
        Me.TabPageP.Text = "複数計画パターン"
        Me.TabPageP.UseVisualStyleBackColor = True
        '
        'XssAap1
        '
        Me.XssAap1.AccessibleDescription = "XssStd1, Sheet1, Row 0, Column 0, "
        Me.XssAap1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssAap1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.XssAap1.Location = New System.Drawing.Point(6, 6)
        Me.XssAap1.Name = "XssAap1"
        Me.XssAap1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssAap1_Sheet1})
        Me.XssAap1.Size = New System.Drawing.Size(424, 143)
        Me.XssAap1.TabIndex = 5
        Me.XssAap1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssAap1_Sheet1
        '
        Me.XssAap1_Sheet1.Reset()
        Me.XssAap1_Sheet1.SheetName = "Sheet1"
        Me.XssAap1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssAap1_Sheet1.ColumnCount = 1
        Me.XssAap1_Sheet1.RowCount = 5
        Me.XssAap1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAap1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssAap1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "複数計画パターン名"
        Me.XssAap1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssAap1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssAap1_Sheet1.Columns.Get(0).Label = "複数計画パターン名"
        Me.XssAap1_Sheet1.Columns.Get(0).Width = 360.0!
        Me.XssAap1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.XssAap1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssAap1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAap1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssAap1_Sheet1.RowHeader.Columns.Get(0).Width = 40.0!
        Me.XssAap1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssAap1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssAap1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssAap1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssAap1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssAap1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabPageO
        '
        Me.TabPageO.Controls.Add(Me.LblTrk2)
        Me.TabPageO.Controls.Add(Me.LblTrk1)
        Me.TabPageO.Controls.Add(Me.TrkSet1)
        Me.TabPageO.Location = New System.Drawing.Point(4, 25)
        Me.TabPageO.Name = "TabPageO"
        Me.TabPageO.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageO.Size = New System.Drawing.Size(542, 238)
        Me.TabPageO.TabIndex = 11
        Me.TabPageO.Text = "不透明度"
        Me.TabPageO.UseVisualStyleBackColor = True
        '
        'LblTrk2
        '
        Me.LblTrk2.BackColor = System.Drawing.Color.FromArgb(64, 64, 0)
        Me.LblTrk2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTrk2.ForeColor = System.Drawing.Color.Cornsilk
        Me.LblTrk2.Location = New System.Drawing.Point(296, 40)
        Me.LblTrk2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTrk2.Name = "LblTrk2"
        Me.LblTrk2.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LblTrk2.Size = New System.Drawing.Size(228, 99)
        Me.LblTrk2.TabIndex = 134
        Me.LblTrk2.Text = "左のスライダーを動かすことにより、" & vbCrLf & "このウインドウの不透明度を体験" & vbCrLf & "確認できます。"
        Me.LblTrk2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTrk1
        '
        Me.LblTrk1.BackColor = System.Drawing.Color.FromArgb(64, 64, 0)
        Me.LblTrk1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTrk1.ForeColor = System.Drawing.Color.Cornsilk
        Me.LblTrk1.Location = New System.Drawing.Point(19, 90)
        Me.LblTrk1.Name = "LblTrk1"
        Me.LblTrk1.Size = New System.Drawing.Size(264, 49)
        Me.LblTrk1.TabIndex = 133
        Me.LblTrk1.Text = "10  20  30  40  50  60  70  80  90  100" & vbCrLf & "≪不透明度体験確認≫"
        Me.LblTrk1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrkSet1
        '
        Me.TrkSet1.AutoSize = False
        Me.TrkSet1.BackColor = System.Drawing.Color.FromArgb(64, 64, 0)
        Me.TrkSet1.LargeChange = 2
        Me.TrkSet1.Location = New System.Drawing.Point(19, 40)
        Me.TrkSet1.Minimum = 1
        Me.TrkSet1.Name = "TrkSet1"
        Me.TrkSet1.Size = New System.Drawing.Size(264, 99)
        Me.TrkSet1.TabIndex = 132
        Me.TrkSet1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrkSet1.Value = 10
        '
        'GrpSit1
        '
        Me.GrpSit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpSit1.BackColor = System.Drawing.Color.DarkKhaki
        Me.GrpSit1.Controls.Add(Me.BtnSitQ)
        Me.GrpSit1.Controls.Add(Me.BtnSitU)
        Me.GrpSit1.Controls.Add(Me.BtnSitM)
        Me.GrpSit1.Controls.Add(Me.BtnSitW)
        Me.GrpSit1.ForeColor = System.Drawing.Color.Black
        Me.GrpSit1.Location = New System.Drawing.Point(16, 502)
        Me.GrpSit1.Name = "GrpSit1"
        Me.GrpSit1.Size = New System.Drawing.Size(546, 57)
        Me.GrpSit1.TabIndex = 133
        Me.GrpSit1.TabStop = False
        Me.GrpSit1.Text = "サイト表示"
        '
        'BtnSitQ
        '
        Me.BtnSitQ.Location = New System.Drawing.Point(439, 19)
        Me.BtnSitQ.Name = "BtnSitQ"
        Me.BtnSitQ.Size = New System.Drawing.Size(94, 25)
        Me.BtnSitQ.TabIndex = 3
        Me.BtnSitQ.Text = "お問い合わせ"
        Me.BtnSitQ.UseVisualStyleBackColor = True
        '
        'BtnSitU
        '
        Me.BtnSitU.Location = New System.Drawing.Point(295, 19)
        Me.BtnSitU.Name = "BtnSitU"
        Me.BtnSitU.Size = New System.Drawing.Size(138, 25)
        Me.BtnSitU.TabIndex = 2
        Me.BtnSitU.Text = "修正版／最新版情報"
        Me.BtnSitU.UseVisualStyleBackColor = True
        '
        'BtnSitM
        '
        Me.BtnSitM.Location = New System.Drawing.Point(155, 19)
        Me.BtnSitM.Name = "BtnSitM"
        Me.BtnSitM.Size = New System.Drawing.Size(134, 25)
        Me.BtnSitM.TabIndex = 1
        Me.BtnSitM.Text = "『マルチクリック番６』"
        Me.BtnSitM.UseVisualStyleBackColor = True
        '
        'BtnSitW
        '
        Me.BtnSitW.Location = New System.Drawing.Point(10, 19)
        Me.BtnSitW.Name = "BtnSitW"
        Me.BtnSitW.Size = New System.Drawing.Size(139, 25)
        Me.BtnSitW.TabIndex = 0
        Me.BtnSitW.Text = "エグザンプル工房"
        Me.BtnSitW.UseVisualStyleBackColor = True
        '
        'GrpPay1
        '
        Me.GrpPay1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpPay1.BackColor = System.Drawing.Color.DarkKhaki
        Me.GrpPay1.Controls.Add(Me.BtnKye1)
        Me.GrpPay1.Controls.Add(Me.BtnMve1)
        Me.GrpPay1.Controls.Add(Me.LblP101)
        Me.GrpPay1.Controls.Add(Me.BtnPay1)
        Me.GrpPay1.Controls.Add(Me.BtnRnd1)
        Me.GrpPay1.ForeColor = System.Drawing.Color.Black
        Me.GrpPay1.Location = New System.Drawing.Point(16, 380)
        Me.GrpPay1.Name = "GrpPay1"
        Me.GrpPay1.Size = New System.Drawing.Size(546, 106)
        Me.GrpPay1.TabIndex = 132
        Me.GrpPay1.TabStop = False
        Me.GrpPay1.Text = "有料サービス"
        '
        'BtnKye1
        '
        Me.BtnKye1.Enabled = False
        Me.BtnKye1.Image = CType(resources.GetObject("BtnKye1.Image"), System.Drawing.Image)
        Me.BtnKye1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnKye1.Location = New System.Drawing.Point(137, 59)
        Me.BtnKye1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnKye1.Name = "BtnKye1"
        Me.BtnKye1.Size = New System.Drawing.Size(122, 34)
        Me.BtnKye1.TabIndex = 93
        Me.BtnKye1.Text = "キー押下実行"
        Me.BtnKye1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnKye1.UseVisualStyleBackColor = True
        '
        'BtnMve1
        '
        Me.BtnMve1.Enabled = False
        Me.BtnMve1.Image = CType(resources.GetObject("BtnMve1.Image"), System.Drawing.Image)
        Me.BtnMve1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMve1.Location = New System.Drawing.Point(270, 59)
        Me.BtnMve1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMve1.Name = "BtnMve1"
        Me.BtnMve1.Size = New System.Drawing.Size(118, 34)
        Me.BtnMve1.TabIndex = 94
        Me.BtnMve1.Text = "カーソル移動"
        Me.BtnMve1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnMve1.UseVisualStyleBackColor = True
        '
        'LblP101
        '
        Me.LblP101.BackColor = System.Drawing.Color.DarkKhaki
        Me.LblP101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblP101.Enabled = False
        Me.LblP101.ForeColor = System.Drawing.Color.Black
        Me.LblP101.Location = New System.Drawing.Point(15, 23)
        Me.LblP101.Name = "LblP101"
        Me.LblP101.Size = New System.Drawing.Size(120, 26)
        Me.LblP101.TabIndex = 91
        Me.LblP101.Text = "10パターン拡張オフ"
        Me.LblP101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPay1
        '
        Me.BtnPay1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnPay1.Image = CType(resources.GetObject("BtnPay1.Image"), System.Drawing.Image)
        Me.BtnPay1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPay1.Location = New System.Drawing.Point(412, 19)
        Me.BtnPay1.Name = "BtnPay1"
        Me.BtnPay1.Size = New System.Drawing.Size(124, 40)
        Me.BtnPay1.TabIndex = 96
        Me.BtnPay1.Text = "有料サービス" & vbCrLf & "お問い合わせ"
        Me.BtnPay1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPay1.UseVisualStyleBackColor = True
        '
        'BtnRnd1
        '
        Me.BtnRnd1.Enabled = False
        Me.BtnRnd1.Image = CType(resources.GetObject("BtnRnd1.Image"), System.Drawing.Image)
        Me.BtnRnd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRnd1.Location = New System.Drawing.Point(15, 59)
        Me.BtnRnd1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRnd1.Name = "BtnRnd1"
        Me.BtnRnd1.Size = New System.Drawing.Size(109, 34)
        Me.BtnRnd1.TabIndex = 92
        Me.BtnRnd1.Text = "ランダム設定"
        Me.BtnRnd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRnd1.UseVisualStyleBackColor = True
        '
        'BtnInp1
        '
        Me.BtnInp1.Location = New System.Drawing.Point(31, 335)
        Me.BtnInp1.Name = "BtnInp1"
        Me.BtnInp1.Size = New System.Drawing.Size(134, 33)
        Me.BtnInp1.TabIndex = 130
        Me.BtnInp1.Text = "パターン名インポート"
        Me.BtnInp1.UseVisualStyleBackColor = True
        '
        'BtnExp1
        '
        Me.BtnExp1.Location = New System.Drawing.Point(181, 335)
        Me.BtnExp1.Name = "BtnExp1"
        Me.BtnExp1.Size = New System.Drawing.Size(134, 33)
        Me.BtnExp1.TabIndex = 131
        Me.BtnExp1.Text = "パターン名エクスポート"
        Me.BtnExp1.UseVisualStyleBackColor = True
        '
        'SetDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 592)
        Me.Controls.Add(Me.BtnExp1)
        Me.Controls.Add(Me.BtnInp1)
        Me.Controls.Add(Me.GrpPay1)
        Me.Controls.Add(Me.GrpSit1)
        Me.Controls.Add(Me.TabSet1)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "set1"
        Me.ShowInTaskbar = False
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.PnlTop1.ResumeLayout(False)
        Me.PnlTop1.PerformLayout()
        CType(Me.PicFre1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSet1.ResumeLayout(False)
        Me.TabPageG.ResumeLayout(False)
        CType(Me.XssGen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssGen1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageS.ResumeLayout(False)
        CType(Me.XssAas1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssAas1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageR.ResumeLayout(False)
        CType(Me.XssAar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssAar1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageP.ResumeLayout(False)
        CType(Me.XssAap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssAap1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageO.ResumeLayout(False)
        CType(Me.TrkSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSit1.ResumeLayout(False)
        Me.GrpPay1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents StaStr1 As StatusStrip
    Friend WithEvents StaLbl1 As ToolStripStatusLabel
    Friend WithEvents PnlTop1 As Panel
    Friend WithEvents BtnClo1 As Button
    Friend WithEvents BtnSve1 As Button
    Friend WithEvents BtnHlp1 As Button
    Friend WithEvents BtnVer1 As Button
    Friend WithEvents TabSet1 As TabControl
    Friend WithEvents TabPageG As TabPage
    Friend WithEvents XssGen1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssGen1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TabPageS As TabPage
    Friend WithEvents TabPageR As TabPage
    Friend WithEvents TabPageP As TabPage
    Friend WithEvents XssAas1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssAas1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents XssAar1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssAar1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents XssAap1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssAap1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents GrpSit1 As GroupBox
    Friend WithEvents BtnSitQ As Button
    Friend WithEvents BtnSitU As Button
    Friend WithEvents BtnSitM As Button
    Friend WithEvents BtnSitW As Button
    Friend WithEvents GrpPay1 As GroupBox
    Friend WithEvents BtnRnd1 As Button
    Friend WithEvents BtnPay1 As Button
    Friend WithEvents TabPageO As TabPage
    Friend WithEvents LblTrk2 As Label
    Friend WithEvents LblTrk1 As Label
    Friend WithEvents TrkSet1 As TrackBar
    Friend WithEvents LblP101 As Label
    Friend WithEvents PicFre1 As PictureBox
    Friend WithEvents BtnMve1 As Button
    Friend WithEvents BtnKye1 As Button
    Friend WithEvents BtnInp1 As Button
    Friend WithEvents BtnExp1 As Button
End Class
