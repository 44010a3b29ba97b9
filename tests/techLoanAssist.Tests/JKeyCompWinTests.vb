Imports System.IO
Imports WinJavaCompiler

''' <summary>The key functions of the licence library, on made-up inputs (no key is made for any product).</summary>
Public Class JKeyCompWinTests

    Private ReadOnly jk As New JKeyCompWin()

    <Fact>
    Public Sub SystemKeyInterleavesCompanyThenProduct()
        ' The company is padded to 15 with "-" and put at every other place, then the product at every third.
        Assert.Equal("aAPbb1c-d-e-f-g-h-i-j-k-l-m-n-o-pqrstuvwxyz0123", jk.getSystemKeyValue("P1", "Ab", "abcdefghijklmnopqrstuvwxyz0123"))
        ' A key too short for the padded company stops at the first place that does not exist.
        Assert.Equal("0A1b2-3-4-5-6-7-8-9-", jk.getSystemKeyValue("P1", "Ab", "0123456789"))
    End Sub

    <Fact>
    Public Sub SerialKeyShiftsEachCharacterAndOgiKeyTakesEveryThirdBack()
        Assert.Equal("451de", jk.getSerialKey("12.ab"))
        Assert.Equal(">ADG", jk.SystemOgiKey("ABCDEFGHIJ"))
        Assert.Equal("+123", jk.systemDateKey("xy.456"))
    End Sub

    <Fact>
    Public Sub LicenceKeyCombinesSerialProductCompanyAndDate()
        Dim serial = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ.456"
        Assert.Equal("cUFfWhiTrlIjoZ2rHHuYtxH2{T2DI2GJ2J62M72P82S92V:-345", jk.getLicenceKey(serial, "PRODUCTCODE12345", "Acme Co"))
        ' A product code too long for the serial cannot be placed: no key at all.
        Assert.Null(jk.getLicenceKey(serial, "PC0123456789ABCDEFGH26X", "Acme Co"))
    End Sub

    <Fact>
    Public Sub VersionComesFromTheProductCodeTail()
        Assert.Equal("H26X", jk.ProductCodeCalc("PC0123456789ABCDEFGH26X"))
        Assert.Equal("Premium", jk.ProvidVersionDtls("PC0123456789ABCDEFGH26X"))
        Assert.Equal("Basic", jk.ProvidVersionDtls("PC0123456789ABCDEFGH22X"))
        Assert.Null(jk.ProvidVersionDtls("short"))
    End Sub

    <Fact>
    Public Sub ConvertValAndVersionConversion()
        Assert.Equal("G", jk.getConvertVal("7"))
        Assert.Equal("J", jk.getConvertVal("0"))
        Assert.Null(jk.getConvertVal("x"))
        ' Only the last character survives the loop.
        Assert.Equal("C", jk.versionConversion("DEF"))
    End Sub

    <Fact>
    Public Sub LogFileDetailsAppendsTheMessage()
        Dim f = Path.Combine(Path.GetTempPath(), "jk_log_" & Guid.NewGuid().ToString("N") & ".txt")
        Assert.Equal("True", jk.LogFileDetails(f, "first"))
        Assert.Equal("True", jk.LogFileDetails(f, "second"))
        Assert.Equal({"first", "second"}, File.ReadAllLines(f))
        File.Delete(f)
    End Sub

End Class
