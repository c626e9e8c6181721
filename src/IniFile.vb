Imports System.Text

''' <summary>
''' Reads and writes key/value pairs under [section] headers in the INI file at Path, through the
''' Win32 profile API.
''' </summary>
Public Class IniFile
    ''' <summary>
    ''' The ANSI entry points convert text through the system code page, so characters outside it do
    ''' not survive a write and read.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As StringBuilder, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer

    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer

    Property Path As String

    Public Sub New(ByVal IniPath As String)
        Path = IniPath
    End Sub

    Public Function ReadValue(ByVal section As String, ByVal key As String) As String
        ' With a 255-char buffer, longer values come back truncated. A missing key, section or
        ' file gives "", because the default is empty.
        Dim temp As New StringBuilder(255)
        Dim i As Integer = GetPrivateProfileString(section, key, "", temp, 255, Path)
        Return temp.ToString()
    End Function

    Public Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
        WritePrivateProfileString(section, key, value, Path)
    End Sub
End Class
