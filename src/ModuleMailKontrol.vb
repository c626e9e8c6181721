' Tells whether a string looks like an email address by matching it against one regular
' expression.
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Net.Mail

Module ModuleMailKontrol

    Public LcHtmlVeri As String

    Public Function FcMailDogrula(ByVal email As String) As Boolean
        ' With IgnoreCase, the ending takes any two letters or a listed name.
        Dim regexpr As String = "\A(?:[a-z0-9!#$%&'*+/=?^_`{|}~-]+(?:\.[a-z0-9!#$%&'*+/=?^_`{|}~-]+)*@(?:[a-z0-9](?:[a-z0-9-]*[a-z0-9])?\.)+(?:[A-Z]{2}|com|org|net|gov|mil|biz|info|mobi|name|aero|jobs|museum)\b)\Z"

        Dim rgx As Regex
        Try
            Dim options As RegexOptions = RegexOptions.IgnoreCase
            rgx = New Regex(regexpr, options)
            ' A Nothing input throws ArgumentNullException, which the Catch below handles, so the
            ' function returns False.
            Return rgx.IsMatch(email)
        Catch e As ArgumentException
        End Try
    End Function

End Module
