<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RandomClickForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RandomClickForm))
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.BtnClo1 = New System.Windows.Forms.Button()
        Me.BtnSve1 = New System.Windows.Forms.Button()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.XssRnd1 = New FarPoint.Win.Spread.FpSpread()
        Me.XssRnd1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.MouseFormPicture = New System.Windows.Forms.PictureBox()
        Me.PixelInfoLabel = New System.Windows.Forms.Label()
        Me.PnlTop1.SuspendLayout()
        Me.StaStr1.SuspendLayout()
        CType(Me.XssRnd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssRnd1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MouseFormPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlTop1
        '
        Me.PnlTop1.Controls.Add(Me.HelpButton)
        Me.PnlTop1.Controls.Add(Me.BtnClo1)
        Me.PnlTop1.Controls.Add(Me.BtnSve1)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(554, 56)
        Me.PnlTop1.TabIndex = 130
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(503, 8)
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
        Me.StaStr1.Location = New System.Drawing.Point(0, 360)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(554, 25)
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
        'XssRnd1
        '
        Me.XssRnd1.AccessibleDescription = "XssRnd1, Sheet1, Row 0, Column 0, "
        Me.XssRnd1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XssRnd1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.XssRnd1.Location = New System.Drawing.Point(12, 62)
        Me.XssRnd1.Name = "XssRnd1"
        Me.XssRnd1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssRnd1_Sheet1})
        Me.XssRnd1.Size = New System.Drawing.Size(539, 181)
        Me.XssRnd1.TabIndex = 131
        Me.XssRnd1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'XssRnd1_Sheet1
        '
        Me.XssRnd1_Sheet1.Reset()
        Me.XssRnd1_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.XssRnd1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssRnd1_Sheet1.ColumnCount = 2
        Me.XssRnd1_Sheet1.RowCount = 7
        Me.XssRnd1_Sheet1.RowHeader.ColumnCount = 2
        CheckBoxCellType3.Caption = "複数同時で使用する"
        Me.XssRnd1_Sheet1.Cells.Get(0, 0).CellType = CheckBoxCellType3
        Me.XssRnd1_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        CheckBoxCellType4.Caption = "複数連打で使用する"
        Me.XssRnd1_Sheet1.Cells.Get(1, 0).CellType = CheckBoxCellType4
        Me.XssRnd1_Sheet1.Cells.Get(1, 0).ColumnSpan = 2
        Me.XssRnd1_Sheet1.Cells.Get(1, 0).Value = False
        CheckBoxCellType5.Caption = "複数計画で使用する"
        Me.XssRnd1_Sheet1.Cells.Get(2, 0).CellType = CheckBoxCellType5
        Me.XssRnd1_Sheet1.Cells.Get(2, 0).ColumnSpan = 2
        Me.XssRnd1_Sheet1.Cells.Get(3, 1).CellType = TextCellType14
        Me.XssRnd1_Sheet1.Cells.Get(3, 1).Locked = True
        Me.XssRnd1_Sheet1.Cells.Get(3, 1).RowSpan = 4
        Me.XssRnd1_Sheet1.Cells.Get(3, 1).Value = "（0～??ピクセル）"
        Me.XssRnd1_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.XssRnd1_Sheet1.Cells.Get(4, 1).CellType = TextCellType15
        Me.XssRnd1_Sheet1.Cells.Get(4, 1).Locked = True
        Me.XssRnd1_Sheet1.Cells.Get(4, 1).Value = ""
        Me.XssRnd1_Sheet1.Cells.Get(5, 1).CellType = TextCellType16
        Me.XssRnd1_Sheet1.Cells.Get(5, 1).Locked = True
        Me.XssRnd1_Sheet1.Cells.Get(5, 1).Value = ""
        Me.XssRnd1_Sheet1.Cells.Get(6, 1).CellType = TextCellType17
        Me.XssRnd1_Sheet1.Cells.Get(6, 1).Locked = True
        Me.XssRnd1_Sheet1.Cells.Get(6, 1).Value = ""
        Me.XssRnd1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssRnd1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.XssRnd1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.XssRnd1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "設定値"
        Me.XssRnd1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.XssRnd1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssRnd1_Sheet1.Columns.Get(0).Label = "設定値"
        Me.XssRnd1_Sheet1.Columns.Get(0).Width = 120.0!
        Me.XssRnd1_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssRnd1_Sheet1.Columns.Get(1).CellType = TextCellType18
        Me.XssRnd1_Sheet1.Columns.Get(1).Locked = True
        Me.XssRnd1_Sheet1.Columns.Get(1).Width = 110.0!
        Me.XssRnd1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.XssRnd1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.XssRnd1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssRnd1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(0, 0).RowSpan = 3
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(0, 0).Value = "ランダム使用"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(0, 1).Value = "複数同時ランダムクリック"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(1, 1).Value = "複数連打ランダムクリック"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(2, 1).Value = "複数計画ランダムクリック"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(3, 0).RowSpan = 4
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(3, 0).Value = "ランダム範囲"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(3, 1).Value = "指定クリック位置から左ランダム座標"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(4, 1).Value = "指定クリック位置から上ランダム座標"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(5, 1).Value = "指定クリック位置から右ランダム座標"
        Me.XssRnd1_Sheet1.RowHeader.Cells.Get(6, 1).Value = "指定クリック位置から下ランダム座標"
        CType(Me.XssRnd1_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.XssRnd1_Sheet1.RowHeader.Columns.Get(0).Width = 80.0!
        Me.XssRnd1_Sheet1.RowHeader.Columns.Get(1).Width = 220.0!
        Me.XssRnd1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssRnd1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssRnd1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssRnd1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssRnd1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssRnd1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'MouseFormPicture
        '
        Me.MouseFormPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MouseFormPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MouseFormPicture.Image = CType(resources.GetObject("PicMfx1.Image"), System.Drawing.Image)
        Me.MouseFormPicture.Location = New System.Drawing.Point(96, 302)
        Me.MouseFormPicture.Name = "MouseFormPicture"
        Me.MouseFormPicture.Size = New System.Drawing.Size(26, 26)
        Me.MouseFormPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MouseFormPicture.TabIndex = 132
        Me.MouseFormPicture.TabStop = False
        '
        'PixelInfoLabel
        '
        Me.PixelInfoLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PixelInfoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PixelInfoLabel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PixelInfoLabel.ForeColor = System.Drawing.Color.Cornsilk
        Me.PixelInfoLabel.Location = New System.Drawing.Point(12, 248)
        Me.PixelInfoLabel.Name = "PixelInfoLabel"
        Me.PixelInfoLabel.Size = New System.Drawing.Size(531, 99)
        Me.PixelInfoLabel.TabIndex = 133
        Me.PixelInfoLabel.Text = "ピクセルは、PCで画像を扱うときの色情報を持つ最小単位です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　参考までに、左のマウスフォ" &
    "ームは 24×24ピクセルです。"
        Me.PixelInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RandomClickForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 385)
        Me.Controls.Add(Me.MouseFormPicture)
        Me.Controls.Add(Me.PixelInfoLabel)
        Me.Controls.Add(Me.XssRnd1)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RandomClickForm"
        Me.ShowInTaskbar = False
        Me.PnlTop1.ResumeLayout(False)
        Me.PnlTop1.PerformLayout()
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        CType(Me.XssRnd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssRnd1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MouseFormPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClo1 As System.Windows.Forms.Button
    Friend WithEvents BtnSve1 As System.Windows.Forms.Button
    Friend WithEvents StaStr1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents XssRnd1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssRnd1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents MouseFormPicture As System.Windows.Forms.PictureBox
    Friend WithEvents PixelInfoLabel As System.Windows.Forms.Label
    Friend WithEvents HelpButton As System.Windows.Forms.Button
End Class
