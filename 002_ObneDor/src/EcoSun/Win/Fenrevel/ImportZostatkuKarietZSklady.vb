' Fills an open stock document with one line for each warehouse card whose balance passes a chosen
' sign filter, working as a dialog opened from the document's line grid. The second constructor
' takes the document, its unit of work and its edit form from the grid panel. InitProperties then
' builds the warehouse and job-order lookups over that same session, so new lines join the
' document's pending changes. The confirm button runs SpustiPresuny, which checks the date and
' warehouse and calls ImportPoloziekzZostatkovZaSklad; that method queries the cards, reads each
' balance, creates lines and reports progress through ImportPriebeh. Option Compare Text makes
' string comparisons in this file ignore case.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class ImportZostatkuKarietZSklady
    Inherits bXtraForm
    ''' <summary>
    ''' Document that receives the imported lines; depending on Tpoh it is cast to tDokladPIVI,
    ''' tDokladInventura or tDokladFenrevelShop.
    ''' </summary>
    Private DokladPreImport As tDoklad
    Private EditForm As EditDoklad
    ''' <summary>
    ''' Starts as the document's date and is overwritten from BdatumK when the import runs.
    ''' </summary>
    Private DatumImportuZostatkov As Date

    ''' <summary>
    ''' Extra criterion for the warehouse lookup; when it is Nothing, all warehouses are listed.
    ''' </summary>
    Dim custcriteriaSkl As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Dim custcriteriaZak As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    ''' <summary>
    ''' The document's own session: every query and new line uses it, and this code never commits
    ''' it.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun
    Dim ColSklady As XPCollectionSun
    Dim ColZakazky As XPCollectionSun
    Dim upanelgrid As uPanelGridPol
    ''' <summary>
    ''' Only builds the designer components; the fields used by the import are set by the other
    ''' overload.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' Toto volanie sa vyzaduje pre Windows Form Designer.
        InitializeComponent()
        ' Pridajte akukoľvek inicializáciu po volaní funkcie InitializeComponent.
    End Sub
    ''' <summary>
    ''' The fields must be set before InitProperties, because it reads DokladPreImport and
    ''' EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lupanelgrid As uPanelGridPol)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie sa vyzaduje pre Windows Form Designer.
        InitializeComponent()
        upanelgrid = lupanelgrid
        DokladPreImport = CType(upanelgrid.ParentObject, tDoklad)
        DatumImportuZostatkov = DokladPreImport.Datum
        EditUnitOfWork = DokladPreImport.Session
        EditForm = CType(upanelgrid.ParentForm, EditDoklad)
        InitProperties()
    End Sub
    Private Sub InitProperties()
        If Systemove.IsDesignMode Then Exit Sub
        ' For Tpoh 250 with movement code 253, the warehouse list is limited to the document's
        ' warehouse, or emptied with a warning when it has none. For Tpoh 600 with a set
        ' warehouse, the job-order row is hidden and the warehouse lookup is locked, since the
        ' Load handler preselects that warehouse.
        If DokladPreImport.Tpoh = 250 Then
            If DokladPreImport.Typ.TypPohybu.Kod = 253 Then
                If CType(DokladPreImport, tDokladPIVI).Sklad IsNot Nothing Then
                    custcriteriaSkl = CriteriaOperator.Parse("Oid = ? ", CType(DokladPreImport, tDokladPIVI).Sklad.Oid)
                Else
                    vyberetsklad()
                End If
            End If
        ElseIf DokladPreImport.Tpoh = 600 Then
            If CType(DokladPreImport, tDokladInventura).Sklad IsNot Nothing Then
                'ak ma doklad urceny sklad tak vynechanie zoskupenia
                'vyplnenie do cbsklady na prvy zotrieden
                BLayoutControlItemZaZakazku.ContentVisible = False
                pbLookUpEditXpcSklad.Enabled = False
            End If
        End If
        ' When custcriteriaSkl is Nothing, the collection is left unfiltered.
        ColSklady = New XPCollectionSun(EditUnitOfWork, GetType(tSklad), custcriteriaSkl)
        Dim sortsk1 As New SortingCollection()
        sortsk1.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ColSklady.Sorting = sortsk1
        SpolFun.BindXpoLookup(pbLookUpEditXpcSklad, "CisloNazov", ColSklady, "", New String() {"Cislo", "Nazov"}, Nothing, 0)

        ' Only cases of type Zákazka are offered as job orders.
        custcriteriaZak = CriteriaOperator.Parse("Typ=?", eTypPripadu.Zákazka)
        Dim OrganizaciaWhere As CriteriaOperator = Nothing
        ' This cast assumes every document reaching here is a tDokladFenrevelShop. When there is no
        ' Organizacia, OrganizaciaWhere stays Nothing and CriteriaOperator.And drops it, so job
        ' orders of all organizations are listed.
        If CType(DokladPreImport, tDokladFenrevelShop).Organizacia IsNot Nothing Then
            OrganizaciaWhere = CriteriaOperator.Parse("Organizacia.Oid=?", CType(DokladPreImport, tDokladFenrevelShop).Organizacia.Oid)
        End If
        ColZakazky = New XPCollectionSun(EditUnitOfWork, GetType(tPripad), CriteriaOperator.And(custcriteriaZak, OrganizaciaWhere))
        Dim sortzak1 As New SortingCollection()
        sortzak1.Add(New SortProperty("Popis", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ColZakazky.Sorting = sortzak1
        SpolFun.BindXpoLookup(BLookUpEditZaZakazku, "Popis", ColZakazky, "", New String() {"Organizacia.Nazov", "Popis", "Termin", "Zodpovedny.LoginMeno"}, Nothing, 0)
        ' The value chosen in this combo decides which balances ImportPoloziekzZostatkovZaSklad
        ' imports and whether their sign is flipped.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditVyber, GetType(eSposobacitaniaZostatku), String.Empty, Nothing, False)

    End Sub
    Private Sub vyberetsklad()
        ' A freshly generated Guid matches no stored warehouse, so the lookup stays empty and
        ' SpustiPresuny warns instead of importing.
        custcriteriaSkl = CriteriaOperator.Parse("Oid = ? ", Guid.NewGuid)
        Info.Vystraha("Vyberte si sklad prevodu na tento druh dokladu")
    End Sub
    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub
    Private Sub KopirovanieKarietNaSklady_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Whichever of the two Load handlers runs first, an inventory with a warehouse ends up with
    ''' that warehouse selected: this handler overwrites the value, while EditKartaKomponent_Load
    ''' only fills an empty lookup.
    ''' </summary>
    Private Sub EditUcastniciZoznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        BdatumK.EditValue = DatumImportuZostatkov
        If DokladPreImport.Tpoh = 600 Then
            If CType(DokladPreImport, tDokladInventura).Sklad IsNot Nothing Then
                pbLookUpEditXpcSklad.EditValue = CType(DokladPreImport, tDokladInventura).Sklad
            End If
        End If
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form closes even when SpustiPresuny only showed a warning.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        SpustiPresuny()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Builds a card query for the warehouse, narrowed by card group for inventories and by job
    ''' order when one is given. It then reloads each card by Oid and reads its balance, either from
    ''' the job-order stock row or as of datumImportu. If the document or the warehouse is Nothing,
    ''' it returns without doing anything.
    ''' </summary>
    Private Sub ImportPoloziekzZostatkovZaSklad(ByVal lParentObject As tDoklad, ByVal lsklad As tSklad, ByVal datumImportu As Date, ByVal lzakazka As tPripad)
        If lParentObject Is Nothing Then Exit Sub
        Dim mesiac As String = datumImportu.Month.ToString("D2")
        If lsklad Is Nothing Then Exit Sub
        Dim stavy As IQueryable(Of tKarta)
        stavy = From stav As tKarta In New XPQuery(Of tKarta)(EditUnitOfWork)
                Select stav
        Dim filterKont As DevExpress.Data.Filtering.CriteriaOperator = CriteriaOperator.Parse("Sklad.Oid = ?", lsklad.Oid)
        If CType(DokladPreImport, tDokladFenrevelShop).Tpoh = 600 Then
            'iba pre inventury doplnim parametre
            If CType(DokladPreImport, tDokladInventura).KartaSkupina IsNot Nothing Then
                filterKont = CriteriaOperator.And(filterKont, CriteriaOperator.Parse("Katalog.KartaSkupina.Oid = ?", CType(DokladPreImport, tDokladInventura).KartaSkupina.Oid))
            End If
        End If
        ' The job order is also written onto the document itself. If no tKartaStavPripad rows
        ' exist for this job order and warehouse, xs is empty and the filter is not narrowed, so
        ' every card of the warehouse is scanned; FirstOrDefault then returns 0 for their
        ' balances.
        If lzakazka IsNot Nothing Then
            lParentObject.Zakazka = lzakazka
            Dim xs As IQueryable(Of Guid) = (From s As tKartaStavPripad In New XPQuery(Of tKartaStavPripad)(EditUnitOfWork)
                         Where s.Pripad.Oid = lzakazka.Oid AndAlso s.Karta.Sklad.Oid = lsklad.Oid).Select(Function(s) s.Karta.Oid)
            If xs.Count > 0 Then
                filterKont = CriteriaOperator.And(filterKont, New InOperator("Oid", xs))
            End If
        End If

        ' Turns the accumulated criteria into a Where on the XPQuery, so they combine with the
        ' LINQ Where that follows.
        stavy = CType(DevExpress.Data.Linq.Helpers.CriteriaToQueryableExtender.AppendWhere(stavy, New DevExpress.Data.Linq.CriteriaToExpressionConverter(), filterKont), IQueryable(Of tKarta))
        If BCheckEditAjNeskladove.Checked = False Then
            ' Unless the checkbox is ticked, cards whose catalog Charakter is 30 are left out.
            stavy = stavy.Where(Function(x) x.Katalog.Charakter <> 30)
        End If
        ' Only the Oids are materialized; the loop reloads each card one at a time.
        Dim GuidStavu As List(Of Guid) = stavy.Select(Function(stav) stav.Oid).ToList
        Dim CiarovychKariet As Integer = 0
        ' The progress maximum is the card count plus one.
        ImportPriebeh($"Priebeh importu zostatkov z {GuidStavu.Count} kariet  ", "", (GuidStavu.Count + 1).ToString, -1, True, False)
        For Each itemGuid As Guid In GuidStavu
            ' The flag is reset before leaving, so the next progress run does not start out
            ' cancelled; lines added before the cancel stay in the session.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            CiarovychKariet = CiarovychKariet + 1
            Dim skKarta As tKarta = CType(EditUnitOfWork.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", itemGuid)), tKarta)
            Dim VlozitDoSkladu As Boolean = False
            If skKarta Is Nothing = False Then
                Dim stavProdukt As Decimal

                If lzakazka IsNot Nothing Then
                    stavProdukt = (From s As tKartaStavPripad In New XPQuery(Of tKartaStavPripad)(EditUnitOfWork)
                                   Where s.Pripad.Oid = lzakazka.Oid _
                                   AndAlso s.Karta.Sklad.Oid = lsklad.Oid _
                                   AndAlso s.Karta.Oid = skKarta.Oid).Select(Function(s) s.Stav).FirstOrDefault
                Else
                    stavProdukt = skKarta.VratStavkDatumu2(datumImportu)
                End If

                ' Take balances of -3, 0 and 5. VsetkyZostatky imports -3 and 5,
                ' ZaporneZostatkyOtocit imports only -3 (as 3 after the flip below), and any other
                ' mode imports only 5. A zero balance is never imported.
                If BImageComboBoxEditVyber.EditValue = eSposobacitaniaZostatku.VsetkyZostatky Then
                    If stavProdukt <> 0 Then
                        VlozitDoSkladu = True
                    End If
                ElseIf BImageComboBoxEditVyber.EditValue = eSposobacitaniaZostatku.ZaporneZostatkyOtocit Then
                    If stavProdukt < 0 Then
                        VlozitDoSkladu = True
                    End If
                Else
                    If stavProdukt > 0 Then
                        VlozitDoSkladu = True
                    End If
                End If
                If VlozitDoSkladu = True Then
                    Dim PolozkaDokladu As tPol
                    ' Documents of type tDokladFS get the balance as an issue quantity and the
                    ' line is added to Polozky. Inventories get it as a receipt quantity, linked
                    ' only through DokladInventura. Other document types get no line.
                    If TypeOf (lParentObject) Is tDokladFS Then

                        PolozkaDokladu = New tPolFS(EditUnitOfWork)
                        CType(PolozkaDokladu, tPolFS).DokladFS = CType(lParentObject, tDokladFS)
                        PolozkaDokladu.Vydaj_mj = stavProdukt
                        PolozkaDokladu.Vydaj = stavProdukt
                        PolozkaDokladu.SkladKarta = skKarta
                        CType(PolozkaDokladu, tPolFS).DokladFS = CType(lParentObject, tDokladFS)
                        PolozkaDokladu.MJ = skKarta.Katalog.MJ
                        CType(lParentObject, tDokladFS).Polozky.Add(PolozkaDokladu)

                        ' The flip happens after the line is built, so a balance of -4 becomes an
                        ' issue of 4.
                        If BImageComboBoxEditVyber.EditValue = eSposobacitaniaZostatku.ZaporneZostatkyOtocit Then
                            PolozkaDokladu.Vydaj_mj = PolozkaDokladu.Vydaj_mj * (-1)
                            PolozkaDokladu.Vydaj = PolozkaDokladu.Vydaj * (-1)
                        End If
                    ElseIf TypeOf (lParentObject) Is tDokladInventura Then

                        PolozkaDokladu = New tPolInv(EditUnitOfWork)
                        CType(PolozkaDokladu, tPolInv).DokladInventura = CType(lParentObject, tDokladInventura)
                        PolozkaDokladu.Prijem_mj = stavProdukt
                        PolozkaDokladu.Prijem = stavProdukt
                        PolozkaDokladu.SkladKarta = skKarta
                        CType(PolozkaDokladu, tPolInv).DokladInventura = CType(lParentObject, tDokladInventura)
                        PolozkaDokladu.MJ = skKarta.Katalog.MJ
                        If BImageComboBoxEditVyber.EditValue = eSposobacitaniaZostatku.ZaporneZostatkyOtocit Then
                            PolozkaDokladu.Prijem_mj = PolozkaDokladu.Prijem_mj * (-1)
                            PolozkaDokladu.Prijem = PolozkaDokladu.Prijem * (-1)
                        End If

                    End If
                End If
                ' Progress is reported for every card that was found, whether or not it was
                ' imported.
                ImportPriebeh($"{CiarovychKariet} -> {skKarta.Katalog.Cislo}  {skKarta.Katalog.Nazov}", "-", "", CiarovychKariet, False, False)
            End If
        Next
        ImportPriebeh("-", "-", "0", -3, False, False)
        ' Prices are refreshed in the grid only for documents that are not inventories.
        If CType(DokladPreImport, tDokladFenrevelShop).Tpoh <> 600 Then
            upanelgrid.AktualizujCeny(eCenoveHladiny.Žiadna_cena)
        End If
    End Sub

    ''' <summary>
    ''' Public wrapper that passes its arguments straight to the application's progress display.
    ''' </summary>
    Public Sub ImportPriebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
        AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
    End Sub

    ''' <summary>
    ''' Reads the warehouse and date from the dialog and requires the date to fall within the
    ''' application's current year. It then reloads the warehouse by Oid in the document's session
    ''' before importing, with the optional job order.
    ''' </summary>
    Private Sub SpustiPresuny()
        If DataSpolFun.MaHodnotu(pbLookUpEditXpcSklad.EditValue) Then
            DatumImportuZostatkov = CDate(BdatumK.EditValue)
            Dim guidsklad As Guid = CType(pbLookUpEditXpcSklad.EditValue, tSklad).Oid
            ' A date outside the range from RokuZaciatok to RokuKoniec shows that range and
            ' imports nothing; the Date.MinValue check rejects an unset date.
            If DatumImportuZostatkov.Date > Date.MinValue And DatumImportuZostatkov.Date >= AplikaciaData.ROT.AppRok.RokuZaciatok.Date And DatumImportuZostatkov.Date <= AplikaciaData.ROT.AppRok.RokuKoniec.Date Then

                Dim CiarovychSkladov As Integer = 0

                Dim skSklad As tSklad = CType(EditUnitOfWork.FindObject(GetType(tSklad), CriteriaOperator.Parse("Oid = ?", guidsklad)), tSklad)
                CiarovychSkladov = CiarovychSkladov + 1
                If skSklad Is Nothing = False Then
                    ' An empty job-order lookup passes Nothing, which imports the plain warehouse
                    ' balances as of the date.
                    ImportPoloziekzZostatkovZaSklad(DokladPreImport, skSklad, DatumImportuZostatkov, CType(BLookUpEditZaZakazku.EditValue, tPripad))
                End If
            Else
                Info.Vystraha($"Dátum musí byť v rozsahu {AplikaciaData.ROT.AppRok.RokuZaciatok.ToString("dd.MM.yyyy")} - {AplikaciaData.ROT.AppRok.RokuKoniec.ToString("dd.MM.yyyy")}")
            End If
        Else
            Info.Vystraha($"Vyberte si sklad")
        End If
    End Sub

    ''' <summary>
    ''' Preselects the first warehouse by Cislo when nothing is chosen; after vyberetsklad the
    ''' collection is empty, so nothing is selected.
    ''' </summary>
    Private Sub EditKartaKomponent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
        If DataSpolFun.MaHodnotu(pbLookUpEditXpcSklad.EditValue) = False Then
            If ColSklady.Count > 0 Then
                pbLookUpEditXpcSklad.EditValue = ColSklady.Object(0)
            End If
        End If
    End Sub
End Class
End Namespace
