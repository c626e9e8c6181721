Imports System.Net.Mail

Public Class FrmTopluMail

    ''' <summary>
    ''' Validates the fields one at a time, in this order: sender name, address, address format via
    ''' FcMailDogrula, SMTP server, user name, password and port. It returns False at the first
    ''' failure after showing a message and, except after the format check, focusing that box. It
    ''' returns True only when every check passes, and it only checks that the port is non-empty, so
    ''' "abc" passes here.
    ''' </summary>
    Private Function FcBosKontrol() As Boolean
        If txtGonderenAd.Text.Length = 0 Then
            MsgBox("Lütfen gönderen adını giriniz." & vbNewLine & "Örneğin : DEMO BİLİŞİM LTD")
            txtGonderenAd.Focus()
            Return False
        Else
            If txtMailAdres.Text.Length = 0 Then
                MsgBox("Lütfen mail adresini giriniz. " & vbNewLine & "Örneğin : bulten@bulten.com", MsgBoxStyle.Information, "Uyarı")
                txtMailAdres.Focus()
                Return False
            Else
                If FcMailDogrula(txtMailAdres.Text) = False Then
                    MsgBox("Mail adresini lütfen doğru formatta giriş yapınız.", MsgBoxStyle.Information, "Uyarı")
                    Return False
                Else
                    If txtSMTPSunucu.Text.Length = 0 Then
                        MsgBox("Lütfen smtp sunucu bilgisini giriniz." & vbNewLine & "Örneğin : mail.firmaadi.com / GMail için : smtp.gmail.com ", MsgBoxStyle.Information, "Uyarı")
                        txtSMTPSunucu.Focus()
                        Return False
                    Else
                        If txtKullaniciAd.Text.Length = 0 Then
                            MsgBox("Lütfen mail kullanıcı adını giriniz.", MsgBoxStyle.Information, "Uyarı")
                            txtKullaniciAd.Focus()
                            Return False
                        Else
                            If txtKullaniciSifresi.Text.Length = 0 Then
                                MsgBox("Lütfen mail kullanıcı şifresini giriniz.", MsgBoxStyle.Information, "Uyarı")
                                txtKullaniciSifresi.Focus()
                                Return False
                            Else
                                If txtSMTPPort.Text.Length = 0 Then
                                    MsgBox("Lütfen smtp port numarasını giriniz." & vbNewLine & "Olası port numaraları : 25 veya 587", MsgBoxStyle.Information, "Uyarı")
                                    txtSMTPPort.Focus()
                                    Return False
                                Else
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Sends one test message from the entered address to that same address with the form's SMTP
    ''' settings, after the same validation; nothing is written to the settings file here.
    ''' </summary>
    Private Sub cmdMailTest_Click(sender As System.Object, e As System.EventArgs) Handles cmdMailTest.Click
        If Not FcBosKontrol() Then
            Exit Sub
        Else
            Try
                Dim oSmtp As New SmtpClient()
                Dim oMessage As New MailMessage()
                oSmtp.Credentials = New Net.NetworkCredential(txtKullaniciAd.Text, txtKullaniciSifresi.Text)
                ' CInt throws on text such as "abc", and the Catch below shows that error under
                ' the same "could not connect" message as SMTP failures.
                oSmtp.Port = CInt(txtSMTPPort.Text)
                oSmtp.Host = txtSMTPSunucu.Text
                ' Only the SSL checkbox affects the connection; txtSPA is not read when sending.
                oSmtp.EnableSsl = txtSSL.Checked
                '//************** SMTP Bitti **************

                '//************** Mesaj Ayarlari *************
                oMessage.From = New MailAddress(txtMailAdres.Text)

                '//Gönderilecek adresler
                oMessage.To.Add(txtMailAdres.Text)
                ' Every test message is also copied to this fixed address, whatever the form
                ' holds.
                oMessage.CC.Add("info@demo-bilisim.example")

                '//E-posta Konu ve Icerik	
                oMessage.Subject = "Excel Test Mail"
                oMessage.Body = "Test Edilen Mail Adresi : " & txtMailAdres.Text
                ' Send is synchronous, so the form waits until the server accepts or rejects the
                ' message; any exception from building the addresses, CInt or Send ends up in the
                ' Catch.
                oSmtp.Send(oMessage)
                MsgBox("Mail Gönderimi ve Testi Başarı İle Gerçekleştirildi.")
            Catch ex As Exception
                MsgBox("Mail Ayarlarınızı Lütfen Kontrol Ediniz." & "Sunucuya Bağlantı Yapılamadı." & vbNewLine & ex.Message, MsgBoxStyle.Information, "Uyarı")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' After the same validation, writes every field to section "mail" of TheFile.ini in the folder
    ''' named by the UserProfile variable; FrmTopluMail_Shown reads the same keys from the same
    ''' path, so key names must match in both methods.
    ''' </summary>
    Private Sub cmdAyarlarKaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmdAyarlarKaydet.Click
        If Not FcBosKontrol() Then
            Exit Sub
        Else
            Dim mySetting As IniFile
            Dim ProfileDir As String = Environment.GetEnvironmentVariable("UserProfile")
            mySetting = New IniFile(ProfileDir + "\TheFile.ini")
            mySetting.WriteValue("mail", "gonderenad", txtGonderenAd.Text)
            mySetting.WriteValue("mail", "mailadres", txtMailAdres.Text)
            mySetting.WriteValue("mail", "smtpsunucu", txtSMTPSunucu.Text)
            mySetting.WriteValue("mail", "kullanici", txtKullaniciAd.Text)
            mySetting.WriteValue("mail", "sifre", txtKullaniciSifresi.Text)
            ' CStr of a Boolean gives "True" or "False", which CBool in FrmTopluMail_Shown turns
            ' back into the checkbox state.
            mySetting.WriteValue("mail", "ssl", CStr(txtSSL.Checked))
            mySetting.WriteValue("mail", "spa", CStr(txtSPA.Checked))
            mySetting.WriteValue("mail", "smtpport", txtSMTPPort.Text)
            MsgBox("Mail Ayarları Kayıt İşlemi Gerçekleştirildi.", MsgBoxStyle.Information, "Uyarı")
        End If
    End Sub

    Private Sub FrmTopluMail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' With On Error Resume Next, a failing statement is skipped and loading goes on; for
        ' example CBool("") for a missing ssl key throws, and the checkbox keeps its current
        ' state.
        On Error Resume Next
        Dim mySetting As IniFile
        Dim ProfileDir As String = Environment.GetEnvironmentVariable("UserProfile")
        mySetting = New IniFile(ProfileDir & "\TheFile.ini")
        Dim strData As String
        strData = mySetting.ReadValue("mail", "gonderenad")
        txtGonderenAd.Text = strData
        ' An empty sender name is taken to mean no saved settings, so the other fields stay as
        ' they are; a save always writes a non-empty name because FcBosKontrol requires one.
        If strData.Length = 0 Then Exit Sub

        strData = mySetting.ReadValue("mail", "mailadres")
        txtMailAdres.Text = strData

        strData = mySetting.ReadValue("mail", "smtpsunucu")
        txtSMTPSunucu.Text = strData

        strData = mySetting.ReadValue("mail", "kullanici")
        txtKullaniciAd.Text = strData

        strData = mySetting.ReadValue("mail", "sifre")
        txtKullaniciSifresi.Text = strData

        strData = mySetting.ReadValue("mail", "ssl")
        txtSSL.Checked = CBool(strData)

        strData = mySetting.ReadValue("mail", "spa")
        txtSPA.Checked = CBool(strData)

        strData = mySetting.ReadValue("mail", "smtpport")
        txtSMTPPort.Text = strData


    End Sub
End Class
