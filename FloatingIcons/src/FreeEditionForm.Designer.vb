<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FreeEditionForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FreeEditionForm))
        Me.StaStr1 = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblTtl1 = New System.Windows.Forms.Label
        Me.HelpButton = New System.Windows.Forms.Button
        Me.PicTtl1 = New System.Windows.Forms.PictureBox
        Me.StartupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MaintenanceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.MaintenanceLabel = New System.Windows.Forms.Label
        Me.BtnFol1 = New System.Windows.Forms.Button
        Me.BtnUpd1 = New System.Windows.Forms.Button
        Me.BtnEnd1 = New System.Windows.Forms.Button
        Me.StatusGroup = New System.Windows.Forms.GroupBox
        Me.FreeBadgePicture = New System.Windows.Forms.PictureBox
        Me.PlanButton = New System.Windows.Forms.Button
        Me.PlanLabel = New System.Windows.Forms.Label
        Me.BtnAar1 = New System.Windows.Forms.Button
        Me.RepeatLabel = New System.Windows.Forms.Label
        Me.BtnAas1 = New System.Windows.Forms.Button
        Me.SimultaneousLabel = New System.Windows.Forms.Label
        Me.BtnRst1 = New System.Windows.Forms.Button
        Me.FreeNoticeLabel = New System.Windows.Forms.Label
        Me.GrpApp1 = New System.Windows.Forms.GroupBox
        Me.BtnPay1 = New System.Windows.Forms.Button
        Me.CustomerNumberBox = New System.Windows.Forms.TextBox
        Me.CustomerNumberLabel = New System.Windows.Forms.Label
        Me.BtnBuy1 = New System.Windows.Forms.Button
        Me.LblBuy1 = New System.Windows.Forms.Label
        Me.BtnSitQ = New System.Windows.Forms.Button
        Me.BtnSitM = New System.Windows.Forms.Button
        Me.BtnSitW = New System.Windows.Forms.Button
        Me.LblNew1 = New System.Windows.Forms.Label
        Me.TxtInf1 = New System.Windows.Forms.TextBox
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.CopyrightPicture = New System.Windows.Forms.PictureBox
        Me.BtnSitZ = New System.Windows.Forms.Button
        Me.LblSec1 = New System.Windows.Forms.Label
        Me.ToolsGroup = New System.Windows.Forms.GroupBox
        Me.BtnClk1 = New System.Windows.Forms.Button
        Me.BtnTme1 = New System.Windows.Forms.Button
        Me.StaStr1.SuspendLayout()
        CType(Me.PicTtl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusGroup.SuspendLayout()
        CType(Me.FreeBadgePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpApp1.SuspendLayout()
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.ToolStripStatusLabel1})
        Me.StaStr1.Location = New System.Drawing.Point(0, 596)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(784, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 0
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
        'LblTtl1
        '
        Me.LblTtl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTtl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTtl1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTtl1.ForeColor = System.Drawing.Color.GhostWhite
        Me.LblTtl1.Location = New System.Drawing.Point(13, 13)
        Me.LblTtl1.Name = "LblTtl1"
        Me.LblTtl1.Size = New System.Drawing.Size(482, 19)
        Me.LblTtl1.TabIndex = 100
        Me.LblTtl1.Text = "特殊なマウスクリックに対応する、ユーティリティソフト★"
        Me.LblTtl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(740, 3)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(40, 38)
        Me.HelpButton.TabIndex = 121
        Me.HelpButton.UseVisualStyleBackColor = True
        '
        'PicTtl1
        '
        Me.PicTtl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicTtl1.Image = CType(resources.GetObject("PicTtl1.Image"), System.Drawing.Image)
        Me.PicTtl1.Location = New System.Drawing.Point(13, 35)
        Me.PicTtl1.Name = "PicTtl1"
        Me.PicTtl1.Size = New System.Drawing.Size(482, 62)
        Me.PicTtl1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicTtl1.TabIndex = 323
        Me.PicTtl1.TabStop = False
        '
        'MaintenanceTimer
        '
        Me.MaintenanceTimer.Enabled = True
        Me.MaintenanceTimer.Interval = 60000
        '
        'VersionLabel
        '
        Me.VersionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VersionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VersionLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.White
        Me.VersionLabel.Location = New System.Drawing.Point(501, 13)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(233, 20)
        Me.VersionLabel.TabIndex = 101
        Me.VersionLabel.Text = "詳細バージョン番号：6.0.0.00★"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaintenanceLabel
        '
        Me.MaintenanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaintenanceLabel.BackColor = System.Drawing.Color.Red
        Me.MaintenanceLabel.ForeColor = System.Drawing.Color.LightYellow
        Me.MaintenanceLabel.Location = New System.Drawing.Point(501, 35)
        Me.MaintenanceLabel.Name = "MaintenanceLabel"
        Me.MaintenanceLabel.Padding = New System.Windows.Forms.Padding(2)
        Me.MaintenanceLabel.Size = New System.Drawing.Size(233, 19)
        Me.MaintenanceLabel.TabIndex = 504
        Me.MaintenanceLabel.Text = "弊社サーバーメンテ中"
        Me.MaintenanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MaintenanceLabel.Visible = False
        '
        'BtnFol1
        '
        Me.BtnFol1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnFol1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.BtnFol1.Image = CType(resources.GetObject("BtnFol1.Image"), System.Drawing.Image)
        Me.BtnFol1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFol1.Location = New System.Drawing.Point(628, 54)
        Me.BtnFol1.Name = "BtnFol1"
        Me.BtnFol1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.BtnFol1.Size = New System.Drawing.Size(106, 21)
        Me.BtnFol1.TabIndex = 112
        Me.BtnFol1.Text = "ソフトフォルダー"
        Me.BtnFol1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFol1.UseVisualStyleBackColor = True
        '
        'BtnUpd1
        '
        Me.BtnUpd1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnUpd1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.BtnUpd1.Image = CType(resources.GetObject("BtnUpd1.Image"), System.Drawing.Image)
        Me.BtnUpd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUpd1.Location = New System.Drawing.Point(628, 76)
        Me.BtnUpd1.Name = "BtnUpd1"
        Me.BtnUpd1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.BtnUpd1.Size = New System.Drawing.Size(106, 21)
        Me.BtnUpd1.TabIndex = 113
        Me.BtnUpd1.Text = "ソフト強制更新"
        Me.BtnUpd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUpd1.UseVisualStyleBackColor = True
        '
        'BtnEnd1
        '
        Me.BtnEnd1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnEnd1.ForeColor = System.Drawing.Color.Black
        Me.BtnEnd1.Image = CType(resources.GetObject("BtnEnd1.Image"), System.Drawing.Image)
        Me.BtnEnd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEnd1.Location = New System.Drawing.Point(501, 57)
        Me.BtnEnd1.Name = "BtnEnd1"
        Me.BtnEnd1.Size = New System.Drawing.Size(118, 40)
        Me.BtnEnd1.TabIndex = 111
        Me.BtnEnd1.Text = "ソフト終了"
        Me.BtnEnd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEnd1.UseVisualStyleBackColor = True
        '
        'StatusGroup
        '
        Me.StatusGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StatusGroup.Controls.Add(Me.FreeBadgePicture)
        Me.StatusGroup.Controls.Add(Me.PlanButton)
        Me.StatusGroup.Controls.Add(Me.PlanLabel)
        Me.StatusGroup.Controls.Add(Me.BtnAar1)
        Me.StatusGroup.Controls.Add(Me.RepeatLabel)
        Me.StatusGroup.Controls.Add(Me.BtnAas1)
        Me.StatusGroup.Controls.Add(Me.SimultaneousLabel)
        Me.StatusGroup.Controls.Add(Me.BtnRst1)
        Me.StatusGroup.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusGroup.ForeColor = System.Drawing.Color.White
        Me.StatusGroup.Location = New System.Drawing.Point(13, 108)
        Me.StatusGroup.Name = "StatusGroup"
        Me.StatusGroup.Size = New System.Drawing.Size(345, 204)
        Me.StatusGroup.TabIndex = 10
        Me.StatusGroup.TabStop = False
        Me.StatusGroup.Text = "無料版稼働"
        '
        'FreeBadgePicture
        '
        Me.FreeBadgePicture.Image = CType(resources.GetObject("PicFre1.Image"), System.Drawing.Image)
        Me.FreeBadgePicture.Location = New System.Drawing.Point(277, 22)
        Me.FreeBadgePicture.Name = "FreeBadgePicture"
        Me.FreeBadgePicture.Size = New System.Drawing.Size(60, 24)
        Me.FreeBadgePicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FreeBadgePicture.TabIndex = 511
        Me.FreeBadgePicture.TabStop = False
        '
        'PlanButton
        '
        Me.PlanButton.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PlanButton.ForeColor = System.Drawing.Color.Black
        Me.PlanButton.Image = CType(resources.GetObject("BtnAap1.Image"), System.Drawing.Image)
        Me.PlanButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PlanButton.Location = New System.Drawing.Point(20, 145)
        Me.PlanButton.Name = "PlanButton"
        Me.PlanButton.Size = New System.Drawing.Size(106, 40)
        Me.PlanButton.TabIndex = 23
        Me.PlanButton.Text = "複数計画"
        Me.PlanButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PlanButton.UseVisualStyleBackColor = True
        '
        'PlanLabel
        '
        Me.PlanLabel.BackColor = System.Drawing.Color.Transparent
        Me.PlanLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PlanLabel.Location = New System.Drawing.Point(10, 141)
        Me.PlanLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.PlanLabel.Name = "PlanLabel"
        Me.PlanLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.PlanLabel.Size = New System.Drawing.Size(223, 48)
        Me.PlanLabel.TabIndex = 13
        Me.PlanLabel.Text = "24時間計画"
        Me.PlanLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAar1
        '
        Me.BtnAar1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAar1.ForeColor = System.Drawing.Color.Black
        Me.BtnAar1.Image = CType(resources.GetObject("BtnAar1.Image"), System.Drawing.Image)
        Me.BtnAar1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAar1.Location = New System.Drawing.Point(20, 85)
        Me.BtnAar1.Name = "BtnAar1"
        Me.BtnAar1.Size = New System.Drawing.Size(106, 40)
        Me.BtnAar1.TabIndex = 22
        Me.BtnAar1.Text = "複数連打"
        Me.BtnAar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAar1.UseVisualStyleBackColor = True
        '
        'RepeatLabel
        '
        Me.RepeatLabel.BackColor = System.Drawing.Color.Transparent
        Me.RepeatLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RepeatLabel.Location = New System.Drawing.Point(10, 81)
        Me.RepeatLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.RepeatLabel.Name = "RepeatLabel"
        Me.RepeatLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.RepeatLabel.Size = New System.Drawing.Size(223, 48)
        Me.RepeatLabel.TabIndex = 12
        Me.RepeatLabel.Text = "多連打クリック"
        Me.RepeatLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAas1
        '
        Me.BtnAas1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAas1.ForeColor = System.Drawing.Color.Black
        Me.BtnAas1.Image = CType(resources.GetObject("BtnAas1.Image"), System.Drawing.Image)
        Me.BtnAas1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAas1.Location = New System.Drawing.Point(20, 26)
        Me.BtnAas1.Name = "BtnAas1"
        Me.BtnAas1.Size = New System.Drawing.Size(106, 40)
        Me.BtnAas1.TabIndex = 21
        Me.BtnAas1.Text = "複数同時"
        Me.BtnAas1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAas1.UseVisualStyleBackColor = True
        '
        'SimultaneousLabel
        '
        Me.SimultaneousLabel.BackColor = System.Drawing.Color.Transparent
        Me.SimultaneousLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SimultaneousLabel.Location = New System.Drawing.Point(10, 22)
        Me.SimultaneousLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.SimultaneousLabel.Name = "SimultaneousLabel"
        Me.SimultaneousLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.SimultaneousLabel.Size = New System.Drawing.Size(223, 48)
        Me.SimultaneousLabel.TabIndex = 11
        Me.SimultaneousLabel.Text = "同時クリック"
        Me.SimultaneousLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnRst1
        '
        Me.BtnRst1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRst1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRst1.ForeColor = System.Drawing.Color.DimGray
        Me.BtnRst1.Image = CType(resources.GetObject("BtnRst1.Image"), System.Drawing.Image)
        Me.BtnRst1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRst1.Location = New System.Drawing.Point(249, 172)
        Me.BtnRst1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRst1.Name = "BtnRst1"
        Me.BtnRst1.Size = New System.Drawing.Size(88, 23)
        Me.BtnRst1.TabIndex = 25
        Me.BtnRst1.Text = "環境リセット"
        Me.BtnRst1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRst1.UseVisualStyleBackColor = True
        '
        'FreeNoticeLabel
        '
        Me.FreeNoticeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FreeNoticeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FreeNoticeLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FreeNoticeLabel.ForeColor = System.Drawing.Color.White
        Me.FreeNoticeLabel.Location = New System.Drawing.Point(368, 108)
        Me.FreeNoticeLabel.Name = "FreeNoticeLabel"
        Me.FreeNoticeLabel.Size = New System.Drawing.Size(404, 34)
        Me.FreeNoticeLabel.TabIndex = 40
        Me.FreeNoticeLabel.Text = "無料版は、パターン数、使用回数や使用時間の制限があります。"
        Me.FreeNoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpApp1
        '
        Me.GrpApp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GrpApp1.Controls.Add(Me.BtnPay1)
        Me.GrpApp1.Controls.Add(Me.CustomerNumberBox)
        Me.GrpApp1.Controls.Add(Me.CustomerNumberLabel)
        Me.GrpApp1.Controls.Add(Me.BtnBuy1)
        Me.GrpApp1.Controls.Add(Me.LblBuy1)
        Me.GrpApp1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GrpApp1.ForeColor = System.Drawing.Color.White
        Me.GrpApp1.Location = New System.Drawing.Point(369, 152)
        Me.GrpApp1.Name = "GrpApp1"
        Me.GrpApp1.Size = New System.Drawing.Size(403, 160)
        Me.GrpApp1.TabIndex = 50
        Me.GrpApp1.TabStop = False
        Me.GrpApp1.Text = "（制限なしの）有料版切替"
        '
        'BtnPay1
        '
        Me.BtnPay1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnPay1.ForeColor = System.Drawing.Color.Black
        Me.BtnPay1.Image = CType(resources.GetObject("BtnPay1.Image"), System.Drawing.Image)
        Me.BtnPay1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPay1.Location = New System.Drawing.Point(272, 108)
        Me.BtnPay1.Name = "BtnPay1"
        Me.BtnPay1.Size = New System.Drawing.Size(116, 40)
        Me.BtnPay1.TabIndex = 55
        Me.BtnPay1.Text = "有料版変更"
        Me.BtnPay1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPay1.UseVisualStyleBackColor = True
        '
        'CustomerNumberBox
        '
        Me.CustomerNumberBox.BackColor = System.Drawing.Color.LemonChiffon
        Me.CustomerNumberBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CustomerNumberBox.Location = New System.Drawing.Point(110, 116)
        Me.CustomerNumberBox.Name = "CustomerNumberBox"
        Me.CustomerNumberBox.Size = New System.Drawing.Size(156, 27)
        Me.CustomerNumberBox.TabIndex = 54
        '
        'CustomerNumberLabel
        '
        Me.CustomerNumberLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustomerNumberLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CustomerNumberLabel.ForeColor = System.Drawing.Color.White
        Me.CustomerNumberLabel.Location = New System.Drawing.Point(18, 116)
        Me.CustomerNumberLabel.Name = "CustomerNumberLabel"
        Me.CustomerNumberLabel.Size = New System.Drawing.Size(92, 27)
        Me.CustomerNumberLabel.TabIndex = 53
        Me.CustomerNumberLabel.Text = "お客様番号"
        Me.CustomerNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnBuy1
        '
        Me.BtnBuy1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnBuy1.ForeColor = System.Drawing.Color.Black
        Me.BtnBuy1.Image = CType(resources.GetObject("BtnBuy1.Image"), System.Drawing.Image)
        Me.BtnBuy1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBuy1.Location = New System.Drawing.Point(259, 43)
        Me.BtnBuy1.Name = "BtnBuy1"
        Me.BtnBuy1.Size = New System.Drawing.Size(121, 40)
        Me.BtnBuy1.TabIndex = 52
        Me.BtnBuy1.Text = "有料版購入"
        Me.BtnBuy1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBuy1.UseVisualStyleBackColor = True
        '
        'LblBuy1
        '
        Me.LblBuy1.BackColor = System.Drawing.Color.NavajoWhite
        Me.LblBuy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBuy1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBuy1.ForeColor = System.Drawing.Color.Black
        Me.LblBuy1.Location = New System.Drawing.Point(18, 26)
        Me.LblBuy1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblBuy1.Name = "LblBuy1"
        Me.LblBuy1.Padding = New System.Windows.Forms.Padding(4)
        Me.LblBuy1.Size = New System.Drawing.Size(370, 72)
        Me.LblBuy1.TabIndex = 51
        Me.LblBuy1.Text = "有料版購入後 弊社から提示いたします" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お客様番号を、下記のお客様番号欄に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力し、［有料版変更］してください。"
        '
        'BtnSitQ
        '
        Me.BtnSitQ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitQ.ForeColor = System.Drawing.Color.Black
        Me.BtnSitQ.Image = CType(resources.GetObject("BtnSitQ.Image"), System.Drawing.Image)
        Me.BtnSitQ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitQ.Location = New System.Drawing.Point(370, 338)
        Me.BtnSitQ.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSitQ.Name = "BtnSitQ"
        Me.BtnSitQ.Size = New System.Drawing.Size(120, 36)
        Me.BtnSitQ.TabIndex = 60
        Me.BtnSitQ.Text = "お問い合わせ"
        Me.BtnSitQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitQ.UseVisualStyleBackColor = True
        '
        'BtnSitM
        '
        Me.BtnSitM.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitM.ForeColor = System.Drawing.Color.Black
        Me.BtnSitM.Image = CType(resources.GetObject("BtnSitM.Image"), System.Drawing.Image)
        Me.BtnSitM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitM.Location = New System.Drawing.Point(495, 338)
        Me.BtnSitM.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSitM.Name = "BtnSitM"
        Me.BtnSitM.Size = New System.Drawing.Size(160, 36)
        Me.BtnSitM.TabIndex = 61
        Me.BtnSitM.Text = "『マルクリ番』サイト"
        Me.BtnSitM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitM.UseVisualStyleBackColor = True
        '
        'BtnSitW
        '
        Me.BtnSitW.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitW.Image = CType(resources.GetObject("BtnSitW.Image"), System.Drawing.Image)
        Me.BtnSitW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitW.Location = New System.Drawing.Point(660, 338)
        Me.BtnSitW.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSitW.Name = "BtnSitW"
        Me.BtnSitW.Size = New System.Drawing.Size(111, 36)
        Me.BtnSitW.TabIndex = 62
        Me.BtnSitW.Text = "弊社サイト"
        Me.BtnSitW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitW.UseVisualStyleBackColor = True
        '
        'LblNew1
        '
        Me.LblNew1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblNew1.BackColor = System.Drawing.Color.Gold
        Me.LblNew1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblNew1.Location = New System.Drawing.Point(36, 397)
        Me.LblNew1.Name = "LblNew1"
        Me.LblNew1.Size = New System.Drawing.Size(136, 19)
        Me.LblNew1.TabIndex = 70
        Me.LblNew1.Text = "▼最新情報があります！"
        Me.LblNew1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNew1.Visible = False
        '
        'TxtInf1
        '
        Me.TxtInf1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtInf1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TxtInf1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtInf1.ForeColor = System.Drawing.Color.White
        Me.TxtInf1.Location = New System.Drawing.Point(15, 443)
        Me.TxtInf1.Multiline = True
        Me.TxtInf1.Name = "TxtInf1"
        Me.TxtInf1.ReadOnly = True
        Me.TxtInf1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtInf1.Size = New System.Drawing.Size(759, 140)
        Me.TxtInf1.TabIndex = 72
        Me.TxtInf1.TabStop = False
        '
        'InfoLabel
        '
        Me.InfoLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.InfoLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel.ForeColor = System.Drawing.Color.Black
        Me.InfoLabel.Location = New System.Drawing.Point(11, 416)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(235, 24)
        Me.InfoLabel.TabIndex = 71
        Me.InfoLabel.Text = "▼『マルチクリック番６』最新情報"
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CopyrightPicture
        '
        Me.CopyrightPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CopyrightPicture.Image = CType(resources.GetObject("PicCop1.Image"), System.Drawing.Image)
        Me.CopyrightPicture.Location = New System.Drawing.Point(693, 397)
        Me.CopyrightPicture.Name = "CopyrightPicture"
        Me.CopyrightPicture.Size = New System.Drawing.Size(80, 40)
        Me.CopyrightPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.CopyrightPicture.TabIndex = 540
        Me.CopyrightPicture.TabStop = False
        '
        'BtnSitZ
        '
        Me.BtnSitZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSitZ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitZ.Image = CType(resources.GetObject("BtnSitZ.Image"), System.Drawing.Image)
        Me.BtnSitZ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitZ.Location = New System.Drawing.Point(290, 401)
        Me.BtnSitZ.Name = "BtnSitZ"
        Me.BtnSitZ.Size = New System.Drawing.Size(193, 32)
        Me.BtnSitZ.TabIndex = 81
        Me.BtnSitZ.Text = "セキュリティ対策は こちら"
        Me.BtnSitZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitZ.UseVisualStyleBackColor = True
        '
        'LblSec1
        '
        Me.LblSec1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSec1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblSec1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSec1.ForeColor = System.Drawing.Color.Honeydew
        Me.LblSec1.Location = New System.Drawing.Point(286, 397)
        Me.LblSec1.Name = "LblSec1"
        Me.LblSec1.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.LblSec1.Size = New System.Drawing.Size(395, 40)
        Me.LblSec1.TabIndex = 80
        Me.LblSec1.Text = "『マルチクリック番６』ご使用前に " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "こちらの設定をお願いいたします。"
        Me.LblSec1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolsGroup
        '
        Me.ToolsGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolsGroup.Controls.Add(Me.BtnClk1)
        Me.ToolsGroup.Controls.Add(Me.BtnTme1)
        Me.ToolsGroup.ForeColor = System.Drawing.Color.White
        Me.ToolsGroup.Location = New System.Drawing.Point(13, 322)
        Me.ToolsGroup.Name = "ToolsGroup"
        Me.ToolsGroup.Size = New System.Drawing.Size(349, 64)
        Me.ToolsGroup.TabIndex = 30
        Me.ToolsGroup.TabStop = False
        Me.ToolsGroup.Text = "ツール"
        '
        'BtnClk1
        '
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
        '
        'BtnTme1
        '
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
        '
        'FreeEditionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 621)
        Me.Controls.Add(Me.ToolsGroup)
        Me.Controls.Add(Me.LblNew1)
        Me.Controls.Add(Me.TxtInf1)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.CopyrightPicture)
        Me.Controls.Add(Me.BtnSitZ)
        Me.Controls.Add(Me.LblSec1)
        Me.Controls.Add(Me.BtnSitQ)
        Me.Controls.Add(Me.BtnSitM)
        Me.Controls.Add(Me.BtnSitW)
        Me.Controls.Add(Me.GrpApp1)
        Me.Controls.Add(Me.FreeNoticeLabel)
        Me.Controls.Add(Me.StatusGroup)
        Me.Controls.Add(Me.MaintenanceLabel)
        Me.Controls.Add(Me.BtnFol1)
        Me.Controls.Add(Me.BtnUpd1)
        Me.Controls.Add(Me.BtnEnd1)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.LblTtl1)
        Me.Controls.Add(Me.HelpButton)
        Me.Controls.Add(Me.PicTtl1)
        Me.Controls.Add(Me.StaStr1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FreeEditionForm"
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        CType(Me.PicTtl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusGroup.ResumeLayout(False)
        Me.StatusGroup.PerformLayout()
        CType(Me.FreeBadgePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpApp1.ResumeLayout(False)
        Me.GrpApp1.PerformLayout()
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolsGroup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StaStr1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblTtl1 As System.Windows.Forms.Label
    Friend WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents PicTtl1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StartupTimer As System.Windows.Forms.Timer
    Friend WithEvents MaintenanceTimer As System.Windows.Forms.Timer
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents MaintenanceLabel As System.Windows.Forms.Label
    Friend WithEvents BtnFol1 As System.Windows.Forms.Button
    Friend WithEvents BtnUpd1 As System.Windows.Forms.Button
    Friend WithEvents BtnEnd1 As System.Windows.Forms.Button
    Friend WithEvents StatusGroup As System.Windows.Forms.GroupBox
    Friend WithEvents BtnRst1 As System.Windows.Forms.Button
    Friend WithEvents BtnAas1 As System.Windows.Forms.Button
    Friend WithEvents SimultaneousLabel As System.Windows.Forms.Label
    Friend WithEvents BtnAar1 As System.Windows.Forms.Button
    Friend WithEvents RepeatLabel As System.Windows.Forms.Label
    Friend WithEvents PlanButton As System.Windows.Forms.Button
    Friend WithEvents PlanLabel As System.Windows.Forms.Label
    Friend WithEvents FreeNoticeLabel As System.Windows.Forms.Label
    Friend WithEvents GrpApp1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPay1 As System.Windows.Forms.Button
    Friend WithEvents CustomerNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNumberLabel As System.Windows.Forms.Label
    Friend WithEvents BtnBuy1 As System.Windows.Forms.Button
    Friend WithEvents LblBuy1 As System.Windows.Forms.Label
    Friend WithEvents BtnSitQ As System.Windows.Forms.Button
    Friend WithEvents BtnSitM As System.Windows.Forms.Button
    Friend WithEvents BtnSitW As System.Windows.Forms.Button
    Friend WithEvents LblNew1 As System.Windows.Forms.Label
    Friend WithEvents TxtInf1 As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightPicture As System.Windows.Forms.PictureBox
    Friend WithEvents BtnSitZ As System.Windows.Forms.Button
    Friend WithEvents LblSec1 As System.Windows.Forms.Label
    Friend WithEvents ToolsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents BtnTme1 As System.Windows.Forms.Button
    Friend WithEvents FreeBadgePicture As System.Windows.Forms.PictureBox
    Friend WithEvents BtnClk1 As System.Windows.Forms.Button
End Class
