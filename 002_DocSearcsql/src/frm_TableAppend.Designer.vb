<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TableAppend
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TableAppend))
        Me.btn_DocRegDB = New System.Windows.Forms.Button()
        Me.lb_DocRegDB = New System.Windows.Forms.Label()
        Me.lb_DocRegDBCount = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txb_DocRegDB = New System.Windows.Forms.TextBox()
        Me.chk_DocRegDB = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_Exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.txb_UserAccount = New System.Windows.Forms.TextBox()
        Me.lb_UserAccount = New System.Windows.Forms.Label()
        Me.lb_UserAccountCount = New System.Windows.Forms.Label()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.btn_UserAccount = New System.Windows.Forms.Button()
        Me.chk_UserAccount = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DocsearchsqldbDataSet = New DocSearcsql.docsearchsqldbDataSet()
        Me.Tbl_DocRegdbBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Tbl_DocRegdbTableAdapter = New DocSearcsql.docsearchsqldbDataSetTableAdapters.tbl_DocRegdbTableAdapter()
        Me.TableAdapterManager = New DocSearcsql.docsearchsqldbDataSetTableAdapters.TableAdapterManager()
        Me.Tbl_UserAccountTableAdapter = New DocSearcsql.docsearchsqldbDataSetTableAdapters.tbl_UserAccountTableAdapter()
        Me.Tbl_UserAccountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocsearchsqldbDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbl_DocRegdbBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbl_UserAccountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_DocRegDB
        '
        Me.btn_DocRegDB.BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.btn_DocRegDB.Enabled = False
        Me.btn_DocRegDB.ForeColor = System.Drawing.Color.White
        Me.btn_DocRegDB.Location = New System.Drawing.Point(710, 153)
        Me.btn_DocRegDB.Name = "btn_DocRegDB"
        Me.btn_DocRegDB.Size = New System.Drawing.Size(50, 30)
        Me.btn_DocRegDB.TabIndex = 1172
        Me.btn_DocRegDB.Text = "参照"
        Me.btn_DocRegDB.UseVisualStyleBackColor = False
        '
        'lb_DocRegDB
        '
        Me.lb_DocRegDB.AutoSize = True
        Me.lb_DocRegDB.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocRegDB.ForeColor = System.Drawing.Color.Navy
        Me.lb_DocRegDB.Location = New System.Drawing.Point(111, 204)
        Me.lb_DocRegDB.Name = "lb_DocRegDB"
        Me.lb_DocRegDB.Size = New System.Drawing.Size(97, 20)
        Me.lb_DocRegDB.TabIndex = 1166
        Me.lb_DocRegDB.Text = "lb_DocRegDB"
        '
        'lb_DocRegDBCount
        '
        Me.lb_DocRegDBCount.AutoSize = True
        Me.lb_DocRegDBCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocRegDBCount.Location = New System.Drawing.Point(316, 129)
        Me.lb_DocRegDBCount.Name = "lb_DocRegDBCount"
        Me.lb_DocRegDBCount.Size = New System.Drawing.Size(135, 20)
        Me.lb_DocRegDBCount.TabIndex = 1165
        Me.lb_DocRegDBCount.Text = "lb_DocRegDBCount"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Enabled = False
        Me.ProgressBar1.Location = New System.Drawing.Point(111, 190)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(593, 10)
        Me.ProgressBar1.TabIndex = 1164
        '
        'txb_DocRegDB
        '
        Me.txb_DocRegDB.Enabled = False
        Me.txb_DocRegDB.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_DocRegDB.Location = New System.Drawing.Point(112, 154)
        Me.txb_DocRegDB.Name = "txb_DocRegDB"
        Me.txb_DocRegDB.Size = New System.Drawing.Size(592, 31)
        Me.txb_DocRegDB.TabIndex = 1163
        '
        'chk_DocRegDB
        '
        Me.chk_DocRegDB.AutoSize = True
        Me.chk_DocRegDB.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_DocRegDB.Location = New System.Drawing.Point(95, 127)
        Me.chk_DocRegDB.Name = "chk_DocRegDB"
        Me.chk_DocRegDB.Size = New System.Drawing.Size(173, 28)
        Me.chk_DocRegDB.TabIndex = 1162
        Me.chk_DocRegDB.Text = "検索用データベース"
        Me.chk_DocRegDB.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(247, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(339, 44)
        Me.Label1.TabIndex = 1160
        Me.Label1.Text = "テーブルへレコード追加"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(233, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(369, 24)
        Me.Label2.TabIndex = 1161
        Me.Label2.Text = "tsv形式ファイルからテーブルへインポートします"
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(835, 12)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(87, 31)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1175
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(835, 12)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(85, 31)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1174
        Me.btn_Rtn.TabStop = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(690, 514)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(100, 42)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 1178
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_Exec
        '
        Me.btn_Exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exec.Image = CType(resources.GetObject("btn_Exec.Image"), System.Drawing.Image)
        Me.btn_Exec.Location = New System.Drawing.Point(690, 514)
        Me.btn_Exec.Name = "btn_Exec"
        Me.btn_Exec.Size = New System.Drawing.Size(100, 43)
        Me.btn_Exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Exec.TabIndex = 1179
        Me.btn_Exec.TabStop = False
        Me.btn_Exec.Visible = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(690, 514)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(100, 42)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 1180
        Me.btn_exec_e.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(440, 526)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(230, 20)
        Me.InfoMsg1.TabIndex = 1177
        Me.InfoMsg1.Text = "テーブルへの追加処理が完了しました"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(439, 564)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(495, 20)
        Me.ErrMsg1.TabIndex = 1176
        Me.ErrMsg1.Text = "tsv形式データにエラーが存在するためデータベースへの登録は行われませんでした"
        '
        'txb_UserAccount
        '
        Me.txb_UserAccount.Enabled = False
        Me.txb_UserAccount.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_UserAccount.Location = New System.Drawing.Point(112, 393)
        Me.txb_UserAccount.Name = "txb_UserAccount"
        Me.txb_UserAccount.Size = New System.Drawing.Size(592, 31)
        Me.txb_UserAccount.TabIndex = 1182
        '
        'lb_UserAccount
        '
        Me.lb_UserAccount.AutoSize = True
        Me.lb_UserAccount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_UserAccount.ForeColor = System.Drawing.Color.Navy
        Me.lb_UserAccount.Location = New System.Drawing.Point(112, 444)
        Me.lb_UserAccount.Name = "lb_UserAccount"
        Me.lb_UserAccount.Size = New System.Drawing.Size(108, 20)
        Me.lb_UserAccount.TabIndex = 1186
        Me.lb_UserAccount.Text = "lb_UserAccount"
        '
        'lb_UserAccountCount
        '
        Me.lb_UserAccountCount.AutoSize = True
        Me.lb_UserAccountCount.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_UserAccountCount.Location = New System.Drawing.Point(316, 369)
        Me.lb_UserAccountCount.Name = "lb_UserAccountCount"
        Me.lb_UserAccountCount.Size = New System.Drawing.Size(146, 20)
        Me.lb_UserAccountCount.TabIndex = 1185
        Me.lb_UserAccountCount.Text = "lb_UserAccountCount"
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Enabled = False
        Me.ProgressBar3.Location = New System.Drawing.Point(110, 430)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(593, 10)
        Me.ProgressBar3.TabIndex = 1184
        '
        'btn_UserAccount
        '
        Me.btn_UserAccount.BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.btn_UserAccount.Enabled = False
        Me.btn_UserAccount.ForeColor = System.Drawing.Color.White
        Me.btn_UserAccount.Location = New System.Drawing.Point(710, 393)
        Me.btn_UserAccount.Name = "btn_UserAccount"
        Me.btn_UserAccount.Size = New System.Drawing.Size(50, 30)
        Me.btn_UserAccount.TabIndex = 1183
        Me.btn_UserAccount.Text = "参照"
        Me.btn_UserAccount.UseVisualStyleBackColor = False
        '
        'chk_UserAccount
        '
        Me.chk_UserAccount.AutoSize = True
        Me.chk_UserAccount.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_UserAccount.Location = New System.Drawing.Point(95, 367)
        Me.chk_UserAccount.Name = "chk_UserAccount"
        Me.chk_UserAccount.Size = New System.Drawing.Size(173, 28)
        Me.chk_UserAccount.TabIndex = 1181
        Me.chk_UserAccount.Text = "利用者情報テーブル"
        Me.chk_UserAccount.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.tsv"
        '
        'DocsearchsqldbDataSet
        '
        Me.DocsearchsqldbDataSet.DataSetName = "docsearchsqldbDataSet"
        Me.DocsearchsqldbDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Tbl_DocRegdbBindingSource
        '
        Me.Tbl_DocRegdbBindingSource.DataMember = "tbl_DocRegdb"
        Me.Tbl_DocRegdbBindingSource.DataSource = Me.DocsearchsqldbDataSet
        '
        'Tbl_DocRegdbTableAdapter
        '
        Me.Tbl_DocRegdbTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.tbl_DocRegdbTableAdapter = Me.Tbl_DocRegdbTableAdapter
        Me.TableAdapterManager.tbl_UserAccountTableAdapter = Me.Tbl_UserAccountTableAdapter
        Me.TableAdapterManager.UpdateOrder = DocSearcsql.docsearchsqldbDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Tbl_UserAccountTableAdapter
        '
        Me.Tbl_UserAccountTableAdapter.ClearBeforeFill = True
        '
        'Tbl_UserAccountBindingSource
        '
        Me.Tbl_UserAccountBindingSource.DataMember = "tbl_UserAccount"
        Me.Tbl_UserAccountBindingSource.DataSource = Me.DocsearchsqldbDataSet
        '
        'frm_TableAppend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 621)
        Me.Controls.Add(Me.txb_UserAccount)
        Me.Controls.Add(Me.lb_UserAccount)
        Me.Controls.Add(Me.lb_UserAccountCount)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.btn_UserAccount)
        Me.Controls.Add(Me.chk_UserAccount)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.btn_Exec)
        Me.Controls.Add(Me.btn_exec_e)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.btn_DocRegDB)
        Me.Controls.Add(Me.lb_DocRegDB)
        Me.Controls.Add(Me.lb_DocRegDBCount)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txb_DocRegDB)
        Me.Controls.Add(Me.chk_DocRegDB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frm_TableAppend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "テーブルへのデータ追加"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocsearchsqldbDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbl_DocRegdbBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbl_UserAccountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_DocRegDB As Button
    Friend WithEvents lb_DocRegDB As Label
    Friend WithEvents lb_DocRegDBCount As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents txb_DocRegDB As TextBox
    Friend WithEvents chk_DocRegDB As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_Exec As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents txb_UserAccount As TextBox
    Friend WithEvents lb_UserAccount As Label
    Friend WithEvents lb_UserAccountCount As Label
    Friend WithEvents ProgressBar3 As ProgressBar
    Friend WithEvents btn_UserAccount As Button
    Friend WithEvents chk_UserAccount As CheckBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents DocsearchsqldbDataSet As docsearchsqldbDataSet
    Friend WithEvents Tbl_DocRegdbBindingSource As BindingSource
    Friend WithEvents Tbl_DocRegdbTableAdapter As docsearchsqldbDataSetTableAdapters.tbl_DocRegdbTableAdapter
    Friend WithEvents TableAdapterManager As docsearchsqldbDataSetTableAdapters.TableAdapterManager
    Friend WithEvents Tbl_UserAccountTableAdapter As docsearchsqldbDataSetTableAdapters.tbl_UserAccountTableAdapter
    Friend WithEvents Tbl_UserAccountBindingSource As BindingSource
End Class
