' Formats amount entries with thousands separators on the document registration form. Editcomma
' looks up the key's type in the item definition CSV of the selected document kind, and only
' rewrites ChangeStr for type K.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports stfKeyPreview.showpreview


Partial Public Class frm_DocReg
    Inherits System.Windows.Forms.Form


    Public Sub Editcomma(ByVal KeyItem As String,
                         ByVal targetStr As String,
                         ByRef ChangeStr As String)
        ' The message is cleared first so that an earlier error doesn't linger. An empty target
        ' returns with ChangeStr untouched.
        ErrMsg1.Text = ""
        If targetStr = "" Then
            Exit Sub
        End If
        Dim strpathN As String
        strpathN = System_Env_Folder & "\" & cbx_DocKind.Text &
                                "\" & "項目定義" & "_" & cbx_DocKind.Text & ".csv"
        Clear_KeyArea()
        Call showpreview.StackKeyWordLayout(strpathN, KeyItem,
                                              KeyDsp,
                                              KeyName,
                                              KeyType,
                                              KeyChr,
                                              KeyimeMode,
                                             KeyAlign)
        Dim val As Integer
        Try
            ' For example, "1234567" becomes "1,234,567". If parsing throws, the exception is
            ' caught and ChangeStr keeps its incoming value.
            If KeyType = "K" Then
                If IsNumeric(targetStr) Then
                    val = Integer.Parse(targetStr)
                    ChangeStr = val.ToString("#,0")
                Else
                    ErrMsg1.Text = "金額の項目が数値ではありません"
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
