''' <summary>
''' A form for checking an SMS account's credit balance and opening a credit purchase page for it.
''' On load it fills the username and decoded password from an ini file in the user profile, asks
''' KonturSayisi for the balance and shows it. The check button validates the entered credentials
''' the same way, saves them back to that ini file and reopens the purchase page.
''' </summary>
Public Class FrmKonturAlim

    ''' <summary>
    ''' The numeric 0 is converted to the string "0", which serves as the no-user marker tested in
    ''' the load handler.
    ''' </summary>
    Public LcKullaniciKod As String = 0
    Private Sub cmdKullaniciKontrol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKullaniciKontrol.Click
        'Burda ModuleSMSGonder deki bir fonksiyon ile sms kullanici bilgileri kontrol ediliyor.
        On Error Resume Next
        If txtSMSKullanici.Text.Length = 0 Or txtSMSSifre.Text.Length = 0 Then
            MsgBox("Lütfen kullanıcı ve şifre bilgilerini giriniz.", vbInformation, "Uyarı")
        Else
            Dim TheFile As IniFile
            Dim SonucSms As String
            SonucSms = KonturSayisi(txtSMSKullanici.Text, txtSMSSifre.Text)

            ' KonturSayisi returns a string, and "53" or "23" are treated as bad credentials.
            If SonucSms = "53" Or SonucSms = "23" Then 'Kullanıcı hatalı ise.....
                MsgBox("Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz.", vbInformation, "Uyarı")
            Else 'Bilgiler doğru ise kontörleri sorgulat
                ' Drops the first character and removes ".0"; for example, "x250.0" gives "250".
                txtHesapAdet.Text = Replace(Mid(SonucSms, 2, 10), ".0", "")

                Dim UserKodu, UserPassword As String
                Dim UserProfile As String = Environment.GetEnvironmentVariable("UserProfile")
                TheFile = New IniFile(UserProfile & "\TheFile.ini")

                UserKodu = txtSMSKullanici.Text
                UserPassword = txtSMSSifre.Text

                TheFile.WriteValue("sms", "kullanici", UserKodu)
                ' The password is stored encoded with FcSifrele, and the load handler decodes it
                ' with FcSifreCoz, so the two must stay paired.
                TheFile.WriteValue("sms", "sifre", FcSifrele(UserPassword))

                WebBrowser1.Navigate("https://login.mutlucell.com/creditbuy/?un=" & txtSMSKullanici.Text)
            End If
        End If
    End Sub

    Private Sub FrmKonturAlim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Hata

        Dim UserProfile As String = Environment.GetEnvironmentVariable("UserProfile")
        Dim TheFile As IniFile
        TheFile = New IniFile(UserProfile & "\TheFile.ini")

        Dim LcDeger As String
        LcDeger = TheFile.ReadValue("sms", "kullanici")

        txtSMSKullanici.Text = LcDeger

        LcDeger = TheFile.ReadValue("sms", "sifre")

        txtSMSSifre.Text = FcSifreCoz(LcDeger)

        'Burda kontör alımlarını kontrol ediyoruz. kullanıcı daha önce kontör almışsa bunu bir txt kutuda gösteriyoruz.
        Dim SonucSms As String

        SonucSms = KonturSayisi(txtSMSKullanici.Text, txtSMSSifre.Text)

        ' Blanking the result makes Mid return an empty string, so no balance is shown.
        If SonucSms = "53" Or SonucSms = "23" Then SonucSms = "" 'Kullanıcı hatalı ise bakiye gösterilmez
        txtHesapAdet.Text = Replace(Mid(SonucSms, 2, 10), ".0", "")

        ' Only usernames longer than two characters replace the "0" marker.
        If txtSMSKullanici.Text.Length() > 2 Then
            LcKullaniciKod = txtSMSKullanici.Text
        End If

        If LcKullaniciKod.ToString <> "0" Then
            Me.WebBrowser1.Navigate("https://login.mutlucell.com/creditbuy/?un=" & LcKullaniciKod)
        End If

        Exit Sub
Hata:
        MsgBox(Err.Description)

        ' Resumes at the statement after the failing one, so a single error does not stop the rest
        ' of loading.
        Resume Next
    End Sub

End Class
