<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DocKindSep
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DocKindSep))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.Info_DocRegCount = New System.Windows.Forms.Label()
        Me.btn_Exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_Exec = New System.Windows.Forms.PictureBox()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_DocKindSep = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txb_DocKindSep = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 41)
        Me.Label1.TabIndex = 1120
        Me.Label1.Text = "文書の種類で検索データを分割"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(439, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(550, 23)
        Me.Label2.TabIndex = 1121
        Me.Label2.Text = "エクスポートされた検索用データベースを文書の種類ごとのファイルに分割する"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1124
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
        Me.btn_Rtn.TabIndex = 1123
        Me.btn_Rtn.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(198, 141)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(67, 20)
        Me.InfoMsg1.TabIndex = 1181
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'Info_DocRegCount
        '
        Me.Info_DocRegCount.AutoSize = True
        Me.Info_DocRegCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_DocRegCount.ForeColor = System.Drawing.Color.Navy
        Me.Info_DocRegCount.Location = New System.Drawing.Point(979, 133)
        Me.Info_DocRegCount.Name = "Info_DocRegCount"
        Me.Info_DocRegCount.Size = New System.Drawing.Size(166, 20)
        Me.Info_DocRegCount.TabIndex = 1180
        Me.Info_DocRegCount.Text = "対象データ件数は99999件"
        '
        'btn_Exec_m
        '
        Me.btn_Exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec_m.Image = CType(resources.GetObject("btn_Exec_m.Image"), System.Drawing.Image)
        Me.btn_Exec_m.Location = New System.Drawing.Point(1049, 85)
        Me.btn_Exec_m.Name = "btn_Exec_m"
        Me.btn_Exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec_m.TabIndex = 1178
        Me.btn_Exec_m.TabStop = False
        Me.btn_Exec_m.Visible = False
        '
        'btn_Exec
        '
        Me.btn_Exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec.Image = CType(resources.GetObject("btn_Exec.Image"), System.Drawing.Image)
        Me.btn_Exec.Location = New System.Drawing.Point(1049, 85)
        Me.btn_Exec.Name = "btn_Exec"
        Me.btn_Exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec.TabIndex = 1179
        Me.btn_Exec.TabStop = False
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(198, 123)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 1177
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'btn_DocKindSep
        '
        Me.btn_DocKindSep.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_DocKindSep.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DocKindSep.ForeColor = System.Drawing.Color.White
        Me.btn_DocKindSep.Location = New System.Drawing.Point(667, 92)
        Me.btn_DocKindSep.Name = "btn_DocKindSep"
        Me.btn_DocKindSep.Size = New System.Drawing.Size(50, 30)
        Me.btn_DocKindSep.TabIndex = 1176
        Me.btn_DocKindSep.TabStop = False
        Me.btn_DocKindSep.Text = "変更"
        Me.btn_DocKindSep.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(723, 99)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(162, 17)
        Me.Label16.TabIndex = 1175
        Me.Label16.Text = "エクスポートされた検索データ"
        '
        'txb_DocKindSep
        '
        Me.txb_DocKindSep.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocKindSep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_DocKindSep.Location = New System.Drawing.Point(202, 93)
        Me.txb_DocKindSep.Name = "txb_DocKindSep"
        Me.txb_DocKindSep.Size = New System.Drawing.Size(462, 27)
        Me.txb_DocKindSep.TabIndex = 1173
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(70, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 23)
        Me.Label17.TabIndex = 1174
        Me.Label17.Text = "分割対象ファイル"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(667, 163)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(476, 10)
        Me.ProgressBar1.TabIndex = 1182
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Location = New System.Drawing.Point(74, 180)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(385, 509)
        Me.DataGridView1.TabIndex = 1183
        '
        'Column1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "文書の種類"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 240
        '
        'Column2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "件数"
        Me.Column2.Name = "Column2"
        '
        'frm_DocKindSep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.Info_DocRegCount)
        Me.Controls.Add(Me.btn_Exec_m)
        Me.Controls.Add(Me.btn_Exec)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_DocKindSep)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txb_DocKindSep)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frm_DocKindSep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_DocKindSep"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents Info_DocRegCount As Label
    Friend WithEvents btn_Exec_m As PictureBox
    Friend WithEvents btn_Exec As PictureBox
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_DocKindSep As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents txb_DocKindSep As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
End Class
