<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_dbMente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_dbMente))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.btn_Clear_m = New System.Windows.Forms.PictureBox()
        Me.btn_Clear = New System.Windows.Forms.PictureBox()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cbx_ToFolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_ToCabinetName = New System.Windows.Forms.ComboBox()
        Me.cbx_ToSyokoName = New System.Windows.Forms.ComboBox()
        Me.cbx_ToStorageName = New System.Windows.Forms.ComboBox()
        Me.cbx_ToDocKind = New System.Windows.Forms.ComboBox()
        Me.btn_Search_m = New System.Windows.Forms.PictureBox()
        Me.btn_Search = New System.Windows.Forms.PictureBox()
        Me.btn_Search_e = New System.Windows.Forms.PictureBox()
        Me.btn_delete_m = New System.Windows.Forms.PictureBox()
        Me.btn_delete = New System.Windows.Forms.PictureBox()
        Me.btn_delete_e = New System.Windows.Forms.PictureBox()
        Me.btn_move_m = New System.Windows.Forms.PictureBox()
        Me.btn_move = New System.Windows.Forms.PictureBox()
        Me.btn_move_e = New System.Windows.Forms.PictureBox()
        Me.btn_UPdate_m = New System.Windows.Forms.PictureBox()
        Me.btn_UPdate = New System.Windows.Forms.PictureBox()
        Me.btn_UPdate_e = New System.Windows.Forms.PictureBox()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.Err_foldernothing = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.InfoMsg2 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lb_ExistCount = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lb_NothingCount = New System.Windows.Forms.Label()
        Me.Grp_DocCount = New System.Windows.Forms.GroupBox()
        Me.grp_OpeAction = New System.Windows.Forms.GroupBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.rbt_Action2 = New System.Windows.Forms.RadioButton()
        Me.rbt_Action1 = New System.Windows.Forms.RadioButton()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Search_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Search_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_delete_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_delete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_delete_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_move_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_move, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_move_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_UPdate_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_UPdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_UPdate_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_DocCount.SuspendLayout()
        Me.grp_OpeAction.SuspendLayout()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(27, 235)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(67, 20)
        Me.InfoMsg1.TabIndex = 4
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 41)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "データベースメンテ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(302, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(339, 20)
        Me.Label5.TabIndex = 1131
        Me.Label5.Text = "SQL Serverの検索用データベースのメンテを行ないます"
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(172, 200)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(258, 31)
        Me.cbx_DocKind.TabIndex = 1134
        Me.cbx_DocKind.TabStop = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.SlateGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(32, 199)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(140, 32)
        Me.Button24.TabIndex = 1133
        Me.Button24.TabStop = False
        Me.Button24.Text = "文書の種類"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(866, 90)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(282, 10)
        Me.ProgressBar1.TabIndex = 1135
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(32, 49)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(140, 32)
        Me.Button3.TabIndex = 1162
        Me.Button3.TabStop = False
        Me.Button3.Text = "ストレージ"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.Location = New System.Drawing.Point(172, 50)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_StorageName.TabIndex = 1161
        Me.cbx_StorageName.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(32, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 32)
        Me.Button1.TabIndex = 1163
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cbx_SyokoName
        '
        Me.cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_SyokoName.FormattingEnabled = True
        Me.cbx_SyokoName.Location = New System.Drawing.Point(172, 82)
        Me.cbx_SyokoName.Name = "cbx_SyokoName"
        Me.cbx_SyokoName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_SyokoName.TabIndex = 1165
        Me.cbx_SyokoName.TabStop = False
        '
        'btn_Clear_m
        '
        Me.btn_Clear_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear_m.Image = CType(resources.GetObject("btn_Clear_m.Image"), System.Drawing.Image)
        Me.btn_Clear_m.Location = New System.Drawing.Point(448, 206)
        Me.btn_Clear_m.Name = "btn_Clear_m"
        Me.btn_Clear_m.Size = New System.Drawing.Size(82, 25)
        Me.btn_Clear_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear_m.TabIndex = 1168
        Me.btn_Clear_m.TabStop = False
        Me.btn_Clear_m.Visible = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear.Image = CType(resources.GetObject("btn_Clear.Image"), System.Drawing.Image)
        Me.btn_Clear.Location = New System.Drawing.Point(448, 206)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear.TabIndex = 1167
        Me.btn_Clear.TabStop = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.Location = New System.Drawing.Point(172, 146)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_FolderName.TabIndex = 1172
        Me.cbx_FolderName.TabStop = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.Location = New System.Drawing.Point(172, 114)
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_CabinetName.TabIndex = 1171
        Me.cbx_CabinetName.TabStop = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(32, 113)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(140, 32)
        Me.Button16.TabIndex = 1169
        Me.Button16.TabStop = False
        Me.Button16.Text = "キャビネット名"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(32, 145)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 32)
        Me.Button2.TabIndex = 1170
        Me.Button2.TabStop = False
        Me.Button2.Text = "フォルダ名"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'cbx_ToFolderName
        '
        Me.cbx_ToFolderName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_ToFolderName.FormattingEnabled = True
        Me.cbx_ToFolderName.Location = New System.Drawing.Point(553, 146)
        Me.cbx_ToFolderName.Name = "cbx_ToFolderName"
        Me.cbx_ToFolderName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_ToFolderName.TabIndex = 1176
        Me.cbx_ToFolderName.TabStop = False
        '
        'cbx_ToCabinetName
        '
        Me.cbx_ToCabinetName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_ToCabinetName.FormattingEnabled = True
        Me.cbx_ToCabinetName.Location = New System.Drawing.Point(553, 114)
        Me.cbx_ToCabinetName.Name = "cbx_ToCabinetName"
        Me.cbx_ToCabinetName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_ToCabinetName.TabIndex = 1175
        Me.cbx_ToCabinetName.TabStop = False
        '
        'cbx_ToSyokoName
        '
        Me.cbx_ToSyokoName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_ToSyokoName.FormattingEnabled = True
        Me.cbx_ToSyokoName.Location = New System.Drawing.Point(553, 82)
        Me.cbx_ToSyokoName.Name = "cbx_ToSyokoName"
        Me.cbx_ToSyokoName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_ToSyokoName.TabIndex = 1174
        Me.cbx_ToSyokoName.TabStop = False
        '
        'cbx_ToStorageName
        '
        Me.cbx_ToStorageName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_ToStorageName.FormattingEnabled = True
        Me.cbx_ToStorageName.Location = New System.Drawing.Point(553, 50)
        Me.cbx_ToStorageName.Name = "cbx_ToStorageName"
        Me.cbx_ToStorageName.Size = New System.Drawing.Size(258, 31)
        Me.cbx_ToStorageName.TabIndex = 1173
        Me.cbx_ToStorageName.TabStop = False
        '
        'cbx_ToDocKind
        '
        Me.cbx_ToDocKind.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_ToDocKind.FormattingEnabled = True
        Me.cbx_ToDocKind.Location = New System.Drawing.Point(553, 200)
        Me.cbx_ToDocKind.Name = "cbx_ToDocKind"
        Me.cbx_ToDocKind.Size = New System.Drawing.Size(258, 31)
        Me.cbx_ToDocKind.TabIndex = 1177
        Me.cbx_ToDocKind.TabStop = False
        '
        'btn_Search_m
        '
        Me.btn_Search_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Search_m.Image = CType(resources.GetObject("btn_Search_m.Image"), System.Drawing.Image)
        Me.btn_Search_m.Location = New System.Drawing.Point(443, 155)
        Me.btn_Search_m.Name = "btn_Search_m"
        Me.btn_Search_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Search_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Search_m.TabIndex = 1179
        Me.btn_Search_m.TabStop = False
        Me.btn_Search_m.Visible = False
        '
        'btn_Search
        '
        Me.btn_Search.BackColor = System.Drawing.Color.Transparent
        Me.btn_Search.Image = CType(resources.GetObject("btn_Search.Image"), System.Drawing.Image)
        Me.btn_Search.Location = New System.Drawing.Point(443, 155)
        Me.btn_Search.Name = "btn_Search"
        Me.btn_Search.Size = New System.Drawing.Size(94, 45)
        Me.btn_Search.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Search.TabIndex = 1178
        Me.btn_Search.TabStop = False
        '
        'btn_Search_e
        '
        Me.btn_Search_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_Search_e.Image = CType(resources.GetObject("btn_Search_e.Image"), System.Drawing.Image)
        Me.btn_Search_e.Location = New System.Drawing.Point(443, 155)
        Me.btn_Search_e.Name = "btn_Search_e"
        Me.btn_Search_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_Search_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Search_e.TabIndex = 1180
        Me.btn_Search_e.TabStop = False
        Me.btn_Search_e.Visible = False
        '
        'btn_delete_m
        '
        Me.btn_delete_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete_m.Image = CType(resources.GetObject("btn_delete_m.Image"), System.Drawing.Image)
        Me.btn_delete_m.Location = New System.Drawing.Point(866, 58)
        Me.btn_delete_m.Name = "btn_delete_m"
        Me.btn_delete_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_delete_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_delete_m.TabIndex = 1182
        Me.btn_delete_m.TabStop = False
        Me.btn_delete_m.Visible = False
        '
        'btn_delete
        '
        Me.btn_delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete.Image = CType(resources.GetObject("btn_delete.Image"), System.Drawing.Image)
        Me.btn_delete.Location = New System.Drawing.Point(866, 58)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(82, 26)
        Me.btn_delete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_delete.TabIndex = 1181
        Me.btn_delete.TabStop = False
        '
        'btn_delete_e
        '
        Me.btn_delete_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete_e.Image = CType(resources.GetObject("btn_delete_e.Image"), System.Drawing.Image)
        Me.btn_delete_e.Location = New System.Drawing.Point(866, 58)
        Me.btn_delete_e.Name = "btn_delete_e"
        Me.btn_delete_e.Size = New System.Drawing.Size(82, 26)
        Me.btn_delete_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_delete_e.TabIndex = 1183
        Me.btn_delete_e.TabStop = False
        '
        'btn_move_m
        '
        Me.btn_move_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_move_m.Image = CType(resources.GetObject("btn_move_m.Image"), System.Drawing.Image)
        Me.btn_move_m.Location = New System.Drawing.Point(1066, 58)
        Me.btn_move_m.Name = "btn_move_m"
        Me.btn_move_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_move_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_move_m.TabIndex = 1186
        Me.btn_move_m.TabStop = False
        Me.btn_move_m.Visible = False
        '
        'btn_move
        '
        Me.btn_move.BackColor = System.Drawing.Color.Transparent
        Me.btn_move.Image = CType(resources.GetObject("btn_move.Image"), System.Drawing.Image)
        Me.btn_move.Location = New System.Drawing.Point(1066, 58)
        Me.btn_move.Name = "btn_move"
        Me.btn_move.Size = New System.Drawing.Size(82, 26)
        Me.btn_move.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_move.TabIndex = 1185
        Me.btn_move.TabStop = False
        Me.btn_move.Visible = False
        '
        'btn_move_e
        '
        Me.btn_move_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_move_e.Image = CType(resources.GetObject("btn_move_e.Image"), System.Drawing.Image)
        Me.btn_move_e.Location = New System.Drawing.Point(1066, 58)
        Me.btn_move_e.Name = "btn_move_e"
        Me.btn_move_e.Size = New System.Drawing.Size(82, 26)
        Me.btn_move_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_move_e.TabIndex = 1184
        Me.btn_move_e.TabStop = False
        Me.btn_move_e.Visible = False
        '
        'btn_UPdate_m
        '
        Me.btn_UPdate_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_UPdate_m.Image = CType(resources.GetObject("btn_UPdate_m.Image"), System.Drawing.Image)
        Me.btn_UPdate_m.Location = New System.Drawing.Point(966, 58)
        Me.btn_UPdate_m.Name = "btn_UPdate_m"
        Me.btn_UPdate_m.Size = New System.Drawing.Size(82, 25)
        Me.btn_UPdate_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_UPdate_m.TabIndex = 1188
        Me.btn_UPdate_m.TabStop = False
        Me.btn_UPdate_m.Visible = False
        '
        'btn_UPdate
        '
        Me.btn_UPdate.BackColor = System.Drawing.Color.Transparent
        Me.btn_UPdate.Image = CType(resources.GetObject("btn_UPdate.Image"), System.Drawing.Image)
        Me.btn_UPdate.Location = New System.Drawing.Point(966, 58)
        Me.btn_UPdate.Name = "btn_UPdate"
        Me.btn_UPdate.Size = New System.Drawing.Size(82, 26)
        Me.btn_UPdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_UPdate.TabIndex = 1187
        Me.btn_UPdate.TabStop = False
        '
        'btn_UPdate_e
        '
        Me.btn_UPdate_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_UPdate_e.Image = CType(resources.GetObject("btn_UPdate_e.Image"), System.Drawing.Image)
        Me.btn_UPdate_e.Location = New System.Drawing.Point(966, 58)
        Me.btn_UPdate_e.Name = "btn_UPdate_e"
        Me.btn_UPdate_e.Size = New System.Drawing.Size(82, 26)
        Me.btn_UPdate_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_UPdate_e.TabIndex = 1189
        Me.btn_UPdate_e.TabStop = False
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(874, 233)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(68, 23)
        Me.ErrMsg1.TabIndex = 1190
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'Err_foldernothing
        '
        Me.Err_foldernothing.AutoSize = True
        Me.Err_foldernothing.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Err_foldernothing.ForeColor = System.Drawing.Color.Red
        Me.Err_foldernothing.Location = New System.Drawing.Point(32, 180)
        Me.Err_foldernothing.Name = "Err_foldernothing"
        Me.Err_foldernothing.Size = New System.Drawing.Size(269, 20)
        Me.Err_foldernothing.TabIndex = 1191
        Me.Err_foldernothing.Text = "ストレージルートフォルダが見つかりません"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1153, 16)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1193
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1153, 16)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(85, 31)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1192
        Me.btn_Rtn.TabStop = False
        '
        'InfoMsg2
        '
        Me.InfoMsg2.AutoSize = True
        Me.InfoMsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg2.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg2.Location = New System.Drawing.Point(549, 235)
        Me.InfoMsg2.Name = "InfoMsg2"
        Me.InfoMsg2.Size = New System.Drawing.Size(67, 20)
        Me.InfoMsg2.TabIndex = 1194
        Me.InfoMsg2.Text = "InfoMsg2"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column4, Me.Column1, Me.Column3, Me.Column5, Me.Column6, Me.colum6, Me.colum7, Me.colum8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
        Me.DataGridView1.Location = New System.Drawing.Point(32, 254)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(1206, 423)
        Me.DataGridView1.TabIndex = 1195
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
        'Column1
        '
        Me.Column1.HeaderText = "登録者"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "アクセス権"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = "保存期限"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'Column6
        '
        Me.Column6.HeaderText = "文書ファイル名"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 300
        '
        'colum6
        '
        Me.colum6.HeaderText = "K１"
        Me.colum6.Name = "colum6"
        Me.colum6.ReadOnly = True
        Me.colum6.Width = 10
        '
        'colum7
        '
        Me.colum7.HeaderText = "K２"
        Me.colum7.Name = "colum7"
        Me.colum7.ReadOnly = True
        Me.colum7.Width = 10
        '
        'colum8
        '
        Me.colum8.HeaderText = "K３"
        Me.colum8.Name = "colum8"
        Me.colum8.ReadOnly = True
        Me.colum8.Width = 10
        '
        'Column9
        '
        Me.Column9.HeaderText = "K４"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 10
        '
        'Column10
        '
        Me.Column10.HeaderText = "K５"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 10
        '
        'Column11
        '
        Me.Column11.FillWeight = 70.0!
        Me.Column11.HeaderText = "K６"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 10
        '
        'Column12
        '
        Me.Column12.HeaderText = "K７"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 10
        '
        'Column13
        '
        Me.Column13.HeaderText = "K８"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 10
        '
        'Column14
        '
        Me.Column14.HeaderText = "登録先パス"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 1200
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(15, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 20)
        Me.Label3.TabIndex = 1196
        Me.Label3.Text = "登録先パスに存在する文書の数："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(204, 20)
        Me.Label2.TabIndex = 1197
        Me.Label2.Text = "登録先に文書が存在しない件数："
        '
        'lb_ExistCount
        '
        Me.lb_ExistCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ExistCount.ForeColor = System.Drawing.Color.Navy
        Me.lb_ExistCount.Location = New System.Drawing.Point(206, 15)
        Me.lb_ExistCount.Name = "lb_ExistCount"
        Me.lb_ExistCount.Size = New System.Drawing.Size(71, 21)
        Me.lb_ExistCount.TabIndex = 1198
        Me.lb_ExistCount.Text = "999,999"
        Me.lb_ExistCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(274, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 20)
        Me.Label6.TabIndex = 1200
        Me.Label6.Text = "件"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(274, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 20)
        Me.Label7.TabIndex = 1201
        Me.Label7.Text = "件"
        '
        'lb_NothingCount
        '
        Me.lb_NothingCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_NothingCount.ForeColor = System.Drawing.Color.Navy
        Me.lb_NothingCount.Location = New System.Drawing.Point(206, 35)
        Me.lb_NothingCount.Name = "lb_NothingCount"
        Me.lb_NothingCount.Size = New System.Drawing.Size(71, 21)
        Me.lb_NothingCount.TabIndex = 1202
        Me.lb_NothingCount.Text = "999,999"
        Me.lb_NothingCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Grp_DocCount
        '
        Me.Grp_DocCount.Controls.Add(Me.Label2)
        Me.Grp_DocCount.Controls.Add(Me.lb_NothingCount)
        Me.Grp_DocCount.Controls.Add(Me.Label3)
        Me.Grp_DocCount.Controls.Add(Me.Label7)
        Me.Grp_DocCount.Controls.Add(Me.lb_ExistCount)
        Me.Grp_DocCount.Controls.Add(Me.Label6)
        Me.Grp_DocCount.Location = New System.Drawing.Point(851, 99)
        Me.Grp_DocCount.Name = "Grp_DocCount"
        Me.Grp_DocCount.Size = New System.Drawing.Size(314, 65)
        Me.Grp_DocCount.TabIndex = 1203
        Me.Grp_DocCount.TabStop = False
        '
        'grp_OpeAction
        '
        Me.grp_OpeAction.Controls.Add(Me.btn_exec_m)
        Me.grp_OpeAction.Controls.Add(Me.btn_exec)
        Me.grp_OpeAction.Controls.Add(Me.btn_exec_e)
        Me.grp_OpeAction.Controls.Add(Me.rbt_Action2)
        Me.grp_OpeAction.Controls.Add(Me.rbt_Action1)
        Me.grp_OpeAction.Location = New System.Drawing.Point(851, 160)
        Me.grp_OpeAction.Name = "grp_OpeAction"
        Me.grp_OpeAction.Size = New System.Drawing.Size(389, 71)
        Me.grp_OpeAction.TabIndex = 1204
        Me.grp_OpeAction.TabStop = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(283, 17)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1139
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(283, 17)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 1140
        Me.btn_exec.TabStop = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(283, 17)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1141
        Me.btn_exec_e.TabStop = False
        Me.btn_exec_e.Visible = False
        '
        'rbt_Action2
        '
        Me.rbt_Action2.AutoSize = True
        Me.rbt_Action2.Location = New System.Drawing.Point(17, 44)
        Me.rbt_Action2.Name = "rbt_Action2"
        Me.rbt_Action2.Size = New System.Drawing.Size(257, 21)
        Me.rbt_Action2.TabIndex = 1
        Me.rbt_Action2.TabStop = True
        Me.rbt_Action2.Text = "登録先に文書が存在しない検索データのみ削除"
        Me.rbt_Action2.UseVisualStyleBackColor = True
        '
        'rbt_Action1
        '
        Me.rbt_Action1.AutoSize = True
        Me.rbt_Action1.Location = New System.Drawing.Point(17, 15)
        Me.rbt_Action1.Name = "rbt_Action1"
        Me.rbt_Action1.Size = New System.Drawing.Size(180, 21)
        Me.rbt_Action1.TabIndex = 0
        Me.rbt_Action1.TabStop = True
        Me.rbt_Action1.Text = "検索データと文書の両方を削除"
        Me.rbt_Action1.UseVisualStyleBackColor = True
        '
        'frm_dbMente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.grp_OpeAction)
        Me.Controls.Add(Me.Grp_DocCount)
        Me.Controls.Add(Me.InfoMsg2)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.Err_foldernothing)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_UPdate_m)
        Me.Controls.Add(Me.btn_UPdate)
        Me.Controls.Add(Me.btn_UPdate_e)
        Me.Controls.Add(Me.btn_move_m)
        Me.Controls.Add(Me.btn_move)
        Me.Controls.Add(Me.btn_move_e)
        Me.Controls.Add(Me.btn_delete_m)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.btn_delete_e)
        Me.Controls.Add(Me.btn_Search_m)
        Me.Controls.Add(Me.btn_Search)
        Me.Controls.Add(Me.btn_Search_e)
        Me.Controls.Add(Me.cbx_ToDocKind)
        Me.Controls.Add(Me.cbx_ToFolderName)
        Me.Controls.Add(Me.cbx_ToCabinetName)
        Me.Controls.Add(Me.cbx_ToSyokoName)
        Me.Controls.Add(Me.cbx_ToStorageName)
        Me.Controls.Add(Me.cbx_FolderName)
        Me.Controls.Add(Me.cbx_CabinetName)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btn_Clear_m)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.cbx_SyokoName)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.cbx_StorageName)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cbx_DocKind)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_dbMente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "チェックリスト作成"
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Search_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Search_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_delete_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_delete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_delete_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_move_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_move, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_move_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_UPdate_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_UPdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_UPdate_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_DocCount.ResumeLayout(False)
        Me.Grp_DocCount.PerformLayout()
        Me.grp_OpeAction.ResumeLayout(False)
        Me.grp_OpeAction.PerformLayout()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoMsg1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbx_DocKind As System.Windows.Forms.ComboBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cbx_StorageName As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbx_SyokoName As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Clear_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Clear As System.Windows.Forms.PictureBox
    Friend WithEvents cbx_FolderName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_CabinetName As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cbx_ToFolderName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_ToCabinetName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_ToSyokoName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_ToStorageName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_ToDocKind As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Search_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Search As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Search_e As System.Windows.Forms.PictureBox
    Friend WithEvents btn_delete_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_delete As System.Windows.Forms.PictureBox
    Friend WithEvents btn_delete_e As System.Windows.Forms.PictureBox
    Friend WithEvents btn_move_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_move As System.Windows.Forms.PictureBox
    Friend WithEvents btn_move_e As System.Windows.Forms.PictureBox
    Friend WithEvents btn_UPdate_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_UPdate As System.Windows.Forms.PictureBox
    Friend WithEvents btn_UPdate_e As System.Windows.Forms.PictureBox
    Friend WithEvents ErrMsg1 As System.Windows.Forms.Label
    Friend WithEvents Err_foldernothing As System.Windows.Forms.Label
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents InfoMsg2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colum6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colum7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colum8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lb_ExistCount As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lb_NothingCount As System.Windows.Forms.Label
    Friend WithEvents Grp_DocCount As System.Windows.Forms.GroupBox
    Friend WithEvents grp_OpeAction As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Action2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Action1 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_exec_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_exec As System.Windows.Forms.PictureBox
    Friend WithEvents btn_exec_e As System.Windows.Forms.PictureBox
End Class
