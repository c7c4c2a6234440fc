' Provides helpers for building fiscal receipts and for looking up the records they need.
' VratPolozkaDphIndex turns a VAT rate record into the single-letter index the receipt lines
' carry, and the coupon split uses it for each rate's share. The other functions find VAT rates,
' document types, cash desks, tender types and receipts through the unit of work passed in. Most
' lookups match a code or number kept in ADE.Nastavenia.PocitacShop. The tender-type lookups
' create the record in that unit of work when none exists.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Nastavenia
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.Net.Http
Imports System.Web
Imports System.Data.Linq.SqlClient
Imports System.Text.Json
Imports System.Numerics
Imports System.Data.Linq
Imports System.Security.Cryptography
Imports System.Web.Services
Imports FinstatApi
Imports Newtonsoft.Json
Imports DevExpress.Utils
Imports System.Runtime.Caching
Imports ObneDor.EcoSun.Data.Najomne

Partial Public Class FiscalEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Maps a VAT rate to its receipt index letter by percentage, with "C" for a missing or
    ''' unmatched rate. From the date in the code onward, every case in the first block returns, so
    ''' the last Select only runs before that date. Example: 20 percent gives "G" in the non-CZ
    ''' branch but "A" before the date. 10 percent gives "H" versus "B".
    ''' </summary>
    Private Function VratPolozkaDphIndex(pSadzba As tDphSadzba) As Char
        If pSadzba Is Nothing Then Return "C"c
        If Now.Date >= #1/1/2025# Then
            If Me.EmulatorRezimCZ Then
                Select Case pSadzba.Percento
                    Case 21
                        Return "A"c
                    Case 12
                        Return "B"c
                    Case Else
                        Return "C"c
                End Select
            Else
                ' SK rezim
                Select Case pSadzba.Percento
                    Case 23
                        Return "A"c
                    Case 5
                        Return "B"c
                    Case 19
                        Return "F"c
                    Case 20
                        Return "G"c
                    Case 10
                        Return "H"c
                    Case Else
                        Return "C"c
                End Select
            End If
        End If
        Select Case pSadzba.Percento
            Case 20
                Return "A"c
            Case 10
                Return "B"c
            Case Else
                Return "C"c
        End Select
    End Function

    ''' <summary>
    ''' Splits the item's price across the receipt's VAT rates and adds one discount line per rate,
    ''' each with the index letter for its rate. Rates whose share is zero are skipped, so a
    ''' single-rate receipt yields one line.
    ''' </summary>
    Private Sub BlocekTlacPolozkaRozpocitajKuponPodlaSadziebDPH(pParagon As tParagon, pPolozka As tParagonPol)
        Dim aZlava = pParagon.VratZlavaRozpisSumyPodlaSadzbyDPH(pPolozka.Cena)
        For Each aCastka In aZlava
            If aCastka.Value <> 0 Then
                ParagonPolozkaPridatZlava(Retazce.Sys3(), Me.Nazov, 1, CDbl(aCastka.Value), Me.VratPolozkaDphIndex(aCastka.Key), String.Empty, String.Empty)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Without a percentage this looks for a 23 percent base-type rate. A rate valid today must
    ''' exist for that percentage, or the result is Nothing.
    ''' </summary>
    Public Function VratZakladnuDPH(pUow As UnitOfWorkEcoSun, Optional pPercento As Decimal = 23) As tDphSadzba
        Return VratDPH_Core(pUow, pPercento, eDphTyp.Základná)
    End Function

    Public Function VratZnizenuDPH(pUow As UnitOfWorkEcoSun, pPercento As Decimal) As tDphSadzba
        Return VratDPH_Core(pUow, pPercento, eDphTyp.Znížená)
    End Function

    Public Function VratNulovuDPH(pUow As UnitOfWorkEcoSun) As tDphSadzba
        Return VratDPH_Core(pUow, 0, eDphTyp.Nulová)
    End Function

    ''' <summary>
    ''' Matches the percentage, the type and a validity window that covers today, with both ends
    ''' inclusive. A rate whose PlatnostDo is today still matches. When no record fits, FindObject
    ''' returns Nothing, and callers receive that as is.
    ''' </summary>
    Private Function VratDPH_Core(pUow As UnitOfWorkEcoSun, pPercento As Decimal, pTyp As eDphTyp) As tDphSadzba
        Dim aFind As CriteriaOperator = CriteriaOperator.Parse($"({NameOf(tDphSadzba.Percento)} = ?) And ({NameOf(tDphSadzba.TypDph)} = ?) And ({NameOf(tDphSadzba.PlatnostOd)} <= ?) And ({NameOf(tDphSadzba.PlatnostDo)} >= ?)", pPercento, pTyp, Now.Date, Now.Date)
        Dim aSadzba = pUow.FindObject(Of tDphSadzba)(aFind)
        Return aSadzba
    End Function


    ''' <summary>
    ''' Finds the document type whose Kod equals the daily-closing type configured for this
    ''' computer. VratTypDokladuNeuzatvorene does the same with the setting for unclosed documents.
    ''' </summary>
    Public Function VratTypDokladu(Uow As UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tDokladTyp
        Dim aTyp As ObneDor.EcoSun.Data.tDokladTyp
        aTyp = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tDokladTyp), CriteriaOperator.Parse(NameOf(tDokladTyp.Kod) & " = " & "?", ADE.Nastavenia.PocitacShop.UzavierkaDennaDokladTyp)), ObneDor.EcoSun.Data.tDokladTyp)
        Return aTyp
    End Function

    Public Function VratTypDokladuNeuzatvorene(Uow As UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tDokladTyp
        Dim aTyp As ObneDor.EcoSun.Data.tDokladTyp
        aTyp = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tDokladTyp), CriteriaOperator.Parse(NameOf(tDokladTyp.Kod) & " = " & "?", ADE.Nastavenia.PocitacShop.UzavierkaDennaDokladTypNeuzatvorene)), ObneDor.EcoSun.Data.tDokladTyp)
        Return aTyp
    End Function

    ''' <summary>
    ''' The flag picks which configured cash-desk number is matched: UhradaPokladna for cash
    ''' payment, UzavierkaDennaPokladna otherwise.
    ''' </summary>
    Public Function VratPokladnu(Uow As UnitOfWorkEcoSun, HotovostnaUhrada As Boolean) As ObneDor.EcoSun.Data.tPokladna
        Dim aPokladna As ObneDor.EcoSun.Data.tPokladna

        If Not HotovostnaUhrada Then
            aPokladna = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tPokladna), CriteriaOperator.Parse(NameOf(tPokladna.Cislo) & " = " & "?", ADE.Nastavenia.PocitacShop.UzavierkaDennaPokladna)), ObneDor.EcoSun.Data.tPokladna)
        Else
            aPokladna = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tPokladna), CriteriaOperator.Parse(NameOf(tPokladna.Cislo) & " = " & "?", ADE.Nastavenia.PocitacShop.UhradaPokladna)), ObneDor.EcoSun.Data.tPokladna)
        End If

        Return aPokladna
    End Function

    ''' <summary>
    ''' Uses the same number selection as VratPokladnu but searches the money-journal agenda and
    ''' also requires Kod to be the cash-desk agenda. A matching number in another agenda is
    ''' therefore not returned.
    ''' </summary>
    Public Function VratPokladnuJU(Uow As UnitOfWorkEcoSun, HotovostnaUhrada As Boolean) As ObneDor.EcoSun.Data.tAgendaPenaznyDennik
        Dim aPokladna As ObneDor.EcoSun.Data.tAgendaPenaznyDennik

        If Not HotovostnaUhrada Then
            aPokladna = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tAgendaPenaznyDennik), CriteriaOperator.Parse(NameOf(tAgendaPenaznyDennik.Cislo) & " = " & "? and " & NameOf(tAgendaPenaznyDennik.Kod) & " = ?", ADE.Nastavenia.PocitacShop.UzavierkaDennaPokladna, eJUagenda.Pokladna)), ObneDor.EcoSun.Data.tAgendaPenaznyDennik)
        Else
            aPokladna = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tAgendaPenaznyDennik), CriteriaOperator.Parse(NameOf(tAgendaPenaznyDennik.Cislo) & " = " & "? and " & NameOf(tAgendaPenaznyDennik.Kod) & " = ?", ADE.Nastavenia.PocitacShop.UhradaPokladna, eJUagenda.Pokladna)), ObneDor.EcoSun.Data.tAgendaPenaznyDennik)
        End If

        Return aPokladna
    End Function


    ''' <summary>
    ''' Returns Nothing when no HS is configured. Otherwise it loads the configured HS again by Oid,
    ''' so the object returned belongs to the caller's unit of work rather than to the settings
    ''' object's session.
    ''' </summary>
    Public Function VratHS(Uow As UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tHS
        Dim aHS As ObneDor.EcoSun.Data.tHS
        aHS = Nothing

        If ADE.Nastavenia.PocitacShop.UzavierkaDennaHS IsNot Nothing Then
            aHS = DirectCast(Uow.FindObject(GetType(ObneDor.EcoSun.Data.tHS), CriteriaOperator.Parse(NameOf(tHS.Oid) & " = " & "?", ADE.Nastavenia.PocitacShop.UzavierkaDennaHS.Oid)), ObneDor.EcoSun.Data.tHS)
        End If

        Return aHS
    End Function

    ''' <summary>
    ''' Returns the preferred key only when no tender type already uses it, otherwise a fresh Guid.
    ''' A newly created record then never collides with an existing key.
    ''' </summary>
    Private Function VratPlatidloGuid(pUow As UnitOfWorkEcoSun, pOid As Guid) As Guid
        Dim aPlatidlo As ObneDor.EcoSun.Data.tDruhPlatidla
        aPlatidlo = pUow.GetObjectByKey(Of ObneDor.EcoSun.Data.tDruhPlatidla)(pOid, True)
        If aPlatidlo IsNot Nothing Then Return Guid.NewGuid
        Return pOid
    End Function

    ''' <summary>
    ''' Creates the cash tender type in pUow when none exists, locked by Nemenit. It takes effect
    ''' only if the caller commits the unit of work. With exactly one match that record is returned.
    ''' With two or more, the result stays Nothing.
    ''' </summary>
    Public Function VratPlatidloHotovost(pUow As UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tDruhPlatidla
        Dim aPlatidlo As ObneDor.EcoSun.Data.tDruhPlatidla
        aPlatidlo = Nothing
        Dim aList = (From druh As ObneDor.EcoSun.Data.tDruhPlatidla In New XPQuery(Of ObneDor.EcoSun.Data.tDruhPlatidla)(pUow) Where druh.DruhPlatidla = ObneDor.EcoSun.Data.eDruhPlatidla.Hotovost Select druh)
        Select Case aList.Count
            Case 0
                aPlatidlo = New ObneDor.EcoSun.Data.tDruhPlatidla(pUow)
                aPlatidlo.Oid = VratPlatidloGuid(pUow, New Guid("97a23122-1635-4e56-800f-8f6676737c69"))
                aPlatidlo.Kod = "HOT"
                aPlatidlo.Nazov = "Hotovosť"
                aPlatidlo.DruhPlatidla = ObneDor.EcoSun.Data.eDruhPlatidla.Hotovost
                aPlatidlo.Nemenit = True
            Case 1
                aPlatidlo = aList.FirstOrDefault
            Case Else
        End Select

        Return aPlatidlo
    End Function

    ''' <summary>
    ''' Follows the same create-or-find pattern as VratPlatidloHotovost, for the cent-rounding
    ''' tender type.
    ''' </summary>
    Public Function VratPlatidloCentoveVyrovnanie(pUow As UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tDruhPlatidla
        Dim aPlatidlo As ObneDor.EcoSun.Data.tDruhPlatidla
        aPlatidlo = Nothing
        Dim aList = (From druh As ObneDor.EcoSun.Data.tDruhPlatidla In New XPQuery(Of ObneDor.EcoSun.Data.tDruhPlatidla)(pUow) Where druh.DruhPlatidla = ObneDor.EcoSun.Data.eDruhPlatidla.CentoveVyrovnanie Select druh)
        Select Case aList.Count
            Case 0
                aPlatidlo = New ObneDor.EcoSun.Data.tDruhPlatidla(pUow)
                aPlatidlo.Oid = VratPlatidloGuid(pUow, New Guid("af851dc6-40f0-4b3d-8a54-667ea351759c"))
                aPlatidlo.Kod = "CV"
                aPlatidlo.Nazov = "Centové vyrovnanie"
                aPlatidlo.DruhPlatidla = ObneDor.EcoSun.Data.eDruhPlatidla.CentoveVyrovnanie
                aPlatidlo.Nemenit = True
            Case 1
                aPlatidlo = aList.FirstOrDefault
            Case Else
        End Select

        Return aPlatidlo
    End Function

    ''' <summary>
    ''' Lists this DKP's receipts in state "U" that have no daily-closing document yet. The query
    ''' runs inside the Using block because ToList loads the results before the unit of work is
    ''' disposed.
    ''' </summary>
    Public Function VratZoznamBlockov() As List(Of tParagon)
        Dim aList As List(Of tParagon)
        Using aUow As New UnitOfWorkEcoSun(ADE)
            aList = (From par As tParagon In New XPQuery(Of tParagon)(aUow) Where par.DKP = Me.DKP And par.Stav = "U"c And par.DokladDennejUzavierkyExistuje = False).ToList
        End Using
        Return aList
    End Function
    ''' <summary>
    ''' The upper bound is the day after pDatumDo, exclusive, so the whole last day is included.
    ''' Example: from the 1st to the 3rd gives Datum from the 1st at 00:00 up to, but not including,
    ''' the 4th at 00:00. With pAjParagonyBezUzavierky the closing-document condition is dropped, so
    ''' receipts with and without a closing are both returned.
    ''' </summary>
    Public Function VratZoznamBlockov(pDatumOd As Date, pDatumDo As Date, Optional pAjParagonyBezUzavierky As Boolean = False) As List(Of tParagon)
        Dim aList As List(Of tParagon)
        Dim aUow As New UnitOfWorkEcoSun(ADE)
        If pAjParagonyBezUzavierky Then
            aList = (From par As tParagon In New XPQuery(Of tParagon)(aUow) Where par.DKP = Me.DKP AndAlso par.Stav = "U"c _
                                                AndAlso (par.Datum >= pDatumOd.Date) AndAlso (par.Datum < pDatumDo.Date.AddDays(1)) Select par).ToList
        Else
            aList = (From par As tParagon In New XPQuery(Of tParagon)(aUow) Where par.DKP = Me.DKP And par.Stav = "U"c And par.DokladDennejUzavierkyExistuje = True _
                                                And (par.Datum >= pDatumOd.Date) And (par.Datum < pDatumDo.Date.AddDays(1)) Select par).ToList
        End If

        Return aList
    End Function

    ''' <summary>
    ''' True only for a negative Vydaj on a container card flagged FiscalVratnyObal. A null item or
    ''' card gives False.
    ''' </summary>
    Public Function VratJePolozkaVratnyObal(pPolozka As tPol) As Boolean
        If pPolozka?.SkladKarta IsNot Nothing Then
            If pPolozka.Vydaj < 0 Then
                If TypeOf pPolozka.SkladKarta Is tKartaObal Then
                    Dim aObal = CType(pPolozka.SkladKarta, tKartaObal)
                    If aObal.FiscalVratnyObal Then Return True
                End If
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Mirrors VratJePolozkaVratnyObal for a positive Vydaj, so a zero Vydaj is False in both
    ''' functions.
    ''' </summary>
    Public Function VratJePolozkaPredajObal(pPolozka As tPol) As Boolean
        If pPolozka?.SkladKarta IsNot Nothing Then
            If pPolozka.Vydaj > 0 Then
                If TypeOf pPolozka.SkladKarta Is tKartaObal Then
                    Dim aObal = CType(pPolozka.SkladKarta, tKartaObal)
                    If aObal.FiscalVratnyObal Then Return True
                End If
            End If
        End If
        Return False
    End Function


    ''' <summary>
    ''' Builds an unsaved receipt in Uow with a new key, the current date and time, this DKP, and
    ''' zero document and closing numbers.
    ''' </summary>
    Public Function VratParagonNovy(Uow As UnitOfWorkEcoSun, Typ As tParagon.eTypHlavicky, Povod As tParagon.ePovod) As tParagon
        Dim aBlok = New tParagon(Uow)
        aBlok.Oid = Guid.NewGuid
        aBlok.TypHlavicky = Typ
        aBlok.Povod = Povod
        aBlok.Datum = Now
        aBlok.DKP = Me.DKP
        aBlok.Stav = CChar(String.Empty)
        aBlok.EfoxID = String.Empty
        aBlok.TaxisID = String.Empty
        aBlok.CisloDokladu = 0
        aBlok.CisloUzavierky = 0
        ' The discount mode and the price-entry mode without VAT are copied from settings at
        ' creation, so later changes to the settings do not affect this receipt.
        aBlok.ZlavaPolozkou = Me.ADE.Nastavenia.GlobalShop.ZlavaIndividualnaPolozkou
        aBlok.ZadavanieCenaBezDPH = ADE.Nastavenia.PocitacShop.ZadavatCenuBezDPH
        ' Keeps the items ordered by Poradie ascending wherever the collection is read.
        aBlok.Polozky.Sorting = New SortingCollection(New SortProperty(NameOf(tParagonPol.Poradie), DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' CenyNaKarte has to be assigned before NastavCenyNaKarte is called, because that call
        ' runs on the receipt after the assignment.
        aBlok.CenyNaKarte = New CenyNaKarte(True)
        aBlok.NastavCenyNaKarte()
        Return aBlok
    End Function

End Class
