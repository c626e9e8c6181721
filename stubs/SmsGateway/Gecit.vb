' Stand-in for the SMS provider's gateway (smsgw-ws), which can't be reached from here: it listens
' on 127.0.0.1, reads the XML that the add-in's callers build, and answers in the form they parse.
' Accounts come from a data file; credit and packages are kept in memory while it runs.
'   sndblkex    <smspack ka pwd org tarih [bitis]><mesaj><metin/><nums/></mesaj>...</smspack>
'               -> "$id#credit"; 21 unknown originator, 25 credit short, 20 unreadable XML
'   gtcrdtex    <smskredi ka pwd/>                -> "$credit.0"
'   gtorgex     <smsorig ka pwd/>                 -> each originator followed by a TAB
'   gtsummaryex <gonrapor ka pwd tarih bitis/>    -> one line a package, 12 TAB-separated fields
'   gtblkrprtex <smsrapor ka pwd id/>             -> one line a number: "number status"
' A wrong user or password answers "23" to every operation.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Public Class Gecit
    Private Class Hesap
        Public Sifre As String
        Public Kredi As Integer
        Public Orjinatorler As New List(Of String)
    End Class

    Private Class Paket
        Public Id As Integer
        Public Kullanici As String
        Public Tarih As Date
        Public Orjinator As String
        Public Kredi As Integer
        Public Iade As Integer
        Public ReadOnly Numaralar As New List(Of String)
        Public ReadOnly Gecersiz As New HashSet(Of String)
        Public ReadOnly Metinler As New List(Of String)
    End Class

    Private ReadOnly LcHesaplar As New Dictionary(Of String, Hesap)
    Private ReadOnly LcPaketler As New List(Of Paket)
    Private ReadOnly LcDinleyici As New HttpListener

    ''' <summary>Reads the accounts and answers on http://127.0.0.1:port/smsgw-ws/ until Durdur.</summary>
    Public Sub New(ByVal port As Integer, ByVal hesapDosyasi As String)
        For Each LcSatir As String In File.ReadAllLines(hesapDosyasi)
            If LcSatir.Trim().Length = 0 OrElse LcSatir.StartsWith("#") Then Continue For
            Dim LcAlan As String() = LcSatir.Split(";"c)
            Dim LcHesap As New Hesap With {.Sifre = LcAlan(1), .Kredi = Integer.Parse(LcAlan(2))}
            LcHesap.Orjinatorler.AddRange(LcAlan(3).Split(","c).Select(Function(o) o.Trim()).Where(Function(o) o.Length > 0))
            LcHesaplar(LcAlan(0)) = LcHesap
        Next
        LcDinleyici.Prefixes.Add("http://127.0.0.1:" & port.ToString() & "/smsgw-ws/")
        LcDinleyici.Start()
        LcDinleyici.BeginGetContext(AddressOf PbIstek, Nothing)
    End Sub

    ''' <summary>The texts of a package, one a number, as they were sent.</summary>
    Public Function Metinler(ByVal id As Integer) As String()
        SyncLock LcHesaplar
            Return LcPaketler.First(Function(p) p.Id = id).Metinler.ToArray()
        End SyncLock
    End Function

    Public Sub Durdur()
        LcDinleyici.Close()
    End Sub

    Private Sub PbIstek(ByVal sonuc As IAsyncResult)
        Dim LcBaglam As HttpListenerContext
        Try
            LcBaglam = LcDinleyici.EndGetContext(sonuc)
            LcDinleyici.BeginGetContext(AddressOf PbIstek, Nothing)
        Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
            Return
        End Try
        Dim LcIstek As String
        Using LcOkuyucu As New StreamReader(LcBaglam.Request.InputStream, Encoding.UTF8)
            LcIstek = LcOkuyucu.ReadToEnd()
        End Using
        Dim LcIslem As String = LcBaglam.Request.Url.Segments.Last()
        Dim LcCevap As String = Cevapla(LcIslem, LcIstek)
        Console.WriteLine(">> " & LcIslem & " " & LcIstek)
        Console.WriteLine("<< " & LcCevap.Replace(vbTab, "\t").Replace(vbLf, "\n"))
        Dim LcVeri As Byte() = Encoding.UTF8.GetBytes(LcCevap)
        LcBaglam.Response.ContentType = "text/plain; charset=utf-8"
        LcBaglam.Response.OutputStream.Write(LcVeri, 0, LcVeri.Length)
        LcBaglam.Response.Close()
    End Sub

    ''' <summary>The answer to one operation of the gateway.</summary>
    Public Function Cevapla(ByVal islem As String, ByVal xml As String) As String
        Dim LcKok As XElement
        Try
            LcKok = XDocument.Parse(xml).Root
        Catch ex As Xml.XmlException
            Return "20"
        End Try
        SyncLock LcHesaplar
            Dim LcKullanici As String = CStr(LcKok.Attribute("ka"))
            Dim LcHesap As Hesap = Nothing
            If LcKullanici Is Nothing OrElse Not LcHesaplar.TryGetValue(LcKullanici, LcHesap) OrElse LcHesap.Sifre <> CStr(LcKok.Attribute("pwd")) Then Return "23"
            Select Case islem
                Case "gtcrdtex"
                    Return "$" & LcHesap.Kredi.ToString() & ".0"
                Case "gtorgex"
                    Return String.Concat(LcHesap.Orjinatorler.Select(Function(o) o & vbTab))
                Case "sndblkex"
                    Return FcGonder(LcKullanici, LcHesap, LcKok)
                Case "gtsummaryex"
                    Dim LcBas As Date = FcTarih(CStr(LcKok.Attribute("tarih")))
                    Dim LcBit As Date = FcTarih(CStr(LcKok.Attribute("bitis")))
                    Return String.Concat(LcPaketler.Where(Function(p) p.Kullanici = LcKullanici AndAlso p.Tarih >= LcBas AndAlso p.Tarih <= LcBit).Select(AddressOf FcOzet))
                Case "gtblkrprtex"
                    Dim LcPaket As Paket = LcPaketler.FirstOrDefault(Function(p) p.Kullanici = LcKullanici AndAlso p.Id.ToString() = CStr(LcKok.Attribute("id")))
                    If LcPaket Is Nothing Then Return ""
                    Return String.Concat(LcPaket.Numaralar.Select(Function(n) n & " " & FcNumaraDurum(LcPaket, n).ToString() & vbLf))
            End Select
            Return "20"
        End SyncLock
    End Function

    ''' <summary>
    ''' Records a package: credit is charged per number and per started 160 characters; a number
    ''' that is not a mobile number fails at once and its credit is given back.
    ''' </summary>
    Private Function FcGonder(ByVal kullanici As String, ByVal hesap As Hesap, ByVal kok As XElement) As String
        Dim LcPaket As New Paket With {.Id = LcPaketler.Count + 1, .Kullanici = kullanici, .Orjinator = CStr(kok.Attribute("org")), .Tarih = FcTarih(CStr(kok.Attribute("tarih")))}
        If Not hesap.Orjinatorler.Contains(LcPaket.Orjinator) Then Return "21"
        For Each LcMesaj As XElement In kok.Elements("mesaj")
            Dim LcMetin As String = CStr(LcMesaj.Element("metin"))
            Dim LcParca As Integer = Math.Max(1, CInt(Math.Ceiling(LcMetin.Length / 160)))
            For Each LcNumara As String In CStr(LcMesaj.Element("nums")).Split(","c).Select(Function(n) n.Trim()).Where(Function(n) n.Length > 0)
                LcPaket.Numaralar.Add(LcNumara)
                LcPaket.Metinler.Add(LcMetin)
                LcPaket.Kredi += LcParca
                If Not FcCepNumarasi(LcNumara) Then
                    LcPaket.Gecersiz.Add(LcNumara)
                    LcPaket.Iade += LcParca
                End If
            Next
        Next
        If LcPaket.Numaralar.Count = 0 Then Return "20"
        If LcPaket.Kredi > hesap.Kredi Then Return "25"
        hesap.Kredi -= LcPaket.Kredi - LcPaket.Iade
        LcPaketler.Add(LcPaket)
        Return "$" & LcPaket.Id.ToString() & "#" & hesap.Kredi.ToString()
    End Function

    ''' <summary>A Turkish mobile number: 10 digits from 5, with 0 or 90 before it or not.</summary>
    Private Shared Function FcCepNumarasi(ByVal numara As String) As Boolean
        If Not numara.All(AddressOf Char.IsDigit) Then Return False
        If numara.Length = 12 AndAlso numara.StartsWith("90") Then numara = numara.Substring(2)
        If numara.Length = 11 AndAlso numara.StartsWith("0") Then numara = numara.Substring(1)
        Return numara.Length = 10 AndAlso numara.StartsWith("5")
    End Function

    ''' <summary>Per number: 6 failed, 4 waiting for the package's date, 3 delivered.</summary>
    Private Shared Function FcNumaraDurum(ByVal paket As Paket, ByVal numara As String) As Integer
        If paket.Gecersiz.Contains(numara) Then Return 6
        If paket.Tarih > Date.Now Then Return 4
        Return 3
    End Function

    ''' <summary>id, date, status (2 waiting, 3 sent), originator, credit, count, successful, failed, timed out, waiting, other, refund.</summary>
    Private Shared Function FcOzet(ByVal paket As Paket) As String
        Dim LcDurumlar As Integer() = paket.Numaralar.Select(Function(n) FcNumaraDurum(paket, n)).ToArray()
        Dim LcAlanlar As Object() = {paket.Id, paket.Tarih.ToString("yyyy-MM-dd HH:mm", CultureInfo.InvariantCulture), If(paket.Tarih > Date.Now, 2, 3), paket.Orjinator,
            paket.Kredi, LcDurumlar.Length, LcDurumlar.Count(Function(d) d = 3), LcDurumlar.Count(Function(d) d = 6), LcDurumlar.Count(Function(d) d = 5),
            LcDurumlar.Count(Function(d) d = 4), LcDurumlar.Count(Function(d) d < 3 Or d > 6), paket.Iade.ToString() & ".0"}
        Return String.Join(vbTab, LcAlanlar) & vbLf
    End Function

    Private Shared Function FcTarih(ByVal deger As String) As Date
        Dim LcTarih As Date
        If Date.TryParseExact(deger, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, LcTarih) Then Return LcTarih
        Return Date.Now
    End Function
End Class
