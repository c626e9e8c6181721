' Stand-in for Excel as the host of the add-in (Excel can't be had here): it opens a CSV file as
' the active sheet, loads the add-in assembly, starts it, and shows its ribbon and the workbook's
' sheets. A click on a ribbon button raises that button's Click.
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon
Imports Excel = Microsoft.Office.Interop.Excel

Public Class FrmExcel
    Inherits Form

    Public ReadOnly Property Uygulama As New Excel.Application
    Public ReadOnly Property Eklenti As AddInBase

    Private ReadOnly LcSerit As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .BackColor = Color.WhiteSmoke}
    Private ReadOnly LcSayfalar As New TabControl With {.Dock = DockStyle.Fill}
    Private ReadOnly LcTablolar As New Dictionary(Of Excel.Worksheet, DataGridView)
    Private ReadOnly LcDegisenler As New HashSet(Of Excel.Worksheet)
    ''' <summary>
    ''' Sheet changes are redrawn in batches every 200 ms, not at once as in Excel.
    ''' </summary>
    Private ReadOnly LcZamanlayici As New Timer With {.Interval = 200}

    Public Sub New(ByVal csvYolu As String, ByVal eklentiYolu As String)
        Text = "Excel - " & Path.GetFileName(csvYolu)
        Size = New Size(1260, 700)
        Controls.Add(LcSayfalar)
        Controls.Add(LcSerit)
        AddHandler LcZamanlayici.Tick, AddressOf PbDegisenleriGoster
        LcZamanlayici.Start()

        Dim LcKitap As New Excel.Workbook
        AddHandler LcKitap.Sheets.SheetAdded, AddressOf PbSayfaEkle
        Uygulama.ActiveWorkbook = LcKitap
        Dim LcSayfa As Excel.Worksheet = LcKitap.Sheets.Add()
        LcSayfa.Name = Path.GetFileNameWithoutExtension(csvYolu)
        PbCsvOku(csvYolu, LcSayfa)
        LcSayfalar.SelectedTab.Text = LcSayfa.Name

        Dim LcTip As Type = Assembly.LoadFrom(eklentiYolu).GetTypes().First(Function(t) GetType(AddInBase).IsAssignableFrom(t) AndAlso Not t.IsAbstract)
        Eklenti = CType(Activator.CreateInstance(LcTip, New Microsoft.Office.Tools.Excel.ApplicationFactory(), Uygulama), AddInBase)
        Eklenti.OnStartup()
        For Each LcRibbon As RibbonBase In Eklenti.CreateRibbonObjects()
            PbSeritGoster(LcRibbon)
            LcRibbon.OnLoad()
        Next
        AddHandler FormClosed, Sub() Eklenti.OnShutdown()
    End Sub

    ''' <summary>Each row of the file becomes a row of the sheet; the first one holds the headings.</summary>
    Private Shared Sub PbCsvOku(ByVal csvYolu As String, ByVal sayfa As Excel.Worksheet)
        Using LcOkuyucu As New Microsoft.VisualBasic.FileIO.TextFieldParser(csvYolu, System.Text.Encoding.UTF8)
            LcOkuyucu.SetDelimiters(",")
            Dim LcSatir As Integer = 0
            While Not LcOkuyucu.EndOfData
                LcSatir += 1
                Dim LcAlanlar As String() = LcOkuyucu.ReadFields()
                For LcSutun As Integer = 0 To LcAlanlar.Length - 1
                    ' Every field is trimmed and kept as text, so numbers stay strings, whereas
                    ' Excel converts them when it opens a CSV.
                    sayfa.SetCell(LcSatir, LcSutun + 1, LcAlanlar(LcSutun).Trim())
                Next
            End While
        End Using
    End Sub

    Private Sub PbSeritGoster(ByVal ribbon As RibbonBase)
        For Each LcTab As RibbonTab In ribbon.Tabs
            LcSerit.Controls.Add(New Label With {.Text = LcTab.Label, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold), .Margin = New Padding(6, 12, 12, 0)})
            For Each LcGrup As RibbonGroup In LcTab.Groups
                Dim LcKutu As New GroupBox With {.Text = LcGrup.Label, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                Dim LcDugmeler As New FlowLayoutPanel With {.Location = New Point(3, 18), .AutoSize = True, .WrapContents = False}
                For Each LcOge As RibbonControl In LcGrup.Items
                    Dim LcDugme = TryCast(LcOge, RibbonButton)
                    If LcDugme Is Nothing Then
                        ' Any item that is not a button, separators included, shows as a thin grey
                        ' bar that cannot be clicked.
                        LcDugmeler.Controls.Add(New Label With {.Width = 1, .Height = 80, .BackColor = Color.Silver})
                        Continue For
                    End If
                    Dim LcTus As New Button With {.Text = LcDugme.Label, .Name = LcDugme.Name, .Tag = LcDugme, .Size = New Size(96, 80),
                                                   .Image = If(LcDugme.ShowImage, LcDugme.Image, Nothing), .TextImageRelation = TextImageRelation.ImageAboveText}
                    AddHandler LcTus.Click, Sub() LcDugme.PerformClick()
                    LcDugmeler.Controls.Add(LcTus)
                Next
                LcKutu.Controls.Add(LcDugmeler)
                LcSerit.Controls.Add(LcKutu)
            Next
        Next
    End Sub

    ''' <summary>A new sheet gets its own page, which becomes the shown one.</summary>
    Private Sub PbSayfaEkle(ByVal sayfa As Excel.Worksheet)
        ' Read-only: unlike Excel, the user cannot edit cells here; only calls to SetCell change
        ' them.
        Dim LcTablo As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersWidth = 60}
        Dim LcSayfa As New TabPage(sayfa.Name)
        LcSayfa.Controls.Add(LcTablo)
        LcSayfalar.TabPages.Add(LcSayfa)
        LcSayfalar.SelectedTab = LcSayfa
        LcTablolar(sayfa) = LcTablo
        AddHandler sayfa.Changed, Sub() LcDegisenler.Add(sayfa)
        PbTabloDoldur(sayfa)
    End Sub

    Private Sub PbDegisenleriGoster(ByVal sender As Object, ByVal e As EventArgs)
        For Each LcSayfa As Excel.Worksheet In LcDegisenler.ToList()
            PbTabloDoldur(LcSayfa)
        Next
        LcDegisenler.Clear()
    End Sub

    Private Sub PbTabloDoldur(ByVal sayfa As Excel.Worksheet)
        Dim LcTablo As DataGridView = LcTablolar(sayfa)
        Dim LcAlan As Excel.Range = sayfa.UsedRange
        ' At least 20 rows and 8 columns are shown however small the used range is, whereas
        ' Excel's grid has no such bounds.
        Dim LcSonSatir As Integer = Math.Max(20, LcAlan.Row + LcAlan.Rows.Count - 1)
        Dim LcSonSutun As Integer = Math.Max(8, LcAlan.Column + LcAlan.Count \ LcAlan.Rows.Count - 1)
        LcTablo.Rows.Clear()
        LcTablo.Columns.Clear()
        For LcSutun As Integer = 1 To LcSonSutun
            Dim LcAd As String = If(LcSutun > 26, ChrW(64 + (LcSutun - 1) \ 26).ToString(), "") & ChrW(65 + (LcSutun - 1) Mod 26)
            LcTablo.Columns.Add(LcAd, LcAd)
        Next
        For LcSatir As Integer = 1 To LcSonSatir
            Dim LcDegerler(LcSonSutun - 1) As Object
            For LcSutun As Integer = 1 To LcSonSutun
                LcDegerler(LcSutun - 1) = sayfa.GetCell(LcSatir, LcSutun)
            Next
            LcTablo.Rows(LcTablo.Rows.Add(LcDegerler)).HeaderCell.Value = LcSatir.ToString()
        Next
    End Sub

End Class
