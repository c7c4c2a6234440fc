' Turns the payments recorded on a sale document into receivable and payment records in the
' ledger, and creates cash-register receipts for them. FakturaSaldoPridatPlatidla looks at the
' payment dictionary one payment kind at a time. For each enabled kind it builds a separate tSaldo
' with prescription items, and the variable symbol comes from FakturaSaldoPridatPlatidloDajVS.
' VratFakturaSaldoPridatPolozka builds a single prescription or payment item. For cash payments it
' also calls VratFakturaSaldoPridatPokladnicnyDoklad, which writes a receipt and may re-point the
' invoice, its saldo and its prescriptions to the register's account. Every object is created in
' the header's or saldo's unit of work.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports FinstatApi
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports TaxisDrvAPI
Imports FMElcomEKasa
Imports FMKasoTaxIS
Imports FMElcomComm
Imports FMFiskalPRO
Imports System.Net.Http
Imports FMObneDorEmulator

Partial Public Class FiscalEcoSun
    Implements IDisposable

#Region "Hlavicka"

#End Region

#Region "Funkcie"

#Region "Pomocne funkcie DKP"

#Region "Pridanie saldo platidla pre terminal"

    Private Sub FakturaSaldoPridatPlatidla(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        ' Each payment kind is checked on the sum of its entries, so a negative total such as a
        ' refund still triggers a record, while entries that cancel out to zero do not. Every kind
        ' that passes gets its own tSaldo, in the order card, cash, voucher, coupon, meal ticket.
        If (ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.PlatobnaKarta).Sum(Function(x) x.Value) <> 0) Then FakturaSaldoPridatPlatidloTerminal(Hlavicka, LinkPreSaldo, ZoznamPlatby)
        If (ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Sum(Function(x) x.Value) <> 0) Then FakturaSaldoPridatPlatidloHotovost(Hlavicka, LinkPreSaldo, ZoznamPlatby)
        'tieto sa s centovym vyrovnanim preskupia na ine
        If (ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Poukazka).Sum(Function(x) x.Value) <> 0) Then FakturaSaldoPridatPlatidloPoukazka(Hlavicka, LinkPreSaldo, ZoznamPlatby)
        'no zostanu tato
        If (ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Kupon).Sum(Function(x) x.Value) <> 0) Then FakturaSaldoPridatPlatidloKupon(Hlavicka, LinkPreSaldo, ZoznamPlatby)
        If (ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.GastroListok).Sum(Function(x) x.Value) <> 0) Then FakturaSaldoPridatPlatidloGastroListok(Hlavicka, LinkPreSaldo, ZoznamPlatby)
    End Sub

    ''' <summary>
    ''' Unlike the other kinds, card receivables are on by default: a setting that switches them off
    ''' is checked, not one that switches them on.
    ''' </summary>
    Private Sub FakturaSaldoPridatPlatidloTerminal(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))

        If (Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeNevytvaratPohladavkuNaPlatobnyTerminal) Then Exit Sub

        Dim druhPlatidla As eDruhPlatidla = eDruhPlatidla.PlatobnaKarta
        FakturaSaldoPridatPlatidlo(Hlavicka, LinkPreSaldo, ZoznamPlatby, FakturaSaldoPridatPlatidloDajVS(Hlavicka, druhPlatidla), druhPlatidla)
    End Sub

    Private Sub FakturaSaldoPridatPlatidloHotovost(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))

        If (Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaHotovost) Then
            Dim druhPlatidla As eDruhPlatidla = eDruhPlatidla.Hotovost
            FakturaSaldoPridatPlatidlo(Hlavicka, LinkPreSaldo, ZoznamPlatby, FakturaSaldoPridatPlatidloDajVS(Hlavicka, druhPlatidla), druhPlatidla)
        End If
    End Sub

    Private Sub FakturaSaldoPridatPlatidloPoukazka(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))

        If (Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaPoukazku) Then
            Dim druhPlatidla As eDruhPlatidla = eDruhPlatidla.Poukazka
            FakturaSaldoPridatPlatidlo(Hlavicka, LinkPreSaldo, ZoznamPlatby, FakturaSaldoPridatPlatidloDajVS(Hlavicka, druhPlatidla), druhPlatidla)
        End If
    End Sub

    Private Sub FakturaSaldoPridatPlatidloKupon(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))

        If (Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaKupon) Then
            Dim druhPlatidla As eDruhPlatidla = eDruhPlatidla.Kupon
            FakturaSaldoPridatPlatidlo(Hlavicka, LinkPreSaldo, ZoznamPlatby, FakturaSaldoPridatPlatidloDajVS(Hlavicka, druhPlatidla), druhPlatidla)
        End If
    End Sub

    Private Sub FakturaSaldoPridatPlatidloGastroListok(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))

        If (Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaGastroListok) Then
            Dim druhPlatidla As eDruhPlatidla = eDruhPlatidla.GastroListok
            FakturaSaldoPridatPlatidlo(Hlavicka, LinkPreSaldo, ZoznamPlatby, FakturaSaldoPridatPlatidloDajVS(Hlavicka, druhPlatidla), druhPlatidla)
        End If
    End Sub

    ''' <summary>
    ''' In AZ mode the symbol is built from DKP, a digit for the payment kind and the document
    ''' number. Without AZ, card payments use the terminal number and all other kinds use the last
    ''' eight characters of DKP.
    ''' </summary>
    Private Function FakturaSaldoPridatPlatidloDajVS(Hlavicka As tDoklad, platidlo As eDruhPlatidla) As String
        If Hlavicka.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ Then
            With FakturaSaldoPridatPlatidloDajCisloDokladuADatumSplatnosti(Hlavicka)
                Dim cisloDokladu As String = .Item1.ToString()
                Dim pom As Integer = 0
                Select Case platidlo
                    Case eDruhPlatidla.PlatobnaKarta
                        pom = 2
                    Case eDruhPlatidla.Hotovost
                        pom = 1
                    Case eDruhPlatidla.Poukazka
                        pom = 4
                    Case eDruhPlatidla.Kupon
                        pom = 3
                    Case eDruhPlatidla.GastroListok
                        pom = 5
                End Select
                ' For example, DKP ending in 57, a card payment (digit 2) and document number
                ' 20231234 give 95721234. A document number shorter than four digits goes in
                ' whole, because Right returns the full string.
                Return $"9{Right(DKP, 2)}{pom}{Right(cisloDokladu, 4)}"
            End With

        Else
            Select Case platidlo
                Case eDruhPlatidla.PlatobnaKarta
                    Return FiskalPokladna.TerminalCislo
                Case Else
                    Return Right(DKP, 8)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Select Case compares the exact runtime type, so a subclass of either document type matches
    ''' neither case. Any other header type returns 0 and the default Date.
    ''' </summary>
    Private Function FakturaSaldoPridatPlatidloDajCisloDokladuADatumSplatnosti(Hlavicka As tDoklad) As (Long, Date)
        Dim cisloDokladu As Long
        Dim datumSplatnosti As Date

        Select Case Hlavicka.GetType()
            Case GetType(tDokladVE)
                cisloDokladu = DirectCast(Hlavicka, tDokladVE).CisloFa
                datumSplatnosti = DirectCast(Hlavicka, tDokladVE).DatumSplatnosti
            Case GetType(tDokladODPFV)
                cisloDokladu = DirectCast(Hlavicka, tDokladODPFV).CisloPF
                datumSplatnosti = DirectCast(Hlavicka, tDokladODPFV).DatumSplatnosti
        End Select

        Return (cisloDokladu, datumSplatnosti)
    End Function

    ''' <summary>
    ''' Builds one tSaldo for a single payment kind and adds one prescription item for each
    ''' dictionary entry of that kind, so entries that differ only by account become separate items
    ''' on the same saldo.
    ''' </summary>
    Private Sub FakturaSaldoPridatPlatidlo(Hlavicka As tDoklad, LinkPreSaldo As XpoEcoSun, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal), varSymbol As String, platidlo As eDruhPlatidla)
        Dim cisloDokladu As Long
        Dim datumSplatnosti As Date
        With FakturaSaldoPridatPlatidloDajCisloDokladuADatumSplatnosti(Hlavicka)
            cisloDokladu = .Item1
            datumSplatnosti = .Item2
        End With

        Dim saldo As New tSaldo(Hlavicka.Uow)
        saldo.PovolNulovePolozky = True

        ' Source fields link the saldo back to LinkPreSaldo by Oid, full type name and application
        ' year. Every item below repeats the same link.
        saldo.OidZdroj = LinkPreSaldo.Oid
        saldo.Tabulka = LinkPreSaldo.GetType.ToString
        saldo.RokZdroja = LinkPreSaldo.AplikaciaDataEcoSun.ROT.AppRok.Rok

        saldo.Datum = Hlavicka.Datum
        ' The organization comes from the payment kind rather than from the customer on the
        ' header.
        saldo.Organizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaPlatidla(Hlavicka.Uow, platidlo, True)
        saldo.DatumSplatnosti = datumSplatnosti
        saldo.CisloDokladu = cisloDokladu
        saldo.VarSymbol = varSymbol
        saldo.Agenda = eSaldoAgenda.InéPohľadávky
        saldo.Typ = Hlavicka.Saldo.Typ
        saldo.HS = VratHS(saldo.Uow)

        Dim polozka As tSaldoPol
        For Each keyValuePair In ZoznamPlatby.Where(Function(x) x.Key.Druh = platidlo)
            polozka = New tSaldoPol(Hlavicka.Uow)
            polozka.Saldo = saldo

            polozka.OidZdroj = LinkPreSaldo.Oid
            polozka.Tabulka = LinkPreSaldo.GetType.ToString
            polozka.RokZdroja = LinkPreSaldo.AplikaciaDataEcoSun.ROT.AppRok.Rok

            polozka.Typ = eSaldoPolTyp.Predpis

            polozka.Datum = Hlavicka.Datum
            polozka.CisloDokladu = cisloDokladu
            polozka.Poznamka = platidlo.ToString
            polozka.Predpis = keyValuePair.Value
            polozka.FormaUhrady = eFormaUhrady.PP
            polozka.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(keyValuePair.Key.Ucet, polozka.Uow)
            polozka.DruhPlatidla = platidlo
            ' The saldo takes the account of each item in turn, so it ends up with the account of
            ' the last entry the dictionary enumerates.
            saldo.Ucet = polozka.Ucet
            polozka.HS = VratHS(polozka.Uow)
        Next

    End Sub

    ''' <summary>
    ''' Builds one saldo item for a given payment entry. The JU licence decides whether a money
    ''' journal or a cash register backs the item. HotovostnaUhrada marks a payment made now, which
    ''' moves the date and year of the item to the current moment.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPolozka(Hlavicka As tDoklad, Saldo As tSaldo, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal),
                                                   SaldoTyp As eSaldoPolTyp, Platidlo As PlatidloDruhUcet, Suma As Decimal, HotovostnaUhrada As Boolean) As tSaldoPol

        Dim Pokladna As tPokladna = Nothing
        Dim PenDennik As tAgendaPenaznyDennik = Nothing

        If (ADE.Licencie.AppJU) Then
            PenDennik = VratPokladnuJU(Saldo.Uow, HotovostnaUhrada)
        Else
            Pokladna = VratPokladnu(Saldo.Uow, HotovostnaUhrada)
        End If

        Dim Polozka As New tSaldoPol(Saldo.Uow)
        Polozka.OidZdroj = Hlavicka.Oid
        Polozka.Tabulka = Hlavicka.GetType().ToString()
        ' For a payment made now, the source year comes from today. In a calendar fiscal year this
        ' is the current year. Otherwise it is the fiscal year that contains today, falling back
        ' to the active year when none is found. Every other item keeps the active year.
        If (Hlavicka.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny) Then
            Polozka.RokZdroja = IIf(HotovostnaUhrada = False, Hlavicka.AplikaciaDataEcoSun.ROT.AppRok.Rok, Microsoft.VisualBasic.Now.Year.ToString)
        Else
            Dim ALetny As AppRok = Hlavicka.AplikaciaDataEcoSun.ROTDict.RokPreDatum(Microsoft.VisualBasic.Now)
            Polozka.RokZdroja = IIf(HotovostnaUhrada = False, Hlavicka.AplikaciaDataEcoSun.ROT.AppRok.Rok, If(ALetny Is Nothing, Hlavicka.AplikaciaDataEcoSun.ROT.AppRok.Rok, ALetny.Rok))
        End If
        Polozka.Typ = SaldoTyp
        Polozka.Mena = VratXPObjectFromUnit(Of tMena)(Hlavicka.Mena, Saldo.Uow)
        Polozka.Kurz = Hlavicka.Kurz
        Polozka.CudziaMena = Hlavicka.CudziaMena
        Polozka.Datum = If(HotovostnaUhrada = False, Hlavicka.Datum, Microsoft.VisualBasic.Now)
        Polozka.HS = VratXPObjectFromUnit(Of tHS)(Hlavicka.HS, Saldo.Uow)
        Polozka.Zakazka = VratXPObjectFromUnit(Of tPripad)(Hlavicka.Zakazka, Saldo.Uow)
        Polozka.Poznamka = Platidlo.Druh.ToString()
        Polozka.CisloDokladu = Hlavicka.Saldo.CisloDokladu

        ' The first = assigns and the rest are comparisons joined by a non-short-circuit And. The
        ' flag is therefore set only for a cash payment item that was not paid now.
        Polozka.ZauctUhr = SaldoTyp = eSaldoPolTyp.Úhrada And
            Platidlo.Druh = eDruhPlatidla.Hotovost And HotovostnaUhrada = False

        Polozka.UctovaneInde = True
        ' Cent rounding maps to Iná and cards to PlatobnaKarta. Every other kind, vouchers and
        ' meal tickets included, is recorded as cash (HOT).
        Select Case Platidlo.Druh
            Case eDruhPlatidla.CentoveVyrovnanie
                Polozka.FormaUhrady = eFormaUhrady.Iná
            Case eDruhPlatidla.PlatobnaKarta
                Polozka.FormaUhrady = eFormaUhrady.PlatobnaKarta
            Case Else
                Polozka.FormaUhrady = eFormaUhrady.HOT
        End Select
        Polozka.DruhPlatidla = Platidlo.Druh

        If (ADE.Licencie.AppJU) Then
            If (PenDennik IsNot Nothing) Then
                Polozka.DruhDokladu = PenDennik.PrijemDruhDokladu
            End If
        Else
            If (Pokladna IsNot Nothing) Then
                Polozka.DruhDokladu = Pokladna.PrijemDruhDokladu
            End If
        End If

        ' A prescription is posted to the header's account and a payment to the account of the
        ' payment entry. Any other SaldoTyp leaves both the account and the amounts unset.
        Select Case SaldoTyp
            Case eSaldoPolTyp.Predpis
                Polozka.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(Hlavicka.Ucet, Polozka.Uow)
                Polozka.Predpis = Suma
            Case eSaldoPolTyp.Úhrada
                Polozka.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(Platidlo.Ucet, Polozka.Uow)
                Polozka.Uhrada = Suma
        End Select

        ' Under JU, a journal entry is created for a payment of any kind, with a flag saying
        ' whether it is cash. Without JU, a cash receipt is created only for cash payments.
        If (ADE.Licencie.AppJU) Then
            If (PenDennik IsNot Nothing AndAlso SaldoTyp = eSaldoPolTyp.Úhrada) Then
                Polozka.OidPenaznyDennikPol = VratFakturaSaldoPridatPokladnicnyDokladJU(Hlavicka, PenDennik, ZoznamPlatby, Saldo, Polozka, Suma, Platidlo.Druh = eDruhPlatidla.Hotovost, Platidlo)
            End If
        Else
            If (Pokladna IsNot Nothing AndAlso SaldoTyp = eSaldoPolTyp.Úhrada AndAlso Platidlo.Druh = eDruhPlatidla.Hotovost) Then
                Polozka.OidPokladnicnyDokladPol = VratFakturaSaldoPridatPokladnicnyDoklad(Hlavicka, Pokladna, ZoznamPlatby, Saldo, Polozka, Suma, HotovostnaUhrada)
            End If
        End If

        Return Polozka
    End Function

    ''' <summary>
    ''' Creates a receipt (Príjem) on the given register with one item for Suma at a 0% VAT rate.
    ''' The item is tied to the saldo and to the payment item, and its Oid is returned so the caller
    ''' can store it on the payment.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPokladnicnyDoklad(Hlavicka As tDoklad, Pokladna As tPokladna, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal), Saldo As tSaldo, Uhrada As tSaldoPol, Suma As Decimal, HotovostnaUhrada As Boolean) As Guid
        Dim Poznamka As String = String.Empty
        Dim PD As New tPokladnicnyDoklad(Saldo.Uow)
        PD.Pokladna = Pokladna
        PD.Datum = If(HotovostnaUhrada = False, Hlavicka.Datum, Microsoft.VisualBasic.Now)
        PD.DruhDokladu = PD.Pokladna.PrijemDruhDokladu
        PD.PV = ePoklPohyb.Príjem
        PD.Zaradeny = False
        PD.Zauct = True
        PD.UctovaneInde = True

        ' The note lists every entry of the dictionary, not just the one being paid, ordered by
        ' the numeric value of the payment kind. Entries with an account also show the account
        ' name.
        For Each ZP In ZoznamPlatby.OrderBy(Of eDruhPlatidla)(Function(x) x.Key.Druh)
            If (ZP.Key.Ucet Is Nothing) Then
                Poznamka += $"{ZP.Key.Druh} = {ZP.Value.ToCurrency()}{vbCrLf}"
            Else
                Poznamka += $"{ZP.Key.Druh} (účet: {ZP.Key.Ucet.Nazov}) = {ZP.Value.ToCurrency()}{vbCrLf}"
            End If
        Next

        If (Not Poznamka.IsEmpty()) Then
            ' The header line and the breakdown are added only when at least one entry was listed,
            ' and the finished text is stored as RTF.
            Poznamka = $"OASIS doklad celkom: {Hlavicka.Celkom.ToCurrency()}{vbCrLf}" &
                       $"Rozpis platidiel:{vbCrLf}{vbCrLf}{Poznamka}"
            PD.Poznamka = Retazce.Text2Rtf(Poznamka)
        End If

        Dim DI As New tPokladnicnyDokladPol(Pokladna.Uow)
        DI.Oid = Guid.NewGuid()
        DI.PovolNulovePolozky = True
        DI.PokladnaDoklad = PD
        ' XPO FindObject returns Nothing when no VAT rate with 0 percent exists, and the item then
        ' has no rate.
        DI.DphSadzba = Pokladna.UOW.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)}=0"))
        DI.Prijem = Suma
        DI.PrijemZaklad = Suma
        DI.PrijemDPH = 0
        DI.Saldo = Saldo
        ' VS is taken from the item's document number as it reads at this point. For invoices the
        ' same number later replaces CisloFa.
        DI.VS = DI.CisloDokladu.ToString()
        DI.Uhrada = Uhrada
        DI.Poznamka = VratFakturaSaldoPridatPokladnicnyDokladPoznamka(Hlavicka)
        If (Hlavicka.Organizacia IsNot Nothing) Then
            DI.Organizacia = VratXPObjectFromUnit(Of tOrganizacia)(Hlavicka.Organizacia, DI.Uow)
        End If

        If (Not String.IsNullOrEmpty(Hlavicka.Organizacia?.Nazov)) Then
            ' The payee name is cut to the maximum length of the Komu property so it fits the
            ' field.
            DI.Komu = Left(Hlavicka.Organizacia.Nazov, ADE.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), NameOf(tPokladnicnyDokladPol.Komu), False))
        End If

        ' The payment item gets the receipt's document type so both carry the same type.
        Uhrada.DruhDokladu = PD.DruhDokladu
        ' For an invoice that was not paid now, the invoice takes on the receipt's accounting
        ' document type, number and register account. The saldo and all its prescription items are
        ' then moved to that account, so prescription and payment post to the same account.
        If (TypeOf (Hlavicka) Is tDokladVE AndAlso HotovostnaUhrada = False) Then
            Hlavicka.DruhUctDokladu = VratXPObjectFromUnit(Of tDruhUctDokladu)(PD.DruhDokladu, Hlavicka.Uow)
            DirectCast(Hlavicka, tDokladVE).CisloFa = DI.CisloDokladu
            Hlavicka.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(Pokladna?.Ucet, Hlavicka.Uow)
            Saldo.Ucet = Hlavicka.Ucet
            For Each Polozka In Saldo.Predpisy
                Polozka.Ucet = Hlavicka.Ucet
            Next
        End If

        Return DI.Oid
    End Function

#End Region

#End Region

#End Region

End Class
