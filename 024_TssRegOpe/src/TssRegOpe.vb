''' <summary>
''' 製品ごとの使用情報をレジストリ（HKEY_CURRENT_USER\Software\Fenvibex\製品名）に読み書きする。
''' 値：Version（文字列）、License（"プロダクトキー-ライセンス番号"）、FirstDate（初回使用日・
''' ライセンス設定日のOA日付）、StrDif（FirstDateの基準日2018/04/01からの日数：Frm_EmptyDayNumが使う）、
''' EmpPop（期限案内の表示 1/0：TssRegistry.TssRegistry と同じ値）。
''' </summary>
Public Class TssRegOpe
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    Private Const RegPath As String = "Software\Fenvibex\"
    Private Const TrialDays As Integer = 30         '体験版の使用期間（初期画面「使用期限終了まであと 30日」）
    Private Const ContractDays As Integer = 365     'R：１年単位の契約（Frm_EmptyDayNum）
    Private ReadOnly BaseDate As Date = #4/1/2018#  'Frm_EmptyDayNumの基準日

    Private Function OpenProductKey(ByVal ProductName As String) As RegistryKey
        ' CreateSubKey opens the key for writing and creates it if absent, so a first read for a
        ' new product gets the defaults instead of failing; each caller disposes the key with
        ' Using.
        Return Registry.CurrentUser.CreateSubKey(RegPath & ProductName)
    End Function

    Public Sub GetTssRegAll(ByVal ProductName As String, ByRef Version As String, ByRef License As String, ByRef FirstDate As Integer)
        Using key As RegistryKey = OpenProductKey(ProductName)
            Version = CStr(key.GetValue("Version", ""))
            License = CStr(key.GetValue("License", ""))
            ' With no stored FirstDate this is 0, and GetProductInfo then counts the days used
            ' from OA day 0.
            FirstDate = CInt(key.GetValue("FirstDate", 0))
        End Using
    End Sub

    ''' <summary>初回使用日（ライセンス設定日）をOA日付で記録し、StrDifも書き換える</summary>
    Public Sub SetRegFirstDate(ByVal ProductName As String, ByVal FirstDate As Integer)
        Using key As RegistryKey = OpenProductKey(ProductName)
            ' FirstDate is a whole OA date number; e.g. a FirstDate 10 days after BaseDate stores
            ' StrDif 10.
            key.SetValue("FirstDate", FirstDate, RegistryValueKind.DWord)
            key.SetValue("StrDif", FirstDate - CInt(BaseDate.ToOADate), RegistryValueKind.DWord)
        End Using
    End Sub

    Public Sub SetRegVersion(ByVal ProductName As String, ByVal Version As String)
        Using key As RegistryKey = OpenProductKey(ProductName)
            key.SetValue("Version", Version)
        End Using
    End Sub

    Public Sub GetReglicense(ByVal ProductName As String, ByRef License As String)
        Using key As RegistryKey = OpenProductKey(ProductName)
            License = CStr(key.GetValue("License", ""))
        End Using
    End Sub

    Public Sub SetRegLicense(ByVal ProductName As String, ByVal License As String)
        Using key As RegistryKey = OpenProductKey(ProductName)
            key.SetValue("License", License)
        End Using
    End Sub

    ''' <summary>期限案内の表示（"1"/"0"）。未設定は ""</summary>
    Public Sub GetRegEmpPop(ByVal ProductName As String, ByRef EmpPop As String)
        Using key As RegistryKey = OpenProductKey(ProductName)
            EmpPop = CStr(key.GetValue("EmpPop", ""))
        End Using
    End Sub

    Public Sub SetRegEmpPop(ByVal ProductName As String, ByVal EmpPop As String)
        Using key As RegistryKey = OpenProductKey(ProductName)
            ' EmpPop must be numeric text for CInt. Stored as a DWord, it is readable by
            ' TssRegistry as an integer and comes back from GetRegEmpPop as "1" or "0".
            key.SetValue("EmpPop", CInt(EmpPop), RegistryValueKind.DWord)
        End Using
    End Sub

    ''' <summary>
    ''' ライセンスが無ければ体験版（T）で、初回使用日から30日。ライセンスがあれば、ライセンス番号が
    ''' プロダクトキーの暗号化と一致し、復号したプロダクトキーが P/R/D/T + 2文字 + 数字3桁の時だけ、
    ''' その先頭文字がプロダクトコードになる：P は期限なし、R は設定日から365日、D・T は設定日から
    ''' 数字の日数。それ以外のライセンスはコード "" で残日数 0（使用不可）。
    ''' </summary>
    Public Sub GetProductInfo(ByVal ProductName As String, ByRef ProductCode As String, ByRef ProductKind As String,
                              ByRef EmptyDayNum As Integer, ByRef LicenseCount As Object)
        Dim version As String = ""
        Dim license As String = ""
        Dim firstDate As Integer
        GetTssRegAll(ProductName, version, license, firstDate)
        Dim usedDays As Integer = CInt(Today.ToOADate) - firstDate
        LicenseCount = 0

        If license = "" Then
            ProductCode = "T"
            ProductKind = "体験版"
            ' e.g. with FirstDate 12 days ago, 30 - 12 = 18 days are left, and the result turns
            ' negative once the trial has run out.
            EmptyDayNum = TrialDays - usedDays
            Exit Sub
        End If

        Dim decr As New licensedecr.licensedecr
        ' parts(0) is the six-character product key, itself in encrypted form, and parts(1) the
        ' license number; decrypting the license number must give back parts(0) exactly.
        Dim parts() As String = license.Split("-"c)
        Dim productKey As String = ""
        Dim plainKey As String = ""
        If parts.Length = 2 AndAlso parts(0).Length = 6 Then
            decr.DeEncryption(parts(1), productKey)
        End If
        ' When the shape check fails, productKey stays "", so plainKey normally stays "" too and
        ' fails the pattern below.
        If productKey = parts(0) Then
            decr.DeEncryption(productKey, plainKey)
        End If
        ' The pattern needs exactly six characters: P, R, D or T, then any two, then three digits,
        ' e.g. "D1A090".
        If Not (plainKey Like "[PRDT]??###") Then
            ProductCode = ""
            ProductKind = ""
            EmptyDayNum = 0
            Exit Sub
        End If

        ProductCode = plainKey.Substring(0, 1)
        Select Case ProductCode
            Case "P"
                ProductKind = "製品版"
                EmptyDayNum = 0     '期限なし（残日数は使わない）
            Case "R"
                ProductKind = "年間契約版"
                ' e.g. with 100 days used, 365 - 100 = 265 days are left in the contract year.
                EmptyDayNum = ContractDays - usedDays
            Case "D"
                ProductKind = "期間限定版"
                ' Characters four to six hold the day count, so "D1A090" with 20 days used leaves
                ' 70.
                EmptyDayNum = CInt(plainKey.Substring(3, 3)) - usedDays
            Case Else
                ProductKind = "体験版"
                ' After the pattern check only "T" reaches here, and it takes its days from the
                ' key rather than TrialDays.
                EmptyDayNum = CInt(plainKey.Substring(3, 3)) - usedDays
        End Select
    End Sub

End Class
