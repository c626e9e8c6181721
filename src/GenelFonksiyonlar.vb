''' <summary>
''' Shared helpers: year-month-day text for dates, Turkish labels for numeric SMS status codes,
''' spreadsheet-style column letters for column numbers, and the SMS settings kept in TheFile.ini.
''' FcSunucuAyari reads that file through IniFile on every call, so an edited server address takes
''' effect on the next request. FcSifrele and FcSifreCoz work as a pair: text written by the first
''' reads back through the second only under the same Windows user. The lookup functions keep no
''' state and return the text "0" for any code they do not list.
''' </summary>
Module GenelFonksiyonlar

    Public Function FcDateTime(LcTarih As Date) As String
        ' Seconds are always written as 00, so 14:07:33 on day 5 of month 3 gives "...-03-05
        ' 14:07:00"; the fixed-width, 24-hour parts make these strings sort in time order.
        FcDateTime = Format(LcTarih, "yyyy") + "-" + Format(LcTarih, "MM") + "-" + Format(LcTarih, "dd") + " " + Format(LcTarih, "HH:mm:00")
    End Function

    Public Function FcDate(LcTarih As Date) As String
        FcDate = Format(LcTarih, "yyyy") + "-" + Format(LcTarih, "MM") + "-" + Format(LcTarih, "dd")
    End Function

    Public Function FcSMSDurum(LcDurum As String) As String
        ' The integer 0 becomes the string "0". That value is returned for any code other than
        ' "2", "3" or "4", including an empty or Nothing code.
        FcSMSDurum = 0
        ' Codes are matched as exact text, so "02" or " 2" fall through to "0".
        Select Case LcDurum
            Case "2"
                FcSMSDurum = "BEKLEMEDE"
            Case "3"
                FcSMSDurum = "GÖNDERİLDİ"
            Case "4"
                FcSMSDurum = "İPTAL EDİLDİ"
        End Select
    End Function

    Public Function FcSMSDetayDurum(LcDurum As String) As String
        ' Codes 8 to 10 and any unlisted code give "0". This is not the same as the label for the
        ' real code "0".
        FcSMSDetayDurum = 0
        Select Case LcDurum
            Case "0"
                FcSMSDetayDurum = "GONDERILMEDI"
            Case "1"
                FcSMSDetayDurum = "ISLENIYOR"
            Case "2"
                FcSMSDetayDurum = "GONDERILDI"
            Case "3"
                FcSMSDetayDurum = "BASARILI"
            Case "4"
                FcSMSDetayDurum = "BEKLEMEDE"
            Case "5"
                FcSMSDetayDurum = "ZAMANASIMI"
            Case "6"
                FcSMSDetayDurum = "BASARISIZ"
            Case "7"
                FcSMSDetayDurum = "REDDEDILDI"
            Case "11"
                FcSMSDetayDurum = "BILINMIYOR"
            Case "12"
                FcSMSDetayDurum = "HATYOK"
            Case "13"
                FcSMSDetayDurum = "HATALI"
        End Select
    End Function

    Public Function Fc_Sutun(LcDeger As Integer) As String
        ' Numbers outside 1-52 come back as "0". Column 53, which a spreadsheet names BA, gets
        ' "0".
        Fc_Sutun = 0
        ' 1-26 map to A-Z, and 27-52 put A in front. For example, 30 = 26 + 4 gives A followed by
        ' D, "AD".
        Select Case LcDeger
            Case 1
                Fc_Sutun = "A"
            Case 2
                Fc_Sutun = "B"
            Case 3
                Fc_Sutun = "C"
            Case 4
                Fc_Sutun = "D"
            Case 5
                Fc_Sutun = "E"
            Case 6
                Fc_Sutun = "F"
            Case 7
                Fc_Sutun = "G"
            Case 8
                Fc_Sutun = "H"
            Case 9
                Fc_Sutun = "I"
            Case 10
                Fc_Sutun = "J"
            Case 11
                Fc_Sutun = "K"
            Case 12
                Fc_Sutun = "L"
            Case 13
                Fc_Sutun = "M"
            Case 14
                Fc_Sutun = "N"
            Case 15
                Fc_Sutun = "O"
            Case 16
                Fc_Sutun = "P"
            Case 17
                Fc_Sutun = "Q"
            Case 18
                Fc_Sutun = "R"
            Case 19
                Fc_Sutun = "S"
            Case 20
                Fc_Sutun = "T"
            Case 21
                Fc_Sutun = "U"
            Case 22
                Fc_Sutun = "V"
            Case 23
                Fc_Sutun = "W"
            Case 24
                Fc_Sutun = "X"
            Case 25
                Fc_Sutun = "Y"
            Case 26
                Fc_Sutun = "Z"
            Case 27
                Fc_Sutun = "AA"
            Case 28
                Fc_Sutun = "AB"
            Case 29
                Fc_Sutun = "AC"
            Case 30
                Fc_Sutun = "AD"
            Case 31
                Fc_Sutun = "AE"
            Case 32
                Fc_Sutun = "AF"
            Case 33
                Fc_Sutun = "AG"
            Case 34
                Fc_Sutun = "AH"
            Case 35
                Fc_Sutun = "AI"
            Case 36
                Fc_Sutun = "AJ"
            Case 37
                Fc_Sutun = "AK"
            Case 38
                Fc_Sutun = "AL"
            Case 39
                Fc_Sutun = "AM"
            Case 40
                Fc_Sutun = "AN"
            Case 41
                Fc_Sutun = "AO"
            Case 42
                Fc_Sutun = "AP"
            Case 43
                Fc_Sutun = "AQ"
            Case 44
                Fc_Sutun = "AR"
            Case 45
                Fc_Sutun = "AS"
            Case 46
                Fc_Sutun = "AT"
            Case 47
                Fc_Sutun = "AU"
            Case 48
                Fc_Sutun = "AV"
            Case 49
                Fc_Sutun = "AW"
            Case 50
                Fc_Sutun = "AX"
            Case 51
                Fc_Sutun = "AY"
            Case 52
                Fc_Sutun = "AZ"
        End Select
    End Function

    ''' <summary>
    ''' LcDeger with LcAdres replaced by the address that TheFile.ini's [sunucu] holds under
    ''' LcAnahtar; unchanged where none is set.
    ''' </summary>
    Public Function FcSunucuAyari(ByVal LcDeger As String, ByVal LcAdres As String, ByVal LcAnahtar As String) As String
        ' The path comes from the UserProfile environment variable, so each Windows user has their
        ' own settings. The file is parsed again on each call.
        Dim LcSunucu As String = New IniFile(Environment.GetEnvironmentVariable("UserProfile") & "\TheFile.ini").ReadValue("sunucu", LcAnahtar)
        If LcSunucu.Length = 0 Then Return LcDeger
        ' Replace changes every occurrence of LcAdres, not only a leading prefix. With LcAdres P,
        ' the address P + "sndblkex" becomes the INI value + "sndblkex", so the INI value has to
        ' end the way LcAdres does.
        Return LcDeger.Replace(LcAdres, LcSunucu)
    End Function

    ''' <summary>
    ''' The SMS password as TheFile.ini keeps it: protected for this user of the machine (DPAPI),
    ''' in Base64.
    ''' </summary>
    Public Function FcSifrele(ByVal LcSifre As String) As String
        ' The UTF-8 here must match the decoding in FcSifreCoz. Base64 keeps the binary result on
        ' one INI line.
        Return Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(Text.Encoding.UTF8.GetBytes(LcSifre), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' The password that FcSifrele kept; a value that it did not write (a password saved in plain
    ''' text before) comes back as it is.
    ''' </summary>
    Public Function FcSifreCoz(ByVal LcDeger As String) As String
        Try
            ' This throws when the text is not Base64 or was protected under another Windows user.
            Return Text.Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(LcDeger), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            ' Every failure returns the stored text unchanged, so the caller cannot tell an
            ' unreadable protected value from a plain-text password.
            Return LcDeger
        End Try
    End Function

    Public Function FcSMSSifre() As String
        ' This always returns the same fixed text. It does not go through FcSifreCoz or
        ' TheFile.ini.
        FcSMSSifre = "YOUR_SMS_PASSWORD"
    End Function
End Module
