' Written from its caller (tBilancia.NapocitajBilanciu) and the fields of BilanciaNapocetRok/tBilancia: the per-year
' counting steps of a case's (tPripad) or an equipment item's (tZariadenie) balance over the documents that name it.
' A year other than the open one is read from that year's data, as PrehladZakaziekHelper reads it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tBilancia

    ''' <summary>
    ''' Unit of work over the data of the given financial year: the parent's own for the open year, otherwise a new one
    ''' (the caller disposes it when it is not the parent's).
    ''' </summary>
    Private Shared Function DajUowRoka(ByVal Parent As XPObjectObneDor, ByVal UctRok As String) As UnitOfWorkEcoSun
        Dim lAplikaciaData = Parent.Uow.AplikaciaData
        If lAplikaciaData.ROT.AppRok.Rok = UctRok Then Return CType(Parent.Uow, UnitOfWorkEcoSun)
        Dim lRok As AppRok = Nothing
        If lAplikaciaData.ROTDict.HlavneRoky.TryGetValue(UctRok, lRok) AndAlso Not lRok.JeKalendarny Then
            Return DatoveFunkcieEcosun.VytvorUOWPodlaRoka(lAplikaciaData, UctRok, eAplikaciaTyp.XY__EcoSun, "1")
        End If
        Return DatoveFunkcieEcosun.VytvorUOWPodlaRoka(lAplikaciaData, CInt(UctRok), eAplikaciaTyp.XY__EcoSun, "1")
    End Function

    Private Shared Sub UvolniUowRoka(ByVal Parent As XPObjectObneDor, ByVal lUow As UnitOfWorkEcoSun)
        If lUow IsNot Parent.Uow Then lUow.Dispose()
    End Sub

    ''' <summary>
    ''' Criteria for rows of a document (property docPath) that belong to the parent: for a case the row's own Zakazka,
    ''' or the document's when the row has none; for an equipment item the document's Zariadenie.
    ''' </summary>
    Private Shared Function KriteriumParenta(ByVal Parent As XPObjectObneDor, ByVal docPath As String, ByVal polMaZakazku As Boolean) As CriteriaOperator
        If TypeOf Parent Is tZariadenie Then
            Return CriteriaOperator.Parse(docPath & ".Zariadenie.Oid = ?", Parent.Oid)
        End If
        If polMaZakazku Then
            Return CriteriaOperator.Parse("Zakazka.Oid = ? Or (Zakazka Is Null And " & docPath & ".Zakazka.Oid = ?)", Parent.Oid, Parent.Oid)
        End If
        Return CriteriaOperator.Parse(docPath & ".Zakazka.Oid = ?", Parent.Oid)
    End Function

    ''' <summary>
    ''' Stock and invoice items of the year that belong to the parent: purchase invoices (PE) at their price are costs
    ''' NakladyPE, sales invoices (VE) revenue TrzbyVE at their price and cost NakladyVE at the stock (accounting) price,
    ''' issues (VI) cost NakladyVI at the stock price, receipts (PI) come back to stock at the stock price (TrzbyPI,
    ''' against the issued cost) and NakladyPI holds their document price. The stock cost of the year (Naklady) is taken
    ''' from purchases (PE) when the setting ZakazkyBilanciaNakladyZNakupu is on, otherwise from issues (VI).
    ''' Nothing when the year has no such item.
    ''' </summary>
    Private Shared Function DajBilanciuPolFS(ByVal Parent As XPObjectObneDor, ByVal UctRok As String, ByVal NakladyZNakupu As Boolean) As BilanciaNapocetRok
        Dim lUow = DajUowRoka(Parent, UctRok)
        Try
            Dim Polozky As New XPCollection(Of tPolFS)(lUow, KriteriumParenta(Parent, "DokladFS", True))
            If Polozky.Count = 0 Then Return Nothing
            Dim Bilancia As New BilanciaNapocetRok
            For Each Pol In Polozky
                Dim Doklad = Pol.DokladFS
                If TypeOf Doklad Is tDokladPE Then
                    Bilancia.NakladyPE += Pol.SpoluBezDPH
                ElseIf TypeOf Doklad Is tDokladVE Then
                    Bilancia.TrzbyVE += Pol.SpoluBezDPH
                    Bilancia.NakladyVE += Pol.SpoluUctovna
                ElseIf TypeOf Doklad Is tDokladVI Then
                    Bilancia.NakladyVI += Pol.SpoluUctovna
                ElseIf TypeOf Doklad Is tDokladPI Then
                    Bilancia.TrzbyPI += Pol.SpoluUctovna
                    Bilancia.NakladyPI += Pol.SpoluBezDPH
                End If
            Next
            Bilancia.Naklady = If(NakladyZNakupu, Bilancia.NakladyPE, Bilancia.NakladyVI)
            Return Bilancia
        Finally
            UvolniUowRoka(Parent, lUow)
        End Try
    End Function

    ''' <summary>
    ''' Cash-book items of the year booked to the case: income without VAT is revenue, expense without VAT is cost.
    ''' Cash items name no equipment, so an equipment item gets nothing here.
    ''' </summary>
    Private Shared Sub NapocitajNakladyAVynosyPokladne(ByVal Parent As XPObjectObneDor, ByVal UctRok As String, ByVal Bilancia As BilanciaNapocetRok)
        If Not TypeOf Parent Is tPripad Then Exit Sub
        Dim lUow = DajUowRoka(Parent, UctRok)
        Try
            For Each Pol In New XPCollection(Of tPokladnicnyDokladPol)(lUow, CriteriaOperator.Parse("Zakazka.Oid = ?", Parent.Oid))
                Bilancia.VynosyPokladna += Pol.Prijem - Pol.PrijemDPH
                Bilancia.NakladyPokladna += Pol.Vydaj - Pol.VydajDPH
            Next
        Finally
            UvolniUowRoka(Parent, lUow)
        End Try
    End Sub

    ''' <summary>
    ''' Cash-journal (peňažný denník) rows of the year booked to the case: income is revenue, expense is cost.
    ''' Journal rows name no equipment, so an equipment item gets nothing here.
    ''' </summary>
    Private Shared Sub NapocitajNakladyAVynosyDennika(ByVal Parent As XPObjectObneDor, ByVal UctRok As String, ByVal Bilancia As BilanciaNapocetRok)
        If Not TypeOf Parent Is tPripad Then Exit Sub
        Dim lUow = DajUowRoka(Parent, UctRok)
        Try
            For Each Riadok In New XPCollection(Of tPenaznyDennik)(lUow, CriteriaOperator.Parse("Zakazka.Oid = ?", Parent.Oid))
                Bilancia.VynosyDennik += Riadok.Prijem
                Bilancia.NakladyDennik += Riadok.Vydaj
            Next
        Finally
            UvolniUowRoka(Parent, lUow)
        End Try
    End Sub

    ''' <summary>
    ''' Price offers (not enquiries) of the year that belong to the parent: their items without VAT are the expected
    ''' revenue, split into material/goods (stock, packaging and consignment cards), work (non-stock cards) and other
    ''' (items without a catalogue card).
    ''' </summary>
    Private Shared Sub NapocitajCenovePonuky(ByVal Parent As XPObjectObneDor, ByVal UctRok As String, ByVal Bilancia As BilanciaNapocetRok)
        Dim lUow = DajUowRoka(Parent, UctRok)
        Try
            For Each Pol In New XPCollection(Of tPolCPCD)(lUow, KriteriumParenta(Parent, "DokladCPCD", True))
                If Not TypeOf Pol.DokladCPCD Is tDokladCP Then Continue For
                Dim Suma = Pol.SpoluBezDPH
                Bilancia.VynosZCenPonuky += Suma
                If Pol.Katalog Is Nothing Then
                    Bilancia.CpOstatne += Suma
                ElseIf Pol.Katalog.Charakter = eCharakterKarty.Neskladová Then
                    Bilancia.CpPraca += Suma
                Else
                    Bilancia.CpMaterialTovar += Suma
                End If
            Next
        Finally
            UvolniUowRoka(Parent, lUow)
        End Try
    End Sub

End Class
