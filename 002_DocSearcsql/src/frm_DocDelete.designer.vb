<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DocDelete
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DocDelete))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_DocDeleteFile = New System.Windows.Forms.Button()
        Me.txb_DocDeleteFile = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lb_DocumentRootPath = New System.Windows.Forms.Label()
        Me.btn_Exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_Exec = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.lb_DeleteCount = New System.Windows.Forms.Label()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(159, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(580, 23)
        Me.Label2.TabIndex = 1123
        Me.Label2.Text = "文書があるのにＤＢに登録されていない不要な文書を削除用ファイルから削除します"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 41)
        Me.Label1.TabIndex = 1122
        Me.Label1.Text = "文書削除"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1126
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
        Me.btn_Rtn.TabIndex = 1125
        Me.btn_Rtn.TabStop = False
        '
        'btn_DocDeleteFile
        '
        Me.btn_DocDeleteFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_DocDeleteFile.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DocDeleteFile.ForeColor = System.Drawing.Color.White
        Me.btn_DocDeleteFile.Location = New System.Drawing.Point(1042, 63)
        Me.btn_DocDeleteFile.Name = "btn_DocDeleteFile"
        Me.btn_DocDeleteFile.Size = New System.Drawing.Size(50, 30)
        Me.btn_DocDeleteFile.TabIndex = 1180
        Me.btn_DocDeleteFile.TabStop = False
        Me.btn_DocDeleteFile.Text = "変更"
        Me.btn_DocDeleteFile.UseVisualStyleBackColor = False
        '
        'txb_DocDeleteFile
        '
        Me.txb_DocDeleteFile.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocDeleteFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_DocDeleteFile.Location = New System.Drawing.Point(196, 64)
        Me.txb_DocDeleteFile.Name = "txb_DocDeleteFile"
        Me.txb_DocDeleteFile.Size = New System.Drawing.Size(840, 27)
        Me.txb_DocDeleteFile.TabIndex = 1177
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(49, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(145, 23)
        Me.Label17.TabIndex = 1178
        Me.Label17.Text = "文書削除用ファイル"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.txt"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DataGridView1.Location = New System.Drawing.Point(53, 141)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(1160, 534)
        Me.DataGridView1.TabIndex = 1181
        '
        'Column1
        '
        Me.Column1.HeaderText = "削除対象ファイルパス"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 1100
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(49, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 23)
        Me.Label3.TabIndex = 1182
        Me.Label3.Text = "削除対象DocumentRoot"
        '
        'lb_DocumentRootPath
        '
        Me.lb_DocumentRootPath.AutoSize = True
        Me.lb_DocumentRootPath.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocumentRootPath.ForeColor = System.Drawing.Color.Navy
        Me.lb_DocumentRootPath.Location = New System.Drawing.Point(234, 95)
        Me.lb_DocumentRootPath.Name = "lb_DocumentRootPath"
        Me.lb_DocumentRootPath.Size = New System.Drawing.Size(174, 23)
        Me.lb_DocumentRootPath.TabIndex = 1183
        Me.lb_DocumentRootPath.Text = "lb_DocumentRootPath"
        '
        'btn_Exec_m
        '
        Me.btn_Exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec_m.Image = CType(resources.GetObject("btn_Exec_m.Image"), System.Drawing.Image)
        Me.btn_Exec_m.Location = New System.Drawing.Point(1117, 73)
        Me.btn_Exec_m.Name = "btn_Exec_m"
        Me.btn_Exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec_m.TabIndex = 1184
        Me.btn_Exec_m.TabStop = False
        Me.btn_Exec_m.Visible = False
        '
        'btn_Exec
        '
        Me.btn_Exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec.Image = CType(resources.GetObject("btn_Exec.Image"), System.Drawing.Image)
        Me.btn_Exec.Location = New System.Drawing.Point(1117, 73)
        Me.btn_Exec.Name = "btn_Exec"
        Me.btn_Exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec.TabIndex = 1185
        Me.btn_Exec.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(49, 119)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(76, 23)
        Me.InfoMsg1.TabIndex = 1186
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(473, 119)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(68, 23)
        Me.ErrMsg1.TabIndex = 1187
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'lb_DeleteCount
        '
        Me.lb_DeleteCount.AutoSize = True
        Me.lb_DeleteCount.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DeleteCount.ForeColor = System.Drawing.Color.Navy
        Me.lb_DeleteCount.Location = New System.Drawing.Point(936, 119)
        Me.lb_DeleteCount.Name = "lb_DeleteCount"
        Me.lb_DeleteCount.Size = New System.Drawing.Size(171, 23)
        Me.lb_DeleteCount.TabIndex = 1188
        Me.lb_DeleteCount.Text = "削除する件数： 9999件"
        '
        'frm_DocDelete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_Exec_m)
        Me.Controls.Add(Me.btn_Exec)
        Me.Controls.Add(Me.lb_DocumentRootPath)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btn_DocDeleteFile)
        Me.Controls.Add(Me.txb_DocDeleteFile)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lb_DeleteCount)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_DocDelete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文書削除"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_DocDeleteFile As Button
    Friend WithEvents txb_DocDeleteFile As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents lb_DocumentRootPath As Label
    Friend WithEvents btn_Exec_m As PictureBox
    Friend WithEvents btn_Exec As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents lb_DeleteCount As Label
End Class
