Imports Microsoft.Office.Interop

Public Class FrmSmsDurumRapor

    ''' <summary>
    ''' Fetches the status report for the chosen date range and fills ListSecili with one row per
    ''' package. It also keeps running totals of the numeric columns for the summary boxes. The
    ''' Excel export and the detail export both read back from this list, so this report must be run
    ''' first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clearing first keeps lstcounter, which starts at 0, equal to the index of the item added
        ' in each pass. Leftover rows would make the SubItems calls target the wrong item.
        ListSecili.Items.Clear()

        Dim line As String
        Dim Donus As String = ModuleSMSGonder.SmsDurumRaporu(txtSMSKullanici.Text, txtSMSSifre.Text, GenelFonksiyonlar.FcDateTime(KrBasTarih.Value), GenelFonksiyonlar.FcDateTime(KrBitTarih.Value))
        Dim Basarili, TopGonderimAdet, Basarisiz, Bekleyen, Diger, ZamanAsim, Iade As Integer
        Dim lstcounter As Integer = 0

        ' A Nothing reply leaves the cleared list and the old totals in place without any message.
        If Donus Is Nothing Then Exit Sub
        ' These two return codes are treated as rejected credentials, as the message shown says.
        ' Any other reply is parsed as report lines.
        If Donus = "53" Or Donus = "23" Then
            MsgBox("Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        ListSecili.View = View.Details

        Using reader As New System.IO.StringReader(Donus)

            Do
                line = reader.ReadLine

                If line Is Nothing Then
                    Exit Do
                End If

                Dim thedata As String() = line.Split(New Char() {ControlChars.Tab})
                ' Each report line is tab-separated and needs at least 12 fields. Shorter lines,
                ' such as blank or trailing ones, are skipped and are not counted in lstcounter.
                If thedata.Length < 12 Then Continue Do

                ListSecili.Items.Add(thedata(0))
                ListSecili.Items(lstcounter).SubItems.Add(thedata(1))
                ListSecili.Items(lstcounter).SubItems.Add(FcSMSDurum(thedata(2)))
                ListSecili.Items(lstcounter).SubItems.Add(thedata(3))
                ListSecili.Items(lstcounter).SubItems.Add(thedata(4))
                ListSecili.Items(lstcounter).SubItems.Add(thedata(5))
                TopGonderimAdet += CInt(thedata(5))
                ' Zero counts are shown as blank cells but are still added to the totals. The
                ' Excel export copies these blanks as they are.
                ListSecili.Items(lstcounter).SubItems.Add(IIf(thedata(6) = "0", "", thedata(6)))
                Basarili += CInt(thedata(6))
                ListSecili.Items(lstcounter).SubItems.Add(IIf(thedata(7) = "0", "", thedata(7)))
                Basarisiz += CInt(thedata(7))
                ListSecili.Items(lstcounter).SubItems.Add(IIf(thedata(8) = "0", "", thedata(8)))
                ZamanAsim += CInt(thedata(8))
                ListSecili.Items(lstcounter).SubItems.Add(IIf(thedata(9) = "0", "", thedata(9)))
                Bekleyen += CInt(thedata(9))
                ListSecili.Items(lstcounter).SubItems.Add(IIf(thedata(10) = "0", "", thedata(10)))
                Diger += CInt(thedata(10))
                ' The refund field is compared with "0.0", not "0". Val parses it with a dot
                ' decimal and CInt then rounds to even, so "2.5" adds 2 and "3.5" adds 4 to Iade.
                ListSecili.Items(lstcounter).SubItems.Add(IIf(thedata(11) = "0.0", "", thedata(11)))
                Iade += CInt(Val(thedata(11)))

                lstcounter += 1

            Loop

        End Using
        ' The Integer totals are assigned to Text through implicit conversion. The Excel export
        ' later writes these same strings as its total row.
        txtKayitSayisi.Text = lstcounter
        txtGonderimAdet.Text = TopGonderimAdet
        Me.txtBasarili.Text = Basarili
        Me.txtBasarisiz.Text = Basarisiz
        Me.txtZamanAsim.Text = ZamanAsim
        Me.txtBekleyen.Text = Bekleyen
        Me.txtDiger.Text = Diger
        Me.txtIade.Text = Iade

    End Sub

    Private Sub FrmSmsDurumRapor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The start date is moved 12 hours back from the picker's initial value, so the first
        ' query covers the last half day by default.
        KrBasTarih.Value = DateAdd(DateInterval.Hour, -12, KrBasTarih.Value)

        Dim strUserProfile As String = System.Environment.GetEnvironmentVariable("UserProfile")
        ' The SMS credentials are stored in an ini file under the user profile.
        ' cmdKullaniciKontrol_Click writes to the same path and keys.
        Dim myIniFile As New IniFile(strUserProfile & "\TheFile.ini")
        Dim sValue As String

        sValue = myIniFile.ReadValue("sms", "kullanici")
        txtSMSKullanici.Text = sValue

        sValue = myIniFile.ReadValue("sms", "sifre")
        ' The stored password goes through FcSifreCoz before it is shown. It was saved through
        ' FcSifrele, so these two calls must stay paired.
        txtSMSSifre.Text = FcSifreCoz(sValue)

        ' Because this uses Or, a non-empty user name alone is enough to hide the login group and
        ' enable the report button.
        If txtSMSKullanici.Text.Length > 0 Or txtSMSSifre.Text.Length > 0 Then
            GrupSMSKullanici.Visible = False
            Button1.Enabled = True
        Else
            GrupSMSKullanici.Visible = True
        End If

    End Sub

    Private Sub cmdKullaniciKontrol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKullaniciKontrol.Click

        If txtSMSKullanici.Text.Length = 0 Or txtSMSSifre.Text.Length = 0 Then
            MsgBox("Lütfen kullanıcı adı ve şifresini giriniz.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        ' KonturSayisi is called here only to check the credentials. Its returned value is
        ' otherwise unused.
        Dim KalanSMS As String = ModuleSMSGonder.KonturSayisi(txtSMSKullanici.Text, txtSMSSifre.Text)
        If KalanSMS = "53" Or KalanSMS = "23" Then
            MsgBox("Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz.", MsgBoxStyle.Information, "Uyarı")
        Else
            ' The credentials are saved only after the check passes. Button1 stays disabled until
            ' this point or until saved values are loaded.
            Button1.Focus()
            GrupSMSKullanici.Visible = False
            Dim strUserProfile As String = System.Environment.GetEnvironmentVariable("UserProfile")
            Dim myIniFile As New IniFile(strUserProfile & "\TheFile.ini")
            Dim strKullanici As String = txtSMSKullanici.Text
            Dim strSifre As String = FcSifrele(txtSMSSifre.Text)
            myIniFile.WriteValue("sms", "kullanici", strKullanici)
            myIniFile.WriteValue("sms", "sifre", strSifre)
            Button1.Enabled = True
        End If

    End Sub

    Private Sub cmdSmsExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSmsExcel.Click
        On Error Resume Next
        Dim wb As Excel.Workbook
        Dim ws As Excel.Worksheet
        Dim iCount As Integer = ListSecili.Items.Count
        Dim n As Integer = 0

        If iCount = 0 Then
            MsgBox("Excel'e aktarılacak SMS Durum Kaydı Bulunamadı.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        If MsgBox("SMS Durum Bilgisini Excel'e Almak İstediğinize Eminmisiniz.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Uyarı") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The data goes into the host Excel application's active workbook. Sheets.Add activates
        ' the new sheet, so ActiveSheet below refers to that new sheet.
        wb = Globals.ThisAddIn.Application.ActiveWorkbook
        wb.Sheets.Add()

        ws = Globals.ThisAddIn.Application.ActiveSheet

        ws.Range("A1").Value = "PAKET ID"
        ws.Range("B1").Value = "TARİH"
        ws.Range("C1").Value = "DURUM"
        ws.Range("D1").Value = "BAŞLIK"
        ws.Range("E1").Value = "KREDİ"
        ws.Range("F1").Value = "ADET"
        ws.Range("G1").Value = "BAŞARILI"
        ws.Range("H1").Value = "BAŞARISIZ"
        ws.Range("I1").Value = "ZAMAN AŞIMI"
        ws.Range("J1").Value = "BEKLEYEN"
        ws.Range("K1").Value = "DİĞER"
        ws.Range("L1").Value = "İADE"

        ' Row 1 holds the headers, so list item n-1 goes to row n+1.
        For n = 1 To iCount
            ws.Range("A" & (n + 1).ToString).Value = ListSecili.Items(n - 1).Text
            ws.Range("B" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(1).Text
            ws.Range("C" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(2).Text
            ws.Range("D" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(3).Text
            ws.Range("E" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(4).Text
            ws.Range("F" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(5).Text
            ws.Range("G" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(6).Text
            ws.Range("H" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(7).Text
            ws.Range("I" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(8).Text
            ws.Range("J" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(9).Text
            ws.Range("K" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(10).Text
            ws.Range("L" & (n + 1).ToString).Value = ListSecili.Items(n - 1).SubItems(11).Text
        Next

        ' After the loop n equals iCount+1, so the totals land on row iCount+3 and one blank row
        ' sits between. For example, with 3 items the data fills rows 2–4 and the totals go on row
        ' 6.
        ws.Range("E" & (n + 2).ToString).Value = "TOPLAM : "
        ws.Range("F" & (n + 2).ToString).Value = txtGonderimAdet.Text
        ws.Range("G" & (n + 2).ToString).Value = txtBasarili.Text
        ws.Range("H" & (n + 2).ToString).Value = txtBasarisiz.Text
        ws.Range("I" & (n + 2).ToString).Value = txtZamanAsim.Text
        ws.Range("J" & (n + 2).ToString).Value = txtBekleyen.Text
        ws.Range("K" & (n + 2).ToString).Value = txtDiger.Text
        ws.Range("L" & (n + 2).ToString).Value = txtIade.Text

        MsgBox("Excel sayfasında kayıtlarınız oluşturulmuştur.", MsgBoxStyle.Information, "Uyarı")
    End Sub

    ''' <summary>
    ''' Exports the per-number delivery detail for the package selected in ListSecili to a new
    ''' sheet.
    ''' </summary>
    Private Sub cmdSmsDetayExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSmsDetayExcel.Click
        On Error Resume Next
        Dim myString As String
        Dim wb As Excel.Workbook
        Dim ws As Excel.Worksheet
        Dim m As Integer = 1
        Dim LcPaketId As Integer = 0

        If ListSecili.Items.Count = 0 Then
            MsgBox("Lütfen ilk önce durum rapor bilgisini getirin.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If
        ' The package ID is taken from the first column of the selected row and converted
        ' implicitly to Integer.
        LcPaketId = ListSecili.SelectedItems(0).Text
        If LcPaketId = 0 Then
            MsgBox("Lütfen bir paket seçimi yapınız", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If
        ' The credentials come from the text boxes as they are now, not from the ini file.
        Dim Donus As String = ModuleSMSGonder.SmsPaketDurumRapor(txtSMSKullanici.Text, txtSMSSifre.Text, LcPaketId.ToString)
        If Donus Is Nothing Then Exit Sub

        ' The same two codes are rejected here as in the summary report. This time the code is
        ' shown in the dialog title.
        If Donus = "53" Or Donus = "23" Then
            MsgBox("Kullanıcı bilgileriniz hatalı veya bağlantı sorunu .Lütfen kontrol ediniz.", MsgBoxStyle.Information, "Uyarı:" & Donus)
            Exit Sub
        End If

        wb = Globals.ThisAddIn.Application.ActiveWorkbook
        wb.Sheets.Add()

        ws = Globals.ThisAddIn.Application.ActiveSheet

        ws.Range("A1").Value = "CEP TELEFONU"
        ws.Range("B1").Value = "GÖNDERİM DURUMU"
        ws.Range("C1").Value = "PAKET ID"
        Using reader As New System.IO.StringReader(Donus)

            Do
                myString = reader.ReadLine

                If myString Is Nothing Then
                    Exit Do
                End If

                ' Detail lines are split on single spaces. Field 0 is written as the phone number
                ' and field 1 is mapped through FcSMSDetayDurum.
                Dim thedata As String() = myString.Split(New Char() {" "c})

                ws.Range("A" & (m + 1).ToString).Value = thedata(0)
                ws.Range("B" & (m + 1).ToString).Value = FcSMSDetayDurum(thedata(1))
                ' Every row repeats the selected package ID, since the detail reply does not carry
                ' it per line.
                ws.Range("C" & (m + 1).ToString).Value = LcPaketId
                m += 1

            Loop

        End Using

        MsgBox("Excel sayfasında kayıtlarınız oluşturulmuştur.", MsgBoxStyle.Information, "Uyarı")

    End Sub
End Class
