''' <summary>
''' Sends an applicant's name, organization, phone, email and subject as one SMS, after requiring
''' the name and phone fields, and hides the form once the send succeeds.
''' </summary>
Public Class FrmSMSBasvuru
    Private Sub cmdBasvuru_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBasvuru.Click
        If txtAd.Text.Length = 0 Then
            MsgBox("Lütfen adınızı giriniz.", MsgBoxStyle.Information, "Uyarı")
            txtAd.Focus()
            Exit Sub
        End If
        If txtcep.Text.Length = 0 Then
            MsgBox("Lütfen Cep veya Telefon bilgilerinizi giriniz.", MsgBoxStyle.Information, "Uyarı")
            txtcep.Focus()
            Exit Sub
        End If

        Dim mesaj As String
        ' Only name and phone are checked, so empty optional fields still leave their comma
        ' separators in the text.
        mesaj = "SMS BAŞVURU : " + txtAd.Text + " ," + txtkurum.Text + ", " + txtcep.Text + " ," + txtemail.Text + " ," + txtbaslik.Text

        ' The send window runs from now to one day later; any reply whose first character is not
        ' "$", including an empty one, counts as failure.
        If Mid(SMSIleriTarih("YOUR_SMS_USERNAME", "YOUR_SMS_PASSWORD", mesaj, "5550000001,5550000002", FcDateTime(Now), "ORNEK FIRMA", FcDateTime(DateAdd(DateInterval.Day, 1, Now))), 1, 1) <> "$" Then
            MsgBox("Mesajınız gönderilemedi. Lütfen daha sonra tekrar deneyiniz.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If
        MsgBox("Mesajınız ulaşmıştır. En kısa sürede size dönüş sağlanacaktır.")
        ' Hiding rather than closing keeps the form and its entered text for later reuse.
        Me.Hide()
    End Sub

End Class
