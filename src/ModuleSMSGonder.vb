' Each public request function builds one XML document with the account name and password as
' attributes. XMLPOST then posts it as UTF-8 and returns the raw reply text. Before posting, the
' default gateway base address can be swapped for the "sms" value in TheFile.ini. Caller text
' passes through xmlEncode, so quotes and angle brackets stay inside their attribute or element.
' Failures also come back through the return value: either the VB error number as text, or Nothing
' after a connection warning.
Imports System.Net
Imports System.Text

Module ModuleSMSGonder
    Public Function XMLPOST(ByVal PostAddress As String, ByVal xmlData As String) As String
        Dim reply As Byte()
        'https://smsgw.mutlucell.com/smsgw-ws/sndblkex
        On Error GoTo HataVar
        ' All five request functions pass addresses that start with this base, so one INI entry
        ' redirects them all.
        PostAddress = FcSunucuAyari(PostAddress, "https://smsgw.mutlucell.com/smsgw-ws/", "sms")
        Dim myWebClient As New WebClient()
        Dim myXML As Byte() = Encoding.UTF8.GetBytes(xmlData)
        ' UploadData throws WebException on an HTTP error status or when there is no connection,
        ' and On Error then jumps to HataVar.
        reply = myWebClient.UploadData(PostAddress, "POST", myXML)
        ' Returning here keeps a successful post from falling through into the HataVar block.
        Return Encoding.UTF8.GetString(reply)
HataVar:
        ' When the post got no answer at all (no connection), the user is told to check the
        ' connection, and the function returns Nothing because no result was assigned.
        If TypeOf Err.GetException() Is WebException AndAlso CType(Err.GetException(), WebException).Response Is Nothing Then
            MsgBox("Lütfen internet bağlantınızı kontrol ediniz.", MsgBoxStyle.Information, "Uyarı")
            Exit Function
        End If
        ' Any other failure, such as an HTTP error status that has a response, returns the VB
        ' error number as text in place of a gateway reply.
        XMLPOST = Err.Number.ToString
    End Function

    Public Function FcMesajKarakterDuzelt(ByVal LcMesaj As String) As String
        FcMesajKarakterDuzelt = LcMesaj
        ' Turkish letters are folded to ASCII one by one. Dotless ı becomes i and dotted İ becomes
        ' I, so "Işık" gives "Isik".
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("Ü", "U")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("ü", "u")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("Ö", "O")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("ö", "o")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("İ", "I")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("ı", "i")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("Ş", "S")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("ş", "s")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("Ğ", "G")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("ğ", "g")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("Ç", "C")
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("ç", "c")
        ' Apostrophes become spaces, so "Ali'nin" goes out as "Ali nin".
        FcMesajKarakterDuzelt = FcMesajKarakterDuzelt.Replace("'", " ")
    End Function

    ''' <summary>
    ''' LcTarih, LcBitisTarih and LcCepTel are inserted as given. The caller must format them for
    ''' the gateway, and they must contain no quote or angle bracket.
    ''' </summary>
    Public Function SMSIleriTarih(ByVal LcKullanici As String, ByVal LcSifre As String, ByVal LcMesaj As String, ByVal LcCepTel As String, ByVal LcTarih As String, ByVal LcOrjinator As String, ByVal LcBitisTarih As String) As String
        ' This runs before xmlEncode, so an apostrophe reaches the message as a space rather than
        ' &apos;.
        LcMesaj = FcMesajKarakterDuzelt(LcMesaj)
        Dim LcXMLDetay As String
        ' The message, user, password and originator are escaped; dates and numbers go as they are.
        LcXMLDetay = "<?xml version='1.0' encoding='UTF-8'?><smspack ka='" & xmlEncode(LcKullanici) & "' pwd='" & xmlEncode(LcSifre) & "' org='" & xmlEncode(LcOrjinator) & "' tarih='" & LcTarih & "' bitis='" & LcBitisTarih & "'><mesaj><metin>" & xmlEncode(LcMesaj) & "</metin><nums>" & LcCepTel & "</nums></mesaj></smspack>"
        ' The reply is handed back unparsed.
        Return XMLPOST("https://smsgw.mutlucell.com/smsgw-ws/sndblkex", LcXMLDetay) '(xml icindeki kullanıcı bilgileri)
    End Function

    Public Function KonturSayisi(ByVal LcKullanici As String, LcSifre As String) As String
        Dim LcXMLDetay As String
        ' Only the escaped name and password are sent, in a self-closing element.
        LcXMLDetay = "<?xml version='1.0' encoding='UTF-8'?><smskredi ka='" & xmlEncode(LcKullanici) & "' pwd='" & xmlEncode(LcSifre) & "' />"
        KonturSayisi = XMLPOST("https://smsgw.mutlucell.com/smsgw-ws/gtcrdtex", LcXMLDetay) '(xml icindeki kullanıcı bilgileri)
    End Function

    Public Function Orjinatorler(ByVal LcKullanici As String, LcSifre As String) As String
        Dim LcXMLDetay As String
        LcXMLDetay = "<?xml version='1.0' encoding='UTF-8'?><smsorig ka='" & xmlEncode(LcKullanici) & "' pwd='" & xmlEncode(LcSifre) & "' />"
        ' This has the same shape as KonturSayisi, with a different root element and endpoint.
        Orjinatorler = XMLPOST("https://smsgw.mutlucell.com/smsgw-ws/gtorgex", LcXMLDetay)
    End Function

    Public Function SmsDurumRaporu(ByVal LcKullanici As String, LcSifre As String, LcBasTarih As String, LcBitTarih As String) As String
        Dim LcXMLDetay As String
        ' Both dates go in unescaped, as in SMSIleriTarih.
        LcXMLDetay = "<?xml version='1.0' encoding='UTF-8'?><gonrapor ka='" & xmlEncode(LcKullanici) & "' pwd='" & xmlEncode(LcSifre) & "' tarih='" & LcBasTarih & "' bitis='" & LcBitTarih & "' />"
        SmsDurumRaporu = XMLPOST("https://smsgw.mutlucell.com/smsgw-ws/gtsummaryex", LcXMLDetay)
    End Function

    Public Function SmsPaketDurumRapor(ByVal LcKullanici As String, LcSifre As String, LcPaketId As String) As String
        Dim LcXMLDetay As String
        ' LcPaketId goes in unescaped, so an id that contains a quote would end the attribute
        ' early.
        LcXMLDetay = "<?xml version='1.0' encoding='UTF-8'?><smsrapor ka='" & xmlEncode(LcKullanici) & "' pwd='" & xmlEncode(LcSifre) & "' id='" & LcPaketId & "' />"
        SmsPaketDurumRapor = XMLPOST("https://smsgw.mutlucell.com/smsgw-ws/gtblkrprtex", LcXMLDetay)
    End Function

    Public Function xmlEncode(ByVal s As String) As String
        ' The & must be replaced first. If it were replaced later, the "&lt;" made below would
        ' turn into "&amp;lt;".
        s = s.Replace("&", "&amp;")
        s = s.Replace("<", "&lt;")
        s = s.Replace(">", "&gt;")
        s = s.Replace("'", "&apos;")
        s = s.Replace("""", "&quot;")
        xmlEncode = s
    End Function
End Module
