' Builds the control statement (tKontrolnyVykaz) of a VAT report and its XML records, working only
' through a private UnitOfWorkEcoSun opened in the constructor. SpracovanieKV runs three stages in
' a fixed order: VytvorRiadkyVykazuKV creates the statement, copies its header, creates one row
' per definition row and deletes the statement's earlier tDphKvXml records. NaplnRiadkyVykazuKV
' then selects tDph items for each detail definition with DajCriteriaKV, sums them into details
' and rows, and links each counted item to its detail. NaplnRiadkyKvXml turns the items linked to
' each row into tDphKvXml records, choosing a builder by the row code, and for a Dodatočný
' statement adds difference records against the statement of the source report. Progress goes out
' through the Priebeh event, and the unit of work is committed after each stage and after most
' builders.
Imports System.Threading.Tasks
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data


''' <summary>
''' An instance owns its unit of work, and SpracovanieKV disposes it at the end, so one instance
''' serves a single run. Dispose releases the unit of work if the run never takes place.
''' </summary>
Public Class DphZaradenieKV
    Implements IDisposable

#Region "Premenné"

    Dim pocetFA As Integer

    ''' <summary>
    ''' Oids of XML records that SpracujRozdielne passes over when it adds difference copies.
    ''' ZoznamZhodnePovodne holds records of the source statement and ZoznamZhodneOpravne holds
    ''' records of the current one. UrobRozdieloveZaznamyXmlKV clears both before each comparison.
    ''' </summary>
    Private ZoznamZhodnePovodne As New List(Of Guid)
    Private ZoznamZhodneOpravne As New List(Of Guid)

    ''' <summary>
    ''' Every read, new record and delete in this class goes through this unit of work, so nothing
    ''' reaches the database until one of the CommitChanges calls below.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' The VAT report reloaded into uow, so the statement, rows and items reached from it live in
    ''' the same unit of work as the records created here.
    ''' </summary>
    Dim Vykaz As tDphVykaz
    ''' <summary>
    ''' Read by SpracovanieKV to decide whether the work runs on the caller's thread or on a pool
    ''' thread.
    ''' </summary>
    Dim oAplikaciaData As AplikaciaDataEcosun

    Private disposedValue As Boolean

#End Region

#Region "Propertys"

    ''' <summary>
    ''' Raised throughout processing with texts and a number. When SpracovanieKVcore runs through
    ''' Task.Run, handlers are called on that pool thread and not on the caller's thread.
    ''' </summary>
    Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    Dim _KontrolnyVykaz As tKontrolnyVykaz
    ''' <summary>
    ''' Caches the statement once it exists. While Vykaz.VykazKV is still Nothing, the getter
    ''' returns Nothing and reads it again on the next call. This is why it is first read only after
    ''' VytvorRiadkyVykazuKV has assigned a statement.
    ''' </summary>
    Public ReadOnly Property KontrolnyVykaz As tKontrolnyVykaz
        Get

            If _KontrolnyVykaz Is Nothing Then
                _KontrolnyVykaz = Vykaz.VykazKV
            End If

            Return _KontrolnyVykaz
        End Get
    End Property


#End Region

    ''' <summary>
    ''' lVykaz is used only for its Oid. The report is fetched again in the new unit of work, so
    ''' everything done here goes through uow and not through the caller's instance.
    ''' </summary>
    Sub New(lAplikaciaData As Fw.Data.AplikaciaData, lVykaz As tDphVykaz)
        uow = New UnitOfWorkEcoSun(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
        Vykaz = uow.GetObjectByKey(Of tDphVykaz)(lVykaz.Oid)
    End Sub

    ''' <summary>
    ''' The order matters. Rows must exist before they are summed, and the XML builders read the
    ''' items that NaplnRiadkyVykazuKV linked to each detail.
    ''' </summary>
    Private Sub SpracovanieKVcore()
        VytvorRiadkyVykazuKV()
        NaplnRiadkyVykazuKV()

        NaplnRiadkyKvXml()
    End Sub

    ''' <summary>
    ''' Declared Async Sub, so the caller cannot await it. When optimisation is on, control returns
    ''' to the caller at the Await while the stages run on a pool thread. The unit of work is
    ''' disposed after the stages finish in both branches.
    ''' </summary>
    Public Async Sub SpracovanieKV()

        ' With the setting on, the whole job runs on the caller's thread and PrebiehaNapocetKV is
        ' left untouched.
        If oAplikaciaData.Nastavenia.GlobalPu.VypnutaOptimalizaciaVykazuDPH Then
            SpracovanieKVcore()


        Else

            ' The shared flag stays True for exactly the time the background task runs, so other
            ' code can see that a calculation is in progress.
            Konstanty.PrebiehaNapocetKV = True
            Await Task.Run(AddressOf SpracovanieKVcore)

            Konstanty.PrebiehaNapocetKV = False


        End If

        ' After this the instance can no longer query or commit, so SpracovanieKV cannot be run a
        ' second time on the same object.
        uow.Dispose()
    End Sub


    ''' <summary>
    ''' Ensures the report has a statement with one row per definition row, then removes the XML
    ''' records left from an earlier run so that NaplnRiadkyKvXml starts from nothing.
    ''' </summary>
    Private Sub VytvorRiadkyVykazuKV()

        ' A new statement is created in uow and attached to the report. It is saved with the first
        ' commit.
        If Vykaz.VykazKV Is Nothing Then
            Dim vykazKV As New tKontrolnyVykaz(uow)
            Vykaz.VykazKV = vykazKV

        End If

        ' The header is copied on every run, so changes to the report's period or state reach an
        ' existing statement too.
        NastavHlavickuKV(Vykaz.VykazKV)

        ' Riadky.Recykluj is called first, and each row is then taken from DajRecyklovanyAleboNovy
        ' and added again, so the row set follows the definition rows in KvRiadky order.
        Vykaz.VykazKV.Riadky.Recykluj()
        Dim itemRiadokKV As tKontrolnyVykazRiadok

        ' Exactly one statement row is produced per definition row. A definition without rows
        ' leaves the statement with no rows, and every later stage then does nothing.
        For Each itemDefiniciaRiadok As tKontrolnyDefiniciaVykazRiadok In Vykaz.DefiniciaKV.KvRiadky

            itemRiadokKV = Vykaz.VykazKV.Riadky.DajRecyklovanyAleboNovy

            itemRiadokKV.Definicia = itemDefiniciaRiadok

            Vykaz.VykazKV.Riadky.Add(itemRiadokKV)

        Next itemDefiniciaRiadok

        ' The first attempt deletes by criterion, and only records whose GCRecord is still null
        ' qualify. If that throws, the records of this statement are loaded into a collection
        ' without the GCRecord condition, deleted and committed right away.
        Try
            uow.Delete(Of tDphKvXml)(DevExpress.Data.Filtering.CriteriaOperator.Parse("KontrolnyVykaz.Oid=? and isnull(GCRecord)", {KontrolnyVykaz.Oid}))
        Catch ex As Exception
            Dim itemsToDelete As New XPCollection(Of tDphKvXml)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("KontrolnyVykaz.Oid=?", {KontrolnyVykaz.Oid}))
            uow.Delete(itemsToDelete)
            uow.CommitChanges()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the header from the VAT report. Any TypObdobia other than Kvartálny becomes Mesačný.
    ''' A StavDP outside the three listed cases leaves the statement's state as it was.
    ''' </summary>
    Private Sub NastavHlavickuKV(VykazKV As tKontrolnyVykaz)

        VykazKV.Definicia = Vykaz.DefiniciaKV
        VykazKV.Mesiac = Vykaz.Mesiac
        VykazKV.Kvartal = Vykaz.Kvartal
        VykazKV.Rok = Vykaz.Rok
        VykazKV.Popis = Vykaz.Popis
        VykazKV.DatumOd = Vykaz.DatumOd
        VykazKV.DatumDo = Vykaz.DatumDo
        VykazKV.CestaNaUlozenieDanPrehl = Vykaz.CestaNaUlozenieDanPrehl
        If Vykaz.TypObdobia = eDphPlatca.Kvartálny Then
            VykazKV.TypObdobia = eKontrolnyPlatca.Kvartálny


        Else
            VykazKV.TypObdobia = eKontrolnyPlatca.Mesačný

        End If

        Select Case Vykaz.StavDP
            Case eDphVykazStav.Riadne
                VykazKV.StavDP = eKontrolnyVykazStav.Riadny
            Case eDphVykazStav.Opravné
                VykazKV.StavDP = eKontrolnyVykazStav.Opravný
            Case eDphVykazStav.Dodatočné
                VykazKV.StavDP = eKontrolnyVykazStav.Dodatočný
        End Select

    End Sub

    ''' <summary>
    ''' Computes the sums of every row in two passes and then commits. The first pass fills each row
    ''' from its detail definitions and empties B31 or B32 depending on the 3000 threshold. The
    ''' second pass, over rows sorted by code, recomputes the B31 and B32 rows that kept their sums.
    ''' Each counted tDph item is linked to the detail it was summed into, and the XML builders
    ''' later read these links.
    ''' </summary>
    Private Sub NaplnRiadkyVykazuKV()
        Dim itemRiadokKV As tKontrolnyVykazRiadok
        Dim itemRiadokKVdetail As tKontrolnyVykazDetail

        ' Items flagged with Koeficient are multiplied by this factor and rounded to two places
        ' away from zero. With the factor 1, an amount of 10.125 is added as 10.13, while
        ' unflagged items are added unrounded.
        Dim koeficient As Decimal = 1

        If koeficient < 0 Or koeficient > 1 Then
            koeficient = 1
        End If

        Dim pocet As Integer

        Dim vykazRiadkyKV As XPCollection(Of tKontrolnyVykazRiadok)

        pocet = Vykaz.VykazKV.Riadky.Count

        ' The row count is sent as the third text so a handler can size its progress display
        ' before the per-row events follow.
        RaiseEvent Priebeh("Nápočet kontrolného výkazu DPH", String.Empty, pocet.ToString, -10, False, False)
        Dim pocetRiadkov As Integer
        pocetRiadkov = 0

        ' Sums are reset so that repeated runs do not add onto the previous totals. Details are
        ' prepared with Recykluj before they are rebuilt below.
        For Each itemRiadokKV In Vykaz.VykazKV.Riadky
            itemRiadokKV.Suma = 0
            itemRiadokKV.SumaDph = 0
            itemRiadokKV.SumaZaklad = 0
            itemRiadokKV.Detaily.Recykluj()

            ' Only detail definitions with an empty Riadok are computed from tDph items.
            ' Definitions that name a row are skipped and get no detail.
            For Each itemDefiniciaDetail As tKontrolnyDefiniciaVykazDetail In itemRiadokKV.Definicia.KontrolnyDetaily
                If ExtensionsString.IsEmpty(itemDefiniciaDetail.Riadok) = False Then

                    Continue For


                End If


                ' Selects the items whose period, credit-note flag, rate type, supply type,
                ' non-taxable-person flag, simplified-document flag and ERP flag match this detail
                ' definition.
                Dim dphCriteria As XPCollection(Of tDph) = New XPCollection(Of tDph)(uow, DajCriteriaKV(Vykaz.VykazKV, itemDefiniciaDetail))


                Dim zakladVykaz As Decimal = 0


                Dim dphVykaz As Decimal = 0


                ' A detail is added even when no item qualifies, and it then carries zero sums.
                itemRiadokKVdetail = itemRiadokKV.Detaily.DajRecyklovanyAleboNovy
                itemRiadokKVdetail.Definicia = itemDefiniciaDetail




                itemRiadokKV.Detaily.Add(itemRiadokKVdetail)

                For Each itemDphPolozka In dphCriteria

                    ' An item is skipped when its DokladFS type does not report VAT and it has no
                    ' cash, journal or cash-journal document. A missing DokladFS counts as not
                    ' reporting. Items with PrenosDphRok = Minuly are kept regardless.
                    If (Not If(itemDphPolozka.DokladFS?.Typ.DphVykazovat, False) AndAlso itemDphPolozka.PokladnaDoklad Is Nothing AndAlso itemDphPolozka.DennikDoklad Is Nothing AndAlso itemDphPolozka.PenaznyDennikDoklad Is Nothing) AndAlso itemDphPolozka.PrenosDphRok <> eDphRok.Minuly Then

                        Continue For ' Preskočenie tento cyklus

                    End If

                    If itemDphPolozka.Koeficient = True Then
                        zakladVykaz = zakladVykaz + Math.Round(itemDphPolozka.ZakladPredOdpoctom * koeficient, 2, MidpointRounding.AwayFromZero)
                        dphVykaz = dphVykaz + Math.Round(itemDphPolozka.DphKV * koeficient, 2, MidpointRounding.AwayFromZero)
                    Else
                        zakladVykaz = zakladVykaz + itemDphPolozka.ZakladPredOdpoctom
                        dphVykaz = dphVykaz + itemDphPolozka.DphKV
                    End If

                    ' Skipped items are not linked, so they also stay out of every XML record
                    ' built from this detail.
                    itemDphPolozka.KontrolnyVykazDetail = itemRiadokKVdetail


                Next

                ' Suma is base plus VAT. For example, base 100.00 with VAT 20.00 gives a Suma of
                ' 120.00.
                itemRiadokKVdetail.Suma = zakladVykaz + dphVykaz
                itemRiadokKVdetail.SumaDph = dphVykaz
                itemRiadokKVdetail.SumaZaklad = zakladVykaz

                ' Row totals are the sums of their details, because the row sums were zeroed at
                ' the start of the loop.
                itemRiadokKV.Suma += itemRiadokKVdetail.Suma
                itemRiadokKV.SumaDph += itemRiadokKVdetail.SumaDph
                itemRiadokKV.SumaZaklad += itemRiadokKVdetail.SumaZaklad

            Next itemDefiniciaDetail


            ' Only one of B31 and B32 keeps its content, depending on the row's VAT total. A B31
            ' with SumaDph 3500 is emptied here, and so is a B32 with 1200. Its details are
            ' deleted in uow and removed from the collection, so their items are not used for XML.
            If itemRiadokKV.Definicia.Riadok = "B31" And itemRiadokKV.SumaDph >= 3000 Then
                itemRiadokKV.Suma = 0
                itemRiadokKV.SumaDph = 0
                itemRiadokKV.SumaZaklad = 0
                uow.Delete(itemRiadokKV.Detaily)
                itemRiadokKV.Detaily.RemoveAll()
            ElseIf itemRiadokKV.Definicia.Riadok = "B32" And itemRiadokKV.SumaDph < 3000 Then
                itemRiadokKV.Suma = 0
                itemRiadokKV.SumaDph = 0
                itemRiadokKV.SumaZaklad = 0
                uow.Delete(itemRiadokKV.Detaily)
                itemRiadokKV.Detaily.RemoveAll()

            End If


            pocetRiadkov += 1

            ' Sent once per row. The fourth argument counts the rows finished so far.
            RaiseEvent Priebeh(String.Format("Načítanie dokladov {0}/{1}", pocetRiadkov, pocet), String.Empty, String.Empty, pocetRiadkov, True, False)
        Next itemRiadokKV


        vykazRiadkyKV = New XPCollection(Of tKontrolnyVykazRiadok)(Vykaz.VykazKV.Riadky)


        RaiseEvent Priebeh((String.Empty), String.Empty, String.Empty, -3, False, False)


        RaiseEvent Priebeh("Nápočet kontrolného výkazu DPH", String.Empty, pocet.ToString, -1, False, False)
        pocetRiadkov = 0

        ' The rows are sorted by code so the second pass walks them in code order.
        Vykaz.VykazKV.Riadky.Sorting = New SortingCollection(New SortProperty("Definicia.Riadok", DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' A B31 still holding sums after the first pass has SumaDph below 3000. A B32 still
        ' holding sums has at least 3000. Only such rows are recomputed here, and a row emptied
        ' above has SumaDph 0 and is left alone.
        For Each itemRiadokKV In Vykaz.VykazKV.Riadky

            ' For example, a B31 with SumaDph 1200 is recomputed. A B31 emptied in the first pass
            ' has 0 and fails the <> 0 test.
            If itemRiadokKV.Definicia.Riadok = "B31" And itemRiadokKV.SumaDph < 3000 And itemRiadokKV.SumaDph <> 0 Then
                itemRiadokKV.Suma = 0
                itemRiadokKV.SumaDph = 0
                itemRiadokKV.SumaZaklad = 0
                itemRiadokKV.Detaily.Recykluj()

                For Each itemDefiniciaDetail As tKontrolnyDefiniciaVykazDetail In itemRiadokKV.Definicia.KontrolnyDetaily

                    If ExtensionsString.IsEmpty(itemDefiniciaDetail.Riadok) = False Then

                        Continue For


                    End If

                    Dim dphCriteria As XPCollection(Of tDph) = New XPCollection(Of tDph)(uow, DajCriteriaKV(Vykaz.VykazKV, itemDefiniciaDetail))


                    Dim zakladVykaz As Decimal = 0


                    Dim dphVykaz As Decimal = 0


                    itemRiadokKVdetail = itemRiadokKV.Detaily.DajRecyklovanyAleboNovy
                    itemRiadokKVdetail.Definicia = itemDefiniciaDetail


                    itemRiadokKV.Detaily.Add(itemRiadokKVdetail)

                    For Each itemDphPolozka In dphCriteria

                        ' Unlike the first pass, this test keeps no exception for PrenosDphRok =
                        ' Minuly. A previous-year item without a reporting document is therefore
                        ' skipped when a row is recomputed here.
                        If (Not If(itemDphPolozka.DokladFS?.Typ.DphVykazovat, False) AndAlso itemDphPolozka.PokladnaDoklad Is Nothing AndAlso itemDphPolozka.DennikDoklad Is Nothing) AndAlso itemDphPolozka.PenaznyDennikDoklad Is Nothing Then

                            Continue For ' Preskočenie tento cyklus

                        End If

                        If itemDphPolozka.Koeficient = True Then
                            zakladVykaz = zakladVykaz + Math.Round(itemDphPolozka.ZakladPredOdpoctom * koeficient, 2, MidpointRounding.AwayFromZero)
                            dphVykaz = dphVykaz + Math.Round(itemDphPolozka.DphKV * koeficient, 2, MidpointRounding.AwayFromZero)
                        Else
                            zakladVykaz = zakladVykaz + itemDphPolozka.ZakladPredOdpoctom
                            dphVykaz = dphVykaz + itemDphPolozka.DphKV
                        End If

                        itemDphPolozka.KontrolnyVykazDetail = itemRiadokKVdetail


                    Next

                    itemRiadokKVdetail.Suma = zakladVykaz + dphVykaz
                    itemRiadokKVdetail.SumaDph = dphVykaz
                    itemRiadokKVdetail.SumaZaklad = zakladVykaz

                    itemRiadokKV.Suma += itemRiadokKVdetail.Suma
                    itemRiadokKV.SumaDph += itemRiadokKVdetail.SumaDph
                    itemRiadokKV.SumaZaklad += itemRiadokKVdetail.SumaZaklad


                Next itemDefiniciaDetail
            ElseIf itemRiadokKV.Definicia.Riadok = "B32" And itemRiadokKV.SumaDph >= 3000 Then
                itemRiadokKV.Suma = 0
                itemRiadokKV.SumaDph = 0
                itemRiadokKV.SumaZaklad = 0
                itemRiadokKV.Detaily.Recykluj()

                For Each itemDefiniciaDetail As tKontrolnyDefiniciaVykazDetail In itemRiadokKV.Definicia.KontrolnyDetaily

                    If ExtensionsString.IsEmpty(itemDefiniciaDetail.Riadok) = False Then

                        Continue For


                    End If


                    Dim dphCriteria As XPCollection(Of tDph) = New XPCollection(Of tDph)(uow, DajCriteriaKV(Vykaz.VykazKV, itemDefiniciaDetail))


                    Dim zakladVykaz As Decimal = 0


                    Dim dphVykaz As Decimal = 0


                    itemRiadokKVdetail = itemRiadokKV.Detaily.DajRecyklovanyAleboNovy
                    itemRiadokKVdetail.Definicia = itemDefiniciaDetail


                    itemRiadokKV.Detaily.Add(itemRiadokKVdetail)

                    For Each itemDphPolozka In dphCriteria

                        If (Not If(itemDphPolozka.DokladFS?.Typ.DphVykazovat, False) AndAlso itemDphPolozka.PokladnaDoklad Is Nothing AndAlso itemDphPolozka.DennikDoklad Is Nothing) AndAlso itemDphPolozka.PenaznyDennikDoklad Is Nothing Then

                            Continue For ' Preskočenie tento cyklus

                        End If

                        If itemDphPolozka.Koeficient = True Then
                            zakladVykaz = zakladVykaz + Math.Round(itemDphPolozka.ZakladPredOdpoctom * koeficient, 2, MidpointRounding.AwayFromZero)
                            dphVykaz = dphVykaz + Math.Round(itemDphPolozka.DphKV * koeficient, 2, MidpointRounding.AwayFromZero)
                        Else
                            zakladVykaz = zakladVykaz + itemDphPolozka.ZakladPredOdpoctom
                            dphVykaz = dphVykaz + itemDphPolozka.DphKV
                        End If

                        itemDphPolozka.KontrolnyVykazDetail = itemRiadokKVdetail


                    Next


                    itemRiadokKVdetail.Suma = zakladVykaz + dphVykaz
                    itemRiadokKVdetail.SumaDph = dphVykaz
                    itemRiadokKVdetail.SumaZaklad = zakladVykaz

                    itemRiadokKV.Suma += itemRiadokKVdetail.Suma
                    itemRiadokKV.SumaDph += itemRiadokKVdetail.SumaDph
                    itemRiadokKV.SumaZaklad += itemRiadokKVdetail.SumaZaklad

                Next itemDefiniciaDetail


            End If

            For Each itemDefiniciaDetail As tKontrolnyDefiniciaVykazDetail In itemRiadokKV.Definicia.KontrolnyDetaily

                If itemDefiniciaDetail.KontrolnyVykazDefiniciaRiadok.Riadok = "B31" And itemRiadokKV.SumaDph = 0 And itemRiadokKV.SumaZaklad = 0 And itemRiadokKV.Suma = 0 Then
                End If

                If itemDefiniciaDetail.KontrolnyVykazDefiniciaRiadok.Riadok = "B32" And itemRiadokKV.SumaDph = 0 And itemRiadokKV.SumaZaklad = 0 And itemRiadokKV.Suma = 0 Then
                End If
            Next

            pocetRiadkov += 1
            RaiseEvent Priebeh(String.Format("Spracovanie súčtov {0}/{1}", pocetRiadkov, pocet), String.Empty, String.Empty, pocetRiadkov, True, False)


        Next itemRiadokKV

        ' Announces the database write before the commit that saves sums, details and item links
        ' together.
        RaiseEvent Priebeh("Nápočet Kontrolneho výkazu DPH", "Zápis do databázy", "1", -10, False, False)

        uow.CommitChanges()

        uow.CommitChanges()
        RaiseEvent Priebeh((String.Empty), String.Empty, String.Empty, -3, False, False)

    End Sub

    ''' <summary>
    ''' Walks the statement rows in code order and calls the builder for each code. There are eleven
    ''' codes, and each one reports its own step from 1 to 11. Rows with any other code produce no
    ''' XML. For a Dodatočný statement, difference records are added after all rows are built.
    ''' </summary>
    Private Sub NaplnRiadkyKvXml()

        ' Eleven is the number of row codes handled in the Select Case below, and it matches the
        ' step numbers 1 to 11 sent with each case.
        Dim pocet As Integer = 11
        Dim riadok As String
        Dim polStred As String


        Dim sorting As SortingCollection


        RaiseEvent Priebeh("Nápočet XML súboru kontrolného výkazu DPH", String.Empty, pocet.ToString, -1, False, False)
        polStred = String.Empty
        pocetFA = 0

        sorting = New SortingCollection()
        sorting.Add(New SortProperty("Definicia.Riadok", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Sorting the rows makes the builders, and so the creation of XML records, follow row-code
        ' order.
        KontrolnyVykaz.Riadky.Sorting = sorting

        For Each itemRiadokKV As tKontrolnyVykazRiadok In KontrolnyVykaz.Riadky

            riadok = itemRiadokKV.Definicia.Riadok
            Select Case riadok


                Case "A.1"

                    RaiseEvent Priebeh("Spracovanie riadku A.1", String.Empty, String.Empty, 1, True, False)
                    NaplnA1(itemRiadokKV)

                Case "A.2"

                    RaiseEvent Priebeh("Spracovanie riadku A.2", String.Empty, String.Empty, 2, True, False)
                    NaplnA2(itemRiadokKV)


                Case "B.1"

                    RaiseEvent Priebeh("Spracovanie riadku B.1", String.Empty, String.Empty, 3, True, False)
                    NaplnB1(itemRiadokKV)

                Case "B.2"
                    RaiseEvent Priebeh("Spracovanie riadku B.2", String.Empty, String.Empty, 4, True, False)
                    NaplnB2(itemRiadokKV)

                Case "B.3"

                    RaiseEvent Priebeh("Spracovanie riadku B.3", String.Empty, String.Empty, 5, True, False)
                    NaplnB3(itemRiadokKV)

                Case "B31"

                    RaiseEvent Priebeh("Spracovanie riadku B.31", String.Empty, String.Empty, 6, True, False)
                    NaplnB31(itemRiadokKV)
                Case "B32"

                    RaiseEvent Priebeh("Spracovanie riadku B.32", String.Empty, String.Empty, 7, True, False)
                    NaplnB32(itemRiadokKV)
                Case "C.1"
                    RaiseEvent Priebeh("Spracovanie riadku C.1", String.Empty, String.Empty, 8, True, False)
                    NaplnC1(itemRiadokKV)
                Case "C.2"
                    RaiseEvent Priebeh("Spracovanie riadku C.2", String.Empty, String.Empty, 9, True, False)
                    NaplnC2(itemRiadokKV)

                Case "D.1"
                    RaiseEvent Priebeh("Spracovanie riadku D.1", String.Empty, String.Empty, 10, True, False)
                    NaplnD1(itemRiadokKV)
                Case "D.2"
                    RaiseEvent Priebeh("Spracovanie riadku D.2", String.Empty, String.Empty, 11, True, False)
                    NaplnD2(itemRiadokKV)

            End Select


        Next itemRiadokKV

        ' Only a Dodatočný statement gets difference records. Riadne and Opravné statements keep
        ' only the full records built above.
        If KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
            UrobRozdieloveZaznamyXmlKV()
        End If

        RaiseEvent Priebeh((String.Empty), String.Empty, String.Empty, -3, False, False)

    End Sub

    ''' <summary>
    ''' The two Oid lists are emptied so that nothing from an earlier comparison carries over.
    ''' </summary>
    Private Sub UrobRozdieloveZaznamyXmlKV()
        ZoznamZhodnePovodne.Clear()
        ZoznamZhodneOpravne.Clear()

        NajdiOznacZhodne()

    End Sub

    ''' <summary>
    ''' For each row, compares the XML records of the current statement with those of the row with
    ''' the same code in the source report's statement. Every record missing on the other side is
    ''' added as a difference copy: "2" for current records and "1" for source records. Everything
    ''' is committed at the end.
    ''' </summary>
    Private Sub NajdiOznacZhodne()
        Dim itemRiadokKVzdroj As tKontrolnyVykazRiadok
        ' The source report is read from ZdrojDodatocnehoDP. Its statement is the basis of the
        ' comparison.
        Dim oVykazZdrojDodaocne As tDphVykaz = Vykaz.ZdrojDodatocnehoDP
        Dim VykazKVzdoj As tKontrolnyVykaz = oVykazZdrojDodaocne.VykazKV

        For Each itemRiadokKV As tKontrolnyVykazRiadok In KontrolnyVykaz.Riadky

            ' Rows are passed over when the source report has no statement or the row has no
            ' definition. In that case no difference records are made for that row.
            If VykazKVzdoj Is Nothing Or itemRiadokKV?.Definicia Is Nothing Then

                Continue For
            End If

            ' Matches source rows to current rows by row code, not by Oid, because the two
            ' statements have separate row objects.
            itemRiadokKVzdroj = uow.FindObject(Of tKontrolnyVykazRiadok)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Vykaz.Oid=? and Definicia.Riadok = ?", {VykazKVzdoj.Oid, itemRiadokKV.Definicia.Riadok}))

            ' Records are equal when JeRovnakyAko finds no difference outside Oid, KontrolnyVykaz,
            ' RiadokKV and Rozdielovy. This lets records belonging to different statements and
            ' rows compare as the same.
            Dim DefinePorovnavania As New MyEqualityComparer()

            ' Current records with no equal record in the source row. Except also collapses equal
            ' records within the current list into one.
            Dim AktualneDokladyNove As List(Of tDphKvXml) = itemRiadokKV.RiadkyXmlCele? _
                                                            .ToList() _
                                                                 .Except(itemRiadokKVzdroj.RiadkyXmlCele?.ToList() _
                                                                                       , DefinePorovnavania) _
                                                                                        .ToList()


            ' Source records with no equal record in the current row. These are what the corrected
            ' statement no longer reports.
            Dim AktualneDokladyStare As List(Of tDphKvXml) = itemRiadokKVzdroj.RiadkyXmlCele _
                                                            .Except(itemRiadokKV.RiadkyXmlCele _
                                                                                       , DefinePorovnavania) _
                                                                                        .ToList()


            ' For example, if invoice X has base 100 in the source and 120 now, X(120) is new and
            ' X(100) is old. Two copies are added: X(120) marked "2" and X(100) marked "1".
            If AktualneDokladyNove.Count > 0 OrElse AktualneDokladyStare.Count > 0 Then

                Dim rozdielovyRiadok As tDphKvXml

                For Each pRiadok As tDphKvXml In AktualneDokladyNove.Distinct

                    rozdielovyRiadok = PridajOpravnyRiadok(itemRiadokKV, pRiadok, "2")
                Next

                For Each pRiadok As tDphKvXml In AktualneDokladyStare.Distinct

                    rozdielovyRiadok = PridajOpravnyRiadok(itemRiadokKV, pRiadok, "1")
                Next

            End If
        Next itemRiadokKV
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Adds a difference copy marked "2" for each current record whose Oid is not in
    ''' ZoznamZhodneOpravne. It also adds a copy marked "1" for each record of the matching source
    ''' row whose Oid is not in ZoznamZhodnePovodne. With both lists empty, every record on both
    ''' sides is copied.
    ''' </summary>
    Private Sub SpracujRozdielne()
        Dim itemRiadokKVzdroj As tKontrolnyVykazRiadok
        Dim oVykazZdrojDodaocne As tDphVykaz = Vykaz.ZdrojDodatocnehoDP
        Dim VykazKVzdoj As tKontrolnyVykaz = oVykazZdrojDodaocne.VykazKV
        Dim rozdielovyRiadok As tDphKvXml

        For Each itemRiadokKV As tKontrolnyVykazRiadok In KontrolnyVykaz.Riadky

            For Each pRiadok As tDphKvXml In itemRiadokKV.RiadkyXmlCele

                If ZoznamZhodneOpravne.Contains(pRiadok.Oid) Then
                    Continue For
                End If

                rozdielovyRiadok = PridajOpravnyRiadok(itemRiadokKV, pRiadok, "2")
            Next

            ' The source row is looked up by row code inside the source statement's row
            ' collection.
            itemRiadokKVzdroj = VykazKVzdoj.Riadky.NajdiObjekt(Of tKontrolnyVykazRiadok)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Definicia.Riadok = ?", {itemRiadokKV.Definicia.Riadok}))

            For Each pRiadok As tDphKvXml In itemRiadokKVzdroj.RiadkyXmlCele

                If ZoznamZhodnePovodne.Contains(pRiadok.Oid) Then
                    Continue For
                End If

                rozdielovyRiadok = PridajOpravnyRiadok(itemRiadokKV, pRiadok, "1")
            Next

        Next itemRiadokKV
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Copies an XML record with Kopia and attaches the copy to the current statement and the given
    ''' row. It is flagged Rozdielovy and gets the correction code passed in, either "1" or "2". The
    ''' copy is saved with the caller's commit.
    ''' </summary>
    Private Function PridajOpravnyRiadok(Riadok As tKontrolnyVykazRiadok, RiadokXml As tDphKvXml, Oprava As String) As tDphKvXml

        Dim Pomocny As tDphKvXml = RiadokXml.Kopia
        Pomocny.KontrolnyVykaz = KontrolnyVykaz
        Pomocny.RiadokKV = Riadok
        Pomocny.Rozdielovy = True
        Pomocny.Oprava = Oprava

        Return Pomocny
    End Function

#Region "RiadkyXML"


    ''' <summary>
    ''' Creates one XML record per group of each detail's linked items. Amounts are summed over the
    ''' group, and records whose base and VAT are both zero are deleted again before the commit.
    ''' </summary>
    Private Sub NaplnA1(itemRiadok As tKontrolnyVykazRiadok)


        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            Dim lQuerry As IEnumerable(Of tDph) = pDetail.DphPolozky


            ' The records are created inside the Select lambda, so it is ToList that actually
            ' creates them in uow. Without it, no record would be made.
            Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) New With {
                   .ICDPH = dph.ICDPH,
                 .CisloDokladu = dph.CisloDokladu,
                 .CisloKV = dph.CisloKV,
                 .Date = dph.DatumDanPln.Date,
                 .DphSadzba = dph.DphSadzba
                 }, Function(d, dphg) New With {Key d.ICDPH,
                                                        Key d.CisloDokladu,
                                                        Key d.CisloKV,
                                                        Key d.Date,
                                                        Key d.DphSadzba,
                                                        .dphg = dphg}) _
                 .Select(Function(dph)
                             Dim RiadokXml = New tDphKvXml(uow)
                             RiadokXml.Riadok = itemRiadok.RiadokPreKV
                             RiadokXml.KontrolnyVykaz = KontrolnyVykaz
                             RiadokXml.RiadokKV = itemRiadok
                             RiadokXml.ICDPH = dph.ICDPH
                             RiadokXml.CisloDokladu = dph.CisloDokladu
                             RiadokXml.CisloKV = dph.CisloKV
                             ' Items without a VAT rate give Percento -1. This keeps them apart
                             ' from a real rate of zero.
                             RiadokXml.Percento = If(dph.DphSadzba Is Nothing, Decimal.MinusOne, dph.DphSadzba.Percento)
                             RiadokXml.DatumVykaz = dph.Date

                             ' ZakladVykaz comes from ZakladPredOdpoctom, while DphVykaz and
                             ' DphVykazKV come from the matching item fields.
                             RiadokXml.ZakladVykaz = dph.dphg.Sum(Function(x) x.ZakladPredOdpoctom)
                             RiadokXml.DphVykaz = dph.dphg.Sum(Function(x) x.DphVykaz)
                             RiadokXml.DphVykazKV = dph.dphg.Sum(Function(x) x.DphKV)

                             Return RiadokXml
                         End Function) _
                          .ToList()


            ' Vymaže záznamy, kde sumy zakładu dane a dph sú nulové
            Dim nuloveZaznamy = itemRiadokXml.Where(Function(x) x.ZakladVykaz = 0 And x.DphVykaz = 0). _
                                  Select(Function(x) x). _
                                      ToList()

            ' Deleting the records marks them for removal in uow. Records with nonzero amounts
            ' stay and are saved by the commit below.
            uow.Delete(nuloveZaznamy)


        Next pDetail


        uow.CommitChanges()

    End Sub


    ''' <summary>
    ''' First normalises the items of each detail and commits them. It then creates one XML record
    ''' per group with base, quantity, unit code and customs tariff code. Unlike A.1, no zero record
    ''' is removed.
    ''' </summary>
    Private Sub NaplnA2(itemRiadok As tKontrolnyVykazRiadok)


        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            For Each DphPolozka In pDetail.DphPolozky

                ' DruhDokladu is refreshed from DruhDokladuAkt on every run, so the saved value
                ' follows the current derived one.
                DphPolozka.DruhDokladu = DphPolozka.DruhDokladuAkt

                ' NezdanitelnaOsoba is set only when the item has an organisation. Otherwise the
                ' stored value stays as it is.
                If DphPolozka.Organizacia IsNot Nothing Then
                    DphPolozka.NezdanitelnaOsoba = DphPolozka.Organizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
                End If

                ' ICDPH is taken from DokladFS when there is one, otherwise from the organisation,
                ' and it is Nothing when both are missing.
                DphPolozka.ICDPH = If(DphPolozka.DokladFS IsNot Nothing, DphPolozka.DokladFS.ICDPH, DphPolozka.Organizacia?.ICDPH)
            Next

            ' The normalised values are saved before grouping, which reads ICDPH.
            uow.CommitChanges()

            Dim lQuerry As IEnumerable(Of tDph) = pDetail.DphPolozky

            Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) New With {
                   .ICDPH = dph.ICDPH,
                 .CisloDokladu = dph.CisloDokladu,
                 .CisloKV = dph.CisloKV,
                 .Date = dph.DatumDanPln.Date,
                 dph.MJ,
                 .ColnySadzobnikPreKV = dph.ColnySadzobnikPreKV
                 }, Function(d, dphg) New With {Key d.ICDPH,
                                                        Key d.CisloDokladu,
                                                        Key d.CisloKV,
                                                        Key d.Date,
                                                        Key d.MJ,
                                                        Key d.ColnySadzobnikPreKV,
                                                        .dphg = dphg}) _
                 .Select(Function(dph)
                             Dim RiadokXml = New tDphKvXml(uow)
                             RiadokXml.Riadok = itemRiadok.RiadokPreKV
                             RiadokXml.KontrolnyVykaz = KontrolnyVykaz
                             RiadokXml.RiadokKV = itemRiadok
                             RiadokXml.ICDPH = dph.ICDPH

                             ' A missing unit leaves MJKod as Nothing instead of failing.
                             RiadokXml.MJKod = dph.MJ?.Kod
                             RiadokXml.ColnySadzobnikKod = dph.ColnySadzobnikPreKV
                             RiadokXml.CisloDokladu = dph.CisloDokladu
                             RiadokXml.CisloKV = dph.CisloKV
                             RiadokXml.DatumVykaz = dph.Date

                             RiadokXml.ZakladVykaz = dph.dphg.Sum(Function(x) x.ZakladPredOdpoctom)
                             RiadokXml.Vydaj_mj = dph.dphg.Sum(Function(x) x.Vydaj_mj)

                             Return RiadokXml
                         End Function) _
                          .ToList()

        Next pDetail


        uow.CommitChanges()

    End Sub


    ''' <summary>
    ''' Like A.1, but the date prefers DatumNadobudnutia and the record also carries Dph, the VAT
    ''' before deduction. A record is removed only when base, DphVykaz and Dph are all zero.
    ''' </summary>
    Private Sub NaplnB1(itemRiadok As tKontrolnyVykazRiadok)

        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            Dim lQuerry As IEnumerable(Of tDph) = pDetail.DphPolozky


            ' DatumNadobudnutia is used unless it holds Date.MinValue, which the code treats as
            ' unset. In that case DatumDanPln is used. Only the date part counts, never the time.
            Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) New With {
                     .Date = If(dph.DatumNadobudnutia <> Date.MinValue, dph.DatumNadobudnutia.Date, dph.DatumDanPln.Date),
                   .ICDPH = dph.ICDPH,
                 .CisloDokladu = dph.CisloDokladu,
                 .CisloKV = dph.CisloKV,
                 .DphSadzba = dph.DphSadzba
                 }, Function(d, dphg) New With {Key d.Date,
                                                        Key d.ICDPH,
                                                        Key d.CisloDokladu,
                                                        Key d.CisloKV,
                                                        Key d.DphSadzba,
                                                        .dphg = dphg}) _
                 .Select(Function(dph)
                             Dim RiadokXml = New tDphKvXml(uow)
                             RiadokXml.Riadok = itemRiadok.RiadokPreKV
                             RiadokXml.KontrolnyVykaz = KontrolnyVykaz
                             RiadokXml.RiadokKV = itemRiadok
                             RiadokXml.ICDPH = dph.ICDPH
                             RiadokXml.CisloDokladu = dph.CisloDokladu
                             RiadokXml.CisloKV = dph.CisloKV
                             RiadokXml.DatumVykaz = dph.Date
                             RiadokXml.Percento = If(dph.DphSadzba Is Nothing, Decimal.MinusOne, dph.DphSadzba.Percento)

                             RiadokXml.ZakladVykaz = dph.dphg.Sum(Function(x) x.ZakladPredOdpoctom)
                             RiadokXml.DphVykaz = dph.dphg.Sum(Function(x) x.DphVykaz)
                             RiadokXml.DphVykazKV = dph.dphg.Sum(Function(x) x.DphKV)
                             RiadokXml.Dph = dph.dphg.Sum(Function(x) x.DphPredOdpoctom)

                             Return RiadokXml
                         End Function) _
                          .ToList()


            ' Vymaže záznamy, kde sumy zakladu dane, dph a dph subjektu sú nulové

            Dim nuloveZaznamy = itemRiadokXml.Where(Function(x) x.ZakladVykaz = 0 And x.DphVykaz = 0 And x.Dph = 0). _
                                  Select(Function(x) x). _
                                      ToList()

            ' A record with zero base and zero DphVykaz but nonzero Dph is kept here, unlike in
            ' A.1.
            uow.Delete(nuloveZaznamy)


        Next pDetail


        uow.CommitChanges()

    End Sub


    ''' <summary>
    ''' Same records and zero-removal rule as B.1, except that the date is always the date part of
    ''' DatumDanPln.
    ''' </summary>
    Private Sub NaplnB2(itemRiadok As tKontrolnyVykazRiadok)


        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            Dim lQuerry As IEnumerable(Of tDph) = pDetail.DphPolozky

            Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) New With {
                   .ICDPH = dph.ICDPH,
                 .CisloDokladu = dph.CisloDokladu,
                 .CisloKV = dph.CisloKV,
                 .Date = dph.DatumDanPln.Date,
                 .DphSadzba = dph.DphSadzba
                 }, Function(d, dphg) New With {Key d.ICDPH,
                                                        Key d.CisloDokladu,
                                                        Key d.CisloKV,
                                                        Key d.Date,
                                                        Key d.DphSadzba,
                                                        .dphg = dphg}) _
                 .Select(Function(dph)
                             Dim RiadokXml = New tDphKvXml(uow)
                             RiadokXml.Riadok = itemRiadok.RiadokPreKV
                             RiadokXml.KontrolnyVykaz = KontrolnyVykaz
                             RiadokXml.RiadokKV = itemRiadok

                             RiadokXml.ICDPH = dph.ICDPH
                             RiadokXml.CisloDokladu = dph.CisloDokladu
                             RiadokXml.CisloKV = dph.CisloKV
                             RiadokXml.DatumVykaz = dph.Date

                             RiadokXml.Percento = If(dph.DphSadzba Is Nothing, Decimal.MinusOne, dph.DphSadzba.Percento)

                             RiadokXml.ZakladVykaz = dph.dphg.Sum(Function(x) x.ZakladPredOdpoctom)
                             RiadokXml.DphVykaz = dph.dphg.Sum(Function(x) x.DphVykaz)
                             RiadokXml.DphVykazKV = dph.dphg.Sum(Function(x) x.DphKV)
                             RiadokXml.Dph = dph.dphg.Sum(Function(x) x.DphPredOdpoctom)

                             Return RiadokXml
                         End Function) _
                          .ToList()

            ' Vymaže záznamy, kde sumy zakladu dane, dph a dph subjektu sú nulové
            Dim nuloveZaznamy = itemRiadokXml.Where(Function(x) x.ZakladVykaz = 0 And x.DphVykaz = 0 And x.Dph = 0). _
                                   Select(Function(x) x). _
                                       ToList()

            uow.Delete(nuloveZaznamy)

        Next pDetail


        uow.CommitChanges()


    End Sub


    ''' <summary>
    ''' Produces at most one record for the whole row, holding the totals of all items linked to all
    ''' its details. No document or partner fields are set.
    ''' </summary>
    Private Sub NaplnB3(itemRiadok As tKontrolnyVykazRiadok)

        Dim lQuerry As IEnumerable(Of tDph) = GetVsetkyDphPolozky(itemRiadok)

        Dim sumaDphVykaz As Decimal = lQuerry.Sum(Function(x) x.DphVykaz)
        Dim sumaDphKV As Decimal = lQuerry.Sum(Function(x) x.DphKV)
        Dim sumaDph As Decimal = lQuerry.Sum(Function(x) x.DphPredOdpoctom)
        Dim sumaZaklad As Decimal = lQuerry.Sum(Function(x) x.ZakladPredOdpoctom)


        ' No record is written when base, Dph and DphVykaz are all zero. DphKV alone does not keep
        ' the record.
        If sumaZaklad = 0 And sumaDph = 0 And sumaDphVykaz = 0 Then
            Exit Sub
        End If

        Dim RiadokXml = New tDphKvXml(uow)
        RiadokXml.Riadok = itemRiadok.RiadokPreKV
        RiadokXml.RiadokKV = itemRiadok
        RiadokXml.KontrolnyVykaz = KontrolnyVykaz


        RiadokXml.ZakladVykaz = sumaZaklad
        RiadokXml.Dph = sumaDph
        RiadokXml.DphVykaz = sumaDphVykaz
        RiadokXml.DphVykazKV = sumaDphKV


        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Same single summary record as B.3. After NaplnRiadkyVykazuKV, a B31 row still has items only
    ''' when its VAT total stayed below 3000.
    ''' </summary>
    Private Sub NaplnB31(itemRiadok As tKontrolnyVykazRiadok)


        Dim lQuerry As IEnumerable(Of tDph) = GetVsetkyDphPolozky(itemRiadok)

        Dim sumaDphVykaz As Decimal = lQuerry.Sum(Function(x) x.DphVykaz)
        Dim sumaDphKV As Decimal = lQuerry.Sum(Function(x) x.DphKV)
        Dim sumaDph As Decimal = lQuerry.Sum(Function(x) x.DphPredOdpoctom)
        Dim sumaZaklad As Decimal = lQuerry.Sum(Function(x) x.ZakladPredOdpoctom)

        If sumaZaklad = 0 And sumaDph = 0 And sumaDphVykaz = 0 Then
            Exit Sub
        End If

        Dim RiadokXml = New tDphKvXml(uow)
        RiadokXml.Riadok = itemRiadok.RiadokPreKV
        RiadokXml.RiadokKV = itemRiadok
        RiadokXml.KontrolnyVykaz = KontrolnyVykaz


        RiadokXml.ZakladVykaz = sumaZaklad
        RiadokXml.Dph = sumaDph
        RiadokXml.DphVykaz = sumaDphVykaz
        RiadokXml.DphVykazKV = sumaDphKV


        uow.CommitChanges()


    End Sub


    ''' <summary>
    ''' Produces one record per distinct ICDPH among the row's items, each holding the sums for that
    ''' ICDPH. A B32 row keeps its items only when its VAT total reached 3000.
    ''' </summary>
    Private Sub NaplnB32(itemRiadok As tKontrolnyVykazRiadok)


        Dim lQuerry As IEnumerable(Of tDph) = GetVsetkyDphPolozky(itemRiadok)


        ' Grouping by the plain ICDPH value gives one entry per distinct number, including one for
        ' items whose ICDPH is Nothing.
        Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) dph.ICDPH, Function(key, dphg) New With {.ICDPH = key, .dphg = dphg}).
                 Select(Function(dph) New With {
                                    .icdph = dph.ICDPH
                                 }).ToList


        For Each blok In itemRiadokXml
            ' The sums are taken again from the full item list filtered by ICDPH. For example, A
            ' with bases 100 and 200 gives 300 for A.
            Dim sumaDphVykaz As Decimal = lQuerry.Where(Function(x) x.ICDPH = blok.icdph).Sum(Function(x) x.DphVykaz)
            Dim sumaDphKV As Decimal = lQuerry.Where(Function(x) x.ICDPH = blok.icdph).Sum(Function(x) x.DphKV)
            Dim sumaDph As Decimal = lQuerry.Where(Function(x) x.ICDPH = blok.icdph).Sum(Function(x) x.DphPredOdpoctom)
            Dim sumaZaklad As Decimal = lQuerry.Where(Function(x) x.ICDPH = blok.icdph).Sum(Function(x) x.ZakladPredOdpoctom)

            ' A partner whose items sum to zero in base, Dph and DphVykaz gets no record, even if
            ' others do.
            If sumaZaklad = 0 And sumaDph = 0 And sumaDphVykaz = 0 Then
                Continue For
            End If


            Dim RiadokXml = New tDphKvXml(uow)
            RiadokXml.Riadok = itemRiadok.RiadokPreKV
            RiadokXml.RiadokKV = itemRiadok
            RiadokXml.KontrolnyVykaz = KontrolnyVykaz
            RiadokXml.ICDPH = blok.icdph


            RiadokXml.ZakladVykaz = sumaZaklad
            RiadokXml.Dph = sumaDph
            RiadokXml.DphVykaz = sumaDphVykaz
            RiadokXml.DphVykazKV = sumaDphKV

        Next

        uow.CommitChanges()


    End Sub


    ''' <summary>
    ''' Creates one XML record per group of each detail's items. Besides the amounts, each record
    ''' carries the original invoice number, unit, customs tariff text and rate. No zero records are
    ''' removed.
    ''' </summary>
    Private Sub NaplnC1(itemRiadok As tKontrolnyVykazRiadok)


        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            Dim lQuerry As IEnumerable(Of tDph) = pDetail.DphPolozky


            Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) New With {
                 .ICDPH = dph.ICDPH,
                 .CisloDokladu = dph.CisloDokladu,
                 .CisloKV = dph.CisloKV,
                 .Date = dph.DatumDanPln.Date,
                 dph.MJ, dph.ColnySadzobnikPreKV,
                 .CisloPovodnejFA = dph.CisloPovodnejFA,
                 .DphSadzba = dph.DphSadzba
                 }, Function(d, dphg) New With {Key d.ICDPH,
                                                        Key d.CisloDokladu,
                                                        Key d.CisloKV,
                                                        Key d.Date,
                                                        Key d.MJ,
                                                        Key d.ColnySadzobnikPreKV,
                                                        Key d.CisloPovodnejFA,
                                                        Key d.DphSadzba,
                                                        .dphg = dphg}) _
                 .Select(Function(dph)
                             Dim RiadokXml = New tDphKvXml(uow)
                             RiadokXml.Riadok = itemRiadok.RiadokPreKV
                             RiadokXml.KontrolnyVykaz = KontrolnyVykaz
                             RiadokXml.RiadokKV = itemRiadok
                             RiadokXml.ICDPH = dph.ICDPH
                             RiadokXml.MJKod = dph.MJ?.Kod
                             RiadokXml.ColnySadzobnikKod = dph.ColnySadzobnikPreKV
                             RiadokXml.CisloPovodnejFA = dph.CisloPovodnejFA

                             RiadokXml.CisloDokladu = dph.CisloDokladu
                             RiadokXml.CisloKV = dph.CisloKV
                             RiadokXml.Percento = If(dph.DphSadzba Is Nothing, Decimal.MinusOne, dph.DphSadzba.Percento)
                             RiadokXml.DatumVykaz = dph.Date

                             RiadokXml.ZakladVykaz = dph.dphg.Sum(Function(x) x.ZakladPredOdpoctom)
                             RiadokXml.DphVykaz = dph.dphg.Sum(Function(x) x.DphVykaz)
                             RiadokXml.DphVykazKV = dph.dphg.Sum(Function(x) x.DphKV)

                             RiadokXml.Vydaj_mj = dph.dphg.Sum(Function(x) x.Vydaj_mj)

                             Return RiadokXml
                         End Function) _
                          .ToList()

        Next pDetail


        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Like C.1, but the date prefers DatumNadobudnutia, the tariff code comes from the
    ''' ColnySadzobnik object, and the supply type is part of the key, which sets the ONP flag.
    ''' </summary>
    Private Sub NaplnC2(itemRiadok As tKontrolnyVykazRiadok)

        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            Dim lQuerry As IEnumerable(Of tDph) = pDetail.DphPolozky


            ' Uses the same date choice as B.1: DatumNadobudnutia unless it holds Date.MinValue,
            ' otherwise DatumDanPln.
            Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) New With {
                 .Date = If(dph.DatumNadobudnutia <> Date.MinValue, dph.DatumNadobudnutia.Date, dph.DatumDanPln.Date),
                 .ICDPH = dph.ICDPH,
                 .CisloDokladu = dph.CisloDokladu,
                 .CisloKV = dph.CisloKV,
                 dph.MJ, dph.ColnySadzobnik,
                 .CisloPovodnejFA = dph.CisloPovodnejFA,
                 .DphSadzba = dph.DphSadzba,
                 .DphPlnenie = dph.DphPlnenie
                 }, Function(d, dphg) New With {Key d.Date,
                                                        Key d.ICDPH,
                                                        Key d.CisloDokladu,
                                                        Key d.CisloKV,
                                                        Key d.MJ,
                                                        Key d.ColnySadzobnik,
                                                        Key d.CisloPovodnejFA,
                                                        Key d.DphSadzba,
                                                        Key d.DphPlnenie,
                                                        .dphg = dphg}) _
                 .Select(Function(dph)
                             Dim RiadokXml = New tDphKvXml(uow)
                             RiadokXml.Riadok = itemRiadok.RiadokPreKV
                             RiadokXml.KontrolnyVykaz = KontrolnyVykaz
                             RiadokXml.RiadokKV = itemRiadok
                             RiadokXml.ICDPH = dph.ICDPH
                             RiadokXml.MJKod = dph.MJ?.Kod
                             ' A missing tariff leaves ColnySadzobnikKod as Nothing.
                             RiadokXml.ColnySadzobnikKod = dph.ColnySadzobnik?.Kod
                             RiadokXml.CisloPovodnejFA = dph.CisloPovodnejFA

                             RiadokXml.CisloDokladu = dph.CisloDokladu
                             RiadokXml.CisloKV = dph.CisloKV
                             RiadokXml.Percento = If(dph.DphSadzba Is Nothing, Decimal.MinusOne, dph.DphSadzba.Percento)
                             RiadokXml.DatumVykaz = dph.Date

                             RiadokXml.ZakladVykaz = dph.dphg.Sum(Function(x) x.ZakladPredOdpoctom)
                             RiadokXml.DphVykaz = dph.dphg.Sum(Function(x) x.DphVykaz)
                             RiadokXml.DphVykazKV = dph.dphg.Sum(Function(x) x.DphKV)

                             RiadokXml.Dph = dph.dphg.Sum(Function(x) x.DphPredOdpoctom)

                             ' ONP is 1 only when the supply type code is exactly "PT04". Any
                             ' other code gives 0.
                             RiadokXml.ONP = If(dph.DphPlnenie.Kod = "PT04", 1, 0)

                             Return RiadokXml
                         End Function) _
                          .ToList()

        Next pDetail


        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Writes one record for the row, always, even with all amounts zero. Items are split by the
    ''' rate type of their VAT rate, and only the Základná and Znížená groups are used. Other rate
    ''' types contribute nothing.
    ''' </summary>
    Private Sub NaplnD1(itemRiadok As tKontrolnyVykazRiadok)

        Dim lQuerry As IEnumerable(Of tDph) = GetVsetkyDphPolozky(itemRiadok)

        ' Only the distinct rate types are kept. The sums per type are computed again in the loop
        ' from the full list.
        Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) dph.DphSadzba.TypDph, Function(key, dphg) New With {.TypDph = key, .dphg = dphg}).
                 Select(Function(dph) New With {
                                    .TypDph = dph.TypDph
                                 }).ToList


        Dim sumaDphZ, sumaDphZVykaz As Decimal
        Dim sumaDphZn, sumaDphZnVykaz As Decimal

        For Each blok In itemRiadokXml

            Dim sumaDphVykaz As Decimal = lQuerry.Where(Function(x) x.DphSadzba.TypDph = blok.TypDph).Sum(Function(x) x.DphVykaz)
            Dim sumaDphKV As Decimal = lQuerry.Where(Function(x) x.DphSadzba.TypDph = blok.TypDph).Sum(Function(x) x.DphKV)
            ' The base here is ZakladVykaz, not ZakladPredOdpoctom as in the other builders. The
            ' VAT is DphKV.
            Dim sumaZaklad As Decimal = lQuerry.Where(Function(x) x.DphSadzba.TypDph = blok.TypDph).Sum(Function(x) x.ZakladVykaz)


            ' sumaDphZVykaz and sumaDphZnVykaz hold base sums, while sumaDphZ and sumaDphZn hold
            ' VAT sums.
            If blok.TypDph = eDphTyp.Základná Then
                sumaDphZ = sumaDphKV
                sumaDphZVykaz = sumaZaklad
            End If
            If blok.TypDph = eDphTyp.Znížená Then
                sumaDphZn = sumaDphKV
                sumaDphZnVykaz = sumaZaklad
            End If


        Next

        Dim RiadokXml = New tDphKvXml(uow)
        RiadokXml.Riadok = itemRiadok.RiadokPreKV
        RiadokXml.RiadokKV = itemRiadok
        RiadokXml.KontrolnyVykaz = KontrolnyVykaz

        RiadokXml.SumaZaklad = sumaDphZVykaz
        RiadokXml.SumaDph = sumaDphZ
        ' SumaObratov adds both bases and both VAT amounts. For example, basic base 1000 with VAT
        ' 200 and reduced base 500 with VAT 50 give 1750.
        RiadokXml.SumaObratov = sumaDphZn + sumaDphZnVykaz + sumaDphZ + sumaDphZVykaz
        RiadokXml.SumaZakladZnizena = sumaDphZnVykaz
        RiadokXml.SumaDphZnizena = sumaDphZn


        uow.CommitChanges()

    End Sub


    ''' <summary>
    ''' Same calculation and single always-written record as D.1, applied to the D.2 row.
    ''' </summary>
    Private Sub NaplnD2(itemRiadok As tKontrolnyVykazRiadok)

        Dim lQuerry As IEnumerable(Of tDph) = GetVsetkyDphPolozky(itemRiadok)


        Dim itemRiadokXml = lQuerry.GroupBy(Function(dph) dph.DphSadzba.TypDph, Function(key, dphg) New With {.TypDph = key, .dphg = dphg}).
                 Select(Function(dph) New With {
                                    .TypDph = dph.TypDph
                                 }).ToList


        Dim sumaDphZ, sumaDphZVykaz As Decimal
        Dim sumaDphZn, sumaDphZnVykaz As Decimal

        For Each blok In itemRiadokXml

            Dim sumaDphVykaz As Decimal = lQuerry.Where(Function(x) x.DphSadzba.TypDph = blok.TypDph).Sum(Function(x) x.DphVykaz)
            Dim sumaDphKV As Decimal = lQuerry.Where(Function(x) x.DphSadzba.TypDph = blok.TypDph).Sum(Function(x) x.DphKV)
            Dim sumaZaklad As Decimal = lQuerry.Where(Function(x) x.DphSadzba.TypDph = blok.TypDph).Sum(Function(x) x.ZakladVykaz)


            If blok.TypDph = eDphTyp.Základná Then
                sumaDphZ = sumaDphKV
                sumaDphZVykaz = sumaZaklad
            End If
            If blok.TypDph = eDphTyp.Znížená Then
                sumaDphZn = sumaDphKV
                sumaDphZnVykaz = sumaZaklad
            End If


        Next

        Dim RiadokXml = New tDphKvXml(uow)
        RiadokXml.Riadok = itemRiadok.RiadokPreKV
        RiadokXml.RiadokKV = itemRiadok
        RiadokXml.KontrolnyVykaz = KontrolnyVykaz

        RiadokXml.SumaZaklad = sumaDphZVykaz
        RiadokXml.SumaDph = sumaDphZ
        RiadokXml.SumaObratov = sumaDphZn + sumaDphZnVykaz + sumaDphZ + sumaDphZVykaz
        RiadokXml.SumaZakladZnizena = sumaDphZnVykaz
        RiadokXml.SumaDphZnizena = sumaDphZn


        uow.CommitChanges()
    End Sub
#End Region

    ''' <summary>
    ''' Gathers the linked items of every detail of a row into one collection, in detail order. The
    ''' builders that ignore per-document grouping sum over this collection.
    ''' </summary>
    Private Function GetVsetkyDphPolozky(itemRiadok As tKontrolnyVykazRiadok) As XPCollectionSun(Of tDph)
        Dim lQuerry As New XPCollectionSun(Of tDph)(uow, False)
        For Each pDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            lQuerry.AddRange(pDetail.DphPolozky)
        Next pDetail

        Return lQuerry
    End Function

    ''' <summary>
    ''' Combines the statement period with the flags of a detail definition into one criterion. An
    ''' item must match every part to be counted for that detail.
    ''' </summary>
    Public Shared Function DajCriteriaKV(VykazKV As tKontrolnyVykaz, DetailDef As tKontrolnyDefiniciaVykazDetail) As CriteriaOperator


        ' The upper bound is midnight after DatumDo, so items dated at any time on the last day
        ' are included and none from the following day.
        Dim DKOdKriter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDph.DatumKV)} >= ? And {NameOf(tDph.DatumKV)} < ?", {VykazKV.DatumOd.Date, VykazKV.DatumDo.Date.AddDays(1)})
        Dim DobropisKriter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDph.Dobropis)}=?", {DetailDef.Dobropis})
        Dim TypDphKriter As CriteriaOperator = CriteriaOperator.Parse($"{tDphBase.Fields.DphSadzba.TypDph.PropertyName}=?", {DetailDef.TypDph})
        Dim dphPlnenieKriter As CriteriaOperator = CriteriaOperator.Parse($"{tDphBase.Fields.DphPlnenie.PropertyName}=?", {DetailDef.DphPlnenie})

        ' A NezdanitelnaOsoba of null is compared as False. Items never flagged therefore fall
        ' under definitions that expect False.
        Dim NezdanOsoba_ObcanKriter As CriteriaOperator = CriteriaOperator.Parse($"iif(isnull({NameOf(tDph.NezdanitelnaOsoba)}),false,{NameOf(tDph.NezdanitelnaOsoba)})=?", {DetailDef.NezdanOsoba_Obcan})

        Dim ZjednodusenyDokladKriter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDph.ZjednodusenyDoklad)}=?", {DetailDef.ZjednodusenyDoklad})

        Dim ERPKriter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDph.ERP)}=?", {DetailDef.ERP})


        Dim FinalKriter As CriteriaOperator
        ' And joins all seven parts, so a definition flag set to True makes only items with that
        ' flag True qualify.
        FinalKriter = CriteriaOperator.And(DKOdKriter, DobropisKriter, TypDphKriter, dphPlnenieKriter, NezdanOsoba_ObcanKriter, ZjednodusenyDokladKriter, ERPKriter)

        Return FinalKriter

    End Function

    ''' <summary>
    ''' Releases the unit of work once. Later calls do nothing because disposedValue is then set.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                uow?.Dispose()
            End If

            disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Equality for XML records used by NajdiOznacZhodne. Records from different statements and
    ''' rows compare as equal when their content matches.
    ''' </summary>
    Private Class MyEqualityComparer
        Implements IEqualityComparer(Of tDphKvXml)

        Public Overloads Function Equals(x As tDphKvXml, y As tDphKvXml) As Boolean Implements IEqualityComparer(Of tDphKvXml).Equals
            ' These properties differ between the current record and its source counterpart even
            ' when the content is the same, so they are left out of the comparison.
            Dim vynechaneVlastnosti As String = "Oid;KontrolnyVykaz;RiadokKV;Rozdielovy"
            Return x.JeRovnakyAko(y, vynechaneVlastnosti)
        End Function

        Public Overloads Function GetHashCode(x As tDphKvXml) As Integer Implements IEqualityComparer(Of tDphKvXml).GetHashCode
            ' The hash uses only CisloDokladu, DatumVykaz and Percento. Records that differ in any
            ' of these fall into different buckets and are never passed to Equals, so the hash
            ' must stay built from fields that Equals also compares.
            Return x.CisloDokladu.GetHashCode() Xor x.DatumVykaz.GetHashCode() Xor x.Percento.GetHashCode()
        End Function
    End Class

End Class
