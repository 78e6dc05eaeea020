<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartupForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartupForm))
        Me.LblNew1 = New System.Windows.Forms.Label()
        Me.TxtInf1 = New System.Windows.Forms.TextBox()
        Me.InfoCaption = New System.Windows.Forms.Label()
        Me.CopyrightPicture = New System.Windows.Forms.PictureBox()
        Me.BtnSitZ = New System.Windows.Forms.Button()
        Me.LblSec1 = New System.Windows.Forms.Label()
        Me.BtnSitQ = New System.Windows.Forms.Button()
        Me.BtnSitM = New System.Windows.Forms.Button()
        Me.BtnSitW = New System.Windows.Forms.Button()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.StatusText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MaintenanceLabel = New System.Windows.Forms.Label()
        Me.BtnFol1 = New System.Windows.Forms.Button()
        Me.BtnUpd1 = New System.Windows.Forms.Button()
        Me.BtnEnd1 = New System.Windows.Forms.Button()
        Me.LblTtl1 = New System.Windows.Forms.Label()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.PicTtl1 = New System.Windows.Forms.PictureBox()
        Me.StaStr1 = New System.Windows.Forms.StatusStrip()
        Me.MaintenanceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StartupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GrpApp1 = New System.Windows.Forms.GroupBox()
        Me.CloudBackupLabel = New System.Windows.Forms.Label()
        Me.BtnSitL = New System.Windows.Forms.Button()
        Me.LblApp1 = New System.Windows.Forms.Label()
        Me.CloudConnectGroup = New System.Windows.Forms.GroupBox()
        Me.ModeCombo = New System.Windows.Forms.ComboBox()
        Me.BtnOfl1 = New System.Windows.Forms.Button()
        Me.BtnAtt1 = New System.Windows.Forms.Button()
        Me.StartFrame = New System.Windows.Forms.Label()
        Me.OfflineNoteLabel = New System.Windows.Forms.Label()
        Me.RememberPasswordCheck = New System.Windows.Forms.CheckBox()
        Me.CustomerNumberBox = New System.Windows.Forms.TextBox()
        Me.CustomerNumberLabel = New System.Windows.Forms.Label()
        Me.HighlightLabel = New System.Windows.Forms.Label()
        Me.FrameLabel = New System.Windows.Forms.Label()
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTtl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StaStr1.SuspendLayout()
        Me.GrpApp1.SuspendLayout()
        Me.CloudConnectGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblNew1
        '
        Me.LblNew1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblNew1.BackColor = System.Drawing.Color.Gold
        Me.LblNew1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblNew1.Location = New System.Drawing.Point(36, 395)
        Me.LblNew1.Name = "LblNew1"
        Me.LblNew1.Size = New System.Drawing.Size(136, 19)
        Me.LblNew1.TabIndex = 549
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
        Me.TxtInf1.Location = New System.Drawing.Point(15, 441)
        Me.TxtInf1.Multiline = True
        Me.TxtInf1.Name = "TxtInf1"
        Me.TxtInf1.ReadOnly = True
        Me.TxtInf1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtInf1.Size = New System.Drawing.Size(759, 140)
        Me.TxtInf1.TabIndex = 551
        Me.TxtInf1.TabStop = False
        '
        'InfoCaption
        '
        Me.InfoCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InfoCaption.BackColor = System.Drawing.Color.Transparent
        Me.InfoCaption.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoCaption.ForeColor = System.Drawing.Color.Black
        Me.InfoCaption.Location = New System.Drawing.Point(11, 414)
        Me.InfoCaption.Name = "InfoCaption"
        Me.InfoCaption.Size = New System.Drawing.Size(235, 24)
        Me.InfoCaption.TabIndex = 550
        Me.InfoCaption.Text = "▼『マルチクリック番６』最新情報"
        Me.InfoCaption.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CopyrightPicture
        '
        Me.CopyrightPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CopyrightPicture.Image = CType(resources.GetObject("PicCop1.Image"), System.Drawing.Image)
        Me.CopyrightPicture.Location = New System.Drawing.Point(693, 395)
        Me.CopyrightPicture.Name = "CopyrightPicture"
        Me.CopyrightPicture.Size = New System.Drawing.Size(80, 40)
        Me.CopyrightPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.CopyrightPicture.TabIndex = 562
        Me.CopyrightPicture.TabStop = False
        '
        'BtnSitZ
        '
        Me.BtnSitZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSitZ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitZ.Image = CType(resources.GetObject("BtnSitZ.Image"), System.Drawing.Image)
        Me.BtnSitZ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitZ.Location = New System.Drawing.Point(290, 399)
        Me.BtnSitZ.Name = "BtnSitZ"
        Me.BtnSitZ.Size = New System.Drawing.Size(193, 32)
        Me.BtnSitZ.TabIndex = 553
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
        Me.LblSec1.Location = New System.Drawing.Point(286, 395)
        Me.LblSec1.Name = "LblSec1"
        Me.LblSec1.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.LblSec1.Size = New System.Drawing.Size(395, 40)
        Me.LblSec1.TabIndex = 552
        Me.LblSec1.Text = "『マルチクリック番６』ご使用前に " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "こちらの設定をお願いいた" &
    "します。"
        Me.LblSec1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSitQ
        '
        Me.BtnSitQ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitQ.ForeColor = System.Drawing.Color.Black
        Me.BtnSitQ.Image = CType(resources.GetObject("BtnSitQ.Image"), System.Drawing.Image)
        Me.BtnSitQ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitQ.Location = New System.Drawing.Point(654, 260)
        Me.BtnSitQ.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSitQ.Name = "BtnSitQ"
        Me.BtnSitQ.Size = New System.Drawing.Size(120, 36)
        Me.BtnSitQ.TabIndex = 546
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
        Me.BtnSitM.Location = New System.Drawing.Point(613, 300)
        Me.BtnSitM.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSitM.Name = "BtnSitM"
        Me.BtnSitM.Size = New System.Drawing.Size(160, 36)
        Me.BtnSitM.TabIndex = 547
        Me.BtnSitM.Text = "『マルクリ番』サイト"
        Me.BtnSitM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitM.UseVisualStyleBackColor = True
        '
        'BtnSitW
        '
        Me.BtnSitW.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitW.Image = CType(resources.GetObject("BtnSitW.Image"), System.Drawing.Image)
        Me.BtnSitW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitW.Location = New System.Drawing.Point(595, 340)
        Me.BtnSitW.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSitW.Name = "BtnSitW"
        Me.BtnSitW.Size = New System.Drawing.Size(178, 36)
        Me.BtnSitW.TabIndex = 548
        Me.BtnSitW.Text = "renlariaサイト"
        Me.BtnSitW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitW.UseVisualStyleBackColor = True
        '
        'VersionLabel
        '
        Me.VersionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VersionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VersionLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.White
        Me.VersionLabel.Location = New System.Drawing.Point(501, 11)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(233, 20)
        Me.VersionLabel.TabIndex = 555
        Me.VersionLabel.Text = "詳細バージョン番号：6.0.0.00★"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusText
        '
        Me.StatusText.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusText.ForeColor = System.Drawing.Color.White
        Me.StatusText.Name = "StatusText"
        Me.StatusText.Size = New System.Drawing.Size(22, 20)
        Me.StatusText.Text = "　"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 20)
        '
        'MaintenanceLabel
        '
        Me.MaintenanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaintenanceLabel.BackColor = System.Drawing.Color.Red
        Me.MaintenanceLabel.ForeColor = System.Drawing.Color.LightYellow
        Me.MaintenanceLabel.Location = New System.Drawing.Point(501, 33)
        Me.MaintenanceLabel.Name = "MaintenanceLabel"
        Me.MaintenanceLabel.Padding = New System.Windows.Forms.Padding(2)
        Me.MaintenanceLabel.Size = New System.Drawing.Size(233, 19)
        Me.MaintenanceLabel.TabIndex = 561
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
        Me.BtnFol1.Location = New System.Drawing.Point(628, 52)
        Me.BtnFol1.Name = "BtnFol1"
        Me.BtnFol1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.BtnFol1.Size = New System.Drawing.Size(106, 21)
        Me.BtnFol1.TabIndex = 557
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
        Me.BtnUpd1.Location = New System.Drawing.Point(628, 74)
        Me.BtnUpd1.Name = "BtnUpd1"
        Me.BtnUpd1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.BtnUpd1.Size = New System.Drawing.Size(106, 21)
        Me.BtnUpd1.TabIndex = 558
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
        Me.BtnEnd1.Location = New System.Drawing.Point(501, 55)
        Me.BtnEnd1.Name = "BtnEnd1"
        Me.BtnEnd1.Size = New System.Drawing.Size(118, 40)
        Me.BtnEnd1.TabIndex = 556
        Me.BtnEnd1.Text = "ソフト終了"
        Me.BtnEnd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEnd1.UseVisualStyleBackColor = True
        '
        'LblTtl1
        '
        Me.LblTtl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTtl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTtl1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTtl1.ForeColor = System.Drawing.Color.GhostWhite
        Me.LblTtl1.Location = New System.Drawing.Point(13, 11)
        Me.LblTtl1.Name = "LblTtl1"
        Me.LblTtl1.Size = New System.Drawing.Size(482, 19)
        Me.LblTtl1.TabIndex = 554
        Me.LblTtl1.Text = "特殊なマウスクリックに対応する、ユーティリティソフト★"
        Me.LblTtl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.AutoSize = True
        Me.HelpButton.Image = CType(resources.GetObject("BtnHlp1.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(740, 1)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(40, 38)
        Me.HelpButton.TabIndex = 559
        Me.HelpButton.UseVisualStyleBackColor = True
        '
        'PicTtl1
        '
        Me.PicTtl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicTtl1.Image = CType(resources.GetObject("PicTtl1.Image"), System.Drawing.Image)
        Me.PicTtl1.Location = New System.Drawing.Point(13, 33)
        Me.PicTtl1.Name = "PicTtl1"
        Me.PicTtl1.Size = New System.Drawing.Size(482, 62)
        Me.PicTtl1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicTtl1.TabIndex = 560
        Me.PicTtl1.TabStop = False
        '
        'StaStr1
        '
        Me.StaStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaStr1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusText, Me.ToolStripStatusLabel1})
        Me.StaStr1.Location = New System.Drawing.Point(0, 596)
        Me.StaStr1.Name = "StaStr1"
        Me.StaStr1.Size = New System.Drawing.Size(784, 25)
        Me.StaStr1.SizingGrip = False
        Me.StaStr1.TabIndex = 541
        '
        'MaintenanceTimer
        '
        Me.MaintenanceTimer.Enabled = True
        Me.MaintenanceTimer.Interval = 60000
        '
        'StartupTimer
        '
        '
        'GrpApp1
        '
        Me.GrpApp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GrpApp1.Controls.Add(Me.CloudBackupLabel)
        Me.GrpApp1.Controls.Add(Me.BtnSitL)
        Me.GrpApp1.Controls.Add(Me.LblApp1)
        Me.GrpApp1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GrpApp1.ForeColor = System.Drawing.Color.White
        Me.GrpApp1.Location = New System.Drawing.Point(33, 241)
        Me.GrpApp1.Name = "GrpApp1"
        Me.GrpApp1.Size = New System.Drawing.Size(538, 135)
        Me.GrpApp1.TabIndex = 564
        Me.GrpApp1.TabStop = False
        Me.GrpApp1.Text = "製品情報"
        '
        'CloudBackupLabel
        '
        Me.CloudBackupLabel.BackColor = System.Drawing.Color.Olive
        Me.CloudBackupLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CloudBackupLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CloudBackupLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CloudBackupLabel.Location = New System.Drawing.Point(19, 90)
        Me.CloudBackupLabel.Name = "CloudBackupLabel"
        Me.CloudBackupLabel.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.CloudBackupLabel.Size = New System.Drawing.Size(353, 31)
        Me.CloudBackupLabel.TabIndex = 33
        Me.CloudBackupLabel.Text = "前回クラウドバックアップ日付： －"
        Me.CloudBackupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSitL
        '
        Me.BtnSitL.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSitL.ForeColor = System.Drawing.Color.Black
        Me.BtnSitL.Image = CType(resources.GetObject("BtnSitL.Image"), System.Drawing.Image)
        Me.BtnSitL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSitL.Location = New System.Drawing.Point(391, 37)
        Me.BtnSitL.Name = "BtnSitL"
        Me.BtnSitL.Size = New System.Drawing.Size(131, 40)
        Me.BtnSitL.TabIndex = 32
        Me.BtnSitL.Text = "有効期限延長"
        Me.BtnSitL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSitL.UseVisualStyleBackColor = True
        '
        'LblApp1
        '
        Me.LblApp1.BackColor = System.Drawing.Color.Olive
        Me.LblApp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblApp1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblApp1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblApp1.Location = New System.Drawing.Point(19, 23)
        Me.LblApp1.Name = "LblApp1"
        Me.LblApp1.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LblApp1.Size = New System.Drawing.Size(353, 54)
        Me.LblApp1.TabIndex = 31
        Me.LblApp1.Text = "製品名：－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効期限：－"
        Me.LblApp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CloudConnectGroup
        '
        Me.CloudConnectGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloudConnectGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloudConnectGroup.Controls.Add(Me.ModeCombo)
        Me.CloudConnectGroup.Controls.Add(Me.BtnOfl1)
        Me.CloudConnectGroup.Controls.Add(Me.BtnAtt1)
        Me.CloudConnectGroup.Controls.Add(Me.StartFrame)
        Me.CloudConnectGroup.Controls.Add(Me.OfflineNoteLabel)
        Me.CloudConnectGroup.Controls.Add(Me.RememberPasswordCheck)
        Me.CloudConnectGroup.Controls.Add(Me.CustomerNumberBox)
        Me.CloudConnectGroup.Controls.Add(Me.CustomerNumberLabel)
        Me.CloudConnectGroup.Controls.Add(Me.HighlightLabel)
        Me.CloudConnectGroup.Controls.Add(Me.FrameLabel)
        Me.CloudConnectGroup.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CloudConnectGroup.ForeColor = System.Drawing.Color.White
        Me.CloudConnectGroup.Location = New System.Drawing.Point(13, 113)
        Me.CloudConnectGroup.Name = "CloudConnectGroup"
        Me.CloudConnectGroup.Size = New System.Drawing.Size(760, 113)
        Me.CloudConnectGroup.TabIndex = 563
        Me.CloudConnectGroup.TabStop = False
        Me.CloudConnectGroup.Text = "クラウド接続（▼『マルチクリック番６』はここからスタートします）"
        '
        'ModeCombo
        '
        Me.ModeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModeCombo.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ModeCombo.ForeColor = System.Drawing.Color.Gray
        Me.ModeCombo.FormattingEnabled = True
        Me.ModeCombo.Items.AddRange(New Object() {"複数同時", "複数連打", "複数計画"})
        Me.ModeCombo.Location = New System.Drawing.Point(668, 74)
        Me.ModeCombo.Name = "ModeCombo"
        Me.ModeCombo.Size = New System.Drawing.Size(70, 25)
        Me.ModeCombo.TabIndex = 18
        Me.ModeCombo.TabStop = False
        '
        'BtnOfl1
        '
        Me.BtnOfl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOfl1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnOfl1.ForeColor = System.Drawing.Color.Gray
        Me.BtnOfl1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOfl1.Location = New System.Drawing.Point(658, 46)
        Me.BtnOfl1.Name = "BtnOfl1"
        Me.BtnOfl1.Size = New System.Drawing.Size(88, 24)
        Me.BtnOfl1.TabIndex = 17
        Me.BtnOfl1.TabStop = False
        Me.BtnOfl1.Text = "オフライン稼働"
        Me.BtnOfl1.UseVisualStyleBackColor = True
        '
        'BtnAtt1
        '
        Me.BtnAtt1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnAtt1.ForeColor = System.Drawing.Color.Black
        Me.BtnAtt1.Image = CType(resources.GetObject("BtnAtt1.Image"), System.Drawing.Image)
        Me.BtnAtt1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAtt1.Location = New System.Drawing.Point(406, 29)
        Me.BtnAtt1.Name = "BtnAtt1"
        Me.BtnAtt1.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.BtnAtt1.Size = New System.Drawing.Size(136, 40)
        Me.BtnAtt1.TabIndex = 13
        Me.BtnAtt1.Text = "スタート"
        Me.BtnAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAtt1.UseVisualStyleBackColor = True
        '
        'StartFrame
        '
        Me.StartFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StartFrame.Location = New System.Drawing.Point(403, 26)
        Me.StartFrame.Name = "StartFrame"
        Me.StartFrame.Size = New System.Drawing.Size(142, 46)
        Me.StartFrame.TabIndex = 525
        '
        'OfflineNoteLabel
        '
        Me.OfflineNoteLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OfflineNoteLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OfflineNoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OfflineNoteLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OfflineNoteLabel.ForeColor = System.Drawing.Color.Silver
        Me.OfflineNoteLabel.Location = New System.Drawing.Point(650, 23)
        Me.OfflineNoteLabel.Name = "OfflineNoteLabel"
        Me.OfflineNoteLabel.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.OfflineNoteLabel.Size = New System.Drawing.Size(104, 84)
        Me.OfflineNoteLabel.TabIndex = 16
        Me.OfflineNoteLabel.Text = "非推奨"
        Me.OfflineNoteLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RememberPasswordCheck
        '
        Me.RememberPasswordCheck.AutoSize = True
        Me.RememberPasswordCheck.BackColor = System.Drawing.Color.Olive
        Me.RememberPasswordCheck.ForeColor = System.Drawing.Color.White
        Me.RememberPasswordCheck.Location = New System.Drawing.Point(141, 67)
        Me.RememberPasswordCheck.Name = "RememberPasswordCheck"
        Me.RememberPasswordCheck.Size = New System.Drawing.Size(158, 24)
        Me.RememberPasswordCheck.TabIndex = 14
        Me.RememberPasswordCheck.Text = "パスワードを記憶する"
        Me.RememberPasswordCheck.UseVisualStyleBackColor = False
        '
        'CustomerNumberBox
        '
        Me.CustomerNumberBox.BackColor = System.Drawing.Color.FloralWhite
        Me.CustomerNumberBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CustomerNumberBox.Location = New System.Drawing.Point(141, 35)
        Me.CustomerNumberBox.Name = "CustomerNumberBox"
        Me.CustomerNumberBox.Size = New System.Drawing.Size(262, 27)
        Me.CustomerNumberBox.TabIndex = 12
        '
        'CustomerNumberLabel
        '
        Me.CustomerNumberLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustomerNumberLabel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CustomerNumberLabel.ForeColor = System.Drawing.Color.White
        Me.CustomerNumberLabel.Location = New System.Drawing.Point(35, 35)
        Me.CustomerNumberLabel.Name = "CustomerNumberLabel"
        Me.CustomerNumberLabel.Size = New System.Drawing.Size(106, 27)
        Me.CustomerNumberLabel.TabIndex = 11
        Me.CustomerNumberLabel.Text = "お客様番号"
        Me.CustomerNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HighlightLabel
        '
        Me.HighlightLabel.BackColor = System.Drawing.Color.Olive
        Me.HighlightLabel.Location = New System.Drawing.Point(19, 23)
        Me.HighlightLabel.Name = "HighlightLabel"
        Me.HighlightLabel.Size = New System.Drawing.Size(540, 75)
        Me.HighlightLabel.TabIndex = 114
        '
        'FrameLabel
        '
        Me.FrameLabel.BackColor = System.Drawing.Color.Black
        Me.FrameLabel.Location = New System.Drawing.Point(16, 21)
        Me.FrameLabel.Name = "FrameLabel"
        Me.FrameLabel.Size = New System.Drawing.Size(546, 80)
        Me.FrameLabel.TabIndex = 118
        '
        'StartupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 621)
        Me.Controls.Add(Me.GrpApp1)
        Me.Controls.Add(Me.CloudConnectGroup)
        Me.Controls.Add(Me.LblNew1)
        Me.Controls.Add(Me.TxtInf1)
        Me.Controls.Add(Me.InfoCaption)
        Me.Controls.Add(Me.CopyrightPicture)
        Me.Controls.Add(Me.BtnSitZ)
        Me.Controls.Add(Me.LblSec1)
        Me.Controls.Add(Me.BtnSitQ)
        Me.Controls.Add(Me.BtnSitM)
        Me.Controls.Add(Me.BtnSitW)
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
        Me.Name = "StartupForm"
        CType(Me.CopyrightPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTtl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StaStr1.ResumeLayout(False)
        Me.StaStr1.PerformLayout()
        Me.GrpApp1.ResumeLayout(False)
        Me.CloudConnectGroup.ResumeLayout(False)
        Me.CloudConnectGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNew1 As Label
    Friend WithEvents TxtInf1 As TextBox
    Friend WithEvents InfoCaption As Label
    Friend WithEvents CopyrightPicture As PictureBox
    Friend WithEvents BtnSitZ As Button
    Friend WithEvents LblSec1 As Label
    Friend WithEvents BtnSitQ As Button
    Friend WithEvents BtnSitM As Button
    Friend WithEvents BtnSitW As Button
    Friend WithEvents VersionLabel As Label
    Friend WithEvents StatusText As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents MaintenanceLabel As Label
    Friend WithEvents BtnFol1 As Button
    Friend WithEvents BtnUpd1 As Button
    Friend WithEvents BtnEnd1 As Button
    Friend WithEvents LblTtl1 As Label
    Friend WithEvents HelpButton As Button
    Friend WithEvents PicTtl1 As PictureBox
    Friend WithEvents StaStr1 As StatusStrip
    Friend WithEvents MaintenanceTimer As Timer
    Friend WithEvents StartupTimer As Timer
    Friend WithEvents GrpApp1 As GroupBox
    Friend WithEvents CloudBackupLabel As Label
    Friend WithEvents BtnSitL As Button
    Friend WithEvents LblApp1 As Label
    Friend WithEvents CloudConnectGroup As GroupBox
    Friend WithEvents BtnAtt1 As Button
    Friend WithEvents StartFrame As Label
    Friend WithEvents OfflineNoteLabel As Label
    Friend WithEvents RememberPasswordCheck As CheckBox
    Friend WithEvents BtnOfl1 As Button
    Friend WithEvents CustomerNumberBox As TextBox
    Friend WithEvents CustomerNumberLabel As Label
    Friend WithEvents HighlightLabel As Label
    Friend WithEvents FrameLabel As Label
    Friend WithEvents ModeCombo As ComboBox
End Class
