Public Class CreateadminTests
    <Fact>
    Public Sub Createadmin_inserts_the_one_admin_row_whose_password_logs_in()
        Dim cs = ""
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        Dim cnt As Integer = -1
        Call New stfcreateadmin.stfcreateadmin().createadmin(cs, cnt)
        Assert.Equal(0, cnt)
        Using cn As New System.Data.SqlClient.SqlConnection(cs)
            cn.Open()
            Dim cmd As New System.Data.SqlClient.SqlCommand("SELECT COUNT(*) FROM dbo.tbl_UserAccount", cn)
            Assert.Equal(1, cmd.ExecuteScalar())
            cmd.CommandText = "SELECT Password, 利用者資格, 管理 FROM dbo.tbl_UserAccount WHERE UserID = 'admin'"
            Using r = cmd.ExecuteReader()
                Assert.True(r.Read())
                Dim plain = ""
                Call New strdecr.Strdecr().DeEncryption(r("Password").ToString(), plain)
                Assert.Equal("admin", plain)
                Assert.Equal("システム管理者", r("利用者資格"))
                Assert.Equal("1", r("管理"))
            End Using
        End Using
    End Sub
End Class
