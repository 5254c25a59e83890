<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_IDManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_IDManager))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chk_Management = New System.Windows.Forms.CheckBox()
        Me.chk_Backup = New System.Windows.Forms.CheckBox()
        Me.chk_Delete = New System.Windows.Forms.CheckBox()
        Me.chk_Move = New System.Windows.Forms.CheckBox()
        Me.txb_Tourokubi = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chk_Restore = New System.Windows.Forms.CheckBox()
        Me.chk_Update = New System.Windows.Forms.CheckBox()
        Me.chk_DocOpen = New System.Windows.Forms.CheckBox()
        Me.chk_Search = New System.Windows.Forms.CheckBox()
        Me.chk_Reg = New System.Windows.Forms.CheckBox()
        Me.txb_LastUpdate = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Delete_m = New System.Windows.Forms.PictureBox()
        Me.btn_Delete = New System.Windows.Forms.PictureBox()
        Me.btn_Update_m = New System.Windows.Forms.PictureBox()
        Me.btn_Update = New System.Windows.Forms.PictureBox()
        Me.btn_Add_m = New System.Windows.Forms.PictureBox()
        Me.btn_Add = New System.Windows.Forms.PictureBox()
        Me.btn_Clera_m = New System.Windows.Forms.PictureBox()
        Me.btn_Clera = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.txb_UserName = New System.Windows.Forms.TextBox()
        Me.cbx_Privilege = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txb_Password1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txb_loginID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_Delete_e = New System.Windows.Forms.PictureBox()
        Me.btn_Update_e = New System.Windows.Forms.PictureBox()
        Me.btn_Add_e = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Tbl_UserAccountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocsearchsqldbDataSet = New DocSearcsql.docsearchsqldbDataSet()
        Me.Tbl_UserAccountTableAdapter = New DocSearcsql.docsearchsqldbDataSetTableAdapters.tbl_UserAccountTableAdapter()
        Me.TableAdapterManager = New DocSearcsql.docsearchsqldbDataSetTableAdapters.TableAdapterManager()
        Me.UserIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PasswordDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.利用者名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.利用者資格DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.登録日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.最終更新日時DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.登録DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.検索DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.閲覧DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.修正DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.移動DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.削除DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退避DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.復元DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.管理DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.btn_Delete_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Delete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Update_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Update, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Add_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Add, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clera_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Delete_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Update_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Add_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbl_UserAccountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocsearchsqldbDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk_Management
        '
        Me.chk_Management.AutoSize = True
        Me.chk_Management.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Management.Location = New System.Drawing.Point(118, 509)
        Me.chk_Management.Name = "chk_Management"
        Me.chk_Management.Size = New System.Drawing.Size(59, 27)
        Me.chk_Management.TabIndex = 1134
        Me.chk_Management.Text = "管理"
        Me.chk_Management.UseVisualStyleBackColor = True
        '
        'chk_Backup
        '
        Me.chk_Backup.AutoSize = True
        Me.chk_Backup.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Backup.Location = New System.Drawing.Point(118, 449)
        Me.chk_Backup.Name = "chk_Backup"
        Me.chk_Backup.Size = New System.Drawing.Size(59, 27)
        Me.chk_Backup.TabIndex = 1132
        Me.chk_Backup.Text = "退避"
        Me.chk_Backup.UseVisualStyleBackColor = True
        '
        'chk_Delete
        '
        Me.chk_Delete.AutoSize = True
        Me.chk_Delete.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Delete.Location = New System.Drawing.Point(118, 419)
        Me.chk_Delete.Name = "chk_Delete"
        Me.chk_Delete.Size = New System.Drawing.Size(59, 27)
        Me.chk_Delete.TabIndex = 1131
        Me.chk_Delete.Text = "削除"
        Me.chk_Delete.UseVisualStyleBackColor = True
        '
        'chk_Move
        '
        Me.chk_Move.AutoSize = True
        Me.chk_Move.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Move.Location = New System.Drawing.Point(118, 389)
        Me.chk_Move.Name = "chk_Move"
        Me.chk_Move.Size = New System.Drawing.Size(59, 27)
        Me.chk_Move.TabIndex = 1130
        Me.chk_Move.Text = "移動"
        Me.chk_Move.UseVisualStyleBackColor = True
        '
        'txb_Tourokubi
        '
        Me.txb_Tourokubi.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Tourokubi.Location = New System.Drawing.Point(118, 204)
        Me.txb_Tourokubi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txb_Tourokubi.Name = "txb_Tourokubi"
        Me.txb_Tourokubi.ReadOnly = True
        Me.txb_Tourokubi.Size = New System.Drawing.Size(100, 30)
        Me.txb_Tourokubi.TabIndex = 1136
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(61, 207)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 23)
        Me.Label7.TabIndex = 1137
        Me.Label7.Text = "登録日"
        '
        'chk_Restore
        '
        Me.chk_Restore.AutoSize = True
        Me.chk_Restore.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Restore.Location = New System.Drawing.Point(118, 479)
        Me.chk_Restore.Name = "chk_Restore"
        Me.chk_Restore.Size = New System.Drawing.Size(59, 27)
        Me.chk_Restore.TabIndex = 1133
        Me.chk_Restore.Text = "復元"
        Me.chk_Restore.UseVisualStyleBackColor = True
        '
        'chk_Update
        '
        Me.chk_Update.AutoSize = True
        Me.chk_Update.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Update.Location = New System.Drawing.Point(118, 359)
        Me.chk_Update.Name = "chk_Update"
        Me.chk_Update.Size = New System.Drawing.Size(59, 27)
        Me.chk_Update.TabIndex = 1129
        Me.chk_Update.Text = "修正"
        Me.chk_Update.UseVisualStyleBackColor = True
        '
        'chk_DocOpen
        '
        Me.chk_DocOpen.AutoSize = True
        Me.chk_DocOpen.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_DocOpen.Location = New System.Drawing.Point(118, 329)
        Me.chk_DocOpen.Name = "chk_DocOpen"
        Me.chk_DocOpen.Size = New System.Drawing.Size(59, 27)
        Me.chk_DocOpen.TabIndex = 1128
        Me.chk_DocOpen.Text = "閲覧"
        Me.chk_DocOpen.UseVisualStyleBackColor = True
        '
        'chk_Search
        '
        Me.chk_Search.AutoSize = True
        Me.chk_Search.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Search.Location = New System.Drawing.Point(118, 299)
        Me.chk_Search.Name = "chk_Search"
        Me.chk_Search.Size = New System.Drawing.Size(59, 27)
        Me.chk_Search.TabIndex = 1127
        Me.chk_Search.Text = "検索"
        Me.chk_Search.UseVisualStyleBackColor = True
        '
        'chk_Reg
        '
        Me.chk_Reg.AutoSize = True
        Me.chk_Reg.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Reg.Location = New System.Drawing.Point(118, 269)
        Me.chk_Reg.Name = "chk_Reg"
        Me.chk_Reg.Size = New System.Drawing.Size(59, 27)
        Me.chk_Reg.TabIndex = 1126
        Me.chk_Reg.Text = "登録"
        Me.chk_Reg.UseVisualStyleBackColor = True
        '
        'txb_LastUpdate
        '
        Me.txb_LastUpdate.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_LastUpdate.Location = New System.Drawing.Point(118, 233)
        Me.txb_LastUpdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txb_LastUpdate.Name = "txb_LastUpdate"
        Me.txb_LastUpdate.ReadOnly = True
        Me.txb_LastUpdate.Size = New System.Drawing.Size(170, 30)
        Me.txb_LastUpdate.TabIndex = 1124
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 236)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 1125
        Me.Label5.Text = "最終更新日時"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(22, 633)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(67, 20)
        Me.InfoMsg1.TabIndex = 1123
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(22, 657)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 1122
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'btn_Delete_m
        '
        Me.btn_Delete_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete_m.Image = CType(resources.GetObject("btn_Delete_m.Image"), System.Drawing.Image)
        Me.btn_Delete_m.Location = New System.Drawing.Point(201, 568)
        Me.btn_Delete_m.Name = "btn_Delete_m"
        Me.btn_Delete_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Delete_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Delete_m.TabIndex = 1120
        Me.btn_Delete_m.TabStop = False
        Me.btn_Delete_m.Visible = False
        '
        'btn_Delete
        '
        Me.btn_Delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete.Image = CType(resources.GetObject("btn_Delete.Image"), System.Drawing.Image)
        Me.btn_Delete.Location = New System.Drawing.Point(201, 568)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(82, 26)
        Me.btn_Delete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Delete.TabIndex = 1119
        Me.btn_Delete.TabStop = False
        Me.btn_Delete.Visible = False
        '
        'btn_Update_m
        '
        Me.btn_Update_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Update_m.Image = CType(resources.GetObject("btn_Update_m.Image"), System.Drawing.Image)
        Me.btn_Update_m.Location = New System.Drawing.Point(111, 568)
        Me.btn_Update_m.Name = "btn_Update_m"
        Me.btn_Update_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Update_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Update_m.TabIndex = 1117
        Me.btn_Update_m.TabStop = False
        Me.btn_Update_m.Visible = False
        '
        'btn_Update
        '
        Me.btn_Update.BackColor = System.Drawing.Color.Transparent
        Me.btn_Update.Image = CType(resources.GetObject("btn_Update.Image"), System.Drawing.Image)
        Me.btn_Update.Location = New System.Drawing.Point(111, 568)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(82, 26)
        Me.btn_Update.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Update.TabIndex = 1116
        Me.btn_Update.TabStop = False
        Me.btn_Update.Visible = False
        '
        'btn_Add_m
        '
        Me.btn_Add_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Add_m.Image = CType(resources.GetObject("btn_Add_m.Image"), System.Drawing.Image)
        Me.btn_Add_m.Location = New System.Drawing.Point(20, 568)
        Me.btn_Add_m.Name = "btn_Add_m"
        Me.btn_Add_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Add_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Add_m.TabIndex = 1114
        Me.btn_Add_m.TabStop = False
        Me.btn_Add_m.Visible = False
        '
        'btn_Add
        '
        Me.btn_Add.BackColor = System.Drawing.Color.Transparent
        Me.btn_Add.Image = CType(resources.GetObject("btn_Add.Image"), System.Drawing.Image)
        Me.btn_Add.Location = New System.Drawing.Point(20, 568)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(82, 26)
        Me.btn_Add.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Add.TabIndex = 1113
        Me.btn_Add.TabStop = False
        Me.btn_Add.Visible = False
        '
        'btn_Clera_m
        '
        Me.btn_Clera_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clera_m.Image = CType(resources.GetObject("btn_Clera_m.Image"), System.Drawing.Image)
        Me.btn_Clera_m.Location = New System.Drawing.Point(201, 522)
        Me.btn_Clera_m.Name = "btn_Clera_m"
        Me.btn_Clera_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clera_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clera_m.TabIndex = 1112
        Me.btn_Clera_m.TabStop = False
        Me.btn_Clera_m.Visible = False
        '
        'btn_Clera
        '
        Me.btn_Clera.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clera.Image = CType(resources.GetObject("btn_Clera.Image"), System.Drawing.Image)
        Me.btn_Clera.Location = New System.Drawing.Point(201, 522)
        Me.btn_Clera.Name = "btn_Clera"
        Me.btn_Clera.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clera.TabIndex = 1111
        Me.btn_Clera.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1110
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(85, 31)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1109
        Me.btn_Rtn.TabStop = False
        '
        'txb_UserName
        '
        Me.txb_UserName.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_UserName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_UserName.Location = New System.Drawing.Point(118, 145)
        Me.txb_UserName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txb_UserName.MaxLength = 50
        Me.txb_UserName.Name = "txb_UserName"
        Me.txb_UserName.Size = New System.Drawing.Size(132, 30)
        Me.txb_UserName.TabIndex = 1102
        '
        'cbx_Privilege
        '
        Me.cbx_Privilege.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Privilege.FormattingEnabled = True
        Me.cbx_Privilege.Items.AddRange(New Object() {"利用者（一般）", "利用者（管理）", "利用者（制限）", "システム管理者"})
        Me.cbx_Privilege.Location = New System.Drawing.Point(118, 174)
        Me.cbx_Privilege.Name = "cbx_Privilege"
        Me.cbx_Privilege.Size = New System.Drawing.Size(132, 31)
        Me.cbx_Privilege.TabIndex = 1103
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 178)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 23)
        Me.Label1.TabIndex = 1108
        Me.Label1.Text = "利用者資格"
        '
        'txb_Password1
        '
        Me.txb_Password1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Password1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_Password1.Location = New System.Drawing.Point(118, 116)
        Me.txb_Password1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txb_Password1.MaxLength = 20
        Me.txb_Password1.Name = "txb_Password1"
        Me.txb_Password1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txb_Password1.Size = New System.Drawing.Size(132, 30)
        Me.txb_Password1.TabIndex = 1101
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 119)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 23)
        Me.Label3.TabIndex = 1107
        Me.Label3.Text = "パスワード"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 148)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 23)
        Me.Label2.TabIndex = 1106
        Me.Label2.Text = "利用者名"
        '
        'txb_loginID
        '
        Me.txb_loginID.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_loginID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_loginID.Location = New System.Drawing.Point(118, 87)
        Me.txb_loginID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txb_loginID.MaxLength = 20
        Me.txb_loginID.Name = "txb_loginID"
        Me.txb_loginID.Size = New System.Drawing.Size(132, 30)
        Me.txb_loginID.TabIndex = 1100
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 91)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 23)
        Me.Label4.TabIndex = 1105
        Me.Label4.Text = "ログインID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(89, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 41)
        Me.Label6.TabIndex = 1104
        Me.Label6.Text = "利用者情報管理"
        '
        'btn_Delete_e
        '
        Me.btn_Delete_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete_e.Image = CType(resources.GetObject("btn_Delete_e.Image"), System.Drawing.Image)
        Me.btn_Delete_e.Location = New System.Drawing.Point(201, 568)
        Me.btn_Delete_e.Name = "btn_Delete_e"
        Me.btn_Delete_e.Size = New System.Drawing.Size(82, 26)
        Me.btn_Delete_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Delete_e.TabIndex = 1121
        Me.btn_Delete_e.TabStop = False
        '
        'btn_Update_e
        '
        Me.btn_Update_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_Update_e.Image = CType(resources.GetObject("btn_Update_e.Image"), System.Drawing.Image)
        Me.btn_Update_e.Location = New System.Drawing.Point(111, 568)
        Me.btn_Update_e.Name = "btn_Update_e"
        Me.btn_Update_e.Size = New System.Drawing.Size(82, 26)
        Me.btn_Update_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Update_e.TabIndex = 1118
        Me.btn_Update_e.TabStop = False
        '
        'btn_Add_e
        '
        Me.btn_Add_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_Add_e.Image = CType(resources.GetObject("btn_Add_e.Image"), System.Drawing.Image)
        Me.btn_Add_e.Location = New System.Drawing.Point(20, 568)
        Me.btn_Add_e.Name = "btn_Add_e"
        Me.btn_Add_e.Size = New System.Drawing.Size(82, 26)
        Me.btn_Add_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Add_e.TabIndex = 1115
        Me.btn_Add_e.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UserIDDataGridViewTextBoxColumn, Me.PasswordDataGridViewTextBoxColumn, Me.利用者名DataGridViewTextBoxColumn, Me.利用者資格DataGridViewTextBoxColumn, Me.登録日DataGridViewTextBoxColumn, Me.最終更新日時DataGridViewTextBoxColumn, Me.登録DataGridViewTextBoxColumn, Me.検索DataGridViewTextBoxColumn, Me.閲覧DataGridViewTextBoxColumn, Me.修正DataGridViewTextBoxColumn, Me.移動DataGridViewTextBoxColumn, Me.削除DataGridViewTextBoxColumn, Me.退避DataGridViewTextBoxColumn, Me.復元DataGridViewTextBoxColumn, Me.管理DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.Tbl_UserAccountBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(293, 87)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 36
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(935, 566)
        Me.DataGridView1.TabIndex = 1138
        '
        'Tbl_UserAccountBindingSource
        '
        Me.Tbl_UserAccountBindingSource.DataMember = "tbl_UserAccount"
        Me.Tbl_UserAccountBindingSource.DataSource = Me.DocsearchsqldbDataSet
        '
        'DocsearchsqldbDataSet
        '
        Me.DocsearchsqldbDataSet.DataSetName = "docsearchsqldbDataSet"
        Me.DocsearchsqldbDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Tbl_UserAccountTableAdapter
        '
        Me.Tbl_UserAccountTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.tbl_DocRegdbTableAdapter = Nothing
        Me.TableAdapterManager.tbl_UserAccountTableAdapter = Me.Tbl_UserAccountTableAdapter
        Me.TableAdapterManager.UpdateOrder = DocSearcsql.docsearchsqldbDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'UserIDDataGridViewTextBoxColumn
        '
        Me.UserIDDataGridViewTextBoxColumn.DataPropertyName = "UserID"
        Me.UserIDDataGridViewTextBoxColumn.HeaderText = "UserID"
        Me.UserIDDataGridViewTextBoxColumn.Name = "UserIDDataGridViewTextBoxColumn"
        Me.UserIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PasswordDataGridViewTextBoxColumn
        '
        Me.PasswordDataGridViewTextBoxColumn.DataPropertyName = "Password"
        Me.PasswordDataGridViewTextBoxColumn.HeaderText = "Password"
        Me.PasswordDataGridViewTextBoxColumn.Name = "PasswordDataGridViewTextBoxColumn"
        Me.PasswordDataGridViewTextBoxColumn.ReadOnly = True
        Me.PasswordDataGridViewTextBoxColumn.Visible = False
        '
        '利用者名DataGridViewTextBoxColumn
        '
        Me.利用者名DataGridViewTextBoxColumn.DataPropertyName = "利用者名"
        Me.利用者名DataGridViewTextBoxColumn.HeaderText = "利用者名"
        Me.利用者名DataGridViewTextBoxColumn.Name = "利用者名DataGridViewTextBoxColumn"
        Me.利用者名DataGridViewTextBoxColumn.ReadOnly = True
        '
        '利用者資格DataGridViewTextBoxColumn
        '
        Me.利用者資格DataGridViewTextBoxColumn.DataPropertyName = "利用者資格"
        Me.利用者資格DataGridViewTextBoxColumn.HeaderText = "利用者資格"
        Me.利用者資格DataGridViewTextBoxColumn.Name = "利用者資格DataGridViewTextBoxColumn"
        Me.利用者資格DataGridViewTextBoxColumn.ReadOnly = True
        '
        '登録日DataGridViewTextBoxColumn
        '
        Me.登録日DataGridViewTextBoxColumn.DataPropertyName = "登録日"
        Me.登録日DataGridViewTextBoxColumn.HeaderText = "登録日"
        Me.登録日DataGridViewTextBoxColumn.Name = "登録日DataGridViewTextBoxColumn"
        Me.登録日DataGridViewTextBoxColumn.ReadOnly = True
        '
        '最終更新日時DataGridViewTextBoxColumn
        '
        Me.最終更新日時DataGridViewTextBoxColumn.DataPropertyName = "最終更新日時"
        Me.最終更新日時DataGridViewTextBoxColumn.HeaderText = "最終更新日時"
        Me.最終更新日時DataGridViewTextBoxColumn.Name = "最終更新日時DataGridViewTextBoxColumn"
        Me.最終更新日時DataGridViewTextBoxColumn.ReadOnly = True
        '
        '登録DataGridViewTextBoxColumn
        '
        Me.登録DataGridViewTextBoxColumn.DataPropertyName = "登録"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.登録DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.登録DataGridViewTextBoxColumn.HeaderText = "登録"
        Me.登録DataGridViewTextBoxColumn.Name = "登録DataGridViewTextBoxColumn"
        Me.登録DataGridViewTextBoxColumn.ReadOnly = True
        Me.登録DataGridViewTextBoxColumn.Width = 42
        '
        '検索DataGridViewTextBoxColumn
        '
        Me.検索DataGridViewTextBoxColumn.DataPropertyName = "検索"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.検索DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.検索DataGridViewTextBoxColumn.HeaderText = "検索"
        Me.検索DataGridViewTextBoxColumn.Name = "検索DataGridViewTextBoxColumn"
        Me.検索DataGridViewTextBoxColumn.ReadOnly = True
        Me.検索DataGridViewTextBoxColumn.Width = 42
        '
        '閲覧DataGridViewTextBoxColumn
        '
        Me.閲覧DataGridViewTextBoxColumn.DataPropertyName = "閲覧"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.閲覧DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.閲覧DataGridViewTextBoxColumn.HeaderText = "閲覧"
        Me.閲覧DataGridViewTextBoxColumn.Name = "閲覧DataGridViewTextBoxColumn"
        Me.閲覧DataGridViewTextBoxColumn.ReadOnly = True
        Me.閲覧DataGridViewTextBoxColumn.Width = 42
        '
        '修正DataGridViewTextBoxColumn
        '
        Me.修正DataGridViewTextBoxColumn.DataPropertyName = "修正"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.修正DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.修正DataGridViewTextBoxColumn.HeaderText = "修正"
        Me.修正DataGridViewTextBoxColumn.Name = "修正DataGridViewTextBoxColumn"
        Me.修正DataGridViewTextBoxColumn.ReadOnly = True
        Me.修正DataGridViewTextBoxColumn.Width = 42
        '
        '移動DataGridViewTextBoxColumn
        '
        Me.移動DataGridViewTextBoxColumn.DataPropertyName = "移動"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.移動DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.移動DataGridViewTextBoxColumn.HeaderText = "移動"
        Me.移動DataGridViewTextBoxColumn.Name = "移動DataGridViewTextBoxColumn"
        Me.移動DataGridViewTextBoxColumn.ReadOnly = True
        Me.移動DataGridViewTextBoxColumn.Width = 42
        '
        '削除DataGridViewTextBoxColumn
        '
        Me.削除DataGridViewTextBoxColumn.DataPropertyName = "削除"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.削除DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.削除DataGridViewTextBoxColumn.HeaderText = "削除"
        Me.削除DataGridViewTextBoxColumn.Name = "削除DataGridViewTextBoxColumn"
        Me.削除DataGridViewTextBoxColumn.ReadOnly = True
        Me.削除DataGridViewTextBoxColumn.Width = 42
        '
        '退避DataGridViewTextBoxColumn
        '
        Me.退避DataGridViewTextBoxColumn.DataPropertyName = "退避"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.退避DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.退避DataGridViewTextBoxColumn.HeaderText = "退避"
        Me.退避DataGridViewTextBoxColumn.Name = "退避DataGridViewTextBoxColumn"
        Me.退避DataGridViewTextBoxColumn.ReadOnly = True
        Me.退避DataGridViewTextBoxColumn.Width = 42
        '
        '復元DataGridViewTextBoxColumn
        '
        Me.復元DataGridViewTextBoxColumn.DataPropertyName = "復元"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.復元DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.復元DataGridViewTextBoxColumn.HeaderText = "復元"
        Me.復元DataGridViewTextBoxColumn.Name = "復元DataGridViewTextBoxColumn"
        Me.復元DataGridViewTextBoxColumn.ReadOnly = True
        Me.復元DataGridViewTextBoxColumn.Width = 42
        '
        '管理DataGridViewTextBoxColumn
        '
        Me.管理DataGridViewTextBoxColumn.DataPropertyName = "管理"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.管理DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.管理DataGridViewTextBoxColumn.HeaderText = "管理"
        Me.管理DataGridViewTextBoxColumn.Name = "管理DataGridViewTextBoxColumn"
        Me.管理DataGridViewTextBoxColumn.ReadOnly = True
        Me.管理DataGridViewTextBoxColumn.Width = 42
        '
        'frm_IDManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 701)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.chk_Management)
        Me.Controls.Add(Me.chk_Backup)
        Me.Controls.Add(Me.chk_Delete)
        Me.Controls.Add(Me.chk_Move)
        Me.Controls.Add(Me.txb_Tourokubi)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chk_Restore)
        Me.Controls.Add(Me.chk_Update)
        Me.Controls.Add(Me.chk_DocOpen)
        Me.Controls.Add(Me.chk_Search)
        Me.Controls.Add(Me.chk_Reg)
        Me.Controls.Add(Me.txb_LastUpdate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_Delete_m)
        Me.Controls.Add(Me.btn_Delete)
        Me.Controls.Add(Me.btn_Update_m)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.btn_Add_m)
        Me.Controls.Add(Me.btn_Add)
        Me.Controls.Add(Me.btn_Clera_m)
        Me.Controls.Add(Me.btn_Clera)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.txb_UserName)
        Me.Controls.Add(Me.cbx_Privilege)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txb_Password1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txb_loginID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btn_Delete_e)
        Me.Controls.Add(Me.btn_Update_e)
        Me.Controls.Add(Me.btn_Add_e)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frm_IDManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "利用者情報管理"
        CType(Me.btn_Delete_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Delete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Update_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Update, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Add_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Add, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clera_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Delete_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Update_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Add_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbl_UserAccountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocsearchsqldbDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_Management As CheckBox
    Friend WithEvents chk_Backup As CheckBox
    Friend WithEvents chk_Delete As CheckBox
    Friend WithEvents chk_Move As CheckBox
    Friend WithEvents txb_Tourokubi As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents chk_Restore As CheckBox
    Friend WithEvents chk_Update As CheckBox
    Friend WithEvents chk_DocOpen As CheckBox
    Friend WithEvents chk_Search As CheckBox
    Friend WithEvents chk_Reg As CheckBox
    Friend WithEvents txb_LastUpdate As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_Delete_m As PictureBox
    Friend WithEvents btn_Delete As PictureBox
    Friend WithEvents btn_Update_m As PictureBox
    Friend WithEvents btn_Update As PictureBox
    Friend WithEvents btn_Add_m As PictureBox
    Friend WithEvents btn_Add As PictureBox
    Friend WithEvents btn_Clera_m As PictureBox
    Friend WithEvents btn_Clera As PictureBox
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents txb_UserName As TextBox
    Friend WithEvents cbx_Privilege As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txb_Password1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txb_loginID As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents btn_Delete_e As PictureBox
    Friend WithEvents btn_Update_e As PictureBox
    Friend WithEvents btn_Add_e As PictureBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DocsearchsqldbDataSet As docsearchsqldbDataSet
    Friend WithEvents Tbl_UserAccountBindingSource As BindingSource
    Friend WithEvents Tbl_UserAccountTableAdapter As docsearchsqldbDataSetTableAdapters.tbl_UserAccountTableAdapter
    Friend WithEvents TableAdapterManager As docsearchsqldbDataSetTableAdapters.TableAdapterManager
    Friend WithEvents UserIDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PasswordDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 利用者名DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 利用者資格DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 登録日DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 最終更新日時DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 登録DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 検索DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 閲覧DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 修正DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 移動DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 削除DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 退避DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 復元DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 管理DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
