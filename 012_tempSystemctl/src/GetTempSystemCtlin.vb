''' <summary>
''' Reads a settings file, given by its full path, into public string fields. Each call clears every
''' field, reads the lines through StackMasterlist and skips lines without "=". It stores each known
''' key's value with surrounding spaces and quotes removed. There is no existence check and no
''' return value, so a key that was not read leaves its field "".
''' </summary>
Public Class GetTempSystemCtlin
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    'TempSystemctl.ini格納（ファイルに無い項目は""）
    Public CtlMode As String = ""
    Public SystemEnvFolder As String = ""
    Public SystemLogFolder As String = ""
    Public SystemDataFolder As String = ""
    Public StorageRootPath As String = ""
    Public ScanFolderPath As String = ""
    Public ScanPop As String = ""

    ''' <summary>
    ''' 指定されたファイル（TempSystemctl.iniのフルパス）の「キー=値」を読み込む（値を囲む""は外す）
    ''' </summary>
    Public Sub SystemCtl(ByVal FilePath As String)

        Dim ctllist As New List(Of String)
        Dim Stacklist As New StackMasterlist.StackMasterlist
        Dim pos As Integer
        Dim valueStr As String

        CtlMode = ""
        SystemEnvFolder = ""
        SystemLogFolder = ""
        SystemDataFolder = ""
        StorageRootPath = ""
        ScanFolderPath = ""
        ScanPop = ""

        ' With no File.Exists check before this read, a missing file is handled only inside
        ' StackDBlist.
        Stacklist.StackDBlist(FilePath, ctllist)

        For Each lineStr As String In ctllist
            pos = lineStr.IndexOf("=")
            If pos < 0 Then Continue For
            ' The line splits at the first "=", so a value may contain "="; spaces are trimmed
            ' first, then leading and trailing quotes, and inner quotes stay.
            valueStr = lineStr.Substring(pos + 1).Trim().Trim(Chr(34))
            Select Case lineStr.Substring(0, pos).Trim()
                Case "CtlMode" : CtlMode = valueStr
                Case "SystemEnvFolder" : SystemEnvFolder = valueStr
                Case "SystemLogFolder" : SystemLogFolder = valueStr
                Case "SystemDataFolder" : SystemDataFolder = valueStr
                Case "StorageRootPath" : StorageRootPath = valueStr
                Case "ScanFolderPath" : ScanFolderPath = valueStr
                Case "ScanPop" : ScanPop = valueStr
            End Select
        Next

    End Sub

End Class
