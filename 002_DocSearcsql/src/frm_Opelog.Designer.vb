<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Opelog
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Opelog))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbx_OpeKind = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_SE1 = New System.Windows.Forms.TextBox()
        Me.txb_DocRegDateE = New System.Windows.Forms.TextBox()
        Me.txb_DocRegDateS = New System.Windows.Forms.TextBox()
        Me.lb_Enddate = New System.Windows.Forms.Label()
        Me.lb_StartDate = New System.Windows.Forms.Label()
        Me.dtp_DocRegDateE = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dtp_DocRegDateS = New System.Windows.Forms.DateTimePicker()
        Me.cbx_LoginID = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Clear_m = New System.Windows.Forms.PictureBox()
        Me.btn_Clear = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.Pic_Panel1Close = New System.Windows.Forms.PictureBox()
        Me.Pic_Panel1Open = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Panel1Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Panel1Open, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(39, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 41)
        Me.Label6.TabIndex = 1105
        Me.Label6.Text = "操作履歴表示"
        '
        'cbx_OpeKind
        '
        Me.cbx_OpeKind.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_OpeKind.FormattingEnabled = True
        Me.cbx_OpeKind.Items.AddRange(New Object() {"文書登録", "文書閲覧", "文書削除", "文書移動", "データ修正", "削除データの復活", "システムの退避", "システムの復元", "利用者情報登録", "利用者情報変更", "利用者情報削除", "パスワード変更", "一括登録", "ログイン", "ログオフ"})
        Me.cbx_OpeKind.Location = New System.Drawing.Point(639, 71)
        Me.cbx_OpeKind.Name = "cbx_OpeKind"
        Me.cbx_OpeKind.Size = New System.Drawing.Size(150, 31)
        Me.cbx_OpeKind.TabIndex = 1109
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(567, 75)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 23)
        Me.Label1.TabIndex = 1110
        Me.Label1.Text = "操作種別"
        '
        'lb_SE1
        '
        Me.lb_SE1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lb_SE1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SE1.Location = New System.Drawing.Point(388, 75)
        Me.lb_SE1.Name = "lb_SE1"
        Me.lb_SE1.ReadOnly = True
        Me.lb_SE1.Size = New System.Drawing.Size(16, 23)
        Me.lb_SE1.TabIndex = 1130
        Me.lb_SE1.TabStop = False
        Me.lb_SE1.Text = "～"
        Me.lb_SE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_DocRegDateE
        '
        Me.txb_DocRegDateE.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocRegDateE.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_DocRegDateE.Location = New System.Drawing.Point(408, 71)
        Me.txb_DocRegDateE.MaxLength = 10
        Me.txb_DocRegDateE.Name = "txb_DocRegDateE"
        Me.txb_DocRegDateE.Size = New System.Drawing.Size(96, 30)
        Me.txb_DocRegDateE.TabIndex = 1124
        Me.txb_DocRegDateE.TabStop = False
        '
        'txb_DocRegDateS
        '
        Me.txb_DocRegDateS.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocRegDateS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_DocRegDateS.Location = New System.Drawing.Point(255, 71)
        Me.txb_DocRegDateS.MaxLength = 10
        Me.txb_DocRegDateS.Name = "txb_DocRegDateS"
        Me.txb_DocRegDateS.Size = New System.Drawing.Size(96, 30)
        Me.txb_DocRegDateS.TabIndex = 1123
        Me.txb_DocRegDateS.TabStop = False
        '
        'lb_Enddate
        '
        Me.lb_Enddate.AutoSize = True
        Me.lb_Enddate.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Enddate.Location = New System.Drawing.Point(418, 54)
        Me.lb_Enddate.Name = "lb_Enddate"
        Me.lb_Enddate.Size = New System.Drawing.Size(41, 17)
        Me.lb_Enddate.TabIndex = 1126
        Me.lb_Enddate.Text = "終了日"
        '
        'lb_StartDate
        '
        Me.lb_StartDate.AutoSize = True
        Me.lb_StartDate.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_StartDate.Location = New System.Drawing.Point(265, 54)
        Me.lb_StartDate.Name = "lb_StartDate"
        Me.lb_StartDate.Size = New System.Drawing.Size(41, 17)
        Me.lb_StartDate.TabIndex = 1125
        Me.lb_StartDate.Text = "開始日"
        '
        'dtp_DocRegDateE
        '
        Me.dtp_DocRegDateE.CalendarFont = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_DocRegDateE.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_DocRegDateE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_DocRegDateE.Location = New System.Drawing.Point(413, 71)
        Me.dtp_DocRegDateE.Name = "dtp_DocRegDateE"
        Me.dtp_DocRegDateE.Size = New System.Drawing.Size(125, 30)
        Me.dtp_DocRegDateE.TabIndex = 1129
        Me.dtp_DocRegDateE.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(183, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 23)
        Me.Label15.TabIndex = 1127
        Me.Label15.Text = "操作期間"
        '
        'dtp_DocRegDateS
        '
        Me.dtp_DocRegDateS.CalendarFont = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_DocRegDateS.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_DocRegDateS.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_DocRegDateS.Location = New System.Drawing.Point(259, 71)
        Me.dtp_DocRegDateS.Name = "dtp_DocRegDateS"
        Me.dtp_DocRegDateS.Size = New System.Drawing.Size(125, 30)
        Me.dtp_DocRegDateS.TabIndex = 1128
        Me.dtp_DocRegDateS.TabStop = False
        '
        'cbx_LoginID
        '
        Me.cbx_LoginID.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_LoginID.FormattingEnabled = True
        Me.cbx_LoginID.Location = New System.Drawing.Point(905, 71)
        Me.cbx_LoginID.Name = "cbx_LoginID"
        Me.cbx_LoginID.Size = New System.Drawing.Size(132, 31)
        Me.cbx_LoginID.TabIndex = 1131
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(816, 75)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 23)
        Me.Label2.TabIndex = 1132
        Me.Label2.Text = "ログインID"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column7, Me.Column3, Me.Column8, Me.Column10, Me.Column9, Me.Column11, Me.Column4, Me.Column12})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 126)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1240, 553)
        Me.DataGridView1.TabIndex = 1133
        Me.DataGridView1.TabStop = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "操作日時"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 150
        '
        'Column7
        '
        Me.Column7.HeaderText = "操作種別"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 130
        '
        'Column3
        '
        Me.Column3.HeaderText = "WinLoginID"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "操作PC名"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.HeaderText = "ログインID"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "文書の種類"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "文書名"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 140
        '
        'Column4
        '
        Me.Column4.HeaderText = "詳細１"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 300
        '
        'Column12
        '
        Me.Column12.HeaderText = "詳細２"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 300
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1170, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1135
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
        Me.btn_Rtn.TabIndex = 1134
        Me.btn_Rtn.TabStop = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(1161, 57)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1136
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(1161, 57)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 1137
        Me.btn_exec.TabStop = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(1161, 57)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1138
        Me.btn_exec_e.TabStop = False
        Me.btn_exec_e.Visible = False
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(256, 105)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(451, 20)
        Me.ErrMsg1.TabIndex = 1139
        Me.ErrMsg1.Text = "連続表示するデータを一覧表から行ヘッダをクリックして選択してください"
        '
        'btn_Clear_m
        '
        Me.btn_Clear_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear_m.Image = CType(resources.GetObject("btn_Clear_m.Image"), System.Drawing.Image)
        Me.btn_Clear_m.Location = New System.Drawing.Point(1061, 75)
        Me.btn_Clear_m.Name = "btn_Clear_m"
        Me.btn_Clear_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear_m.TabIndex = 1140
        Me.btn_Clear_m.TabStop = False
        Me.btn_Clear_m.Visible = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear.Image = CType(resources.GetObject("btn_Clear.Image"), System.Drawing.Image)
        Me.btn_Clear.Location = New System.Drawing.Point(1061, 75)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear.TabIndex = 1141
        Me.btn_Clear.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(960, 105)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(295, 20)
        Me.InfoMsg1.TabIndex = 1142
        Me.InfoMsg1.Text = "一覧表を作成中です。しばらくお待ちください。"
        '
        'Pic_Panel1Close
        '
        Me.Pic_Panel1Close.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Panel1Close.Image = CType(resources.GetObject("Pic_Panel1Close.Image"), System.Drawing.Image)
        Me.Pic_Panel1Close.Location = New System.Drawing.Point(12, 104)
        Me.Pic_Panel1Close.Name = "Pic_Panel1Close"
        Me.Pic_Panel1Close.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Panel1Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Panel1Close.TabIndex = 1149
        Me.Pic_Panel1Close.TabStop = False
        '
        'Pic_Panel1Open
        '
        Me.Pic_Panel1Open.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Panel1Open.Image = CType(resources.GetObject("Pic_Panel1Open.Image"), System.Drawing.Image)
        Me.Pic_Panel1Open.Location = New System.Drawing.Point(12, 104)
        Me.Pic_Panel1Open.Name = "Pic_Panel1Open"
        Me.Pic_Panel1Open.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Panel1Open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Panel1Open.TabIndex = 1150
        Me.Pic_Panel1Open.TabStop = False
        Me.Pic_Panel1Open.Visible = False
        '
        'frm_Opelog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.Pic_Panel1Close)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_Clear_m)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cbx_LoginID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lb_SE1)
        Me.Controls.Add(Me.txb_DocRegDateE)
        Me.Controls.Add(Me.txb_DocRegDateS)
        Me.Controls.Add(Me.lb_Enddate)
        Me.Controls.Add(Me.lb_StartDate)
        Me.Controls.Add(Me.dtp_DocRegDateE)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dtp_DocRegDateS)
        Me.Controls.Add(Me.cbx_OpeKind)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Pic_Panel1Open)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_Opelog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "操作履歴表示"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Panel1Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Panel1Open, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As Label
    Friend WithEvents cbx_OpeKind As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lb_SE1 As TextBox
    Friend WithEvents txb_DocRegDateE As TextBox
    Friend WithEvents txb_DocRegDateS As TextBox
    Friend WithEvents lb_Enddate As Label
    Friend WithEvents lb_StartDate As Label
    Friend WithEvents dtp_DocRegDateE As DateTimePicker
    Friend WithEvents Label15 As Label
    Friend WithEvents dtp_DocRegDateS As DateTimePicker
    Friend WithEvents cbx_LoginID As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_Clear_m As PictureBox
    Friend WithEvents btn_Clear As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents Pic_Panel1Close As PictureBox
    Friend WithEvents Pic_Panel1Open As PictureBox
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
End Class
