Public Class Frm_CrtLicense
    Public strencript As New licenseencr.licenseencr
    Public strDeEncript As New licensedecr.licensedecr
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Private Sub Frm_CrtLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    Private Sub btn_encript_Click(sender As Object, e As EventArgs) Handles btn_encript.Click
        Dim work As String
        Dim work2 As String

        ErrMsg1.Text = ""
        ' An empty key does nothing and shows no message.
        If Not txb_TargetStr.Text = "" Then
            Try
                ' Uppercased in the box itself, so the user sees the key that gets encrypted.
                txb_TargetStr.Text = txb_TargetStr.Text.ToUpper
                If Not txb_TargetStr.Text.Length = 6 Then
                    ErrMsg1.Text = "プロダクトキーは6桁で指定"
                    Exit Sub
                End If

                work = txb_TargetStr.Text.Substring(0, 1)
                Select Case work
                    Case "D", "T"
                        work = txb_TargetStr.Text.Substring(3, 3)
                        ' The parsed value is discarded. A non-numeric day count throws and is
                        ' reported by the catch below. Other type letters are not checked.
                        Integer.Parse(work)
                End Select

                work = txb_TargetStr.Text
                work2 = ""
                strencript.Encryption(work, work2)
                lb_encriptStr.Text = work2

                ' The second half encrypts the first half's output, not the product key.
                work = work2
                work2 = ""
                strencript.Encryption(work, work2)
                lb_encriptStr.Text += "-" + work2

            Catch ex As Exception
                ErrMsg1.Text = "プロダクトコードの指定形式に誤りがあります"
            End Try
        End If


    End Sub

    Private Sub btn_DeEncript_Click(sender As Object, e As EventArgs) Handles btn_DeEncript.Click
        Dim work As String
        Dim work2 As String

        txb_encriptStr.Text = txb_encriptStr.Text.ToUpper
        work = txb_encriptStr.Text
        work2 = ""
        strDeEncript.DeEncryption(work, work2)
        lb_DeEncriptStr.Text = work2


    End Sub

    Private Sub btn_PasswdCheck_Click(sender As Object, e As EventArgs) Handles btn_PasswdCheck.Click
        ' Only an exact match enables the inputs. A wrong password leaves them disabled with no
        ' message.
        If txb_Passwd.Text = "<ADMIN_PASSWORD>" Then
            txb_TargetStr.Enabled = True
            btn_encript.Enabled = True
            txb_encriptStr.Enabled = True
            btn_DeEncript.Enabled = True
        End If
    End Sub
End Class
