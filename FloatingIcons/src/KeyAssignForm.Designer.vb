<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyAssignForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyAssignForm))
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType3 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType4 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType5 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType6 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType7 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType8 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType9 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType10 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType11 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType12 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType13 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType14 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType15 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType16 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType17 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType18 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType19 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType20 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType21 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType22 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType23 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType24 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType25 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType26 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType27 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType28 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType29 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType30 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType31 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType32 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType33 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType34 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType35 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType36 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType37 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType38 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType39 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType40 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType41 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType42 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType43 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType44 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType45 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType46 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType47 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType48 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType49 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType50 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType51 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType52 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType53 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType54 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType55 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType56 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType57 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType58 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ButtonCellType59 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType60 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlTop1 = New System.Windows.Forms.Panel()
        Me.BtnCls1 = New System.Windows.Forms.Button()
        Me.PatternLabel = New System.Windows.Forms.Label()
        Me.BtnClo1 = New System.Windows.Forms.Button()
        Me.KeySpread = New FarPoint.Win.Spread.FpSpread()
        Me.XssKye1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.StaStr1.SuspendLayout()
        Me.PnlTop1.SuspendLayout()
        CType(Me.KeySpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XssKye1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StaStr1.Location = New System.Drawing.Point(0, 488)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(384, 25)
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
        'PnlTop1
        '
        Me.PnlTop1.Controls.Add(Me.BtnCls1)
        Me.PnlTop1.Controls.Add(Me.PatternLabel)
        Me.PnlTop1.Controls.Add(Me.BtnClo1)
        Me.PnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop1.Name = "PnlTop1"
        Me.PnlTop1.Size = New System.Drawing.Size(384, 56)
        Me.PnlTop1.TabIndex = 130
        '
        'BtnCls1
        '
        Me.BtnCls1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnCls1.ForeColor = System.Drawing.Color.Black
        Me.BtnCls1.Image = CType(resources.GetObject("BtnCls1.Image"), System.Drawing.Image)
        Me.BtnCls1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCls1.Location = New System.Drawing.Point(284, 8)
        Me.BtnCls1.Name = "BtnCls1"
        Me.BtnCls1.Size = New System.Drawing.Size(88, 40)
        Me.BtnCls1.TabIndex = 110
        Me.BtnCls1.Text = "クリア"
        Me.BtnCls1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCls1.UseVisualStyleBackColor = True
        '
        'PatternLabel
        '
        Me.PatternLabel.BackColor = System.Drawing.Color.Tan
        Me.PatternLabel.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PatternLabel.Location = New System.Drawing.Point(116, 13)
        Me.PatternLabel.Name = "PatternLabel"
        Me.PatternLabel.Size = New System.Drawing.Size(114, 28)
        Me.PatternLabel.TabIndex = 122
        Me.PatternLabel.Text = "パターン－00"
        Me.PatternLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnClo1
        '
        Me.BtnClo1.Image = CType(resources.GetObject("BtnClo1.Image"), System.Drawing.Image)
        Me.BtnClo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClo1.Location = New System.Drawing.Point(12, 8)
        Me.BtnClo1.Name = "BtnClo1"
        Me.BtnClo1.Padding = New System.Windows.Forms.Padding(4)
        Me.BtnClo1.Size = New System.Drawing.Size(96, 39)
        Me.BtnClo1.TabIndex = 102
        Me.BtnClo1.Text = "閉じる"
        Me.BtnClo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClo1.UseVisualStyleBackColor = True
        '
        'KeySpread
        '
        Me.KeySpread.AccessibleDescription = "KeySpread, Sheet1, Row 0, Column 0, "
        Me.KeySpread.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KeySpread.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeySpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.KeySpread.Location = New System.Drawing.Point(12, 56)
        Me.KeySpread.Name = "KeySpread"
        Me.KeySpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.XssKye1_Sheet1})
        Me.KeySpread.Size = New System.Drawing.Size(386, 427)
        Me.KeySpread.TabIndex = 132
        Me.KeySpread.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'XssKye1_Sheet1
        '
        Me.XssKye1_Sheet1.Reset()
        Me.XssKye1_Sheet1.SheetName = "Sheet1"
        Me.XssKye1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.XssKye1_Sheet1.ColumnCount = 9
        Me.XssKye1_Sheet1.RowCount = 13
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Text = "1"
        Me.XssKye1_Sheet1.Cells.Get(0, 0).CellType = ButtonCellType1
        ButtonCellType2.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType2.Text = "+"
        Me.XssKye1_Sheet1.Cells.Get(0, 1).CellType = ButtonCellType2
        ButtonCellType3.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType3.Text = "A"
        Me.XssKye1_Sheet1.Cells.Get(0, 5).CellType = ButtonCellType3
        ButtonCellType4.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType4.Text = "N"
        Me.XssKye1_Sheet1.Cells.Get(0, 6).CellType = ButtonCellType4
        ButtonCellType5.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType5.Text = "1"
        Me.XssKye1_Sheet1.Cells.Get(0, 7).CellType = ButtonCellType5
        Me.XssKye1_Sheet1.Cells.Get(0, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType6.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType6.Text = "@"
        Me.XssKye1_Sheet1.Cells.Get(0, 8).CellType = ButtonCellType6
        Me.XssKye1_Sheet1.Cells.Get(0, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(0, 8).Value = ""
        ButtonCellType7.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType7.Text = "2"
        Me.XssKye1_Sheet1.Cells.Get(1, 0).CellType = ButtonCellType7
        ButtonCellType8.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType8.Text = "-"
        Me.XssKye1_Sheet1.Cells.Get(1, 1).CellType = ButtonCellType8
        ButtonCellType9.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType9.Text = "B"
        Me.XssKye1_Sheet1.Cells.Get(1, 5).CellType = ButtonCellType9
        ButtonCellType10.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType10.Text = "O"
        Me.XssKye1_Sheet1.Cells.Get(1, 6).CellType = ButtonCellType10
        ButtonCellType11.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType11.Text = "2"
        Me.XssKye1_Sheet1.Cells.Get(1, 7).CellType = ButtonCellType11
        Me.XssKye1_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType12.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType12.Text = "["
        Me.XssKye1_Sheet1.Cells.Get(1, 8).CellType = ButtonCellType12
        Me.XssKye1_Sheet1.Cells.Get(1, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(1, 8).Value = ""
        ButtonCellType13.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType13.Text = "3"
        Me.XssKye1_Sheet1.Cells.Get(2, 0).CellType = ButtonCellType13
        ButtonCellType14.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType14.Text = "*"
        Me.XssKye1_Sheet1.Cells.Get(2, 1).CellType = ButtonCellType14
        ButtonCellType15.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType15.Text = "C"
        Me.XssKye1_Sheet1.Cells.Get(2, 5).CellType = ButtonCellType15
        ButtonCellType16.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType16.Text = "P"
        Me.XssKye1_Sheet1.Cells.Get(2, 6).CellType = ButtonCellType16
        ButtonCellType17.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType17.Text = "3"
        Me.XssKye1_Sheet1.Cells.Get(2, 7).CellType = ButtonCellType17
        Me.XssKye1_Sheet1.Cells.Get(2, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType18.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType18.Text = "]"
        Me.XssKye1_Sheet1.Cells.Get(2, 8).CellType = ButtonCellType18
        Me.XssKye1_Sheet1.Cells.Get(2, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(2, 8).Value = ""
        ButtonCellType19.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType19.Text = "4"
        Me.XssKye1_Sheet1.Cells.Get(3, 0).CellType = ButtonCellType19
        ButtonCellType20.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType20.Text = "/"
        Me.XssKye1_Sheet1.Cells.Get(3, 1).CellType = ButtonCellType20
        ButtonCellType21.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType21.Text = "D"
        Me.XssKye1_Sheet1.Cells.Get(3, 5).CellType = ButtonCellType21
        ButtonCellType22.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType22.Text = "Q"
        Me.XssKye1_Sheet1.Cells.Get(3, 6).CellType = ButtonCellType22
        ButtonCellType23.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType23.Text = "4"
        Me.XssKye1_Sheet1.Cells.Get(3, 7).CellType = ButtonCellType23
        Me.XssKye1_Sheet1.Cells.Get(3, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType24.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType24.Text = ";"
        Me.XssKye1_Sheet1.Cells.Get(3, 8).CellType = ButtonCellType24
        Me.XssKye1_Sheet1.Cells.Get(3, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(3, 8).Value = ""
        ButtonCellType25.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType25.Text = "5"
        Me.XssKye1_Sheet1.Cells.Get(4, 0).CellType = ButtonCellType25
        Me.XssKye1_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(4, 1).CellType = TextCellType1
        Me.XssKye1_Sheet1.Cells.Get(4, 1).RowSpan = 9
        Me.XssKye1_Sheet1.Cells.Get(4, 1).Value = ""
        ButtonCellType26.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType26.Text = "E"
        Me.XssKye1_Sheet1.Cells.Get(4, 5).CellType = ButtonCellType26
        ButtonCellType27.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType27.Text = "R"
        Me.XssKye1_Sheet1.Cells.Get(4, 6).CellType = ButtonCellType27
        ButtonCellType28.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType28.Text = "5"
        Me.XssKye1_Sheet1.Cells.Get(4, 7).CellType = ButtonCellType28
        Me.XssKye1_Sheet1.Cells.Get(4, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType29.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType29.Text = ":"
        Me.XssKye1_Sheet1.Cells.Get(4, 8).CellType = ButtonCellType29
        Me.XssKye1_Sheet1.Cells.Get(4, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(4, 8).Value = ""
        ButtonCellType30.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType30.Text = "6"
        Me.XssKye1_Sheet1.Cells.Get(5, 0).CellType = ButtonCellType30
        Me.XssKye1_Sheet1.Cells.Get(5, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(5, 1).CellType = TextCellType2
        Me.XssKye1_Sheet1.Cells.Get(5, 1).Value = ""
        ButtonCellType31.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType31.Text = "F"
        Me.XssKye1_Sheet1.Cells.Get(5, 5).CellType = ButtonCellType31
        ButtonCellType32.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType32.Text = "S"
        Me.XssKye1_Sheet1.Cells.Get(5, 6).CellType = ButtonCellType32
        ButtonCellType33.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType33.Text = "6"
        Me.XssKye1_Sheet1.Cells.Get(5, 7).CellType = ButtonCellType33
        Me.XssKye1_Sheet1.Cells.Get(5, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType34.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType34.Text = ","
        Me.XssKye1_Sheet1.Cells.Get(5, 8).CellType = ButtonCellType34
        Me.XssKye1_Sheet1.Cells.Get(5, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(5, 8).Value = ""
        ButtonCellType35.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType35.Text = "7"
        Me.XssKye1_Sheet1.Cells.Get(6, 0).CellType = ButtonCellType35
        Me.XssKye1_Sheet1.Cells.Get(6, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(6, 1).CellType = TextCellType3
        Me.XssKye1_Sheet1.Cells.Get(6, 1).Value = ""
        ButtonCellType36.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType36.Text = "G"
        Me.XssKye1_Sheet1.Cells.Get(6, 5).CellType = ButtonCellType36
        ButtonCellType37.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType37.Text = "T"
        Me.XssKye1_Sheet1.Cells.Get(6, 6).CellType = ButtonCellType37
        ButtonCellType38.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType38.Text = "7"
        Me.XssKye1_Sheet1.Cells.Get(6, 7).CellType = ButtonCellType38
        Me.XssKye1_Sheet1.Cells.Get(6, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType39.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType39.Text = "."
        Me.XssKye1_Sheet1.Cells.Get(6, 8).CellType = ButtonCellType39
        Me.XssKye1_Sheet1.Cells.Get(6, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(6, 8).Value = ""
        ButtonCellType40.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType40.Text = "8"
        Me.XssKye1_Sheet1.Cells.Get(7, 0).CellType = ButtonCellType40
        Me.XssKye1_Sheet1.Cells.Get(7, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(7, 1).CellType = TextCellType4
        Me.XssKye1_Sheet1.Cells.Get(7, 1).Value = ""
        ButtonCellType41.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType41.Text = "H"
        Me.XssKye1_Sheet1.Cells.Get(7, 5).CellType = ButtonCellType41
        ButtonCellType42.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType42.Text = "U"
        Me.XssKye1_Sheet1.Cells.Get(7, 6).CellType = ButtonCellType42
        ButtonCellType43.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType43.Text = "8"
        Me.XssKye1_Sheet1.Cells.Get(7, 7).CellType = ButtonCellType43
        Me.XssKye1_Sheet1.Cells.Get(7, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType44.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType44.Text = "空白"
        Me.XssKye1_Sheet1.Cells.Get(7, 8).CellType = ButtonCellType44
        Me.XssKye1_Sheet1.Cells.Get(7, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(7, 8).Value = ""
        ButtonCellType45.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType45.Text = "9"
        Me.XssKye1_Sheet1.Cells.Get(8, 0).CellType = ButtonCellType45
        Me.XssKye1_Sheet1.Cells.Get(8, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(8, 1).CellType = TextCellType5
        Me.XssKye1_Sheet1.Cells.Get(8, 1).Value = ""
        ButtonCellType46.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType46.Text = "I"
        Me.XssKye1_Sheet1.Cells.Get(8, 5).CellType = ButtonCellType46
        ButtonCellType47.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType47.Text = "V"
        Me.XssKye1_Sheet1.Cells.Get(8, 6).CellType = ButtonCellType47
        ButtonCellType48.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType48.Text = "9"
        Me.XssKye1_Sheet1.Cells.Get(8, 7).CellType = ButtonCellType48
        Me.XssKye1_Sheet1.Cells.Get(8, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType49.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType49.Text = "/"
        Me.XssKye1_Sheet1.Cells.Get(8, 8).CellType = ButtonCellType49
        Me.XssKye1_Sheet1.Cells.Get(8, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(8, 8).Value = ""
        ButtonCellType50.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType50.Text = "0"
        Me.XssKye1_Sheet1.Cells.Get(9, 0).CellType = ButtonCellType50
        Me.XssKye1_Sheet1.Cells.Get(9, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(9, 1).CellType = TextCellType6
        Me.XssKye1_Sheet1.Cells.Get(9, 1).Value = ""
        ButtonCellType51.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType51.Text = "J"
        Me.XssKye1_Sheet1.Cells.Get(9, 5).CellType = ButtonCellType51
        ButtonCellType52.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType52.Text = "W"
        Me.XssKye1_Sheet1.Cells.Get(9, 6).CellType = ButtonCellType52
        ButtonCellType53.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType53.Text = "0"
        Me.XssKye1_Sheet1.Cells.Get(9, 7).CellType = ButtonCellType53
        Me.XssKye1_Sheet1.Cells.Get(9, 8).BackColor = System.Drawing.Color.Gainsboro
        ButtonCellType54.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType54.Text = "＼"
        Me.XssKye1_Sheet1.Cells.Get(9, 8).CellType = ButtonCellType54
        Me.XssKye1_Sheet1.Cells.Get(9, 8).Locked = False
        Me.XssKye1_Sheet1.Cells.Get(9, 8).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(10, 0).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(10, 0).CellType = TextCellType7
        Me.XssKye1_Sheet1.Cells.Get(10, 0).RowSpan = 3
        Me.XssKye1_Sheet1.Cells.Get(10, 0).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(10, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(10, 1).CellType = TextCellType8
        Me.XssKye1_Sheet1.Cells.Get(10, 1).Value = ""
        ButtonCellType55.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType55.Text = "K"
        Me.XssKye1_Sheet1.Cells.Get(10, 5).CellType = ButtonCellType55
        ButtonCellType56.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType56.Text = "X"
        Me.XssKye1_Sheet1.Cells.Get(10, 6).CellType = ButtonCellType56
        Me.XssKye1_Sheet1.Cells.Get(10, 7).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(10, 7).CellType = TextCellType9
        Me.XssKye1_Sheet1.Cells.Get(10, 7).Locked = True
        Me.XssKye1_Sheet1.Cells.Get(10, 7).RowSpan = 3
        Me.XssKye1_Sheet1.Cells.Get(10, 7).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(10, 8).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(10, 8).CellType = TextCellType10
        Me.XssKye1_Sheet1.Cells.Get(10, 8).Locked = True
        Me.XssKye1_Sheet1.Cells.Get(10, 8).RowSpan = 3
        Me.XssKye1_Sheet1.Cells.Get(10, 8).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(11, 0).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(11, 0).CellType = TextCellType11
        Me.XssKye1_Sheet1.Cells.Get(11, 0).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(11, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(11, 1).CellType = TextCellType12
        Me.XssKye1_Sheet1.Cells.Get(11, 1).Value = ""
        ButtonCellType57.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType57.Text = "L"
        Me.XssKye1_Sheet1.Cells.Get(11, 5).CellType = ButtonCellType57
        ButtonCellType58.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType58.Text = "Y"
        Me.XssKye1_Sheet1.Cells.Get(11, 6).CellType = ButtonCellType58
        Me.XssKye1_Sheet1.Cells.Get(11, 7).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(11, 7).CellType = TextCellType13
        Me.XssKye1_Sheet1.Cells.Get(11, 7).Locked = True
        Me.XssKye1_Sheet1.Cells.Get(11, 7).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(11, 8).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(11, 8).CellType = TextCellType14
        Me.XssKye1_Sheet1.Cells.Get(11, 8).Locked = True
        Me.XssKye1_Sheet1.Cells.Get(11, 8).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(12, 0).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(12, 0).CellType = TextCellType15
        Me.XssKye1_Sheet1.Cells.Get(12, 0).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(12, 1).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(12, 1).CellType = TextCellType16
        Me.XssKye1_Sheet1.Cells.Get(12, 1).Value = ""
        ButtonCellType59.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType59.Text = "M"
        Me.XssKye1_Sheet1.Cells.Get(12, 5).CellType = ButtonCellType59
        ButtonCellType60.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType60.Text = "Z"
        Me.XssKye1_Sheet1.Cells.Get(12, 6).CellType = ButtonCellType60
        Me.XssKye1_Sheet1.Cells.Get(12, 7).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(12, 7).CellType = TextCellType17
        Me.XssKye1_Sheet1.Cells.Get(12, 7).Locked = True
        Me.XssKye1_Sheet1.Cells.Get(12, 7).Value = ""
        Me.XssKye1_Sheet1.Cells.Get(12, 8).BackColor = System.Drawing.Color.Gainsboro
        Me.XssKye1_Sheet1.Cells.Get(12, 8).CellType = TextCellType18
        Me.XssKye1_Sheet1.Cells.Get(12, 8).Locked = True
        Me.XssKye1_Sheet1.Cells.Get(12, 8).Value = ""
        Me.XssKye1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssKye1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssKye1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.XssKye1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssKye1_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 5
        Me.XssKye1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "テンキー"
        Me.XssKye1_Sheet1.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 4
        Me.XssKye1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "キーボード"
        Me.XssKye1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.XssKye1_Sheet1.Columns.Get(2).Width = 10.0!
        Me.XssKye1_Sheet1.Columns.Get(3).Width = 10.0!
        Me.XssKye1_Sheet1.Columns.Get(4).Width = 10.0!
        Me.XssKye1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.XssKye1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.XssKye1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.XssKye1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.XssKye1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.XssKye1_Sheet1.RowHeader.Visible = False
        Me.XssKye1_Sheet1.Rows.Get(0).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(1).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(2).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(3).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(4).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(5).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(6).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(7).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(8).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(9).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(10).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(11).Height = 30.0!
        Me.XssKye1_Sheet1.Rows.Get(12).Height = 30.0!
        Me.XssKye1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'KeyAssignForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 513)
        Me.Controls.Add(Me.KeySpread)
        Me.Controls.Add(Me.PnlTop1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KeyAssignForm"
        Me.ShowInTaskbar = False
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.PnlTop1.ResumeLayout(False)
        CType(Me.KeySpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XssKye1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StaStr1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClo1 As System.Windows.Forms.Button
    Friend WithEvents KeySpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents XssKye1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PatternLabel As System.Windows.Forms.Label
    Friend WithEvents BtnCls1 As System.Windows.Forms.Button
End Class
