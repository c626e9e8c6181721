' Backs an Office ribbon whose buttons each open a separate window of the add-in. Every wired
' Click handler builds a new instance of its form and shows it, keeping no reference, so no state
' is shared between handlers or across clicks. One button instead hands a web address to the
' operating system. The Load handler does no setup, so nothing has to run before the buttons work.
Imports Microsoft.Office.Tools.Ribbon

Public Class TorranoTopluMesaj

    Private Sub RVMesajRibbon_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Show is modeless, so the ribbon stays usable while the form is open, and a second click
    ''' opens a second independent window rather than focusing the first.
    ''' </summary>
    Private Sub cmdTopluSMSGonder_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdTopluSMSGonder.Click
        Dim geciciSmsGonder As FrmSMSGonder
        geciciSmsGonder = New FrmSMSGonder
        geciciSmsGonder.Show()

    End Sub

    Private Sub cmdKonturAl_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdKonturAl.Click
        Dim geciciFrmKonturAlim As FrmKonturAlim
        geciciFrmKonturAlim = New FrmKonturAlim
        geciciFrmKonturAlim.Show()
    End Sub

    Private Sub cmdSmsDurum_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdSmsDurum.Click
        Dim geciciFrmSmsDurumRapor As FrmSmsDurumRapor
        geciciFrmSmsDurumRapor = New FrmSmsDurumRapor
        geciciFrmSmsDurumRapor.Show()
    End Sub

    Private Sub cmdSmsBasvuru_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs)
        Dim geciciFrmSMSBasvuru As FrmSMSBasvuru
        geciciFrmSMSBasvuru = New FrmSMSBasvuru
        geciciFrmSMSBasvuru.Show()
    End Sub

    Private Sub cmdMailGonder_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdMailGonder.Click
        Dim geciciFrmMailTopluMailGonder As FrmMailTopluMailGonder
        geciciFrmMailTopluMailGonder = New FrmMailTopluMailGonder
        geciciFrmMailTopluMailGonder.Show()
    End Sub

    Private Sub cmdSMTP_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdSMTP.Click
        Dim geciciFrmTopluMail As FrmTopluMail
        geciciFrmTopluMail = New FrmTopluMail
        geciciFrmTopluMail.Show()
    End Sub

    Private Sub cmdHakkimizda_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdHakkimizda.Click
        ' If Process.Start throws, for example when no handler is registered for web addresses,
        ' the error is discarded and the click silently does nothing.
        On Error Resume Next
        ' Passing a URL lets the shell open it with the user's default browser.
        System.Diagnostics.Process.Start("http://www.torrano.example")
    End Sub

    ''' <summary>
    ''' The Handles clause on this method is what binds it to the cmdSmsBasvuru button.
    ''' </summary>
    Private Sub cmdSmsBasvuru_Click_1(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdSmsBasvuru.Click
        Dim geciciFrmSMSBasvuru As FrmSMSBasvuru
        geciciFrmSMSBasvuru = New FrmSMSBasvuru
        geciciFrmSMSBasvuru.Show()
    End Sub

    ''' <summary>
    ''' Same pattern: a fresh form per click, shown modelessly.
    ''' </summary>
    Private Sub cmdMailSablon_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles cmdMailSablon.Click
        Dim geciciFrmSablonlar As FrmSablonlar
        geciciFrmSablonlar = New FrmSablonlar
        geciciFrmSablonlar.Show()
    End Sub
End Class
