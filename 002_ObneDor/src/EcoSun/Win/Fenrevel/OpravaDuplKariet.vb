Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports System.Text

Namespace EcoSun.Win.Fenrevel
Public Class OpravaDuplKariet

    ''' <summary>
    ''' Catalog item that survives the merge in catalog mode; set only by the catalog constructor.
    ''' </summary>
    Private ReferncnyKatalog As tKatalog
    Private ReferencnaKarat As tKarta
    ''' <summary>
    ''' 0 means catalog mode and 1 means card mode. Only the constructors set it, and every other
    ''' member branches on it.
    ''' </summary>
    Private typOpravy As Integer
    Private _uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Becomes True once naplnzoznam finds at least one record besides the reference; it gates both
    ''' the repair button and opravujDuplicity.
    ''' </summary>
    Private MamDvojcata As Boolean = False
    ''' <summary>
    ''' Duplicates found by naplnzoznam in catalog mode, never including the reference item;
    ''' opravujDuplicity consumes them.
    ''' </summary>
    Private polozkyKatalogu As List(Of tKatalog)
    ''' <summary>
    ''' Duplicate cards found by naplnzoznam in card mode, never including the reference card; they
    ''' are passed to PrepocitajKartu.
    ''' </summary>
    Private OrgpolozkyKariet As List(Of tKarta)

    ''' <summary>
    ''' The reference and mode must be assigned before naplnzoznam, because it reads both and
    ''' obtains uow from the reference.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lkatalog As tKatalog)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ReferncnyKatalog = lkatalog
        typOpravy = 0
        naplnzoznam()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lkarta As tKarta)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ReferencnaKarat = lkarta
        typOpravy = 1
        naplnzoznam()
    End Sub
    ''' <summary>
    ''' Taken lazily from the reference object's own Uow, so every object loaded or changed here
    ''' lives in that same session and one CommitChanges saves all of them. The reference must be
    ''' set before the first access; otherwise the property stays Nothing.
    ''' </summary>
    Private ReadOnly Property uow As UnitOfWorkEcoSun
        Get
            If _uow Is Nothing Then
                If typOpravy = 0 Then
                    _uow = ReferncnyKatalog.Uow
                ElseIf typOpravy = 1 Then
                    _uow = ReferencnaKarat.Uow
                End If
            End If

            Return _uow
        End Get
    End Property
    
    ''' <summary>
    ''' Fills the caption, the reference label and a numbered list of the other matching records.
    ''' For example, if three catalog items share Cislo "100", the two that are not the reference
    ''' appear as " 1.  …" and " 2.  …".
    ''' </summary>
    Private Sub naplnzoznam()
        Dim sb As StringBuilder = New StringBuilder
        Dim valu As String = ""

        Dim lp As Integer = 0

        If typOpravy = 0 Then
            Me.Text = "Oprava katalógu"
            If (ReferncnyKatalog IsNot Nothing) Then
                BTextEdit1.Text = ReferncnyKatalog.CisloNazov
                Dim lPohlad As XpViewSun = New XpViewSun(uow, GetType(tKatalog))
                lPohlad.Criteria = CriteriaOperator.Parse($"{ Nameof(tKatalog.Cislo)} = ? ", ReferncnyKatalog.Cislo)
                ' Soft-deleted records are included, so deleted duplicates are found and merged
                ' too.
                lPohlad.SelectDeleted = True
                ' Only Oid is fetched; each object is then loaded by key through uow, so the later
                ' changes are made on session objects.
                lPohlad.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
                polozkyKatalogu = New List(Of tKatalog)
                For Each ldata As ViewRecord In lPohlad
                    Dim lpolozka = ldata("Oid")
                    ' The reference record matches its own criteria and is skipped, so it is never
                    ' listed as its own duplicate.
                    If lpolozka.Equals(ReferncnyKatalog.Oid) Then
                        Continue For
                    End If
                    Dim lpolozkaKatalogu = uow.GetObjectByKey(Of tKatalog)(lpolozka)
                    ' When no object is returned for an Oid, the row is skipped: it is neither
                    ' numbered nor stored, and it does not set MamDvojcata.
                    If lpolozkaKatalogu IsNot Nothing Then
                        polozkyKatalogu.Add(lpolozkaKatalogu)
                        lp += 1
                        valu = $" {lp}.  {lpolozkaKatalogu.CisloNazov}{vbCrLf}"
                        sb.Append(valu)
                        MamDvojcata = True
                    End If
                Next
                BMemoEdit1.Text = sb.ToString()
            End If

        ElseIf typOpravy = 1 Then
            Me.Text = "Oprava skladových kariet"
            If (ReferencnaKarat IsNot Nothing) Then
                BTextEdit1.Text = ReferencnaKarat.Katalog.CisloNazov & " - (sklad " & ReferencnaKarat.Sklad.CisloNazov & ")"
                Dim lPohlad As XpViewSun = New XpViewSun(uow, GetType(tKarta))
                ' Cards match on the catalog's Cislo rather than the catalog object, so cards
                ' hanging on duplicate catalog items also count; the warehouse and Typ must both
                ' be equal.
                lPohlad.Criteria = CriteriaOperator.Parse($"{Nameof(tKarta.Katalog)}.{ Nameof(tKatalog.Cislo)} = ? and {Nameof(tKarta.Sklad)}.Oid = ? and {Nameof(tKarta.Typ)} = ? ", ReferencnaKarat.Katalog.Cislo, ReferencnaKarat.Sklad.Oid, ReferencnaKarat.Typ)
                lPohlad.SelectDeleted = True
                lPohlad.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
                OrgpolozkyKariet = New List(Of tKarta)
                For Each ldata As ViewRecord In lPohlad
                    Dim lpolozka = ldata("Oid")
                    If lpolozka.Equals(ReferencnaKarat.Oid) Then
                        Continue For
                    End If
                    Dim lpolozkakarty = uow.GetObjectByKey(Of tKarta)(lpolozka)
                    If lpolozkakarty IsNot Nothing Then
                        OrgpolozkyKariet.Add(lpolozkakarty)
                        lp += 1
                        valu = $" {lp}.  {lpolozkakarty.Katalog.CisloNazov} - (sklad {lpolozkakarty.Sklad.CisloNazov} ){vbCrLf}"
                        sb.Append(valu)
                        MamDvojcata = True
                    End If
                Next
                BMemoEdit1.Text = sb.ToString()
            End If
        End If
        ' The repair button is enabled only when at least one duplicate was listed.
        BSimpleButtonOprav.Enabled = MamDvojcata
    End Sub

    Private Sub BSimpleButtonOprav_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOprav.Click
        opravujDuplicity()
        Close()
    End Sub
    ''' <summary>
    ''' Catalog mode moves every card and every document line from each duplicate item to the
    ''' reference item and commits once per duplicate. It then merges the cards that now collide in
    ''' the same warehouse. Card mode merges the listed cards into the reference card with a single
    ''' commit.
    ''' </summary>
    Private Sub opravujDuplicity()
        If Not MamDvojcata Then Exit Sub
        Dim lp As Integer = 0
        If typOpravy = 0 Then ' oprava katalógu
            Dim sypopx As Decimal = 0D
            ' All cards are loaded once, and the collection is filtered in memory by LINQ. Because
            ' these are the session's own instances, the later filter at the per-warehouse step
            ' sees the Katalog values reassigned here.
            Dim ldskupkarta As XPCollection(Of tKarta) = New XPCollection(Of tKarta)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)
            For Each lpolozkakatalog In polozkyKatalogu
                lp += 1
                SpolFun.WaitForStartApp(True, "Duplicity katalogu", $"Karta katalogu {lp} / {polozkyKatalogu.Count.ToString}", AplikaciaWin.MainForm, New Point(), True)
                ' "d" marks the catalog item as a merged duplicate.
                lpolozkakatalog.OznacX = "d"

                Dim lkskup = (From ldkarta In ldskupkarta Where ldkarta.Katalog.Oid = lpolozkakatalog.Oid).ToList

                For Each llkarta In lkskup
                    llkarta.Katalog = Me.ReferncnyKatalog
                    ' Moved cards lose any earlier mark.
                    llkarta.OznacX = ""
                Next

                ' Keeps the last nonzero purchase price among the duplicates. For example,
                ' duplicates with 0, 5.20 and 0 leave 5.20, which is copied to the reference only
                ' if the reference's own price is zero.
                If lpolozkakatalog.CenaPriem00 <> 0 Then
                    sypopx = lpolozkakatalog.CenaPriem00
                End If

                ' Each line collection is reloaded for every duplicate. Lines without a catalog
                ' give Nothing in the comparison and are left out.
                Dim ldparpol As XPCollection(Of tParagonPol) = New XPCollection(Of tParagonPol)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

                Dim lkskup_parpol = (From lpp In ldparpol Where lpp.Katalog?.Oid = lpolozkakatalog.Oid).ToList

                For Each lparpol In lkskup_parpol
                    lparpol.Katalog = Me.ReferncnyKatalog
                Next

                Dim ldpolCPCD As XPCollection(Of tPolCPCD) = New XPCollection(Of tPolCPCD)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

                Dim lkskup_ppolCPCD = (From lpp In ldpolCPCD Where lpp.Katalog?.Oid = lpolozkakatalog.Oid).ToList

                For Each lpolutpolozky In lkskup_ppolCPCD
                    lpolutpolozky.Katalog = Me.ReferncnyKatalog
                Next

                Dim ldFS As XPCollection(Of tPolFS) = New XPCollection(Of tPolFS)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

                Dim lkskup_ldFS = (From lpp In ldFS Where lpp.Katalog?.Oid = lpolozkakatalog.Oid).ToList

                For Each lpolutpolozky In lkskup_ldFS
                    lpolutpolozky.Katalog = Me.ReferncnyKatalog
                Next

                Dim ldInv As XPCollection(Of tPolInv) = New XPCollection(Of tPolInv)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

                Dim lkskup_Inv = (From lpp In ldInv Where lpp.Katalog?.Oid = lpolozkakatalog.Oid).ToList

                For Each lpolutpolozky In lkskup_Inv
                    lpolutpolozky.Katalog = Me.ReferncnyKatalog
                Next

                Dim ldOPF As XPCollection(Of tPolOPF) = New XPCollection(Of tPolOPF)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

                Dim lkskup_OPF = (From lpp In ldOPF Where lpp.Katalog?.Oid = lpolozkakatalog.Oid).ToList

                For Each lpolutpolozky In lkskup_OPF
                    lpolutpolozky.Katalog = Me.ReferncnyKatalog
                Next

                Dim ldPDF As XPCollection(Of tPolPDF) = New XPCollection(Of tPolPDF)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

                Dim lkskup_PDF = (From lpp In ldPDF Where lpp.Katalog?.Oid = lpolozkakatalog.Oid).ToList

                For Each lpolutpolozky In lkskup_PDF
                    lpolutpolozky.Katalog = Me.ReferncnyKatalog
                Next

                ' Committing per duplicate saves each item's reassigned lines before the next item
                ' is processed.
                uow.CommitChanges()
            Next

            If ReferncnyKatalog.CenaPriem00 = 0 Then
                ReferncnyKatalog.CenaPriem00 = sypopx
            End If
            uow.CommitChanges()

            ' Runs after the commit and queries the database, grouping the reference item's cards
            ' by warehouse. For example, if warehouse A now holds the reference's own card and a
            ' moved card, A yields Pocet 2 and is merged.
            Dim qkarta = (From lqkarta In New XPQuery(Of tKarta)(uow) Where lqkarta.Katalog.Cislo = ReferncnyKatalog.Cislo Group lqkarta By lqkarta.Sklad Into skup = Group Select Sklad, Pocet = skup.Count()).ToList

            For Each lqkarta As Object In qkarta.Where(Function(x) x.Pocet > 1)
                ' Fields of the anonymous group row are read late-bound through Object.
                Dim pSklad As tSklad = CType(lqkarta.sklad, tSklad)
                ' The first card in collection order becomes the surviving card; PrepocitajKartu
                ' skips it by Oid.
                Dim lqskup = (From lq In ldskupkarta Where lq.Katalog.Oid = ReferncnyKatalog.Oid And lq.Sklad.Oid = pSklad.Oid).ToList
                PrepocitajKartu(lqskup(0), lqskup)
                uow.CommitChanges()
            Next
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
            Return
        ElseIf typOpravy = 1 Then
            ' Card mode merges the list built by naplnzoznam into the reference card and commits
            ' once.
            SpolFun.WaitForStartApp(True, "Duplicity karty", $"Karta skladu {ReferencnaKarat.KatalogCisloNazov}  -  {ReferencnaKarat.Sklad.CisloNazov}", AplikaciaWin.MainForm, New Point(), True)
            PrepocitajKartu(ReferencnaKarat, OrgpolozkyKariet)
            uow.CommitChanges()
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
            Return
        End If
    End Sub
    ''' <summary>
    ''' Merges the given cards into lReferencnaKarat without committing, so the caller must call
    ''' CommitChanges. The reference is marked "O" and each other card is marked "d", pointed at the
    ''' reference's catalog and set to zero stock. Every line that referenced a duplicate card is
    ''' repointed to the reference card and its catalog. Stock amounts are not added together: the
    ''' reference takes the last nonzero Stav00 of the duplicates, and only if its own is zero. For
    ''' example, a reference at 0 with duplicates at 3 and 0 ends at 3.
    ''' </summary>
    Public Sub PrepocitajKartu(lReferencnaKarat As tKarta, lpolozkyKariet As List(Of tKarta))

        lReferencnaKarat.OznacX = "O"

        Dim sypopx As Decimal = 0D
        Dim lp As Integer = 0
        For Each lpolozkakarta In lpolozkyKariet
            ' The catalog-mode caller passes the whole group, including the reference, so the
            ' reference must be skipped here.
            If lpolozkakarta.Oid = lReferencnaKarat.Oid Then Continue For
            lp += 1

            If lpolozkakarta.Stav00 <> 0 Then
                ' The value is captured before the next lines zero it on the duplicate.
                sypopx = lpolozkakarta.Stav00
            End If

            lpolozkakarta.OznacX = "d"
            lpolozkakarta.Katalog = lReferencnaKarat.Katalog
            lpolozkakarta.Stav00 = 0


            SpolFun.WaitForStartApp(True, "Duplicity kariet", $"Karta  {lp} / {lpolozkyKariet.Count.ToString}", AplikaciaWin.MainForm, New Point(), True)
            Dim ldparpol As XPCollection(Of tParagonPol) = New XPCollection(Of tParagonPol)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            ' Lines are matched by card, and both card and catalog are reassigned so the line
            ' stays consistent with the reference card.
            Dim lkskup_parpol = (From lpp In ldparpol Where lpp.SkladKarta?.Oid = lpolozkakarta.Oid).ToList

            For Each lparpol In lkskup_parpol
                lparpol.SkladKarta = lReferencnaKarat
                lparpol.Katalog = lReferencnaKarat.Katalog
            Next

            Dim ldpolCPCD As XPCollection(Of tPolCPCD) = New XPCollection(Of tPolCPCD)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim ldFS As XPCollection(Of tPolFS) = New XPCollection(Of tPolFS)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim lkskup_ldFS = (From lpp In ldFS Where lpp.SkladKarta?.Oid = lpolozkakarta.Oid).ToList

            For Each lpolutpolozky In lkskup_ldFS
                lpolutpolozky.SkladKarta = lReferencnaKarat
                lpolutpolozky.Katalog = lReferencnaKarat.Katalog
            Next

            Dim ldInv As XPCollection(Of tPolInv) = New XPCollection(Of tPolInv)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim lkskup_Inv = (From lpp In ldInv Where lpp.SkladKarta?.Oid = lpolozkakarta.Oid).ToList

            For Each lpolutpolozky In lkskup_Inv
                lpolutpolozky.SkladKarta = lReferencnaKarat
                lpolutpolozky.Katalog = lReferencnaKarat.Katalog
            Next

            Dim ldOPF As XPCollection(Of tPolOPF) = New XPCollection(Of tPolOPF)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim lkskup_OPF = (From lpp In ldOPF Where lpp.SkladKarta?.Oid = lpolozkakarta.Oid).ToList

            For Each lpolutpolozky In lkskup_OPF
                lpolutpolozky.SkladKarta = lReferencnaKarat
                lpolutpolozky.Katalog = lReferencnaKarat.Katalog
            Next

            Dim ldPDF As XPCollection(Of tPolPDF) = New XPCollection(Of tPolPDF)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim lkskup_PDF = (From lpp In ldPDF Where lpp.SkladKarta?.Oid = lpolozkakarta.Oid).ToList

            For Each lpolutpolozky In lkskup_PDF
                lpolutpolozky.SkladKarta = lReferencnaKarat
                lpolutpolozky.Katalog = lReferencnaKarat.Katalog
            Next
        Next

        If lReferencnaKarat.Stav00 = 0 Then
            lReferencnaKarat.Stav00 = sypopx
        End If
        ' Closes the wait window, which opravujDuplicity also does after this call returns.
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
    End Sub


    ''' <summary>
    ''' Closes without changing anything.
    ''' </summary>
    Private Sub BSimpleButtonZruš_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZruš.Click
        Close()
    End Sub

    ''' <summary>
    ''' Progress event connected to AplikaciaWin.AktualizujProgress only while a bulk handler runs.
    ''' The calls here pass -1 with the total in info3 at the start, the running count during the
    ''' loop, and -3 at the end.
    ''' </summary>
    Private Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)

    ''' <summary>
    ''' Scans the whole database and only flags records in OznacX; nothing is merged. Catalog items
    ''' are grouped by Cislo, and cards are grouped by catalog number and warehouse. Changes are
    ''' committed in batches and once more at the end. The handler is removed again before the form
    ''' closes.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        AddHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        If typOpravy = 0 Then


            'duplicity katalogov

            Dim poc, pocc As Integer
            poc = 0
            pocc = 0

            ' Grouping runs in the database; only groups with more than one item are processed.
            Dim qkarta = (From lqkarta In New XPQuery(Of tKatalog)(uow) Group lqkarta By lqkarta.Cislo Into skup = Group Select Cislo, Pocet = skup.Count()).ToList

            ' All catalog items are loaded once and filtered in memory per group, and the string
            ' equality there is case-insensitive under Option Compare Text.
            Dim ldskup_karta_cisla As XPCollection(Of tKatalog) = New XPCollection(Of tKatalog)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim ldduplicity = qkarta.Where(Function(x) x.Pocet > 1)
            Dim ldcount = ldduplicity.Count

            RaiseEvent Priebeh("Hladam duplicity", String.Empty, ldcount.ToString, -1, True, False)
            Dim lPoc = 0

            For Each lqkarta As Object In ldduplicity
                Dim pCislo As String = CStr(lqkarta.Cislo)
                Dim lqskupcisla = (From lq In ldskup_karta_cisla Where lq.Cislo = pCislo).ToList

                poc += 1
                pocc += 1

                ' Commits after every 500 groups to keep the pending change set small; the counter
                ' then restarts.
                If pocc >= 500 Then
                    RaiseEvent Priebeh($"{poc}/{ldcount} záznam {pCislo}", String.Empty, String.Empty, poc, True, False)
                    pocc = 0
                    uow.CommitChanges()
                End If

                If lqskupcisla.Count > 0 Then
                    lPoc = 0
                    For Each lpolozkakatalog In lqskupcisla
                        Dim karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.Oid=?", lpolozkakatalog.Oid))
                        lPoc += 1

                        ' The marks go D (no card uses the item), C (some card references it) or W
                        ' (any of the eight prices is nonzero). W overrides C.
                        lpolozkakatalog.OznacX = "D"
                        If karta IsNot Nothing Then
                            lpolozkakatalog.OznacX = "C"
                        End If
                        If lpolozkakatalog.CenaBezDph1 <> 0 Or lpolozkakatalog.CenaBezDph2 <> 0 Or lpolozkakatalog.CenaBezDph3 <> 0 Or lpolozkakatalog.CenaBezDph4 <> 0 Or lpolozkakatalog.CenaBezDph5 <> 0 Or lpolozkakatalog.CenaBezDph6 <> 0 Or lpolozkakatalog.CenaBezDph7 <> 0 Or lpolozkakatalog.CenaBezDph8 <> 0 Then
                            lpolozkakatalog.OznacX = "W"
                        End If
                    Next
                End If
            Next
            uow.CommitChanges()

            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)


            'koniec duplicít katalogov

        ElseIf typOpravy = 1 Then 'duplicity kariet

            Dim poc, pocc As Integer
            poc = 0
            pocc = 0
            Dim kod As String

            Dim lKartaSkup = (From lqkarta In New XPQuery(Of tKarta)(uow) Group lqkarta By _
                 Cislo = lqkarta.Katalog.Cislo, Sklad = lqkarta.Sklad Into skup = Group Select Cislo, Sklad, Pocet = skup.Count()).ToList

            Dim ldsklad As XPCollection(Of tKarta) = New XPCollection(Of tKarta)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, Nothing, True)

            Dim ldduplicity = lKartaSkup.Where(Function(x) x.Pocet > 1)
            Dim ldcount = ldduplicity.Count

            RaiseEvent Priebeh("Hladam duplicity", String.Empty, ldcount.ToString, -1, True, False)
            Dim lPoc = 0

            For Each lqkarta As Object In ldduplicity
                kod = CStr(lqkarta.Cislo)

                poc += 1
                pocc += 1

                ' The card scan commits after every 1000 groups.
                If pocc >= 1000 Then
                    RaiseEvent Priebeh($"{poc}/{ldcount} záznam {kod}", String.Empty, String.Empty, poc, True, False)
                    pocc = 0
                    uow.CommitChanges()
                End If

                Dim pSklad As tSklad = CType(lqkarta.Sklad, tSklad)

                Dim lqskupKaresl = (From lq In ldsklad Where lq.Katalog.Cislo = kod And lq.Sklad.Oid = pSklad.Oid).ToList

                If lqskupKaresl.Count > 0 Then

                    lPoc = 0
                    For Each lkarta In lqskupKaresl
                        lPoc += 1
                        ' The first card of each group is marked "D", or "C" when its PocStav is
                        ' nonzero. Later cards are marked "B", or "c" when their PocStav is
                        ' nonzero.
                        If lPoc = 1 Then
                            lkarta.OznacX = "D"
                            If lkarta.PocStav <> 0 Then
                                lkarta.OznacX = "C"
                            End If
                        Else
                            lkarta.OznacX = "B"
                            If lkarta.PocStav <> 0 Then
                                lkarta.OznacX = "c"
                            End If
                        End If
                    Next
                End If
            Next
            uow.CommitChanges()

            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

            'koniec duplicít kariet
        End If

        ' Removing the handler keeps a later click from subscribing AktualizujProgress a second
        ' time.
        RemoveHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        Close()
    End Sub


    ''' <summary>
    ''' Fills the unique-key column for every record where it is still Nothing, committing one
    ''' record at a time. A record whose commit throws gets its value cleared, is marked "U", is
    ''' counted in chyby and is added to the report in BMemoEdit1. A second commit then saves that
    ''' state.
    ''' </summary>
    Private Sub BSimpleButtonUnique_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUnique.Click
        Dim lozn As List(Of Guid)
        Dim pocet, poh, chyby As Integer
        poh = 0
        Dim lrepvariant As String = String.Empty

        AddHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        If typOpravy = 0 Then
            ' Only Oids are fetched first; each record is then loaded separately, so one failing
            ' record does not block the rest.
            lozn = (From lqkatalog In New XPQuery(Of tKatalog)(uow) Where lqkatalog.UniqueCisloVariantKod Is Nothing Select lqkatalog.Oid).ToList
            pocet = lozn.Count
            RaiseEvent Priebeh("Zapína sa UNIQUE na katalógu", String.Empty, pocet.ToString, -1, True, False)
            Dim lzmena As Boolean

            For Each loid As Guid In lozn
                poh += 1
                lzmena = False
                Dim lkat = uow.FindObjectByOid(Of tKatalog)(loid, False)
                If lkat IsNot Nothing Then
                    lkat.UniqueCisloVariantKod = String.Empty
                    lkat.OznacX = String.Empty
                    Try
                        uow.CommitChanges()
                    Catch ex As Exception
                        lzmena = True
                        ' The catalog uses ClearUniqueCisloVariantKod to undo the value, while the
                        ' card branch sets its column back to Nothing directly.
                        lkat.ClearUniqueCisloVariantKod()
                        lkat.OznacX = "U"
                        chyby += 1
                        lrepvariant = $"{lrepvariant}Katalóg: ""{lkat.Cislo}"", ""{lkat.Nazov}"", variant: ""{lkat.VariantKod}""{vbCrLf}"
                    End Try
                    ' This commit saves the "U" mark together with the cleared value, so the
                    ' failed record is found again on a later run.
                    If lzmena Then
                        uow.CommitChanges()
                    End If
                End If
                ' Progress is reported after every record, together with the running error count.
                RaiseEvent Priebeh($"{poh}/{pocet} (chyby: {chyby})", String.Empty, String.Empty, poh, True, False)
            Next
            BMemoEdit1.EditValue = lrepvariant

            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        ElseIf typOpravy = 1 Then
            lozn = (From lqkarta In New XPQuery(Of tKarta)(uow) Where lqkarta.UniqueSkladKatalog Is Nothing Select lqkarta.Oid).ToList
            pocet = lozn.Count
            RaiseEvent Priebeh("Zapína sa UNIQUE na kartách", String.Empty, pocet.ToString, -1, True, False)
            Dim lzmena As Boolean

            For Each loid As Guid In lozn
                poh += 1
                lzmena = False
                Dim lkarta = uow.FindObjectByOid(Of tKarta)(loid, False)
                If lkarta IsNot Nothing Then
                    lkarta.UniqueSkladKatalog = String.Empty
                    lkarta.OznacX = String.Empty
                    Try
                        uow.CommitChanges()
                    Catch ex As Exception
                        lzmena = True
                        ' Setting the column back to Nothing keeps the card in the set selected by
                        ' the Is Nothing query on the next run.
                        lkarta.UniqueSkladKatalog = Nothing
                        lkarta.OznacX = "U"
                        chyby += 1
                        lrepvariant = $"{lrepvariant}Sklad: ""{lkarta.Sklad.Cislo}"", karta: ""{lkarta.Katalog.Cislo}"", ""{lkarta.Katalog.Nazov}""{vbCrLf}"
                    End Try
                    If lzmena Then
                        uow.CommitChanges()
                    End If
                End If

                RaiseEvent Priebeh($"{poh}/{pocet} (chyby: {chyby})", String.Empty, String.Empty, poh, True, False)
            Next
            ' The report lists each failed card's warehouse number, catalog number and name.
            BMemoEdit1.EditValue = lrepvariant

            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        End If

        ' Unlike the duplicate scan, this handler leaves the form open so the report in BMemoEdit1
        ' stays visible.
        RemoveHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress


    End Sub


End Class
End Namespace
