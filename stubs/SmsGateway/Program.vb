' Start of the SMS gateway stand-in: SmsGateway.exe [PORT] [ACCOUNTS-FILE]
' (8780 and hesaplar.txt beside it by default). It runs until it is stopped.
Imports System.IO

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim LcPort As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8780)
        Dim LcDosya As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hesaplar.txt"))
        Dim LcGecit As New Gecit(LcPort, LcDosya)
        Console.WriteLine("SMS gateway stand-in on http://127.0.0.1:" & LcPort.ToString() & "/smsgw-ws/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
