' Declares the field state of a Windows Forms form: five grid text columns, connection and folder
' strings, and eight numbered slots of key settings held in parallel groups. Each Dim field here
' is Private to the class and starts as Nothing. The Integer and Decimal fields start at zero and
' the Char fields at Chr(0). The SqlClient import brings the SQL Server client types into scope.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in this class bind to the column events; each
    ''' reference stays Nothing until a column object is assigned.
    ''' </summary>
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn

    Dim ConectionStringText As String
    Dim Programfiles As String
    ''' <summary>
    ''' Paramlist, DocKindlist and ItemDeflist are declared but never created here, so calling Add
    ''' on one before assigning a New List raises NullReferenceException.
    ''' </summary>
    Dim Paramlist As List(Of String)

    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim CtlMode As String
    Dim SQLServerHostName As String
    Dim StorageRootPath As String
    Dim PdfEditPgmPath As String

    Dim CurrentIDfile As String
    Dim CurrentPrivilege As String
    Dim k1 As String
    Dim k2 As String
    Dim k3 As String
    Dim k4 As String
    Dim k5 As String
    Dim k6 As String
    Dim k7 As String
    Dim k8 As String
    Dim k9 As String
    Dim k10 As String
    Dim k11 As String
    Dim DocKindlist As List(Of String)

    ''' <summary>
    ''' The KeyItem, KeyItemS, KeyItemE, KeyDsp, KeyName, KeyType and KeyWidth groups each run from
    ''' 1 to 8 with matching numbers, so a ninth slot needs a new field in every group.
    ''' </summary>
    Dim KeyItem1 As String
    Dim KeyItem2 As String
    Dim KeyItem3 As String
    Dim KeyItem4 As String
    Dim KeyItem5 As String
    Dim KeyItem6 As String
    Dim KeyItem7 As String
    Dim KeyItem8 As String

    Dim KeyItem1S As String
    Dim KeyItem2S As String
    Dim KeyItem3S As String
    Dim KeyItem4S As String
    Dim KeyItem5S As String
    Dim KeyItem6S As String
    Dim KeyItem7S As String
    Dim KeyItem8S As String

    Dim KeyItem1E As String
    Dim KeyItem2E As String
    Dim KeyItem3E As String
    Dim KeyItem4E As String
    Dim KeyItem5E As String
    Dim KeyItem6E As String
    Dim KeyItem7E As String
    Dim KeyItem8E As String

    ''' <summary>
    ''' As Char, each KeyDsp slot holds exactly one character and starts as Chr(0), not an empty
    ''' string.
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

    ''' <summary>
    ''' Widths are kept as String, so arithmetic or sizing needs an explicit numeric conversion.
    ''' </summary>
    Dim KeyWidth1 As String
    Dim KeyWidth2 As String
    Dim KeyWidth3 As String
    Dim KeyWidth4 As String
    Dim KeyWidth5 As String
    Dim KeyWidth6 As String
    Dim KeyWidth7 As String
    Dim KeyWidth8 As String

    ''' <summary>
    ''' These unnumbered fields share names with the groups but not always their types: KeyDsp here
    ''' is a String, while KeyDsp1 to KeyDsp8 are Char.
    ''' </summary>
    Dim KeyItem As String
    Dim KeyDsp As String
    Dim KeyName As String
    Dim KeyType As String
    Dim KeyChr As String
    Dim KeyimeMode As String
    Dim KeyAlign As String

    Dim FindRecCount As Integer

    Dim targetdate As String
    Dim ADdate As String
    Dim result As Decimal

    '追加
    Dim SaveDocName As String
    Dim ItemDeflist As List(Of String)

    Dim ErrAction As String
    Dim ErrParam1 As String
    Dim ErrParam2 As String

    Dim EditTargetFilePath As String
    Dim PdfEditFilePath As String

End Class
