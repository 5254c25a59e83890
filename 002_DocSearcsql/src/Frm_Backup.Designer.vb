<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Backup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Backup))
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LB_LogFolder_Path = New System.Windows.Forms.Label()
        Me.LB_EnvFolder_Path = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.LB_Result = New System.Windows.Forms.Label()
        Me.LB_BackupDate = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LB_DocCount = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lb_DBFolder_Path = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lb_DataFolder_Path = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LB_StoragePath = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LB_StorageSize = New System.Windows.Forms.TextBox()
        Me.lb_DatafolderSize = New System.Windows.Forms.TextBox()
        Me.lb_DBIFolderSize = New System.Windows.Forms.TextBox()
        Me.LB_EnvFolderSize = New System.Windows.Forms.TextBox()
        Me.LB_LogFolderSize = New System.Windows.Forms.TextBox()
        Me.LB_TotalSize = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lb_backupfile = New System.Windows.Forms.Label()
        Me.lb_BackUpRootPath = New System.Windows.Forms.Label()
        Me.chk_ShutDown = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(175, 406)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(205, 23)
        Me.Label18.TabIndex = 128
        Me.Label18.Text = "バックアップ先のルートパス"
        '
        'LB_LogFolder_Path
        '
        Me.LB_LogFolder_Path.AutoSize = True
        Me.LB_LogFolder_Path.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_LogFolder_Path.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_LogFolder_Path.Location = New System.Drawing.Point(310, 303)
        Me.LB_LogFolder_Path.Name = "LB_LogFolder_Path"
        Me.LB_LogFolder_Path.Size = New System.Drawing.Size(272, 24)
        Me.LB_LogFolder_Path.TabIndex = 124
        Me.LB_LogFolder_Path.Text = "\\Server\Fenvibex\DocSearch\\Log"
        '
        'LB_EnvFolder_Path
        '
        Me.LB_EnvFolder_Path.AutoSize = True
        Me.LB_EnvFolder_Path.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_EnvFolder_Path.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_EnvFolder_Path.Location = New System.Drawing.Point(310, 273)
        Me.LB_EnvFolder_Path.Name = "LB_EnvFolder_Path"
        Me.LB_EnvFolder_Path.Size = New System.Drawing.Size(262, 24)
        Me.LB_EnvFolder_Path.TabIndex = 123
        Me.LB_EnvFolder_Path.Text = "\\Server\Fenvibex\DocSearch\Env"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(136, 303)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(170, 24)
        Me.Label17.TabIndex = 122
        Me.Label17.Text = "操作履歴格納フォルダ"
        '
        'LB_Result
        '
        Me.LB_Result.AutoSize = True
        Me.LB_Result.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_Result.ForeColor = System.Drawing.Color.Red
        Me.LB_Result.Location = New System.Drawing.Point(545, 96)
        Me.LB_Result.Name = "LB_Result"
        Me.LB_Result.Size = New System.Drawing.Size(72, 20)
        Me.LB_Result.TabIndex = 120
        Me.LB_Result.Text = "LB_Result"
        '
        'LB_BackupDate
        '
        Me.LB_BackupDate.AutoSize = True
        Me.LB_BackupDate.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BackupDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BackupDate.Location = New System.Drawing.Point(328, 97)
        Me.LB_BackupDate.Name = "LB_BackupDate"
        Me.LB_BackupDate.Size = New System.Drawing.Size(111, 20)
        Me.LB_BackupDate.TabIndex = 119
        Me.LB_BackupDate.Text = "LB_BackupDate"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(132, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(190, 23)
        Me.Label15.TabIndex = 118
        Me.Label15.Text = "前回バックアップした日時"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Silver
        Me.PictureBox2.Location = New System.Drawing.Point(72, 121)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(840, 1)
        Me.PictureBox2.TabIndex = 117
        Me.PictureBox2.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(151, 542)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(67, 20)
        Me.InfoMsg1.TabIndex = 116
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(229, 434)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(60, 20)
        Me.ErrMsg1.TabIndex = 115
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(148, 565)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(500, 10)
        Me.ProgressBar1.TabIndex = 114
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(172, 458)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(404, 18)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "バックアップ先に合計サイズ以上の空きがあることを確認してください。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(908, 358)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label11.Size = New System.Drawing.Size(34, 24)
        Me.Label11.TabIndex = 111
        Me.Label11.Text = "MB"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(681, 357)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 24)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "合計サイズ"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(72, 346)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(840, 1)
        Me.PictureBox1.TabIndex = 108
        Me.PictureBox1.TabStop = False
        '
        'LB_DocCount
        '
        Me.LB_DocCount.AutoSize = True
        Me.LB_DocCount.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_DocCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_DocCount.Location = New System.Drawing.Point(331, 179)
        Me.LB_DocCount.Name = "LB_DocCount"
        Me.LB_DocCount.Size = New System.Drawing.Size(60, 24)
        Me.LB_DocCount.TabIndex = 107
        Me.LB_DocCount.Text = "99999"
        Me.LB_DocCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(385, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 24)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "個"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(134, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 24)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "登録済文書の総個数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(811, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 24)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "サイズ (MB)"
        '
        'lb_DBFolder_Path
        '
        Me.lb_DBFolder_Path.AutoSize = True
        Me.lb_DBFolder_Path.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DBFolder_Path.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_DBFolder_Path.Location = New System.Drawing.Point(310, 213)
        Me.lb_DBFolder_Path.Name = "lb_DBFolder_Path"
        Me.lb_DBFolder_Path.Size = New System.Drawing.Size(217, 24)
        Me.lb_DBFolder_Path.TabIndex = 100
        Me.lb_DBFolder_Path.Text = "E:\Backup\backupDD\DB"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(268, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 24)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "退避元のフルパス"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(260, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 41)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "バックアップ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(128, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 24)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "バックアップ対象"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(119, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 24)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "まるごとバックアップ先"
        '
        'lb_DataFolder_Path
        '
        Me.lb_DataFolder_Path.AutoSize = True
        Me.lb_DataFolder_Path.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DataFolder_Path.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_DataFolder_Path.Location = New System.Drawing.Point(310, 243)
        Me.lb_DataFolder_Path.MaximumSize = New System.Drawing.Size(400, 0)
        Me.lb_DataFolder_Path.Name = "lb_DataFolder_Path"
        Me.lb_DataFolder_Path.Size = New System.Drawing.Size(269, 24)
        Me.lb_DataFolder_Path.TabIndex = 95
        Me.lb_DataFolder_Path.Text = "\\Server\Fenvibex\DocSearch\Data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(182, 243)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 24)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "データフォルダ"
        '
        'LB_StoragePath
        '
        Me.LB_StoragePath.AutoSize = True
        Me.LB_StoragePath.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_StoragePath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_StoragePath.Location = New System.Drawing.Point(310, 157)
        Me.LB_StoragePath.MaximumSize = New System.Drawing.Size(500, 0)
        Me.LB_StoragePath.Name = "LB_StoragePath"
        Me.LB_StoragePath.Size = New System.Drawing.Size(350, 24)
        Me.LB_StoragePath.TabIndex = 93
        Me.LB_StoragePath.Text = "\\Server\Fenvibex\DocSearch\DocumentRoot"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(148, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 24)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "文書格納フォルダ"
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(708, 477)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 129
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(708, 477)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 130
        Me.btn_exec.TabStop = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(708, 477)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 131
        Me.btn_exec_e.TabStop = False
        Me.btn_exec_e.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(914, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 132
        Me.btn_Rtn.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(914, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 133
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(136, 273)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 24)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "動作環境格納フォルダ"
        '
        'LB_StorageSize
        '
        Me.LB_StorageSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.LB_StorageSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_StorageSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_StorageSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_StorageSize.Location = New System.Drawing.Point(790, 157)
        Me.LB_StorageSize.Name = "LB_StorageSize"
        Me.LB_StorageSize.ReadOnly = True
        Me.LB_StorageSize.Size = New System.Drawing.Size(100, 24)
        Me.LB_StorageSize.TabIndex = 568
        Me.LB_StorageSize.TabStop = False
        Me.LB_StorageSize.Text = "9916.05"
        Me.LB_StorageSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_DatafolderSize
        '
        Me.lb_DatafolderSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lb_DatafolderSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_DatafolderSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DatafolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_DatafolderSize.Location = New System.Drawing.Point(790, 243)
        Me.lb_DatafolderSize.Name = "lb_DatafolderSize"
        Me.lb_DatafolderSize.ReadOnly = True
        Me.lb_DatafolderSize.Size = New System.Drawing.Size(100, 24)
        Me.lb_DatafolderSize.TabIndex = 569
        Me.lb_DatafolderSize.TabStop = False
        Me.lb_DatafolderSize.Text = "9916.05"
        Me.lb_DatafolderSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_DBIFolderSize
        '
        Me.lb_DBIFolderSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lb_DBIFolderSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_DBIFolderSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DBIFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_DBIFolderSize.Location = New System.Drawing.Point(790, 213)
        Me.lb_DBIFolderSize.Name = "lb_DBIFolderSize"
        Me.lb_DBIFolderSize.ReadOnly = True
        Me.lb_DBIFolderSize.Size = New System.Drawing.Size(100, 24)
        Me.lb_DBIFolderSize.TabIndex = 570
        Me.lb_DBIFolderSize.TabStop = False
        Me.lb_DBIFolderSize.Text = "9916.05"
        Me.lb_DBIFolderSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LB_EnvFolderSize
        '
        Me.LB_EnvFolderSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.LB_EnvFolderSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_EnvFolderSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_EnvFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_EnvFolderSize.Location = New System.Drawing.Point(790, 273)
        Me.LB_EnvFolderSize.Name = "LB_EnvFolderSize"
        Me.LB_EnvFolderSize.ReadOnly = True
        Me.LB_EnvFolderSize.Size = New System.Drawing.Size(100, 24)
        Me.LB_EnvFolderSize.TabIndex = 571
        Me.LB_EnvFolderSize.TabStop = False
        Me.LB_EnvFolderSize.Text = "9916.05"
        Me.LB_EnvFolderSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LB_LogFolderSize
        '
        Me.LB_LogFolderSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.LB_LogFolderSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_LogFolderSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_LogFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_LogFolderSize.Location = New System.Drawing.Point(790, 303)
        Me.LB_LogFolderSize.Name = "LB_LogFolderSize"
        Me.LB_LogFolderSize.ReadOnly = True
        Me.LB_LogFolderSize.Size = New System.Drawing.Size(100, 24)
        Me.LB_LogFolderSize.TabIndex = 572
        Me.LB_LogFolderSize.TabStop = False
        Me.LB_LogFolderSize.Text = "9916.05"
        Me.LB_LogFolderSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LB_TotalSize
        '
        Me.LB_TotalSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.LB_TotalSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_TotalSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_TotalSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_TotalSize.Location = New System.Drawing.Point(792, 357)
        Me.LB_TotalSize.Name = "LB_TotalSize"
        Me.LB_TotalSize.ReadOnly = True
        Me.LB_TotalSize.Size = New System.Drawing.Size(100, 24)
        Me.LB_TotalSize.TabIndex = 573
        Me.LB_TotalSize.TabStop = False
        Me.LB_TotalSize.Text = "999916.05"
        Me.LB_TotalSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(532, 381)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(380, 18)
        Me.Label14.TabIndex = 574
        Me.Label14.Text = "上記容量には、テーブルのバックアップサイズは含まれておりません"
        '
        'lb_backupfile
        '
        Me.lb_backupfile.AutoSize = True
        Me.lb_backupfile.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_backupfile.ForeColor = System.Drawing.Color.Navy
        Me.lb_backupfile.Location = New System.Drawing.Point(152, 525)
        Me.lb_backupfile.Name = "lb_backupfile"
        Me.lb_backupfile.Size = New System.Drawing.Size(79, 17)
        Me.lb_backupfile.TabIndex = 575
        Me.lb_backupfile.Text = "lb_backupfile"
        '
        'lb_BackUpRootPath
        '
        Me.lb_BackUpRootPath.AutoSize = True
        Me.lb_BackUpRootPath.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BackUpRootPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BackUpRootPath.Location = New System.Drawing.Point(386, 405)
        Me.lb_BackUpRootPath.Name = "lb_BackUpRootPath"
        Me.lb_BackUpRootPath.Size = New System.Drawing.Size(224, 24)
        Me.lb_BackUpRootPath.TabIndex = 576
        Me.lb_BackUpRootPath.Text = "\\xxx.xxx.xxx.xx\Backup\"
        '
        'chk_ShutDown
        '
        Me.chk_ShutDown.AutoSize = True
        Me.chk_ShutDown.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_ShutDown.Location = New System.Drawing.Point(318, 488)
        Me.chk_ShutDown.Name = "chk_ShutDown"
        Me.chk_ShutDown.Size = New System.Drawing.Size(383, 24)
        Me.chk_ShutDown.TabIndex = 577
        Me.chk_ShutDown.Text = "バックアップ終了後にこのPCを強制的にシャットダウンする"
        Me.chk_ShutDown.UseVisualStyleBackColor = True
        '
        'Frm_Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 621)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.chk_ShutDown)
        Me.Controls.Add(Me.lb_BackUpRootPath)
        Me.Controls.Add(Me.lb_backupfile)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LB_TotalSize)
        Me.Controls.Add(Me.LB_LogFolderSize)
        Me.Controls.Add(Me.LB_EnvFolderSize)
        Me.Controls.Add(Me.lb_DBIFolderSize)
        Me.Controls.Add(Me.lb_DatafolderSize)
        Me.Controls.Add(Me.LB_StorageSize)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LB_LogFolder_Path)
        Me.Controls.Add(Me.LB_EnvFolder_Path)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LB_Result)
        Me.Controls.Add(Me.LB_BackupDate)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LB_DocCount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lb_DBFolder_Path)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lb_DataFolder_Path)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LB_StoragePath)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 50)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Backup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バックアップ"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label18 As Label
    Friend WithEvents LB_LogFolder_Path As Label
    Friend WithEvents LB_EnvFolder_Path As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents LB_Result As Label
    Friend WithEvents LB_BackupDate As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label13 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LB_DocCount As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lb_DBFolder_Path As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lb_DataFolder_Path As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LB_StoragePath As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents Label12 As Label
    Friend WithEvents LB_StorageSize As TextBox
    Friend WithEvents lb_DatafolderSize As TextBox
    Friend WithEvents lb_DBIFolderSize As TextBox
    Friend WithEvents LB_EnvFolderSize As TextBox
    Friend WithEvents LB_LogFolderSize As TextBox
    Friend WithEvents LB_TotalSize As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents lb_backupfile As Label
    Friend WithEvents lb_BackUpRootPath As Label
    Friend WithEvents chk_ShutDown As CheckBox
End Class
