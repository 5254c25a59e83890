<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SysCtlMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SysCtlMenu))
        Me.lb_MainTitle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn_TableExport_m = New System.Windows.Forms.PictureBox()
        Me.btn_TableExport = New System.Windows.Forms.PictureBox()
        Me.lb_TableExport_m = New System.Windows.Forms.Label()
        Me.lb_TableExport = New System.Windows.Forms.Label()
        Me.lb_TableExport_e = New System.Windows.Forms.Label()
        Me.btn_TableExport_e = New System.Windows.Forms.PictureBox()
        Me.lb_IDManager_m = New System.Windows.Forms.Label()
        Me.lb_IDManager = New System.Windows.Forms.Label()
        Me.lb_IDManager_e = New System.Windows.Forms.Label()
        Me.btn_IDManager_m = New System.Windows.Forms.PictureBox()
        Me.btn_IDManager = New System.Windows.Forms.PictureBox()
        Me.btn_IDManager_e = New System.Windows.Forms.PictureBox()
        Me.lb_ReDocReg = New System.Windows.Forms.Label()
        Me.lb_ReDocReg_e = New System.Windows.Forms.Label()
        Me.btn_ReDocReg_m = New System.Windows.Forms.PictureBox()
        Me.btn_ReDocReg = New System.Windows.Forms.PictureBox()
        Me.btn_ReDocReg_e = New System.Windows.Forms.PictureBox()
        Me.lb_TableImport_m = New System.Windows.Forms.Label()
        Me.lb_TableImport = New System.Windows.Forms.Label()
        Me.lb_TableImport_e = New System.Windows.Forms.Label()
        Me.btn_TableImport_m = New System.Windows.Forms.PictureBox()
        Me.btn_TableImport = New System.Windows.Forms.PictureBox()
        Me.btn_TableImport_e = New System.Windows.Forms.PictureBox()
        Me.lb_AllRecodeDel_m = New System.Windows.Forms.Label()
        Me.lb_AllRecodeDel = New System.Windows.Forms.Label()
        Me.lb_AllRecodeDel_e = New System.Windows.Forms.Label()
        Me.btn_AllRecodeDel_m = New System.Windows.Forms.PictureBox()
        Me.btn_AllRecodeDel = New System.Windows.Forms.PictureBox()
        Me.btn_AllRecodeDel_e = New System.Windows.Forms.PictureBox()
        Me.lb_RegSetFile_m = New System.Windows.Forms.Label()
        Me.lb_RegSetFile = New System.Windows.Forms.Label()
        Me.lb_RegSetFile_e = New System.Windows.Forms.Label()
        Me.btn_RegSetFile_m = New System.Windows.Forms.PictureBox()
        Me.btn_RegSetFile = New System.Windows.Forms.PictureBox()
        Me.btn_RegSetFile_e = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.lb_ReDocReg_m = New System.Windows.Forms.Label()
        Me.btn_dbappend = New System.Windows.Forms.PictureBox()
        Me.btn_dbappend_m = New System.Windows.Forms.PictureBox()
        Me.lb_dbappend = New System.Windows.Forms.Label()
        Me.lb_dbappend_m = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grp_hosyu = New System.Windows.Forms.GroupBox()
        Me.lb_SysCtlSubMenu_m = New System.Windows.Forms.Label()
        Me.lb_SysCtlSubMenu = New System.Windows.Forms.Label()
        Me.btn_SysCtlSubMenu_m = New System.Windows.Forms.PictureBox()
        Me.btn_SysCtlSubMenu = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lb_SearchItem_m = New System.Windows.Forms.Label()
        Me.lb_SearchItem = New System.Windows.Forms.Label()
        Me.lb_SearchItem_e = New System.Windows.Forms.Label()
        Me.btn_SearchItem_m = New System.Windows.Forms.PictureBox()
        Me.btn_SearchItem = New System.Windows.Forms.PictureBox()
        Me.btn_SearchItem_e = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.grp_Operation = New System.Windows.Forms.GroupBox()
        Me.lb_CrtSetFile_m = New System.Windows.Forms.Label()
        Me.lb_CrtSetFile = New System.Windows.Forms.Label()
        Me.lb_CrtSetFile_e = New System.Windows.Forms.Label()
        Me.btn_CrtSetFile_m = New System.Windows.Forms.PictureBox()
        Me.btn_CrtSetFile_e = New System.Windows.Forms.PictureBox()
        Me.btn_CrtSetFile = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lb_Opelog_m = New System.Windows.Forms.Label()
        Me.lb_Opelog = New System.Windows.Forms.Label()
        Me.lb_Opelog_e = New System.Windows.Forms.Label()
        Me.btn_Opelog_m = New System.Windows.Forms.PictureBox()
        Me.btn_Opelog = New System.Windows.Forms.PictureBox()
        Me.btn_Opelog_e = New System.Windows.Forms.PictureBox()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_TableExport_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_TableExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_TableExport_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_IDManager_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_IDManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_IDManager_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ReDocReg_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ReDocReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ReDocReg_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_TableImport_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_TableImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_TableImport_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_AllRecodeDel_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_AllRecodeDel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_AllRecodeDel_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_RegSetFile_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_RegSetFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_RegSetFile_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_dbappend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_dbappend_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_hosyu.SuspendLayout()
        CType(Me.btn_SysCtlSubMenu_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SysCtlSubMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SearchItem_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SearchItem_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Operation.SuspendLayout()
        CType(Me.btn_CrtSetFile_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_CrtSetFile_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_CrtSetFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Opelog_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Opelog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Opelog_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_MainTitle
        '
        Me.lb_MainTitle.AutoSize = True
        Me.lb_MainTitle.BackColor = System.Drawing.Color.Transparent
        Me.lb_MainTitle.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MainTitle.ForeColor = System.Drawing.Color.Black
        Me.lb_MainTitle.Location = New System.Drawing.Point(452, 15)
        Me.lb_MainTitle.Name = "lb_MainTitle"
        Me.lb_MainTitle.Size = New System.Drawing.Size(255, 36)
        Me.lb_MainTitle.TabIndex = 138
        Me.lb_MainTitle.Text = "システム管理メニュー"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(700, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 24)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "削除したデータを元に戻します"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(706, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(298, 24)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "登録用データと文書を照合して一括登録"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(186, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(314, 24)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "システム利用者情報の登録管理を行います"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1065, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1090
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1065, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(85, 31)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1089
        Me.btn_Rtn.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(186, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(305, 24)
        Me.Label5.TabIndex = 1092
        Me.Label5.Text = "テーブルをtsv形式にエクスポートします"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(186, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(305, 24)
        Me.Label6.TabIndex = 1094
        Me.Label6.Text = "tsv形式のファイルからインポートします"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(186, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(234, 24)
        Me.Label7.TabIndex = 1096
        Me.Label7.Text = "登録済データを全件削除します"
        '
        'btn_TableExport_m
        '
        Me.btn_TableExport_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_TableExport_m.Image = CType(resources.GetObject("btn_TableExport_m.Image"), System.Drawing.Image)
        Me.btn_TableExport_m.Location = New System.Drawing.Point(20, 128)
        Me.btn_TableExport_m.Name = "btn_TableExport_m"
        Me.btn_TableExport_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_TableExport_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_TableExport_m.TabIndex = 1109
        Me.btn_TableExport_m.TabStop = False
        Me.btn_TableExport_m.Visible = False
        '
        'btn_TableExport
        '
        Me.btn_TableExport.BackColor = System.Drawing.Color.Transparent
        Me.btn_TableExport.Image = CType(resources.GetObject("btn_TableExport.Image"), System.Drawing.Image)
        Me.btn_TableExport.Location = New System.Drawing.Point(20, 128)
        Me.btn_TableExport.Name = "btn_TableExport"
        Me.btn_TableExport.Size = New System.Drawing.Size(160, 72)
        Me.btn_TableExport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_TableExport.TabIndex = 1108
        Me.btn_TableExport.TabStop = False
        '
        'lb_TableExport_m
        '
        Me.lb_TableExport_m.AutoSize = True
        Me.lb_TableExport_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_TableExport_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TableExport_m.ForeColor = System.Drawing.Color.Red
        Me.lb_TableExport_m.Location = New System.Drawing.Point(48, 153)
        Me.lb_TableExport_m.Name = "lb_TableExport_m"
        Me.lb_TableExport_m.Size = New System.Drawing.Size(106, 24)
        Me.lb_TableExport_m.TabIndex = 1112
        Me.lb_TableExport_m.Text = "エクスポート"
        Me.lb_TableExport_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_TableExport_m.Visible = False
        '
        'lb_TableExport
        '
        Me.lb_TableExport.AutoSize = True
        Me.lb_TableExport.BackColor = System.Drawing.Color.Transparent
        Me.lb_TableExport.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TableExport.Location = New System.Drawing.Point(48, 153)
        Me.lb_TableExport.Name = "lb_TableExport"
        Me.lb_TableExport.Size = New System.Drawing.Size(106, 24)
        Me.lb_TableExport.TabIndex = 1111
        Me.lb_TableExport.Text = "エクスポート"
        Me.lb_TableExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_TableExport_e
        '
        Me.lb_TableExport_e.AutoSize = True
        Me.lb_TableExport_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_TableExport_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TableExport_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_TableExport_e.Location = New System.Drawing.Point(48, 153)
        Me.lb_TableExport_e.Name = "lb_TableExport_e"
        Me.lb_TableExport_e.Size = New System.Drawing.Size(106, 24)
        Me.lb_TableExport_e.TabIndex = 1113
        Me.lb_TableExport_e.Text = "エクスポート"
        Me.lb_TableExport_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_TableExport_e.Visible = False
        '
        'btn_TableExport_e
        '
        Me.btn_TableExport_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_TableExport_e.Image = CType(resources.GetObject("btn_TableExport_e.Image"), System.Drawing.Image)
        Me.btn_TableExport_e.Location = New System.Drawing.Point(20, 128)
        Me.btn_TableExport_e.Name = "btn_TableExport_e"
        Me.btn_TableExport_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_TableExport_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_TableExport_e.TabIndex = 1110
        Me.btn_TableExport_e.TabStop = False
        Me.btn_TableExport_e.Visible = False
        '
        'lb_IDManager_m
        '
        Me.lb_IDManager_m.AutoSize = True
        Me.lb_IDManager_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_IDManager_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_IDManager_m.ForeColor = System.Drawing.Color.Red
        Me.lb_IDManager_m.Location = New System.Drawing.Point(56, 50)
        Me.lb_IDManager_m.Name = "lb_IDManager_m"
        Me.lb_IDManager_m.Size = New System.Drawing.Size(90, 24)
        Me.lb_IDManager_m.TabIndex = 1118
        Me.lb_IDManager_m.Text = "利用者管理" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lb_IDManager_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_IDManager_m.Visible = False
        '
        'lb_IDManager
        '
        Me.lb_IDManager.AutoSize = True
        Me.lb_IDManager.BackColor = System.Drawing.Color.Transparent
        Me.lb_IDManager.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_IDManager.Location = New System.Drawing.Point(56, 50)
        Me.lb_IDManager.Name = "lb_IDManager"
        Me.lb_IDManager.Size = New System.Drawing.Size(90, 24)
        Me.lb_IDManager.TabIndex = 1117
        Me.lb_IDManager.Text = "利用者管理"
        Me.lb_IDManager.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_IDManager_e
        '
        Me.lb_IDManager_e.AutoSize = True
        Me.lb_IDManager_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_IDManager_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_IDManager_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_IDManager_e.Location = New System.Drawing.Point(56, 50)
        Me.lb_IDManager_e.Name = "lb_IDManager_e"
        Me.lb_IDManager_e.Size = New System.Drawing.Size(90, 24)
        Me.lb_IDManager_e.TabIndex = 1119
        Me.lb_IDManager_e.Text = "利用者管理"
        Me.lb_IDManager_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_IDManager_e.Visible = False
        '
        'btn_IDManager_m
        '
        Me.btn_IDManager_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_IDManager_m.Image = CType(resources.GetObject("btn_IDManager_m.Image"), System.Drawing.Image)
        Me.btn_IDManager_m.Location = New System.Drawing.Point(20, 27)
        Me.btn_IDManager_m.Name = "btn_IDManager_m"
        Me.btn_IDManager_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_IDManager_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_IDManager_m.TabIndex = 1115
        Me.btn_IDManager_m.TabStop = False
        Me.btn_IDManager_m.Visible = False
        '
        'btn_IDManager
        '
        Me.btn_IDManager.BackColor = System.Drawing.Color.Transparent
        Me.btn_IDManager.Image = CType(resources.GetObject("btn_IDManager.Image"), System.Drawing.Image)
        Me.btn_IDManager.Location = New System.Drawing.Point(20, 27)
        Me.btn_IDManager.Name = "btn_IDManager"
        Me.btn_IDManager.Size = New System.Drawing.Size(160, 72)
        Me.btn_IDManager.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_IDManager.TabIndex = 1114
        Me.btn_IDManager.TabStop = False
        '
        'btn_IDManager_e
        '
        Me.btn_IDManager_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_IDManager_e.Image = CType(resources.GetObject("btn_IDManager_e.Image"), System.Drawing.Image)
        Me.btn_IDManager_e.Location = New System.Drawing.Point(20, 27)
        Me.btn_IDManager_e.Name = "btn_IDManager_e"
        Me.btn_IDManager_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_IDManager_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_IDManager_e.TabIndex = 1116
        Me.btn_IDManager_e.TabStop = False
        Me.btn_IDManager_e.Visible = False
        '
        'lb_ReDocReg
        '
        Me.lb_ReDocReg.AutoSize = True
        Me.lb_ReDocReg.BackColor = System.Drawing.Color.Transparent
        Me.lb_ReDocReg.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ReDocReg.Location = New System.Drawing.Point(553, 50)
        Me.lb_ReDocReg.Name = "lb_ReDocReg"
        Me.lb_ReDocReg.Size = New System.Drawing.Size(122, 24)
        Me.lb_ReDocReg.TabIndex = 1123
        Me.lb_ReDocReg.Text = "削除データ復活"
        Me.lb_ReDocReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_ReDocReg_e
        '
        Me.lb_ReDocReg_e.AutoSize = True
        Me.lb_ReDocReg_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_ReDocReg_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ReDocReg_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_ReDocReg_e.Location = New System.Drawing.Point(553, 50)
        Me.lb_ReDocReg_e.Name = "lb_ReDocReg_e"
        Me.lb_ReDocReg_e.Size = New System.Drawing.Size(122, 24)
        Me.lb_ReDocReg_e.TabIndex = 1125
        Me.lb_ReDocReg_e.Text = "削除データ復活"
        Me.lb_ReDocReg_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_ReDocReg_e.Visible = False
        '
        'btn_ReDocReg_m
        '
        Me.btn_ReDocReg_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_ReDocReg_m.Image = CType(resources.GetObject("btn_ReDocReg_m.Image"), System.Drawing.Image)
        Me.btn_ReDocReg_m.Location = New System.Drawing.Point(534, 27)
        Me.btn_ReDocReg_m.Name = "btn_ReDocReg_m"
        Me.btn_ReDocReg_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_ReDocReg_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_ReDocReg_m.TabIndex = 1121
        Me.btn_ReDocReg_m.TabStop = False
        Me.btn_ReDocReg_m.Visible = False
        '
        'btn_ReDocReg
        '
        Me.btn_ReDocReg.BackColor = System.Drawing.Color.Transparent
        Me.btn_ReDocReg.Image = CType(resources.GetObject("btn_ReDocReg.Image"), System.Drawing.Image)
        Me.btn_ReDocReg.Location = New System.Drawing.Point(534, 27)
        Me.btn_ReDocReg.Name = "btn_ReDocReg"
        Me.btn_ReDocReg.Size = New System.Drawing.Size(160, 72)
        Me.btn_ReDocReg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_ReDocReg.TabIndex = 1120
        Me.btn_ReDocReg.TabStop = False
        '
        'btn_ReDocReg_e
        '
        Me.btn_ReDocReg_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_ReDocReg_e.Image = CType(resources.GetObject("btn_ReDocReg_e.Image"), System.Drawing.Image)
        Me.btn_ReDocReg_e.Location = New System.Drawing.Point(534, 27)
        Me.btn_ReDocReg_e.Name = "btn_ReDocReg_e"
        Me.btn_ReDocReg_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_ReDocReg_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_ReDocReg_e.TabIndex = 1122
        Me.btn_ReDocReg_e.TabStop = False
        Me.btn_ReDocReg_e.Visible = False
        '
        'lb_TableImport_m
        '
        Me.lb_TableImport_m.AutoSize = True
        Me.lb_TableImport_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_TableImport_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TableImport_m.ForeColor = System.Drawing.Color.Red
        Me.lb_TableImport_m.Location = New System.Drawing.Point(57, 152)
        Me.lb_TableImport_m.Name = "lb_TableImport_m"
        Me.lb_TableImport_m.Size = New System.Drawing.Size(90, 24)
        Me.lb_TableImport_m.TabIndex = 1130
        Me.lb_TableImport_m.Text = "インポート" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lb_TableImport_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_TableImport_m.Visible = False
        '
        'lb_TableImport
        '
        Me.lb_TableImport.AutoSize = True
        Me.lb_TableImport.BackColor = System.Drawing.Color.Transparent
        Me.lb_TableImport.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TableImport.Location = New System.Drawing.Point(57, 152)
        Me.lb_TableImport.Name = "lb_TableImport"
        Me.lb_TableImport.Size = New System.Drawing.Size(90, 24)
        Me.lb_TableImport.TabIndex = 1129
        Me.lb_TableImport.Text = "インポート"
        Me.lb_TableImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_TableImport_e
        '
        Me.lb_TableImport_e.AutoSize = True
        Me.lb_TableImport_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_TableImport_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_TableImport_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_TableImport_e.Location = New System.Drawing.Point(57, 152)
        Me.lb_TableImport_e.Name = "lb_TableImport_e"
        Me.lb_TableImport_e.Size = New System.Drawing.Size(90, 24)
        Me.lb_TableImport_e.TabIndex = 1131
        Me.lb_TableImport_e.Text = "インポート" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lb_TableImport_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_TableImport_m
        '
        Me.btn_TableImport_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_TableImport_m.Image = CType(resources.GetObject("btn_TableImport_m.Image"), System.Drawing.Image)
        Me.btn_TableImport_m.Location = New System.Drawing.Point(20, 127)
        Me.btn_TableImport_m.Name = "btn_TableImport_m"
        Me.btn_TableImport_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_TableImport_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_TableImport_m.TabIndex = 1127
        Me.btn_TableImport_m.TabStop = False
        Me.btn_TableImport_m.Visible = False
        '
        'btn_TableImport
        '
        Me.btn_TableImport.BackColor = System.Drawing.Color.Transparent
        Me.btn_TableImport.Image = CType(resources.GetObject("btn_TableImport.Image"), System.Drawing.Image)
        Me.btn_TableImport.Location = New System.Drawing.Point(20, 127)
        Me.btn_TableImport.Name = "btn_TableImport"
        Me.btn_TableImport.Size = New System.Drawing.Size(160, 72)
        Me.btn_TableImport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_TableImport.TabIndex = 1126
        Me.btn_TableImport.TabStop = False
        '
        'btn_TableImport_e
        '
        Me.btn_TableImport_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_TableImport_e.Image = CType(resources.GetObject("btn_TableImport_e.Image"), System.Drawing.Image)
        Me.btn_TableImport_e.Location = New System.Drawing.Point(20, 127)
        Me.btn_TableImport_e.Name = "btn_TableImport_e"
        Me.btn_TableImport_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_TableImport_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_TableImport_e.TabIndex = 1128
        Me.btn_TableImport_e.TabStop = False
        '
        'lb_AllRecodeDel_m
        '
        Me.lb_AllRecodeDel_m.AutoSize = True
        Me.lb_AllRecodeDel_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_AllRecodeDel_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_AllRecodeDel_m.ForeColor = System.Drawing.Color.Red
        Me.lb_AllRecodeDel_m.Location = New System.Drawing.Point(65, 252)
        Me.lb_AllRecodeDel_m.Name = "lb_AllRecodeDel_m"
        Me.lb_AllRecodeDel_m.Size = New System.Drawing.Size(74, 24)
        Me.lb_AllRecodeDel_m.TabIndex = 1136
        Me.lb_AllRecodeDel_m.Text = "全件削除"
        Me.lb_AllRecodeDel_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_AllRecodeDel_m.Visible = False
        '
        'lb_AllRecodeDel
        '
        Me.lb_AllRecodeDel.AutoSize = True
        Me.lb_AllRecodeDel.BackColor = System.Drawing.Color.Transparent
        Me.lb_AllRecodeDel.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_AllRecodeDel.Location = New System.Drawing.Point(65, 252)
        Me.lb_AllRecodeDel.Name = "lb_AllRecodeDel"
        Me.lb_AllRecodeDel.Size = New System.Drawing.Size(74, 24)
        Me.lb_AllRecodeDel.TabIndex = 1135
        Me.lb_AllRecodeDel.Text = "全件削除"
        Me.lb_AllRecodeDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_AllRecodeDel_e
        '
        Me.lb_AllRecodeDel_e.AutoSize = True
        Me.lb_AllRecodeDel_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_AllRecodeDel_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_AllRecodeDel_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_AllRecodeDel_e.Location = New System.Drawing.Point(65, 252)
        Me.lb_AllRecodeDel_e.Name = "lb_AllRecodeDel_e"
        Me.lb_AllRecodeDel_e.Size = New System.Drawing.Size(74, 24)
        Me.lb_AllRecodeDel_e.TabIndex = 1137
        Me.lb_AllRecodeDel_e.Text = "全件削除"
        Me.lb_AllRecodeDel_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_AllRecodeDel_m
        '
        Me.btn_AllRecodeDel_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_AllRecodeDel_m.Image = CType(resources.GetObject("btn_AllRecodeDel_m.Image"), System.Drawing.Image)
        Me.btn_AllRecodeDel_m.Location = New System.Drawing.Point(20, 227)
        Me.btn_AllRecodeDel_m.Name = "btn_AllRecodeDel_m"
        Me.btn_AllRecodeDel_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_AllRecodeDel_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_AllRecodeDel_m.TabIndex = 1133
        Me.btn_AllRecodeDel_m.TabStop = False
        Me.btn_AllRecodeDel_m.Visible = False
        '
        'btn_AllRecodeDel
        '
        Me.btn_AllRecodeDel.BackColor = System.Drawing.Color.Transparent
        Me.btn_AllRecodeDel.Image = CType(resources.GetObject("btn_AllRecodeDel.Image"), System.Drawing.Image)
        Me.btn_AllRecodeDel.Location = New System.Drawing.Point(20, 227)
        Me.btn_AllRecodeDel.Name = "btn_AllRecodeDel"
        Me.btn_AllRecodeDel.Size = New System.Drawing.Size(160, 72)
        Me.btn_AllRecodeDel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_AllRecodeDel.TabIndex = 1132
        Me.btn_AllRecodeDel.TabStop = False
        '
        'btn_AllRecodeDel_e
        '
        Me.btn_AllRecodeDel_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_AllRecodeDel_e.Image = CType(resources.GetObject("btn_AllRecodeDel_e.Image"), System.Drawing.Image)
        Me.btn_AllRecodeDel_e.Location = New System.Drawing.Point(20, 227)
        Me.btn_AllRecodeDel_e.Name = "btn_AllRecodeDel_e"
        Me.btn_AllRecodeDel_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_AllRecodeDel_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_AllRecodeDel_e.TabIndex = 1134
        Me.btn_AllRecodeDel_e.TabStop = False
        '
        'lb_RegSetFile_m
        '
        Me.lb_RegSetFile_m.AutoSize = True
        Me.lb_RegSetFile_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_RegSetFile_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegSetFile_m.ForeColor = System.Drawing.Color.Red
        Me.lb_RegSetFile_m.Location = New System.Drawing.Point(580, 251)
        Me.lb_RegSetFile_m.Name = "lb_RegSetFile_m"
        Me.lb_RegSetFile_m.Size = New System.Drawing.Size(74, 24)
        Me.lb_RegSetFile_m.TabIndex = 1142
        Me.lb_RegSetFile_m.Text = "一括登録"
        Me.lb_RegSetFile_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_RegSetFile_m.Visible = False
        '
        'lb_RegSetFile
        '
        Me.lb_RegSetFile.AutoSize = True
        Me.lb_RegSetFile.BackColor = System.Drawing.Color.Transparent
        Me.lb_RegSetFile.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegSetFile.Location = New System.Drawing.Point(580, 251)
        Me.lb_RegSetFile.Name = "lb_RegSetFile"
        Me.lb_RegSetFile.Size = New System.Drawing.Size(74, 24)
        Me.lb_RegSetFile.TabIndex = 1141
        Me.lb_RegSetFile.Text = "一括登録"
        Me.lb_RegSetFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_RegSetFile_e
        '
        Me.lb_RegSetFile_e.AutoSize = True
        Me.lb_RegSetFile_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_RegSetFile_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegSetFile_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_RegSetFile_e.Location = New System.Drawing.Point(580, 251)
        Me.lb_RegSetFile_e.Name = "lb_RegSetFile_e"
        Me.lb_RegSetFile_e.Size = New System.Drawing.Size(74, 24)
        Me.lb_RegSetFile_e.TabIndex = 1143
        Me.lb_RegSetFile_e.Text = "一括登録"
        Me.lb_RegSetFile_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_RegSetFile_e.Visible = False
        '
        'btn_RegSetFile_m
        '
        Me.btn_RegSetFile_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_RegSetFile_m.Image = CType(resources.GetObject("btn_RegSetFile_m.Image"), System.Drawing.Image)
        Me.btn_RegSetFile_m.Location = New System.Drawing.Point(534, 227)
        Me.btn_RegSetFile_m.Name = "btn_RegSetFile_m"
        Me.btn_RegSetFile_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_RegSetFile_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_RegSetFile_m.TabIndex = 1139
        Me.btn_RegSetFile_m.TabStop = False
        Me.btn_RegSetFile_m.Visible = False
        '
        'btn_RegSetFile
        '
        Me.btn_RegSetFile.BackColor = System.Drawing.Color.Transparent
        Me.btn_RegSetFile.Image = CType(resources.GetObject("btn_RegSetFile.Image"), System.Drawing.Image)
        Me.btn_RegSetFile.Location = New System.Drawing.Point(534, 227)
        Me.btn_RegSetFile.Name = "btn_RegSetFile"
        Me.btn_RegSetFile.Size = New System.Drawing.Size(160, 72)
        Me.btn_RegSetFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_RegSetFile.TabIndex = 1138
        Me.btn_RegSetFile.TabStop = False
        '
        'btn_RegSetFile_e
        '
        Me.btn_RegSetFile_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_RegSetFile_e.Image = CType(resources.GetObject("btn_RegSetFile_e.Image"), System.Drawing.Image)
        Me.btn_RegSetFile_e.Location = New System.Drawing.Point(534, 227)
        Me.btn_RegSetFile_e.Name = "btn_RegSetFile_e"
        Me.btn_RegSetFile_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_RegSetFile_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_RegSetFile_e.TabIndex = 1140
        Me.btn_RegSetFile_e.TabStop = False
        Me.btn_RegSetFile_e.Visible = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(107, 26)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(256, 20)
        Me.InfoMsg1.TabIndex = 1144
        Me.InfoMsg1.Text = "起動されるまでしばらくお待ちください。"
        '
        'lb_ReDocReg_m
        '
        Me.lb_ReDocReg_m.AutoSize = True
        Me.lb_ReDocReg_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_ReDocReg_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ReDocReg_m.ForeColor = System.Drawing.Color.Red
        Me.lb_ReDocReg_m.Location = New System.Drawing.Point(553, 50)
        Me.lb_ReDocReg_m.Name = "lb_ReDocReg_m"
        Me.lb_ReDocReg_m.Size = New System.Drawing.Size(122, 24)
        Me.lb_ReDocReg_m.TabIndex = 1124
        Me.lb_ReDocReg_m.Text = "削除データ復活"
        Me.lb_ReDocReg_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_ReDocReg_m.Visible = False
        '
        'btn_dbappend
        '
        Me.btn_dbappend.BackColor = System.Drawing.Color.Transparent
        Me.btn_dbappend.Image = CType(resources.GetObject("btn_dbappend.Image"), System.Drawing.Image)
        Me.btn_dbappend.Location = New System.Drawing.Point(534, 127)
        Me.btn_dbappend.Name = "btn_dbappend"
        Me.btn_dbappend.Size = New System.Drawing.Size(160, 72)
        Me.btn_dbappend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_dbappend.TabIndex = 1185
        Me.btn_dbappend.TabStop = False
        '
        'btn_dbappend_m
        '
        Me.btn_dbappend_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_dbappend_m.Image = CType(resources.GetObject("btn_dbappend_m.Image"), System.Drawing.Image)
        Me.btn_dbappend_m.Location = New System.Drawing.Point(534, 127)
        Me.btn_dbappend_m.Name = "btn_dbappend_m"
        Me.btn_dbappend_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_dbappend_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_dbappend_m.TabIndex = 1188
        Me.btn_dbappend_m.TabStop = False
        Me.btn_dbappend_m.Visible = False
        '
        'lb_dbappend
        '
        Me.lb_dbappend.AutoSize = True
        Me.lb_dbappend.BackColor = System.Drawing.Color.Transparent
        Me.lb_dbappend.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dbappend.Location = New System.Drawing.Point(580, 152)
        Me.lb_dbappend.Name = "lb_dbappend"
        Me.lb_dbappend.Size = New System.Drawing.Size(74, 24)
        Me.lb_dbappend.TabIndex = 1194
        Me.lb_dbappend.Text = "ＤＢ追加"
        Me.lb_dbappend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_dbappend_m
        '
        Me.lb_dbappend_m.AutoSize = True
        Me.lb_dbappend_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_dbappend_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dbappend_m.ForeColor = System.Drawing.Color.Red
        Me.lb_dbappend_m.Location = New System.Drawing.Point(580, 152)
        Me.lb_dbappend_m.Name = "lb_dbappend_m"
        Me.lb_dbappend_m.Size = New System.Drawing.Size(74, 24)
        Me.lb_dbappend_m.TabIndex = 1195
        Me.lb_dbappend_m.Text = "ＤＢ追加"
        Me.lb_dbappend_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_dbappend_m.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(700, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(234, 24)
        Me.Label13.TabIndex = 1196
        Me.Label13.Text = "テーブルにデータを追加します"
        '
        'grp_hosyu
        '
        Me.grp_hosyu.Controls.Add(Me.lb_SysCtlSubMenu_m)
        Me.grp_hosyu.Controls.Add(Me.lb_SysCtlSubMenu)
        Me.grp_hosyu.Controls.Add(Me.btn_SysCtlSubMenu_m)
        Me.grp_hosyu.Controls.Add(Me.btn_SysCtlSubMenu)
        Me.grp_hosyu.Controls.Add(Me.Label10)
        Me.grp_hosyu.Controls.Add(Me.lb_AllRecodeDel_m)
        Me.grp_hosyu.Controls.Add(Me.lb_AllRecodeDel)
        Me.grp_hosyu.Controls.Add(Me.lb_AllRecodeDel_e)
        Me.grp_hosyu.Controls.Add(Me.btn_AllRecodeDel_m)
        Me.grp_hosyu.Controls.Add(Me.btn_AllRecodeDel)
        Me.grp_hosyu.Controls.Add(Me.lb_dbappend_m)
        Me.grp_hosyu.Controls.Add(Me.lb_dbappend)
        Me.grp_hosyu.Controls.Add(Me.lb_SearchItem_m)
        Me.grp_hosyu.Controls.Add(Me.lb_SearchItem)
        Me.grp_hosyu.Controls.Add(Me.lb_TableImport_m)
        Me.grp_hosyu.Controls.Add(Me.lb_SearchItem_e)
        Me.grp_hosyu.Controls.Add(Me.lb_TableImport)
        Me.grp_hosyu.Controls.Add(Me.btn_SearchItem_m)
        Me.grp_hosyu.Controls.Add(Me.lb_TableImport_e)
        Me.grp_hosyu.Controls.Add(Me.btn_SearchItem)
        Me.grp_hosyu.Controls.Add(Me.btn_TableImport_m)
        Me.grp_hosyu.Controls.Add(Me.btn_SearchItem_e)
        Me.grp_hosyu.Controls.Add(Me.btn_TableImport)
        Me.grp_hosyu.Controls.Add(Me.Label12)
        Me.grp_hosyu.Controls.Add(Me.Label6)
        Me.grp_hosyu.Controls.Add(Me.btn_TableImport_e)
        Me.grp_hosyu.Controls.Add(Me.btn_dbappend_m)
        Me.grp_hosyu.Controls.Add(Me.btn_dbappend)
        Me.grp_hosyu.Controls.Add(Me.Label13)
        Me.grp_hosyu.Controls.Add(Me.lb_IDManager_m)
        Me.grp_hosyu.Controls.Add(Me.lb_IDManager)
        Me.grp_hosyu.Controls.Add(Me.Label7)
        Me.grp_hosyu.Controls.Add(Me.lb_IDManager_e)
        Me.grp_hosyu.Controls.Add(Me.btn_AllRecodeDel_e)
        Me.grp_hosyu.Controls.Add(Me.btn_IDManager_m)
        Me.grp_hosyu.Controls.Add(Me.btn_IDManager)
        Me.grp_hosyu.Controls.Add(Me.btn_IDManager_e)
        Me.grp_hosyu.Controls.Add(Me.Label3)
        Me.grp_hosyu.Location = New System.Drawing.Point(80, 370)
        Me.grp_hosyu.Name = "grp_hosyu"
        Me.grp_hosyu.Size = New System.Drawing.Size(1020, 310)
        Me.grp_hosyu.TabIndex = 1212
        Me.grp_hosyu.TabStop = False
        Me.grp_hosyu.Text = "システム管理者専用"
        Me.grp_hosyu.Visible = False
        '
        'lb_SysCtlSubMenu_m
        '
        Me.lb_SysCtlSubMenu_m.AutoSize = True
        Me.lb_SysCtlSubMenu_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_SysCtlSubMenu_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SysCtlSubMenu_m.ForeColor = System.Drawing.Color.Red
        Me.lb_SysCtlSubMenu_m.Location = New System.Drawing.Point(578, 252)
        Me.lb_SysCtlSubMenu_m.Name = "lb_SysCtlSubMenu_m"
        Me.lb_SysCtlSubMenu_m.Size = New System.Drawing.Size(74, 24)
        Me.lb_SysCtlSubMenu_m.TabIndex = 1224
        Me.lb_SysCtlSubMenu_m.Text = "補助機能"
        Me.lb_SysCtlSubMenu_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_SysCtlSubMenu_m.Visible = False
        '
        'lb_SysCtlSubMenu
        '
        Me.lb_SysCtlSubMenu.AutoSize = True
        Me.lb_SysCtlSubMenu.BackColor = System.Drawing.Color.Transparent
        Me.lb_SysCtlSubMenu.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SysCtlSubMenu.Location = New System.Drawing.Point(578, 252)
        Me.lb_SysCtlSubMenu.Name = "lb_SysCtlSubMenu"
        Me.lb_SysCtlSubMenu.Size = New System.Drawing.Size(74, 24)
        Me.lb_SysCtlSubMenu.TabIndex = 1223
        Me.lb_SysCtlSubMenu.Text = "補助機能"
        Me.lb_SysCtlSubMenu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_SysCtlSubMenu_m
        '
        Me.btn_SysCtlSubMenu_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_SysCtlSubMenu_m.Image = CType(resources.GetObject("btn_SysCtlSubMenu_m.Image"), System.Drawing.Image)
        Me.btn_SysCtlSubMenu_m.Location = New System.Drawing.Point(534, 227)
        Me.btn_SysCtlSubMenu_m.Name = "btn_SysCtlSubMenu_m"
        Me.btn_SysCtlSubMenu_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_SysCtlSubMenu_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_SysCtlSubMenu_m.TabIndex = 1222
        Me.btn_SysCtlSubMenu_m.TabStop = False
        Me.btn_SysCtlSubMenu_m.Visible = False
        '
        'btn_SysCtlSubMenu
        '
        Me.btn_SysCtlSubMenu.BackColor = System.Drawing.Color.Transparent
        Me.btn_SysCtlSubMenu.Image = CType(resources.GetObject("btn_SysCtlSubMenu.Image"), System.Drawing.Image)
        Me.btn_SysCtlSubMenu.Location = New System.Drawing.Point(534, 227)
        Me.btn_SysCtlSubMenu.Name = "btn_SysCtlSubMenu"
        Me.btn_SysCtlSubMenu.Size = New System.Drawing.Size(160, 72)
        Me.btn_SysCtlSubMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_SysCtlSubMenu.TabIndex = 1221
        Me.btn_SysCtlSubMenu.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(700, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(282, 24)
        Me.Label10.TabIndex = 1225
        Me.Label10.Text = "システム管理補助機能メニューを起動"
        '
        'lb_SearchItem_m
        '
        Me.lb_SearchItem_m.AutoSize = True
        Me.lb_SearchItem_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_SearchItem_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SearchItem_m.ForeColor = System.Drawing.Color.Red
        Me.lb_SearchItem_m.Location = New System.Drawing.Point(562, 52)
        Me.lb_SearchItem_m.Name = "lb_SearchItem_m"
        Me.lb_SearchItem_m.Size = New System.Drawing.Size(106, 24)
        Me.lb_SearchItem_m.TabIndex = 1217
        Me.lb_SearchItem_m.Text = "検索項目設定"
        Me.lb_SearchItem_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_SearchItem_m.Visible = False
        '
        'lb_SearchItem
        '
        Me.lb_SearchItem.AutoSize = True
        Me.lb_SearchItem.BackColor = System.Drawing.Color.Transparent
        Me.lb_SearchItem.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SearchItem.Location = New System.Drawing.Point(562, 52)
        Me.lb_SearchItem.Name = "lb_SearchItem"
        Me.lb_SearchItem.Size = New System.Drawing.Size(106, 24)
        Me.lb_SearchItem.TabIndex = 1216
        Me.lb_SearchItem.Text = "検索項目設定"
        Me.lb_SearchItem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_SearchItem_e
        '
        Me.lb_SearchItem_e.AutoSize = True
        Me.lb_SearchItem_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_SearchItem_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SearchItem_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_SearchItem_e.Location = New System.Drawing.Point(562, 52)
        Me.lb_SearchItem_e.Name = "lb_SearchItem_e"
        Me.lb_SearchItem_e.Size = New System.Drawing.Size(106, 24)
        Me.lb_SearchItem_e.TabIndex = 1220
        Me.lb_SearchItem_e.Text = "検索項目設定"
        Me.lb_SearchItem_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_SearchItem_e.Visible = False
        '
        'btn_SearchItem_m
        '
        Me.btn_SearchItem_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_SearchItem_m.Image = CType(resources.GetObject("btn_SearchItem_m.Image"), System.Drawing.Image)
        Me.btn_SearchItem_m.Location = New System.Drawing.Point(534, 27)
        Me.btn_SearchItem_m.Name = "btn_SearchItem_m"
        Me.btn_SearchItem_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_SearchItem_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_SearchItem_m.TabIndex = 1212
        Me.btn_SearchItem_m.TabStop = False
        Me.btn_SearchItem_m.Visible = False
        '
        'btn_SearchItem
        '
        Me.btn_SearchItem.BackColor = System.Drawing.Color.Transparent
        Me.btn_SearchItem.Image = CType(resources.GetObject("btn_SearchItem.Image"), System.Drawing.Image)
        Me.btn_SearchItem.Location = New System.Drawing.Point(534, 27)
        Me.btn_SearchItem.Name = "btn_SearchItem"
        Me.btn_SearchItem.Size = New System.Drawing.Size(160, 72)
        Me.btn_SearchItem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_SearchItem.TabIndex = 1213
        Me.btn_SearchItem.TabStop = False
        '
        'btn_SearchItem_e
        '
        Me.btn_SearchItem_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_SearchItem_e.Image = CType(resources.GetObject("btn_SearchItem_e.Image"), System.Drawing.Image)
        Me.btn_SearchItem_e.Location = New System.Drawing.Point(534, 27)
        Me.btn_SearchItem_e.Name = "btn_SearchItem_e"
        Me.btn_SearchItem_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_SearchItem_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_SearchItem_e.TabIndex = 1219
        Me.btn_SearchItem_e.TabStop = False
        Me.btn_SearchItem_e.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(700, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(234, 24)
        Me.Label12.TabIndex = 1218
        Me.Label12.Text = "検索キー項目の設定を行います"
        '
        'grp_Operation
        '
        Me.grp_Operation.Controls.Add(Me.lb_CrtSetFile_m)
        Me.grp_Operation.Controls.Add(Me.lb_CrtSetFile)
        Me.grp_Operation.Controls.Add(Me.lb_CrtSetFile_e)
        Me.grp_Operation.Controls.Add(Me.btn_CrtSetFile_m)
        Me.grp_Operation.Controls.Add(Me.btn_CrtSetFile_e)
        Me.grp_Operation.Controls.Add(Me.btn_CrtSetFile)
        Me.grp_Operation.Controls.Add(Me.Label14)
        Me.grp_Operation.Controls.Add(Me.Label16)
        Me.grp_Operation.Controls.Add(Me.lb_TableExport_m)
        Me.grp_Operation.Controls.Add(Me.lb_TableExport)
        Me.grp_Operation.Controls.Add(Me.lb_TableExport_e)
        Me.grp_Operation.Controls.Add(Me.btn_TableExport_m)
        Me.grp_Operation.Controls.Add(Me.btn_TableExport)
        Me.grp_Operation.Controls.Add(Me.Label4)
        Me.grp_Operation.Controls.Add(Me.lb_Opelog_m)
        Me.grp_Operation.Controls.Add(Me.lb_Opelog)
        Me.grp_Operation.Controls.Add(Me.lb_Opelog_e)
        Me.grp_Operation.Controls.Add(Me.btn_Opelog_m)
        Me.grp_Operation.Controls.Add(Me.btn_Opelog)
        Me.grp_Operation.Controls.Add(Me.btn_Opelog_e)
        Me.grp_Operation.Controls.Add(Me.lb_ReDocReg_m)
        Me.grp_Operation.Controls.Add(Me.lb_ReDocReg)
        Me.grp_Operation.Controls.Add(Me.lb_ReDocReg_e)
        Me.grp_Operation.Controls.Add(Me.btn_ReDocReg_m)
        Me.grp_Operation.Controls.Add(Me.btn_ReDocReg)
        Me.grp_Operation.Controls.Add(Me.btn_ReDocReg_e)
        Me.grp_Operation.Controls.Add(Me.Label1)
        Me.grp_Operation.Controls.Add(Me.lb_RegSetFile_m)
        Me.grp_Operation.Controls.Add(Me.lb_RegSetFile)
        Me.grp_Operation.Controls.Add(Me.Label5)
        Me.grp_Operation.Controls.Add(Me.btn_TableExport_e)
        Me.grp_Operation.Controls.Add(Me.btn_RegSetFile_m)
        Me.grp_Operation.Controls.Add(Me.btn_RegSetFile_e)
        Me.grp_Operation.Controls.Add(Me.btn_RegSetFile)
        Me.grp_Operation.Controls.Add(Me.lb_RegSetFile_e)
        Me.grp_Operation.Controls.Add(Me.Label2)
        Me.grp_Operation.Location = New System.Drawing.Point(80, 54)
        Me.grp_Operation.Name = "grp_Operation"
        Me.grp_Operation.Size = New System.Drawing.Size(1020, 310)
        Me.grp_Operation.TabIndex = 1213
        Me.grp_Operation.TabStop = False
        Me.grp_Operation.Text = "通常運用で使用する機能"
        '
        'lb_CrtSetFile_m
        '
        Me.lb_CrtSetFile_m.AutoSize = True
        Me.lb_CrtSetFile_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_CrtSetFile_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CrtSetFile_m.ForeColor = System.Drawing.Color.Red
        Me.lb_CrtSetFile_m.Location = New System.Drawing.Point(38, 251)
        Me.lb_CrtSetFile_m.Name = "lb_CrtSetFile_m"
        Me.lb_CrtSetFile_m.Size = New System.Drawing.Size(122, 24)
        Me.lb_CrtSetFile_m.TabIndex = 1233
        Me.lb_CrtSetFile_m.Text = "登録用ﾌｧｲﾙ作成"
        Me.lb_CrtSetFile_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_CrtSetFile_m.Visible = False
        '
        'lb_CrtSetFile
        '
        Me.lb_CrtSetFile.AutoSize = True
        Me.lb_CrtSetFile.BackColor = System.Drawing.Color.Transparent
        Me.lb_CrtSetFile.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CrtSetFile.Location = New System.Drawing.Point(38, 251)
        Me.lb_CrtSetFile.Name = "lb_CrtSetFile"
        Me.lb_CrtSetFile.Size = New System.Drawing.Size(122, 24)
        Me.lb_CrtSetFile.TabIndex = 1232
        Me.lb_CrtSetFile.Text = "登録用ﾌｧｲﾙ作成"
        Me.lb_CrtSetFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_CrtSetFile_e
        '
        Me.lb_CrtSetFile_e.AutoSize = True
        Me.lb_CrtSetFile_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_CrtSetFile_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CrtSetFile_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_CrtSetFile_e.Location = New System.Drawing.Point(38, 251)
        Me.lb_CrtSetFile_e.Name = "lb_CrtSetFile_e"
        Me.lb_CrtSetFile_e.Size = New System.Drawing.Size(122, 24)
        Me.lb_CrtSetFile_e.TabIndex = 1235
        Me.lb_CrtSetFile_e.Text = "登録用ﾌｧｲﾙ作成"
        Me.lb_CrtSetFile_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_CrtSetFile_e.Visible = False
        '
        'btn_CrtSetFile_m
        '
        Me.btn_CrtSetFile_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_CrtSetFile_m.Image = CType(resources.GetObject("btn_CrtSetFile_m.Image"), System.Drawing.Image)
        Me.btn_CrtSetFile_m.Location = New System.Drawing.Point(20, 227)
        Me.btn_CrtSetFile_m.Name = "btn_CrtSetFile_m"
        Me.btn_CrtSetFile_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_CrtSetFile_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_CrtSetFile_m.TabIndex = 1230
        Me.btn_CrtSetFile_m.TabStop = False
        Me.btn_CrtSetFile_m.Visible = False
        '
        'btn_CrtSetFile_e
        '
        Me.btn_CrtSetFile_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_CrtSetFile_e.Image = CType(resources.GetObject("btn_CrtSetFile_e.Image"), System.Drawing.Image)
        Me.btn_CrtSetFile_e.Location = New System.Drawing.Point(20, 227)
        Me.btn_CrtSetFile_e.Name = "btn_CrtSetFile_e"
        Me.btn_CrtSetFile_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_CrtSetFile_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_CrtSetFile_e.TabIndex = 1231
        Me.btn_CrtSetFile_e.TabStop = False
        Me.btn_CrtSetFile_e.Visible = False
        '
        'btn_CrtSetFile
        '
        Me.btn_CrtSetFile.BackColor = System.Drawing.Color.Transparent
        Me.btn_CrtSetFile.Image = CType(resources.GetObject("btn_CrtSetFile.Image"), System.Drawing.Image)
        Me.btn_CrtSetFile.Location = New System.Drawing.Point(20, 227)
        Me.btn_CrtSetFile.Name = "btn_CrtSetFile"
        Me.btn_CrtSetFile.Size = New System.Drawing.Size(160, 72)
        Me.btn_CrtSetFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_CrtSetFile.TabIndex = 1229
        Me.btn_CrtSetFile.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(66, 251)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 24)
        Me.Label14.TabIndex = 1234
        Me.Label14.Text = "一括登録"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(192, 251)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(250, 24)
        Me.Label16.TabIndex = 1228
        Me.Label16.Text = "一括登録用ファイルを作成します"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(186, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 24)
        Me.Label4.TabIndex = 1227
        Me.Label4.Text = "操作履歴の表示"
        '
        'lb_Opelog_m
        '
        Me.lb_Opelog_m.AutoSize = True
        Me.lb_Opelog_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_Opelog_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Opelog_m.ForeColor = System.Drawing.Color.Red
        Me.lb_Opelog_m.Location = New System.Drawing.Point(48, 51)
        Me.lb_Opelog_m.Name = "lb_Opelog_m"
        Me.lb_Opelog_m.Size = New System.Drawing.Size(106, 24)
        Me.lb_Opelog_m.TabIndex = 1225
        Me.lb_Opelog_m.Text = "操作履歴表示"
        Me.lb_Opelog_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Opelog_m.Visible = False
        '
        'lb_Opelog
        '
        Me.lb_Opelog.AutoSize = True
        Me.lb_Opelog.BackColor = System.Drawing.Color.Transparent
        Me.lb_Opelog.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Opelog.Location = New System.Drawing.Point(48, 51)
        Me.lb_Opelog.Name = "lb_Opelog"
        Me.lb_Opelog.Size = New System.Drawing.Size(106, 24)
        Me.lb_Opelog.TabIndex = 1224
        Me.lb_Opelog.Text = "操作履歴表示"
        Me.lb_Opelog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Opelog_e
        '
        Me.lb_Opelog_e.AutoSize = True
        Me.lb_Opelog_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_Opelog_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Opelog_e.ForeColor = System.Drawing.Color.Gray
        Me.lb_Opelog_e.Location = New System.Drawing.Point(48, 51)
        Me.lb_Opelog_e.Name = "lb_Opelog_e"
        Me.lb_Opelog_e.Size = New System.Drawing.Size(106, 24)
        Me.lb_Opelog_e.TabIndex = 1226
        Me.lb_Opelog_e.Text = "操作履歴表示"
        Me.lb_Opelog_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Opelog_e.Visible = False
        '
        'btn_Opelog_m
        '
        Me.btn_Opelog_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Opelog_m.Image = CType(resources.GetObject("btn_Opelog_m.Image"), System.Drawing.Image)
        Me.btn_Opelog_m.Location = New System.Drawing.Point(20, 27)
        Me.btn_Opelog_m.Name = "btn_Opelog_m"
        Me.btn_Opelog_m.Size = New System.Drawing.Size(160, 72)
        Me.btn_Opelog_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Opelog_m.TabIndex = 1222
        Me.btn_Opelog_m.TabStop = False
        Me.btn_Opelog_m.Visible = False
        '
        'btn_Opelog
        '
        Me.btn_Opelog.BackColor = System.Drawing.Color.Transparent
        Me.btn_Opelog.Image = CType(resources.GetObject("btn_Opelog.Image"), System.Drawing.Image)
        Me.btn_Opelog.Location = New System.Drawing.Point(20, 27)
        Me.btn_Opelog.Name = "btn_Opelog"
        Me.btn_Opelog.Size = New System.Drawing.Size(160, 72)
        Me.btn_Opelog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Opelog.TabIndex = 1221
        Me.btn_Opelog.TabStop = False
        '
        'btn_Opelog_e
        '
        Me.btn_Opelog_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_Opelog_e.Image = CType(resources.GetObject("btn_Opelog_e.Image"), System.Drawing.Image)
        Me.btn_Opelog_e.Location = New System.Drawing.Point(20, 27)
        Me.btn_Opelog_e.Name = "btn_Opelog_e"
        Me.btn_Opelog_e.Size = New System.Drawing.Size(160, 72)
        Me.btn_Opelog_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Opelog_e.TabIndex = 1223
        Me.btn_Opelog_e.TabStop = False
        Me.btn_Opelog_e.Visible = False
        '
        'Frm_SysCtlMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1164, 701)
        Me.Controls.Add(Me.grp_Operation)
        Me.Controls.Add(Me.grp_hosyu)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.lb_MainTitle)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "Frm_SysCtlMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "管理メニュー"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_TableExport_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_TableExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_TableExport_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_IDManager_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_IDManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_IDManager_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ReDocReg_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ReDocReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ReDocReg_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_TableImport_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_TableImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_TableImport_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_AllRecodeDel_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_AllRecodeDel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_AllRecodeDel_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_RegSetFile_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_RegSetFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_RegSetFile_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_dbappend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_dbappend_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_hosyu.ResumeLayout(False)
        Me.grp_hosyu.PerformLayout()
        CType(Me.btn_SysCtlSubMenu_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SysCtlSubMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SearchItem_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SearchItem_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Operation.ResumeLayout(False)
        Me.grp_Operation.PerformLayout()
        CType(Me.btn_CrtSetFile_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_CrtSetFile_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_CrtSetFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Opelog_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Opelog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Opelog_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lb_MainTitle As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lb_TableExport_m As Label
    Friend WithEvents lb_TableExport As Label
    Friend WithEvents lb_TableExport_e As Label
    Friend WithEvents btn_TableExport As PictureBox
    Friend WithEvents btn_TableExport_m As PictureBox
    Friend WithEvents btn_TableExport_e As PictureBox
    Friend WithEvents lb_IDManager_m As Label
    Friend WithEvents lb_IDManager As Label
    Friend WithEvents lb_IDManager_e As Label
    Friend WithEvents btn_IDManager_m As PictureBox
    Friend WithEvents btn_IDManager As PictureBox
    Friend WithEvents btn_IDManager_e As PictureBox
    Friend WithEvents lb_ReDocReg As Label
    Friend WithEvents lb_ReDocReg_e As Label
    Friend WithEvents btn_ReDocReg_m As PictureBox
    Friend WithEvents btn_ReDocReg As PictureBox
    Friend WithEvents btn_ReDocReg_e As PictureBox
    Friend WithEvents lb_TableImport_m As Label
    Friend WithEvents lb_TableImport As Label
    Friend WithEvents lb_TableImport_e As Label
    Friend WithEvents btn_TableImport_m As PictureBox
    Friend WithEvents btn_TableImport As PictureBox
    Friend WithEvents btn_TableImport_e As PictureBox
    Friend WithEvents lb_AllRecodeDel_m As Label
    Friend WithEvents lb_AllRecodeDel As Label
    Friend WithEvents lb_AllRecodeDel_e As Label
    Friend WithEvents btn_AllRecodeDel_m As PictureBox
    Friend WithEvents btn_AllRecodeDel As PictureBox
    Friend WithEvents btn_AllRecodeDel_e As PictureBox
    Friend WithEvents lb_RegSetFile_m As Label
    Friend WithEvents lb_RegSetFile As Label
    Friend WithEvents lb_RegSetFile_e As Label
    Friend WithEvents btn_RegSetFile_m As PictureBox
    Friend WithEvents btn_RegSetFile As PictureBox
    Friend WithEvents btn_RegSetFile_e As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents lb_ReDocReg_m As Label
    Friend WithEvents btn_dbappend As PictureBox
    Friend WithEvents btn_dbappend_m As PictureBox
    Friend WithEvents lb_dbappend As Label
    Friend WithEvents lb_dbappend_m As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents grp_hosyu As GroupBox
    Friend WithEvents grp_Operation As GroupBox
    Friend WithEvents lb_SearchItem_m As Label
    Friend WithEvents lb_SearchItem As Label
    Friend WithEvents btn_SearchItem_m As PictureBox
    Friend WithEvents btn_SearchItem As PictureBox
    Friend WithEvents Label12 As Label
    Friend WithEvents lb_SearchItem_e As Label
    Friend WithEvents btn_SearchItem_e As PictureBox
    Friend WithEvents lb_Opelog_m As Label
    Friend WithEvents lb_Opelog As Label
    Friend WithEvents lb_Opelog_e As Label
    Friend WithEvents btn_Opelog_m As PictureBox
    Friend WithEvents btn_Opelog As PictureBox
    Friend WithEvents btn_Opelog_e As PictureBox
    Friend WithEvents lb_CrtSetFile_m As Label
    Friend WithEvents lb_CrtSetFile As Label
    Friend WithEvents btn_CrtSetFile_m As PictureBox
    Friend WithEvents btn_CrtSetFile_e As PictureBox
    Friend WithEvents btn_CrtSetFile As PictureBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lb_CrtSetFile_e As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lb_SysCtlSubMenu_m As Label
    Friend WithEvents lb_SysCtlSubMenu As Label
    Friend WithEvents btn_SysCtlSubMenu_m As PictureBox
    Friend WithEvents btn_SysCtlSubMenu As PictureBox
    Friend WithEvents Label10 As Label
End Class
