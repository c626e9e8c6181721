' Stand-in for the maker's SQL Server (not to be had here, and no served package speaks TDS): a
' small TDS 7.4 server on 127.0.0.1 that SqlClient can log in to without TLS and query.
'   PRELOGIN  -> encryption not supported
'   LOGIN7    -> ENVCHANGE (database, collation, packet size), LOGINACK, DONE; any login is taken
'   SQL batch and RPC (sp_executesql) -> for a query on TblHtmlPage, the file named by @HtmlKod in
'               its templates folder as one row (HtmlKod, HtmlTemp as nvarchar(max)), or no row;
'               any other query (the licence tables among them) gets no rows.
' It prints each query and how many rows it answered.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class TdsSunucu
    Private Const PaketBoyu As Integer = 4096
    Private Shared ReadOnly Harmanlama As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly LcDinleyici As TcpListener
    Private ReadOnly LcSablonlar As String

    Public Sub New(ByVal port As Integer, ByVal sablonKlasoru As String)
        LcSablonlar = sablonKlasoru
        LcDinleyici = New TcpListener(IPAddress.Loopback, port)
        LcDinleyici.Start()
        Dim LcIs As New Thread(AddressOf PbDinle) With {.IsBackground = True}
        LcIs.Start()
    End Sub

    Public Sub Durdur()
        LcDinleyici.Stop()
    End Sub

    Private Sub PbDinle()
        Try
            Do
                Dim LcIstemci As TcpClient = LcDinleyici.AcceptTcpClient()
                Dim LcIs As New Thread(Sub() PbBaglanti(LcIstemci)) With {.IsBackground = True}
                LcIs.Start()
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        End Try
    End Sub

    Private Sub PbBaglanti(ByVal istemci As TcpClient)
        Using istemci
            Dim LcAkis As NetworkStream = istemci.GetStream()
            Try
                Do
                    Dim LcTur As Byte
                    Dim LcIstek As Byte() = FcMesajOku(LcAkis, LcTur)
                    If LcIstek Is Nothing Then Exit Do
                    Select Case LcTur
                        Case &H12
                            PbMesajYaz(LcAkis, FcOnGiris())
                        Case &H10
                            PbMesajYaz(LcAkis, FcGiris(LcIstek))
                        Case &H1
                            Dim LcBas As Integer = BitConverter.ToInt32(LcIstek, 0)
                            PbMesajYaz(LcAkis, FcSorgu(Encoding.Unicode.GetString(LcIstek, LcBas, LcIstek.Length - LcBas), New Dictionary(Of String, String), False))
                        Case &H3
                            PbMesajYaz(LcAkis, FcRpc(LcIstek))
                        Case &H6
                            PbMesajYaz(LcAkis, FcBitti(&HFD, &H20, 0))
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>One message: the packets up to the one marked last, without their headers.</summary>
    Private Shared Function FcMesajOku(ByVal akis As Stream, ByRef tur As Byte) As Byte()
        Dim LcMesaj As New MemoryStream
        Do
            Dim LcBaslik As Byte() = FcOku(akis, 8)
            If LcBaslik Is Nothing Then Return Nothing
            tur = LcBaslik(0)
            Dim LcVeri As Byte() = FcOku(akis, (CInt(LcBaslik(2)) << 8 Or LcBaslik(3)) - 8)
            If LcVeri Is Nothing Then Return Nothing
            LcMesaj.Write(LcVeri, 0, LcVeri.Length)
            If (LcBaslik(1) And 1) = 1 Then Return LcMesaj.ToArray()
        Loop
    End Function

    Private Shared Function FcOku(ByVal akis As Stream, ByVal adet As Integer) As Byte()
        Dim LcTampon(adet - 1) As Byte
        Dim LcOkunan As Integer = 0
        While LcOkunan < adet
            Dim LcParca As Integer = akis.Read(LcTampon, LcOkunan, adet - LcOkunan)
            If LcParca = 0 Then Return Nothing
            LcOkunan += LcParca
        End While
        Return LcTampon
    End Function

    ''' <summary>Sends a tabular result in packets of at most PaketBoyu bytes.</summary>
    Private Shared Sub PbMesajYaz(ByVal akis As Stream, ByVal veri As Byte())
        Dim LcKonum As Integer = 0
        Dim LcNo As Byte = 1
        Do
            Dim LcAdet As Integer = Math.Min(PaketBoyu - 8, veri.Length - LcKonum)
            Dim LcSon As Boolean = LcKonum + LcAdet = veri.Length
            Dim LcBoy As Integer = LcAdet + 8
            Dim LcBaslik As Byte() = {&H4, If(LcSon, CByte(1), CByte(0)), CByte(LcBoy >> 8), CByte(LcBoy And &HFF), 0, 0, LcNo, 0}
            akis.Write(LcBaslik, 0, 8)
            akis.Write(veri, LcKonum, LcAdet)
            LcKonum += LcAdet
            LcNo = CByte((LcNo + 1) And &HFF)
            If LcSon Then Exit Do
        Loop
    End Sub

    ''' <summary>PRELOGIN answer: version, encryption not supported, no instance, no thread id, no MARS.</summary>
    Private Shared Function FcOnGiris() As Byte()
        Dim LcSecenekler As Byte()() = {New Byte() {11, 0, 12, 56, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim LcYazici As New BinaryWriter(New MemoryStream)
        Dim LcKonum As Integer = LcSecenekler.Length * 5 + 1
        For i As Integer = 0 To LcSecenekler.Length - 1
            LcYazici.Write(CByte(i))
            LcYazici.Write(New Byte() {CByte(LcKonum >> 8), CByte(LcKonum And &HFF), 0, CByte(LcSecenekler(i).Length)})
            LcKonum += LcSecenekler(i).Length
        Next
        LcYazici.Write(CByte(&HFF))
        For Each LcSecenek As Byte() In LcSecenekler
            LcYazici.Write(LcSecenek)
        Next
        Return CType(LcYazici.BaseStream, MemoryStream).ToArray()
    End Function

    ''' <summary>LOGIN7 answer for the database it names.</summary>
    Private Shared Function FcGiris(ByVal istek As Byte()) As Byte()
        Dim LcVeritabani As String = Encoding.Unicode.GetString(istek, BitConverter.ToUInt16(istek, 68), BitConverter.ToUInt16(istek, 70) * 2)
        Console.WriteLine("login, database " & LcVeritabani)
        Dim LcYazici As New BinaryWriter(New MemoryStream)
        PbOrtam(LcYazici, 1, FcKisaMetin(LcVeritabani), FcKisaMetin("master"))
        ' The same fixed collation bytes are reported at login and again for both columns,
        ' whatever database the client names.
        PbOrtam(LcYazici, 7, {CByte(Harmanlama.Length)}.Concat(Harmanlama).ToArray(), {0})
        PbOrtam(LcYazici, 4, FcKisaMetin(PaketBoyu.ToString()), FcKisaMetin(PaketBoyu.ToString()))
        Dim LcAd As Byte() = FcKisaMetin("Microsoft SQL Server")
        LcYazici.Write(CByte(&HAD))
        LcYazici.Write(CUShort(1 + 4 + LcAd.Length + 4))
        LcYazici.Write(New Byte() {1, &H74, 0, 0, 4})
        LcYazici.Write(LcAd)
        LcYazici.Write(New Byte() {11, 0, 12, 56})
        LcYazici.Write(FcBitti(&HFD, 0, 0))
        Return CType(LcYazici.BaseStream, MemoryStream).ToArray()
    End Function

    Private Shared Sub PbOrtam(ByVal yazici As BinaryWriter, ByVal tur As Byte, ByVal yeni As Byte(), ByVal eski As Byte())
        yazici.Write(CByte(&HE3))
        yazici.Write(CUShort(1 + yeni.Length + eski.Length))
        yazici.Write(tur)
        yazici.Write(yeni)
        yazici.Write(eski)
    End Sub

    Private Shared Function FcKisaMetin(ByVal metin As String) As Byte()
        Return {CByte(metin.Length)}.Concat(Encoding.Unicode.GetBytes(metin)).ToArray()
    End Function

    Private Shared Function FcBitti(ByVal belirtec As Byte, ByVal durum As UShort, ByVal satir As Long) As Byte()
        Dim LcYazici As New BinaryWriter(New MemoryStream)
        LcYazici.Write(belirtec)
        LcYazici.Write(durum)
        LcYazici.Write(CUShort(&HC1))
        LcYazici.Write(satir)
        Return CType(LcYazici.BaseStream, MemoryStream).ToArray()
    End Function

    ''' <summary>An RPC request: sp_executesql's statement, then its named parameters.</summary>
    Private Function FcRpc(ByVal istek As Byte()) As Byte()
        Dim LcKonum As Integer = BitConverter.ToInt32(istek, 0)
        Dim LcAdBoyu As Integer = BitConverter.ToUInt16(istek, LcKonum)
        LcKonum += 2 + If(LcAdBoyu = &HFFFF, 2, LcAdBoyu * 2) + 2
        Dim LcDegerler As New List(Of KeyValuePair(Of String, String))
        While LcKonum < istek.Length
            Dim LcAd As String = Encoding.Unicode.GetString(istek, LcKonum + 1, istek(LcKonum) * 2)
            LcKonum += 1 + istek(LcKonum) * 2 + 1
            LcDegerler.Add(New KeyValuePair(Of String, String)(LcAd, FcParametre(istek, LcKonum)))
        End While
        Dim LcParametreler As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each LcDeger In LcDegerler.Skip(2)
            LcParametreler(LcDeger.Key) = LcDeger.Value
        Next
        Return FcSorgu(If(LcDegerler.Count > 0, LcDegerler(0).Value, ""), LcParametreler, True)
    End Function

    ''' <summary>Reads one parameter's value: the character types that the add-in's queries send.</summary>
    Private Shared Function FcParametre(ByVal istek As Byte(), ByRef konum As Integer) As String
        Dim LcTur As Byte = istek(konum)
        konum += 1
        Select Case LcTur
            Case &HE7, &HA7, &HEF, &HAF
                Dim LcUnicode As Boolean = LcTur = &HE7 OrElse LcTur = &HEF
                Dim LcEnBoy As Integer = BitConverter.ToUInt16(istek, konum)
                konum += 2 + 5
                Dim LcBaytlar As New MemoryStream
                If LcEnBoy = &HFFFF Then
                    If BitConverter.ToUInt64(istek, konum) = ULong.MaxValue Then
                        konum += 8
                        Return Nothing
                    End If
                    konum += 8
                    Do
                        Dim LcParca As Integer = BitConverter.ToInt32(istek, konum)
                        konum += 4
                        If LcParca = 0 Then Exit Do
                        LcBaytlar.Write(istek, konum, LcParca)
                        konum += LcParca
                    Loop
                Else
                    Dim LcBoy As Integer = BitConverter.ToUInt16(istek, konum)
                    konum += 2
                    If LcBoy = &HFFFF Then Return Nothing
                    LcBaytlar.Write(istek, konum, LcBoy)
                    konum += LcBoy
                End If
                Return If(LcUnicode, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(LcBaytlar.ToArray())
        End Select
        Throw New NotSupportedException("parametre türü " & LcTur.ToString("X2"))
    End Function

    ''' <summary>The answer to a query; for RPC it ends as a procedure does.</summary>
    Private Function FcSorgu(ByVal sql As String, ByVal parametreler As Dictionary(Of String, String), ByVal rpc As Boolean) As Byte()
        Dim LcYazici As New BinaryWriter(New MemoryStream)
        Dim LcSatir As Integer = 0
        Dim LcKod As String = Nothing
        ' The statement is not parsed, unlike SQL Server: any text that contains TblHtmlPage, in
        ' any case, gets this two-column result, whatever columns, joins or WHERE clause it names,
        ' and the row comes from a file rather than from a table.
        If sql.IndexOf("TblHtmlPage", StringComparison.OrdinalIgnoreCase) >= 0 AndAlso parametreler.TryGetValue("@HtmlKod", LcKod) Then
            LcYazici.Write(New Byte() {&H81, 2, 0})
            For Each LcSutun As String In {"HtmlKod", "HtmlTemp"}
                LcYazici.Write(New Byte() {0, 0, 0, 0, 1, 0, &HE7, &HFF, &HFF})
                LcYazici.Write(Harmanlama)
                LcYazici.Write(FcKisaMetin(LcSutun))
            Next
            Dim LcDosya As String = Path.Combine(LcSablonlar, If(LcKod, ""))
            If LcKod IsNot Nothing AndAlso Path.GetFileName(LcKod) = LcKod AndAlso File.Exists(LcDosya) Then
                LcYazici.Write(CByte(&HD1))
                PbUzunMetin(LcYazici, LcKod)
                PbUzunMetin(LcYazici, File.ReadAllText(LcDosya, Encoding.UTF8))
                LcSatir = 1
            End If
        End If
        Console.WriteLine("query: " & sql & String.Concat(parametreler.Select(Function(p) " " & p.Key & "=" & p.Value)) & " -> " & LcSatir.ToString() & " row(s)")
        If rpc Then
            LcYazici.Write(FcBitti(&HFF, &H10, LcSatir))
            LcYazici.Write(New Byte() {&H79, 0, 0, 0, 0})
            LcYazici.Write(FcBitti(&HFE, 0, 0))
        Else
            LcYazici.Write(FcBitti(&HFD, &H10, LcSatir))
        End If
        Return CType(LcYazici.BaseStream, MemoryStream).ToArray()
    End Function

    ''' <summary>An nvarchar(max) value: its length, one chunk, and the terminator.</summary>
    Private Shared Sub PbUzunMetin(ByVal yazici As BinaryWriter, ByVal metin As String)
        Dim LcBaytlar As Byte() = Encoding.Unicode.GetBytes(metin)
        yazici.Write(CLng(LcBaytlar.Length))
        If LcBaytlar.Length > 0 Then
            yazici.Write(LcBaytlar.Length)
            yazici.Write(LcBaytlar)
        End If
        yazici.Write(0)
    End Sub
End Class
