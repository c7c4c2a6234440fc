' Extension methods for tDokladFS invoices: one copies the document's HS onto its lines, the other
' links orders (tDokladOPF) to the invoice. NapojObjednavky gathers the chosen lines of each order
' in date order. In the Napojit mode it may first split invoice lines per stock card so their
' quantities follow the order lines. It then passes each order to the invoice's own
' NaplnPolozkyZObj or PriradObjednavku. DajMnozstvo and NastavMnozstvo read and write a line's
' quantity on the issue or receipt side, chosen by the document's movement type.
Imports System.Runtime.CompilerServices
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Module tDokladFSExtensions
    ''' <summary>
    ''' Totals for one stock card over all linked orders: how many distinct orders hold it, the
    ''' quantity of each order line in order-date order, and their sum.
    ''' </summary>
    Private Class ObjednanaPolozkaKVybaveniu
        Property Oid As Guid
        Property PocetObjednavok As Integer
        Property MnozstvaNaObjednavkach As Decimal()
        Property MnozstvoCelkom As Decimal
    End Class
    ''' <summary>
    ''' Totals for one stock card over the invoice's own lines: how many lines share the card and
    ''' their summed quantity.
    ''' </summary>
    Private Class PolozkaKVybaveniu
        Property Oid As Guid
        Property PocetRovnakychPoloziek As Integer
        Property MnozstvoCelkom As Decimal
    End Class

    ''' <summary>
    ''' Copies the document's HS onto lines whose HS number differs from it. The user is asked once,
    ''' and lines are changed only on a yes. With no HS on the document, nothing happens.
    ''' </summary>
    <Extension>
    Public Sub SynchronizujHS(doklad As tDokladFS)
        Dim hs As tHS
        hs = doklad.HS
        If hs IsNot Nothing Then
            Dim polozkyBezHS As Generic.List(Of tPolFS)
            Dim cisloHS As String
            polozkyBezHS = New Generic.List(Of tPolFS)
            cisloHS = hs.Cislo
            For Each polozka As tPolFS In doklad.Polozky
                ' The null-conditional keeps lines that have no HS from throwing, so they are
                ' compared as well.
                If polozka.HsFaPol?.Cislo <> cisloHS Then
                    polozkyBezHS.Add(polozka)
                End If
            Next
            If polozkyBezHS.Count > 0 Then
                If Info.Yn("Zmeniť HS aj na existujúcich položkách?") Then
                    For Each polozka In polozkyBezHS
                        polozka.HsFaPol = hs
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links the given orders to the invoice. A dictionary value of True takes every line of that
    ''' order; False takes only lines marked VyberTemp. Afterwards the invoice is flagged as having
    ''' handled orders.
    ''' </summary>
    <Extension()>
    Public Sub NapojObjednavky(faktura As tDokladFS, napajaneObjednavky As Generic.Dictionary(Of tDokladOPF, Boolean), sposobNapojenia As eSposobNapojeniaObj, sposobOcenenia As eSposobOceneniaPoloziekObj, sposobUplatneniaZliav As eSposobUplateniaZliav)
        Dim uow As UnitOfWorkEcoSun
        uow = faktura.Uow
        ' Orders are sorted by date and fetched again through the invoice's unit of work, so they
        ' belong to the same session as the invoice.
        Dim objednavkyAPolozky = (From napajanaObjednavka As KeyValuePair(Of tDokladOPF, Boolean)
                                  In napajaneObjednavky
                                  Let objednavka = napajanaObjednavka.Key
                                  Order By objednavka.Datum
                                  Select New With {.Objednavka = uow.GetObjectByOid(Of tDokladOPF)(objednavka),
                                                   .OidPoloziek = VratOidPoloziek(objednavka, napajanaObjednavka.Value)}).ToList
        ' Lines are split only in the Napojit mode; the other modes go straight to linking.
        If sposobNapojenia = eSposobNapojeniaObj.Napojit Then
            Dim vybavovanePolozky As Generic.List(Of PolozkaKVybaveniu)
            ' Groups the invoice lines by stock card. The split below works per card, not per
            ' line.
            vybavovanePolozky = (From polozka As tPolFS In faktura.Polozky
                                 Group polozka By Oid = polozka.SkladKarta.Oid
                                 Into polozkyVSkupine = Group
                                 Select New PolozkaKVybaveniu() With {
                                     .Oid = Oid,
                                     .PocetRovnakychPoloziek = polozkyVSkupine.Count,
                                     .MnozstvoCelkom = polozkyVSkupine.Sum(Function(x) DajMnozstvo(x))}).ToList
            ' Returns the first invoice line for a card, or Nothing. It serves as the template for
            ' new lines.
            Dim vybavovanePolozkyMap = Function(oid As Guid) faktura.Polozky.Cast(Of tPolFS).FirstOrDefault(Function(x) x.SkladKarta.Oid = oid)
            ' Flattens every order line into (order, card, quantity). Order date order is kept,
            ' and the split consumes quantities in that order.
            Dim mnozstvaNaObjednavkachPreKaruId = (From objednavkaData In objednavkyAPolozky
                                                   Let objednavkaOid = objednavkaData.Objednavka.Oid
                                                   Let objednavkaPolozky = objednavkaData.Objednavka.Polozky.Cast(Of tPolOPF)()
                                                   From polozka In objednavkaPolozky
                                                   Select New With {.ObjednavkaOid = objednavkaOid,
                                                                    .PolozkaOid = polozka.SkladKarta.Oid,
                                                                    .Mnozstvo = DajMnozstvo(polozka)}).ToList
            Dim zratatMnozstvoZEvidencie = Function(oid As Guid)
                                               Return (From x In mnozstvaNaObjednavkachPreKaruId
                                                       Where x.PolozkaOid = oid Select x.Mnozstvo).ToList
                                           End Function
            Dim objednanePolozkyKVybaveniu As Generic.List(Of ObjednanaPolozkaKVybaveniu)
            ' Builds the per-card order totals that the split test reads.
            objednanePolozkyKVybaveniu = (From polozkaNaObjednavke In mnozstvaNaObjednavkachPreKaruId
                                          Group polozkaNaObjednavke By Oid = polozkaNaObjednavke.PolozkaOid
                                          Into polozkyNaObjednavkeVSkupine = Group
                                          Select New ObjednanaPolozkaKVybaveniu() With {
                                              .Oid = Oid,
                                              .PocetObjednavok = polozkyNaObjednavkeVSkupine.Select(Function(x) x.ObjednavkaOid).Distinct.Count,
                                              .MnozstvaNaObjednavkach = polozkyNaObjednavkeVSkupine.Select(Function(x) x.Mnozstvo).ToArray,
                                              .MnozstvoCelkom = polozkyNaObjednavkeVSkupine.Sum(Function(x) x.Mnozstvo)}).ToList
            ' Returns Nothing when the card is on no linked order; the split test then says no.
            Dim zoskupitPolozkyNaObjednavkach = Function(oid As Guid)
                                                    Return objednanePolozkyKVybaveniu.Find(Function(x) x.Oid = oid)
                                                End Function
            ' The split is wanted only for a card that appears on more than one order, and only
            ' when the invoice quantity is more than all orders together or more than some single
            ' order line.
            Dim prekrocenieMnozstvaNaNiektorejObjednavke = Function(vybavPolozku As PolozkaKVybaveniu, objednanaPolozka As ObjednanaPolozkaKVybaveniu)
                                                               If objednanaPolozka Is Nothing Then
                                                                   Return False
                                                               End If
                                                               If vybavPolozku.MnozstvoCelkom > objednanaPolozka.MnozstvoCelkom And objednanaPolozka.PocetObjednavok > 1 Then
                                                                   Return True
                                                               End If
                                                               ' Example: invoice 10; orders hold 4 and 8. The sum
                                                               ' of 12 is not exceeded, but 4 < 10, so the result
                                                               ' is True.
                                                               Return objednanaPolozka.PocetObjednavok > 1 And objednanaPolozka.MnozstvaNaObjednavkach.Any(Function(x) x < vybavPolozku.MnozstvoCelkom)
                                                           End Function
            ' Walks the card's order-line quantities. Each of the card's existing invoice lines
            ' gets one order quantity in turn. Quantities left over become new-line amounts, and
            ' the last one is cut so the running total never passes the invoice quantity. Example:
            ' invoice 10, orders [4, 8]. The existing line becomes 4; 4+8=12 overshoots by 2, so 6
            ' is returned. With invoice 15, the result is [8, 3] instead.
            Dim rozpocitajMnozstva = Function(vybavPolozka As PolozkaKVybaveniu)
                                         Dim polozkyOid As Guid
                                         polozkyOid = vybavPolozka.Oid
                                         Dim mnozstvoAktualnePolozky As Decimal
                                         mnozstvoAktualnePolozky = vybavPolozka.MnozstvoCelkom
                                         Dim mnozstvoVPolozkachCelkom As Decimal
                                         mnozstvoVPolozkachCelkom = 0
                                         Dim zoSklkuObjMnozstva As Generic.List(Of Decimal)
                                         zoSklkuObjMnozstva = zratatMnozstvoZEvidencie(polozkyOid)
                                         Dim polozkyFaktury As IEnumerator(Of tPolFS)
                                         ' The enumerator hands out invoice lines one at a time,
                                         ' so each order quantity takes the next unused line.
                                         polozkyFaktury = (From polozka As tPolFS In faktura.Polozky Where polozka.SkladKarta.Oid = polozkyOid).GetEnumerator
                                         Dim zostavajuceMnozstvo As Decimal
                                         Dim zOpakovat As Generic.List(Of Decimal)
                                         zOpakovat = New Generic.List(Of Decimal)
                                         For Each mnozstvoZoSklkuObj In zoSklkuObjMnozstva
                                             mnozstvoVPolozkachCelkom += mnozstvoZoSklkuObj
                                             If polozkyFaktury.MoveNext Then
                                                 ' No template line is passed here, so the line's _mj
                                                 ' quantity is left as it was.
                                                 NastavMnozstvo(polozkyFaktury.Current, mnozstvoZoSklkuObj)
                                             Else
                                                 ' The running total already includes this order
                                                 ' quantity, so a negative remainder is exactly how
                                                 ' much it overshoots.
                                                 zostavajuceMnozstvo = mnozstvoAktualnePolozky - mnozstvoVPolozkachCelkom
                                                 Dim posledneMnozstvo As Boolean
                                                 posledneMnozstvo = zostavajuceMnozstvo < 0
                                                 If posledneMnozstvo Then
                                                     mnozstvoZoSklkuObj += zostavajuceMnozstvo
                                                 End If
                                                 zOpakovat.Add(mnozstvoZoSklkuObj)
                                                 If posledneMnozstvo Then
                                                     Exit For
                                                 End If
                                             End If
                                         Next
                                         ' Whatever the orders did not cover goes into one more
                                         ' line.
                                         zostavajuceMnozstvo = mnozstvoAktualnePolozky - mnozstvoVPolozkachCelkom
                                         If zostavajuceMnozstvo > 0 Then
                                             zOpakovat.Add(zostavajuceMnozstvo)
                                         End If
                                         Return zOpakovat
                                     End Function
            ' New lines copy their properties from the card's first invoice line, are attached to
            ' the invoice, and are added to its Polozky.
            For Each vybavPolozku In vybavovanePolozky
                Dim skladKartaOid As Guid
                skladKartaOid = vybavPolozku.Oid
                Dim objednanaVybavPolozka As ObjednanaPolozkaKVybaveniu
                objednanaVybavPolozka = zoskupitPolozkyNaObjednavkach(skladKartaOid)
                If prekrocenieMnozstvaNaNiektorejObjednavke(vybavPolozku, objednanaVybavPolozka) Then
                    Dim mnozstva As Generic.List(Of Decimal)
                    mnozstva = rozpocitajMnozstva(vybavPolozku)
                    If mnozstva.Count > 0 Then
                        Dim polozkaFS As tPolFS
                        polozkaFS = vybavovanePolozkyMap(skladKartaOid)
                        For Each mnozstvo In mnozstva
                            Dim novaPolozka As tPolFS
                            novaPolozka = New tPolFS(uow)
                            novaPolozka.SetDokladFenrevel(faktura)
                            novaPolozka.ImportPropertyFromPol(polozkaFS, True)
                            ' Passing the template line makes the _mj quantity follow the
                            ' template's ratio.
                            NastavMnozstvo(novaPolozka, mnozstvo, polozkaFS)
                            faktura.Polozky.Add(novaPolozka)
                        Next
                    End If
                End If
            Next
        End If
        ' Each order is either added to an existing link or linked anew.
        For Each objednavkaData In objednavkyAPolozky
            Dim objednavka = objednavkaData.Objednavka
            Dim oidPoloziek = objednavkaData.OidPoloziek
            ' For an order already linked, only lines whose Oid is not yet among the invoice line
            ' Oids are filled in. The link record whose Oid matches the order is passed along with
            ' them.
            If faktura.ObjUzVybrana(objednavka) Then
                Dim oidPolozkyUzVybrate As Generic.List(Of Guid)
                oidPolozkyUzVybrate = (From x As tPolFS In faktura.Polozky Select x.Oid).ToList
                Dim oidPoloziek_neVybrane As Generic.List(Of Guid)
                oidPoloziek_neVybrane = oidPoloziek.Where(Function(x) Not oidPolozkyUzVybrate.Contains(x)).ToList
                Dim prislusnaObj As tDokladOPF2FS
                prislusnaObj = faktura.Objednavky.Cast(Of tDokladOPF2FS).FirstOrDefault(Function(x) x.Oid = objednavka.Oid)
                faktura.NaplnPolozkyZObj(objednavka,
                                         New ArrayList(oidPoloziek_neVybrane),
                                         sposobNapojenia,
                                         sposobOcenenia,
                                         sposobUplatneniaZliav,
                                         prislusnaObj,
                                         False, False, Nothing, False)
            Else
                ' An order not yet linked gets every chosen line.
                faktura.PriradObjednavku(objednavka, New ArrayList(oidPoloziek), False, False, sposobNapojenia, sposobOcenenia, sposobUplatneniaZliav, Nothing, False, Nothing, False, False)
            End If
        Next
        ' Set after all orders, including when the dictionary is empty.
        faktura.VybavovalObj = True
    End Sub

    ''' <summary>
    ''' Returns all line Oids when focused is True; otherwise only those of lines marked VyberTemp.
    ''' </summary>
    Private Function VratOidPoloziek(lobj As tDokladOPF, focused As Boolean) As Generic.List(Of Guid)
        Return (From p As tPol In lobj.Polozky
                Where focused Or p.VyberTemp
                Select p.Oid).ToList()
    End Function

    ''' <summary>
    ''' Reads the quantity on the issue side (Vydaj) or the receipt side (Prijem), according to the
    ''' document's movement type. Documents of type OD_PFV are read from PotrebneDodat and must hold
    ''' tPolOPF lines.
    ''' </summary>
    Private Function DajMnozstvo(polozka As tPol) As Decimal
        If polozka.DokladFenrevel.TpohVydaj Then
            If polozka.DokladFenrevel.Tpoh = eTpoh.OD_PFV Then
                Return CType(polozka, tPolOPF).PotrebneDodat
            Else
                Return polozka.Vydaj
            End If
        Else
            Return polozka.Prijem
        End If
    End Function

    ''' <summary>
    ''' Writes the quantity to Vydaj or Prijem by the line's document movement type. With a template
    ''' line, the _mj quantity is scaled by the template's _mj-to-base ratio.
    ''' </summary>
    Private Sub NastavMnozstvo(novaPolozka As tPolFS, mnozstvo As Decimal, Optional polozkaNaFakture As tPolFS = Nothing)
        If novaPolozka.DokladFenrevel.TpohVydaj Then
            novaPolozka.Vydaj = mnozstvo
            If polozkaNaFakture IsNot Nothing Then
                ' Example: template Vydaj 10 and Vydaj_mj 20 give a ratio of 2, so a new Vydaj of
                ' 6 gets Vydaj_mj 12.
                novaPolozka.Vydaj_mj = novaPolozka.Vydaj * (polozkaNaFakture.Vydaj_mj /
                    polozkaNaFakture.Vydaj)
            End If
        Else
            novaPolozka.Prijem = mnozstvo
            If polozkaNaFakture IsNot Nothing Then
                novaPolozka.Prijem_mj = novaPolozka.Prijem * (polozkaNaFakture.Prijem_mj /
                    polozkaNaFakture.Prijem)
            End If
        End If
    End Sub
End Module
