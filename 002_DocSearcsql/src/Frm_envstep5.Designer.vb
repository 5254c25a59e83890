<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_envstep5
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_envstep5))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_msg1 = New System.Windows.Forms.Label()
        Me.txb_Scanfolder = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn_Scanfolder = New System.Windows.Forms.Button()
        Me.lb_msg2 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Returen = New System.Windows.Forms.Button()
        Me.lb_Complte = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btn_Set_m = New System.Windows.Forms.PictureBox()
        Me.btn_Set = New System.Windows.Forms.PictureBox()
        Me.Infomsg1 = New System.Windows.Forms.Label()
        Me.Infomsg2 = New System.Windows.Forms.Label()
        Me.btn_End_m = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_BackUpRootPath = New System.Windows.Forms.Button()
        Me.txb_BackUpRootPath = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txb_SQLServerHostName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.btn_Set_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Set, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_End_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(137, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 31)
        Me.Label1.TabIndex = 1040
        Me.Label1.Text = "動作環境の設定　ステップ５"
        '
        'lb_msg1
        '
        Me.lb_msg1.AutoSize = True
        Me.lb_msg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_msg1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lb_msg1.Location = New System.Drawing.Point(39, 168)
        Me.lb_msg1.Name = "lb_msg1"
        Me.lb_msg1.Size = New System.Drawing.Size(514, 20)
        Me.lb_msg1.TabIndex = 1088
        Me.lb_msg1.Text = "スキャナがScanSnapの場合は、スキャンボタン設定のイメージの保存先を指定します"
        '
        'txb_Scanfolder
        '
        Me.txb_Scanfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Scanfolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_Scanfolder.Location = New System.Drawing.Point(47, 136)
        Me.txb_Scanfolder.Name = "txb_Scanfolder"
        Me.txb_Scanfolder.Size = New System.Drawing.Size(456, 27)
        Me.txb_Scanfolder.TabIndex = 1087
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(43, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(196, 23)
        Me.Label7.TabIndex = 1086
        Me.Label7.Text = "Scanフォルダを指定します"
        '
        'btn_Scanfolder
        '
        Me.btn_Scanfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn_Scanfolder.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Scanfolder.ForeColor = System.Drawing.Color.White
        Me.btn_Scanfolder.Location = New System.Drawing.Point(505, 136)
        Me.btn_Scanfolder.Name = "btn_Scanfolder"
        Me.btn_Scanfolder.Size = New System.Drawing.Size(42, 28)
        Me.btn_Scanfolder.TabIndex = 1091
        Me.btn_Scanfolder.Text = "変更"
        Me.btn_Scanfolder.UseVisualStyleBackColor = False
        '
        'lb_msg2
        '
        Me.lb_msg2.AutoSize = True
        Me.lb_msg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_msg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lb_msg2.Location = New System.Drawing.Point(39, 188)
        Me.lb_msg2.Name = "lb_msg2"
        Me.lb_msg2.Size = New System.Drawing.Size(508, 20)
        Me.lb_msg2.TabIndex = 1092
        Me.lb_msg2.Text = "スキャナがScanSnap以外では、スキャンしたpdfが格納されるフォルダを指定します"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.BackColor = System.Drawing.Color.Transparent
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(61, 420)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(209, 20)
        Me.ErrMsg1.TabIndex = 1094
        Me.ErrMsg1.Text = "Scanフォルダが存在していません"
        '
        'btn_Returen
        '
        Me.btn_Returen.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn_Returen.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Returen.ForeColor = System.Drawing.Color.White
        Me.btn_Returen.Location = New System.Drawing.Point(361, 416)
        Me.btn_Returen.Name = "btn_Returen"
        Me.btn_Returen.Size = New System.Drawing.Size(60, 28)
        Me.btn_Returen.TabIndex = 1095
        Me.btn_Returen.Text = "<戻る"
        Me.btn_Returen.UseVisualStyleBackColor = False
        '
        'lb_Complte
        '
        Me.lb_Complte.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lb_Complte.ForeColor = System.Drawing.Color.White
        Me.lb_Complte.Location = New System.Drawing.Point(449, 4)
        Me.lb_Complte.Name = "lb_Complte"
        Me.lb_Complte.Size = New System.Drawing.Size(74, 20)
        Me.lb_Complte.TabIndex = 1110
        Me.lb_Complte.Text = "ステップ５"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label12.Location = New System.Drawing.Point(348, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 20)
        Me.Label12.TabIndex = 1109
        Me.Label12.Text = "ステップ４"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label11.Location = New System.Drawing.Point(247, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 20)
        Me.Label11.TabIndex = 1108
        Me.Label11.Text = "ステップ３"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label10.Location = New System.Drawing.Point(146, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 20)
        Me.Label10.TabIndex = 1107
        Me.Label10.Text = "ステップ２"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label2.Location = New System.Drawing.Point(45, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 1106
        Me.Label2.Text = "ステップ１"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(424, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 20)
        Me.Label4.TabIndex = 1105
        Me.Label4.Text = "→"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(323, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 20)
        Me.Label5.TabIndex = 1104
        Me.Label5.Text = "→"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(222, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 20)
        Me.Label3.TabIndex = 1103
        Me.Label3.Text = "→"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(121, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 20)
        Me.Label14.TabIndex = 1102
        Me.Label14.Text = "→"
        '
        'btn_Set_m
        '
        Me.btn_Set_m.Image = CType(resources.GetObject("btn_Set_m.Image"), System.Drawing.Image)
        Me.btn_Set_m.Location = New System.Drawing.Point(463, 407)
        Me.btn_Set_m.Name = "btn_Set_m"
        Me.btn_Set_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set_m.TabIndex = 1111
        Me.btn_Set_m.TabStop = False
        Me.btn_Set_m.Visible = False
        '
        'btn_Set
        '
        Me.btn_Set.Image = CType(resources.GetObject("btn_Set.Image"), System.Drawing.Image)
        Me.btn_Set.Location = New System.Drawing.Point(463, 407)
        Me.btn_Set.Name = "btn_Set"
        Me.btn_Set.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set.TabIndex = 1112
        Me.btn_Set.TabStop = False
        '
        'Infomsg1
        '
        Me.Infomsg1.AutoSize = True
        Me.Infomsg1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Infomsg1.ForeColor = System.Drawing.Color.Navy
        Me.Infomsg1.Location = New System.Drawing.Point(60, 355)
        Me.Infomsg1.Name = "Infomsg1"
        Me.Infomsg1.Size = New System.Drawing.Size(394, 24)
        Me.Infomsg1.TabIndex = 1114
        Me.Infomsg1.Text = "上記を指定後、「設定内容を保存」をクリックします"
        '
        'Infomsg2
        '
        Me.Infomsg2.AutoSize = True
        Me.Infomsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Infomsg2.ForeColor = System.Drawing.Color.Navy
        Me.Infomsg2.Location = New System.Drawing.Point(43, 379)
        Me.Infomsg2.Name = "Infomsg2"
        Me.Infomsg2.Size = New System.Drawing.Size(503, 20)
        Me.Infomsg2.TabIndex = 1115
        Me.Infomsg2.Text = "製品版としてご利用される場合は、環境設定からライセンス情報を入力してください"
        '
        'btn_End_m
        '
        Me.btn_End_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_End_m.Image = CType(resources.GetObject("btn_End_m.Image"), System.Drawing.Image)
        Me.btn_End_m.Location = New System.Drawing.Point(475, 48)
        Me.btn_End_m.Name = "btn_End_m"
        Me.btn_End_m.Size = New System.Drawing.Size(65, 65)
        Me.btn_End_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_End_m.TabIndex = 1116
        Me.btn_End_m.TabStop = False
        Me.btn_End_m.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1117
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(45, 293)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(162, 23)
        Me.Label6.TabIndex = 1118
        Me.Label6.Text = "SQLServerのホスト名"
        '
        'btn_BackUpRootPath
        '
        Me.btn_BackUpRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.btn_BackUpRootPath.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BackUpRootPath.ForeColor = System.Drawing.Color.White
        Me.btn_BackUpRootPath.Location = New System.Drawing.Point(501, 245)
        Me.btn_BackUpRootPath.Name = "btn_BackUpRootPath"
        Me.btn_BackUpRootPath.Size = New System.Drawing.Size(42, 28)
        Me.btn_BackUpRootPath.TabIndex = 1123
        Me.btn_BackUpRootPath.Text = "変更"
        Me.btn_BackUpRootPath.UseVisualStyleBackColor = False
        '
        'txb_BackUpRootPath
        '
        Me.txb_BackUpRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_BackUpRootPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_BackUpRootPath.Location = New System.Drawing.Point(43, 245)
        Me.txb_BackUpRootPath.Name = "txb_BackUpRootPath"
        Me.txb_BackUpRootPath.Size = New System.Drawing.Size(456, 27)
        Me.txb_BackUpRootPath.TabIndex = 1122
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(39, 223)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(205, 23)
        Me.Label8.TabIndex = 1121
        Me.Label8.Text = "バックアップ先を指定します"
        '
        'txb_SQLServerHostName
        '
        Me.txb_SQLServerHostName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_SQLServerHostName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_SQLServerHostName.Location = New System.Drawing.Point(213, 292)
        Me.txb_SQLServerHostName.Name = "txb_SQLServerHostName"
        Me.txb_SQLServerHostName.Size = New System.Drawing.Size(106, 27)
        Me.txb_SQLServerHostName.TabIndex = 1124
        Me.txb_SQLServerHostName.Text = "localhost"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(45, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(499, 20)
        Me.Label9.TabIndex = 1125
        Me.Label9.Text = "複数のPCで運用する場合は、SQL Serverをインストールしたホスト名を指定します"
        '
        'Frm_envstep5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 481)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txb_SQLServerHostName)
        Me.Controls.Add(Me.btn_BackUpRootPath)
        Me.Controls.Add(Me.txb_BackUpRootPath)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_End_m)
        Me.Controls.Add(Me.Infomsg2)
        Me.Controls.Add(Me.Infomsg1)
        Me.Controls.Add(Me.btn_Set_m)
        Me.Controls.Add(Me.btn_Set)
        Me.Controls.Add(Me.lb_Complte)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.btn_Returen)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.lb_msg2)
        Me.Controls.Add(Me.btn_Scanfolder)
        Me.Controls.Add(Me.lb_msg1)
        Me.Controls.Add(Me.txb_Scanfolder)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Frm_envstep5"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "動作環境セットアップ５"
        CType(Me.btn_Set_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Set, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_End_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lb_msg1 As Label
    Friend WithEvents txb_Scanfolder As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btn_Scanfolder As Button
    Friend WithEvents lb_msg2 As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_Returen As Button
    Friend WithEvents lb_Complte As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents btn_Set_m As PictureBox
    Friend WithEvents btn_Set As PictureBox
    Friend WithEvents Infomsg1 As Label
    Friend WithEvents Infomsg2 As Label
    Friend WithEvents btn_End_m As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btn_BackUpRootPath As Button
    Friend WithEvents txb_BackUpRootPath As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txb_SQLServerHostName As TextBox
    Friend WithEvents Label9 As Label
End Class
