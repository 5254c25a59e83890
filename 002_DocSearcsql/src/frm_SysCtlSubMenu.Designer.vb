<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SysCtlSubMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SysCtlSubMenu))
        Me.lb_MainTitle = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.lb_ChangeFolder_m = New System.Windows.Forms.Label()
        Me.lb_ChangeFolder = New System.Windows.Forms.Label()
        Me.btn_ChangeFolder_m = New System.Windows.Forms.PictureBox()
        Me.btn_ChangeFolder = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lb_filelist_m = New System.Windows.Forms.Label()
        Me.lb_filelist = New System.Windows.Forms.Label()
        Me.btn_filelist_m = New System.Windows.Forms.PictureBox()
        Me.btn_filelist = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lb_PathStrReplace_m = New System.Windows.Forms.Label()
        Me.lb_PathStrReplace = New System.Windows.Forms.Label()
        Me.btn_PathStrReplace_m = New System.Windows.Forms.PictureBox()
        Me.btn_PathStrReplace = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lb_DockindSep_m = New System.Windows.Forms.Label()
        Me.lb_DockindSep = New System.Windows.Forms.Label()
        Me.btn_DockindSep_m = New System.Windows.Forms.PictureBox()
        Me.btn_DockindSep = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lb_DocDelete_m = New System.Windows.Forms.Label()
        Me.lb_DocDelete = New System.Windows.Forms.Label()
        Me.btn_DocDelete_m = New System.Windows.Forms.PictureBox()
        Me.btn_DocDelete = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lb_dbMente_m = New System.Windows.Forms.Label()
        Me.lb_dbMente = New System.Windows.Forms.Label()
        Me.btn_dbMente_m = New System.Windows.Forms.PictureBox()
        Me.btn_dbMente = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lb_BcpBackup_m = New System.Windows.Forms.Label()
        Me.lb_BcpBackup = New System.Windows.Forms.Label()
        Me.btn_BcpBackup_m = New System.Windows.Forms.PictureBox()
        Me.btn_BcpBackup = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lb_DBImport_m = New System.Windows.Forms.Label()
        Me.lb_DBImport = New System.Windows.Forms.Label()
        Me.btn_DBImport_m = New System.Windows.Forms.PictureBox()
        Me.btn_DBImport = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ChangeFolder_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ChangeFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_filelist_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_filelist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PathStrReplace_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PathStrReplace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DockindSep_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DockindSep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DocDelete_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DocDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_dbMente_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_dbMente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_BcpBackup_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_BcpBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DBImport_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_DBImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_MainTitle
        '
        Me.lb_MainTitle.AutoSize = True
        Me.lb_MainTitle.BackColor = System.Drawing.Color.Transparent
        Me.lb_MainTitle.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MainTitle.ForeColor = System.Drawing.Color.Black
        Me.lb_MainTitle.Location = New System.Drawing.Point(310, 36)
        Me.lb_MainTitle.Name = "lb_MainTitle"
        Me.lb_MainTitle.Size = New System.Drawing.Size(351, 36)
        Me.lb_MainTitle.TabIndex = 139
        Me.lb_MainTitle.Text = "システム管理補助機能メニュー"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1165, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1092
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
        Me.btn_Rtn.TabIndex = 1091
        Me.btn_Rtn.TabStop = False
        '
        'lb_ChangeFolder_m
        '
        Me.lb_ChangeFolder_m.AutoSize = True
        Me.lb_ChangeFolder_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_ChangeFolder_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ChangeFolder_m.ForeColor = System.Drawing.Color.Red
        Me.lb_ChangeFolder_m.Location = New System.Drawing.Point(81, 140)
        Me.lb_ChangeFolder_m.Name = "lb_ChangeFolder_m"
        Me.lb_ChangeFolder_m.Size = New System.Drawing.Size(98, 24)
        Me.lb_ChangeFolder_m.TabIndex = 1229
        Me.lb_ChangeFolder_m.Text = "ﾌｫﾙﾀﾞ名変更"
        Me.lb_ChangeFolder_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_ChangeFolder_m.Visible = False
        '
        'lb_ChangeFolder
        '
        Me.lb_ChangeFolder.AutoSize = True
        Me.lb_ChangeFolder.BackColor = System.Drawing.Color.Transparent
        Me.lb_ChangeFolder.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ChangeFolder.Location = New System.Drawing.Point(81, 140)
        Me.lb_ChangeFolder.Name = "lb_ChangeFolder"
        Me.lb_ChangeFolder.Size = New System.Drawing.Size(98, 24)
        Me.lb_ChangeFolder.TabIndex = 1228
        Me.lb_ChangeFolder.Text = "ﾌｫﾙﾀﾞ名変更"
        Me.lb_ChangeFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_ChangeFolder_m
        '
        Me.btn_ChangeFolder_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_ChangeFolder_m.Image = CType(resources.GetObject("btn_ChangeFolder_m.Image"), System.Drawing.Image)
        Me.btn_ChangeFolder_m.Location = New System.Drawing.Point(49, 115)
        Me.btn_ChangeFolder_m.Name = "btn_ChangeFolder_m"
        Me.btn_ChangeFolder_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_ChangeFolder_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_ChangeFolder_m.TabIndex = 1227
        Me.btn_ChangeFolder_m.TabStop = False
        Me.btn_ChangeFolder_m.Visible = False
        '
        'btn_ChangeFolder
        '
        Me.btn_ChangeFolder.BackColor = System.Drawing.Color.Transparent
        Me.btn_ChangeFolder.Image = CType(resources.GetObject("btn_ChangeFolder.Image"), System.Drawing.Image)
        Me.btn_ChangeFolder.Location = New System.Drawing.Point(49, 115)
        Me.btn_ChangeFolder.Name = "btn_ChangeFolder"
        Me.btn_ChangeFolder.Size = New System.Drawing.Size(160, 72)
        Me.btn_ChangeFolder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_ChangeFolder.TabIndex = 1226
        Me.btn_ChangeFolder.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(215, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(373, 56)
        Me.Label10.TabIndex = 1230
        Me.Label10.Text = "格納先フォルダ名を変更します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索用データベースの登録先パスも変更されます"
        '
        'lb_filelist_m
        '
        Me.lb_filelist_m.AutoSize = True
        Me.lb_filelist_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_filelist_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_filelist_m.ForeColor = System.Drawing.Color.Red
        Me.lb_filelist_m.Location = New System.Drawing.Point(77, 240)
        Me.lb_filelist_m.Name = "lb_filelist_m"
        Me.lb_filelist_m.Size = New System.Drawing.Size(106, 24)
        Me.lb_filelist_m.TabIndex = 1234
        Me.lb_filelist_m.Text = "ファイル一覧"
        Me.lb_filelist_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_filelist_m.Visible = False
        '
        'lb_filelist
        '
        Me.lb_filelist.AutoSize = True
        Me.lb_filelist.BackColor = System.Drawing.Color.Transparent
        Me.lb_filelist.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_filelist.Location = New System.Drawing.Point(77, 240)
        Me.lb_filelist.Name = "lb_filelist"
        Me.lb_filelist.Size = New System.Drawing.Size(106, 24)
        Me.lb_filelist.TabIndex = 1233
        Me.lb_filelist.Text = "ファイル一覧"
        Me.lb_filelist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_filelist_m
        '
        Me.btn_filelist_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_filelist_m.Image = CType(resources.GetObject("btn_filelist_m.Image"), System.Drawing.Image)
        Me.btn_filelist_m.Location = New System.Drawing.Point(49, 215)
        Me.btn_filelist_m.Name = "btn_filelist_m"
        Me.btn_filelist_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_filelist_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_filelist_m.TabIndex = 1232
        Me.btn_filelist_m.TabStop = False
        Me.btn_filelist_m.Visible = False
        '
        'btn_filelist
        '
        Me.btn_filelist.BackColor = System.Drawing.Color.Transparent
        Me.btn_filelist.Image = CType(resources.GetObject("btn_filelist.Image"), System.Drawing.Image)
        Me.btn_filelist.Location = New System.Drawing.Point(49, 215)
        Me.btn_filelist.Name = "btn_filelist"
        Me.btn_filelist.Size = New System.Drawing.Size(160, 72)
        Me.btn_filelist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_filelist.TabIndex = 1231
        Me.btn_filelist.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(215, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(346, 24)
        Me.Label3.TabIndex = 1235
        Me.Label3.Text = "フォルダ配下のファイル名一覧を表示します。"
        '
        'lb_PathStrReplace_m
        '
        Me.lb_PathStrReplace_m.AutoSize = True
        Me.lb_PathStrReplace_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_PathStrReplace_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_PathStrReplace_m.ForeColor = System.Drawing.Color.Red
        Me.lb_PathStrReplace_m.Location = New System.Drawing.Point(85, 440)
        Me.lb_PathStrReplace_m.Name = "lb_PathStrReplace_m"
        Me.lb_PathStrReplace_m.Size = New System.Drawing.Size(90, 24)
        Me.lb_PathStrReplace_m.TabIndex = 1244
        Me.lb_PathStrReplace_m.Text = "パス名置換"
        Me.lb_PathStrReplace_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_PathStrReplace_m.Visible = False
        '
        'lb_PathStrReplace
        '
        Me.lb_PathStrReplace.AutoSize = True
        Me.lb_PathStrReplace.BackColor = System.Drawing.Color.Transparent
        Me.lb_PathStrReplace.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_PathStrReplace.Location = New System.Drawing.Point(85, 440)
        Me.lb_PathStrReplace.Name = "lb_PathStrReplace"
        Me.lb_PathStrReplace.Size = New System.Drawing.Size(90, 24)
        Me.lb_PathStrReplace.TabIndex = 1243
        Me.lb_PathStrReplace.Text = "パス名置換"
        Me.lb_PathStrReplace.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_PathStrReplace_m
        '
        Me.btn_PathStrReplace_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_PathStrReplace_m.Image = CType(resources.GetObject("btn_PathStrReplace_m.Image"), System.Drawing.Image)
        Me.btn_PathStrReplace_m.Location = New System.Drawing.Point(49, 415)
        Me.btn_PathStrReplace_m.Name = "btn_PathStrReplace_m"
        Me.btn_PathStrReplace_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_PathStrReplace_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_PathStrReplace_m.TabIndex = 1242
        Me.btn_PathStrReplace_m.TabStop = False
        Me.btn_PathStrReplace_m.Visible = False
        '
        'btn_PathStrReplace
        '
        Me.btn_PathStrReplace.BackColor = System.Drawing.Color.Transparent
        Me.btn_PathStrReplace.Image = CType(resources.GetObject("btn_PathStrReplace.Image"), System.Drawing.Image)
        Me.btn_PathStrReplace.Location = New System.Drawing.Point(49, 415)
        Me.btn_PathStrReplace.Name = "btn_PathStrReplace"
        Me.btn_PathStrReplace.Size = New System.Drawing.Size(160, 72)
        Me.btn_PathStrReplace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_PathStrReplace.TabIndex = 1241
        Me.btn_PathStrReplace.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(215, 431)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(350, 56)
        Me.Label5.TabIndex = 1245
        Me.Label5.Text = "検索用バックアップtsvファイルから" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ファイルのパス名を置換します。"
        '
        'lb_DockindSep_m
        '
        Me.lb_DockindSep_m.AutoSize = True
        Me.lb_DockindSep_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_DockindSep_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DockindSep_m.ForeColor = System.Drawing.Color.Red
        Me.lb_DockindSep_m.Location = New System.Drawing.Point(70, 540)
        Me.lb_DockindSep_m.Name = "lb_DockindSep_m"
        Me.lb_DockindSep_m.Size = New System.Drawing.Size(122, 24)
        Me.lb_DockindSep_m.TabIndex = 1249
        Me.lb_DockindSep_m.Text = "文書の種類分割"
        Me.lb_DockindSep_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_DockindSep_m.Visible = False
        '
        'lb_DockindSep
        '
        Me.lb_DockindSep.AutoSize = True
        Me.lb_DockindSep.BackColor = System.Drawing.Color.Transparent
        Me.lb_DockindSep.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DockindSep.Location = New System.Drawing.Point(70, 540)
        Me.lb_DockindSep.Name = "lb_DockindSep"
        Me.lb_DockindSep.Size = New System.Drawing.Size(122, 24)
        Me.lb_DockindSep.TabIndex = 1248
        Me.lb_DockindSep.Text = "文書の種類分割"
        Me.lb_DockindSep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_DockindSep_m
        '
        Me.btn_DockindSep_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_DockindSep_m.Image = CType(resources.GetObject("btn_DockindSep_m.Image"), System.Drawing.Image)
        Me.btn_DockindSep_m.Location = New System.Drawing.Point(49, 515)
        Me.btn_DockindSep_m.Name = "btn_DockindSep_m"
        Me.btn_DockindSep_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_DockindSep_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_DockindSep_m.TabIndex = 1247
        Me.btn_DockindSep_m.TabStop = False
        Me.btn_DockindSep_m.Visible = False
        '
        'btn_DockindSep
        '
        Me.btn_DockindSep.BackColor = System.Drawing.Color.Transparent
        Me.btn_DockindSep.Image = CType(resources.GetObject("btn_DockindSep.Image"), System.Drawing.Image)
        Me.btn_DockindSep.Location = New System.Drawing.Point(49, 515)
        Me.btn_DockindSep.Name = "btn_DockindSep"
        Me.btn_DockindSep.Size = New System.Drawing.Size(160, 72)
        Me.btn_DockindSep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_DockindSep.TabIndex = 1246
        Me.btn_DockindSep.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(215, 531)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(350, 56)
        Me.Label6.TabIndex = 1250
        Me.Label6.Text = "検索用バックアップtsvファイルから" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文書の種類ごとにファイルを分割する"
        '
        'lb_DocDelete_m
        '
        Me.lb_DocDelete_m.AutoSize = True
        Me.lb_DocDelete_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocDelete_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocDelete_m.ForeColor = System.Drawing.Color.Red
        Me.lb_DocDelete_m.Location = New System.Drawing.Point(687, 140)
        Me.lb_DocDelete_m.Name = "lb_DocDelete_m"
        Me.lb_DocDelete_m.Size = New System.Drawing.Size(74, 24)
        Me.lb_DocDelete_m.TabIndex = 1254
        Me.lb_DocDelete_m.Text = "文書削除"
        Me.lb_DocDelete_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_DocDelete_m.Visible = False
        '
        'lb_DocDelete
        '
        Me.lb_DocDelete.AutoSize = True
        Me.lb_DocDelete.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocDelete.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocDelete.Location = New System.Drawing.Point(687, 140)
        Me.lb_DocDelete.Name = "lb_DocDelete"
        Me.lb_DocDelete.Size = New System.Drawing.Size(74, 24)
        Me.lb_DocDelete.TabIndex = 1253
        Me.lb_DocDelete.Text = "文書削除"
        Me.lb_DocDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_DocDelete_m
        '
        Me.btn_DocDelete_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_DocDelete_m.Image = CType(resources.GetObject("btn_DocDelete_m.Image"), System.Drawing.Image)
        Me.btn_DocDelete_m.Location = New System.Drawing.Point(637, 115)
        Me.btn_DocDelete_m.Name = "btn_DocDelete_m"
        Me.btn_DocDelete_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_DocDelete_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_DocDelete_m.TabIndex = 1252
        Me.btn_DocDelete_m.TabStop = False
        Me.btn_DocDelete_m.Visible = False
        '
        'btn_DocDelete
        '
        Me.btn_DocDelete.BackColor = System.Drawing.Color.Transparent
        Me.btn_DocDelete.Image = CType(resources.GetObject("btn_DocDelete.Image"), System.Drawing.Image)
        Me.btn_DocDelete.Location = New System.Drawing.Point(637, 115)
        Me.btn_DocDelete.Name = "btn_DocDelete"
        Me.btn_DocDelete.Size = New System.Drawing.Size(160, 72)
        Me.btn_DocDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_DocDelete.TabIndex = 1251
        Me.btn_DocDelete.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(810, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(350, 56)
        Me.Label7.TabIndex = 1255
        Me.Label7.Text = "文書があるのにＤＢに登録されていない不要な文書を削除用ファイルから削除します"
        '
        'lb_dbMente_m
        '
        Me.lb_dbMente_m.AutoSize = True
        Me.lb_dbMente_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_dbMente_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dbMente_m.ForeColor = System.Drawing.Color.Red
        Me.lb_dbMente_m.Location = New System.Drawing.Point(673, 240)
        Me.lb_dbMente_m.Name = "lb_dbMente_m"
        Me.lb_dbMente_m.Size = New System.Drawing.Size(90, 24)
        Me.lb_dbMente_m.TabIndex = 1259
        Me.lb_dbMente_m.Text = "ＤＢメンテ"
        Me.lb_dbMente_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_dbMente_m.Visible = False
        '
        'lb_dbMente
        '
        Me.lb_dbMente.AutoSize = True
        Me.lb_dbMente.BackColor = System.Drawing.Color.Transparent
        Me.lb_dbMente.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dbMente.Location = New System.Drawing.Point(673, 240)
        Me.lb_dbMente.Name = "lb_dbMente"
        Me.lb_dbMente.Size = New System.Drawing.Size(90, 24)
        Me.lb_dbMente.TabIndex = 1258
        Me.lb_dbMente.Text = "ＤＢメンテ"
        Me.lb_dbMente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_dbMente_m
        '
        Me.btn_dbMente_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_dbMente_m.Image = CType(resources.GetObject("btn_dbMente_m.Image"), System.Drawing.Image)
        Me.btn_dbMente_m.Location = New System.Drawing.Point(637, 215)
        Me.btn_dbMente_m.Name = "btn_dbMente_m"
        Me.btn_dbMente_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_dbMente_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_dbMente_m.TabIndex = 1257
        Me.btn_dbMente_m.TabStop = False
        Me.btn_dbMente_m.Visible = False
        '
        'btn_dbMente
        '
        Me.btn_dbMente.BackColor = System.Drawing.Color.Transparent
        Me.btn_dbMente.Image = CType(resources.GetObject("btn_dbMente.Image"), System.Drawing.Image)
        Me.btn_dbMente.Location = New System.Drawing.Point(637, 215)
        Me.btn_dbMente.Name = "btn_dbMente"
        Me.btn_dbMente.Size = New System.Drawing.Size(160, 72)
        Me.btn_dbMente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_dbMente.TabIndex = 1256
        Me.btn_dbMente.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(810, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(350, 56)
        Me.Label8.TabIndex = 1260
        Me.Label8.Text = "条件を指定してＤＢを検索し、該当するデータの移動/削除/文書の種類の変更を行ないます"
        '
        'lb_BcpBackup_m
        '
        Me.lb_BcpBackup_m.AutoSize = True
        Me.lb_BcpBackup_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_BcpBackup_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BcpBackup_m.ForeColor = System.Drawing.Color.Red
        Me.lb_BcpBackup_m.Location = New System.Drawing.Point(673, 440)
        Me.lb_BcpBackup_m.Name = "lb_BcpBackup_m"
        Me.lb_BcpBackup_m.Size = New System.Drawing.Size(95, 24)
        Me.lb_BcpBackup_m.TabIndex = 1264
        Me.lb_BcpBackup_m.Text = "DB Backup"
        Me.lb_BcpBackup_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_BcpBackup_m.Visible = False
        '
        'lb_BcpBackup
        '
        Me.lb_BcpBackup.AutoSize = True
        Me.lb_BcpBackup.BackColor = System.Drawing.Color.Transparent
        Me.lb_BcpBackup.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_BcpBackup.Location = New System.Drawing.Point(673, 440)
        Me.lb_BcpBackup.Name = "lb_BcpBackup"
        Me.lb_BcpBackup.Size = New System.Drawing.Size(95, 24)
        Me.lb_BcpBackup.TabIndex = 1263
        Me.lb_BcpBackup.Text = "DB Backup"
        Me.lb_BcpBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_BcpBackup.Visible = False
        '
        'btn_BcpBackup_m
        '
        Me.btn_BcpBackup_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_BcpBackup_m.Image = CType(resources.GetObject("btn_BcpBackup_m.Image"), System.Drawing.Image)
        Me.btn_BcpBackup_m.Location = New System.Drawing.Point(637, 415)
        Me.btn_BcpBackup_m.Name = "btn_BcpBackup_m"
        Me.btn_BcpBackup_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_BcpBackup_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_BcpBackup_m.TabIndex = 1262
        Me.btn_BcpBackup_m.TabStop = False
        Me.btn_BcpBackup_m.Visible = False
        '
        'btn_BcpBackup
        '
        Me.btn_BcpBackup.BackColor = System.Drawing.Color.Transparent
        Me.btn_BcpBackup.Image = CType(resources.GetObject("btn_BcpBackup.Image"), System.Drawing.Image)
        Me.btn_BcpBackup.Location = New System.Drawing.Point(637, 415)
        Me.btn_BcpBackup.Name = "btn_BcpBackup"
        Me.btn_BcpBackup.Size = New System.Drawing.Size(160, 72)
        Me.btn_BcpBackup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_BcpBackup.TabIndex = 1261
        Me.btn_BcpBackup.TabStop = False
        Me.btn_BcpBackup.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(810, 428)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(350, 56)
        Me.Label9.TabIndex = 1265
        Me.Label9.Text = "bcpコマンドによる検索データバックアップ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "高速だがdbhost.exampleに限られる"
        Me.Label9.Visible = False
        '
        'lb_DBImport_m
        '
        Me.lb_DBImport_m.AutoSize = True
        Me.lb_DBImport_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_DBImport_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DBImport_m.ForeColor = System.Drawing.Color.Red
        Me.lb_DBImport_m.Location = New System.Drawing.Point(673, 540)
        Me.lb_DBImport_m.Name = "lb_DBImport_m"
        Me.lb_DBImport_m.Size = New System.Drawing.Size(92, 24)
        Me.lb_DBImport_m.TabIndex = 1269
        Me.lb_DBImport_m.Text = "DB Import"
        Me.lb_DBImport_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_DBImport_m.Visible = False
        '
        'lb_DBImport
        '
        Me.lb_DBImport.AutoSize = True
        Me.lb_DBImport.BackColor = System.Drawing.Color.Transparent
        Me.lb_DBImport.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DBImport.Location = New System.Drawing.Point(673, 540)
        Me.lb_DBImport.Name = "lb_DBImport"
        Me.lb_DBImport.Size = New System.Drawing.Size(92, 24)
        Me.lb_DBImport.TabIndex = 1268
        Me.lb_DBImport.Text = "DB Import"
        Me.lb_DBImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_DBImport.Visible = False
        '
        'btn_DBImport_m
        '
        Me.btn_DBImport_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_DBImport_m.Image = CType(resources.GetObject("btn_DBImport_m.Image"), System.Drawing.Image)
        Me.btn_DBImport_m.Location = New System.Drawing.Point(637, 515)
        Me.btn_DBImport_m.Name = "btn_DBImport_m"
        Me.btn_DBImport_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_DBImport_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_DBImport_m.TabIndex = 1267
        Me.btn_DBImport_m.TabStop = False
        Me.btn_DBImport_m.Visible = False
        '
        'btn_DBImport
        '
        Me.btn_DBImport.BackColor = System.Drawing.Color.Transparent
        Me.btn_DBImport.Image = CType(resources.GetObject("btn_DBImport.Image"), System.Drawing.Image)
        Me.btn_DBImport.Location = New System.Drawing.Point(637, 515)
        Me.btn_DBImport.Name = "btn_DBImport"
        Me.btn_DBImport.Size = New System.Drawing.Size(160, 72)
        Me.btn_DBImport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_DBImport.TabIndex = 1266
        Me.btn_DBImport.TabStop = False
        Me.btn_DBImport.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(810, 528)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(350, 56)
        Me.Label11.TabIndex = 1270
        Me.Label11.Text = "bcpコマンドによる検索データインポート" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "高速だがdbhost.exampleに限られる"
        Me.Label11.Visible = False
        '
        'frm_SysCtlSubMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.lb_DBImport_m)
        Me.Controls.Add(Me.lb_DBImport)
        Me.Controls.Add(Me.btn_DBImport_m)
        Me.Controls.Add(Me.btn_DBImport)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lb_BcpBackup_m)
        Me.Controls.Add(Me.lb_BcpBackup)
        Me.Controls.Add(Me.btn_BcpBackup_m)
        Me.Controls.Add(Me.btn_BcpBackup)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb_dbMente_m)
        Me.Controls.Add(Me.lb_dbMente)
        Me.Controls.Add(Me.btn_dbMente_m)
        Me.Controls.Add(Me.btn_dbMente)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lb_DocDelete_m)
        Me.Controls.Add(Me.lb_DocDelete)
        Me.Controls.Add(Me.btn_DocDelete_m)
        Me.Controls.Add(Me.btn_DocDelete)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lb_DockindSep_m)
        Me.Controls.Add(Me.lb_DockindSep)
        Me.Controls.Add(Me.btn_DockindSep_m)
        Me.Controls.Add(Me.btn_DockindSep)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lb_PathStrReplace_m)
        Me.Controls.Add(Me.lb_PathStrReplace)
        Me.Controls.Add(Me.btn_PathStrReplace_m)
        Me.Controls.Add(Me.btn_PathStrReplace)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lb_filelist_m)
        Me.Controls.Add(Me.lb_filelist)
        Me.Controls.Add(Me.btn_filelist_m)
        Me.Controls.Add(Me.btn_filelist)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lb_ChangeFolder_m)
        Me.Controls.Add(Me.lb_ChangeFolder)
        Me.Controls.Add(Me.btn_ChangeFolder_m)
        Me.Controls.Add(Me.btn_ChangeFolder)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.lb_MainTitle)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frm_SysCtlSubMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "システム管理補助メニュー"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ChangeFolder_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ChangeFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_filelist_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_filelist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PathStrReplace_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PathStrReplace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DockindSep_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DockindSep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DocDelete_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DocDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_dbMente_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_dbMente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_BcpBackup_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_BcpBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DBImport_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_DBImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lb_MainTitle As System.Windows.Forms.Label
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents lb_ChangeFolder_m As System.Windows.Forms.Label
    Friend WithEvents lb_ChangeFolder As System.Windows.Forms.Label
    Friend WithEvents btn_ChangeFolder_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ChangeFolder As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lb_filelist_m As System.Windows.Forms.Label
    Friend WithEvents lb_filelist As System.Windows.Forms.Label
    Friend WithEvents btn_filelist_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_filelist As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lb_PathStrReplace_m As System.Windows.Forms.Label
    Friend WithEvents lb_PathStrReplace As System.Windows.Forms.Label
    Friend WithEvents btn_PathStrReplace_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_PathStrReplace As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lb_DockindSep_m As System.Windows.Forms.Label
    Friend WithEvents lb_DockindSep As System.Windows.Forms.Label
    Friend WithEvents btn_DockindSep_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_DockindSep As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lb_DocDelete_m As System.Windows.Forms.Label
    Friend WithEvents lb_DocDelete As System.Windows.Forms.Label
    Friend WithEvents btn_DocDelete_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_DocDelete As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lb_dbMente_m As System.Windows.Forms.Label
    Friend WithEvents lb_dbMente As System.Windows.Forms.Label
    Friend WithEvents btn_dbMente_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_dbMente As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lb_BcpBackup_m As System.Windows.Forms.Label
    Friend WithEvents lb_BcpBackup As System.Windows.Forms.Label
    Friend WithEvents btn_BcpBackup_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_BcpBackup As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lb_DBImport_m As System.Windows.Forms.Label
    Friend WithEvents lb_DBImport As System.Windows.Forms.Label
    Friend WithEvents btn_DBImport_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_DBImport As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
