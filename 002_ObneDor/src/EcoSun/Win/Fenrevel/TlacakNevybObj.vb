' Builds the data and picks the report for three print nodes: open lines of orders still to be
' delivered, and two coverage views that compare customer demand with production orders or with
' issued orders. PoShowGroup runs first. It opens a fresh unit of work and sets pDoklad, either
' from the host panel's edited document or later from the lookup selection, and ZmenTexty labels
' the radio choices from it. Tlac then calls PripravMainKolekciu, which fills MainCollection and
' TypCollection, and only on success passes a report name chosen by the parent tree node to
' PripravReport. The coverage builders create unsaved tTlacakVyrobaPokrytie rows and compute a
' running balance per stock card.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.XLS
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts


Namespace EcoSun.Win.Fenrevel
Public Class TlacakNevybObj

    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Private AplikaciaData As AplikaciaData = DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData
    ''' <summary>
    ''' Host grid panel taken from the parameters; PoShowGroup reads the current document from it
    ''' when it is a uPanelGridODPFV or uPanelGridOVPFD.
    ''' </summary>
    Private panel As uPanelGrid
    Public cro As CriteriaOperator
    ''' <summary>
    ''' Order document the order-line report is built around, set by PoShowGroup from the panel or
    ''' by the lookup handler, and read by PripravMainKolekciu and ZmenTexty. It stays Nothing until
    ''' one of those sets it, and then PripravMainKolekciu refuses the order-line report.
    ''' </summary>
    Private pDoklad As tDokladOPF


    ''' <summary>
    ''' Parameterless constructor for the form designer; it leaves panel unset.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je nevyhnutné pre Návrhára
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor: marks the output as a report and keeps the parameters' panel for
    ''' PoShowGroup.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Toto volanie je nevyhnutné pre Návrhára
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().
        Me.TypTlacenia = eTypTlaceniaTlacak.Report
        panel = lParamParEcoSun.Panel
    End Sub


    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        ' Passes the checkbox state to the report as the lowercase string "true" or "false" in
        ' Parameter1.
        oMemoryParametreRpt.otPrametreRPT.Parameter1 = BCheckEditTlacitPoradieRiadku.Checked.ToString.ToLower

    End Sub

    ''' <summary>
    ''' Prepares a report only when the base print step and the data collection both succeed; the
    ''' report name follows the parent tree node, so both order nodes share one layout. The result
    ''' is True whether or not a report was prepared.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case TlacakTree.Objednavky, TlacakTree.ObjednavkyPrijate
                        Me.PripravReport("RPT_FENREVEL_NevybObj", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case TlacakTree.VyrobaPokrytieObjednavkyDoslePotreba
                        Me.PripravReport("RPT_FENREVEL_VyrobaPokrytieObjDosle", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case TlacakTree.VyrobaPokrytieObjednavkyVystavene
                        Me.PripravReport("RPT_FENREVEL_VyrobaPokrytieObjVystavene", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End Select
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Only category nodes offer custom reports, and each is registered under the same report
        ' name that Tlac uses for that parent node.
        If oTlacakTree.TypStav = eTypStav.KATEGORIE Then

            Select Case oTlacakTree.ParentIndex
                Case TlacakTree.Objednavky, TlacakTree.ObjednavkyPrijate
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_NevybObj")
                Case TlacakTree.VyrobaPokrytieObjednavkyDoslePotreba
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrobaPokrytieObjDosle")
                Case TlacakTree.VyrobaPokrytieObjednavkyVystavene
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrobaPokrytieObjVystavene")
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Fills MainCollection for the node being printed and returns False, after a message, when the
    ''' input is unusable or nothing matches. The two coverage nodes are told apart by the node's
    ''' own Index and return their built collection with no count check; every other node reads
    ''' tPolOPF lines that match the criteria built below.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim MainKriteria As CriteriaOperator = Nothing
        If oTlacakTree.Index = TlacakTree.VyrobaPokrytieObjednavkyDoslePotreba Then
            TypCollection = GetType(tTlacakVyrobaPokrytie)
            MainCollection = VratKolekciuVyrobaPokrytie()
            Return True
        ElseIf oTlacakTree.Index = TlacakTree.VyrobaPokrytieObjednavkyVystavene Then
            TypCollection = GetType(tTlacakVyrobaPokrytie)
            MainCollection = VratKolekciuVyrobaPokrytieOBJV()
            Return True
        Else
            TypCollection = GetType(tPolOPF)
            Dim con As Boolean = True

            Dim eEnumDoSQl As eTpoh = eTpoh.PE
            ' The order-line path needs a document even for the organization options, because
            ' those options take the organization and delivery address from it.
            If pDoklad Is Nothing Then
                ObneDor.Fw.Win.Info.Vystraha("Nemam doklad")
                con = False
                Return con
            End If


            Select Case oTlacakTree.ParentIndex
                Case TlacakTree.Objednavky, TlacakTree.ObjednavkyPrijate 'Musi byt limit inac sa to nepozrie na datumove kriteii
                    Dim dFrom As Date = CType(BDateEdit1.EditValue, Date)
                    Dim dTo As Date = CType(BDateEdit2.EditValue, Date)
                    ' A reversed range is refused before any criteria are built; equal dates are
                    ' allowed and select a single day.
                    If dTo < dFrom Then
                        ObneDor.Fw.Win.Info.Vystraha("Zlý rozsah dátumov")
                        con = False
                        Return con
                    Else

                        ' Radio value 0 limits lines to the selected document, 1 to every document
                        ' of its organization, and 2 to its organization and delivery address
                        ' together; options 1 and 2 stop with a message when the document lacks
                        ' those references.
                        If Me.BRadioGroup1.EditValue = 0 Then    'Z aktuálnej kariet
                            MainKriteria = CriteriaOperator.Parse(String.Format("{0}.Oid=?", "DokladOPF"), pDoklad.Oid)
                        ElseIf Me.BRadioGroup1.EditValue = 1 Then    'Z firmy v dokladoch
                            ' pDoklad must be a tDokladFenrevelShop here, or DirectCast throws.
                            If DirectCast(pDoklad, tDokladFenrevelShop).Organizacia Is Nothing Then
                                Info.Zakaz("Doklad nemá priradenú organizáciu")
                                Return False
                            Else
                                MainKriteria = CriteriaOperator.Parse(String.Format("{0}.{1}.Oid=?", "DokladOPF", NameOf(tDokladFenrevelShop.Organizacia)), DirectCast(pDoklad, tDokladFenrevelShop).Organizacia.Oid)
                            End If
                        ElseIf Me.BRadioGroup1.EditValue = 2 Then    'Z firmy a prevadzky v dokladoch
                            If DirectCast(pDoklad, tDokladFenrevelShop).Organizacia Is Nothing Then
                                Info.Zakaz("Doklad nemá priradenú organizáciu")
                                Return False
                            ElseIf DirectCast(pDoklad, tDoklad).AdresaDorucenia Is Nothing Then
                                Info.Zakaz("Doklad nemá priradenú prevádzku")
                                Return False
                            Else
                                MainKriteria = CriteriaOperator.Parse(String.Format("{0}.{1}.Oid=? and {2}.{3}.Oid=?", "DokladOPF", NameOf(tDokladFenrevelShop.Organizacia), "DokladOPF", NameOf(tDoklad.AdresaDorucenia)),
                                                DirectCast(pDoklad, tDokladFenrevelShop).Organizacia.Oid, DirectCast(pDoklad, tDoklad).AdresaDorucenia.Oid)
                            End If
                        End If
                        ' The date range applies only to the organization options and is ignored
                        ' for a single document, which matches the date editors hidden by
                        ' BRadioGroup1_EditValueChanged. GetDate drops the time part, so a
                        ' document stamped late on the dTo day is still included.
                        If Me.BRadioGroup1.EditValue <> 0 Then
                            MainKriteria = CriteriaOperator.And(MainKriteria, CriteriaOperator.Parse(String.Format("GetDate({0}.{1})>=? and GetDate({2}.{3})<=?", "DokladOPF", NameOf(tDokladOPF.Datum), "DokladOPF", NameOf(tDokladOPF.Datum)),
                                dFrom.Date, dTo.Date))
                        End If
                        ' Whatever option is chosen, only lines with a positive quantity still to
                        ' deliver remain.
                        MainKriteria = CriteriaOperator.And(MainKriteria, CriteriaOperator.Parse(String.Format("{0} > ?", NameOf(tPolOPF.PotrebneDodat)), 0))
                    End If
                Case Else
            End Select

            Dim mainSort = New SortingCollection
            ' Lines are ordered by order number and, for the two order nodes, by line order within
            ' one order, so each order's lines print together in entry sequence.
            mainSort.Add(New SortProperty(String.Format("{0}.{1}", "DokladOPF", NameOf(tDokladOPF.CisloOBJ)), DevExpress.Xpo.DB.SortingDirection.Ascending))
            If {TlacakTree.Objednavky, TlacakTree.ObjednavkyPrijate}.Contains(oTlacakTree.ParentIndex) Then mainSort.Add(New SortProperty(String.Format("{0}", NameOf(tPolOPF.PoradieRiadku)), DevExpress.Xpo.DB.SortingDirection.Ascending))


            MainCollection = New XPCollectionSunDisplay(Uow, GetType(tPolOPF), MainKriteria)

            MainCollection.Sorting = mainSort

            ' An empty result makes Tlac skip preparing the report.
            If MainCollection.Count = 0 Then
                con = False
                ObneDor.Fw.Win.Info.Vystraha("Žiadne data pri tejto podmienke")
            Else
                con = True
            End If
            Return con
        End If


    End Function
    ''' <summary>
    ''' Runs when the group is shown. It hides the first layout item for the coverage nodes, opens a
    ''' new unit of work that later queries and the lookup use, and decides where the document comes
    ''' from.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If oTlacakTree.Index = TlacakTree.VyrobaPokrytieObjednavkyDoslePotreba Or oTlacakTree.Index = TlacakTree.VyrobaPokrytieObjednavkyVystavene Then BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)
        ' When the form belongs to the host panel, the document is the one the panel is editing
        ' and that layout item is hidden. Otherwise the item is shown and the lookup offers
        ' documents with OBJ set: tDokladODPFV for the Objednavky parent and tDokladOVPFD for
        ' ObjednavkyPrijate.
        If JeToMojPanel() Then
            If TypeOf panel Is uPanelGridODPFV Then
                pDoklad = DirectCast(panel, uPanelGridODPFV).EditDoklad
            ElseIf TypeOf panel Is uPanelGridOVPFD Then
                pDoklad = DirectCast(panel, uPanelGridOVPFD).EditDoklad
            End If
            ZmenTexty()
            Me.LayoutControlItemPuVykaz.ContentVisible = False
        Else
            Me.LayoutControlItemPuVykaz.ContentVisible = True
            If Not JeToMojPanel() Then
                Dim CriteriaOBJ As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDokladOPF.OBJ)), True)
                Dim zdrojDokladov As XPServerCollectionSourceSun = Nothing
                Select Case oTlacakTree.ParentIndex
                    Case TlacakTree.Objednavky, TlacakTree.ObjednavkyPrijate
                        If oTlacakTree.ParentIndex = TlacakTree.Objednavky Then
                            zdrojDokladov = New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), CriteriaOBJ, False)
                        Else
                            zdrojDokladov = New XPServerCollectionSourceSun(Uow, GetType(tDokladOVPFD), CriteriaOBJ, False)
                        End If

                        ' The lookup shows CisloOBJ and the organization name; picking a row runs
                        ' BGridLookUpEditXno1_EditValueChanged, which sets pDoklad.
                        ObneDor.Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditXno1, "CisloOBJ", zdrojDokladov, "", {"CisloOBJ", "Organizacia.Nazov"}, Nothing, 0, "")
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the two date layout items only for options other than 0, the same condition under
    ''' which PripravMainKolekciu applies the date range.
    ''' </summary>
    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.EditValueChanged
        Me.BLayoutControlItem2.ContentVisible = Me.BRadioGroup1.EditValue <> 0
        Me.BLayoutControlItem3.ContentVisible = Me.BRadioGroup1.EditValue <> 0

    End Sub


    ''' <summary>
    ''' Refreshes the first two radio captions with the current document's order number and
    ''' organization name, then resets the option to 0 and both dates to today. Text from the first
    ''' " - " onward is cut before the new suffix is added, so repeated calls replace the suffix
    ''' instead of growing it: a caption ending " - 12" becomes " - 45" for order 45.
    ''' </summary>
    Private Sub ZmenTexty()
        If Me.BRadioGroup1.Properties.Items.Count > 1 Then
            Dim lrackRadio As RadioGroupItem = Me.BRadioGroup1.Properties.Items.Item(0)

            If pDoklad IsNot Nothing Then

                lrackRadio.Description = Split(lrackRadio.Description, " - ")(0) & " - " & pDoklad.CisloOBJ.ToString
                lrackRadio = Me.BRadioGroup1.Properties.Items.Item(1)
                ' A missing organization leaves an empty suffix after " - " instead of raising an
                ' error, because of the null-conditional access.
                lrackRadio.Description = Split(lrackRadio.Description, " - ")(0) & " - " & DirectCast(pDoklad, tDokladFenrevelShop).Organizacia?.Nazov
            End If

        End If
        ' When the value actually changes, this reset also raises BRadioGroup1_EditValueChanged,
        ' which hides the date items.
        Me.BRadioGroup1.EditValue = 0
        Me.BDateEdit1.EditValue = Now.Date
        Me.BDateEdit2.EditValue = BDateEdit1.EditValue
    End Sub
    ''' <summary>
    ''' Takes the picked document as pDoklad when it is one of the two order types and refreshes the
    ''' captions; a cleared selection leaves pDoklad and the captions unchanged.
    ''' </summary>
    Private Sub BGridLookUpEditXno1_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXno1.EditValueChanged
        If Me.BGridLookUpEditXno1.EditValue IsNot Nothing Then
            If TypeOf Me.BGridLookUpEditXno1.EditValue Is tDokladODPFV Then
                pDoklad = DirectCast(Me.BGridLookUpEditXno1.EditValue, tDokladODPFV)
            ElseIf TypeOf Me.BGridLookUpEditXno1.EditValue Is tDokladOVPFD Then
                pDoklad = DirectCast(Me.BGridLookUpEditXno1.EditValue, tDokladOVPFD)
            End If
            ZmenTexty()
        End If
    End Sub
    ''' <summary>
    ''' Builds the production coverage rows. Demand comes from received-order lines for products
    ''' (Výrobok) still to deliver with dispatch today or later. Supply comes from production order
    ''' lines still to make with dispatch today or later, limited to cards that have demand. For
    ''' each card it adds one stock row holding the card's Stav, one negative row per order line and
    ''' one positive row per production line.
    ''' </summary>
    Private Function VratKolekciuVyrobaPokrytie() As XPCollectionSunDisplay
        'Vyber vsetky karty ktoré nemajú kladný potenciál
        Dim VstupODPFV = (From o In Uow.Query(Of tPolOPF)()
               Where o.DokladODPFV IsNot Nothing _
                   And o.PotrebneDodat > 0 _
                   And o.SkladKarta.Typ = eTypKarty.Výrobok _
                   And o.DatumExpedicie.Date >= Today
               Select o).ToList
        ' Distinct cards from the demand lines; a card with production orders but no open demand
        ' produces no rows.
        Dim karty = VstupODPFV.Select(Function(k) k.SkladKarta).Distinct.ToList
        'Vyber vsetky vyrobne prikazy ktore este nie su vyrobene a sú v budúcnosti
        Dim VstupVp = (From v In Uow.Query(Of tVyrobnyPrikazPol)()
               Where karty.Contains(v.SkladKarta) _
                    And v.ZostavaVyrobit > 0 _
                    And v.DatumExpedicie.Date >= Today
               Select v).ToList

        Dim vysledok As New XPCollectionSunDisplay(Uow, GetType(tTlacakVyrobaPokrytie), False)
        'Pripocitaj zaporne polozky objednavok
        With karty
            For Each karta In karty
                Dim ttp As tTlacakVyrobaPokrytie = New tTlacakVyrobaPokrytie(Uow)
                ttp.SkladKarta = karta
                ttp.SkladKartaOid = karta.Oid
                ttp.Zostatok = karta.Stav
                ttp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.Sklad
                ttp.TextPolozky = $"Stav na karte k {Today:d}"
                vysledok.Add(ttp)

                Dim objednavky = ((From o In VstupODPFV
                           Where o.SkladKarta Is karta).ToList)
                For Each o In objednavky
                    ttp = New tTlacakVyrobaPokrytie(Uow)
                    ttp.SkladKarta = karta
                    ttp.SkladKartaOid = karta.Oid
                    ttp.DatumExpedicie = o.DatumExpedicie.Date
                    ' Demand is negated so the running balance below subtracts it; the quantity
                    ' taken is PotrebneDodat_mj, while the filter above tests PotrebneDodat.
                    ttp.Zmena = -1 * o.PotrebneDodat_mj
                    ttp.Organizacia = DirectCast(o.DokladODPFV, tDokladFenrevelShop).Organizacia
                    ttp.TextPolozky = $"Objednávka č.{DirectCast(o.DokladODPFV, tDokladOPF).CisloOBJ}"
                    ttp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.OBJD
                    vysledok.Add(ttp)
                Next

                Dim vyrobneprikazy = (From v In VstupVp
                                      Where v.SkladKarta Is karta).ToList
                For Each v In vyrobneprikazy
                    ttp = New tTlacakVyrobaPokrytie(Uow)
                    ttp.SkladKarta = karta
                    ttp.SkladKartaOid = karta.Oid
                    ttp.DatumExpedicie = v.DatumExpedicie.Date
                    ttp.Zmena = v.ZostavaVyrobit
                    ' The organization comes from the received order linked to the production
                    ' line, not from the production order itself.
                    ttp.Organizacia = DirectCast(v.ObjednavkaPol.DokladODPFV, tDokladFenrevelShop).Organizacia
                    ttp.TextPolozky = $"Výrobný príkaz č.{v.VyrobnyPrikaz.Cislo}"
                    ttp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.VP
                    vysledok.Add(ttp)
                Next
            Next

        End With

        ' Sorting by card, then dispatch date, then text groups each card's rows in time order.
        ' The balance loop below relies on the collection yielding rows in this order, with the
        ' stock row, which has no date set, at the head of its card.
        vysledok.Sorting = New SortingCollection(
            New SortProperty(NameOf(tTlacakVyrobaPokrytie.SkladKartaOid), DevExpress.Xpo.DB.SortingDirection.Ascending),
               New SortProperty(NameOf(tTlacakVyrobaPokrytie.DatumExpedicie), DevExpress.Xpo.DB.SortingDirection.Ascending),
                  New SortProperty(NameOf(tTlacakVyrobaPokrytie.TextPolozky), DevExpress.Xpo.DB.SortingDirection.Ascending)
        )
        ' Running balance per card: a stock row restarts the chain, and each row's Zostatok is the
        ' previous row's Zostatok plus its own Zmena. The stock row is its own predecessor, so it
        ' keeps its Stav plus its own unset Zmena. Example, taking that Zmena as zero: stock 10,
        ' an order for 4, production of 6 and an order for 8 give balances 10, 6, 12, 4, and a
        ' negative balance would mark a date where demand is not covered.
        Dim predchadzajuce As tTlacakVyrobaPokrytie = Nothing
        For Each tvp As tTlacakVyrobaPokrytie In vysledok
            If tvp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.Sklad Then
                predchadzajuce = Nothing
            End If

            If predchadzajuce Is Nothing Then
                predchadzajuce = tvp
            End If

            If predchadzajuce IsNot Nothing Then
                tvp.Zostatok = predchadzajuce.Zostatok + tvp.Zmena
            End If
            predchadzajuce = tvp
        Next
        Return vysledok
    End Function
    ''' <summary>
    ''' Same construction for goods (Tovar). Supply comes from lines of issued orders (DokladOVPFD)
    ''' still to deliver whose document dispatch date is today or later, and each is added as an
    ''' OBJV row.
    ''' </summary>
    Private Function VratKolekciuVyrobaPokrytieOBJV() As XPCollectionSunDisplay
        'Vyber vsetky karty ktoré nemajú kladný potenciál
        Dim VstupODPFV = (From o In Uow.Query(Of tPolOPF)()
               Where o.DokladODPFV IsNot Nothing _
                   And o.PotrebneDodat > 0 _
                   And o.SkladKarta.Typ = eTypKarty.Tovar _
                   And o.DatumExpedicie.Date >= Today
               Select o).ToList
        Dim karty = VstupODPFV.Select(Function(k) k.SkladKarta).Distinct.ToList
        Dim VstupOBJV = (From v In Uow.Query(Of tPolOPF)()
               Where v.DokladOVPFD IsNot Nothing _
                        And v.PotrebneDodat > 0 _
                        And v.SkladKarta.Typ = eTypKarty.Tovar _
                        And v.DokladOVPFD.DatumExpedicie.Date >= Today
               Select v).ToList

        Dim vysledok As New XPCollectionSunDisplay(Uow, GetType(tTlacakVyrobaPokrytie), False)
        'Pripocitaj zaporne polozky objednavok
        With karty
            For Each karta In karty
                Dim ttp As tTlacakVyrobaPokrytie = New tTlacakVyrobaPokrytie(Uow)
                ttp.SkladKarta = karta
                ttp.SkladKartaOid = karta.Oid
                ttp.Zostatok = karta.Stav
                ttp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.Sklad
                ttp.TextPolozky = $"Stav na karte k {Today:d}"
                vysledok.Add(ttp)

                Dim objednavky = ((From o In VstupODPFV
                           Where o.SkladKarta Is karta).ToList)
                For Each o In objednavky
                    ttp = New tTlacakVyrobaPokrytie(Uow)
                    ttp.SkladKarta = karta
                    ttp.SkladKartaOid = karta.Oid
                    ttp.DatumExpedicie = o.DatumExpedicie.Date
                    ttp.Zmena = -1 * o.PotrebneDodat_mj
                    ttp.Organizacia = DirectCast(o.DokladODPFV, tDokladFenrevelShop).Organizacia
                    ttp.TextPolozky = $"Objednávka č.{DirectCast(o.DokladODPFV, tDokladOPF).CisloOBJ}"
                    ttp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.OBJD
                    vysledok.Add(ttp)
                Next

                Dim vyrobneprikazy = (From v In VstupOBJV
                                      Where v.SkladKarta Is karta).ToList
                For Each v In vyrobneprikazy
                    ttp = New tTlacakVyrobaPokrytie(Uow)
                    ttp.SkladKarta = karta
                    ttp.SkladKartaOid = karta.Oid
                    ' Supply rows take their date and organization from the issued order's header,
                    ' and their quantity from the line's ZostavaVyrobit.
                    ttp.DatumExpedicie = v.DokladOVPFD.DatumExpedicie.Date
                    ttp.Zmena = v.ZostavaVyrobit
                    ttp.Organizacia = DirectCast(v.DokladOVPFD, tDokladFenrevelShop).Organizacia
                    ttp.TextPolozky = $"Objednávka vystavená č.{DirectCast(v.DokladOVPFD, tDokladOPF).CisloOBJ}"
                    ttp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.OBJV
                    vysledok.Add(ttp)
                Next
            Next

        End With

        ' Same ordering and balance as in VratKolekciuVyrobaPokrytie; the loop depends on the
        ' stock row coming first within each card.
        vysledok.Sorting = New SortingCollection(
            New SortProperty(NameOf(tTlacakVyrobaPokrytie.SkladKartaOid), DevExpress.Xpo.DB.SortingDirection.Ascending),
               New SortProperty(NameOf(tTlacakVyrobaPokrytie.DatumExpedicie), DevExpress.Xpo.DB.SortingDirection.Ascending),
                  New SortProperty(NameOf(tTlacakVyrobaPokrytie.TextPolozky), DevExpress.Xpo.DB.SortingDirection.Ascending)
        )
        Dim predchadzajuce As tTlacakVyrobaPokrytie = Nothing
        For Each tvp As tTlacakVyrobaPokrytie In vysledok
            If tvp.Typ = tTlacakVyrobaPokrytie.eTypPokrytie.Sklad Then
                predchadzajuce = Nothing
            End If

            If predchadzajuce Is Nothing Then
                predchadzajuce = tvp
            End If

            If predchadzajuce IsNot Nothing Then
                tvp.Zostatok = predchadzajuce.Zostatok + tvp.Zmena
            End If
            predchadzajuce = tvp
        Next
        Return vysledok
    End Function
End Class
End Namespace
