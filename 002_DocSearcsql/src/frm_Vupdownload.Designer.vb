<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_VupDownLoad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_VupDownLoad))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lb_InfoMsg1 = New System.Windows.Forms.Label()
        Me.lb_InfoMsg2 = New System.Windows.Forms.Label()
        Me.btn_no = New System.Windows.Forms.Button()
        Me.btn_yes = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_dspno = New System.Windows.Forms.Button()
        Me.btn_dspyes = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(59, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 24)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "らくらくドキュメントサーチの新しい版数があります"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(90, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 24)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "最新版をダウンロードしますか？"
        '
        'lb_InfoMsg1
        '
        Me.lb_InfoMsg1.AutoSize = True
        Me.lb_InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_InfoMsg1.ForeColor = System.Drawing.Color.DarkGreen
        Me.lb_InfoMsg1.Location = New System.Drawing.Point(152, 86)
        Me.lb_InfoMsg1.Name = "lb_InfoMsg1"
        Me.lb_InfoMsg1.Size = New System.Drawing.Size(128, 18)
        Me.lb_InfoMsg1.TabIndex = 130
        Me.lb_InfoMsg1.Text = "「はい」を応答すると"
        '
        'lb_InfoMsg2
        '
        Me.lb_InfoMsg2.AutoSize = True
        Me.lb_InfoMsg2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_InfoMsg2.ForeColor = System.Drawing.Color.DarkGreen
        Me.lb_InfoMsg2.Location = New System.Drawing.Point(49, 105)
        Me.lb_InfoMsg2.Name = "lb_InfoMsg2"
        Me.lb_InfoMsg2.Size = New System.Drawing.Size(344, 18)
        Me.lb_InfoMsg2.TabIndex = 131
        Me.lb_InfoMsg2.Text = "最新版ダウンロードサイトを起動後、本プログラム終了します"
        '
        'btn_no
        '
        Me.btn_no.Location = New System.Drawing.Point(239, 133)
        Me.btn_no.Name = "btn_no"
        Me.btn_no.Size = New System.Drawing.Size(84, 30)
        Me.btn_no.TabIndex = 133
        Me.btn_no.Text = "いいえ"
        Me.btn_no.UseVisualStyleBackColor = True
        '
        'btn_yes
        '
        Me.btn_yes.Location = New System.Drawing.Point(106, 133)
        Me.btn_yes.Name = "btn_yes"
        Me.btn_yes.Size = New System.Drawing.Size(84, 30)
        Me.btn_yes.TabIndex = 132
        Me.btn_yes.Text = "はい"
        Me.btn_yes.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightBlue
        Me.Panel1.Controls.Add(Me.btn_dspno)
        Me.Panel1.Controls.Add(Me.btn_dspyes)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(0, 180)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 80)
        Me.Panel1.TabIndex = 134
        '
        'btn_dspno
        '
        Me.btn_dspno.Enabled = False
        Me.btn_dspno.Location = New System.Drawing.Point(239, 37)
        Me.btn_dspno.Name = "btn_dspno"
        Me.btn_dspno.Size = New System.Drawing.Size(84, 30)
        Me.btn_dspno.TabIndex = 130
        Me.btn_dspno.Text = "いいえ"
        Me.btn_dspno.UseVisualStyleBackColor = True
        '
        'btn_dspyes
        '
        Me.btn_dspyes.Enabled = False
        Me.btn_dspyes.Location = New System.Drawing.Point(106, 39)
        Me.btn_dspyes.Name = "btn_dspyes"
        Me.btn_dspyes.Size = New System.Drawing.Size(84, 30)
        Me.btn_dspyes.TabIndex = 129
        Me.btn_dspyes.Text = "はい"
        Me.btn_dspyes.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.LightBlue
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(105, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(230, 20)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "今後もこのメッセージを表示しますか"
        '
        'Frm_VupDownLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_no)
        Me.Controls.Add(Me.btn_yes)
        Me.Controls.Add(Me.lb_InfoMsg2)
        Me.Controls.Add(Me.lb_InfoMsg1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Frm_VupDownLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョンアップ版ダウンロード確認"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lb_InfoMsg1 As Label
    Friend WithEvents lb_InfoMsg2 As Label
    Friend WithEvents btn_no As Button
    Friend WithEvents btn_yes As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents btn_dspyes As Button
    Friend WithEvents btn_dspno As Button
End Class
