<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Syslogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Syslogin))
        Me.txb_loginID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Login = New System.Windows.Forms.Button()
        Me.txb_Passwd = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_changepsw = New System.Windows.Forms.Button()
        Me.txb_NewPassword1 = New System.Windows.Forms.TextBox()
        Me.txb_NewPassword2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Grp_NewPassword = New System.Windows.Forms.GroupBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.Grp_NewPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'txb_loginID
        '
        Me.txb_loginID.AcceptsReturn = True
        Me.txb_loginID.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_loginID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_loginID.Location = New System.Drawing.Point(167, 82)
        Me.txb_loginID.Name = "txb_loginID"
        Me.txb_loginID.Size = New System.Drawing.Size(132, 25)
        Me.txb_loginID.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(86, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "ログインID"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cancel.ForeColor = System.Drawing.Color.White
        Me.btn_Cancel.Location = New System.Drawing.Point(357, 232)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 26)
        Me.btn_Cancel.TabIndex = 15
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'btn_Login
        '
        Me.btn_Login.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_Login.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Login.ForeColor = System.Drawing.Color.White
        Me.btn_Login.Location = New System.Drawing.Point(309, 155)
        Me.btn_Login.Name = "btn_Login"
        Me.btn_Login.Size = New System.Drawing.Size(80, 39)
        Me.btn_Login.TabIndex = 2
        Me.btn_Login.Text = "ログイン"
        Me.btn_Login.UseVisualStyleBackColor = False
        '
        'txb_Passwd
        '
        Me.txb_Passwd.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Passwd.Location = New System.Drawing.Point(167, 110)
        Me.txb_Passwd.Name = "txb_Passwd"
        Me.txb_Passwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txb_Passwd.Size = New System.Drawing.Size(132, 25)
        Me.txb_Passwd.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(88, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "パスワード"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoEllipsis = True
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(87, 211)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(195, 20)
        Me.ErrMsg1.TabIndex = 18
        Me.ErrMsg1.Text = "ログインできません Result=99"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(146, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 24)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "システムにログイン"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(74, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(285, 30)
        Me.Panel1.TabIndex = 20
        '
        'btn_changepsw
        '
        Me.btn_changepsw.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_changepsw.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_changepsw.ForeColor = System.Drawing.Color.White
        Me.btn_changepsw.Location = New System.Drawing.Point(309, 108)
        Me.btn_changepsw.Name = "btn_changepsw"
        Me.btn_changepsw.Size = New System.Drawing.Size(50, 30)
        Me.btn_changepsw.TabIndex = 1112
        Me.btn_changepsw.TabStop = False
        Me.btn_changepsw.Text = "変更"
        Me.btn_changepsw.UseVisualStyleBackColor = False
        '
        'txb_NewPassword1
        '
        Me.txb_NewPassword1.AcceptsReturn = True
        Me.txb_NewPassword1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_NewPassword1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_NewPassword1.Location = New System.Drawing.Point(130, 12)
        Me.txb_NewPassword1.Name = "txb_NewPassword1"
        Me.txb_NewPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txb_NewPassword1.Size = New System.Drawing.Size(132, 25)
        Me.txb_NewPassword1.TabIndex = 1113
        '
        'txb_NewPassword2
        '
        Me.txb_NewPassword2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_NewPassword2.Location = New System.Drawing.Point(130, 40)
        Me.txb_NewPassword2.Name = "txb_NewPassword2"
        Me.txb_NewPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txb_NewPassword2.Size = New System.Drawing.Size(132, 25)
        Me.txb_NewPassword2.TabIndex = 1114
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 20)
        Me.Label4.TabIndex = 1116
        Me.Label4.Text = "新しいパスワード"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 20)
        Me.Label5.TabIndex = 1117
        Me.Label5.Text = "新しいパスワード"
        '
        'Grp_NewPassword
        '
        Me.Grp_NewPassword.Controls.Add(Me.Label4)
        Me.Grp_NewPassword.Controls.Add(Me.Label5)
        Me.Grp_NewPassword.Controls.Add(Me.txb_NewPassword2)
        Me.Grp_NewPassword.Controls.Add(Me.txb_NewPassword1)
        Me.Grp_NewPassword.Location = New System.Drawing.Point(36, 135)
        Me.Grp_NewPassword.Name = "Grp_NewPassword"
        Me.Grp_NewPassword.Size = New System.Drawing.Size(267, 72)
        Me.Grp_NewPassword.TabIndex = 1118
        Me.Grp_NewPassword.TabStop = False
        Me.Grp_NewPassword.Visible = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(86, 235)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(217, 20)
        Me.InfoMsg1.TabIndex = 1119
        Me.InfoMsg1.Text = "新しいパスワードに変更されました"
        '
        'Frm_Syslogin
        '
        Me.AcceptButton = Me.btn_Login
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(464, 271)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.Grp_NewPassword)
        Me.Controls.Add(Me.btn_changepsw)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txb_loginID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Login)
        Me.Controls.Add(Me.txb_Passwd)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(300, 200)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Syslogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "らくらくドキュメントサーチ"
        Me.Grp_NewPassword.ResumeLayout(False)
        Me.Grp_NewPassword.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txb_loginID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Login As System.Windows.Forms.Button
    Friend WithEvents txb_Passwd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ErrMsg1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_changepsw As System.Windows.Forms.Button
    Friend WithEvents txb_NewPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents txb_NewPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Grp_NewPassword As System.Windows.Forms.GroupBox
    Friend WithEvents InfoMsg1 As System.Windows.Forms.Label
End Class
