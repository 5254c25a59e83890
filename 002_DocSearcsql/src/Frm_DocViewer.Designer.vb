<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DocViewer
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
        Me.lb_DocKind = New System.Windows.Forms.Label()
        Me.lb_DocName = New System.Windows.Forms.Label()
        Me.lb_KeyItems = New System.Windows.Forms.Label()
        Me.lb_Count = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Prev = New System.Windows.Forms.Button()
        Me.btn_Next = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'lb_DocKind
        '
        Me.lb_DocKind.AutoSize = True
        Me.lb_DocKind.Location = New System.Drawing.Point(12, 12)
        Me.lb_DocKind.Name = "lb_DocKind"
        Me.lb_DocKind.Size = New System.Drawing.Size(0, 12)
        Me.lb_DocKind.TabIndex = 0
        '
        'lb_DocName
        '
        Me.lb_DocName.AutoSize = True
        Me.lb_DocName.Location = New System.Drawing.Point(200, 12)
        Me.lb_DocName.Name = "lb_DocName"
        Me.lb_DocName.Size = New System.Drawing.Size(0, 12)
        Me.lb_DocName.TabIndex = 1
        '
        'lb_KeyItems
        '
        Me.lb_KeyItems.AutoSize = True
        Me.lb_KeyItems.Location = New System.Drawing.Point(12, 36)
        Me.lb_KeyItems.Name = "lb_KeyItems"
        Me.lb_KeyItems.Size = New System.Drawing.Size(0, 12)
        Me.lb_KeyItems.TabIndex = 2
        '
        'lb_Count
        '
        Me.lb_Count.AutoSize = True
        Me.lb_Count.Location = New System.Drawing.Point(12, 60)
        Me.lb_Count.Name = "lb_Count"
        Me.lb_Count.Size = New System.Drawing.Size(0, 12)
        Me.lb_Count.TabIndex = 3
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(100, 60)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(0, 12)
        Me.ErrMsg1.TabIndex = 4
        '
        'btn_Prev
        '
        Me.btn_Prev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Prev.Location = New System.Drawing.Point(520, 12)
        Me.btn_Prev.Name = "btn_Prev"
        Me.btn_Prev.Size = New System.Drawing.Size(80, 30)
        Me.btn_Prev.TabIndex = 5
        Me.btn_Prev.Text = "前へ"
        Me.btn_Prev.UseVisualStyleBackColor = True
        '
        'btn_Next
        '
        Me.btn_Next.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Next.Location = New System.Drawing.Point(606, 12)
        Me.btn_Next.Name = "btn_Next"
        Me.btn_Next.Size = New System.Drawing.Size(80, 30)
        Me.btn_Next.TabIndex = 6
        Me.btn_Next.Text = "次へ"
        Me.btn_Next.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.Location = New System.Drawing.Point(692, 12)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(80, 30)
        Me.btn_Close.TabIndex = 7
        Me.btn_Close.Text = "閉じる"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 84)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(760, 665)
        Me.WebBrowser1.TabIndex = 8
        '
        'Frm_DocViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 761)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Next)
        Me.Controls.Add(Me.btn_Prev)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.lb_Count)
        Me.Controls.Add(Me.lb_KeyItems)
        Me.Controls.Add(Me.lb_DocName)
        Me.Controls.Add(Me.lb_DocKind)
        Me.Name = "Frm_DocViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "連続表示"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lb_DocKind As Label
    Friend WithEvents lb_DocName As Label
    Friend WithEvents lb_KeyItems As Label
    Friend WithEvents lb_Count As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents btn_Prev As Button
    Friend WithEvents btn_Next As Button
    Friend WithEvents btn_Close As Button
    Friend WithEvents WebBrowser1 As WebBrowser
End Class
