Imports ExcelMesajSistemi

''' <summary>The SMS screen, opened from the ribbon on a sheet of the stand-in Excel, against the gateway stand-in.</summary>
Public Class SmsEkraniTestleri
    Inherits EklentiTesti

    ''' <summary>
    ''' Metinler(n) on this gateway gives the texts it received for package n.
    ''' </summary>
    Private LcGecit As SmsGateway.Gecit

    ''' <summary>
    ''' A header row and three rows; the last row's phone, 12345, is not listed on opening, so two
    ''' recipients remain.
    ''' </summary>
    Private Shared ReadOnly LcSayfa As String() = {"ADI,SOYADI,CEP TELEFONU,FIRMA", "Ayşe,Yılmaz,0532 111 22 33,Deniz Ltd",
                                                    "Mehmet,Kaya,0555 444 55 66,Kaya Ticaret", "Ali,Çelik,12345,Çelik Yapı"}

    ''' <summary>The gateway with this credit, user and password saved (and the originator, where given), and the screen opened.</summary>
    Private Function EkranAc(Optional ByVal kredi As Integer = 10, Optional ByVal orjin As String = "DENIZ", Optional ByVal satirlar As String() = Nothing) As FrmSMSGonder
        ' The credit given here is what txtHesapAdet shows after opening.
        LcGecit = GecitBaslat(kredi)
        Ayarlar.WriteValue("sms", "kullanici", "deniz")
        Ayarlar.WriteValue("sms", "sifre", "12345")
        ' An empty orjin saves no originator, so a test can reach the missing-originator check.
        If orjin.Length > 0 Then Ayarlar.WriteValue("orjinator", "orjin", orjin)
        Return SeritTikla(Of FrmSMSGonder)(ExcelAc(If(satirlar, LcSayfa)), "SMS Gönder")
    End Function

    Private Shared Function Alicilar(ByVal form As FrmSMSGonder) As String()
        ' For each list row, the sub-item texts after the first are joined with "|" and " -" is
        ' added when unchecked, e.g. phone, full name, first custom field and four empty fields
        ' give "phone|name|custom||||".
        Return form.ListSecili.Items.Cast(Of ListViewItem)().Select(Function(s) String.Join("|", s.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(a) a.Text)) & If(s.Checked, "", " -")).ToArray()
    End Function

    <Fact>
    Public Sub Acilis_AyarGecitVeSayfadanDoldurulur()
        Dim LcForm = EkranAc()
        ' Opening fetches the credit and the originator list from the gateway and selects the
        ' saved originator.
        Assert.Equal("10", LcForm.txtHesapAdet.Text)
        Assert.Equal({"DENIZ BILISIM", "DENIZ"}, LcForm.txtCbOrjinator.Items.Cast(Of String)().ToArray())
        Assert.Equal("DENIZ", LcForm.txtCbOrjinator.Text)
        ' Columns are chosen from the headers: phone C, name A, surname B, first custom field D.
        Assert.Equal({"C", "A", "B", "D"}, {LcForm.txtCepCell.Text, LcForm.txtAdCell.Text, LcForm.txtSoyadCell.Text, LcForm.txtOzel1Cell.Text})
        ' Phones lose their spaces and name and surname share one field.
        Assert.Equal({"05321112233|Ayşe Yılmaz|Deniz Ltd||||", "05554445566|Mehmet Kaya|Kaya Ticaret||||"}, Alicilar(LcForm))
        Assert.Equal("2. Adet Kayıt Bulunmuştur.", LcForm.txtKayitSayisi.Text)
        ' The progress form used during listing is closed by the time the screen is returned.
        Assert.Empty(Application.OpenForms.OfType(Of FrmDataProgress)())
    End Sub

    <Fact>
    Public Sub VeriAnalizi_DegisenSutunlaYenidenListeler()
        Dim LcForm = EkranAc()
        ' With the name taken from D and the custom field from A, the second field becomes column
        ' D's text followed by the surname from B.
        LcForm.txtAdCell.Text = "D"
        LcForm.txtOzel1Cell.Text = "A"
        LcForm.cmdVeriAnalizi.PerformClick()
        Assert.Equal({"05321112233|Deniz Ltd Yılmaz|Ayşe||||", "05554445566|Kaya Ticaret Kaya|Mehmet||||"}, Alicilar(LcForm))
    End Sub

    <Fact>
    Public Sub Vazgec_ListelemeyiDurdurur()
        ' 400 data rows leave time for a cancel click; each phone is 05321 plus the row number
        ' padded to six digits.
        Dim LcSatirlar = {"ADI,CEP TELEFONU"}.Concat(Enumerable.Range(1, 400).Select(Function(i) "Kişi" & i.ToString() & ",05321" & i.ToString("000000"))).ToArray()
        Using LcZamanlayici As New Timer With {.Interval = 20}
            ' Clicks cancel on any open progress form; the null-conditional call does nothing on
            ' ticks when none is shown.
            AddHandler LcZamanlayici.Tick, Sub() Application.OpenForms.OfType(Of FrmDataProgress)().FirstOrDefault()?.cmdVazgec.PerformClick()
            LcZamanlayici.Start()
            Dim LcForm = EkranAc(satirlar:=LcSatirlar)
            ' Between 1 and 399 rows means listing began and then stopped early.
            Assert.InRange(LcForm.ListSecili.Items.Count, 1, 399)
        End Using
        Assert.Empty(Application.OpenForms.OfType(Of FrmDataProgress)())
    End Sub

    <Fact>
    Public Sub KullaniciKontrol_YanlisSifreyiUyarir_DogrusunuKaydeder()
        ' Unlike EkranAc, no user or password is saved.
        LcGecit = GecitBaslat()
        Dim LcHost = ExcelAc(LcSayfa)
        Dim LcForm As FrmSMSGonder
        Using LcKutu As New MesajKutusu()
            ' Opened inside the capture: opening with no saved user raises the first expected
            ' message, and the click with the wrong password raises the second.
            LcForm = SeritTikla(Of FrmSMSGonder)(LcHost, "SMS Gönder")
            LcForm.txtSMSKullanici.Text = "deniz"
            LcForm.txtSMSSifre.Text = "yanlis"
            LcForm.cmdKullaniciKontrol.PerformClick()
            Assert.Equal({"Lütfen sms kullanıcı adını giriniz.", "Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz."}, LcKutu.Mesajlar)
        End Using
        LcForm.txtSMSSifre.Text = "12345"
        LcForm.cmdKullaniciKontrol.PerformClick()
        Assert.Equal("10", LcForm.txtHesapAdet.Text)
        ' A correct login saves the password, but not as the typed text.
        Assert.NotEqual("12345", Ayarlar.ReadValue("sms", "sifre"))
        ' Changing the originator saves it at once.
        LcForm.txtCbOrjinator.SelectedIndex = 0
        Assert.Equal("DENIZ BILISIM", Ayarlar.ReadValue("orjinator", "orjin"))
        Assert.NotEqual("12345", Ayarlar.ReadValue("sms", "sifre"))
        ' A new screen reads the saved password back as typed text and fetches the credit again.
        Dim LcYeni = SeritTikla(Of FrmSMSGonder)(LcHost, "SMS Gönder")
        Assert.Equal({"12345", "10"}, {LcYeni.txtSMSSifre.Text, LcYeni.txtHesapAdet.Text})
    End Sub

    <Fact>
    Public Sub HazirMesajlar_AlanEkleme_Sayaclar()
        Dim LcForm = EkranAc()
        LcForm.cmdHazirMesaj.PerformClick()
        Assert.True(LcForm.HazirMesajListesi.Visible)
        Assert.Equal(New Drawing.Rectangle(654, 13, 362, 387), LcForm.HazirMesajListesi.Bounds)
        LcForm.ListHazirMesaj.Items(3).Focused = True
        ' Selecting item 3 copies its text into the message box.
        LcForm.ListHazirMesaj.Items(3).Selected = True
        Assert.Equal("Sayin {isim}, Yasaminizda güzel yillar, mutlu yarinlar sizinle olsun. MUTLU YILLAR!", LcForm.txtMesaj.Text)
        LcForm.cmdKapat.PerformClick()
        Assert.False(LcForm.HazirMesajListesi.Visible)

        LcForm.txtMesaj.Text = "Merhaba"
        ' Field index 2 yields "Merhaba {OzelAlan1} ", 20 characters: 7 + 1 + 11 + 1.
        LcForm.txtCbAlanEkle.SelectedIndex = 2
        Assert.Equal("Merhaba {OzelAlan1} ", LcForm.txtMesaj.Text)
        Assert.Equal("20. Adet Karakter", LcForm.txtKarakterSayisi.Text)
        Assert.Equal("1.Adet SMS", LcForm.txtKontorSayisi.Text)
        ' 161 characters count as two messages, so one message holds at most 160.
        LcForm.txtMesaj.Text = New String("x"c, 161)
        Assert.Equal("2.Adet SMS", LcForm.txtKontorSayisi.Text)
    End Sub

    <Fact>
    Public Sub Gonder_DuzMetinTekPaket_SonraTarihiyle_OnayHayirsaGitmez()
        Dim LcForm = EkranAc()
        LcForm.txtMesaj.Text = "Kampanya başladı"
        LcForm.txtSonra.Checked = True
        LcForm.txtMesajTarih.Value = Now.AddDays(2)
        LcForm.txtSonMesajTarih.Value = Now.AddDays(3)
        ' The queued answers are No for the first confirmation and Yes for the second.
        Using LcKutu As New MesajKutusu(DialogResult.No, DialogResult.Yes)
            LcForm.CmdSmsGonder.PerformClick()
            ' After No, nothing is sent and the credit is unchanged.
            Assert.Equal("$10.0", KonturSayisi("deniz", "12345"))
            LcForm.CmdSmsGonder.PerformClick()
            Dim LcOnay = "2 Adet seçili cep telefonu kaydı bulunmaktadır." & vbCrLf & "Mesajı Göndermek İstediğinize Emin misiniz?"
            Assert.Equal({LcOnay, LcOnay, "Mesajınızın Gönderim İşlemi Gerçekleştirilmiştir."}, LcKutu.Mesajlar)
        End Using
        ' After Yes, one credit per recipient: 10 − 2 = 8.
        Assert.Equal("$8.0", KonturSayisi("deniz", "12345"))
        ' Turkish letters in the text are replaced before sending.
        Assert.Equal({"Kampanya basladi", "Kampanya basladi"}, LcGecit.Metinler(1))
        Dim LcRapor = SmsDurumRaporu("deniz", "12345", FcDateTime(Now), FcDateTime(Now.AddDays(3))).Split(CChar(vbTab))
        ' The report starts with package 1, the scheduled time to the minute, 2 numbers and the
        ' originator.
        Assert.Equal({"1", Format(LcForm.txtMesajTarih.Value, "yyyy-MM-dd HH:mm"), "2", "DENIZ"}, LcRapor.Take(4))
        ' This scheduled package lists each number with 4, where the immediate tagged send below
        ' gives 3.
        Assert.Equal("05321112233 4" & vbLf & "05554445566 4" & vbLf, SmsPaketDurumRapor("deniz", "12345", "1"))
    End Sub

    <Fact>
    Public Sub Gonder_EtiketliMetin_HerNumarayaDoldurulmusMetin()
        Dim LcForm = EkranAc()
        ' Each tag is filled per recipient with name and surname, first custom field and phone.
        LcForm.txtMesaj.Text = "Sayın {isim}, {OzelAlan1} için {CepTelefon}"
        Using LcKutu As New MesajKutusu(DialogResult.Yes)
            LcForm.CmdSmsGonder.PerformClick()
        End Using
        ' The template's own letters are transliterated, but filled field values keep theirs.
        Assert.Equal({"Sayin Ayşe Yılmaz, Deniz Ltd icin 05321112233", "Sayin Mehmet Kaya, Kaya Ticaret icin 05554445566"}, LcGecit.Metinler(1))
        Assert.Equal("05321112233 3" & vbLf & "05554445566 3" & vbLf, SmsPaketDurumRapor("deniz", "12345", "1"))

        ' The third custom field set after an empty second: each field keeps its own place, an empty one gives "".
        LcForm.txtOzel3Cell.Text = "A"
        ' Re-analysing is needed before the new column is read.
        LcForm.cmdVeriAnalizi.PerformClick()
        LcForm.txtMesaj.Text = "{OzelAlan3}/{OzelAlan2}/{OzelAlan1}"
        Using LcKutu As New MesajKutusu(DialogResult.Yes)
            LcForm.CmdSmsGonder.PerformClick()
        End Using
        ' Each row gives custom field 3 from A, an empty field 2, and field 1 from D.
        Assert.Equal({"Ayşe//Deniz Ltd", "Mehmet//Kaya Ticaret"}, LcGecit.Metinler(2))
    End Sub

    <Fact>
    Public Sub Gonder_GecitReddederse_BasariDenmez()
        Dim LcForm = EkranAc()
        Using LcKutu As New MesajKutusu(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            ' 900-character texts, plain here and tagged below, are both refused by the gateway.
            LcForm.txtMesaj.Text = New String("a"c, 900)
            LcForm.CmdSmsGonder.PerformClick()
            LcForm.txtMesaj.Text = "{isim} " & New String("a"c, 900)
            LcForm.CmdSmsGonder.PerformClick()
            Dim LcHata = "Mesajınızın Gönderim İşlemi Gerçekleştirilemedi. Hata Kodu : 25"
            ' Odd positions are the error boxes after each confirmation.
            Assert.Equal({LcHata, LcHata}, LcKutu.Mesajlar.Where(Function(m, i) i Mod 2 = 1))
        End Using
        ' A refused send takes no credit.
        Assert.Equal("$10.0", KonturSayisi("deniz", "12345"))
    End Sub

    <Fact>
    Public Sub Gonder_BosMetinAliciYokOrjinatorYokKrediAz_MesajlaDurur()
        ' One credit and no saved originator let each guard below be hit in turn.
        Dim LcForm = EkranAc(kredi:=1, orjin:="")
        Using LcKutu As New MesajKutusu()
            LcForm.CmdSmsGonder.PerformClick()
            LcForm.txtMesaj.Text = "Merhaba"
            ' Column A holds names, so no phone qualifies and the recipient check stops the send.
            LcForm.txtCepCell.Text = "A"
            LcForm.cmdVeriAnalizi.PerformClick()
            LcForm.CmdSmsGonder.PerformClick()
            LcForm.txtCepCell.Text = "C"
            LcForm.cmdVeriAnalizi.PerformClick()
            ' With phones back, the missing originator stops the send.
            LcForm.CmdSmsGonder.PerformClick()
            LcForm.txtCbOrjinator.SelectedIndex = 1
            ' Two recipients need two credits, but only one is available.
            LcForm.CmdSmsGonder.PerformClick()
            Assert.Equal({"Lütfen göndermek istediğiniz mesajı giriniz.", "Lütfen mesaj göndermek istediğiniz müşteri seçimi yapınız.",
                          "Lütfen gönderim adını seçiniz.(Orjinatör)",
                          "2 Adet Kişiye gönderebileceğiniz kontör miktarınız bulunmamaktadır. Lütfen seçili kişi sayısını azaltınız veya Kontör satın alınız."}, LcKutu.Mesajlar)
        End Using
        Assert.Equal("$1.0", KonturSayisi("deniz", "12345"))
    End Sub

    <Fact>
    Public Sub KontorAlVeYardim_KendiPencereleriniAcar()
        Dim LcForm = EkranAc()
        ' The purchase form receives the user code and the credit already shown.
        LcForm.cmdKontorAl.PerformClick()
        Dim LcKontor = Application.OpenForms.OfType(Of FrmKonturAlim)().Single()
        Assert.Equal("deniz", LcKontor.LcKullaniciKod)
        Assert.Equal("10", LcKontor.txtHesapAdet.Text)
        LcForm.HelpToolStripButton.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of SmsYardim)())
    End Sub

    <Fact>
    Public Sub Kurallar_BasliklardanSutunlar_AtlananSatirlar_IkinciTelefon()
        Dim LcForm = EkranAc(satirlar:={"MÜŞTERİ LİSTESİ", "ADSOYAD,FİRMA,NOT,İŞ", "Ayşe Yılmaz,Deniz,FİRMA ziyareti,0505 111 22 33", "Mehmet Kaya,Kaya,,0532 444 55 66",
                                       "Ali Çelik,Çelik,,0212 555 66 77"})
        ' A title row comes first; the headers on row 2 give phone D, name A and custom field B.
        Assert.Equal({"D", "A", "B"}, {LcForm.txtCepCell.Text, LcForm.txtAdCell.Text, LcForm.txtOzel1Cell.Text})
        ' Numbers starting 0212 are listed too.
        Assert.Equal({"05051112233|Ayşe Yılmaz|Deniz||||", "05324445566|Mehmet Kaya|Kaya||||", "02125556677|Ali Çelik|Çelik||||"}, Alicilar(LcForm))

        ' With 3 in txtSatirCell the row-3 entry drops out, and D as the second phone column
        ' repeats each number, joined with ";".
        LcForm.txtSatirCell.Text = "3"
        LcForm.txtCepCell2.Text = "D"
        LcForm.cmdVeriAnalizi.PerformClick()
        Assert.Equal({"05324445566;05324445566|Mehmet Kaya|Kaya||||", "02125556677;02125556677|Ali Çelik|Çelik||||"}, Alicilar(LcForm))
        ' FcCepler lists every phone of every listed row, each followed by a comma.
        Assert.Equal("05324445566,05324445566,02125556677,02125556677,", LcForm.FcCepler())
    End Sub

End Class
