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
        ' The default body fills both the HTML editor and TextBox1, and the Outlook test below
        ' shows TextBox1 is what gets sent.
        Assert.Equal("<h1>Bahar Ürünleri</h1>", LcForm.WinFormHtmlEditor1.BodyHtml)
        Assert.Equal("<h1>Bahar Ürünleri</h1>", LcForm.TextBox1.Text)
        ' Without a saved licence, selection and Outlook stay disabled and the licence button is
        ' shown instead.
        Assert.False(LcForm.cmdSecim.Enabled)
        Assert.False(LcForm.cmdOutlook.Enabled)
        Assert.True(LcForm.cmdLisansla.Visible)
    End Sub

    <Fact>
    Public Sub Secim_DiyezdenSonrakiAdiGetirir_OlmayanSablonEditoruDegistirmez()
        Dim LcForm = SablonlarAc()
        ' The text after '#' is taken as the template name, so this loads the indirim1.htm body.
        LcForm.PbSecili("http://www.templates.example/EMail/0All templates.html#indirim1")
        Assert.Equal("<h1>%20 İndirim</h1>", LcForm.WinFormHtmlEditor1.BodyHtml)
        ' A name with no row leaves the editor and TextBox1 on the previously loaded body rather
        ' than clearing them.
        LcForm.PbHtmlGetir("yok")
        Assert.Equal("<h1>%20 İndirim</h1>", LcForm.WinFormHtmlEditor1.BodyHtml)
        Assert.Equal("<h1>%20 İndirim</h1>", LcForm.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub SunucuKapali_KodunHataMesajiGorunur()
        ' Points the SQL setting at a port from BosPort where nothing is expected to answer, with
        ' a 2-second timeout so the failure comes quickly.
        Ayarlar.WriteValue("sunucu", "sql", "127.0.0.1," & BosPort().ToString() & ";Connect Timeout=2")
        Dim LcHost = ExcelAc("ADI")
        ' The capture must exist before the form opens, because the download error is raised while
        ' the form loads.
        Using LcKutu As New MesajKutusu()
            Dim LcForm = SeritTikla(Of FrmSablonlar)(LcHost, "eMail Tasarımları")
            Assert.Equal("", LcForm.WinFormHtmlEditor1.BodyHtml)
            ' Only the fixed opening of the message is compared.
            Assert.StartsWith("Şablonunuz İndirilirken Hata Oluştu.", LcKutu.Mesajlar.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Lisans_BosVeHerKodReddedilir()
        LcSunucu = SqlBaslat()
        ' Created directly rather than through the ribbon.
        Dim LcForm As New F_LisansKontrol
        LcForm.Show()
        Using LcKutu As New MesajKutusu()
            ' An empty code and then a refused code each give exactly one message, in this order.
            LcForm.cmdLisansla.PerformClick()
            LcForm.LisansKodu.Text = "DENIZ-2026"
            LcForm.cmdLisansla.PerformClick()
            Assert.Equal({"Lütfen Lisans Kodunuzu Giriniz.", "Lisans Kodu'nuz yanlıştır.Lisans kodunuzu kontrol ediniz veya Lütfen Örnek Firma ile temasa geçiniz:000.0000000"}, LcKutu.Mesajlar)
        End Using
        ' A refused code saves nothing, so the licence check still fails afterwards.
        Assert.Equal("", Ayarlar.ReadValue("LISANS", "LisansKod"))
        Assert.False(Fc_LisansKontrol())
    End Sub

    <Fact>
    Public Sub MakineKodu_TablonunHarfleriyle_HerSeferindeAyni()
        ExcelAc("ADI")
        Dim LcKod As String = Fc_MakineKoduUret()
        ' Only these nine letters appear, and a second call on the same machine returns the same
        ' string.
        Assert.Matches("^[MTGEWIFYC]+$", LcKod)
        Assert.Equal(LcKod, Fc_MakineKoduUret())
    End Sub

    ''' <summary>Runs eylem on the first shown form of type T that kosul takes, from inside the modal loop that shows it.</summary>
    Private Shared Function Zamanlayici(Of T As Form)(ByVal eylem As Action(Of T), Optional ByVal kosul As Func(Of T, Boolean) = Nothing) As Timer
        ' A Windows Forms timer ticks on the UI message loop, including the nested loop of a modal
        ' ShowDialog, so it can reach a dialog that blocks the calling click; it polls every 50
        ' ms.
        Dim LcZamanlayici As New Timer With {.Interval = 50}
        AddHandler LcZamanlayici.Tick, Sub()
                                           Dim LcForm = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (kosul Is Nothing OrElse kosul(f)))
                                           If LcForm Is Nothing Then Return
                                           ' Stopped before eylem so a modal loop started inside
                                           ' eylem cannot let another tick run eylem again.
                                           LcZamanlayici.Stop()
                                           eylem(LcForm)
                                       End Sub
        LcZamanlayici.Start()
        ' Returned for the caller to dispose with Using once the click that showed the form has
        ' returned.
        Return LcZamanlayici
    End Function

    <Fact>
    Public Sub TopluMailSablonu_LisansArkasindaSec_DuzenlenenGovdeyiVerir()
        LcSunucu = SqlBaslat("agricolture3.htm", "<h1>Bahar</h1>")
        Dim LcForm = SeritTikla(Of FrmMailTopluMailGonder)(ExcelAc("ADI,MAIL", "Ayşe,ayse@ornek.com"), "eMAIL Gönder")
        Dim LcLisanssizKapali As Boolean
        Using Zamanlayici(Of FrmSablonlar)(Sub(s)
                                                ' Records the unlicensed state, forces selection on,
                                                ' and appends to the body so the edited content can
                                                ' be traced to the caller.
                                                LcLisanssizKapali = Not s.cmdSecim.Enabled
                                                s.cmdSecim.Enabled = True
                                                s.WinFormHtmlEditor1.BodyHtml &= "<p>Ek</p>"
                                                s.cmdSecim.PerformClick()
                                            End Sub)
            ' Blocks until the template form closes, so all work on that form happens in the timer
            ' callback.
            LcForm.cmdSablon.PerformClick()
        End Using
        Assert.True(LcLisanssizKapali)
        ' The result is the loaded "<h1>Bahar</h1>" plus the appended "<p>Ek</p>".
        Assert.Equal("<h1>Bahar</h1><p>Ek</p>", LcHtmlVeri)
        Assert.Equal(LcHtmlVeri, LcForm.txtIcerik.Text)
        ' Selecting also closes the template form.
        Assert.Empty(Application.OpenForms.OfType(Of FrmSablonlar)())
    End Sub

    <Fact>
    Public Sub Outlook_LisansArkasinda_IletiTextBox1MetniyleGosterilir()
        Dim LcForm = SablonlarAc()
        ' The editor is changed, but the message shown carries TextBox1's originally loaded body.
        LcForm.WinFormHtmlEditor1.BodyHtml = "<p>Düzenlendi</p>"
        LcForm.cmdOutlook.Enabled = True
        Dim LcGosterilen As String = Nothing
        ' The shown message is any form whose Tag is a MailItem; its first control's text is read
        ' and the form closed so the click returns.
        Using Zamanlayici(Of Form)(Sub(p)
                                        LcGosterilen = p.Controls(0).Text
                                        p.Close()
                                    End Sub, Function(p) TypeOf p.Tag Is ExcelHost.Outlook.MailItem)
            LcForm.cmdOutlook.PerformClick()
        End Using
        Assert.Equal("<h1>Bahar Ürünleri</h1>", LcGosterilen)
    End Sub

End Class
