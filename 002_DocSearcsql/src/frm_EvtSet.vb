' Holds the designer-side part of the frm_EvtSet form. Its Dispose override releases the designer
' component container. Field initializers create a set of helper objects and build a per-user
' settings path each time the form is constructed. The remaining fields are settings, registry and
' license values that are declared here but not assigned.
Imports System.Data.SqlClient
Imports JalraLor
Imports StfSystemctl
Imports stfputerrlog
Imports stfPutOpelog
Imports TsLogin
Imports licenseencr
Imports licensedecr
Imports stfeditlistitem
Imports stfgetKeyitem
Imports Stfkinsokustr2
Imports StfEditFname
Imports stfKeyPreview
Imports stfnewfname
Imports cvtADdate
Imports Rk2KinsokuStr
Imports SameNameReplace
Imports TssRegistry
Imports TssRegOpe
Imports stfputfilelist
Imports pswencr
Imports pswdecr
Imports versioncheck
Imports docsearchsqlinitial
Imports stfdelsavedef
Imports stfcreateadmin
Imports stfstrencr
Imports strdecr
Imports PutMasterlist
Imports StackMasterlist


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_EvtSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the container
        ' throws.
        Try
            ' The container is disposed only on explicit disposal, and only if it was ever
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These field initializers run for each new form instance before the constructor body calls
    ''' InitializeComponent.
    ''' </summary>
    Public syscommon As New getcommon
    Public ctlini As New GetSystemCtlini
    Public TssReg As New TssRegOpe.TssRegOpe
    Public strDeEncript As New licensedecr.licensedecr
    Public strencript As New licenseencr.licenseencr
    Public KinsokuStr As New stfkinsokustr.Stfkinsokustr
    Public Master As New StackMasterlist.StackMasterlist
    Public cvtdate As New cvtADdate.cvtADdate
    Public PutMasterlist As New PutMasterlist.PutMasterlist


    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' The roaming application-data folder differs per user, so the path is resolved per user when
    ''' the form is created.
    ''' </summary>
    Dim SysComPath As String =
            System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"

    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim CtlMode As String
    Dim SQLServerHostName As String
    Dim StorageRootPath As String
    Dim BackUpRootPath As String
    Dim ScanFolderPath As String
    Dim SaveLogDate As String
    Dim SaveLogin As String
    Dim CheckNewVersion As String
    Dim CheckEmpPop As String
    Dim PdfEditPgmPath As String


    ''' <summary>
    ''' This starts as an empty string rather than Nothing.
    ''' </summary>
    Dim Continuflag As String = ""

    Dim TssProductName As String
    Dim AplVersion As String
    Dim RegVersion As String
    Dim RegLicenseInfo As String
    Dim RegFirstDate As Integer
    Dim RegEmpPop As String
    Dim RegProductCode As String
    Dim RegProductKind As String
    Dim RegEmpNum As Integer
    ''' <summary>
    ''' With no As clause and no initializer, this field is typed Object.
    ''' </summary>
    Dim RegLicenseCount
    Dim InputLicenseStatus As Boolean

    ''' <summary>
    ''' This starts at "0" rather than empty.
    ''' </summary>
    Dim LiResult As String = "0"
    Dim Input_LicenseInfo As String


    Dim DeleteString As String
    Private 保守開始日 As Date

    ''' <summary>
    ''' Component creation and layout happen entirely in InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
