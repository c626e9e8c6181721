Imports System.Text

''' <summary>
''' Reads and writes key/value pairs under [section] headers in the INI file at Path, through the
''' profile functions below.
''' </summary>
Public Class IniFile
    ''' <summary>
    ''' Managed in place of kernel32's profile call (not to be had off Windows): copies the key's
    ''' value, or lpDefault where the file, section or key is missing, into lpReturnedString, cut to
    ''' nSize - 1 characters, and returns its length. Section and key match without regard to case.
    ''' </summary>
    Private Shared Function GetPrivateProfileString( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As StringBuilder, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer
        Dim LcSatirlar As List(Of String) = FcSatirlar(lpFileName)
        Dim LcSatir As Integer = FcAnahtarBul(LcSatirlar, lpApplicationName, lpKeyName, Nothing)
        Dim LcDeger As String = lpDefault
        If LcSatir >= 0 Then LcDeger = LcSatirlar(LcSatir).Substring(LcSatirlar(LcSatir).IndexOf("="c) + 1).Trim()
        If LcDeger.Length > nSize - 1 Then LcDeger = LcDeger.Substring(0, nSize - 1)
        lpReturnedString.Clear().Append(LcDeger)
        Return LcDeger.Length
    End Function

    ''' <summary>
    ''' Managed in place of kernel32's profile call: replaces the key's value, or adds the key (and
    ''' its section) at the end of its section, keeping the rest of the file. Text is kept as UTF-8.
    ''' </summary>
    Private Shared Function WritePrivateProfileString( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer
        Dim LcSatirlar As List(Of String) = FcSatirlar(lpFileName)
        Dim LcBolumSonu As Integer
        Dim LcSatir As Integer = FcAnahtarBul(LcSatirlar, lpApplicationName, lpKeyName, LcBolumSonu)
        If LcSatir >= 0 Then
            LcSatirlar(LcSatir) = lpKeyName & "=" & lpString
        Else
            If LcBolumSonu < 0 Then
                LcSatirlar.Add("[" & lpApplicationName & "]")
                LcBolumSonu = LcSatirlar.Count
            End If
            LcSatirlar.Insert(LcBolumSonu, lpKeyName & "=" & lpString)
        End If
        IO.File.WriteAllLines(lpFileName, LcSatirlar)
        Return 1
    End Function

    Private Shared Function FcSatirlar(ByVal lpFileName As String) As List(Of String)
        If Not IO.File.Exists(lpFileName) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(lpFileName))
    End Function

    ''' <summary>
    ''' The line of the key in the section, or -1; LcBolumSonu is the line where a new key of the
    ''' section goes (-1 when the section is missing).
    ''' </summary>
    Private Shared Function FcAnahtarBul(ByVal LcSatirlar As List(Of String), ByVal LcBolum As String, ByVal LcAnahtar As String, ByRef LcBolumSonu As Integer) As Integer
        Dim LcIcinde As Boolean = False
        LcBolumSonu = -1
        For i As Integer = 0 To LcSatirlar.Count - 1
            Dim LcTemiz As String = LcSatirlar(i).Trim()
            If LcTemiz.StartsWith("[") And LcTemiz.EndsWith("]") Then
                LcIcinde = String.Equals(LcTemiz.Substring(1, LcTemiz.Length - 2).Trim(), LcBolum, StringComparison.OrdinalIgnoreCase)
                If LcIcinde Then LcBolumSonu = i + 1
            ElseIf LcIcinde And LcTemiz.Length > 0 Then
                LcBolumSonu = i + 1
                If LcTemiz.Contains("=") AndAlso String.Equals(LcTemiz.Substring(0, LcTemiz.IndexOf("="c)).Trim(), LcAnahtar, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

    Property Path As String

    Public Sub New(ByVal IniPath As String)
        Path = IniPath
    End Sub

    Public Function ReadValue(ByVal section As String, ByVal key As String) As String
        ' With a 1024-char buffer (room for a protected password), longer values come back
        ' truncated. A missing key, section or file gives "", because the default is empty.
        Dim temp As New StringBuilder(1024)
        GetPrivateProfileString(section, key, "", temp, temp.Capacity, Path)
        Return temp.ToString()
    End Function

    Public Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
        WritePrivateProfileString(section, key, value, Path)
    End Sub
End Class
