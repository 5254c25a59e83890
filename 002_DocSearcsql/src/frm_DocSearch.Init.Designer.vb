Partial Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Pic_Panel1Open = New System.Windows.Forms.PictureBox()
        Me.Pic_Panel1Close = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lb_TimeStamp = New System.Windows.Forms.Label()
        Me.lb_regdbpath = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.btn_FolderClear_m = New System.Windows.Forms.PictureBox()
        Me.btn_FolderClear = New System.Windows.Forms.PictureBox()
        Me.LB_IndexText = New System.Windows.Forms.Label()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txb_DocName = New System.Windows.Forms.TextBox()
        Me.lb_DocExtension = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txb_DocRegDateS = New System.Windows.Forms.TextBox()
        Me.dtp_DocRegDateS = New System.Windows.Forms.DateTimePicker()
        Me.lB_Birthday = New System.Windows.Forms.Label()
        Me.txb_DocRegDateE = New System.Windows.Forms.TextBox()
        Me.dtp_DocRegDateE = New System.Windows.Forms.DateTimePicker()
        Me.CHK_AND = New System.Windows.Forms.CheckBox()
        Me.grp_ScanDoc = New System.Windows.Forms.GroupBox()
        Me.btn_Search_m = New System.Windows.Forms.Button()
        Me.btn_Search = New System.Windows.Forms.Button()
        Me.btn_Search_e = New System.Windows.Forms.Button()
        Me.btn_BindOpen_m = New System.Windows.Forms.PictureBox()
        Me.btn_BindOpen = New System.Windows.Forms.PictureBox()
        Me.btn_BindOpen_e = New System.Windows.Forms.PictureBox()
        Me.btn_UPdate_m = New System.Windows.Forms.PictureBox()
        Me.btn_UPdate = New System.Windows.Forms.PictureBox()
        Me.btn_UPdate_e = New System.Windows.Forms.PictureBox()
        Me.btn_move_m = New System.Windows.Forms.PictureBox()
        Me.btn_move = New System.Windows.Forms.PictureBox()
        Me.btn_move_e = New System.Windows.Forms.PictureBox()
        Me.btn_delete_m = New System.Windows.Forms.PictureBox()
        Me.btn_delete = New System.Windows.Forms.PictureBox()
        Me.btn_delete_e = New System.Windows.Forms.PictureBox()
        Me.chk_Continu = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.InfoMsg2 = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.lb_KeyItem1 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG1 = New System.Windows.Forms.Label()
        Me.txb_KeyItem1 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem1 = New System.Windows.Forms.ComboBox()
        Me.txb_Item1S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem1S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item1E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem1E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE1 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem2 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG2 = New System.Windows.Forms.Label()
        Me.txb_KeyItem2 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem2 = New System.Windows.Forms.ComboBox()
        Me.txb_Item2S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem2S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item2E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem2E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE2 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem3 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG3 = New System.Windows.Forms.Label()
        Me.txb_KeyItem3 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem3 = New System.Windows.Forms.ComboBox()
        Me.txb_Item3S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem3S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item3E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem3E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE3 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG4 = New System.Windows.Forms.Label()
        Me.txb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem4 = New System.Windows.Forms.ComboBox()
        Me.txb_Item4S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem4S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item4E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem4E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE4 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem5 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG5 = New System.Windows.Forms.Label()
        Me.txb_KeyItem5 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem5 = New System.Windows.Forms.ComboBox()
        Me.txb_Item5S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem5S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item5E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem5E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE5 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem6 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG6 = New System.Windows.Forms.Label()
        Me.txb_KeyItem6 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem6 = New System.Windows.Forms.ComboBox()
        Me.txb_Item6S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem6S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item6E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem6E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE6 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG7 = New System.Windows.Forms.Label()
        Me.txb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem7 = New System.Windows.Forms.ComboBox()
        Me.txb_Item7S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem7S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item7E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem7E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE7 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.lb_BlankNG8 = New System.Windows.Forms.Label()
        Me.txb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem8 = New System.Windows.Forms.ComboBox()
        Me.txb_Item8S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem8S = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item8E = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem8E = New System.Windows.Forms.DateTimePicker()
        Me.lb_SE8 = New System.Windows.Forms.TextBox()
        Me.btn_Clear_m = New System.Windows.Forms.PictureBox()
        Me.btn_Clear = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.lb_dgvcount = New System.Windows.Forms.Label()
        Me.btn_Savefile_m = New System.Windows.Forms.Button()
        Me.btn_Savefile = New System.Windows.Forms.Button()
        Me.btn_PdfEdit_m = New System.Windows.Forms.PictureBox()
        Me.btn_PdfEdit = New System.Windows.Forms.PictureBox()
        Me.btn_PdfEdit_e = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colum6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colum7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colum8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.grp_ScanDoc.SuspendLayout()
        CType(Me.Pic_Panel1Open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Panel1Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_FolderClear_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_FolderClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_BindOpen_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_BindOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_BindOpen_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_UPdate_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_UPdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_UPdate_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_move_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_move, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_move_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_delete_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_delete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_delete_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PdfEdit_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PdfEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PdfEdit_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Pic_Panel1Open)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Pic_Panel1Close)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb_TimeStamp)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb_regdbpath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_StorageName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cbx_SyokoName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button16)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_CabinetName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button24)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_FolderName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_FolderClear_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_FolderClear)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LB_IndexText)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_DocKind)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb_DocExtension)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocRegDateS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtp_DocRegDateS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lB_Birthday)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocRegDateE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtp_DocRegDateE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CHK_AND)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grp_ScanDoc)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Search_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Search)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Search_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_BindOpen_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_BindOpen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_BindOpen_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_UPdate_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_UPdate)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_UPdate_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_move_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_move)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_move_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_delete_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_delete)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_delete_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chk_Continu)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.InfoMsg2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.InfoMsg1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ErrMsg1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Rtn_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Rtn)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lb_dgvcount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Savefile_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Savefile)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_PdfEdit_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_PdfEdit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_PdfEdit_e)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel2MinSize = 40
        Me.SplitContainer1.Size = New System.Drawing.Size(1264, 701)
        Me.SplitContainer1.SplitterDistance = 467
        Me.SplitContainer1.TabIndex = 0
        '
        'Pic_Panel1Open
        '
        Me.Pic_Panel1Open.BackColor = System.Drawing.Color.SlateGray
        Me.Pic_Panel1Open.Location = New System.Drawing.Point(3, 10)
        Me.Pic_Panel1Open.Name = "Pic_Panel1Open"
        Me.Pic_Panel1Open.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Panel1Open.TabIndex = 101
        Me.Pic_Panel1Open.TabStop = False
        Me.Pic_Panel1Open.Visible = False
        '
        'Pic_Panel1Close
        '
        Me.Pic_Panel1Close.BackColor = System.Drawing.Color.SlateGray
        Me.Pic_Panel1Close.Location = New System.Drawing.Point(437, 10)
        Me.Pic_Panel1Close.Name = "Pic_Panel1Close"
        Me.Pic_Panel1Close.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Panel1Close.TabIndex = 102
        Me.Pic_Panel1Close.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(92, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 41)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "文書検索"
        '
        'lb_TimeStamp
        '
        Me.lb_TimeStamp.AutoSize = True
        Me.lb_TimeStamp.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TimeStamp.Visible = False
        Me.lb_TimeStamp.Location = New System.Drawing.Point(300, 30)
        Me.lb_TimeStamp.Name = "lb_TimeStamp"
        Me.lb_TimeStamp.Size = New System.Drawing.Size(84, 18)
        Me.lb_TimeStamp.TabIndex = 104
        Me.lb_TimeStamp.Text = "lb_TimeStamp"
        '
        'lb_regdbpath
        '
        Me.lb_regdbpath.AutoSize = True
        Me.lb_regdbpath.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_regdbpath.Visible = False
        Me.lb_regdbpath.Location = New System.Drawing.Point(300, 48)
        Me.lb_regdbpath.Name = "lb_regdbpath"
        Me.lb_regdbpath.Size = New System.Drawing.Size(84, 18)
        Me.lb_regdbpath.TabIndex = 105
        Me.lb_regdbpath.Text = "lb_regdbpath"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(31, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(180, 28)
        Me.Button3.TabIndex = 106
        Me.Button3.TabStop = False
        Me.Button3.Text = "ストレージ"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.TabStop = False
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.Location = New System.Drawing.Point(212, 56)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(244, 28)
        Me.cbx_StorageName.TabIndex = 107
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(31, 86)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.TabIndex = 108
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Cbx_SyokoName
        '
        Me.Cbx_SyokoName.TabStop = False
        Me.Cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbx_SyokoName.FormattingEnabled = True
        Me.Cbx_SyokoName.Location = New System.Drawing.Point(212, 86)
        Me.Cbx_SyokoName.Name = "Cbx_SyokoName"
        Me.Cbx_SyokoName.Size = New System.Drawing.Size(244, 28)
        Me.Cbx_SyokoName.TabIndex = 109
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(31, 116)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(180, 28)
        Me.Button16.TabIndex = 110
        Me.Button16.TabStop = False
        Me.Button16.Text = "キャビネット名"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.TabStop = False
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.Location = New System.Drawing.Point(212, 116)
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(244, 28)
        Me.cbx_CabinetName.TabIndex = 111
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.SlateGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(31, 146)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 28)
        Me.Button24.TabIndex = 112
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.TabStop = False
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.Location = New System.Drawing.Point(212, 146)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(244, 28)
        Me.cbx_FolderName.TabIndex = 113
        '
        'btn_FolderClear_m
        '
        Me.btn_FolderClear_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_FolderClear_m.Location = New System.Drawing.Point(374, 178)
        Me.btn_FolderClear_m.Name = "btn_FolderClear_m"
        Me.btn_FolderClear_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_FolderClear_m.TabIndex = 114
        Me.btn_FolderClear_m.TabStop = False
        Me.btn_FolderClear_m.Visible = False
        '
        'btn_FolderClear
        '
        Me.btn_FolderClear.BackColor = System.Drawing.Color.SlateGray
        Me.btn_FolderClear.Location = New System.Drawing.Point(374, 178)
        Me.btn_FolderClear.Name = "btn_FolderClear"
        Me.btn_FolderClear.Size = New System.Drawing.Size(82, 26)
        Me.btn_FolderClear.TabIndex = 115
        Me.btn_FolderClear.TabStop = False
        '
        'LB_IndexText
        '
        Me.LB_IndexText.AutoSize = True
        Me.LB_IndexText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_IndexText.Location = New System.Drawing.Point(22, 183)
        Me.LB_IndexText.Name = "LB_IndexText"
        Me.LB_IndexText.Size = New System.Drawing.Size(85, 23)
        Me.LB_IndexText.TabIndex = 116
        Me.LB_IndexText.Text = "文書の種類"
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(110, 180)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(220, 28)
        Me.cbx_DocKind.TabIndex = 117
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 23)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "文書名"
        '
        'txb_DocName
        '
        Me.txb_DocName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocName.Location = New System.Drawing.Point(110, 213)
        Me.txb_DocName.Name = "txb_DocName"
        Me.txb_DocName.Size = New System.Drawing.Size(300, 27)
        Me.txb_DocName.TabIndex = 119
        '
        'lb_DocExtension
        '
        Me.lb_DocExtension.AutoSize = True
        Me.lb_DocExtension.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocExtension.Location = New System.Drawing.Point(412, 217)
        Me.lb_DocExtension.Name = "lb_DocExtension"
        Me.lb_DocExtension.Size = New System.Drawing.Size(0, 20)
        Me.lb_DocExtension.TabIndex = 120
        Me.lb_DocExtension.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(22, 247)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 23)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "登録日"
        '
        'txb_DocRegDateS
        '
        Me.txb_DocRegDateS.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocRegDateS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_DocRegDateS.Location = New System.Drawing.Point(110, 245)
        Me.txb_DocRegDateS.Name = "txb_DocRegDateS"
        Me.txb_DocRegDateS.MaxLength = 10
        Me.txb_DocRegDateS.Size = New System.Drawing.Size(96, 27)
        Me.txb_DocRegDateS.TabIndex = 122
        '
        'dtp_DocRegDateS
        '
        Me.dtp_DocRegDateS.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_DocRegDateS.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_DocRegDateS.Location = New System.Drawing.Point(110, 245)
        Me.dtp_DocRegDateS.Name = "dtp_DocRegDateS"
        Me.dtp_DocRegDateS.Size = New System.Drawing.Size(125, 27)
        Me.dtp_DocRegDateS.TabIndex = 123
        Me.dtp_DocRegDateS.TabStop = False
        '
        'lB_Birthday
        '
        Me.lB_Birthday.AutoSize = True
        Me.lB_Birthday.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lB_Birthday.Location = New System.Drawing.Point(238, 248)
        Me.lB_Birthday.Name = "lB_Birthday"
        Me.lB_Birthday.Size = New System.Drawing.Size(20, 20)
        Me.lB_Birthday.TabIndex = 124
        Me.lB_Birthday.Text = "～"
        '
        'txb_DocRegDateE
        '
        Me.txb_DocRegDateE.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocRegDateE.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_DocRegDateE.Location = New System.Drawing.Point(260, 245)
        Me.txb_DocRegDateE.Name = "txb_DocRegDateE"
        Me.txb_DocRegDateE.MaxLength = 10
        Me.txb_DocRegDateE.Size = New System.Drawing.Size(96, 27)
        Me.txb_DocRegDateE.TabIndex = 125
        '
        'dtp_DocRegDateE
        '
        Me.dtp_DocRegDateE.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_DocRegDateE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_DocRegDateE.Location = New System.Drawing.Point(260, 245)
        Me.dtp_DocRegDateE.Name = "dtp_DocRegDateE"
        Me.dtp_DocRegDateE.Size = New System.Drawing.Size(125, 27)
        Me.dtp_DocRegDateE.TabIndex = 126
        Me.dtp_DocRegDateE.TabStop = False
        '
        'CHK_AND
        '
        Me.CHK_AND.AutoSize = True
        Me.CHK_AND.Checked = True
        Me.CHK_AND.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHK_AND.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CHK_AND.Location = New System.Drawing.Point(24, 278)
        Me.CHK_AND.Name = "CHK_AND"
        Me.CHK_AND.Size = New System.Drawing.Size(250, 22)
        Me.CHK_AND.TabIndex = 127
        Me.CHK_AND.Text = "文書名・文書の種類・登録日・キーワードで絞り込む"
        Me.CHK_AND.UseVisualStyleBackColor = True
        '
        'grp_ScanDoc
        '
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG1)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item1S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem1S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item1E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem1E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE1)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item2S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem2S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item2E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem2E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE2)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item3S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem3S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item3E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem3E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE3)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item4S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem4S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item4E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem4E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item5S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem5S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item5E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem5E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE5)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item6S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem6S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item6E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem6E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE6)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item7S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem7S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item7E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem7E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.lb_BlankNG8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item8S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem8S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item8E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem8E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE8)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear_m)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear)
        Me.grp_ScanDoc.BackColor = System.Drawing.Color.PowderBlue
        Me.grp_ScanDoc.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_ScanDoc.Location = New System.Drawing.Point(21, 302)
        Me.grp_ScanDoc.Name = "grp_ScanDoc"
        Me.grp_ScanDoc.Size = New System.Drawing.Size(435, 270)
        Me.grp_ScanDoc.TabIndex = 128
        Me.grp_ScanDoc.TabStop = False
        Me.grp_ScanDoc.Text = "検索用キーワード"
        '
        'btn_Search_m
        '
        Me.btn_Search_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_Search_m.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Search_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Search_m.ForeColor = System.Drawing.Color.White
        Me.btn_Search_m.Location = New System.Drawing.Point(21, 578)
        Me.btn_Search_m.Name = "btn_Search_m"
        Me.btn_Search_m.Size = New System.Drawing.Size(82, 40)
        Me.btn_Search_m.TabIndex = 129
        Me.btn_Search_m.TabStop = False
        Me.btn_Search_m.Text = "検索"
        Me.btn_Search_m.UseVisualStyleBackColor = False
        Me.btn_Search_m.Visible = False
        '
        'btn_Search
        '
        Me.btn_Search.BackColor = System.Drawing.Color.SlateGray
        Me.btn_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Search.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Search.ForeColor = System.Drawing.Color.White
        Me.btn_Search.Location = New System.Drawing.Point(21, 578)
        Me.btn_Search.Name = "btn_Search"
        Me.btn_Search.Size = New System.Drawing.Size(82, 40)
        Me.btn_Search.TabIndex = 130
        Me.btn_Search.TabStop = False
        Me.btn_Search.Text = "検索"
        Me.btn_Search.UseVisualStyleBackColor = False
        Me.btn_Search.Visible = False
        '
        'btn_Search_e
        '
        Me.btn_Search_e.Enabled = False
        Me.btn_Search_e.BackColor = System.Drawing.Color.Silver
        Me.btn_Search_e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Search_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Search_e.ForeColor = System.Drawing.Color.White
        Me.btn_Search_e.Location = New System.Drawing.Point(21, 578)
        Me.btn_Search_e.Name = "btn_Search_e"
        Me.btn_Search_e.Size = New System.Drawing.Size(82, 40)
        Me.btn_Search_e.TabIndex = 131
        Me.btn_Search_e.TabStop = False
        Me.btn_Search_e.Text = "検索"
        Me.btn_Search_e.UseVisualStyleBackColor = False
        '
        'btn_BindOpen_m
        '
        Me.btn_BindOpen_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_BindOpen_m.Location = New System.Drawing.Point(109, 578)
        Me.btn_BindOpen_m.Name = "btn_BindOpen_m"
        Me.btn_BindOpen_m.Size = New System.Drawing.Size(82, 40)
        Me.btn_BindOpen_m.TabIndex = 132
        Me.btn_BindOpen_m.TabStop = False
        Me.btn_BindOpen_m.Visible = False
        '
        'btn_BindOpen
        '
        Me.btn_BindOpen.BackColor = System.Drawing.Color.SlateGray
        Me.btn_BindOpen.Location = New System.Drawing.Point(109, 578)
        Me.btn_BindOpen.Name = "btn_BindOpen"
        Me.btn_BindOpen.Size = New System.Drawing.Size(82, 40)
        Me.btn_BindOpen.TabIndex = 133
        Me.btn_BindOpen.TabStop = False
        Me.btn_BindOpen.Visible = False
        '
        'btn_BindOpen_e
        '
        Me.btn_BindOpen_e.BackColor = System.Drawing.Color.Silver
        Me.btn_BindOpen_e.Location = New System.Drawing.Point(109, 578)
        Me.btn_BindOpen_e.Name = "btn_BindOpen_e"
        Me.btn_BindOpen_e.Size = New System.Drawing.Size(82, 40)
        Me.btn_BindOpen_e.TabIndex = 134
        Me.btn_BindOpen_e.TabStop = False
        '
        'btn_UPdate_m
        '
        Me.btn_UPdate_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_UPdate_m.Location = New System.Drawing.Point(197, 578)
        Me.btn_UPdate_m.Name = "btn_UPdate_m"
        Me.btn_UPdate_m.Size = New System.Drawing.Size(82, 40)
        Me.btn_UPdate_m.TabIndex = 135
        Me.btn_UPdate_m.TabStop = False
        Me.btn_UPdate_m.Visible = False
        '
        'btn_UPdate
        '
        Me.btn_UPdate.BackColor = System.Drawing.Color.SlateGray
        Me.btn_UPdate.Location = New System.Drawing.Point(197, 578)
        Me.btn_UPdate.Name = "btn_UPdate"
        Me.btn_UPdate.Size = New System.Drawing.Size(82, 40)
        Me.btn_UPdate.TabIndex = 136
        Me.btn_UPdate.TabStop = False
        Me.btn_UPdate.Visible = False
        '
        'btn_UPdate_e
        '
        Me.btn_UPdate_e.BackColor = System.Drawing.Color.Silver
        Me.btn_UPdate_e.Location = New System.Drawing.Point(197, 578)
        Me.btn_UPdate_e.Name = "btn_UPdate_e"
        Me.btn_UPdate_e.Size = New System.Drawing.Size(82, 40)
        Me.btn_UPdate_e.TabIndex = 137
        Me.btn_UPdate_e.TabStop = False
        '
        'btn_move_m
        '
        Me.btn_move_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_move_m.Location = New System.Drawing.Point(285, 578)
        Me.btn_move_m.Name = "btn_move_m"
        Me.btn_move_m.Size = New System.Drawing.Size(82, 40)
        Me.btn_move_m.TabIndex = 138
        Me.btn_move_m.TabStop = False
        Me.btn_move_m.Visible = False
        '
        'btn_move
        '
        Me.btn_move.BackColor = System.Drawing.Color.SlateGray
        Me.btn_move.Location = New System.Drawing.Point(285, 578)
        Me.btn_move.Name = "btn_move"
        Me.btn_move.Size = New System.Drawing.Size(82, 40)
        Me.btn_move.TabIndex = 139
        Me.btn_move.TabStop = False
        Me.btn_move.Visible = False
        '
        'btn_move_e
        '
        Me.btn_move_e.BackColor = System.Drawing.Color.Silver
        Me.btn_move_e.Location = New System.Drawing.Point(285, 578)
        Me.btn_move_e.Name = "btn_move_e"
        Me.btn_move_e.Size = New System.Drawing.Size(82, 40)
        Me.btn_move_e.TabIndex = 140
        Me.btn_move_e.TabStop = False
        '
        'btn_delete_m
        '
        Me.btn_delete_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_delete_m.Location = New System.Drawing.Point(373, 578)
        Me.btn_delete_m.Name = "btn_delete_m"
        Me.btn_delete_m.Size = New System.Drawing.Size(82, 40)
        Me.btn_delete_m.TabIndex = 141
        Me.btn_delete_m.TabStop = False
        Me.btn_delete_m.Visible = False
        '
        'btn_delete
        '
        Me.btn_delete.BackColor = System.Drawing.Color.SlateGray
        Me.btn_delete.Location = New System.Drawing.Point(373, 578)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(82, 40)
        Me.btn_delete.TabIndex = 142
        Me.btn_delete.TabStop = False
        Me.btn_delete.Visible = False
        '
        'btn_delete_e
        '
        Me.btn_delete_e.BackColor = System.Drawing.Color.Silver
        Me.btn_delete_e.Location = New System.Drawing.Point(373, 578)
        Me.btn_delete_e.Name = "btn_delete_e"
        Me.btn_delete_e.Size = New System.Drawing.Size(82, 40)
        Me.btn_delete_e.TabIndex = 143
        Me.btn_delete_e.TabStop = False
        '
        'chk_Continu
        '
        Me.chk_Continu.AutoSize = True
        Me.chk_Continu.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Continu.Location = New System.Drawing.Point(109, 620)
        Me.chk_Continu.Name = "chk_Continu"
        Me.chk_Continu.Size = New System.Drawing.Size(75, 22)
        Me.chk_Continu.TabIndex = 144
        Me.chk_Continu.Text = "連続表示"
        Me.chk_Continu.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(186, 622)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 17)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "一覧の行ヘッダで選択した文書を順に表示"
        '
        'InfoMsg2
        '
        Me.InfoMsg2.AutoSize = True
        Me.InfoMsg2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg2.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg2.Location = New System.Drawing.Point(17, 642)
        Me.InfoMsg2.Name = "InfoMsg2"
        Me.InfoMsg2.Size = New System.Drawing.Size(0, 18)
        Me.InfoMsg2.TabIndex = 146
        Me.InfoMsg2.Text = ""
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(17, 660)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(0, 18)
        Me.InfoMsg1.TabIndex = 147
        Me.InfoMsg1.Text = ""
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(17, 678)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(0, 18)
        Me.ErrMsg1.TabIndex = 148
        Me.ErrMsg1.Text = ""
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
        Me.lb_KeyItem1.TabIndex = 149
        Me.lb_KeyItem1.TabStop = False
        Me.lb_KeyItem1.Text = "項目名１"
        Me.lb_KeyItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG1
        '
        Me.lb_BlankNG1.AutoSize = True
        Me.lb_BlankNG1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG1.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG1.Location = New System.Drawing.Point(117, 21)
        Me.lb_BlankNG1.Name = "lb_BlankNG1"
        Me.lb_BlankNG1.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG1.TabIndex = 150
        Me.lb_BlankNG1.Text = "*"
        Me.lb_BlankNG1.Visible = False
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
        'txb_Item1S
        '
        Me.txb_Item1S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item1S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item1S.Location = New System.Drawing.Point(128, 20)
        Me.txb_Item1S.Name = "txb_Item1S"
        Me.txb_Item1S.MaxLength = 10
        Me.txb_Item1S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item1S.TabIndex = 151
        '
        'dtp_KeyItem1S
        '
        Me.dtp_KeyItem1S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem1S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem1S.Location = New System.Drawing.Point(128, 20)
        Me.dtp_KeyItem1S.Name = "dtp_KeyItem1S"
        Me.dtp_KeyItem1S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem1S.TabIndex = 152
        Me.dtp_KeyItem1S.TabStop = False
        '
        'txb_Item1E
        '
        Me.txb_Item1E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item1E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item1E.Location = New System.Drawing.Point(270, 20)
        Me.txb_Item1E.Name = "txb_Item1E"
        Me.txb_Item1E.MaxLength = 10
        Me.txb_Item1E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item1E.TabIndex = 153
        '
        'dtp_KeyItem1E
        '
        Me.dtp_KeyItem1E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem1E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem1E.Location = New System.Drawing.Point(270, 20)
        Me.dtp_KeyItem1E.Name = "dtp_KeyItem1E"
        Me.dtp_KeyItem1E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem1E.TabIndex = 154
        Me.dtp_KeyItem1E.TabStop = False
        '
        'lb_SE1
        '
        Me.lb_SE1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE1.Location = New System.Drawing.Point(250, 23)
        Me.lb_SE1.Name = "lb_SE1"
        Me.lb_SE1.ReadOnly = True
        Me.lb_SE1.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE1.TabIndex = 155
        Me.lb_SE1.TabStop = False
        Me.lb_SE1.Text = "～"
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
        Me.lb_KeyItem2.TabIndex = 156
        Me.lb_KeyItem2.TabStop = False
        Me.lb_KeyItem2.Text = "項目名２"
        Me.lb_KeyItem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG2
        '
        Me.lb_BlankNG2.AutoSize = True
        Me.lb_BlankNG2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG2.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG2.Location = New System.Drawing.Point(117, 48)
        Me.lb_BlankNG2.Name = "lb_BlankNG2"
        Me.lb_BlankNG2.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG2.TabIndex = 157
        Me.lb_BlankNG2.Text = "*"
        Me.lb_BlankNG2.Visible = False
        '
        'txb_KeyItem2
        '
        Me.txb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.txb_KeyItem2.Name = "txb_KeyItem2"
        Me.txb_KeyItem2.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem2.TabIndex = 2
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
        'txb_Item2S
        '
        Me.txb_Item2S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item2S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item2S.Location = New System.Drawing.Point(128, 47)
        Me.txb_Item2S.Name = "txb_Item2S"
        Me.txb_Item2S.MaxLength = 10
        Me.txb_Item2S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item2S.TabIndex = 158
        '
        'dtp_KeyItem2S
        '
        Me.dtp_KeyItem2S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem2S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem2S.Location = New System.Drawing.Point(128, 47)
        Me.dtp_KeyItem2S.Name = "dtp_KeyItem2S"
        Me.dtp_KeyItem2S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem2S.TabIndex = 159
        Me.dtp_KeyItem2S.TabStop = False
        '
        'txb_Item2E
        '
        Me.txb_Item2E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item2E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item2E.Location = New System.Drawing.Point(270, 47)
        Me.txb_Item2E.Name = "txb_Item2E"
        Me.txb_Item2E.MaxLength = 10
        Me.txb_Item2E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item2E.TabIndex = 160
        '
        'dtp_KeyItem2E
        '
        Me.dtp_KeyItem2E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem2E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem2E.Location = New System.Drawing.Point(270, 47)
        Me.dtp_KeyItem2E.Name = "dtp_KeyItem2E"
        Me.dtp_KeyItem2E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem2E.TabIndex = 161
        Me.dtp_KeyItem2E.TabStop = False
        '
        'lb_SE2
        '
        Me.lb_SE2.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE2.Location = New System.Drawing.Point(250, 50)
        Me.lb_SE2.Name = "lb_SE2"
        Me.lb_SE2.ReadOnly = True
        Me.lb_SE2.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE2.TabIndex = 162
        Me.lb_SE2.TabStop = False
        Me.lb_SE2.Text = "～"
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
        Me.lb_KeyItem3.TabIndex = 163
        Me.lb_KeyItem3.TabStop = False
        Me.lb_KeyItem3.Text = "項目名３"
        Me.lb_KeyItem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG3
        '
        Me.lb_BlankNG3.AutoSize = True
        Me.lb_BlankNG3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG3.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG3.Location = New System.Drawing.Point(117, 75)
        Me.lb_BlankNG3.Name = "lb_BlankNG3"
        Me.lb_BlankNG3.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG3.TabIndex = 164
        Me.lb_BlankNG3.Text = "*"
        Me.lb_BlankNG3.Visible = False
        '
        'txb_KeyItem3
        '
        Me.txb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.txb_KeyItem3.Name = "txb_KeyItem3"
        Me.txb_KeyItem3.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem3.TabIndex = 3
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
        'txb_Item3S
        '
        Me.txb_Item3S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item3S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item3S.Location = New System.Drawing.Point(128, 74)
        Me.txb_Item3S.Name = "txb_Item3S"
        Me.txb_Item3S.MaxLength = 10
        Me.txb_Item3S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item3S.TabIndex = 165
        '
        'dtp_KeyItem3S
        '
        Me.dtp_KeyItem3S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem3S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem3S.Location = New System.Drawing.Point(128, 74)
        Me.dtp_KeyItem3S.Name = "dtp_KeyItem3S"
        Me.dtp_KeyItem3S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem3S.TabIndex = 166
        Me.dtp_KeyItem3S.TabStop = False
        '
        'txb_Item3E
        '
        Me.txb_Item3E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item3E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item3E.Location = New System.Drawing.Point(270, 74)
        Me.txb_Item3E.Name = "txb_Item3E"
        Me.txb_Item3E.MaxLength = 10
        Me.txb_Item3E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item3E.TabIndex = 167
        '
        'dtp_KeyItem3E
        '
        Me.dtp_KeyItem3E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem3E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem3E.Location = New System.Drawing.Point(270, 74)
        Me.dtp_KeyItem3E.Name = "dtp_KeyItem3E"
        Me.dtp_KeyItem3E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem3E.TabIndex = 168
        Me.dtp_KeyItem3E.TabStop = False
        '
        'lb_SE3
        '
        Me.lb_SE3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE3.Location = New System.Drawing.Point(250, 77)
        Me.lb_SE3.Name = "lb_SE3"
        Me.lb_SE3.ReadOnly = True
        Me.lb_SE3.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE3.TabIndex = 169
        Me.lb_SE3.TabStop = False
        Me.lb_SE3.Text = "～"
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
        Me.lb_KeyItem4.TabIndex = 170
        Me.lb_KeyItem4.TabStop = False
        Me.lb_KeyItem4.Text = "項目名４"
        Me.lb_KeyItem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG4
        '
        Me.lb_BlankNG4.AutoSize = True
        Me.lb_BlankNG4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG4.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG4.Location = New System.Drawing.Point(117, 102)
        Me.lb_BlankNG4.Name = "lb_BlankNG4"
        Me.lb_BlankNG4.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG4.TabIndex = 171
        Me.lb_BlankNG4.Text = "*"
        Me.lb_BlankNG4.Visible = False
        '
        'txb_KeyItem4
        '
        Me.txb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.txb_KeyItem4.Name = "txb_KeyItem4"
        Me.txb_KeyItem4.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem4.TabIndex = 4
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
        'txb_Item4S
        '
        Me.txb_Item4S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item4S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item4S.Location = New System.Drawing.Point(128, 101)
        Me.txb_Item4S.Name = "txb_Item4S"
        Me.txb_Item4S.MaxLength = 10
        Me.txb_Item4S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item4S.TabIndex = 172
        '
        'dtp_KeyItem4S
        '
        Me.dtp_KeyItem4S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem4S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem4S.Location = New System.Drawing.Point(128, 101)
        Me.dtp_KeyItem4S.Name = "dtp_KeyItem4S"
        Me.dtp_KeyItem4S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem4S.TabIndex = 173
        Me.dtp_KeyItem4S.TabStop = False
        '
        'txb_Item4E
        '
        Me.txb_Item4E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item4E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item4E.Location = New System.Drawing.Point(270, 101)
        Me.txb_Item4E.Name = "txb_Item4E"
        Me.txb_Item4E.MaxLength = 10
        Me.txb_Item4E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item4E.TabIndex = 174
        '
        'dtp_KeyItem4E
        '
        Me.dtp_KeyItem4E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem4E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem4E.Location = New System.Drawing.Point(270, 101)
        Me.dtp_KeyItem4E.Name = "dtp_KeyItem4E"
        Me.dtp_KeyItem4E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem4E.TabIndex = 175
        Me.dtp_KeyItem4E.TabStop = False
        '
        'lb_SE4
        '
        Me.lb_SE4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE4.Location = New System.Drawing.Point(250, 104)
        Me.lb_SE4.Name = "lb_SE4"
        Me.lb_SE4.ReadOnly = True
        Me.lb_SE4.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE4.TabIndex = 176
        Me.lb_SE4.TabStop = False
        Me.lb_SE4.Text = "～"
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
        Me.lb_KeyItem5.TabIndex = 177
        Me.lb_KeyItem5.TabStop = False
        Me.lb_KeyItem5.Text = "項目名５"
        Me.lb_KeyItem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG5
        '
        Me.lb_BlankNG5.AutoSize = True
        Me.lb_BlankNG5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG5.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG5.Location = New System.Drawing.Point(117, 129)
        Me.lb_BlankNG5.Name = "lb_BlankNG5"
        Me.lb_BlankNG5.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG5.TabIndex = 178
        Me.lb_BlankNG5.Text = "*"
        Me.lb_BlankNG5.Visible = False
        '
        'txb_KeyItem5
        '
        Me.txb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.txb_KeyItem5.Name = "txb_KeyItem5"
        Me.txb_KeyItem5.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem5.TabIndex = 5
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
        'txb_Item5S
        '
        Me.txb_Item5S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item5S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item5S.Location = New System.Drawing.Point(128, 128)
        Me.txb_Item5S.Name = "txb_Item5S"
        Me.txb_Item5S.MaxLength = 10
        Me.txb_Item5S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item5S.TabIndex = 179
        '
        'dtp_KeyItem5S
        '
        Me.dtp_KeyItem5S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem5S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem5S.Location = New System.Drawing.Point(128, 128)
        Me.dtp_KeyItem5S.Name = "dtp_KeyItem5S"
        Me.dtp_KeyItem5S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem5S.TabIndex = 180
        Me.dtp_KeyItem5S.TabStop = False
        '
        'txb_Item5E
        '
        Me.txb_Item5E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item5E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item5E.Location = New System.Drawing.Point(270, 128)
        Me.txb_Item5E.Name = "txb_Item5E"
        Me.txb_Item5E.MaxLength = 10
        Me.txb_Item5E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item5E.TabIndex = 181
        '
        'dtp_KeyItem5E
        '
        Me.dtp_KeyItem5E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem5E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem5E.Location = New System.Drawing.Point(270, 128)
        Me.dtp_KeyItem5E.Name = "dtp_KeyItem5E"
        Me.dtp_KeyItem5E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem5E.TabIndex = 182
        Me.dtp_KeyItem5E.TabStop = False
        '
        'lb_SE5
        '
        Me.lb_SE5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE5.Location = New System.Drawing.Point(250, 131)
        Me.lb_SE5.Name = "lb_SE5"
        Me.lb_SE5.ReadOnly = True
        Me.lb_SE5.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE5.TabIndex = 183
        Me.lb_SE5.TabStop = False
        Me.lb_SE5.Text = "～"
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
        Me.lb_KeyItem6.TabIndex = 184
        Me.lb_KeyItem6.TabStop = False
        Me.lb_KeyItem6.Text = "項目名６"
        Me.lb_KeyItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG6
        '
        Me.lb_BlankNG6.AutoSize = True
        Me.lb_BlankNG6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG6.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG6.Location = New System.Drawing.Point(117, 156)
        Me.lb_BlankNG6.Name = "lb_BlankNG6"
        Me.lb_BlankNG6.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG6.TabIndex = 185
        Me.lb_BlankNG6.Text = "*"
        Me.lb_BlankNG6.Visible = False
        '
        'txb_KeyItem6
        '
        Me.txb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.txb_KeyItem6.Name = "txb_KeyItem6"
        Me.txb_KeyItem6.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem6.TabIndex = 6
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
        'txb_Item6S
        '
        Me.txb_Item6S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item6S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item6S.Location = New System.Drawing.Point(128, 155)
        Me.txb_Item6S.Name = "txb_Item6S"
        Me.txb_Item6S.MaxLength = 10
        Me.txb_Item6S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item6S.TabIndex = 186
        '
        'dtp_KeyItem6S
        '
        Me.dtp_KeyItem6S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem6S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem6S.Location = New System.Drawing.Point(128, 155)
        Me.dtp_KeyItem6S.Name = "dtp_KeyItem6S"
        Me.dtp_KeyItem6S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem6S.TabIndex = 187
        Me.dtp_KeyItem6S.TabStop = False
        '
        'txb_Item6E
        '
        Me.txb_Item6E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item6E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item6E.Location = New System.Drawing.Point(270, 155)
        Me.txb_Item6E.Name = "txb_Item6E"
        Me.txb_Item6E.MaxLength = 10
        Me.txb_Item6E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item6E.TabIndex = 188
        '
        'dtp_KeyItem6E
        '
        Me.dtp_KeyItem6E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem6E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem6E.Location = New System.Drawing.Point(270, 155)
        Me.dtp_KeyItem6E.Name = "dtp_KeyItem6E"
        Me.dtp_KeyItem6E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem6E.TabIndex = 189
        Me.dtp_KeyItem6E.TabStop = False
        '
        'lb_SE6
        '
        Me.lb_SE6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE6.Location = New System.Drawing.Point(250, 158)
        Me.lb_SE6.Name = "lb_SE6"
        Me.lb_SE6.ReadOnly = True
        Me.lb_SE6.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE6.TabIndex = 190
        Me.lb_SE6.TabStop = False
        Me.lb_SE6.Text = "～"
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
        Me.lb_KeyItem7.TabIndex = 191
        Me.lb_KeyItem7.TabStop = False
        Me.lb_KeyItem7.Text = "項目名７"
        Me.lb_KeyItem7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG7
        '
        Me.lb_BlankNG7.AutoSize = True
        Me.lb_BlankNG7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG7.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG7.Location = New System.Drawing.Point(117, 183)
        Me.lb_BlankNG7.Name = "lb_BlankNG7"
        Me.lb_BlankNG7.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG7.TabIndex = 192
        Me.lb_BlankNG7.Text = "*"
        Me.lb_BlankNG7.Visible = False
        '
        'txb_KeyItem7
        '
        Me.txb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.txb_KeyItem7.Name = "txb_KeyItem7"
        Me.txb_KeyItem7.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem7.TabIndex = 7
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
        'txb_Item7S
        '
        Me.txb_Item7S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item7S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item7S.Location = New System.Drawing.Point(128, 182)
        Me.txb_Item7S.Name = "txb_Item7S"
        Me.txb_Item7S.MaxLength = 10
        Me.txb_Item7S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item7S.TabIndex = 193
        '
        'dtp_KeyItem7S
        '
        Me.dtp_KeyItem7S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem7S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem7S.Location = New System.Drawing.Point(128, 182)
        Me.dtp_KeyItem7S.Name = "dtp_KeyItem7S"
        Me.dtp_KeyItem7S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem7S.TabIndex = 194
        Me.dtp_KeyItem7S.TabStop = False
        '
        'txb_Item7E
        '
        Me.txb_Item7E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item7E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item7E.Location = New System.Drawing.Point(270, 182)
        Me.txb_Item7E.Name = "txb_Item7E"
        Me.txb_Item7E.MaxLength = 10
        Me.txb_Item7E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item7E.TabIndex = 195
        '
        'dtp_KeyItem7E
        '
        Me.dtp_KeyItem7E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem7E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem7E.Location = New System.Drawing.Point(270, 182)
        Me.dtp_KeyItem7E.Name = "dtp_KeyItem7E"
        Me.dtp_KeyItem7E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem7E.TabIndex = 196
        Me.dtp_KeyItem7E.TabStop = False
        '
        'lb_SE7
        '
        Me.lb_SE7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE7.Location = New System.Drawing.Point(250, 185)
        Me.lb_SE7.Name = "lb_SE7"
        Me.lb_SE7.ReadOnly = True
        Me.lb_SE7.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE7.TabIndex = 197
        Me.lb_SE7.TabStop = False
        Me.lb_SE7.Text = "～"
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
        Me.lb_KeyItem8.TabIndex = 198
        Me.lb_KeyItem8.TabStop = False
        Me.lb_KeyItem8.Text = "項目名８"
        Me.lb_KeyItem8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_BlankNG8
        '
        Me.lb_BlankNG8.AutoSize = True
        Me.lb_BlankNG8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG8.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG8.Location = New System.Drawing.Point(117, 210)
        Me.lb_BlankNG8.Name = "lb_BlankNG8"
        Me.lb_BlankNG8.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG8.TabIndex = 199
        Me.lb_BlankNG8.Text = "*"
        Me.lb_BlankNG8.Visible = False
        '
        'txb_KeyItem8
        '
        Me.txb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.txb_KeyItem8.Name = "txb_KeyItem8"
        Me.txb_KeyItem8.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem8.TabIndex = 8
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
        'txb_Item8S
        '
        Me.txb_Item8S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item8S.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item8S.Location = New System.Drawing.Point(128, 209)
        Me.txb_Item8S.Name = "txb_Item8S"
        Me.txb_Item8S.MaxLength = 10
        Me.txb_Item8S.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item8S.TabIndex = 200
        '
        'dtp_KeyItem8S
        '
        Me.dtp_KeyItem8S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem8S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem8S.Location = New System.Drawing.Point(128, 209)
        Me.dtp_KeyItem8S.Name = "dtp_KeyItem8S"
        Me.dtp_KeyItem8S.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem8S.TabIndex = 201
        Me.dtp_KeyItem8S.TabStop = False
        '
        'txb_Item8E
        '
        Me.txb_Item8E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item8E.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Item8E.Location = New System.Drawing.Point(270, 209)
        Me.txb_Item8E.Name = "txb_Item8E"
        Me.txb_Item8E.MaxLength = 10
        Me.txb_Item8E.Size = New System.Drawing.Size(96, 27)
        Me.txb_Item8E.TabIndex = 202
        '
        'dtp_KeyItem8E
        '
        Me.dtp_KeyItem8E.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem8E.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_KeyItem8E.Location = New System.Drawing.Point(270, 209)
        Me.dtp_KeyItem8E.Name = "dtp_KeyItem8E"
        Me.dtp_KeyItem8E.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem8E.TabIndex = 203
        Me.dtp_KeyItem8E.TabStop = False
        '
        'lb_SE8
        '
        Me.lb_SE8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE8.Location = New System.Drawing.Point(250, 212)
        Me.lb_SE8.Name = "lb_SE8"
        Me.lb_SE8.ReadOnly = True
        Me.lb_SE8.Size = New System.Drawing.Size(18, 23)
        Me.lb_SE8.TabIndex = 204
        Me.lb_SE8.TabStop = False
        Me.lb_SE8.Text = "～"
        '
        'btn_Clear_m
        '
        Me.btn_Clear_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_Clear_m.Location = New System.Drawing.Point(347, 239)
        Me.btn_Clear_m.Name = "btn_Clear_m"
        Me.btn_Clear_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear_m.TabIndex = 205
        Me.btn_Clear_m.TabStop = False
        Me.btn_Clear_m.Visible = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.SlateGray
        Me.btn_Clear.Location = New System.Drawing.Point(347, 239)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear.TabIndex = 206
        Me.btn_Clear.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_Rtn_m.Location = New System.Drawing.Point(697, 7)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.TabIndex = 207
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.SlateGray
        Me.btn_Rtn.Location = New System.Drawing.Point(697, 7)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.TabIndex = 208
        Me.btn_Rtn.TabStop = False
        '
        'lb_dgvcount
        '
        Me.lb_dgvcount.AutoSize = True
        Me.lb_dgvcount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dgvcount.ForeColor = System.Drawing.Color.Navy
        Me.lb_dgvcount.Location = New System.Drawing.Point(15, 12)
        Me.lb_dgvcount.Name = "lb_dgvcount"
        Me.lb_dgvcount.Size = New System.Drawing.Size(0, 20)
        Me.lb_dgvcount.TabIndex = 209
        Me.lb_dgvcount.Text = ""
        '
        'btn_Savefile_m
        '
        Me.btn_Savefile_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_Savefile_m.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Savefile_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Savefile_m.ForeColor = System.Drawing.Color.White
        Me.btn_Savefile_m.Location = New System.Drawing.Point(635, 600)
        Me.btn_Savefile_m.Name = "btn_Savefile_m"
        Me.btn_Savefile_m.Size = New System.Drawing.Size(130, 30)
        Me.btn_Savefile_m.TabIndex = 210
        Me.btn_Savefile_m.TabStop = False
        Me.btn_Savefile_m.Text = "CSV保存"
        Me.btn_Savefile_m.UseVisualStyleBackColor = False
        Me.btn_Savefile_m.Visible = False
        '
        'btn_Savefile
        '
        Me.btn_Savefile.BackColor = System.Drawing.Color.SlateGray
        Me.btn_Savefile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Savefile.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Savefile.ForeColor = System.Drawing.Color.White
        Me.btn_Savefile.Location = New System.Drawing.Point(635, 600)
        Me.btn_Savefile.Name = "btn_Savefile"
        Me.btn_Savefile.Size = New System.Drawing.Size(130, 30)
        Me.btn_Savefile.TabIndex = 211
        Me.btn_Savefile.TabStop = False
        Me.btn_Savefile.Text = "CSV保存"
        Me.btn_Savefile.UseVisualStyleBackColor = False
        '
        'btn_PdfEdit_m
        '
        Me.btn_PdfEdit_m.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_PdfEdit_m.Location = New System.Drawing.Point(35, 539)
        Me.btn_PdfEdit_m.Name = "btn_PdfEdit_m"
        Me.btn_PdfEdit_m.Size = New System.Drawing.Size(82, 40)
        Me.btn_PdfEdit_m.TabIndex = 212
        Me.btn_PdfEdit_m.TabStop = False
        Me.btn_PdfEdit_m.Visible = False
        '
        'btn_PdfEdit
        '
        Me.btn_PdfEdit.BackColor = System.Drawing.Color.SlateGray
        Me.btn_PdfEdit.Location = New System.Drawing.Point(35, 539)
        Me.btn_PdfEdit.Name = "btn_PdfEdit"
        Me.btn_PdfEdit.Size = New System.Drawing.Size(82, 40)
        Me.btn_PdfEdit.TabIndex = 213
        Me.btn_PdfEdit.TabStop = False
        Me.btn_PdfEdit.Visible = False
        '
        'btn_PdfEdit_e
        '
        Me.btn_PdfEdit_e.BackColor = System.Drawing.Color.Silver
        Me.btn_PdfEdit_e.Location = New System.Drawing.Point(35, 539)
        Me.btn_PdfEdit_e.Name = "btn_PdfEdit_e"
        Me.btn_PdfEdit_e.Size = New System.Drawing.Size(82, 40)
        Me.btn_PdfEdit_e.TabIndex = 214
        Me.btn_PdfEdit_e.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.colum6, Me.colum7, Me.colum8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
        Me.DataGridView1.Location = New System.Drawing.Point(15, 40)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.MultiSelect = True
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(766, 628)
        Me.DataGridView1.TabIndex = 215
        Me.DataGridView1.TabStop = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "TimeStamp"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        Me.Column1.Width = 100
        '
        'Column2
        '
        Me.Column2.HeaderText = "文書の種類"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "登録者"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 100
        '
        'Column4
        '
        Me.Column4.HeaderText = "アクセス権"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 100
        '
        'Column5
        '
        Me.Column5.HeaderText = "保存期限"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 100
        '
        'Column6
        '
        Me.Column6.HeaderText = "文書名"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 300
        '
        'colum6
        '
        Me.colum6.HeaderText = "K1"
        Me.colum6.Name = "colum6"
        Me.colum6.ReadOnly = True
        Me.colum6.Width = 10
        '
        'colum7
        '
        Me.colum7.HeaderText = "K2"
        Me.colum7.Name = "colum7"
        Me.colum7.ReadOnly = True
        Me.colum7.Width = 10
        '
        'colum8
        '
        Me.colum8.HeaderText = "K3"
        Me.colum8.Name = "colum8"
        Me.colum8.ReadOnly = True
        Me.colum8.Width = 10
        '
        'Column9
        '
        Me.Column9.HeaderText = "K4"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 10
        '
        'Column10
        '
        Me.Column10.HeaderText = "K5"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 10
        '
        'Column11
        '
        Me.Column11.HeaderText = "K6"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 10
        '
        'Column12
        '
        Me.Column12.HeaderText = "K7"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 10
        '
        'Column13
        '
        Me.Column13.HeaderText = "K8"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 10
        '
        'Column14
        '
        Me.Column14.HeaderText = "登録先パス"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 880
        '
        'frm_DocSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DocSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文書検索"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.grp_ScanDoc.ResumeLayout(False)
        Me.grp_ScanDoc.PerformLayout()
        CType(Me.Pic_Panel1Open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Panel1Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_FolderClear_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_FolderClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_BindOpen_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_BindOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_BindOpen_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_UPdate_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_UPdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_UPdate_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_move_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_move, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_move_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_delete_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_delete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_delete_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PdfEdit_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PdfEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PdfEdit_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
