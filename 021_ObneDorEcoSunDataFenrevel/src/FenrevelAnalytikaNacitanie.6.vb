' Loads one document type from one year's unit of work for the filter's date range and source, and
' turns each document and its items into analytics records appended to the shared data object. A
' criteria expression built from the type and source drives a header view. Each row becomes a
' FenrevelAnalytikaDoklad, stored both in a local Oid dictionary and in data.Doklady, while order
' and invoice links are collected for NacitajVazbyAsync. Items are then read in Oid batches,
' valued by source-specific rules, and checked against each header, with any difference added as a
' separate "hlavicka" item. data is appended to rather than reset, so repeated calls accumulate.
Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

#Region "Načítanie dokladov a položiek"

  Private Shared Async Function NacitajDokladyAsync(uow As UnitOfWorkEcoSun, rok As String, typ As Type, filter As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As CancellationToken) As Task
    Dim IsParagon = typ Is GetType(tParagon)
    Dim IsExternalOrProduced = filter.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne OrElse filter.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba
    Dim IsOrder = GetType(tDokladOPF).IsAssignableFrom(typ)
    Dim IsCpcdDocument = GetType(tDokladCPCD).IsAssignableFrom(typ)
    ' The upper bound is midnight after DatumDo, so the whole last day is included: a DatumDo of
    ' day D at 15:30 becomes "Datum < D+1 00:00".
    Dim Criteria As CriteriaOperator = CriteriaOperator.Parse(
        "Datum >= ? And Datum < ?", filter.DatumOd.Date, filter.DatumDo.Date.AddDays(1))
    If IsOrder Then
      Criteria = CriteriaOperator.And(Criteria, CriteriaOperator.Parse("OBJ = True"))
    End If
    If IsParagon Then
      Criteria = CriteriaOperator.And(Criteria,
          CriteriaOperator.Parse("Uhradeny = True And JeDemo = 0 And Povod <> ?", tParagon.ePovod.eNeuhrdzujPoloz))
    End If
    If filter.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba Then
      Criteria = CriteriaOperator.And(Criteria,
          CriteriaOperator.Parse("Typ.TypPohybu.Kod In (150,151,152)"))
    End If

    If filter.Zdroj = FenrevelAnalytikaZdroj.Nakup Then
      Criteria = CriteriaOperator.And(Criteria, CriteriaOperator.Parse("FA = True"))
    End If

    If filter.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby OrElse IsExternalOrProduced Then
      Criteria = CriteriaOperator.And(Criteria, CriteriaOperator.Parse("DL = True"))
    End If

    ' Documents maps each loaded Oid to its record and is reused to attach items to headers.
    ' OrderLinks and InvoiceLinks collect the Oids passed to NacitajVazbyAsync.
    Dim Documents As New Dictionary(Of Guid, FenrevelAnalytikaDoklad)
    Dim OrderLinks As New Dictionary(Of Guid, Guid)
    Dim InvoiceLinks As New Dictionary(Of Guid, Guid)

    Using DocumentView = View(uow, typ, Criteria)
      For Each _columnName In {"Oid", "Datum", "Organizacia.Oid", "OrganizaciaNazov", "Zaklad"}
        Pole(DocumentView, _columnName, Nothing)
      Next
      'cislo
      Pole(DocumentView, "Cislo", If(IsParagon, "CisloDokladu", If(IsOrder, "CisloOBJ", "Cislo")))
      If Not IsParagon Then
        Pole(DocumentView, "HS.Oid", Nothing)
      End If
      'stredisko
      Pole(DocumentView, "Stredisko", If(IsParagon, "''", "Concat(IsNull(HS.Cislo,''),' ',IsNull(HS.Nazov,''))"))

      If Not IsParagon AndAlso Not IsOrder AndAlso Not IsCpcdDocument Then
        Pole(DocumentView, "FA", Nothing)
        Pole(DocumentView, "DL", Nothing)
        If typ Is GetType(tDokladVE) OrElse
           typ Is GetType(tDokladPE) Then
          Pole(DocumentView, "DatumV", Nothing)
          Pole(DocumentView, "ZbernaFa.Oid", Nothing)
        End If
      End If
      If IsOrder Then
        Pole(DocumentView, "StavOBJ", Nothing)
        Pole(DocumentView, "Vybavena", Nothing)
        Pole(DocumentView, "Termin", "DatumExpedicie")
      End If
      If IsCpcdDocument Then
        Pole(DocumentView, "Stav", "Stav.Popis")
        Pole(DocumentView, "ObjednavkaOid", "DokladOD.Oid")
        If typ Is GetType(tDokladCP) Then
          Pole(DocumentView, "FakturaOid", "SuvisiacaFA.Oid")
        End If
      End If

      Await NacitajViewAsync(DocumentView, token)

      For Each viewRow As ViewRecord In DocumentView
        Dim _oid = ReadGuid(viewRow, "Oid")
        Dim _partnerOid = ReadGuid(viewRow, "Organizacia.Oid")
        Dim _partnerName = ReadString(viewRow, "OrganizaciaNazov")
        Dim _currentDocument As New FenrevelAnalytikaDoklad
        _currentDocument.Kluc = String.Concat(rok, "|", _oid.ToString)
        _currentDocument.Rok = rok
        _currentDocument.Oid = _oid
        _currentDocument.Datum = CDate(viewRow("Datum"))
        _currentDocument.Cislo = ReadString(viewRow, "Cislo")
        _currentDocument.TypDokladu = typ.Name
        _currentDocument.Zdroj = filter.Zdroj
        ' Documents without a partner share one key per partner name, e.g. "bez-partnera|"
        ' followed by the name, so nameless ones group together under "bez-partnera|".
        _currentDocument.PartnerKluc = If(_partnerOid = Guid.Empty, "bez-partnera|" & _partnerName, _partnerOid.ToString)
        _currentDocument.Partner = If(String.IsNullOrWhiteSpace(_partnerName), "Bez partnera", _partnerName)
        _currentDocument.Stredisko = ReadString(viewRow, "Stredisko").Trim
        _currentDocument.StrediskoOid = If(IsParagon, Guid.Empty, ReadGuid(viewRow, "HS.Oid"))
        _currentDocument.Hodnota = DecimalPole(viewRow, "Zaklad")
        ' Paragons always count as invoiced, and orders and CPCD documents never do. Only ordinary
        ' documents read the FA column.
        _currentDocument.FA = IsParagon OrElse (Not IsOrder AndAlso Not IsCpcdDocument AndAlso ReadBool(viewRow, "FA"))
        _currentDocument.DL = Not IsParagon AndAlso Not IsOrder AndAlso Not IsCpcdDocument AndAlso ReadBool(viewRow, "DL")
        _currentDocument.Stav = String.Empty
        _currentDocument.NasledujuciDoklad = String.Empty
        If typ Is GetType(tDokladVE) OrElse
           typ Is GetType(tDokladPE) Then
          _currentDocument.DatumVystavenia = PlatnyDatum(viewRow, "DatumV")
          _currentDocument.ZbernaFaOid = ReadGuid(viewRow, "ZbernaFa.Oid")
        End If

        If filter.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba Then
          _currentDocument.PartnerKluc = "vyroba"
          _currentDocument.Partner = "Vlastná výroba"
        End If

        If IsOrder Then
          _currentDocument.Stav = CType(viewRow("StavOBJ"), tDokladOPF.eStavObjednavky).ToString
          ' A Vybavena value of "N" overrides the order state with "Neplatná".
          If ReadString(viewRow, "Vybavena") = "N" Then
            _currentDocument.Stav = "Neplatná"
          End If
          ' Termin is set only for a real date: null, DBNull and dates with a year of 1900 or
          ' earlier leave it unset.
          If viewRow("Termin") IsNot Nothing AndAlso viewRow("Termin") IsNot DBNull.Value AndAlso CDate(viewRow("Termin")).Year > 1900 Then _currentDocument.Termin = CDate(viewRow("Termin"))
        End If
        If IsCpcdDocument Then
          _currentDocument.Stav = ReadString(viewRow, "Stav")
          _currentDocument.ObjednavkaOid = ReadGuid(viewRow, "ObjednavkaOid")
          ' CPCD documents link to their order Oid, and only tDokladCP also records its invoice
          ' Oid.
          OrderLinks(_oid) = _currentDocument.ObjednavkaOid
          If typ Is GetType(tDokladCP) Then
            _currentDocument.PriamaFaOid = ReadGuid(viewRow, "FakturaOid")
            InvoiceLinks(_oid) = _currentDocument.PriamaFaOid
          End If
        End If
        If IsOrder Then
          ' Orders map to themselves, so OrderLinks keyed by any document always yields the Oid of
          ' the order chain.
          OrderLinks(_oid) = _oid
        End If
        ' Dictionary.Add throws if the view returns the same Oid twice.
        Documents.Add(_oid, _currentDocument)
        data.Doklady.Add(_currentDocument)
      Next
    End Using

    ' Links are resolved only when at least one order or CPCD document was loaded, and only after
    ' every header is in Documents.
    If OrderLinks.Count > 0 Then
      Await NacitajVazbyAsync(uow, Documents, OrderLinks, typ, token, InvoiceLinks)
    End If

    Dim _docOids = Documents.Keys.ToArray
    ' Oids are sent in In-criteria batches of 500. For 1,234 documents the offsets are 0, 500 and
    ' 1000, giving batches of 500, 500 and 234. Cancellation is checked before each batch.
    For _batchOffset = 0 To _docOids.Length - 1 Step 500
      token.ThrowIfCancellationRequested()
      Dim _itemType = If(IsParagon, GetType(tParagonPol),
                      If(IsOrder, GetType(tPolOPF),
                      If(IsCpcdDocument, GetType(tPolCPCD), GetType(SalesItem))))
      Dim _docFieldName = If(IsParagon, "Paragon",
                          If(IsOrder, "DokladOPF",
                          If(IsCpcdDocument, "DokladCPCD", "DokladFS")))
      Using _itemView = View(uow, _itemType, New InOperator($"{_docFieldName}.Oid", _docOids.Skip(_batchOffset).Take(500)))
        Pole(_itemView, "DokladOid", $"{_docFieldName}.Oid")
        If Not IsParagon Then
          Pole(_itemView, "ZakazkaOid", "Zakazka.Oid")
          Pole(_itemView, "ZakazkaCislo", "Zakazka.Cislo")
        End If
        For Each _itemColumnName In {"Oid", "Cislo", "Nazov", "Katalog.Oid", "Katalog.Cislo", "Katalog.MJ.Kod", "MJ.Kod", "SkladKarta.Oid", "SkladKarta.Sklad.Oid", "SkladKarta.Sklad.Cislo", "SkladKarta.Sklad.Nazov", "SpoluBezDPH", "Prijem", "Vydaj", "Prijem_mj", "Vydaj_mj", "PriemernaCena", "CenaBezDphPredZlavami"}
          Pole(_itemView, _itemColumnName, Nothing)
        Next
        If Not IsParagon AndAlso Not IsOrder AndAlso Not IsCpcdDocument Then
          For Each _extraColumnName In {"PolozkaOPF", "ZbernaPolozka.Oid", "ZbernaPolozka.DokladFS.Oid", "ZbernyDL.Oid"}
            Pole(_itemView, _extraColumnName, Nothing)
          Next
        End If

        Pole(_itemView, "Marza", If(IsOrder OrElse IsCpcdDocument, "PredpokladMarza", "Marza"))
        If IsOrder Then
          Pole(_itemView, "Nevybavene", "PotrebneDodat_mj")
        End If
        If IsExternalOrProduced Then
          Pole(_itemView, "ON1", Nothing)
          Pole(_itemView, "ON2", Nothing)
        End If
        Await NacitajViewAsync(_itemView, token)
        For Each _itemRecord As ViewRecord In _itemView
          ' The In filter only admits items of documents loaded above, so this lookup finds its
          ' header.
          Dim _itemDocument = Documents(ReadGuid(_itemRecord, "DokladOid"))
          Dim _code = ReadString(_itemRecord, "Katalog.Cislo")
          ' The catalogue code and unit are preferred, and the item's own number or unit is used
          ' when they are blank.
          If String.IsNullOrWhiteSpace(_code) Then _code = ReadString(_itemRecord, "Cislo")
          Dim _unit = ReadString(_itemRecord, "Katalog.MJ.Kod")
          If String.IsNullOrWhiteSpace(_unit) Then _unit = ReadString(_itemRecord, "MJ.Kod")
          Dim _productName = ReadString(_itemRecord, "Nazov")
          Dim _receivedQty = DecimalPole(_itemRecord, "Prijem_mj")
          Dim _issuedQty = DecimalPole(_itemRecord, "Vydaj_mj")
          Dim _quantity = _receivedQty + _issuedQty
          Dim _totalNoVat = DecimalPole(_itemRecord, "SpoluBezDPH")
          ' For sales, a document without FA contributes no value: an item of 80 on an uninvoiced
          ' delivery note gets hodnota 0.
          Dim hodnota = If(filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj OrElse _itemDocument.FA, _totalNoVat, 0D) 'ak nema FA, nenechávame hodnotu na ucete, je to nula
          ' Margin is zero for purchase, external receipts, own production, issued orders and
          ' price quotes. Other sources read Marza, which orders and CPCD map to PredpokladMarza.
          Dim _margin = If(IsExternalOrProduced OrElse filter.Zdroj = FenrevelAnalytikaZdroj.Nakup OrElse filter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene OrElse filter.Zdroj = FenrevelAnalytikaZdroj.CenoveDopyty, 0D, DecimalPole(_itemRecord, "Marza"))
          Dim _averagePrice = DecimalPole(_itemRecord, "PriemernaCena")
          Dim _warehouse = $"{ReadString(_itemRecord, "SkladKarta.Sklad.Cislo")} {ReadString(_itemRecord, "SkladKarta.Sklad.Nazov")}".Trim
          ' Stock movements are valued at average price with a signed quantity: receipt 0 and
          ' issue 4 at 2.50 gives quantity -4 and value -10.
          If filter.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby Then
            _quantity = _receivedQty - _issuedQty 'tu je dolezity aby to bolo kladne pre prijmove a zaporne pre vydajove DL
            hodnota = _quantity * _averagePrice
            _margin = 0
          ElseIf IsExternalOrProduced Then
            _quantity = _receivedQty - _issuedQty 'tu je dolezity aby to bolo kladne pre prijmove a zaporne pre vydajove DL
            hodnota = If(filter.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba, _quantity * _averagePrice, _totalNoVat + DecimalPole(_itemRecord, "ON1") + DecimalPole(_itemRecord, "ON2"))
            _totalNoVat = hodnota
          ElseIf filter.Zdroj = FenrevelAnalytikaZdroj.Predaj AndAlso Not _itemDocument.FA Then
            _quantity = 0
          End If

          Dim _currentItem As New FenrevelAnalytikaPolozka
          _currentItem.Doklad = _itemDocument
          _currentItem.Oid = ReadGuid(_itemRecord, "Oid")
          _currentItem.Kod = _code
          _currentItem.Produkt = _productName
          _currentItem.MJ = _unit
          _currentItem.KatalogOid = ReadGuid(_itemRecord, "Katalog.Oid")
          _currentItem.ProduktKluc = ProduktKluc(_code, _productName, _unit, ReadGuid(_itemRecord, "Katalog.Oid"))
          _currentItem.KartaOid = ReadGuid(_itemRecord, "SkladKarta.Oid")
          _currentItem.SkladOid = ReadGuid(_itemRecord, "SkladKarta.Sklad.Oid")
          _currentItem.Sklad = _warehouse
          _currentItem.Hodnota = hodnota
          _currentItem.Marza = _margin
          ' Costs are derived as value minus margin: a value of 100 and a margin of 30 give costs
          ' of 70.
          _currentItem.Naklady = hodnota - _margin
          _currentItem.Mnozstvo = _quantity
          _currentItem.Prijem = _receivedQty
          _currentItem.Vydaj = _issuedQty
          _currentItem.NakupnaCena = _averagePrice
          ' Stock movements use average price as the price. Other sources divide the total by
          ' quantity and use 0 when the quantity is zero.
          _currentItem.Cena = If(filter.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby, _averagePrice, If(_quantity <> 0, _totalNoVat / If(_quantity = 0, 1, _quantity), 0D))
          ' No discount is computed for external or produced receipts, or for ordinary documents
          ' without FA. Otherwise VypocitajZlavu gets the pre-discount price, the raw quantity and
          ' the total.
          _currentItem.Zlava = If(IsExternalOrProduced OrElse (Not _itemDocument.FA AndAlso Not IsOrder AndAlso Not IsCpcdDocument AndAlso Not IsParagon), 0D, FenrevelAnalytikaVypocty.VypocitajZlavu(DecimalPole(_itemRecord, "CenaBezDphPredZlavami"), DecimalPole(_itemRecord, "Prijem") + DecimalPole(_itemRecord, "Vydaj"), _totalNoVat))
          If IsOrder Then
            _currentItem.Nevybavene = DecimalPole(_itemRecord, "Nevybavene")
            ' The unfulfilled value scales the unit price by the unfulfilled quantity: a total of
            ' 120 for 12 units with 3 outstanding gives 30.
            _currentItem.NevybavenaHodnota = If(_quantity <> 0, _totalNoVat / If(_quantity = 0, 1, _quantity) * _currentItem.Nevybavene, 0D)
          End If
          If Not IsParagon Then
            _currentItem.ZakazkaOid = ReadGuid(_itemRecord, "ZakazkaOid")
            _currentItem.Zakazka = ReadString(_itemRecord, "ZakazkaCislo")
          End If

          _currentItem.CenaPredZlavouDostupna = DecimalPole(_itemRecord, "CenaBezDphPredZlavami") <> 0D
          If filter.Zdroj = FenrevelAnalytikaZdroj.Predaj AndAlso Not _itemDocument.FA AndAlso _receivedQty + _issuedQty <> 0D Then
            _currentItem.Cena = _totalNoVat / (_receivedQty + _issuedQty)
          End If
          If Not IsParagon AndAlso Not IsOrder AndAlso Not IsCpcdDocument Then
            _currentItem.PolozkaOPFOid = ReadGuid(_itemRecord, "PolozkaOPF")
            _currentItem.ZbernaPolozkaOid = ReadGuid(_itemRecord, "ZbernaPolozka.Oid")
            _currentItem.ZbernaPolozkaDokladOid = ReadGuid(_itemRecord, "ZbernaPolozka.DokladFS.Oid")
            _currentItem.ZbernyDLOid = ReadGuid(_itemRecord, "ZbernyDL.Oid")
          End If
          data.Polozky.Add(_currentItem)

          ' The item count is checked after every add and covers items from earlier calls on the
          ' same data. Exceeding MaxPoloziek aborts the load.
          If data.Polozky.Count > MaxPoloziek Then
            Throw New InvalidOperationException("Rozsah obsahuje viac ako 500 000 položiek. Zvoľte kratšie obdobie.")
          End If
        Next
      End Using
    Next

    ' Only items of this year and source are grouped, because data.Polozky may already hold items
    ' from other calls.
    Dim _itemsByDocKey = data.Polozky.Where(Function(p) p.Doklad.Rok = rok AndAlso p.Doklad.Zdroj = filter.Zdroj).ToLookup(Function(p) p.Doklad.Kluc)
    For Each _doc In Documents.Values
      Dim _docItems = _itemsByDocKey(_doc.Kluc).ToList
      ' The remainder is the header base minus the item values, with a header base of 0 for
      ' uninvoiced ordinary documents. It is always 0 for stock movements, external receipts and
      ' own production.
      Dim _remainder = If(filter.Zdroj <> FenrevelAnalytikaZdroj.SkladovePohyby AndAlso Not IsExternalOrProduced,
      (If(_doc.FA OrElse IsOrder OrElse IsCpcdDocument, _doc.Hodnota, 0D)) - _docItems.Sum(Function(p) p.Hodnota), 0D)
      ' A document with no items, or whose items do not add up, gets one balancing item. For
      ' example, a header of 100.00 and items summing to 99.97 produce 0.03.
      If _docItems.Count = 0 OrElse _remainder <> 0 Then
        ' For paragons the remainder is booked as margin and as a negative discount rather than as
        ' costs. For external receipts and own production the balancing item carries zeros.
        data.Polozky.Add(New FenrevelAnalytikaPolozka With {.Doklad = _doc, .ProduktKluc = "hlavicka",
                         .Kod = String.Empty, .Produkt = "Hlavička / zľava / zaokrúhlenie", .MJ = String.Empty, .Sklad = String.Empty,
                         .Hodnota = If(Not IsExternalOrProduced AndAlso (_doc.FA OrElse IsOrder OrElse IsCpcdDocument), _remainder, 0D),
                         .Marza = If(IsParagon, _remainder, 0D),
                         .Naklady = If(Not IsParagon AndAlso Not IsExternalOrProduced AndAlso (_doc.FA OrElse IsOrder OrElse IsCpcdDocument), _remainder, 0D),
                         .Zlava = If(IsParagon, -_remainder, 0D)})
      End If
    Next

    Dim _warning = "Rozdiel hlavičky a položiek (vrátane zaokrúhlenia a dokladovej zľavy SHOP) je samostatná položka; nepriraďuje sa konkrétnemu produktu. Zľava bez evidovanej pôvodnej ceny sa nedovodzuje."
    ' The warning is added once per data object, even when several types or years are loaded into
    ' it.
    If filter.Zdroj <> FenrevelAnalytikaZdroj.SkladovePohyby AndAlso Not IsExternalOrProduced AndAlso Not data.Upozornenia.Contains(_warning) Then
      data.Upozornenia.Add(_warning)
    End If
  End Function

#End Region

End Class
