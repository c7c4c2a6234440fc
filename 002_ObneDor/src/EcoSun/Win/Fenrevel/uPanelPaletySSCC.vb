Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Panel pre SSCC palety tovaroveho dokladu. Zobrazuje palety a ich polozky, umoznuje
''' v rezime upravy palety vygenerovat a po potvrdeni rozpis zapise do dokladu a palet.
''' </summary>
Public Class uPanelPaletySSCC

#Region "Event"

    ''' <summary>
    ''' Event, ktory nastane pred zobrazenim navrhu na generovanie paliet.
    ''' Odosielatelom je formular FormGenerovaniePaliet, ktory je mozne pred zobrazenim upravit.
    ''' </summary>
    Public Event PredZobrazenimNavrhu(okno As FormGenerovaniePaliet)

#End Region

#Region "Atributy"

    ''' <summary>
    ''' Doklad tovaroveho prijmu alebo vydaja
    ''' </summary>
    Private Doklad As tDokladVE

    ''' <summary>
    ''' Indikator povolenej zmeny rozpisu (napr. pri zauctovanom doklade je editacia
    ''' zakazana)
    ''' </summary>
    Private PovolenaZmena As Boolean

    ''' <summary>
    ''' Priznak toho, ze bol panel uz inicializovany. Nastavuje sa po ukonceni
    ''' inicializacie panela.
    ''' </summary>
    Private Inicializovane As Boolean

    ''' <summary>
    ''' Ak je true, panel je sucastou gridu dokladov a zmeny sa commituju samostatne.
    ''' Ak je false, rozpis pouziva uz existujuci UnitOfWork konkretneho dokladu.
    ''' </summary>
    Private RezimPrehladu As Boolean

    ''' <summary>
    ''' Oidy paliet, pri ktorych vymaze sa maju znizit obaly na polozkach dokladu
    ''' </summary>
    Private ReadOnly ObalyOdoberanePriVymaze As New HashSet(Of Guid)

#End Region

#Region "Inicializacia"

    ''' <summary>
    ''' Pripoja sa handlery pre DataSourceChanged, aby bolo mozne reagovat na zmenu
    ''' zdroja dat v gridoch, a vykonavat po zmene potrebne ukony.
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler UPanelGridPalety.GridControl.DataSourceChanged, AddressOf GridControl_DataSourceChanged
        AddHandler UPanelGridObsahPalety.GridControl.DataSourceChanged, AddressOf GridControl_DataSourceChanged

    End Sub

    ''' <summary>
    ''' Inicializovanie pre pouzitie v dialogovom okne, vhodne pre zobrazenie a
    ''' upravu existujuceho dokladu (s vyvolavajucim dokladom spolocny UnitOfWork)
    ''' </summary>
    ''' <param name="dokladVE"></param>
    ''' <param name="aplikaciaWin"></param>
    ''' <param name="povolEdit"></param>
    Public Sub Inicializacia(ByVal dokladVE As tDokladVE, ByVal aplikaciaWin As AplikaciaWin, ByVal povolEdit As Boolean)
        ' Kept False during setup so that events raised by the Init calls do not run the handlers
        ' on a half-configured panel.
        Inicializovane = False
        RezimPrehladu = False
        Doklad = dokladVE
        ' Editing is allowed only for a DL document that is not of the Vydajka collector type, and
        ' only when the caller permits it.
        PovolenaZmena = povolEdit _
            AndAlso Doklad.DL _
            AndAlso Not Doklad.TypZbernehoDokladu = eTypZbernyDoklad.Vydajka

        PripravPanely()

        UPanelGridPalety.InitAsChildEdit(Doklad, "PaletySSCC", GetType(EditDlPaleta), aplikaciaWin, True, Nothing, True)
        UPanelGridObsahPalety.InitAsChildPanel(UPanelGridPalety, "Polozky",
                                               GetType(EditDlPaletaPol), aplikaciaWin, False, False)

        DokonciInicializaciu()
    End Sub

    ''' <summary>
    ''' Inicializovanie pre pouzitie v gridovom liste, vhodne pre zobrazenie
    ''' a upravu viacerych dokladov naraz.
    ''' </summary>
    ''' <param name="panelDokladov"></param>
    Public Sub InitAsGridChild(ByVal panelDokladov As uPanelGrid)
        Inicializovane = False
        RezimPrehladu = True
        PovolenaZmena = False

        PripravPanely()

        UPanelGridPalety.InitAsChildPanel(panelDokladov, "PaletySSCC",
                                          GetType(EditDlPaleta), panelDokladov.oAplikaciaWin, False, False)
        UPanelGridObsahPalety.InitAsChildPanel(UPanelGridPalety, "Polozky",
                                               GetType(EditDlPaletaPol), panelDokladov.oAplikaciaWin, False, False)

        DokonciInicializaciu()
    End Sub

    ''' <summary>
    ''' Vlastnosti spolocne pre vsetky sposoby inicializacie panela
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PripravPanely()
        UPanelGridPalety.defVolbaTlacak = 1461
        UPanelGridPalety.DataObjectType = GetType(tDlPaleta)
        UPanelGridObsahPalety.DataObjectType = GetType(tDlPaletaPol)

        For Each panelGrid As uPanelGrid In {UPanelGridPalety, UPanelGridObsahPalety}
            panelGrid.Enabled = True
            panelGrid.NovyDisabled = Not PovolenaZmena
            panelGrid.OpravaDisabled = Not PovolenaZmena
            panelGrid.VymazDisabled = Not PovolenaZmena
            panelGrid.ZakazEdit = Not PovolenaZmena
            panelGrid.jePrezeraciMod = Not PovolenaZmena

            ' In dialog mode deletes stay in the shared UnitOfWork until the document is saved. In
            ' overview mode each delete is committed.
            panelGrid.NerobCommitPriDelete = Not RezimPrehladu

            ' Rows are never edited inline in the grid. Changes go only through the edit forms.
            CType(panelGrid.GridView.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
        Next
    End Sub

    Private Sub DokonciInicializaciu()
        Call NastavStlpce()

        ' A set Manager means the button was added by an earlier initialization. This keeps
        ' repeated initialization from adding it twice.
        If ButtonVygenerovatPalety.Manager Is Nothing Then
            'Tlacidlo sa prida do baru panela paliet
            UPanelGridPalety.BarManagerGrid.Items.Add(ButtonVygenerovatPalety)
            UPanelGridPalety.BarHlavny.AddItem(ButtonVygenerovatPalety).BeginGroup = True
        End If
        ButtonVygenerovatPalety.Enabled = PovolenaZmena

        ' Set before ObnovRozpis so the handlers react to the refresh it triggers.
        Inicializovane = True

        Call ObnovRozpis()
    End Sub

    Private Sub NastavStlpce()

        With UPanelGridPalety.GridView
            .Columns.Clear()
            .Columns.AddVisible("Poradie", "Paleta č.").Width = 80
            .Columns.AddVisible("SSCC", "SSCC").Width = 170
            .Columns.AddVisible("ObalNazov", "Obal").Width = 250
            .Columns.AddVisible("PocetPoloziek", "Počet položiek").Width = 110
            .Columns.AddVisible("Poznamka", "Poznámka").Width = 300
            ' Pallets are listed in the order of their Poradie.
            .Columns("Poradie").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        End With

        With UPanelGridObsahPalety.GridView
            .Columns.Clear()
            .Columns.AddVisible("Cislo", "Číslo").Width = 120
            .Columns.AddVisible("Nazov", "Popis").Width = 350
            With .Columns.AddVisible("Mnozstvo", "Množstvo")
                .Width = 120
                .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ' Quantities are shown with three decimal places.
                .DisplayFormat.FormatString = "n3"
            End With
            .Columns.AddVisible("MJ", "MJ").Width = 70
        End With

        NastavZobrazovaneVlastnosti(UPanelGridPalety.GridControl)
        NastavZobrazovaneVlastnosti(UPanelGridObsahPalety.GridControl)
    End Sub

    ''' <summary>
    ''' Nastavenie vlastnosti DisplayableProperties zdroja dat gridu.
    ''' DisplayableProperties musi obsahovat aj zobrazene stlpce, lebo inak nebudu dostupne
    ''' v inplace editore.
    ''' </summary>
    Private Sub NastavZobrazovaneVlastnosti(ByVal grid As DevExpress.XtraGrid.GridControl)
        Dim zdroj As XPBaseCollection = TryCast(grid.DataSource, XPBaseCollection)
        ' Sources that are not XPO collections, including Nothing, are left unchanged.
        If zdroj Is Nothing Then Return

        Dim zobrazeneStlpce() As String
        If grid Is UPanelGridPalety.GridControl Then
            zobrazeneStlpce = {"Oid", "SSCC", "Poradie", "ObalNazov", "PocetPoloziek", "Poznamka"}
        Else
            zobrazeneStlpce = {"Oid", "Cislo", "Nazov", "Mnozstvo", "MJ"}
        End If

        ' Keeps whatever properties the source already lists and appends the displayed columns,
        ' dropping blanks and duplicates. Example: "Oid;Foo" becomes
        ' "Oid;Foo;SSCC;Poradie;ObalNazov;PocetPoloziek;Poznamka".
        Dim povodne As String = If(zdroj.DisplayableProperties, "")
        Dim novePod As String = String.Join(";", povodne.Split(";"c) _
                                         .Concat(zobrazeneStlpce) _
                                         .Where(Function(p) Not String.IsNullOrWhiteSpace(p)) _
                                         .Distinct())

        ' Assigned only when the value differs. Under Option Compare Text this comparison ignores
        ' case.
        If zdroj.DisplayableProperties <> novePod Then zdroj.DisplayableProperties = novePod
    End Sub

    ''' <summary>
    ''' Obsluhuje zmenu zdroja dat v niektorom z gridov. Je potrebne vykonat nastavenia
    ''' stlpcov, ktore by sa inak stratili pri opakovanej assignacii DataSource-u
    ''' </summary>
    Private Sub GridControl_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs)
        If IsDisposed OrElse Disposing Then Return

        Call NastavZobrazovaneVlastnosti(CType(sender, DevExpress.XtraGrid.GridControl))
        ' Only a data source change in the pallet grid means a different document row is now
        ' selected in the overview.
        If Inicializovane AndAlso RezimPrehladu AndAlso sender Is UPanelGridPalety.GridControl Then
            Call AktualizujDokladPrehladu()
        End If
    End Sub

#End Region

#Region "Aktualizacia dat a ovladacich prvkov"

    ''' <summary>
    ''' Aktualizuje referenciu na doklad pre panel, ktory je sucastou gridu dokladov,
    ''' a nastavi prvky panela podla toho, ci je mozne doklad editovat
    ''' </summary>
    Private Sub AktualizujDokladPrehladu()
        ' In dialog mode Doklad and PovolenaZmena are fixed by Inicializacia, so calls from
        ' ObnovRozpis return here.
        If Not RezimPrehladu OrElse IsDisposed OrElse Disposing Then Return

        ' Doklad stays Nothing when no pallet data is bound or the parent is disposed.
        ' MoznoUpravitDoklad then returns False and every edit control is disabled.
        Doklad = Nothing
        If UPanelGridPalety.GridControl.DataSource IsNot Nothing Then
            Dim parent As tDokladVE = TryCast(UPanelGridPalety.ParentObject, tDokladVE)
            If parent IsNot Nothing AndAlso Not parent.IsDisposed Then
                Doklad = parent
            End If
        End If

        PovolenaZmena = MoznoUpravitDoklad(Doklad)

        For Each panelGrid As uPanelGrid In {UPanelGridPalety, UPanelGridObsahPalety}
            panelGrid.NovyDisabled = Not PovolenaZmena
            panelGrid.OpravaDisabled = Not PovolenaZmena
            panelGrid.VymazDisabled = Not PovolenaZmena
            panelGrid.ZakazEdit = Not PovolenaZmena
            panelGrid.jePrezeraciMod = Not PovolenaZmena
        Next

        ButtonVygenerovatPalety.Enabled = PovolenaZmena

        UPanelGridPalety.ObnovStatusBar()

        NastavTlacidlaObsahu()
    End Sub

    Private Function MoznoUpravitDoklad(dokladVE As tDokladVE) As Boolean
        ' The overview-mode edit condition. The document must be live, saveable and outside a
        ' locked year, and the parent document panel must not be read-only.
        Return dokladVE IsNot Nothing _
            AndAlso Not dokladVE.IsDisposed _
            AndAlso Not dokladVE.IsDeleted _
            AndAlso dokladVE.DL _
            AndAlso Not dokladVE.TypZbernehoDokladu = eTypZbernyDoklad.Vydajka _
            AndAlso Not dokladVE.ZakazanySave _
            AndAlso Not dokladVE.Uow.AplikaciaData.JeZamknutyRokPreAplikaciu(dokladVE.ClassInfo) _
            AndAlso Not UPanelGridPalety.ParentPanel.ZakazEdit _
            AndAlso Not UPanelGridPalety.ParentPanel.jePrezeraciMod
    End Function

    ''' <summary>
    ''' Obsluzny handler pre zmenu dat v hornom (palety) gride. Vyvola aktualizaciu
    ''' dokladu a nastavi ovladacie prvky.
    ''' </summary>
    Private Sub Palety_RefreshDataFromParent() Handles UPanelGridPalety.RefreshDataFromParent
        If Inicializovane Then Call AktualizujDokladPrehladu()
    End Sub

    ''' <summary>
    ''' Obsluzny handler pre zmenu dat v dolnom (obsah) gride. Nastavi ovladacie prvky
    ''' gridu obsahu palety.
    ''' </summary>
    Private Sub Obsah_RefreshDataFromParent() Handles UPanelGridObsahPalety.RefreshDataFromParent
        If Inicializovane Then Call NastavTlacidlaObsahu()
    End Sub

    ''' <summary>
    ''' Obsluzny handler pre zmenu (poctu) riadkov v dolnom (obsah) gride.
    ''' Vyvola obnovenie dat v hornom (palety) gride, aby sa aktualizovala
    ''' informacia o poctoch poloziek v jednotlivych paletach.
    ''' </summary>
    Private Sub Obsah_GridRowCountChanged() Handles UPanelGridObsahPalety.GridRowCountChanged
        If Not Inicializovane Then Return

        ' Refreshes the item count column of the pallets after rows are added to or removed from a
        ' pallet.
        UPanelGridPalety.GridView.RefreshData()
        Call NastavTlacidlaObsahu()
    End Sub

    ''' <summary>
    ''' Nastavi dostupnost ovladacich prvkov dolneho gridu (obsahu palety) na zaklade
    ''' oznaceneho riadka v hornom (palety) gride. Ak nie je ziadna paleta oznacena,
    ''' editacia obsahu sa zakaze.
    ''' </summary>
    Private Sub NastavTlacidlaObsahu()
        If IsDisposed OrElse Disposing Then Return

        'Rozhodneme, ci je mozne editovat obsah palety
        Dim paleta As tDlPaleta = Nothing
        ' Pallet contents can be edited only while a live, undeleted pallet is focused in the
        ' upper grid.
        If PovolenaZmena AndAlso Doklad IsNot Nothing AndAlso Not Doklad.IsDisposed _
        AndAlso UPanelGridPalety.GridControl.DataSource IsNot Nothing Then
            paleta = TryCast(UPanelGridPalety.GridView.GetFocusedRow(), tDlPaleta)
        End If
        Dim editovatObsah As Boolean = PovolenaZmena AndAlso paleta IsNot Nothing _
            AndAlso Not paleta.IsDisposed AndAlso Not paleta.IsDeleted

        'Nastavime dostupnost ovladacich prvkov gridu
        UPanelGridObsahPalety.NovyDisabled = Not editovatObsah
        UPanelGridObsahPalety.OpravaDisabled = Not editovatObsah
        UPanelGridObsahPalety.VymazDisabled = Not editovatObsah
        UPanelGridObsahPalety.ZakazEdit = Not editovatObsah
        UPanelGridObsahPalety.BarButtonItemNovy.Hint = If(paleta Is Nothing, _
                                                        "Najprv vyberte alebo pridajte paletu v hornom gride.", _
                                                        "")
        UPanelGridObsahPalety.ObnovStatusBar()
    End Sub

    ''' <summary>
    ''' Obsluzny handler pre zmenu oznaceneho riadku v hornom (palety) gride.
    ''' Vyvola nastavenie dostupnosti ovladacich prvkov dolneho gridu (obsahu palety).
    ''' </summary>
    Private Sub Palety_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) _
    Handles UPanelGridPalety.FocusedRowChanged
        If Inicializovane Then Call NastavTlacidlaObsahu()
    End Sub

    ''' <summary>
    ''' Vyvola nastavenie dostupnosti ovladacich prvkov dolneho gridu (obsahu palety)
    ''' pre (aktualny) oznaceny riadok v hornom (palety) gride.
    ''' </summary>
    Private Sub Palety_GridRowCountChanged() Handles UPanelGridPalety.GridRowCountChanged
        If Inicializovane Then Call NastavTlacidlaObsahu()
    End Sub

#End Region

#Region "Zmena dat"

    ''' <summary>
    ''' Obsluha udalosti vytvorenia editacneho dialogu v oboch gridoch panela.
    ''' Pouziva sa na specifikaciu objektu, do ktoreho sa pridava nova paleta,
    ''' resp. nova polozka palety. Mimo rezimu prehladu sa pouziva UnitOfWork dokladu.
    ''' </summary>
    ''' <param name="EDP"></param>
    Private Sub PredEditFormCreate(ByVal EDP As EditDetailParametre) _
    Handles UPanelGridPalety.PredEditFormCreate, _
            UPanelGridObsahPalety.PredEditFormCreate
        ' In overview mode the edit form commits its own UnitOfWork. Otherwise it works in the
        ' document's UnitOfWork without committing. A new pallet is attached to the document's
        ' PaletySSCC, and a new content row to the focused pallet.
        If RezimPrehladu Then
            EDP.Commit = True
            EDP.UseMyUow = False
        Else
            EDP.Commit = False
            EDP.UseMyUow = True
            EDP.Uow = Doklad.Uow
            If EDP.PanelGrid Is UPanelGridPalety Then
                EDP.ParentObject = Doklad
                EDP.DetailMember = "PaletySSCC"
            Else
                EDP.ParentObject = TryCast(UPanelGridPalety.GridView.GetFocusedRow(), tDlPaleta)
                EDP.DetailMember = "Polozky"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Aktualizovanie rozpisu paliet
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ObnovRozpis()
        Call AktualizujDokladPrehladu()

        'Obsah palety sa obnovi po obnoveni paliet
        NastavZobrazovaneVlastnosti(UPanelGridPalety.GridControl)
        UPanelGridPalety.GridControl.RefreshDataSource()
        ' Focuses the first pallet when none is focused, so the content grid has a pallet to show.
        If UPanelGridPalety.GridView.DataRowCount > 0 _
        AndAlso UPanelGridPalety.GridView.FocusedRowHandle < 0 Then
            UPanelGridPalety.GridView.FocusedRowHandle = 0
        End If

        ' The content grid is a child of the focused pallet, so it is refreshed only after the
        ' pallets.
        UPanelGridPalety.Data.RefreshChildPanelsData()

        NastavZobrazovaneVlastnosti(UPanelGridObsahPalety.GridControl)
        UPanelGridObsahPalety.GridControl.RefreshDataSource()

        UPanelGridPalety.ObnovStatusBar()
        NastavTlacidlaObsahu()
    End Sub

    ''' <summary>
    ''' Potvrdenie, ci sa maju pri vymaze paliet znizit aj obaly na polozkach dokladu
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function PotvrdZnizenieObaluPriVymaze(ByVal text As String) As Boolean
        ' Subclasses can replace this confirmation.
        Return Info.Yn(True, text)
    End Function

    ''' <summary>
    ''' Priprava pred vymazom oznacenych paliet
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Palety_BeforeDeleteSelection(ByVal deleteObjects As System.Collections.IList, ByRef cancelDelete As Boolean) _
    Handles UPanelGridPalety.BeforeDeleteSelection
        ' Cleared on every batch, even an already cancelled one, so Oids left over from an earlier
        ' prompt cannot mark pallets in this delete.
        ObalyOdoberanePriVymaze.Clear()
        If cancelDelete Then Return

        ' Every pallet being deleted first gets the flag reset to False. Answering No, or having
        ' no source packaging line, then deletes only the SSCC pallet and its contents.
        Dim vymazaneNezmazane = deleteObjects.OfType(Of tDlPaleta)().
                Where(Function(p) Not p.IsDisposed AndAlso Not p.IsDeleted).ToList
        For Each p In vymazaneNezmazane
            p.ZnizitObalPriVymaze = False
        Next

        Dim maObal = vymazaneNezmazane.Where(Function(p) p.ZdrojObalPolozka IsNot Nothing).ToList
        If maObal.Count = 0 Then Return

        ' One summary line per source packaging line. Example: Vydaj_mj 5 with 2 selected pallets
        ' shows "5 → 3". With 5 pallets it shows "5 → 0" and notes that the line will be removed.
        Dim sumaryObalov = maObal.GroupBy(Function(p) p.ZdrojObalPolozka) _
                .Select(Function(g) String.Format("{0}: {1:n0} → {2:n0}",
                        g.Key.Cislo, g.Key.Vydaj_mj, g.Key.Vydaj_mj - g.Count()) &
                                 If(g.Key.Vydaj_mj = g.Count(), " (riadok sa odstráni)", "")).ToList
        Dim zobrazovanyText As String = "Odobrať obaly vybraných paliet aj z položiek dokladu?" _
            & vbNewLine & String.Join(vbNewLine, sumaryObalov) _
            & vbNewLine & vbNewLine _
            & "Zmení sa skladový výdaj a príslušná cena. " _
            & "Nie: vymazať iba SSCC palety a ich obsah."
        If Not PotvrdZnizenieObaluPriVymaze(zobrazovanyText) Then Return

        ' Any ExceptionValidaciaCommit cancels the whole selection delete. Oids are recorded only
        ' after every pallet in the loop has been prepared.
        Try
            For Each p In maObal
                PaletySsccSluzba.PripravZnizenieObaluPriVymaze(p)
            Next
            ' Paleta_BeforeDelete reads these Oids for each pallet in turn.
            ObalyOdoberanePriVymaze.UnionWith(maObal.Select(Function(p) p.Oid))
        Catch ex As ExceptionValidaciaCommit
            cancelDelete = True
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Nastavenie znizenia obalu pred vymazom jednotlivej palety
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Paleta_BeforeDelete(ByVal deleteObject As XPObjectObneDor, ByRef cancelDelete As Boolean,
                                    ByRef hlaskyMazania As List(Of String)) _
    Handles UPanelGridPalety.BeforeDelete
        Dim paleta As tDlPaleta = TryCast(deleteObject, tDlPaleta)
        If paleta Is Nothing Then Return
        ' HashSet.Remove returns True only for an Oid recorded by the confirmed batch prompt, and
        ' it consumes that Oid. Each pallet therefore gets the flag at most once, and never when
        ' the delete was cancelled.
        paleta.ZnizitObalPriVymaze = ObalyOdoberanePriVymaze.Remove(paleta.Oid) AndAlso
            Not cancelDelete
    End Sub

    ''' <summary>
    ''' Obsluha zmeny dat v gride tohto panela na zaklade editovania v editacnom okne.
    ''' V rezime prehladu vola obnovu dat z pouzitej databazy
    ''' </summary>
    ''' <param name="editForm">Editacne okno</param>
    ''' <param name="panel">Panel, v ktorom doslo k editacii dat</param>
    ''' <param name="editObject">Objekt, ktory bol v editacnom okne
    ''' otvoreny</param>
    ''' <param name="editObjektCommited">True, ak bol objekt Commitnuty v editacnom
    ''' okne</param>
    ''' <param name="saveStatus"></param>
    Private Sub ZmenaZEditora(ByVal editForm As System.Windows.Forms.Form, ByVal panel As uPanelGrid, ByVal editObject As ObneDor.Fw.Data.XPObjectObneDor, ByVal editObjektCommited As Boolean, ByVal saveStatus As eSaveStatus) Handles UPanelGridPalety.ZmenaGriduZEditFormu, UPanelGridObsahPalety.ZmenaGriduZEditFormu
        Dim editPalety = TryCast(editForm, EditDlPaleta)
        ' A commit in overview mode happened in a separate UnitOfWork, so the data must be
        ' reloaded from the database. In dialog mode the edits already sit in the shared
        ' UnitOfWork and only the view is rebuilt.
        If RezimPrehladu AndAlso editObjektCommited Then
            'Pri zmene obalov na doklade sa obnovia aj polozky dokladu a nadradeny panel
            If editPalety IsNot Nothing AndAlso editPalety.UpraveneObalyNaDoklade Then
                Call ObnovPoZmeneObalov()
            Else
                Call ObnovZDatabazy()
            End If
        Else
            Call ObnovRozpis()
        End If
    End Sub

    ''' <summary>
    ''' Postup obnovy paliet po zmene obalov na doklade
    ''' </summary>
    Private Sub ObnovPoZmeneObalov()
        ' Packaging changes also alter the document lines, so the parent document grid is
        ' refreshed as well.
        Call ObnovZDatabazy(True)
        UPanelGridPalety.ParentPanel.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Obnovi doklad a palety z databazy tak, aby sa jednotlive zaznamy nasilu znova nacitali a bola pouzita aktualna verzia z databazy. 
    ''' Nasledne obnoví rozpis paliet
    ''' </summary>
    Private Sub ObnovZDatabazy(Optional ByVal obnovPolozky As Boolean = False)
        If Doklad IsNot Nothing AndAlso Not Doklad.IsDisposed AndAlso Not Doklad.IsDeleted Then
            ' Forces a re-read of the stored values rather than keeping the cached ones.
            Doklad.Uow.Reload(Doklad, False)
            If obnovPolozky Then
                'obnovime aj polozky dokladu
                For Each pol As tPolFS In Doklad.Polozky.Cast(Of tPolFS)().ToList
                    If Not pol.IsDisposed AndAlso Not pol.IsDeleted Then
                        Doklad.Uow.Reload(pol, False)
                    End If
                Next
                Doklad.Polozky.Reload()
            End If
            'obnovime kolekciu paliet
            Doklad.PaletySSCC.Reload()
            'obnovime obsahy jednotlivych paliet
            For Each pal In Doklad.PaletySSCC
                If Not pal.IsDisposed AndAlso Not pal.IsDeleted Then
                    pal.Polozky.Reload()
                End If
            Next
        End If
        Call ObnovRozpis()
    End Sub

#End Region

#Region "Generovanie paliet"

    ''' <summary>
    ''' Vygeneruje palety a po potvrdeni navrhu vrati pocet vygenerovanych paliet
    ''' </summary>
    ''' <returns>Pocet vygenerovanych paliet, ak sa tak stane, v opacnom pripade 0</returns>
    Private Function VygenerujPalety() As Integer
        If Not RezimPrehladu Then
            ' In dialog mode the suggestion goes into the document's shared UnitOfWork and nothing
            ' is committed here. The changes are saved together with the document.
            Return PotvrdNavrh(Doklad)
        Else
            'V rezime prehladu operujeme s novym unitom a znovu nacitanym dokladom
            Dim pocet As Integer
            Dim upraveneObaly As Boolean
            ' In overview mode the suggestion is applied to a freshly loaded copy of the document
            ' in its own UnitOfWork. Editability is checked again on that copy.
            Using uow As New UnitOfWorkEcoSun(Doklad.Uow.AplikaciaData)
                Dim uDoklad As tDokladVE = uow.GetObjectByKey(Of tDokladVE)(Doklad.Oid)
                If Not MoznoUpravitDoklad(uDoklad) Then _
                    Throw New ExceptionValidaciaCommit("Doklad nie je možné upravovať.")

                pocet = PotvrdNavrh(uDoklad, upraveneObaly)
                ' Changes are committed only when at least one pallet was generated. Otherwise the
                ' UnitOfWork is disposed with nothing saved.
                If pocet > 0 Then uow.CommitChanges()
            End Using
            ' Runs after the Using block, so the reload reads the data that was just committed.
            If pocet > 0 Then
                If upraveneObaly Then ObnovPoZmeneObalov() Else ObnovZDatabazy()
            End If
            Return pocet
        End If
    End Function

    Private Function PotvrdNavrh(ByVal dokladVE As tDokladVE, Optional ByRef upraveneObaly As Boolean = False) As Integer
        Using generovanie As New FormGenerovaniePaliet(UPanelGridPalety.oAplikaciaWin, dokladVE)
            RaiseEvent PredZobrazenimNavrhu(generovanie)
            ' A cancelled dialog returns 0, which skips the commit and the reload in overview
            ' mode.
            If generovanie.ShowDialog(FindForm) <> DialogResult.OK Then Return 0
            ' Whether packaging changes are pending is read before Pouzi applies the suggestion.
            upraveneObaly = generovanie.Navrh.PripraveneZmenyObalov().Count > 0
            Return generovanie.Navrh.Pouzi()
        End Using
    End Function

    ''' <summary>
    ''' Kliknutie na Vygenerovat palety
    ''' </summary>
    Private Sub ButtonVygenerovatPalety_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles ButtonVygenerovatPalety.ItemClick
        ' Editability is evaluated again at click time, because the document may have changed
        ' since the last refresh.
        Call AktualizujDokladPrehladu()
        If Not PovolenaZmena Then Return

        Try
            Dim pocet As Integer = VygenerujPalety()
            ' The view is refreshed even when nothing was generated.
            ObnovRozpis()
        Catch ex As ExceptionValidaciaCommit
            ' Covers the overview-mode check that the document can still be edited, and any
            ' validation raised during generation.
            Info.Vystraha(ex.Message)
        End Try
    End Sub

#End Region

End Class
End Namespace
