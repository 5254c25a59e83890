' Creates the form's helper objects and path fields as instance fields, builds its controls in the
' constructor, and frees the designer's component container when the form is disposed.
Imports JalraLor
Imports stfgetKeyitem
Imports stfEditConectStr
Imports StackMasterlist
Imports PutMasterlist
Imports stfKeyPreview

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public showpreview As New stfKeyPreview.showpreview
    Public stfgetKeyitem As New stfgetKeyitem.stfgetKeyitem
    Public EditConectionString As New stfEditConectStr.EditConectStr
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' GetFolderPath returns the folder without a trailing separator, so the appended literal
    ''' supplies its own leading backslash.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    Dim continueflag As String = ""
    Dim DocKindfile As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
