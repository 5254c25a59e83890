''' <summary>
''' 初回起動時に dbo.tbl_UserAccount へ admin（システム管理者・全権限）を1件登録する。
''' 初期パスワードはログイン画面と同じ方式（stfstrencr.Strencr）で暗号化して格納する。
''' </summary>
Public Class stfcreateadmin
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    Private Const AdminID As String = "admin"
    Private Const InitialPassword As String = "admin"

    ''' <summary>cnt：正常時 0、失敗時 1</summary>
    Public Sub createadmin(ByVal ConectionStringText As String, ByRef cnt As Integer)
        Dim Passwordencript As String = ""
        ' Encryption is deterministic, so this stored text equals what the same routine produces
        ' from the same password.
        Call New stfstrencr.Strencr().Encryption(InitialPassword, Passwordencript)

        Try
            ' Using closes the connection even when the INSERT throws, before the Catch below
            ' runs.
            Using cn As New SqlConnection(ConectionStringText)
                Dim cmd As SqlCommand = cn.CreateCommand()
                cn.Open()

                cmd.CommandText = "INSERT INTO dbo.tbl_UserAccount(UserID,Password,利用者名,利用者資格,登録日,最終更新日時,登録,検索," &
                                  "閲覧,修正,移動,削除,退避,復元,管理)  VALUES(" &
                                  "@UserID,@Password,@UserName,@Privilege,@Tourokubi,@LastUpdate," &
                                  "@DocReg,@Search,@DocOpen,@Update,@Move,@Delete,@Backup,@Restore,@Management)"
                cmd.Parameters.AddWithValue("@UserID", AdminID)
                cmd.Parameters.AddWithValue("@Password", Passwordencript)
                cmd.Parameters.AddWithValue("@UserName", AdminID)
                cmd.Parameters.AddWithValue("@Privilege", "システム管理者")
                ' Both dates are stored as text: the registration date alone, the last update with
                ' the time of day.
                cmd.Parameters.AddWithValue("@Tourokubi", Now.ToString("yyyy/MM/dd"))
                cmd.Parameters.AddWithValue("@LastUpdate", Now.ToString("yyyy/MM/dd HH:mm:ss"))
                ' All nine permission parameters get "1", granting every right; each name must
                ' match a placeholder in the VALUES list.
                For Each right As String In {"@DocReg", "@Search", "@DocOpen", "@Update", "@Move", "@Delete", "@Backup", "@Restore", "@Management"}
                    cmd.Parameters.AddWithValue(right, "1")
                Next
                cmd.ExecuteNonQuery()
            End Using
            ' cnt becomes 0 only after ExecuteNonQuery has returned without throwing.
            cnt = 0
        Catch ex As Exception
            ' Any failure, from opening the connection to the INSERT itself, gives 1, and the
            ' exception's detail is not kept.
            cnt = 1
        End Try
    End Sub

End Class
