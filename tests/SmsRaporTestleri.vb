Imports ExcelMesajSistemi

''' <summary>Credit purchase, status report and application form against the gateway stand-in.</summary>
Public Class SmsRaporTestleri
    Inherits EklentiTesti

    ''' <summary>
    ''' Field initialisers run as each instance is built, so every test has its own gateway before
    ''' its body runs.
    ''' </summary>
    Private ReadOnly LcGecit As SmsGateway.Gecit = GecitBaslat()

    Private Sub PbKullaniciKaydet()
        ' Written straight to settings as typed text, unlike a login through the forms, which
        ' stores the password in another form.
        Ayarlar.WriteValue("sms", "kullanici", "deniz")
        Ayarlar.WriteValue("sms", "sifre", "12345")
    End Sub

    Private Shared Function Hucreler(ByVal host As ExcelHost.FrmExcel, ByVal sutunlar As String, ByVal satir As Integer) As String()
        ' Each character of sutunlar is a column letter: "ACFL" with row 1 reads the displayed
        ' text of A1, C1, F1 and L1.
        Return sutunlar.Select(Function(s) host.Uygulama.ActiveSheet.Range(s & satir.ToString()).Text).ToArray()
    End Function

    <Fact>
    Public Sub KonturAlim_KaydedilmisKullanicininKredisiniGosterir()
        PbKullaniciKaydet()
        Dim LcForm = SeritTikla(Of FrmKonturAlim)(ExcelAc("ADI"), "Sms Satın Al")
        ' With saved credentials both fields are filled and the credit is fetched on opening.
        Assert.Equal({"deniz", "12345", "10"}, {LcForm.txtSMSKullanici.Text, LcForm.txtSMSSifre.Text, LcForm.txtHesapAdet.Text})
    End Sub

    <Fact>
    Public Sub KonturAlim_KullaniciKontrol_BosYanlisVeDogruBilgi()
        Dim LcHost = ExcelAc("ADI")
        Dim LcForm = SeritTikla(Of FrmKonturAlim)(LcHost, "Sms Satın Al")
        Assert.Equal("", LcForm.txtHesapAdet.Text)
        Assert.False(LcForm.txtSMSSifre.Multiline)
        Using LcKutu As New MesajKutusu()
            LcForm.cmdKullaniciKontrol.PerformClick()
            LcForm.txtSMSKullanici.Text = "deniz"
            LcForm.txtSMSSifre.Text = "yanlis"
            LcForm.cmdKullaniciKontrol.PerformClick()
            ' Empty fields and a wrong password each give one message.
            Assert.Equal({"Lütfen kullanıcı ve şifre bilgilerini giriniz.", "Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz."}, LcKutu.Mesajlar)
        End Using
        ' A refused login saves no password.
        Assert.Equal("", Ayarlar.ReadValue("sms", "sifre"))
        LcForm.txtSMSSifre.Text = "12345"
        LcForm.cmdKullaniciKontrol.PerformClick()
        Assert.Equal("10", LcForm.txtHesapAdet.Text)
        ' A successful login saves the password, but not as typed; a new form reads it back as
        ' typed.
        Assert.NotEqual("12345", Ayarlar.ReadValue("sms", "sifre"))
        Assert.Equal("12345", SeritTikla(Of FrmKonturAlim)(LcHost, "Sms Satın Al").txtSMSSifre.Text)
    End Sub

    <Fact>
    Public Sub DurumRaporu_GirisGrubu_BosYanlisVeDogruBilgi()
        Dim LcHost = ExcelAc("ADI")
        ' The caption starts with a space, as on the ribbon.
        Dim LcForm = SeritTikla(Of FrmSmsDurumRapor)(LcHost, " Durum Raporu")
        Assert.False(LcForm.txtSMSSifre.Multiline)
        Assert.True(LcForm.GrupSMSKullanici.Visible)
        ' Reporting stays disabled until a login succeeds.
        Assert.False(LcForm.Button1.Enabled)
        Using LcKutu As New MesajKutusu()
            LcForm.cmdKullaniciKontrol.PerformClick()
            LcForm.txtSMSKullanici.Text = "deniz"
            LcForm.txtSMSSifre.Text = "yanlis"
            LcForm.cmdKullaniciKontrol.PerformClick()
            Assert.Equal({"Lütfen kullanıcı adı ve şifresini giriniz.", "Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz."}, LcKutu.Mesajlar)
        End Using
        LcForm.txtSMSSifre.Text = "12345"
        LcForm.cmdKullaniciKontrol.PerformClick()
        ' Success hides the login group, enables reporting, and saves the user and the password.
        Assert.False(LcForm.GrupSMSKullanici.Visible)
        Assert.True(LcForm.Button1.Enabled)
        Assert.Equal("deniz", Ayarlar.ReadValue("sms", "kullanici"))
        Assert.NotEqual("12345", Ayarlar.ReadValue("sms", "sifre"))
        Assert.Equal("12345", SeritTikla(Of FrmSmsDurumRapor)(LcHost, " Durum Raporu").txtSMSSifre.Text)
    End Sub

    <Fact>
    Public Sub DurumRaporu_ListeToplamlar_ExceleVePaketDetayiYeniSayfalara()
        PbKullaniciKaydet()
        ' One package sent an hour ago to two numbers, one scheduled two hours ahead under the
        ' other originator.
        SMSIleriTarih("deniz", "12345", "Merhaba", "5321112233,12345", FcDateTime(Now.AddHours(-1)), "DENIZ", FcDateTime(Now))
        SMSIleriTarih("deniz", "12345", "Yarın", "5554445566", FcDateTime(Now.AddHours(2)), "DENIZ BILISIM", FcDateTime(Now.AddHours(3)))
        Dim LcHost = ExcelAc("ADI")
        Dim LcForm = SeritTikla(Of FrmSmsDurumRapor)(LcHost, " Durum Raporu")
        ' The end date must pass the scheduled package for it to be listed.
        LcForm.KrBitTarih.Value = Now.AddHours(4)
        LcForm.Button1.PerformClick()
        ' Totals: 2 packages, 3 numbers, 1 succeeded, 1 failed, 1 waiting, 1 refunded.
        Assert.Equal({"2", "3", "1", "1", "0", "1", "0", "1"}, {LcForm.txtKayitSayisi.Text, LcForm.txtGonderimAdet.Text, LcForm.txtBasarili.Text, LcForm.txtBasarisiz.Text,
                      LcForm.txtZamanAsim.Text, LcForm.txtBekleyen.Text, LcForm.txtDiger.Text, LcForm.txtIade.Text})
        ' Sub-item 1 is left out; the rest give package, state, originator and counts.
        Assert.Equal({"1", "GÖNDERİLDİ", "DENIZ", "2", "2", "1", "1", "", "", "", "1.0"}, LcForm.ListSecili.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Where(Function(a, i) i <> 1).Select(Function(a) a.Text))
        Assert.Equal("BEKLEMEDE", LcForm.ListSecili.Items(1).SubItems(2).Text)

        Using LcKutu As New MesajKutusu(DialogResult.Yes)
            ' Export asks for confirmation and then adds one sheet.
            LcForm.cmdSmsExcel.PerformClick()
            Assert.Equal({"SMS Durum Bilgisini Excel'e Almak İstediğinize Eminmisiniz.", "Excel sayfasında kayıtlarınız oluşturulmuştur."}, LcKutu.Mesajlar)
        End Using
        Assert.Equal(2, LcHost.Uygulama.ActiveWorkbook.Sheets.Count)
        Assert.Equal({"PAKET ID", "DURUM", "ADET", "İADE"}, Hucreler(LcHost, "ACFL", 1))
        ' Package rows start on row 2, so the scheduled package sits on row 3.
        Assert.Equal({"2", "BEKLEMEDE", "1", ""}, Hucreler(LcHost, "ACFL", 3))
        ' The totals row sits on row 5, one empty row below the last package.
        Assert.Equal({"TOPLAM : ", "3", "1", "1"}, Hucreler(LcHost, "EFGL", 5))

        LcForm.ListSecili.Items(0).Selected = True
        Using LcKutu As New MesajKutusu()
            ' Details of the selected package go to another new sheet, one row per number with its
            ' state.
            LcForm.cmdSmsDetayExcel.PerformClick()
        End Using
        Assert.Equal(3, LcHost.Uygulama.ActiveWorkbook.Sheets.Count)
        Assert.Equal({"CEP TELEFONU", "GÖNDERİM DURUMU", "PAKET ID"}, Hucreler(LcHost, "ABC", 1))
        Assert.Equal({"5321112233", "BASARILI", "1"}, Hucreler(LcHost, "ABC", 2))
        Assert.Equal({"12345", "BASARISIZ", "1"}, Hucreler(LcHost, "ABC", 3))

        ' No answer from the gateway: no sheet and no success message.
        Ayarlar.WriteValue("sunucu", "sms", "http://127.0.0.1:" & BosPort().ToString() & "/smsgw-ws/")
        Using LcKutu As New MesajKutusu()
            LcForm.cmdSmsDetayExcel.PerformClick()
            Assert.Equal({"Lütfen internet bağlantınızı kontrol ediniz."}, LcKutu.Mesajlar)
        End Using
        ' A failed request adds no sheet.
        Assert.Equal(3, LcHost.Uygulama.ActiveWorkbook.Sheets.Count)
    End Sub

    <Fact>
    Public Sub DurumRaporu_BosListeVeSeciliPaketYok_MesajlaDurur()
        PbKullaniciKaydet()
        Dim LcHost = ExcelAc("ADI")
        Dim LcForm = SeritTikla(Of FrmSmsDurumRapor)(LcHost, " Durum Raporu")
        Using LcKutu As New MesajKutusu()
            ' A wrong password on the report button stops with the login error.
            LcForm.txtSMSSifre.Text = "yanlis"
            LcForm.Button1.PerformClick()
            LcForm.txtSMSSifre.Text = "12345"
            ' Exporting an empty list and asking for details before any report each stop with a
            ' message.
            LcForm.cmdSmsExcel.PerformClick()
            LcForm.cmdSmsDetayExcel.PerformClick()
            SMSIleriTarih("deniz", "12345", "Merhaba", "5321112233", FcDateTime(Now), "DENIZ", FcDateTime(Now))
            LcForm.KrBitTarih.Value = Now.AddHours(1)
            LcForm.Button1.PerformClick()
            ' After a report, details with no selected row also stop.
            LcForm.cmdSmsDetayExcel.PerformClick()
            Assert.Equal({"Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz.", "Excel'e aktarılacak SMS Durum Kaydı Bulunamadı.", "Lütfen ilk önce durum rapor bilgisini getirin.", "Lütfen bir paket seçimi yapınız"}, LcKutu.Mesajlar)
        End Using
        ' None of these attempts adds a sheet.
        Assert.Equal(1, LcHost.Uygulama.ActiveWorkbook.Sheets.Count)
    End Sub

    <Fact>
    Public Sub Basvuru_AdVeTelefonGerekir_DoluFormSmsGonderir()
        Dim LcForm = SeritTikla(Of FrmSMSBasvuru)(ExcelAc("ADI"), "Sms ve eMail Talep Formu")
        ' Kept so the working gateway address can be restored after the failure case.
        Dim LcGecitAdresi = Ayarlar.ReadValue("sunucu", "sms")
        Using LcKutu As New MesajKutusu()
            LcForm.cmdBasvuru.PerformClick()
            LcForm.txtAd.Text = "Ayşe Yılmaz"
            LcForm.cmdBasvuru.PerformClick()
            LcForm.txtcep.Text = "0532 111 22 33"
            LcForm.txtkurum.Text = "Deniz Ltd"
            Ayarlar.WriteValue("sunucu", "sms", "http://127.0.0.1:" & BosPort().ToString() & "/smsgw-ws/")
            ' An unreachable gateway gives a connection warning and a send-failure message, and
            ' the form stays open.
            LcForm.cmdBasvuru.PerformClick()
            Assert.True(LcForm.Visible)
            Ayarlar.WriteValue("sunucu", "sms", LcGecitAdresi)
            ' Success shows a confirmation and hides the form.
            LcForm.cmdBasvuru.PerformClick()
            Assert.Equal({"Lütfen adınızı giriniz.", "Lütfen Cep veya Telefon bilgilerinizi giriniz.", "Lütfen internet bağlantınızı kontrol ediniz.",
                          "Mesajınız gönderilemedi. Lütfen daha sonra tekrar deneyiniz.", "Mesajınız ulaşmıştır. En kısa sürede size dönüş sağlanacaktır."}, LcKutu.Mesajlar)
        End Using
        Assert.False(LcForm.Visible)
        ' The gateway receives the same transliterated text for two numbers in package 1.
        Assert.Equal({"SMS BASVURU : Ayse Yilmaz ,Deniz Ltd, 0532 111 22 33 , ,", "SMS BASVURU : Ayse Yilmaz ,Deniz Ltd, 0532 111 22 33 , ,"}, LcGecit.Metinler(1))
        ' The package belongs to the form's built-in account, not the saved user.
        Assert.Equal("5550000001 3" & vbLf & "5550000002 3" & vbLf, SmsPaketDurumRapor("YOUR_SMS_USERNAME", "YOUR_SMS_PASSWORD", "1"))
    End Sub

End Class
