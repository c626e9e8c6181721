' Shows an HTML template in an editor and a text box, loading it by code from a SQL Server table.
' A fixed template loads on start, and a link clicked in the browser control loads the template
' named after the link's '#'. The chosen HTML goes back through LcHtmlVeri on close or into a new
' Outlook mail, and both buttons are enabled only when the licence check passes.
Imports System.Data.SqlClient

Public Class FrmSablonlar
    Public LcOpenArg As String
    Private Sub WB_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WB.DocumentCompleted
        Dim LcHedef As String = WB.Document.ActiveElement.GetAttribute("href")
        PbSecili(LcHedef)

    End Sub

    Sub PbSecili(ByVal LcHedef As String)

        ' IndexOf is zero-based while Mid is one-based, so adding 2 starts right after the '#':
        ' for "list#farm2", IndexOf gives 4 and Mid returns "farm2". Without a '#', IndexOf is -1
        ' and the whole href is taken, up to 100 characters.
        Dim LcBul As Integer = LcHedef.IndexOf("#")
        Dim LcDeger As String = Mid(LcHedef, LcBul + 2, 100)
        PbHtmlGetir(LcDeger)

    End Sub

    Public Sub PbHtmlGetir(ByVal LcDeger As String)
        On Error GoTo Hata
        Dim Cn As New System.Data.SqlClient.SqlConnection("Data Source=203.0.113.10;Initial Catalog=YOUR_DATABASE; User Id=YOUR_USER_ID;" + _
                               "Password=YOUR_PASSWORD")
        Cn.ConnectionString = FcSunucuAyari(Cn.ConnectionString, "203.0.113.10", "sql")

        Cn.Open()

        Dim daHtml As SqlDataAdapter = New SqlDataAdapter( _
          "Select * From TblHtmlPage Where HtmlKod=@HtmlKod", Cn)
        ' The key carries the .htm extension, so "farm2" is looked up as "farm2.htm"; only the
        ' first matching row is shown, and with none the editor keeps its content.
        daHtml.SelectCommand.Parameters.AddWithValue("@HtmlKod", LcDeger + ".htm")

        Dim HtmlTable As DataTable = New DataTable()

        daHtml.Fill(HtmlTable)

        If HtmlTable.Rows.Count > 0 Then
            WinFormHtmlEditor1.BodyHtml = HtmlTable.Rows(0).Item("HtmlTemp")
            TextBox1.Text = HtmlTable.Rows(0).Item("HtmlTemp")
        End If

        daHtml.Dispose()
        Cn.Dispose()

        Exit Sub
Hata:
        MsgBox("Şablonunuz İndirilirken Hata Oluştu." & vbCrLf & _
 "İnternet bağlantı veya torviro yazılım evi server bağlantı hatası. Lütfen internetinizi kontrol ediniz...", MsgBoxStyle.Information, "Uyarı")
        If daHtml IsNot Nothing Then daHtml.Dispose()
        Cn.Dispose()

    End Sub


    Private Sub FrmSablonlar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ca As System.Threading.Thread = System.Threading.Thread.CurrentThread
        ca.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
        ca.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        ca = Nothing

        If Fc_LisansKontrol() = False Then
            cmdSecim.Enabled = False
            cmdOutlook.Enabled = False
            cmdLisansla.Visible = True
        Else
            cmdSecim.Enabled = True
            cmdOutlook.Enabled = True
            cmdLisansla.Visible = False
        End If

        PbHtmlGetir("agricolture3")

    End Sub

    Private Sub cmdSecim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSecim.Click

        LcHtmlVeri = WinFormHtmlEditor1.BodyHtml

        Me.Close()
    End Sub

    Private Sub cmdOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOutlook.Click
        On Error Resume Next
        Dim olApp As Object

        ' Late binding needs no Outlook reference; under On Error Resume Next a failed call is
        ' skipped, and item type 0 is a mail item.
        olApp = CreateObject("Outlook.Application")
        If Not olApp Is Nothing Then
            Dim olMail As Object
            olMail = olApp.CreateItem(0)
            olMail.HTMLBody = TextBox1.Text
            olMail.Display(True)
        End If

    End Sub


    Private Sub cmdLisansla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLisansla.Click
        Dim F As New F_LisansKontrol
        F.ShowDialog()
    End Sub
End Class
