''' <summary>
''' Load splits Frm_main.ProductInfo on spaces into a product name and a version, reads the integer
''' StrDif stored under them, and shows the days left as StrDif + 365 minus the days elapsed since
''' BaseDate. The checkbox writes 1 or 0 to EmpPop under the same name and version, so it relies on
''' Load having set those fields. Hovering swaps the return button for its alternate, and clicking
''' the alternate disposes the form.
''' </summary>
Public Class Frm_EmptyDayNum
    Public TssReg As New TssRegistry.TssRegistry
    Dim copyright As String = "copyright Example Works"

    Dim BaseDate As Date = "2018/04/01"
    Dim TodayDif As Integer
    Dim TssProductName As String
    Dim CurrentVersion As String
    Dim ParamName As String
    Dim StrDif As Integer = 0
    Dim EmptyDayNum As Integer
    Private Sub frm_EmptyDayNum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '使用期限終了までの残り日数の算定をする
        Dim ProductInfo() = Frm_main.ProductInfo.Split(" ")
        TssProductName = ProductInfo(0)
        CurrentVersion = ProductInfo(1)
        ParamName = "StrDif"
        TssReg.GetTssRegInteger(TssProductName, CurrentVersion, ParamName, StrDif)
        TodayDif = DateDiff(DateInterval.Day, BaseDate, Today)
        ' For example, StrDif 0 and 400 elapsed days give 0 + 365 - 400 = -35, and negatives are
        ' shown unchanged.
        EmptyDayNum = StrDif + 365 - TodayDif
        lb_EmptyNum.Text = EmptyDayNum.ToString() + "日"
    End Sub

    Private Sub lk_EmptyDayNum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_EmptyDayNum.LinkClicked
        lk_EmptyDayNum.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.docvendor.example/Producs/license/")
    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    Private Sub chk_PopviewStatus_CheckedChanged(sender As Object, e As EventArgs) Handles chk_PopviewStatus.CheckedChanged
        '今後画面を表示のON/OFF設定をレジストリに書き込む
        Dim Status As Integer
        If chk_PopviewStatus.Checked = True Then
            Status = 1
        Else
            Status = 0
        End If
        ParamName = "EmpPop"
        TssReg.SetTssRegInteger(TssProductName, CurrentVersion, ParamName, Status)
    End Sub
End Class
