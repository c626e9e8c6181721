Imports ExcelMesajSistemi

''' <summary>E-mail templates and the licence form against the SQL Server stand-in.</summary>
Public Class SablonTestleri
    Inherits EklentiTesti

    Private LcSunucu As SqlServer.TdsSunucu

    Private Function SablonlarAc() As FrmSablonlar
        LcSunucu = SqlBaslat("agricolture3.htm", "<h1>Bahar Ürünleri</h1>", "indirim1.htm", "<h1>%20 İndirim</h1>")
        Return SeritTikla(Of FrmSablonlar)(ExcelAc("ADI"), "eMail Tasarımları")
    End Function

    <Fact>
    Public Sub Acilis_VarsayilanSablonYuklenir_LisanssizSecimKapali()
        Dim LcForm = SablonlarAc()
        Assert.Equal("<h1>Bahar Ürünleri</h1>", LcForm.WinFormHtmlEditor1.BodyHtml)
        Assert.Equal("<h1>Bahar Ürünleri</h1>", LcForm.TextBox1.Text)
        Assert.False(LcForm.cmdSecim.Enabled)
        Assert.False(LcForm.cmdOutlook.Enabled)
        Assert.True(LcForm.cmdLisansla.Visible)
    End Sub

    <Fact>
    Public Sub Secim_DiyezdenSonrakiAdiGetirir_OlmayanSablonEditoruDegistirmez()
        Dim LcForm = SablonlarAc()
        LcForm.PbSecili("http://www.templates.example/EMail/0All templates.html#indirim1")
        Assert.Equal("<h1>%20 İndirim</h1>", LcForm.WinFormHtmlEditor1.BodyHtml)
        LcForm.PbHtmlGetir("yok")
        Assert.Equal("<h1>%20 İndirim</h1>", LcForm.WinFormHtmlEditor1.BodyHtml)
        Assert.Equal("<h1>%20 İndirim</h1>", LcForm.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub SunucuKapali_KodunHataMesajiGorunur()
        Ayarlar.WriteValue("sunucu", "sql", "127.0.0.1," & BosPort().ToString() & ";Connect Timeout=2")
        Dim LcHost = ExcelAc("ADI")
        Using LcKutu As New MesajKutusu()
            Dim LcForm = SeritTikla(Of FrmSablonlar)(LcHost, "eMail Tasarımları")
            Assert.Equal("", LcForm.WinFormHtmlEditor1.BodyHtml)
            Assert.StartsWith("Şablonunuz İndirilirken Hata Oluştu.", LcKutu.Mesajlar.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Lisans_BosVeHerKodReddedilir()
        LcSunucu = SqlBaslat()
        Dim LcForm As New F_LisansKontrol
        LcForm.Show()
        Using LcKutu As New MesajKutusu()
            LcForm.cmdLisansla.PerformClick()
            LcForm.LisansKodu.Text = "DENIZ-2026"
            LcForm.cmdLisansla.PerformClick()
            Assert.Equal({"Lütfen Lisans Kodunuzu Giriniz.", "Lisans Kodu'nuz yanlıştır.Lisans kodunuzu kontrol ediniz veya Lütfen Örnek Firma ile temasa geçiniz:000.0000000"}, LcKutu.Mesajlar)
        End Using
        Assert.Equal("", Ayarlar.ReadValue("LISANS", "LisansKod"))
        Assert.False(Fc_LisansKontrol())
    End Sub

    Public Overloads Sub Dispose()
        LcSunucu?.Durdur()
        MyBase.Dispose()
    End Sub
End Class
