' Builds the SQL manager window entirely in code: toolbar, menus, a split pane with navigation
' tabs beside document tabs, a status bar, an object context menu and a save timer.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports Newtonsoft.Json

Partial Public Class SqlManager
    Inherits bXtraForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container owns the context menu and timer, so disposing it releases both;
        ' a finalizer call (disposing False) skips this.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Nastroje = New ToolStrip() With {.Name = "Nastroje", .GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        btnNovy = New ToolStripButton("Nový") With {.Name = "btnNovy", .ToolTipText = "Nová SQL záložka (Ctrl+N)"}
        btnOtvorit = New ToolStripButton("Otvoriť") With {.Name = "btnOtvorit"}
        btnUlozit = New ToolStripButton("Uložiť") With {.Name = "btnUlozit"}
        btnZavriet = New ToolStripButton("Zavrieť záložku") With {.Name = "btnZavriet"}
        btnRun = New ToolStripButton("Spustiť (F9)") With {.Name = "btnRun", .ToolTipText = "Spustiť výber alebo aktuálny príkaz / batch"}
        btnRunAll = New ToolStripButton("Celý skript (F5)") With {.Name = "btnRunAll"}
        btnStop = New ToolStripButton("Zastaviť") With {.Name = "btnStop", .Enabled = False}
        btnExplain = New ToolStripButton("Plán") With {.Name = "btnExplain", .ToolTipText = "Zobraziť odhadovaný plán bez ANALYZE"}
        btnBegin = New ToolStripButton("Begin") With {.Name = "btnBegin"}
        btnCommit = New ToolStripButton("Commit") With {.Name = "btnCommit"}
        btnRollback = New ToolStripButton("Rollback") With {.Name = "btnRollback"}
        txtTimeout = New ToolStripTextBox() With {.Name = "txtTimeout", .Text = "60", .AutoSize = False, .Width = 42, .ToolTipText = "Timeout SQL v sekundách (1 až 86400)"}
        txtLimit = New ToolStripTextBox() With {.Name = "txtLimit", .Text = "1000", .AutoSize = False, .Width = 62, .ToolTipText = "Počet zobrazených riadkov (1 až 100000)"}
        Nastroje.Items.AddRange(New ToolStripItem() {btnNovy, btnOtvorit, btnUlozit, btnZavriet, New ToolStripSeparator(), btnRun, btnRunAll, btnStop, btnExplain, New ToolStripSeparator(), btnBegin, btnCommit, btnRollback, New ToolStripLabel("Timeout:"), txtTimeout, New ToolStripLabel("Riadky:"), txtLimit})
        Databazy = New ToolStripComboBox() With {.Name = "Databazy", .AutoSize = False, .Width = 190, .DropDownStyle = ComboBoxStyle.DropDownList, .ToolTipText = "Otvoriť databázu v novej SQL záložke"}
        Nastroje.Items.Add(New ToolStripSeparator())
        Nastroje.Items.Add(New ToolStripLabel("Databáza:"))
        Nastroje.Items.Add(Databazy)

        Ponuky = New MenuStrip() With {.Name = "Ponuky", .Dock = DockStyle.Top}
        MenuSubor = New ToolStripMenuItem("Súbor") With {.Name = "MenuSubor"}
        MenuUlozitAko = New ToolStripMenuItem("Uložiť SQL ako…") With {.Name = "MenuUlozitAko"}
        MenuSnippet = New ToolStripMenuItem("Uložiť ako úryvok…") With {.Name = "MenuSnippet"}
        MenuPamatat = New ToolStripMenuItem("Pamätať záložky a históriu") With {.Name = "MenuPamatat", .CheckOnClick = True, .Checked = True}
        MenuVymazatHistoriu = New ToolStripMenuItem("Vymazať históriu") With {.Name = "MenuVymazatHistoriu"}
        MenuSubor.DropDownItems.AddRange(New ToolStripItem() {MenuUlozitAko, MenuSnippet, MenuPamatat, MenuVymazatHistoriu})

        MenuEditor = New ToolStripMenuItem("Editor") With {.Name = "MenuEditor"}
        MenuZbalit = New ToolStripMenuItem("Zbaliť / rozbaliť blok (Ctrl+Shift+O)") With {.Name = "MenuZbalit"}
        MenuZatvorka = New ToolStripMenuItem("Párová zátvorka (Ctrl+])") With {.Name = "MenuZatvorka"}
        MenuFormat = New ToolStripMenuItem("Formátovať kľúčové slová (Ctrl+K)") With {.Name = "MenuFormat"}
        MenuKomentar = New ToolStripMenuItem("Zakomentovať / odkomentovať") With {.Name = "MenuKomentar"}
        MenuHladat = New ToolStripMenuItem("Nájsť / nahradiť (Ctrl+F)") With {.Name = "MenuHladat"}
        MenuDoplnit = New ToolStripMenuItem("Doplniť názov (Ctrl+Space)") With {.Name = "MenuDoplnit"}
        MenuEditor.DropDownItems.AddRange(New ToolStripItem() {MenuFormat, MenuKomentar, MenuHladat, MenuDoplnit, MenuZbalit, MenuZatvorka})

        MenuData = New ToolStripMenuItem("Dáta") With {.Name = "MenuData"}
        MenuObnovit = New ToolStripMenuItem("Obnoviť explorer") With {.Name = "MenuObnovit"}
        MenuPredosle = New ToolStripMenuItem("Predošlá strana") With {.Name = "MenuPredosle"}
        MenuDalsie = New ToolStripMenuItem("Ďalšia strana") With {.Name = "MenuDalsie"}
        MenuPouzit = New ToolStripMenuItem("Použiť zmeny tabuľky…") With {.Name = "MenuPouzit"}
        MenuZahodit = New ToolStripMenuItem("Zahodiť zmeny tabuľky") With {.Name = "MenuZahodit"}
        MenuNahlad = New ToolStripMenuItem("Náhľad zmien SQL") With {.Name = "MenuNahlad"}
        MenuVymazat = New ToolStripMenuItem("Označiť vybraný riadok na výmaz") With {.Name = "MenuVymazat"}
        MenuNull = New ToolStripMenuItem("Nastaviť bunku na NULL") With {.Name = "MenuNull"}
        MenuImport = New ToolStripMenuItem("Import CSV do otvorenej tabuľky…") With {.Name = "MenuImport"}
        MenuRefreshGrid = New ToolStripMenuItem("Obnoviť zdrojový EcoSun grid") With {.Name = "MenuRefreshGrid"}
        MenuData.DropDownItems.AddRange(New ToolStripItem() {MenuObnovit, MenuPredosle, MenuDalsie, New ToolStripSeparator(), MenuNahlad, MenuPouzit, MenuZahodit, MenuVymazat, MenuNull, MenuImport, New ToolStripSeparator(), MenuRefreshGrid})

        MenuExport = New ToolStripMenuItem("Export") With {.Name = "MenuExport"}
        MenuCsv = New ToolStripMenuItem("Aktuálny výsledok do CSV…") With {.Name = "MenuCsv"}
        MenuXlsx = New ToolStripMenuItem("Aktuálny výsledok do XLSX…") With {.Name = "MenuXlsx"}
        MenuJson = New ToolStripMenuItem("Aktuálny výsledok do JSON…") With {.Name = "MenuJson"}
        MenuInsert = New ToolStripMenuItem("Aktuálny výsledok ako INSERT…") With {.Name = "MenuInsert"}
        MenuPlnyCsv = New ToolStripMenuItem("Úplný CSV export opätovným vykonaním SQL…") With {.Name = "MenuPlnyCsv"}
        MenuExport.DropDownItems.AddRange(New ToolStripItem() {MenuCsv, MenuXlsx, MenuJson, MenuInsert, MenuPlnyCsv})

        MenuSprava = New ToolStripMenuItem("Databáza") With {.Name = "MenuSprava"}
        MenuDatabazy = New ToolStripMenuItem("Databázy na serveri / obnoviť zoznam") With {.Name = "MenuDatabazy"}
        MenuNovaDatabaza = New ToolStripMenuItem("Vytvoriť novú databázu…") With {.Name = "MenuNovaDatabaza"}
        MenuImportSql = New ToolStripMenuItem("Importovať SQL súbor do zvolenej databázy…") With {.Name = "MenuImportSql"}
        MenuSprava.DropDownItems.AddRange(New ToolStripItem() {MenuDatabazy, MenuNovaDatabaza, MenuImportSql, New ToolStripSeparator()})
        Dim stranaObjekty, stranaHistoria, stranaSnippety, stranaDatabazy As TabPage
        For Each nazov As String In New String() {"Informácie", "Relácie", "Zámky", "Veľkosti", "Oprávnenia"}
            MenuSprava.DropDownItems.Add(New ToolStripMenuItem(nazov) With {.Name = "Diagnostika" & nazov, .Tag = nazov})
        Next
        MenuSnapshot = New ToolStripMenuItem("Uložiť snímku schémy…") With {.Name = "MenuSnapshot"}
        MenuPorovnat = New ToolStripMenuItem("Porovnať schému so snímkou…") With {.Name = "MenuPorovnat"}
        MenuZaloha = New ToolStripMenuItem("Exportovať vybranú databázu / záloha…") With {.Name = "MenuZaloha"}
        MenuObnova = New ToolStripMenuItem("Import / obnova databázy…") With {.Name = "MenuObnova"}
        MenuPrava = New ToolStripMenuItem("Šablóna zmeny oprávnení") With {.Name = "MenuPrava"}
        MenuSprava.DropDownItems.AddRange(New ToolStripItem() {New ToolStripSeparator(), MenuSnapshot, MenuPorovnat, MenuZaloha, MenuObnova, MenuPrava})
        Ponuky.Items.AddRange(New ToolStripItem() {MenuSubor, MenuEditor, MenuData, MenuExport, MenuSprava})

        Rozdelenie = New SplitContainer() With {.Name = "Rozdelenie", .Dock = DockStyle.Fill, .Size = New Size(1300, 760), .SplitterDistance = 280}
        Navigacia = New TabControl() With {.Name = "Navigacia", .Dock = DockStyle.Fill}
        stranaObjekty = New TabPage("Objekty") With {.Name = "StranaObjekty"}
        stranaHistoria = New TabPage("História") With {.Name = "StranaHistoria"}
        stranaSnippety = New TabPage("Úryvky") With {.Name = "StranaSnippety"}
        FilterObjektov = New bTextEdit() With {.Name = "FilterObjektov", .Dock = DockStyle.Top}
        FilterObjektov.Properties.NullValuePrompt = "Hľadať objekt / históriu / úryvok…"
        Strom = New TreeView() With {.Name = "Strom", .Dock = DockStyle.Fill, .HideSelection = False}
        Historia = New bListBox() With {.Name = "Historia", .Dock = DockStyle.Fill}
        Snippety = New bListBox() With {.Name = "Snippety", .Dock = DockStyle.Fill}
        stranaObjekty.Controls.Add(Strom)
        stranaHistoria.Controls.Add(Historia)
        stranaSnippety.Controls.Add(Snippety)
        stranaDatabazy = New TabPage("Databázy") With {.Name = "StranaDatabazy"}
        GridDatabazy = New bGridControl() With {.Name = "GridDatabazy", .Dock = DockStyle.Fill}
        ViewDatabazy = New bGridView(GridDatabazy) With {.Name = "ViewDatabazy", .IsDataTableDatasource = True}
        ViewDatabazy.OptionsBehavior.Editable = False
        ViewDatabazy.OptionsView.ShowAutoFilterRow = True
        GridDatabazy.MainView = ViewDatabazy
        stranaDatabazy.Controls.Add(GridDatabazy)
        Navigacia.TabPages.AddRange(New TabPage() {stranaObjekty, stranaDatabazy, stranaHistoria, stranaSnippety})
        Rozdelenie.Panel1.Controls.Add(Navigacia)
        Rozdelenie.Panel1.Controls.Add(FilterObjektov)
        Dokumenty = New bXtraTabControl() With {.Name = "Dokumenty", .Dock = DockStyle.Fill, .NoRestoreFromStorage = True}
        Rozdelenie.Panel2.Controls.Add(Dokumenty)

        Stav = New StatusStrip() With {.Name = "Stav"}
        PopisStavu = New ToolStripStatusLabel("Pripravené") With {.Name = "PopisStavu", .Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
        Priebeh = New ToolStripProgressBar() With {.Name = "Priebeh", .Minimum = 0, .Maximum = 100, .Visible = False, .Width = 150}
        Stav.Items.Add(Priebeh)
        Stav.Items.Add(PopisStavu)

        KontextObjektu = New ContextMenuStrip(components) With {.Name = "KontextObjektu"}
        MenuPrezerat = New ToolStripMenuItem("Prezerať / upraviť dáta") With {.Name = "MenuPrezerat"}
        MenuDefinicia = New ToolStripMenuItem("Definícia / šablóna CREATE") With {.Name = "MenuDefinicia"}
        MenuStlpce = New ToolStripMenuItem("Stĺpce") With {.Name = "MenuStlpce"}
        MenuIndexy = New ToolStripMenuItem("Indexy") With {.Name = "MenuIndexy"}
        MenuReferencie = New ToolStripMenuItem("Referencie") With {.Name = "MenuReferencie"}
        MenuSelect = New ToolStripMenuItem("Generovať SELECT") With {.Name = "MenuSelect"}
        MenuGenInsert = New ToolStripMenuItem("Generovať INSERT") With {.Name = "MenuGenInsert"}
        MenuGenUpdate = New ToolStripMenuItem("Generovať UPDATE") With {.Name = "MenuGenUpdate"}
        MenuGenDelete = New ToolStripMenuItem("Generovať DELETE") With {.Name = "MenuGenDelete"}
        KontextObjektu.Items.AddRange(New ToolStripItem() {MenuPrezerat, MenuDefinicia, MenuStlpce, MenuIndexy, MenuReferencie, New ToolStripSeparator(), MenuSelect, MenuGenInsert, MenuGenUpdate, MenuGenDelete})
        Strom.ContextMenuStrip = KontextObjektu

        CasovacUlozenia = New System.Windows.Forms.Timer(components) With {.Interval = 15000}

        Me.SuspendLayout()
        Me.Controls.Add(Rozdelenie)
        Me.Controls.Add(Nastroje)
        Me.Controls.Add(Ponuky)
        Me.Controls.Add(Stav)
        Me.MainMenuStrip = Ponuky
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(1360, 850)
        Me.MinimumSize = New Size(1000, 650)
        Me.Name = "SqlManager"
        Me.Text = "SQL manager"
        Me.KeyPreview = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ' (declared in SqlManager.vb) Public Property SqlNaOtvorenie As String
    ' (declared in SqlManager.vb) Public Property ZdrojovyGrid As uPanelGrid
    Private objekty As New List(Of SqlDbObjekt)
    Private historiaSql As New List(Of SqlHistoriaPolozka)

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
