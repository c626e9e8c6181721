Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Web.HttpUtility

''' <summary>
''' The class keeps no fields or shared state, so Fc_Sutun gives the same answer for the same input
''' on any instance and in any call order.
''' </summary>
Public Class ExcelKontrol

    ''' <summary>
    ''' Maps a 1-based column number to its spreadsheet letters. Only 1 to 52 (A to AZ) are covered.
    ''' </summary>
    Public Function Fc_Sutun(ByVal LcDeger As Integer) As String
        ' The Integer 0 is stored as the string "0". That value is returned for any input outside
        ' 1 to 52, including zero and negative numbers.
        Dim LcSayi As String = 0
        ' Each Case matches one exact integer and there is no Case Else, so any value that none of
        ' them match leaves the "0" default set above untouched. For example, 53 comes back as
        ' "0".
        Select Case LcDeger
            ' Columns 1 to 26 map straight to the nth letter of the alphabet, as in spreadsheet A1
            ' headers: 1 gives "A", 3 gives "C" and 26 gives "Z".
            Case 1
                LcSayi = "A"
            Case 2
                LcSayi = "B"
            Case 3
                LcSayi = "C"
            Case 4
                LcSayi = "D"
            Case 5
                LcSayi = "E"
            Case 6
                LcSayi = "F"
            Case 7
                LcSayi = "G"
            Case 8
                LcSayi = "H"
            Case 9
                LcSayi = "I"
            Case 10
                LcSayi = "J"
            Case 11
                LcSayi = "K"
            Case 12
                LcSayi = "L"
            Case 13
                LcSayi = "M"
            Case 14
                LcSayi = "N"
            Case 15
                LcSayi = "O"
            Case 16
                LcSayi = "P"
            Case 17
                LcSayi = "Q"
            Case 18
                LcSayi = "R"
            Case 19
                LcSayi = "S"
            Case 20
                LcSayi = "T"
            Case 21
                LcSayi = "U"
            Case 22
                LcSayi = "V"
            Case 23
                LcSayi = "W"
            Case 24
                LcSayi = "X"
            Case 25
                LcSayi = "Y"
            Case 26
                LcSayi = "Z"
            ' Past 26 the letters carry over: n gives "A" followed by letter n-26, so 30 gives
            ' "AD" and 52 gives "AZ".
            Case 27
                ' 27 is the first two-letter name. Every two-letter result in this table starts
                ' with "A", so no name beginning with "B" or later can come out.
                LcSayi = "AA"
            Case 28
                LcSayi = "AB"
            Case 29
                LcSayi = "AC"
            Case 30
                LcSayi = "AD"
            Case 31
                LcSayi = "AE"
            Case 32
                LcSayi = "AF"
            Case 33
                LcSayi = "AG"
            Case 34
                LcSayi = "AH"
            Case 35
                LcSayi = "AI"
            Case 36
                LcSayi = "AJ"
            Case 37
                LcSayi = "AK"
            Case 38
                LcSayi = "AL"
            Case 39
                LcSayi = "AM"
            Case 40
                LcSayi = "AN"
            Case 41
                LcSayi = "AO"
            Case 42
                LcSayi = "AP"
            Case 43
                LcSayi = "AQ"
            Case 44
                LcSayi = "AR"
            Case 45
                LcSayi = "AS"
            Case 46
                LcSayi = "AT"
            Case 47
                LcSayi = "AU"
            Case 48
                LcSayi = "AV"
            Case 49
                LcSayi = "AW"
            Case 50
                LcSayi = "AX"
            Case 51
                LcSayi = "AY"
            Case 52
                LcSayi = "AZ"
        End Select
        ' Callers can append a row number to get an A1-style address: Fc_Sutun(28) & "5" gives
        ' "AB5". An out-of-range column would instead give "05", so callers should check for "0"
        ' before building a range from the result.
        Return LcSayi
    End Function

End Class
