' Builds rows of a per-warehouse stock movement report (tPohybyZaSklady) from three kinds of
' document items and from stock cards, creating every row in the unit of work given to the
' constructor. The field predchadzajuciZostatok carries a running balance from one call to the
' next. The opening-row methods seed it with the opening quantity, each SalesItem row adds
' received units and subtracts issued units, and the closing-row method resets it to zero.
' NaplnDataPoSkladoch drives the whole flow. It sorts both collections by warehouse number and
' date, adds opening rows and optional closing rows, then converts the sales items and reseeds the
' balance whenever the warehouse changes. An opening row must therefore be produced before the
' SalesItem rows of its warehouse, or the balance continues from whatever an earlier call left.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>  
''' Helper trieda - pomocník na generáciu riadkov do  výsledkovej tabuľky pohybov za sklady 
''' </summary>  
Public Class PohybyZaSkladyHelper

    ''' <summary>
    ''' Every row is constructed in this unit of work, and every lookup query runs against it.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Only the SalesItem overload reads this balance; the tPolCPCD and tPolOPF overloads leave it
    ''' untouched. Reusing one instance for another report carries the old balance over unless an
    ''' opening-row method runs first.
    ''' </summary>
    Private predchadzajuciZostatok As Decimal = 0

    Sub New(lUow As UnitOfWorkEcoSun)
        uow = lUow
    End Sub

    ''' <summary>
    ''' Copies header data from DokladFS and quantities and prices from the item, and is the only
    ''' overload that advances the running balance.
    ''' </summary>
    Public Function GetRowFromPolozka(ByVal lPolozka As SalesItem) As tPohybyZaSklady
        Dim novaPolozka As New tPohybyZaSklady(uow)
        novaPolozka.MovementKind = lPolozka.DokladFS.Tpoh
        novaPolozka.CisloFA = lPolozka.DokladFS.CisloFa
        ' When the document has no invoice number (0), the number is taken from the collective
        ' invoice linked to a VE or PE document; without such a link it stays 0.
        If lPolozka.DokladFS.CisloFa = 0 Then
            If TypeOf lPolozka.DokladFS Is tDokladVE Then
                Dim dokladVE As tDokladVE = lPolozka.DokladFS
                If Not dokladVE.ZbernaFa Is Nothing Then
                    novaPolozka.CisloFA = dokladVE.ZbernaFa.CisloFa
                End If
            End If
            If TypeOf lPolozka.DokladFS Is tDokladPE Then
                Dim dokladPE As tDokladPE = lPolozka.DokladFS
                If Not dokladPE.ZbernaFa Is Nothing Then
                    novaPolozka.CisloFA = dokladPE.ZbernaFa.CisloFa
                End If
            End If
        End If
        novaPolozka.CisloDL = lPolozka.DokladFS.Cislo
        novaPolozka.CisloOP = lPolozka.DokladFS.CisloOP
        novaPolozka.DokladTyp = lPolozka.DokladFS.Typ
        novaPolozka.VS_OBJ = lPolozka.DokladFenrevel.CisloExternejOBJ
        If TypeOf lPolozka.DokladFS Is tDokladPEVE Then
            novaPolozka.PaymentReference = CType(lPolozka.DokladFS, tDokladPEVE).VS
        End If
        If TypeOf lPolozka.DokladFS Is tDokladPE Then
            novaPolozka.SupplierDeliveryNumber = CType(lPolozka.DokladFS, tDokladPE).VS_DL
        End If
        novaPolozka.Datum = lPolozka.DokladFS.Datum
        ' The receipt date comes from DokladPE, cast to tDokladPEVE, when one is linked; otherwise
        ' the field gets the default date.
        novaPolozka.DatumP = If(Not lPolozka.DokladPE Is Nothing, CType(lPolozka.DokladPE, tDokladPEVE).DatumP, Nothing)
        ' The operation unit falls back to the one on the delivery address; when both are missing
        ' the field is left unset.
        If Not lPolozka.DokladFS.Prevadzka Is Nothing Then
            novaPolozka.Prevadzka = lPolozka.DokladFS.Prevadzka
        Else
            If Not lPolozka?.DokladFS?.AdresaDorucenia?.Prevadzka Is Nothing Then
                novaPolozka.Prevadzka = lPolozka.DokladFS.AdresaDorucenia.Prevadzka
            End If
        End If
        novaPolozka.ObchodPartner = lPolozka.DokladFS.Organizacia
        ' PDFD and PDFV movements take their description from the document; the others use the
        ' partner name, which is Nothing when there is no organization.
        If lPolozka.DokladFS.Tpoh = MovementType.PDFD Or lPolozka.DokladFS.Tpoh = MovementType.PDFV Then
            novaPolozka.Popis = lPolozka.DokladFS.Popis
        Else
            novaPolozka.Popis = lPolozka.DokladFS.Organizacia?.Nazov
        End If
        ' The month is padded to two digits, e.g. 3 becomes "03", which matches the "00" of
        ' opening rows and the "13" of closing rows.
        novaPolozka.ObdobieMesiac = lPolozka.DokladFS.ObdobieMesiac.ToString("D2")
        novaPolozka.Prijem = lPolozka.Prijem
        novaPolozka.Prijem_mj = lPolozka.Prijem_mj
        novaPolozka.OutgoingQuantity = lPolozka.Vydaj
        novaPolozka.OutgoingUnits = lPolozka.Vydaj_mj
        ' Works in units (Prijem_mj, Vydaj_mj), not in Prijem or Vydaj. Example: previous balance
        ' 10, received 5, issued 3 gives 12, which becomes the starting balance for the next call.
        novaPolozka.Zostatok = (novaPolozka.Prijem_mj + predchadzajuciZostatok) - novaPolozka.OutgoingUnits
        predchadzajuciZostatok = novaPolozka.Zostatok

        novaPolozka.CenaBezDph = lPolozka.CenaBezDph
        novaPolozka.CmCenaBezDph = lPolozka.CmCenaBezDph
        novaPolozka.Mena = lPolozka.DokladFS.Mena?.KodMeny
        novaPolozka.Order = lPolozka.Zakazka
        ' An item without a VAT rate is reported at 0 %.
        If lPolozka.DphSadzba Is Nothing Then
            novaPolozka.Vat = 0
        Else
            novaPolozka.Vat = lPolozka.DphSadzba.Percento
        End If
        novaPolozka.CenaDPH = lPolozka.CenaDph

        novaPolozka.Cena_MJ = lPolozka.Cena_mj
        ' The gross unit price is derived by PrepoctyOasis.VypocitajCenyZdola from the net unit
        ' price, the VAT rate, the wholesale price character and the item's rounding, with
        ' Cena_MJ_DPH as the target argument.
        PrepoctyOasis.VypocitajCenyZdola(lPolozka.Cena_mj, novaPolozka.Cena_MJ_DPH, lPolozka.DphSadzba, eCharakterCeny.Veľkoobchodná, lPolozka.ZaokruhlenieCien())
        novaPolozka.Sklad = lPolozka.SkladKarta.Sklad
        novaPolozka.Unit = lPolozka.Katalog.MJ?.Kod
        novaPolozka.Rezervovane = lPolozka.SkladKarta.Rezervovane

        ' The unit code goes to the incoming column when Prijem is nonzero and to the outgoing
        ' label otherwise, so a row with zero received quantity lands in the outgoing column.
        If novaPolozka.Prijem <> 0 Then
            novaPolozka.MJ_Prijem = lPolozka.MJ?.Kod
        Else
            novaPolozka.OutgoingUnitLabel = lPolozka.MJ?.Kod
        End If

        novaPolozka.CustomNumber1 = lPolozka.ON1
        novaPolozka.CustomNumber2 = lPolozka.ON2
        novaPolozka.LogVytvorilLogin = lPolozka.DokladFS.LogVytvorilLogin
        novaPolozka.LogDatumVytvorenia = lPolozka.DokladFS.LogDatumVytvorenia
        novaPolozka.LogZmenilLogin = lPolozka.DokladFS.LogZmenilLogin
        novaPolozka.LogDatumZmeny = lPolozka.DokladFS.LogDatumZmeny

        novaPolozka.Note = lPolozka.PoznamkaText
        ' The still-needed quantity is taken from the linked order line, looked up by Oid; if no
        ' line is found, the field stays unset.
        If lPolozka.PolozkaOPF.IsNotEmpty Then
            Dim polOPF = New XPQuery(Of tPolOPF)(uow).FirstOrDefault(Function(pol) pol.Oid = lPolozka.PolozkaOPF)
            If polOPF IsNot Nothing Then
                novaPolozka.PotrebneDodatMJ = polOPF.PotrebneDodat
            End If
        End If
        ' These columns are filled only for the Pelmevex setup.
        If uow.AplikaciaData.SpolocneAppData.Pelmevex Then
            ' Priznak1Zadany is read by member name and converted with CDate. Available stock is
            ' Stav minus Rezervovane, e.g. 20 − 5 = 15; a negative reservation is ignored and Stav
            ' is used as is.
            novaPolozka.Priznak1Zadany = CDate(lPolozka.DokladFS.GetMemberValue("Priznak1Zadany"))
            Dim karta = lPolozka.SkladKarta
            novaPolozka.OkamzityStav = karta.Stav
            novaPolozka.DisponibilnyStav = If(karta.Rezervovane < 0, karta.Stav, karta.Stav - karta.Rezervovane)
        End If

        Return novaPolozka
    End Function

    ''' <summary>
    ''' Maps the document header and the single Mnozstvo quantity to Quantity, fills Cislo rather
    ''' than CisloDL, and does not touch the running balance.
    ''' </summary>
    Public Function GetRowFromPolozka(ByVal lPolozka As tPolCPCD) As tPohybyZaSklady
        Dim novaPolozka As New tPohybyZaSklady(uow)
        novaPolozka.MovementKind = lPolozka.DokladCPCD.Tpoh
        novaPolozka.DokladTyp = lPolozka.DokladCPCD.Typ
        novaPolozka.Cislo = lPolozka.DokladCPCD.Cislo
        novaPolozka.Datum = lPolozka.DokladCPCD.Datum
        novaPolozka.Prevadzka = lPolozka.DokladCPCD.Prevadzka
        novaPolozka.ObchodPartner = lPolozka.DokladCPCD.Organizacia
        novaPolozka.Popis = lPolozka.DokladCPCD.Popis
        novaPolozka.ObdobieMesiac = lPolozka.DokladCPCD.ObdobieMesiac.ToString("D2")
        novaPolozka.Mena = lPolozka.DokladCPCD.Mena?.KodMeny
        novaPolozka.Order = lPolozka.Zakazka
        novaPolozka.CenaBezDph = lPolozka.CenaBezDph
        novaPolozka.CenaDPH = lPolozka.CenaDph
        novaPolozka.CmCenaBezDph = lPolozka.CmCenaBezDph
        novaPolozka.Cena_MJ = lPolozka.Cena_mj
        If lPolozka.DphSadzba Is Nothing Then
            novaPolozka.Vat = 0
        Else
            novaPolozka.Vat = lPolozka.DphSadzba.Percento
        End If
        novaPolozka.Sklad = lPolozka.SkladKarta.Sklad
        novaPolozka.Unit = lPolozka.Katalog.MJ?.Kod

        novaPolozka.Quantity = lPolozka.Mnozstvo

        novaPolozka.LogVytvorilLogin = lPolozka.DokladCPCD.LogVytvorilLogin
        novaPolozka.LogDatumVytvorenia = lPolozka.DokladCPCD.LogDatumVytvorenia
        novaPolozka.LogZmenilLogin = lPolozka.DokladCPCD.LogZmenilLogin
        novaPolozka.LogDatumZmeny = lPolozka.DokladCPCD.LogDatumZmeny
        novaPolozka.Note = lPolozka.PoznamkaText
        novaPolozka.Rezervovane = lPolozka.SkladKarta.Rezervovane
        Return novaPolozka
    End Function


    ''' <summary>
    ''' Builds rows for order lines with ordered, delivered and still-needed quantities and the
    ''' order state description; the running balance is not touched.
    ''' </summary>
    Public Function GetRowFromPolozka(ByVal lPolozka As tPolOPF) As tPohybyZaSklady
        Dim novaPolozka As New tPohybyZaSklady(uow)
        novaPolozka.MovementKind = lPolozka.DokladOPF.Tpoh
        novaPolozka.DokladTyp = lPolozka.DokladOPF.Typ
        novaPolozka.CisloOBJ = lPolozka.DokladOPF.CisloOBJ
        novaPolozka.CisloPF = lPolozka.DokladOPF.CisloPF
        novaPolozka.Datum = lPolozka.DokladOPF.Datum
        novaPolozka.Prevadzka = lPolozka.DokladOPF.Prevadzka
        novaPolozka.ObchodPartner = lPolozka.DokladOPF.Organizacia
        novaPolozka.Popis = lPolozka.DokladOPF.Popis
        novaPolozka.ObdobieMesiac = lPolozka.DokladOPF.ObdobieMesiac.ToString("D2")
        novaPolozka.Mena = lPolozka.DokladOPF.Mena?.KodMeny
        novaPolozka.StavObj = lPolozka.DokladOPF.StavOBJ.GetDescription()
        novaPolozka.Order = lPolozka.Zakazka
        novaPolozka.CenaBezDph = lPolozka.CenaBezDph
        novaPolozka.CenaDPH = lPolozka.CenaDph
        novaPolozka.CmCenaBezDph = lPolozka.CmCenaBezDph
        novaPolozka.Cena_MJ = lPolozka.Cena_mj
        If lPolozka.DphSadzba Is Nothing Then
            novaPolozka.Vat = 0
        Else
            novaPolozka.Vat = lPolozka.DphSadzba.Percento
        End If
        novaPolozka.Sklad = lPolozka.SkladKarta.Sklad
        novaPolozka.Unit = lPolozka.Katalog.MJ?.Kod
        novaPolozka.ObjednaneMJ = lPolozka.Objednane_mj
        novaPolozka.DodaneMJ = lPolozka.Dodane_mj
        novaPolozka.PotrebneDodatMJ = lPolozka.PotrebneDodat_mj
        novaPolozka.NerobitRezervaciuKontrahovane = lPolozka.NerobitRezervaciuKontrahovane
        novaPolozka.PaymentReference = lPolozka.DokladOPF.VS
        ' OVPFD documents supply VS_OBJV; every other DokladOPF is expected to be an OrderDocument
        ' for the cast to succeed.
        If TypeOf lPolozka.DokladOPF Is tDokladOVPFD Then
            novaPolozka.VS_OBJ = CType(lPolozka.DokladOPF, tDokladOVPFD).VS_OBJV
        Else
            novaPolozka.VS_OBJ = CType(lPolozka.DokladOPF, OrderDocument).VS_OBJ
        End If
        novaPolozka.LogVytvorilLogin = lPolozka.DokladOPF.LogVytvorilLogin
        novaPolozka.LogDatumVytvorenia = lPolozka.DokladOPF.LogDatumVytvorenia
        novaPolozka.LogZmenilLogin = lPolozka.DokladOPF.LogZmenilLogin
        novaPolozka.LogDatumZmeny = lPolozka.DokladOPF.LogDatumZmeny
        ' The line's own shipping date is used unless it is the default date, in which case the
        ' document's date applies.
        novaPolozka.DatumExpedicie = If(lPolozka.DatumExpedicie <> Nothing, lPolozka.DatumExpedicie, lPolozka.DokladOPF.DatumExpedicie)
        ' The line note and the document note are joined by a single space.
        novaPolozka.Note = $"{lPolozka.PoznamkaText} {lPolozka.DokladOPF.PoznamkaText}"
        novaPolozka.Rezervovane = lPolozka.SkladKarta.Rezervovane
        Return novaPolozka
    End Function


    ''' <summary>  
    ''' Funkcia vytvorí prvý riadok kde sa uvádzajú úvodné stavy.
    ''' </summary>  
    Public Function GetFirstRowFromKarta(ByVal lKarta As tKarta, ByVal lKatalog As tKatalog) As tPohybyZaSklady
        ' Produces one opening row dated at the start of the year with month "00". Its quantity is
        ' the card's Stav00, or the catalog's Stav00 when no card is given, and it seeds the
        ' running balance.
        Dim novaPolozka As New tPohybyZaSklady(uow)
        novaPolozka.MovementKind = MovementType.PS
        novaPolozka.Datum = uow.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok


        novaPolozka.ObdobieMesiac = "00"
        If Not lKarta Is Nothing Then
            novaPolozka.Prijem_mj = lKarta.Stav00
            novaPolozka.Zostatok = lKarta.Stav00
        Else
            novaPolozka.Prijem_mj = lKatalog.Stav00
            novaPolozka.Zostatok = lKatalog.Stav00
        End If

        novaPolozka.Unit = lKatalog.MJ?.Kod
        predchadzajuciZostatok = novaPolozka.Prijem_mj

        ' With a card, both Pelmevex stock columns start from Stav00. Without a card, OkamzityStav
        ' is the catalog's current Stav and DisponibilnyStav is left unset.
        If uow.AplikaciaData.SpolocneAppData.Pelmevex Then
            If lKarta IsNot Nothing Then
                novaPolozka.OkamzityStav = lKarta.Stav00
                novaPolozka.DisponibilnyStav = If(lKarta.Rezervovane < 0, lKarta.Stav00, lKarta.Stav00 - lKarta.Rezervovane)
            Else
                novaPolozka.OkamzityStav = lKatalog.Stav
            End If
        End If
        Return novaPolozka
    End Function

    ''' <summary>  
    ''' Funkcia vráti zoznam položiek značiacich hodnoty 00 za skladové karty daného katalógu.
    ''' </summary>  
    Public Function GetPolozkyPociatocnychStavovPoSkladoch(ByVal zdrojovyKat As tKatalog, Optional ByVal zaSklad As Guid = Nothing) As List(Of tPohybyZaSklady)
        ' The catalog is reloaded by Oid in this unit of work so that its cards belong to the same
        ' session; First throws if the catalog is not found there.
        Dim katUow = New XPQuery(Of tKatalog)(uow).First(Function(x) x.Oid = zdrojovyKat.Oid)
        Dim result As New List(Of tPohybyZaSklady)
        For Each karta As tKarta In katUow.SkladoveKarty
            ' The default Nothing for zaSklad is Guid.Empty, which keeps the cards of all
            ' warehouses.
            If zaSklad <> Guid.Empty AndAlso karta.Sklad.Oid <> zaSklad Then Continue For
            Dim novaPolozka As New tPohybyZaSklady(uow)
            novaPolozka.Popis = $"Počiatočný stav za sklad {karta.Sklad.Cislo} v roku {karta.AplikaciaDataEcoSun.Rok()}"

            novaPolozka.Prijem_mj = karta.Stav00
            novaPolozka.Zostatok = karta.Stav00
            ' Each card overwrites the balance, so after the loop it holds the last card's value;
            ' NaplnDataPoSkladoch reseeds it per warehouse anyway.
            predchadzajuciZostatok = novaPolozka.Prijem_mj
            novaPolozka.MovementKind = MovementType.PS
            novaPolozka.Datum = uow.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok
            novaPolozka.ObdobieMesiac = "00"
            ' The warehouse is reloaded in this unit of work so that the row references an object
            ' of the same session.
            novaPolozka.Sklad = New XPQuery(Of tSklad)(uow).First(Function(x) x.Oid = karta.Sklad.Oid)
            novaPolozka.Unit = karta.Katalog.MJ.Kod
            result.Add(novaPolozka)
        Next
        Return result
    End Function

    ''' <summary>  
    ''' Funkcia vráti zoznam položiek značiacich hodnoty 12 za skladové karty daného katalógu.
    ''' </summary>  
    Public Function GetPolozkyAktualnychKonecnychStavovPoSkladoch(ByVal zdrojovyKat As tKatalog, Optional ByVal zaSklad As Guid = Nothing) As List(Of tPohybyZaSklady)
        Dim katUow = New XPQuery(Of tKatalog)(uow).First(Function(x) x.Oid = zdrojovyKat.Oid)
        Dim result As New List(Of tPohybyZaSklady)
        For Each karta As tKarta In katUow.SkladoveKarty
            If zaSklad <> Guid.Empty AndAlso karta.Sklad.Oid <> zaSklad Then Continue For
            Dim novaPolozka As New tPohybyZaSklady(uow)
            novaPolozka.Popis = $"Konečný stav za sklad {karta.Sklad.Cislo} v roku {karta.AplikaciaDataEcoSun.Rok()}"

            novaPolozka.Zostatok = karta.Stav12
            ' Closing rows carry only Zostatok (Stav12) and reset the running balance to 0.
            predchadzajuciZostatok = 0
            novaPolozka.MovementKind = MovementType.PoK
            ' In a calendar year the date is 31 December 23:59:59 of the application year.
            ' Otherwise it is the last tick of the year's end day, e.g. an end on 30 June gives 30
            ' June 23:59:59.9999999.
            If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                novaPolozka.Datum = New Date(uow.AplikaciaDataEcoSun.RokAkoInt(), 12, 31, 23, 59, 59)
            Else
                novaPolozka.Datum = uow.AplikaciaDataEcoSun.ROT.AppRok.RokuKoniec.Date.AddDays(1).AddTicks(-1)
            End If
            novaPolozka.ObdobieMesiac = "13"
            novaPolozka.Sklad = New XPQuery(Of tSklad)(uow).First(Function(x) x.Oid = karta.Sklad.Oid)
            novaPolozka.Unit = karta.Katalog.MJ.Kod
            result.Add(novaPolozka)
        Next
        Return result
    End Function


    ''' <summary>
    ''' Fills dataSource with the opening rows, the optional closing rows and one row per sales
    ''' item, recalculating the running balance separately for each warehouse.
    ''' </summary>
    Public Sub NaplnDataPoSkladoch(ByVal kat As tKatalog, ByVal polozkyFS As XPCollectionSun, ByRef dataSource As XPCollectionSun, ByVal pelmevex As Boolean, Optional ByVal skladoid As Guid = Nothing)
        dataSource.Sorting.Clear()
        dataSource.Sorting.Add(New SortProperty("Sklad.Cislo", SortingDirection.Ascending))
        dataSource.Sorting.Add(New SortProperty("Datum", SortingDirection.Ascending))

        polozkyFS.Sorting.Clear()
        polozkyFS.Sorting.Add(New SortProperty("SkladKarta.Sklad.Cislo", SortingDirection.Ascending))
        polozkyFS.Sorting.Add(New SortProperty("DokladFS.Datum", SortingDirection.Ascending))

        ' skladoid = Nothing tests for Guid.Empty, and the called method treats Guid.Empty as all
        ' warehouses, so both branches then select the same cards.
        Dim pociatocne = If(skladoid = Nothing, GetPolozkyPociatocnychStavovPoSkladoch(kat), GetPolozkyPociatocnychStavovPoSkladoch(kat, skladoid))
        dataSource.AddRange(pociatocne)
        ' Closing rows depend on the pelmevex argument, not on the unit-of-work flag.
        If pelmevex Then
            Dim konecne = If(skladoid = Nothing, GetPolozkyAktualnychKonecnychStavovPoSkladoch(kat), GetPolozkyAktualnychKonecnychStavovPoSkladoch(kat, skladoid))
            dataSource.AddRange(konecne)
        End If

        ' A marker that differs from real warehouse numbers, so the first item always triggers a
        ' reseed.
        Dim stareCislo As String = "<start>"
        For Each polFS As SalesItem In polozkyFS
            If polFS.SkladKarta.Sklad.Cislo <> stareCislo Then
                ' Every item in polozkyFS must belong to a warehouse that has an opening row;
                ' otherwise First throws, for example when skladoid filters that warehouse out.
                Dim kartaPOC = pociatocne.First(Function(x) x.Sklad.Oid = polFS.SkladKarta.Sklad.Oid)
                predchadzajuciZostatok = kartaPOC.Zostatok
            End If
            ' Rows are appended in polozkyFS order, which the sorting set above makes
            ' warehouse-then-date, so the running balance accumulates chronologically within each
            ' warehouse.
            dataSource.Add(GetRowFromPolozka(polFS))
            stareCislo = polFS.SkladKarta.Sklad.Cislo
        Next
    End Sub

End Class
