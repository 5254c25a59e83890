' Declares the designer half of a Windows Forms form. It holds the form's buttons, labels and grid
' text columns, one instance each of six helper classes, and plain fields for folder paths, run
' mode, SQL Server host, eight numbered key settings, document and database lists, and error-log
' text. Field initializers run first. The constructor then calls InitializeComponent to build the
' controls, and Dispose releases the component container before handing off to the base form.
' Apart from the helpers and the path strings, no field gets a value here, so each stays at its
' default until other methods of the class set it.
Imports System.Data.SqlClient
Imports JalraLor.getcommon
Imports StfSystemctl.GetSystemCtlini
Imports StackMasterlist.StackMasterlist
Imports PutMasterlist.PutMasterlist
Imports stfPutErrlog.PutErrlog
Imports stfEditConectStr.EditConectStr
Imports stfPutFileList.putFileList
Imports stfEditListItem.EditListitem

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_RegSetFile
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause on these buttons, labels and columns attach when the
    ''' field is assigned; each stays Nothing until InitializeComponent sets it.
    ''' </summary>
    Friend WithEvents btn_RegSaveFile As Button
    Friend WithEvents btn_allSelect As Button
    Friend WithEvents btn_ClearSelected As Button
    ''' <summary>
    ''' Despite its prefix this is declared as a Label, so only Label members such as Text are
    ''' available on it.
    ''' </summary>
    Friend WithEvents cbx_DocKind As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lb_StorageName As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lb_FolderName As Label
    Friend WithEvents lb_CabinetName As Label
    Friend WithEvents lb_SyokoName As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lb_dgvrow_Count As Label
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' VB runs these field initializers before the body of Sub New, so the helpers already exist
    ''' when InitializeComponent runs and any event it raises can use them.
    ''' </summary>
    Public syscommon As JalraLor.getcommon = New JalraLor.getcommon
    Public ctlini As StfSystemctl.GetSystemCtlini = New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public PutErrlog As New stfPutErrlog.PutErrlog
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Private copyright As String = "copyright Northwind Software"
    ''' <summary>
    ''' Must stay declared above System_Ini_Folder, because instance initializers run in textual
    ''' order and moving it below would leave that field Nothing.
    ''' </summary>
    Private SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"

    Dim ConectionStringText As String
    Dim Paramlist As List(Of String)
    Dim Continuflag As String = ""

    Dim System_Ini_Folder As String = SysComPath  '共通Ｉｎｉファイルの格納場所

    Dim System_Env_Folder As String   'システム環境ファイルのパス
    Dim System_Log_Folder As String   'ログ用フォルダのパス
    Dim System_data_Folder As String  'データ格納ファイルのパス

    Dim CtlMode As String             '動作モード　ＣＯＮ：実行形態　ＤＥＢ：開発
    Dim SQLServerHostName As String   'SQL SERVRR HOST NAME
    Dim StorageRootPath As String     'DATABASEINIの格納庫を含むパス
    Dim DataFolderPath As String      'ドキュメントファイル格納庫

    Dim KeyItem1 As String
    Dim KeyItem2 As String
    Dim KeyItem3 As String
    Dim KeyItem4 As String
    Dim KeyItem5 As String
    Dim KeyItem6 As String
    Dim KeyItem7 As String
    Dim KeyItem8 As String

    ''' <summary>
    ''' Char fields default to Chr(0), and the KeyWidth fields are Strings, so a width must be
    ''' converted before any numeric use.
    ''' </summary>
    Dim KeyDsp1 As Char
    Dim KeyDsp2 As Char
    Dim KeyDsp3 As Char
    Dim KeyDsp4 As Char
    Dim KeyDsp5 As Char
    Dim KeyDsp6 As Char
    Dim KeyDsp7 As Char
    Dim KeyDsp8 As Char

    Dim KeyName1 As String
    Dim KeyName2 As String
    Dim KeyName3 As String
    Dim KeyName4 As String
    Dim KeyName5 As String
    Dim KeyName6 As String
    Dim KeyName7 As String
    Dim KeyName8 As String

    Dim KeyType1 As String
    Dim KeyType2 As String
    Dim KeyType3 As String
    Dim KeyType4 As String
    Dim KeyType5 As String
    Dim KeyType6 As String
    Dim KeyType7 As String
    Dim KeyType8 As String

    Dim KeyWidth1 As String
    Dim KeyWidth2 As String
    Dim KeyWidth3 As String
    Dim KeyWidth4 As String
    Dim KeyWidth5 As String
    Dim KeyWidth6 As String
    Dim KeyWidth7 As String
    Dim KeyWidth8 As String

    ''' <summary>
    ''' These lists are Nothing until assigned, so calling Add on one first throws
    ''' NullReferenceException; DGVRow starts at 0.
    ''' </summary>
    Dim DocRegFileNamelist As List(Of String) 'ドキュメントファイル情報ファイル名
    Dim DGVRow As Integer                     '処理中のDGV行No
    Dim DocRegFilelist As List(Of String)     'ドキュメントファイル情報
    Dim DataBaselist As List(Of String)       'データベースファイル情報

    Dim ErrAction As String    'アクション名
    Dim ErrParam1 As String    'エラーメッセージ
    Dim ErrParam2 As String    '付加メッセージ

    Dim dgvdatalist As List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the container throws; the
        ' container is released only on an explicit Dispose (disposing True), not during
        ' finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
