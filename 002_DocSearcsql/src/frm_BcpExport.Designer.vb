<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BcpExport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BcpExport))
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.btn_Exec0_m = New System.Windows.Forms.PictureBox()
        Me.btn_Exec0 = New System.Windows.Forms.PictureBox()
        Me.Err_Backupfilepath = New System.Windows.Forms.Label()
        Me.btn_Backupfilepath = New System.Windows.Forms.Button()
        Me.txb_Backupfilepath = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Info_Backupfilepath = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lb_SQLServerHostName = New System.Windows.Forms.Label()
        CType(Me.btn_Exec0_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(789, 364)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(205, 20)
        Me.InfoMsg1.TabIndex = 1181
        Me.InfoMsg1.Text = "99999件をエクスポートしました"
        '
        'btn_Exec0_m
        '
        Me.btn_Exec0_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec0_m.Image = CType(resources.GetObject("btn_Exec0_m.Image"), System.Drawing.Image)
        Me.btn_Exec0_m.Location = New System.Drawing.Point(887, 316)
        Me.btn_Exec0_m.Name = "btn_Exec0_m"
        Me.btn_Exec0_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec0_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec0_m.TabIndex = 1179
        Me.btn_Exec0_m.TabStop = False
        Me.btn_Exec0_m.Visible = False
        '
        'btn_Exec0
        '
        Me.btn_Exec0.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec0.Image = CType(resources.GetObject("btn_Exec0.Image"), System.Drawing.Image)
        Me.btn_Exec0.Location = New System.Drawing.Point(887, 316)
        Me.btn_Exec0.Name = "btn_Exec0"
        Me.btn_Exec0.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec0.TabIndex = 1180
        Me.btn_Exec0.TabStop = False
        '
        'Err_Backupfilepath
        '
        Me.Err_Backupfilepath.AutoSize = True
        Me.Err_Backupfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Err_Backupfilepath.ForeColor = System.Drawing.Color.Red
        Me.Err_Backupfilepath.Location = New System.Drawing.Point(133, 276)
        Me.Err_Backupfilepath.Name = "Err_Backupfilepath"
        Me.Err_Backupfilepath.Size = New System.Drawing.Size(131, 20)
        Me.Err_Backupfilepath.TabIndex = 1178
        Me.Err_Backupfilepath.Text = "Errt_Importfilepath"
        '
        'btn_Backupfilepath
        '
        Me.btn_Backupfilepath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_Backupfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Backupfilepath.ForeColor = System.Drawing.Color.White
        Me.btn_Backupfilepath.Location = New System.Drawing.Point(985, 245)
        Me.btn_Backupfilepath.Name = "btn_Backupfilepath"
        Me.btn_Backupfilepath.Size = New System.Drawing.Size(50, 30)
        Me.btn_Backupfilepath.TabIndex = 1177
        Me.btn_Backupfilepath.TabStop = False
        Me.btn_Backupfilepath.Text = "変更"
        Me.btn_Backupfilepath.UseVisualStyleBackColor = False
        '
        'txb_Backupfilepath
        '
        Me.txb_Backupfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Backupfilepath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_Backupfilepath.Location = New System.Drawing.Point(311, 246)
        Me.txb_Backupfilepath.Name = "txb_Backupfilepath"
        Me.txb_Backupfilepath.Size = New System.Drawing.Size(670, 27)
        Me.txb_Backupfilepath.TabIndex = 1174
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(88, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(220, 23)
        Me.Label17.TabIndex = 1175
        Me.Label17.Text = "出力するバックアップファイル"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(67, 220)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(511, 23)
        Me.Label19.TabIndex = 1173
        Me.Label19.Text = "■検索用データベースをテキスト形式のtsvファイルにエクスポートします"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(291, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(504, 41)
        Me.Label1.TabIndex = 1183
        Me.Label1.Text = "検索用データベースの高速バックアップ"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1185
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
        Me.btn_Rtn.TabIndex = 1184
        Me.btn_Rtn.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(290, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(501, 23)
        Me.Label2.TabIndex = 1187
        Me.Label2.Text = "現在の検索用データベースを、bcpコマンドで高速にエクスポートします"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(118, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(418, 23)
        Me.Label9.TabIndex = 1195
        Me.Label9.Text = "SQLサーバがインストールされているPCのみで実行できます"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(67, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 23)
        Me.Label3.TabIndex = 1194
        Me.Label3.Text = "■■　実行時の注意点　■■"
        '
        'Info_Backupfilepath
        '
        Me.Info_Backupfilepath.AutoSize = True
        Me.Info_Backupfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_Backupfilepath.ForeColor = System.Drawing.Color.Navy
        Me.Info_Backupfilepath.Location = New System.Drawing.Point(133, 296)
        Me.Info_Backupfilepath.Name = "Info_Backupfilepath"
        Me.Info_Backupfilepath.Size = New System.Drawing.Size(205, 20)
        Me.Info_Backupfilepath.TabIndex = 1196
        Me.Info_Backupfilepath.Text = "99999件をバックアップしました"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(802, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 23)
        Me.Label4.TabIndex = 1199
        Me.Label4.Text = "SQL Server ホスト名："
        '
        'lb_SQLServerHostName
        '
        Me.lb_SQLServerHostName.AutoSize = True
        Me.lb_SQLServerHostName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_SQLServerHostName.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SQLServerHostName.Location = New System.Drawing.Point(975, 27)
        Me.lb_SQLServerHostName.Name = "lb_SQLServerHostName"
        Me.lb_SQLServerHostName.Size = New System.Drawing.Size(128, 33)
        Me.lb_SQLServerHostName.TabIndex = 1198
        Me.lb_SQLServerHostName.Text = "XXXXXXXX"
        '
        'frm_BcpExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lb_SQLServerHostName)
        Me.Controls.Add(Me.Info_Backupfilepath)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_Exec0_m)
        Me.Controls.Add(Me.btn_Exec0)
        Me.Controls.Add(Me.Err_Backupfilepath)
        Me.Controls.Add(Me.btn_Backupfilepath)
        Me.Controls.Add(Me.txb_Backupfilepath)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "frm_BcpExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.btn_Exec0_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoMsg1 As System.Windows.Forms.Label
    Friend WithEvents btn_Exec0_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Exec0 As System.Windows.Forms.PictureBox
    Friend WithEvents Err_Backupfilepath As System.Windows.Forms.Label
    Friend WithEvents btn_Backupfilepath As System.Windows.Forms.Button
    Friend WithEvents txb_Backupfilepath As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Info_Backupfilepath As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lb_SQLServerHostName As System.Windows.Forms.Label
End Class
