''' <summary>
''' 製品ごとのレジストリ（HKEY_CURRENT_USER\Software\Fenvibex\製品名）の整数値を読み書きする。
''' TssRegOpe.TssRegOpe と同じキーで、値はバージョンによらず製品ごとに一つ。
''' </summary>
Public Class TssRegistry
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    Private Const RegPath As String = "Software\Fenvibex\"

    ''' <summary>値が無い時は 0</summary>
    Public Sub GetTssRegInteger(ByVal ProductName As String, ByVal Version As String, ByVal ParamName As String, ByRef Value As Integer)
        ' A read for a new product creates its empty key through CreateSubKey and then returns the
        ' default.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegPath & ProductName)
            Value = CInt(key.GetValue(ParamName, 0))
        End Using
    End Sub

    Public Sub SetTssRegInteger(ByVal ProductName As String, ByVal Version As String, ByVal ParamName As String, ByVal Value As Integer)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegPath & ProductName)
            ' Values are DWords in the same key TssRegOpe uses, so e.g. SetTssRegInteger with
            ' "EmpPop" and 1 makes GetRegEmpPop return "1".
            key.SetValue(ParamName, Value, RegistryValueKind.DWord)
        End Using
    End Sub

End Class
