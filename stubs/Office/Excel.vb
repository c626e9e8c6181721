' Stand-in for Microsoft.Office.Interop.Excel (Excel's COM interop assembly, not to be had here):
' a workbook kept in memory, with only the members that the add-in and the stand-in host call.
Imports System.Collections.Generic

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property ActiveWorkbook As Workbook

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                If ActiveWorkbook Is Nothing Then Return Nothing
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As Sheets
        Public Property ActiveSheet As Worksheet

        Public Sub New()
            Sheets = New Sheets(Me)
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable(Of Worksheet)

        Private ReadOnly LcKitap As Workbook
        Private ReadOnly LcSayfalar As New List(Of Worksheet)

        ''' <summary>Raised after Add, so that the host shows the new sheet.</summary>
        Public Event SheetAdded(ByVal sheet As Worksheet)

        Friend Sub New(ByVal kitap As Workbook)
            LcKitap = kitap
        End Sub

        ''' <summary>Adds a new empty sheet and makes it the active one.</summary>
        Public Function Add() As Worksheet
            Dim LcSayfa As New Worksheet("Sayfa" & (LcSayfalar.Count + 1).ToString())
            LcSayfalar.Add(LcSayfa)
            LcKitap.ActiveSheet = LcSayfa
            RaiseEvent SheetAdded(LcSayfa)
            Return LcSayfa
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return LcSayfalar.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return LcSayfalar.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly LcHucreler As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        ''' <summary>Raised after a cell's value changes, so that the host shows it.</summary>
        Public Event Changed As EventHandler

        Public Property Name As String

        Public Sub New(ByVal ad As String)
            Name = ad
        End Sub

        ''' <summary>One cell by its address, such as "B7".</summary>
        Public Function Range(ByVal adres As String) As Range
            ' Only a single cell such as "B7" is parsed; "A1:C3" or a name throws here, while
            ' Excel accepts both.
            Dim LcHarf As Integer = 0
            Dim LcSutun As Integer = 0
            While LcHarf < adres.Length AndAlso Char.IsLetter(adres(LcHarf))
                LcSutun = LcSutun * 26 + (AscW(Char.ToUpperInvariant(adres(LcHarf))) - AscW("A"c) + 1)
                LcHarf += 1
            End While
            Dim LcSatir As Integer
            If LcSutun = 0 OrElse Not Integer.TryParse(adres.Substring(LcHarf), LcSatir) OrElse LcSatir < 1 Then
                Throw New ArgumentException("Geçersiz hücre adresi: " & adres)
            End If
            Return New Range(Me, LcSatir, LcSutun, 1, 1)
        End Function

        ''' <summary>The block from the first to the last row and column that hold a value (A1 when empty).</summary>
        Public ReadOnly Property UsedRange As Range
            Get
                If LcHucreler.Count = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Dim LcIlkSatir = Integer.MaxValue, LcSonSatir = 0, LcIlkSutun = Integer.MaxValue, LcSonSutun = 0
                For Each LcAnahtar In LcHucreler.Keys
                    LcIlkSatir = Math.Min(LcIlkSatir, LcAnahtar.Item1)
                    LcSonSatir = Math.Max(LcSonSatir, LcAnahtar.Item1)
                    LcIlkSutun = Math.Min(LcIlkSutun, LcAnahtar.Item2)
                    LcSonSutun = Math.Max(LcSonSutun, LcAnahtar.Item2)
                Next
                Return New Range(Me, LcIlkSatir, LcIlkSutun, LcSonSatir - LcIlkSatir + 1, LcSonSutun - LcIlkSutun + 1)
            End Get
        End Property

        Public Function GetCell(ByVal satir As Integer, ByVal sutun As Integer) As Object
            Dim LcDeger As Object = Nothing
            LcHucreler.TryGetValue(Tuple.Create(satir, sutun), LcDeger)
            Return LcDeger
        End Function

        Public Sub SetCell(ByVal satir As Integer, ByVal sutun As Integer, ByVal deger As Object)
            Dim LcAnahtar = Tuple.Create(satir, sutun)
            If deger Is Nothing OrElse (TypeOf deger Is String AndAlso CStr(deger).Length = 0) Then
                LcHucreler.Remove(LcAnahtar)
            Else
                LcHucreler(LcAnahtar) = deger
            End If
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly LcSayfa As Worksheet
        Private ReadOnly LcSatir, LcSutun, LcSatirSayisi, LcSutunSayisi As Integer

        Friend Sub New(ByVal sayfa As Worksheet, ByVal satir As Integer, ByVal sutun As Integer, ByVal satirSayisi As Integer, ByVal sutunSayisi As Integer)
            LcSayfa = sayfa
            LcSatir = satir
            LcSutun = sutun
            LcSatirSayisi = satirSayisi
            LcSutunSayisi = sutunSayisi
        End Sub

        ''' <summary>The first cell's value: Nothing when it is empty.</summary>
        Public Property Value As Object
            Get
                ' This returns only the first cell even for a block, whereas Excel returns a
                ' two-dimensional array.
                Return LcSayfa.GetCell(LcSatir, LcSutun)
            End Get
            Set(ByVal deger As Object)
                LcSayfa.SetCell(LcSatir, LcSutun, deger)
            End Set
        End Property

        ''' <summary>The first cell's value as the sheet shows it: "" when it is empty.</summary>
        Public ReadOnly Property Text As String
            Get
                ' This is the raw value as a string, without Excel's number formatting or its
                ' "####" for narrow columns.
                Return Convert.ToString(Value)
            End Get
        End Property

        ''' <summary>Every row of this sheet is shown at the standard height.</summary>
        Public ReadOnly Property RowHeight As Double
            Get
                ' Fixed at 15 for every row, whereas Excel reports each row's actual height.
                Return 15.0
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return LcSatir
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return LcSutun
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                ' Here Rows covers only the first column; its Count still equals the row count, as
                ' in Excel.
                Return New Range(LcSayfa, LcSatir, LcSutun, LcSatirSayisi, 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return LcSatirSayisi * LcSutunSayisi
            End Get
        End Property
    End Class

End Namespace
