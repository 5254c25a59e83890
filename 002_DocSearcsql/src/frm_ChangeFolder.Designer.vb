<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ChangeFolder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ChangeFolder))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LB_Title = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.cbx_NewStorageName = New System.Windows.Forms.ComboBox()
        Me.cbx_NewFolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_NewCabinetName = New System.Windows.Forms.ComboBox()
        Me.cbx_NewSyokoName = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colum6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colum7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colum8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.InfoMsg2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Info_FromDir = New System.Windows.Forms.Label()
        Me.Info_ToDir = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB_Title
        '
        Me.LB_Title.AutoSize = True
        Me.LB_Title.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_Title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Title.Location = New System.Drawing.Point(340, 16)
        Me.LB_Title.Name = "LB_Title"
        Me.LB_Title.Size = New System.Drawing.Size(207, 36)
        Me.LB_Title.TabIndex = 83
        Me.LB_Title.Text = "フォルダ名の変更"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(592, 68)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(180, 28)
        Me.Button3.TabIndex = 1121
        Me.Button3.TabStop = False
        Me.Button3.Text = "ストレージ"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SlateGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(592, 98)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(180, 28)
        Me.Button4.TabIndex = 1120
        Me.Button4.TabStop = False
        Me.Button4.Text = "書庫名"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SlateGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(592, 128)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(180, 28)
        Me.Button5.TabIndex = 1118
        Me.Button5.TabStop = False
        Me.Button5.Text = "キャビネット名"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SlateGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(592, 158)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(180, 28)
        Me.Button6.TabIndex = 1119
        Me.Button6.TabStop = False
        Me.Button6.Text = "フォルダ名"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'cbx_NewStorageName
        '
        Me.cbx_NewStorageName.BackColor = System.Drawing.SystemColors.Window
        Me.cbx_NewStorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_NewStorageName.FormattingEnabled = True
        Me.cbx_NewStorageName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_NewStorageName.Location = New System.Drawing.Point(774, 68)
        Me.cbx_NewStorageName.Name = "cbx_NewStorageName"
        Me.cbx_NewStorageName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_NewStorageName.TabIndex = 1117
        Me.cbx_NewStorageName.TabStop = False
        '
        'cbx_NewFolderName
        '
        Me.cbx_NewFolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_NewFolderName.FormattingEnabled = True
        Me.cbx_NewFolderName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_NewFolderName.Location = New System.Drawing.Point(774, 158)
        Me.cbx_NewFolderName.Name = "cbx_NewFolderName"
        Me.cbx_NewFolderName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_NewFolderName.TabIndex = 1116
        Me.cbx_NewFolderName.TabStop = False
        '
        'cbx_NewCabinetName
        '
        Me.cbx_NewCabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_NewCabinetName.FormattingEnabled = True
        Me.cbx_NewCabinetName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_NewCabinetName.Location = New System.Drawing.Point(774, 128)
        Me.cbx_NewCabinetName.MaxLength = 24
        Me.cbx_NewCabinetName.Name = "cbx_NewCabinetName"
        Me.cbx_NewCabinetName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_NewCabinetName.TabIndex = 1115
        Me.cbx_NewCabinetName.TabStop = False
        '
        'cbx_NewSyokoName
        '
        Me.cbx_NewSyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_NewSyokoName.FormattingEnabled = True
        Me.cbx_NewSyokoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_NewSyokoName.Location = New System.Drawing.Point(774, 98)
        Me.cbx_NewSyokoName.Name = "cbx_NewSyokoName"
        Me.cbx_NewSyokoName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_NewSyokoName.TabIndex = 1114
        Me.cbx_NewSyokoName.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(97, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 20)
        Me.Label5.TabIndex = 1132
        Me.Label5.Text = "現在の格納先フォルダ名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(592, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 20)
        Me.Label1.TabIndex = 1133
        Me.Label1.Text = "変更後の格納先フォルダ名"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(531, 98)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(53, 54)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1134
        Me.PictureBox1.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1170, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1136
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1170, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1135
        Me.btn_Rtn.TabStop = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(1089, 207)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1137
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(1089, 207)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 1138
        Me.btn_exec.TabStop = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(1089, 207)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1139
        Me.btn_exec_e.TabStop = False
        Me.btn_exec_e.Visible = False
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(97, 190)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 1140
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'ErrMsg2
        '
        Me.ErrMsg2.AutoSize = True
        Me.ErrMsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg2.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg2.Location = New System.Drawing.Point(592, 190)
        Me.ErrMsg2.Name = "ErrMsg2"
        Me.ErrMsg2.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg2.TabIndex = 1141
        Me.ErrMsg2.Text = "ErrMsg2"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(101, 66)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.TabIndex = 1149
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
        Me.Button1.Location = New System.Drawing.Point(101, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.TabIndex = 1148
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
        Me.Button16.Location = New System.Drawing.Point(101, 126)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(180, 28)
        Me.Button16.TabIndex = 1146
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
        Me.Button24.Location = New System.Drawing.Point(101, 156)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 28)
        Me.Button24.TabIndex = 1147
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.BackColor = System.Drawing.SystemColors.Window
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_StorageName.Location = New System.Drawing.Point(283, 66)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_StorageName.TabIndex = 1145
        Me.cbx_StorageName.TabStop = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_FolderName.Location = New System.Drawing.Point(283, 156)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_FolderName.TabIndex = 1144
        Me.cbx_FolderName.TabStop = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_CabinetName.Location = New System.Drawing.Point(283, 126)
        Me.cbx_CabinetName.MaxLength = 24
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_CabinetName.TabIndex = 1143
        Me.cbx_CabinetName.TabStop = False
        '
        'cbx_SyokoName
        '
        Me.cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_SyokoName.FormattingEnabled = True
        Me.cbx_SyokoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_SyokoName.Location = New System.Drawing.Point(283, 96)
        Me.cbx_SyokoName.Name = "cbx_SyokoName"
        Me.cbx_SyokoName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_SyokoName.TabIndex = 1142
        Me.cbx_SyokoName.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(834, 211)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(243, 20)
        Me.InfoMsg1.TabIndex = 1150
        Me.InfoMsg1.Text = "フォルダ名の変更処理が終了しました。"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.ColumnHeadersHeight = 24
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column4, Me.Column6, Me.colum6, Me.colum7, Me.colum8, Me.Column14})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 260)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(1240, 422)
        Me.DataGridView1.TabIndex = 1151
        Me.DataGridView1.TabStop = False
        '
        'Column2
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "TimeStamp"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 110
        '
        'Column4
        '
        Me.Column4.HeaderText = "文書の種類"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 120
        '
        'Column6
        '
        Me.Column6.HeaderText = "登録者"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'colum6
        '
        Me.colum6.HeaderText = "Key1"
        Me.colum6.Name = "colum6"
        Me.colum6.ReadOnly = True
        '
        'colum7
        '
        Me.colum7.HeaderText = "Key2"
        Me.colum7.Name = "colum7"
        Me.colum7.ReadOnly = True
        Me.colum7.Width = 60
        '
        'colum8
        '
        Me.colum8.HeaderText = "Key3"
        Me.colum8.Name = "colum8"
        Me.colum8.ReadOnly = True
        Me.colum8.Width = 60
        '
        'Column14
        '
        Me.Column14.HeaderText = "登録先パス"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 1000
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Enabled = False
        Me.ProgressBar1.Location = New System.Drawing.Point(579, 234)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(500, 10)
        Me.ProgressBar1.TabIndex = 1152
        '
        'InfoMsg2
        '
        Me.InfoMsg2.AutoSize = True
        Me.InfoMsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg2.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg2.Location = New System.Drawing.Point(12, 239)
        Me.InfoMsg2.Name = "InfoMsg2"
        Me.InfoMsg2.Size = New System.Drawing.Size(126, 20)
        Me.InfoMsg2.TabIndex = 1153
        Me.InfoMsg2.Text = "一覧表を作成中です"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(553, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(516, 20)
        Me.Label2.TabIndex = 1154
        Me.Label2.Text = "現在の格納先フォルダ名を変更し、対象の検索データベースの格納先パスを変更します"
        '
        'Info_FromDir
        '
        Me.Info_FromDir.AutoSize = True
        Me.Info_FromDir.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_FromDir.ForeColor = System.Drawing.Color.Navy
        Me.Info_FromDir.Location = New System.Drawing.Point(97, 190)
        Me.Info_FromDir.Name = "Info_FromDir"
        Me.Info_FromDir.Size = New System.Drawing.Size(295, 20)
        Me.Info_FromDir.TabIndex = 1155
        Me.Info_FromDir.Text = "ＸＸＸＸＸＸＸＸ直下のフォルダは存在しません"
        '
        'Info_ToDir
        '
        Me.Info_ToDir.AutoSize = True
        Me.Info_ToDir.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_ToDir.ForeColor = System.Drawing.Color.Navy
        Me.Info_ToDir.Location = New System.Drawing.Point(592, 190)
        Me.Info_ToDir.Name = "Info_ToDir"
        Me.Info_ToDir.Size = New System.Drawing.Size(295, 20)
        Me.Info_ToDir.TabIndex = 1156
        Me.Info_ToDir.Text = "ＸＸＸＸＸＸＸＸ直下のフォルダは存在しません"
        '
        'frm_ChangeFolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.ErrMsg2)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.Info_ToDir)
        Me.Controls.Add(Me.Info_FromDir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.InfoMsg2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.cbx_StorageName)
        Me.Controls.Add(Me.cbx_FolderName)
        Me.Controls.Add(Me.cbx_CabinetName)
        Me.Controls.Add(Me.cbx_SyokoName)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.cbx_NewStorageName)
        Me.Controls.Add(Me.cbx_NewFolderName)
        Me.Controls.Add(Me.cbx_NewCabinetName)
        Me.Controls.Add(Me.cbx_NewSyokoName)
        Me.Controls.Add(Me.LB_Title)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_ChangeFolder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChangeFolder"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB_Title As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents cbx_NewStorageName As ComboBox
    Friend WithEvents cbx_NewFolderName As ComboBox
    Friend WithEvents cbx_NewCabinetName As ComboBox
    Friend WithEvents cbx_NewSyokoName As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents ErrMsg2 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents cbx_StorageName As ComboBox
    Friend WithEvents cbx_FolderName As ComboBox
    Friend WithEvents cbx_CabinetName As ComboBox
    Friend WithEvents cbx_SyokoName As ComboBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents InfoMsg2 As Label
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents colum6 As DataGridViewTextBoxColumn
    Friend WithEvents colum7 As DataGridViewTextBoxColumn
    Friend WithEvents colum8 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents Info_FromDir As Label
    Friend WithEvents Info_ToDir As Label
End Class
