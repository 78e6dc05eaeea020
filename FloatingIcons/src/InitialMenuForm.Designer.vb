<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InitialMenuForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InitialMenuForm))
        Me.StartupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MaintenanceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.MaintenanceLabel = New System.Windows.Forms.Label()
        Me.BtnFol1 = New System.Windows.Forms.Button()
        Me.BtnUpd1 = New System.Windows.Forms.Button()
        Me.BtnEnd1 = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblTtl1 = New System.Windows.Forms.Label()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.PicTtl1 = New System.Windows.Forms.PictureBox()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.ProductStatusGroup = New System.Windows.Forms.GroupBox()
        Me.MultiPlanButton = New System.Windows.Forms.Button()
        Me.MultiPlanLabel = New System.Windows.Forms.Label()
        Me.BtnAar1 = New System.Windows.Forms.Button()
        Me.MultiRapidLabel = New System.Windows.Forms.Label()
        Me.BtnAas1 = New System.Windows.Forms.Button()
        Me.SimultaneousLabel = New System.Windows.Forms.Label()
        Me.PermissionGroup = New System.Windows.Forms.GroupBox()
        Me.PermissionNoteLabel = New System.Windows.Forms.Label()
        Me.PermissionButton = New System.Windows.Forms.Button()
        Me.PermittedPcTextBox = New System.Windows.Forms.TextBox()
        Me.PermittedPcLabel = New System.Windows.Forms.Label()
        Me.ToolsGroup = New System.Windows.Forms.GroupBox()
        Me.BtnClk1 = New System.Windows.Forms.Button()
        Me.BtnTme1 = New System.Windows.Forms.Button()
        Me.ManagementGroup = New System.Windows.Forms.GroupBox()
        Me.BtnSpd1 = New System.Windows.Forms.Button()
        Me.CopyrightPicture = New System.Windows.Forms.PictureBox()
        Me.BtnVer1 = New System.Windows.Forms.Button()
        Me.BtnRes1 = New System.Windows.Forms.Button()
        Me.BtnBak1 = New System.Windows.Forms.Button()
        Me.BtnLix1 = New System.Windows.Forms.Button()
        Me.BtnInf1 = New System.Windows.Forms.Button()
        Me.PasswordChangeButton = New System.Windows.Forms.Button()
        Me.BtnRst1 = New System.Windows.Forms.Button()
        Me.BtnSet1 = New System.Windows.Forms.Button()
        CType(Me.PicTtl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StaStr1.SuspendLayout()
        Me.ProductStatusGroup.SuspendLayout()
        Me.PermissionGroup.SuspendLayout()
        Me.ToolsGroup.SuspendLayout()
        Me.ManagementGroup.SuspendLayout()
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MaintenanceTimer
        Me.MaintenanceTimer.Enabled = True
        Me.MaintenanceTimer.Interval = 60000
        'VersionLabel
        Me.VersionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VersionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VersionLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.White
        Me.VersionLabel.Location = New System.Drawing.Point(501, 10)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(233, 20)
        Me.VersionLabel.TabIndex = 575
        Me.VersionLabel.Text = "詳細バージョン番号：6.0.0.00★"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MaintenanceLabel
        Me.MaintenanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaintenanceLabel.BackColor = System.Drawing.Color.Red
        Me.MaintenanceLabel.ForeColor = System.Drawing.Color.LightYellow
        Me.MaintenanceLabel.Location = New System.Drawing.Point(501, 32)
        Me.MaintenanceLabel.Name = "MaintenanceLabel"
        Me.MaintenanceLabel.Padding = New System.Windows.Forms.Padding(2)
        Me.MaintenanceLabel.Size = New System.Drawing.Size(233, 19)
        Me.MaintenanceLabel.TabIndex = 581
        Me.MaintenanceLabel.Text = "弊社サーバーメンテ中"
        Me.MaintenanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MaintenanceLabel.Visible = False
        'BtnFol1
        Me.BtnFol1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnFol1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.BtnFol1.Image = CType(resources.GetObject("BtnFol1.Image"), System.Drawing.Image)
        Me.BtnFol1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFol1.Location = New System.Drawing.Point(628, 51)
        Me.BtnFol1.Name = "BtnFol1"
        Me.BtnFol1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.BtnFol1.Size = New System.Drawing.Size(106, 21)
        Me.BtnFol1.TabIndex = 577
        Me.BtnFol1.Text = "ソフトフォルダー"
        Me.BtnFol1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFol1.UseVisualStyleBackColor = True
        'BtnUpd1
        Me.BtnUpd1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnUpd1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.BtnUpd1.Image = CType(resources.GetObject("BtnUpd1.Image"), System.Drawing.Image)
        Me.BtnUpd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUpd1.Location = New System.Drawing.Point(628, 73)
        Me.BtnUpd1.Name = "BtnUpd1"
        Me.BtnUpd1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.BtnUpd1.Size = New System.Drawing.Size(106, 21)
        Me.BtnUpd1.TabIndex = 578
        Me.BtnUpd1.Text = "ソフト強制更新"
        Me.BtnUpd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUpd1.UseVisualStyleBackColor = True
        'BtnEnd1
        Me.BtnEnd1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnEnd1.ForeColor = System.Drawing.Color.Black
        Me.BtnEnd1.Image = CType(resources.GetObject("BtnEnd1.Image"), System.Drawing.Image)
        Me.BtnEnd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEnd1.Location = New System.Drawing.Point(501, 54)
        Me.BtnEnd1.Name = "BtnEnd1"
        Me.BtnEnd1.Size = New System.Drawing.Size(118, 40)
        Me.BtnEnd1.TabIndex = 576
        Me.BtnEnd1.Text = "ソフト終了"
        Me.BtnEnd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEnd1.UseVisualStyleBackColor = True
        'StatusLabel
        Me.StatusLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(22, 20)
        Me.StatusLabel.Text = "　"
        'ToolStripStatusLabel1
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 20)
        'LblTtl1
        Me.LblTtl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTtl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTtl1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTtl1.ForeColor = System.Drawing.Color.GhostWhite
        Me.LblTtl1.Location = New System.Drawing.Point(13, 10)
        Me.LblTtl1.Name = "LblTtl1"
        Me.LblTtl1.Size = New System.Drawing.Size(482, 19)
        Me.LblTtl1.TabIndex = 574
        Me.LblTtl1.Text = "特殊なマウスクリックに対応する、ユーティリティソフト★"
        Me.LblTtl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'HelpButton
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(740, 0)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(40, 38)
        Me.HelpButton.TabIndex = 579
        Me.HelpButton.UseVisualStyleBackColor = True
        'PicTtl1
        Me.PicTtl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicTtl1.Image = CType(resources.GetObject("PicTtl1.Image"), System.Drawing.Image)
        Me.PicTtl1.Location = New System.Drawing.Point(13, 32)
        Me.PicTtl1.Name = "PicTtl1"
        Me.PicTtl1.Size = New System.Drawing.Size(482, 62)
        Me.PicTtl1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicTtl1.TabIndex = 580
        Me.PicTtl1.TabStop = False
        'StaStr1
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.ToolStripStatusLabel1})
        Me.StaStr1.Location = New System.Drawing.Point(0, 596)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(784, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 565
        'ProductStatusGroup
        Me.ProductStatusGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProductStatusGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProductStatusGroup.Controls.Add(Me.MultiPlanButton)
        Me.ProductStatusGroup.Controls.Add(Me.MultiPlanLabel)
        Me.ProductStatusGroup.Controls.Add(Me.BtnAar1)
        Me.ProductStatusGroup.Controls.Add(Me.MultiRapidLabel)
        Me.ProductStatusGroup.Controls.Add(Me.BtnAas1)
        Me.ProductStatusGroup.Controls.Add(Me.SimultaneousLabel)
        Me.ProductStatusGroup.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ProductStatusGroup.ForeColor = System.Drawing.Color.White
        Me.ProductStatusGroup.Location = New System.Drawing.Point(13, 112)
        Me.ProductStatusGroup.Name = "ProductStatusGroup"
        Me.ProductStatusGroup.Size = New System.Drawing.Size(288, 237)
        Me.ProductStatusGroup.TabIndex = 585
        Me.ProductStatusGroup.TabStop = False
        Me.ProductStatusGroup.Text = "製品稼働"
        'MultiPlanButton
        Me.MultiPlanButton.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MultiPlanButton.ForeColor = System.Drawing.Color.Black
        Me.MultiPlanButton.Image = CType(resources.GetObject("BtnAap1.Image"), System.Drawing.Image)
        Me.MultiPlanButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MultiPlanButton.Location = New System.Drawing.Point(42, 164)
        Me.MultiPlanButton.Name = "MultiPlanButton"
        Me.MultiPlanButton.Size = New System.Drawing.Size(106, 40)
        Me.MultiPlanButton.TabIndex = 534
        Me.MultiPlanButton.Text = "複数計画"
        Me.MultiPlanButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MultiPlanButton.UseVisualStyleBackColor = True
        'MultiPlanLabel
        Me.MultiPlanLabel.BackColor = System.Drawing.Color.Transparent
        Me.MultiPlanLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MultiPlanLabel.Location = New System.Drawing.Point(32, 160)
        Me.MultiPlanLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiPlanLabel.Name = "MultiPlanLabel"
        Me.MultiPlanLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.MultiPlanLabel.Size = New System.Drawing.Size(223, 48)
        Me.MultiPlanLabel.TabIndex = 531
        Me.MultiPlanLabel.Text = "24時間計画"
        Me.MultiPlanLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'BtnAar1
        Me.BtnAar1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAar1.ForeColor = System.Drawing.Color.Black
        Me.BtnAar1.Image = CType(resources.GetObject("BtnAar1.Image"), System.Drawing.Image)
        Me.BtnAar1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAar1.Location = New System.Drawing.Point(42, 104)
        Me.BtnAar1.Name = "BtnAar1"
        Me.BtnAar1.Size = New System.Drawing.Size(106, 40)
        Me.BtnAar1.TabIndex = 533
        Me.BtnAar1.Text = "複数連打"
        Me.BtnAar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAar1.UseVisualStyleBackColor = True
        'MultiRapidLabel
        Me.MultiRapidLabel.BackColor = System.Drawing.Color.Transparent
        Me.MultiRapidLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MultiRapidLabel.Location = New System.Drawing.Point(32, 100)
        Me.MultiRapidLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiRapidLabel.Name = "MultiRapidLabel"
        Me.MultiRapidLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.MultiRapidLabel.Size = New System.Drawing.Size(223, 48)
        Me.MultiRapidLabel.TabIndex = 530
        Me.MultiRapidLabel.Text = "多連打クリック"
        Me.MultiRapidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'BtnAas1
        Me.BtnAas1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAas1.ForeColor = System.Drawing.Color.Black
        Me.BtnAas1.Image = CType(resources.GetObject("BtnAas1.Image"), System.Drawing.Image)
        Me.BtnAas1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAas1.Location = New System.Drawing.Point(42, 45)
        Me.BtnAas1.Name = "BtnAas1"
        Me.BtnAas1.Size = New System.Drawing.Size(106, 40)
        Me.BtnAas1.TabIndex = 532
        Me.BtnAas1.Text = "複数同時"
        Me.BtnAas1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAas1.UseVisualStyleBackColor = True
        'SimultaneousLabel
        Me.SimultaneousLabel.BackColor = System.Drawing.Color.Transparent
        Me.SimultaneousLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SimultaneousLabel.Location = New System.Drawing.Point(32, 41)
        Me.SimultaneousLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.SimultaneousLabel.Name = "SimultaneousLabel"
        Me.SimultaneousLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.SimultaneousLabel.Size = New System.Drawing.Size(223, 48)
        Me.SimultaneousLabel.TabIndex = 529
        Me.SimultaneousLabel.Text = "同時クリック"
        Me.SimultaneousLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PermissionGroup
        Me.PermissionGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PermissionGroup.Controls.Add(Me.PermissionNoteLabel)
        Me.PermissionGroup.Controls.Add(Me.PermissionButton)
        Me.PermissionGroup.Controls.Add(Me.PermittedPcTextBox)
        Me.PermissionGroup.Controls.Add(Me.PermittedPcLabel)
        Me.PermissionGroup.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PermissionGroup.ForeColor = System.Drawing.Color.White
        Me.PermissionGroup.Location = New System.Drawing.Point(336, 112)
        Me.PermissionGroup.Name = "PermissionGroup"
        Me.PermissionGroup.Size = New System.Drawing.Size(436, 158)
        Me.PermissionGroup.TabIndex = 586
        Me.PermissionGroup.TabStop = False
        Me.PermissionGroup.Text = "使用許可（▼事前に使用許可の設定が必要です）"
        'PermissionNoteLabel
        Me.PermissionNoteLabel.BackColor = System.Drawing.Color.Olive
        Me.PermissionNoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PermissionNoteLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PermissionNoteLabel.ForeColor = System.Drawing.Color.White
        Me.PermissionNoteLabel.Location = New System.Drawing.Point(23, 105)
        Me.PermissionNoteLabel.Name = "PermissionNoteLabel"
        Me.PermissionNoteLabel.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.PermissionNoteLabel.Size = New System.Drawing.Size(275, 24)
        Me.PermissionNoteLabel.TabIndex = 105
        Me.PermissionNoteLabel.Text = "製品インストール数分 使用許可できます。"
        Me.PermissionNoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PermissionButton
        Me.PermissionButton.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PermissionButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PermissionButton.Image = CType(resources.GetObject("BtnXpm1.Image"), System.Drawing.Image)
        Me.PermissionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PermissionButton.Location = New System.Drawing.Point(307, 97)
        Me.PermissionButton.Name = "PermissionButton"
        Me.PermissionButton.Size = New System.Drawing.Size(110, 40)
        Me.PermissionButton.TabIndex = 104
        Me.PermissionButton.Text = "使用許可"
        Me.PermissionButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PermissionButton.UseVisualStyleBackColor = True
        'PermittedPcTextBox
        Me.PermittedPcTextBox.BackColor = System.Drawing.Color.LightGray
        Me.PermittedPcTextBox.Enabled = False
        Me.PermittedPcTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PermittedPcTextBox.Location = New System.Drawing.Point(23, 62)
        Me.PermittedPcTextBox.Name = "PermittedPcTextBox"
        Me.PermittedPcTextBox.ReadOnly = True
        Me.PermittedPcTextBox.Size = New System.Drawing.Size(394, 27)
        Me.PermittedPcTextBox.TabIndex = 103
        'PermittedPcLabel
        Me.PermittedPcLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PermittedPcLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PermittedPcLabel.ForeColor = System.Drawing.Color.White
        Me.PermittedPcLabel.Location = New System.Drawing.Point(19, 34)
        Me.PermittedPcLabel.Name = "PermittedPcLabel"
        Me.PermittedPcLabel.Size = New System.Drawing.Size(106, 27)
        Me.PermittedPcLabel.TabIndex = 102
        Me.PermittedPcLabel.Text = "使用許可PC"
        Me.PermittedPcLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ToolsGroup
        Me.ToolsGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolsGroup.Controls.Add(Me.BtnClk1)
        Me.ToolsGroup.Controls.Add(Me.BtnTme1)
        Me.ToolsGroup.ForeColor = System.Drawing.Color.White
        Me.ToolsGroup.Location = New System.Drawing.Point(336, 285)
        Me.ToolsGroup.Name = "ToolsGroup"
        Me.ToolsGroup.Size = New System.Drawing.Size(349, 64)
        Me.ToolsGroup.TabIndex = 587
        Me.ToolsGroup.TabStop = False
        Me.ToolsGroup.Text = "ツール"
        'BtnClk1
        Me.BtnClk1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnClk1.ForeColor = System.Drawing.Color.Black
        Me.BtnClk1.Image = CType(resources.GetObject("BtnClk1.Image"), System.Drawing.Image)
        Me.BtnClk1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClk1.Location = New System.Drawing.Point(175, 14)
        Me.BtnClk1.Name = "BtnClk1"
        Me.BtnClk1.Size = New System.Drawing.Size(146, 40)
        Me.BtnClk1.TabIndex = 32
        Me.BtnClk1.Text = "クリックテスト"
        Me.BtnClk1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClk1.UseVisualStyleBackColor = True
        'BtnTme1
        Me.BtnTme1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnTme1.ForeColor = System.Drawing.Color.Black
        Me.BtnTme1.Image = CType(resources.GetObject("BtnTme1.Image"), System.Drawing.Image)
        Me.BtnTme1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTme1.Location = New System.Drawing.Point(49, 14)
        Me.BtnTme1.Name = "BtnTme1"
        Me.BtnTme1.Size = New System.Drawing.Size(110, 40)
        Me.BtnTme1.TabIndex = 31
        Me.BtnTme1.Text = "時刻同期"
        Me.BtnTme1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnTme1.UseVisualStyleBackColor = True
        'ManagementGroup
        Me.ManagementGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ManagementGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ManagementGroup.Controls.Add(Me.BtnSpd1)
        Me.ManagementGroup.Controls.Add(Me.CopyrightPicture)
        Me.ManagementGroup.Controls.Add(Me.BtnVer1)
        Me.ManagementGroup.Controls.Add(Me.BtnRes1)
        Me.ManagementGroup.Controls.Add(Me.BtnBak1)
        Me.ManagementGroup.Controls.Add(Me.BtnLix1)
        Me.ManagementGroup.Controls.Add(Me.BtnInf1)
        Me.ManagementGroup.Controls.Add(Me.PasswordChangeButton)
        Me.ManagementGroup.Controls.Add(Me.BtnRst1)
        Me.ManagementGroup.Controls.Add(Me.BtnSet1)
        Me.ManagementGroup.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ManagementGroup.ForeColor = System.Drawing.Color.White
        Me.ManagementGroup.Location = New System.Drawing.Point(13, 366)
        Me.ManagementGroup.Name = "ManagementGroup"
        Me.ManagementGroup.Size = New System.Drawing.Size(760, 216)
        Me.ManagementGroup.TabIndex = 588
        Me.ManagementGroup.TabStop = False
        Me.ManagementGroup.Text = "管理"
        'BtnSpd1
        Me.BtnSpd1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSpd1.ForeColor = System.Drawing.Color.Black
        Me.BtnSpd1.Image = CType(resources.GetObject("BtnSpd1.Image"), System.Drawing.Image)
        Me.BtnSpd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSpd1.Location = New System.Drawing.Point(300, 157)
        Me.BtnSpd1.Name = "BtnSpd1"
        Me.BtnSpd1.Size = New System.Drawing.Size(124, 40)
        Me.BtnSpd1.TabIndex = 530
        Me.BtnSpd1.Text = "通信速度確認"
        Me.BtnSpd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSpd1.UseVisualStyleBackColor = True
        'CopyrightPicture
        Me.CopyrightPicture.Image = CType(resources.GetObject("PicCop1.Image"), System.Drawing.Image)
        Me.CopyrightPicture.Location = New System.Drawing.Point(674, 170)
        Me.CopyrightPicture.Name = "CopyrightPicture"
        Me.CopyrightPicture.Size = New System.Drawing.Size(80, 40)
        Me.CopyrightPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.CopyrightPicture.TabIndex = 531
        Me.CopyrightPicture.TabStop = False
        'BtnVer1
        Me.BtnVer1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnVer1.ForeColor = System.Drawing.Color.Black
        Me.BtnVer1.Image = CType(resources.GetObject("BtnVer1.Image"), System.Drawing.Image)
        Me.BtnVer1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVer1.Location = New System.Drawing.Point(36, 157)
        Me.BtnVer1.Name = "BtnVer1"
        Me.BtnVer1.Size = New System.Drawing.Size(146, 40)
        Me.BtnVer1.TabIndex = 529
        Me.BtnVer1.Text = "バージョン情報"
        Me.BtnVer1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnVer1.UseVisualStyleBackColor = True
        'BtnRes1
        Me.BtnRes1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRes1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.BtnRes1.Image = CType(resources.GetObject("BtnRes1.Image"), System.Drawing.Image)
        Me.BtnRes1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRes1.Location = New System.Drawing.Point(530, 90)
        Me.BtnRes1.Name = "BtnRes1"
        Me.BtnRes1.Size = New System.Drawing.Size(210, 40)
        Me.BtnRes1.TabIndex = 403
        Me.BtnRes1.Text = "弊社サーバーからリストア"
        Me.BtnRes1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRes1.UseVisualStyleBackColor = True
        'BtnBak1
        Me.BtnBak1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnBak1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.BtnBak1.Image = CType(resources.GetObject("BtnBak1.Image"), System.Drawing.Image)
        Me.BtnBak1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBak1.Location = New System.Drawing.Point(530, 37)
        Me.BtnBak1.Name = "BtnBak1"
        Me.BtnBak1.Size = New System.Drawing.Size(210, 40)
        Me.BtnBak1.TabIndex = 402
        Me.BtnBak1.Text = "弊社サーバーへバックアップ"
        Me.BtnBak1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBak1.UseVisualStyleBackColor = True
        'BtnLix1
        Me.BtnLix1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnLix1.ForeColor = System.Drawing.Color.Gray
        Me.BtnLix1.Image = CType(resources.GetObject("BtnLix1.Image"), System.Drawing.Image)
        Me.BtnLix1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLix1.Location = New System.Drawing.Point(300, 101)
        Me.BtnLix1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLix1.Name = "BtnLix1"
        Me.BtnLix1.Size = New System.Drawing.Size(117, 29)
        Me.BtnLix1.TabIndex = 312
        Me.BtnLix1.Text = "ライセンス削除"
        Me.BtnLix1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnLix1.UseVisualStyleBackColor = True
        'BtnInf1
        Me.BtnInf1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnInf1.ForeColor = System.Drawing.Color.Black
        Me.BtnInf1.Image = CType(resources.GetObject("BtnInf1.Image"), System.Drawing.Image)
        Me.BtnInf1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnInf1.Location = New System.Drawing.Point(154, 90)
        Me.BtnInf1.Name = "BtnInf1"
        Me.BtnInf1.Size = New System.Drawing.Size(135, 40)
        Me.BtnInf1.TabIndex = 311
        Me.BtnInf1.Text = "ライセンス情報"
        Me.BtnInf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnInf1.UseVisualStyleBackColor = True
        'PasswordChangeButton
        Me.PasswordChangeButton.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PasswordChangeButton.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.PasswordChangeButton.Image = CType(resources.GetObject("BtnPwd1.Image"), System.Drawing.Image)
        Me.PasswordChangeButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PasswordChangeButton.Location = New System.Drawing.Point(300, 37)
        Me.PasswordChangeButton.Name = "PasswordChangeButton"
        Me.PasswordChangeButton.Size = New System.Drawing.Size(139, 40)
        Me.PasswordChangeButton.TabIndex = 310
        Me.PasswordChangeButton.Text = "パスワード変更"
        Me.PasswordChangeButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PasswordChangeButton.UseVisualStyleBackColor = True
        'BtnRst1
        Me.BtnRst1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRst1.ForeColor = System.Drawing.Color.Black
        Me.BtnRst1.Image = CType(resources.GetObject("BtnRst1.Image"), System.Drawing.Image)
        Me.BtnRst1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRst1.Location = New System.Drawing.Point(154, 36)
        Me.BtnRst1.Name = "BtnRst1"
        Me.BtnRst1.Size = New System.Drawing.Size(110, 40)
        Me.BtnRst1.TabIndex = 309
        Me.BtnRst1.Text = "環境リセット"
        Me.BtnRst1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRst1.UseVisualStyleBackColor = True
        'BtnSet1
        Me.BtnSet1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSet1.ForeColor = System.Drawing.Color.Black
        Me.BtnSet1.Image = CType(resources.GetObject("BtnSet1.Image"), System.Drawing.Image)
        Me.BtnSet1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSet1.Location = New System.Drawing.Point(36, 36)
        Me.BtnSet1.Name = "BtnSet1"
        Me.BtnSet1.Size = New System.Drawing.Size(81, 40)
        Me.BtnSet1.TabIndex = 307
        Me.BtnSet1.Text = "設定"
        Me.BtnSet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSet1.UseVisualStyleBackColor = True
        'InitialMenuForm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 621)
        Me.Controls.Add(Me.ManagementGroup)
        Me.Controls.Add(Me.ToolsGroup)
        Me.Controls.Add(Me.PermissionGroup)
        Me.Controls.Add(Me.ProductStatusGroup)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.MaintenanceLabel)
        Me.Controls.Add(Me.BtnFol1)
        Me.Controls.Add(Me.BtnUpd1)
        Me.Controls.Add(Me.BtnEnd1)
        Me.Controls.Add(Me.LblTtl1)
        Me.Controls.Add(Me.HelpButton)
        Me.Controls.Add(Me.PicTtl1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InitialMenuForm"
        CType(Me.PicTtl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.ProductStatusGroup.ResumeLayout(False)
        Me.PermissionGroup.ResumeLayout(False)
        Me.PermissionGroup.PerformLayout()
        Me.ToolsGroup.ResumeLayout(False)
        Me.ManagementGroup.ResumeLayout(False)
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StartupTimer As Timer
    Friend WithEvents MaintenanceTimer As Timer
    Friend WithEvents VersionLabel As Label
    Friend WithEvents MaintenanceLabel As Label
    Friend WithEvents BtnFol1 As Button
    Friend WithEvents BtnUpd1 As Button
    Friend WithEvents BtnEnd1 As Button
    Friend WithEvents StatusLabel As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents LblTtl1 As Label
    Friend Shadows WithEvents HelpButton As Button
    Friend WithEvents PicTtl1 As PictureBox
    Friend WithEvents StaStr1 As StatusStrip
    Friend WithEvents ProductStatusGroup As GroupBox
    Friend WithEvents MultiPlanButton As Button
    Friend WithEvents MultiPlanLabel As Label
    Friend WithEvents BtnAar1 As Button
    Friend WithEvents MultiRapidLabel As Label
    Friend WithEvents BtnAas1 As Button
    Friend WithEvents SimultaneousLabel As Label
    Friend WithEvents PermissionGroup As GroupBox
    Friend WithEvents PermissionNoteLabel As Label
    Friend WithEvents PermissionButton As Button
    Friend WithEvents PermittedPcTextBox As TextBox
    Friend WithEvents PermittedPcLabel As Label
    Friend WithEvents ToolsGroup As GroupBox
    Friend WithEvents BtnClk1 As Button
    Friend WithEvents BtnTme1 As Button
    Friend WithEvents ManagementGroup As GroupBox
    Friend WithEvents BtnRes1 As Button
    Friend WithEvents BtnBak1 As Button
    Friend WithEvents BtnLix1 As Button
    Friend WithEvents BtnInf1 As Button
    Friend WithEvents PasswordChangeButton As Button
    Friend WithEvents BtnRst1 As Button
    Friend WithEvents BtnSet1 As Button
    Friend WithEvents BtnSpd1 As Button
    Friend WithEvents CopyrightPicture As PictureBox
    Friend WithEvents BtnVer1 As Button
End Class
