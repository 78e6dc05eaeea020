<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CopyrightPicture = New System.Windows.Forms.PictureBox()
        Me.PicImg1 = New System.Windows.Forms.PictureBox()
        Me.AppNameLabel = New System.Windows.Forms.Label()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.OsLabel = New System.Windows.Forms.Label()
        Me.SettingsGrid = New FarPoint.Win.Spread.FpSpread()
        Me.XssVer1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.BtnClo1 = New System.Windows.Forms.Button()
        Me.FreeBadgePicture = New System.Windows.Forms.PictureBox()
        Me.CustomerNoValueLabel = New System.Windows.Forms.Label()
        Me.CustomerNoLabel = New System.Windows.Forms.Label()
        Me.StaStr1.SuspendLayout()
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicImg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssVer1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreeBadgePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StaStr1.Location = New System.Drawing.Point(0, 406)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(566, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 7
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(22, 20)
        Me.StatusLabel.Text = "　"
        '
        'CopyrightPicture
        '
        Me.CopyrightPicture.Image = CType(resources.GetObject("PicCop1.Image"), System.Drawing.Image)
        Me.CopyrightPicture.Location = New System.Drawing.Point(472, 8)
        Me.CopyrightPicture.Name = "CopyrightPicture"
        Me.CopyrightPicture.Size = New System.Drawing.Size(80, 40)
        Me.CopyrightPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.CopyrightPicture.TabIndex = 80
        Me.CopyrightPicture.TabStop = False
        '
        'PicImg1
        '
        Me.PicImg1.Image = CType(resources.GetObject("PicImg1.Image"), System.Drawing.Image)
        Me.PicImg1.Location = New System.Drawing.Point(506, 64)
        Me.PicImg1.Name = "PicImg1"
        Me.PicImg1.Size = New System.Drawing.Size(48, 48)
        Me.PicImg1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicImg1.TabIndex = 81
        Me.PicImg1.TabStop = False
        '
        'AppNameLabel
        '
        Me.AppNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AppNameLabel.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AppNameLabel.ForeColor = System.Drawing.Color.AliceBlue
        Me.AppNameLabel.Location = New System.Drawing.Point(8, 56)
        Me.AppNameLabel.Name = "AppNameLabel"
        Me.AppNameLabel.Size = New System.Drawing.Size(552, 56)
        Me.AppNameLabel.TabIndex = 82
        Me.AppNameLabel.Text = "『マルチクリック番６・10インストール』☆"
        Me.AppNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CopyrightLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CopyrightLabel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.CopyrightLabel.Location = New System.Drawing.Point(8, 136)
        Me.CopyrightLabel.Name = "CopyrightLabel"
        Me.CopyrightLabel.Size = New System.Drawing.Size(552, 24)
        Me.CopyrightLabel.TabIndex = 84
        Me.CopyrightLabel.Text = "Copyright(C) 2013-2025 Northwind Apps.☆"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'OsLabel
        '
        Me.OsLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OsLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OsLabel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.OsLabel.Location = New System.Drawing.Point(8, 112)
        Me.OsLabel.Name = "OsLabel"
        Me.OsLabel.Size = New System.Drawing.Size(552, 24)
        Me.OsLabel.TabIndex = 83
        Me.OsLabel.Text = "日本語 Windows 11(大型アップデート考慮制限) / Windows 10☆"
        Me.OsLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SettingsGrid
        '
        Me.SettingsGrid.AccessibleDescription = "SettingsGrid, Sheet1, Row 0, Column 0, "
        Me.SettingsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SettingsGrid.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.SettingsGrid.Location = New System.Drawing.Point(8, 176)
        Me.SettingsGrid.Name = "SettingsGrid"
        Me.SettingsGrid.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssVer1_Sheet1})
        Me.SettingsGrid.Size = New System.Drawing.Size(560, 227)
        Me.SettingsGrid.TabIndex = 85
        Me.SettingsGrid.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'XssVer1_Sheet1
        '
        Me.XssVer1_Sheet1.Reset()
        Me.XssVer1_Sheet1.SheetName = "Sheet1"
        '入力時にＯ列番号をＡ、数式にはＲ１Ｃ１形式を使用
        Me.XssVer1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssVer1_Sheet1.ColumnCount = 2
        Me.XssVer1_Sheet1.RowCount = 11
        Me.XssVer1_Sheet1.Cells.Get(0, 1).CellType = TextCellType8
        Me.XssVer1_Sheet1.Cells.Get(0, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(0, 1).Value = "（複数のマウスのように扱えます）"
        Me.XssVer1_Sheet1.Cells.Get(1, 1).CellType = TextCellType9
        Me.XssVer1_Sheet1.Cells.Get(1, 1).Value = "（複数同時で、複数のパターンを登録できます）"
        Me.XssVer1_Sheet1.Cells.Get(2, 1).CellType = TextCellType10
        Me.XssVer1_Sheet1.Cells.Get(2, 1).Value = "（複数連打で、複数のパターンを登録できます）"
        Me.XssVer1_Sheet1.Cells.Get(3, 1).CellType = TextCellType11
        Me.XssVer1_Sheet1.Cells.Get(3, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(3, 1).Value = "（複数計画で、複数のパターンを登録できます）"
        Me.XssVer1_Sheet1.Cells.Get(4, 1).CellType = TextCellType12
        Me.XssVer1_Sheet1.Cells.Get(4, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(4, 1).Value = "（24時間の秒数です）"
        Me.XssVer1_Sheet1.Cells.Get(5, 0).RowSpan = 2
        TextCellType13.Multiline = True
        Me.XssVer1_Sheet1.Cells.Get(5, 1).CellType = TextCellType13
        Me.XssVer1_Sheet1.Cells.Get(5, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(5, 1).RowSpan = 2
        Me.XssVer1_Sheet1.Cells.Get(5, 1).Value = "（クリック／ダブルクリック／トリプルクリック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ／右クリック／何もしない）"
        Me.XssVer1_Sheet1.Cells.Get(6, 1).CellType = TextCellType1
        Me.XssVer1_Sheet1.Cells.Get(6, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(6, 1).Value = ""
        Me.XssVer1_Sheet1.Cells.Get(7, 1).CellType = TextCellType2
        Me.XssVer1_Sheet1.Cells.Get(7, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(7, 1).Value = "（一度に連打できます）"
        Me.XssVer1_Sheet1.Cells.Get(8, 1).CellType = TextCellType3
        Me.XssVer1_Sheet1.Cells.Get(8, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(8, 1).Value = "（メインフォームとマウスフォームで、各々設定）"
        Me.XssVer1_Sheet1.Cells.Get(9, 1).CellType = TextCellType4
        Me.XssVer1_Sheet1.Cells.Get(9, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(9, 1).Value = "（操作者が行っている近似値がおすすめです）"
        Me.XssVer1_Sheet1.Cells.Get(10, 1).CellType = TextCellType5
        Me.XssVer1_Sheet1.Cells.Get(10, 1).Locked = True
        Me.XssVer1_Sheet1.Cells.Get(10, 1).Value = "（猶予時間のない ""なし""も選択できます）"
        Me.XssVer1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssVer1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssVer1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssVer1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssVer1_Sheet1.ColumnHeader.Visible = False
        Me.XssVer1_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.AntiqueWhite
        Me.XssVer1_Sheet1.Columns.Get(0).CanFocus = False
        Me.XssVer1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.XssVer1_Sheet1.Columns.Get(0).Width = 100.0!
        Me.XssVer1_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssVer1_Sheet1.Columns.Get(1).CanFocus = True
        Me.XssVer1_Sheet1.Columns.Get(1).CellType = TextCellType6
        Me.XssVer1_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.XssVer1_Sheet1.Columns.Get(1).Locked = False
        Me.XssVer1_Sheet1.Columns.Get(1).Width = 270.0!
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(0, 0).Value = "マウスフォーム数"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(1, 0).Value = "複数同時パターン数"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(2, 0).Value = "複数連打パターン数"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(3, 0).Value = "複数計画パターン数"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(4, 0).Value = "複数計画最大タイム"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(5, 0).RowSpan = 2
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(5, 0).Value = "複数同時・複数計画" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クリック種類"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(7, 0).Value = "同時連打連続クリック数"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(8, 0).Value = "不透明度"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(9, 0).Value = "ダブルクリック等最小猶予時間"
        Me.XssVer1_Sheet1.RowHeader.Cells.Get(10, 0).Value = "連続クリック処理最小猶予時間"
        CType(Me.XssVer1_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.XssVer1_Sheet1.RowHeader.Columns.Get(0).Width = 180.0!
        '入力時にＯ列番号をＡ、数式にはＲ１Ｃ１形式を使用
        Me.XssVer1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'BtnClo1
        '
        Me.BtnClo1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClo1.Image = CType(resources.GetObject("BtnClo1.Image"), System.Drawing.Image)
        Me.BtnClo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClo1.Location = New System.Drawing.Point(16, 8)
        Me.BtnClo1.Name = "BtnClo1"
        Me.BtnClo1.Padding = New System.Windows.Forms.Padding(4)
        Me.BtnClo1.Size = New System.Drawing.Size(96, 39)
        Me.BtnClo1.TabIndex = 86
        Me.BtnClo1.Text = "閉じる"
        Me.BtnClo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClo1.UseVisualStyleBackColor = True
        '
        'FreeBadgePicture
        '
        Me.FreeBadgePicture.Image = CType(resources.GetObject("PicFre1.Image"), System.Drawing.Image)
        Me.FreeBadgePicture.Location = New System.Drawing.Point(12, 130)
        Me.FreeBadgePicture.Name = "FreeBadgePicture"
        Me.FreeBadgePicture.Size = New System.Drawing.Size(60, 24)
        Me.FreeBadgePicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FreeBadgePicture.TabIndex = 87
        Me.FreeBadgePicture.TabStop = False
        Me.FreeBadgePicture.Visible = False
        '
        'CustomerNoValueLabel
        '
        Me.CustomerNoValueLabel.BackColor = System.Drawing.Color.Black
        Me.CustomerNoValueLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CustomerNoValueLabel.ForeColor = System.Drawing.Color.White
        Me.CustomerNoValueLabel.Location = New System.Drawing.Point(275, 15)
        Me.CustomerNoValueLabel.Name = "CustomerNoValueLabel"
        Me.CustomerNoValueLabel.Size = New System.Drawing.Size(140, 27)
        Me.CustomerNoValueLabel.TabIndex = 94
        Me.CustomerNoValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustomerNoLabel
        '
        Me.CustomerNoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustomerNoLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CustomerNoLabel.ForeColor = System.Drawing.Color.White
        Me.CustomerNoLabel.Location = New System.Drawing.Point(169, 15)
        Me.CustomerNoLabel.Name = "CustomerNoLabel"
        Me.CustomerNoLabel.Size = New System.Drawing.Size(106, 27)
        Me.CustomerNoLabel.TabIndex = 93
        Me.CustomerNoLabel.Text = "お客様番号"
        Me.CustomerNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AboutForm
        '
        Me.AcceptButton = Me.BtnClo1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnClo1
        Me.ClientSize = New System.Drawing.Size(566, 431)
        Me.Controls.Add(Me.CustomerNoValueLabel)
        Me.Controls.Add(Me.CustomerNoLabel)
        Me.Controls.Add(Me.FreeBadgePicture)
        Me.Controls.Add(Me.BtnClo1)
        Me.Controls.Add(Me.PicImg1)
        Me.Controls.Add(Me.SettingsGrid)
        Me.Controls.Add(Me.OsLabel)
        Me.Controls.Add(Me.CopyrightLabel)
        Me.Controls.Add(Me.AppNameLabel)
        Me.Controls.Add(Me.CopyrightPicture)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicImg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssVer1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreeBadgePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StaStr1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CopyrightPicture As System.Windows.Forms.PictureBox
    Friend WithEvents PicImg1 As System.Windows.Forms.PictureBox
    Friend WithEvents AppNameLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents OsLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsGrid As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssVer1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents BtnClo1 As System.Windows.Forms.Button
    Friend WithEvents FreeBadgePicture As PictureBox
    Friend WithEvents CustomerNoValueLabel As Label
    Friend WithEvents CustomerNoLabel As Label
End Class
