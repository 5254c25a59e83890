Partial Class frm_EvtSet
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_EvtSet))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txb_StorageRootPath = New System.Windows.Forms.TextBox()
        Me.txb_ScanFolderPath = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txb_Litem6 = New System.Windows.Forms.TextBox()
        Me.txb_Litem5 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem6 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem5 = New System.Windows.Forms.TextBox()
        Me.btn_SetLicense = New System.Windows.Forms.Button()
        Me.lb_license_ErrMsg = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Set_m = New System.Windows.Forms.PictureBox()
        Me.btn_Set = New System.Windows.Forms.PictureBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txb_Litem4 = New System.Windows.Forms.TextBox()
        Me.txb_Litem3 = New System.Windows.Forms.TextBox()
        Me.txb_Litem2 = New System.Windows.Forms.TextBox()
        Me.txb_Litem1 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txb_Pitem4 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem3 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem2 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem1 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog3 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txb_envfolder = New System.Windows.Forms.TextBox()
        Me.txb_logfolder = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog4 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lk_EmptyDayNum = New System.Windows.Forms.LinkLabel()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.lb_CreateFolder = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_FolderDelete = New System.Windows.Forms.Button()
        Me.btn_FolderCreate = New System.Windows.Forms.Button()
        Me.btn_envfolder = New System.Windows.Forms.Button()
        Me.btn_logfolder = New System.Windows.Forms.Button()
        Me.btn_StorageRootPath = New System.Windows.Forms.Button()
        Me.btn_ScanFolderPath = New System.Windows.Forms.Button()
        Me.lb_RegPathErr = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk_NewVersion = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txb_SaveOpelogDates = New System.Windows.Forms.TextBox()
        Me.txb_dataFolder_Path = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btn_DataFolderPath = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txb_BackUpRootPath = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btn_BackUpRootPath = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Chk_EmpPop = New System.Windows.Forms.CheckBox()
        Me.lb_licenseInfomsg = New System.Windows.Forms.Label()
        Me.chk_SaveLogin = New System.Windows.Forms.CheckBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.btn_iniCopy = New System.Windows.Forms.PictureBox()
        Me.btn_iniCopy_m = New System.Windows.Forms.PictureBox()
        Me.ErrMsg2 = New System.Windows.Forms.Label()
        Me.btn_Restore_m = New System.Windows.Forms.PictureBox()
        Me.btn_Restore = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txb_PdfEditPgmPath = New System.Windows.Forms.TextBox()
        Me.btn_PdfEditPgmPath = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btn_EditPgmEx = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbt_NetWork = New System.Windows.Forms.RadioButton()
        Me.rbt_Standalone = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txb_SQLServerHostName = New System.Windows.Forms.TextBox()
        Me.txb_保守開始日 = New System.Windows.Forms.TextBox()
        Me.dtp_保守開始日 = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        CType(Me.btn_Set_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Set, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_iniCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_iniCopy_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Restore_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Restore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(733, 189)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(502, 17)
        Me.Label11.TabIndex = 1050
        Me.Label11.Text = "文書を格納するルートフォルダで、この直下にスレージ\書庫\キャビネット\フォルダを作成します"
        '
        'txb_StorageRootPath
        '
        Me.txb_StorageRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_StorageRootPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_StorageRootPath.Location = New System.Drawing.Point(212, 183)
        Me.txb_StorageRootPath.Name = "txb_StorageRootPath"
        Me.txb_StorageRootPath.Size = New System.Drawing.Size(462, 27)
        Me.txb_StorageRootPath.TabIndex = 3
        '
        'txb_ScanFolderPath
        '
        Me.txb_ScanFolderPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ScanFolderPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_ScanFolderPath.Location = New System.Drawing.Point(212, 243)
        Me.txb_ScanFolderPath.Name = "txb_ScanFolderPath"
        Me.txb_ScanFolderPath.Size = New System.Drawing.Size(462, 27)
        Me.txb_ScanFolderPath.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(32, 187)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(175, 23)
        Me.Label18.TabIndex = 1048
        Me.Label18.Text = "文書格納ルートフォルダ"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(732, 242)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(239, 17)
        Me.Label75.TabIndex = 1046
        Me.Label75.Text = "書類登録時のスキャンした文書の格納フォルダ"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(101, 247)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(106, 23)
        Me.Label76.TabIndex = 1044
        Me.Label76.Text = "Scanフォルダ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(454, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 41)
        Me.Label1.TabIndex = 1039
        Me.Label1.Text = "動作環境の基本設定"
        '
        'txb_Litem6
        '
        Me.txb_Litem6.Enabled = False
        Me.txb_Litem6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem6.Location = New System.Drawing.Point(401, 454)
        Me.txb_Litem6.MaxLength = 1
        Me.txb_Litem6.Name = "txb_Litem6"
        Me.txb_Litem6.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem6.TabIndex = 1061
        Me.txb_Litem6.TabStop = False
        Me.txb_Litem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem5
        '
        Me.txb_Litem5.Enabled = False
        Me.txb_Litem5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem5.Location = New System.Drawing.Point(371, 454)
        Me.txb_Litem5.MaxLength = 1
        Me.txb_Litem5.Name = "txb_Litem5"
        Me.txb_Litem5.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem5.TabIndex = 1060
        Me.txb_Litem5.TabStop = False
        Me.txb_Litem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem6
        '
        Me.txb_Pitem6.Enabled = False
        Me.txb_Pitem6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem6.Location = New System.Drawing.Point(195, 454)
        Me.txb_Pitem6.MaxLength = 1
        Me.txb_Pitem6.Name = "txb_Pitem6"
        Me.txb_Pitem6.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem6.TabIndex = 1059
        Me.txb_Pitem6.TabStop = False
        Me.txb_Pitem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem5
        '
        Me.txb_Pitem5.Enabled = False
        Me.txb_Pitem5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem5.Location = New System.Drawing.Point(165, 454)
        Me.txb_Pitem5.MaxLength = 1
        Me.txb_Pitem5.Name = "txb_Pitem5"
        Me.txb_Pitem5.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem5.TabIndex = 1064
        Me.txb_Pitem5.TabStop = False
        Me.txb_Pitem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_SetLicense
        '
        Me.btn_SetLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_SetLicense.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_SetLicense.ForeColor = System.Drawing.Color.White
        Me.btn_SetLicense.Location = New System.Drawing.Point(435, 455)
        Me.btn_SetLicense.Name = "btn_SetLicense"
        Me.btn_SetLicense.Size = New System.Drawing.Size(63, 30)
        Me.btn_SetLicense.TabIndex = 1077
        Me.btn_SetLicense.TabStop = False
        Me.btn_SetLicense.Text = "入力"
        Me.btn_SetLicense.UseVisualStyleBackColor = False
        '
        'lb_license_ErrMsg
        '
        Me.lb_license_ErrMsg.AutoSize = True
        Me.lb_license_ErrMsg.ForeColor = System.Drawing.Color.Red
        Me.lb_license_ErrMsg.Location = New System.Drawing.Point(86, 511)
        Me.lb_license_ErrMsg.Name = "lb_license_ErrMsg"
        Me.lb_license_ErrMsg.Size = New System.Drawing.Size(283, 20)
        Me.lb_license_ErrMsg.TabIndex = 1076
        Me.lb_license_ErrMsg.Text = "ライセンス情報が正しくありません RCD=999"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(243, 609)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(451, 20)
        Me.InfoMsg1.TabIndex = 1073
        Me.InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(86, 362)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(269, 20)
        Me.ErrMsg1.TabIndex = 1074
        Me.ErrMsg1.Text = "動作環境格納フォルダが入力されていません"
        '
        'btn_Set_m
        '
        Me.btn_Set_m.Image = CType(resources.GetObject("btn_Set_m.Image"), System.Drawing.Image)
        Me.btn_Set_m.Location = New System.Drawing.Point(406, 537)
        Me.btn_Set_m.Name = "btn_Set_m"
        Me.btn_Set_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set_m.TabIndex = 1071
        Me.btn_Set_m.TabStop = False
        Me.btn_Set_m.Visible = False
        '
        'btn_Set
        '
        Me.btn_Set.Image = CType(resources.GetObject("btn_Set.Image"), System.Drawing.Image)
        Me.btn_Set.Location = New System.Drawing.Point(406, 537)
        Me.btn_Set.Name = "btn_Set"
        Me.btn_Set.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set.TabIndex = 1072
        Me.btn_Set.TabStop = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(159, 491)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(165, 20)
        Me.Label66.TabIndex = 1070
        Me.Label66.Text = "半角英数字の大文字で入力"
        '
        'txb_Litem4
        '
        Me.txb_Litem4.Enabled = False
        Me.txb_Litem4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem4.Location = New System.Drawing.Point(341, 454)
        Me.txb_Litem4.MaxLength = 1
        Me.txb_Litem4.Name = "txb_Litem4"
        Me.txb_Litem4.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem4.TabIndex = 1056
        Me.txb_Litem4.TabStop = False
        Me.txb_Litem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem3
        '
        Me.txb_Litem3.Enabled = False
        Me.txb_Litem3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem3.Location = New System.Drawing.Point(311, 454)
        Me.txb_Litem3.MaxLength = 1
        Me.txb_Litem3.Name = "txb_Litem3"
        Me.txb_Litem3.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem3.TabIndex = 1057
        Me.txb_Litem3.TabStop = False
        Me.txb_Litem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem2
        '
        Me.txb_Litem2.Enabled = False
        Me.txb_Litem2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem2.Location = New System.Drawing.Point(281, 454)
        Me.txb_Litem2.MaxLength = 1
        Me.txb_Litem2.Name = "txb_Litem2"
        Me.txb_Litem2.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem2.TabIndex = 1058
        Me.txb_Litem2.TabStop = False
        Me.txb_Litem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem1
        '
        Me.txb_Litem1.Enabled = False
        Me.txb_Litem1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem1.Location = New System.Drawing.Point(251, 454)
        Me.txb_Litem1.MaxLength = 1
        Me.txb_Litem1.Name = "txb_Litem1"
        Me.txb_Litem1.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem1.TabIndex = 1053
        Me.txb_Litem1.TabStop = False
        Me.txb_Litem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(226, 460)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(22, 20)
        Me.Label78.TabIndex = 1068
        Me.Label78.Text = "―"
        '
        'txb_Pitem4
        '
        Me.txb_Pitem4.Enabled = False
        Me.txb_Pitem4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem4.Location = New System.Drawing.Point(135, 454)
        Me.txb_Pitem4.MaxLength = 1
        Me.txb_Pitem4.Name = "txb_Pitem4"
        Me.txb_Pitem4.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem4.TabIndex = 1054
        Me.txb_Pitem4.TabStop = False
        Me.txb_Pitem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem3
        '
        Me.txb_Pitem3.Enabled = False
        Me.txb_Pitem3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem3.Location = New System.Drawing.Point(105, 454)
        Me.txb_Pitem3.MaxLength = 1
        Me.txb_Pitem3.Name = "txb_Pitem3"
        Me.txb_Pitem3.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem3.TabIndex = 1055
        Me.txb_Pitem3.TabStop = False
        Me.txb_Pitem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem2
        '
        Me.txb_Pitem2.Enabled = False
        Me.txb_Pitem2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem2.Location = New System.Drawing.Point(75, 454)
        Me.txb_Pitem2.MaxLength = 1
        Me.txb_Pitem2.Name = "txb_Pitem2"
        Me.txb_Pitem2.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem2.TabIndex = 1062
        Me.txb_Pitem2.TabStop = False
        Me.txb_Pitem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem1
        '
        Me.txb_Pitem1.Enabled = False
        Me.txb_Pitem1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem1.Location = New System.Drawing.Point(45, 454)
        Me.txb_Pitem1.MaxLength = 1
        Me.txb_Pitem1.Name = "txb_Pitem1"
        Me.txb_Pitem1.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem1.TabIndex = 1063
        Me.txb_Pitem1.TabStop = False
        Me.txb_Pitem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(277, 431)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(122, 24)
        Me.Label82.TabIndex = 1067
        Me.Label82.Text = "ライセンス番号"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(74, 431)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(122, 24)
        Me.Label85.TabIndex = 1066
        Me.Label85.Text = "プロダクトキー"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(96, 393)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(329, 31)
        Me.Label86.TabIndex = 1065
        Me.Label86.Text = "プロダクトキーとライセンス番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(734, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(338, 17)
        Me.Label2.TabIndex = 1084
        Me.Label2.Text = "複数のＰＣで動作環境を統一する場合は共有フォルダを指定します"
        '
        'txb_envfolder
        '
        Me.txb_envfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_envfolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_envfolder.Location = New System.Drawing.Point(212, 88)
        Me.txb_envfolder.Name = "txb_envfolder"
        Me.txb_envfolder.Size = New System.Drawing.Size(462, 27)
        Me.txb_envfolder.TabIndex = 1
        '
        'txb_logfolder
        '
        Me.txb_logfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_logfolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_logfolder.Location = New System.Drawing.Point(212, 119)
        Me.txb_logfolder.Name = "txb_logfolder"
        Me.txb_logfolder.Size = New System.Drawing.Size(462, 27)
        Me.txb_logfolder.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(47, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 23)
        Me.Label3.TabIndex = 1082
        Me.Label3.Text = "動作環境格納フォルダ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(733, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(294, 17)
        Me.Label4.TabIndex = 1080
        Me.Label4.Text = "複数のＰＣで動作させる場合は共有フォルダを指定します"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(47, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 23)
        Me.Label5.TabIndex = 1078
        Me.Label5.Text = "操作履歴格納フォルダ"
        '
        'lk_EmptyDayNum
        '
        Me.lk_EmptyDayNum.AutoSize = True
        Me.lk_EmptyDayNum.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lk_EmptyDayNum.Location = New System.Drawing.Point(349, 643)
        Me.lk_EmptyDayNum.Name = "lk_EmptyDayNum"
        Me.lk_EmptyDayNum.Size = New System.Drawing.Size(230, 20)
        Me.lk_EmptyDayNum.TabIndex = 0
        Me.lk_EmptyDayNum.TabStop = True
        Me.lk_EmptyDayNum.Text = "契約延長のご案内はこちらをクリック"
        Me.lk_EmptyDayNum.Visible = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1172, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1088
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1172, 8)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1087
        Me.btn_Rtn.TabStop = False
        '
        'lb_CreateFolder
        '
        Me.lb_CreateFolder.AutoSize = True
        Me.lb_CreateFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CreateFolder.ForeColor = System.Drawing.Color.Navy
        Me.lb_CreateFolder.Location = New System.Drawing.Point(910, 506)
        Me.lb_CreateFolder.Name = "lb_CreateFolder"
        Me.lb_CreateFolder.Size = New System.Drawing.Size(152, 20)
        Me.lb_CreateFolder.TabIndex = 1098
        Me.lb_CreateFolder.Text = "フォルダを作成しました"
        Me.lb_CreateFolder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(764, 344)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(245, 31)
        Me.Label70.TabIndex = 1097
        Me.Label70.Text = "文書格納フォルダの作成"
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.BackColor = System.Drawing.SystemColors.Window
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_StorageName.Location = New System.Drawing.Point(943, 378)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_StorageName.TabIndex = 1096
        Me.cbx_StorageName.TabStop = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_FolderName.Location = New System.Drawing.Point(943, 468)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_FolderName.TabIndex = 1094
        Me.cbx_FolderName.TabStop = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_CabinetName.Location = New System.Drawing.Point(943, 438)
        Me.cbx_CabinetName.MaxLength = 24
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_CabinetName.TabIndex = 1093
        Me.cbx_CabinetName.TabStop = False
        '
        'cbx_SyokoName
        '
        Me.cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_SyokoName.FormattingEnabled = True
        Me.cbx_SyokoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_SyokoName.Location = New System.Drawing.Point(943, 408)
        Me.cbx_SyokoName.Name = "cbx_SyokoName"
        Me.cbx_SyokoName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_SyokoName.TabIndex = 1092
        Me.cbx_SyokoName.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(761, 378)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.TabIndex = 1105
        Me.Button2.TabStop = False
        Me.Button2.Text = "ストレージ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(761, 408)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.TabIndex = 1104
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(761, 438)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(180, 28)
        Me.Button16.TabIndex = 1102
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
        Me.Button24.Location = New System.Drawing.Point(761, 468)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 28)
        Me.Button24.TabIndex = 1103
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label7.Location = New System.Drawing.Point(734, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(473, 18)
        Me.Label7.TabIndex = 1107
        Me.Label7.Text = "設定例　\\fileserver\Fenvibex\DocSearch\env　　フォルダは事前に作成しておきます"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label8.Location = New System.Drawing.Point(734, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(469, 18)
        Me.Label8.TabIndex = 1108
        Me.Label8.Text = "設定例　\\fileserver\Fenvibex\DocSearch\log　　フォルダは事前に作成しておきます"
        '
        'btn_FolderDelete
        '
        Me.btn_FolderDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_FolderDelete.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_FolderDelete.ForeColor = System.Drawing.Color.White
        Me.btn_FolderDelete.Location = New System.Drawing.Point(761, 498)
        Me.btn_FolderDelete.Name = "btn_FolderDelete"
        Me.btn_FolderDelete.Size = New System.Drawing.Size(50, 30)
        Me.btn_FolderDelete.TabIndex = 1109
        Me.btn_FolderDelete.TabStop = False
        Me.btn_FolderDelete.Text = "削除"
        Me.btn_FolderDelete.UseVisualStyleBackColor = False
        '
        'btn_FolderCreate
        '
        Me.btn_FolderCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_FolderCreate.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_FolderCreate.ForeColor = System.Drawing.Color.White
        Me.btn_FolderCreate.Location = New System.Drawing.Point(1133, 498)
        Me.btn_FolderCreate.Name = "btn_FolderCreate"
        Me.btn_FolderCreate.Size = New System.Drawing.Size(50, 30)
        Me.btn_FolderCreate.TabIndex = 1110
        Me.btn_FolderCreate.TabStop = False
        Me.btn_FolderCreate.Text = "作成"
        Me.btn_FolderCreate.UseVisualStyleBackColor = False
        '
        'btn_envfolder
        '
        Me.btn_envfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_envfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_envfolder.ForeColor = System.Drawing.Color.White
        Me.btn_envfolder.Location = New System.Drawing.Point(677, 87)
        Me.btn_envfolder.Name = "btn_envfolder"
        Me.btn_envfolder.Size = New System.Drawing.Size(50, 30)
        Me.btn_envfolder.TabIndex = 1111
        Me.btn_envfolder.TabStop = False
        Me.btn_envfolder.Text = "変更"
        Me.btn_envfolder.UseVisualStyleBackColor = False
        '
        'btn_logfolder
        '
        Me.btn_logfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_logfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_logfolder.ForeColor = System.Drawing.Color.White
        Me.btn_logfolder.Location = New System.Drawing.Point(677, 118)
        Me.btn_logfolder.Name = "btn_logfolder"
        Me.btn_logfolder.Size = New System.Drawing.Size(50, 30)
        Me.btn_logfolder.TabIndex = 1112
        Me.btn_logfolder.TabStop = False
        Me.btn_logfolder.Text = "変更"
        Me.btn_logfolder.UseVisualStyleBackColor = False
        '
        'btn_StorageRootPath
        '
        Me.btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_StorageRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_StorageRootPath.ForeColor = System.Drawing.Color.White
        Me.btn_StorageRootPath.Location = New System.Drawing.Point(677, 182)
        Me.btn_StorageRootPath.Name = "btn_StorageRootPath"
        Me.btn_StorageRootPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_StorageRootPath.TabIndex = 1113
        Me.btn_StorageRootPath.TabStop = False
        Me.btn_StorageRootPath.Text = "変更"
        Me.btn_StorageRootPath.UseVisualStyleBackColor = False
        '
        'btn_ScanFolderPath
        '
        Me.btn_ScanFolderPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_ScanFolderPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ScanFolderPath.ForeColor = System.Drawing.Color.White
        Me.btn_ScanFolderPath.Location = New System.Drawing.Point(677, 242)
        Me.btn_ScanFolderPath.Name = "btn_ScanFolderPath"
        Me.btn_ScanFolderPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_ScanFolderPath.TabIndex = 1115
        Me.btn_ScanFolderPath.TabStop = False
        Me.btn_ScanFolderPath.Text = "変更"
        Me.btn_ScanFolderPath.UseVisualStyleBackColor = False
        '
        'lb_RegPathErr
        '
        Me.lb_RegPathErr.AutoSize = True
        Me.lb_RegPathErr.ForeColor = System.Drawing.Color.Navy
        Me.lb_RegPathErr.Location = New System.Drawing.Point(196, 674)
        Me.lb_RegPathErr.Name = "lb_RegPathErr"
        Me.lb_RegPathErr.Size = New System.Drawing.Size(900, 20)
        Me.lb_RegPathErr.TabIndex = 1117
        Me.lb_RegPathErr.Text = "文書格納ルート\E:\★金沢市納品物全データ\楽２移行DocumentRoot\農業基盤整備\②【面積計算書】のキャビネ" & "ットフォルダが作成されていません"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label12.Location = New System.Drawing.Point(734, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(389, 18)
        Me.Label12.TabIndex = 1120
        Me.Label12.Text = "ScanSnapの場合は、ドライバのイメージの保存先で指定したフォルダ"
        '
        'chk_NewVersion
        '
        Me.chk_NewVersion.AutoSize = True
        Me.chk_NewVersion.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_NewVersion.Location = New System.Drawing.Point(75, 537)
        Me.chk_NewVersion.Name = "chk_NewVersion"
        Me.chk_NewVersion.Size = New System.Drawing.Size(284, 27)
        Me.chk_NewVersion.TabIndex = 1121
        Me.chk_NewVersion.TabStop = False
        Me.chk_NewVersion.Text = "最新バージョンの有無をチェックする"
        Me.chk_NewVersion.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(429, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 17)
        Me.Label10.TabIndex = 1125
        Me.Label10.Text = "0～9999の範囲で指定します"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(208, 153)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 23)
        Me.Label13.TabIndex = 1124
        Me.Label13.Text = "操作履歴の保存日数"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(402, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 23)
        Me.Label14.TabIndex = 1123
        Me.Label14.Text = "日"
        '
        'txb_SaveOpelogDates
        '
        Me.txb_SaveOpelogDates.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_SaveOpelogDates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_SaveOpelogDates.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txb_SaveOpelogDates.Location = New System.Drawing.Point(356, 149)
        Me.txb_SaveOpelogDates.MaxLength = 4
        Me.txb_SaveOpelogDates.Name = "txb_SaveOpelogDates"
        Me.txb_SaveOpelogDates.Size = New System.Drawing.Size(44, 30)
        Me.txb_SaveOpelogDates.TabIndex = 1122
        Me.txb_SaveOpelogDates.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_dataFolder_Path
        '
        Me.txb_dataFolder_Path.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_dataFolder_Path.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_dataFolder_Path.Location = New System.Drawing.Point(212, 213)
        Me.txb_dataFolder_Path.Name = "txb_dataFolder_Path"
        Me.txb_dataFolder_Path.Size = New System.Drawing.Size(462, 27)
        Me.txb_dataFolder_Path.TabIndex = 1126
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(733, 218)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(152, 18)
        Me.Label27.TabIndex = 1128
        Me.Label27.Text = "共有フォルダを指定します"
        '
        'btn_DataFolderPath
        '
        Me.btn_DataFolderPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_DataFolderPath.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DataFolderPath.ForeColor = System.Drawing.Color.White
        Me.btn_DataFolderPath.Location = New System.Drawing.Point(677, 212)
        Me.btn_DataFolderPath.Name = "btn_DataFolderPath"
        Me.btn_DataFolderPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_DataFolderPath.TabIndex = 1129
        Me.btn_DataFolderPath.TabStop = False
        Me.btn_DataFolderPath.Text = "変更"
        Me.btn_DataFolderPath.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(92, 216)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(115, 23)
        Me.Label19.TabIndex = 1127
        Me.Label19.Text = "データフォルダ"
        '
        'txb_BackUpRootPath
        '
        Me.txb_BackUpRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_BackUpRootPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_BackUpRootPath.Location = New System.Drawing.Point(273, 273)
        Me.txb_BackUpRootPath.Name = "txb_BackUpRootPath"
        Me.txb_BackUpRootPath.Size = New System.Drawing.Size(401, 27)
        Me.txb_BackUpRootPath.TabIndex = 1134
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(734, 278)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 18)
        Me.Label15.TabIndex = 1136
        Me.Label15.Text = "バックアップと復元で使用"
        '
        'btn_BackUpRootPath
        '
        Me.btn_BackUpRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_BackUpRootPath.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BackUpRootPath.ForeColor = System.Drawing.Color.White
        Me.btn_BackUpRootPath.Location = New System.Drawing.Point(677, 272)
        Me.btn_BackUpRootPath.Name = "btn_BackUpRootPath"
        Me.btn_BackUpRootPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_BackUpRootPath.TabIndex = 1137
        Me.btn_BackUpRootPath.TabStop = False
        Me.btn_BackUpRootPath.Text = "変更"
        Me.btn_BackUpRootPath.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(32, 276)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(235, 23)
        Me.Label16.TabIndex = 1135
        Me.Label16.Text = "バックアップ先のルートフォルダ"
        '
        'Chk_EmpPop
        '
        Me.Chk_EmpPop.AutoSize = True
        Me.Chk_EmpPop.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_EmpPop.Location = New System.Drawing.Point(75, 562)
        Me.Chk_EmpPop.Name = "Chk_EmpPop"
        Me.Chk_EmpPop.Size = New System.Drawing.Size(284, 27)
        Me.Chk_EmpPop.TabIndex = 1138
        Me.Chk_EmpPop.TabStop = False
        Me.Chk_EmpPop.Text = "使用期限が迫った時に案内を表示する"
        Me.Chk_EmpPop.UseVisualStyleBackColor = True
        '
        'lb_licenseInfomsg
        '
        Me.lb_licenseInfomsg.AutoSize = True
        Me.lb_licenseInfomsg.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_licenseInfomsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_licenseInfomsg.Location = New System.Drawing.Point(90, 511)
        Me.lb_licenseInfomsg.Name = "lb_licenseInfomsg"
        Me.lb_licenseInfomsg.Size = New System.Drawing.Size(269, 20)
        Me.lb_licenseInfomsg.TabIndex = 1139
        Me.lb_licenseInfomsg.Text = "現在、ライセンス情報は設定されていません"
        '
        'chk_SaveLogin
        '
        Me.chk_SaveLogin.AutoSize = True
        Me.chk_SaveLogin.Checked = True
        Me.chk_SaveLogin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SaveLogin.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_SaveLogin.Location = New System.Drawing.Point(211, 331)
        Me.chk_SaveLogin.Name = "chk_SaveLogin"
        Me.chk_SaveLogin.Size = New System.Drawing.Size(464, 27)
        Me.chk_SaveLogin.TabIndex = 1143
        Me.chk_SaveLogin.TabStop = False
        Me.chk_SaveLogin.Text = "前回のログイン情報を保持し次回以降のログイン入力を省略する"
        Me.chk_SaveLogin.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(769, 564)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(276, 23)
        Me.Label90.TabIndex = 1207
        Me.Label90.Text = "動作環境をサーバのEnvから取得します"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_iniCopy
        '
        Me.btn_iniCopy.BackColor = System.Drawing.Color.Transparent
        Me.btn_iniCopy.Image = CType(resources.GetObject("btn_iniCopy.Image"), System.Drawing.Image)
        Me.btn_iniCopy.Location = New System.Drawing.Point(1051, 550)
        Me.btn_iniCopy.Name = "btn_iniCopy"
        Me.btn_iniCopy.Size = New System.Drawing.Size(96, 48)
        Me.btn_iniCopy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_iniCopy.TabIndex = 1209
        Me.btn_iniCopy.TabStop = False
        '
        'btn_iniCopy_m
        '
        Me.btn_iniCopy_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_iniCopy_m.Image = CType(resources.GetObject("btn_iniCopy_m.Image"), System.Drawing.Image)
        Me.btn_iniCopy_m.Location = New System.Drawing.Point(1051, 550)
        Me.btn_iniCopy_m.Name = "btn_iniCopy_m"
        Me.btn_iniCopy_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_iniCopy_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_iniCopy_m.TabIndex = 1210
        Me.btn_iniCopy_m.TabStop = False
        Me.btn_iniCopy_m.Visible = False
        '
        'ErrMsg2
        '
        Me.ErrMsg2.AutoSize = True
        Me.ErrMsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg2.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg2.Location = New System.Drawing.Point(818, 601)
        Me.ErrMsg2.Name = "ErrMsg2"
        Me.ErrMsg2.Size = New System.Drawing.Size(365, 20)
        Me.ErrMsg2.TabIndex = 1211
        Me.ErrMsg2.Text = "動作環境格納フォルダにSystemCommon.iniが存在しません"
        '
        'btn_Restore_m
        '
        Me.btn_Restore_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Restore_m.Image = CType(resources.GetObject("btn_Restore_m.Image"), System.Drawing.Image)
        Me.btn_Restore_m.Location = New System.Drawing.Point(1051, 620)
        Me.btn_Restore_m.Name = "btn_Restore_m"
        Me.btn_Restore_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_Restore_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Restore_m.TabIndex = 1214
        Me.btn_Restore_m.TabStop = False
        Me.btn_Restore_m.Visible = False
        '
        'btn_Restore
        '
        Me.btn_Restore.BackColor = System.Drawing.Color.Transparent
        Me.btn_Restore.Image = CType(resources.GetObject("btn_Restore.Image"), System.Drawing.Image)
        Me.btn_Restore.Location = New System.Drawing.Point(1051, 620)
        Me.btn_Restore.Name = "btn_Restore"
        Me.btn_Restore.Size = New System.Drawing.Size(96, 48)
        Me.btn_Restore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Restore.TabIndex = 1213
        Me.btn_Restore.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(777, 634)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(265, 23)
        Me.Label6.TabIndex = 1212
        Me.Label6.Text = "バックアップからデータを復元します"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txb_PdfEditPgmPath
        '
        Me.txb_PdfEditPgmPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_PdfEditPgmPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_PdfEditPgmPath.Location = New System.Drawing.Point(212, 303)
        Me.txb_PdfEditPgmPath.Name = "txb_PdfEditPgmPath"
        Me.txb_PdfEditPgmPath.Size = New System.Drawing.Size(515, 27)
        Me.txb_PdfEditPgmPath.TabIndex = 1215
        '
        'btn_PdfEditPgmPath
        '
        Me.btn_PdfEditPgmPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_PdfEditPgmPath.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_PdfEditPgmPath.ForeColor = System.Drawing.Color.White
        Me.btn_PdfEditPgmPath.Location = New System.Drawing.Point(730, 302)
        Me.btn_PdfEditPgmPath.Name = "btn_PdfEditPgmPath"
        Me.btn_PdfEditPgmPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_PdfEditPgmPath.TabIndex = 1218
        Me.btn_PdfEditPgmPath.TabStop = False
        Me.btn_PdfEditPgmPath.Text = "変更"
        Me.btn_PdfEditPgmPath.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(17, 306)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(187, 23)
        Me.Label17.TabIndex = 1216
        Me.Label17.Text = "PDF編集ソフトのEXEパス"
        '
        'btn_EditPgmEx
        '
        Me.btn_EditPgmEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_EditPgmEx.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_EditPgmEx.ForeColor = System.Drawing.Color.White
        Me.btn_EditPgmEx.Location = New System.Drawing.Point(788, 303)
        Me.btn_EditPgmEx.Name = "btn_EditPgmEx"
        Me.btn_EditPgmEx.Size = New System.Drawing.Size(76, 30)
        Me.btn_EditPgmEx.TabIndex = 1219
        Me.btn_EditPgmEx.TabStop = False
        Me.btn_EditPgmEx.Text = "テスト起動"
        Me.btn_EditPgmEx.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GroupBox1.Controls.Add(Me.rbt_NetWork)
        Me.GroupBox1.Controls.Add(Me.rbt_Standalone)
        Me.GroupBox1.Location = New System.Drawing.Point(793, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 44)
        Me.GroupBox1.TabIndex = 1220
        Me.GroupBox1.TabStop = False
        '
        'rbt_NetWork
        '
        Me.rbt_NetWork.AutoSize = True
        Me.rbt_NetWork.Location = New System.Drawing.Point(198, 16)
        Me.rbt_NetWork.Name = "rbt_NetWork"
        Me.rbt_NetWork.Size = New System.Drawing.Size(131, 24)
        Me.rbt_NetWork.TabIndex = 1114
        Me.rbt_NetWork.Text = "ネットワーク運用"
        Me.rbt_NetWork.UseVisualStyleBackColor = True
        '
        'rbt_Standalone
        '
        Me.rbt_Standalone.AutoSize = True
        Me.rbt_Standalone.Checked = True
        Me.rbt_Standalone.Location = New System.Drawing.Point(20, 16)
        Me.rbt_Standalone.Name = "rbt_Standalone"
        Me.rbt_Standalone.Size = New System.Drawing.Size(144, 24)
        Me.rbt_Standalone.TabIndex = 0
        Me.rbt_Standalone.TabStop = True
        Me.rbt_Standalone.Text = "スタンドアロン運用"
        Me.rbt_Standalone.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(914, 306)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(167, 23)
        Me.Label9.TabIndex = 1222
        Me.Label9.Text = "SQL Serverのホスト名"
        '
        'txb_SQLServerHostName
        '
        Me.txb_SQLServerHostName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_SQLServerHostName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_SQLServerHostName.Location = New System.Drawing.Point(1083, 305)
        Me.txb_SQLServerHostName.Name = "txb_SQLServerHostName"
        Me.txb_SQLServerHostName.Size = New System.Drawing.Size(100, 27)
        Me.txb_SQLServerHostName.TabIndex = 1221
        Me.txb_SQLServerHostName.Text = "localhost"
        '
        'txb_保守開始日
        '
        Me.txb_保守開始日.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_保守開始日.Location = New System.Drawing.Point(524, 454)
        Me.txb_保守開始日.MaxLength = 10
        Me.txb_保守開始日.Name = "txb_保守開始日"
        Me.txb_保守開始日.Size = New System.Drawing.Size(86, 27)
        Me.txb_保守開始日.TabIndex = 1227
        Me.txb_保守開始日.TabStop = False
        '
        'dtp_保守開始日
        '
        Me.dtp_保守開始日.CalendarFont = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_保守開始日.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_保守開始日.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_保守開始日.Location = New System.Drawing.Point(525, 454)
        Me.dtp_保守開始日.Name = "dtp_保守開始日"
        Me.dtp_保守開始日.Size = New System.Drawing.Size(120, 27)
        Me.dtp_保守開始日.TabIndex = 1228
        Me.dtp_保守開始日.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(520, 431)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 24)
        Me.Label21.TabIndex = 1226
        Me.Label21.Text = "保守開始日"
        '
        'frm_EvtSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.txb_保守開始日)
        Me.Controls.Add(Me.dtp_保守開始日)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txb_SQLServerHostName)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_EditPgmEx)
        Me.Controls.Add(Me.txb_PdfEditPgmPath)
        Me.Controls.Add(Me.btn_PdfEditPgmPath)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.btn_Restore_m)
        Me.Controls.Add(Me.btn_Restore)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ErrMsg2)
        Me.Controls.Add(Me.btn_iniCopy_m)
        Me.Controls.Add(Me.btn_iniCopy)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.chk_SaveLogin)
        Me.Controls.Add(Me.lb_licenseInfomsg)
        Me.Controls.Add(Me.Chk_EmpPop)
        Me.Controls.Add(Me.txb_BackUpRootPath)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btn_BackUpRootPath)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txb_dataFolder_Path)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.btn_DataFolderPath)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txb_SaveOpelogDates)
        Me.Controls.Add(Me.chk_NewVersion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lb_RegPathErr)
        Me.Controls.Add(Me.btn_ScanFolderPath)
        Me.Controls.Add(Me.btn_StorageRootPath)
        Me.Controls.Add(Me.btn_logfolder)
        Me.Controls.Add(Me.btn_envfolder)
        Me.Controls.Add(Me.btn_FolderCreate)
        Me.Controls.Add(Me.btn_FolderDelete)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.lb_CreateFolder)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.cbx_StorageName)
        Me.Controls.Add(Me.cbx_FolderName)
        Me.Controls.Add(Me.cbx_CabinetName)
        Me.Controls.Add(Me.cbx_SyokoName)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.lk_EmptyDayNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txb_envfolder)
        Me.Controls.Add(Me.txb_logfolder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txb_Litem6)
        Me.Controls.Add(Me.txb_Litem5)
        Me.Controls.Add(Me.txb_Pitem6)
        Me.Controls.Add(Me.txb_Pitem5)
        Me.Controls.Add(Me.btn_SetLicense)
        Me.Controls.Add(Me.lb_license_ErrMsg)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_Set_m)
        Me.Controls.Add(Me.btn_Set)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.txb_Litem4)
        Me.Controls.Add(Me.txb_Litem3)
        Me.Controls.Add(Me.txb_Litem2)
        Me.Controls.Add(Me.txb_Litem1)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.txb_Pitem4)
        Me.Controls.Add(Me.txb_Pitem3)
        Me.Controls.Add(Me.txb_Pitem2)
        Me.Controls.Add(Me.txb_Pitem1)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txb_StorageRootPath)
        Me.Controls.Add(Me.txb_ScanFolderPath)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_EvtSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "動作環境の基本設定"
        CType(Me.btn_Set_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Set, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_iniCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_iniCopy_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Restore_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Restore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
