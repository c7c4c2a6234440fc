' Builds a per-order comparison of received, issued and processed piece counts for catalog cards,
' as tPorovnanieProduktivitaZakazka objects in the helper's unit of work. GenerujPorovnanie first
' calls VypocitajOpracovaneKusy, which writes tSumarProduktivitaKartaZakazkaRok rows from task
' sheets and commits them. It then groups tSumarKartaZakazkaRok rows by order and card number and
' matches each group against those productivity rows and the catalog. Queries and new objects go
' through the unit of work given to the constructor, except in VratPocetRokov, which uses its
' argument. Splash progress is shown only when the caller's flag is set but is closed regardless.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.System.Linq.Dynamic
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.AplikaciaWin

Public Class PrehladZakaziekHelper

    Private _uow As UnitOfWorkEcoSun
    Public ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            Return _uow
        End Get
    End Property

    Public Sub New(lUow As UnitOfWorkEcoSun)
        _uow = lUow

    End Sub

    ''' <summary>
    ''' Counts distinct year infos with a non-empty name among summary card rows; CByte throws
    ''' OverflowException if there are more than 255.
    ''' </summary>
    Public Function VratPocetRokov(lUow As UnitOfWorkEcoSun) As Byte
        Return CByte(New XPQuery(Of tSumarKartaZakazkaRok)(lUow).Select(Function(sk) sk.RokInfo).Where(Function(RokInfo) RokInfo.Nazov <> String.Empty).Distinct.ToList.Count)
    End Function

    ''' <summary>
    ''' When asked to check, returns True only if no summary card rows exist at all; when not asked,
    ''' it always returns True.
    ''' </summary>
    Private Function ZistiCiTrebaGenerovat(lTrebaZistovat As Boolean) As Boolean
        If lTrebaZistovat Then
            Dim SumarneKartyCount = (From s In New XPQuery(Of tSumarKartaZakazkaRok)(Uow) Select s).ToList.Count
            If SumarneKartyCount = 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' For each distinct year of the summary cards, sums the pieces of Odvedenie task sheets per
    ''' product and order and saves one productivity row per group whose operation is final, tagged
    ''' with that year. Changes are committed once, after every year is processed and the splash is
    ''' closed.
    ''' </summary>
    Private Sub VypocitajOpracovaneKusy(lLenZaPoslednyRok As Boolean, lShowProgressBar As Boolean)
        Uow.Delete(Of tSumarProduktivitaKartaZakazkaRok)(Nothing)
        Dim Roky = New XPQuery(Of tSumarKartaZakazkaRok)(Uow).Select(Function(sumkarta) sumkarta.RokInfo).Distinct.ToList
        Dim lUow As UnitOfWorkEcoSun
        Dim lNovy As tSumarProduktivitaKartaZakazkaRok
        Dim lStep = 0
        Dim lPocetOpracovanych = 0
        UkazProgressBar(Roky.Count, "Výpočet opracovaných kusov", lShowProgressBar)
        For Each Rok In Roky
            AktualizujProgressBar(String.Format("Výpočet pre rok {0}", Rok.Nazov), String.Empty, lStep, lShowProgressBar)
            Dim lRok As ObneDor.Fw.Base.AppRok = Nothing
            ' A year found in HlavneRoky that is not calendar is passed by its name; in every
            ' other case the name goes through CInt, which throws if the name is not numeric.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(Rok.Nazov, lRok) Then
                If Not lRok.JeKalendarny Then
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, Rok.Nazov, ObneDor.Fw.Base.eAplikaciaTyp.XY__EcoSun, "1")

                Else

                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(Rok.Nazov), ObneDor.Fw.Base.eAplikaciaTyp.XY__EcoSun, "1")
                End If
            Else

                lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(Rok.Nazov), ObneDor.Fw.Base.eAplikaciaTyp.XY__EcoSun, "1")
            End If

            ' Grouping also on the operation's Finalna flag keeps final and non-final pieces
            ' apart; e.g. final sheets of 10 and 5 pieces for one product and order, plus a
            ' non-final one of 8, give a final group of 15 and a separate group of 8.
            Dim lGroup = From ukol In New XPQuery(Of tUkolovyListok)(Uow) Where CType(ukol.Typ, eTypUkolovychListkov) = eTypUkolovychListkov.Odvedenie
                Group ukol By ukol.Vyrobok, ukol.Zakazka, ukol.OperaciaVN.Finalna Into OpracovaneKusy = Sum(ukol.Kusy)
                Select Zakazka, Vyrobok, OpracovaneKusy, Finalna

            ' Only final groups become rows, so the non-final group of 8 above produces nothing.
            For Each Prehlad In lGroup.ToList.Where(Function(x) x.Finalna)
                lPocetOpracovanych += 1
                lNovy = New tSumarProduktivitaKartaZakazkaRok(Uow)
                lNovy.KatalogOid = Prehlad.Vyrobok.Oid
                lNovy.KartaCislo = Prehlad.Vyrobok.Cislo
                lNovy.Zakazka = Prehlad.Zakazka
                lNovy.OpracovaneKusy = Prehlad.OpracovaneKusy
                lNovy.RokInfo = Rok
                lNovy.Save()
            Next
            lStep += 1
        Next
        SplashClose(False)
        Uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Rebuilds the productivity rows first because GetOpracovane reads them, then creates one
    ''' comparison object per order and card number group. The new objects are added to the returned
    ''' collection and are not committed in this method.
    ''' </summary>
    Public Function GenerujPorovnanie(lLenZaPoslednyRok As Boolean, Optional lShowProgressBar As Boolean = True) As XPCollectionSun(Of tPorovnanieProduktivitaZakazka)
        Dim lvysledok As New XPCollectionSun(Of tPorovnanieProduktivitaZakazka)(Uow, False)
        VypocitajOpracovaneKusy(lLenZaPoslednyRok, lShowProgressBar)
        Dim lNovy As tPorovnanieProduktivitaZakazka
        Dim lZoznamKariet As IEnumerable
        Dim lStep As Integer
        ' With lLenZaPoslednyRok, a calendar current year filters summaries by a year name equal
        ' to the current year number, otherwise by the year whose start-to-end range contains
        ' today; without it, all years are summed together.
        If lLenZaPoslednyRok Then
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                lZoznamKariet = (From sk In New XPQuery(Of tSumarKartaZakazkaRok)(Uow)
                                 Where sk.RokInfo.Nazov = DateTime.Now.Year.ToString
                                 Group sk By Zakazka = sk.Zakazka, CisloKarty = sk.CisloKarty Into Prijate = Sum(sk.Prijem), Vydane = Sum(sk.Vydaj)
                                 Select CisloKarty, Zakazka, Prijate, Vydane).ToList()
            Else
                lZoznamKariet = (From sk In New XPQuery(Of tSumarKartaZakazkaRok)(Uow)
                                 Where sk.RokInfo.Zaciatok <= Date.Today AndAlso sk.RokInfo.Koniec >= Date.Today
                                 Group sk By Zakazka = sk.Zakazka, CisloKarty = sk.CisloKarty Into Prijate = Sum(sk.Prijem), Vydane = Sum(sk.Vydaj)
                                 Select CisloKarty, Zakazka, Prijate, Vydane).ToList()
            End If
        Else
            lZoznamKariet = (From sk In New XPQuery(Of tSumarKartaZakazkaRok)(Uow)
                             Group sk By Zakazka = sk.Zakazka, CisloKarty = sk.CisloKarty Into Prijate = Sum(sk.Prijem), Vydane = Sum(sk.Vydaj)
                             Select CisloKarty, Zakazka, Prijate, Vydane).ToList()
        End If
        lStep = 0
        SplashClose(False)
        ' lZoznamKariet is an untyped IEnumerable, so it is cast to be counted, and the members of
        ' jedna below are resolved by late binding.
        UkazProgressBar(lZoznamKariet.Cast(Of Object).Count, "Generovanie porovnania zákazok a produktivity", lShowProgressBar)
        For Each jedna In lZoznamKariet
            lNovy = New tPorovnanieProduktivitaZakazka(Uow)
            lNovy.Zakazka = jedna.Zakazka
            lNovy.KartaCislo = jedna.CisloKarty
            lNovy.Prijate = jedna.Prijate
            lNovy.Vydane = jedna.Vydane
            ' KartaCislo and Zakazka come from the group key, so Opracovane is the processed sum
            ' for the same card and order pair.
            lNovy.Opracovane = GetOpracovane(lNovy.KartaCislo, lNovy.Zakazka)
            lNovy.Katalog = GetKatalog(lNovy.KartaCislo)
            If lNovy.Katalog IsNot Nothing Then lNovy.KatalogOid = lNovy.Katalog.Oid
            ' Without a catalog match the tolerance is 0, so any nonzero difference is kept.
            If lNovy.Katalog IsNot Nothing Then
                lNovy.RozdielOpracovanePrijate = GetRozdiel(lNovy.Opracovane, lNovy.Prijate, lNovy.Katalog.Tolerancia)
                lNovy.RozdielVydanePrijate = GetRozdiel(lNovy.Vydane, lNovy.Prijate, lNovy.Katalog.Tolerancia)
            Else
                lNovy.RozdielOpracovanePrijate = GetRozdiel(lNovy.Opracovane, lNovy.Prijate, 0)
                lNovy.RozdielVydanePrijate = GetRozdiel(lNovy.Vydane, lNovy.Prijate, 0)
            End If
            lvysledok.Add(lNovy)
            lStep += 1
            ' The null-conditional stops a missing catalog from throwing; the text then shows
            ' empty quotes.
            AktualizujProgressBar("Generovanie porovnania zákazok a produktivity", $"za katalog '{lNovy.Katalog?.CisloNazov}' ", lStep, lShowProgressBar)
        Next
        SplashClose(False)

        Return lvysledok
    End Function

    ''' <summary>
    ''' Sums processed pieces for the card number and order; SingleOrDefault gives 0 when no
    ''' productivity rows match, and a null order also yields 0, since Nothing is Decimal zero.
    ''' </summary>
    Private Function GetOpracovane(aKartaCislo As String, aZakazka As tPripad) As Decimal
        Dim lVysledok As Decimal
        If aZakazka IsNot Nothing Then
            lVysledok = (From sp In New XPQuery(Of tSumarProduktivitaKartaZakazkaRok)(Uow)
                         Where sp.KartaCislo = aKartaCislo And sp.Zakazka.Oid = aZakazka.Oid
                         Group sp By KartaCislo = sp.KartaCislo, Oid = sp.Zakazka.Oid Into Opracovane = Sum(sp.OpracovaneKusy)
                         Select Opracovane).SingleOrDefault
        Else
            lVysledok = Nothing
        End If
        Return lVysledok
    End Function

    ''' <summary>
    ''' Tolerance is a percentage of aNumberA. E.g. A=200, B=190, tolerance 10: the allowed gap is
    ''' 20 and the gap of 10 is within it, so 0 is returned; with tolerance 0 the result is 10.
    ''' Differences within tolerance, including exact matches, come back as 0.
    ''' </summary>
    Private Function GetRozdiel(aNumberA As Decimal, aNumberB As Decimal, aTolerancia As Decimal) As Decimal
        Dim lVysledok As Decimal
        Dim lToleranciaAbsolutne As Decimal = (aNumberA / 100) * aTolerancia
        If Math.Abs(aNumberA - aNumberB) > lToleranciaAbsolutne Then
            lVysledok = aNumberA - aNumberB
        Else lVysledok = Nothing
        End If
        Return lVysledok
    End Function

    Private Function GetKatalog(aKatalogOid As Guid) As tKatalog
        Return Uow.GetObjectByKey(Of tKatalog)(aKatalogOid)
    End Function

    ''' <summary>
    ''' Returns the first catalog whose Cislo equals the card number, or Nothing if none matches.
    ''' </summary>
    Private Function GetKatalog(aKartaCislo As String) As tKatalog
        Return (From k In New XPQuery(Of tKatalog)(Uow) Where k.Cislo = aKartaCislo Select k).FirstOrDefault
    End Function

    ''' <summary>
    ''' Shows the splash only when requested, whereas SplashClose is called elsewhere without this
    ''' check.
    ''' </summary>
    Private Sub UkazProgressBar(lCount As Integer, lMainText As String, lUseProgressbar As Boolean)
        If lUseProgressbar Then
            SplashInit(lCount, lMainText, String.Empty, String.Empty, True, False)
        End If
    End Sub

    Private Sub AktualizujProgressBar(lInfoA As String, lInfoB As String, lInfoValue As Integer, lUseProgressBar As Boolean)
        If lUseProgressBar Then
            SplashUpdate(lInfoA, lInfoB, lInfoValue, False)
        End If
    End Sub

End Class
