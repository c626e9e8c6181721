Imports System.Net.Mail

''' <summary>
''' Bulk e-mail: one mail to each ticked address of the active sheet, through the SMTP settings
''' that FrmTopluMail saves in [mail].
''' </summary>
Public Class FrmMailTopluMailGonder

    ''' <summary>
    ''' Fills the column list, then lets PbAnaliz guess the address column; PbVeriAnalizi runs only
    ''' when a column was found, so the warning in PbVeriAnalizi never appears on load.
    ''' </summary>
    Private Sub FrmMailTopluMailGonder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LcKontrol As New ExcelKontrol
        For LcSutun As Integer = 1 To 52
            txtMailCell.Items.Add(LcKontrol.Fc_Sutun(LcSutun))
        Next
        PbAnaliz()
        If txtMailCell.Text.Length > 0 Then PbVeriAnalizi()
    End Sub

    ''' <summary>
    ''' Finds the address column from its heading (MAIL) in the first five rows of the active sheet.
    ''' </summary>
    Public Sub PbAnaliz()
        ' Any error, such as no active sheet, skips only the failing statement, so the scan ends
        ' quietly and leaves txtMailCell as it was.
        On Error Resume Next
        Dim LcSheet As Microsoft.Office.Interop.Excel.Worksheet
        LcSheet = Globals.ThisAddIn.Application.ActiveSheet
        Dim LcKontrol As New ExcelKontrol
        Dim xAlan As String
        ' Scans rows 1 to 5, each from column 1 to 52, and the Length = 0 test keeps the first
        ' hit: with "E-Mail" in C2 and "MAIL" in A3, C is chosen. A column already in txtMailCell
        ' is never replaced.
        For ycell As Integer = 1 To 5
            For xcell As Integer = 1 To 52
                xAlan = LcKontrol.Fc_Sutun(xcell) & ycell.ToString
                If InStr(LcSheet.Range(xAlan).Text, "MAIL", CompareMethod.Text) > 0 And txtMailCell.Text.Length = 0 Then txtMailCell.Text = LcKontrol.Fc_Sutun(xcell)
                ' CompareMethod.Text ignores case; this second test also catches headings spelled
                ' with the dotted capital İ.
                If InStr(LcSheet.Range(xAlan).Text, "MAİL", CompareMethod.Text) > 0 And txtMailCell.Text.Length = 0 Then txtMailCell.Text = LcKontrol.Fc_Sutun(xcell)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists and ticks each address of the chosen column that FcMailDogrula accepts.
    ''' </summary>
    Public Sub PbVeriAnalizi()
        ' Clearing first keeps repeated clicks from listing the same addresses twice.
        ListSecili.Items.Clear()
        If txtMailCell.Text.Length = 0 Then
            MsgBox("Lütfen mail adresinin bulunduğu Alan Başlığını belirleyiniz.", MsgBoxStyle.Information, "Uyarı")
            txtMailCell.Focus()
            Exit Sub
        End If
        Dim LcSheet As Microsoft.Office.Interop.Excel.Worksheet
        LcSheet = Globals.ThisAddIn.Application.ActiveSheet
        Dim LcAdres As String
        ' Every row from 1 up to the used range's row count is read, heading rows included; a cell
        ' is listed only if FcMailDogrula accepts it.
        For Satir As Integer = 1 To LcSheet.UsedRange.Rows.Count
            LcAdres = Trim(LcSheet.Range(txtMailCell.Text & Satir.ToString).Text)
            If FcMailDogrula(LcAdres) Then
                ' The number is the position in the list, not the sheet row: the third accepted
                ' address gets "3".
                Dim LcSatir As ListViewItem = ListSecili.Items.Add((ListSecili.Items.Count + 1).ToString)
                LcSatir.SubItems.Add(LcAdres)
                ' Everything starts ticked; only the ticked rows are mailed.
                LcSatir.Checked = True
            End If
        Next
        txtKayitSayisi.Text = ListSecili.Items.Count.ToString & ". Adet Kayıt Bulunmuştur."
    End Sub

    Private Sub cmdVeriAnalizi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVeriAnalizi.Click
        PbVeriAnalizi()
    End Sub

    ''' <summary>
    ''' Opens the templates; their "seç" hands the chosen body over in LcHtmlVeri.
    ''' </summary>
    Private Sub cmdSablon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSablon.Click
        ' Cleared before the dialog, so closing it without a choice leaves txtIcerik unchanged
        ' instead of reusing an earlier template.
        LcHtmlVeri = ""
        Dim FrmSablon As New FrmSablonlar
        FrmSablon.ShowDialog()
        If Not String.IsNullOrEmpty(LcHtmlVeri) Then txtIcerik.Text = LcHtmlVeri
    End Sub

    Private Sub CmdMailGonder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMailGonder.Click
        ' Subject, body and at least one ticked row are checked in this order; the first missing
        ' one stops the send.
        If txtKonu.Text.Length = 0 Then
            MsgBox("Lütfen mailin konusunu giriniz.", MsgBoxStyle.Information, "Uyarı")
            txtKonu.Focus()
            Exit Sub
        End If
        If txtIcerik.Text.Length = 0 Then
            MsgBox("Lütfen mailin içeriğini giriniz veya bir tasarım seçiniz.", MsgBoxStyle.Information, "Uyarı")
            txtIcerik.Focus()
            Exit Sub
        End If
        If ListSecili.CheckedItems.Count = 0 Then
            MsgBox("Lütfen mail göndermek istediğiniz kişi seçimi yapınız.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        Dim myIniFile As New IniFile(Environment.GetEnvironmentVariable("UserProfile") & "\TheFile.ini")
        Dim LcMailAdres As String = myIniFile.ReadValue("mail", "mailadres")
        Dim LcSunucu As String = myIniFile.ReadValue("mail", "smtpsunucu")
        ' Only the sender address and the server are checked; port and ssl go through CInt and
        ' CBool outside the Try, so a value that does not convert ends the click with an exception
        ' before any mail is sent.
        If LcMailAdres.Length = 0 Or LcSunucu.Length = 0 Then
            MsgBox("Mail ayarlarınız bulunamadı. Lütfen ""eMail Ayarları"" bölümünden mail sunucu bilgilerinizi giriniz.", MsgBoxStyle.Information, "Uyarı")
            Exit Sub
        End If

        ' One client is built and reused for every message.
        Dim oSmtp As New SmtpClient(LcSunucu, CInt(myIniFile.ReadValue("mail", "smtpport")))
        oSmtp.Credentials = New Net.NetworkCredential(myIniFile.ReadValue("mail", "kullanici"), myIniFile.ReadValue("mail", "sifre"))
        oSmtp.EnableSsl = CBool(myIniFile.ReadValue("mail", "ssl"))
        Dim LcGiden As Integer = 0
        Dim LcHatali As Integer = 0
        ' Each address gets its own message, so no recipient sees the others.
        For Each LcSatir As ListViewItem In ListSecili.CheckedItems
            Try
                Using oMessage As New MailMessage()
                    oMessage.From = New MailAddress(LcMailAdres, myIniFile.ReadValue("mail", "gonderenad"))
                    oMessage.To.Add(LcSatir.SubItems(1).Text)
                    oMessage.Subject = txtKonu.Text
                    oMessage.SubjectEncoding = System.Text.Encoding.UTF8
                    oMessage.Body = txtIcerik.Text
                    oMessage.BodyEncoding = System.Text.Encoding.UTF8
                    ' The body is always sent as HTML, even when it was typed as plain text.
                    oMessage.IsBodyHtml = True
                    oSmtp.Send(oMessage)
                End Using
                LcGiden += 1
            Catch ex As Exception
                LcHatali += 1
            End Try
        Next
        MsgBox(LcGiden.ToString & " adet mail gönderildi, " & LcHatali.ToString & " adet mail gönderilemedi.", MsgBoxStyle.Information, "Uyarı")
    End Sub
End Class
