Imports System.IO
Imports ExcelMesajSistemi

''' <summary>
''' Checks the INI helper on a fresh file in the test's own folder: values written and read back,
''' names that match in any case, the file's layout, and empty results for anything missing.
''' </summary>
Public Class IniFileTestleri
    Inherits EklentiTesti

    <Fact>
    Public Sub DegerYazilirOkunur_DigerAnahtarVeBolumlerKalir()
        Ayarlar.WriteValue("sms", "kullanici", "deniz")
        Ayarlar.WriteValue("sms", "sifre", "eski")
        Ayarlar.WriteValue("mail", "gonderenad", "Deniz Bilişim")
        Ayarlar.WriteValue("SMS", "Sifre", "yeni")
        Ayarlar.WriteValue("sms", "orjin", "DENIZ")

        Assert.Equal("yeni", Ayarlar.ReadValue("sms", "sifre"))
        Assert.Equal("deniz", Ayarlar.ReadValue("Sms", "KULLANICI"))
        Assert.Equal("DENIZ", Ayarlar.ReadValue("sms", "orjin"))
        Assert.Equal("Deniz Bilişim", Ayarlar.ReadValue("mail", "gonderenad"))
        ' The section header keeps the case of its first write, while the rewritten key takes the
        ' case of the last write and stays in place.
        Assert.Equal({"[sms]", "kullanici=deniz", "Sifre=yeni", "orjin=DENIZ", "[mail]", "gonderenad=Deniz Bilişim"}, File.ReadAllLines(Ayarlar.Path))
    End Sub

    <Fact>
    Public Sub EksikDosyaBolumVeAnahtar_BosVerir_UzunDegerKesilir()
        Assert.Equal("", Ayarlar.ReadValue("sms", "kullanici"))
        Ayarlar.WriteValue("sms", "kullanici", New String("x"c, 1100))
        Assert.Equal("", Ayarlar.ReadValue("sms", "sifre"))
        Assert.Equal("", Ayarlar.ReadValue("mail", "kullanici"))
        ' 1100 characters are written, but only 1023 come back.
        Assert.Equal(1023, Ayarlar.ReadValue("sms", "kullanici").Length)
    End Sub
End Class
