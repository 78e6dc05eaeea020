<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CursorMoveForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CursorMoveForm))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.BtnClo1 = New System.Windows.Forms.Button()
        Me.BtnSve1 = New System.Windows.Forms.Button()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CursorSpread = New FarPoint.Win.Spread.FpSpread()
        Me.XssMve1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PixelLabel = New System.Windows.Forms.Label()
        Me.LblPos1 = New System.Windows.Forms.Label()
        Me.LblPos2 = New System.Windows.Forms.Label()
        Me.LblPos3 = New System.Windows.Forms.Label()
        Me.LblPos4 = New System.Windows.Forms.Label()
        Me.BtnMve1 = New System.Windows.Forms.Button()
        Me.LblPos5 = New System.Windows.Forms.Label()
        Me.PnlTop1.SuspendLayout()
        Me.StaStr1.SuspendLayout()
        CType(Me.CursorSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssMve1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlTop1
        '
        Me.PnlTop1.Controls.Add(Me.NoticeLabel)
        Me.PnlTop1.Controls.Add(Me.HelpButton)
        Me.PnlTop1.Controls.Add(Me.BtnClo1)
        Me.PnlTop1.Controls.Add(Me.BtnSve1)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(379, 56)
        Me.PnlTop1.TabIndex = 130
        '
        'NoticeLabel
        '
        Me.NoticeLabel.BackColor = System.Drawing.Color.Thistle
        Me.NoticeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoticeLabel.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NoticeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NoticeLabel.Location = New System.Drawing.Point(219, 8)
        Me.NoticeLabel.Name = "NoticeLabel"
        Me.NoticeLabel.Size = New System.Drawing.Size(103, 39)
        Me.NoticeLabel.TabIndex = 123
        Me.NoticeLabel.Text = "カーソル移動" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "テスト使用限定"
        Me.NoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(328, 8)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(40, 38)
        Me.HelpButton.TabIndex = 122
        Me.HelpButton.UseVisualStyleBackColor = True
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
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StaStr1.Location = New System.Drawing.Point(0, 473)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(379, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 129
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(22, 20)
        Me.StatusLabel.Text = "　"
        '
        'CursorSpread
        '
        Me.CursorSpread.AccessibleDescription = "XssMve1, Sheet1, Row 0, Column 0, False"
        Me.CursorSpread.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CursorSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.CursorSpread.Location = New System.Drawing.Point(0, 58)
        Me.CursorSpread.Name = "CursorSpread"
        Me.CursorSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssMve1_Sheet1})
        Me.CursorSpread.Size = New System.Drawing.Size(379, 158)
        Me.CursorSpread.TabIndex = 131
        Me.CursorSpread.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'XssMve1_Sheet1
        '
        Me.XssMve1_Sheet1.Reset()
        Me.XssMve1_Sheet1.SheetName = "Sheet1"
        Me.XssMve1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssMve1_Sheet1.ColumnCount = 1
        Me.XssMve1_Sheet1.RowCount = 6
        CheckBoxCellType1.Caption = "複数同時で使用する"
        Me.XssMve1_Sheet1.Cells.Get(0, 0).CellType = CheckBoxCellType1
        Me.XssMve1_Sheet1.Cells.Get(0, 0).Value = False
        CheckBoxCellType2.Caption = "複数連打で使用する"
        Me.XssMve1_Sheet1.Cells.Get(1, 0).CellType = CheckBoxCellType2
        CheckBoxCellType3.Caption = "複数計画で使用する"
        Me.XssMve1_Sheet1.Cells.Get(2, 0).CellType = CheckBoxCellType3
        ComboBoxCellType1.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.String
        ComboBoxCellType1.Items = New String() {"多大（低速移動）", "多中", "多小", "標準", "少小", "少中", "少大（高速移動）"}
        Me.XssMve1_Sheet1.Cells.Get(3, 0).CellType = ComboBoxCellType1
        ComboBoxCellType2.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType2.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.String
        ComboBoxCellType2.Items = New String() {"上方向大", "上方向中", "上方向小", "クセなし", "下方向小", "下方向中", "下方向大"}
        Me.XssMve1_Sheet1.Cells.Get(4, 0).CellType = ComboBoxCellType2
        ComboBoxCellType3.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
        ComboBoxCellType3.AllowEditorVerticalAlign = True
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType3.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.String
        ComboBoxCellType3.Items = New String() {"左方向大", "左方向中", "左方向小", "クセなし", "右方向小", "右方向中", "右方向大"}
        Me.XssMve1_Sheet1.Cells.Get(5, 0).CellType = ComboBoxCellType3
        Me.XssMve1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssMve1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssMve1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "設定値"
        Me.XssMve1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssMve1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssMve1_Sheet1.Columns.Get(0).Label = "設定値"
        Me.XssMve1_Sheet1.Columns.Get(0).Width = 160.0!
        Me.XssMve1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.XssMve1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssMve1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssMve1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.RowHeader.Cells.Get(0, 0).RowSpan = 3
        Me.XssMve1_Sheet1.RowHeader.Cells.Get(0, 0).Value = "カーソル移動機能"
        Me.XssMve1_Sheet1.RowHeader.Cells.Get(3, 0).Value = "経由回数調整"
        Me.XssMve1_Sheet1.RowHeader.Cells.Get(4, 0).Value = "操作者左右移動クセ度合い"
        Me.XssMve1_Sheet1.RowHeader.Cells.Get(5, 0).Value = "操作者上下移動クセ度合い"
        Me.XssMve1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssMve1_Sheet1.RowHeader.Columns.Get(0).Width = 210.0!
        Me.XssMve1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssMve1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CheckBoxCellType4.Caption = "使用する"
        Me.XssMve1_Sheet1.Rows.Get(0).CellType = CheckBoxCellType4
        Me.XssMve1_Sheet1.Rows.Get(0).Label = "カーソル移動機能"
        Me.XssMve1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssMve1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssMve1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssMve1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssMve1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PixelLabel
        '
        Me.PixelLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PixelLabel.BackColor = System.Drawing.Color.Beige
        Me.PixelLabel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PixelLabel.ForeColor = System.Drawing.Color.Black
        Me.PixelLabel.Location = New System.Drawing.Point(0, 216)
        Me.PixelLabel.Name = "PixelLabel"
        Me.PixelLabel.Size = New System.Drawing.Size(379, 257)
        Me.PixelLabel.TabIndex = 133
        Me.PixelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPos1
        '
        Me.LblPos1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPos1.AutoSize = True
        Me.LblPos1.BackColor = System.Drawing.Color.Beige
        Me.LblPos1.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblPos1.ForeColor = System.Drawing.Color.Black
        Me.LblPos1.Location = New System.Drawing.Point(22, 235)
        Me.LblPos1.Name = "LblPos1"
        Me.LblPos1.Size = New System.Drawing.Size(35, 31)
        Me.LblPos1.TabIndex = 134
        Me.LblPos1.Text = "①"
        '
        'LblPos2
        '
        Me.LblPos2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPos2.AutoSize = True
        Me.LblPos2.BackColor = System.Drawing.Color.Beige
        Me.LblPos2.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblPos2.ForeColor = System.Drawing.Color.Black
        Me.LblPos2.Location = New System.Drawing.Point(320, 235)
        Me.LblPos2.Name = "LblPos2"
        Me.LblPos2.Size = New System.Drawing.Size(35, 31)
        Me.LblPos2.TabIndex = 135
        Me.LblPos2.Text = "②"
        '
        'LblPos3
        '
        Me.LblPos3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPos3.AutoSize = True
        Me.LblPos3.BackColor = System.Drawing.Color.Beige
        Me.LblPos3.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblPos3.ForeColor = System.Drawing.Color.Black
        Me.LblPos3.Location = New System.Drawing.Point(320, 420)
        Me.LblPos3.Name = "LblPos3"
        Me.LblPos3.Size = New System.Drawing.Size(35, 31)
        Me.LblPos3.TabIndex = 136
        Me.LblPos3.Text = "③"
        '
        'LblPos4
        '
        Me.LblPos4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPos4.AutoSize = True
        Me.LblPos4.BackColor = System.Drawing.Color.Beige
        Me.LblPos4.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblPos4.ForeColor = System.Drawing.Color.Black
        Me.LblPos4.Location = New System.Drawing.Point(22, 420)
        Me.LblPos4.Name = "LblPos4"
        Me.LblPos4.Size = New System.Drawing.Size(35, 31)
        Me.LblPos4.TabIndex = 137
        Me.LblPos4.Text = "④"
        '
        'BtnMve1
        '
        Me.BtnMve1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnMve1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnMve1.ForeColor = System.Drawing.Color.Black
        Me.BtnMve1.Image = CType(resources.GetObject("BtnMve1.Image"), System.Drawing.Image)
        Me.BtnMve1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMve1.Location = New System.Drawing.Point(106, 331)
        Me.BtnMve1.Name = "BtnMve1"
        Me.BtnMve1.Size = New System.Drawing.Size(175, 40)
        Me.BtnMve1.TabIndex = 202
        Me.BtnMve1.Text = "カーソル移動テスト"
        Me.BtnMve1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnMve1.UseVisualStyleBackColor = True
        '
        'LblPos5
        '
        Me.LblPos5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPos5.AutoSize = True
        Me.LblPos5.BackColor = System.Drawing.Color.Beige
        Me.LblPos5.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblPos5.ForeColor = System.Drawing.Color.Black
        Me.LblPos5.Location = New System.Drawing.Point(182, 293)
        Me.LblPos5.Name = "LblPos5"
        Me.LblPos5.Size = New System.Drawing.Size(35, 31)
        Me.LblPos5.TabIndex = 203
        Me.LblPos5.Text = "⑤"
        '
        'CursorMoveForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 498)
        Me.Controls.Add(Me.LblPos5)
        Me.Controls.Add(Me.BtnMve1)
        Me.Controls.Add(Me.LblPos4)
        Me.Controls.Add(Me.LblPos3)
        Me.Controls.Add(Me.LblPos2)
        Me.Controls.Add(Me.LblPos1)
        Me.Controls.Add(Me.CursorSpread)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(Me.StaStr1)
        Me.Controls.Add(Me.PixelLabel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CursorMoveForm"
        Me.ShowInTaskbar = False
        Me.PnlTop1.ResumeLayout(False)
        Me.PnlTop1.PerformLayout()
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        CType(Me.CursorSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssMve1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnlTop1 As Panel
    Friend WithEvents BtnClo1 As Button
    Friend WithEvents BtnSve1 As Button
    Friend WithEvents StaStr1 As StatusStrip
    Friend WithEvents StatusLabel As ToolStripStatusLabel
    Friend WithEvents CursorSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssMve1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PixelLabel As Label
    Friend WithEvents HelpButton As Button
    Friend WithEvents LblPos1 As Label
    Friend WithEvents LblPos2 As Label
    Friend WithEvents LblPos3 As Label
    Friend WithEvents LblPos4 As Label
    Friend WithEvents BtnMve1 As Button
    Friend WithEvents NoticeLabel As Label
    Friend WithEvents LblPos5 As Label
End Class
