Imports System.IO
Imports ExcelMesajSistemi

''' <summary>The add-in's gateway calls against the gateway stand-in, which the settings point at.</summary>
Public Class SmsGecidiTestleri
    Inherits EklentiTesti

    Public Sub New()
        ' xUnit builds a new instance for each test, so each test starts with its own gateway at
        ' $10.0.
        GecitBaslat()
    End Sub

    <Fact>
    Public Sub Gonderim_KrediyiDusurur_RaporaVePaketDetayinaGirer()
        ' Originators come back tab-separated with a trailing tab.
        Assert.Equal("DENIZ BILISIM" & vbTab & "DENIZ" & vbTab, Orjinatorler("deniz", "12345"))
        Assert.Equal("$10.0", KonturSayisi("deniz", "12345"))

        Dim LcTarih As String = FcDateTime(Now)
        ' 170 characters count as two messages for each of three numbers.
        SMSIleriTarih("deniz", "12345", New String("a"c, 170), "05321112233,5554445566,12345,", LcTarih, "DENIZ", FcDateTime(Now.AddDays(1)))

        ' The balance drops by 4 rather than 6, and the report's last field is "2.0".
        Assert.Equal("$6.0", KonturSayisi("deniz", "12345"))
        Dim LcRapor As String() = SmsDurumRaporu("deniz", "12345", FcDateTime(Now.AddHours(-1)), FcDateTime(Now.AddHours(1))).Split(CChar(vbLf))
        Assert.Equal({"1", LcTarih.Substring(0, 16), "3", "DENIZ", "6", "3", "2", "1", "0", "0", "0", "2.0"}, LcRapor(0).Split(CChar(vbTab)))
        ' The short number gets 6 and the others 3.
        Assert.Equal({"05321112233 3", "5554445566 3", "12345 6", ""}, SmsPaketDurumRapor("deniz", "12345", "1").Split(CChar(vbLf)))
    End Sub

    <Fact>
    Public Sub YanlisSifre_23_IleriTarihliPaketBekler_KrediYetmezseGonderilmez()
        Assert.Equal("23", KonturSayisi("deniz", "yanlis"))
        ' A password containing a quote and an ampersand is answered like any wrong one.
        Assert.Equal("23", KonturSayisi("deniz", "yan'lis&"))
        Assert.Equal("23", SmsDurumRaporu("kimse", "12345", FcDateTime(Now), FcDateTime(Now)))

        SMSIleriTarih("deniz", "12345", "Yarın görüşelim", "5321112233", FcDateTime(Now.AddDays(2)), "DENIZ", FcDateTime(Now.AddDays(3)))
        ' Ten recipients need ten credits but nine remain after the scheduled send, so this
        ' package is not sent.
        SMSIleriTarih("deniz", "12345", "Herkese", String.Join(",", Enumerable.Repeat("5321112233", 10)), FcDateTime(Now), "DENIZ", FcDateTime(Now.AddDays(1)))
        Assert.Equal("$9.0", KonturSayisi("deniz", "12345"))
        Dim LcRapor As String = SmsDurumRaporu("deniz", "12345", FcDateTime(Now), FcDateTime(Now.AddDays(3)))
        ' The check skips the first two fields and the fourth, comparing only the counts.
        Assert.Equal({"2", "1", "1", "0", "0", "0", "1", "0", "0.0"}, LcRapor.TrimEnd(CChar(vbLf)).Split(CChar(vbTab)).Skip(2).Where(Function(a, i) i <> 1).ToArray())
        ' Only the scheduled package appears in package 1's detail.
        Assert.Equal("5321112233 4" & vbLf, SmsPaketDurumRapor("deniz", "12345", "1"))
    End Sub

    <Fact>
    Public Sub BaglantiYoksa_BaglantiUyarisi_SonucYok()
        Ayarlar.WriteValue("sunucu", "sms", "http://127.0.0.1:" & BosPort().ToString() & "/smsgw-ws/")
        Using LcKutu As New MesajKutusu()
            ' An unreachable gateway gives Nothing and exactly one connection warning.
            Assert.Null(KonturSayisi("deniz", "12345"))
            Assert.Equal({"Lütfen internet bağlantınızı kontrol ediniz."}, LcKutu.Mesajlar)
        End Using
    End Sub

End Class
