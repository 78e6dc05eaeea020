<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aap1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(aap1))
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim ButtonCellType6 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType7 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType8 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim namedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefaultEnhanced")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim namedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderDefaultEnhanced")
        Dim namedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefaultEnhanced")
        Dim namedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefaultEnhanced")
        Dim FlatCornerHeaderRenderer4 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim namedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterDefaultEnhanced")
        Dim FlatCornerFooterRenderer4 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim namedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType4 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim spreadSkin4 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim namedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderDefaultEnhanced")
        Dim namedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefaultEnhanced")
        Dim FlatCornerHeaderRenderer5 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim namedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterDefaultEnhanced")
        Dim FlatCornerFooterRenderer5 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim namedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType5 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim namedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefaultEnhanced")
        Dim FilterBarCellType3 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim namedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefaultEnhanced")
        Dim FlatFocusIndicatorRenderer4 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(3, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.White)
        Dim EnhancedInterfaceRenderer4 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim StatusBarSkin4 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim ButtonCellType9 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType10 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType11 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType12 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType13 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Me.PnlBtm1 = New System.Windows.Forms.Panel()
        Me.LblDsp0 = New System.Windows.Forms.Label()
        Me.LblTms1 = New System.Windows.Forms.Label()
        Me.LblBuy1 = New System.Windows.Forms.Label()
        Me.BtnBuy1 = New System.Windows.Forms.Button()
        Me.LblTme1 = New System.Windows.Forms.Label()
        Me.LblFre1 = New System.Windows.Forms.Label()
        Me.PicFre1 = New System.Windows.Forms.PictureBox()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.XssTme1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssTme1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PicOfl1 = New System.Windows.Forms.PictureBox()
        Me.BtnAar1 = New System.Windows.Forms.Button()
        Me.BtnAas1 = New System.Windows.Forms.Button()
        Me.BtnSet1 = New System.Windows.Forms.Button()
        Me.LblNme1 = New System.Windows.Forms.Label()
        Me.LblMnt1 = New System.Windows.Forms.Label()
        Me.BtnHlp1 = New System.Windows.Forms.Button()
        Me.BtnCls1 = New System.Windows.Forms.Button()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StaLbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlLft1 = New System.Windows.Forms.Panel()
        Me.BtnStp1 = New System.Windows.Forms.Button()
        Me.BtnKey2 = New System.Windows.Forms.Button()
        Me.BtnKey1 = New System.Windows.Forms.Button()
        Me.LblKeyE = New System.Windows.Forms.Label()
        Me.LblPtn1 = New System.Windows.Forms.Label()
        Me.XssPtn1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssPtn1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LblFre0 = New System.Windows.Forms.Label()
        Me.XssAax1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssAax1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TmrFre1 = New System.Windows.Forms.Timer(Me.components)
        Me.TmrMnt1 = New System.Windows.Forms.Timer(Me.components)
        Me.TmrAax1 = New System.Windows.Forms.Timer(Me.components)
        Me.PnlExe1 = New System.Windows.Forms.Panel()
        Me.LblExe1 = New System.Windows.Forms.Label()
        Me.PnlBtm1.SuspendLayout()
        CType(Me.PicFre1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop1.SuspendLayout()
        CType(Me.XssTme1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssTme1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicOfl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StaStr1.SuspendLayout()
        Me.PnlLft1.SuspendLayout()
        CType(Me.XssPtn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssPtn1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssAax1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssAax1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlExe1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlBtm1
        '
        Me.PnlBtm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlBtm1.Controls.Add(Me.LblDsp0)
        Me.PnlBtm1.Controls.Add(Me.LblTms1)
        Me.PnlBtm1.Controls.Add(Me.LblBuy1)
        Me.PnlBtm1.Controls.Add(Me.BtnBuy1)
        Me.PnlBtm1.Controls.Add(Me.LblTme1)
        Me.PnlBtm1.Controls.Add(Me.LblFre1)
        Me.PnlBtm1.Controls.Add(Me.PicFre1)
        Me.PnlBtm1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBtm1.Location = New System.Drawing.Point(0, 421)
        Me.PnlBtm1.Name = "PnlBtm1"
        Me.PnlBtm1.Size = New System.Drawing.Size(844, 75)
        Me.PnlBtm1.TabIndex = 30
        '
        'LblDsp0
        '
        Me.LblDsp0.BackColor = System.Drawing.Color.SandyBrown
        Me.LblDsp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp0.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDsp0.Location = New System.Drawing.Point(662, 8)
        Me.LblDsp0.Name = "LblDsp0"
        Me.LblDsp0.Size = New System.Drawing.Size(177, 57)
        Me.LblDsp0.TabIndex = 341
        Me.LblDsp0.Text = "　　複数計画最大タイム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 無料版：180秒（3分）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 有料版：86,400秒（24時間）"
        Me.LblDsp0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTms1
        '
        Me.LblTms1.BackColor = System.Drawing.Color.SandyBrown
        Me.LblTms1.Location = New System.Drawing.Point(391, 7)
        Me.LblTms1.Name = "LblTms1"
        Me.LblTms1.Size = New System.Drawing.Size(76, 24)
        Me.LblTms1.TabIndex = 32
        Me.LblTms1.Text = "本日 n/n"
        Me.LblTms1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'LblTme1
        '
        Me.LblTme1.BackColor = System.Drawing.Color.Black
        Me.LblTme1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTme1.ForeColor = System.Drawing.Color.OldLace
        Me.LblTme1.Location = New System.Drawing.Point(477, 7)
        Me.LblTme1.Name = "LblTme1"
        Me.LblTme1.Size = New System.Drawing.Size(178, 27)
        Me.LblTme1.TabIndex = 33
        Me.LblTme1.Text = "使用時間：あと ???? 秒"
        Me.LblTme1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFre1
        '
        Me.LblFre1.BackColor = System.Drawing.Color.SandyBrown
        Me.LblFre1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFre1.Location = New System.Drawing.Point(8, 8)
        Me.LblFre1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblFre1.Name = "LblFre1"
        Me.LblFre1.Size = New System.Drawing.Size(373, 24)
        Me.LblFre1.TabIndex = 31
        Me.LblFre1.Text = "無料版は、一日★回で、実行後 ★秒の使用制限があります。"
        Me.LblFre1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicFre1
        '
        Me.PicFre1.Image = CType(resources.GetObject("PicFre1.Image"), System.Drawing.Image)
        Me.PicFre1.Location = New System.Drawing.Point(11, 41)
        Me.PicFre1.Name = "PicFre1"
        Me.PicFre1.Size = New System.Drawing.Size(60, 24)
        Me.PicFre1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicFre1.TabIndex = 340
        Me.PicFre1.TabStop = False
        '
        'PnlTop1
        '
        Me.PnlTop1.Controls.Add(Me.XssTme1)
        Me.PnlTop1.Controls.Add(Me.PicOfl1)
        Me.PnlTop1.Controls.Add(Me.BtnAar1)
        Me.PnlTop1.Controls.Add(Me.BtnAas1)
        Me.PnlTop1.Controls.Add(Me.BtnSet1)
        Me.PnlTop1.Controls.Add(Me.LblNme1)
        Me.PnlTop1.Controls.Add(Me.LblMnt1)
        Me.PnlTop1.Controls.Add(Me.BtnHlp1)
        Me.PnlTop1.Controls.Add(Me.BtnCls1)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(844, 63)
        Me.PnlTop1.TabIndex = 40
        '
        'XssTme1
        '
        Me.XssTme1.AccessibleDescription = "XssTme1, Sheet1, Row 0, Column 0, "
        Me.XssTme1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssTme1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.XssTme1.Location = New System.Drawing.Point(397, 10)
        Me.XssTme1.Name = "XssTme1"
        Me.XssTme1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssTme1_Sheet1})
        Me.XssTme1.Size = New System.Drawing.Size(266, 48)
        Me.XssTme1.TabIndex = 53
        Me.XssTme1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'XssTme1_Sheet1
        '
        Me.XssTme1_Sheet1.Reset()
        Me.XssTme1_Sheet1.SheetName = "Sheet1"
        Me.XssTme1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssTme1_Sheet1.ColumnCount = 4
        Me.XssTme1_Sheet1.RowCount = 1
        Me.XssTme1_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.AliceBlue
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.TimeOnly
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.SpinButton = True
        DateTimeCellType1.TimeDefault = New Date(2024, 10, 9, 17, 11, 4, 0)
        Me.XssTme1_Sheet1.Cells.Get(0, 0).CellType = DateTimeCellType1
        ButtonCellType6.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType6.Text = "決定"
        Me.XssTme1_Sheet1.Cells.Get(0, 1).CellType = ButtonCellType6
        ButtonCellType7.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType7.Text = "現在"
        Me.XssTme1_Sheet1.Cells.Get(0, 2).CellType = ButtonCellType7
        ButtonCellType8.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType8.Text = "＋１分"
        Me.XssTme1_Sheet1.Cells.Get(0, 3).CellType = ButtonCellType8
        Me.XssTme1_Sheet1.ColumnFooter.Cells.Get(0, 0).Value = "開始時刻"
        Me.XssTme1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssTme1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssTme1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssTme1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssTme1_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.XssTme1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "開始時刻"
        Me.XssTme1_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.XssTme1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "時刻セット"
        Me.XssTme1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.XssTme1_Sheet1.Columns.Get(0).Label = "開始時刻"
        Me.XssTme1_Sheet1.Columns.Get(0).Width = 80.0!
        Me.XssTme1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssTme1_Sheet1.RowHeader.Visible = False
        Me.XssTme1_Sheet1.Rows.Get(0).Height = 25.0!
        Me.XssTme1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PicOfl1
        '
        Me.PicOfl1.Image = CType(resources.GetObject("PicOfl1.Image"), System.Drawing.Image)
        Me.PicOfl1.Location = New System.Drawing.Point(8, 39)
        Me.PicOfl1.Name = "PicOfl1"
        Me.PicOfl1.Size = New System.Drawing.Size(60, 17)
        Me.PicOfl1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicOfl1.TabIndex = 341
        Me.PicOfl1.TabStop = False
        Me.PicOfl1.Visible = False
        '
        'BtnAar1
        '
        Me.BtnAar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAar1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAar1.ForeColor = System.Drawing.Color.Black
        Me.BtnAar1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAar1.Location = New System.Drawing.Point(689, 32)
        Me.BtnAar1.Name = "BtnAar1"
        Me.BtnAar1.Size = New System.Drawing.Size(104, 26)
        Me.BtnAar1.TabIndex = 62
        Me.BtnAar1.Text = "複数連打に切替"
        Me.BtnAar1.UseVisualStyleBackColor = True
        '
        'BtnAas1
        '
        Me.BtnAas1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAas1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAas1.ForeColor = System.Drawing.Color.Black
        Me.BtnAas1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAas1.Location = New System.Drawing.Point(689, 4)
        Me.BtnAas1.Name = "BtnAas1"
        Me.BtnAas1.Size = New System.Drawing.Size(104, 26)
        Me.BtnAas1.TabIndex = 61
        Me.BtnAas1.Text = "複数同時に切替"
        Me.BtnAas1.UseVisualStyleBackColor = True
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
        Me.BtnSet1.TabIndex = 51
        Me.BtnSet1.Text = "設定"
        Me.BtnSet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSet1.UseVisualStyleBackColor = True
        '
        'LblNme1
        '
        Me.LblNme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNme1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNme1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblNme1.Location = New System.Drawing.Point(8, 8)
        Me.LblNme1.Name = "LblNme1"
        Me.LblNme1.Size = New System.Drawing.Size(139, 25)
        Me.LblNme1.TabIndex = 41
        Me.LblNme1.Text = "複数計画"
        Me.LblNme1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnt1
        '
        Me.LblMnt1.BackColor = System.Drawing.Color.Red
        Me.LblMnt1.ForeColor = System.Drawing.Color.LightYellow
        Me.LblMnt1.Location = New System.Drawing.Point(8, 37)
        Me.LblMnt1.Name = "LblMnt1"
        Me.LblMnt1.Padding = New System.Windows.Forms.Padding(2)
        Me.LblMnt1.Size = New System.Drawing.Size(139, 19)
        Me.LblMnt1.TabIndex = 42
        Me.LblMnt1.Text = "弊社サーバーメンテ中"
        Me.LblMnt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblMnt1.Visible = False
        '
        'BtnHlp1
        '
        Me.BtnHlp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnHlp1.AutoSize = True
        Me.BtnHlp1.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.BtnHlp1.Location = New System.Drawing.Point(799, 14)
        Me.BtnHlp1.Name = "BtnHlp1"
        Me.BtnHlp1.Size = New System.Drawing.Size(40, 38)
        Me.BtnHlp1.TabIndex = 70
        Me.BtnHlp1.UseVisualStyleBackColor = True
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
        Me.BtnCls1.TabIndex = 52
        Me.BtnCls1.Text = "クリア"
        Me.BtnCls1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCls1.UseVisualStyleBackColor = True
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StaLbl1, Me.ToolStripStatusLabel1})
        Me.StaStr1.Location = New System.Drawing.Point(0, 496)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(844, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 0
        '
        'StaLbl1
        '
        Me.StaLbl1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StaLbl1.ForeColor = System.Drawing.Color.White
        Me.StaLbl1.Name = "StaLbl1"
        Me.StaLbl1.Size = New System.Drawing.Size(22, 20)
        Me.StaLbl1.Text = "　"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 20)
        '
        'PnlLft1
        '
        Me.PnlLft1.Controls.Add(Me.PnlExe1)
        Me.PnlLft1.Controls.Add(Me.BtnStp1)
        Me.PnlLft1.Controls.Add(Me.BtnKey2)
        Me.PnlLft1.Controls.Add(Me.BtnKey1)
        Me.PnlLft1.Controls.Add(Me.LblKeyE)
        Me.PnlLft1.Controls.Add(Me.LblPtn1)
        Me.PnlLft1.Controls.Add(Me.XssPtn1)
        Me.PnlLft1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlLft1.Location = New System.Drawing.Point(0, 63)
        Me.PnlLft1.Name = "PnlLft1"
        Me.PnlLft1.Size = New System.Drawing.Size(261, 358)
        Me.PnlLft1.TabIndex = 10
        '
        'BtnStp1
        '
        Me.BtnStp1.Enabled = False
        Me.BtnStp1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnStp1.ForeColor = System.Drawing.Color.Red
        Me.BtnStp1.Image = CType(resources.GetObject("BtnStp1.Image"), System.Drawing.Image)
        Me.BtnStp1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnStp1.Location = New System.Drawing.Point(173, 2)
        Me.BtnStp1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnStp1.Name = "BtnStp1"
        Me.BtnStp1.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnStp1.Size = New System.Drawing.Size(74, 26)
        Me.BtnStp1.TabIndex = 12
        Me.BtnStp1.Text = "停止"
        Me.BtnStp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnStp1.UseVisualStyleBackColor = True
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
        Me.BtnKey2.TabIndex = 15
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
        Me.BtnKey1.TabIndex = 14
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
        Me.LblKeyE.TabIndex = 13
        Me.LblKeyE.Text = "キー押下実行機能なし"
        Me.LblKeyE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPtn1
        '
        Me.LblPtn1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.LblPtn1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPtn1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblPtn1.ForeColor = System.Drawing.Color.Maroon
        Me.LblPtn1.Location = New System.Drawing.Point(25, 107)
        Me.LblPtn1.Name = "LblPtn1"
        Me.LblPtn1.Size = New System.Drawing.Size(202, 118)
        Me.LblPtn1.TabIndex = 13
        Me.LblPtn1.Text = "パターンは、下記の通りです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　［選択］は選択のみ、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　［実行］は選択＋実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パターンの名称は、［設定］で編集でき" &
    "ます。"
        Me.LblPtn1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XssPtn1
        '
        Me.XssPtn1.AccessibleDescription = "XssPtn1, Sheet1, Row 0, Column 0, "
        Me.XssPtn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssPtn1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.XssPtn1.Location = New System.Drawing.Point(0, 0)
        Me.XssPtn1.Name = "XssPtn1"
        namedStyle11.BackColor = System.Drawing.Color.White
        FilterBarCellType2.FormatString = ""
        namedStyle11.CellType = FilterBarCellType2
        namedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle11.Renderer = FilterBarCellType2
        namedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle11.VisualStyles = FarPoint.Win.VisualStyles.Auto
        namedStyle12.BackColor = System.Drawing.Color.White
        namedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle12.VisualStyles = FarPoint.Win.VisualStyles.Auto
        namedStyle13.BackColor = System.Drawing.Color.White
        namedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle13.VisualStyles = FarPoint.Win.VisualStyles.Auto
        namedStyle14.BackColor = System.Drawing.Color.White
        namedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerHeaderRenderer4.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer4.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer4.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerHeaderRenderer4.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        namedStyle14.Renderer = FlatCornerHeaderRenderer4
        namedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle14.VisualStyles = FarPoint.Win.VisualStyles.Auto
        namedStyle15.BackColor = System.Drawing.Color.White
        namedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerFooterRenderer4.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer4.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer4.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerFooterRenderer4.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        namedStyle15.Renderer = FlatCornerFooterRenderer4
        namedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle15.VisualStyles = FarPoint.Win.VisualStyles.Auto
        namedStyle16.BackColor = System.Drawing.SystemColors.Window
        namedStyle16.CellType = GeneralCellType4
        namedStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        namedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle16.Renderer = GeneralCellType4
        namedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle16.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.XssPtn1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssPtn1_Sheet1})
        Me.XssPtn1.Size = New System.Drawing.Size(259, 317)
        namedStyle17.BackColor = System.Drawing.Color.White
        namedStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle17.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spreadSkin4.ColumnFooterDefaultStyle = namedStyle17
        spreadSkin4.ColumnHeaderDefaultStyle = namedStyle17
        namedStyle18.BackColor = System.Drawing.Color.White
        namedStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerHeaderRenderer5.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer5.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerHeaderRenderer5.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerHeaderRenderer5.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        namedStyle18.Renderer = FlatCornerHeaderRenderer5
        namedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle18.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spreadSkin4.CornerDefaultStyle = namedStyle18
        namedStyle19.BackColor = System.Drawing.Color.White
        namedStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        FlatCornerFooterRenderer5.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer5.ActiveMouseOverForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        FlatCornerFooterRenderer5.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatCornerFooterRenderer5.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        namedStyle19.Renderer = FlatCornerFooterRenderer5
        namedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle19.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spreadSkin4.CornerFooterDefaultStyle = namedStyle19
        namedStyle20.BackColor = System.Drawing.SystemColors.Window
        namedStyle20.CellType = GeneralCellType5
        namedStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        namedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle20.Renderer = GeneralCellType5
        namedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle20.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spreadSkin4.DefaultStyle = namedStyle20
        namedStyle21.BackColor = System.Drawing.Color.White
        FilterBarCellType3.FormatString = ""
        namedStyle21.CellType = FilterBarCellType3
        namedStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle21.Renderer = FilterBarCellType3
        namedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle21.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spreadSkin4.FilterBarDefaultStyle = namedStyle21
        namedStyle22.BackColor = System.Drawing.Color.White
        namedStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle22.VisualStyles = FarPoint.Win.VisualStyles.Auto
        spreadSkin4.FilterBarHeaderDefaultStyle = namedStyle22
        FlatFocusIndicatorRenderer4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        FlatFocusIndicatorRenderer4.Thickness = 3
        spreadSkin4.FocusRenderer = FlatFocusIndicatorRenderer4
        EnhancedInterfaceRenderer4.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        EnhancedInterfaceRenderer4.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer4.GrayAreaColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.RangeGroupBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.RangeGroupButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        EnhancedInterfaceRenderer4.RangeGroupLineColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        EnhancedInterfaceRenderer4.ScrollBoxBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.SheetTabBorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer4.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer4.SheetTabLowerNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer4.SheetTabUpperNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer4.SplitBarDarkColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer4.SplitBarLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(240, Byte), Integer))
        EnhancedInterfaceRenderer4.SplitBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        EnhancedInterfaceRenderer4.SplitBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(213, Byte), Integer))
        EnhancedInterfaceRenderer4.TabStripBackgroundColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.TabStripButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(179, Byte), Integer))
        EnhancedInterfaceRenderer4.TabStripButtonFlatStyle = System.Windows.Forms.FlatStyle.Flat
        EnhancedInterfaceRenderer4.TabStripButtonLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer4.TabStripButtonLowerNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.TabStripButtonLowerPressedColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer4.TabStripButtonStyle = FarPoint.Win.Spread.EnhancedInterfaceRenderer.ButtonStyles.VS2005Style
        EnhancedInterfaceRenderer4.TabStripButtonUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        EnhancedInterfaceRenderer4.TabStripButtonUpperNormalColor = System.Drawing.Color.White
        EnhancedInterfaceRenderer4.TabStripButtonUpperPressedColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(253, Byte), Integer))
        spreadSkin4.InterfaceRenderer = EnhancedInterfaceRenderer4
        spreadSkin4.Name = "CustomSkin1"
        spreadSkin4.RowHeaderDefaultStyle = namedStyle22
        spreadSkin4.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.DarkOrange, System.Drawing.Color.DarkOrange, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 50)
        StatusBarSkin4.BackColor = System.Drawing.Color.White
        StatusBarSkin4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin4.ForeColor = System.Drawing.Color.Black
        StatusBarSkin4.Name = "Default"
        StatusBarSkin4.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        StatusBarSkin4.ZoomSliderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        StatusBarSkin4.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        StatusBarSkin4.ZoomSliderTrackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        spreadSkin4.StatusBarSkin = StatusBarSkin4
        Me.XssPtn1.Skin = spreadSkin4
        Me.XssPtn1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle11, namedStyle12, namedStyle13, namedStyle14, namedStyle15, namedStyle16})
        Me.XssPtn1.TabIndex = 11
        Me.XssPtn1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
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
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "パターン　　　　　."
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = " "
        Me.XssPtn1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = " "
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssPtn1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssPtn1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssPtn1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.XssPtn1_Sheet1.Columns.Get(0).Label = "パターン　　　　　."
        Me.XssPtn1_Sheet1.Columns.Get(0).Locked = False
        Me.XssPtn1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssPtn1_Sheet1.Columns.Get(0).Width = 130.0!
        ButtonCellType9.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType9.Text = "選択"
        Me.XssPtn1_Sheet1.Columns.Get(1).CellType = ButtonCellType9
        Me.XssPtn1_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.XssPtn1_Sheet1.Columns.Get(1).Label = " "
        Me.XssPtn1_Sheet1.Columns.Get(1).Width = 45.0!
        ButtonCellType10.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType10.Text = "実行"
        Me.XssPtn1_Sheet1.Columns.Get(2).CellType = ButtonCellType10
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
        'LblFre0
        '
        Me.LblFre0.BackColor = System.Drawing.Color.AntiqueWhite
        Me.LblFre0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFre0.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFre0.ForeColor = System.Drawing.Color.Maroon
        Me.LblFre0.Location = New System.Drawing.Point(370, 170)
        Me.LblFre0.Name = "LblFre0"
        Me.LblFre0.Size = New System.Drawing.Size(367, 118)
        Me.LblFre0.TabIndex = 22
        Me.LblFre0.Text = "　▽ 無料版制限 ▽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　パターン数やマウスフォーム数が少なく、その他スペック制限がございま" &
    "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　また 一日の稼働回数や稼働時間の制限がございます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　その旨、ご理解の程お願い申しあげま" &
    "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblFre0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFre0.Visible = False
        '
        'XssAax1
        '
        Me.XssAax1.AccessibleDescription = "XssAax1, Sheet1, Row 0, Column 0, "
        Me.XssAax1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssAax1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.XssAax1.Location = New System.Drawing.Point(265, 64)
        Me.XssAax1.Name = "XssAax1"
        Me.XssAax1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssAax1_Sheet1})
        Me.XssAax1.Size = New System.Drawing.Size(579, 357)
        Me.XssAax1.TabIndex = 21
        Me.XssAax1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'XssAax1_Sheet1
        '
        Me.XssAax1_Sheet1.Reset()
        Me.XssAax1_Sheet1.SheetName = "Sheet1"
        Me.XssAax1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssAax1_Sheet1.ColumnCount = 9
        Me.XssAax1_Sheet1.RowCount = 16
        Me.XssAax1_Sheet1.Cells.Get(0, 5).ColumnSpan = 2
        Me.XssAax1_Sheet1.Cells.Get(0, 6).CellType = TextCellType2
        Me.XssAax1_Sheet1.Cells.Get(0, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(0, 6).Value = ""
        Me.XssAax1_Sheet1.Cells.Get(1, 6).CellType = TextCellType3
        Me.XssAax1_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(1, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(1, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(2, 6).CellType = TextCellType4
        Me.XssAax1_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(2, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(2, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(3, 6).CellType = TextCellType5
        Me.XssAax1_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(3, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(3, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(3, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(4, 6).CellType = TextCellType6
        Me.XssAax1_Sheet1.Cells.Get(4, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(4, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(4, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(4, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(5, 6).CellType = TextCellType7
        Me.XssAax1_Sheet1.Cells.Get(5, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(5, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(5, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(5, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(6, 6).CellType = TextCellType8
        Me.XssAax1_Sheet1.Cells.Get(6, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(6, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(6, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(6, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(7, 6).CellType = TextCellType38
        Me.XssAax1_Sheet1.Cells.Get(7, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(7, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(7, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(7, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(8, 6).CellType = TextCellType39
        Me.XssAax1_Sheet1.Cells.Get(8, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(8, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(8, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(8, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(9, 6).CellType = TextCellType40
        Me.XssAax1_Sheet1.Cells.Get(9, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(9, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(9, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(9, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(10, 6).CellType = TextCellType41
        Me.XssAax1_Sheet1.Cells.Get(10, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(10, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(10, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(10, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(11, 6).CellType = TextCellType42
        Me.XssAax1_Sheet1.Cells.Get(11, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(11, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(11, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(11, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(12, 6).CellType = TextCellType43
        Me.XssAax1_Sheet1.Cells.Get(12, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(12, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(12, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(12, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(13, 6).CellType = TextCellType44
        Me.XssAax1_Sheet1.Cells.Get(13, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(13, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(13, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(13, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(14, 6).CellType = TextCellType9
        Me.XssAax1_Sheet1.Cells.Get(14, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(14, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(14, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(14, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssAax1_Sheet1.Cells.Get(15, 6).CellType = TextCellType45
        Me.XssAax1_Sheet1.Cells.Get(15, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Cells.Get(15, 6).Locked = True
        Me.XssAax1_Sheet1.Cells.Get(15, 6).Value = "秒後"
        Me.XssAax1_Sheet1.Cells.Get(15, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 2
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "計画タイム"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "処理時刻"
        Me.XssAax1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "クリック種類"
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
        ButtonCellType11.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType11.Text = "表示"
        Me.XssAax1_Sheet1.Columns.Get(2).CellType = ButtonCellType11
        Me.XssAax1_Sheet1.Columns.Get(2).Label = "マウスフォーム"
        Me.XssAax1_Sheet1.Columns.Get(2).Width = 50.0!
        ButtonCellType12.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType12.Text = "非表示"
        Me.XssAax1_Sheet1.Columns.Get(3).CellType = ButtonCellType12
        Me.XssAax1_Sheet1.Columns.Get(3).Width = 50.0!
        ButtonCellType13.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType13.Text = "編集"
        Me.XssAax1_Sheet1.Columns.Get(4).CellType = ButtonCellType13
        Me.XssAax1_Sheet1.Columns.Get(4).Label = "座標"
        Me.XssAax1_Sheet1.Columns.Get(4).Width = 50.0!
        Me.XssAax1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.XssAax1_Sheet1.Columns.Get(5).Label = "計画タイム"
        Me.XssAax1_Sheet1.Columns.Get(5).Width = 70.0!
        Me.XssAax1_Sheet1.Columns.Get(6).CellType = TextCellType46
        Me.XssAax1_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.XssAax1_Sheet1.Columns.Get(6).Locked = True
        Me.XssAax1_Sheet1.Columns.Get(6).Width = 40.0!
        Me.XssAax1_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.XssAax1_Sheet1.Columns.Get(7).Label = "処理時刻"
        Me.XssAax1_Sheet1.Columns.Get(7).Width = 70.0!
        ComboBoxCellType2.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType2.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
        ComboBoxCellType2.Items = New String() {"クリック", "ダブルクリック", "トリプルクリック", "右クリック", "何もしない"}
        Me.XssAax1_Sheet1.Columns.Get(8).CellType = ComboBoxCellType2
        Me.XssAax1_Sheet1.Columns.Get(8).Label = "クリック種類"
        Me.XssAax1_Sheet1.Columns.Get(8).Width = 100.0!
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
        'TmrFre1
        '
        '
        'TmrMnt1
        '
        Me.TmrMnt1.Enabled = True
        Me.TmrMnt1.Interval = 60000
        '
        'TmrAax1
        '
        '
        'PnlExe1
        '
        Me.PnlExe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PnlExe1.Controls.Add(Me.LblExe1)
        Me.PnlExe1.Location = New System.Drawing.Point(24, 2)
        Me.PnlExe1.Name = "PnlExe1"
        Me.PnlExe1.Size = New System.Drawing.Size(62, 25)
        Me.PnlExe1.TabIndex = 16
        Me.PnlExe1.Visible = False
        '
        'LblExe1
        '
        Me.LblExe1.BackColor = System.Drawing.Color.Transparent
        Me.LblExe1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblExe1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblExe1.Location = New System.Drawing.Point(3, 3)
        Me.LblExe1.Name = "LblExe1"
        Me.LblExe1.Size = New System.Drawing.Size(54, 20)
        Me.LblExe1.TabIndex = 0
        Me.LblExe1.Text = "実行中"
        Me.LblExe1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aap1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 521)
        Me.Controls.Add(Me.LblFre0)
        Me.Controls.Add(Me.XssAax1)
        Me.Controls.Add(Me.PnlLft1)
        Me.Controls.Add(Me.PnlBtm1)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.Name = "aap1"
        Me.PnlBtm1.ResumeLayout(False)
        Me.PnlBtm1.PerformLayout()
        CType(Me.PicFre1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop1.ResumeLayout(False)
        Me.PnlTop1.PerformLayout()
        CType(Me.XssTme1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssTme1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicOfl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.PnlLft1.ResumeLayout(False)
        CType(Me.XssPtn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssPtn1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssAax1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssAax1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlExe1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlBtm1 As System.Windows.Forms.Panel
    Friend WithEvents LblTms1 As System.Windows.Forms.Label
    Friend WithEvents LblBuy1 As System.Windows.Forms.Label
    Friend WithEvents BtnBuy1 As System.Windows.Forms.Button
    Friend WithEvents LblTme1 As System.Windows.Forms.Label
    Friend WithEvents LblFre1 As System.Windows.Forms.Label
    Friend WithEvents PicFre1 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents PicOfl1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnAar1 As System.Windows.Forms.Button
    Friend WithEvents BtnAas1 As System.Windows.Forms.Button
    Friend WithEvents BtnSet1 As System.Windows.Forms.Button
    Friend WithEvents LblNme1 As System.Windows.Forms.Label
    Friend WithEvents LblMnt1 As System.Windows.Forms.Label
    Friend WithEvents BtnHlp1 As System.Windows.Forms.Button
    Friend WithEvents BtnCls1 As System.Windows.Forms.Button
    Friend WithEvents StaStr1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StaLbl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PnlLft1 As System.Windows.Forms.Panel
    Friend WithEvents BtnKey2 As System.Windows.Forms.Button
    Friend WithEvents BtnKey1 As System.Windows.Forms.Button
    Friend WithEvents LblKeyE As System.Windows.Forms.Label
    Friend WithEvents LblPtn1 As System.Windows.Forms.Label
    Friend WithEvents XssPtn1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssPtn1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LblFre0 As System.Windows.Forms.Label
    Friend WithEvents XssAax1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssAax1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LblDsp0 As System.Windows.Forms.Label
    Friend WithEvents XssTme1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssTme1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TmrFre1 As System.Windows.Forms.Timer
    Friend WithEvents TmrMnt1 As System.Windows.Forms.Timer
    Friend WithEvents TmrAax1 As System.Windows.Forms.Timer
    Friend WithEvents BtnStp1 As System.Windows.Forms.Button
    Friend WithEvents PnlExe1 As System.Windows.Forms.Panel
    Friend WithEvents LblExe1 As System.Windows.Forms.Label
End Class
