''' <summary>
''' Reads SystemCtl.ini from the given folder into public string fields, which callers read after
''' SystemCtl returns. Each call first clears every field and returns False if the file is missing.
''' Otherwise it reads the lines through StackMasterlist and assigns each key=value line to the
''' field that key selects. A key absent from the file leaves its field "", and True only means the
''' file was found.
''' </summary>
Public Class GetSystemCtlini
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    'SystemCtl.ini格納（ファイルに無い項目は""）
    Public CtlMode As String = ""
    Public SQLServerHostName As String = ""
    Public StorageRootPath As String = ""
    Public BackUpRootPath As String = ""
    Public ScanFolderPath As String = ""
    Public PdfEditPgmPath As String = ""
    Public CheckNewVersion As String = ""
    Public CheckEmpPop As String = ""
    Public SaveLogin As String = ""
    Public saveopelogdate As String = ""     '操作履歴の保存期間（キーはSaveLogDate）

    ''' <summary>
    ''' &lt;SysComPath&gt;\SystemCtl.ini の「キー=値」を読み込む（値を囲む""は外す）
    ''' ファイルを読めた時True
    ''' </summary>
    Public Function SystemCtl(ByVal SysComPath As String) As Boolean

        Dim ctllist As New List(Of String)
        Dim Stacklist As New StackMasterlist.StackMasterlist
        Dim pos As Integer
        Dim valueStr As String

        ' Clearing first means a missing file or key never leaves a value from an earlier call on
        ' the same instance.
        CtlMode = ""
        SQLServerHostName = ""
        StorageRootPath = ""
        BackUpRootPath = ""
        ScanFolderPath = ""
        PdfEditPgmPath = ""
        CheckNewVersion = ""
        CheckEmpPop = ""
        SaveLogin = ""
        saveopelogdate = ""

        If Not File.Exists(SysComPath & "\SystemCtl.ini") Then
            Return False
        End If
        Stacklist.StackDBlist(SysComPath & "\SystemCtl.ini", ctllist)

        For Each lineStr As String In ctllist
            '[セクション]行など「=」の無い行は読み飛ばす
            pos = lineStr.IndexOf("=")
            If pos < 0 Then Continue For
            ' Only the first "=" splits the line, so a value may itself contain "="; e.g.
            ' ScanFolderPath = "C:\Scan" gives C:\Scan after spaces and then the surrounding
            ' quotes are trimmed.
            valueStr = lineStr.Substring(pos + 1).Trim().Trim(Chr(34))
            ' Keys match in any section and unknown keys are ignored; if a key repeats, its last
            ' line wins.
            Select Case lineStr.Substring(0, pos).Trim()
                Case "CtlMode" : CtlMode = valueStr
                Case "SQLServerHostName" : SQLServerHostName = valueStr
                Case "StorageRootPath" : StorageRootPath = valueStr
                Case "BackUpRootPath" : BackUpRootPath = valueStr
                Case "ScanFolderPath" : ScanFolderPath = valueStr
                Case "PdfEditPgmPath" : PdfEditPgmPath = valueStr
                Case "CheckNewVersion" : CheckNewVersion = valueStr
                Case "CheckEmpPop" : CheckEmpPop = valueStr
                Case "SaveLogin" : SaveLogin = valueStr
                Case "SaveLogDate" : saveopelogdate = valueStr
            End Select
        Next

        Return True

    End Function

End Class
