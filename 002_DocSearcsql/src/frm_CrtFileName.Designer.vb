<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_CrtFileName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CrtFileName))
        Me.lbx_ItemList = New System.Windows.Forms.ListBox()
        Me.lbx_SelectedItem = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txb_String1 = New System.Windows.Forms.TextBox()
        Me.txb_String2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txb_String3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txb_String4 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbx_DateFormat = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txb_FileName = New System.Windows.Forms.TextBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_Setup_m = New System.Windows.Forms.PictureBox()
        Me.btn_Setup = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.cbx_Countercolum = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbx_CounterDefalut = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbx_FileNameSample = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txb_DocKind = New System.Windows.Forms.TextBox()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Setup_e = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lb_SetFileName = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btn_ItemIN = New System.Windows.Forms.Button()
        Me.btn_ItemOut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Setup_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Setup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.btn_Setup_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbx_ItemList
        '
        Me.lbx_ItemList.FormattingEnabled = True
        Me.lbx_ItemList.ItemHeight = 20
        Me.lbx_ItemList.Location = New System.Drawing.Point(133, 131)
        Me.lbx_ItemList.Name = "lbx_ItemList"
        Me.lbx_ItemList.Size = New System.Drawing.Size(197, 144)
        Me.lbx_ItemList.TabIndex = 0
        '
        'lbx_SelectedItem
        '
        Me.lbx_SelectedItem.FormattingEnabled = True
        Me.lbx_SelectedItem.ItemHeight = 20
        Me.lbx_SelectedItem.Location = New System.Drawing.Point(454, 131)
        Me.lbx_SelectedItem.Name = "lbx_SelectedItem"
        Me.lbx_SelectedItem.Size = New System.Drawing.Size(197, 144)
        Me.lbx_SelectedItem.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(129, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "設定可能な項目"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(450, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "設定済項目"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "固定文字列１"
        '
        'txb_String1
        '
        Me.txb_String1.Location = New System.Drawing.Point(108, 26)
        Me.txb_String1.Name = "txb_String1"
        Me.txb_String1.Size = New System.Drawing.Size(100, 27)
        Me.txb_String1.TabIndex = 7
        '
        'txb_String2
        '
        Me.txb_String2.Location = New System.Drawing.Point(108, 59)
        Me.txb_String2.Name = "txb_String2"
        Me.txb_String2.Size = New System.Drawing.Size(100, 27)
        Me.txb_String2.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "固定文字列２"
        '
        'txb_String3
        '
        Me.txb_String3.Location = New System.Drawing.Point(108, 92)
        Me.txb_String3.Name = "txb_String3"
        Me.txb_String3.Size = New System.Drawing.Size(100, 27)
        Me.txb_String3.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "固定文字列３"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txb_String4)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txb_String1)
        Me.GroupBox1.Controls.Add(Me.txb_String3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txb_String2)
        Me.GroupBox1.Location = New System.Drawing.Point(59, 351)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 167)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "文字列"
        '
        'txb_String4
        '
        Me.txb_String4.Location = New System.Drawing.Point(108, 125)
        Me.txb_String4.Name = "txb_String4"
        Me.txb_String4.Size = New System.Drawing.Size(100, 27)
        Me.txb_String4.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 20)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "固定文字列４"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.cbx_DateFormat)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(356, 281)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(396, 103)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"yyyymmdd", "yyyy年MM月dd日"})
        Me.ComboBox1.Location = New System.Drawing.Point(162, 53)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(184, 28)
        Me.ComboBox1.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 20)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "日付項目フォーマット"
        '
        'cbx_DateFormat
        '
        Me.cbx_DateFormat.FormattingEnabled = True
        Me.cbx_DateFormat.Items.AddRange(New Object() {"yyyy-mmdd-HHMMSS", "yyyymmdd", "yyyy-mmdd"})
        Me.cbx_DateFormat.Location = New System.Drawing.Point(161, 20)
        Me.cbx_DateFormat.Name = "cbx_DateFormat"
        Me.cbx_DateFormat.Size = New System.Drawing.Size(184, 28)
        Me.cbx_DateFormat.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 20)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "登録日付フォーマット"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(77, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(303, 36)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "登録ファイル名の命名規則"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(44, 545)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 20)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "設定内容"
        '
        'txb_FileName
        '
        Me.txb_FileName.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txb_FileName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_FileName.Location = New System.Drawing.Point(107, 544)
        Me.txb_FileName.Name = "txb_FileName"
        Me.txb_FileName.ReadOnly = True
        Me.txb_FileName.Size = New System.Drawing.Size(513, 22)
        Me.txb_FileName.TabIndex = 18
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(710, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1090
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(710, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1089
        Me.btn_Rtn.TabStop = False
        '
        'btn_Setup_m
        '
        Me.btn_Setup_m.Image = CType(resources.GetObject("btn_Setup_m.Image"), System.Drawing.Image)
        Me.btn_Setup_m.Location = New System.Drawing.Point(656, 529)
        Me.btn_Setup_m.Name = "btn_Setup_m"
        Me.btn_Setup_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_Setup_m.TabIndex = 1148
        Me.btn_Setup_m.TabStop = False
        Me.btn_Setup_m.Visible = False
        '
        'btn_Setup
        '
        Me.btn_Setup.Image = CType(resources.GetObject("btn_Setup.Image"), System.Drawing.Image)
        Me.btn_Setup.Location = New System.Drawing.Point(656, 529)
        Me.btn_Setup.Name = "btn_Setup"
        Me.btn_Setup.Size = New System.Drawing.Size(96, 48)
        Me.btn_Setup.TabIndex = 1149
        Me.btn_Setup.TabStop = False
        Me.btn_Setup.Visible = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(634, 582)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(140, 18)
        Me.InfoMsg1.TabIndex = 1150
        Me.InfoMsg1.Text = "命名規約を保存しました"
        Me.InfoMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbx_Countercolum
        '
        Me.cbx_Countercolum.FormattingEnabled = True
        Me.cbx_Countercolum.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cbx_Countercolum.Location = New System.Drawing.Point(48, 20)
        Me.cbx_Countercolum.Name = "cbx_Countercolum"
        Me.cbx_Countercolum.Size = New System.Drawing.Size(34, 28)
        Me.cbx_Countercolum.TabIndex = 1151
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.cbx_CounterDefalut)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cbx_Countercolum)
        Me.GroupBox3.Location = New System.Drawing.Point(59, 281)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(275, 60)
        Me.GroupBox3.TabIndex = 1152
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "カウンタ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(94, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 20)
        Me.Label10.TabIndex = 1154
        Me.Label10.Text = "初期値"
        '
        'cbx_CounterDefalut
        '
        Me.cbx_CounterDefalut.FormattingEnabled = True
        Me.cbx_CounterDefalut.Items.AddRange(New Object() {"1", "01", "001", "0001", "00001", "000001"})
        Me.cbx_CounterDefalut.Location = New System.Drawing.Point(144, 20)
        Me.cbx_CounterDefalut.Name = "cbx_CounterDefalut"
        Me.cbx_CounterDefalut.Size = New System.Drawing.Size(77, 28)
        Me.cbx_CounterDefalut.TabIndex = 1153
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 20)
        Me.Label9.TabIndex = 1152
        Me.Label9.Text = "桁数"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbx_FileNameSample)
        Me.GroupBox4.Location = New System.Drawing.Point(356, 390)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(396, 60)
        Me.GroupBox4.TabIndex = 1153
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "設定サンプル"
        '
        'cbx_FileNameSample
        '
        Me.cbx_FileNameSample.FormattingEnabled = True
        Me.cbx_FileNameSample.Items.AddRange(New Object() {"項目１の値_登録日時", "登録日時_項目１の値", "項目１の値_0001", "文書の種類_項目１の値_項目２の値_項目３の値", "【見積書】項目１の値_登録日時"})
        Me.cbx_FileNameSample.Location = New System.Drawing.Point(17, 20)
        Me.cbx_FileNameSample.Name = "cbx_FileNameSample"
        Me.cbx_FileNameSample.Size = New System.Drawing.Size(373, 28)
        Me.cbx_FileNameSample.TabIndex = 1151
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(390, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 24)
        Me.Label11.TabIndex = 1154
        Me.Label11.Text = "文書の種類"
        '
        'txb_DocKind
        '
        Me.txb_DocKind.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txb_DocKind.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocKind.Location = New System.Drawing.Point(482, 28)
        Me.txb_DocKind.Name = "txb_DocKind"
        Me.txb_DocKind.ReadOnly = True
        Me.txb_DocKind.Size = New System.Drawing.Size(156, 31)
        Me.txb_DocKind.TabIndex = 1155
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(55, 521)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(230, 20)
        Me.ErrMsg1.TabIndex = 1156
        Me.ErrMsg1.Text = "日付フォーマットを指定してください"
        '
        'btn_Setup_e
        '
        Me.btn_Setup_e.Image = CType(resources.GetObject("btn_Setup_e.Image"), System.Drawing.Image)
        Me.btn_Setup_e.Location = New System.Drawing.Point(656, 529)
        Me.btn_Setup_e.Name = "btn_Setup_e"
        Me.btn_Setup_e.Size = New System.Drawing.Size(96, 48)
        Me.btn_Setup_e.TabIndex = 1157
        Me.btn_Setup_e.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(122, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(556, 20)
        Me.Label12.TabIndex = 1158
        Me.Label12.Text = "登録時に同じファイル名が存在する時は、ファイル名に_0001の連番が自動で付与されます。"
        '
        'lb_SetFileName
        '
        Me.lb_SetFileName.AutoSize = True
        Me.lb_SetFileName.ForeColor = System.Drawing.Color.Navy
        Me.lb_SetFileName.Location = New System.Drawing.Point(18, 27)
        Me.lb_SetFileName.Name = "lb_SetFileName"
        Me.lb_SetFileName.Size = New System.Drawing.Size(220, 20)
        Me.lb_SetFileName.TabIndex = 1159
        Me.lb_SetFileName.Text = "項目１の値_yyyy-mmdd-HHMMSS"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lb_SetFileName)
        Me.GroupBox5.Location = New System.Drawing.Point(356, 458)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(396, 60)
        Me.GroupBox5.TabIndex = 1161
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "設定されたファイル名のイメージ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(394, 163)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 20)
        Me.Label13.TabIndex = 1168
        Me.Label13.Text = "------>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(336, 191)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 20)
        Me.Label14.TabIndex = 1169
        Me.Label14.Text = "<------"
        '
        'btn_ItemIN
        '
        Me.btn_ItemIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_ItemIN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ItemIN.ForeColor = System.Drawing.Color.White
        Me.btn_ItemIN.Location = New System.Drawing.Point(339, 160)
        Me.btn_ItemIN.Name = "btn_ItemIN"
        Me.btn_ItemIN.Size = New System.Drawing.Size(60, 24)
        Me.btn_ItemIN.TabIndex = 1170
        Me.btn_ItemIN.Text = ">>"
        Me.btn_ItemIN.UseVisualStyleBackColor = False
        '
        'btn_ItemOut
        '
        Me.btn_ItemOut.BackColor = System.Drawing.Color.Gray
        Me.btn_ItemOut.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ItemOut.ForeColor = System.Drawing.Color.DarkGray
        Me.btn_ItemOut.Location = New System.Drawing.Point(385, 190)
        Me.btn_ItemOut.Name = "btn_ItemOut"
        Me.btn_ItemOut.Size = New System.Drawing.Size(60, 24)
        Me.btn_ItemOut.TabIndex = 1171
        Me.btn_ItemOut.Text = "<<"
        Me.btn_ItemOut.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(183, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(412, 20)
        Me.Label15.TabIndex = 1174
        Me.Label15.Text = "同一フォルダ内にファイル名が重複しない設定を行なってください。"
        '
        'frm_CrtFileName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(804, 621)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btn_ItemOut)
        Me.Controls.Add(Me.btn_ItemIN)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btn_Setup_m)
        Me.Controls.Add(Me.btn_Setup)
        Me.Controls.Add(Me.btn_Setup_e)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.txb_DocKind)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.txb_FileName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbx_SelectedItem)
        Me.Controls.Add(Me.lbx_ItemList)
        Me.Controls.Add(Me.Label13)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frm_CrtFileName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "登録ファイルの命名規則"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Setup_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Setup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.btn_Setup_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbx_ItemList As ListBox
    Friend WithEvents lbx_SelectedItem As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txb_String1 As TextBox
    Friend WithEvents txb_String2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txb_String3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cbx_DateFormat As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txb_FileName As TextBox
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_Setup_m As PictureBox
    Friend WithEvents btn_Setup As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents cbx_Countercolum As ComboBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents cbx_FileNameSample As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cbx_CounterDefalut As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txb_DocKind As TextBox
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_Setup_e As PictureBox
    Friend WithEvents Label12 As Label
    Friend WithEvents lb_SetFileName As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents btn_ItemIN As Button
    Friend WithEvents btn_ItemOut As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents txb_String4 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label17 As Label
End Class
