<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DocKindSEQChange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DocKindSEQChange))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbx_ItemList = New System.Windows.Forms.ListBox()
        Me.btn_Up = New System.Windows.Forms.Button()
        Me.btn_Down = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.btn_SaveDocKind_m = New System.Windows.Forms.PictureBox()
        Me.btn_SaveDocKind = New System.Windows.Forms.PictureBox()
        Me.btn_Cansel = New System.Windows.Forms.Button()
        CType(Me.btn_SaveDocKind_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SaveDocKind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(46, 28)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(221, 28)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "文書の種類表示順序変更"
        '
        'lbx_ItemList
        '
        Me.lbx_ItemList.FormattingEnabled = True
        Me.lbx_ItemList.ItemHeight = 20
        Me.lbx_ItemList.Location = New System.Drawing.Point(44, 69)
        Me.lbx_ItemList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lbx_ItemList.Name = "lbx_ItemList"
        Me.lbx_ItemList.Size = New System.Drawing.Size(200, 284)
        Me.lbx_ItemList.TabIndex = 18
        '
        'btn_Up
        '
        Me.btn_Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_Up.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Up.ForeColor = System.Drawing.Color.White
        Me.btn_Up.Location = New System.Drawing.Point(252, 115)
        Me.btn_Up.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Up.Name = "btn_Up"
        Me.btn_Up.Size = New System.Drawing.Size(32, 40)
        Me.btn_Up.TabIndex = 1171
        Me.btn_Up.Text = "↑"
        Me.btn_Up.UseVisualStyleBackColor = False
        '
        'btn_Down
        '
        Me.btn_Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_Down.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Down.ForeColor = System.Drawing.Color.White
        Me.btn_Down.Location = New System.Drawing.Point(252, 165)
        Me.btn_Down.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Down.Name = "btn_Down"
        Me.btn_Down.Size = New System.Drawing.Size(32, 40)
        Me.btn_Down.TabIndex = 1172
        Me.btn_Down.Text = "↓"
        Me.btn_Down.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(292, 126)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 20)
        Me.Label1.TabIndex = 1173
        Me.Label1.Text = "１つ上に移動"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(292, 176)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 20)
        Me.Label2.TabIndex = 1174
        Me.Label2.Text = "１つ下に移動"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(253, 228)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(126, 20)
        Me.InfoMsg1.TabIndex = 1175
        Me.InfoMsg1.Text = "キャンセルしました"
        '
        'btn_SaveDocKind_m
        '
        Me.btn_SaveDocKind_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_SaveDocKind_m.Image = CType(resources.GetObject("btn_SaveDocKind_m.Image"), System.Drawing.Image)
        Me.btn_SaveDocKind_m.Location = New System.Drawing.Point(268, 287)
        Me.btn_SaveDocKind_m.Name = "btn_SaveDocKind_m"
        Me.btn_SaveDocKind_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_SaveDocKind_m.TabIndex = 1176
        Me.btn_SaveDocKind_m.TabStop = False
        Me.btn_SaveDocKind_m.Visible = False
        '
        'btn_SaveDocKind
        '
        Me.btn_SaveDocKind.BackColor = System.Drawing.Color.Transparent
        Me.btn_SaveDocKind.Image = CType(resources.GetObject("btn_SaveDocKind.Image"), System.Drawing.Image)
        Me.btn_SaveDocKind.Location = New System.Drawing.Point(268, 287)
        Me.btn_SaveDocKind.Name = "btn_SaveDocKind"
        Me.btn_SaveDocKind.Size = New System.Drawing.Size(96, 48)
        Me.btn_SaveDocKind.TabIndex = 1177
        Me.btn_SaveDocKind.TabStop = False
        '
        'btn_Cansel
        '
        Me.btn_Cansel.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_Cansel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cansel.ForeColor = System.Drawing.Color.White
        Me.btn_Cansel.Location = New System.Drawing.Point(290, 27)
        Me.btn_Cansel.Name = "btn_Cansel"
        Me.btn_Cansel.Size = New System.Drawing.Size(89, 30)
        Me.btn_Cansel.TabIndex = 1179
        Me.btn_Cansel.TabStop = False
        Me.btn_Cansel.Text = "キャンセル"
        Me.btn_Cansel.UseVisualStyleBackColor = False
        '
        'frm_DocKindSEQChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(404, 381)
        Me.Controls.Add(Me.btn_Cansel)
        Me.Controls.Add(Me.btn_SaveDocKind_m)
        Me.Controls.Add(Me.btn_SaveDocKind)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Down)
        Me.Controls.Add(Me.btn_Up)
        Me.Controls.Add(Me.lbx_ItemList)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(394, 62)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_DocKindSEQChange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "リスト表示順序変更"
        CType(Me.btn_SaveDocKind_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SaveDocKind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents lbx_ItemList As ListBox
    Friend WithEvents btn_Up As Button
    Friend WithEvents btn_Down As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents btn_SaveDocKind_m As PictureBox
    Friend WithEvents btn_SaveDocKind As PictureBox
    Friend WithEvents btn_Cansel As Button
End Class
