' Start of the SQL Server stand-in: SqlServer.exe [PORT] [TEMPLATES-FOLDER]
' (14330 and the sablonlar folder beside it by default). It runs until it is stopped.
Imports System.IO

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim LcPort As Integer = If(args.Length > 0, Integer.Parse(args(0)), 14330)
        Dim LcKlasor As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sablonlar"))
        Dim LcSunucu As New TdsSunucu(LcPort, LcKlasor)
        Console.WriteLine("SQL Server stand-in on 127.0.0.1," & LcPort.ToString())
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
