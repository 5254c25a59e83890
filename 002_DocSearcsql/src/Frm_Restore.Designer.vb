<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Restore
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Restore))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txb_RstLogFolder_Path = New System.Windows.Forms.TextBox()
        Me.txb_RstEnvFolder_Path = New System.Windows.Forms.TextBox()
        Me.txb_dbBackup_Path = New System.Windows.Forms.TextBox()
        Me.txb_RstDataFolder_Path = New System.Windows.Forms.TextBox()
        Me.txb_RstStorage_Path = New System.Windows.Forms.TextBox()
        Me.btn_Yes = New System.Windows.Forms.Button()
        Me.btn_No = New System.Windows.Forms.Button()
        Me.lb_RstYesNo = New System.Windows.Forms.Label()
        Me.lb_BukLogFolderSize = New System.Windows.Forms.Label()
        Me.lb_BukEnvFolderSize = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbx_BukDrives = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_BackupSelect = New System.Windows.Forms.Button()
        Me.lb_MeResult = New System.Windows.Forms.Label()
        Me.lb_BukDocumentCount = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lb_BukINIFolderSize = New System.Windows.Forms.Label()
        Me.lb_BukDataFileSize = New System.Windows.Forms.Label()
        Me.lb_BukStorageSize = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.lb_MeBackupDate = New System.Windows.Forms.Label()
        Me.lb_BkDevBackUpText = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lb_MB = New System.Windows.Forms.Label()
        Me.lb_TotalSize = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lb_BkDrvBackupDate = New System.Windows.Forms.Label()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.lb_復元先PCBackUpText = New System.Windows.Forms.Label()
        Me.lb_MeHostname = New System.Windows.Forms.Label()
        Me.lb_BackupSelectMsg = New System.Windows.Forms.Label()
        Me.cbx_BKDrvFolder_Path = New System.Windows.Forms.ComboBox()
        Me.chk_DocumentRoot = New System.Windows.Forms.CheckBox()
        Me.chk_Data = New System.Windows.Forms.CheckBox()
        Me.chk_db = New System.Windows.Forms.CheckBox()
        Me.chk_Env = New System.Windows.Forms.CheckBox()
        Me.chk_Log = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lb_InitialMsg = New System.Windows.Forms.Label()
        Me.lb_RstStorage_Path = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lb_dbBackup_Path = New System.Windows.Forms.Label()
        Me.lb_RstDataFolder_Path = New System.Windows.Forms.Label()
        Me.lb_RstEnvFolder_Path = New System.Windows.Forms.Label()
        Me.lb_RstLogFolder_Path = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lb_BkDrvHostName = New System.Windows.Forms.Label()
        Me.lb_BkDrvResult = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(153, 603)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(332, 18)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "バックアップした後に登録されたデータは全て失われます。"
        '
        'txb_RstLogFolder_Path
        '
        Me.txb_RstLogFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RstLogFolder_Path.Location = New System.Drawing.Point(802, 423)
        Me.txb_RstLogFolder_Path.Name = "txb_RstLogFolder_Path"
        Me.txb_RstLogFolder_Path.Size = New System.Drawing.Size(430, 30)
        Me.txb_RstLogFolder_Path.TabIndex = 157
        '
        'txb_RstEnvFolder_Path
        '
        Me.txb_RstEnvFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RstEnvFolder_Path.Location = New System.Drawing.Point(802, 394)
        Me.txb_RstEnvFolder_Path.Name = "txb_RstEnvFolder_Path"
        Me.txb_RstEnvFolder_Path.Size = New System.Drawing.Size(430, 30)
        Me.txb_RstEnvFolder_Path.TabIndex = 156
        '
        'txb_dbBackup_Path
        '
        Me.txb_dbBackup_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_dbBackup_Path.Location = New System.Drawing.Point(802, 336)
        Me.txb_dbBackup_Path.Name = "txb_dbBackup_Path"
        Me.txb_dbBackup_Path.Size = New System.Drawing.Size(430, 30)
        Me.txb_dbBackup_Path.TabIndex = 155
        '
        'txb_RstDataFolder_Path
        '
        Me.txb_RstDataFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RstDataFolder_Path.Location = New System.Drawing.Point(802, 365)
        Me.txb_RstDataFolder_Path.Name = "txb_RstDataFolder_Path"
        Me.txb_RstDataFolder_Path.Size = New System.Drawing.Size(430, 30)
        Me.txb_RstDataFolder_Path.TabIndex = 154
        '
        'txb_RstStorage_Path
        '
        Me.txb_RstStorage_Path.BackColor = System.Drawing.SystemColors.Window
        Me.txb_RstStorage_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RstStorage_Path.Location = New System.Drawing.Point(802, 307)
        Me.txb_RstStorage_Path.Name = "txb_RstStorage_Path"
        Me.txb_RstStorage_Path.Size = New System.Drawing.Size(430, 30)
        Me.txb_RstStorage_Path.TabIndex = 153
        '
        'btn_Yes
        '
        Me.btn_Yes.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_Yes.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Yes.ForeColor = System.Drawing.Color.White
        Me.btn_Yes.Location = New System.Drawing.Point(504, 524)
        Me.btn_Yes.Name = "btn_Yes"
        Me.btn_Yes.Size = New System.Drawing.Size(54, 26)
        Me.btn_Yes.TabIndex = 152
        Me.btn_Yes.Text = "はい"
        Me.btn_Yes.UseVisualStyleBackColor = False
        '
        'btn_No
        '
        Me.btn_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_No.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_No.ForeColor = System.Drawing.Color.White
        Me.btn_No.Location = New System.Drawing.Point(578, 524)
        Me.btn_No.Name = "btn_No"
        Me.btn_No.Size = New System.Drawing.Size(54, 26)
        Me.btn_No.TabIndex = 151
        Me.btn_No.Text = "いいえ"
        Me.btn_No.UseVisualStyleBackColor = False
        '
        'lb_RstYesNo
        '
        Me.lb_RstYesNo.AutoSize = True
        Me.lb_RstYesNo.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RstYesNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_RstYesNo.Location = New System.Drawing.Point(177, 526)
        Me.lb_RstYesNo.Name = "lb_RstYesNo"
        Me.lb_RstYesNo.Size = New System.Drawing.Size(325, 23)
        Me.lb_RstYesNo.TabIndex = 150
        Me.lb_RstYesNo.Text = "上記の媒体から復元を開始してもいいですか？"
        '
        'lb_BukLogFolderSize
        '
        Me.lb_BukLogFolderSize.AutoSize = True
        Me.lb_BukLogFolderSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BukLogFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BukLogFolderSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_BukLogFolderSize.Location = New System.Drawing.Point(664, 426)
        Me.lb_BukLogFolderSize.Name = "lb_BukLogFolderSize"
        Me.lb_BukLogFolderSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_BukLogFolderSize.Size = New System.Drawing.Size(64, 23)
        Me.lb_BukLogFolderSize.TabIndex = 149
        Me.lb_BukLogFolderSize.Text = "nnnnnn"
        Me.lb_BukLogFolderSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_BukEnvFolderSize
        '
        Me.lb_BukEnvFolderSize.AutoSize = True
        Me.lb_BukEnvFolderSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BukEnvFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BukEnvFolderSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_BukEnvFolderSize.Location = New System.Drawing.Point(664, 398)
        Me.lb_BukEnvFolderSize.Name = "lb_BukEnvFolderSize"
        Me.lb_BukEnvFolderSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_BukEnvFolderSize.Size = New System.Drawing.Size(64, 23)
        Me.lb_BukEnvFolderSize.TabIndex = 148
        Me.lb_BukEnvFolderSize.Text = "nnnnnn"
        Me.lb_BukEnvFolderSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(106, 281)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 24)
        Me.Label20.TabIndex = 147
        Me.Label20.Text = "復元対象"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(633, 281)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 24)
        Me.Label18.TabIndex = 146
        Me.Label18.Text = "サイズ (MB)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(74, 427)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 23)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "操作履歴格納フォルダ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(74, 398)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 23)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "動作環境格納フォルダ"
        '
        'cbx_BukDrives
        '
        Me.cbx_BukDrives.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_BukDrives.FormattingEnabled = True
        Me.cbx_BukDrives.Location = New System.Drawing.Point(304, 166)
        Me.cbx_BukDrives.Name = "cbx_BukDrives"
        Me.cbx_BukDrives.Size = New System.Drawing.Size(45, 28)
        Me.cbx_BukDrives.TabIndex = 142
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(80, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(220, 23)
        Me.Label12.TabIndex = 141
        Me.Label12.Text = "バックアップ媒体のドライブ名"
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_OK.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_OK.ForeColor = System.Drawing.Color.White
        Me.btn_OK.Location = New System.Drawing.Point(861, 61)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(50, 26)
        Me.btn_OK.TabIndex = 140
        Me.btn_OK.Text = "ＯＫ"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'btn_BackupSelect
        '
        Me.btn_BackupSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_BackupSelect.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BackupSelect.ForeColor = System.Drawing.Color.White
        Me.btn_BackupSelect.Location = New System.Drawing.Point(750, 167)
        Me.btn_BackupSelect.Name = "btn_BackupSelect"
        Me.btn_BackupSelect.Size = New System.Drawing.Size(50, 26)
        Me.btn_BackupSelect.TabIndex = 137
        Me.btn_BackupSelect.Text = "選択"
        Me.btn_BackupSelect.UseVisualStyleBackColor = False
        '
        'lb_MeResult
        '
        Me.lb_MeResult.AutoSize = True
        Me.lb_MeResult.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MeResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_MeResult.Location = New System.Drawing.Point(756, 130)
        Me.lb_MeResult.Name = "lb_MeResult"
        Me.lb_MeResult.Size = New System.Drawing.Size(86, 20)
        Me.lb_MeResult.TabIndex = 136
        Me.lb_MeResult.Text = "lb_MeResult"
        '
        'lb_BukDocumentCount
        '
        Me.lb_BukDocumentCount.AutoSize = True
        Me.lb_BukDocumentCount.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BukDocumentCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BukDocumentCount.Location = New System.Drawing.Point(505, 282)
        Me.lb_BukDocumentCount.Name = "lb_BukDocumentCount"
        Me.lb_BukDocumentCount.Size = New System.Drawing.Size(46, 23)
        Me.lb_BukDocumentCount.TabIndex = 135
        Me.lb_BukDocumentCount.Text = "9999"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(544, 282)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 23)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "個"
        '
        'lb_BukINIFolderSize
        '
        Me.lb_BukINIFolderSize.AutoSize = True
        Me.lb_BukINIFolderSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BukINIFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BukINIFolderSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_BukINIFolderSize.Location = New System.Drawing.Point(664, 340)
        Me.lb_BukINIFolderSize.Name = "lb_BukINIFolderSize"
        Me.lb_BukINIFolderSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_BukINIFolderSize.Size = New System.Drawing.Size(64, 23)
        Me.lb_BukINIFolderSize.TabIndex = 133
        Me.lb_BukINIFolderSize.Text = "nnnnnn"
        Me.lb_BukINIFolderSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_BukDataFileSize
        '
        Me.lb_BukDataFileSize.AutoSize = True
        Me.lb_BukDataFileSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BukDataFileSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BukDataFileSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_BukDataFileSize.Location = New System.Drawing.Point(664, 369)
        Me.lb_BukDataFileSize.Name = "lb_BukDataFileSize"
        Me.lb_BukDataFileSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_BukDataFileSize.Size = New System.Drawing.Size(64, 23)
        Me.lb_BukDataFileSize.TabIndex = 132
        Me.lb_BukDataFileSize.Text = "nnnnnn"
        Me.lb_BukDataFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_BukStorageSize
        '
        Me.lb_BukStorageSize.AutoSize = True
        Me.lb_BukStorageSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BukStorageSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BukStorageSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_BukStorageSize.Location = New System.Drawing.Point(664, 311)
        Me.lb_BukStorageSize.Name = "lb_BukStorageSize"
        Me.lb_BukStorageSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_BukStorageSize.Size = New System.Drawing.Size(64, 23)
        Me.lb_BukStorageSize.TabIndex = 131
        Me.lb_BukStorageSize.Text = "nnnnnn"
        Me.lb_BukStorageSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(157, 637)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(76, 23)
        Me.InfoMsg1.TabIndex = 130
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(154, 660)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(500, 10)
        Me.ProgressBar1.TabIndex = 129
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(153, 584)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(356, 18)
        Me.Label13.TabIndex = 125
        Me.Label13.Text = "復元先に合計サイズ以上の空きがあることを確認してください。"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(210, 550)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(68, 23)
        Me.ErrMsg1.TabIndex = 124
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'lb_MeBackupDate
        '
        Me.lb_MeBackupDate.AutoSize = True
        Me.lb_MeBackupDate.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MeBackupDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_MeBackupDate.Location = New System.Drawing.Point(574, 130)
        Me.lb_MeBackupDate.Name = "lb_MeBackupDate"
        Me.lb_MeBackupDate.Size = New System.Drawing.Size(125, 20)
        Me.lb_MeBackupDate.TabIndex = 123
        Me.lb_MeBackupDate.Text = "lb_MeBackupDate"
        '
        'lb_BkDevBackUpText
        '
        Me.lb_BkDevBackUpText.AutoSize = True
        Me.lb_BkDevBackUpText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BkDevBackUpText.Location = New System.Drawing.Point(137, 199)
        Me.lb_BkDevBackUpText.Name = "lb_BkDevBackUpText"
        Me.lb_BkDevBackUpText.Size = New System.Drawing.Size(430, 23)
        Me.lb_BkDevBackUpText.TabIndex = 122
        Me.lb_BkDevBackUpText.Text = "バックアップした媒体に記録されているバックアップした日時"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Silver
        Me.PictureBox2.Location = New System.Drawing.Point(33, 272)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1200, 1)
        Me.PictureBox2.TabIndex = 121
        Me.PictureBox2.TabStop = False
        '
        'lb_MB
        '
        Me.lb_MB.AutoSize = True
        Me.lb_MB.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_MB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_MB.Location = New System.Drawing.Point(726, 475)
        Me.lb_MB.Name = "lb_MB"
        Me.lb_MB.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_MB.Size = New System.Drawing.Size(32, 23)
        Me.lb_MB.TabIndex = 120
        Me.lb_MB.Text = "MB"
        Me.lb_MB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_TotalSize
        '
        Me.lb_TotalSize.AutoSize = True
        Me.lb_TotalSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TotalSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_TotalSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_TotalSize.Location = New System.Drawing.Point(664, 475)
        Me.lb_TotalSize.Name = "lb_TotalSize"
        Me.lb_TotalSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_TotalSize.Size = New System.Drawing.Size(64, 23)
        Me.lb_TotalSize.TabIndex = 119
        Me.lb_TotalSize.Text = "nnnnnn"
        Me.lb_TotalSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(566, 478)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 16)
        Me.Label10.TabIndex = 118
        Me.Label10.Text = "合計サイズ"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(33, 469)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1200, 1)
        Me.PictureBox1.TabIndex = 117
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(428, 282)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 23)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "文書数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(233, 281)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 24)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "バックアップ媒体"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(74, 340)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "データベース"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(74, 368)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 23)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "データフォルダ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(74, 311)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 23)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "文書格納フォルダ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(286, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 41)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "復元"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'lb_BkDrvBackupDate
        '
        Me.lb_BkDrvBackupDate.AutoSize = True
        Me.lb_BkDrvBackupDate.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BkDrvBackupDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BkDrvBackupDate.Location = New System.Drawing.Point(573, 202)
        Me.lb_BkDrvBackupDate.Name = "lb_BkDrvBackupDate"
        Me.lb_BkDrvBackupDate.Size = New System.Drawing.Size(144, 20)
        Me.lb_BkDrvBackupDate.TabIndex = 159
        Me.lb_BkDrvBackupDate.Text = "lb_BkDrvBackupDate"
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(696, 603)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 527
        Me.btn_exec.TabStop = False
        Me.btn_exec.Visible = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(696, 603)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 528
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(696, 603)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 529
        Me.btn_exec_e.TabStop = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1170, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 530
        Me.btn_Rtn.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1170, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 532
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'lb_復元先PCBackUpText
        '
        Me.lb_復元先PCBackUpText.AutoSize = True
        Me.lb_復元先PCBackUpText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_復元先PCBackUpText.Location = New System.Drawing.Point(286, 130)
        Me.lb_復元先PCBackUpText.Name = "lb_復元先PCBackUpText"
        Me.lb_復元先PCBackUpText.Size = New System.Drawing.Size(280, 23)
        Me.lb_復元先PCBackUpText.TabIndex = 533
        Me.lb_復元先PCBackUpText.Text = "このＰＣで最後にバックアップした日時"
        '
        'lb_MeHostname
        '
        Me.lb_MeHostname.AutoSize = True
        Me.lb_MeHostname.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MeHostname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_MeHostname.Location = New System.Drawing.Point(1057, 130)
        Me.lb_MeHostname.Name = "lb_MeHostname"
        Me.lb_MeHostname.Size = New System.Drawing.Size(112, 20)
        Me.lb_MeHostname.TabIndex = 534
        Me.lb_MeHostname.Text = "lb_MeHostname"
        '
        'lb_BackupSelectMsg
        '
        Me.lb_BackupSelectMsg.AutoSize = True
        Me.lb_BackupSelectMsg.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BackupSelectMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BackupSelectMsg.Location = New System.Drawing.Point(803, 170)
        Me.lb_BackupSelectMsg.Name = "lb_BackupSelectMsg"
        Me.lb_BackupSelectMsg.Size = New System.Drawing.Size(344, 23)
        Me.lb_BackupSelectMsg.TabIndex = 535
        Me.lb_BackupSelectMsg.Text = " [選択]ボタンからBackupDDを選択してください"
        '
        'cbx_BKDrvFolder_Path
        '
        Me.cbx_BKDrvFolder_Path.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_BKDrvFolder_Path.FormattingEnabled = True
        Me.cbx_BKDrvFolder_Path.Location = New System.Drawing.Point(355, 166)
        Me.cbx_BKDrvFolder_Path.Name = "cbx_BKDrvFolder_Path"
        Me.cbx_BKDrvFolder_Path.Size = New System.Drawing.Size(390, 28)
        Me.cbx_BKDrvFolder_Path.TabIndex = 536
        '
        'chk_DocumentRoot
        '
        Me.chk_DocumentRoot.AutoSize = True
        Me.chk_DocumentRoot.Location = New System.Drawing.Point(55, 316)
        Me.chk_DocumentRoot.Name = "chk_DocumentRoot"
        Me.chk_DocumentRoot.Size = New System.Drawing.Size(15, 14)
        Me.chk_DocumentRoot.TabIndex = 537
        Me.chk_DocumentRoot.UseVisualStyleBackColor = True
        '
        'chk_Data
        '
        Me.chk_Data.AutoSize = True
        Me.chk_Data.Location = New System.Drawing.Point(55, 374)
        Me.chk_Data.Name = "chk_Data"
        Me.chk_Data.Size = New System.Drawing.Size(15, 14)
        Me.chk_Data.TabIndex = 538
        Me.chk_Data.UseVisualStyleBackColor = True
        '
        'chk_db
        '
        Me.chk_db.AutoSize = True
        Me.chk_db.Location = New System.Drawing.Point(55, 346)
        Me.chk_db.Name = "chk_db"
        Me.chk_db.Size = New System.Drawing.Size(15, 14)
        Me.chk_db.TabIndex = 539
        Me.chk_db.UseVisualStyleBackColor = True
        '
        'chk_Env
        '
        Me.chk_Env.AutoSize = True
        Me.chk_Env.Location = New System.Drawing.Point(55, 403)
        Me.chk_Env.Name = "chk_Env"
        Me.chk_Env.Size = New System.Drawing.Size(15, 14)
        Me.chk_Env.TabIndex = 540
        Me.chk_Env.UseVisualStyleBackColor = True
        '
        'chk_Log
        '
        Me.chk_Log.AutoSize = True
        Me.chk_Log.Location = New System.Drawing.Point(55, 432)
        Me.chk_Log.Name = "chk_Log"
        Me.chk_Log.Size = New System.Drawing.Size(15, 14)
        Me.chk_Log.TabIndex = 541
        Me.chk_Log.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Green
        Me.Label22.Location = New System.Drawing.Point(214, 128)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 24)
        Me.Label22.TabIndex = 543
        Me.Label22.Text = "復元先"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(364, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(400, 23)
        Me.Label14.TabIndex = 542
        Me.Label14.Text = "バックアップ媒体から、このＰＣにデータ等を復元します"
        '
        'lb_InitialMsg
        '
        Me.lb_InitialMsg.AutoSize = True
        Me.lb_InitialMsg.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_InitialMsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_InitialMsg.Location = New System.Drawing.Point(194, 64)
        Me.lb_InitialMsg.Name = "lb_InitialMsg"
        Me.lb_InitialMsg.Size = New System.Drawing.Size(661, 23)
        Me.lb_InitialMsg.TabIndex = 546
        Me.lb_InitialMsg.Text = "バックアップ媒体（ドライブ）が装着されていることを確認後OKボタンをクリックしてください"
        '
        'lb_RstStorage_Path
        '
        Me.lb_RstStorage_Path.AutoSize = True
        Me.lb_RstStorage_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RstStorage_Path.Location = New System.Drawing.Point(237, 310)
        Me.lb_RstStorage_Path.Name = "lb_RstStorage_Path"
        Me.lb_RstStorage_Path.Size = New System.Drawing.Size(412, 23)
        Me.lb_RstStorage_Path.TabIndex = 547
        Me.lb_RstStorage_Path.Text = "G:\BackUp20210115\ChisekiBackup15\DocumentRoot"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(822, 281)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 24)
        Me.Label9.TabIndex = 548
        Me.Label9.Text = "復元先"
        '
        'lb_dbBackup_Path
        '
        Me.lb_dbBackup_Path.AutoSize = True
        Me.lb_dbBackup_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dbBackup_Path.Location = New System.Drawing.Point(237, 339)
        Me.lb_dbBackup_Path.Name = "lb_dbBackup_Path"
        Me.lb_dbBackup_Path.Size = New System.Drawing.Size(324, 23)
        Me.lb_dbBackup_Path.TabIndex = 549
        Me.lb_dbBackup_Path.Text = "G:\BackUp20210115\ChisekiBackup15\DB"
        '
        'lb_RstDataFolder_Path
        '
        Me.lb_RstDataFolder_Path.AutoSize = True
        Me.lb_RstDataFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RstDataFolder_Path.Location = New System.Drawing.Point(237, 367)
        Me.lb_RstDataFolder_Path.Name = "lb_RstDataFolder_Path"
        Me.lb_RstDataFolder_Path.Size = New System.Drawing.Size(338, 23)
        Me.lb_RstDataFolder_Path.TabIndex = 550
        Me.lb_RstDataFolder_Path.Text = "G:\BackUp20210115\ChisekiBackup15\Data"
        '
        'lb_RstEnvFolder_Path
        '
        Me.lb_RstEnvFolder_Path.AutoSize = True
        Me.lb_RstEnvFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RstEnvFolder_Path.Location = New System.Drawing.Point(237, 396)
        Me.lb_RstEnvFolder_Path.Name = "lb_RstEnvFolder_Path"
        Me.lb_RstEnvFolder_Path.Size = New System.Drawing.Size(329, 23)
        Me.lb_RstEnvFolder_Path.TabIndex = 551
        Me.lb_RstEnvFolder_Path.Text = "G:\BackUp20210115\ChisekiBackup15\Env"
        '
        'lb_RstLogFolder_Path
        '
        Me.lb_RstLogFolder_Path.AutoSize = True
        Me.lb_RstLogFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RstLogFolder_Path.Location = New System.Drawing.Point(237, 426)
        Me.lb_RstLogFolder_Path.Name = "lb_RstLogFolder_Path"
        Me.lb_RstLogFolder_Path.Size = New System.Drawing.Size(329, 23)
        Me.lb_RstLogFolder_Path.TabIndex = 552
        Me.lb_RstLogFolder_Path.Text = "G:\BackUp20210115\ChisekiBackup15\Log"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(734, 342)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(68, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 553
        Me.PictureBox3.TabStop = False
        '
        'lb_BkDrvHostName
        '
        Me.lb_BkDrvHostName.AutoSize = True
        Me.lb_BkDrvHostName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BkDrvHostName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BkDrvHostName.Location = New System.Drawing.Point(1057, 202)
        Me.lb_BkDrvHostName.Name = "lb_BkDrvHostName"
        Me.lb_BkDrvHostName.Size = New System.Drawing.Size(133, 20)
        Me.lb_BkDrvHostName.TabIndex = 555
        Me.lb_BkDrvHostName.Text = "lb_BkDrvHostName"
        '
        'lb_BkDrvResult
        '
        Me.lb_BkDrvResult.AutoSize = True
        Me.lb_BkDrvResult.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BkDrvResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_BkDrvResult.Location = New System.Drawing.Point(756, 202)
        Me.lb_BkDrvResult.Name = "lb_BkDrvResult"
        Me.lb_BkDrvResult.Size = New System.Drawing.Size(105, 20)
        Me.lb_BkDrvResult.TabIndex = 554
        Me.lb_BkDrvResult.Text = "lb_BkDrvResult"
        '
        'Frm_Restore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.lb_BkDrvHostName)
        Me.Controls.Add(Me.lb_BkDrvResult)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lb_RstLogFolder_Path)
        Me.Controls.Add(Me.lb_RstEnvFolder_Path)
        Me.Controls.Add(Me.lb_RstDataFolder_Path)
        Me.Controls.Add(Me.lb_dbBackup_Path)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb_RstStorage_Path)
        Me.Controls.Add(Me.lb_InitialMsg)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.chk_Log)
        Me.Controls.Add(Me.chk_Env)
        Me.Controls.Add(Me.chk_db)
        Me.Controls.Add(Me.chk_Data)
        Me.Controls.Add(Me.chk_DocumentRoot)
        Me.Controls.Add(Me.cbx_BKDrvFolder_Path)
        Me.Controls.Add(Me.lb_BackupSelectMsg)
        Me.Controls.Add(Me.lb_MeHostname)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lb_復元先PCBackUpText)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.lb_BkDrvBackupDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txb_RstLogFolder_Path)
        Me.Controls.Add(Me.txb_RstEnvFolder_Path)
        Me.Controls.Add(Me.txb_dbBackup_Path)
        Me.Controls.Add(Me.txb_RstDataFolder_Path)
        Me.Controls.Add(Me.txb_RstStorage_Path)
        Me.Controls.Add(Me.btn_Yes)
        Me.Controls.Add(Me.btn_No)
        Me.Controls.Add(Me.lb_RstYesNo)
        Me.Controls.Add(Me.lb_BukLogFolderSize)
        Me.Controls.Add(Me.lb_BukEnvFolderSize)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cbx_BukDrives)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_BackupSelect)
        Me.Controls.Add(Me.lb_MeResult)
        Me.Controls.Add(Me.lb_BukDocumentCount)
        Me.Controls.Add(Me.lb_BukINIFolderSize)
        Me.Controls.Add(Me.lb_BukDataFileSize)
        Me.Controls.Add(Me.lb_BukStorageSize)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.lb_MeBackupDate)
        Me.Controls.Add(Me.lb_BkDevBackUpText)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lb_MB)
        Me.Controls.Add(Me.lb_TotalSize)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_exec_e)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 50)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Restore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "復元"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents txb_RstLogFolder_Path As TextBox
    Friend WithEvents txb_RstEnvFolder_Path As TextBox
    Friend WithEvents txb_dbBackup_Path As TextBox
    Friend WithEvents txb_RstDataFolder_Path As TextBox
    Friend WithEvents txb_RstStorage_Path As TextBox
    Friend WithEvents btn_Yes As Button
    Friend WithEvents btn_No As Button
    Friend WithEvents lb_RstYesNo As Label
    Friend WithEvents lb_BukLogFolderSize As Label
    Friend WithEvents lb_BukEnvFolderSize As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents cbx_BukDrives As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents btn_OK As Button
    Friend WithEvents btn_BackupSelect As Button
    Friend WithEvents lb_MeResult As Label
    Friend WithEvents lb_BukDocumentCount As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lb_BukINIFolderSize As Label
    Friend WithEvents lb_BukDataFileSize As Label
    Friend WithEvents lb_BukStorageSize As Label
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label13 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents lb_MeBackupDate As Label
    Friend WithEvents lb_BkDevBackUpText As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents lb_MB As Label
    Friend WithEvents lb_TotalSize As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents lb_BkDrvBackupDate As Label
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents lb_復元先PCBackUpText As Label
    Friend WithEvents lb_MeHostname As Label
    Friend WithEvents lb_BackupSelectMsg As Label
    Friend WithEvents cbx_BKDrvFolder_Path As ComboBox
    Friend WithEvents chk_DocumentRoot As CheckBox
    Friend WithEvents chk_Data As CheckBox
    Friend WithEvents chk_db As CheckBox
    Friend WithEvents chk_Env As CheckBox
    Friend WithEvents chk_Log As CheckBox
    Friend WithEvents Label22 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Label14 As Label
    Friend WithEvents lb_InitialMsg As Label
    Friend WithEvents lb_RstStorage_Path As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lb_dbBackup_Path As Label
    Friend WithEvents lb_RstDataFolder_Path As Label
    Friend WithEvents lb_RstEnvFolder_Path As Label
    Friend WithEvents lb_RstLogFolder_Path As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents lb_BkDrvHostName As Label
    Friend WithEvents lb_BkDrvResult As Label
End Class
