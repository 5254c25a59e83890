Imports System.ComponentModel
Imports System.Data.SqlClient

'型指定された DataSet (frm_IDManager と frm_TableAppend が使うメンバーのみ)
<DesignerCategory("code")>
Partial Public Class docsearchsqldbDataSet
    Inherits DataSet

    Private ReadOnly _tbl_DocRegdb As New tbl_DocRegdbDataTable()
    Private ReadOnly _tbl_UserAccount As New tbl_UserAccountDataTable()

    Public Sub New()
        DataSetName = "docsearchsqldbDataSet"
        Tables.Add(_tbl_DocRegdb)
        Tables.Add(_tbl_UserAccount)
    End Sub

    Public ReadOnly Property tbl_DocRegdb As tbl_DocRegdbDataTable
        Get
            Return _tbl_DocRegdb
        End Get
    End Property

    Public ReadOnly Property tbl_UserAccount As tbl_UserAccountDataTable
        Get
            Return _tbl_UserAccount
        End Get
    End Property

    Friend Shared ReadOnly DocRegdbColumns As String() = {"tbl_TimeStamp", "tbl_DocKind", "tbl_登録者", "tbl_アクセス権", "tbl_保存期限",
        "tbl_KeyItem1", "tbl_KeyItem2", "tbl_KeyItem3", "tbl_KeyItem4", "tbl_KeyItem5", "tbl_KeyItem6", "tbl_KeyItem7", "tbl_KeyItem8", "tbl_regfilepath"}
    Friend Shared ReadOnly UserAccountColumns As String() = {"UserID", "Password", "利用者名", "利用者資格", "登録日", "最終更新日時",
        "登録", "検索", "閲覧", "修正", "移動", "削除", "退避", "復元", "管理"}

    Public Class tbl_DocRegdbDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "tbl_DocRegdb"
            For Each name As String In DocRegdbColumns
                Columns.Add(name, GetType(String))
            Next
        End Sub

        Public Function Newtbl_DocRegdbRow() As tbl_DocRegdbRow
            Return CType(NewRow(), tbl_DocRegdbRow)
        End Function

        Public Sub Addtbl_DocRegdbRow(ByVal row As tbl_DocRegdbRow)
            Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            Return New tbl_DocRegdbDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbl_DocRegdbRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(tbl_DocRegdbRow)
        End Function
    End Class

    Public Class tbl_UserAccountDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "tbl_UserAccount"
            For Each name As String In UserAccountColumns
                Columns.Add(name, GetType(String))
            Next
        End Sub

        Public Function Newtbl_UserAccountRow() As tbl_UserAccountRow
            Return CType(NewRow(), tbl_UserAccountRow)
        End Function

        Public Sub Addtbl_UserAccountRow(ByVal row As tbl_UserAccountRow)
            Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            Return New tbl_UserAccountDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbl_UserAccountRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(tbl_UserAccountRow)
        End Function
    End Class

    '列の値 (DBNull は Nothing)
    Public MustInherit Class TextRow
        Inherits DataRow

        Protected Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Protected Function Text(ByVal name As String) As String
            If IsDBNull(Me(name)) Then Return Nothing
            Return CStr(Me(name))
        End Function
    End Class

    Public Class tbl_DocRegdbRow
        Inherits TextRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property tbl_TimeStamp As String
            Get
                Return Text("tbl_TimeStamp")
            End Get
            Set(value As String)
                Me("tbl_TimeStamp") = value
            End Set
        End Property
        Public Property tbl_DocKind As String
            Get
                Return Text("tbl_DocKind")
            End Get
            Set(value As String)
                Me("tbl_DocKind") = value
            End Set
        End Property
        Public Property tbl_登録者 As String
            Get
                Return Text("tbl_登録者")
            End Get
            Set(value As String)
                Me("tbl_登録者") = value
            End Set
        End Property
        Public Property tbl_アクセス権 As String
            Get
                Return Text("tbl_アクセス権")
            End Get
            Set(value As String)
                Me("tbl_アクセス権") = value
            End Set
        End Property
        Public Property tbl_保存期限 As String
            Get
                Return Text("tbl_保存期限")
            End Get
            Set(value As String)
                Me("tbl_保存期限") = value
            End Set
        End Property
        Public Property tbl_KeyItem1 As String
            Get
                Return Text("tbl_KeyItem1")
            End Get
            Set(value As String)
                Me("tbl_KeyItem1") = value
            End Set
        End Property
        Public Property tbl_KeyItem2 As String
            Get
                Return Text("tbl_KeyItem2")
            End Get
            Set(value As String)
                Me("tbl_KeyItem2") = value
            End Set
        End Property
        Public Property tbl_KeyItem3 As String
            Get
                Return Text("tbl_KeyItem3")
            End Get
            Set(value As String)
                Me("tbl_KeyItem3") = value
            End Set
        End Property
        Public Property tbl_KeyItem4 As String
            Get
                Return Text("tbl_KeyItem4")
            End Get
            Set(value As String)
                Me("tbl_KeyItem4") = value
            End Set
        End Property
        Public Property tbl_KeyItem5 As String
            Get
                Return Text("tbl_KeyItem5")
            End Get
            Set(value As String)
                Me("tbl_KeyItem5") = value
            End Set
        End Property
        Public Property tbl_KeyItem6 As String
            Get
                Return Text("tbl_KeyItem6")
            End Get
            Set(value As String)
                Me("tbl_KeyItem6") = value
            End Set
        End Property
        Public Property tbl_KeyItem7 As String
            Get
                Return Text("tbl_KeyItem7")
            End Get
            Set(value As String)
                Me("tbl_KeyItem7") = value
            End Set
        End Property
        Public Property tbl_KeyItem8 As String
            Get
                Return Text("tbl_KeyItem8")
            End Get
            Set(value As String)
                Me("tbl_KeyItem8") = value
            End Set
        End Property
        Public Property tbl_regfilepath As String
            Get
                Return Text("tbl_regfilepath")
            End Get
            Set(value As String)
                Me("tbl_regfilepath") = value
            End Set
        End Property
    End Class

    Public Class tbl_UserAccountRow
        Inherits TextRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property UserID As String
            Get
                Return Text("UserID")
            End Get
            Set(value As String)
                Me("UserID") = value
            End Set
        End Property
        Public Property Password As String
            Get
                Return Text("Password")
            End Get
            Set(value As String)
                Me("Password") = value
            End Set
        End Property
        Public Property 利用者名 As String
            Get
                Return Text("利用者名")
            End Get
            Set(value As String)
                Me("利用者名") = value
            End Set
        End Property
        Public Property 利用者資格 As String
            Get
                Return Text("利用者資格")
            End Get
            Set(value As String)
                Me("利用者資格") = value
            End Set
        End Property
        Public Property 登録日 As String
            Get
                Return Text("登録日")
            End Get
            Set(value As String)
                Me("登録日") = value
            End Set
        End Property
        Public Property 最終更新日時 As String
            Get
                Return Text("最終更新日時")
            End Get
            Set(value As String)
                Me("最終更新日時") = value
            End Set
        End Property
        Public Property 登録 As String
            Get
                Return Text("登録")
            End Get
            Set(value As String)
                Me("登録") = value
            End Set
        End Property
        Public Property 検索 As String
            Get
                Return Text("検索")
            End Get
            Set(value As String)
                Me("検索") = value
            End Set
        End Property
        Public Property 閲覧 As String
            Get
                Return Text("閲覧")
            End Get
            Set(value As String)
                Me("閲覧") = value
            End Set
        End Property
        Public Property 修正 As String
            Get
                Return Text("修正")
            End Get
            Set(value As String)
                Me("修正") = value
            End Set
        End Property
        Public Property 移動 As String
            Get
                Return Text("移動")
            End Get
            Set(value As String)
                Me("移動") = value
            End Set
        End Property
        Public Property 削除 As String
            Get
                Return Text("削除")
            End Get
            Set(value As String)
                Me("削除") = value
            End Set
        End Property
        Public Property 退避 As String
            Get
                Return Text("退避")
            End Get
            Set(value As String)
                Me("退避") = value
            End Set
        End Property
        Public Property 復元 As String
            Get
                Return Text("復元")
            End Get
            Set(value As String)
                Me("復元") = value
            End Set
        End Property
        Public Property 管理 As String
            Get
                Return Text("管理")
            End Get
            Set(value As String)
                Me("管理") = value
            End Set
        End Property
    End Class
End Class

Namespace docsearchsqldbDataSetTableAdapters

    'テーブルの SqlDataAdapter (列はすべて文字列、パラメーターは @p0 から列の順)
    Friend Module TableCommands
        Function NewAdapter(ByVal table As String, ByVal columns As String(), ByVal key As String) As SqlDataAdapter
            Dim cn As New SqlConnection(My.Settings.docsearchsqldbConnectionString)
            Dim names As New List(Of String)
            Dim sets As New List(Of String)
            Dim da As New SqlDataAdapter("SELECT " & String.Join(", ", columns) & " FROM dbo." & table, cn)
            da.InsertCommand = New SqlCommand("", cn)
            For i As Integer = 0 To columns.Length - 1
                names.Add("@p" & i)
                sets.Add(columns(i) & " = @p" & i)
                da.InsertCommand.Parameters.Add("@p" & i, SqlDbType.NVarChar, 0, columns(i))
            Next
            da.InsertCommand.CommandText = "INSERT INTO dbo." & table & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", names) & ")"
            If key Is Nothing Then Return da

            da.UpdateCommand = New SqlCommand("UPDATE dbo." & table & " SET " & String.Join(", ", sets) & " WHERE " & key & " = @key", cn)
            For Each p As SqlParameter In da.InsertCommand.Parameters
                da.UpdateCommand.Parameters.Add(p.ParameterName, p.SqlDbType, 0, p.SourceColumn)
            Next
            da.UpdateCommand.Parameters.Add("@key", SqlDbType.NVarChar, 0, key).SourceVersion = DataRowVersion.Original
            da.DeleteCommand = New SqlCommand("DELETE FROM dbo." & table & " WHERE " & key & " = @key", cn)
            da.DeleteCommand.Parameters.Add("@key", SqlDbType.NVarChar, 0, key).SourceVersion = DataRowVersion.Original
            Return da
        End Function
    End Module

    'tbl_DocRegdb: frm_TableAppend が行を追加するだけ (INSERT)
    <DesignerCategory("code")>
    Partial Public Class tbl_DocRegdbTableAdapter
        Inherits Component

        Public Property ClearBeforeFill As Boolean = True

        Public Function Update(ByVal dataTable As docsearchsqldbDataSet.tbl_DocRegdbDataTable) As Integer
            Using da As SqlDataAdapter = NewAdapter("tbl_DocRegdb", docsearchsqldbDataSet.DocRegdbColumns, Nothing)
                Return da.Update(dataTable)
            End Using
        End Function
    End Class

    'tbl_UserAccount: キーは UserID
    <DesignerCategory("code")>
    Partial Public Class tbl_UserAccountTableAdapter
        Inherits Component

        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As docsearchsqldbDataSet.tbl_UserAccountDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using da As SqlDataAdapter = NewAdapter("tbl_UserAccount", docsearchsqldbDataSet.UserAccountColumns, "UserID")
                Return da.Fill(dataTable)
            End Using
        End Function

        Public Function Update(ByVal dataTable As docsearchsqldbDataSet.tbl_UserAccountDataTable) As Integer
            Using da As SqlDataAdapter = NewAdapter("tbl_UserAccount", docsearchsqldbDataSet.UserAccountColumns, "UserID")
                Return da.Update(dataTable)
            End Using
        End Function
    End Class

    <DesignerCategory("code")>
    Partial Public Class TableAdapterManager
        Inherits Component

        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property tbl_DocRegdbTableAdapter As tbl_DocRegdbTableAdapter
        Public Property tbl_UserAccountTableAdapter As tbl_UserAccountTableAdapter
        Public Property UpdateOrder As UpdateOrderOption

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
