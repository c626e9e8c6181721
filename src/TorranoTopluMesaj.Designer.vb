Partial Class TorranoTopluMesaj
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()
        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab1 = Me.Factory.CreateRibbonTab
        Me.GrpTopluSMS = Me.Factory.CreateRibbonGroup
        Me.Separator1 = Me.Factory.CreateRibbonSeparator
        Me.Separator2 = Me.Factory.CreateRibbonSeparator
        Me.Separator3 = Me.Factory.CreateRibbonSeparator
        Me.GrpTopluMail = Me.Factory.CreateRibbonGroup
        Me.Separator4 = Me.Factory.CreateRibbonSeparator
        Me.Separator5 = Me.Factory.CreateRibbonSeparator
        Me.GrpTorrano = Me.Factory.CreateRibbonGroup
        Me.Basvuru = Me.Factory.CreateRibbonGroup
        Me.Separator6 = Me.Factory.CreateRibbonSeparator
        Me.Separator7 = Me.Factory.CreateRibbonSeparator
        Me.Separator8 = Me.Factory.CreateRibbonSeparator
        Me.Separator9 = Me.Factory.CreateRibbonSeparator
        Me.cmdTopluSMSGonder = Me.Factory.CreateRibbonButton
        Me.cmdKonturAl = Me.Factory.CreateRibbonButton
        Me.cmdSmsDurum = Me.Factory.CreateRibbonButton
        Me.cmdMailGonder = Me.Factory.CreateRibbonButton
        Me.cmdMailSablon = Me.Factory.CreateRibbonButton
        Me.cmdSMTP = Me.Factory.CreateRibbonButton
        Me.cmdSmsBasvuru = Me.Factory.CreateRibbonButton
        Me.cmdHakkimizda = Me.Factory.CreateRibbonButton
        Me.Tab1.SuspendLayout()
        Me.GrpTopluSMS.SuspendLayout()
        Me.GrpTopluMail.SuspendLayout()
        Me.GrpTorrano.SuspendLayout()
        Me.Basvuru.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.ControlId.ControlIdType = Microsoft.Office.Tools.Ribbon.RibbonControlIdType.Office
        Me.Tab1.Groups.Add(Me.GrpTopluSMS)
        Me.Tab1.Groups.Add(Me.GrpTopluMail)
        Me.Tab1.Groups.Add(Me.Basvuru)
        Me.Tab1.Groups.Add(Me.GrpTorrano)
        Me.Tab1.Label = "TOPLU MESAJ"
        Me.Tab1.Name = "Tab1"
        '
        'GrpTopluSMS
        '
        Me.GrpTopluSMS.Items.Add(Me.cmdTopluSMSGonder)
        Me.GrpTopluSMS.Items.Add(Me.Separator1)
        Me.GrpTopluSMS.Items.Add(Me.cmdKonturAl)
        Me.GrpTopluSMS.Items.Add(Me.Separator2)
        Me.GrpTopluSMS.Items.Add(Me.cmdSmsDurum)
        Me.GrpTopluSMS.Items.Add(Me.Separator3)
        Me.GrpTopluSMS.Label = "TOPLU SMS SİSTEMİ"
        Me.GrpTopluSMS.Name = "GrpTopluSMS"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        '
        'GrpTopluMail
        '
        Me.GrpTopluMail.Items.Add(Me.cmdMailGonder)
        Me.GrpTopluMail.Items.Add(Me.Separator4)
        Me.GrpTopluMail.Items.Add(Me.cmdMailSablon)
        Me.GrpTopluMail.Items.Add(Me.Separator5)
        Me.GrpTopluMail.Items.Add(Me.cmdSMTP)
        Me.GrpTopluMail.Label = "MAİL İŞLEMLERİ"
        Me.GrpTopluMail.Name = "GrpTopluMail"
        '
        'Separator4
        '
        Me.Separator4.Name = "Separator4"
        '
        'Separator5
        '
        Me.Separator5.Name = "Separator5"
        '
        'GrpTorrano
        '
        Me.GrpTorrano.Items.Add(Me.Separator7)
        Me.GrpTorrano.Items.Add(Me.cmdHakkimizda)
        Me.GrpTorrano.Items.Add(Me.Separator8)
        Me.GrpTorrano.Label = "TORRANO"
        Me.GrpTorrano.Name = "GrpTorrano"
        '
        'Basvuru
        '
        Me.Basvuru.Items.Add(Me.Separator6)
        Me.Basvuru.Items.Add(Me.cmdSmsBasvuru)
        Me.Basvuru.Items.Add(Me.Separator9)
        Me.Basvuru.Label = "BAŞVURU"
        Me.Basvuru.Name = "Basvuru"
        '
        'Separator6
        '
        Me.Separator6.Name = "Separator6"
        '
        'Separator7
        '
        Me.Separator7.Name = "Separator7"
        '
        'Separator8
        '
        Me.Separator8.Name = "Separator8"
        '
        'Separator9
        '
        Me.Separator9.Name = "Separator9"
        '
        'cmdTopluSMSGonder
        '
        Me.cmdTopluSMSGonder.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdTopluSMSGonder.Image = My.Resources.Resources.sms
        Me.cmdTopluSMSGonder.Label = "SMS Gönder"
        Me.cmdTopluSMSGonder.Name = "cmdTopluSMSGonder"
        Me.cmdTopluSMSGonder.ShowImage = True
        '
        'cmdKonturAl
        '
        Me.cmdKonturAl.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdKonturAl.Image = My.Resources.Resources.my_tickets_icon
        Me.cmdKonturAl.Label = "Sms Satın Al"
        Me.cmdKonturAl.Name = "cmdKonturAl"
        Me.cmdKonturAl.ShowImage = True
        '
        'cmdSmsDurum
        '
        Me.cmdSmsDurum.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdSmsDurum.Image = My.Resources.Resources.custom_reports_icon
        Me.cmdSmsDurum.Label = " Durum Raporu"
        Me.cmdSmsDurum.Name = "cmdSmsDurum"
        Me.cmdSmsDurum.ShowImage = True
        '
        'cmdMailGonder
        '
        Me.cmdMailGonder.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdMailGonder.Image = My.Resources.Resources.osd_contacts_icon
        Me.cmdMailGonder.Label = "eMAIL Gönder"
        Me.cmdMailGonder.Name = "cmdMailGonder"
        Me.cmdMailGonder.ShowImage = True
        '
        'cmdMailSablon
        '
        Me.cmdMailSablon.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdMailSablon.Image = My.Resources.Resources.osd_folder_y_applications_icon
        Me.cmdMailSablon.Label = "eMail Tasarımları"
        Me.cmdMailSablon.Name = "cmdMailSablon"
        Me.cmdMailSablon.ShowImage = True
        '
        'cmdSMTP
        '
        Me.cmdSMTP.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdSMTP.Image = My.Resources.Resources.osd_folder_y_contacts_icon
        Me.cmdSMTP.Label = "eMail Ayarları"
        Me.cmdSMTP.Name = "cmdSMTP"
        Me.cmdSMTP.ShowImage = True
        '
        'cmdSmsBasvuru
        '
        Me.cmdSmsBasvuru.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdSmsBasvuru.Image = My.Resources.Resources.korganizer_icon
        Me.cmdSmsBasvuru.Label = "Sms ve eMail Talep Formu"
        Me.cmdSmsBasvuru.Name = "cmdSmsBasvuru"
        Me.cmdSmsBasvuru.ShowImage = True
        '
        'cmdHakkimizda
        '
        Me.cmdHakkimizda.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.cmdHakkimizda.Image = My.Resources.Resources.imageresize
        Me.cmdHakkimizda.Label = "Torviro Yazılım Evi"
        Me.cmdHakkimizda.Name = "cmdHakkimizda"
        Me.cmdHakkimizda.ShowImage = True
        '
        'TorranoTopluMesaj
        '
        Me.Name = "TorranoTopluMesaj"
        Me.RibbonType = "Microsoft.Excel.Workbook"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.GrpTopluSMS.ResumeLayout(False)
        Me.GrpTopluSMS.PerformLayout()
        Me.GrpTopluMail.ResumeLayout(False)
        Me.GrpTopluMail.PerformLayout()
        Me.GrpTorrano.ResumeLayout(False)
        Me.GrpTorrano.PerformLayout()
        Me.Basvuru.ResumeLayout(False)
        Me.Basvuru.PerformLayout()

    End Sub

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents GrpTopluSMS As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents cmdTopluSMSGonder As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents cmdKonturAl As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents cmdSmsDurum As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents cmdSmsBasvuru As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents GrpTopluMail As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents cmdMailGonder As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents cmdSMTP As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents GrpTorrano As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents cmdHakkimizda As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Separator1 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator2 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator3 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator4 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents cmdMailSablon As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Separator5 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Basvuru As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Separator6 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator9 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator7 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator8 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
End Class

<System.Diagnostics.DebuggerNonUserCode()> _
<System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "11.0.0.0")> _
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Friend ReadOnly Property RVMesajRibbon() As TorranoTopluMesaj
        Get
            Return Me.GetRibbon(Of TorranoTopluMesaj)()
        End Get
    End Property

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub
End Class
