<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BcpImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BcpImport))
        Me.Info_ImportEx = New System.Windows.Forms.Label()
        Me.Info_Import = New System.Windows.Forms.Label()
        Me.btn_Exec5_m = New System.Windows.Forms.PictureBox()
        Me.btn_Exec5 = New System.Windows.Forms.PictureBox()
        Me.Errt_Importfilepath = New System.Windows.Forms.Label()
        Me.btn_Importfilepath = New System.Windows.Forms.Button()
        Me.txb_Importfilepath = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lb_SQLServerHostName = New System.Windows.Forms.Label()
        CType(Me.btn_Exec5_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Info_ImportEx
        '
        Me.Info_ImportEx.AutoSize = True
        Me.Info_ImportEx.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_ImportEx.ForeColor = System.Drawing.Color.Navy
        Me.Info_ImportEx.Location = New System.Drawing.Point(276, 385)
        Me.Info_ImportEx.Name = "Info_ImportEx"
        Me.Info_ImportEx.Size = New System.Drawing.Size(100, 20)
        Me.Info_ImportEx.TabIndex = 1182
        Me.Info_ImportEx.Text = "Info_ImportEx"
        '
        'Info_Import
        '
        Me.Info_Import.AutoSize = True
        Me.Info_Import.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Info_Import.ForeColor = System.Drawing.Color.Navy
        Me.Info_Import.Location = New System.Drawing.Point(758, 456)
        Me.Info_Import.Name = "Info_Import"
        Me.Info_Import.Size = New System.Drawing.Size(192, 20)
        Me.Info_Import.TabIndex = 1181
        Me.Info_Import.Text = "99999件をインポートしました"
        '
        'btn_Exec5_m
        '
        Me.btn_Exec5_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec5_m.Image = CType(resources.GetObject("btn_Exec5_m.Image"), System.Drawing.Image)
        Me.btn_Exec5_m.Location = New System.Drawing.Point(856, 408)
        Me.btn_Exec5_m.Name = "btn_Exec5_m"
        Me.btn_Exec5_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec5_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec5_m.TabIndex = 1179
        Me.btn_Exec5_m.TabStop = False
        Me.btn_Exec5_m.Visible = False
        '
        'btn_Exec5
        '
        Me.btn_Exec5.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec5.Image = CType(resources.GetObject("btn_Exec5.Image"), System.Drawing.Image)
        Me.btn_Exec5.Location = New System.Drawing.Point(856, 408)
        Me.btn_Exec5.Name = "btn_Exec5"
        Me.btn_Exec5.Size = New System.Drawing.Size(94, 45)
        Me.btn_Exec5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec5.TabIndex = 1180
        Me.btn_Exec5.TabStop = False
        '
        'Errt_Importfilepath
        '
        Me.Errt_Importfilepath.AutoSize = True
        Me.Errt_Importfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Errt_Importfilepath.ForeColor = System.Drawing.Color.Red
        Me.Errt_Importfilepath.Location = New System.Drawing.Point(276, 365)
        Me.Errt_Importfilepath.Name = "Errt_Importfilepath"
        Me.Errt_Importfilepath.Size = New System.Drawing.Size(131, 20)
        Me.Errt_Importfilepath.TabIndex = 1178
        Me.Errt_Importfilepath.Text = "Errt_Importfilepath"
        '
        'btn_Importfilepath
        '
        Me.btn_Importfilepath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_Importfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Importfilepath.ForeColor = System.Drawing.Color.White
        Me.btn_Importfilepath.Location = New System.Drawing.Point(956, 334)
        Me.btn_Importfilepath.Name = "btn_Importfilepath"
        Me.btn_Importfilepath.Size = New System.Drawing.Size(50, 30)
        Me.btn_Importfilepath.TabIndex = 1177
        Me.btn_Importfilepath.TabStop = False
        Me.btn_Importfilepath.Text = "変更"
        Me.btn_Importfilepath.UseVisualStyleBackColor = False
        '
        'txb_Importfilepath
        '
        Me.txb_Importfilepath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Importfilepath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_Importfilepath.Location = New System.Drawing.Point(280, 335)
        Me.txb_Importfilepath.Name = "txb_Importfilepath"
        Me.txb_Importfilepath.Size = New System.Drawing.Size(670, 27)
        Me.txb_Importfilepath.TabIndex = 1174
        Me.txb_Importfilepath.Text = "\\10.19.10.21\disk1\地籍簿ファイリング\Data\検索用データBackup_20210915.tsv"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(88, 337)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(190, 23)
        Me.Label17.TabIndex = 1175
        Me.Label17.Text = "バックアップしたファイル"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(67, 309)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(595, 23)
        Me.Label19.TabIndex = 1173
        Me.Label19.Text = "■検索用データベースをエクスポートしたバックアップファイルからインポートします"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(291, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(477, 41)
        Me.Label1.TabIndex = 1183
        Me.Label1.Text = "検索用データベースの高速インポート"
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
        Me.Label2.Location = New System.Drawing.Point(155, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(807, 23)
        Me.Label2.TabIndex = 1186
        Me.Label2.Text = "現在の検索用データベースを全件削除後、事前にエクスポートされたtsvファイルからbcpコマンドでインポー" &
    "トします"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(67, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 23)
        Me.Label3.TabIndex = 1187
        Me.Label3.Text = "■■　実行時の注意点　■■"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(118, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(751, 23)
        Me.Label4.TabIndex = 1188
        Me.Label4.Text = "実行にあたっては、事前に検索用データベースをエクスポートされたtsvファイルが存在している事が前提です"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(118, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(445, 23)
        Me.Label5.TabIndex = 1189
        Me.Label5.Text = "現在の検索用データベースは、全件削除後にインポートされます"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(118, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(820, 23)
        Me.Label6.TabIndex = 1190
        Me.Label6.Text = "検索用データベースに問題が発生した場合などに、バックアップされているファイルから元に戻す場合などに行な" &
    "います"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(118, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(235, 23)
        Me.Label7.TabIndex = 1191
        Me.Label7.Text = "登録済文書には影響を与えません"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(118, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(418, 23)
        Me.Label9.TabIndex = 1193
        Me.Label9.Text = "SQLサーバがインストールされているPCのみで実行できます"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(802, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(172, 23)
        Me.Label10.TabIndex = 1201
        Me.Label10.Text = "SQL Server ホスト名："
        '
        'lb_SQLServerHostName
        '
        Me.lb_SQLServerHostName.AutoSize = True
        Me.lb_SQLServerHostName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_SQLServerHostName.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SQLServerHostName.Location = New System.Drawing.Point(975, 27)
        Me.lb_SQLServerHostName.Name = "lb_SQLServerHostName"
        Me.lb_SQLServerHostName.Size = New System.Drawing.Size(128, 33)
        Me.lb_SQLServerHostName.TabIndex = 1200
        Me.lb_SQLServerHostName.Text = "XXXXXXXX"
        '
        'frm_BcpImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lb_SQLServerHostName)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Info_ImportEx)
        Me.Controls.Add(Me.Info_Import)
        Me.Controls.Add(Me.btn_Exec5_m)
        Me.Controls.Add(Me.btn_Exec5)
        Me.Controls.Add(Me.Errt_Importfilepath)
        Me.Controls.Add(Me.btn_Importfilepath)
        Me.Controls.Add(Me.txb_Importfilepath)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "frm_BcpImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "高速インポート"
        CType(Me.btn_Exec5_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Info_ImportEx As Label
    Friend WithEvents Info_Import As Label
    Friend WithEvents btn_Exec5_m As PictureBox
    Friend WithEvents btn_Exec5 As PictureBox
    Friend WithEvents Errt_Importfilepath As Label
    Friend WithEvents btn_Importfilepath As Button
    Friend WithEvents txb_Importfilepath As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lb_SQLServerHostName As Label
End Class
