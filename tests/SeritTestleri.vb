Imports ExcelMesajSistemi

Public Class SeritTestleri
    Inherits EklentiTesti

    <Fact>
    Public Sub Eklenti_ExceldeBaslar_SeridinSekizDugmesi_MailAyarlariFormuAcar()
        Dim LcHost = ExcelAc("AD,MAIL", "Ali,ali@ornek.com")

        ' Each button is prefixed with its grandparent control's text, so the list reads
        ' group/button in ribbon order.
        Dim LcDugmeler = Dugmeler(LcHost).Select(Function(b) b.Parent.Parent.Text & "/" & b.Text).ToArray()
        Assert.Equal({"TOPLU SMS SİSTEMİ/SMS Gönder", "TOPLU SMS SİSTEMİ/Sms Satın Al", "TOPLU SMS SİSTEMİ/ Durum Raporu",
                      "MAİL İŞLEMLERİ/eMAIL Gönder", "MAİL İŞLEMLERİ/eMail Tasarımları", "MAİL İŞLEMLERİ/eMail Ayarları",
                      "BAŞVURU/Sms ve eMail Talep Formu", "TORRANO/Torviro Yazılım Evi"}, LcDugmeler)

        ' The "eMail Ayarları" button opens FrmTopluMail.
        Dim LcForm = SeritTikla(Of FrmTopluMail)(LcHost, "eMail Ayarları")
        Assert.True(LcForm.Visible)
    End Sub
End Class
