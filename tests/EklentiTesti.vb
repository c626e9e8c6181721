Imports System.IO
Imports System.Reflection

''' <summary>
''' Base of the tests: a settings folder of the test's own as UserProfile, the stand-in Excel host
''' on a sheet that the test writes, and the forms closed afterwards.
''' </summary>
Public MustInherit Class EklentiTesti
    Implements IDisposable

    Protected ReadOnly Klasor As String = Path.Combine(Path.GetTempPath(), "ems-test-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Klasor)
        Environment.SetEnvironmentVariable("UserProfile", Klasor)
    End Sub

    ''' <summary>What stops the servers the test started, run by Dispose.</summary>
    Protected ReadOnly Durdurulacaklar As New List(Of Action)

    Protected ReadOnly Property Ayarlar As New ExcelMesajSistemi.IniFile(Path.Combine(Klasor, "TheFile.ini"))

    ''' <summary>Starts the host with the add-in on a sheet of these CSV lines.</summary>
    Protected Function ExcelAc(ParamArray satirlar As String()) As ExcelHost.FrmExcel
        Dim LcCsv As String = Path.Combine(Klasor, "sayfa.csv")
        File.WriteAllLines(LcCsv, satirlar)
        Dim LcHost As New ExcelHost.FrmExcel(LcCsv, GetType(ExcelMesajSistemi.ThisAddIn).Assembly.Location)
        LcHost.Show()
        Application.DoEvents()
        Return LcHost
    End Function

    ''' <summary>Clicks the ribbon button with this label and gives back the form it opened.</summary>
    Protected Shared Function SeritTikla(Of T As Form)(ByVal host As Form, ByVal etiket As String) As T
        Dugmeler(host).Single(Function(b) b.Text = etiket).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Protected Shared Function Dugmeler(ByVal kap As Control) As IEnumerable(Of Button)
        Return kap.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is Button, {DirectCast(c, Button)}, Dugmeler(c)))
    End Function

    Protected Shared Function BosPort() As Integer
        Dim LcDinleyici As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        LcDinleyici.Start()
        BosPort = CType(LcDinleyici.LocalEndpoint, Net.IPEndPoint).Port
        LcDinleyici.Stop()
    End Function

    ''' <summary>Starts the SQL Server stand-in on a free port with these templates (name, HTML), and points the settings at it.</summary>
    Protected Function SqlBaslat(ParamArray sablonlar As String()) As SqlServer.TdsSunucu
        Dim LcKlasor As String = Path.Combine(Klasor, "sablonlar")
        Directory.CreateDirectory(LcKlasor)
        For i As Integer = 0 To sablonlar.Length - 1 Step 2
            File.WriteAllText(Path.Combine(LcKlasor, sablonlar(i)), sablonlar(i + 1))
        Next
        Dim LcPort As Integer = BosPort()
        Ayarlar.WriteValue("sunucu", "sql", "127.0.0.1," & LcPort.ToString())
        Dim LcSunucu As New SqlServer.TdsSunucu(LcPort, LcKlasor)
        Durdurulacaklar.Add(AddressOf LcSunucu.Durdur)
        Return LcSunucu
    End Function

    ''' <summary>Starts the gateway stand-in on a free port, with one account, and points the settings at it.</summary>
    Protected Function GecitBaslat(Optional ByVal kredi As Integer = 10) As SmsGateway.Gecit
        Dim LcPort As Integer = BosPort()
        Dim LcHesaplar As String = Path.Combine(Klasor, "hesaplar.txt")
        File.WriteAllLines(LcHesaplar, {"deniz;12345;" & kredi.ToString() & ";DENIZ BILISIM,DENIZ", "YOUR_SMS_USERNAME;YOUR_SMS_PASSWORD;10;ORNEK FIRMA"})
        Ayarlar.WriteValue("sunucu", "sms", "http://127.0.0.1:" & LcPort.ToString() & "/smsgw-ws/")
        Dim LcGecit As New SmsGateway.Gecit(LcPort, LcHesaplar)
        Durdurulacaklar.Add(AddressOf LcGecit.Durdur)
        Return LcGecit
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Durdurulacaklar.ForEach(Sub(d) d())
        For Each LcForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            LcForm.Dispose()
        Next
        Directory.Delete(Klasor, True)
    End Sub
End Class

''' <summary>
''' Answers the message boxes shown while it is in use: records each text and answers each with
''' the next of the given results (OK once they run out).
''' </summary>
Public Class MesajKutusu
    Implements IDisposable

    Public ReadOnly Mesajlar As New List(Of String)
    Private ReadOnly LcCevaplar As Queue(Of DialogResult)
    Private ReadOnly LcGorulen As New HashSet(Of Form)
    Private ReadOnly LcZamanlayici As New Timer With {.Interval = 30}

    Public Sub New(ParamArray cevaplar As DialogResult())
        LcCevaplar = New Queue(Of DialogResult)(cevaplar)
        AddHandler LcZamanlayici.Tick, AddressOf PbCevapla
        LcZamanlayici.Start()
    End Sub

    Private Sub PbCevapla(ByVal sender As Object, ByVal e As EventArgs)
        For Each LcForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If LcForm.GetType().Name = "MessageBoxForm" AndAlso LcGorulen.Add(LcForm) Then
                Mesajlar.Add(CStr(LcForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(LcForm)))
                LcForm.DialogResult = If(LcCevaplar.Count > 0, LcCevaplar.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LcZamanlayici.Dispose()
    End Sub
End Class
