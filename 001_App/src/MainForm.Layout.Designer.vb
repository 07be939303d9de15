Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.FileOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me._exitLabel = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me._supportLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me._licenceTitleLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me._companyLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me._openDialogLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me._newLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me._faxComboBox = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.AuthorLabel = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me._sampleLabel5 = New System.Windows.Forms.Label()
        Me._sampleLabel4 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._pdfLabel = New System.Windows.Forms.Label()
        Me._mailLabel = New System.Windows.Forms.Label()
        Me._onlineLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.RevisionLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TipLabel = New System.Windows.Forms.Label()
        Me.LegendLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVer2
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label23.Location = New System.Drawing.Point(483, 530)
        Me.Label23.Name = "lblVer2"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "0.0.0.0"
        '
        'lblVer1
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label22.Location = New System.Drawing.Point(453, 530)
        Me.Label22.Name = "lblVer1"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "Ver"
        '
        'OpenFileDialog1
        '
        Me.FileOpenDialog.FileName = "OpenFileDialog1"
        '
        'pctLogo
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = Global.Resources.ImageResources.LogoImage
        Me.PictureBox1.Location = New System.Drawing.Point(268, 520)
        Me.PictureBox1.Name = "pctLogo"
        Me.PictureBox1.Size = New System.Drawing.Size(181, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'pnlTop
        '
        Me.ContentPanel.BackgroundImage = Global.Resources.ImageResources.BackTop
        Me.ContentPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ContentPanel.Controls.Add(Me.UnitLabel)
        Me.ContentPanel.Controls.Add(Me.LegendLabel)
        Me.ContentPanel.Controls.Add(Me.TipLabel)
        Me.ContentPanel.Controls.Add(Me.PathLabel)
        Me.ContentPanel.Controls.Add(Me.NameLabel)
        Me.ContentPanel.Controls.Add(Me.HintLabel)
        Me.ContentPanel.Controls.Add(Me._exitLabel)
        Me.ContentPanel.Controls.Add(Me.ValueLabel)
        Me.ContentPanel.Controls.Add(Me._supportLabel)
        Me.ContentPanel.Controls.Add(Me.TotalLabel)
        Me.ContentPanel.Controls.Add(Me._licenceTitleLabel)
        Me.ContentPanel.Controls.Add(Me.DetailLabel)
        Me.ContentPanel.Controls.Add(Me._companyLabel)
        Me.ContentPanel.Controls.Add(Me.TimeLabel)
        Me.ContentPanel.Controls.Add(Me._openDialogLabel)
        Me.ContentPanel.Controls.Add(Me.FooterLabel)
        Me.ContentPanel.Controls.Add(Me._newLabel)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel)
        Me.ContentPanel.Location = New System.Drawing.Point(358, 12)
        Me.ContentPanel.Name = "pnlTop"
        Me.ContentPanel.Size = New System.Drawing.Size(794, 577)
        Me.ContentPanel.TabIndex = 50
        '
        'lblTrial_2
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PathLabel.ForeColor = System.Drawing.Color.Red
        Me.PathLabel.Location = New System.Drawing.Point(81, 143)
        Me.PathLabel.Name = "lblTrial_2"
        Me.PathLabel.Size = New System.Drawing.Size(616, 30)
        Me.PathLabel.TabIndex = 42
        Me.PathLabel.Text = "※本製品をご利用いただくには、Microsoft® Excel 2000、2002、2003、2007 が必要です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "※体験モードでは、会社情報の入力および新規作成からサンプル版で一部の操作をお試しいただけます。"
        '
        'lblTrial_1
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.Red
        Me.NameLabel.Location = New System.Drawing.Point(205, 105)
        Me.NameLabel.Name = "lblTrial_1"
        Me.NameLabel.Size = New System.Drawing.Size(187, 19)
        Me.NameLabel.TabIndex = 41
        Me.NameLabel.Text = "(体験モードで起動中)"
        '
        'Label20
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.ForeColor = System.Drawing.Color.Gray
        Me.HintLabel.Location = New System.Drawing.Point(451, 435)
        Me.HintLabel.Name = "Label20"
        Me.HintLabel.Size = New System.Drawing.Size(116, 12)
        Me.HintLabel.TabIndex = 40
        Me.HintLabel.Text = "ソフトウェアを終了します"
        '
        'lblExit
        '
        Me._exitLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._exitLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._exitLabel.ForeColor = System.Drawing.Color.Blue
        Me._exitLabel.Image = Global.Resources.ImageResources.ExitImage
        Me._exitLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._exitLabel.Location = New System.Drawing.Point(423, 388)
        Me._exitLabel.Name = "lblExit"
        Me._exitLabel.Size = New System.Drawing.Size(120, 36)
        Me._exitLabel.TabIndex = 39
        Me._exitLabel.Text = "終　了"
        Me._exitLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label22
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.ForeColor = System.Drawing.Color.Gray
        Me.ValueLabel.Location = New System.Drawing.Point(451, 331)
        Me.ValueLabel.Name = "Label22"
        Me.ValueLabel.Size = New System.Drawing.Size(145, 12)
        Me.ValueLabel.TabIndex = 38
        Me.ValueLabel.Text = "様々なサポートメニューを活用"
        '
        'lblSupport
        '
        Me._supportLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._supportLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._supportLabel.ForeColor = System.Drawing.Color.Blue
        Me._supportLabel.Image = Global.Resources.ImageResources.SupportImage
        Me._supportLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._supportLabel.Location = New System.Drawing.Point(423, 284)
        Me._supportLabel.Name = "lblSupport"
        Me._supportLabel.Size = New System.Drawing.Size(131, 36)
        Me._supportLabel.TabIndex = 37
        Me._supportLabel.Text = "サポート"
        Me._supportLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label24
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.ForeColor = System.Drawing.Color.Gray
        Me.TotalLabel.Location = New System.Drawing.Point(451, 233)
        Me.TotalLabel.Name = "Label24"
        Me.TotalLabel.Size = New System.Drawing.Size(136, 12)
        Me.TotalLabel.TabIndex = 36
        Me.TotalLabel.Text = "パスワードの入力を行います"
        '
        'lblLisence
        '
        Me._licenceTitleLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._licenceTitleLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._licenceTitleLabel.ForeColor = System.Drawing.Color.Blue
        Me._licenceTitleLabel.Image = Global.Resources.ImageResources.LicenceImage
        Me._licenceTitleLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._licenceTitleLabel.Location = New System.Drawing.Point(423, 186)
        Me._licenceTitleLabel.Name = "lblLisence"
        Me._licenceTitleLabel.Size = New System.Drawing.Size(145, 36)
        Me._licenceTitleLabel.TabIndex = 35
        Me._licenceTitleLabel.Text = "ライセンス"
        Me._licenceTitleLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label18
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.ForeColor = System.Drawing.Color.Gray
        Me.DetailLabel.Location = New System.Drawing.Point(157, 435)
        Me.DetailLabel.Name = "Label18"
        Me.DetailLabel.Size = New System.Drawing.Size(114, 12)
        Me.DetailLabel.TabIndex = 34
        Me.DetailLabel.Text = "会社情報を設定します"
        '
        'lblCompany
        '
        Me._companyLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._companyLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._companyLabel.ForeColor = System.Drawing.Color.Blue
        Me._companyLabel.Image = Global.Resources.ImageResources.OfficeImage
        Me._companyLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._companyLabel.Location = New System.Drawing.Point(129, 388)
        Me._companyLabel.Name = "lblCompany"
        Me._companyLabel.Size = New System.Drawing.Size(137, 36)
        Me._companyLabel.TabIndex = 33
        Me._companyLabel.Text = "会社情報"
        Me._companyLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label16
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.ForeColor = System.Drawing.Color.Gray
        Me.TimeLabel.Location = New System.Drawing.Point(157, 331)
        Me.TimeLabel.Name = "Label16"
        Me.TimeLabel.Size = New System.Drawing.Size(144, 12)
        Me.TimeLabel.TabIndex = 32
        Me.TimeLabel.Text = "作成した販売図面を開きます"
        '
        'lblOpenDialog
        '
        Me._openDialogLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._openDialogLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._openDialogLabel.ForeColor = System.Drawing.Color.Blue
        Me._openDialogLabel.Image = Global.Resources.ImageResources.OpenImage
        Me._openDialogLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._openDialogLabel.Location = New System.Drawing.Point(129, 284)
        Me._openDialogLabel.Name = "lblOpenDialog"
        Me._openDialogLabel.Size = New System.Drawing.Size(112, 36)
        Me._openDialogLabel.TabIndex = 31
        Me._openDialogLabel.Text = "開　く"
        Me._openDialogLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label15
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.ForeColor = System.Drawing.Color.Gray
        Me.FooterLabel.Location = New System.Drawing.Point(157, 233)
        Me.FooterLabel.Name = "Label15"
        Me.FooterLabel.Size = New System.Drawing.Size(147, 12)
        Me.FooterLabel.TabIndex = 30
        Me.FooterLabel.Text = "販売図面を新規に作成します"
        '
        'lblNew
        '
        Me._newLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._newLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._newLabel.ForeColor = System.Drawing.Color.Blue
        Me._newLabel.Image = CType(resources.GetObject("lblNew.Image"), System.Drawing.Image)
        Me._newLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._newLabel.Location = New System.Drawing.Point(129, 186)
        Me._newLabel.Name = "lblNew"
        Me._newLabel.Size = New System.Drawing.Size(137, 36)
        Me._newLabel.TabIndex = 29
        Me._newLabel.Text = "新規作成"
        Me._newLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label14
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.Gray
        Me.CaptionLabel.Location = New System.Drawing.Point(79, 98)
        Me.CaptionLabel.Name = "Label14"
        Me.CaptionLabel.Size = New System.Drawing.Size(105, 27)
        Me.CaptionLabel.TabIndex = 28
        Me.CaptionLabel.Text = "ようこそ"
        '
        'btnOpen
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Gray
        Me.Button4.Image = Global.Resources.ImageResources.ButtonOpen
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(168, 41)
        Me.Button4.Name = "btnOpen"
        Me.Button4.Size = New System.Drawing.Size(110, 34)
        Me.Button4.TabIndex = 49
        Me.Button4.TabStop = False
        Me.Button4.Text = " 開　く"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Gray
        Me.Button5.Image = Global.Resources.ImageResources.ButtonEnd
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(632, 41)
        Me.Button5.Name = "btnExit"
        Me.Button5.Size = New System.Drawing.Size(110, 34)
        Me.Button5.TabIndex = 48
        Me.Button5.TabStop = False
        Me.Button5.Text = " 終　了"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'btnSupport
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Gray
        Me.Button6.Image = Global.Resources.ImageResources.ButtonSupport
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(516, 41)
        Me.Button6.Name = "btnSupport"
        Me.Button6.Size = New System.Drawing.Size(110, 34)
        Me.Button6.TabIndex = 47
        Me.Button6.TabStop = False
        Me.Button6.Text = " サポート"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'btnLicense
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Gray
        Me.Button7.Image = Global.Resources.ImageResources.ButtonLicense
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(400, 41)
        Me.Button7.Name = "btnLicense"
        Me.Button7.Size = New System.Drawing.Size(110, 34)
        Me.Button7.TabIndex = 46
        Me.Button7.TabStop = False
        Me.Button7.Text = " ライセンス"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Gray
        Me.Button8.Image = Global.Resources.ImageResources.ButtonNew
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(52, 41)
        Me.Button8.Name = "btnNew"
        Me.Button8.Size = New System.Drawing.Size(110, 34)
        Me.Button8.TabIndex = 44
        Me.Button8.TabStop = False
        Me.Button8.Text = " 新規作成"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'btnCompany
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Gray
        Me.Button9.Image = Global.Resources.ImageResources.ButtonCompany
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(284, 41)
        Me.Button9.Name = "btnCompany"
        Me.Button9.Size = New System.Drawing.Size(110, 34)
        Me.Button9.TabIndex = 45
        Me.Button9.TabStop = False
        Me.Button9.Text = " 会社情報"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'pnlCompany
        '
        Me.Panel4.BackgroundImage = Global.Resources.ImageResources.BackCompany
        Me.Panel4.Controls.Add(Me._faxComboBox)
        Me.Panel4.Controls.Add(Me.ComboBox3)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.TextBox5)
        Me.Panel4.Controls.Add(Me.TextBox6)
        Me.Panel4.Controls.Add(Me.TextBox7)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.TextBox8)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.TextBox9)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.TextBox10)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.ComboBox1)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.ComboBox2)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Location = New System.Drawing.Point(0, 725)
        Me.Panel4.Name = "pnlCompany"
        Me.Panel4.Size = New System.Drawing.Size(794, 577)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Visible = False
        '
        'cmbFax
        '
        Me._faxComboBox.FormattingEnabled = True
        Me._faxComboBox.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._faxComboBox.Location = New System.Drawing.Point(105, 428)
        Me._faxComboBox.Name = "cmbFax"
        Me._faxComboBox.Size = New System.Drawing.Size(107, 20)
        Me._faxComboBox.TabIndex = 8
        '
        'cmbTel
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ComboBox3.Location = New System.Drawing.Point(105, 387)
        Me.ComboBox3.Name = "cmbTel"
        Me.ComboBox3.Size = New System.Drawing.Size(107, 20)
        Me.ComboBox3.TabIndex = 6
        '
        'Label12
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(79, 98)
        Me.Label26.Name = "Label12"
        Me.Label26.Size = New System.Drawing.Size(180, 27)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "会社情報登録"
        '
        'Label6
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(281, 109)
        Me.Label21.Name = "Label6"
        Me.Label21.Size = New System.Drawing.Size(269, 15)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "販売図面に登録する会社情報を設定します"
        '
        'btnEntry
        '
        Me.Button2.AutoSize = True
        Me.Button2.Image = Global.Resources.ImageResources.EntryImage
        Me.Button2.Location = New System.Drawing.Point(584, 480)
        Me.Button2.Name = "btnEntry"
        Me.Button2.Size = New System.Drawing.Size(107, 41)
        Me.Button2.TabIndex = 10
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtFax
        '
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox5.Location = New System.Drawing.Point(212, 429)
        Me.TextBox5.Name = "txtFax"
        Me.TextBox5.Size = New System.Drawing.Size(366, 19)
        Me.TextBox5.TabIndex = 9
        '
        'txtTel
        '
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox6.Location = New System.Drawing.Point(212, 388)
        Me.TextBox6.Name = "txtTel"
        Me.TextBox6.Size = New System.Drawing.Size(366, 19)
        Me.TextBox6.TabIndex = 7
        '
        'txtAddress
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox7.Location = New System.Drawing.Point(212, 348)
        Me.TextBox7.Name = "txtAddress"
        Me.TextBox7.Size = New System.Drawing.Size(366, 19)
        Me.TextBox7.TabIndex = 5
        '
        'lblAddress
        '
        Me.Label15.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(105, 348)
        Me.Label15.Name = "lblAddress"
        Me.Label15.Size = New System.Drawing.Size(107, 20)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "住　所"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPost
        '
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox8.Location = New System.Drawing.Point(212, 307)
        Me.TextBox8.Name = "txtPost"
        Me.TextBox8.Size = New System.Drawing.Size(117, 19)
        Me.TextBox8.TabIndex = 4
        '
        'lblPost
        '
        Me.Label16.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(105, 307)
        Me.Label16.Name = "lblPost"
        Me.Label16.Size = New System.Drawing.Size(107, 20)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "郵便番号"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox9.Location = New System.Drawing.Point(212, 271)
        Me.TextBox9.Name = "txtName"
        Me.TextBox9.Size = New System.Drawing.Size(366, 19)
        Me.TextBox9.TabIndex = 3
        '
        'lblName
        '
        Me.Label17.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(105, 271)
        Me.Label17.Name = "lblName"
        Me.Label17.Size = New System.Drawing.Size(107, 20)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "商　号"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLicenseNo
        '
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox10.Location = New System.Drawing.Point(212, 225)
        Me.TextBox10.Name = "txtLicenseNo"
        Me.TextBox10.Size = New System.Drawing.Size(193, 19)
        Me.TextBox10.TabIndex = 2
        '
        'lblLicenseNo
        '
        Me.Label18.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(105, 225)
        Me.Label18.Name = "lblLicenseNo"
        Me.Label18.Size = New System.Drawing.Size(107, 20)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "免許番号"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbUpdateCount
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ComboBox1.Location = New System.Drawing.Point(212, 185)
        Me.ComboBox1.Name = "cmbUpdateCount"
        Me.ComboBox1.Size = New System.Drawing.Size(87, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'lblUpdateCount
        '
        Me.Label19.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(105, 185)
        Me.Label19.Name = "lblUpdateCount"
        Me.Label19.Size = New System.Drawing.Size(107, 20)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "更新回数"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLicense
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ComboBox2.Location = New System.Drawing.Point(212, 147)
        Me.ComboBox2.Name = "cmbLicense"
        Me.ComboBox2.Size = New System.Drawing.Size(193, 20)
        Me.ComboBox2.TabIndex = 0
        '
        'lblLicense
        '
        Me.Label20.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(105, 147)
        Me.Label20.Name = "lblLicense"
        Me.Label20.Size = New System.Drawing.Size(107, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "免　許"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLisence
        '
        Me.Panel1.BackgroundImage = Global.Resources.ImageResources.BackLicense
        Me.Panel1.Controls.Add(Me.StatusLabel)
        Me.Panel1.Controls.Add(Me.AuthorLabel)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(800, 141)
        Me.Panel1.Name = "pnlLisence"
        Me.Panel1.Size = New System.Drawing.Size(794, 577)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = False
        '
        'lblMemo5
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Location = New System.Drawing.Point(238, 440)
        Me.StatusLabel.Name = "lblMemo5"
        Me.StatusLabel.Size = New System.Drawing.Size(318, 15)
        Me.StatusLabel.TabIndex = 29
        Me.StatusLabel.Text = "注意！ライセンスの削除を行うと、体験版に戻ります。"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMemo4
        '
        Me.AuthorLabel.AutoSize = True
        Me.AuthorLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AuthorLabel.Location = New System.Drawing.Point(369, 208)
        Me.AuthorLabel.Name = "lblMemo4"
        Me.AuthorLabel.Size = New System.Drawing.Size(295, 15)
        Me.AuthorLabel.TabIndex = 28
        Me.AuthorLabel.Text = "（受付時間） 10:00 ～ 18:00　※日・祝日を除く"
        Me.AuthorLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(79, 98)
        Me.Label25.Name = "Label11"
        Me.Label25.Size = New System.Drawing.Size(133, 27)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "ライセンス"
        '
        'lblMemo3
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(413, 186)
        Me.Label7.Name = "lblMemo3"
        Me.Label7.Size = New System.Drawing.Size(197, 15)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "0120-123-456（通話無料）"
        '
        'lblMemo2
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(200, 186)
        Me.Label5.Name = "lblMemo2"
        Me.Label5.Size = New System.Drawing.Size(181, 15)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "製品に関するお問い合わせは"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMemo1
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(216, 142)
        Me.Label6.Name = "lblMemo1"
        Me.Label6.Size = New System.Drawing.Size(362, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "すべての機能を利用するには、パスワードの取得が必要です。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnBuy
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(320, 392)
        Me.Button1.Name = "btnBuy"
        Me.Button1.Size = New System.Drawing.Size(149, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "登　録"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtID
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(358, 299)
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.Name = "txtID"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(181, 23)
        Me.TextBox1.TabIndex = 17
        Me.TextBox1.TabStop = False
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblID
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(249, 299)
        Me.Label1.Name = "lblID"
        Me.Label1.Size = New System.Drawing.Size(109, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "製品ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLicence1
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(249, 337)
        Me.Label2.Name = "lblLicence1"
        Me.Label2.Size = New System.Drawing.Size(109, 23)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "パスワード"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLicence2
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(441, 340)
        Me.Label3.Name = "lblLicence2"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "-"
        '
        'txtLicence2
        '
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(462, 337)
        Me.TextBox2.MaxLength = 5
        Me.TextBox2.Name = "txtLicence2"
        Me.TextBox2.Size = New System.Drawing.Size(77, 23)
        Me.TextBox2.TabIndex = 1
        '
        'txtLicence1
        '
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(358, 337)
        Me.TextBox3.MaxLength = 5
        Me.TextBox3.Name = "txtLicence1"
        Me.TextBox3.Size = New System.Drawing.Size(77, 23)
        Me.TextBox3.TabIndex = 0
        '
        'txtDelCode
        '
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(358, 299)
        Me.TextBox4.MaxLength = 20
        Me.TextBox4.Name = "txtDelCode"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(181, 23)
        Me.TextBox4.TabIndex = 19
        Me.TextBox4.TabStop = False
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox4.Visible = False
        '
        'lblDelCode
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(249, 299)
        Me.Label4.Name = "lblDelCode"
        Me.Label4.Size = New System.Drawing.Size(109, 23)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "削除コード"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'pnlNew
        '
        Me.Panel3.BackgroundImage = Global.Resources.ImageResources.BackNew
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Location = New System.Drawing.Point(0, 142)
        Me.Panel3.Name = "pnlNew"
        Me.Panel3.Size = New System.Drawing.Size(794, 577)
        Me.Panel3.TabIndex = 0
        Me.Panel3.Visible = False
        '
        'grpKind2
        '
        Me.GroupBox1.Controls.Add(Me._sampleLabel5)
        Me.GroupBox1.Controls.Add(Me._sampleLabel4)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(243, 284)
        Me.GroupBox1.Name = "grpKind2"
        Me.GroupBox1.Size = New System.Drawing.Size(186, 83)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "種別を選択"
        Me.GroupBox1.Visible = False
        '
        'lblSample5
        '
        Me._sampleLabel5.AutoSize = True
        Me._sampleLabel5.ForeColor = System.Drawing.Color.Red
        Me._sampleLabel5.Location = New System.Drawing.Point(78, 64)
        Me._sampleLabel5.Name = "lblSample5"
        Me._sampleLabel5.Size = New System.Drawing.Size(43, 12)
        Me._sampleLabel5.TabIndex = 12
        Me._sampleLabel5.Text = "サンプル"
        Me._sampleLabel5.Visible = False
        '
        'lblSample4
        '
        Me._sampleLabel4.AutoSize = True
        Me._sampleLabel4.ForeColor = System.Drawing.Color.Red
        Me._sampleLabel4.Location = New System.Drawing.Point(78, 42)
        Me._sampleLabel4.Name = "lblSample4"
        Me._sampleLabel4.Size = New System.Drawing.Size(43, 12)
        Me._sampleLabel4.TabIndex = 11
        Me._sampleLabel4.Text = "サンプル"
        Me._sampleLabel4.Visible = False
        '
        'rdoMulti_4
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(17, 62)
        Me.RadioButton1.Name = "rdoMulti_4"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "４物件"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'rdoMulti_3
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(17, 40)
        Me.RadioButton2.Name = "rdoMulti_3"
        Me.RadioButton2.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "３物件"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'rdoMulti_2
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(17, 18)
        Me.RadioButton3.Name = "rdoMulti_2"
        Me.RadioButton3.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "２物件"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(79, 98)
        Me.Label24.Name = "Label10"
        Me.Label24.Size = New System.Drawing.Size(124, 27)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "新規作成"
        '
        'btnExcel
        '
        Me.Button3.AutoSize = True
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Image = Global.Resources.ImageResources.NewEntryImage
        Me.Button3.Location = New System.Drawing.Point(584, 484)
        Me.Button3.Name = "btnExcel"
        Me.Button3.Size = New System.Drawing.Size(128, 41)
        Me.Button3.TabIndex = 3
        Me.Button3.UseVisualStyleBackColor = True
        '
        'pctImage
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(249, 136)
        Me.PictureBox2.Name = "pctImage"
        Me.PictureBox2.Size = New System.Drawing.Size(463, 331)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'grpKind1
        '
        Me.GroupBox2.Controls.Add(Me.ErrorLabel)
        Me.GroupBox2.Controls.Add(Me.WarningLabel)
        Me.GroupBox2.Controls.Add(Me.CountLabel)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.RadioButton9)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.RadioButton10)
        Me.GroupBox2.Location = New System.Drawing.Point(53, 292)
        Me.GroupBox2.Name = "grpKind1"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 205)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "種別を選択"
        '
        'lblSample3
        '
        Me.ErrorLabel.AutoSize = True
        Me.ErrorLabel.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Location = New System.Drawing.Point(115, 83)
        Me.ErrorLabel.Name = "lblSample3"
        Me.ErrorLabel.Size = New System.Drawing.Size(43, 12)
        Me.ErrorLabel.TabIndex = 11
        Me.ErrorLabel.Text = "サンプル"
        Me.ErrorLabel.Visible = False
        '
        'lblSample2
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(96, 61)
        Me.WarningLabel.Name = "lblSample2"
        Me.WarningLabel.Size = New System.Drawing.Size(43, 12)
        Me.WarningLabel.TabIndex = 10
        Me.WarningLabel.Text = "サンプル"
        Me.WarningLabel.Visible = False
        '
        'lblSample1
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.ForeColor = System.Drawing.Color.Red
        Me.CountLabel.Location = New System.Drawing.Point(96, 39)
        Me.CountLabel.Name = "lblSample1"
        Me.CountLabel.Size = New System.Drawing.Size(43, 12)
        Me.CountLabel.TabIndex = 9
        Me.CountLabel.Text = "サンプル"
        Me.CountLabel.Visible = False
        '
        'rdoRental_jigyo
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(31, 181)
        Me.RadioButton4.Name = "rdoRental_jigyo"
        Me.RadioButton4.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.Text = "賃貸(事業用)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'rdoRental_kyoju
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(31, 159)
        Me.RadioButton5.Name = "rdoRental_kyoju"
        Me.RadioButton5.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.Text = "賃貸(居住用)"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'lblRental
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 144)
        Me.Label13.Name = "lblRental"
        Me.Label13.Size = New System.Drawing.Size(37, 12)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "賃　貸"
        '
        'rdoJigyo_all
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(31, 125)
        Me.RadioButton6.Name = "rdoJigyo_all"
        Me.RadioButton6.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.Text = "事業用(一括)"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'rdoJigyo_part
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(31, 103)
        Me.RadioButton7.Name = "rdoJigyo_part"
        Me.RadioButton7.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton7.TabIndex = 3
        Me.RadioButton7.Text = "事業用(一部)"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'rdoUrimansion
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(31, 81)
        Me.RadioButton8.Name = "rdoUrimansion"
        Me.RadioButton8.Size = New System.Drawing.Size(78, 16)
        Me.RadioButton8.TabIndex = 2
        Me.RadioButton8.Text = "売マンション"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'rdoUrikodate
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(31, 59)
        Me.RadioButton9.Name = "rdoUrikodate"
        Me.RadioButton9.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.Text = "売戸建"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'lblBuying
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 22)
        Me.Label14.Name = "lblBuying"
        Me.Label14.Size = New System.Drawing.Size(37, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "売　買"
        '
        'rdoUritochi
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(31, 37)
        Me.RadioButton10.Name = "rdoUritochi"
        Me.RadioButton10.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.Text = "売土地"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'grpPattern
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Controls.Add(Me.RadioButton13)
        Me.GroupBox3.Controls.Add(Me.RadioButton14)
        Me.GroupBox3.Location = New System.Drawing.Point(53, 136)
        Me.GroupBox3.Name = "grpPattern"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 112)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "パターンを選択"
        '
        'rdoFree
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(17, 84)
        Me.RadioButton11.Name = "rdoFree"
        Me.RadioButton11.Size = New System.Drawing.Size(154, 16)
        Me.RadioButton11.TabIndex = 4
        Me.RadioButton11.Text = "フリーレイアウト(商号欄あり)"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'rdoMulti_Jigyo
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(17, 62)
        Me.RadioButton12.Name = "rdoMulti_Jigyo"
        Me.RadioButton12.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton12.TabIndex = 3
        Me.RadioButton12.Text = "複数物件(事業用)"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'rdoMulti_Kyoju
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(17, 40)
        Me.RadioButton13.Name = "rdoMulti_Kyoju"
        Me.RadioButton13.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.Text = "複数物件(居住用)"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'rdoDefault
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(17, 18)
        Me.RadioButton14.Name = "rdoDefault"
        Me.RadioButton14.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.Text = "１物件(標準タイプ)"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'pnlSupport
        '
        Me.Panel2.BackgroundImage = Global.Resources.ImageResources.BackSupport
        Me.Panel2.Controls.Add(Me._pdfLabel)
        Me.Panel2.Controls.Add(Me._mailLabel)
        Me.Panel2.Controls.Add(Me._onlineLabel)
        Me.Panel2.Controls.Add(Me.DateLabel)
        Me.Panel2.Controls.Add(Me.RevisionLabel)
        Me.Panel2.Controls.Add(Me.CodeLabel)
        Me.Panel2.Controls.Add(Me.HeaderLabel)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Location = New System.Drawing.Point(800, 725)
        Me.Panel2.Name = "pnlSupport"
        Me.Panel2.Size = New System.Drawing.Size(794, 577)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Visible = False
        '
        'lblPDF
        '
        Me._pdfLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._pdfLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._pdfLabel.ForeColor = System.Drawing.Color.Blue
        Me._pdfLabel.Image = Global.Resources.ImageResources.PdfImage
        Me._pdfLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._pdfLabel.Location = New System.Drawing.Point(416, 161)
        Me._pdfLabel.Name = "lblPDF"
        Me._pdfLabel.Size = New System.Drawing.Size(182, 56)
        Me._pdfLabel.TabIndex = 38
        Me._pdfLabel.Text = "PDFマニュアル"
        Me._pdfLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMail
        '
        Me._mailLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._mailLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._mailLabel.ForeColor = System.Drawing.Color.Blue
        Me._mailLabel.Image = Global.Resources.ImageResources.MailImage
        Me._mailLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._mailLabel.Location = New System.Drawing.Point(93, 339)
        Me._mailLabel.Name = "lblMail"
        Me._mailLabel.Size = New System.Drawing.Size(198, 56)
        Me._mailLabel.TabIndex = 37
        Me._mailLabel.Text = "メールでの問合せ"
        Me._mailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOnline
        '
        Me._onlineLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me._onlineLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._onlineLabel.ForeColor = System.Drawing.Color.Blue
        Me._onlineLabel.Image = Global.Resources.ImageResources.OnlineImage
        Me._onlineLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._onlineLabel.Location = New System.Drawing.Point(93, 161)
        Me._onlineLabel.Name = "lblOnline"
        Me._onlineLabel.Size = New System.Drawing.Size(198, 56)
        Me._onlineLabel.TabIndex = 36
        Me._onlineLabel.Text = "オンラインサポート"
        Me._onlineLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.DateLabel.Location = New System.Drawing.Point(471, 245)
        Me.DateLabel.Name = "Label21"
        Me.DateLabel.Size = New System.Drawing.Size(202, 12)
        Me.DateLabel.TabIndex = 32
        Me.DateLabel.Text = "※閲覧には、 Adobe Reader が必要です"
        '
        'Label19
        '
        Me.RevisionLabel.AutoSize = True
        Me.RevisionLabel.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.RevisionLabel.Location = New System.Drawing.Point(145, 420)
        Me.RevisionLabel.Name = "Label19"
        Me.RevisionLabel.Size = New System.Drawing.Size(146, 12)
        Me.RevisionLabel.TabIndex = 31
        Me.RevisionLabel.Text = "※インターネットの接続が必要"
        '
        'Label17
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.CodeLabel.Location = New System.Drawing.Point(145, 253)
        Me.CodeLabel.Name = "Label17"
        Me.CodeLabel.Size = New System.Drawing.Size(146, 12)
        Me.CodeLabel.TabIndex = 30
        Me.CodeLabel.Text = "※インターネットの接続が必要"
        '
        'Label13
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.Gray
        Me.HeaderLabel.Location = New System.Drawing.Point(79, 98)
        Me.HeaderLabel.Name = "Label13"
        Me.HeaderLabel.Size = New System.Drawing.Size(113, 27)
        Me.HeaderLabel.TabIndex = 29
        Me.HeaderLabel.Text = "サポート"
        '
        'Label5
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(486, 359)
        Me.Label8.Name = "Label5"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "電話での問合せ"
        '
        'Label4
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label9.Location = New System.Drawing.Point(471, 396)
        Me.Label9.Name = "Label4"
        Me.Label9.Size = New System.Drawing.Size(226, 36)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "操作についてのお問い合わせ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サポート専用ダイヤル 06-1234-5678" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（受付時間）10:00 ～ 18:00　※日・祝日を除く"
        '
        'Label3
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label10.Location = New System.Drawing.Point(145, 396)
        Me.Label10.Name = "Label3"
        Me.Label10.Size = New System.Drawing.Size(212, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "サポートスタッフへメールで質問内容を送信。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label11.Location = New System.Drawing.Point(471, 220)
        Me.Label11.Name = "Label2"
        Me.Label11.Size = New System.Drawing.Size(175, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "PDF形式のマニュアルを表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label12.Location = New System.Drawing.Point(145, 220)
        Me.Label12.Name = "Label1"
        Me.Label12.Size = New System.Drawing.Size(206, 24)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "ホームページからソフトウェアのアップデートや" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サポート情報を確認できます。"
        '
        'lnkTel
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel1.Image = Global.Resources.ImageResources.TelImage
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(416, 339)
        Me.LinkLabel1.Name = "lnkTel"
        Me.LinkLabel1.Size = New System.Drawing.Size(182, 57)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "電話での問合せ"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTrial_3
        '
        Me.TipLabel.AutoSize = True
        Me.TipLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TipLabel.ForeColor = System.Drawing.Color.Black
        Me.TipLabel.Location = New System.Drawing.Point(260, 488)
        Me.TipLabel.Name = "lblTrial_3"
        Me.TipLabel.Size = New System.Drawing.Size(126, 16)
        Me.TipLabel.TabIndex = 43
        Me.TipLabel.Text = "購入のお申込みは"
        '
        'lblTrial_4
        '
        Me.LegendLabel.AutoSize = True
        Me.LegendLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LegendLabel.ForeColor = System.Drawing.Color.Red
        Me.LegendLabel.Location = New System.Drawing.Point(392, 488)
        Me.LegendLabel.Name = "lblTrial_4"
        Me.LegendLabel.Size = New System.Drawing.Size(104, 16)
        Me.LegendLabel.TabIndex = 44
        Me.LegendLabel.Text = "0120-123-456"
        '
        'lblTrial_5
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UnitLabel.ForeColor = System.Drawing.Color.Black
        Me.UnitLabel.Location = New System.Drawing.Point(502, 488)
        Me.UnitLabel.Name = "lblTrial_5"
        Me.UnitLabel.Size = New System.Drawing.Size(33, 16)
        Me.UnitLabel.TabIndex = 45
        Me.UnitLabel.Text = "まで"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1914, 1173)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "販売図面デラックス"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
