' Start of the stand-in Excel host: ExcelHost.exe SHEET.csv [ADD-IN.dll]
' Without an add-in path it loads ExcelMesajSistemi.dll from its own folder.
Imports System.IO
Imports System.Windows.Forms

Public Module Program
    <STAThread()>
    Public Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        If args.Length = 0 Then
            MessageBox.Show("Kullanım: ExcelHost.exe SAYFA.csv [EKLENTI.dll]", "Excel")
            Return
        End If
        Dim LcEklenti As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExcelMesajSistemi.dll"))
        Application.Run(New FrmExcel(Path.GetFullPath(args(0)), Path.GetFullPath(LcEklenti)))
    End Sub
End Module
