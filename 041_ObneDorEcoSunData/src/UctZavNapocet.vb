Imports System.Xml.Serialization
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.System.Linq.Dynamic
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Xpo

Public Class UctZavNapocet

    Inherits Object


    Private uow As UnitOfWorkEcoSun

    Private AplikaciaDataEco As AplikaciaDataEcosun

    Private Vykaz As tUctZavVykaz


    '' Event na vypGen sprava progress baru
    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    Private CritHVsuvaha As CriteriaOperator = CriteriaOperator.Parse("Definicia.Vykaz = ? and Definicia.Zaradenie = ?", eUctZavVykaz.Súvaha, eUctZavZaradenie.HV)
    Private CritHVvysledovka As CriteriaOperator = CriteriaOperator.Parse("Definicia.Vykaz = ? and Definicia.Zaradenie = ?", eUctZavVykaz.Výsledovka, eUctZavZaradenie.HV)

    Public KontrolaPoNapocte As Boolean = False

    Private MaxCyklov As Integer = 10
    Private AktCyklus As Integer = 0

    Private Const STR_BezHS As String = "Bez HS"

    Private _riadky As XPCollection(Of tUctZavRiadok)
    Private _ZistenyMinulyRok As Boolean
    Private _ExistujeMinulyRok As Boolean
    Private _uowMinRok As UnitOfWorkEcoSun

    ''' <summary>
    ''' Kópia riadkov výkazu pre súčtové dotazy
    ''' </summary>
    Public ReadOnly Property Riadky As XPCollection(Of tUctZavRiadok)
        Get
            ' Built on first access from Vykaz.Riadky and then reused. Filter and Sorting set on
            ' Vykaz.Riadky during the run are not set here, so range queries always see every row.
            If _riadky Is Nothing Then _riadky = New XPCollection(Of tUctZavRiadok)(Vykaz.Riadky)
            Return _riadky
        End Get
    End Property

    ''' <summary>
    ''' Zistí, či existuje minulý rok s údajmi v hlavnej knihe
    ''' </summary>
    Public ReadOnly Property ExistujeMinulyRok As Boolean
        Get
            ' The result is cached. A ledger count in the previous year's data decides it, so a
            ' previous year without ledger rows counts as missing.
            If Not _ZistenyMinulyRok Then
                If DataSpolfunEcoSun.MinulyRok(uow) IsNot Nothing Then
                    Dim luowMin As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, DataSpolfunEcoSun.MinulyRok(uow).Nazov, eAplikaciaTyp.Uctovnictvo, "1")
                    Dim pocet As Integer = (From h In luowMin.Query(Of tHlavnaKniha)() Select h).Count()
                    If pocet > 0 Then _ExistujeMinulyRok = True
                End If
                _ZistenyMinulyRok = True
            End If
            Return _ExistujeMinulyRok
        End Get
    End Property

    ''' <summary>
    ''' True forces the check to run again on next access. False marks the previous year as missing
    ''' without querying.
    ''' </summary>
    Public Sub NacitatMinulyrok(nacitat As Boolean)
        If nacitat Then
            _ZistenyMinulyRok = False
        Else
            _ExistujeMinulyRok = nacitat
            _ZistenyMinulyRok = True
        End If
    End Sub

    Public ReadOnly Property UowMinRok As UnitOfWorkEcoSun
        Get
            ' Created once and only when a previous year with ledger data exists; otherwise
            ' Nothing.
            If ExistujeMinulyRok And _uowMinRok Is Nothing Then _uowMinRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, DataSpolfunEcoSun.MinulyRok(uow).Nazov, eAplikaciaTyp.Uctovnictvo, "1")
            Return _uowMinRok
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaData As AplikaciaData, lVykaz As tUctZavVykaz)
        Me.AplikaciaDataEco = lAplikaciaData
        Me.Vykaz = lVykaz
        uow = lVykaz.Uow

    End Sub

    ''' <summary>
    ''' vymazanie riadkov ak sa vypocet vykonava vo vybranom vykazu znova
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VymazRiadkyPredVypoctom()

        ' Deletion runs in its own unit of work and is committed at once, independent of the
        ' commit at the end of the nápočet.
        Using luow As New UnitOfWorkEcoSun(AplikaciaDataEco)

            Dim col As XPCollectionSun(Of tUctZavRiadok)
            RaiseEvent Priebeh("Nápočet výkazov účtovnej závierky", "Zmazanie riadkov výkazov", "1", -10, False, False)
            col = New XPCollectionSun(Of tUctZavRiadok)(luow, CriteriaOperator.Parse(String.Format("{0}=?", "Vykaz"), Vykaz.Oid))
            luow.WriteLog = False

            luow.Delete(col)
            luow.CommitChanges()
        End Using

    End Sub

    ''' <summary>
    ''' Vytvara a napocita riadky vykazu ucovnej zavierky
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Vypocet(Optional kontrola As Boolean = False)

        If Vykaz Is Nothing Then
            Return
        End If

        ''----------------------------------------------
        ''Napocet vykazu
        '' Vstup: Vykaz - pred vypoctom je zadany vykaz
        ''---------------------------------------------
        Me.KontrolaPoNapocte = kontrola

        RaiseEvent Priebeh("Nápočet výkazov účtovnej závierky", "Inicializácia výkazov", "1", -1, False, False)

        Dim lHS As New List(Of tHS)

        If Vykaz.VymazatRiadkyVykazu Then
            VymazRiadkyPredVypoctom()
        End If

        ''GenRiadkyPoHS
        If Vykaz.GenRiadkyPoHS Then
            ''doplnit ak nie su vybrate ziadne HS
            If String.IsNullOrEmpty(Vykaz.ZoznamHS) Then
                ' No listed cost centres means rows are built for every HS.
                lHS = New XPQuery(Of tHS)(uow).ToList()
            Else

                Dim lstHS = Vykaz.ZoznamHS.Split(",")
                Dim nHS As tHS = Nothing
                For Each s In lstHS
                    ' Oids that are not found are skipped.
                    nHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), s.Trim))
                    If nHS IsNot Nothing Then
                        lHS.Add(nHS)
                    End If
                Next
            End If
        End If


        ' Without a cost centre split, one set of rows is created and filled once.
        If lHS.Count > 0 Then
            For Each oHS In lHS
                Me.VytvorRiadkyVykazu(oHS)
            Next

            ''pridat riadky pre zvysne hodnoty
            If Not String.IsNullOrEmpty(Vykaz.ZoznamHS) AndAlso Vykaz.ZoznamHS.Contains(Guid.Empty.ToString) Then
                Me.VytvorRiadkyVykazu(Nothing, True)
            End If

            Me.NaplnRiadkyVykazu()

        Else
            ''vytvorenie riadkov výkazu
            Me.VytvorRiadkyVykazu()
            ''naplnenie riadkov výkazu
            Me.NaplnRiadkyVykazu()
        End If

    End Sub

    Private Sub NaplnHV()
        Vykaz.HV_Suvaha = 0
        Vykaz.HV_Vysledovka = 0

        If Me.Vykaz.TypVykazu = eUctZavTyp.ÚčtovnáZávierka Or Me.Vykaz.TypVykazu = eUctZavTyp.Súvaha Then
            ' The balance sheet result is the Netto of the HV rows; the profit and loss result is
            ' their AktStav.
            Vykaz.HV_Suvaha = DajHVvykaz(CritHVsuvaha, "Netto")
        End If

        If Vykaz.TypVykazu = eUctZavTyp.ÚčtovnáZávierka Or Vykaz.TypVykazu = eUctZavTyp.Výsledovka Then
            Vykaz.HV_Vysledovka = DajHVvykaz(CritHVvysledovka, "AktStav")
        End If

        ''Hodnota z hl. knihy
        Vykaz.HV_HlavnaKniha = DajStavHK(uow, "710", Nothing, Nothing, Nothing, eUctZavNapocet.Zostatok, True)

        Call NaplnHVZaok()

    End Sub

    Private Function DajHVvykaz(critHV As CriteriaOperator, member As String) As Decimal


        ' The filter is cleared again because the other loops enumerate Vykaz.Riadky and would
        ' otherwise see only HV rows.
        Vykaz.Riadky.Filter = critHV

        Dim HVvykaz As Decimal
        For Each riadok As tUctZavRiadok In Vykaz.Riadky
            HVvykaz += CDec(riadok.GetMemberValue(member))
        Next
        Vykaz.Riadky.Filter = Nothing

        Return HVvykaz


    End Function
    ''' <summary>
    ''' Hodnota HV v zaokruhlenych hodnotach (z riadkov vykazu)
    ''' </summary>
    Public Sub NaplnHVZaok()

        Me.Vykaz.HV_SuvahaZaok = DajHVvykaz(CritHVsuvaha, "NettoZaok")
        Me.Vykaz.HV_VysledovkaZaok = DajHVvykaz(CritHVvysledovka, "AktStavZaok")

    End Sub
    ''' <summary>
    ''' napocita vsetky riadky výkazu
    ''' </summary>
    Private Sub NaplnRiadkyVykazu()
        RaiseEvent Priebeh("Nápočet výkazu účtovnej závierky", String.Empty, Me.Vykaz.Riadky.Count.ToString, -1 * 10, False, False)
        Call Me.VycistiPremenne()
        ''----------------------------------------------------------------
        Call Me.NapocitajRiadkyZHK()
        ''----------------------------------------------------------------
        Call Me.NapocitajSumarneRiadky()
        ''napocitnie zaokruhlene sumarne riadky
        Call Me.NapocitajSumarneRiadkyZaokruhlene()
        ''Naplnenie HV
        Call NaplnHV()
        ''----------------------------------------------------------------
        ''Dorovnanie zaokruhleneho vykazu HV ak je rozdiel
        If Vykaz.DorovnatRozdielZaok And Math.Round(Vykaz.HV_HlavnaKniha - Vykaz.HV_Suvaha, 0) = 0 And Math.Round(Vykaz.HV_HlavnaKniha - Vykaz.HV_Vysledovka, 2) = 0 Then
            Call DorovnanieZaokruhlenia()
            ' With KontrolaPoNapocte set, the Old columns keep the sum row values before
            ' re-summing, so adjusted and re-summed values can be compared.
            If Me.KontrolaPoNapocte Then
                ''napocitnie zaokruhlene sumarne riadky
                Call Me.KontrolaNapocitajSumarneRiadkyZaok()
            Else
                Call Me.NapocitajSumarneRiadkyZaokruhlene()
            End If
        End If
        ''----------------------------------------------------------------
        ''Ulozi zmeny

        RaiseEvent Priebeh("Nápočet výkazu účtovnej závierky", "Zápis do databázy", "1", -1 * 10, False, False)

        ' The delete flag is cleared so the next run fills the kept rows instead of deleting them.
        Me.Vykaz.VymazatRiadkyVykazu = False
        uow.CommitChanges()
        ''----------------------------------------------------------------
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub
    ''' <summary>
    ''' vycisti pomocne hodnoty riadkov
    ''' </summary>
    Private Sub VycistiPremenne()


        For Each radoc As tUctZavRiadok In Vykaz.Riadky
            radoc.MinRokBrutto = 0
            radoc.MinRokKorekcia = 0

            ''ulozit povodne stlpce
            radoc.BruttoZaokOld = 0
            radoc.KorekciaZaokOld = 0
            radoc.AktStavZaokOld = 0
            radoc.KorigujKorekciu = False
        Next

    End Sub
    ''' <summary>
    ''' napocita riadky z hl. knihy
    ''' </summary>
    Private Sub NapocitajRiadkyZHK()

        Dim PocetRiadkov As Integer = 0
        Dim PocetSpracovanych As Integer = Vykaz.Riadky.Count
        ''iterácia cez riadky
        For Each radoc As tUctZavRiadok In Vykaz.Riadky
            radoc.WriteLog = False
            ''iterácia cez detaily
            For Each detail As tUctZavDetail In radoc.Detaily
                detail.WriteLog = False

                ''kniha

                If detail.Definicia.Ucet.IsEmpty Then
                    Continue For
                Else
                    ''aktuálny rok
                    NaplnRiadokAktRok(radoc, detail)

                    If ExistujeMinulyRok Then
                        ''min. rok
                        NaplnRiadokMinRok(radoc, detail)
                    End If


                End If

            Next


            ' Rounded columns are rounded separately and Netto is derived from them, so Brutto -
            ' Korekcia holds in the rounded report too. Example with dm 0: Brutto 10.6 and
            ' Korekcia 0.4 give NettoZaok 11 - 0 = 11, while the rounded Netto would be 10.
            radoc.Netto = radoc.Brutto - radoc.Korekcia
            ' Math.Round here rounds halves to even (2.5 gives 2, 3.5 gives 4).
            radoc.BruttoZaok = Math.Round(radoc.Brutto, Vykaz.dm)
            radoc.KorekciaZaok = Math.Round(radoc.Korekcia, Vykaz.dm)
            radoc.NettoZaok = radoc.BruttoZaok - radoc.KorekciaZaok
            radoc.AktStavZaok = Math.Round(radoc.AktStav, Vykaz.dm)

            If ExistujeMinulyRok Then
                ' Previous year balance sheet rows take brutto minus correction. Other rows
                ' already added their previous year amount directly in NaplnRiadokMinRok.
                If radoc.Definicia.Vykaz = eUctZavVykaz.Súvaha Then radoc.MinRok = radoc.MinRokBrutto - radoc.MinRokKorekcia

                radoc.MinRokZaok = Math.Round(radoc.MinRok, Vykaz.dm)

            End If

            PocetRiadkov += 1
            RaiseEvent Priebeh(String.Format("Nápočet výkazu {0}/{1}", PocetRiadkov, PocetSpracovanych), String.Empty, String.Empty, PocetRiadkov, True, False)
        Next


    End Sub

    ''' <summary>
    ''' Sčíta riadky 'súvaha' a 'výsledovka' aj ich detaily
    ''' </summary>
    ''' <remarks>Zaokruhlene hodnoty sa nesčítavajú</remarks>
    Public Sub NapocitajSumarneRiadky()

        ''naplnenie premennych pre vypísanie v dialogu
        Dim PocetRiadkov As Integer = Vykaz.Riadky.Count
        ''počet spracovaných riadkov
        RaiseEvent Priebeh("Nápočet výkazu", String.Empty, PocetRiadkov.ToString, -1, False, False)
        ''vynulovat vsetky hodnoty 
        Dim PocetSpracovanych As Integer = 0

        ' Rows are summed in ascending CisloRiadku order. A sum row whose range reaches a
        ' higher-numbered row reads that row before it is summed in this pass.
        Vykaz.Riadky.Sorting = New SortingCollection(New SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))


        Vykaz.Riadky.Filter = Nothing

        ' Brutto, Korekcia, Obrat and MinRok of sum rows are not zeroed here. They add on top of
        ' what VytvorRiadkyVykazu zeroed and NapocitajRiadkyZHK filled, so this runs once per
        ' nápočet.
        For Each riadok As tUctZavRiadok In Vykaz.Riadky

            ''na nulovanie v prípade sumárneho riadku - ak ešte nebol vynulovany
            If riadok.Definicia.SumarnyRiadok And riadok.Vykaz.Definicia.DruhVykazu = eDruhVykazu.Vlastny Then
                riadok.Plan = 0
                riadok.Suma1 = 0
                riadok.AktStav = 0
            End If

            For Each detail As tUctZavDetail In riadok.Detaily

                ''preskoci ak detail ma definovany ucet
                If Not detail.Definicia.Ucet.IsEmpty Then
                    Continue For
                Else

                    ''čiastkový riadok - i 'S' aj 'T'
                    Dim detSum As IEnumerable(Of tUctZavRiadok)
                    ' A per cost centre row sums only rows of the same HS, compared by object
                    ' reference. The "no cost centre" row sums only rows without HS. Without the
                    ' split, every row in the range counts.
                    If riadok.HS IsNot Nothing Then
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is riadok.HS
                    ElseIf riadok.HS Is Nothing And Vykaz.GenRiadkyPoHS Then
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is Nothing
                    Else
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz
                    End If

                    ''súvaha alebo náklady/výnosy
                    If riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Or riadok.Definicia.Zaradenie = eUctZavZaradenie.Náklady Or riadok.Definicia.Zaradenie = eUctZavZaradenie.Výnosy Then
                        ''súčet z detailu (znamienko z HK sa neuplatňuje)
                        detail.Ciastka = detSum.Sum(Function(x) x.Brutto)

                        ''aplikovať rozdelenie znamienok
                        Call DajSumu(detail.Ciastka, detail)

                        riadok.Brutto += detail.Ciastka

                        ''súčet z detailu (znamienko z HK sa neuplatňuje)
                        detail.Korekcia = detSum.Sum(Function(x) x.Korekcia)

                        Call DajSumu(detail.Korekcia, detail)
                        riadok.Korekcia += detail.Korekcia
                    Else
                        detail.Ciastka = detSum.Sum(Function(x) x.AktStav)
                        ''aplikovať rozdelenie znamienok
                        Call DajSumu(detail.Ciastka, detail)
                        riadok.AktStav += detail.Ciastka

                        detail.Plan = detSum.Sum(Function(x) x.Plan)
                        Call DajSumu(detail.Plan, detail)
                        riadok.Plan += detail.Plan

                        detail.Suma1 = detSum.Sum(Function(x) x.Suma1)
                        Call DajSumu(detail.Suma1, detail)
                        riadok.Suma1 += detail.Suma1

                        detail.Obrat = detSum.Sum(Function(x) x.Obrat)
                        Call DajSumu(detail.Obrat, detail)
                        riadok.Obrat += detail.Obrat
                    End If

                    ''sumácia aj detailov min. obdobia
                    detail.MinRok = detSum.Sum(Function(x) x.MinRok)
                    Call DajSumu(detail.MinRok, detail)
                    riadok.MinRok += detail.MinRok
                End If
            Next

            riadok.Netto = riadok.Brutto - riadok.Korekcia

            PocetSpracovanych += 1
            RaiseEvent Priebeh(String.Format("Spracovanie súčtov {0}/{1}", PocetSpracovanych, PocetRiadkov), String.Empty, String.Empty, PocetSpracovanych, True, False)
        Next

    End Sub

    ''' <summary>
    ''' Sčíta riadky 'súvaha' a 'výsledovka' a ich detaily zaokruhlenych hodnot
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NapocitajSumarneRiadkyZaokruhlene(Optional ByVal VyssieOdRiadku As Decimal = 0)

        ' This filter only narrows the count shown in the progress message. It is cleared before
        ' the loop, so every row is summed again.
        If VyssieOdRiadku > 0 Then
            Me.Vykaz.Riadky.Filter = CriteriaOperator.Parse("Definicia.CisloRiadku > ?", VyssieOdRiadku)
        End If
        ''naplnenie premennych pre vypísanie v dialogu
        Dim PocetRiadkov As Integer = Vykaz.Riadky.Count
        ''počet spracovaných riadkov
        RaiseEvent Priebeh("Nápočet výkazu", String.Empty, PocetRiadkov.ToString, -1, False, False)
        ''vynulovat vsetky hodnoty 
        Dim PocetSpracovanych As Integer = 0

        Vykaz.Riadky.Filter = Nothing
        Vykaz.Riadky.Sorting = New SortingCollection(New SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each riadok As tUctZavRiadok In Vykaz.Riadky

            ''vynulovat hodnotu sumarneho riadku
            If riadok.Definicia.SumarnyRiadok Then
                riadok.BruttoZaok = 0
                riadok.KorekciaZaok = 0
                riadok.AktStavZaok = 0
                riadok.MinRokZaok = 0

            End If


            For Each detail As tUctZavDetail In riadok.Detaily

                ''preskoci ak detail ma definovany ucet
                If Not detail.Definicia.Ucet.IsEmpty Then
                    Continue For
                Else

                    ''čiastkový riadok - i 'S' aj 'T'
                    Dim detSumZaok As IEnumerable(Of tUctZavRiadok)
                    If riadok.HS IsNot Nothing Then
                        detSumZaok = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is riadok.HS
                    ElseIf riadok.HS Is Nothing And Vykaz.GenRiadkyPoHS Then
                        detSumZaok = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is Nothing
                    Else
                        detSumZaok = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz
                    End If

                    ''súvaha alebo náklady/výnosy
                    If riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Or riadok.Definicia.Zaradenie = eUctZavZaradenie.Náklady Or riadok.Definicia.Zaradenie = eUctZavZaradenie.Výnosy Then
                        ''súčet z detailu (znamienko z HK sa neuplatňuje)
                        detail.CiastkaZaok = detSumZaok.Sum(Function(x) x.BruttoZaok)

                        ''aplikovať rozdelenie znamienok
                        Call DajSumu(detail.CiastkaZaok, detail)
                        riadok.BruttoZaok += detail.CiastkaZaok

                        ''súčet z detailu (znamienko z HK sa neuplatňuje)
                        detail.KorekciaZaok = detSumZaok.Sum(Function(x) x.KorekciaZaok)
                        Call DajSumu(detail.KorekciaZaok, detail)
                        riadok.KorekciaZaok += detail.KorekciaZaok
                    Else
                        detail.CiastkaZaok = detSumZaok.Sum(Function(x) x.AktStavZaok)
                        Call DajSumu(detail.CiastkaZaok, detail)
                        riadok.AktStavZaok += detail.CiastkaZaok
                    End If

                    ''sumácia aj detailov min. obdobia - zaokruhlene
                    detail.MinRokZaok = detSumZaok.Sum(Function(x) x.MinRokZaok)
                    Call DajSumu(detail.MinRokZaok, detail)
                    riadok.MinRokZaok += detail.MinRokZaok
                End If
            Next

            riadok.NettoZaok = riadok.BruttoZaok - riadok.KorekciaZaok

            PocetSpracovanych += 1
            RaiseEvent Priebeh(String.Format("Spracovanie zaokrúhlenia {0}/{1}", PocetSpracovanych, PocetRiadkov), String.Empty, String.Empty, PocetSpracovanych, True, False)
        Next

        Vykaz.Riadky.Filter = Nothing
    End Sub


    ''' <summary>
    ''' Sčíta riadky 'súvaha' a 'výsledovka' aj ich detaily - Min. Rok
    ''' </summary>
    ''' <remarks>Zaokruhlene hodnoty sa nesčítavajú</remarks>
    Public Sub NapocitajSumarneRiadkyMinRok()
        ''naplnenie premennych pre vypísanie v dialogu
        Dim PocetRiadkov As Integer = Riadky.Count
        ''počet spracovaných riadkov
        RaiseEvent Priebeh("Nápočet výkazu", String.Empty, PocetRiadkov.ToString, -1, False, False)
        ''vynulovat vsetky hodnoty 
        Dim PocetSpracovanych As Integer = 0

        Vykaz.Riadky.Sorting = New SortingCollection(New SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each riadok As tUctZavRiadok In Vykaz.Riadky

            ''vynulovat hodnotu sumarneho riadku
            If riadok.Definicia.SumarnyRiadok Then
                riadok.MinRok = 0
                riadok.MinRokZaok = 0
            End If

            For Each detail As tUctZavDetail In riadok.Detaily

                ''preskoci ak detail ma definovany ucet
                If Not detail.Definicia.Ucet.IsEmpty Then
                    Continue For
                Else

                    ''čiastkový riadok - i 'S' aj 'T'
                    Dim detSum As IEnumerable(Of tUctZavRiadok)
                    If riadok.HS IsNot Nothing Then
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is riadok.HS
                    ElseIf riadok.HS Is Nothing And Vykaz.GenRiadkyPoHS Then
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is Nothing
                    Else
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz
                    End If

                    ''sumácia aj detailov min. obdobia
                    detail.MinRok = detSum.Sum(Function(x) x.MinRok)
                    Call DajSumu(detail.MinRok, detail)

                    riadok.MinRok += detail.MinRok

                    ''sumácia aj detailov min. obdobia - zaokruhlene
                    detail.MinRokZaok = detSum.Sum(Function(x) x.MinRokZaok)
                    Call DajSumu(detail.MinRokZaok, detail)
                    riadok.MinRokZaok += detail.MinRokZaok

                End If
            Next
            PocetSpracovanych += 1
            RaiseEvent Priebeh(String.Format("Spracovanie minulého roka {0}/{1}", PocetSpracovanych, PocetRiadkov), String.Empty, String.Empty, PocetSpracovanych, True, False)
        Next

    End Sub

    ''' <summary>
    ''' Metóda ktorá preráta zaokruhlene hodnoty sumarnych riadkov aj súm detailov pre sumarny riadok
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub KontrolaNapocitajSumarneRiadkyZaok()

        Dim PocetRiadkov As Integer = Riadky.Count
        RaiseEvent Priebeh("Nápočet výkazu", String.Empty, PocetRiadkov.ToString, -1, False, False)

        Dim PocetSpracovanych As Integer = 0

        Vykaz.Riadky.Sorting = New SortingCollection(New SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each riadok As tUctZavRiadok In Vykaz.Riadky

            ''vynulovat hodnotu sumarneho riadku
            If riadok.Definicia.SumarnyRiadok Then
                ' The values before re-summing are kept in the Old columns. VycistiPremenne resets
                ' them at the start of each nápočet.
                riadok.BruttoZaokOld = riadok.BruttoZaok
                riadok.KorekciaZaokOld = riadok.KorekciaZaok
                riadok.AktStavZaokOld = riadok.AktStavZaok


                riadok.BruttoZaok = 0
                riadok.KorekciaZaok = 0
                riadok.AktStavZaok = 0

            End If

            For Each detail As tUctZavDetail In riadok.Detaily

                ''preskoci ak detail ma definovany ucet
                If Not detail.Definicia.Ucet.IsEmpty Then
                    Continue For
                Else

                    ''čiastkový riadok - i 'S' aj 'T'
                    Dim detSum As IEnumerable(Of tUctZavRiadok)
                    If riadok.HS IsNot Nothing Then
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is riadok.HS
                    ElseIf riadok.HS Is Nothing And Vykaz.GenRiadkyPoHS Then
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz And det1.HS Is Nothing
                    Else
                        detSum = From det1 In Riadky Where det1.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And det1.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And det1.Definicia.Vykaz = riadok.Definicia.Vykaz
                    End If

                    ''súvaha alebo náklady/výnosy
                    If riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Or riadok.Definicia.Zaradenie = eUctZavZaradenie.Náklady Or riadok.Definicia.Zaradenie = eUctZavZaradenie.Výnosy Then
                        ''súčet z detailu (znamienko z HK sa neuplatňuje)
                        detail.CiastkaZaok = detSum.Sum(Function(x) x.BruttoZaok)

                        ''aplikovať rozdelenie znamienok
                        Call DajSumu(detail.CiastkaZaok, detail)
                        riadok.BruttoZaok += detail.CiastkaZaok

                        ''súčet z detailu (znamienko z HK sa neuplatňuje)
                        detail.KorekciaZaok = detSum.Sum(Function(x) x.KorekciaZaok)

                        Call DajSumu(detail.KorekciaZaok, detail)
                        riadok.KorekciaZaok += detail.KorekciaZaok


                    Else
                        detail.CiastkaZaok = detSum.Sum(Function(x) x.AktStavZaok)
                        Call DajSumu(detail.CiastkaZaok, detail)
                        riadok.AktStavZaok += detail.CiastkaZaok
                    End If
                End If

            Next

            ''=netto=rozdiel brutto a korekcie
            riadok.NettoZaok = riadok.BruttoZaok - riadok.KorekciaZaok

            PocetSpracovanych += 1
            RaiseEvent Priebeh(String.Format("Spracovanie minulého roka {0}/{1}", PocetSpracovanych, PocetRiadkov), String.Empty, String.Empty, PocetSpracovanych, True, False)
        Next
    End Sub

    ''' <summary>
    ''' Dorovnanie hodnot výkazu, ak po zaokruhlení nesedí Výkaz HV a HV z hl. knihy
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DorovnanieZaokruhlenia()
        ' The profit and loss side is evened first, then the balance sheet. Each DorovnajHV call
        ' re-sums the rounded rows above the profit row before the next comparison is made.
        If Vykaz.HV_HlavnaKnihaZaok <> Vykaz.HV_VysledovkaZaok Then
            Call DorovnajHV(eUctZavVykaz.Výsledovka, CritHVvysledovka)
        End If

        If Vykaz.HV_HlavnaKnihaZaok <> Vykaz.HV_SuvahaZaok Then
            Call DorovnajHV(eUctZavVykaz.Súvaha, CritHVsuvaha)
        End If


        ''prepocitat HV
        Call NaplnHVZaok()
    End Sub

    ''' <summary>
    ''' Dorovnanie hodnot výkazu, ak po zaokruhlení nesedí Výkaz HV a HV z hl. knihy
    ''' </summary>
    ''' <param name="typVykazu"></param>
    ''' <param name="crit"></param>
    ''' <remarks></remarks>
    Private Sub DorovnajHV(typVykazu As eUctZavVykaz, crit As CriteriaOperator)
        ' The profit row is found with the same criteria NaplnHV uses for its totals, so the row's
        ' statement and Zaradenie must match those criteria.
        Dim riadok = Vykaz.Riadky.NajdiObjekt(Of tUctZavRiadok)(crit)
        Dim hodnota = Vykaz.HV_HlavnaKnihaZaok

        If typVykazu = eUctZavVykaz.Súvaha Then
            ' For the balance sheet the target goes into BruttoZaok, and NettoZaok = BruttoZaok -
            ' KorekciaZaok. The correction is added so NettoZaok lands on the ledger value.
            ' Example: ledger 1000, KorekciaZaok 20 gives BruttoZaok 1020 and NettoZaok 1000.
            hodnota += riadok.KorekciaZaok
        End If

        ''Dorovnanie detailov
        Call Me.DorovnajDetaily(typVykazu, riadok, hodnota)

        ''prerátanie výkazu od konkrétneho riadku ..vykazu
        Call Me.NapocitajSumarneRiadkyZaokruhlene(riadok.Definicia.CisloRiadku)

        ''Ukončenie... skrytie "Progress baru"
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Prideli rozdiel medzi NettoZaok  detailov a pozadovanou hodnotou vykazu (z hl. knihy)
    ''' </summary>
    ''' <param name="TypVykazu">Výkaz - Súvaha alebo Výsledovka</param>
    ''' <param name="riadok">vybraný riadok výkazu ktorý sa bude dorovnávať</param>
    ''' <param name="hodnota"></param>
    ''' <remarks></remarks>
    Private Sub DorovnajDetaily(TypVykazu As eUctZavVykaz, ByRef riadok As tUctZavRiadok, hodnota As Decimal)

        If TypVykazu = eUctZavVykaz.Výsledovka Then
            riadok.AktStavZaok = hodnota
        Else
            riadok.BruttoZaok = hodnota
            riadok.NettoZaok = riadok.BruttoZaok - riadok.KorekciaZaok
        End If


        Dim det As New XPCollection(Of tUctZavDetail)(riadok.Detaily)
        ''Najst pocet v detaily ktoré maju znamienko uplatnit_funkciu.. potom delit
        Dim SumaCiastkaZaok = det.Sum(Function(x) x.CiastkaZaok)

        ''rozdiel medzi NettoZaok  detailov a pozadovanou hodnotou vykazu
        If hodnota <> SumaCiastkaZaok Then
            Dim dorovnat = hodnota - SumaCiastkaZaok
            ' Details with a zero rounded amount never take a share. The ones whose rounding moved
            ' them furthest are adjusted first.
            Dim det1 = (From d In det Where Math.Abs(d.CiastkaZaok) > 0 Order By Math.Abs(d.RozdielCiastkaZaok) Descending)

            ' A sum row with no non-zero details cannot be evened, so the row value set above
            ' stays out of step with its details.
            If det1.Count = 0 Then Exit Sub ''to by ak sumovy riadok bol bez sučtoveho

            AktCyklus = 0
            ''rozdelit rozdiel ..od najvacsieho


            Do While Math.Abs(dorovnat) > 0 And AktCyklus < MaxCyklov

                AktCyklus += 1
                For Each dtl In det1

                    Dim RozdielCiastkaZaok = dtl.RozdielCiastkaZaok

                    If TypVykazu = eUctZavVykaz.Súvaha Then
                        ''ulozenie povodnych hodnot detailu
                        Dim RozdielCiastkaZaok_1 = RozdielCiastkaZaok
                        Dim dorovnat_1 = dorovnat
                        Dim CiastkaZaok = dtl.CiastkaZaok

                        Call DorovnajPole(dtl.CiastkaZaok, dorovnat, RozdielCiastkaZaok)
                        ''ak je korekcia v detaile vacsia ako ciastka
                        ''obnovenie povodnych hodnot
                        If Math.Abs(dtl.KorekciaZaok) > Math.Abs(dtl.CiastkaZaok) Then
                            dtl.CiastkaZaok = CiastkaZaok
                            dorovnat = dorovnat_1
                            RozdielCiastkaZaok = RozdielCiastkaZaok_1
                        End If

                    Else
                        Call DorovnajPole(dtl.CiastkaZaok, dorovnat, RozdielCiastkaZaok)
                    End If
                Next
            Loop

            ''prechadzam detaily na riadkoch--->kvoli upravene znamienko
            For Each det2 In det1
                If TypVykazu = eUctZavVykaz.Súvaha Then
                    ' DorovnajRiadkyS and DorovnajRiadkyV call DorovnajDetaily again for each
                    ' source row, so evening walks down the whole tree of row ranges. AktCyklus is
                    ' shared by every level.
                    Call DorovnajRiadkyS(det2, det2.CiastkaZaok * det2.Definicia.Funkcia)
                Else
                    Call DorovnajRiadkyV(det2, det2.CiastkaZaok * det2.Definicia.Funkcia)
                End If

            Next
        End If

    End Sub
    ''' <summary>
    ''' Dorovnanie hodnot výkazu, ak po zaokruhlení nesedí Výkaz HV a HV z hl. knihy
    ''' </summary>
    ''' <param name="detail"></param>
    ''' <param name="hodnota"></param>
    ''' <remarks></remarks>
    Private Sub DorovnajRiadkyV(detail As tUctZavDetail, hodnota As Decimal)

        ''pocitanie z desatinneho miesta zaokruhlene


        Dim lRiadky = (From riadok In Me.Riadky Where riadok.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And riadok.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And riadok.Definicia.Vykaz = detail.Riadok.Definicia.Vykaz)

        ''Sucet
        Dim SumaAktStavZaok = lRiadky.Sum(Function(x) x.AktStavZaok)
        ''rozdiel medzi aktuálny stav a Zaokruhlene aktuálny stav
        If hodnota <> SumaAktStavZaok Then
            Dim dorovnat = hodnota - SumaAktStavZaok
            Dim d = (From x In lRiadky Where Math.Abs(x.AktStavZaok) > 0 Order By Math.Abs(x.AktStavZaok) Descending)

            If d.Count = 0 Then Exit Sub ''ak sumovy riadok bez sučtoveho
            AktCyklus = 0

            Do While Math.Abs(dorovnat) > 0 And AktCyklus < MaxCyklov
                AktCyklus += 1
                For Each riadok In d
                    ' The share each row can take is the gap between its own rounded AktStav and
                    ' its current AktStavZaok, which may already hold summed or adjusted values.
                    Call DorovnajPole(riadok.AktStavZaok, dorovnat, Math.Round(riadok.AktStav, Vykaz.dm) - riadok.AktStavZaok)
                Next
            Loop
            For Each riadok In d
                DorovnajDetaily(eUctZavVykaz.Výsledovka, riadok, riadok.AktStavZaok)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Dorovnanie hodnot výkazu, ak po zaokruhlení nesedí Výkaz HV a HV z hl. knihy
    ''' </summary>
    ''' <param name="detail"></param>
    ''' <param name="hodnota"></param>
    ''' <remarks></remarks>
    Private Sub DorovnajRiadkyS(detail As tUctZavDetail, hodnota As Decimal)

        ''pocitanie z desatinneho miesta zaokruhlene

        Dim lRiadky = (From radoc In Riadky Where radoc.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And radoc.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And radoc.Definicia.Vykaz = detail.Riadok.Definicia.Vykaz)

        ''Sucet
        Dim sumaBruttoZaok = lRiadky.Sum(Function(x) x.BruttoZaok)

        ''rozdiel medzi aktuálny stav a Zaokruhlene bruttoZaok
        If hodnota <> sumaBruttoZaok Then

            Dim dorovnat = hodnota - sumaBruttoZaok
            Dim d As IOrderedEnumerable(Of tUctZavRiadok) = (From x In lRiadky Where Math.Abs(x.BruttoZaok) > 0 Order By Math.Abs(x.BruttoZaok) Descending)


            If d.Count = 0 Then Exit Sub
            AktCyklus = 0
            Do While Math.Abs(dorovnat) > 0 And AktCyklus < MaxCyklov
                AktCyklus += 1

                For Each riadok In d
                    ' Same rule as for details. A row whose BruttoZaok would fall below its
                    ' KorekciaZaok in magnitude gets its value back, and the share stays in
                    ' dorovnat.
                    Dim rozdiel As Decimal = Math.Round(riadok.Brutto, Vykaz.dm) - riadok.BruttoZaok
                    Dim rozdiel_1 = rozdiel
                    Dim dorovnat_1 = dorovnat
                    ''ukladania povodnu hodnotu
                    Dim BruttoZaok As Decimal = riadok.BruttoZaok
                    Call DorovnajPole(riadok.BruttoZaok, dorovnat, rozdiel)
                    If Math.Abs(riadok.KorekciaZaok) > Math.Abs(riadok.BruttoZaok) Then
                        riadok.BruttoZaok = BruttoZaok
                        dorovnat = dorovnat_1
                        rozdiel = rozdiel_1
                    End If
                    riadok.NettoZaok = riadok.BruttoZaok - riadok.KorekciaZaok
                Next
            Loop
            For Each riadok In d

                Call DorovnajDetaily(eUctZavVykaz.Súvaha, riadok, riadok.BruttoZaok)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Dorovnanie hodnot výkazu, ak po zaokruhlení nesedí Výkaz HV a HV z hl. knihy
    ''' </summary>
    ''' <param name="PoleZaok"></param>
    ''' <param name="dorovnat"></param>
    ''' <param name="rozdiel"></param>
    ''' <remarks></remarks>
    Private Sub DorovnajPole(ByRef PoleZaok As Decimal, ByRef dorovnat As Decimal, rozdiel As Decimal)
        ' Moves PoleZaok towards the target by at most |rozdiel| per call and reduces dorovnat by
        ' the same amount. Only the sign of dorovnat sets the direction; the sign of rozdiel is
        ' ignored. When rozdiel is 0, one whole unit is moved. Example: dorovnat 3, rozdiel -1.4
        ' gives PoleZaok +1.4 and dorovnat 1.6. dorovnat 0.5, rozdiel 2 gives PoleZaok +0.5 and
        ' dorovnat 0. When dorovnat is 0, nothing changes.
        Dim abs_dorovnat = Math.Abs(dorovnat)


        Dim abs_rozdiel = Math.Abs(rozdiel)


        If dorovnat > 0 Then
            ''Nie je zapotrebi dorovnanie, rozdiel je 0
            If rozdiel = 0 Then
                PoleZaok += 1
                dorovnat = dorovnat - 1
            ElseIf abs_dorovnat >= abs_rozdiel Then
                PoleZaok += abs_rozdiel
                dorovnat = dorovnat - abs_rozdiel
            ElseIf abs_dorovnat < abs_rozdiel Then
                PoleZaok += abs_dorovnat
                dorovnat = 0

            End If
            ''Zaokruhlovanie do negativnej hodnoty
        ElseIf dorovnat < 0 Then
            ''Nie je zapotrebi dorovnanie, rozdiel je 0
            If rozdiel = 0 Then
                PoleZaok -= 1
                dorovnat = dorovnat + 1
                ''Idem dorovnat dole, ale rozdiel je menej ako dorovnanie, tak odcitavam rozdiel
            ElseIf abs_dorovnat >= abs_rozdiel Then
                PoleZaok -= abs_rozdiel
                dorovnat += abs_rozdiel
                ''Tu ak viac sa dorovna ako zostava rozdiel, tak doriesim to cislom dorovnat, tym to ukoncim
            ElseIf abs_dorovnat < abs_rozdiel Then
                PoleZaok -= abs_dorovnat
                dorovnat = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Úprava ciastky podľa znamienka uplatniť a funkcie
    ''' </summary>
    ''' <param name="ciastka"></param>
    ''' <param name="Detail"></param>
    ''' <remarks></remarks>
    Private Sub DajSumu(ByRef ciastka As Decimal, Detail As tUctZavDetail)

        ' Applies the sign rule, then multiplies by Funkcia. Example: AkJeKladné turns -50 into 0.
        ' With Funkcia -1, +50 becomes -50.
        Select Case Detail.Definicia.Uplatnit
            Case eUplatnitPodlaZnamienka.AkJeKladné
                If ciastka < 0 Then ciastka = 0
            Case eUplatnitPodlaZnamienka.AkJeZáporné
                If ciastka > 0 Then ciastka = 0
            Case eUplatnitPodlaZnamienka.Nikdy
                ciastka = 0
        End Select

        ''aplikovať funkciu
        ciastka *= Detail.Definicia.Funkcia

    End Sub

    ''' <summary>
    ''' naplni hodnoty z agregovanej hodnoty
    ''' </summary>
    ''' <param name="Riadok">objekt riadku</param>
    ''' <param name="Detail">objekt detailu</param>
    ''' <remarks></remarks>
    Private Sub NaplnRiadokAktRok(ByRef Riadok As tUctZavRiadok, ByRef Detail As tUctZavDetail)

        Dim obrat As Decimal
        ' CiastkaZHlKnihy keeps the ledger amount before the sign rule and Funkcia.
        Dim ciastka As Decimal = DajStavHK(uow, Detail.Definicia.Ucet, Detail.Definicia.HS, Riadok, obrat, Detail.Definicia.SposobNapoctu, True)
        Detail.CiastkaZHlKnihy = ciastka

        ''podľa znamienka uplatniť
        Select Case Detail.Definicia.Uplatnit

            Case eUplatnitPodlaZnamienka.AkJeKladné

                If ciastka < 0 Then
                    ciastka = 0
                End If
            Case eUplatnitPodlaZnamienka.AkJeZáporné
                If ciastka > 0 Then
                    ciastka = 0
                End If
            Case eUplatnitPodlaZnamienka.Nikdy
                ciastka = 0
        End Select

        ''aplikovať funkciu
        Detail.Ciastka = ciastka * Detail.Definicia.Funkcia

        ' Turnover takes Funkcia but not the sign rule.
        Detail.Obrat = obrat * Detail.Definicia.Funkcia


        ''naplnenie deskriptívneho riadku (súvaha alebo náklady/výnosy)

        If Riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Or Riadok.Definicia.Zaradenie = eUctZavZaradenie.Náklady Or Riadok.Definicia.Zaradenie = eUctZavZaradenie.Výnosy Then
            Select Case Detail.Definicia.Stlpec
                Case eUctZavStlpec.Brutto
                    Riadok.Brutto += Detail.Ciastka
                Case eUctZavStlpec.Korekcia
                    Riadok.Korekcia += Detail.Ciastka
            End Select
        Else

            ''naplnenie bežných sumárnych riadkov
            Riadok.AktStav += Detail.Ciastka
            Riadok.Obrat += Detail.Obrat
            If uow.AplikaciaData.SpolocneAppData.WelvaTor And Riadok.Definicia.Vykaz = eUctZavVykaz.Vlastný Then
                ''Dorovnanie ak je welvator
                If Detail.Definicia.Percento < 100 Then
                    ' With WelvaTor on a Vlastný statement, the correction receives Percento of the
                    ' amount, rounded to cents. Example: 200 at 15 gives 30.00. 100 or more adds
                    ' the whole amount.
                    Riadok.Korekcia += Math.Round((Detail.Ciastka * Detail.Definicia.Percento) / 100, 2)
                Else
                    Riadok.Korekcia += Detail.Ciastka
                End If

            Else

            End If
        End If
    End Sub


    ''' <summary>
    ''' naplni hodnoty z minulého obdobia
    ''' </summary>
    ''' <param name="Riadok">objekt riadku</param>
    ''' <param name="Detail">objekt detailu</param>
    ''' <remarks></remarks>
    Private Sub NaplnRiadokMinRok(ByRef Riadok As tUctZavRiadok, ByRef Detail As tUctZavDetail)
        ''V prípade že hodnoty sa berú z minulého obdobia
        Dim obrat As Decimal

        Dim ciastka As Decimal = DajStavHK(UowMinRok, Detail.Definicia.Ucet, Detail.Definicia.HS, Riadok, obrat, Detail.Definicia.SposobNapoctu, False)

        ''podľa znamienka uplatniť
        Select Case Detail.Definicia.Uplatnit

            Case eUplatnitPodlaZnamienka.AkJeKladné

                If ciastka < 0 Then
                    ciastka = 0
                End If
            Case eUplatnitPodlaZnamienka.AkJeZáporné
                If ciastka > 0 Then
                    ciastka = 0
                End If
            Case eUplatnitPodlaZnamienka.Nikdy
                ciastka = 0
        End Select

        ''aplikovať funkciu
        Detail.MinRok = ciastka * Detail.Definicia.Funkcia


        If Riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Or Riadok.Definicia.Zaradenie = eUctZavZaradenie.Náklady Or Riadok.Definicia.Zaradenie = eUctZavZaradenie.Výnosy Then
            Select Case Detail.Definicia.Stlpec
                Case eUctZavStlpec.Brutto
                    Riadok.MinRokBrutto += Detail.MinRok
                Case eUctZavStlpec.Korekcia
                    Riadok.MinRokKorekcia += Detail.MinRok
            End Select
        Else
            Riadok.MinRok += Detail.MinRok
        End If
    End Sub

    ''' <summary>
    ''' Doplni podmienku ZoznamHS do dotazu na hlavnu knihu
    ''' </summary>
    ''' <param name="query"></param>
    ''' <returns></returns>
    Private Function DoplnHsWhere(query As IQueryable(Of tHlavnaKniha)) As IQueryable(Of tHlavnaKniha)
        Dim lquery As IQueryable = query

        ''naplnit HS  
        Dim conv As New CriteriaToExpressionConverter()
        Dim lcrit As CriteriaOperator = Nothing

        For Each s In Me.Vykaz.ZoznamHS.Split(",")
            ' Every entry must be a GUID, or Guid.Parse throws. Guid.Empty stands for ledger
            ' entries without a cost centre. The entries are joined with OR.
            If Guid.Parse(s) = Guid.Empty Then
                ''HS is null
                lcrit = CriteriaOperator.Or(lcrit, CriteriaOperator.Parse("isnull(HS)"))
            Else
                ''HS.Oid = s
                lcrit = CriteriaOperator.Or(lcrit, CriteriaOperator.Parse("HS.Oid = ?", s))
            End If
        Next

        lquery = query.AppendWhere(conv, lcrit)

        Return DirectCast(lquery, IQueryable(Of tHlavnaKniha))

    End Function


    ''' <summary>
    ''' Vráti stav z hlavnej knihy podľa zadanej analytiky a hs
    ''' </summary>
    ''' <param name="luow">UnitOfWork</param>
    ''' <param name="UcetDef">analytika</param>
    ''' <param name="HSDef">hs</param>
    ''' <param name="Riadok">Riadok výkazu</param>
    ''' <param name="AktMin">Ak .. aktuálny rok; Nie .. východzí (minulý) rok</param>
    ''' <returns>Stav podľa spôsobu nápočtu</returns>
    ''' <remarks>
    ''' Ak je nastavené 'welvaTor' a výkaz je vlastný, tak 3-miestny účet sa porovnáva začiatkom konta, inak sa hľadá konkrétne konto.
    ''' Inak sa porovnávajú všetky kontá, ktoré začínajú zadaným účtom.
    ''' </remarks>
    Private Function DajStavHK(luow As UnitOfWorkEcoSun, UcetDef As String, HSDef As tHS, ByRef Riadok As tUctZavRiadok, ByRef obrat As Decimal, SposobNapoctu As eUctZavNapocet, AktMin As Boolean) As Decimal

        Dim query As New XPQuery(Of tHlavnaKniha)(luow)

        Dim lsql = (From qdoklady In query Select qdoklady)
        ''Riadky hl. knihy ktoré vyhovujú hodnotám analytika a HS
        Dim ObdDo As Integer = 0
        Dim ObdOd As Integer = 0


        If AktMin Then
            ''aktuálny rok
            ObdOd = Vykaz.ObdobieOd
            ObdDo = Vykaz.ObdobieDo

        Else
            ' A previous year period of 0 means the same months as the current report.
            If Vykaz.PredObdobieOd = 0 Then
                ObdOd = Vykaz.ObdobieOd
            Else
                ObdOd = Vykaz.PredObdobieOd
            End If
            If Vykaz.PredObdobieDo = 0 Then
                ObdDo = Vykaz.ObdobieDo
            Else
                ObdDo = Vykaz.PredObdobieDo
            End If

        End If

        If Riadok IsNot Nothing Then

            If uow.AplikaciaData.SpolocneAppData.WelvaTor And Riadok.Definicia.Vykaz = eUctZavVykaz.Vlastný Then

                ' With WelvaTor on a Vlastný statement, a three-character account matches all
                ' accounts starting with it. Any other length must match exactly. Everywhere else
                ' the account is always a prefix, so "5" also takes 501, 518 and so on.
                If UcetDef.Length = 3 Then
                    lsql = lsql.Where(Function(hk) hk.Ucet.Ucet.StartsWith(UcetDef))
                Else
                    lsql = lsql.Where(Function(hk) hk.Ucet.Ucet = UcetDef)
                End If


            Else
                lsql = lsql.Where(Function(hk) hk.Ucet.Ucet.StartsWith(UcetDef))
            End If

        Else
            lsql = lsql.Where(Function(hk) hk.Ucet.Ucet.StartsWith(UcetDef))

        End If
        If HSDef IsNot Nothing Then
            lsql = lsql.Where(Function(hk) hk.HS.Oid = HSDef.Oid)
        End If

        ' The ZoznamHS filter applies to rows that are not split by cost centre, and to calls
        ' without a row, such as the 710 profit query. Per cost centre rows are filtered by their
        ' own HS below.
        If (Vykaz.GenRiadkyPoHS = False Or Riadok Is Nothing) Then

            If Not Vykaz.ZoznamHS.IsEmpty Then

                lsql = DoplnHsWhere(lsql)

            End If

        End If


        If Vykaz.GenRiadkyPoHS = True And Riadok IsNot Nothing Then
            If Riadok.HS IsNot Nothing Then

                Dim tHsOid As Guid = Riadok.HS.Oid

                lsql = lsql.Where(Function(s) s.HS.Oid = tHsOid)
            Else
                ' The "no cost centre" row reads only ledger entries without HS, so it holds the
                ' amounts not assigned to any listed centre.
                lsql = lsql.Where(Function(s) s.HS Is Nothing)
            End If
        End If
        ' Ledger columns are chosen by name from the period number with two digits. Example: ObdDo
        ' 3 gives OkStav03. The period must map to an existing column.
        Dim lOkStav As String = "OkStav" & ObdDo.ToString("D2")
        Dim lRozdiel As String = "Rozdiel" & ObdDo.ToString("D2")

        Dim lMaDaj As String
        If SposobNapoctu = eUctZavNapocet.MaDat Then
            lMaDaj = "MaDat"
        ElseIf SposobNapoctu = eUctZavNapocet.Dal Then
            lMaDaj = "Dal"
        Else
            lMaDaj = "Rozdiel"
        End If
        ' The turnover column follows SposobNapoctu. Example: MaDat and ObdDo 12 give MaDat12.
        ' This replaces the Rozdiel name set two lines above.
        lRozdiel = lMaDaj & ObdDo.ToString("D2")


        ' The opening balance is read at the start period, not the end period. Example: ObdOd 1
        ' gives Pocstav01.
        If SposobNapoctu = eUctZavNapocet.PociatocnyStav Then
            lOkStav = "Pocstav" & ObdOd.ToString("D2")
        End If

        Dim ciastka As Decimal
        ' For the profit and loss with a period starting after the first month, the amount is the
        ' closing balance at ObdDo minus the closing balance before ObdOd. Example: ObdOd 4, ObdDo
        ' 6 gives OkStav06 - OkStav03.
        If Vykaz.TypVykazu = eUctZavTyp.Výsledovka And ObdOd > 1 Then
            Dim LickovVedla As String = "OkStav" & (ObdOd - 1).ToString("D2")
            ciastka = CDec(lsql.Aggregate("Sum", lOkStav)) - CDec(lsql.Aggregate("Sum", LickovVedla))
        ElseIf Vykaz.TypVykazu = eUctZavTyp.CashFlow Then
            ''CashFlow: neberie sa OkStav ale Rozdiel za obdobie od príslušných mesiacov
            ''POSTUP
            ''1. zapocet zo stlpca hk.Rozdiel z obdobia obd.Od az obd.Do

            If SposobNapoctu = eUctZavNapocet.Zostatok Or SposobNapoctu = eUctZavNapocet.PociatocnyStav Then
                ''Sucet hodnot
                ciastka = CDec(lsql.Aggregate("Sum", lOkStav))
            Else

                ' Cash flow adds up the per-month turnover columns from ObdOd to ObdDo inclusive.
                ' Example: 1 to 3 sums MaDat01 + MaDat02 + MaDat03. obrat is not set in this
                ' branch or the profit and loss branch, so the caller keeps its own value.
                For iM As Integer = ObdOd To ObdDo
                    Dim lRozdielObd As String = lMaDaj & iM.ToString("D2")
                    ciastka += CDec(lsql.Aggregate("Sum", lRozdielObd))
                Next

            End If

        Else
            ciastka = CDec(lsql.Aggregate("Sum", lOkStav))
            obrat = CDec(lsql.Aggregate("Sum", lRozdiel))
        End If

        Return ciastka
    End Function

    ''' <summary>
    ''' Vráti stav z hlavnej knihy podľa zadanej analytiky a hs
    ''' </summary>
    ''' <param name="luow">UnitOfWork</param>
    ''' <param name="ucet">analytika</param>
    ''' <param name="HS">hs</param>
    ''' <param name="Riadok">Riadok výkazu</param>
    ''' <returns>Stav podľa spôsobu nápočtu</returns>
    ''' <remarks></remarks>
    Private Function DajStavHKzle(luow As UnitOfWorkEcoSun, ucet As String, HS As tHS, ByRef Riadok As tUctZavRiadok, ByRef obrat As Decimal) As Decimal
        ''Spracovanie hodnoty AktStav a Obrat v HK podla definicie
        Dim lucet As String = ucet
        Dim lHS As tHS = HS

        Dim query As New XPQuery(Of tHlavnaKniha)(luow)

        Dim lsql = (From qdoklady In query Select qdoklady)

        lsql = lsql.Where(Function(hk) hk.Ucet.Ucet.StartsWith(lucet))

        If lHS IsNot Nothing Then
            lsql = lsql.Where(Function(hk) hk.HS.Oid = lHS.Oid)

        Else
        End If

        If Riadok IsNot Nothing AndAlso Riadok.HS IsNot Nothing Then
            Dim lriadokHS As Guid = Riadok.HS.Oid

            lsql = lsql.Where(Function(s) s.HS.Oid = lriadokHS)

        ElseIf (Riadok IsNot Nothing AndAlso Riadok.HS Is Nothing) And Vykaz.GenRiadkyPoHS = True Then

            lsql = lsql.Where(Function(s) s.HS Is Nothing)

        Else
            ''nie je zadane HS

            If ExtensionsString.IsNotEmpty(Vykaz.ZoznamHS) Then

                lsql = DoplnHsWhere(lsql)

            End If

        End If
        Dim lOkStav As String = "OkStav" & Vykaz.ObdobieDo.ToString("D2")
        Dim lRozdiel As String = "Rozdiel" & Vykaz.ObdobieDo.ToString("D2")
        Dim ciastka As Decimal
        If Vykaz.TypVykazu = eUctZavTyp.Výsledovka And Vykaz.ObdobieOd > 1 Then
            Dim LickovVedla As String = "OkStav" & (Vykaz.ObdobieOd - 1).ToString("D2")
            ciastka = CDec(lsql.Aggregate("Sum", lOkStav)) - CDec(lsql.Aggregate("Sum", LickovVedla))
        Else
            ciastka = CDec(lsql.Aggregate("Sum", lOkStav))
            obrat = CDec(lsql.Aggregate("Sum", lRozdiel))
        End If

        Return ciastka
    End Function

    Private Sub VytvorRiadkyVykazu(Optional ByVal in_HS As tHS = Nothing, Optional bezHS As Boolean = False)

        Dim PocetRiadkov As Integer

        ''vynulovanie riadkov pred nacitanim
        ''dovod: ak sme zmenili uzivatelske nastavenie z HS=false na HS=true muzu namiesto dynamicky vytvorenych riadkov (detailov) byt vytvorene detaily z BO

        ''len vytvoriť chýbajúce riadky - aktuálne definované riadky nevytvárať

        Dim col = Vykaz.Riadky
        If in_HS IsNot Nothing Then
            ' Only rows of this cost centre, or only rows without one, are reset. Without either,
            ' all rows are reset.
            col.Filter = CriteriaOperator.Parse("HS=?", in_HS)
        ElseIf bezHS Then
            col.Filter = CriteriaOperator.Parse("isnull(HS)")
        End If

        For Each riadok As tUctZavRiadok In col
            riadok.Definicia.Pouzity = True
            If in_HS IsNot Nothing Then
                ' PouziteHS records which cost centres already have rows for this definition, so
                ' later runs do not create them again.
                riadok.Definicia.PouziteHS = riadok.Definicia.PouziteHS + in_HS.Cislo + ","
            ElseIf bezHS Then
                riadok.Definicia.PouziteHS = riadok.Definicia.PouziteHS + STR_BezHS + ","
            End If

            riadok.Brutto = 0
            riadok.Korekcia = 0
            riadok.Netto = 0
            ' Otherwise MinRok keeps its stored value.
            If Me.ExistujeMinulyRok Or riadok.Definicia.SumarnyRiadok Then
                riadok.MinRok = 0
            End If
            riadok.AktStav = 0
            riadok.Obrat = 0
        Next

        Dim lRadoky = Me.Vykaz.Definicia.Riadky

        For Each radocDef As tUctZavDefiniciaRiadok In lRadoky
            Dim lSkipGenRadky_HS As Boolean

            If radocDef.Pouzity Then
                ' lSkipGenRadky_HS True means a new row is created: either the definition was
                ' never used, or it was not used for this cost centre or for rows without one.
                If in_HS Is Nothing OrElse radocDef.PouziteHS.Contains(in_HS.Cislo) = True Then
                    lSkipGenRadky_HS = False
                    If bezHS AndAlso Not radocDef.PouziteHS.Contains(STR_BezHS) Then
                        lSkipGenRadky_HS = True
                    End If
                Else
                    lSkipGenRadky_HS = True
                End If
            Else
                lSkipGenRadky_HS = True
            End If


            If lSkipGenRadky_HS Then
                ''vytvoriť nový riadok
                Dim nRiadok As tUctZavRiadok = Me.Vykaz.Riadky.DajRecyklovanyAleboNovy
                nRiadok.HS = in_HS
                nRiadok.Definicia = radocDef
                Me.Vykaz.Riadky.Add(nRiadok)
                PocetRiadkov = Me.Vykaz.Riadky.Count
                radocDef.Pouzity = True

                ' Each new row gets one detail per definition detail.
                For Each det As tUctZavDefiniciaDetail In nRiadok.Definicia.Detaily
                    Dim ndet As tUctZavDetail = nRiadok.Detaily.DajRecyklovanyAleboNovy
                    ndet.Definicia = det
                    nRiadok.Detaily.Add(ndet)

                    det.Pouzity = True
                Next
            End If

        Next


        PocetRiadkov = Me.Vykaz.Riadky.Count
        col.Filter = Nothing
        PocetRiadkov = Me.Vykaz.Riadky.Count

    End Sub

End Class
