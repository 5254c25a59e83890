' Holds the search form's per-instance state and manages its lifetime: helper objects, a per-user
' settings path, fixed-size string tables, single-record fields, log fields and four character
' flags. Field initializers run when the form is constructed, before the constructor body calls
' InitializeComponent. Dispose releases the component container before the base form.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frm_DocSearch

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each helper is created by its field initializer, so every form instance gets its own set.
    ''' Being Public, they can be reached from outside the form.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public GetCurrentID As New getcurrentloginID.GetcurrentloginID
    Public Master As New StackMasterlist.StackMasterlist
    Public cvtdate As New cvtADdate.cvtADdate
    Public PutErrlog As New stfPutErrlog.PutErrlog
    Public PutOpelog As New stfPutOpelog.putopelog
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public stfgetKeyitem As New stfgetKeyitem.stfgetKeyitem
    Public CheckKinsokuStr As New Rk2KinsokuStr.Rk2KinsokuStr
    Public showpreview As New stfKeyPreview.showpreview
    Public stfEditFname As New stfEditFname.stfEditFname
    Public stfnewfname As New stfnewfname.stfnewfname
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' Built from the current Windows user's roaming application-data folder, so each user resolves
    ''' a separate ini location.
    ''' </summary>
    Dim SysComPath As String = _
    System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"

    Dim Continuflag As String = ""
    Dim PanelStatus As String = "Panel1Open"
    Dim CurrentID As String = ""
    Dim CurrentUserName As String = ""
    Dim DocKindfile As String = ""

    ''' <summary>
    ''' Each table is declared with upper bound 1000, so it has 1001 slots (0 through 1000). Index
    ''' 1001 throws IndexOutOfRangeException.
    ''' </summary>
    Dim TBL_TimeStamp(1000) As String
    Dim TBL_DocKind(1000) As String
    Dim TBL_登録者(1000) As String
    Dim TBL_アクセス権(1000) As String
    Dim TBL_保存期限(1000) As String
    Dim TBL_KeyItem1(1000) As String
    Dim TBL_KeyItem2(1000) As String
    Dim TBL_KeyItem3(1000) As String
    Dim TBL_KeyItem4(1000) As String
    Dim TBL_KeyItem5(1000) As String
    Dim TBL_KeyItem6(1000) As String
    Dim TBL_KeyItem7(1000) As String
    Dim TBL_KeyItem8(1000) As String
    Dim TBL_regfilepath(1000) As String

    ''' <summary>
    ''' These single-string fields match the TBL_ tables name for name and all start empty.
    ''' </summary>
    Dim TranTimeStamp As String = ""
    Dim TranDocKind As String = ""
    Dim Tran登録者 As String = ""
    Dim Tranアクセス権 As String = ""
    Dim Tran保存期限 As String = ""
    Dim TranKeyItem1 As String = ""
    Dim TranKeyItem2 As String = ""
    Dim TranKeyItem3 As String = ""
    Dim TranKeyItem4 As String = ""
    Dim TranKeyItem5 As String = ""
    Dim TranKeyItem6 As String = ""
    Dim TranKeyItem7 As String = ""
    Dim TranKeyItem8 As String = ""
    Dim TranRegPath As String = ""

    Dim log_OpeAction As String = ""
    Dim log_UserAccount As String = ""
    Dim log_UserName As String = ""
    Dim log_文書の種類 As String = ""
    Dim log_文書名 As String = ""
    Dim log_OpeParam1 As String = ""
    Dim log_OpeParam2 As String = ""

    ''' <summary>
    ''' The c suffix makes each literal a Char rather than a String. All four flags start at "0".
    ''' </summary>
    Dim 閲覧 As Char = "0"c
    Dim 修正 As Char = "0"c
    Dim 移動 As Char = "0"c
    Dim 削除 As Char = "0"c

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if components.Dispose throws. When disposing is
        ' False, the components are skipped.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。

End Class
