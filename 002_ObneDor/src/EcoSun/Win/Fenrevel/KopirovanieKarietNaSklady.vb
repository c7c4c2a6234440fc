' Lets the user choose target warehouses and copy the selected catalog items or warehouse cards
' into each of them, optionally also copying their component lists. The form saves the warehouse
' choice, opens a fresh InfoList log window and starts a timer, and the timer tick performs the
' copy. The nested PrehladavaniePanelGridu_Kopiruj walks the grid's rows through its base class.
' For each row, NastavRiadok creates or finds the card in every target warehouse and keeps it in
' hlavnaKarta. PripravKopirovanieKomponentovNaNovySklad then reads that field while it rebuilds
' the components, so it must run after NastavRiadok has set it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class KopirovanieKarietNaSklady
    Inherits bXtraForm

#Region "Testovanie pre runtime a designtime"

    Public Sub New(lAplikaciaWin As AplikaciaWin,
                   lGridFormParametre As GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()

    End Sub

#End Region

    Private uPrehladavac As PrehladavaniePanelGridu_Kopiruj
    Private upanelgrid As uPanelGrid
    Private zkariet As Boolean
    Private ajKomponenty As Boolean
    ''' <summary>
    ''' Unit of work used only to initialize the warehouse list box; the copy itself runs in a
    ''' separate unit of work created in SpustiPresuny.
    ''' </summary>
    Dim EditUnitOfWork As UnitOfWorkEcoSun
    Dim lInfoList As InfoList
    ''' <summary>
    ''' When lzkariet is True, rows are warehouse cards (tKarta), otherwise catalog items
    ''' (tKatalog). Component copying is only offered for cards, so the checkbox is unchecked and
    ''' disabled otherwise.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lupanelgrid As uPanelGrid, ByVal lzkariet As Boolean)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        upanelgrid = lupanelgrid
        zkariet = lzkariet
        If zkariet = False Then
            BCheckEditKopirovatAjKomponenty.Checked = False
            BCheckEditKopirovatAjKomponenty.Enabled = False
        End If
        EditUnitOfWork = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)

        InitProperties()
    End Sub

    Private Sub InitProperties()

        If Not Systemove.IsDesignMode Then
            BListBoxSklady.Inicializacia(EditUnitOfWork, upanelgrid.oPomocnyObjekt, LayNew.Cesta)

            ' The selection-type combo is filled from eTypVyberu, defaults to Vsetko_V, drops the
            ' Zaznamenavane_Z6 item and relabels Importovane_Z5. Its value later decides which
            ' grid rows are processed.
            uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(eTypVyberu), BImageComboBoxEditSelectType, {}, My.Resources.ResourceManager)
            BImageComboBoxEditSelectType.EditValue = eTypVyberu.Vsetko_V
            BImageComboBoxEditSelectType.OdstranItem(eTypVyberu.Zaznamenavane_Z6)
            BImageComboBoxEditSelectType.PremenujItem(New [Enum]() {eTypVyberu.Importovane_Z5}, New String() {"Importované záznamy (I)"})

        End If

    End Sub
    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the log window together with the form so it does not outlive it.
    ''' </summary>
    Private Sub KopirovanieKarietNaSklady_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If lInfoList IsNot Nothing Then
            lInfoList.CloseWindow()
            lInfoList = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Stores the warehouse selection and closes without copying anything.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs)
        BListBoxSklady.UlozZoznam()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves the chosen warehouses first, because SpustiPresuny reads ZoznamVybranychSkladov from
    ''' the list box. Any previous log window is replaced so each run starts with an empty log.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        BListBoxSklady.UlozZoznam()

        If lInfoList IsNot Nothing Then
            lInfoList.CloseWindow()
            lInfoList = Nothing
        End If
        If lInfoList Is Nothing Then
            lInfoList = New InfoList(Me.AplikaciaWin)
            lInfoList.ShowWindow()
        End If

        lInfoList.NastavNadpis("Kopírovanie kariet do skladov")

        ' The copy is deferred to the timer tick so this handler returns first and the new log
        ' window can be shown before the long-running work begins.
        Timer1.Enabled = True

    End Sub


    Private Sub SpustiPresuny()
        ajKomponenty = BCheckEditKopirovatAjKomponenty.Checked
        Dim trieda As PrehladavaniePanelGridu_Kopiruj
        ' Each run gets its own new unit of work, so commits and rollbacks during copying do not
        ' touch EditUnitOfWork.
        trieda = New PrehladavaniePanelGridu_Kopiruj(BListBoxSklady.xpcSklady, lInfoList, New UnitOfWorkEcoSun(AplikaciaData), BListBoxSklady.ZoznamVybranychSkladov, zkariet, ajKomponenty)

        ' The base class walks the panel grid's rows according to the selection type, calling
        ' VratRiadok and NastavRiadok for each one. ZobrazPrazdny then writes the final summary
        ' line.
        trieda.PrehladajRiadky(AplikaciaData, upanelgrid, BImageComboBoxEditSelectType.EditValue, False)
        trieda.ZobrazPrazdny()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick fires only once per button click.
        Timer1.Enabled = False
        SpustiPresuny()
    End Sub

    Private Class PrehladavaniePanelGridu_Kopiruj
        Inherits PrehladavaniePanelGridu

        Private UowKopiruj As UnitOfWorkEcoSun
        Private zkariet As Boolean = False
        Private ZoznamSkladov As String()
        Private oInfoList As InfoList
        Private xpcSklady As XPCollectionSun
        ''' <summary>
        ''' Counts target warehouses where a card was either created or already present;
        ''' ZobrazPrazdny uses zero to report that nothing matched.
        ''' </summary>
        Private xpocet As Integer = 0
        Private ajKomponenty As Boolean = False
        ''' <summary>
        ''' Card in the current target warehouse, either newly copied or already existing. It
        ''' becomes the owner (Vyrobok) of copied components and is reset after each warehouse.
        ''' </summary>
        Private hlavnaKarta As tKarta
        ''' <summary>
        ''' Component card in the target warehouse, set by NovaKartaKopiKomponent or by lookup, and
        ''' linked as Komponent of the copied component entry.
        ''' </summary>
        Private novoVytvorenaKarta As tKarta
        Private pocet As Integer = 0

        ''' <summary>
        ''' Resolves a grid row's Oid string to the entity in the base unit of work; Guid.Parse
        ''' throws if the string is not a GUID.
        ''' </summary>
        Protected Overrides Function VratRiadok(lOid As String) As Object
            Dim riadok As Object
            If zkariet Then
                riadok = CType(Uow.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", Guid.Parse(lOid))), tKarta)
            Else
                riadok = CType(Uow.FindObject(GetType(tKatalog), CriteriaOperator.Parse("Oid = ?", Guid.Parse(lOid))), tKatalog)
            End If
            Return riadok
        End Function

        Public Sub New(ByVal lxpcSklady As XPCollectionSun, ByVal lInfoList As InfoList, ByVal pUow As UnitOfWorkEcoSun, ByVal lZoznamSkladov As String, ByVal lzkariet As Boolean, ByVal komponenty As Boolean)
            UowKopiruj = pUow
            zkariet = lzkariet
            xpcSklady = lxpcSklady
            ' The selected warehouses arrive as one semicolon-separated Oid string, for example
            ' "a;b" becomes two targets, a and b.
            ZoznamSkladov = lZoznamSkladov.Split(";"c)
            oInfoList = lInfoList
            ' Restricts the rows processed to those whose OznacX equals "I".
            CustomCriteria = CriteriaOperator.Parse(String.Format("{0} = ?", "OznacX"), "I")
            ajKomponenty = komponenty
        End Sub

        ''' <summary>
        ''' Linear search of the warehouse collection by Oid string. Returns the matching warehouse
        ''' loaded into the given unit of work, or Nothing when the collection is missing or has no
        ''' match.
        ''' </summary>
        Private Function dajSklad(ByVal oidskladu As String, ByVal lluow As UnitOfWorkEcoSun) As tSklad
            Dim vysledok As tSklad = Nothing
            If xpcSklady IsNot Nothing Then
                For Each sklad As tSklad In xpcSklady
                    If oidskladu.Equals(sklad.Oid.ToString()) Then
                        vysledok = lluow.GetObjectByKey(Of tSklad)(sklad.Oid)
                        Exit For
                    End If
                Next
            End If
            Return vysledok
        End Function

        Public Sub ZobrazPrazdny()
            If xpocet = 0 Then
                oInfoList.PridajRiadok("Podmienke nevyhovuje žiadna karta.", "", EnumObrazok.Informacia)
            Else
                oInfoList.PridajRiadok("Kopírovanie kariet ukončené", "", EnumObrazok.Ok)
            End If
        End Sub

        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            ' In catalog mode there is no source warehouse, so oidSkladu stays Guid.Empty and no
            ' target is skipped as the source.
            Dim oidKatalogu As Guid = Guid.Empty
            Dim oidSkladu As Guid = Guid.Empty
            Dim aktualnaKarta As tKarta = Nothing
            Dim katalog As tKatalog = Nothing
            If zkariet Then
                aktualnaKarta = CType(lRow, tKarta)
                katalog = aktualnaKarta.Katalog
                oidKatalogu = aktualnaKarta.Katalog.Oid
                oidSkladu = aktualnaKarta.Sklad.Oid
            Else
                katalog = CType(lRow, tKatalog)
                oidKatalogu = katalog.Oid
                oidSkladu = Guid.Empty
            End If
            Dim sklad As tSklad = Nothing
            For Each oidNovehoSkladu As String In ZoznamSkladov
                ' Skips the card's own warehouse: a card in warehouse a with targets "a;b" is
                ' processed only for b.
                If Not oidSkladu.ToString().Equals(oidNovehoSkladu) Then
                    If zkariet Then
                        sklad = dajSklad(oidNovehoSkladu, aktualnaKarta.Uow)
                    Else
                        sklad = dajSklad(oidNovehoSkladu, UowKopiruj)
                    End If
                    If sklad IsNot Nothing Then
                        If Not ZistiCiExistujeTakaKarta(oidKatalogu, oidNovehoSkladu) Then
                            oInfoList.PridajRiadok("'" & katalog.CisloNazov & "'  zavedená do skladu '" & sklad.CisloNazov & "'", "", EnumObrazok.Ok)
                            xpocet += 1
                            If zkariet Then
                                NovaKartaKopi(aktualnaKarta, katalog, sklad)
                            Else
                                NovaKartazKatalogu(katalog, sklad)
                            End If
                        Else
                            oInfoList.PridajRiadok("'" & katalog.CisloNazov & "' - existuje na sklade '" & sklad.CisloNazov & "', nekopírujem", "", EnumObrazok.Upozornenie)
                            ' The card already exists in this warehouse, so it is loaded as
                            ' hlavnaKarta, letting components still be rebuilt under it below.
                            hlavnaKarta = New XPQuery(Of tKarta)(Uow).Where(Function(karta) karta.Katalog.Oid.ToString().Equals(oidKatalogu) AndAlso karta.Sklad.Oid.ToString().Equals(oidNovehoSkladu)).FirstOrDefault()
                            xpocet += 1
                        End If
                        ' Continues only when a target card exists and passes validation.
                        ' Otherwise the failure is logged and UowKopiruj's transaction is rolled
                        ' back.
                        If hlavnaKarta IsNot Nothing AndAlso hlavnaKarta.Validacia() Then
                            If ajKomponenty Then
                                ' Existing components of the target card are cleared, then
                                ' recreated from the source card's components, or in catalog mode
                                ' from the first card found for the catalog.
                                hlavnaKarta.Komponenty.RemoveAll()
                                If zkariet Then
                                    For Each komponentar As tKomponentar In aktualnaKarta.Komponenty.ToArray()
                                        PripravKopirovanieKomponentovNaNovySklad(komponentar, oidNovehoSkladu)
                                    Next
                                Else
                                    Dim kartaKatalogu As tKarta = New XPQuery(Of tKarta)(Uow).Where(Function(karta) karta.Katalog.Oid.ToString().Equals(oidKatalogu)).FirstOrDefault()
                                    For Each komponentar As tKomponentar In kartaKatalogu?.Komponenty.ToArray()
                                        PripravKopirovanieKomponentovNaNovySklad(komponentar, oidNovehoSkladu)
                                    Next
                                End If
                            Else
                                UowKopiruj.CommitChanges()
                            End If
                        Else
                            oInfoList.PridajRiadok(String.Format("Karta '{0}' na sklade '{1}' nevyhovuje validácii{2}, nekopírujem", katalog?.CisloNazov, sklad?.CisloNazov, If(hlavnaKarta Is Nothing, "", String.Format(" ({0})", hlavnaKarta?.ValidacnaSprava))), "", EnumObrazok.Upozornenie)
                            UowKopiruj.RollbackTransaction()
                        End If
                    End If
                    hlavnaKarta = Nothing
                End If
            Next
            ' For summary variant catalogs, when the FenrevelModulyVarianty visibility is on,
            ' variants are recalculated on the catalog reloaded into UowKopiruj and the result is
            ' committed.
            If katalog.AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyVarianty") AndAlso katalog.VariantTyp = tKatalog.eVariantTyp.Sumarny Then
                Dim katalogVarianty As tKatalog = UowKopiruj.FindObjectByOid(Of tKatalog)(katalog.Oid, False)
                Dim oprava As OpravaVarianty = New OpravaVarianty(katalogVarianty.AplikaciaDataEcoSun)
                oprava.SpustKatalog(katalogVarianty)
                UowKopiruj.CommitChanges()
            End If
        End Sub

        ''' <summary>
        ''' Copies one component link under hlavnaKarta for the single target warehouse given in
        ''' sklad. Every other Oid in ZoznamSkladov is passed over by Continue For, and so is the
        ''' component card's own warehouse.
        ''' </summary>
        Protected Sub PripravKopirovanieKomponentovNaNovySklad(ByVal povodnyKomponentar As tKomponentar, Optional ByVal sklad As String = "")
            Dim oidKatalogu As Guid
            Dim oidSkladu As Guid
            Dim katalog As tKatalog
            Dim komponent As tKarta = povodnyKomponentar.Komponent
            katalog = komponent.Katalog
            oidKatalogu = komponent.Katalog.Oid
            oidSkladu = komponent.Sklad.Oid
            Dim novySklad As tSklad
            For Each oidNovehoSkladu As String In ZoznamSkladov
                If Not oidSkladu.ToString().Equals(oidNovehoSkladu) Then
                    If Not sklad.Equals(oidNovehoSkladu) Then
                        Continue For
                    End If
                    novySklad = dajSklad(oidNovehoSkladu, komponent.Uow)
                    If novySklad IsNot Nothing Then
                        Dim novyKomponentar As tKomponentar
                        ' Ensures the component's card exists in the target warehouse, copying it
                        ' or loading the existing one into novoVytvorenaKarta.
                        If Not ZistiCiExistujeTakaKarta(oidKatalogu, oidNovehoSkladu) Then
                            oInfoList.PridajRiadok("'" & katalog.CisloNazov & "'  zavedená do skladu '" & novySklad.CisloNazov & "'", "", EnumObrazok.Ok)
                            xpocet += 1
                            NovaKartaKopiKomponent(komponent, katalog, novySklad)
                        Else
                            oInfoList.PridajRiadok("'" & katalog.CisloNazov & "' - existuje na sklade '" & novySklad.CisloNazov & "', nekopírujem", "", EnumObrazok.Upozornenie)
                            novoVytvorenaKarta = New XPQuery(Of tKarta)(Uow).Where(Function(karta) karta.Katalog.Oid.ToString().Equals(oidKatalogu) AndAlso karta.Sklad.Oid.ToString().Equals(oidNovehoSkladu)).FirstOrDefault()
                            xpocet += 1
                        End If
                        ' A card that receives components becomes Výrobok unless it is already
                        ' Výrobok or Sada.
                        If hlavnaKarta.Typ <> eTypKarty.Výrobok AndAlso Not (hlavnaKarta.Typ = eTypKarty.Sada) Then hlavnaKarta.Typ = eTypKarty.Výrobok
                        novyKomponentar = Nothing
                        ' The copied link keeps the original's data but points to the
                        ' target-warehouse product and component cards.
                        novyKomponentar = CType(povodnyKomponentar.Kopia(), tKomponentar)
                        novyKomponentar.Vyrobok = hlavnaKarta
                        novyKomponentar.Komponent = novoVytvorenaKarta
                        oInfoList.PridajRiadok("'" & katalog.CisloNazov & "'  pridaná ako komponent pod '" & hlavnaKarta.KatalogCisloNazov & "'", "", EnumObrazok.Ok)
                    End If
                End If
            Next
            ' Commits once after the loop, whether or not a component was added.
            UowKopiruj.CommitChanges()
        End Sub

        ''' <summary>
        ''' Counts cards with the given catalog and warehouse in UowKopiruj; any count above zero
        ''' means the card already exists. A non-GUID warehouse string makes Guid.Parse throw.
        ''' </summary>
        Private Function ZistiCiExistujeTakaKarta(ByVal lOidKatalogu As Guid, ByVal lOidSkladu As String) As Boolean
            Return CInt(UowKopiruj.Evaluate(GetType(tKarta), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Katalog.Oid = ? AND Sklad.Oid = ?", lOidKatalogu, Guid.Parse(lOidSkladu)))) > 0
        End Function

        Private Sub NovaKartaKopiKomponent(ByVal AktualnaKarta As tKarta, ByVal Katalog As tKatalog, ByVal lsklad As tSklad)
            pocet += 1
            ' Copies the component card into the target warehouse and records it in
            ' novoVytvorenaKarta rather than hlavnaKarta, so the product card is left unchanged.
            Dim novaKarta As tKarta = AktualnaKarta.Kopia_KopirovatDoSkladu(lsklad)
            novoVytvorenaKarta = novaKarta
        End Sub

        Private Sub NovaKartaKopi(ByVal AktualnaKarta As tKarta, ByVal Katalog As tKatalog, ByVal lsklad As tSklad)
            pocet += 1
            Dim novaKarta As tKarta = AktualnaKarta.Kopia_KopirovatDoSkladu(lsklad)
            hlavnaKarta = novaKarta
        End Sub

        ''' <summary>
        ''' Catalog mode creates the card from the catalog item itself, in UowKopiruj, since there
        ''' is no source card to copy.
        ''' </summary>
        Private Sub NovaKartazKatalogu(ByVal Katalog As tKatalog, ByVal lsklad As tSklad)
            pocet += 1
            Dim novaKarta As tKarta = Katalog.Kopia_KopirovatDoSkladu(UowKopiruj, Katalog, lsklad)
            hlavnaKarta = novaKarta
        End Sub

    End Class

End Class
End Namespace
