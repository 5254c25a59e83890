Partial Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SearchItemEdit))
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lbx_Item8 = New System.Windows.Forms.ListBox()
        Me.lbx_Item7 = New System.Windows.Forms.ListBox()
        Me.lbx_Item6 = New System.Windows.Forms.ListBox()
        Me.lbx_Item5 = New System.Windows.Forms.ListBox()
        Me.lbx_Item4 = New System.Windows.Forms.ListBox()
        Me.lbx_Item3 = New System.Windows.Forms.ListBox()
        Me.lbx_Item2 = New System.Windows.Forms.ListBox()
        Me.lbx_Item1 = New System.Windows.Forms.ListBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.cbx_Item8 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item1 = New System.Windows.Forms.ComboBox()
        Me.lb_ItemName1 = New System.Windows.Forms.Label()
        Me.cbx_Item2 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item3 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item4 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item5 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item6 = New System.Windows.Forms.ComboBox()
        Me.lb_ItemName8 = New System.Windows.Forms.Label()
        Me.cbx_Item7 = New System.Windows.Forms.ComboBox()
        Me.lb_ItemName7 = New System.Windows.Forms.Label()
        Me.lb_ItemName6 = New System.Windows.Forms.Label()
        Me.lb_ItemName2 = New System.Windows.Forms.Label()
        Me.lb_ItemName5 = New System.Windows.Forms.Label()
        Me.lb_ItemName3 = New System.Windows.Forms.Label()
        Me.lb_ItemName4 = New System.Windows.Forms.Label()
        Me.lb_DocKindMsg = New System.Windows.Forms.Label()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.名前の変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.並び替えToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.SavedMsg2 = New System.Windows.Forms.Label()
        Me.btn_SaveDocKind_m = New System.Windows.Forms.PictureBox()
        Me.btn_SaveDocKind = New System.Windows.Forms.PictureBox()
        Me.grp_PreView = New System.Windows.Forms.GroupBox()
        Me.lb_BlankNG8 = New System.Windows.Forms.Label()
        Me.lb_BlankNG7 = New System.Windows.Forms.Label()
        Me.lb_BlankNG6 = New System.Windows.Forms.Label()
        Me.lb_BlankNG5 = New System.Windows.Forms.Label()
        Me.lb_BlankNG4 = New System.Windows.Forms.Label()
        Me.lb_BlankNG3 = New System.Windows.Forms.Label()
        Me.lb_BlankNG2 = New System.Windows.Forms.Label()
        Me.lb_BlankNG1 = New System.Windows.Forms.Label()
        Me.txb_Item1S = New System.Windows.Forms.TextBox()
        Me.txb_Item8S = New System.Windows.Forms.TextBox()
        Me.txb_Item7S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem1 = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item6S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem8 = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item5S = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.txb_Item4S = New System.Windows.Forms.TextBox()
        Me.txb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.txb_Item3S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem7 = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item2S = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem6 = New System.Windows.Forms.DateTimePicker()
        Me.txb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem5 = New System.Windows.Forms.DateTimePicker()
        Me.Cbx_KeyItem8 = New System.Windows.Forms.ComboBox()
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
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_SaveDocKind_e = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_CreateFileName_m = New System.Windows.Forms.PictureBox()
        Me.btn_CreateFileName = New System.Windows.Forms.PictureBox()
        Me.btn_CreateFileName_e = New System.Windows.Forms.PictureBox()
        Me.btn_iniFolder_m = New System.Windows.Forms.PictureBox()
        Me.btn_iniFolder = New System.Windows.Forms.PictureBox()
        Me.btn_iniFolder_e = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.lb_IniFolder = New System.Windows.Forms.Label()
        Me.Grp_KeyLayout = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbx_Setalign8 = New System.Windows.Forms.ComboBox()
        Me.cbx_Setalign7 = New System.Windows.Forms.ComboBox()
        Me.cbx_Setalign6 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbx_Setalign5 = New System.Windows.Forms.ComboBox()
        Me.cbx_Setalign4 = New System.Windows.Forms.ComboBox()
        Me.cbx_Setalign3 = New System.Windows.Forms.ComboBox()
        Me.cbx_Setalign2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbx_Setalign1 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetImode8 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetImode7 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetImode6 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbx_SetImode5 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetImode4 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetImode3 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetImode2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbx_SetImode1 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType8 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType7 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType6 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType5 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType4 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType3 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType2 = New System.Windows.Forms.ComboBox()
        Me.cbx_SetType1 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txb_chr1 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff5 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff6 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff7 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon7 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txb_chr5 = New System.Windows.Forms.TextBox()
        Me.txb_chr7 = New System.Windows.Forms.TextBox()
        Me.txb_chr8 = New System.Windows.Forms.TextBox()
        Me.txb_chr6 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName8 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName6 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName7 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName5 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff8 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon8 = New System.Windows.Forms.RadioButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff1 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff2 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon2 = New System.Windows.Forms.RadioButton()
        Me.Grp_Disp3 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff3 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon3 = New System.Windows.Forms.RadioButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txb_chr3 = New System.Windows.Forms.TextBox()
        Me.txb_chr4 = New System.Windows.Forms.TextBox()
        Me.txb_chr2 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName4 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName2 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName3 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName1 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Grp_Disp4 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff4 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox24.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.btn_SaveDocKind_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SaveDocKind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_PreView.SuspendLayout()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SaveDocKind_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_CreateFileName_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_CreateFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_CreateFileName_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_iniFolder_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_iniFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_iniFolder_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_KeyLayout.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Grp_Disp3.SuspendLayout()
        Me.Grp_Disp4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(414, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(369, 41)
        Me.Label42.TabIndex = 548
        Me.Label42.Text = "検索キーワード項目名の設定"
        '
        'lbx_Item8
        '
        Me.lbx_Item8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item8.FormattingEnabled = True
        Me.lbx_Item8.ItemHeight = 20
        Me.lbx_Item8.Location = New System.Drawing.Point(1080, 341)
        Me.lbx_Item8.Name = "lbx_Item8"
        Me.lbx_Item8.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item8.TabIndex = 620
        Me.lbx_Item8.Visible = False
        '
        'lbx_Item7
        '
        Me.lbx_Item7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item7.FormattingEnabled = True
        Me.lbx_Item7.ItemHeight = 20
        Me.lbx_Item7.Location = New System.Drawing.Point(933, 341)
        Me.lbx_Item7.Name = "lbx_Item7"
        Me.lbx_Item7.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item7.TabIndex = 619
        Me.lbx_Item7.Visible = False
        '
        'lbx_Item6
        '
        Me.lbx_Item6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item6.FormattingEnabled = True
        Me.lbx_Item6.ItemHeight = 20
        Me.lbx_Item6.Location = New System.Drawing.Point(786, 341)
        Me.lbx_Item6.Name = "lbx_Item6"
        Me.lbx_Item6.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item6.TabIndex = 618
        Me.lbx_Item6.Visible = False
        '
        'lbx_Item5
        '
        Me.lbx_Item5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item5.FormattingEnabled = True
        Me.lbx_Item5.ItemHeight = 20
        Me.lbx_Item5.Location = New System.Drawing.Point(639, 341)
        Me.lbx_Item5.Name = "lbx_Item5"
        Me.lbx_Item5.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item5.TabIndex = 617
        Me.lbx_Item5.Visible = False
        '
        'lbx_Item4
        '
        Me.lbx_Item4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item4.FormattingEnabled = True
        Me.lbx_Item4.ItemHeight = 20
        Me.lbx_Item4.Location = New System.Drawing.Point(492, 341)
        Me.lbx_Item4.Name = "lbx_Item4"
        Me.lbx_Item4.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item4.TabIndex = 616
        Me.lbx_Item4.Visible = False
        '
        'lbx_Item3
        '
        Me.lbx_Item3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item3.FormattingEnabled = True
        Me.lbx_Item3.ItemHeight = 20
        Me.lbx_Item3.Location = New System.Drawing.Point(345, 341)
        Me.lbx_Item3.Name = "lbx_Item3"
        Me.lbx_Item3.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item3.TabIndex = 615
        Me.lbx_Item3.Visible = False
        '
        'lbx_Item2
        '
        Me.lbx_Item2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item2.FormattingEnabled = True
        Me.lbx_Item2.ItemHeight = 20
        Me.lbx_Item2.Location = New System.Drawing.Point(198, 341)
        Me.lbx_Item2.Name = "lbx_Item2"
        Me.lbx_Item2.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item2.TabIndex = 614
        Me.lbx_Item2.Visible = False
        '
        'lbx_Item1
        '
        Me.lbx_Item1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item1.FormattingEnabled = True
        Me.lbx_Item1.ItemHeight = 20
        Me.lbx_Item1.Location = New System.Drawing.Point(51, 341)
        Me.lbx_Item1.Name = "lbx_Item1"
        Me.lbx_Item1.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item1.TabIndex = 613
        Me.lbx_Item1.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label64.Location = New System.Drawing.Point(392, 78)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(203, 18)
        Me.Label64.TabIndex = 612
        Me.Label64.Text = "項目入力後ENTERキーで確定します"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.cbx_Item8)
        Me.GroupBox24.Controls.Add(Me.cbx_Item1)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName1)
        Me.GroupBox24.Controls.Add(Me.cbx_Item2)
        Me.GroupBox24.Controls.Add(Me.cbx_Item3)
        Me.GroupBox24.Controls.Add(Me.cbx_Item4)
        Me.GroupBox24.Controls.Add(Me.cbx_Item5)
        Me.GroupBox24.Controls.Add(Me.cbx_Item6)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName8)
        Me.GroupBox24.Controls.Add(Me.cbx_Item7)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName7)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName6)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName2)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName5)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName3)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName4)
        Me.GroupBox24.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox24.Location = New System.Drawing.Point(31, 270)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1207, 83)
        Me.GroupBox24.TabIndex = 611
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "リスト項目の設定"
        '
        'cbx_Item8
        '
        Me.cbx_Item8.Enabled = False
        Me.cbx_Item8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item8.FormattingEnabled = True
        Me.cbx_Item8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item8.Location = New System.Drawing.Point(1049, 42)
        Me.cbx_Item8.Name = "cbx_Item8"
        Me.cbx_Item8.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item8.TabIndex = 25
        '
        'cbx_Item1
        '
        Me.cbx_Item1.Enabled = False
        Me.cbx_Item1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item1.FormattingEnabled = True
        Me.cbx_Item1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item1.Location = New System.Drawing.Point(20, 42)
        Me.cbx_Item1.Name = "cbx_Item1"
        Me.cbx_Item1.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item1.TabIndex = 18
        '
        'lb_ItemName1
        '
        Me.lb_ItemName1.AutoSize = True
        Me.lb_ItemName1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName1.Location = New System.Drawing.Point(23, 21)
        Me.lb_ItemName1.Name = "lb_ItemName1"
        Me.lb_ItemName1.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName1.TabIndex = 555
        Me.lb_ItemName1.Text = "項目名１"
        Me.lb_ItemName1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_Item2
        '
        Me.cbx_Item2.Enabled = False
        Me.cbx_Item2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item2.FormattingEnabled = True
        Me.cbx_Item2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item2.Location = New System.Drawing.Point(167, 42)
        Me.cbx_Item2.Name = "cbx_Item2"
        Me.cbx_Item2.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item2.TabIndex = 19
        '
        'cbx_Item3
        '
        Me.cbx_Item3.Enabled = False
        Me.cbx_Item3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item3.FormattingEnabled = True
        Me.cbx_Item3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item3.Location = New System.Drawing.Point(314, 42)
        Me.cbx_Item3.Name = "cbx_Item3"
        Me.cbx_Item3.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item3.TabIndex = 20
        '
        'cbx_Item4
        '
        Me.cbx_Item4.Enabled = False
        Me.cbx_Item4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item4.FormattingEnabled = True
        Me.cbx_Item4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item4.Location = New System.Drawing.Point(461, 42)
        Me.cbx_Item4.Name = "cbx_Item4"
        Me.cbx_Item4.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item4.TabIndex = 21
        '
        'cbx_Item5
        '
        Me.cbx_Item5.Enabled = False
        Me.cbx_Item5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item5.FormattingEnabled = True
        Me.cbx_Item5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item5.Location = New System.Drawing.Point(608, 42)
        Me.cbx_Item5.Name = "cbx_Item5"
        Me.cbx_Item5.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item5.TabIndex = 22
        '
        'cbx_Item6
        '
        Me.cbx_Item6.Enabled = False
        Me.cbx_Item6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item6.FormattingEnabled = True
        Me.cbx_Item6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item6.Location = New System.Drawing.Point(755, 42)
        Me.cbx_Item6.Name = "cbx_Item6"
        Me.cbx_Item6.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item6.TabIndex = 23
        '
        'lb_ItemName8
        '
        Me.lb_ItemName8.AutoSize = True
        Me.lb_ItemName8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName8.Location = New System.Drawing.Point(1052, 21)
        Me.lb_ItemName8.Name = "lb_ItemName8"
        Me.lb_ItemName8.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName8.TabIndex = 562
        Me.lb_ItemName8.Text = "項目名８"
        Me.lb_ItemName8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_Item7
        '
        Me.cbx_Item7.Enabled = False
        Me.cbx_Item7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item7.FormattingEnabled = True
        Me.cbx_Item7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item7.Location = New System.Drawing.Point(902, 42)
        Me.cbx_Item7.Name = "cbx_Item7"
        Me.cbx_Item7.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item7.TabIndex = 24
        '
        'lb_ItemName7
        '
        Me.lb_ItemName7.AutoSize = True
        Me.lb_ItemName7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName7.Location = New System.Drawing.Point(905, 21)
        Me.lb_ItemName7.Name = "lb_ItemName7"
        Me.lb_ItemName7.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName7.TabIndex = 561
        Me.lb_ItemName7.Text = "項目名７"
        Me.lb_ItemName7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName6
        '
        Me.lb_ItemName6.AutoSize = True
        Me.lb_ItemName6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName6.Location = New System.Drawing.Point(758, 21)
        Me.lb_ItemName6.Name = "lb_ItemName6"
        Me.lb_ItemName6.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName6.TabIndex = 560
        Me.lb_ItemName6.Text = "項目名６"
        Me.lb_ItemName6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName2
        '
        Me.lb_ItemName2.AutoSize = True
        Me.lb_ItemName2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName2.Location = New System.Drawing.Point(170, 21)
        Me.lb_ItemName2.Name = "lb_ItemName2"
        Me.lb_ItemName2.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName2.TabIndex = 556
        Me.lb_ItemName2.Text = "項目名２"
        Me.lb_ItemName2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName5
        '
        Me.lb_ItemName5.AutoSize = True
        Me.lb_ItemName5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName5.Location = New System.Drawing.Point(611, 21)
        Me.lb_ItemName5.Name = "lb_ItemName5"
        Me.lb_ItemName5.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName5.TabIndex = 559
        Me.lb_ItemName5.Text = "項目名５"
        Me.lb_ItemName5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName3
        '
        Me.lb_ItemName3.AutoSize = True
        Me.lb_ItemName3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName3.Location = New System.Drawing.Point(317, 21)
        Me.lb_ItemName3.Name = "lb_ItemName3"
        Me.lb_ItemName3.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName3.TabIndex = 557
        Me.lb_ItemName3.Text = "項目名３"
        Me.lb_ItemName3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName4
        '
        Me.lb_ItemName4.AutoSize = True
        Me.lb_ItemName4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName4.Location = New System.Drawing.Point(464, 21)
        Me.lb_ItemName4.Name = "lb_ItemName4"
        Me.lb_ItemName4.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName4.TabIndex = 558
        Me.lb_ItemName4.Text = "項目名４"
        Me.lb_ItemName4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_DocKindMsg
        '
        Me.lb_DocKindMsg.AutoSize = True
        Me.lb_DocKindMsg.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocKindMsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_DocKindMsg.Location = New System.Drawing.Point(347, 58)
        Me.lb_DocKindMsg.Name = "lb_DocKindMsg"
        Me.lb_DocKindMsg.Size = New System.Drawing.Size(95, 18)
        Me.lb_DocKindMsg.TabIndex = 609
        Me.lb_DocKindMsg.Text = "lb_DocKindMsg"
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        Me.cbx_DocKind.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(115, 51)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(220, 28)
        Me.cbx_DocKind.TabIndex = 606
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーToolStripMenuItem, Me.削除ToolStripMenuItem, Me.名前の変更ToolStripMenuItem, Me.並び替えToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(133, 92)
        '
        'コピーToolStripMenuItem
        '
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.コピーToolStripMenuItem.Text = "コピー"
        '
        '削除ToolStripMenuItem
        '
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.削除ToolStripMenuItem.Text = "削除"
        '
        '名前の変更ToolStripMenuItem
        '
        Me.名前の変更ToolStripMenuItem.Name = "名前の変更ToolStripMenuItem"
        Me.名前の変更ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.名前の変更ToolStripMenuItem.Text = "名前の変更"
        '
        '並び替えToolStripMenuItem1
        '
        Me.並び替えToolStripMenuItem1.Name = "並び替えToolStripMenuItem1"
        Me.並び替えToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.並び替えToolStripMenuItem1.Text = "並び替え"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(28, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 23)
        Me.Label43.TabIndex = 608
        Me.Label43.Text = "文書の種類"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SavedMsg2
        '
        Me.SavedMsg2.AutoSize = True
        Me.SavedMsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SavedMsg2.ForeColor = System.Drawing.Color.Navy
        Me.SavedMsg2.Location = New System.Drawing.Point(599, 577)
        Me.SavedMsg2.Name = "SavedMsg2"
        Me.SavedMsg2.Size = New System.Drawing.Size(282, 20)
        Me.SavedMsg2.TabIndex = 624
        Me.SavedMsg2.Text = "設定内容を項目定義ファイルに保存しました。"
        '
        'btn_SaveDocKind_m
        '
        Me.btn_SaveDocKind_m.Image = CType(resources.GetObject("btn_SaveDocKind_m.Image"), System.Drawing.Image)
        Me.btn_SaveDocKind_m.Location = New System.Drawing.Point(544, 519)
        Me.btn_SaveDocKind_m.Name = "btn_SaveDocKind_m"
        Me.btn_SaveDocKind_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_SaveDocKind_m.TabIndex = 622
        Me.btn_SaveDocKind_m.TabStop = False
        Me.btn_SaveDocKind_m.Visible = False
        '
        'btn_SaveDocKind
        '
        Me.btn_SaveDocKind.Image = CType(resources.GetObject("btn_SaveDocKind.Image"), System.Drawing.Image)
        Me.btn_SaveDocKind.Location = New System.Drawing.Point(544, 519)
        Me.btn_SaveDocKind.Name = "btn_SaveDocKind"
        Me.btn_SaveDocKind.Size = New System.Drawing.Size(96, 48)
        Me.btn_SaveDocKind.TabIndex = 623
        Me.btn_SaveDocKind.TabStop = False
        Me.btn_SaveDocKind.Visible = False
        '
        'grp_PreView
        '
        Me.grp_PreView.BackColor = System.Drawing.Color.PowderBlue
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG8)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG7)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG6)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG5)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG4)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG3)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG2)
        Me.grp_PreView.Controls.Add(Me.lb_BlankNG1)
        Me.grp_PreView.Controls.Add(Me.txb_Item1S)
        Me.grp_PreView.Controls.Add(Me.txb_Item8S)
        Me.grp_PreView.Controls.Add(Me.txb_Item7S)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem1)
        Me.grp_PreView.Controls.Add(Me.txb_Item6S)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_Item5S)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_Item4S)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_Item3S)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.txb_Item2S)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.Cbx_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem1)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem1)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem1)
        Me.grp_PreView.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_PreView.Location = New System.Drawing.Point(31, 448)
        Me.grp_PreView.Name = "grp_PreView"
        Me.grp_PreView.Size = New System.Drawing.Size(424, 236)
        Me.grp_PreView.TabIndex = 621
        Me.grp_PreView.TabStop = False
        Me.grp_PreView.Text = "キーワードプレビュー"
        '
        'lb_BlankNG8
        '
        Me.lb_BlankNG8.AutoSize = True
        Me.lb_BlankNG8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG8.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG8.Location = New System.Drawing.Point(121, 209)
        Me.lb_BlankNG8.Name = "lb_BlankNG8"
        Me.lb_BlankNG8.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG8.TabIndex = 1174
        Me.lb_BlankNG8.Text = "*"
        Me.lb_BlankNG8.Visible = False
        '
        'lb_BlankNG7
        '
        Me.lb_BlankNG7.AutoSize = True
        Me.lb_BlankNG7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG7.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG7.Location = New System.Drawing.Point(121, 182)
        Me.lb_BlankNG7.Name = "lb_BlankNG7"
        Me.lb_BlankNG7.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG7.TabIndex = 1173
        Me.lb_BlankNG7.Text = "*"
        Me.lb_BlankNG7.Visible = False
        '
        'lb_BlankNG6
        '
        Me.lb_BlankNG6.AutoSize = True
        Me.lb_BlankNG6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG6.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG6.Location = New System.Drawing.Point(121, 155)
        Me.lb_BlankNG6.Name = "lb_BlankNG6"
        Me.lb_BlankNG6.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG6.TabIndex = 1172
        Me.lb_BlankNG6.Text = "*"
        Me.lb_BlankNG6.Visible = False
        '
        'lb_BlankNG5
        '
        Me.lb_BlankNG5.AutoSize = True
        Me.lb_BlankNG5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG5.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG5.Location = New System.Drawing.Point(121, 128)
        Me.lb_BlankNG5.Name = "lb_BlankNG5"
        Me.lb_BlankNG5.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG5.TabIndex = 1171
        Me.lb_BlankNG5.Text = "*"
        Me.lb_BlankNG5.Visible = False
        '
        'lb_BlankNG4
        '
        Me.lb_BlankNG4.AutoSize = True
        Me.lb_BlankNG4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG4.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG4.Location = New System.Drawing.Point(121, 101)
        Me.lb_BlankNG4.Name = "lb_BlankNG4"
        Me.lb_BlankNG4.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG4.TabIndex = 1170
        Me.lb_BlankNG4.Text = "*"
        Me.lb_BlankNG4.Visible = False
        '
        'lb_BlankNG3
        '
        Me.lb_BlankNG3.AutoSize = True
        Me.lb_BlankNG3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG3.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG3.Location = New System.Drawing.Point(121, 74)
        Me.lb_BlankNG3.Name = "lb_BlankNG3"
        Me.lb_BlankNG3.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG3.TabIndex = 1169
        Me.lb_BlankNG3.Text = "*"
        Me.lb_BlankNG3.Visible = False
        '
        'lb_BlankNG2
        '
        Me.lb_BlankNG2.AutoSize = True
        Me.lb_BlankNG2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG2.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG2.Location = New System.Drawing.Point(121, 47)
        Me.lb_BlankNG2.Name = "lb_BlankNG2"
        Me.lb_BlankNG2.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG2.TabIndex = 1168
        Me.lb_BlankNG2.Text = "*"
        Me.lb_BlankNG2.Visible = False
        '
        'lb_BlankNG1
        '
        Me.lb_BlankNG1.AutoSize = True
        Me.lb_BlankNG1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BlankNG1.ForeColor = System.Drawing.Color.Red
        Me.lb_BlankNG1.Location = New System.Drawing.Point(121, 20)
        Me.lb_BlankNG1.Name = "lb_BlankNG1"
        Me.lb_BlankNG1.Size = New System.Drawing.Size(14, 13)
        Me.lb_BlankNG1.TabIndex = 1167
        Me.lb_BlankNG1.Text = "*"
        Me.lb_BlankNG1.Visible = False
        '
        'txb_Item1S
        '
        Me.txb_Item1S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item1S.Location = New System.Drawing.Point(135, 17)
        Me.txb_Item1S.Name = "txb_Item1S"
        Me.txb_Item1S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item1S.TabIndex = 598
        '
        'txb_Item8S
        '
        Me.txb_Item8S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item8S.Location = New System.Drawing.Point(135, 206)
        Me.txb_Item8S.Name = "txb_Item8S"
        Me.txb_Item8S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item8S.TabIndex = 605
        '
        'txb_Item7S
        '
        Me.txb_Item7S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item7S.Location = New System.Drawing.Point(135, 179)
        Me.txb_Item7S.Name = "txb_Item7S"
        Me.txb_Item7S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item7S.TabIndex = 604
        '
        'dtp_KeyItem1
        '
        Me.dtp_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem1.Location = New System.Drawing.Point(135, 17)
        Me.dtp_KeyItem1.Name = "dtp_KeyItem1"
        Me.dtp_KeyItem1.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem1.TabIndex = 569
        Me.dtp_KeyItem1.TabStop = False
        '
        'txb_Item6S
        '
        Me.txb_Item6S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item6S.Location = New System.Drawing.Point(135, 152)
        Me.txb_Item6S.Name = "txb_Item6S"
        Me.txb_Item6S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item6S.TabIndex = 603
        '
        'dtp_KeyItem8
        '
        Me.dtp_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem8.Location = New System.Drawing.Point(135, 206)
        Me.dtp_KeyItem8.Name = "dtp_KeyItem8"
        Me.dtp_KeyItem8.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem8.TabIndex = 583
        Me.dtp_KeyItem8.TabStop = False
        '
        'txb_Item5S
        '
        Me.txb_Item5S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item5S.Location = New System.Drawing.Point(135, 125)
        Me.txb_Item5S.Name = "txb_Item5S"
        Me.txb_Item5S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item5S.TabIndex = 602
        '
        'lb_KeyItem8
        '
        Me.lb_KeyItem8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem8.Location = New System.Drawing.Point(2, 209)
        Me.lb_KeyItem8.Name = "lb_KeyItem8"
        Me.lb_KeyItem8.ReadOnly = True
        Me.lb_KeyItem8.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem8.TabIndex = 574
        Me.lb_KeyItem8.TabStop = False
        Me.lb_KeyItem8.Text = "項目名８"
        Me.lb_KeyItem8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_Item4S
        '
        Me.txb_Item4S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item4S.Location = New System.Drawing.Point(135, 98)
        Me.txb_Item4S.Name = "txb_Item4S"
        Me.txb_Item4S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item4S.TabIndex = 601
        '
        'txb_KeyItem8
        '
        Me.txb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem8.Location = New System.Drawing.Point(135, 206)
        Me.txb_KeyItem8.Name = "txb_KeyItem8"
        Me.txb_KeyItem8.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem8.TabIndex = 576
        Me.txb_KeyItem8.TabStop = False
        '
        'txb_Item3S
        '
        Me.txb_Item3S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item3S.Location = New System.Drawing.Point(135, 71)
        Me.txb_Item3S.Name = "txb_Item3S"
        Me.txb_Item3S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item3S.TabIndex = 600
        '
        'dtp_KeyItem7
        '
        Me.dtp_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem7.Location = New System.Drawing.Point(135, 179)
        Me.dtp_KeyItem7.Name = "dtp_KeyItem7"
        Me.dtp_KeyItem7.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem7.TabIndex = 582
        Me.dtp_KeyItem7.TabStop = False
        '
        'txb_Item2S
        '
        Me.txb_Item2S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item2S.Location = New System.Drawing.Point(135, 44)
        Me.txb_Item2S.Name = "txb_Item2S"
        Me.txb_Item2S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item2S.TabIndex = 599
        '
        'lb_KeyItem4
        '
        Me.lb_KeyItem4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem4.Location = New System.Drawing.Point(2, 101)
        Me.lb_KeyItem4.Name = "lb_KeyItem4"
        Me.lb_KeyItem4.ReadOnly = True
        Me.lb_KeyItem4.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem4.TabIndex = 570
        Me.lb_KeyItem4.TabStop = False
        Me.lb_KeyItem4.Text = "項目名４"
        Me.lb_KeyItem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem6
        '
        Me.dtp_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem6.Location = New System.Drawing.Point(135, 152)
        Me.dtp_KeyItem6.Name = "dtp_KeyItem6"
        Me.dtp_KeyItem6.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem6.TabIndex = 581
        Me.dtp_KeyItem6.TabStop = False
        '
        'txb_KeyItem7
        '
        Me.txb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem7.Location = New System.Drawing.Point(135, 179)
        Me.txb_KeyItem7.Name = "txb_KeyItem7"
        Me.txb_KeyItem7.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem7.TabIndex = 575
        Me.txb_KeyItem7.TabStop = False
        '
        'lb_KeyItem7
        '
        Me.lb_KeyItem7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem7.Location = New System.Drawing.Point(2, 182)
        Me.lb_KeyItem7.Name = "lb_KeyItem7"
        Me.lb_KeyItem7.ReadOnly = True
        Me.lb_KeyItem7.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem7.TabIndex = 573
        Me.lb_KeyItem7.TabStop = False
        Me.lb_KeyItem7.Text = "項目名７"
        Me.lb_KeyItem7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem5
        '
        Me.dtp_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem5.Location = New System.Drawing.Point(135, 125)
        Me.dtp_KeyItem5.Name = "dtp_KeyItem5"
        Me.dtp_KeyItem5.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem5.TabIndex = 580
        Me.dtp_KeyItem5.TabStop = False
        '
        'Cbx_KeyItem8
        '
        Me.Cbx_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbx_KeyItem8.FormattingEnabled = True
        Me.Cbx_KeyItem8.Location = New System.Drawing.Point(135, 206)
        Me.Cbx_KeyItem8.Name = "Cbx_KeyItem8"
        Me.Cbx_KeyItem8.Size = New System.Drawing.Size(160, 28)
        Me.Cbx_KeyItem8.TabIndex = 239
        Me.Cbx_KeyItem8.TabStop = False
        '
        'txb_KeyItem6
        '
        Me.txb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem6.Location = New System.Drawing.Point(135, 152)
        Me.txb_KeyItem6.Name = "txb_KeyItem6"
        Me.txb_KeyItem6.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem6.TabIndex = 574
        Me.txb_KeyItem6.TabStop = False
        '
        'dtp_KeyItem4
        '
        Me.dtp_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem4.Location = New System.Drawing.Point(135, 98)
        Me.dtp_KeyItem4.Name = "dtp_KeyItem4"
        Me.dtp_KeyItem4.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem4.TabIndex = 579
        Me.dtp_KeyItem4.TabStop = False
        '
        'lb_KeyItem6
        '
        Me.lb_KeyItem6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem6.Location = New System.Drawing.Point(2, 155)
        Me.lb_KeyItem6.Name = "lb_KeyItem6"
        Me.lb_KeyItem6.ReadOnly = True
        Me.lb_KeyItem6.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem6.TabIndex = 572
        Me.lb_KeyItem6.TabStop = False
        Me.lb_KeyItem6.Text = "項目名６"
        Me.lb_KeyItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem3
        '
        Me.dtp_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem3.Location = New System.Drawing.Point(135, 71)
        Me.dtp_KeyItem3.Name = "dtp_KeyItem3"
        Me.dtp_KeyItem3.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem3.TabIndex = 578
        Me.dtp_KeyItem3.TabStop = False
        '
        'txb_KeyItem5
        '
        Me.txb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem5.Location = New System.Drawing.Point(135, 125)
        Me.txb_KeyItem5.Name = "txb_KeyItem5"
        Me.txb_KeyItem5.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem5.TabIndex = 573
        Me.txb_KeyItem5.TabStop = False
        '
        'lb_KeyItem3
        '
        Me.lb_KeyItem3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem3.Location = New System.Drawing.Point(2, 74)
        Me.lb_KeyItem3.Name = "lb_KeyItem3"
        Me.lb_KeyItem3.ReadOnly = True
        Me.lb_KeyItem3.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem3.TabIndex = 569
        Me.lb_KeyItem3.TabStop = False
        Me.lb_KeyItem3.Text = "項目名３"
        Me.lb_KeyItem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem2
        '
        Me.dtp_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem2.Location = New System.Drawing.Point(135, 44)
        Me.dtp_KeyItem2.Name = "dtp_KeyItem2"
        Me.dtp_KeyItem2.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem2.TabIndex = 577
        Me.dtp_KeyItem2.TabStop = False
        '
        'lb_KeyItem5
        '
        Me.lb_KeyItem5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem5.Location = New System.Drawing.Point(2, 128)
        Me.lb_KeyItem5.Name = "lb_KeyItem5"
        Me.lb_KeyItem5.ReadOnly = True
        Me.lb_KeyItem5.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem5.TabIndex = 571
        Me.lb_KeyItem5.TabStop = False
        Me.lb_KeyItem5.Text = "項目名５"
        Me.lb_KeyItem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_KeyItem4
        '
        Me.txb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem4.Location = New System.Drawing.Point(135, 98)
        Me.txb_KeyItem4.Name = "txb_KeyItem4"
        Me.txb_KeyItem4.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem4.TabIndex = 572
        Me.txb_KeyItem4.TabStop = False
        '
        'lb_KeyItem1
        '
        Me.lb_KeyItem1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem1.Location = New System.Drawing.Point(2, 20)
        Me.lb_KeyItem1.Name = "lb_KeyItem1"
        Me.lb_KeyItem1.ReadOnly = True
        Me.lb_KeyItem1.Size = New System.Drawing.Size(120, 23)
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
        Me.lb_KeyItem2.Location = New System.Drawing.Point(2, 47)
        Me.lb_KeyItem2.Name = "lb_KeyItem2"
        Me.lb_KeyItem2.ReadOnly = True
        Me.lb_KeyItem2.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem2.TabIndex = 568
        Me.lb_KeyItem2.TabStop = False
        Me.lb_KeyItem2.Text = "項目名２"
        Me.lb_KeyItem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbx_KeyItem7
        '
        Me.cbx_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem7.FormattingEnabled = True
        Me.cbx_KeyItem7.Location = New System.Drawing.Point(135, 179)
        Me.cbx_KeyItem7.Name = "cbx_KeyItem7"
        Me.cbx_KeyItem7.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem7.TabIndex = 238
        Me.cbx_KeyItem7.TabStop = False
        '
        'txb_KeyItem3
        '
        Me.txb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem3.Location = New System.Drawing.Point(135, 71)
        Me.txb_KeyItem3.Name = "txb_KeyItem3"
        Me.txb_KeyItem3.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem3.TabIndex = 571
        Me.txb_KeyItem3.TabStop = False
        '
        'cbx_KeyItem6
        '
        Me.cbx_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem6.FormattingEnabled = True
        Me.cbx_KeyItem6.Location = New System.Drawing.Point(135, 152)
        Me.cbx_KeyItem6.Name = "cbx_KeyItem6"
        Me.cbx_KeyItem6.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem6.TabIndex = 237
        Me.cbx_KeyItem6.TabStop = False
        '
        'cbx_KeyItem5
        '
        Me.cbx_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem5.FormattingEnabled = True
        Me.cbx_KeyItem5.Location = New System.Drawing.Point(135, 125)
        Me.cbx_KeyItem5.Name = "cbx_KeyItem5"
        Me.cbx_KeyItem5.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem5.TabIndex = 236
        Me.cbx_KeyItem5.TabStop = False
        '
        'cbx_KeyItem4
        '
        Me.cbx_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem4.FormattingEnabled = True
        Me.cbx_KeyItem4.Location = New System.Drawing.Point(135, 98)
        Me.cbx_KeyItem4.Name = "cbx_KeyItem4"
        Me.cbx_KeyItem4.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem4.TabIndex = 235
        Me.cbx_KeyItem4.TabStop = False
        '
        'txb_KeyItem2
        '
        Me.txb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem2.Location = New System.Drawing.Point(135, 44)
        Me.txb_KeyItem2.Name = "txb_KeyItem2"
        Me.txb_KeyItem2.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem2.TabIndex = 570
        Me.txb_KeyItem2.TabStop = False
        '
        'cbx_KeyItem3
        '
        Me.cbx_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem3.FormattingEnabled = True
        Me.cbx_KeyItem3.Location = New System.Drawing.Point(135, 71)
        Me.cbx_KeyItem3.Name = "cbx_KeyItem3"
        Me.cbx_KeyItem3.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem3.TabIndex = 234
        Me.cbx_KeyItem3.TabStop = False
        '
        'cbx_KeyItem2
        '
        Me.cbx_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem2.FormattingEnabled = True
        Me.cbx_KeyItem2.Location = New System.Drawing.Point(135, 44)
        Me.cbx_KeyItem2.Name = "cbx_KeyItem2"
        Me.cbx_KeyItem2.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem2.TabIndex = 233
        Me.cbx_KeyItem2.TabStop = False
        '
        'txb_KeyItem1
        '
        Me.txb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem1.Location = New System.Drawing.Point(135, 17)
        Me.txb_KeyItem1.Name = "txb_KeyItem1"
        Me.txb_KeyItem1.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem1.TabIndex = 567
        Me.txb_KeyItem1.TabStop = False
        '
        'cbx_KeyItem1
        '
        Me.cbx_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem1.FormattingEnabled = True
        Me.cbx_KeyItem1.Location = New System.Drawing.Point(135, 17)
        Me.cbx_KeyItem1.Name = "cbx_KeyItem1"
        Me.cbx_KeyItem1.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem1.TabIndex = 400
        Me.cbx_KeyItem1.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1172, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 628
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
        Me.btn_Rtn.TabIndex = 627
        Me.btn_Rtn.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(491, 646)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(463, 20)
        Me.InfoMsg1.TabIndex = 625
        Me.InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(514, 628)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(394, 20)
        Me.ErrMsg1.TabIndex = 626
        Me.ErrMsg1.Text = "項目名８のテキストボックスでEnterキー押下で確定してください"
        '
        'btn_SaveDocKind_e
        '
        Me.btn_SaveDocKind_e.Image = CType(resources.GetObject("btn_SaveDocKind_e.Image"), System.Drawing.Image)
        Me.btn_SaveDocKind_e.Location = New System.Drawing.Point(544, 519)
        Me.btn_SaveDocKind_e.Name = "btn_SaveDocKind_e"
        Me.btn_SaveDocKind_e.Size = New System.Drawing.Size(96, 48)
        Me.btn_SaveDocKind_e.TabIndex = 629
        Me.btn_SaveDocKind_e.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(508, 481)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 36)
        Me.Label6.TabIndex = 635
        Me.Label6.Text = "文書の種類ごとに検索項目の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "属性情報を保存します"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(719, 481)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 36)
        Me.Label5.TabIndex = 636
        Me.Label5.Text = "文書の種類ごとにファイル名の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "命名規則を設定します"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_CreateFileName_m
        '
        Me.btn_CreateFileName_m.Image = CType(resources.GetObject("btn_CreateFileName_m.Image"), System.Drawing.Image)
        Me.btn_CreateFileName_m.Location = New System.Drawing.Point(761, 519)
        Me.btn_CreateFileName_m.Name = "btn_CreateFileName_m"
        Me.btn_CreateFileName_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_CreateFileName_m.TabIndex = 637
        Me.btn_CreateFileName_m.TabStop = False
        Me.btn_CreateFileName_m.Visible = False
        '
        'btn_CreateFileName
        '
        Me.btn_CreateFileName.Image = CType(resources.GetObject("btn_CreateFileName.Image"), System.Drawing.Image)
        Me.btn_CreateFileName.Location = New System.Drawing.Point(761, 519)
        Me.btn_CreateFileName.Name = "btn_CreateFileName"
        Me.btn_CreateFileName.Size = New System.Drawing.Size(96, 48)
        Me.btn_CreateFileName.TabIndex = 638
        Me.btn_CreateFileName.TabStop = False
        Me.btn_CreateFileName.Visible = False
        '
        'btn_CreateFileName_e
        '
        Me.btn_CreateFileName_e.Image = CType(resources.GetObject("btn_CreateFileName_e.Image"), System.Drawing.Image)
        Me.btn_CreateFileName_e.Location = New System.Drawing.Point(761, 519)
        Me.btn_CreateFileName_e.Name = "btn_CreateFileName_e"
        Me.btn_CreateFileName_e.Size = New System.Drawing.Size(96, 48)
        Me.btn_CreateFileName_e.TabIndex = 639
        Me.btn_CreateFileName_e.TabStop = False
        '
        'btn_iniFolder_m
        '
        Me.btn_iniFolder_m.Image = CType(resources.GetObject("btn_iniFolder_m.Image"), System.Drawing.Image)
        Me.btn_iniFolder_m.Location = New System.Drawing.Point(1120, 627)
        Me.btn_iniFolder_m.Name = "btn_iniFolder_m"
        Me.btn_iniFolder_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_iniFolder_m.TabIndex = 658
        Me.btn_iniFolder_m.TabStop = False
        Me.btn_iniFolder_m.Visible = False
        '
        'btn_iniFolder
        '
        Me.btn_iniFolder.Image = CType(resources.GetObject("btn_iniFolder.Image"), System.Drawing.Image)
        Me.btn_iniFolder.Location = New System.Drawing.Point(1120, 627)
        Me.btn_iniFolder.Name = "btn_iniFolder"
        Me.btn_iniFolder.Size = New System.Drawing.Size(96, 48)
        Me.btn_iniFolder.TabIndex = 659
        Me.btn_iniFolder.TabStop = False
        Me.btn_iniFolder.Visible = False
        '
        'btn_iniFolder_e
        '
        Me.btn_iniFolder_e.Image = CType(resources.GetObject("btn_iniFolder_e.Image"), System.Drawing.Image)
        Me.btn_iniFolder_e.Location = New System.Drawing.Point(1120, 627)
        Me.btn_iniFolder_e.Name = "btn_iniFolder_e"
        Me.btn_iniFolder_e.Size = New System.Drawing.Size(96, 48)
        Me.btn_iniFolder_e.TabIndex = 660
        Me.btn_iniFolder_e.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(925, 481)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(284, 18)
        Me.Label11.TabIndex = 657
        Me.Label11.Text = "文書の種類ごとに文書の格納先フォルダの初期表示"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.Location = New System.Drawing.Point(1042, 501)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(178, 28)
        Me.cbx_StorageName.TabIndex = 656
        Me.cbx_StorageName.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(922, 501)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 28)
        Me.Button2.TabIndex = 655
        Me.Button2.TabStop = False
        Me.Button2.Text = "ストレージ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Cbx_SyokoName
        '
        Me.Cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbx_SyokoName.FormattingEnabled = True
        Me.Cbx_SyokoName.Location = New System.Drawing.Point(1042, 531)
        Me.Cbx_SyokoName.Name = "Cbx_SyokoName"
        Me.Cbx_SyokoName.Size = New System.Drawing.Size(178, 28)
        Me.Cbx_SyokoName.TabIndex = 654
        Me.Cbx_SyokoName.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(922, 531)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 28)
        Me.Button1.TabIndex = 653
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.Location = New System.Drawing.Point(1042, 591)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(178, 28)
        Me.cbx_FolderName.TabIndex = 652
        Me.cbx_FolderName.TabStop = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.Location = New System.Drawing.Point(1042, 561)
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(178, 28)
        Me.cbx_CabinetName.TabIndex = 651
        Me.cbx_CabinetName.TabStop = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(922, 561)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(120, 28)
        Me.Button16.TabIndex = 649
        Me.Button16.TabStop = False
        Me.Button16.Text = "キャビネット名"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.SlateGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(922, 591)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(120, 28)
        Me.Button24.TabIndex = 650
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'lb_IniFolder
        '
        Me.lb_IniFolder.AutoSize = True
        Me.lb_IniFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_IniFolder.ForeColor = System.Drawing.Color.Navy
        Me.lb_IniFolder.Location = New System.Drawing.Point(1041, 678)
        Me.lb_IniFolder.Name = "lb_IniFolder"
        Me.lb_IniFolder.Size = New System.Drawing.Size(191, 20)
        Me.lb_IniFolder.TabIndex = 661
        Me.lb_IniFolder.Text = "初期フォルダを設定しました。"
        '
        'Grp_KeyLayout
        '
        Me.Grp_KeyLayout.Controls.Add(Me.Label7)
        Me.Grp_KeyLayout.Controls.Add(Me.Label8)
        Me.Grp_KeyLayout.Controls.Add(Me.Label9)
        Me.Grp_KeyLayout.Controls.Add(Me.Label10)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign8)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign7)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign6)
        Me.Grp_KeyLayout.Controls.Add(Me.Label4)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign5)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign4)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign3)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign2)
        Me.Grp_KeyLayout.Controls.Add(Me.Label3)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_Setalign1)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode8)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode7)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode6)
        Me.Grp_KeyLayout.Controls.Add(Me.Label2)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode5)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode4)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode3)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode2)
        Me.Grp_KeyLayout.Controls.Add(Me.Label1)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetImode1)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType8)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType7)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType6)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType5)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType4)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType3)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType2)
        Me.Grp_KeyLayout.Controls.Add(Me.cbx_SetType1)
        Me.Grp_KeyLayout.Controls.Add(Me.Label44)
        Me.Grp_KeyLayout.Controls.Add(Me.Label45)
        Me.Grp_KeyLayout.Controls.Add(Me.Label46)
        Me.Grp_KeyLayout.Controls.Add(Me.Label47)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr1)
        Me.Grp_KeyLayout.Controls.Add(Me.Label48)
        Me.Grp_KeyLayout.Controls.Add(Me.Label49)
        Me.Grp_KeyLayout.Controls.Add(Me.Label50)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox14)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox15)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox16)
        Me.Grp_KeyLayout.Controls.Add(Me.Label51)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr5)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr7)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr8)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr6)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName8)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName6)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName7)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName5)
        Me.Grp_KeyLayout.Controls.Add(Me.Label52)
        Me.Grp_KeyLayout.Controls.Add(Me.Label53)
        Me.Grp_KeyLayout.Controls.Add(Me.Label54)
        Me.Grp_KeyLayout.Controls.Add(Me.Label55)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox17)
        Me.Grp_KeyLayout.Controls.Add(Me.Label56)
        Me.Grp_KeyLayout.Controls.Add(Me.Label57)
        Me.Grp_KeyLayout.Controls.Add(Me.Label58)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox22)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox23)
        Me.Grp_KeyLayout.Controls.Add(Me.Grp_Disp3)
        Me.Grp_KeyLayout.Controls.Add(Me.Label59)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr3)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr4)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr2)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName4)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName2)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName3)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName1)
        Me.Grp_KeyLayout.Controls.Add(Me.Label60)
        Me.Grp_KeyLayout.Controls.Add(Me.Label61)
        Me.Grp_KeyLayout.Controls.Add(Me.Label62)
        Me.Grp_KeyLayout.Controls.Add(Me.Label63)
        Me.Grp_KeyLayout.Controls.Add(Me.Grp_Disp4)
        Me.Grp_KeyLayout.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_KeyLayout.Location = New System.Drawing.Point(14, 88)
        Me.Grp_KeyLayout.Name = "Grp_KeyLayout"
        Me.Grp_KeyLayout.Size = New System.Drawing.Size(1240, 178)
        Me.Grp_KeyLayout.TabIndex = 662
        Me.Grp_KeyLayout.TabStop = False
        Me.Grp_KeyLayout.Text = "キーワード設定"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(636, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 23)
        Me.Label7.TabIndex = 650
        Me.Label7.Text = "項目名８"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(636, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 23)
        Me.Label8.TabIndex = 649
        Me.Label8.Text = "項目名７"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(636, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 23)
        Me.Label9.TabIndex = 647
        Me.Label9.Text = "項目名５"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(636, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 23)
        Me.Label10.TabIndex = 648
        Me.Label10.Text = "項目名６"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbx_Setalign8
        '
        Me.cbx_Setalign8.Enabled = False
        Me.cbx_Setalign8.FormattingEnabled = True
        Me.cbx_Setalign8.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign8.Location = New System.Drawing.Point(1112, 122)
        Me.cbx_Setalign8.Name = "cbx_Setalign8"
        Me.cbx_Setalign8.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign8.TabIndex = 646
        '
        'cbx_Setalign7
        '
        Me.cbx_Setalign7.Enabled = False
        Me.cbx_Setalign7.FormattingEnabled = True
        Me.cbx_Setalign7.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign7.Location = New System.Drawing.Point(1112, 96)
        Me.cbx_Setalign7.Name = "cbx_Setalign7"
        Me.cbx_Setalign7.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign7.TabIndex = 645
        '
        'cbx_Setalign6
        '
        Me.cbx_Setalign6.Enabled = False
        Me.cbx_Setalign6.FormattingEnabled = True
        Me.cbx_Setalign6.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign6.Location = New System.Drawing.Point(1112, 70)
        Me.cbx_Setalign6.Name = "cbx_Setalign6"
        Me.cbx_Setalign6.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign6.TabIndex = 644
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label4.Location = New System.Drawing.Point(1112, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 18)
        Me.Label4.TabIndex = 642
        Me.Label4.Text = "左/右寄せ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_Setalign5
        '
        Me.cbx_Setalign5.Enabled = False
        Me.cbx_Setalign5.FormattingEnabled = True
        Me.cbx_Setalign5.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign5.Location = New System.Drawing.Point(1112, 44)
        Me.cbx_Setalign5.Name = "cbx_Setalign5"
        Me.cbx_Setalign5.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign5.TabIndex = 643
        '
        'cbx_Setalign4
        '
        Me.cbx_Setalign4.Enabled = False
        Me.cbx_Setalign4.FormattingEnabled = True
        Me.cbx_Setalign4.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign4.Location = New System.Drawing.Point(499, 122)
        Me.cbx_Setalign4.Name = "cbx_Setalign4"
        Me.cbx_Setalign4.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign4.TabIndex = 641
        '
        'cbx_Setalign3
        '
        Me.cbx_Setalign3.Enabled = False
        Me.cbx_Setalign3.FormattingEnabled = True
        Me.cbx_Setalign3.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign3.Location = New System.Drawing.Point(499, 96)
        Me.cbx_Setalign3.Name = "cbx_Setalign3"
        Me.cbx_Setalign3.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign3.TabIndex = 640
        '
        'cbx_Setalign2
        '
        Me.cbx_Setalign2.Enabled = False
        Me.cbx_Setalign2.FormattingEnabled = True
        Me.cbx_Setalign2.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign2.Location = New System.Drawing.Point(499, 70)
        Me.cbx_Setalign2.Name = "cbx_Setalign2"
        Me.cbx_Setalign2.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign2.TabIndex = 639
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label3.Location = New System.Drawing.Point(499, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 18)
        Me.Label3.TabIndex = 630
        Me.Label3.Text = "左/右寄せ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_Setalign1
        '
        Me.cbx_Setalign1.Enabled = False
        Me.cbx_Setalign1.FormattingEnabled = True
        Me.cbx_Setalign1.Items.AddRange(New Object() {"左寄せ", "右寄せ"})
        Me.cbx_Setalign1.Location = New System.Drawing.Point(499, 44)
        Me.cbx_Setalign1.Name = "cbx_Setalign1"
        Me.cbx_Setalign1.Size = New System.Drawing.Size(60, 26)
        Me.cbx_Setalign1.TabIndex = 638
        '
        'cbx_SetImode8
        '
        Me.cbx_SetImode8.Enabled = False
        Me.cbx_SetImode8.FormattingEnabled = True
        Me.cbx_SetImode8.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode8.Location = New System.Drawing.Point(1020, 122)
        Me.cbx_SetImode8.Name = "cbx_SetImode8"
        Me.cbx_SetImode8.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode8.TabIndex = 637
        '
        'cbx_SetImode7
        '
        Me.cbx_SetImode7.Enabled = False
        Me.cbx_SetImode7.FormattingEnabled = True
        Me.cbx_SetImode7.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode7.Location = New System.Drawing.Point(1020, 96)
        Me.cbx_SetImode7.Name = "cbx_SetImode7"
        Me.cbx_SetImode7.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode7.TabIndex = 636
        '
        'cbx_SetImode6
        '
        Me.cbx_SetImode6.Enabled = False
        Me.cbx_SetImode6.FormattingEnabled = True
        Me.cbx_SetImode6.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode6.Location = New System.Drawing.Point(1020, 70)
        Me.cbx_SetImode6.Name = "cbx_SetImode6"
        Me.cbx_SetImode6.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode6.TabIndex = 635
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label2.Location = New System.Drawing.Point(1027, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 18)
        Me.Label2.TabIndex = 634
        Me.Label2.Text = "入力モード"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_SetImode5
        '
        Me.cbx_SetImode5.Enabled = False
        Me.cbx_SetImode5.FormattingEnabled = True
        Me.cbx_SetImode5.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode5.Location = New System.Drawing.Point(1020, 44)
        Me.cbx_SetImode5.Name = "cbx_SetImode5"
        Me.cbx_SetImode5.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode5.TabIndex = 633
        '
        'cbx_SetImode4
        '
        Me.cbx_SetImode4.Enabled = False
        Me.cbx_SetImode4.FormattingEnabled = True
        Me.cbx_SetImode4.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode4.Location = New System.Drawing.Point(407, 122)
        Me.cbx_SetImode4.Name = "cbx_SetImode4"
        Me.cbx_SetImode4.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode4.TabIndex = 632
        '
        'cbx_SetImode3
        '
        Me.cbx_SetImode3.Enabled = False
        Me.cbx_SetImode3.FormattingEnabled = True
        Me.cbx_SetImode3.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode3.Location = New System.Drawing.Point(407, 96)
        Me.cbx_SetImode3.Name = "cbx_SetImode3"
        Me.cbx_SetImode3.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode3.TabIndex = 631
        '
        'cbx_SetImode2
        '
        Me.cbx_SetImode2.Enabled = False
        Me.cbx_SetImode2.FormattingEnabled = True
        Me.cbx_SetImode2.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode2.Location = New System.Drawing.Point(407, 70)
        Me.cbx_SetImode2.Name = "cbx_SetImode2"
        Me.cbx_SetImode2.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode2.TabIndex = 630
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label1.Location = New System.Drawing.Point(414, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 18)
        Me.Label1.TabIndex = 599
        Me.Label1.Text = "入力モード"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_SetImode1
        '
        Me.cbx_SetImode1.Enabled = False
        Me.cbx_SetImode1.FormattingEnabled = True
        Me.cbx_SetImode1.Items.AddRange(New Object() {"全角（あ）", "半角(A)", "全角/半角"})
        Me.cbx_SetImode1.Location = New System.Drawing.Point(407, 44)
        Me.cbx_SetImode1.Name = "cbx_SetImode1"
        Me.cbx_SetImode1.Size = New System.Drawing.Size(84, 26)
        Me.cbx_SetImode1.TabIndex = 598
        '
        'cbx_SetType8
        '
        Me.cbx_SetType8.Enabled = False
        Me.cbx_SetType8.FormattingEnabled = True
        Me.cbx_SetType8.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType8.Location = New System.Drawing.Point(952, 122)
        Me.cbx_SetType8.Name = "cbx_SetType8"
        Me.cbx_SetType8.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType8.TabIndex = 597
        '
        'cbx_SetType7
        '
        Me.cbx_SetType7.Enabled = False
        Me.cbx_SetType7.FormattingEnabled = True
        Me.cbx_SetType7.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType7.Location = New System.Drawing.Point(952, 96)
        Me.cbx_SetType7.Name = "cbx_SetType7"
        Me.cbx_SetType7.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType7.TabIndex = 596
        '
        'cbx_SetType6
        '
        Me.cbx_SetType6.Enabled = False
        Me.cbx_SetType6.FormattingEnabled = True
        Me.cbx_SetType6.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType6.Location = New System.Drawing.Point(952, 70)
        Me.cbx_SetType6.Name = "cbx_SetType6"
        Me.cbx_SetType6.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType6.TabIndex = 595
        '
        'cbx_SetType5
        '
        Me.cbx_SetType5.Enabled = False
        Me.cbx_SetType5.FormattingEnabled = True
        Me.cbx_SetType5.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType5.Location = New System.Drawing.Point(952, 44)
        Me.cbx_SetType5.Name = "cbx_SetType5"
        Me.cbx_SetType5.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType5.TabIndex = 594
        '
        'cbx_SetType4
        '
        Me.cbx_SetType4.Enabled = False
        Me.cbx_SetType4.FormattingEnabled = True
        Me.cbx_SetType4.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType4.Location = New System.Drawing.Point(339, 122)
        Me.cbx_SetType4.Name = "cbx_SetType4"
        Me.cbx_SetType4.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType4.TabIndex = 593
        '
        'cbx_SetType3
        '
        Me.cbx_SetType3.Enabled = False
        Me.cbx_SetType3.FormattingEnabled = True
        Me.cbx_SetType3.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType3.Location = New System.Drawing.Point(339, 96)
        Me.cbx_SetType3.Name = "cbx_SetType3"
        Me.cbx_SetType3.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType3.TabIndex = 592
        '
        'cbx_SetType2
        '
        Me.cbx_SetType2.Enabled = False
        Me.cbx_SetType2.FormattingEnabled = True
        Me.cbx_SetType2.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType2.Location = New System.Drawing.Point(339, 70)
        Me.cbx_SetType2.Name = "cbx_SetType2"
        Me.cbx_SetType2.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType2.TabIndex = 591
        '
        'cbx_SetType1
        '
        Me.cbx_SetType1.Enabled = False
        Me.cbx_SetType1.FormattingEnabled = True
        Me.cbx_SetType1.Items.AddRange(New Object() {"文字", "数値", "金額", "リスト", "日付"})
        Me.cbx_SetType1.Location = New System.Drawing.Point(339, 44)
        Me.cbx_SetType1.Name = "cbx_SetType1"
        Me.cbx_SetType1.Size = New System.Drawing.Size(60, 26)
        Me.cbx_SetType1.TabIndex = 590
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label44.Location = New System.Drawing.Point(943, 152)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(252, 18)
        Me.Label44.TabIndex = 589
        Me.Label44.Text = "文字数は全角換算で24文字以内（省略値12）"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label45.Location = New System.Drawing.Point(704, 152)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(140, 18)
        Me.Label45.TabIndex = 588
        Me.Label45.Text = "項目名は全角８文字以内"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label46.Location = New System.Drawing.Point(331, 152)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(252, 18)
        Me.Label46.TabIndex = 587
        Me.Label46.Text = "文字数は全角換算で24文字以内（省略値12）"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label47.Location = New System.Drawing.Point(92, 152)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(140, 18)
        Me.Label47.TabIndex = 586
        Me.Label47.Text = "項目名は全角８文字以内"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_chr1
        '
        Me.txb_chr1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr1.Location = New System.Drawing.Point(567, 44)
        Me.txb_chr1.MaxLength = 2
        Me.txb_chr1.Name = "txb_chr1"
        Me.txb_chr1.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr1.TabIndex = 3
        Me.txb_chr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label48.Location = New System.Drawing.Point(949, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(68, 18)
        Me.Label48.TabIndex = 285
        Me.Label48.Text = "データ形式"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label49.Location = New System.Drawing.Point(1174, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(44, 18)
        Me.Label49.TabIndex = 284
        Me.Label49.Text = "文字数"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label50.Location = New System.Drawing.Point(805, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(133, 18)
        Me.Label50.TabIndex = 283
        Me.Label50.Text = "項目を表示する/しない"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rbt_dspoff5)
        Me.GroupBox14.Controls.Add(Me.rbt_dspon5)
        Me.GroupBox14.Location = New System.Drawing.Point(811, 35)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox14.TabIndex = 275
        Me.GroupBox14.TabStop = False
        '
        'rbt_dspoff5
        '
        Me.rbt_dspoff5.AutoSize = True
        Me.rbt_dspoff5.Checked = True
        Me.rbt_dspoff5.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff5.Name = "rbt_dspoff5"
        Me.rbt_dspoff5.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff5.TabIndex = 1
        Me.rbt_dspoff5.TabStop = True
        Me.rbt_dspoff5.Text = "非表示"
        Me.rbt_dspoff5.UseVisualStyleBackColor = True
        '
        'rbt_dspon5
        '
        Me.rbt_dspon5.AutoSize = True
        Me.rbt_dspon5.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon5.Name = "rbt_dspon5"
        Me.rbt_dspon5.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon5.TabIndex = 0
        Me.rbt_dspon5.Text = "表示"
        Me.rbt_dspon5.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.rbt_dspoff6)
        Me.GroupBox15.Controls.Add(Me.rbt_dspon6)
        Me.GroupBox15.Location = New System.Drawing.Point(811, 61)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox15.TabIndex = 276
        Me.GroupBox15.TabStop = False
        '
        'rbt_dspoff6
        '
        Me.rbt_dspoff6.AutoSize = True
        Me.rbt_dspoff6.Checked = True
        Me.rbt_dspoff6.Location = New System.Drawing.Point(65, 10)
        Me.rbt_dspoff6.Name = "rbt_dspoff6"
        Me.rbt_dspoff6.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff6.TabIndex = 1
        Me.rbt_dspoff6.TabStop = True
        Me.rbt_dspoff6.Text = "非表示"
        Me.rbt_dspoff6.UseVisualStyleBackColor = True
        '
        'rbt_dspon6
        '
        Me.rbt_dspon6.AutoSize = True
        Me.rbt_dspon6.Location = New System.Drawing.Point(7, 10)
        Me.rbt_dspon6.Name = "rbt_dspon6"
        Me.rbt_dspon6.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon6.TabIndex = 0
        Me.rbt_dspon6.Text = "表示"
        Me.rbt_dspon6.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.rbt_dspoff7)
        Me.GroupBox16.Controls.Add(Me.rbt_dspon7)
        Me.GroupBox16.Location = New System.Drawing.Point(811, 87)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox16.TabIndex = 277
        Me.GroupBox16.TabStop = False
        '
        'rbt_dspoff7
        '
        Me.rbt_dspoff7.AutoSize = True
        Me.rbt_dspoff7.Checked = True
        Me.rbt_dspoff7.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff7.Name = "rbt_dspoff7"
        Me.rbt_dspoff7.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff7.TabIndex = 1
        Me.rbt_dspoff7.TabStop = True
        Me.rbt_dspoff7.Text = "非表示"
        Me.rbt_dspoff7.UseVisualStyleBackColor = True
        '
        'rbt_dspon7
        '
        Me.rbt_dspon7.AutoSize = True
        Me.rbt_dspon7.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon7.Name = "rbt_dspon7"
        Me.rbt_dspon7.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon7.TabIndex = 0
        Me.rbt_dspon7.Text = "表示"
        Me.rbt_dspon7.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label51.Location = New System.Drawing.Point(733, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 18)
        Me.Label51.TabIndex = 274
        Me.Label51.Text = "項目名"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_chr5
        '
        Me.txb_chr5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr5.Location = New System.Drawing.Point(1180, 44)
        Me.txb_chr5.MaxLength = 2
        Me.txb_chr5.Name = "txb_chr5"
        Me.txb_chr5.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr5.TabIndex = 11
        Me.txb_chr5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr7
        '
        Me.txb_chr7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr7.Location = New System.Drawing.Point(1180, 96)
        Me.txb_chr7.MaxLength = 2
        Me.txb_chr7.Name = "txb_chr7"
        Me.txb_chr7.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr7.TabIndex = 15
        Me.txb_chr7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr8
        '
        Me.txb_chr8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr8.Location = New System.Drawing.Point(1180, 122)
        Me.txb_chr8.MaxLength = 2
        Me.txb_chr8.Name = "txb_chr8"
        Me.txb_chr8.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr8.TabIndex = 17
        Me.txb_chr8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr6
        '
        Me.txb_chr6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr6.Location = New System.Drawing.Point(1180, 70)
        Me.txb_chr6.MaxLength = 2
        Me.txb_chr6.Name = "txb_chr6"
        Me.txb_chr6.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr6.TabIndex = 13
        Me.txb_chr6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_ItemName8
        '
        Me.txb_ItemName8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName8.Location = New System.Drawing.Point(708, 122)
        Me.txb_ItemName8.Name = "txb_ItemName8"
        Me.txb_ItemName8.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName8.TabIndex = 16
        '
        'txb_ItemName6
        '
        Me.txb_ItemName6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName6.Location = New System.Drawing.Point(708, 70)
        Me.txb_ItemName6.Name = "txb_ItemName6"
        Me.txb_ItemName6.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName6.TabIndex = 12
        '
        'txb_ItemName7
        '
        Me.txb_ItemName7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName7.Location = New System.Drawing.Point(708, 96)
        Me.txb_ItemName7.Name = "txb_ItemName7"
        Me.txb_ItemName7.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName7.TabIndex = 14
        '
        'txb_ItemName5
        '
        Me.txb_ItemName5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName5.Location = New System.Drawing.Point(708, 44)
        Me.txb_ItemName5.Name = "txb_ItemName5"
        Me.txb_ItemName5.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName5.TabIndex = 10
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(428, 124)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 23)
        Me.Label52.TabIndex = 265
        Me.Label52.Text = "項目名８"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(428, 98)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 23)
        Me.Label53.TabIndex = 264
        Me.Label53.Text = "項目名７"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(428, 45)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 23)
        Me.Label54.TabIndex = 262
        Me.Label54.Text = "項目名５"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(428, 72)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 23)
        Me.Label55.TabIndex = 263
        Me.Label55.Text = "項目名６"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.rbt_dspoff8)
        Me.GroupBox17.Controls.Add(Me.rbt_dspon8)
        Me.GroupBox17.Location = New System.Drawing.Point(811, 113)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox17.TabIndex = 278
        Me.GroupBox17.TabStop = False
        '
        'rbt_dspoff8
        '
        Me.rbt_dspoff8.AutoSize = True
        Me.rbt_dspoff8.Checked = True
        Me.rbt_dspoff8.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff8.Name = "rbt_dspoff8"
        Me.rbt_dspoff8.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff8.TabIndex = 1
        Me.rbt_dspoff8.TabStop = True
        Me.rbt_dspoff8.Text = "非表示"
        Me.rbt_dspoff8.UseVisualStyleBackColor = True
        '
        'rbt_dspon8
        '
        Me.rbt_dspon8.AutoSize = True
        Me.rbt_dspon8.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon8.Name = "rbt_dspon8"
        Me.rbt_dspon8.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon8.TabIndex = 0
        Me.rbt_dspon8.Text = "表示"
        Me.rbt_dspon8.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label56.Location = New System.Drawing.Point(336, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 18)
        Me.Label56.TabIndex = 261
        Me.Label56.Text = "データ形式"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label57.Location = New System.Drawing.Point(564, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(44, 18)
        Me.Label57.TabIndex = 260
        Me.Label57.Text = "文字数"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label58.Location = New System.Drawing.Point(192, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(133, 18)
        Me.Label58.TabIndex = 259
        Me.Label58.Text = "項目を表示する/しない"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.rbt_dspoff1)
        Me.GroupBox22.Controls.Add(Me.rbt_dspon1)
        Me.GroupBox22.Location = New System.Drawing.Point(198, 35)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox22.TabIndex = 251
        Me.GroupBox22.TabStop = False
        '
        'rbt_dspoff1
        '
        Me.rbt_dspoff1.AutoSize = True
        Me.rbt_dspoff1.Checked = True
        Me.rbt_dspoff1.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff1.Name = "rbt_dspoff1"
        Me.rbt_dspoff1.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff1.TabIndex = 1
        Me.rbt_dspoff1.TabStop = True
        Me.rbt_dspoff1.Text = "非表示"
        Me.rbt_dspoff1.UseVisualStyleBackColor = True
        '
        'rbt_dspon1
        '
        Me.rbt_dspon1.AutoSize = True
        Me.rbt_dspon1.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon1.Name = "rbt_dspon1"
        Me.rbt_dspon1.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon1.TabIndex = 0
        Me.rbt_dspon1.Text = "表示"
        Me.rbt_dspon1.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.rbt_dspoff2)
        Me.GroupBox23.Controls.Add(Me.rbt_dspon2)
        Me.GroupBox23.Location = New System.Drawing.Point(198, 61)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox23.TabIndex = 252
        Me.GroupBox23.TabStop = False
        '
        'rbt_dspoff2
        '
        Me.rbt_dspoff2.AutoSize = True
        Me.rbt_dspoff2.Checked = True
        Me.rbt_dspoff2.Location = New System.Drawing.Point(65, 10)
        Me.rbt_dspoff2.Name = "rbt_dspoff2"
        Me.rbt_dspoff2.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff2.TabIndex = 1
        Me.rbt_dspoff2.TabStop = True
        Me.rbt_dspoff2.Text = "非表示"
        Me.rbt_dspoff2.UseVisualStyleBackColor = True
        '
        'rbt_dspon2
        '
        Me.rbt_dspon2.AutoSize = True
        Me.rbt_dspon2.Location = New System.Drawing.Point(7, 10)
        Me.rbt_dspon2.Name = "rbt_dspon2"
        Me.rbt_dspon2.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon2.TabIndex = 0
        Me.rbt_dspon2.Text = "表示"
        Me.rbt_dspon2.UseVisualStyleBackColor = True
        '
        'Grp_Disp3
        '
        Me.Grp_Disp3.Controls.Add(Me.rbt_dspoff3)
        Me.Grp_Disp3.Controls.Add(Me.rbt_dspon3)
        Me.Grp_Disp3.Location = New System.Drawing.Point(198, 87)
        Me.Grp_Disp3.Name = "Grp_Disp3"
        Me.Grp_Disp3.Size = New System.Drawing.Size(129, 36)
        Me.Grp_Disp3.TabIndex = 253
        Me.Grp_Disp3.TabStop = False
        '
        'rbt_dspoff3
        '
        Me.rbt_dspoff3.AutoSize = True
        Me.rbt_dspoff3.Checked = True
        Me.rbt_dspoff3.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff3.Name = "rbt_dspoff3"
        Me.rbt_dspoff3.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff3.TabIndex = 1
        Me.rbt_dspoff3.TabStop = True
        Me.rbt_dspoff3.Text = "非表示"
        Me.rbt_dspoff3.UseVisualStyleBackColor = True
        '
        'rbt_dspon3
        '
        Me.rbt_dspon3.AutoSize = True
        Me.rbt_dspon3.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon3.Name = "rbt_dspon3"
        Me.rbt_dspon3.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon3.TabIndex = 0
        Me.rbt_dspon3.Text = "表示"
        Me.rbt_dspon3.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label59.Location = New System.Drawing.Point(120, 24)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(44, 18)
        Me.Label59.TabIndex = 250
        Me.Label59.Text = "項目名"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_chr3
        '
        Me.txb_chr3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr3.Location = New System.Drawing.Point(567, 96)
        Me.txb_chr3.MaxLength = 2
        Me.txb_chr3.Name = "txb_chr3"
        Me.txb_chr3.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr3.TabIndex = 7
        Me.txb_chr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr4
        '
        Me.txb_chr4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr4.Location = New System.Drawing.Point(567, 122)
        Me.txb_chr4.MaxLength = 2
        Me.txb_chr4.Name = "txb_chr4"
        Me.txb_chr4.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr4.TabIndex = 9
        Me.txb_chr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr2
        '
        Me.txb_chr2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr2.Location = New System.Drawing.Point(567, 70)
        Me.txb_chr2.MaxLength = 2
        Me.txb_chr2.Name = "txb_chr2"
        Me.txb_chr2.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr2.TabIndex = 5
        Me.txb_chr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_ItemName4
        '
        Me.txb_ItemName4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName4.Location = New System.Drawing.Point(95, 122)
        Me.txb_ItemName4.Name = "txb_ItemName4"
        Me.txb_ItemName4.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName4.TabIndex = 8
        '
        'txb_ItemName2
        '
        Me.txb_ItemName2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName2.Location = New System.Drawing.Point(95, 70)
        Me.txb_ItemName2.Name = "txb_ItemName2"
        Me.txb_ItemName2.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName2.TabIndex = 4
        '
        'txb_ItemName3
        '
        Me.txb_ItemName3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName3.Location = New System.Drawing.Point(95, 96)
        Me.txb_ItemName3.Name = "txb_ItemName3"
        Me.txb_ItemName3.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName3.TabIndex = 6
        '
        'txb_ItemName1
        '
        Me.txb_ItemName1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName1.Location = New System.Drawing.Point(95, 44)
        Me.txb_ItemName1.Name = "txb_ItemName1"
        Me.txb_ItemName1.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName1.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(23, 123)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 23)
        Me.Label60.TabIndex = 240
        Me.Label60.Text = "項目名４"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(23, 97)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(70, 23)
        Me.Label61.TabIndex = 236
        Me.Label61.Text = "項目名３"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(23, 44)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(70, 23)
        Me.Label62.TabIndex = 219
        Me.Label62.Text = "項目名１"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(23, 71)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 23)
        Me.Label63.TabIndex = 226
        Me.Label63.Text = "項目名２"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grp_Disp4
        '
        Me.Grp_Disp4.Controls.Add(Me.rbt_dspoff4)
        Me.Grp_Disp4.Controls.Add(Me.rbt_dspon4)
        Me.Grp_Disp4.Location = New System.Drawing.Point(198, 113)
        Me.Grp_Disp4.Name = "Grp_Disp4"
        Me.Grp_Disp4.Size = New System.Drawing.Size(129, 36)
        Me.Grp_Disp4.TabIndex = 254
        Me.Grp_Disp4.TabStop = False
        '
        'rbt_dspoff4
        '
        Me.rbt_dspoff4.AutoSize = True
        Me.rbt_dspoff4.Checked = True
        Me.rbt_dspoff4.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff4.Name = "rbt_dspoff4"
        Me.rbt_dspoff4.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff4.TabIndex = 1
        Me.rbt_dspoff4.TabStop = True
        Me.rbt_dspoff4.Text = "非表示"
        Me.rbt_dspoff4.UseVisualStyleBackColor = True
        '
        'rbt_dspon4
        '
        Me.rbt_dspon4.AutoSize = True
        Me.rbt_dspon4.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon4.Name = "rbt_dspon4"
        Me.rbt_dspon4.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon4.TabIndex = 0
        Me.rbt_dspon4.Text = "表示"
        Me.rbt_dspon4.UseVisualStyleBackColor = True
        '
        'frm_SearchItemEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.Grp_KeyLayout)
        Me.Controls.Add(Me.lb_IniFolder)
        Me.Controls.Add(Me.btn_iniFolder_m)
        Me.Controls.Add(Me.btn_iniFolder)
        Me.Controls.Add(Me.btn_iniFolder_e)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbx_StorageName)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Cbx_SyokoName)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbx_FolderName)
        Me.Controls.Add(Me.cbx_CabinetName)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.btn_CreateFileName_m)
        Me.Controls.Add(Me.btn_CreateFileName)
        Me.Controls.Add(Me.btn_CreateFileName_e)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btn_SaveDocKind_m)
        Me.Controls.Add(Me.btn_SaveDocKind_e)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.SavedMsg2)
        Me.Controls.Add(Me.btn_SaveDocKind)
        Me.Controls.Add(Me.grp_PreView)
        Me.Controls.Add(Me.lbx_Item8)
        Me.Controls.Add(Me.lbx_Item7)
        Me.Controls.Add(Me.lbx_Item6)
        Me.Controls.Add(Me.lbx_Item5)
        Me.Controls.Add(Me.lbx_Item4)
        Me.Controls.Add(Me.lbx_Item3)
        Me.Controls.Add(Me.lbx_Item2)
        Me.Controls.Add(Me.lbx_Item1)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.GroupBox24)
        Me.Controls.Add(Me.lb_DocKindMsg)
        Me.Controls.Add(Me.cbx_DocKind)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_SearchItemEdit"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "検索キーワード項目名の設定"
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.btn_SaveDocKind_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SaveDocKind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_PreView.ResumeLayout(False)
        Me.grp_PreView.PerformLayout()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SaveDocKind_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_CreateFileName_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_CreateFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_CreateFileName_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_iniFolder_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_iniFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_iniFolder_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_KeyLayout.ResumeLayout(False)
        Me.Grp_KeyLayout.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.Grp_Disp3.ResumeLayout(False)
        Me.Grp_Disp3.PerformLayout()
        Me.Grp_Disp4.ResumeLayout(False)
        Me.Grp_Disp4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
