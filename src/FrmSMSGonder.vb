''' <summary>
''' Sends SMS messages to recipients read from the active Excel worksheet, and keeps the account
''' settings used to send them. On load it restores the user name, decrypted password and sender
''' name from TheFile.ini in the user profile. It then fetches the sender names and remaining
''' credit, fills the ready-made message list, guesses which worksheet columns hold the phone, name
''' and custom fields, and imports the rows into ListSecili. ListSecili is the shared state: column
''' 1 holds the phone number(s), column 2 the name and columns 3 to 7 the custom fields, and only
''' checked rows are sent. Sending either posts one text to a comma-joined number list or, when the
''' message contains {...} tags, builds a per-recipient XML batch.
''' </summary>
Public Class FrmSMSGonder

    Private Sub FrmSMSGonder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while reading the ini file or querying the account is skipped, so the form
        ' still opens.
        On Error Resume Next
        txtHemen.Checked = True
        txtMesajTarih.Value = Now()
        ' The end time defaults to one day after now and is passed only on the untagged send path.
        txtSonMesajTarih.Value = DateAdd(DateInterval.Day, 1, Now)

        Dim strPath As String
        strPath = Environment.GetEnvironmentVariable("UserProfile")

        ' The same file and keys are written by cmdKullaniciKontrol_Click and
        ' txtCbOrjinator_SelectedIndexChanged; the password is stored through FcSifrele and read
        ' back here through FcSifreCoz.
        Dim myIniFile As New IniFile(strPath & "\TheFile.ini")
        Dim StrValue As String = ""

        StrValue = myIniFile.ReadValue("sms", "sifre")
        txtSMSSifre.Text = FcSifreCoz(StrValue)

        StrValue = myIniFile.ReadValue("sms", "kullanici")
        txtSMSKullanici.Text = StrValue

        ' Must run after the credentials are loaded because it reads them from the text boxes; it
        ' also clears and refills txtCbOrjinator, so the saved sender name is restored only
        ' afterwards.
        PbKontorKontrol()
        PbListHazirMesaj()
        StrValue = myIniFile.ReadValue("orjinator", "orjin")
        txtCbOrjinator.Text = StrValue

        ' Column detection runs before the import because PbVeriAnalizi stops with a message when
        ' no phone column is set.
        PbAnaliz()
        PbVeriAnalizi()
    End Sub
    ''' <summary>
    ''' Builds one XML batch in which every checked row of ListSecili gets its own message with the
    ''' tags replaced by that row's columns, and returns the raw reply of XMLPOST;
    ''' CmdSmsGonder_Click treats a reply starting with "$" as success. The user, password, sender
    ''' and date go into escaped attributes of the root element.
    ''' </summary>
    Public Function FcSendMesajTag(ByVal LcKullanici As String, ByVal LcSifre As String, ByVal LcMesaj As String, ByVal LcTarih As String, ByVal LcOrjinator As String) As String
        Dim LcXMLDetay As String
        Dim LcGrupMesaj As String = ""
        ' The character cleanup is applied once to the template, before any row values are
        ' substituted.
        LcMesaj = FcMesajKarakterDuzelt(LcMesaj)
        LcXMLDetay = "<?xml version='1.0' encoding='UTF-8'?><smspack ka='" & System.Security.SecurityElement.Escape(LcKullanici) & "' pwd='" & System.Security.SecurityElement.Escape(LcSifre) & "' org='" & System.Security.SecurityElement.Escape(LcOrjinator) & "' tarih='" & System.Security.SecurityElement.Escape(LcTarih) & "'>"
        For i As Integer = 0 To ListSecili.Items.Count - 1
            If ListSecili.Items(i).Checked Then
                ' Each row starts from a fresh copy of the template so values from one recipient
                ' never carry into the next.
                Dim xMesaj As String = LcMesaj

                '{CepTelefon}Alan
                If InStr(xMesaj, "{CepTelefon}") > 0 Then xMesaj = Replace(xMesaj, "{CepTelefon}", ListSecili.Items(i).SubItems(1).Text)
                '{isim}Alan
                If InStr(xMesaj, "{isim}") > 0 Then xMesaj = Replace(xMesaj, "{isim}", ListSecili.Items(i).SubItems(2).Text)
                '{OzelAlan1}
                If InStr(xMesaj, "{OzelAlan1}") > 0 Then xMesaj = Replace(xMesaj, "{OzelAlan1}", ListSecili.Items(i).SubItems(3).Text)
                '{OzelAlan2}
                If InStr(xMesaj, "{OzelAlan2}") > 0 Then xMesaj = Replace(xMesaj, "{OzelAlan2}", ListSecili.Items(i).SubItems(4).Text)
                '{OzelAlan3}
                If InStr(xMesaj, "{OzelAlan3}") > 0 Then xMesaj = Replace(xMesaj, "{OzelAlan3}", ListSecili.Items(i).SubItems(5).Text)
                '{OzelAlan4}
                If InStr(xMesaj, "{OzelAlan4}") > 0 Then xMesaj = Replace(xMesaj, "{OzelAlan4}", ListSecili.Items(i).SubItems(6).Text)
                '{OzelAlan5}
                If InStr(xMesaj, "{OzelAlan5}") > 0 Then xMesaj = Replace(xMesaj, "{OzelAlan5}", ListSecili.Items(i).SubItems(7).Text)

                ' Example: a template "{OzelAlan1} tarihinde" and a column 3 value "A12" give
                ' <metin>A12 tarihinde</metin>; the number column goes into nums as it stands, so
                ' a row with two numbers keeps its ";" separator.
                LcGrupMesaj &= "<mesaj><metin>" & xmlEncode(xMesaj) & "</metin><nums>" & ListSecili.Items(i).SubItems(1).Text & "</nums></mesaj>"

            End If
        Next
        ' With no checked rows the batch holds only the empty smspack element.
        LcXMLDetay &= LcGrupMesaj & "</smspack>"

        Return XMLPOST("https://smsgw.mutlucell.com/smsgw-ws/sndblkex", LcXMLDetay)
    End Function
    ''' <summary>
    ''' Guesses the column letters for the phone, name, surname and first custom field. It scans
    ''' rows 1 to 5 and columns 1 to 52 of the active sheet for header words or digit groups,
    ''' matching case-insensitively. Each text box is filled only while still empty, so the first
    ''' match in scan order wins (row 1 left to right, then row 2, and so on), and values typed by
    ''' the user are kept.
    ''' </summary>
    Public Sub PbAnaliz()
        ' A failing cell read is skipped and the scan goes on.
        On Error Resume Next
        Dim xcell As Integer
        Dim ycell As Integer
        Dim xAlan As String

        Dim LcSheet As Microsoft.Office.Interop.Excel.Worksheet
        LcSheet = Globals.ThisAddIn.Application.ActiveSheet

        Dim LcKontrol As New ExcelKontrol
        For ycell = 1 To 5
            For xcell = 1 To 52
                ' The address joins the column part returned by Fc_Sutun with the row number.
                xAlan = LcKontrol.Fc_Sutun(xcell) & ycell.ToString
                If LcSheet.Range(xAlan).Text.ToString.Length > 0 Then
                    ' A cell containing "CEP" or any of the digit groups below marks the phone
                    ' column, whether it is a header or a number in a data row.
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "CEP", CompareMethod.Text) > 0 And txtCepCell.Text.Length = 0 Then txtCepCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "532", CompareMethod.Text) > 0 And txtCepCell.Text.Length = 0 Then txtCepCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "555", CompareMethod.Text) > 0 And txtCepCell.Text.Length = 0 Then txtCepCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "542", CompareMethod.Text) > 0 And txtCepCell.Text.Length = 0 Then txtCepCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "505", CompareMethod.Text) > 0 And txtCepCell.Text.Length = 0 Then txtCepCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "506", CompareMethod.Text) > 0 And txtCepCell.Text.Length = 0 Then txtCepCell.Text = LcKontrol.Fc_Sutun(xcell)
                    ' A header such as SOYADI also contains ADI, so whichever of the name or
                    ' surname columns comes first in scan order fills txtAdCell.
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "ADI", CompareMethod.Text) > 0 And txtAdCell.Text.Length = 0 Then txtAdCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "ADSOYAD", CompareMethod.Text) > 0 And txtAdCell.Text.Length = 0 Then txtAdCell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "ADISOYADI", CompareMethod.Text) > 0 And txtAdCell.Text.Length = 0 Then txtAdCell.Text = LcKontrol.Fc_Sutun(xcell)

                    If InStr(LcSheet.Range(xAlan).Value().ToString, "SOYADI", CompareMethod.Text) > 0 And txtSoyadCell.Text.Length = 0 Then txtSoyadCell.Text = LcKontrol.Fc_Sutun(xcell)

                    If InStr(LcSheet.Range(xAlan).Value().ToString, "FIRMA", CompareMethod.Text) > 0 And txtOzel1Cell.Text.Length = 0 Then txtOzel1Cell.Text = LcKontrol.Fc_Sutun(xcell)
                    If InStr(LcSheet.Range(xAlan).Value().ToString, "FİRMA", CompareMethod.Text) > 0 And txtOzel1Cell.Text.Length = 0 Then txtOzel1Cell.Text = LcKontrol.Fc_Sutun(xcell)
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Choosing a later send time unlocks the date picker; txtHemen_Click locks it again.
    ''' </summary>
    Private Sub txtSonra_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSonra.MouseClick
        txtMesajTarih.Enabled = True
    End Sub
    Private Sub txtHemen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHemen.Click
        txtMesajTarih.Enabled = False
    End Sub
    Private Sub txtMesaj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMesaj.TextChanged
        txtKarakterSayisi.Text = Len(txtMesaj.Text).ToString & ". Adet Karakter"
        ' Adding 0.4955555 before rounding makes any partial 160-character block count as one SMS:
        ' 160 characters give 1.4955555, shown as 1; 161 give about 1.5018, shown as 2; an empty
        ' message gives 0.
        txtKontorSayisi.Text = Math.Round(Len(txtMesaj.Text) / 160 + 0.4955555, 0).ToString & ".Adet SMS"
    End Sub
    ''' <summary>
    ''' Returns False and focuses the first empty field, user name before password, so callers can
    ''' stop before contacting the service.
    ''' </summary>
    Public Function Fc_KullaniciKontrol() As Boolean
        If txtSMSKullanici.Text = "" Then
            MsgBox("Lütfen sms kullanıcı adını giriniz.", MsgBoxStyle.Information, "Uyarı")
            txtSMSKullanici.Focus()
            Return False
        End If
        If txtSMSSifre.Text = "" Then
            MsgBox("Lütfen sms şifresini giriniz.", MsgBoxStyle.Information, "Uyarı")
            txtSMSSifre.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Loads the sender names and credit balance for the entered account into txtCbOrjinator and
    ''' txtHesapAdet; does nothing when the user name or password is empty.
    ''' </summary>
    Public Sub PbKontorKontrol()
        Dim LcOrjinatorler As String
        Dim strList As String = ""
        Dim HesapAdet As String

        If Fc_KullaniciKontrol() = False Then
            Exit Sub
        End If
        ' The sender names arrive as one string in which each name is followed by a tab, and text
        ' after the last tab is never added. Example: "A<tab>B<tab>" gives items A and B, while
        ' "A<tab>B" gives only A.
        LcOrjinatorler = Orjinatorler(txtSMSKullanici.Text, txtSMSSifre.Text)
        Dim u As Integer

        txtCbOrjinator.Items.Clear()
        For u = 1 To Len(LcOrjinatorler)
            If Mid(LcOrjinatorler, u, 1) <> vbTab Then
                strList = strList & Mid(LcOrjinatorler, u, 1)
            Else
                txtCbOrjinator.Items.Add(strList)
                strList = ""
            End If
        Next u
        HesapAdet = KonturSayisi(txtSMSKullanici.Text, txtSMSSifre.Text)
        ' These two replies are treated as rejected credentials; txtHesapAdet then keeps its
        ' previous text.
        If HesapAdet = "53" Or HesapAdet = "23" Then
            MsgBox("Kullanıcı bilgileriniz hatalı. Lütfen kontrol ediniz.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If
        ' Drops the first character, keeps at most ten more and removes ".0"; for example, a reply
        ' "#250.0" is shown as 250.
        txtHesapAdet.Text = Replace(Mid(HesapAdet, 2, 10), ".0", "")
    End Sub
    ''' <summary>
    ''' Re-queries the account and then saves the user name and encrypted password, even when the
    ''' query showed a warning; any error is skipped.
    ''' </summary>
    Private Sub cmdKullaniciKontrol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKullaniciKontrol.Click
        On Error Resume Next
        PbKontorKontrol()
        Dim strPath As String
        Dim strValue As String
        Dim strSifre As String
        Dim myIniFile As IniFile

        strPath = Environment.GetEnvironmentVariable("UserProfile")
        myIniFile = New IniFile(strPath & "\TheFile.ini")
        strValue = txtSMSKullanici.Text

        strSifre = FcSifrele(txtSMSSifre.Text)

        myIniFile.WriteValue("sms", "kullanici", strValue)
        myIniFile.WriteValue("sms", "sifre", strSifre)
    End Sub
    ''' <summary>
    ''' Opens the credit purchase form for the entered user name, but only when both credentials are
    ''' present.
    ''' </summary>
    Private Sub cmdKontorAl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKontorAl.Click
        If Fc_KullaniciKontrol() = False Then
            Exit Sub
        End If
        Dim geciciFrmKonturAlim As New FrmKonturAlim
        geciciFrmKonturAlim.LcKullaniciKod = txtSMSKullanici.Text
        geciciFrmKonturAlim.Show()
    End Sub

    ''' <summary>
    ''' Checks, in order, the account, message, list, sender name and credit, then asks for
    ''' confirmation. It sends through one of two paths and reports success only when the reply
    ''' begins with "$".
    ''' </summary>
    Private Sub CmdSmsGonder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSmsGonder.Click
        Dim LcCepTelefonlar As String
        ' The account is queried only when no credit is shown yet, so a value from an earlier
        ' query is reused.
        If txtHesapAdet.Text.Length = 0 Then
            If Fc_KullaniciKontrol() = False Then
                Exit Sub
            End If
            PbKontorKontrol()
        End If

        If txtMesaj.Text.Length = 0 Then
            MsgBox("Lütfen göndermek istediğiniz mesajı giriniz.", MsgBoxStyle.Information, "Uyarı")
            txtMesaj.Focus()
            Exit Sub
        End If

        If ListSecili.Items.Count = 0 Then
            MsgBox("Lütfen mesaj göndermek istediğiniz müşteri seçimi yapınız.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        If txtCbOrjinator.Text.Length = 0 Then
            MsgBox("Lütfen gönderim adını seçiniz.(Orjinatör)", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        ' Val turns an empty or non-numeric credit text into 0, so with no known credit every send
        ' stops here. This comparison counts all listed rows, while the confirmation below counts
        ' only checked ones.
        If Val(txtHesapAdet.Text) < ListSecili.Items.Count Then
            MsgBox(ListSecili.Items.Count.ToString & " Adet Kişiye gönderebileceğiniz kontör miktarınız bulunmamaktadır. Lütfen seçili kişi sayısını azaltınız veya Kontör satın alınız.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If
        If MsgBox(ListSecili.CheckedItems.Count.ToString & " Adet seçili cep telefonu kaydı bulunmaktadır." & vbCrLf & "Mesajı Göndermek İstediğinize Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub

        End If

        ' Computed before the path is chosen; only the untagged path uses it.
        LcCepTelefonlar = FcCepler()

        Dim LcSonuc As String
        ' Without tags, one text goes to all numbers with a start and an end time; with tags, each
        ' recipient gets a personalised text and no end time is passed.
        If Fc_TagVarmi() = False Then
            LcSonuc = SMSIleriTarih(txtSMSKullanici.Text, txtSMSSifre.Text, txtMesaj.Text, LcCepTelefonlar, FcGonderimTarih, txtCbOrjinator.Text, FcBitisTarih)
        Else
            LcSonuc = FcSendMesajTag(txtSMSKullanici.Text, txtSMSSifre.Text, txtMesaj.Text, FcGonderimTarih, txtCbOrjinator.Text)

        End If

        If Mid(LcSonuc, 1, 1) <> "$" Then
            MsgBox("Mesajınızın Gönderim İşlemi Gerçekleştirilemedi. Hata Kodu : " & LcSonuc, MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        MsgBox("Mesajınızın Gönderim İşlemi Gerçekleştirilmiştir.", MsgBoxStyle.Information, "Uyarı")
    End Sub
    ''' <summary>
    ''' Formats the chosen send time through FcDateTime; when sending immediately, the picker still
    ''' holds the value set at load.
    ''' </summary>
    Public Function FcGonderimTarih() As String
        Return FcDateTime(txtMesajTarih.Value)
    End Function
    Public Function FcBitisTarih() As String
        Return FcDateTime(txtSonMesajTarih.Value)
    End Function
    ''' <summary>
    ''' InStr returns 0 when a tag is absent and its 1-based position otherwise, so the sum is
    ''' positive exactly when at least one of the seven tags appears.
    ''' </summary>
    Public Function Fc_TagVarmi() As Boolean
        Dim LcTagSayisi As Integer = InStr(txtMesaj.Text, "{CepTelefon}") + InStr(txtMesaj.Text, "{isim}") + InStr(txtMesaj.Text, "{OzelAlan1}") + InStr(txtMesaj.Text, "{OzelAlan2}") + InStr(txtMesaj.Text, "{OzelAlan3}") + InStr(txtMesaj.Text, "{OzelAlan4}") + InStr(txtMesaj.Text, "{OzelAlan5}")
        If LcTagSayisi > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Joins the cleaned number column of every checked row with commas and leaves a trailing
    ''' comma: rows 1111111111 and 2222222222 give "1111111111,2222222222,". A row holding two
    ''' numbers adds both, since the cleanup turns ";" into ",".
    ''' </summary>
    Public Function FcCepler() As String
        Dim lccep As String = ""
        For i As Integer = 0 To ListSecili.Items.Count - 1
            If ListSecili.Items(i).Checked Then
                lccep &= FcKarakterDuzelt(ListSecili.Items(i).SubItems(1).Text) & ","
            End If
        Next
        Return lccep
    End Function
    ''' <summary>
    ''' Runs column detection only when neither phone column is set, then re-imports the rows.
    ''' </summary>
    Private Sub cmdVeriAnalizi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVeriAnalizi.Click
        If txtCepCell.Text.Length = 0 And txtCepCell2.Text.Length = 0 Then
            PbAnaliz()
        End If
        PbVeriAnalizi()
    End Sub
    ''' <summary>
    ''' Rebuilds ListSecili from the active sheet, starting after the number of rows given in
    ''' txtSatirCell. Each visible row with a phone value of at least ten characters becomes a
    ''' checked item. The item holds the phone(s), the joined name and five custom columns, in the
    ''' order FcSendMesajTag expects.
    ''' </summary>
    Public Sub PbVeriAnalizi()
        On Error Resume Next
        Dim LcSheet As Microsoft.Office.Interop.Excel.Worksheet
        LcSheet = Globals.ThisAddIn.Application.ActiveSheet
        Dim strGsm1 As String
        Dim strGsm2 As String
        Dim strAd As String
        Dim strSoyad As String
        Dim i As Integer = 0
        Dim Satir As Integer
        Dim LcHucre As String
        Dim Sayac As Integer
        Dim geciciFrmDataProgress As FrmDataProgress
        ListSecili.View = View.Details
        ' An empty or zero offset starts reading at row 1; an offset of 1 skips one header row,
        ' making Satir 2.
        If txtSatirCell.Text = "" Or txtSatirCell.Text = "0" Then txtSatirCell.Text = 0
        Satir = 1 + CInt(txtSatirCell.Text)
        ' Sayac is the used-range row count minus one, so a sheet using only one row gives 0 and
        ' nothing is imported. Example: 101 used rows give Sayac 100, and the loop reads up to row
        ' 101.
        Sayac = LcSheet.UsedRange.Rows.Count - 1
        If Sayac = 0 Then Exit Sub
        If txtCepCell.Text = "" Then
            MsgBox("Lütfen cep telefonunun bulunduğu Alan Başlığını belirleyiniz.", MsgBoxStyle.Information, "Uyarı")
            txtCepCell.Focus()
            Exit Sub
        End If
        ' Existing items are cleared only after the checks pass, so a failed check leaves the
        ' previous list in place.
        ListSecili.Items.Clear()

        geciciFrmDataProgress = New FrmDataProgress
        geciciFrmDataProgress.Show()

        geciciFrmDataProgress.DataSayac.Minimum = 0
        geciciFrmDataProgress.DataSayac.Maximum = Sayac


        For Satir = Satir To Sayac + 1
            geciciFrmDataProgress.DataSayac.Value = Satir
            If geciciFrmDataProgress.Vazgec.Text = 1 Then Exit Sub
            ' DoEvents lets the progress form handle a click that sets Vazgec to 1; the import
            ' then stops on the next row and keeps the rows already read.
            Application.DoEvents()
            strGsm1 = ""
            strGsm2 = ""
            strAd = ""
            strSoyad = ""
            LcHucre = txtCepCell.Text & Satir.ToString

            ' Hidden rows (zero height) and rows whose first phone cell is empty are skipped.
            If LcSheet.Range(LcHucre).RowHeight = 0 Or Len(LcSheet.Range(LcHucre).Value) = 0 Then
            Else
                If txtCepCell.Text.Length > 0 Then
                    LcHucre = txtCepCell.Text & Satir.ToString
                    ' The value length is checked before the displayed text is cleaned, so a short
                    ' value leaves strGsm1 empty.
                    If LcSheet.Range(LcHucre).Value.ToString.Length >= 10 Then strGsm1 = FcKarakterDuzelt(LcSheet.Range(LcHucre).Text)
                End If
                If txtCepCell2.Text.Length > 0 Then
                    LcHucre = txtCepCell2.Text & Satir.ToString
                    If LcSheet.Range(LcHucre).Value.ToString.Length >= 10 Then strGsm2 = FcKarakterDuzelt(LcSheet.Range(LcHucre).Text)
                    ' A valid second number is appended after ";", which FcCepler later turns into
                    ' ",".
                    If strGsm2.Length >= 10 Then strGsm1 = strGsm1 & ";" & strGsm2
                End If
                ' Rows without a number of at least ten characters after cleanup are skipped
                ' without using up an index.
                If strGsm1.Length < 10 Then Continue For

                ' The item text is the running counter i, which is also the item's index in
                ' ListSecili because it advances only when a row is fully added.
                ListSecili.Items.Add(i.ToString)
                If strGsm1.Length >= 10 Then
                    ListSecili.Items(i).SubItems.Add(strGsm1)
                Else
                    Continue For
                End If


                If txtAdCell.Text.Length > 0 Then
                    LcHucre = txtAdCell.Text & Satir.ToString
                    strAd = LcSheet.Range(LcHucre).Text
                End If

                If txtSoyadCell.Text.Length > 0 Then
                    LcHucre = txtSoyadCell.Text & Satir.ToString
                    strSoyad = LcSheet.Range(LcHucre).Text
                End If
                ' Trim removes the separating space when either part is empty.
                strAd = Trim(strAd & " " & strSoyad)
                ListSecili.Items(i).SubItems.Add(strAd)
                '----------------------ÖZEL ALAN EKLEME KISMI---------------------

                If txtOzel1Cell.Text.Length > 0 Then
                    ' Empty strings are added for unset custom columns so that every item keeps
                    ' columns 3 to 7 in the same places for the tag replacement.
                    LcHucre = txtOzel1Cell.Text & Satir.ToString
                    ListSecili.Items(i).SubItems.Add(LcSheet.Range(LcHucre).Text)
                Else
                    ListSecili.Items(i).SubItems.Add("")
                End If
                If txtOzel2Cell.Text.Length > 0 Then
                    LcHucre = txtOzel2Cell.Text & Satir.ToString
                    ListSecili.Items(i).SubItems.Add(LcSheet.Range(LcHucre).Text)
                Else
                    ListSecili.Items(i).SubItems.Add("")
                End If
                If txtOzel3Cell.Text.Length > 0 Then
                    LcHucre = txtOzel3Cell.Text & Satir.ToString
                    ListSecili.Items(i).SubItems.Add(LcSheet.Range(LcHucre).Text)
                Else
                    ListSecili.Items(i).SubItems.Add("")
                End If
                If txtOzel4Cell.Text.Length > 0 Then
                    LcHucre = txtOzel4Cell.Text & Satir.ToString
                    ListSecili.Items(i).SubItems.Add(LcSheet.Range(LcHucre).Text)
                Else
                    ListSecili.Items(i).SubItems.Add("")
                End If
                If txtOzel5Cell.Text.Length > 0 Then
                    LcHucre = txtOzel5Cell.Text & Satir.ToString
                    ListSecili.Items(i).SubItems.Add(LcSheet.Range(LcHucre).Text)
                Else
                    ListSecili.Items(i).SubItems.Add("")
                End If


                ' New rows start checked, so every imported recipient is sent unless the user
                ' unticks it.
                ListSecili.Items(i).Checked = True
                i += 1
            End If
        Next
        txtKayitSayisi.Text = ListSecili.Items.Count.ToString & ". Adet Kayıt Bulunmuştur."
        geciciFrmDataProgress.Close()
    End Sub
    ''' <summary>
    ''' Adds nine fixed templates, each a title with its text in column 1; several use {isim} or
    ''' {OzelAlan1} and {OzelAlan2}, so they go through the tagged send path. Items are appended
    ''' without clearing, and the indexes 0 to 8 assume the list starts empty.
    ''' </summary>
    Public Sub PbListHazirMesaj()
        ListHazirMesaj.View = View.Details
        ListHazirMesaj.Items.Add("19 Mayıs Gençlik ve Spor Bayramı")
        ListHazirMesaj.Items(0).SubItems.Add("Modern Türkiyenin Genc Mimarlari, Genclik Bayraminiz Kutlu Olsun.")

        ListHazirMesaj.Items.Add("29 Ekim Cumhuriyet Bayramı")
        ListHazirMesaj.Items(1).SubItems.Add("Sayin {isim}, Cumhuriyet bayraminizi tebrik eder, ulusumuzun ilelebet varligini temenni ederiz. Nice Cumhuriyet bayramlarina")

        ListHazirMesaj.Items.Add("30 Ağustos Zafer Bayramı")
        ListHazirMesaj.Items(2).SubItems.Add("Yüce ulusumuzun 30 agustos zafer bayramini kutlar, cumhuriyetimizin ilelebet varligini temenni ederiz.")

        ListHazirMesaj.Items.Add("Doğum Günü")
        ListHazirMesaj.Items(3).SubItems.Add("Sayin {isim}, Yasaminizda güzel yillar, mutlu yarinlar sizinle olsun. MUTLU YILLAR!")

        ListHazirMesaj.Items.Add("Evlilik Yıldönümü")
        ListHazirMesaj.Items(4).SubItems.Add("Sayin {isim}, Yasaminizda güzel yillar, mutlu yarinlar sizinle olsun. MUTLU YILLAR!")

        ListHazirMesaj.Items.Add("Kandil Mesajı")
        ListHazirMesaj.Items(5).SubItems.Add("Sayin {isim}, Kandilinizi kutlar hayirlara vesile olmasi dilegiyle sevgi ve saygilarimi sunarim.")

        ListHazirMesaj.Items.Add("Ramazan Tebrik Mesajı")
        ListHazirMesaj.Items(6).SubItems.Add("Sayin {isim}, Ramazaninizin bereket, mutluluk, saglik ve afiyet getirmesini dileriz. Nice Ramazanlara")

        ListHazirMesaj.Items.Add("Yılbaşı")
        ListHazirMesaj.Items(7).SubItems.Add("Sayin {isim}, Yeni yilin tüm insanliga ve ülkemize baris, mutluluk getirmesi dilegiyle yeni yiliniz kutlu olsun.")

        ListHazirMesaj.Items.Add("Ödeme Hatırlatma")
        ListHazirMesaj.Items(8).SubItems.Add("Sayin {isim}, {OzelAlan1} tarihinde {OzelAlan2} ödemeniz vardir. Zamaninda yaptiginiz ödemeleriniz icin tesekkür ederiz.")

    End Sub
    ''' <summary>
    ''' Reduces a phone value to digits and commas by deleting spaces, punctuation and the listed
    ''' lowercase letters and turning ";" into ","; for example, "(12) 34-5" becomes "12345". Only
    ''' the characters listed here are removed.
    ''' </summary>
    Public Function FcKarakterDuzelt(ByVal LcCumle As String) As String
        Dim LcCumleTemp As String
        LcCumleTemp = Replace(LcCumle, " ", "")
        LcCumleTemp = Replace(LcCumleTemp, "#", "")
        LcCumleTemp = Replace(LcCumleTemp, ";", ",")
        LcCumleTemp = Replace(LcCumleTemp, ".", "")
        LcCumleTemp = Replace(LcCumleTemp, "-", "")
        LcCumleTemp = Replace(LcCumleTemp, "/", "")
        LcCumleTemp = Replace(LcCumleTemp, "(", "")
        LcCumleTemp = Replace(LcCumleTemp, ")", "")
        LcCumleTemp = Replace(LcCumleTemp, "{", "")
        LcCumleTemp = Replace(LcCumleTemp, "}", "")
        LcCumleTemp = Replace(LcCumleTemp, "[", "")
        LcCumleTemp = Replace(LcCumleTemp, "]", "")
        LcCumleTemp = Replace(LcCumleTemp, "+", "")
        LcCumleTemp = Replace(LcCumleTemp, "<", "")
        LcCumleTemp = Replace(LcCumleTemp, ">", "")
        LcCumleTemp = Replace(LcCumleTemp, "_", "")
        LcCumleTemp = Replace(LcCumleTemp, "'", "")
        LcCumleTemp = Replace(LcCumleTemp, "^", "")
        LcCumleTemp = Replace(LcCumleTemp, "%", "")
        LcCumleTemp = Replace(LcCumleTemp, "!", "")
        LcCumleTemp = Replace(LcCumleTemp, "&", "")
        LcCumleTemp = Replace(LcCumleTemp, "=", "")
        LcCumleTemp = Replace(LcCumleTemp, "é", "")
        LcCumleTemp = Replace(LcCumleTemp, "¨", "")
        LcCumleTemp = Replace(LcCumleTemp, "~", "")
        LcCumleTemp = Replace(LcCumleTemp, "*", "")
        LcCumleTemp = Replace(LcCumleTemp, "a", "")
        LcCumleTemp = Replace(LcCumleTemp, "b", "")
        LcCumleTemp = Replace(LcCumleTemp, "c", "")
        LcCumleTemp = Replace(LcCumleTemp, "ç", "")
        LcCumleTemp = Replace(LcCumleTemp, "d", "")
        LcCumleTemp = Replace(LcCumleTemp, "e", "")
        LcCumleTemp = Replace(LcCumleTemp, "f", "")
        LcCumleTemp = Replace(LcCumleTemp, "g", "")
        LcCumleTemp = Replace(LcCumleTemp, "ğ", "")
        LcCumleTemp = Replace(LcCumleTemp, "h", "")
        LcCumleTemp = Replace(LcCumleTemp, "ı", "")
        LcCumleTemp = Replace(LcCumleTemp, "i", "")
        LcCumleTemp = Replace(LcCumleTemp, "j", "")
        LcCumleTemp = Replace(LcCumleTemp, "k", "")
        LcCumleTemp = Replace(LcCumleTemp, "l", "")
        LcCumleTemp = Replace(LcCumleTemp, "m", "")
        LcCumleTemp = Replace(LcCumleTemp, "n", "")
        LcCumleTemp = Replace(LcCumleTemp, "o", "")
        LcCumleTemp = Replace(LcCumleTemp, "ö", "")
        LcCumleTemp = Replace(LcCumleTemp, "p", "")
        LcCumleTemp = Replace(LcCumleTemp, "r", "")
        LcCumleTemp = Replace(LcCumleTemp, "s", "")
        LcCumleTemp = Replace(LcCumleTemp, "ş", "")
        LcCumleTemp = Replace(LcCumleTemp, "t", "")
        LcCumleTemp = Replace(LcCumleTemp, "u", "")
        LcCumleTemp = Replace(LcCumleTemp, "ü", "")
        LcCumleTemp = Replace(LcCumleTemp, "v", "")
        LcCumleTemp = Replace(LcCumleTemp, "y", "")
        LcCumleTemp = Replace(LcCumleTemp, "z", "")
        LcCumleTemp = Replace(LcCumleTemp, "x", "")
        LcCumleTemp = Replace(LcCumleTemp, "w", "")
        LcCumleTemp = Replace(LcCumleTemp, "q", "")
        Return LcCumleTemp
    End Function
    ''' <summary>
    ''' Applies the same punctuation cleanup as FcKarakterDuzelt but keeps letters and curly braces,
    ''' so {...} tags survive.
    ''' </summary>
    Public Function FcTagMesajDuzelt(ByVal LcCumle As String) As String
        Dim LcCumleTemp As String
        LcCumleTemp = Replace(LcCumle, " ", "")
        LcCumleTemp = Replace(LcCumleTemp, "#", "")
        LcCumleTemp = Replace(LcCumleTemp, ";", ",")
        LcCumleTemp = Replace(LcCumleTemp, ".", "")
        LcCumleTemp = Replace(LcCumleTemp, "-", "")
        LcCumleTemp = Replace(LcCumleTemp, "/", "")
        LcCumleTemp = Replace(LcCumleTemp, "(", "")
        LcCumleTemp = Replace(LcCumleTemp, ")", "")
        LcCumleTemp = Replace(LcCumleTemp, "[", "")
        LcCumleTemp = Replace(LcCumleTemp, "]", "")
        LcCumleTemp = Replace(LcCumleTemp, "+", "")
        LcCumleTemp = Replace(LcCumleTemp, "<", "")
        LcCumleTemp = Replace(LcCumleTemp, ">", "")
        LcCumleTemp = Replace(LcCumleTemp, "_", "")
        LcCumleTemp = Replace(LcCumleTemp, "'", "")
        LcCumleTemp = Replace(LcCumleTemp, "^", "")
        LcCumleTemp = Replace(LcCumleTemp, "%", "")
        LcCumleTemp = Replace(LcCumleTemp, "!", "")
        LcCumleTemp = Replace(LcCumleTemp, "&", "")
        LcCumleTemp = Replace(LcCumleTemp, "=", "")
        LcCumleTemp = Replace(LcCumleTemp, "é", "")
        LcCumleTemp = Replace(LcCumleTemp, "¨", "")
        LcCumleTemp = Replace(LcCumleTemp, "~", "")
        LcCumleTemp = Replace(LcCumleTemp, "*", "")
        Return LcCumleTemp

    End Function
    Private Sub ListHazirMesaj_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListHazirMesaj.SelectedIndexChanged
        ' Copies the focused template's text from column 1 into the message box, replacing what
        ' was there.
        txtMesaj.Text = ListHazirMesaj.Items(ListHazirMesaj.FocusedItem.Index).SubItems(1).Text
        txtMesaj.Focus()
    End Sub

    ''' <summary>
    ''' Toggles the template panel, placing and sizing it at fixed coordinates each time it is
    ''' shown.
    ''' </summary>
    Private Sub cmdHazirMesaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHazirMesaj.Click
        If HazirMesajListesi.Visible = True Then
            HazirMesajListesi.Visible = False
        Else
            HazirMesajListesi.Visible = True
            HazirMesajListesi.Location = New Point(654, 13)
            HazirMesajListesi.Width = 362
            HazirMesajListesi.Height = 387
            ListHazirMesaj.Focus()
        End If
    End Sub

    Private Sub cmdKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKapat.Click
        HazirMesajListesi.Visible = False
    End Sub
    ''' <summary>
    ''' Saves the user name, encrypted password and chosen sender name to the ini file read at load,
    ''' so the choice is restored next time.
    ''' </summary>
    Private Sub txtCbOrjinator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCbOrjinator.SelectedIndexChanged
        Dim strPath As String
        Dim strValue As String
        Dim strSifre As String
        Dim myIniFile As IniFile

        strPath = Environment.GetEnvironmentVariable("UserProfile")
        myIniFile = New IniFile(strPath & "\TheFile.ini")

        strValue = txtSMSKullanici.Text
        strSifre = FcSifrele(txtSMSSifre.Text)
        myIniFile.WriteValue("sms", "kullanici", strValue)
        myIniFile.WriteValue("sms", "sifre", strSifre)

        myIniFile.WriteValue("orjinator", "orjin", txtCbOrjinator.Text)
    End Sub

    Private Sub txtCbAlanEkle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCbAlanEkle.SelectedIndexChanged
        ' Appends the chosen field tag between spaces, which makes Fc_TagVarmi pick the tagged
        ' send path.
        txtMesaj.Text = txtMesaj.Text & " " & txtCbAlanEkle.Text & " "
        txtMesaj.Focus()
        txtCbAlanEkle.SelectedValue = VariantType.Empty
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        Dim FrmSmsYardim As New SmsYardim
        FrmSmsYardim.Show()
    End Sub
End Class
