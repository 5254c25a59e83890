<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CrtLicense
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CrtLicense))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lb_encriptStr = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_PasswdCheck = New System.Windows.Forms.Button()
        Me.txb_Passwd = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lb_DeEncriptStr = New System.Windows.Forms.Label()
        Me.btn_DeEncript = New System.Windows.Forms.Button()
        Me.txb_encriptStr = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_encript = New System.Windows.Forms.Button()
        Me.txb_TargetStr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(223, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 20)
        Me.Label7.TabIndex = 365
        Me.Label7.Text = "6桁"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(223, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 20)
        Me.Label6.TabIndex = 364
        Me.Label6.Text = "6桁"
        '
        'lb_encriptStr
        '
        Me.lb_encriptStr.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_encriptStr.Location = New System.Drawing.Point(281, 105)
        Me.lb_encriptStr.MaxLength = 6
        Me.lb_encriptStr.Name = "lb_encriptStr"
        Me.lb_encriptStr.Size = New System.Drawing.Size(150, 31)
        Me.lb_encriptStr.TabIndex = 363
        Me.lb_encriptStr.Text = "XXXXXX-XXXXXX"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(290, 18)
        Me.Label5.TabIndex = 361
        Me.Label5.Text = "Txx999/Dxx999/Pxx999/Rxx999の形式で指定する"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.BackColor = System.Drawing.Color.Transparent
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(60, 173)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 362
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'btn_PasswdCheck
        '
        Me.btn_PasswdCheck.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_PasswdCheck.Location = New System.Drawing.Point(471, 24)
        Me.btn_PasswdCheck.Name = "btn_PasswdCheck"
        Me.btn_PasswdCheck.Size = New System.Drawing.Size(53, 31)
        Me.btn_PasswdCheck.TabIndex = 360
        Me.btn_PasswdCheck.Text = "確認"
        Me.btn_PasswdCheck.UseVisualStyleBackColor = True
        '
        'txb_Passwd
        '
        Me.txb_Passwd.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Passwd.Location = New System.Drawing.Point(359, 24)
        Me.txb_Passwd.Name = "txb_Passwd"
        Me.txb_Passwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txb_Passwd.Size = New System.Drawing.Size(107, 31)
        Me.txb_Passwd.TabIndex = 359
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(266, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 24)
        Me.Label4.TabIndex = 358
        Me.Label4.Text = "パスワード"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(425, 239)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 357
        Me.btn_Rtn_m.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(277, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 24)
        Me.Label3.TabIndex = 356
        Me.Label3.Text = "暗号化したライセンス情報"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(53, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 24)
        Me.Label2.TabIndex = 355
        Me.Label2.Text = "復号化"
        '
        'lb_DeEncriptStr
        '
        Me.lb_DeEncriptStr.AutoSize = True
        Me.lb_DeEncriptStr.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DeEncriptStr.Location = New System.Drawing.Point(277, 230)
        Me.lb_DeEncriptStr.Name = "lb_DeEncriptStr"
        Me.lb_DeEncriptStr.Size = New System.Drawing.Size(76, 24)
        Me.lb_DeEncriptStr.TabIndex = 354
        Me.lb_DeEncriptStr.Text = "XXXXXX"
        '
        'btn_DeEncript
        '
        Me.btn_DeEncript.Enabled = False
        Me.btn_DeEncript.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DeEncript.Location = New System.Drawing.Point(145, 227)
        Me.btn_DeEncript.Name = "btn_DeEncript"
        Me.btn_DeEncript.Size = New System.Drawing.Size(75, 31)
        Me.btn_DeEncript.TabIndex = 353
        Me.btn_DeEncript.Text = "復号化"
        Me.btn_DeEncript.UseVisualStyleBackColor = True
        '
        'txb_encriptStr
        '
        Me.txb_encriptStr.Enabled = False
        Me.txb_encriptStr.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_encriptStr.Location = New System.Drawing.Point(62, 227)
        Me.txb_encriptStr.MaxLength = 6
        Me.txb_encriptStr.Name = "txb_encriptStr"
        Me.txb_encriptStr.Size = New System.Drawing.Size(72, 31)
        Me.txb_encriptStr.TabIndex = 352
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(53, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 24)
        Me.Label1.TabIndex = 351
        Me.Label1.Text = "暗号化するプロダクトキー"
        '
        'btn_encript
        '
        Me.btn_encript.Enabled = False
        Me.btn_encript.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_encript.Location = New System.Drawing.Point(145, 106)
        Me.btn_encript.Name = "btn_encript"
        Me.btn_encript.Size = New System.Drawing.Size(75, 31)
        Me.btn_encript.TabIndex = 350
        Me.btn_encript.Text = "暗号化"
        Me.btn_encript.UseVisualStyleBackColor = True
        '
        'txb_TargetStr
        '
        Me.txb_TargetStr.Enabled = False
        Me.txb_TargetStr.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_TargetStr.Location = New System.Drawing.Point(62, 105)
        Me.txb_TargetStr.MaxLength = 6
        Me.txb_TargetStr.Name = "txb_TargetStr"
        Me.txb_TargetStr.Size = New System.Drawing.Size(72, 31)
        Me.txb_TargetStr.TabIndex = 349
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(60, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(387, 18)
        Me.Label9.TabIndex = 366
        Me.Label9.Text = "XXはユーザ識別用、999はP|Rはライセンス数、T|Dは使用日数となる"
        '
        'Frm_CrtLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(549, 297)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lb_encriptStr)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_PasswdCheck)
        Me.Controls.Add(Me.txb_Passwd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lb_DeEncriptStr)
        Me.Controls.Add(Me.btn_DeEncript)
        Me.Controls.Add(Me.txb_encriptStr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_encript)
        Me.Controls.Add(Me.txb_TargetStr)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Frm_CrtLicense"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ライセンス情報"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lb_encriptStr As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_PasswdCheck As Button
    Friend WithEvents txb_Passwd As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lb_DeEncriptStr As Label
    Friend WithEvents btn_DeEncript As Button
    Friend WithEvents txb_encriptStr As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_encript As Button
    Friend WithEvents txb_TargetStr As TextBox
    Friend WithEvents Label9 As Label
End Class
