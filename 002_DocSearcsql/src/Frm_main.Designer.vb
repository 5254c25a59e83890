<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_main))
        Me.Pic_Haikei = New System.Windows.Forms.PictureBox()
        Me.Pic_DocReg_m = New System.Windows.Forms.PictureBox()
        Me.Pic_DocReg = New System.Windows.Forms.PictureBox()
        Me.Lb_DocReg = New System.Windows.Forms.Label()
        Me.lb_DocReg_m = New System.Windows.Forms.Label()
        Me.Pic_DocSearch = New System.Windows.Forms.PictureBox()
        Me.Pic_DocSearch_m = New System.Windows.Forms.PictureBox()
        Me.lb_DocSearch_m = New System.Windows.Forms.Label()
        Me.lb_DocSearch = New System.Windows.Forms.Label()
        Me.btn_End = New System.Windows.Forms.PictureBox()
        Me.btn_End_m = New System.Windows.Forms.PictureBox()
        Me.btn_Stop = New System.Windows.Forms.PictureBox()
        Me.Pic_Backup = New System.Windows.Forms.PictureBox()
        Me.Pic_Backup_m = New System.Windows.Forms.PictureBox()
        Me.Pic_Backup_e = New System.Windows.Forms.PictureBox()
        Me.lb_Backup = New System.Windows.Forms.Label()
        Me.lb_Backup_m = New System.Windows.Forms.Label()
        Me.lb_Backup_e = New System.Windows.Forms.Label()
        Me.Pic_SysCtl_e = New System.Windows.Forms.PictureBox()
        Me.Pic_SysCtl = New System.Windows.Forms.PictureBox()
        Me.Pic_SysCtl_m = New System.Windows.Forms.PictureBox()
        Me.lb_SysCtl_e = New System.Windows.Forms.Label()
        Me.lb_SysCtl = New System.Windows.Forms.Label()
        Me.lb_SysCtl_m = New System.Windows.Forms.Label()
        Me.Pic_CheckList = New System.Windows.Forms.PictureBox()
        Me.Pic_CheckList_m = New System.Windows.Forms.PictureBox()
        Me.lb_CheckList = New System.Windows.Forms.Label()
        Me.lb_CheckList_m = New System.Windows.Forms.Label()
        Me.Pic_Help = New System.Windows.Forms.PictureBox()
        Me.ToolTip_Help = New System.Windows.Forms.ToolTip(Me.components)
        Me.lb_ProductTitle = New System.Windows.Forms.Label()
        Me.lb_UseDate = New System.Windows.Forms.Label()
        Me.lb_MainTitle = New System.Windows.Forms.Label()
        Me.ToolTip_End = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Start = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.ToolTip_Stop = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.lb_DocSearch_e = New System.Windows.Forms.Label()
        Me.Pic_DocSearch_e = New System.Windows.Forms.PictureBox()
        Me.Pic_DocReg_e = New System.Windows.Forms.PictureBox()
        Me.lb_DocReg_e = New System.Windows.Forms.Label()
        Me.Pic_CheckList_e = New System.Windows.Forms.PictureBox()
        Me.lb_CheckList_e = New System.Windows.Forms.Label()
        Me.ErrMsg_License = New System.Windows.Forms.Label()
        Me.btn_CrtLicense = New System.Windows.Forms.Button()
        Me.btn_AutoExec = New System.Windows.Forms.Button()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.lb_loginmsg = New System.Windows.Forms.Label()
        Me.btn_EnvSet = New System.Windows.Forms.Button()
        Me.lk_EmptyDayNum = New System.Windows.Forms.LinkLabel()
        Me.btn_dbinitial = New System.Windows.Forms.Button()
        Me.lb_保守残日数 = New System.Windows.Forms.Label()
        Me.Pic_Model = New System.Windows.Forms.PictureBox()
        CType(Me.Pic_Haikei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_DocReg_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_DocReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_DocSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_DocSearch_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_End, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_End_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Stop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Backup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Backup_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Backup_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SysCtl_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SysCtl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SysCtl_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_CheckList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_CheckList_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_DocSearch_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_DocReg_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_CheckList_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Model, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Haikei
        '
        Me.Pic_Haikei.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Haikei.Image = CType(resources.GetObject("Pic_Haikei.Image"), System.Drawing.Image)
        Me.Pic_Haikei.Location = New System.Drawing.Point(-3, 0)
        Me.Pic_Haikei.Name = "Pic_Haikei"
        Me.Pic_Haikei.Size = New System.Drawing.Size(600, 374)
        Me.Pic_Haikei.TabIndex = 0
        Me.Pic_Haikei.TabStop = False
        '
        'Pic_DocReg_m
        '
        Me.Pic_DocReg_m.BackColor = System.Drawing.Color.Transparent
        Me.Pic_DocReg_m.Image = CType(resources.GetObject("Pic_DocReg_m.Image"), System.Drawing.Image)
        Me.Pic_DocReg_m.Location = New System.Drawing.Point(273, 135)
        Me.Pic_DocReg_m.Name = "Pic_DocReg_m"
        Me.Pic_DocReg_m.Size = New System.Drawing.Size(182, 87)
        Me.Pic_DocReg_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_DocReg_m.TabIndex = 97
        Me.Pic_DocReg_m.TabStop = False
        Me.Pic_DocReg_m.Visible = False
        '
        'Pic_DocReg
        '
        Me.Pic_DocReg.BackColor = System.Drawing.Color.Transparent
        Me.Pic_DocReg.Image = CType(resources.GetObject("Pic_DocReg.Image"), System.Drawing.Image)
        Me.Pic_DocReg.Location = New System.Drawing.Point(273, 135)
        Me.Pic_DocReg.Name = "Pic_DocReg"
        Me.Pic_DocReg.Size = New System.Drawing.Size(182, 88)
        Me.Pic_DocReg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_DocReg.TabIndex = 98
        Me.Pic_DocReg.TabStop = False
        '
        'Lb_DocReg
        '
        Me.Lb_DocReg.AutoSize = True
        Me.Lb_DocReg.BackColor = System.Drawing.Color.Transparent
        Me.Lb_DocReg.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lb_DocReg.ForeColor = System.Drawing.Color.Black
        Me.Lb_DocReg.Location = New System.Drawing.Point(370, 167)
        Me.Lb_DocReg.Name = "Lb_DocReg"
        Me.Lb_DocReg.Size = New System.Drawing.Size(56, 31)
        Me.Lb_DocReg.TabIndex = 99
        Me.Lb_DocReg.Text = "登録"
        '
        'lb_DocReg_m
        '
        Me.lb_DocReg_m.AutoSize = True
        Me.lb_DocReg_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocReg_m.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocReg_m.ForeColor = System.Drawing.Color.Red
        Me.lb_DocReg_m.Location = New System.Drawing.Point(370, 167)
        Me.lb_DocReg_m.Name = "lb_DocReg_m"
        Me.lb_DocReg_m.Size = New System.Drawing.Size(56, 31)
        Me.lb_DocReg_m.TabIndex = 100
        Me.lb_DocReg_m.Text = "登録"
        Me.lb_DocReg_m.Visible = False
        '
        'Pic_DocSearch
        '
        Me.Pic_DocSearch.BackColor = System.Drawing.Color.Transparent
        Me.Pic_DocSearch.Image = CType(resources.GetObject("Pic_DocSearch.Image"), System.Drawing.Image)
        Me.Pic_DocSearch.Location = New System.Drawing.Point(54, 135)
        Me.Pic_DocSearch.Name = "Pic_DocSearch"
        Me.Pic_DocSearch.Size = New System.Drawing.Size(181, 88)
        Me.Pic_DocSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_DocSearch.TabIndex = 101
        Me.Pic_DocSearch.TabStop = False
        '
        'Pic_DocSearch_m
        '
        Me.Pic_DocSearch_m.BackColor = System.Drawing.Color.Transparent
        Me.Pic_DocSearch_m.Image = CType(resources.GetObject("Pic_DocSearch_m.Image"), System.Drawing.Image)
        Me.Pic_DocSearch_m.Location = New System.Drawing.Point(54, 135)
        Me.Pic_DocSearch_m.Name = "Pic_DocSearch_m"
        Me.Pic_DocSearch_m.Size = New System.Drawing.Size(181, 86)
        Me.Pic_DocSearch_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_DocSearch_m.TabIndex = 102
        Me.Pic_DocSearch_m.TabStop = False
        Me.Pic_DocSearch_m.Visible = False
        '
        'lb_DocSearch_m
        '
        Me.lb_DocSearch_m.AutoSize = True
        Me.lb_DocSearch_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocSearch_m.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocSearch_m.ForeColor = System.Drawing.Color.Red
        Me.lb_DocSearch_m.Location = New System.Drawing.Point(152, 167)
        Me.lb_DocSearch_m.Name = "lb_DocSearch_m"
        Me.lb_DocSearch_m.Size = New System.Drawing.Size(56, 31)
        Me.lb_DocSearch_m.TabIndex = 103
        Me.lb_DocSearch_m.Text = "検索"
        Me.lb_DocSearch_m.Visible = False
        '
        'lb_DocSearch
        '
        Me.lb_DocSearch.AutoSize = True
        Me.lb_DocSearch.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocSearch.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocSearch.ForeColor = System.Drawing.Color.Black
        Me.lb_DocSearch.Location = New System.Drawing.Point(152, 167)
        Me.lb_DocSearch.Name = "lb_DocSearch"
        Me.lb_DocSearch.Size = New System.Drawing.Size(56, 31)
        Me.lb_DocSearch.TabIndex = 104
        Me.lb_DocSearch.Text = "検索"
        '
        'btn_End
        '
        Me.btn_End.BackColor = System.Drawing.Color.Transparent
        Me.btn_End.Image = CType(resources.GetObject("btn_End.Image"), System.Drawing.Image)
        Me.btn_End.Location = New System.Drawing.Point(520, 200)
        Me.btn_End.Name = "btn_End"
        Me.btn_End.Size = New System.Drawing.Size(65, 65)
        Me.btn_End.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_End.TabIndex = 109
        Me.btn_End.TabStop = False
        '
        'btn_End_m
        '
        Me.btn_End_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_End_m.Image = CType(resources.GetObject("btn_End_m.Image"), System.Drawing.Image)
        Me.btn_End_m.Location = New System.Drawing.Point(520, 200)
        Me.btn_End_m.Name = "btn_End_m"
        Me.btn_End_m.Size = New System.Drawing.Size(65, 65)
        Me.btn_End_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_End_m.TabIndex = 110
        Me.btn_End_m.TabStop = False
        Me.ToolTip_Help.SetToolTip(Me.btn_End_m, "終了します")
        Me.btn_End_m.Visible = False
        '
        'btn_Stop
        '
        Me.btn_Stop.BackColor = System.Drawing.Color.Transparent
        Me.btn_Stop.Image = CType(resources.GetObject("btn_Stop.Image"), System.Drawing.Image)
        Me.btn_Stop.Location = New System.Drawing.Point(520, 38)
        Me.btn_Stop.Name = "btn_Stop"
        Me.btn_Stop.Size = New System.Drawing.Size(65, 65)
        Me.btn_Stop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Stop.TabIndex = 111
        Me.btn_Stop.TabStop = False
        Me.ToolTip_Start.SetToolTip(Me.btn_Stop, "起動モードにします")
        Me.btn_Stop.Visible = False
        '
        'Pic_Backup
        '
        Me.Pic_Backup.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Backup.Image = CType(resources.GetObject("Pic_Backup.Image"), System.Drawing.Image)
        Me.Pic_Backup.Location = New System.Drawing.Point(4, 297)
        Me.Pic_Backup.Name = "Pic_Backup"
        Me.Pic_Backup.Size = New System.Drawing.Size(196, 73)
        Me.Pic_Backup.TabIndex = 113
        Me.Pic_Backup.TabStop = False
        Me.Pic_Backup.Visible = False
        '
        'Pic_Backup_m
        '
        Me.Pic_Backup_m.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Backup_m.Image = CType(resources.GetObject("Pic_Backup_m.Image"), System.Drawing.Image)
        Me.Pic_Backup_m.Location = New System.Drawing.Point(4, 297)
        Me.Pic_Backup_m.Name = "Pic_Backup_m"
        Me.Pic_Backup_m.Size = New System.Drawing.Size(196, 73)
        Me.Pic_Backup_m.TabIndex = 114
        Me.Pic_Backup_m.TabStop = False
        Me.Pic_Backup_m.Visible = False
        '
        'Pic_Backup_e
        '
        Me.Pic_Backup_e.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Backup_e.Image = CType(resources.GetObject("Pic_Backup_e.Image"), System.Drawing.Image)
        Me.Pic_Backup_e.Location = New System.Drawing.Point(4, 297)
        Me.Pic_Backup_e.Name = "Pic_Backup_e"
        Me.Pic_Backup_e.Size = New System.Drawing.Size(196, 73)
        Me.Pic_Backup_e.TabIndex = 115
        Me.Pic_Backup_e.TabStop = False
        '
        'lb_Backup
        '
        Me.lb_Backup.AutoSize = True
        Me.lb_Backup.BackColor = System.Drawing.Color.Transparent
        Me.lb_Backup.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Backup.ForeColor = System.Drawing.Color.Black
        Me.lb_Backup.Location = New System.Drawing.Point(55, 323)
        Me.lb_Backup.Name = "lb_Backup"
        Me.lb_Backup.Size = New System.Drawing.Size(106, 24)
        Me.lb_Backup.TabIndex = 116
        Me.lb_Backup.Text = "バックアップ"
        Me.lb_Backup.Visible = False
        '
        'lb_Backup_m
        '
        Me.lb_Backup_m.AutoSize = True
        Me.lb_Backup_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_Backup_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Backup_m.ForeColor = System.Drawing.Color.Red
        Me.lb_Backup_m.Location = New System.Drawing.Point(55, 323)
        Me.lb_Backup_m.Name = "lb_Backup_m"
        Me.lb_Backup_m.Size = New System.Drawing.Size(106, 24)
        Me.lb_Backup_m.TabIndex = 117
        Me.lb_Backup_m.Text = "バックアップ"
        Me.lb_Backup_m.Visible = False
        '
        'lb_Backup_e
        '
        Me.lb_Backup_e.AutoSize = True
        Me.lb_Backup_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_Backup_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Backup_e.ForeColor = System.Drawing.Color.DarkGray
        Me.lb_Backup_e.Location = New System.Drawing.Point(55, 323)
        Me.lb_Backup_e.Name = "lb_Backup_e"
        Me.lb_Backup_e.Size = New System.Drawing.Size(106, 24)
        Me.lb_Backup_e.TabIndex = 118
        Me.lb_Backup_e.Text = "バックアップ"
        '
        'Pic_SysCtl_e
        '
        Me.Pic_SysCtl_e.BackColor = System.Drawing.Color.Transparent
        Me.Pic_SysCtl_e.Image = CType(resources.GetObject("Pic_SysCtl_e.Image"), System.Drawing.Image)
        Me.Pic_SysCtl_e.Location = New System.Drawing.Point(396, 297)
        Me.Pic_SysCtl_e.Name = "Pic_SysCtl_e"
        Me.Pic_SysCtl_e.Size = New System.Drawing.Size(196, 73)
        Me.Pic_SysCtl_e.TabIndex = 119
        Me.Pic_SysCtl_e.TabStop = False
        '
        'Pic_SysCtl
        '
        Me.Pic_SysCtl.BackColor = System.Drawing.Color.Transparent
        Me.Pic_SysCtl.Image = CType(resources.GetObject("Pic_SysCtl.Image"), System.Drawing.Image)
        Me.Pic_SysCtl.Location = New System.Drawing.Point(396, 297)
        Me.Pic_SysCtl.Name = "Pic_SysCtl"
        Me.Pic_SysCtl.Size = New System.Drawing.Size(196, 73)
        Me.Pic_SysCtl.TabIndex = 120
        Me.Pic_SysCtl.TabStop = False
        Me.Pic_SysCtl.Visible = False
        '
        'Pic_SysCtl_m
        '
        Me.Pic_SysCtl_m.BackColor = System.Drawing.Color.Transparent
        Me.Pic_SysCtl_m.Image = CType(resources.GetObject("Pic_SysCtl_m.Image"), System.Drawing.Image)
        Me.Pic_SysCtl_m.Location = New System.Drawing.Point(396, 297)
        Me.Pic_SysCtl_m.Name = "Pic_SysCtl_m"
        Me.Pic_SysCtl_m.Size = New System.Drawing.Size(196, 73)
        Me.Pic_SysCtl_m.TabIndex = 121
        Me.Pic_SysCtl_m.TabStop = False
        Me.Pic_SysCtl_m.Visible = False
        '
        'lb_SysCtl_e
        '
        Me.lb_SysCtl_e.AutoSize = True
        Me.lb_SysCtl_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_SysCtl_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SysCtl_e.ForeColor = System.Drawing.Color.DarkGray
        Me.lb_SysCtl_e.Location = New System.Drawing.Point(445, 323)
        Me.lb_SysCtl_e.Name = "lb_SysCtl_e"
        Me.lb_SysCtl_e.Size = New System.Drawing.Size(106, 24)
        Me.lb_SysCtl_e.TabIndex = 122
        Me.lb_SysCtl_e.Text = "管理メニュー"
        '
        'lb_SysCtl
        '
        Me.lb_SysCtl.AutoSize = True
        Me.lb_SysCtl.BackColor = System.Drawing.Color.Transparent
        Me.lb_SysCtl.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SysCtl.ForeColor = System.Drawing.Color.Black
        Me.lb_SysCtl.Location = New System.Drawing.Point(445, 323)
        Me.lb_SysCtl.Name = "lb_SysCtl"
        Me.lb_SysCtl.Size = New System.Drawing.Size(106, 24)
        Me.lb_SysCtl.TabIndex = 123
        Me.lb_SysCtl.Text = "管理メニュー"
        Me.lb_SysCtl.Visible = False
        '
        'lb_SysCtl_m
        '
        Me.lb_SysCtl_m.AutoSize = True
        Me.lb_SysCtl_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_SysCtl_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_SysCtl_m.ForeColor = System.Drawing.Color.Red
        Me.lb_SysCtl_m.Location = New System.Drawing.Point(445, 323)
        Me.lb_SysCtl_m.Name = "lb_SysCtl_m"
        Me.lb_SysCtl_m.Size = New System.Drawing.Size(106, 24)
        Me.lb_SysCtl_m.TabIndex = 124
        Me.lb_SysCtl_m.Text = "管理メニュー"
        Me.lb_SysCtl_m.Visible = False
        '
        'Pic_CheckList
        '
        Me.Pic_CheckList.BackColor = System.Drawing.Color.Transparent
        Me.Pic_CheckList.Image = CType(resources.GetObject("Pic_CheckList.Image"), System.Drawing.Image)
        Me.Pic_CheckList.Location = New System.Drawing.Point(200, 297)
        Me.Pic_CheckList.Name = "Pic_CheckList"
        Me.Pic_CheckList.Size = New System.Drawing.Size(196, 73)
        Me.Pic_CheckList.TabIndex = 125
        Me.Pic_CheckList.TabStop = False
        '
        'Pic_CheckList_m
        '
        Me.Pic_CheckList_m.BackColor = System.Drawing.Color.Transparent
        Me.Pic_CheckList_m.Image = CType(resources.GetObject("Pic_CheckList_m.Image"), System.Drawing.Image)
        Me.Pic_CheckList_m.Location = New System.Drawing.Point(200, 297)
        Me.Pic_CheckList_m.Name = "Pic_CheckList_m"
        Me.Pic_CheckList_m.Size = New System.Drawing.Size(196, 73)
        Me.Pic_CheckList_m.TabIndex = 126
        Me.Pic_CheckList_m.TabStop = False
        Me.Pic_CheckList_m.Visible = False
        '
        'lb_CheckList
        '
        Me.lb_CheckList.AutoSize = True
        Me.lb_CheckList.BackColor = System.Drawing.Color.Transparent
        Me.lb_CheckList.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CheckList.ForeColor = System.Drawing.Color.Black
        Me.lb_CheckList.Location = New System.Drawing.Point(239, 323)
        Me.lb_CheckList.Name = "lb_CheckList"
        Me.lb_CheckList.Size = New System.Drawing.Size(122, 24)
        Me.lb_CheckList.TabIndex = 127
        Me.lb_CheckList.Text = "チェックリスト"
        '
        'lb_CheckList_m
        '
        Me.lb_CheckList_m.AutoSize = True
        Me.lb_CheckList_m.BackColor = System.Drawing.Color.Transparent
        Me.lb_CheckList_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CheckList_m.ForeColor = System.Drawing.Color.Red
        Me.lb_CheckList_m.Location = New System.Drawing.Point(239, 323)
        Me.lb_CheckList_m.Name = "lb_CheckList_m"
        Me.lb_CheckList_m.Size = New System.Drawing.Size(122, 24)
        Me.lb_CheckList_m.TabIndex = 128
        Me.lb_CheckList_m.Text = "チェックリスト"
        Me.lb_CheckList_m.Visible = False
        '
        'Pic_Help
        '
        Me.Pic_Help.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Help.Image = CType(resources.GetObject("Pic_Help.Image"), System.Drawing.Image)
        Me.Pic_Help.Location = New System.Drawing.Point(542, 9)
        Me.Pic_Help.Name = "Pic_Help"
        Me.Pic_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pic_Help.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Help.TabIndex = 131
        Me.Pic_Help.TabStop = False
        Me.ToolTip_Help.SetToolTip(Me.Pic_Help, "V3L20R23")
        '
        'lb_ProductTitle
        '
        Me.lb_ProductTitle.AutoSize = True
        Me.lb_ProductTitle.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ProductTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_ProductTitle.Location = New System.Drawing.Point(411, 40)
        Me.lb_ProductTitle.Name = "lb_ProductTitle"
        Me.lb_ProductTitle.Size = New System.Drawing.Size(76, 21)
        Me.lb_ProductTitle.TabIndex = 134
        Me.lb_ProductTitle.Text = "体験版"
        '
        'lb_UseDate
        '
        Me.lb_UseDate.AutoSize = True
        Me.lb_UseDate.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_UseDate.ForeColor = System.Drawing.Color.Olive
        Me.lb_UseDate.Location = New System.Drawing.Point(321, 14)
        Me.lb_UseDate.Name = "lb_UseDate"
        Me.lb_UseDate.Size = New System.Drawing.Size(156, 12)
        Me.lb_UseDate.TabIndex = 135
        Me.lb_UseDate.Text = "使用期限終了まであと 30日"
        Me.lb_UseDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_MainTitle
        '
        Me.lb_MainTitle.AutoSize = True
        Me.lb_MainTitle.BackColor = System.Drawing.Color.Transparent
        Me.lb_MainTitle.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_MainTitle.ForeColor = System.Drawing.Color.Black
        Me.lb_MainTitle.Location = New System.Drawing.Point(120, 62)
        Me.lb_MainTitle.Name = "lb_MainTitle"
        Me.lb_MainTitle.Size = New System.Drawing.Size(287, 31)
        Me.lb_MainTitle.TabIndex = 136
        Me.lb_MainTitle.Text = "らくらくドキュメントサーチ"
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(520, 38)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(65, 65)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_exec.TabIndex = 151
        Me.btn_exec.TabStop = False
        Me.ToolTip_Start.SetToolTip(Me.btn_exec, "停止モードにします")
        Me.btn_exec.Visible = False
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.BackColor = System.Drawing.Color.Transparent
        Me.ErrMsg1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(9, 276)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(189, 13)
        Me.ErrMsg1.TabIndex = 137
        Me.ErrMsg1.Text = "動作環境の設定を行ってください"
        '
        'lb_DocSearch_e
        '
        Me.lb_DocSearch_e.AutoSize = True
        Me.lb_DocSearch_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocSearch_e.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocSearch_e.ForeColor = System.Drawing.Color.DarkGray
        Me.lb_DocSearch_e.Location = New System.Drawing.Point(152, 167)
        Me.lb_DocSearch_e.Name = "lb_DocSearch_e"
        Me.lb_DocSearch_e.Size = New System.Drawing.Size(56, 31)
        Me.lb_DocSearch_e.TabIndex = 139
        Me.lb_DocSearch_e.Text = "検索"
        '
        'Pic_DocSearch_e
        '
        Me.Pic_DocSearch_e.BackColor = System.Drawing.Color.Transparent
        Me.Pic_DocSearch_e.Image = CType(resources.GetObject("Pic_DocSearch_e.Image"), System.Drawing.Image)
        Me.Pic_DocSearch_e.Location = New System.Drawing.Point(54, 135)
        Me.Pic_DocSearch_e.Name = "Pic_DocSearch_e"
        Me.Pic_DocSearch_e.Size = New System.Drawing.Size(181, 88)
        Me.Pic_DocSearch_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_DocSearch_e.TabIndex = 140
        Me.Pic_DocSearch_e.TabStop = False
        Me.Pic_DocSearch_e.Visible = False
        '
        'Pic_DocReg_e
        '
        Me.Pic_DocReg_e.BackColor = System.Drawing.Color.Transparent
        Me.Pic_DocReg_e.Image = CType(resources.GetObject("Pic_DocReg_e.Image"), System.Drawing.Image)
        Me.Pic_DocReg_e.Location = New System.Drawing.Point(273, 135)
        Me.Pic_DocReg_e.Name = "Pic_DocReg_e"
        Me.Pic_DocReg_e.Size = New System.Drawing.Size(181, 86)
        Me.Pic_DocReg_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_DocReg_e.TabIndex = 141
        Me.Pic_DocReg_e.TabStop = False
        Me.Pic_DocReg_e.Visible = False
        '
        'lb_DocReg_e
        '
        Me.lb_DocReg_e.AutoSize = True
        Me.lb_DocReg_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_DocReg_e.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocReg_e.ForeColor = System.Drawing.Color.DarkGray
        Me.lb_DocReg_e.Location = New System.Drawing.Point(370, 167)
        Me.lb_DocReg_e.Name = "lb_DocReg_e"
        Me.lb_DocReg_e.Size = New System.Drawing.Size(56, 31)
        Me.lb_DocReg_e.TabIndex = 142
        Me.lb_DocReg_e.Text = "登録"
        '
        'Pic_CheckList_e
        '
        Me.Pic_CheckList_e.BackColor = System.Drawing.Color.Transparent
        Me.Pic_CheckList_e.Image = CType(resources.GetObject("Pic_CheckList_e.Image"), System.Drawing.Image)
        Me.Pic_CheckList_e.Location = New System.Drawing.Point(200, 297)
        Me.Pic_CheckList_e.Name = "Pic_CheckList_e"
        Me.Pic_CheckList_e.Size = New System.Drawing.Size(196, 73)
        Me.Pic_CheckList_e.TabIndex = 145
        Me.Pic_CheckList_e.TabStop = False
        Me.Pic_CheckList_e.Visible = False
        '
        'lb_CheckList_e
        '
        Me.lb_CheckList_e.AutoSize = True
        Me.lb_CheckList_e.BackColor = System.Drawing.Color.Transparent
        Me.lb_CheckList_e.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CheckList_e.ForeColor = System.Drawing.Color.DarkGray
        Me.lb_CheckList_e.Location = New System.Drawing.Point(239, 323)
        Me.lb_CheckList_e.Name = "lb_CheckList_e"
        Me.lb_CheckList_e.Size = New System.Drawing.Size(122, 24)
        Me.lb_CheckList_e.TabIndex = 146
        Me.lb_CheckList_e.Text = "チェックリスト"
        Me.lb_CheckList_e.Visible = False
        '
        'ErrMsg_License
        '
        Me.ErrMsg_License.AutoSize = True
        Me.ErrMsg_License.BackColor = System.Drawing.Color.Transparent
        Me.ErrMsg_License.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg_License.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg_License.Location = New System.Drawing.Point(265, 26)
        Me.ErrMsg_License.Name = "ErrMsg_License"
        Me.ErrMsg_License.Size = New System.Drawing.Size(246, 13)
        Me.ErrMsg_License.TabIndex = 149
        Me.ErrMsg_License.Text = "ライセンス情報が正しくありません RCD=99"
        '
        'btn_CrtLicense
        '
        Me.btn_CrtLicense.BackColor = System.Drawing.Color.Navy
        Me.btn_CrtLicense.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_CrtLicense.ForeColor = System.Drawing.Color.White
        Me.btn_CrtLicense.Location = New System.Drawing.Point(519, 172)
        Me.btn_CrtLicense.Name = "btn_CrtLicense"
        Me.btn_CrtLicense.Size = New System.Drawing.Size(66, 22)
        Me.btn_CrtLicense.TabIndex = 150
        Me.btn_CrtLicense.Text = "ライセンス"
        Me.btn_CrtLicense.UseVisualStyleBackColor = False
        Me.btn_CrtLicense.Visible = False
        '
        'btn_AutoExec
        '
        Me.btn_AutoExec.Location = New System.Drawing.Point(533, 43)
        Me.btn_AutoExec.Name = "btn_AutoExec"
        Me.btn_AutoExec.Size = New System.Drawing.Size(45, 23)
        Me.btn_AutoExec.TabIndex = 153
        Me.btn_AutoExec.Text = "実行"
        Me.btn_AutoExec.UseVisualStyleBackColor = True
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(123, 273)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(243, 20)
        Me.InfoMsg1.TabIndex = 322
        Me.InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        '
        'lb_loginmsg
        '
        Me.lb_loginmsg.AutoSize = True
        Me.lb_loginmsg.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_loginmsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_loginmsg.Location = New System.Drawing.Point(132, 97)
        Me.lb_loginmsg.Name = "lb_loginmsg"
        Me.lb_loginmsg.Size = New System.Drawing.Size(269, 24)
        Me.lb_loginmsg.TabIndex = 324
        Me.lb_loginmsg.Text = "XXXXXXXX さんがloginしています"
        '
        'btn_EnvSet
        '
        Me.btn_EnvSet.BackColor = System.Drawing.Color.Navy
        Me.btn_EnvSet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EnvSet.ForeColor = System.Drawing.Color.White
        Me.btn_EnvSet.Location = New System.Drawing.Point(519, 109)
        Me.btn_EnvSet.Name = "btn_EnvSet"
        Me.btn_EnvSet.Size = New System.Drawing.Size(66, 22)
        Me.btn_EnvSet.TabIndex = 325
        Me.btn_EnvSet.Text = "環境設定"
        Me.btn_EnvSet.UseVisualStyleBackColor = False
        '
        'lk_EmptyDayNum
        '
        Me.lk_EmptyDayNum.AutoSize = True
        Me.lk_EmptyDayNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lk_EmptyDayNum.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lk_EmptyDayNum.Location = New System.Drawing.Point(136, 256)
        Me.lk_EmptyDayNum.Name = "lk_EmptyDayNum"
        Me.lk_EmptyDayNum.Size = New System.Drawing.Size(230, 20)
        Me.lk_EmptyDayNum.TabIndex = 327
        Me.lk_EmptyDayNum.TabStop = True
        Me.lk_EmptyDayNum.Text = "契約延長のご案内はこちらをクリック"
        Me.lk_EmptyDayNum.Visible = False
        '
        'btn_dbinitial
        '
        Me.btn_dbinitial.BackColor = System.Drawing.Color.Navy
        Me.btn_dbinitial.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_dbinitial.ForeColor = System.Drawing.Color.White
        Me.btn_dbinitial.Location = New System.Drawing.Point(519, 137)
        Me.btn_dbinitial.Name = "btn_dbinitial"
        Me.btn_dbinitial.Size = New System.Drawing.Size(66, 22)
        Me.btn_dbinitial.TabIndex = 328
        Me.btn_dbinitial.Text = "DB初回"
        Me.btn_dbinitial.UseVisualStyleBackColor = False
        Me.btn_dbinitial.Visible = False
        '
        'lb_保守残日数
        '
        Me.lb_保守残日数.AutoSize = True
        Me.lb_保守残日数.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_保守残日数.ForeColor = System.Drawing.Color.Navy
        Me.lb_保守残日数.Location = New System.Drawing.Point(7, 69)
        Me.lb_保守残日数.Name = "lb_保守残日数"
        Me.lb_保守残日数.Size = New System.Drawing.Size(117, 18)
        Me.lb_保守残日数.TabIndex = 1173
        Me.lb_保守残日数.Text = "保守終了まで 999日"
        Me.lb_保守残日数.Visible = False
        '
        'Pic_Model
        '
        Me.Pic_Model.Image = CType(resources.GetObject("Pic_Model.Image"), System.Drawing.Image)
        Me.Pic_Model.Location = New System.Drawing.Point(13, 15)
        Me.Pic_Model.Name = "Pic_Model"
        Me.Pic_Model.Size = New System.Drawing.Size(100, 50)
        Me.Pic_Model.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Model.TabIndex = 1172
        Me.Pic_Model.TabStop = False
        Me.Pic_Model.Visible = False
        '
        'Frm_main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(597, 374)
        Me.Controls.Add(Me.lb_保守残日数)
        Me.Controls.Add(Me.Pic_Model)
        Me.Controls.Add(Me.btn_dbinitial)
        Me.Controls.Add(Me.lk_EmptyDayNum)
        Me.Controls.Add(Me.btn_EnvSet)
        Me.Controls.Add(Me.lb_loginmsg)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.btn_CrtLicense)
        Me.Controls.Add(Me.ErrMsg_License)
        Me.Controls.Add(Me.btn_Stop)
        Me.Controls.Add(Me.lb_CheckList_m)
        Me.Controls.Add(Me.lb_CheckList)
        Me.Controls.Add(Me.lb_CheckList_e)
        Me.Controls.Add(Me.Pic_CheckList_m)
        Me.Controls.Add(Me.Pic_CheckList)
        Me.Controls.Add(Me.Pic_CheckList_e)
        Me.Controls.Add(Me.lb_DocReg_m)
        Me.Controls.Add(Me.Lb_DocReg)
        Me.Controls.Add(Me.lb_DocReg_e)
        Me.Controls.Add(Me.Pic_DocReg_m)
        Me.Controls.Add(Me.Pic_DocReg)
        Me.Controls.Add(Me.Pic_DocReg_e)
        Me.Controls.Add(Me.lb_DocSearch_m)
        Me.Controls.Add(Me.lb_DocSearch)
        Me.Controls.Add(Me.lb_DocSearch_e)
        Me.Controls.Add(Me.Pic_DocSearch_m)
        Me.Controls.Add(Me.Pic_DocSearch)
        Me.Controls.Add(Me.Pic_DocSearch_e)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.Pic_Help)
        Me.Controls.Add(Me.lb_MainTitle)
        Me.Controls.Add(Me.lb_ProductTitle)
        Me.Controls.Add(Me.lb_UseDate)
        Me.Controls.Add(Me.lb_SysCtl_m)
        Me.Controls.Add(Me.lb_SysCtl)
        Me.Controls.Add(Me.lb_SysCtl_e)
        Me.Controls.Add(Me.Pic_SysCtl_m)
        Me.Controls.Add(Me.Pic_SysCtl)
        Me.Controls.Add(Me.Pic_SysCtl_e)
        Me.Controls.Add(Me.lb_Backup_m)
        Me.Controls.Add(Me.lb_Backup)
        Me.Controls.Add(Me.lb_Backup_e)
        Me.Controls.Add(Me.Pic_Backup_m)
        Me.Controls.Add(Me.Pic_Backup)
        Me.Controls.Add(Me.Pic_Backup_e)
        Me.Controls.Add(Me.btn_End_m)
        Me.Controls.Add(Me.btn_End)
        Me.Controls.Add(Me.Pic_Haikei)
        Me.Controls.Add(Me.btn_AutoExec)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "らくらくドキュメントサーチ"
        CType(Me.Pic_Haikei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_DocReg_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_DocReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_DocSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_DocSearch_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_End, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_End_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Stop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Backup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Backup_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Backup_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SysCtl_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SysCtl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SysCtl_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_CheckList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_CheckList_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Help, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_DocSearch_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_DocReg_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_CheckList_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Model, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pic_Haikei As PictureBox
    Friend WithEvents Pic_DocReg_m As PictureBox
    Friend WithEvents Pic_DocReg As PictureBox
    Friend WithEvents Lb_DocReg As Label
    Friend WithEvents lb_DocReg_m As Label
    Friend WithEvents Pic_DocSearch As PictureBox
    Friend WithEvents Pic_DocSearch_m As PictureBox
    Friend WithEvents lb_DocSearch_m As Label
    Friend WithEvents lb_DocSearch As Label
    Friend WithEvents btn_End As PictureBox
    Friend WithEvents btn_End_m As PictureBox
    Friend WithEvents btn_Stop As PictureBox
    Friend WithEvents Pic_Backup As PictureBox
    Friend WithEvents Pic_Backup_m As PictureBox
    Friend WithEvents Pic_Backup_e As PictureBox
    Friend WithEvents lb_Backup As Label
    Friend WithEvents lb_Backup_m As Label
    Friend WithEvents lb_Backup_e As Label
    Friend WithEvents Pic_SysCtl_e As PictureBox
    Friend WithEvents Pic_SysCtl As PictureBox
    Friend WithEvents Pic_SysCtl_m As PictureBox
    Friend WithEvents lb_SysCtl_e As Label
    Friend WithEvents lb_SysCtl As Label
    Friend WithEvents lb_SysCtl_m As Label
    Friend WithEvents Pic_CheckList As PictureBox
    Friend WithEvents Pic_CheckList_m As PictureBox
    Friend WithEvents lb_CheckList As Label
    Friend WithEvents lb_CheckList_m As Label
    Friend WithEvents Pic_Help As PictureBox
    Friend WithEvents ToolTip_Help As ToolTip
    Friend WithEvents lb_ProductTitle As Label
    Friend WithEvents lb_UseDate As Label
    Friend WithEvents lb_MainTitle As Label
    Friend WithEvents ToolTip_End As ToolTip
    Friend WithEvents ToolTip_Stop As ToolTip
    Friend WithEvents ToolTip_Start As ToolTip
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents lb_DocSearch_e As Label
    Friend WithEvents Pic_DocSearch_e As PictureBox
    Friend WithEvents Pic_DocReg_e As PictureBox
    Friend WithEvents lb_DocReg_e As Label
    Friend WithEvents Pic_CheckList_e As PictureBox
    Friend WithEvents lb_CheckList_e As Label
    Friend WithEvents ErrMsg_License As Label
    Friend WithEvents btn_CrtLicense As Button
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_AutoExec As Button
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents lb_loginmsg As Label
    Friend WithEvents btn_EnvSet As Button
    Friend WithEvents lk_EmptyDayNum As LinkLabel
    Friend WithEvents btn_dbinitial As Button
    Friend WithEvents lb_保守残日数 As Label
    Friend WithEvents Pic_Model As PictureBox
End Class
