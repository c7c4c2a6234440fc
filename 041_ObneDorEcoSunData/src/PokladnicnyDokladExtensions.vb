' Turns a scanned receipt into a cash-desk expenditure document with its lines, and provides two
' decimal helpers for cent rounding and VAT. VytvorPokladnicnyDoklad first refuses a receipt whose
' id is already stored. Inside one transaction it then finds, or optionally creates, the supplier
' organisation, builds the header, and adds lines either per item or per VAT rate. When the item
' prices do not add up to the receipt total, it also adds a zero-rate cent-balancing line.
' DajCenaBezDph supplies each line's net amount, and a local cache limits VAT rate lookups to one
' query per rate. Validation decides between commit and rollback, and caught exceptions are rolled
' back and returned as a DataResult message rather than rethrown.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Module PokladnicnyDokladExtensions

    <System.Runtime.CompilerServices.Extension()>
    Public Function DajCentovyRozdiel(hodnota As Decimal) As Decimal
        Dim text As String = hodnota.ToString("N3")
        ' N3 always ends in three decimal digits, so this keeps the tenths and hundredths;
        ' "12.340" becomes "34", already rounded to three decimals by the formatting.
        text = text.Substring(text.Length - 3, 2)

        ' Subtracting the character code of '0' turns the hundredths character into its digit
        ' value.
        Dim tretePoslednyCislo As Integer = Convert.ToInt32(text.Chars(1)) - Convert.ToInt32("0"c)

        Dim vysledok As Decimal

        Select Case tretePoslednyCislo
            Case 0 To 2
                vysledok = 0.0D
            Case 3 To 7
                vysledok = 0.05D
            Case Else
                vysledok = 0.1D
        End Select

        Return vysledok - (tretePoslednyCislo * 0.01D)
    End Function

    ' s14g002k: FormSkenovanieBlockovFenrevel (002) calls cena.DajCenaBezDph(dph)
    <System.Runtime.CompilerServices.Extension()>
    Public Function DajCenaBezDph(cena As Decimal, dph As Decimal) As Decimal
        ' Divides the gross price by one plus the rate as a fraction and rounds to cents, halves
        ' away from zero. For example, 12.00 at 20 gives 10.00, and 10.00 at 20 gives 8.33.
        Return Math.Round(cena / (1 + (dph / 100)), 2, MidpointRounding.AwayFromZero)
    End Function

    Public Async Function VytvorPokladnicnyDoklad(uow As UnitOfWorkEcoSun, blocek As ReceiptData, pokladna As tPokladna, sumarnyPokladnicnyDoklad As Boolean, zalozitOrganizaciu As Boolean) As Threading.Tasks.Task(Of DataResult(Of tPokladnicnyDoklad))

        Try

            ' Duplicate check on the receipt id, run before any transaction starts; a match leads
            ' straight to the error result at the end.
            Dim overenie As tPokladnicnyDoklad = Await CType(
            uow,
            DevExpress.Xpo.Session).FindObjectAsync(Of tPokladnicnyDoklad)(
                        CriteriaOperator.Parse(
                        $"{NameOf(tPokladnicnyDoklad.IdBlocku)} = ?",
                        blocek.ReceiptId))

            If overenie Is Nothing Then

                ' Every object created from here on depends on this transaction and is committed
                ' or rolled back as one.
                CType(uow, DevExpress.Xpo.Session).BeginTransaction()

                Dim likeObj = Await CType(
                    uow, DevExpress.Xpo.Session).FindObjectAsync(Of tOrganizacia)(
                            CriteriaOperator.Parse(
                                $"{NameOf(tOrganizacia.ICO)} = ?",
                                blocek.Ico))
                Dim organizacia As tOrganizacia = CType(likeObj, tOrganizacia)

                Dim orgFromBloc As OrganizationData = Nothing
                Dim newOrg As tOrganizacia = Nothing
                Dim newAddress As tAdresa = Nothing

                ' A new organisation and its address are built from the receipt's organisation
                ' data only when no organisation has the receipt's ICO and creation is allowed.
                ' Otherwise the document gets the found organisation, or none.
                If organizacia Is Nothing AndAlso zalozitOrganizaciu Then

                    orgFromBloc = blocek.Organization
                    newOrg = New tOrganizacia(uow)
                    newOrg.Nazov = orgFromBloc.Name
                    newOrg.ICO = orgFromBloc.Ico
                    newOrg.ICDPH = orgFromBloc.IcDph
                    newOrg.DIC = orgFromBloc.Dic
                    organizacia = newOrg

                    newAddress = New tAdresa(uow)
                    newAddress.Organizacia = organizacia
                    newAddress.Ulica = orgFromBloc.StreetName
                    newAddress.Supisne = orgFromBloc.BuildingNumber
                    newAddress.Mesto = orgFromBloc.Municipality
                    newAddress.PSC = orgFromBloc.PostalCode

                End If

                Dim pokladnicnyDoklad As tPokladnicnyDoklad

                pokladnicnyDoklad = New tPokladnicnyDoklad(uow)
                pokladnicnyDoklad.Pokladna = pokladna
                pokladnicnyDoklad.Zaradeny = True

                ' DateTime.Parse follows the current culture, and text it cannot read throws,
                ' which ends in the catch below.
                pokladnicnyDoklad.Datum = DateTime.Parse(blocek.IssueDate)
                pokladnicnyDoklad.PV = ePoklPohyb.Výdaj
                pokladnicnyDoklad.DruhDokladu = pokladna.VydajDruhDokladu
                ' The header amount is the receipt total, not the sum of the lines; any gap is
                ' covered by the cent-balancing line.
                pokladnicnyDoklad.Vydaj = Convert.ToDecimal(blocek.TotalPrice)
                pokladnicnyDoklad.Organizacia = organizacia
                pokladnicnyDoklad.IdBlocku = blocek.ReceiptId
                pokladnicnyDoklad.PoradoveCisloBlocku = blocek.ReceiptNumber
                pokladnicnyDoklad.DkpBlocku = blocek.CashRegisterCode

                ' Caches VAT rate objects by percentage for the lambda below, so repeated rates
                ' cost no further queries.
                Dim nacitaneSadzby = New Dictionary(Of Decimal, tDphSadzba)

                'prijimame to ako funkciu, :)
                Dim ziskajDphSadzbu = Async Function(dph As Decimal) As Threading.Tasks.Task(Of tDphSadzba)
                                          Dim sadzbaDph As tDphSadzba = Nothing

                                          ' TryGetValue finds a key even when its stored rate is
                                          ' Nothing, so a percentage missing from the database is
                                          ' also queried only once and Add never sees a duplicate
                                          ' key.
                                          If Not nacitaneSadzby.TryGetValue(dph, sadzbaDph) Then

                                              sadzbaDph = Await CType(uow, DevExpress.Xpo.Session).FindObjectAsync(Of tDphSadzba)(
                                                  CriteriaOperator.Parse(
                                                      $"{NameOf(tDphSadzba.Percento)} = ?",
                                                      dph)
                                                  )

                                              nacitaneSadzby.Add(dph, sadzbaDph)
                                          End If

                                          Return sadzbaDph
                                      End Function

                If sumarnyPokladnicnyDoklad Then

                    ' One line per VAT rate, highest rate first; each line's note is the first
                    ' item name of its group.
                    Dim sumarizacia = blocek.Items.GroupBy(Function(i) i.VatRate).
                                          OrderByDescending(Function(g) g.Key)

                    For Each subGroup In sumarizacia

                        Dim percentoDph As Decimal = subGroup.Key
                        Dim vatSum As Decimal = subGroup.Sum(Function(i) i.Price)
                        Dim sumaBezDph As Decimal = DajCenaBezDph(vatSum, percentoDph)

                        Dim sadzba = Await ziskajDphSadzbu(percentoDph)

                        Dim anotacia As String = subGroup.Select(Function(i) i.Name).FirstOrDefault()

                        Dim pokladnicnyDokladPol = New tPokladnicnyDokladPol(uow)
                        pokladnicnyDokladPol.PokladnaDoklad = pokladnicnyDoklad
                        pokladnicnyDokladPol.Vydaj = vatSum
                        pokladnicnyDokladPol.VydajZaklad = sumaBezDph
                        ' VAT is gross minus the rounded net, so net plus VAT always equals the
                        ' gross exactly. For example, 24.00 at 20 gives 20.00 net and 4.00 VAT.
                        pokladnicnyDokladPol.VydajDPH = vatSum - sumaBezDph
                        pokladnicnyDokladPol.DphSadzba = sadzba
                        pokladnicnyDokladPol.Poznamka = anotacia
                    Next

                Else

                    ' Detail mode writes one line per receipt item, using the same net and VAT
                    ' split as the summary branch.
                    For Each itemOfBlock In blocek.Items

                        Dim vatSum As Decimal = itemOfBlock.Price

                        Dim sumaBezDph As Decimal = DajCenaBezDph(vatSum, itemOfBlock.VatRate)

                        Dim sadzba = Await ziskajDphSadzbu(itemOfBlock.VatRate)

                        Dim pokladnicnyDokladPol = New tPokladnicnyDokladPol(uow)
                        pokladnicnyDokladPol.PokladnaDoklad = pokladnicnyDoklad
                        pokladnicnyDokladPol.Vydaj = vatSum
                        pokladnicnyDokladPol.VydajZaklad = sumaBezDph
                        pokladnicnyDokladPol.VydajDPH = vatSum - sumaBezDph
                        pokladnicnyDokladPol.DphSadzba = sadzba
                        pokladnicnyDokladPol.Poznamka = itemOfBlock.Name

                    Next

                End If

                'centove vyrovnanie
                Dim centovyRozdiel As Double = blocek.TotalPrice - (blocek.Items.Sum(Function(i) i.Price))

                ' The gap between the receipt total and the item sum: a total of 10.00 with items
                ' summing to 9.98 gives 0.02.
                If centovyRozdiel <> 0.0R Then

                    ' The balancing line uses the 0 percent rate, fetched through the same cache.
                    Dim sadzba = Await ziskajDphSadzbu(0)

                    Dim pokladnicnyDokladPol = New tPokladnicnyDokladPol(uow)
                    pokladnicnyDokladPol.PokladnaDoklad = pokladnicnyDoklad
                    pokladnicnyDokladPol.DphSadzba = sadzba
                    pokladnicnyDokladPol.Poznamka = "centové vyrovnanie"
                    pokladnicnyDokladPol.VydajZaklad = CDec(centovyRozdiel)
                    ' A positive gap, where the total exceeds the items, is booked to the cash
                    ' desk's expense account; a negative gap goes to its revenue account.
                    pokladnicnyDokladPol.Ucet = If(centovyRozdiel > 0R,
                                                    pokladna.UcetNakladovy,
                                                    pokladna.UcetVynosovy)

                End If

                Dim platneDatovaVrsta As Boolean = uow.Validacia(eUowValidacia.Vsetko, Nothing, False)
                ' The validation messages are copied into a list before the transaction is ended,
                ' so the error text reflects this validation run.
                Dim zaloha = uow.ZoznamValidacnychSprav.ToList

                If platneDatovaVrsta Then
                    uow.CommitTransaction()
                Else
                    CType(uow, DevExpress.Xpo.Session).RollbackTransaction()
                End If

                ' A failed validation returns the collected messages, one per line, instead of the
                ' document.
                Return If(platneDatovaVrsta,
                        DataResult(Of tPokladnicnyDoklad).Create(pokladnicnyDoklad),
                        DataResult(Of tPokladnicnyDoklad).CreateWithErrorMessage(
                            String.Join(Environment.NewLine, zaloha)))
            Else

                Return DataResult(Of tPokladnicnyDoklad).CreateWithErrorMessage("Pokladničný doklad už existuje!")

            End If

        Catch ex As Exception

            ' Any exception after the duplicate check rolls back the open transaction and returns
            ' its message as the result.
            CType(uow, DevExpress.Xpo.Session).RollbackTransaction()

            Return DataResult(Of tPokladnicnyDoklad).CreateWithErrorMessage(ex.Message)

        End Try

    End Function

End Module
