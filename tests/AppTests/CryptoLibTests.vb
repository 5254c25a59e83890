''' <summary>
''' Checks the string and licence encryption classes and the registry helpers against each other.
''' Each encryption must be undone by its decryption, and what one registry class writes must be
''' read back by the other. Every test works under its own product key, made from a fresh Guid, and
''' Dispose deletes that key's subtree, so no test sees values left by another. The trial, licence
''' and day-count tests follow the steps Frm_main takes on first use and the remaining-days formula
''' of Frm_EmptyDayNum.
''' </summary>
Public Class CryptoLibTests
    Implements IDisposable

    'テストごとの製品名（レジストリのキー）
    Private ReadOnly prod As String = "CryptoTest" & Guid.NewGuid().ToString("N")

    Public Sub New()
        Assert.True(Directory.Exists(TestEnv.Home))   'HOME（Monoのレジストリ）をテスト用にしてから使う
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passing False means a key that was never made raises no error.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Fenvibex\" & prod, False)
    End Sub

    <Fact>
    Public Sub Password_round_trips_without_tab_comma_quote_or_line_break()
        Dim plain = "Pa,ss""wd" & vbTab & "パスワード" & vbCrLf
        Dim enc1 As String = "", enc2 As String = "", dec As String = ""
        Call New stfstrencr.Strencr().Encryption(plain, enc1)
        Call New stfstrencr.Strencr().Encryption(plain, enc2)
        Call New strdecr.Strdecr().DeEncryption(enc1, dec)
        ' Encryption has no random part, so the same plain text gives the same cipher text both
        ' times.
        Assert.Equal(enc1, enc2)
        ' The cipher text holds none of the separator characters that the plain text does, so it
        ' fits on one comma- or tab-separated line.
        Assert.Equal(-1, enc1.IndexOfAny({ControlChars.Tab, ","c, """"c, ControlChars.Cr, ControlChars.Lf}))
        Assert.Equal(plain, dec)
    End Sub

    <Fact>
    Public Sub Licence_Encryption_and_DeEncryption_undo_each_other_on_six_characters()
        Const chars = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        ' A fixed seed makes the 500 six-character codes the same on every run.
        Dim rnd As New Random(4)
        For n = 1 To 500
            Dim plain = New String(Enumerable.Range(0, 6).Select(Function(i) chars(rnd.Next(chars.Length))).ToArray())
            Dim enc As String = "", dec As String = ""
            Call New licenseencr.licenseencr().Encryption(plain, enc)
            Call New licensedecr.licensedecr().DeEncryption(enc, dec)
            ' Encryption keeps the code to six upper-case letters or digits.
            Assert.Matches("^[A-Z0-9]{6}$", enc)
            Assert.Equal(plain, dec)
        Next
    End Sub

    <Fact>
    Public Sub First_run_records_the_first_date_and_gives_the_30_day_trial()
        Dim reg As New TssRegOpe.TssRegOpe
        Dim version As String = Nothing, licence As String = Nothing, firstDate As Integer = -1
        reg.GetTssRegAll(prod, version, licence, firstDate)
        ' A product key that was never written gives empty version and licence strings.
        Assert.Equal("", version)
        Assert.Equal("", licence)
        '初回使用時の Frm_main.TssLicenseCheck と同じ手順
        reg.SetRegFirstDate(prod, Integer.Parse(Today.ToOADate))
        reg.SetRegVersion(prod, "V3L20R23")
        reg.GetTssRegAll(prod, version, licence, firstDate)
        Assert.Equal("V3L20R23", version)
        Assert.Equal(Today, Date.FromOADate(firstDate))

        Dim code As String = "", kind As String = "", days As Integer, count As Object = Nothing
        reg.GetProductInfo(prod, code, kind, days, count)
        ' With no licence stored, the product reads as the 30-day trial.
        Assert.Equal("T", code)
        Assert.Equal("体験版", kind)
        Assert.Equal(30, days)
    End Sub

    <Fact>
    Public Sub Stored_licence_that_does_not_check_out_leaves_no_days()
        Dim reg As New TssRegOpe.TssRegOpe
        reg.SetRegFirstDate(prod, Today.ToOADate)
        reg.SetRegLicense(prod, "ABCDEF-123456")
        Dim code As String = "", kind As String = "", days As Integer = 99, count As Object = Nothing
        reg.GetProductInfo(prod, code, kind, days, count)
        Assert.NotEqual("P", code)
        ' days starts at 99, so the 0 shows that GetProductInfo wrote it for a licence that did
        ' not check out.
        Assert.Equal(0, days)
    End Sub

    <Fact>
    Public Sub EmpPop_written_by_one_class_is_read_by_the_other()
        Dim ope As New TssRegOpe.TssRegOpe
        Dim reg As New TssRegistry.TssRegistry
        Dim pop As String = "", value As Integer = -1
        ' Written as an integer under the product and version V3L20R23; GetRegEmpPop reads the
        ' same value back as text.
        reg.SetTssRegInteger(prod, "V3L20R23", "EmpPop", 0)
        ope.GetRegEmpPop(prod, pop)
        Assert.Equal("0", pop)
        ope.SetRegEmpPop(prod, "1")
        reg.GetTssRegInteger(prod, "V3L20R23", "EmpPop", value)
        Assert.Equal(1, value)
    End Sub

    <Fact>
    Public Sub StrDif_gives_Frm_EmptyDayNum_the_days_left_of_the_year_from_the_licence_date()
        Call New TssRegOpe.TssRegOpe().SetRegFirstDate(prod, Today.AddDays(-100).ToOADate)
        Dim strDif As Integer
        ' Solving the assertion's formula for strDif, it gives 365 - 100 = 265 days left only when
        ' StrDif equals the days from 4/1/2018 to the first date set 100 days ago.
        Call New TssRegistry.TssRegistry().GetTssRegInteger(prod, "V3L20R23", "StrDif", strDif)
        'Frm_EmptyDayNum の残日数の式
        Assert.Equal(265, strDif + 365 - CInt(DateDiff(DateInterval.Day, #4/1/2018#, Today)))
    End Sub

End Class
