<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_filelist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_filelist))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_StorageRootPath = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txb_StorageRootPath = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btn_filelistpath = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txb_filelistpath = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Info_Treeview = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 41)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ファイル一覧"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1112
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
        Me.btn_Rtn.TabIndex = 1111
        Me.btn_Rtn.TabStop = False
        '
        'btn_StorageRootPath
        '
        Me.btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_StorageRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_StorageRootPath.ForeColor = System.Drawing.Color.White
        Me.btn_StorageRootPath.Location = New System.Drawing.Point(692, 67)
        Me.btn_StorageRootPath.Name = "btn_StorageRootPath"
        Me.btn_StorageRootPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_StorageRootPath.TabIndex = 1117
        Me.btn_StorageRootPath.TabStop = False
        Me.btn_StorageRootPath.Text = "変更"
        Me.btn_StorageRootPath.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(748, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(272, 17)
        Me.Label11.TabIndex = 1116
        Me.Label11.Text = "このフォルダを起点としてファイル一覧を出力します"
        '
        'txb_StorageRootPath
        '
        Me.txb_StorageRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_StorageRootPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_StorageRootPath.Location = New System.Drawing.Point(227, 69)
        Me.txb_StorageRootPath.Name = "txb_StorageRootPath"
        Me.txb_StorageRootPath.Size = New System.Drawing.Size(462, 27)
        Me.txb_StorageRootPath.TabIndex = 1114
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(19, 73)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(205, 23)
        Me.Label18.TabIndex = 1115
        Me.Label18.Text = "起点となる文書格納フォルダ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(221, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(415, 23)
        Me.Label2.TabIndex = 1118
        Me.Label2.Text = "指定されたフォルダ配下のファイル一覧リストを出力します"
        '
        'btn_filelistpath
        '
        Me.btn_filelistpath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_filelistpath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_filelistpath.ForeColor = System.Drawing.Color.White
        Me.btn_filelistpath.Location = New System.Drawing.Point(692, 98)
        Me.btn_filelistpath.Name = "btn_filelistpath"
        Me.btn_filelistpath.Size = New System.Drawing.Size(50, 30)
        Me.btn_filelistpath.TabIndex = 1122
        Me.btn_filelistpath.TabStop = False
        Me.btn_filelistpath.Text = "変更"
        Me.btn_filelistpath.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(748, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(283, 17)
        Me.Label3.TabIndex = 1121
        Me.Label3.Text = "ファイル一覧リストの出力先とファイル名を指定します"
        '
        'txb_filelistpath
        '
        Me.txb_filelistpath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_filelistpath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_filelistpath.Location = New System.Drawing.Point(227, 100)
        Me.txb_filelistpath.Name = "txb_filelistpath"
        Me.txb_filelistpath.Size = New System.Drawing.Size(462, 27)
        Me.txb_filelistpath.TabIndex = 1119
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(19, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 23)
        Me.Label4.TabIndex = 1120
        Me.Label4.Text = "ファイル一覧リスト出力先"
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(23, 168)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(400, 510)
        Me.TreeView1.TabIndex = 1123
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(1057, 73)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1130
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(1057, 73)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 1131
        Me.btn_exec.TabStop = False
        Me.btn_exec.Visible = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(1057, 73)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1132
        Me.btn_exec_e.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeight = 24
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView1.Location = New System.Drawing.Point(454, 168)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(781, 510)
        Me.DataGridView1.TabIndex = 1133
        '
        'Column1
        '
        Me.Column1.HeaderText = "ファイルパス"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 540
        '
        'Column2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "ファイルサイズ"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 110
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "ページ数"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        '
        'Info_Treeview
        '
        Me.Info_Treeview.AutoSize = True
        Me.Info_Treeview.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_Treeview.ForeColor = System.Drawing.Color.Navy
        Me.Info_Treeview.Location = New System.Drawing.Point(19, 146)
        Me.Info_Treeview.Name = "Info_Treeview"
        Me.Info_Treeview.Size = New System.Drawing.Size(99, 20)
        Me.Info_Treeview.TabIndex = 1134
        Me.Info_Treeview.Text = "Info_Treeview"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(903, 146)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 1135
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(450, 146)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(447, 20)
        Me.InfoMsg1.TabIndex = 1136
        Me.InfoMsg1.Text = "DocumentRoot配下のファイルを取得しています しばらくお待ちください"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(851, 129)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 10)
        Me.ProgressBar1.TabIndex = 1137
        '
        'frm_filelist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.Info_Treeview)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.btn_filelistpath)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txb_filelistpath)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_StorageRootPath)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txb_StorageRootPath)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_filelist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ファイル一覧"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_StorageRootPath As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents txb_StorageRootPath As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents btn_filelistpath As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txb_filelistpath As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Info_Treeview As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
End Class
