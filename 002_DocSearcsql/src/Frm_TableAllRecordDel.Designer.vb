<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TableAllRecordDel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_TableAllRecordDel))
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.lb_DocRegDB = New System.Windows.Forms.Label()
        Me.lb_DocRegDBCount = New System.Windows.Forms.Label()
        Me.chk_DocRegDB = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_Exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.lb_UserAccountCount = New System.Windows.Forms.Label()
        Me.chk_UserAccount = New System.Windows.Forms.CheckBox()
        Me.lb_UserAccount = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(552, 582)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(67, 20)
        Me.InfoMsg1.TabIndex = 304
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(552, 564)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 303
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'lb_DocRegDB
        '
        Me.lb_DocRegDB.AutoSize = True
        Me.lb_DocRegDB.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocRegDB.ForeColor = System.Drawing.Color.Navy
        Me.lb_DocRegDB.Location = New System.Drawing.Point(117, 164)
        Me.lb_DocRegDB.Name = "lb_DocRegDB"
        Me.lb_DocRegDB.Size = New System.Drawing.Size(97, 20)
        Me.lb_DocRegDB.TabIndex = 298
        Me.lb_DocRegDB.Text = "lb_DocRegDB"
        '
        'lb_DocRegDBCount
        '
        Me.lb_DocRegDBCount.AutoSize = True
        Me.lb_DocRegDBCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocRegDBCount.Location = New System.Drawing.Point(318, 131)
        Me.lb_DocRegDBCount.Name = "lb_DocRegDBCount"
        Me.lb_DocRegDBCount.Size = New System.Drawing.Size(135, 20)
        Me.lb_DocRegDBCount.TabIndex = 297
        Me.lb_DocRegDBCount.Text = "lb_DocRegDBCount"
        '
        'chk_DocRegDB
        '
        Me.chk_DocRegDB.AutoSize = True
        Me.chk_DocRegDB.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_DocRegDB.Location = New System.Drawing.Point(95, 127)
        Me.chk_DocRegDB.Name = "chk_DocRegDB"
        Me.chk_DocRegDB.Size = New System.Drawing.Size(173, 28)
        Me.chk_DocRegDB.TabIndex = 296
        Me.chk_DocRegDB.Text = "検索用データベース"
        Me.chk_DocRegDB.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(287, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(295, 23)
        Me.Label2.TabIndex = 295
        Me.Label2.Text = "指定したデータベースの全件を削除します"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(282, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 44)
        Me.Label1.TabIndex = 294
        Me.Label1.Text = "データベース全件削除"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(835, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1065
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(835, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(85, 31)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1064
        Me.btn_Rtn.TabStop = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(690, 514)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(100, 42)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1126
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_Exec
        '
        Me.btn_Exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec.Image = CType(resources.GetObject("btn_Exec.Image"), System.Drawing.Image)
        Me.btn_Exec.Location = New System.Drawing.Point(690, 514)
        Me.btn_Exec.Name = "btn_Exec"
        Me.btn_Exec.Size = New System.Drawing.Size(100, 43)
        Me.btn_Exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec.TabIndex = 1127
        Me.btn_Exec.TabStop = False
        Me.btn_Exec.Visible = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(690, 514)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(100, 42)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1128
        Me.btn_exec_e.TabStop = False
        '
        'lb_UserAccountCount
        '
        Me.lb_UserAccountCount.AutoSize = True
        Me.lb_UserAccountCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_UserAccountCount.Location = New System.Drawing.Point(318, 371)
        Me.lb_UserAccountCount.Name = "lb_UserAccountCount"
        Me.lb_UserAccountCount.Size = New System.Drawing.Size(146, 20)
        Me.lb_UserAccountCount.TabIndex = 1144
        Me.lb_UserAccountCount.Text = "lb_UserAccountCount"
        '
        'chk_UserAccount
        '
        Me.chk_UserAccount.AutoSize = True
        Me.chk_UserAccount.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_UserAccount.Location = New System.Drawing.Point(95, 367)
        Me.chk_UserAccount.Name = "chk_UserAccount"
        Me.chk_UserAccount.Size = New System.Drawing.Size(173, 28)
        Me.chk_UserAccount.TabIndex = 1143
        Me.chk_UserAccount.Text = "利用者情報テーブル"
        Me.chk_UserAccount.UseVisualStyleBackColor = True
        '
        'lb_UserAccount
        '
        Me.lb_UserAccount.AutoSize = True
        Me.lb_UserAccount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_UserAccount.ForeColor = System.Drawing.Color.Navy
        Me.lb_UserAccount.Location = New System.Drawing.Point(117, 404)
        Me.lb_UserAccount.Name = "lb_UserAccount"
        Me.lb_UserAccount.Size = New System.Drawing.Size(127, 20)
        Me.lb_UserAccount.TabIndex = 1145
        Me.lb_UserAccount.Text = "lb_lb_UserAccount"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.GhostWhite
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(613, 438)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(243, 70)
        Me.TextBox1.TabIndex = 1146
        Me.TextBox1.Text = "本機能は通常運用では使用しません。実行するとデータベースは0件となって検索できなくなります。"
        '
        'Frm_TableAllRecordDel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(934, 621)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lb_UserAccount)
        Me.Controls.Add(Me.lb_UserAccountCount)
        Me.Controls.Add(Me.chk_UserAccount)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_Exec)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.lb_DocRegDB)
        Me.Controls.Add(Me.lb_DocRegDBCount)
        Me.Controls.Add(Me.chk_DocRegDB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_TableAllRecordDel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "全件削除"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents lb_DocRegDB As Label
    Friend WithEvents lb_DocRegDBCount As Label
    Friend WithEvents chk_DocRegDB As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_Exec As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents lb_UserAccountCount As Label
    Friend WithEvents chk_UserAccount As CheckBox
    Friend WithEvents lb_UserAccount As Label
    Friend WithEvents TextBox1 As TextBox
End Class
