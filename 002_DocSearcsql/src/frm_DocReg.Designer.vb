Partial Class frm_DocReg
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DocReg))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lb_登録者名 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.InfoFolder = New System.Windows.Forms.Label()
        Me.btn_AutoFname = New System.Windows.Forms.Button()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txb_DocName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_DocReg_m = New System.Windows.Forms.PictureBox()
        Me.btn_DocReg = New System.Windows.Forms.PictureBox()
        Me.Pic_Panel1Open = New System.Windows.Forms.PictureBox()
        Me.Pic_Panel1Close = New System.Windows.Forms.PictureBox()
        Me.chk_eDocSave = New System.Windows.Forms.CheckBox()
        Me.btn_DocReg_e = New System.Windows.Forms.PictureBox()
        Me.btn_inputfile_m = New System.Windows.Forms.PictureBox()
        Me.btn_inputfile = New System.Windows.Forms.PictureBox()
        Me.Cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.grp_ScanDoc = New System.Windows.Forms.GroupBox()
        Me.lbx_SiiresakiCD = New System.Windows.Forms.ListBox()
        Me.btn_Clear_m = New System.Windows.Forms.PictureBox()
        Me.btn_Clear = New System.Windows.Forms.PictureBox()
        Me.txb_Item8S = New System.Windows.Forms.TextBox()
        Me.txb_Item7S = New System.Windows.Forms.TextBox()
        Me.txb_Item6S = New System.Windows.Forms.TextBox()
        Me.txb_Item5S = New System.Windows.Forms.TextBox()
        Me.txb_Item4S = New System.Windows.Forms.TextBox()
        Me.txb_Item3S = New System.Windows.Forms.TextBox()
        Me.txb_Item2S = New System.Windows.Forms.TextBox()
        Me.txb_Item1S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem1 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_KeyItem8 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.txb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem7 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem6 = New System.Windows.Forms.DateTimePicker()
        Me.txb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem5 = New System.Windows.Forms.DateTimePicker()
        Me.cbx_KeyItem8 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem6 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem4 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem6 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem3 = New System.Windows.Forms.DateTimePicker()
        Me.txb_KeyItem5 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem3 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem2 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem5 = New System.Windows.Forms.TextBox()
        Me.txb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem1 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem2 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem7 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem3 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem6 = New System.Windows.Forms.ComboBox()
        Me.cbx_KeyItem5 = New System.Windows.Forms.ComboBox()
        Me.cbx_KeyItem4 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem2 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem3 = New System.Windows.Forms.ComboBox()
        Me.cbx_KeyItem2 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem1 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem1 = New System.Windows.Forms.ComboBox()
        Me.lb_BlankNG1 = New System.Windows.Forms.Label()
        Me.lb_BlankNG2 = New System.Windows.Forms.Label()
        Me.lb_BlankNG3 = New System.Windows.Forms.Label()
        Me.lb_BlankNG4 = New System.Windows.Forms.Label()
        Me.lb_BlankNG5 = New System.Windows.Forms.Label()
        Me.lb_BlankNG6 = New System.Windows.Forms.Label()
        Me.lb_BlankNG7 = New System.Windows.Forms.Label()
        Me.lb_BlankNG8 = New System.Windows.Forms.Label()
        Me.Infomsg1 = New System.Windows.Forms.Label()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.Infomsg2 = New System.Windows.Forms.Label()
        Me.LB_IndexText = New System.Windows.Forms.Label()
        Me.txb_ScanFilePath = New System.Windows.Forms.TextBox()
        Me.lb_inputfile = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbx_FileOpen = New System.Windows.Forms.CheckBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.NotifyIconScan = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.btn_DocReg_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DocReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Panel1Open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Panel1Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DocReg_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_inputfile_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_inputfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_ScanDoc.SuspendLayout()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb_登録者名)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ErrMsg1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.InfoFolder)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_AutoFname)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_StorageName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_DocReg_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_DocReg)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Pic_Panel1Open)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Pic_Panel1Close)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chk_eDocSave)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_DocReg_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_inputfile_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_inputfile)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cbx_SyokoName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_FolderName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_CabinetName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button16)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button24)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grp_ScanDoc)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Infomsg1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_DocKind)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Infomsg2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LB_IndexText)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_ScanFilePath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb_inputfile)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_FileOpen)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Rtn_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Rtn)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Panel2MinSize = 40
        Me.SplitContainer1.Size = New System.Drawing.Size(1264, 701)
        Me.SplitContainer1.SplitterDistance = 467
        Me.SplitContainer1.TabIndex = 0
        '
        'lb_登録者名
        '
        Me.lb_登録者名.AutoSize = True
        Me.lb_登録者名.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_登録者名.Location = New System.Drawing.Point(354, 129)
        Me.lb_登録者名.Name = "lb_登録者名"
        Me.lb_登録者名.Size = New System.Drawing.Size(73, 18)
        Me.lb_登録者名.TabIndex = 1167
        Me.lb_登録者名.Text = "lb_登録者名"
        Me.lb_登録者名.Visible = False
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(17, 602)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 576
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'InfoFolder
        '
        Me.InfoFolder.AutoSize = True
        Me.InfoFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoFolder.ForeColor = System.Drawing.Color.Navy
        Me.InfoFolder.Location = New System.Drawing.Point(31, 279)
        Me.InfoFolder.Name = "InfoFolder"
        Me.InfoFolder.Size = New System.Drawing.Size(191, 20)
        Me.InfoFolder.TabIndex = 1166
        Me.InfoFolder.Text = "フォルダは作成されていません"
        '
        'btn_AutoFname
        '
        Me.btn_AutoFname.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_AutoFname.Location = New System.Drawing.Point(412, 300)
        Me.btn_AutoFname.Name = "btn_AutoFname"
        Me.btn_AutoFname.Size = New System.Drawing.Size(45, 27)
        Me.btn_AutoFname.TabIndex = 1165
        Me.btn_AutoFname.TabStop = False
        Me.btn_AutoFname.Text = "自動"
        Me.btn_AutoFname.UseVisualStyleBackColor = True
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.Location = New System.Drawing.Point(212, 158)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(244, 28)
        Me.cbx_StorageName.TabIndex = 626
        Me.cbx_StorageName.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(31, 158)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.TabIndex = 625
        Me.Button2.TabStop = False
        Me.Button2.Text = "ストレージ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txb_DocName
        '
        Me.txb_DocName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocName.Location = New System.Drawing.Point(79, 299)
        Me.txb_DocName.Name = "txb_DocName"
        Me.txb_DocName.Size = New System.Drawing.Size(330, 27)
        Me.txb_DocName.TabIndex = 1156
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 301)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 23)
        Me.Label1.TabIndex = 1155
        Me.Label1.Text = "文書名"
        '
        'btn_DocReg_m
        '
        Me.btn_DocReg_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_DocReg_m.Image = CType(resources.GetObject("btn_DocReg_m.Image"), System.Drawing.Image)
        Me.btn_DocReg_m.Location = New System.Drawing.Point(364, 639)
        Me.btn_DocReg_m.Name = "btn_DocReg_m"
        Me.btn_DocReg_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_DocReg_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_DocReg_m.TabIndex = 610
        Me.btn_DocReg_m.TabStop = False
        Me.btn_DocReg_m.Visible = False
        '
        'btn_DocReg
        '
        Me.btn_DocReg.BackColor = System.Drawing.Color.Transparent
        Me.btn_DocReg.Image = CType(resources.GetObject("btn_DocReg.Image"), System.Drawing.Image)
        Me.btn_DocReg.Location = New System.Drawing.Point(364, 639)
        Me.btn_DocReg.Name = "btn_DocReg"
        Me.btn_DocReg.Size = New System.Drawing.Size(94, 45)
        Me.btn_DocReg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_DocReg.TabIndex = 609
        Me.btn_DocReg.TabStop = False
        Me.btn_DocReg.Visible = False
        '
        'Pic_Panel1Open
        '
        Me.Pic_Panel1Open.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Panel1Open.Image = CType(resources.GetObject("Pic_Panel1Open.Image"), System.Drawing.Image)
        Me.Pic_Panel1Open.Location = New System.Drawing.Point(3, 10)
        Me.Pic_Panel1Open.Name = "Pic_Panel1Open"
        Me.Pic_Panel1Open.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Panel1Open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Panel1Open.TabIndex = 1154
        Me.Pic_Panel1Open.TabStop = False
        Me.Pic_Panel1Open.Visible = False
        '
        'Pic_Panel1Close
        '
        Me.Pic_Panel1Close.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Panel1Close.Image = CType(resources.GetObject("Pic_Panel1Close.Image"), System.Drawing.Image)
        Me.Pic_Panel1Close.Location = New System.Drawing.Point(437, 10)
        Me.Pic_Panel1Close.Name = "Pic_Panel1Close"
        Me.Pic_Panel1Close.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Panel1Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Panel1Close.TabIndex = 1153
        Me.Pic_Panel1Close.TabStop = False
        '
        'chk_eDocSave
        '
        Me.chk_eDocSave.AutoSize = True
        Me.chk_eDocSave.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_eDocSave.Location = New System.Drawing.Point(297, 104)
        Me.chk_eDocSave.Name = "chk_eDocSave"
        Me.chk_eDocSave.Size = New System.Drawing.Size(159, 22)
        Me.chk_eDocSave.TabIndex = 633
        Me.chk_eDocSave.Text = "登録元電子データを残す"
        Me.chk_eDocSave.UseVisualStyleBackColor = True
        Me.chk_eDocSave.Visible = False
        '
        'btn_DocReg_e
        '
        Me.btn_DocReg_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_DocReg_e.Image = CType(resources.GetObject("btn_DocReg_e.Image"), System.Drawing.Image)
        Me.btn_DocReg_e.Location = New System.Drawing.Point(364, 639)
        Me.btn_DocReg_e.Name = "btn_DocReg_e"
        Me.btn_DocReg_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_DocReg_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_DocReg_e.TabIndex = 611
        Me.btn_DocReg_e.TabStop = False
        '
        'btn_inputfile_m
        '
        Me.btn_inputfile_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_inputfile_m.Image = CType(resources.GetObject("btn_inputfile_m.Image"), System.Drawing.Image)
        Me.btn_inputfile_m.Location = New System.Drawing.Point(387, 33)
        Me.btn_inputfile_m.Name = "btn_inputfile_m"
        Me.btn_inputfile_m.Size = New System.Drawing.Size(72, 36)
        Me.btn_inputfile_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_inputfile_m.TabIndex = 628
        Me.btn_inputfile_m.TabStop = False
        Me.btn_inputfile_m.Visible = False
        '
        'btn_inputfile
        '
        Me.btn_inputfile.BackColor = System.Drawing.Color.Transparent
        Me.btn_inputfile.Image = CType(resources.GetObject("btn_inputfile.Image"), System.Drawing.Image)
        Me.btn_inputfile.Location = New System.Drawing.Point(387, 33)
        Me.btn_inputfile.Name = "btn_inputfile"
        Me.btn_inputfile.Size = New System.Drawing.Size(72, 36)
        Me.btn_inputfile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_inputfile.TabIndex = 627
        Me.btn_inputfile.TabStop = False
        '
        'Cbx_SyokoName
        '
        Me.Cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbx_SyokoName.FormattingEnabled = True
        Me.Cbx_SyokoName.Location = New System.Drawing.Point(212, 188)
        Me.Cbx_SyokoName.Name = "Cbx_SyokoName"
        Me.Cbx_SyokoName.Size = New System.Drawing.Size(244, 28)
        Me.Cbx_SyokoName.TabIndex = 624
        Me.Cbx_SyokoName.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(31, 188)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.TabIndex = 623
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.Location = New System.Drawing.Point(212, 248)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(244, 28)
        Me.cbx_FolderName.TabIndex = 622
        Me.cbx_FolderName.TabStop = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.Location = New System.Drawing.Point(212, 218)
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(244, 28)
        Me.cbx_CabinetName.TabIndex = 621
        Me.cbx_CabinetName.TabStop = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(31, 218)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(180, 28)
        Me.Button16.TabIndex = 619
        Me.Button16.TabStop = False
        Me.Button16.Text = "キャビネット名"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.SlateGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(31, 248)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 28)
        Me.Button24.TabIndex = 620
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'grp_ScanDoc
        '
        Me.grp_ScanDoc.BackColor = System.Drawing.Color.PowderBlue
        Me.grp_ScanDoc.Controls.Add(Me.lbx_SiiresakiCD)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear_m)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item8S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item7S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item6S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item5S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item4S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item3S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item2S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item1S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG1)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG2)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG3)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG5)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG6)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG8)
        Me.grp_ScanDoc.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_ScanDoc.Location = New System.Drawing.Point(21, 332)
        Me.grp_ScanDoc.Name = "grp_ScanDoc"
        Me.grp_ScanDoc.Size = New System.Drawing.Size(435, 270)
        Me.grp_ScanDoc.TabIndex = 612
        Me.grp_ScanDoc.TabStop = False
        Me.grp_ScanDoc.Text = "検索用キーワード"
        '
        'lbx_SiiresakiCD
        '
        Me.lbx_SiiresakiCD.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_SiiresakiCD.FormattingEnabled = True
        Me.lbx_SiiresakiCD.ItemHeight = 20
        Me.lbx_SiiresakiCD.Location = New System.Drawing.Point(290, 20)
        Me.lbx_SiiresakiCD.Name = "lbx_SiiresakiCD"
        Me.lbx_SiiresakiCD.Size = New System.Drawing.Size(115, 184)
        Me.lbx_SiiresakiCD.TabIndex = 685
        Me.lbx_SiiresakiCD.TabStop = False
        Me.lbx_SiiresakiCD.Visible = False
        '
        'btn_Clear_m
        '
        Me.btn_Clear_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear_m.Image = CType(resources.GetObject("btn_Clear_m.Image"), System.Drawing.Image)
        Me.btn_Clear_m.Location = New System.Drawing.Point(347, 239)
        Me.btn_Clear_m.Name = "btn_Clear_m"
        Me.btn_Clear_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear_m.TabIndex = 575
        Me.btn_Clear_m.TabStop = False
        Me.btn_Clear_m.Visible = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear.Image = CType(resources.GetObject("btn_Clear.Image"), System.Drawing.Image)
        Me.btn_Clear.Location = New System.Drawing.Point(347, 239)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear.TabIndex = 576
        Me.btn_Clear.TabStop = False
        '
        'txb_Item8S
        '
        Me.txb_Item8S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item8S.Location = New System.Drawing.Point(128, 209)
        Me.txb_Item8S.MaxLength = 10
        Me.txb_Item8S.Name = "txb_Item8S"
        Me.txb_Item8S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item8S.TabIndex = 8
        '
        'txb_Item7S
        '
        Me.txb_Item7S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item7S.Location = New System.Drawing.Point(128, 182)
        Me.txb_Item7S.MaxLength = 10
        Me.txb_Item7S.Name = "txb_Item7S"
        Me.txb_Item7S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item7S.TabIndex = 7
        '
        'txb_Item6S
        '
        Me.txb_Item6S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item6S.Location = New System.Drawing.Point(128, 155)
        Me.txb_Item6S.MaxLength = 10
        Me.txb_Item6S.Name = "txb_Item6S"
        Me.txb_Item6S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item6S.TabIndex = 6
        '
        'txb_Item5S
        '
        Me.txb_Item5S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item5S.Location = New System.Drawing.Point(128, 128)
        Me.txb_Item5S.MaxLength = 10
        Me.txb_Item5S.Name = "txb_Item5S"
        Me.txb_Item5S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item5S.TabIndex = 5
        '
        'txb_Item4S
        '
        Me.txb_Item4S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item4S.Location = New System.Drawing.Point(128, 101)
        Me.txb_Item4S.MaxLength = 10
        Me.txb_Item4S.Name = "txb_Item4S"
        Me.txb_Item4S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item4S.TabIndex = 4
        '
        'txb_Item3S
        '
        Me.txb_Item3S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item3S.Location = New System.Drawing.Point(128, 74)
        Me.txb_Item3S.MaxLength = 10
        Me.txb_Item3S.Name = "txb_Item3S"
        Me.txb_Item3S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item3S.TabIndex = 3
        '
        'txb_Item2S
        '
        Me.txb_Item2S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item2S.Location = New System.Drawing.Point(128, 47)
        Me.txb_Item2S.MaxLength = 10
        Me.txb_Item2S.Name = "txb_Item2S"
        Me.txb_Item2S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item2S.TabIndex = 2
        '
        'txb_Item1S
        '
        Me.txb_Item1S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item1S.Location = New System.Drawing.Point(128, 20)
        Me.txb_Item1S.MaxLength = 10
        Me.txb_Item1S.Name = "txb_Item1S"
        Me.txb_Item1S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item1S.TabIndex = 1
        '
        'dtp_KeyItem1
        '
        Me.dtp_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.dtp_KeyItem1.Name = "dtp_KeyItem1"
        Me.dtp_KeyItem1.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem1.TabIndex = 1
        Me.dtp_KeyItem1.TabStop = False
        '
        'dtp_KeyItem8
        '
        Me.dtp_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.dtp_KeyItem8.Name = "dtp_KeyItem8"
        Me.dtp_KeyItem8.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem8.TabIndex = 8
        Me.dtp_KeyItem8.TabStop = False
        '
        'lb_KeyItem8
        '
        Me.lb_KeyItem8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem8.Location = New System.Drawing.Point(-6, 212)
        Me.lb_KeyItem8.Name = "lb_KeyItem8"
        Me.lb_KeyItem8.ReadOnly = True
        Me.lb_KeyItem8.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem8.TabIndex = 574
        Me.lb_KeyItem8.TabStop = False
        Me.lb_KeyItem8.Text = "項目名８"
        Me.lb_KeyItem8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_KeyItem8
        '
        Me.txb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.txb_KeyItem8.Name = "txb_KeyItem8"
        Me.txb_KeyItem8.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem8.TabIndex = 8
        '
        'dtp_KeyItem7
        '
        Me.dtp_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.dtp_KeyItem7.Name = "dtp_KeyItem7"
        Me.dtp_KeyItem7.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem7.TabIndex = 7
        Me.dtp_KeyItem7.TabStop = False
        '
        'lb_KeyItem4
        '
        Me.lb_KeyItem4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem4.Location = New System.Drawing.Point(-6, 104)
        Me.lb_KeyItem4.Name = "lb_KeyItem4"
        Me.lb_KeyItem4.ReadOnly = True
        Me.lb_KeyItem4.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem4.TabIndex = 570
        Me.lb_KeyItem4.TabStop = False
        Me.lb_KeyItem4.Text = "項目名４"
        Me.lb_KeyItem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem6
        '
        Me.dtp_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.dtp_KeyItem6.Name = "dtp_KeyItem6"
        Me.dtp_KeyItem6.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem6.TabIndex = 6
        Me.dtp_KeyItem6.TabStop = False
        '
        'txb_KeyItem7
        '
        Me.txb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.txb_KeyItem7.Name = "txb_KeyItem7"
        Me.txb_KeyItem7.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem7.TabIndex = 7
        '
        'lb_KeyItem7
        '
        Me.lb_KeyItem7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem7.Location = New System.Drawing.Point(-6, 185)
        Me.lb_KeyItem7.Name = "lb_KeyItem7"
        Me.lb_KeyItem7.ReadOnly = True
        Me.lb_KeyItem7.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem7.TabIndex = 573
        Me.lb_KeyItem7.TabStop = False
        Me.lb_KeyItem7.Text = "項目名７"
        Me.lb_KeyItem7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem5
        '
        Me.dtp_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.dtp_KeyItem5.Name = "dtp_KeyItem5"
        Me.dtp_KeyItem5.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem5.TabIndex = 5
        Me.dtp_KeyItem5.TabStop = False
        '
        'cbx_KeyItem8
        '
        Me.cbx_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem8.FormattingEnabled = True
        Me.cbx_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.cbx_KeyItem8.Name = "cbx_KeyItem8"
        Me.cbx_KeyItem8.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem8.TabIndex = 8
        '
        'txb_KeyItem6
        '
        Me.txb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.txb_KeyItem6.Name = "txb_KeyItem6"
        Me.txb_KeyItem6.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem6.TabIndex = 6
        '
        'dtp_KeyItem4
        '
        Me.dtp_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.dtp_KeyItem4.Name = "dtp_KeyItem4"
        Me.dtp_KeyItem4.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem4.TabIndex = 4
        Me.dtp_KeyItem4.TabStop = False
        '
        'lb_KeyItem6
        '
        Me.lb_KeyItem6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem6.Location = New System.Drawing.Point(-6, 158)
        Me.lb_KeyItem6.Name = "lb_KeyItem6"
        Me.lb_KeyItem6.ReadOnly = True
        Me.lb_KeyItem6.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem6.TabIndex = 572
        Me.lb_KeyItem6.TabStop = False
        Me.lb_KeyItem6.Text = "項目名６"
        Me.lb_KeyItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem3
        '
        Me.dtp_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.dtp_KeyItem3.Name = "dtp_KeyItem3"
        Me.dtp_KeyItem3.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem3.TabIndex = 3
        Me.dtp_KeyItem3.TabStop = False
        '
        'txb_KeyItem5
        '
        Me.txb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.txb_KeyItem5.Name = "txb_KeyItem5"
        Me.txb_KeyItem5.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem5.TabIndex = 5
        '
        'lb_KeyItem3
        '
        Me.lb_KeyItem3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem3.Location = New System.Drawing.Point(-6, 77)
        Me.lb_KeyItem3.Name = "lb_KeyItem3"
        Me.lb_KeyItem3.ReadOnly = True
        Me.lb_KeyItem3.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem3.TabIndex = 569
        Me.lb_KeyItem3.TabStop = False
        Me.lb_KeyItem3.Text = "項目名３"
        Me.lb_KeyItem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem2
        '
        Me.dtp_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.dtp_KeyItem2.Name = "dtp_KeyItem2"
        Me.dtp_KeyItem2.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem2.TabIndex = 2
        Me.dtp_KeyItem2.TabStop = False
        '
        'lb_KeyItem5
        '
        Me.lb_KeyItem5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem5.Location = New System.Drawing.Point(-6, 131)
        Me.lb_KeyItem5.Name = "lb_KeyItem5"
        Me.lb_KeyItem5.ReadOnly = True
        Me.lb_KeyItem5.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem5.TabIndex = 571
        Me.lb_KeyItem5.TabStop = False
        Me.lb_KeyItem5.Text = "項目名５"
        Me.lb_KeyItem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_KeyItem4
        '
        Me.txb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.txb_KeyItem4.Name = "txb_KeyItem4"
        Me.txb_KeyItem4.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem4.TabIndex = 4
        '
        'lb_KeyItem1
        '
        Me.lb_KeyItem1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem1.Location = New System.Drawing.Point(-6, 23)
        Me.lb_KeyItem1.Name = "lb_KeyItem1"
        Me.lb_KeyItem1.ReadOnly = True
        Me.lb_KeyItem1.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem1.TabIndex = 567
        Me.lb_KeyItem1.TabStop = False
        Me.lb_KeyItem1.Text = "項目名１"
        Me.lb_KeyItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_KeyItem2
        '
        Me.lb_KeyItem2.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem2.Location = New System.Drawing.Point(-6, 50)
        Me.lb_KeyItem2.Name = "lb_KeyItem2"
        Me.lb_KeyItem2.ReadOnly = True
        Me.lb_KeyItem2.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem2.TabIndex = 568
        Me.lb_KeyItem2.TabStop = False
        Me.lb_KeyItem2.Text = "項目名２"
        Me.lb_KeyItem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbx_KeyItem7
        '
        Me.cbx_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem7.FormattingEnabled = True
        Me.cbx_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.cbx_KeyItem7.Name = "cbx_KeyItem7"
        Me.cbx_KeyItem7.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem7.TabIndex = 7
        '
        'txb_KeyItem3
        '
        Me.txb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.txb_KeyItem3.Name = "txb_KeyItem3"
        Me.txb_KeyItem3.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem3.TabIndex = 3
        '
        'cbx_KeyItem6
        '
        Me.cbx_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem6.FormattingEnabled = True
        Me.cbx_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.cbx_KeyItem6.Name = "cbx_KeyItem6"
        Me.cbx_KeyItem6.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem6.TabIndex = 6
        '
        'cbx_KeyItem5
        '
        Me.cbx_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem5.FormattingEnabled = True
        Me.cbx_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.cbx_KeyItem5.Name = "cbx_KeyItem5"
        Me.cbx_KeyItem5.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem5.TabIndex = 5
        '
        'cbx_KeyItem4
        '
        Me.cbx_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem4.FormattingEnabled = True
        Me.cbx_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.cbx_KeyItem4.Name = "cbx_KeyItem4"
        Me.cbx_KeyItem4.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem4.TabIndex = 4
        '
        'txb_KeyItem2
        '
        Me.txb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.txb_KeyItem2.Name = "txb_KeyItem2"
        Me.txb_KeyItem2.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem2.TabIndex = 2
        '
        'cbx_KeyItem3
        '
        Me.cbx_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem3.FormattingEnabled = True
        Me.cbx_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.cbx_KeyItem3.Name = "cbx_KeyItem3"
        Me.cbx_KeyItem3.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem3.TabIndex = 3
        '
        'cbx_KeyItem2
        '
        Me.cbx_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem2.FormattingEnabled = True
        Me.cbx_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.cbx_KeyItem2.Name = "cbx_KeyItem2"
        Me.cbx_KeyItem2.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem2.TabIndex = 2
        '
        'txb_KeyItem1
        '
        Me.txb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.txb_KeyItem1.Name = "txb_KeyItem1"
        Me.txb_KeyItem1.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem1.TabIndex = 1
        '
        'cbx_KeyItem1
        '
        Me.cbx_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem1.FormattingEnabled = True
        Me.cbx_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.cbx_KeyItem1.Name = "cbx_KeyItem1"
        Me.cbx_KeyItem1.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem1.TabIndex = 1
        '
        'lb_BlankNG1
        '
        Me.lb_BlankNG1.AutoSize = True
        Me.lb_BlankNG1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG1.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG1.Location = New System.Drawing.Point(117, 21)
        Me.lb_BlankNG1.Name = "lb_BlankNG1"
        Me.lb_BlankNG1.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG1.TabIndex = 1166
        Me.lb_BlankNG1.Text = "*"
        Me.lb_BlankNG1.Visible = False
        '
        'lb_BlankNG2
        '
        Me.lb_BlankNG2.AutoSize = True
        Me.lb_BlankNG2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG2.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG2.Location = New System.Drawing.Point(117, 48)
        Me.lb_BlankNG2.Name = "lb_BlankNG2"
        Me.lb_BlankNG2.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG2.TabIndex = 1167
        Me.lb_BlankNG2.Text = "*"
        Me.lb_BlankNG2.Visible = False
        '
        'lb_BlankNG3
        '
        Me.lb_BlankNG3.AutoSize = True
        Me.lb_BlankNG3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG3.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG3.Location = New System.Drawing.Point(117, 75)
        Me.lb_BlankNG3.Name = "lb_BlankNG3"
        Me.lb_BlankNG3.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG3.TabIndex = 1167
        Me.lb_BlankNG3.Text = "*"
        Me.lb_BlankNG3.Visible = False
        '
        'lb_BlankNG4
        '
        Me.lb_BlankNG4.AutoSize = True
        Me.lb_BlankNG4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG4.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG4.Location = New System.Drawing.Point(117, 102)
        Me.lb_BlankNG4.Name = "lb_BlankNG4"
        Me.lb_BlankNG4.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG4.TabIndex = 1167
        Me.lb_BlankNG4.Text = "*"
        Me.lb_BlankNG4.Visible = False
        '
        'lb_BlankNG5
        '
        Me.lb_BlankNG5.AutoSize = True
        Me.lb_BlankNG5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG5.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG5.Location = New System.Drawing.Point(117, 129)
        Me.lb_BlankNG5.Name = "lb_BlankNG5"
        Me.lb_BlankNG5.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG5.TabIndex = 1167
        Me.lb_BlankNG5.Text = "*"
        Me.lb_BlankNG5.Visible = False
        '
        'lb_BlankNG6
        '
        Me.lb_BlankNG6.AutoSize = True
        Me.lb_BlankNG6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG6.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG6.Location = New System.Drawing.Point(117, 156)
        Me.lb_BlankNG6.Name = "lb_BlankNG6"
        Me.lb_BlankNG6.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG6.TabIndex = 1167
        Me.lb_BlankNG6.Text = "*"
        Me.lb_BlankNG6.Visible = False
        '
        'lb_BlankNG7
        '
        Me.lb_BlankNG7.AutoSize = True
        Me.lb_BlankNG7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG7.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG7.Location = New System.Drawing.Point(117, 183)
        Me.lb_BlankNG7.Name = "lb_BlankNG7"
        Me.lb_BlankNG7.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG7.TabIndex = 1167
        Me.lb_BlankNG7.Text = "*"
        Me.lb_BlankNG7.Visible = False
        '
        'lb_BlankNG8
        '
        Me.lb_BlankNG8.AutoSize = True
        Me.lb_BlankNG8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG8.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG8.Location = New System.Drawing.Point(117, 210)
        Me.lb_BlankNG8.Name = "lb_BlankNG8"
        Me.lb_BlankNG8.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG8.TabIndex = 1167
        Me.lb_BlankNG8.Text = "*"
        Me.lb_BlankNG8.Visible = False
        '
        'Infomsg1
        '
        Me.Infomsg1.AutoSize = True
        Me.Infomsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Infomsg1.ForeColor = System.Drawing.Color.Navy
        Me.Infomsg1.Location = New System.Drawing.Point(17, 622)
        Me.Infomsg1.Name = "Infomsg1"
        Me.Infomsg1.Size = New System.Drawing.Size(316, 20)
        Me.Infomsg1.TabIndex = 575
        Me.Infomsg1.Text = "ファイル名として設定されている項目*を入力します"
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(122, 126)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(220, 28)
        Me.cbx_DocKind.TabIndex = 598
        '
        'Infomsg2
        '
        Me.Infomsg2.AutoSize = True
        Me.Infomsg2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Infomsg2.ForeColor = System.Drawing.Color.Navy
        Me.Infomsg2.Location = New System.Drawing.Point(31, 104)
        Me.Infomsg2.Name = "Infomsg2"
        Me.Infomsg2.Size = New System.Drawing.Size(235, 23)
        Me.Infomsg2.TabIndex = 604
        Me.Infomsg2.Text = "表示されている文書を登録します"
        '
        'LB_IndexText
        '
        Me.LB_IndexText.AutoSize = True
        Me.LB_IndexText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_IndexText.Location = New System.Drawing.Point(35, 129)
        Me.LB_IndexText.Name = "LB_IndexText"
        Me.LB_IndexText.Size = New System.Drawing.Size(85, 23)
        Me.LB_IndexText.TabIndex = 602
        Me.LB_IndexText.Text = "文書の種類"
        '
        'txb_ScanFilePath
        '
        Me.txb_ScanFilePath.AllowDrop = True
        Me.txb_ScanFilePath.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ScanFilePath.Location = New System.Drawing.Point(23, 77)
        Me.txb_ScanFilePath.Name = "txb_ScanFilePath"
        Me.txb_ScanFilePath.Size = New System.Drawing.Size(434, 25)
        Me.txb_ScanFilePath.TabIndex = 0
        Me.txb_ScanFilePath.TabStop = False
        '
        'lb_inputfile
        '
        Me.lb_inputfile.AutoSize = True
        Me.lb_inputfile.BackColor = System.Drawing.Color.Transparent
        Me.lb_inputfile.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_inputfile.Location = New System.Drawing.Point(22, 56)
        Me.lb_inputfile.Name = "lb_inputfile"
        Me.lb_inputfile.Size = New System.Drawing.Size(100, 23)
        Me.lb_inputfile.TabIndex = 600
        Me.lb_inputfile.Text = "登録ファイル"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(92, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 41)
        Me.Label6.TabIndex = 219
        Me.Label6.Text = "文書登録"
        '
        'cbx_FileOpen
        '
        Me.cbx_FileOpen.AutoSize = True
        Me.cbx_FileOpen.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FileOpen.Location = New System.Drawing.Point(240, 41)
        Me.cbx_FileOpen.Name = "cbx_FileOpen"
        Me.cbx_FileOpen.Size = New System.Drawing.Size(148, 21)
        Me.cbx_FileOpen.TabIndex = 634
        Me.cbx_FileOpen.Text = "選択時にファイルを開く"
        Me.cbx_FileOpen.UseVisualStyleBackColor = True
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(677, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 618
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(677, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 617
        Me.btn_Rtn.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(791, 699)
        Me.WebBrowser1.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "|*.*"
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'NotifyIconScan
        '
        Me.NotifyIconScan.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIconScan.BalloonTipText = "文書を登録しました"
        Me.NotifyIconScan.BalloonTipTitle = "DocSearch"
        Me.NotifyIconScan.Icon = CType(resources.GetObject("NotifyIconScan.Icon"), System.Drawing.Icon)
        Me.NotifyIconScan.Text = "NotifyIconScan"
        Me.NotifyIconScan.Visible = True
        '
        'frm_DocReg
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_DocReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文書登録"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.btn_DocReg_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DocReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Panel1Open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Panel1Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DocReg_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_inputfile_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_inputfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_ScanDoc.ResumeLayout(False)
        Me.grp_ScanDoc.PerformLayout()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
