<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DocKindRename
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DocKindRename))
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txb_NewDocKind = New System.Windows.Forms.TextBox()
        Me.lb_CurrentDocKindName = New System.Windows.Forms.Label()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_Cansel = New System.Windows.Forms.Button()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(49, 23)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(130, 23)
        Me.Label43.TabIndex = 612
        Me.Label43.Text = "現在の文書の種類"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 58)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 23)
        Me.Label1.TabIndex = 613
        Me.Label1.Text = "変更後の文書の種類"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_NewDocKind
        '
        Me.txb_NewDocKind.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_NewDocKind.Location = New System.Drawing.Point(187, 55)
        Me.txb_NewDocKind.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txb_NewDocKind.Name = "txb_NewDocKind"
        Me.txb_NewDocKind.Size = New System.Drawing.Size(132, 27)
        Me.txb_NewDocKind.TabIndex = 614
        Me.txb_NewDocKind.Text = "ＸＸＸＸＸＸＸＸ"
        '
        'lb_CurrentDocKindName
        '
        Me.lb_CurrentDocKindName.AutoSize = True
        Me.lb_CurrentDocKindName.Location = New System.Drawing.Point(187, 23)
        Me.lb_CurrentDocKindName.Name = "lb_CurrentDocKindName"
        Me.lb_CurrentDocKindName.Size = New System.Drawing.Size(113, 20)
        Me.lb_CurrentDocKindName.TabIndex = 615
        Me.lb_CurrentDocKindName.Text = "ＸＸＸＸＸＸＸＸ"
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(129, 94)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1133
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(129, 94)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 1134
        Me.btn_exec.TabStop = False
        '
        'btn_Cansel
        '
        Me.btn_Cansel.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_Cansel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cansel.ForeColor = System.Drawing.Color.White
        Me.btn_Cansel.Location = New System.Drawing.Point(266, 100)
        Me.btn_Cansel.Name = "btn_Cansel"
        Me.btn_Cansel.Size = New System.Drawing.Size(89, 30)
        Me.btn_Cansel.TabIndex = 1135
        Me.btn_Cansel.TabStop = False
        Me.btn_Cansel.Text = "キャンセル"
        Me.btn_Cansel.UseVisualStyleBackColor = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(82, 148)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(204, 20)
        Me.InfoMsg1.TabIndex = 1176
        Me.InfoMsg1.Text = "文書の種類の名前を変更しました"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(82, 148)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 1177
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(129, 94)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1180
        Me.btn_exec_e.TabStop = False
        '
        'frm_DocKindRename
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(385, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_Cansel)
        Me.Controls.Add(Me.lb_CurrentDocKindName)
        Me.Controls.Add(Me.txb_NewDocKind)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label43)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(394, 62)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_DocKindRename"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "文書の種類名称変更"
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label43 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txb_NewDocKind As TextBox
    Friend WithEvents lb_CurrentDocKindName As Label
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_Cansel As Button
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_exec_e As PictureBox
End Class
