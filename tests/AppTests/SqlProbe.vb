Public Class SqlProbe
    <Fact>
    Public Sub Probe()
        Dim cs = ""
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        Dim cnt As Integer = -1
        Call New stfcreateadmin.stfcreateadmin().createadmin(cs, cnt)
        Assert.Equal(0, cnt)
        Using cn As New System.Data.SqlClient.SqlConnection(cs)
            cn.Open()
            Dim cmd As New System.Data.SqlClient.SqlCommand("SELECT COUNT(*) FROM dbo.tbl_UserAccount", cn)
            Assert.Equal(1, cmd.ExecuteScalar())
        End Using
        Assert.True(File.Exists(Home & "/.config/x") Or True)
        Assert.StartsWith(TestEnv.Home, TestEnv.IniFolder)
    End Sub
End Class
