Imports ExcelMesajSistemi
Imports netDumbster.smtp

''' <summary>FrmTopluMail's settings and test mail, and the bulk e-mail screen, against an SMTP server on 127.0.0.1.</summary>
Public Class MailTestleri
    Inherits EklentiTesti

    ''' <summary>
    ''' Drives the add-in's mail screens through the host. Each test opens a sheet, clicks a ribbon
    ''' button, fills in or clicks the form's controls, and then checks two things: the message-box
    ''' texts collected by MesajKutusu and the mails received by a netDumbster SMTP server on
    ''' 127.0.0.1. Each test instance starts its own server, which the base class's Dispose stops.
    ''' The settings tests save through FrmTopluMail, while the bulk-mail tests write the mail
    ''' section of the INI file directly.
    ''' </summary>
    Private ReadOnly LcSunucu As SimpleSmtpServer = SimpleSmtpServer.Start()

    Public Sub New()
        ' Dispose in the base class runs this before it disposes the forms and deletes the folder.
        Durdurulacaklar.Add(AddressOf LcSunucu.Dispose)
    End Sub

    ''' <summary>
    ''' Only the sender address varies, so a test can pass a malformed one. SSL is off and the port
    ''' is the local server's, so a test mail reaches it.
    ''' </summary>
    Private Sub PbAyarlariDoldur(ByVal form As FrmTopluMail, ByVal adres As String)
        form.txtGonderenAd.Text = "Deniz Bilişim"
        form.txtMailAdres.Text = adres
        form.txtSMTPSunucu.Text = "127.0.0.1"
        form.txtKullaniciAd.Text = "bulten"
        form.txtKullaniciSifresi.Text = "gizli"
        form.txtSSL.Checked = False
        form.txtSMTPPort.Text = LcSunucu.Configuration.Port.ToString()
    End Sub

    <Fact>
    Public Sub MailAyarlari_Kaydedilir_FormYenidenAcilincaGosterilir()
        Dim LcHost = ExcelAc("AD")
        Dim LcForm = SeritTikla(Of FrmTopluMail)(LcHost, "eMail Ayarları")
        PbAyarlariDoldur(LcForm, "bulten@deniz.com")
        ' The box answerer must exist before the click, because its timer closes the modal box
        ' while the click is still running.
        Using LcKutu As New MesajKutusu()
            LcForm.cmdAyarlarKaydet.PerformClick()
            Assert.Equal({"Mail Ayarları Kayıt İşlemi Gerçekleştirildi."}, LcKutu.Mesajlar)
        End Using
        LcForm.Close()

        Dim LcYeni = SeritTikla(Of FrmTopluMail)(LcHost, "eMail Ayarları")
        ' The second click must open a new form, so the values checked below come from the
        ' settings file, not from the closed form's fields.
        Assert.NotSame(LcForm, LcYeni)
        Assert.Equal("Deniz Bilişim", LcYeni.txtGonderenAd.Text)
        Assert.Equal("bulten@deniz.com", LcYeni.txtMailAdres.Text)
        Assert.Equal("127.0.0.1", LcYeni.txtSMTPSunucu.Text)
        Assert.Equal("gizli", LcYeni.txtKullaniciSifresi.Text)
        Assert.Equal(LcSunucu.Configuration.Port.ToString(), LcYeni.txtSMTPPort.Text)
    End Sub

    <Fact>
    Public Sub MailAyarlari_BosAlanVeHataliAdres_MesajlaDurur_KayitYapilmaz()
        Dim LcForm = SeritTikla(Of FrmTopluMail)(ExcelAc("AD"), "eMail Ayarları")
        Using LcKutu As New MesajKutusu()
            LcForm.cmdAyarlarKaydet.PerformClick()
            PbAyarlariDoldur(LcForm, "bulten(at)deniz")
            LcForm.cmdAyarlarKaydet.PerformClick()
            LcForm.txtMailAdres.Text = "bulten@deniz.com"
            LcForm.txtSMTPPort.Text = ""
            LcForm.cmdMailTest.PerformClick()
            ' Each click stops at a single check. The empty form gives the sender-name message,
            ' the malformed address gives the format message, and the emptied port on the
            ' test-mail button gives the port message.
            Assert.Equal(3, LcKutu.Mesajlar.Count)
            Assert.StartsWith("Lütfen gönderen adını giriniz.", LcKutu.Mesajlar(0))
            Assert.Equal("Mail adresini lütfen doğru formatta giriş yapınız.", LcKutu.Mesajlar(1))
            Assert.StartsWith("Lütfen smtp port numarasını giriniz.", LcKutu.Mesajlar(2))
        End Using
        ' A failed check stops before anything is saved or sent.
        Assert.Equal("", Ayarlar.ReadValue("mail", "mailadres"))
        Assert.Equal(0, LcSunucu.ReceivedEmailCount)
    End Sub

    <Fact>
    Public Sub TestMaili_AyarlardakiSunucuyaGider()
        Dim LcForm = SeritTikla(Of FrmTopluMail)(ExcelAc("AD"), "eMail Ayarları")
        PbAyarlariDoldur(LcForm, "bulten@deniz.com")
        Using LcKutu As New MesajKutusu()
            LcForm.cmdMailTest.PerformClick()
            Assert.Equal({"Mail Gönderimi ve Testi Başarı İle Gerçekleştirildi."}, LcKutu.Mesajlar)
        End Using
        ' Single fails if the test mail went out more than once.
        Dim LcMail = LcSunucu.ReceivedEmail.Single()
        Assert.Equal("bulten@deniz.com", LcMail.FromAddress.Address)
        Assert.Equal("bulten@deniz.com", LcMail.ToAddresses.Single().Address)
        ' This Cc address is in none of the filled settings, so the test expects the form to add
        ' it itself.
        Assert.Equal("info@demo-bilisim.example", LcMail.Headers("Cc"))
        Assert.Equal("Excel Test Mail", LcMail.Subject)
        Assert.Contains("Test Edilen Mail Adresi : bulten@deniz.com", LcMail.MessageParts(0).BodyData)
    End Sub

    ''' <summary>
    ''' Puts the settings straight into the INI keys that the form reads, so the bulk-mail screen
    ''' finds them without the settings form being opened.
    ''' </summary>
    Private Sub PbAyarlariKaydet()
        Ayarlar.WriteValue("mail", "gonderenad", "Deniz Bilişim")
        Ayarlar.WriteValue("mail", "mailadres", "bulten@deniz.com")
        Ayarlar.WriteValue("mail", "smtpsunucu", "127.0.0.1")
        Ayarlar.WriteValue("mail", "kullanici", "bulten")
        Ayarlar.WriteValue("mail", "sifre", "gizli")
        Ayarlar.WriteValue("mail", "ssl", "False")
        Ayarlar.WriteValue("mail", "spa", "True")
        Ayarlar.WriteValue("mail", "smtpport", LcSunucu.Configuration.Port.ToString())
    End Sub

    <Fact>
    Public Sub TopluMail_IsaretliAdreslereHtmlGider_HataliAdresListelenmez()
        PbAyarlariKaydet()
        ' Row 1 is the header. The test expects column B to be picked from the header text and the
        ' malformed address on Zeynep's row to be left out, which leaves two listed addresses.
        Dim LcForm = SeritTikla(Of FrmMailTopluMailGonder)(ExcelAc("AD,E-MAIL ADRESİ", "Ayşe,ayse@ornek.com", "Zeynep,zeynep(at)ornek", "Ali,ali@ornek.net"), "eMAIL Gönder")
        Assert.Equal("B", LcForm.txtMailCell.Text)
        Assert.Equal({"ayse@ornek.com", "ali@ornek.net"}, LcForm.ListSecili.Items.Cast(Of ListViewItem)().Select(Function(s) s.SubItems(1).Text).ToArray())

        LcForm.txtKonu.Text = "Kampanya"
        LcForm.txtIcerik.Text = "<p>Merhaba, <b>yeni</b> ürünler</p>"
        Using LcKutu As New MesajKutusu()
            LcForm.CmdMailGonder.PerformClick()
            ' 2 sent and 0 failed: the malformed address was never listed, so it counts in neither
            ' total.
            Assert.Equal({"2 adet mail gönderildi, 0 adet mail gönderilemedi."}, LcKutu.Mesajlar)
        End Using
        ' The addresses are sorted because the order in which the mails arrive is not asserted.
        Assert.Equal({"ali@ornek.net", "ayse@ornek.com"}, LcSunucu.ReceivedEmail.Select(Function(m) m.ToAddresses.Single().Address).OrderBy(Function(a) a).ToArray())
        ' The raw message is parsed with MimeKit to check the sender's display name, the subject
        ' and the HTML body as they were sent.
        Dim LcMail = MimeKit.MimeMessage.Load(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(LcSunucu.ReceivedEmail(0).Data)))
        Assert.Equal("Deniz Bilişim", LcMail.From.Mailboxes.Single().Name)
        Assert.Equal("bulten@deniz.com", LcMail.From.Mailboxes.Single().Address)
        Assert.Equal("Kampanya", LcMail.Subject)
        Assert.Equal("<p>Merhaba, <b>yeni</b> ürünler</p>", LcMail.HtmlBody)
    End Sub

    <Fact>
    Public Sub TopluMail_AyarYokKonuIcerikVeSecimBos_MesajlaDurur_HarfleSecilenSutunListelenir()
        Dim LcForm = SeritTikla(Of FrmMailTopluMailGonder)(ExcelAc("AD,ADRES", "Ayşe,ayse@ornek.com"), "eMAIL Gönder")
        ' Nothing is listed for the header ADRES until column B is named by letter and the
        ' analysis runs, after which the single row is listed and checked.
        Assert.Equal(0, LcForm.ListSecili.Items.Count)
        LcForm.txtMailCell.Text = "B"
        LcForm.cmdVeriAnalizi.PerformClick()
        Assert.Equal(1, LcForm.ListSecili.CheckedItems.Count)

        ' The four clicks fix the order of the checks: subject, content, saved settings (written
        ' only before the last click) and, once the row is unchecked, selection.
        Using LcKutu As New MesajKutusu()
            LcForm.CmdMailGonder.PerformClick()
            LcForm.txtKonu.Text = "Kampanya"
            LcForm.CmdMailGonder.PerformClick()
            LcForm.txtIcerik.Text = "<p>Merhaba</p>"
            LcForm.CmdMailGonder.PerformClick()
            LcForm.ListSecili.Items(0).Checked = False
            PbAyarlariKaydet()
            LcForm.CmdMailGonder.PerformClick()
            Assert.Equal({"Lütfen mailin konusunu giriniz.", "Lütfen mailin içeriğini giriniz veya bir tasarım seçiniz.",
                          "Mail ayarlarınız bulunamadı. Lütfen ""eMail Ayarları"" bölümünden mail sunucu bilgilerinizi giriniz.",
                          "Lütfen mail göndermek istediğiniz kişi seçimi yapınız."}, LcKutu.Mesajlar)
        End Using
        ' None of the four attempts reached the server.
        Assert.Equal(0, LcSunucu.ReceivedEmailCount)
    End Sub

End Class
