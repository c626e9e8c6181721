Imports System.Data.SqlClient

Public Class F_LisansKontrol
    Private Sub F_LisansKontrol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Checks the entered code against the M_Firma rows for program code KOBIEXCELMESAJ. If it
    ''' matches, the handler registers this machine in M_FirmaLisans, but only while the company's
    ''' seat count allows. It then writes the machine code to the local INI file that
    ''' Fc_LisansKontrol reads.
    ''' </summary>
    Private Sub cmdLisansla_Click(sender As Object, e As EventArgs) Handles cmdLisansla.Click
        ' Any runtime error moves on to the next statement, so a failed Open or Fill does not stop
        ' the handler; execution continues with empty tables or unset values.
        On Error Resume Next

        If LisansKodu.Text.Length = 0 Then
            MsgBox("Lütfen Lisans Kodunuzu Giriniz.", MsgBoxStyle.Information, "Uyarı")
            LisansKodu.Focus()
            Return
        End If
        Dim CnString As String = "Data Source=203.0.113.10;Initial Catalog=MsAccessLisansDB; User Id=<DB_USER_ID>;Password=<DB_PASSWORD>"
        CnString = FcSunucuAyari(CnString, "203.0.113.10", "sql")
        Dim Cn As New SqlConnection(CnString)
        Cn.Open()
        Dim daFirma As SqlDataAdapter
        ' The entered text is compared with KullaniciAdi through a parameter, and only rows for
        ' the fixed program code can match.
        daFirma = New SqlDataAdapter("SELECT * FROM M_Firma Where  ProgramKodu ='KOBIEXCELMESAJ' AND KullaniciAdi = @KullaniciAdi", Cn)
        daFirma.SelectCommand.Parameters.AddWithValue("@KullaniciAdi", LisansKodu.Text)
        Dim FirmaTable As New DataTable
        daFirma.Fill(FirmaTable)
        If FirmaTable.Rows.Count = 0 Then
            MsgBox("Lisans Kodu'nuz yanlıştır.Lisans kodunuzu kontrol ediniz veya Lütfen Örnek Firma ile temasa geçiniz:000.0000000", MsgBoxStyle.Information, "Uyarı")
            daFirma.Dispose()
            Cn.Dispose()
            Exit Sub
        End If

        Dim LvLisansSayisi As Integer
        Dim LvMacAdresi As String
        Dim LvMacId As Integer
        Dim LvMacSayisi As Integer
        ' The code is derived from the drive serial. The same string is saved in the database row
        ' and in the INI file, so a later Fc_LisansKontrol on this machine recomputes and matches
        ' it.
        LvMacAdresi = FcMakineKod.Fc_MakineKoduUret()
        ' Only the first matching company row is used for the seat limit and the id.
        LvLisansSayisi = CType(FirmaTable.Rows(0)("LisansSayisi"), Integer)
        ' Despite its name, LvMacId holds the company's FirmaId.
        LvMacId = CType(FirmaTable.Rows(0)("FirmaId"), Integer)

        Dim vSql As String

        ' Looks up the registration row for this company and this machine code; the table is
        ' filled by the adapter that is reused for the insert below.
        vSql = "SELECT * FROM M_FirmaLisans Where FirmaId = " + CType(LvMacId, String) + " And  MacAdresi ='" + LvMacAdresi + "'"
        Dim daFirmaLisans As New SqlDataAdapter(vSql, Cn)
        Dim dtFirmalisans As New DataTable
        daFirmaLisans.Fill(dtFirmalisans)
        ' Exactly one row means this machine is already registered. Its KacinciLisans counter goes
        ' up and its timestamp is refreshed, and no new seat is used. Zero or several rows fall
        ' through to the seat check.
        If dtFirmalisans.Rows.Count = 1 Then
            dtFirmalisans.Rows(0)("KacinciLisans") += 1
            dtFirmalisans.Rows(0)("GuncellemeTarih") = Now()
            ' The command builder derives the UPDATE from the adapter's SELECT, which requires the
            ' table to expose a primary key.
            Dim cbFirmaLisans As New SqlCommandBuilder(daFirmaLisans)
            daFirmaLisans.UpdateCommand = cbFirmaLisans.GetUpdateCommand()
            daFirmaLisans.Update(dtFirmalisans)
            daFirma.Dispose()
            daFirmaLisans.Dispose()
            Cn.Dispose()
            '--Programa lisanslama ---
            PbLisansYaz(LvMacAdresi)
            MsgBox("Lisans İşleminiz Gerçekleştirilmiştir.", MsgBoxStyle.Information, "Uyarı")
            Me.Close()
            Exit Sub
        End If


        'Mac sayısını kontrol et
        Dim daFirmaLisans1 As SqlDataAdapter
        ' Counts every machine row registered for the company, whatever the machine code.
        daFirmaLisans1 = New SqlDataAdapter("SELECT count(*) as MacSayisi FROM M_FirmaLisans Where FirmaId = " & FirmaTable.Rows(0)("FirmaId"), Cn)
        Dim dtFirmalisans1 As New DataTable
        daFirmaLisans1.Fill(dtFirmalisans1)
        LvMacSayisi = CType(dtFirmalisans1.Rows(0)("MacSayisi"), Integer)

        ' Example: with LisansSayisi 3, three registered machines are refused here, while two lead
        ' to a new row being inserted.
        If LvMacSayisi >= LvLisansSayisi Then
            'Hata mesajı ver
            MsgBox("Lisans sayınızın sınırını doldurmuş durumdasınız.Lisans Sayınız  : " + CType(LvLisansSayisi, String) + " 'dır.Lütfen Örnek Firma ile temasa geçerek ek lisans talep ediniz.Tel : 000.0000000", MsgBoxStyle.Critical, "Uyarı")
            daFirma.Dispose()
            daFirmaLisans.Dispose()
            daFirmaLisans1.Dispose()
            Cn.Dispose()
            Me.Close()
            Exit Sub
        End If

        If LvMacSayisi < LvLisansSayisi Then
            ' The new row goes into dtFirmalisans so that Update sends only this Added row as an
            ' INSERT; any rows already loaded stay Unchanged.
            Dim LvYeniSatir As DataRow = dtFirmalisans.NewRow()
            LvYeniSatir("FirmaId") = FirmaTable.Rows(0)("FirmaId")
            LvYeniSatir("MacAdresi") = LvMacAdresi
            LvYeniSatir("KacinciLisans") = 1
            LvYeniSatir("GuncellemeTarih") = Now()
            dtFirmalisans.Rows.Add(LvYeniSatir)
            Dim cbFirmaLisans As New SqlCommandBuilder(daFirmaLisans)
            daFirmaLisans.InsertCommand = cbFirmaLisans.GetInsertCommand()
            daFirmaLisans.Update(dtFirmalisans)

            daFirma.Dispose()
            daFirmaLisans.Dispose()
            daFirmaLisans1.Dispose()
            Cn.Dispose()
            '--Programa lisanslama ---
            PbLisansYaz(LvMacAdresi)
            MsgBox("Lisans İşleminiz Gerçekleştirilmiştir.", MsgBoxStyle.Information, "Uyarı")

            Me.Close()
            Exit Sub
        End If
        Cn.Dispose()
    End Sub


    ''' <summary>
    ''' Stores the machine code under section LISANS, key LisansKod, in TheFile.ini in the user
    ''' profile folder, which is the same location and key that Fc_LisansKontrol reads.
    ''' </summary>
    Public Sub PbLisansYaz(ByVal LcMakKod As String)
        Dim LvUserProfileDir As String
        LvUserProfileDir = System.Environment.GetEnvironmentVariable("UserProfile")
        Dim SiteIniFile As IniFile
        SiteIniFile = New IniFile(LvUserProfileDir + "\TheFile.ini")
        SiteIniFile.WriteValue("LISANS", "LisansKod", LcMakKod)

    End Sub
End Class
