<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_CrtSetFile
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CrtSetFile))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txb_RegSaveFile = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txb_RegDocFolder = New System.Windows.Forms.TextBox()
        Me.lbx_RegFileName = New System.Windows.Forms.ListBox()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.LB_IndexText = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lb_RegFileName_Count = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_fileAppend = New System.Windows.Forms.Button()
        Me.info_RegDocFolder = New System.Windows.Forms.Label()
        Me.btn_fileDelete = New System.Windows.Forms.Button()
        Me.lb_RegSaveFile_Count = New System.Windows.Forms.Label()
        Me.btn_PutSetFile_m = New System.Windows.Forms.PictureBox()
        Me.btn_PutSetFile_e = New System.Windows.Forms.PictureBox()
        Me.btn_PutSetFile = New System.Windows.Forms.PictureBox()
        Me.btn_RegDocFolder = New System.Windows.Forms.Button()
        Me.btn_allSelect = New System.Windows.Forms.Button()
        Me.btn_ClearSelected = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.info_Dockind = New System.Windows.Forms.Label()
        Me.info_listbox = New System.Windows.Forms.Label()
        Me.info_RegSaveFile = New System.Windows.Forms.Label()
        Me.btn_RegSaveFile = New System.Windows.Forms.Button()
        Me.lb_dgvrow_Count = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PutSetFile_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PutSetFile_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PutSetFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(303, 36)
        Me.Label11.TabIndex = 204
        Me.Label11.Text = "一括登録用ファイルの作成"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(448, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 23)
        Me.Label3.TabIndex = 551
        Me.Label3.Text = "一括登録用作成ファイル"
        '
        'txb_RegSaveFile
        '
        Me.txb_RegSaveFile.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RegSaveFile.Location = New System.Drawing.Point(624, 116)
        Me.txb_RegSaveFile.Name = "txb_RegSaveFile"
        Me.txb_RegSaveFile.Size = New System.Drawing.Size(446, 27)
        Me.txb_RegSaveFile.TabIndex = 0
        Me.txb_RegSaveFile.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 23)
        Me.Label2.TabIndex = 552
        Me.Label2.Text = "登録対象フォルダ"
        '
        'txb_RegDocFolder
        '
        Me.txb_RegDocFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RegDocFolder.Location = New System.Drawing.Point(174, 61)
        Me.txb_RegDocFolder.Name = "txb_RegDocFolder"
        Me.txb_RegDocFolder.Size = New System.Drawing.Size(620, 27)
        Me.txb_RegDocFolder.TabIndex = 0
        Me.txb_RegDocFolder.TabStop = False
        '
        'lbx_RegFileName
        '
        Me.lbx_RegFileName.FormattingEnabled = True
        Me.lbx_RegFileName.HorizontalScrollbar = True
        Me.lbx_RegFileName.ItemHeight = 20
        Me.lbx_RegFileName.Location = New System.Drawing.Point(10, 200)
        Me.lbx_RegFileName.Name = "lbx_RegFileName"
        Me.lbx_RegFileName.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbx_RegFileName.Size = New System.Drawing.Size(246, 464)
        Me.lbx_RegFileName.TabIndex = 555
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        Me.cbx_DocKind.Enabled = False
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(125, 91)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(220, 28)
        Me.cbx_DocKind.TabIndex = 2
        '
        'LB_IndexText
        '
        Me.LB_IndexText.AutoSize = True
        Me.LB_IndexText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_IndexText.Location = New System.Drawing.Point(38, 94)
        Me.LB_IndexText.Name = "LB_IndexText"
        Me.LB_IndexText.Size = New System.Drawing.Size(85, 23)
        Me.LB_IndexText.TabIndex = 615
        Me.LB_IndexText.Text = "文書の種類"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1170, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 620
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1170, 8)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 619
        Me.btn_Rtn.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "|*.csv"
        '
        'lb_RegFileName_Count
        '
        Me.lb_RegFileName_Count.AutoSize = True
        Me.lb_RegFileName_Count.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegFileName_Count.Location = New System.Drawing.Point(9, 666)
        Me.lb_RegFileName_Count.Name = "lb_RegFileName_Count"
        Me.lb_RegFileName_Count.Size = New System.Drawing.Size(143, 18)
        Me.lb_RegFileName_Count.TabIndex = 622
        Me.lb_RegFileName_Count.Text = "lb_RegFileName_Count"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(39, 122)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(404, 20)
        Me.ErrMsg1.TabIndex = 628
        Me.ErrMsg1.Text = "指定された文書格納フォルダがDocumentRoot配下ではありません"
        '
        'btn_fileAppend
        '
        Me.btn_fileAppend.BackColor = System.Drawing.Color.Silver
        Me.btn_fileAppend.Enabled = False
        Me.btn_fileAppend.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_fileAppend.ForeColor = System.Drawing.Color.Gray
        Me.btn_fileAppend.Location = New System.Drawing.Point(262, 232)
        Me.btn_fileAppend.Name = "btn_fileAppend"
        Me.btn_fileAppend.Size = New System.Drawing.Size(90, 25)
        Me.btn_fileAppend.TabIndex = 0
        Me.btn_fileAppend.TabStop = False
        Me.btn_fileAppend.Text = "一覧に追加"
        Me.btn_fileAppend.UseVisualStyleBackColor = False
        '
        'info_RegDocFolder
        '
        Me.info_RegDocFolder.AutoSize = True
        Me.info_RegDocFolder.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.info_RegDocFolder.ForeColor = System.Drawing.Color.Navy
        Me.info_RegDocFolder.Location = New System.Drawing.Point(858, 66)
        Me.info_RegDocFolder.Name = "info_RegDocFolder"
        Me.info_RegDocFolder.Size = New System.Drawing.Size(378, 18)
        Me.info_RegDocFolder.TabIndex = 632
        Me.info_RegDocFolder.Text = "文書が格納されているフォルダを[参照]ボタンから指定してください"
        '
        'btn_fileDelete
        '
        Me.btn_fileDelete.BackColor = System.Drawing.Color.Silver
        Me.btn_fileDelete.Enabled = False
        Me.btn_fileDelete.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_fileDelete.ForeColor = System.Drawing.Color.Gray
        Me.btn_fileDelete.Location = New System.Drawing.Point(323, 276)
        Me.btn_fileDelete.Name = "btn_fileDelete"
        Me.btn_fileDelete.Size = New System.Drawing.Size(90, 25)
        Me.btn_fileDelete.TabIndex = 0
        Me.btn_fileDelete.TabStop = False
        Me.btn_fileDelete.Text = "一覧から除外"
        Me.btn_fileDelete.UseVisualStyleBackColor = False
        '
        'lb_RegSaveFile_Count
        '
        Me.lb_RegSaveFile_Count.AutoSize = True
        Me.lb_RegSaveFile_Count.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegSaveFile_Count.Location = New System.Drawing.Point(1101, 48)
        Me.lb_RegSaveFile_Count.Name = "lb_RegSaveFile_Count"
        Me.lb_RegSaveFile_Count.Size = New System.Drawing.Size(128, 17)
        Me.lb_RegSaveFile_Count.TabIndex = 644
        Me.lb_RegSaveFile_Count.Text = "lb_RegSaveFile_Count"
        '
        'btn_PutSetFile_m
        '
        Me.btn_PutSetFile_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_PutSetFile_m.Image = CType(resources.GetObject("btn_PutSetFile_m.Image"), System.Drawing.Image)
        Me.btn_PutSetFile_m.Location = New System.Drawing.Point(1149, 106)
        Me.btn_PutSetFile_m.Name = "btn_PutSetFile_m"
        Me.btn_PutSetFile_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_PutSetFile_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_PutSetFile_m.TabIndex = 647
        Me.btn_PutSetFile_m.TabStop = False
        Me.btn_PutSetFile_m.Visible = False
        '
        'btn_PutSetFile_e
        '
        Me.btn_PutSetFile_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_PutSetFile_e.Image = CType(resources.GetObject("btn_PutSetFile_e.Image"), System.Drawing.Image)
        Me.btn_PutSetFile_e.Location = New System.Drawing.Point(1149, 106)
        Me.btn_PutSetFile_e.Name = "btn_PutSetFile_e"
        Me.btn_PutSetFile_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_PutSetFile_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_PutSetFile_e.TabIndex = 648
        Me.btn_PutSetFile_e.TabStop = False
        '
        'btn_PutSetFile
        '
        Me.btn_PutSetFile.BackColor = System.Drawing.Color.Transparent
        Me.btn_PutSetFile.Image = CType(resources.GetObject("btn_PutSetFile.Image"), System.Drawing.Image)
        Me.btn_PutSetFile.Location = New System.Drawing.Point(1149, 106)
        Me.btn_PutSetFile.Name = "btn_PutSetFile"
        Me.btn_PutSetFile.Size = New System.Drawing.Size(94, 46)
        Me.btn_PutSetFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_PutSetFile.TabIndex = 649
        Me.btn_PutSetFile.TabStop = False
        Me.btn_PutSetFile.Visible = False
        '
        'btn_RegDocFolder
        '
        Me.btn_RegDocFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_RegDocFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_RegDocFolder.ForeColor = System.Drawing.Color.White
        Me.btn_RegDocFolder.Location = New System.Drawing.Point(800, 59)
        Me.btn_RegDocFolder.Name = "btn_RegDocFolder"
        Me.btn_RegDocFolder.Size = New System.Drawing.Size(50, 30)
        Me.btn_RegDocFolder.TabIndex = 1
        Me.btn_RegDocFolder.Text = "参照"
        Me.btn_RegDocFolder.UseVisualStyleBackColor = False
        '
        'btn_allSelect
        '
        Me.btn_allSelect.BackColor = System.Drawing.Color.Silver
        Me.btn_allSelect.Enabled = False
        Me.btn_allSelect.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_allSelect.ForeColor = System.Drawing.Color.Gray
        Me.btn_allSelect.Location = New System.Drawing.Point(12, 171)
        Me.btn_allSelect.Name = "btn_allSelect"
        Me.btn_allSelect.Size = New System.Drawing.Size(90, 25)
        Me.btn_allSelect.TabIndex = 0
        Me.btn_allSelect.TabStop = False
        Me.btn_allSelect.Text = "全て選択"
        Me.btn_allSelect.UseVisualStyleBackColor = False
        '
        'btn_ClearSelected
        '
        Me.btn_ClearSelected.BackColor = System.Drawing.Color.Silver
        Me.btn_ClearSelected.Enabled = False
        Me.btn_ClearSelected.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ClearSelected.ForeColor = System.Drawing.Color.Gray
        Me.btn_ClearSelected.Location = New System.Drawing.Point(166, 171)
        Me.btn_ClearSelected.Name = "btn_ClearSelected"
        Me.btn_ClearSelected.Size = New System.Drawing.Size(90, 25)
        Me.btn_ClearSelected.TabIndex = 0
        Me.btn_ClearSelected.TabStop = False
        Me.btn_ClearSelected.Text = "全て解除"
        Me.btn_ClearSelected.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column1})
        Me.DataGridView1.Location = New System.Drawing.Point(419, 168)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(833, 505)
        Me.DataGridView1.TabIndex = 616
        '
        'Column7
        '
        Me.Column7.HeaderText = "文書の種類"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "１"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 30
        '
        'Column9
        '
        Me.Column9.HeaderText = "２"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 30
        '
        'Column10
        '
        Me.Column10.HeaderText = "３"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 30
        '
        'Column11
        '
        Me.Column11.HeaderText = "４"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 30
        '
        'Column12
        '
        Me.Column12.HeaderText = "５"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 30
        '
        'Column13
        '
        Me.Column13.HeaderText = "６"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 30
        '
        'Column14
        '
        Me.Column14.HeaderText = "７"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 30
        '
        'Column15
        '
        Me.Column15.HeaderText = "８"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Width = 30
        '
        'Column1
        '
        Me.Column1.HeaderText = "文書の格納パス"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 600
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(325, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(535, 23)
        Me.Label4.TabIndex = 1117
        Me.Label4.Text = "登録対象文書が格納されているフォルダから一括登録用ファイルを作成します"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(358, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 20)
        Me.Label6.TabIndex = 1119
        Me.Label6.Text = "------>"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(258, 278)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 20)
        Me.Label7.TabIndex = 1120
        Me.Label7.Text = "<------"
        '
        'info_Dockind
        '
        Me.info_Dockind.AutoSize = True
        Me.info_Dockind.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.info_Dockind.ForeColor = System.Drawing.Color.Navy
        Me.info_Dockind.Location = New System.Drawing.Point(350, 97)
        Me.info_Dockind.Name = "info_Dockind"
        Me.info_Dockind.Size = New System.Drawing.Size(224, 18)
        Me.info_Dockind.TabIndex = 1121
        Me.info_Dockind.Text = "登録する文書の種類を選択してください"
        '
        'info_listbox
        '
        Me.info_listbox.AutoSize = True
        Me.info_listbox.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.info_listbox.ForeColor = System.Drawing.Color.Navy
        Me.info_listbox.Location = New System.Drawing.Point(12, 148)
        Me.info_listbox.Name = "info_listbox"
        Me.info_listbox.Size = New System.Drawing.Size(334, 20)
        Me.info_listbox.TabIndex = 1122
        Me.info_listbox.Text = "ファイル名の一覧から登録対象文書を選択してください"
        '
        'info_RegSaveFile
        '
        Me.info_RegSaveFile.AutoSize = True
        Me.info_RegSaveFile.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.info_RegSaveFile.ForeColor = System.Drawing.Color.Navy
        Me.info_RegSaveFile.Location = New System.Drawing.Point(662, 96)
        Me.info_RegSaveFile.Name = "info_RegSaveFile"
        Me.info_RegSaveFile.Size = New System.Drawing.Size(450, 20)
        Me.info_RegSaveFile.TabIndex = 1123
        Me.info_RegSaveFile.Text = "一括登録作成用ファイルのファイル名を[参照]ボタンから指定してください"
        '
        'btn_RegSaveFile
        '
        Me.btn_RegSaveFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_RegSaveFile.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_RegSaveFile.ForeColor = System.Drawing.Color.White
        Me.btn_RegSaveFile.Location = New System.Drawing.Point(1076, 114)
        Me.btn_RegSaveFile.Name = "btn_RegSaveFile"
        Me.btn_RegSaveFile.Size = New System.Drawing.Size(50, 30)
        Me.btn_RegSaveFile.TabIndex = 1124
        Me.btn_RegSaveFile.Text = "参照"
        Me.btn_RegSaveFile.UseVisualStyleBackColor = False
        '
        'lb_dgvrow_Count
        '
        Me.lb_dgvrow_Count.AutoSize = True
        Me.lb_dgvrow_Count.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_dgvrow_Count.ForeColor = System.Drawing.Color.Navy
        Me.lb_dgvrow_Count.Location = New System.Drawing.Point(415, 147)
        Me.lb_dgvrow_Count.Name = "lb_dgvrow_Count"
        Me.lb_dgvrow_Count.Size = New System.Drawing.Size(201, 20)
        Me.lb_dgvrow_Count.TabIndex = 1125
        Me.lb_dgvrow_Count.Text = "登録対象のファイル個数 9999個"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(944, 147)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(201, 20)
        Me.InfoMsg1.TabIndex = 1126
        Me.InfoMsg1.Text = "登録対象のファイル個数 9999個"
        '
        'Frm_CrtSetFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 701)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.lb_dgvrow_Count)
        Me.Controls.Add(Me.btn_RegSaveFile)
        Me.Controls.Add(Me.info_RegSaveFile)
        Me.Controls.Add(Me.info_listbox)
        Me.Controls.Add(Me.info_Dockind)
        Me.Controls.Add(Me.btn_PutSetFile_m)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btn_ClearSelected)
        Me.Controls.Add(Me.btn_allSelect)
        Me.Controls.Add(Me.btn_RegDocFolder)
        Me.Controls.Add(Me.btn_PutSetFile)
        Me.Controls.Add(Me.btn_PutSetFile_e)
        Me.Controls.Add(Me.lb_RegSaveFile_Count)
        Me.Controls.Add(Me.btn_fileDelete)
        Me.Controls.Add(Me.info_RegDocFolder)
        Me.Controls.Add(Me.btn_fileAppend)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.lb_RegFileName_Count)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.cbx_DocKind)
        Me.Controls.Add(Me.LB_IndexText)
        Me.Controls.Add(Me.txb_RegDocFolder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txb_RegSaveFile)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbx_RegFileName)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Frm_CrtSetFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "一括登録用ファイルの作成"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PutSetFile_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PutSetFile_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PutSetFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label11 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txb_RegSaveFile As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txb_RegDocFolder As TextBox
    Friend WithEvents lbx_RegFileName As ListBox
    Friend WithEvents cbx_DocKind As ComboBox
    Friend WithEvents LB_IndexText As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents lb_RegFileName_Count As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_fileAppend As Button
    Friend WithEvents info_RegDocFolder As Label
    Friend WithEvents btn_fileDelete As Button
    Friend WithEvents lb_RegSaveFile_Count As Label
    Friend WithEvents btn_PutSetFile_m As PictureBox
    Friend WithEvents btn_PutSetFile_e As PictureBox
    Friend WithEvents btn_PutSetFile As PictureBox
    Friend WithEvents btn_RegDocFolder As Button
    Friend WithEvents btn_allSelect As Button
    Friend WithEvents btn_ClearSelected As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label4 As Label
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents info_Dockind As Label
    Friend WithEvents info_listbox As Label
    Friend WithEvents info_RegSaveFile As Label
    Friend WithEvents btn_RegSaveFile As Button
    Friend WithEvents lb_dgvrow_Count As Label
    Friend WithEvents InfoMsg1 As Label
End Class
