' Generates and cancels stock documents for production orders, and creates production orders from
' customer orders, all through one unit of work per instance. For material issue,
' DajVydajMaterialu breaks product lines into component rows that carry prescribed, issued and
' remaining quantities. A dialog then collects the quantities to issue, and
' GenerovatVydajMaterialuCore writes one transfer document for each distinct pair of source store
' and production store. HV receipts, partial receipts and scrap receipts each build one receipt
' document, and piece production adds an issue from the NV (unfinished production) store. The
' generators read the shared Datum field, which must be set before they run, report through Sprava
' and record new document Oids in VydajkyPoGenerovani.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class Vyroba

    ''' <summary>
    ''' Application data that supplies the GlobalOasis settings and the installation flags that
    ''' switch branches in this class, such as Rallevik, Lanrebex and Zalsania. The Renvinia and
    ''' Galratro checks sometimes go through the base AplikaciaData instead.
    ''' </summary>
    Private ReadOnly ADE As Data.AplikaciaDataEcosun
    Private ReadOnly AWE As Fw.Win.AplikaciaWin
    ''' <summary>
    ''' Lookups by Oid, new documents and commits in this class go through this unit of work, so a
    ''' commit in one method also saves anything still pending from an earlier call on the same
    ''' instance. VyrobnyPrikazZaraditOdradit uses a unit of work of its own.
    ''' </summary>
    Public ReadOnly Uow As Data.UnitOfWorkEcoSun
    ''' <summary>
    ''' Optional. Its form, found with FindForm, is passed as the owner of the dialogs. When it is
    ''' Nothing, the ?. operator passes Nothing instead.
    ''' </summary>
    Private ReadOnly ParentPanel As Fw.Win.uPanelGrid
    ''' <summary>
    ''' Date stamped on generated documents. It is set from a dialog, from ZadajDatum or to Now just
    ''' before generation, and it is read by GenerovatDokladVI, GenerovatVydajZoSkladuNV and the
    ''' private GenerovatPrijemHV. The private partial receipt takes its date as a parameter
    ''' instead.
    ''' </summary>
    Dim Datum As Date
    ''' <summary>
    ''' Message for the caller after a public method returns. Some paths assign it and others append
    ''' with &amp;=, so text from an earlier call on the same instance can stay in front of the new
    ''' message. Cancelling the material-issue dialog leaves "ESC".
    ''' </summary>
    Public Sprava As String
    ''' <summary>
    ''' Oids of the documents kept by the generators. Nothing in this class clears the list, so it
    ''' grows across calls on one instance.
    ''' </summary>
    Public VydajkyPoGenerovani As New List(Of Guid)

    'pre objednávky
    Private GenerovaneVPzOBJ As List(Of Guid)
    ''' <summary>
    ''' This dictionary and the list above exist only while GenerovatVPzOBJ runs. The list holds the
    ''' Oids of production orders created in the current run. The dictionary maps a card Oid to the
    ''' order line that receives more quantity when the same card comes up again. Both are Nothing
    ''' outside that run, so GenerujVP relies on being called from GenerovatVPzOBJ.
    ''' </summary>
    Private GenerovaneVPPOLzOBJ As Dictionary(Of Guid, Data.tVyrobnyPrikazPol)

    ''' <summary>
    ''' Each instance opens a fresh unit of work on the application data taken from the Windows
    ''' application object.
    ''' </summary>
    Sub New(pAppWin As Fw.Win.AplikaciaWin, Optional pParentPanel As Fw.Win.uPanelGrid = Nothing)
        AWE = pAppWin
        ADE = AWE.AplikaciaData
        Uow = New Data.UnitOfWorkEcoSun(ADE)
        ParentPanel = pParentPanel

    End Sub

    ''' <summary>
    ''' One store pair: Zdrojovy is the store of the component's stock card, and Cielovy is the
    ''' production store the material is transferred to.
    ''' </summary>
    Public Class clsSklady
        Public Zdrojovy As Data.tSklad
        Public Cielovy As Data.tSklad
    End Class

    ''' <summary>
    ''' Groups the rows by the pair (store of the row's stock card, production store) and returns
    ''' one clsSklady per distinct pair. Rows that share both stores collapse into one pair. For
    ''' example, rows A→P, A→P and B→P give two pairs, and so two transfer documents.
    ''' </summary>
    Public Shared Function VratKombinacieSkladov(pZoznam As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)) As List(Of clsSklady)
        Return (From pol In pZoznam
                Group pol By Sklad = pol.SkladKarta.Sklad, pol.VyrobnySklad Into skupina = Group
                Select New clsSklady With {.Zdrojovy = Sklad, .Cielovy = VyrobnySklad}).ToList

    End Function

    ''' <summary>
    ''' Interactive material issue for one production order. It builds the component rows, lets the
    ''' user set quantities in VyrobaGenerovatVydajMaterialu, generates the transfer documents and,
    ''' on success, marks the order as Zaradeny. It returns False when the order is missing, the
    ''' dialog is cancelled or generation fails, and Sprava then holds the reason.
    ''' </summary>
    Public Function GenerovatVydajMaterialu(pVyrobnyPrikazOid As Guid, Optional lKorekcia As Boolean = False) As Boolean
        Dim Zoznam As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)

        ' The order is looked up in this instance's unit of work, so the rows and documents
        ' created below share its session.
        Dim VP = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikazOid)
        If VP Is Nothing Then
            Sprava = "Výrobný príkaz nie je možné nájsť!"
            Return False
        End If

        ' Passes True so that the category and the transfer shortfall are also filled when the
        ' Rallevik flag is set.
        Zoznam = DajVydajMaterialu(VP, True)

        ' The dialog works on the same Zoznam collection. DajVydajMaterialu leaves Mnozstvo at 0
        ' on every row, and GenerovatDokladVI later reads Mnozstvo from these rows to decide what
        ' goes on the documents.
        Dim frmSelect = New VyrobaGenerovatVydajMaterialu(AWE, ParentPanel?.FindForm, VP, Zoznam)
        ' Correction mode renames the dialog, calls NaplnitMnozstvo before showing it and focuses
        ' the generate button. The same flag later makes GenerovatDokladVI issue the negative
        ' remainder and set the order's Stav.
        If lKorekcia Then
            frmSelect.Text = "Generovanie dokladov - korekcia"
            frmSelect.NaplnitMnozstvo()
            frmSelect.BSimpleButtonGenerovat.Select()
        End If
        If frmSelect.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Datum must be set before GenerovatVydajMaterialuCore runs, because GenerovatDokladVI
            ' stamps it on every document.
            Datum = frmSelect.BDateEditDatum.EditValue
            Fw.Win.SpolFun.WaitForStartApp(True, "Generujem doklady...", "ČP", Nothing, Nothing, False)
            ' Assigning to the function name sets the return value without leaving the function,
            ' so the Zaradeny step below can still test it.
            GenerovatVydajMaterialu = GenerovatVydajMaterialuCore(VP, Zoznam, lKorekcia)
            Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        Else
            Sprava = "ESC"
            Return False
        End If

        ' VyrobnyPrikazZaraditOdradit commits the flag through its own unit of work, separate from
        ' Uow.
        If GenerovatVydajMaterialu = True Then
            VyrobnyPrikazZaraditOdradit(VP.Oid, True)
        End If

    End Function

    ''' <summary>
    ''' Breaks a document into rows of components to issue. A production order contributes each
    ''' line's Prijem, and a customer order (tDokladODPFV) contributes Objednane. The first loop
    ''' builds the rows and accumulates Mnozstvo and Vydane. The second loop turns these into
    ''' Predpis, Ostava and DostatokPreVyrobu and clears Mnozstvo. jeVydajMaterialu only adds the
    ''' Rallevik category and shortfall.
    ''' </summary>
    Private Function DajVydajMaterialu(Doklad As Data.tDoklad, Optional jeVydajMaterialu As Boolean = False) As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)
        Dim Zoznam As New Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)(Uow)
        Dim VP As tVyrobnyPrikaz
        Dim Obj As tDokladODPFV
        Dim ObjPBO As tDokladODPFV

        ' VP is set for production orders and Obj for customer orders. The later steps branch on
        ' whichever of them is not Nothing.
        VP = TryCast(Doklad, tVyrobnyPrikaz)
        Obj = TryCast(Doklad, tDokladODPFV)

        ObjPBO = Nothing
        If Obj IsNot Nothing Then
            ' ObjPBO is the customer order fetched again in Uow. Each new row links it as
            ' Objednavka, and it selects the order-quantity branch below.
            ObjPBO = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tDokladODPFV)(Obj.Oid)
        End If

        For Each pol As tPol In Doklad.PolozkyBase
            ' Lines without a stock card or catalog, and cards that are not products, have nothing
            ' to break down and are skipped.
            If pol.SkladKarta?.Katalog Is Nothing Then Continue For
            If pol.SkladKarta.Typ <> eTypKarty.Výrobok Then Continue For 'kontrola ci produkt

            ' By default the product card's own component list is used. With the VpKomponentare
            ' setting, a production-order line that has components of its own uses those instead.
            Dim KomponentyCollection = pol.SkladKarta.Komponenty
            If TypeOf pol Is tVyrobnyPrikazPol AndAlso
               ADE.Nastavenia.GlobalOasis.VpKomponentare AndAlso
               DirectCast(pol, tVyrobnyPrikazPol).Komponenty.Count > 0 Then KomponentyCollection = DirectCast(pol, tVyrobnyPrikazPol).Komponenty
            For Each komp As tKomponentar In KomponentyCollection
                ' Each component is fetched again in Uow by Oid before its fields are read and
                ' linked to rows.
                Dim komponent As tKomponentar = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tKomponentar)(komp.Oid)
                ' With Rallevik, components whose catalog Charakter is 30 are left out.
                ' PridajMaterialovuPotrebuDoSumaru applies the same exclusion with no flag check.
                If ADE.SpolocneAppDataEcoSun.Rallevik Then
                    If komponent.Komponent.Katalog.Charakter = 30 Then Continue For
                End If
                ' The target production store is the component's VyrobnySklad when it is set, and
                ' otherwise the store of the component's own stock card.
                Dim CielovySklad As Data.tSklad = komponent.VyrobnySklad
                If CielovySklad Is Nothing Then CielovySklad = komponent.Komponent.Sklad

                Dim VydajMaterialuPol As tVyrobaVydajMaterialu
                ' With VpMatViSumovatPolozky, repeated components merge into one row, matched as
                ' VratExistujucuPolozku decides. Without it, each occurrence of a component gets
                ' its own row.
                If ADE.Nastavenia.GlobalOasis.VpMatViSumovatPolozky Then
                    VydajMaterialuPol = VratExistujucuPolozku(Zoznam, komponent.Komponent, CielovySklad, Doklad)
                Else
                    VydajMaterialuPol = Nothing
                End If
                If VydajMaterialuPol Is Nothing Then
                    VydajMaterialuPol = New tVyrobaVydajMaterialu(Uow)
                    VydajMaterialuPol.SkladKarta = komponent.Komponent
                    VydajMaterialuPol.VyrobnySklad = CielovySklad
                    VydajMaterialuPol.VyrobnyPrikaz = VP
                    VydajMaterialuPol.Objednavka = ObjPBO
                    VydajMaterialuPol.SkupinaZostava = komponent.SkupinaZostava
                    VydajMaterialuPol.Zostava = komponent.Zostava
                    VydajMaterialuPol.Vykres = komponent.Vykres
                    ' Only the line that creates a row sets its dispatch date, and lines merged
                    ' into the row later keep that date. The cast follows the document type:
                    ' production-order lines for VP, customer-order lines otherwise.
                    VydajMaterialuPol.DatumExpedicie = If(VP IsNot Nothing, DirectCast(pol, tVyrobnyPrikazPol).DatumExpedicie, DirectCast(pol, tPolOPF).DatumExpedicie)
                    Zoznam.Add(VydajMaterialuPol)
                End If

                ' Each contributing product is recorded on the row, duplicates included.
                ' GenerovatDokladVI later builds the document note from this list.
                VydajMaterialuPol.Vyrobky.Add(komponent.Vyrobok)

                ' The required quantity is the component quantity times the line quantity. For
                ' example, 2 per piece on a line with Prijem 5 adds 10, and a second merged line
                ' of 3 pieces adds 6 more. For a customer order, Objednane replaces Prijem.
                If VP IsNot Nothing Then
                    VydajMaterialuPol.Mnozstvo += (komponent.Mnozstvo * pol.Prijem)
                ElseIf ObjPBO IsNot Nothing Then
                    VydajMaterialuPol.Mnozstvo += (komponent.Mnozstvo * DirectCast(pol, tPolOPF).Objednane)
                End If

                If ADE.SpolocneAppDataEcoSun.Rallevik AndAlso jeVydajMaterialu = True Then
                    VydajMaterialuPol.KategoriaE = komponent.KategoriaE
                End If

                ' For non-piece production, the issued amount is derived from what was already
                ' produced: 2 per piece with Vyrobene 4 adds 8. A FixneMnozstvo component adds its
                ' quantity once more per line, giving 10.
                If VP IsNot Nothing AndAlso VP.TypKusovaVyroba = False Then
                    VydajMaterialuPol.Vydane += (komponent.Mnozstvo * DirectCast(pol, tVyrobnyPrikazPol).Vyrobene)

                    If komponent.FixneMnozstvo = True Then
                        VydajMaterialuPol.Vydane += komponent.Mnozstvo
                    End If
                End If
            Next
        Next

        'modifikácia množstva
        For Each VydajMaterialu As tVyrobaVydajMaterialu In Zoznam
            ' For piece production, the issued amount comes instead from the stock kept for this
            ' order on the production store (DajStavKartyVP). It is added once per row, after all
            ' lines are summed.
            If VP IsNot Nothing Then
                If VP.TypKusovaVyroba = True Then
                    VydajMaterialu.Vydane += DajStavKartyVP(VydajMaterialu, VP)
                End If
            End If

            ' Mnozstvo is moved into Predpis, and Ostava is what remains after Vydane. With
            ' Predpis 10 and Vydane 4, Ostava becomes 6.
            VydajMaterialu.Predpis += VydajMaterialu.Mnozstvo
            VydajMaterialu.Ostava += (VydajMaterialu.Predpis - VydajMaterialu.Vydane)
            ' Mnozstvo is cleared after use. GenerovatDokladVI later treats it as the quantity to
            ' issue and skips rows where it is still 0.
            VydajMaterialu.Mnozstvo = 0
            If ADE.SpolocneAppDataEcoSun.Rallevik AndAlso jeVydajMaterialu = True Then
                ' The shortfall is Predpis minus the quantity available from DajDostupneMnozstvo,
                ' floored at 0. Predpis 10 with 7 available gives 3, and with 12 available gives
                ' 0.
                Dim DostupneMnozstvo = VyrobaGenerovatVydajMaterialu.DajDostupneMnozstvo(VydajMaterialu, ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav, ADE)
                VydajMaterialu.ChybaPriPrevode = IIf((VydajMaterialu.Predpis - DostupneMnozstvo) > 0, VydajMaterialu.Predpis - DostupneMnozstvo, 0)
            End If

            ' A row counts as covered when the remaining quantity does not exceed the stock on the
            ' component's card. Equality counts as enough.
            If VydajMaterialu.Ostava <= VydajMaterialu.SkladKarta.Stav Then
                VydajMaterialu.DostatokPreVyrobu = True
            Else
                VydajMaterialu.DostatokPreVyrobu = False
            End If
        Next
        Return Zoznam
    End Function

    ''' <summary>
    ''' Material requirement over several production orders. Each order is broken down with
    ''' DajVydajMaterialu, and its rows are summed into one collection. Passing Nothing takes every
    ''' production order from Uow.Query.
    ''' </summary>
    Public Function MaterialovaPotreba(ZoznamVP As List(Of tVyrobnyPrikaz)) As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)
        Dim Zoznam As New Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)(Uow)

        ' And binds tighter than Or, so an order passes when Stav is missing or when Stav is
        ' neither "V" nor "+". When a list is passed, the filter runs in memory, where Option
        ' Compare Text makes the comparison ignore case.
        For Each VP As tVyrobnyPrikaz In (From v In If(ZoznamVP Is Nothing, Uow.Query(Of tVyrobnyPrikaz)(), DirectCast(ZoznamVP, IEnumerable(Of tVyrobnyPrikaz)))
                                          Where IsNothing(v.Stav) Or v.Stav <> "V" And v.Stav <> "+" Select v).ToList
            ' jeVydajMaterialu stays False here, so the Rallevik category and shortfall fields are
            ' not filled.
            Dim ZoznamMP = DajVydajMaterialu(VP)
            ' The summary collection is the first argument, and the rows of this order are the
            ' second.
            PridajMaterialovuPotrebuDoSumaru(Zoznam, ZoznamMP, VP)
        Next

        Return Zoznam
    End Function

    ''' <summary>
    ''' The same summing for customer orders, with no state filter. Passing Nothing takes every
    ''' tDokladODPFV from Uow.Query.
    ''' </summary>
    Public Function MaterialovaPotrebaObj(ZoznamObj As List(Of tDokladODPFV)) As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)
        Dim Zoznam As New Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu)(Uow)

        For Each Obj As tDokladODPFV In (From v In If(ZoznamObj Is Nothing, Uow.Query(Of tDokladODPFV)(), DirectCast(ZoznamObj, IEnumerable(Of tDokladODPFV))) Select v).ToList
            Dim ZoznamMP = DajVydajMaterialu(Obj)
            PridajMaterialovuPotrebuDoSumaru(Zoznam, ZoznamMP, Obj)
        Next

        Return Zoznam
    End Function

    ''' <summary>
    ''' Adds one document's rows to the summary. ZoznamMP is the summary being built, and Zoznam
    ''' holds the rows just produced for Doklad.
    ''' </summary>
    Private Sub PridajMaterialovuPotrebuDoSumaru(ZoznamMP As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu), Zoznam As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu), Doklad As Data.tDoklad)
        For Each pol As tVyrobaVydajMaterialu In Zoznam
            ' Rows with Ostava exactly 0 stay out of the summary, while rows with a negative
            ' Ostava still enter it.
            If pol.Ostava = 0 Then Continue For
            If pol.SkladKarta.Katalog.Charakter = 30 Then Continue For

            ' Doklad decides the merge key. For a piece-production order a summary row matches on
            ' card and store; otherwise it matches on card alone. This lets rows from different
            ' documents merge.
            Dim VydajMaterialuPol = VratExistujucuPolozku(ZoznamMP, pol.SkladKarta, pol.VyrobnySklad, Doklad)
            If VydajMaterialuPol Is Nothing Then
                ' A new summary row is created in Uow with only the card and the production store,
                ' and its quantities are added below.
                VydajMaterialuPol = New tVyrobaVydajMaterialu(Uow)
                VydajMaterialuPol.SkladKarta = pol.SkladKarta
                VydajMaterialuPol.VyrobnySklad = pol.VyrobnySklad
                ZoznamMP.Add(VydajMaterialuPol)
            End If

            ' Quantities are summed field by field. Ostava 6 from one order and 4 from another
            ' give 10 on the summary row.
            VydajMaterialuPol.Predpis += pol.Predpis
            VydajMaterialuPol.Vydane += pol.Vydane
            VydajMaterialuPol.Ostava += pol.Ostava

            ' Sufficiency is recomputed after each addition, so it reflects the combined
            ' remainder. With 10 remaining and card stock 8, the row is not covered, even if each
            ' order alone was.
            If VydajMaterialuPol.Ostava <= VydajMaterialuPol.SkladKarta.Stav Then
                VydajMaterialuPol.DostatokPreVyrobu = True
            Else
                VydajMaterialuPol.DostatokPreVyrobu = False
            End If

            ' Each contributing row is kept on the summary row, so the per-order detail stays
            ' reachable.
            VydajMaterialuPol.MaterialovaPotrebaVP.Add(pol)
        Next
    End Sub

    ''' <summary>
    ''' Returns the stock recorded for this production order on the row's production store, matched
    ''' by catalog, store and order. When no record matches, the result is 0.
    ''' </summary>
    Private Function DajStavKartyVP(pol As tVyrobaVydajMaterialu, vp As tVyrobnyPrikaz) As Decimal
        Dim Stav = (From s In pol.Uow.Query(Of tKartaStavVyrobnyPrikaz)()
                    Where s.Karta.Katalog.Oid = pol.SkladKarta.Katalog.Oid And s.Karta.Sklad.Oid = pol.VyrobnySklad.Oid And s.VyrobnyPrikaz.Oid = vp.Oid
                    Select StavKarty = s.Stav).FirstOrDefault
        Return Stav
    End Function

    ''' <summary>
    ''' Cancels the material documents of a production order. They are deleted and committed one at
    ''' a time, and the first failure stops the run with Sprava set. Documents committed before a
    ''' failure stay deleted. On full success, Zaradeny is cleared.
    ''' </summary>
    Public Function ZrusitVydajMaterialu(pVyrobnyPrikazOid As Guid) As Boolean
        Dim lOK As Boolean = True

        Dim VP = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikazOid)
        If VP Is Nothing Then
            Sprava = "Výrobný príkaz nie je možné nájsť!"
            Return False
        End If

        Fw.Win.SpolFun.WaitForStartApp(True, "Ruším doklady...", "ČP", Nothing, Nothing, False)

        ' Only movements with Tpoh 250 or 150 are removed; other documents attached to the order
        ' are left alone.
        Dim ZoznamFS = (From x As tDokladFS In VP.Pohyby Where x.Tpoh = 250 Or x.Tpoh = 150).ToList
        ' The list is always processed from its head. The first entry is deleted, validated and
        ' committed, and it is removed once IsDeleted confirms the deletion. The loop runs at most
        ' as many times as there were documents at the start.
        For i = 1 To ZoznamFS.Count
            If ZoznamFS.Count = 0 Then
                Exit For
            End If
            ZoznamFS(0).Delete()
            Try
                ' Validation may update the records affected by the deletion. A validation message
                ' stops the loop with lOK False before this deletion is committed.
                If Uow.Validacia(Fw.Data.eUowValidacia.AutoAktualizovatZaznamyKtorychSaToTyka) Then Uow.CommitChanges() Else Sprava = Uow.ValidacnaSprava() : lOK = False : Exit For
            Catch ex As Exception
                Sprava = "Chyba: " & ex.Message : lOK = False : Exit For
            End Try

            If ZoznamFS(0).IsDeleted Then ZoznamFS.RemoveAt(0)
        Next

        ' Zaradeny is cleared only when every deletion succeeded.
        If lOK = True Then VyrobnyPrikazZaraditOdradit(VP.Oid, False)

        Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        Return lOK
    End Function

    ''' <summary>
    ''' Receives the order's products. Interactive mode asks for the date and builds the receipt,
    ''' and for piece production it also issues the order's stock from the NV store. Quiet mode
    ''' dates the documents Now and runs only the NV issue for piece production. On success, the
    ''' order's Stav becomes "V".
    ''' </summary>
    Public Function GenerovatPrijemHV(pVyrobnyPrikazOid As Guid, pTichyRezim As Boolean) As Boolean
        Dim lOK As Boolean

        Dim VP = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikazOid)
        If VP Is Nothing Then
            Sprava = "Výrobný príkaz nie je možné nájsť!"
            Return False
        End If

        If pTichyRezim = False Then
            If ZadajDatum() = True Then
                Fw.Win.SpolFun.WaitForStartApp(True, "Generujem doklady...", "ČP", Nothing, Nothing, False)
                ' For piece production, lOK is replaced by the result of the NV issue, so the
                ' final result follows that step.
                lOK = GenerovatPrijemHV(VP, False)
                If VP.TypKusovaVyroba Then
                    lOK = GenerovatVydajZoSkladuNV(VP)
                End If
                Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            Else
                lOK = False
            End If
        Else
            Datum = Now()
            If VP.TypKusovaVyroba Then
                lOK = GenerovatVydajZoSkladuNV(VP)
            End If
        End If

        ' Stav "V" is committed together with anything still pending in Uow. The generators have
        ' already committed their documents, so a failure here returns False without undoing them.
        If lOK = True Then
            VP.Stav = "V"
            Try
                Uow.CommitChanges()
            Catch ex As Exception
                Sprava = "Chyba: " & ex.Message
                lOK = False
            End Try
        End If

        Return lOK
    End Function

    ''' <summary>
    ''' Partial receipt. After the dialog, the chosen date is used to receive MnozstvoCiastocne per
    ''' line. When BCheckEditUzavrietVP is ticked on a piece-production order, the NV issue follows.
    ''' Unlike the full receipt, this does not change Stav.
    ''' </summary>
    Public Function GenerovatPrijemHVCiastocne(pVyrobnyPrikazOid As Guid) As Boolean
        Dim lOK As Boolean
        Dim VP = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikazOid)

        ' For Rallevik, Vyrobene is refreshed and committed before the dialog reads it.
        If ADE.SpolocneAppDataEcoSun.Rallevik AndAlso VP IsNot Nothing Then
            VP.AktualizujVyrobene()
            Uow.CommitChanges()
        End If

        If VP Is Nothing Then
            Sprava = "Výrobný príkaz nie je možné nájsť!"
            Return False
        End If

        Dim frm = New VyrobaGenerovatPrijemHVCiastocne(AWE, ParentPanel?.FindForm, VP)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Fw.Win.SpolFun.WaitForStartApp(True, "Generujú sa doklady...", "ČP", Nothing, Nothing, False)

            ' Datum is set from the dialog because GenerovatVydajZoSkladuNV reads the field, while
            ' the partial receipt receives the date as an argument.
            Datum = frm.BDateEditDatum.DateTime
            Dim lUzavrietVP = frm.BCheckEditUzavrietVP.Checked

            lOK = GenerovatPrijemHVCiastocne(VP, Datum)
            ' And evaluates both sides. The NV issue runs only when the order is piece production
            ' and the check box is ticked, and its result then replaces lOK.
            If VP.TypKusovaVyroba And lUzavrietVP Then
                lOK = GenerovatVydajZoSkladuNV(VP)
            End If
            Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        Else
            lOK = False
        End If

        If lOK = True Then
            Try
                Uow.CommitChanges()
            Catch ex As Exception
                Sprava = "Chyba: " & ex.Message
                lOK = False
            End Try
        End If

        Return lOK
    End Function

    ''' <summary>
    ''' Receives scrap cards for a production order. The caller's order object supplies
    ''' MnozstvoObjednat for each line, which is copied onto the lines of the order fetched in Uow.
    ''' GenerovatPrijemHV then books each product's Zmatok card with that quantity.
    ''' </summary>
    Public Function GenerovatPrijemZmatkov(pVyrobnyPrikaz As tVyrobnyPrikaz, pTichyRezim As Boolean) As Boolean
        Dim lOK As Boolean
        Dim VP = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikaz.Oid)
        If VP Is Nothing Then
            Sprava = "Výrobný príkaz nie je možné nájsť!"
            Return False
        Else
            'naplnenie poľa MnozstvoObjednat, lebo v tekmare sa do pola Množstvo vydať ukladá stav zmätkov 
            'a po potvrdení sa prepíše na nulu
            For Each Pol As tVyrobnyPrikazPol In VP.PolozkyVP
                ' Lines are matched by Oid. A line that is missing from the caller's object gets
                ' the default value from FirstOrDefault.
                Pol.MnozstvoObjednat = (From p In pVyrobnyPrikaz.PolozkyVP Where CType(p.Oid, Guid) = Pol.Oid Select p.MnozstvoObjednat).FirstOrDefault
            Next
        End If

        If pTichyRezim = False Then
            If ZadajDatum() = True Then
                Fw.Win.SpolFun.WaitForStartApp(True, "Generujem doklady...", "ČP", Nothing, Nothing, False)
                ' The True argument switches the receipt to Zmatok cards with MnozstvoObjednat
                ' quantities.
                lOK = GenerovatPrijemHV(VP, True)
                Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            Else
                lOK = False
            End If
        Else
            Datum = Now()
        End If

        If lOK = True Then
            Try
                Uow.CommitChanges()
            Catch ex As Exception
                Sprava = "Chyba: " & ex.Message
                lOK = False
            End Try
        End If

        Return lOK
    End Function

    ''' <summary>
    ''' Asks for the receipt date in an input box whose editor is a DateEdit preset to Now. A result
    ''' equal to the default Date counts as no answer: the method returns False and Datum keeps its
    ''' previous value.
    ''' </summary>
    Private Function ZadajDatum() As Boolean
        Dim lOla As New DevExpress.XtraEditors.XtraInputBoxArgs()
        lOla.Caption = "Vygenerovať príjem HV a výdaj zo skladu NV"
        lOla.Prompt = "Zadajte dátum príjemky HV"
        lOla.DefaultButtonIndex = 0
        Dim DateEditor As New DevExpress.XtraEditors.DateEdit()
        DateEditor.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Default
        lOla.Editor = DateEditor
        lOla.DefaultResponse = Now()
        Dim lDatum As Date = DevExpress.XtraEditors.XtraInputBox.Show(lOla)

        If lDatum <> Nothing Then
            Datum = lDatum
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the NV issue and the HV receipt linked to the order and clears Stav. Validation and
    ''' commit run twice: first for the deletions together with the cleared state, then again for
    ''' Stav alone when the first pass succeeded.
    ''' </summary>
    Public Function ZrusitPrijemHV(pVyrobnyPrikazOid As Guid) As Boolean
        Dim lOK As Boolean = True

        Dim VP = DirectCast(Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikazOid)
        If VP Is Nothing Then
            Sprava = "Výrobný príkaz nie je možné nájsť!"
            Return False
        End If

        Fw.Win.SpolFun.WaitForStartApp(True, "Ruším doklady...", "ČP", Nothing, Nothing, False)

        ' The state is cleared before the deletions, so they are validated and committed on an open
        ' order (a closed order and its documents refuse both).
        VP.Stav = ""
        ' Either document may be missing, so only the ones that exist are deleted.
        If VP.DokladVydajNV IsNot Nothing Then VP.DokladVydajNV.Delete()
        If VP.DokladPrijemHV IsNot Nothing Then VP.DokladPrijemHV.Delete()

        Try
            If Uow.Validacia(Fw.Data.eUowValidacia.AutoAktualizovatZaznamyKtorychSaToTyka) Then Uow.CommitChanges() Else Sprava = Uow.ValidacnaSprava() : lOK = False
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message : lOK = False
        End Try

        If lOK = True Then
            VP.Stav = ""
            Try
                If Uow.Validacia(Fw.Data.eUowValidacia.AutoAktualizovatZaznamyKtorychSaToTyka) Then Uow.CommitChanges() Else Sprava = Uow.ValidacnaSprava() : lOK = False
            Catch ex As Exception
                Sprava = "Chyba: " & ex.Message : lOK = False
            End Try
        End If

        Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        Return (lOK)
    End Function

    ''' <summary>
    ''' Sets or clears Zaradeny through a new unit of work, so nothing pending in Uow is committed
    ''' with it. A missing order is ignored without a message.
    ''' </summary>
    Private Sub VyrobnyPrikazZaraditOdradit(pVyrobnyPrikazOid As Guid, pZaradit As Boolean)
        Dim NovyUow = New Data.UnitOfWorkEcoSun(ADE)
        Dim VP = DirectCast(NovyUow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tVyrobnyPrikaz)(pVyrobnyPrikazOid)
        If VP IsNot Nothing Then
            VP.Zaradeny = pZaradit
            DirectCast(NovyUow, Fw.Data.UnitOfWorkSun).CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Writes one transfer document per store pair found in the rows. The document type is
    ''' ProtiTypCP_Fa for piece production and ProtiTypObjFa otherwise, and that type must have
    ''' ProtiTyp set. Returns True when at least one document with lines was committed and none
    ''' failed.
    ''' </summary>
    Private Function GenerovatVydajMaterialuCore(pVyrobnyPrikaz As tVyrobnyPrikaz,
                                                 pZoznam As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu),
                                                 Optional lKorekcia As Boolean = False) As Boolean

        Dim lUspech As Boolean = True
        Dim lStornovane As Boolean = False
        Dim lGenerovany As Boolean = False
        Dim Oko As tDokladTyp

        If pVyrobnyPrikaz.TypKusovaVyroba = True Then
            Oko = pVyrobnyPrikaz.Typ.ProtiTypCP_Fa
        Else
            Oko = pVyrobnyPrikaz.Typ.ProtiTypObjFa
        End If
        ' Both checks stop before anything is created, and Sprava names the missing setting.
        If Oko Is Nothing Then Sprava = "Nie je definovaný typ dokladu pre generovanie prevodu materiálu v type dokladu výrobného príkazu!" : Return False
        If Oko.ProtiTyp Is Nothing Then Sprava = "Definovaný typ dokladu pre generovanie prevodu materiálu nemá nastavený proti typ!" : Return False

        Dim ZoznamKombinaciiSkladov = VratKombinacieSkladov(pZoznam)

        For Each soc As clsSklady In ZoznamKombinaciiSkladov
            ' OK sets the result to True, Deleted leaves it unchanged, and Chyba forces False and
            ' stops. Documents of earlier pairs stay committed. Pairs giving OK then Deleted
            ' return True; Deleted then Chyba return False.
            Select Case GenerovatDokladVI(pVyrobnyPrikaz, pZoznam, soc.Zdrojovy, soc.Cielovy, Oko, lKorekcia)
                Case eStavGenerovania.OK
                    lGenerovany = lGenerovany Or lUspech
                Case eStavGenerovania.Deleted
                    lGenerovany = lGenerovany Or lStornovane
                Case eStavGenerovania.Chyba
                    lGenerovany = False
                    Exit For
            End Select
        Next
        Return (lGenerovany)
    End Function

    ''' <summary>
    ''' Outcome of one transfer document: committed with lines, deleted because no row matched its
    ''' pair, or failed to commit.
    ''' </summary>
    Private Enum eStavGenerovania
        OK
        Deleted
        Chyba
    End Enum

    ''' <summary>
    ''' Builds and commits the transfer document for one store pair. Every row is scanned, but only
    ''' rows whose card lies in pZdroj and whose production store is pCiel become lines. The note
    ''' lists the products served. An empty document is deleted and reported as Deleted.
    ''' </summary>
    Private Function GenerovatDokladVI(pVyrobnyPrikaz As tVyrobnyPrikaz, pZoznam As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu), pZdroj As tSklad, pCiel As tSklad, pTyp As tDokladTyp, Optional lKorekcia As Boolean = False) As eStavGenerovania
        Dim lOK As eStavGenerovania = eStavGenerovania.OK

        Dim DokladPrevodkyMaterialu As tDokladVI
        Dim Pol As tPolFS
        Dim poznamka As String

        DokladPrevodkyMaterialu = New tDokladVI(Uow)
        DokladPrevodkyMaterialu.Typ = pTyp
        DokladPrevodkyMaterialu.Sklad = pZdroj
        DokladPrevodkyMaterialu.Protisklad = pCiel
        DokladPrevodkyMaterialu.Datum = Datum
        DokladPrevodkyMaterialu.Zakazka = pVyrobnyPrikaz.Zakazka

        Dim Vyrobky As New List(Of Data.tKarta)
        For Each Riadok As tVyrobaVydajMaterialu In pZoznam

            ' These checks run before the pair filter. With several pairs, a row that lacks a
            ' production store or a quantity appends its message once per pair.
            If Riadok.VyrobnySklad Is Nothing Then
                Sprava &= "Na položke " & Riadok.SkladKarta.KatalogCisloNazov & " nie je zadaný výrobný sklad" & vbCrLf
                Continue For
            End If

            If Riadok.Mnozstvo = 0 Then
                Sprava &= "Na položke " & Riadok.SkladKarta.KatalogCisloNazov & " nebolo zadané množstvo" & vbCrLf
                Continue For
            End If

            If Riadok.SkladKarta.Sklad.Oid = pZdroj.Oid Then
                If Riadok.VyrobnySklad.Oid = pCiel.Oid Then

                    Pol = New tPolFS(Uow)
                    Pol.SetDokladFenrevel(DokladPrevodkyMaterialu)
                    Pol.SkladKarta = Riadok.SkladKarta
                    ' Correction issues the negated remainder instead of the entered quantity, so
                    ' Ostava 3 gives Vydaj -3. Rows with Mnozstvo 0 were already skipped above,
                    ' even in correction mode.
                    If lKorekcia = True Then
                        Pol.Vydaj = -Riadok.Ostava
                    Else
                        Pol.Vydaj = Riadok.Mnozstvo
                    End If
                    Pol.MJ = Riadok.SkladKarta.Katalog.MJ
                    ' With Rallevik, the shortfall and category are copied onto the line by member
                    ' name through SetMemberValue.
                    If ADE.SpolocneAppDataEcoSun.Rallevik Then
                        Pol.SetMemberValue("ChybaPriPrevode", Riadok.ChybaPriPrevode)
                        Pol.SetMemberValue("KategoriaE", Riadok.KategoriaE)
                    End If

                    ' Products are gathered only from rows that became lines on this document.
                    Vyrobky.AddRange(Riadok.Vyrobky)
                End If
            End If
        Next

        ' The document joins the order's Pohyby collection, which is where ZrusitVydajMaterialu
        ' looks for documents to cancel.
        pVyrobnyPrikaz.Pohyby.Add(DokladPrevodkyMaterialu)

        If lKorekcia = True Then
            'uzavretie VP
            If pVyrobnyPrikaz.Stav <> "V" Then
                ' In correction mode, the first document sets Stav to "V", and each line's
                ' Korekcia_mj takes ZostavaVyrobit. Later pairs find Stav already "V" and skip
                ' this step.
                pVyrobnyPrikaz.Stav = "V"
                For Each Polozka As tVyrobnyPrikazPol In pVyrobnyPrikaz.PolozkyVP
                    Polozka.Korekcia_mj = Polozka.ZostavaVyrobit
                Next
            End If
        End If

        'vytvorenie poznamky z vyrobkov
        Dim sVyrobky As List(Of Data.tKarta)
        poznamka = String.Empty

        ' For Rallevik the note lists every product of the order, not only the products served by
        ' this document.
        If ADE.SpolocneAppDataEcoSun.Rallevik Then
            sVyrobky = (From v As tVyrobnyPrikazPol In pVyrobnyPrikaz.PolozkyVP Select v.SkladKarta).ToList
        Else
            sVyrobky = Vyrobky
        End If

        'lanrebex
        If ADE.SpolocneAppDataEcoSun.Lanrebex = True Then
            ' With Lanrebex, the order's note text and a line break come first.
            Dim PoznPokus As String = String.Format("{0}{1}", pVyrobnyPrikaz.PoznamkaText, vbCrLf)
            poznamka &= PoznPokus
        End If

        ' Each distinct product card adds its KatalogCisloNazov, and a line break is inserted only
        ' when the note already has text. Products A, A, B give A and B on two lines.
        For Each karta As Data.tKarta In sVyrobky.Distinct
            poznamka &= If(poznamka.IsNotEmpty, vbCrLf, String.Empty) & karta.KatalogCisloNazov
        Next

        ' The note is stored as RTF, converted by Retazce.Text2Rtf.
        DokladPrevodkyMaterialu.Poznamka = Retazce.Text2Rtf(poznamka)

        ' When no row matched this pair, the document is deleted and reported as Deleted, but the
        ' commit below still runs.
        If DokladPrevodkyMaterialu.Polozky.Count = 0 Then
            DokladPrevodkyMaterialu.Delete()

            lOK = eStavGenerovania.Deleted
        End If

        ' The commit saves everything pending in Uow, including the lines, the order's state
        ' change and any deletion. The Oid is recorded only after the commit succeeds.
        Try
            Uow.CommitChanges()
            VydajkyPoGenerovani.Add(DokladPrevodkyMaterialu.Oid)
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message
            lOK = eStavGenerovania.Chyba
        End Try

        Return (lOK)
    End Function

    ''' <summary>
    ''' Finds a row to merge into. For a piece-production order the key is card plus production
    ''' store. For other documents the key is the card alone; when VP is Nothing, the ?. condition
    ''' is Nothing and counts as false. Returns the first match, or Nothing.
    ''' </summary>
    Private Function VratExistujucuPolozku(pZoznam As Fw.Data.XPCollectionSun(Of tVyrobaVydajMaterialu),
                                           pKarta As Data.tKarta,
                                           pSklad As Data.tSklad,
                                           VyrobnyPrikaz As tDoklad) As tVyrobaVydajMaterialu
        Dim Riadok As tVyrobaVydajMaterialu = Nothing

        Dim VP = TryCast(VyrobnyPrikaz, tVyrobnyPrikaz)
        For Each Rad As tVyrobaVydajMaterialu In pZoznam
            If VP?.TypKusovaVyroba Then
                If Rad.SkladKarta.Oid = pKarta.Oid AndAlso Rad.VyrobnySklad.Oid = pSklad.Oid Then
                    Return Rad
                End If
            Else
                If Rad.SkladKarta.Oid = pKarta.Oid Then
                    Return Rad
                End If
            End If
        Next

        Return Riadok
    End Function

    ''' <summary>
    ''' Issues the order's stock from the NV store using the order type's ProtiTypObjFa. For piece
    ''' production, each non-zero card state (tKartaStavVyrobnyPrikaz) becomes one line that issues
    ''' exactly that quantity. If no lines result, the document is deleted and False is returned.
    ''' </summary>
    Private Function GenerovatVydajZoSkladuNV(pVyrobnyPrikaz As tVyrobnyPrikaz) As Boolean
        Dim lOK As Boolean = True

        Dim KDOko As tDokladTyp
        Dim DokladVydaj As tDokladVI
        Dim PolVydaj As tPolFS

        'vydajka zo sladu nedokončenej výroby
        If pVyrobnyPrikaz.Typ.ProtiTypObjFa Is Nothing Then Sprava = "Nie je definovaný typ dokladu pre generovanie výdaja NV na type dokladu výrobného príkazu!" : Return False
        KDOko = pVyrobnyPrikaz.Typ.ProtiTypObjFa

        DokladVydaj = New tDokladVI(Uow)
        DokladVydaj.Oid = Guid.NewGuid
        DokladVydaj.Typ = KDOko
        DokladVydaj.Datum = Datum
        DokladVydaj.VyrobnyPrikaz = pVyrobnyPrikaz
        DokladVydaj.Zakazka = pVyrobnyPrikaz.Zakazka
        ' Linking the document as DokladVydajNV is what lets ZrusitPrijemHV find and delete it.
        pVyrobnyPrikaz.DokladVydajNV = DokladVydaj

        If ADE.SpolocneAppDataEcoSun.Lanrebex = True Then
            'POZNÁMKA
            DokladVydaj.Poznamka = Retazce.Text2Rtf(pVyrobnyPrikaz.PoznamkaText)
        End If

        If pVyrobnyPrikaz.TypKusovaVyroba = True Then

            For Each soc As tKartaStavVyrobnyPrikaz In pVyrobnyPrikaz.Stavy
                ' Zero states are skipped, while negative ones are issued as negative quantities.
                If soc.Stav = 0 Then Continue For

                PolVydaj = New tPolFS(Uow)
                PolVydaj.SetDokladFenrevel(DokladVydaj)
                PolVydaj.SkladKarta = soc.Karta
                PolVydaj.Vydaj = soc.Stav
                PolVydaj.MJ = soc.Karta.Katalog.MJ

            Next
        End If

        ' Non-piece production adds no lines, so that case always deletes the document and returns
        ' False.
        If DokladVydaj.Polozky.Count = 0 Then
            DokladVydaj.Delete()
            Sprava = "Výdajový doklad nebol vygenerovaný, pretože všetky položky mali nulový stav na sklade nedokončenej výroby"
            lOK = False
        Else
            VydajkyPoGenerovani.Add(DokladVydaj.Oid)
        End If

        ' The commit runs even after a deletion, and a commit failure overrides lOK.
        Try
            Uow.CommitChanges()
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message
            lOK = False
        End Try

        Return lOK
    End Function

    Private Sub PridajKomponenty(kartaHV As tKarta, Doklad As tDokladVI)
        Dim PolVydaj As tPolFS
        For Each komp As tKomponentar In kartaHV.Komponenty
            If komp.Komponent.Komponenty.Count = 0 Then
                PolVydaj = New tPolFS(Uow)
                PolVydaj.SetDokladFenrevel(Doklad)
                PolVydaj.SkladKarta = komp.Komponent
                PolVydaj.Vydaj = komp.Mnozstvo
                PolVydaj.MJ = komp.Komponent.Katalog.MJ
            Else
                'rekurzia
                PridajKomponenty(komp.Komponent, Doklad)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the HV receipt. For piece production, one line is made from the first order line and
    ''' priced by the document type's AkaCena. Otherwise each order line becomes a line priced from
    ''' its card. An empty receipt is deleted, but the result stays True unless the commit fails.
    ''' </summary>
    Private Function GenerovatPrijemHV(pVyrobnyPrikaz As tVyrobnyPrikaz, Optional pZmatky As Boolean = False) As Boolean
        Dim lOK As Boolean = True

        Dim lKDOkoTmp As tDokladTyp
        Dim lDokladPrijem As tDokladPI
        Dim Pol As tPolFS

        ' An order with no lines, or whose type lacks protiTypCP_Obj, stops before anything is
        ' created.
        If pVyrobnyPrikaz.PolozkyVP.Count = 0 Then
            Sprava = "Výrobný príkaz je prázdny!"
            Return False
        End If

        If pVyrobnyPrikaz.Typ.protiTypCP_Obj Is Nothing Then
            Sprava = "Nie je definovaný typ dokladu pre generovanie príjmu HV v parametroch výroby!"
            Return False
        End If

        lKDOkoTmp = pVyrobnyPrikaz.Typ.protiTypCP_Obj

        lDokladPrijem = New tDokladPI(Uow)
        lDokladPrijem.Oid = Guid.NewGuid
        lDokladPrijem.Typ = lKDOkoTmp
        lDokladPrijem.Datum = Datum
        lDokladPrijem.VyrobnyPrikaz = pVyrobnyPrikaz
        lDokladPrijem.Zakazka = pVyrobnyPrikaz.Zakazka
        ' The order number is appended to the receipt's description after " / VP ".
        lDokladPrijem.Popis += " / VP " & If(pVyrobnyPrikaz IsNot Nothing, pVyrobnyPrikaz.Cislo.ToString, Nothing)

        ' Linking the receipt as DokladPrijemHV is what ZrusitPrijemHV uses to find and delete it.
        pVyrobnyPrikaz.DokladPrijemHV = lDokladPrijem

        If ADE.SpolocneAppDataEcoSun.Lanrebex = True Then
            'POZNÁMKA
            lDokladPrijem.Poznamka = Retazce.Text2Rtf(pVyrobnyPrikaz.PoznamkaText)
        End If

        If pVyrobnyPrikaz.TypKusovaVyroba = True Then
            'polozky dokladu
            Pol = New tPolFS(Uow)
            Pol.Oid = Guid.NewGuid
            Pol.SetDokladFenrevel(lDokladPrijem)

            ' Only the first order line is received in piece production; any further lines are not
            ' put on the receipt.
            Dim ojVPPol As tVyrobnyPrikazPol = pVyrobnyPrikaz.PolozkyVP(0)
            Dim VyrObj As Data.tKarta = ojVPPol.SkladKarta

            Pol.SkladKarta = VyrObj
            Pol.Prijem = ojVPPol.Prijem
            Pol.MJ = ojVPPol.MJ

            ' For the numbered price levels and the purchase price, a card in a Neviazany store
            ' uses its own price, and any other card uses the catalog's price. Zadana and unlisted
            ' price types divide Hodnota by the received quantity: Hodnota 1200 over Prijem 4
            ' gives 300. Skladová always takes the catalog's CenaPriem.
            Select Case lDokladPrijem.Typ.AkaCena
                Case eAkaCenaTyp.Cena_1
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph1, VyrObj.Katalog.CenaBezDph1)
                Case eAkaCenaTyp.Cena_2
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph2, VyrObj.Katalog.CenaBezDph2)
                Case eAkaCenaTyp.Cena_3
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph3, VyrObj.Katalog.CenaBezDph3)
                Case eAkaCenaTyp.Cena_4
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph4, VyrObj.Katalog.CenaBezDph4)
                Case eAkaCenaTyp.Cena_5
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph5, VyrObj.Katalog.CenaBezDph5)
                Case eAkaCenaTyp.Cena_6
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph6, VyrObj.Katalog.CenaBezDph6)
                Case eAkaCenaTyp.Cena_7
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph7, VyrObj.Katalog.CenaBezDph7)
                Case eAkaCenaTyp.Cena_8
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaBezDph8, VyrObj.Katalog.CenaBezDph8)
                Case eAkaCenaTyp.Zadana
                    Pol.CenaBezDph = pVyrobnyPrikaz.Hodnota / ojVPPol.Prijem
                Case eAkaCenaTyp.Nákupná
                    Pol.CenaBezDph = If(VyrObj.Sklad.Neviazany, VyrObj.CenaNakupBezDph, VyrObj.Katalog.CenaNakupBezDph)
                Case eAkaCenaTyp.Skladová
                    Pol.CenaBezDph = VyrObj.Katalog.CenaPriem
                Case Else
                    Pol.CenaBezDph = pVyrobnyPrikaz.Hodnota / ojVPPol.Prijem
            End Select

            ' With Renvinia, a serial number record is created from the order line's RenviniaVC.
            If (TryCast(ADE, Fw.Data.AplikaciaData)).SpolocneAppData.Renvinia Then RenviniaVyrobneCislo(ojVPPol, Pol)
        Else
            For Each VPPol As tVyrobnyPrikazPol In pVyrobnyPrikaz.PolozkyVP
                'polozky dokladu
                Dim Polozka As tKarta = VPPol.SkladKarta
                ' In scrap mode, the card's Zmatok replaces the product, and order lines whose
                ' card has no Zmatok add nothing. CType requires the card to be a tKartaSkladova.
                If pZmatky Then
                    Polozka = CType(VPPol.SkladKarta, tKartaSkladova).Zmatok
                    If Polozka Is Nothing Then Continue For
                End If

                Pol = New tPolFS(Uow)
                Pol.Oid = Guid.NewGuid
                Pol.SetDokladFenrevel(lDokladPrijem)

                Pol.SkladKarta = Polozka
                If pZmatky Then
                    Pol.Prijem = VPPol.MnozstvoObjednat
                Else
                    Pol.Prijem = VPPol.Prijem
                End If
                Pol.MJ = VPPol.MJ

                ' Zalsania prices the receipt at the product price; otherwise the price of its
                ' components is used.
                If ADE.SpolocneAppDataEcoSun.Zalsania Then
                    ' With Zalsania, the receipt price is the Zmatok or product card's
                    ' VyrobokCena; otherwise it is the card's CenaKomponentov.
                    Pol.CenaBezDph = Polozka.VyrobokCena
                Else
                    Pol.CenaBezDph = Polozka.CenaKomponentov
                End If

                If (TryCast(ADE, Fw.Data.AplikaciaData)).SpolocneAppData.Renvinia Then RenviniaVyrobneCislo(VPPol, Pol)
            Next
        End If

        ' Only a non-empty receipt is recorded in VydajkyPoGenerovani.
        If lDokladPrijem.Polozky.Count = 0 Then
            lDokladPrijem.Delete()
        Else
            VydajkyPoGenerovani.Add(lDokladPrijem.Oid)
        End If

        Try
            Uow.CommitChanges()
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message
            lOK = False
        End Try

        Return lOK

    End Function

    ''' <summary>
    ''' Partial receipt dated pDatum. Only lines with MnozstvoCiastocne above 0 get a receipt line
    ''' with that quantity. The new receipt replaces DokladPrijemHV on the order, and pricing
    ''' follows the non-piece rule of GenerovatPrijemHV.
    ''' </summary>
    Private Function GenerovatPrijemHVCiastocne(pVyrobnyPrikaz As tVyrobnyPrikaz, pDatum As Date) As Boolean
        Dim lOK As Boolean = True

        Dim lKDOkoTmp As tDokladTyp
        Dim lDokladPrijem As tDokladPI
        Dim Pol As tPolFS

        If pVyrobnyPrikaz.PolozkyVP.Count = 0 Then
            Sprava = "Výrobný príkaz je prázdny!"
            Return False
        End If

        If pVyrobnyPrikaz.Typ.protiTypCP_Obj Is Nothing Then
            Sprava = "Nie je definovaný typ dokladu pre generovanie príjmu HV v parametroch výroby!"
            Return False
        End If

        lKDOkoTmp = pVyrobnyPrikaz.Typ.protiTypCP_Obj

        lDokladPrijem = New tDokladPI(Uow)
        lDokladPrijem.Oid = Guid.NewGuid
        lDokladPrijem.Typ = lKDOkoTmp
        lDokladPrijem.Datum = pDatum
        lDokladPrijem.VyrobnyPrikaz = pVyrobnyPrikaz
        lDokladPrijem.Zakazka = pVyrobnyPrikaz.Zakazka
        lDokladPrijem.Popis += " / VP " & If(pVyrobnyPrikaz IsNot Nothing, pVyrobnyPrikaz.Cislo.ToString, Nothing)

        pVyrobnyPrikaz.DokladPrijemHV = lDokladPrijem

        For Each VPPol As tVyrobnyPrikazPol In pVyrobnyPrikaz.PolozkyVP
            If VPPol.MnozstvoCiastocne > 0 Then

                'polozky dokladu
                Pol = New tPolFS(Uow)
                Pol.Oid = Guid.NewGuid
                Pol.SetDokladFenrevel(lDokladPrijem)
                ' PolozkaOPF stores the customer order line's Oid, which ties the received
                ' quantity back to that line.
                If VPPol.ObjednavkaPol IsNot Nothing Then
                    Pol.PolozkaOPF = VPPol.ObjednavkaPol.Oid
                End If
                Pol.SkladKarta = VPPol.SkladKarta
                Pol.Prijem = VPPol.MnozstvoCiastocne
                Pol.MJ = VPPol.MJ

                If ADE.SpolocneAppDataEcoSun.Zalsania Then
                    Pol.CenaBezDph = VPPol.SkladKarta.VyrobokCena
                Else
                    Pol.CenaBezDph = VPPol.SkladKarta.CenaKomponentov
                End If

                If (TryCast(ADE, Fw.Data.AplikaciaData)).SpolocneAppData.Renvinia Then RenviniaVyrobneCislo(VPPol, Pol)
            End If

        Next

        If lDokladPrijem.Polozky.Count = 0 Then
            lDokladPrijem.Delete()
        Else
            VydajkyPoGenerovani.Add(lDokladPrijem.Oid)
        End If

        Try
            Uow.CommitChanges()
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message
            lOK = False
        End Try

        Return lOK

    End Function

    ''' <summary>
    ''' Creates a serial number record for a received line from the order line's RenviniaVC value.
    ''' Nothing is created when the value is missing or empty, or when the receipt line lacks a card
    ''' or catalog. The record is only added to Uow, and the caller's commit saves it.
    ''' </summary>
    Private Sub RenviniaVyrobneCislo(pVPPolZdroj As tVyrobnyPrikazPol, pFSPolCiel As tPolFS)
        Dim VyrobneCislo As Data.tVyrobneCislo

        If pVPPolZdroj.GetMemberValue("RenviniaVC") Is Nothing Then Exit Sub
        If pFSPolCiel.SkladKarta Is Nothing Or pFSPolCiel.Katalog Is Nothing Then Exit Sub
        Dim rVC As String = pVPPolZdroj.GetMemberValue("RenviniaVC").ToString
        If rVC.IsEmpty Then Exit Sub

        VyrobneCislo = New Data.tVyrobneCislo(Uow)
        VyrobneCislo.Kod = rVC
        VyrobneCislo.KartaOid = pFSPolCiel.SkladKarta.Oid
        VyrobneCislo.KatalogOid = pFSPolCiel.Katalog.Oid
        VyrobneCislo.PolozkaOid = pFSPolCiel.Oid
        VyrobneCislo.Prijem = pFSPolCiel.Prijem
    End Sub
#Region "objednávka"
    ''' <summary>
    ''' Deletes the production orders generated from a customer order. With Rallevik, each order is
    ''' tried separately and the method returns False. Otherwise nothing is deleted if any order is
    ''' Zaradeny or has movements; if none is, all orders are deleted in one validated commit.
    ''' </summary>
    Public Function ZrusitGenerovaneVPzOBJ(objednavka As Data.tDokladODPFV) As Boolean
        Dim lOK As Boolean = True

        ' The collection takes every production order whose Objednavka is this customer order.
        ' This includes nested orders, because GenerujVP sets Objednavka on them too.
        Dim zoznamVP = New Fw.Data.XPCollectionSun(Of Data.tVyrobnyPrikaz)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Objednavka.Oid = ?", objednavka.Oid))

        '-------- rallevik
        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            ' For Rallevik each order is deleted on its own. If validation returns a message, that
            ' order is undeleted and kept. Sprava collects one result per order, and the return
            ' value is False in this branch.
            Dim vyrP As tVyrobnyPrikaz
            Dim VPSprava As String

            ' Orders are visited from the last index down to 0.
            For pol As Integer = zoznamVP.Count - 1 To 0 Step -1
                vyrP = zoznamVP.Item(pol)

                vyrP.Delete()
                Try
                    ' The return value of Validacia is not used; only ValidacnaSprava decides
                    ' between committing and undoing with UnDelete.
                    Uow.Validacia(Fw.Data.eUowValidacia.AutoAktualizovatZaznamyKtorychSaToTyka)
                    VPSprava = Uow.ValidacnaSprava()
                    If VPSprava = String.Empty Then
                        Uow.CommitChanges()
                        Sprava &= String.Format("VP č. {0}: odstránený", vyrP.Cislo) & vbCrLf
                    Else
                        Sprava &= String.Format("VP č. {0}: ", vyrP.Cislo) & VPSprava
                        vyrP.UnDelete()
                    End If
                Catch ex As Exception
                    Sprava &= "Chyba: " & ex.Message & vbCrLf
                End Try

            Next
            ' This branch returns False whatever the individual results are, so callers read
            ' Sprava for the outcome.
            lOK = False

        Else
            If zoznamVP.Count = 0 Then
                Sprava = "K danej objednávke neexistujú žiadne výrobné príkazy"
                lOK = False
            Else
                'NE-rallevik

                For Each vyrPrik As tVyrobnyPrikaz In zoznamVP
                    ' All orders are checked before anything is deleted, and the first order that
                    ' fails ends the method. Exit Function returns the implicit result, which is
                    ' False.
                    If vyrPrik.Zaradeny = True Then
                        Sprava = String.Format("Výrobný príkaz {0} je už zaradený - nie je možné ho zrušiť", vyrPrik.Cislo)
                        lOK = False
                        Exit Function
                    End If
                    If vyrPrik.Pohyby.Count > 0 Then
                        Sprava = String.Format("K výrobnému príkazu {0} existujú pohyby - nie je možné ho zrušiť", vyrPrik.Cislo)
                        lOK = False
                        Exit Function
                    End If
                    ' Each order's NadradenyVP link is cleared before the whole collection is
                    ' deleted in one call.
                    vyrPrik.NadradenyVP = Nothing
                Next
                Uow.Delete(zoznamVP)

                Try
                    ' A validation message or an exception ends the method with False and Sprava
                    ' set, and this batch is not committed.
                    If Uow.Validacia(Fw.Data.eUowValidacia.AutoAktualizovatZaznamyKtorychSaToTyka) Then Uow.CommitChanges() Else Sprava = Uow.ValidacnaSprava() : lOK = False : Exit Function
                Catch ex As Exception
                    Sprava = "Chyba: " & ex.Message : lOK = False : Exit Function
                End Try

            End If
        End If

        Return (lOK)

    End Function


    ''' <summary>
    ''' zoberie z tabuliek OBJ Polozka a vygeneruje pre každý Včt kus VP, objaví sa v tab VP
    ''' </summary>
    ''' <param name="objednavka">doklad OBJ</param> 
    ''' <param name="typ">typ dokladu z lookup edit</param>
    Public Function GenerovatVPzOBJ(objednavka As Data.tDokladODPFV, typ As tDokladTyp) As Boolean
        Sprava = "Výrobné príkazy boli vygenerované"
        Dim lOK As Boolean = True

        ' The tracking list and dictionary are created fresh for this run and dropped at the end,
        ' so merging by card never reaches orders from an earlier run.
        GenerovaneVPzOBJ = New List(Of Guid)
        GenerovaneVPPOLzOBJ = New Dictionary(Of Guid, Data.tVyrobnyPrikazPol)


        ' Lines are processed in PoradieRiadku order, and lines with a quantity of 0 or less are
        ' skipped.
        For Each objPOL As tPolOPF In (From x In objednavka.Polozky.OfType(Of tPolOPF)() Order By x.PoradieRiadku)
            If objPOL.MnozstvoOPF <= 0 Then Continue For

            ' When SkladKarta is Nothing, the ?. comparison yields Nothing, which If treats as
            ' false, so the line is skipped.
            If objPOL.SkladKarta?.Typ = Data.eTypKarty.Výrobok Then
                ' Each product line starts a top-level order with NadradenyVP Nothing. The first
                ' failure stops the loop, and orders already committed remain.
                lOK = GenerujVP(objPOL.SkladKarta, objPOL.MnozstvoOPF, objednavka, typ, objPOL.DatumExpedicie, objPOL, Nothing)
                If lOK = False Then Exit For
            End If
        Next

        GenerovaneVPzOBJ.Clear()
        GenerovaneVPzOBJ = Nothing
        GenerovaneVPPOLzOBJ.Clear()
        GenerovaneVPPOLzOBJ = Nothing
        Return (lOK)

    End Function

    ''' <summary>
    ''' Creates or extends a production order for skladKarta and then recurses into sub-assemblies.
    ''' A card already handled in this run adds its quantity to the existing line; otherwise a new
    ''' order with one line is created under NadradenyVP. Each call commits Uow, so every level is
    ''' saved before its children are generated.
    ''' </summary>
    Private Function GenerujVP(skladKarta As Data.tKarta, mnozstvo As Decimal, objednavka As Data.tDokladODPFV, typ As tDokladTyp, datumExp As Date,
                               polObj As tPolOPF, NadradenyVP As tVyrobnyPrikaz) As Boolean
        Dim lOK As Boolean = True
        Dim VP As tVyrobnyPrikaz
        Dim VPPol As tVyrobnyPrikazPol

        '------------rallevik kontrola mnozstva
        If ADE.SpolocneAppDataEcoSun.Rallevik = True Then
            ' For Rallevik the quantity may not exceed what the order line still offers for
            ' production orders.
            Dim lMozenezadat = polObj.PonukatNaVPzOBJ
            ' If 5 is still open on the customer line and 6 is requested, generation stops with a
            ' message naming the 5 that remain.
            If mnozstvo > lMozenezadat Then
                Sprava = String.Format("Množstvo pre VP nemôže byť vyššie ako je objednané/už v iných VP. Položke {0} chýba len {1}", polObj.Katalog.CisloNazov, lMozenezadat)
                Return False
            End If
        End If

        lOK = True

        'nájdi VP pre objednávku
        VP = Uow.FindObject(Of tVyrobnyPrikaz)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Objednavka.Oid = ? and NadradenyVP=?", objednavka.Oid, NadradenyVP))
        ' An order that already exists for this customer order and parent, and was not created in
        ' this run, blocks generation.
        If VP IsNot Nothing AndAlso GenerovaneVPzOBJ.Contains(VP.Oid) = False Then
            Sprava = "K objednávke už bol vytvorený výrobný príkaz" : Return False
            'ak tam  je a nie v nasom prave vygenerovanom zozname, tak nechcem pridavat na novovygenerovany, ale existujuci POL
        End If

        ' nájdi položku VP na ktorý pripočítam množstvo
        If GenerovaneVPPOLzOBJ.ContainsKey(skladKarta.Oid) Then
            ' The dictionary key is the card Oid alone, so the same card reached at any level or
            ' from any line in this run lands on the same order line. SetModified marks the owning
            ' order as changed.
            VPPol = GenerovaneVPPOLzOBJ(skladKarta.Oid)
            'kvoli hCollectonu
            VPPol.VyrobnyPrikaz.SetModified()
        Else
            VP = New tVyrobnyPrikaz(Uow)
            VP.Typ = Uow.GetObjectByOid(Of tDokladTyp)(typ)
            VP.Datum = Now()
            VP.Objednavka = Uow.GetObjectByOid(Of tDokladODPFV)(objednavka)
            VP.Zakazka = Uow.GetObjectByOid(Of tPripad)(objednavka.Zakazka)
            VP.NadradenyVP = NadradenyVP
            ' Top-level orders are described by the customer order number, and nested ones add the
            ' parent order's number.
            If NadradenyVP Is Nothing Then
                VP.Popis = String.Format("Výrobný príkaz z OBJ {0}", DirectCast(VP.Objednavka, Data.tDokladOPF).CisloOBJ)
            Else
                VP.Popis = String.Format("Výrobný príkaz z OBJ {0} / VP {1}", DirectCast(VP.Objednavka, Data.tDokladOPF).CisloOBJ, NadradenyVP.Cislo)
            End If

            VPPol = New tVyrobnyPrikazPol(Uow)
            VPPol.VyrobnyPrikaz = VP
            VPPol.SkladKarta = Uow.GetObjectByOid(Of Data.tKartaSkladova)(skladKarta)
            VPPol.MJ = VPPol.SkladKarta.Katalog.MJ
            VPPol.Cislo = VPPol.SkladKarta.Katalog.Cislo
            VPPol.Nazov = VPPol.SkladKarta.Katalog.NazovAleboVariantNazov
            VPPol.DatumExpedicie = datumExp
            VPPol.ObjednavkaPol = Uow.GetObjectByOid(Of tPolOPF)(polObj)

            If DirectCast(ADE, Fw.Data.AplikaciaData).SpolocneAppData.Renvinia Then
                ' With Renvinia, the serial number is copied from the customer order line.
                If polObj IsNot Nothing Then VPPol.SetMemberValue("RenviniaVC", polObj.GetMemberValue("RenviniaVC"))
            End If

            GenerovaneVPPOLzOBJ.Add(VPPol.SkladKarta.Oid, VPPol)
        End If

        ' Quantities accumulate. Two customer lines of 2 and 3 for the same product give one order
        ' line with Prijem 5.
        VPPol.Prijem += mnozstvo

        Try
            Uow.CommitChanges()
            ' An order's Oid is tracked only after its commit succeeds; on failure the method
            ' returns False at once.
            If VP IsNot Nothing Then GenerovaneVPzOBJ.Add(VP.Oid)
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message
            Return False
        End Try

        ' Only components that have components of their own get a child order. The child quantity
        ' is the parent quantity times the component quantity, so 3 products with 2 sub-assemblies
        ' each give 6. FixneMnozstvo keeps the component quantity, 2, whatever the parent
        ' quantity. The child inherits the customer line and dispatch date.
        For Each Komp As tKomponentar In VPPol.SkladKarta.Komponenty
            If Komp.Komponent.Komponenty.Count > 0 Then
                Dim mn As Decimal = CDec(mnozstvo * Komp.Mnozstvo)
                If Komp.FixneMnozstvo Then
                    mn = Komp.Mnozstvo
                End If

                lOK = GenerujVP(Komp.Komponent, mn, objednavka, typ, datumExp, polObj, VP)
            End If
        Next


        Return (lOK)
    End Function

    ''' <summary>
    ''' zoberie z tabuliek OBJ Polozka a vygeneruje pre každý Včt kus VP, objaví sa v tab VP
    ''' </summary>
    ''' <param name="objednavka">doklad OBJ</param> 
    ''' <param name="typ">typ dokladu z lookup edit</param>
    Public Function GenerovatJedenVPzOBJ(objednavka As Data.tDokladODPFV, typ As tDokladTyp) As Boolean
        ' Production orders from a customer order, without nesting. vp and polVP are passed by
        ' reference. Without splitting, the first product line creates an order, later lines join
        ' it, and one commit after the loop saves them. With Galratro or Renvinia, each call
        ' creates and commits a new order instead.
        Dim vp As tVyrobnyPrikaz = Nothing
        Dim polVP As tVyrobnyPrikazPol = Nothing

        Dim rozbijat As Boolean = False
        Dim novyVP As Boolean = False

        ' With Galratro or Renvinia, the lines are split into separate production orders.
        If DirectCast(DirectCast(objednavka, Data.XpoEcoSun).AplikaciaDataEcoSun, Data.AplikaciaDataEcoSun).SpolocneAppData.Galratro Or DirectCast(DirectCast(objednavka, Data.XpoEcoSun).AplikaciaDataEcoSun, Data.AplikaciaDataEcoSun).SpolocneAppData.Renvinia Then rozbijat = True

        ' Lines are taken in PoradieRiadku order; quantities of 0 or less and non-product cards
        ' are skipped.
        For Each objPOL As tPolOPF In (From x In objednavka.Polozky.OfType(Of tPolOPF)() Order By x.PoradieRiadku)
            If objPOL.MnozstvoOPF <= 0 Then Continue For

            If objPOL.SkladKarta?.Typ = Data.eTypKarty.Výrobok Then
                ' A Renvinia serial number that does not start with D or Z keeps the whole line
                ' quantity in one order.
                If rozbijat AndAlso PouzitZadaneMnozstvo(objPOL) Then
                    If GenerujVPzPolozkyOBJ(objednavka, typ, vp, polVP, objPOL, objPOL.MnozstvoOPF, True) = False Then
                        Return False
                    End If
                Else
                    If rozbijat Then
                        ' One order per unit: a quantity of 3 makes three orders, each with Prijem
                        ' 1. The counter runs from 1 while it does not exceed the quantity, so a
                        ' fractional remainder adds no order, and 2.5 gives two.
                        For i = 1 To objPOL.MnozstvoOPF
                            If GenerujVPzPolozkyOBJ(objednavka, typ, vp, polVP, objPOL, 1, True) = False Then
                                Return False
                            End If
                        Next
                    Else
                        ' The line joins the shared order without an intermediate commit.
                        If GenerujVPzPolozkyOBJ(objednavka, typ, vp, polVP, objPOL, objPOL.MnozstvoOPF, False) = False Then
                            Return False
                        End If
                    End If
                End If
            End If
        Next

        ' When no line qualified, nothing is pending, yet the method still reports success.
        Try
            Uow.CommitChanges()
            Sprava = "VP bol vygenerovaný."
        Catch ex As Exception
            Sprava = "Chyba: " & ex.Message
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Adds one line to vp, first creating vp when it is Nothing or when novyVP asks for a new
    ''' order. The new vp and polVP go back to the caller. The line copies card, unit, number, name
    ''' and dispatch date from the customer line, and takes mnozstvo as Prijem.
    ''' </summary>
    Private Function GenerujVPzPolozkyOBJ(objednavka As Data.tDokladODPFV, typ As tDokladTyp, ByRef vp As tVyrobnyPrikaz, ByRef polVP As tVyrobnyPrikazPol,
                                          polOBJ As tPolOPF, mnozstvo As Decimal, novyVP As Boolean) As Boolean

        'vyrobny prikaz
        If Nothing Is vp Or novyVP = True Then
            vp = New tVyrobnyPrikaz(Uow)
            vp.Typ = Uow.GetObjectByOid(Of tDokladTyp)(typ)
            vp.Datum = Now()
            vp.Objednavka = Uow.GetObjectByOid(Of tDokladODPFV)(objednavka)
            vp.Zakazka = Uow.GetObjectByOid(Of tPripad)(objednavka.Zakazka)
            vp.Popis = String.Format("Výrobný príkaz z OBJ {0}", DirectCast(objednavka, Data.tDokladOPF).CisloOBJ)
        End If

        'polozka vyrobneho prikazu
        polVP = New tVyrobnyPrikazPol(Uow)
        polVP.VyrobnyPrikaz = vp
        polVP.SkladKarta = Uow.GetObjectByOid(Of Data.tKartaSkladova)(polOBJ.SkladKarta)
        polVP.MJ = polVP.SkladKarta.Katalog.MJ
        polVP.Cislo = polVP.SkladKarta.Katalog.Cislo
        polVP.Nazov = polVP.SkladKarta.Katalog.NazovAleboVariantNazov
        polVP.DatumExpedicie = polOBJ.DatumExpedicie
        polVP.ObjednavkaPol = Uow.GetObjectByOid(Of tPolOPF)(polOBJ)
        polVP.Prijem = mnozstvo

        If DirectCast(ADE, Fw.Data.AplikaciaData).SpolocneAppData.Renvinia Then
            If polOBJ IsNot Nothing Then polVP.SetMemberValue("RenviniaVC", polOBJ.GetMemberValue("RenviniaVC"))
        End If
        ' For Rallevik a line that fails validation stops the run, and Sprava carries the message.
        If ADE.SpolocneAppDataEcoSun.Rallevik Then
            ' With Rallevik, the line validates itself, and a non-empty CommitSprava stops the
            ' run.
            polVP.Validacia()
            If polVP.CommitSprava <> String.Empty Then
                Sprava = polVP.CommitSprava
                Return False
            End If
        End If

        ' Without novyVP, the line stays pending until the caller commits.
        If novyVP = True Then
            Try
                Uow.CommitChanges()
                Sprava = "VP bol vygenerovaný."
            Catch ex As Exception
                Sprava = "Chyba: " & ex.Message
                Return False
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' renvinia
    ''' </summary>
    Private Function PouzitZadaneMnozstvo(polOPF As tPolOPF) As Boolean
        ' Returns False outside Renvinia, and when the serial number starts with D or Z. A missing
        ' serial number returns True.
        If ADE.SpolocneAppDataEcoSun.Renvinia = False Then Return False
        Dim VyrobneCislo = polOPF.GetMemberValue("RenviniaVC")
        If VyrobneCislo IsNot Nothing Then
            ' Option Compare Text does not affect String.StartsWith, which is case-sensitive here,
            ' so a value starting with a lowercase d or z still returns True.
            If VyrobneCislo.ToString.StartsWith("D") OrElse VyrobneCislo.ToString.StartsWith("Z") Then Return False
        End If
        Return True
    End Function

#End Region

End Class
End Namespace
