' s16g002t: the edit form's data set-up (called from its Load, not in any part): the rows of both grids are built from
' the open saldo of the chosen partner, currency and side, with the kinds 041's tJednostrannyZapocet sorts them by
' (invoice side: Faktura, Preuhradene of a credit note; credit side: Dobropis, Preuhradene of an invoice, Predfaktura).
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditJednostrannyZapocet

    ''' <summary>
    ''' Builds the grids from the open saldo without proformas; InicializaciaDataAjPredfaktury
    ''' builds them with proformas.
    ''' </summary>
    Private Sub InicializaciaData()
        InicializaciaDataCore(False)
    End Sub

    Private Sub InicializaciaDataAjPredfaktury()
        InicializaciaDataCore(True)
    End Sub

    ''' <summary>
    ''' Each choice falls back to the offset record when nothing is picked. For example, with
    ''' VyberTyp Ziadny and a stored Typ of DosleFaktury, the side is Záväzky and its proforma side
    ''' is PredfaktúryZáväzky; any other type gives Pohľadávky.
    ''' </summary>
    Private Sub InicializaciaDataCore(ajPredfaktury As Boolean)
        Dim zapocet As tJednostrannyZapocet = EditObjectJednostrannyZapocet
        Dim organizacia As tOrganizacia = If(VyberOrganizacia, zapocet.Organizacia)
        Dim mena As tMena = If(VyberMena, zapocet.Mena)
        ' When a currency is chosen, the Cm amounts are used and only saldo rows in that currency
        ' are read. With no currency, only rows without a currency are read.
        Dim cudzia As Boolean = mena IsNot Nothing
        Dim typ = If(VyberTyp = tJednostrannyZapocet.eJednostrannyZapocetTyp.Ziadny, zapocet.Typ, VyberTyp)
        Dim strana As eTypNorritec = If(typ = tJednostrannyZapocet.eJednostrannyZapocetTyp.DosleFaktury, eTypNorritec.Záväzky, eTypNorritec.Pohľadávky)
        Dim stranaPF As eTypNorritec = If(strana = eTypNorritec.Záväzky, eTypNorritec.PredfaktúryZáväzky, eTypNorritec.PredfaktúryPohľadávky)

        ' Both collections are recreated first. With no organisation, the method returns with them
        ' empty and the grids are not rebound.
        xpFA = New XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka)(Uow, False)
        xpDO = New XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka)(Uow, False)
        If organizacia Is Nothing Then Return

        ' Holds saldo Oids, so each saldo appears once: the offset's own items are added first,
        ' and the query loop skips them.
        Dim pridane As New HashSet(Of Guid)
        Dim pridaj = Sub(s As tSaldo, t As eTypPolozkyJednostrannehoZapoctu, doFA As Boolean, zapocitane As Decimal)
                         Dim r As New tJednostrannyZapocet.tEditPolozka(Uow, cudzia) With {.Inicializacia = True, .Datum = s.Datum, .TypPolozky = t, .Saldo = s}
                         ' The proforma ceiling is what was paid and not yet offset, plus this
                         ' item's own amount. For example, Uhrada 500, PoslaneZapocet 200 and
                         ' zapocitane 150 give a Maximum of 450.
                         If t = eTypPolozkyJednostrannehoZapoctu.Predfaktura Then r.Maximum = If(cudzia, s.CmUhrada - s.CmPoslaneZapocet, s.Uhrada - s.PoslaneZapocet) + zapocitane
                         r.Zapocet = zapocitane
                         r.Check = zapocitane <> 0
                         r.Inicializacia = False
                         If doFA Then xpFA.Add(r) Else xpDO.Add(r)
                         pridane.Add(s.Oid)
                     End Sub

        ' The items this offset already holds come first, with their amounts.
        For Each pol As tJednostrannyZapocetPolozky In zapocet.Polozky
            If pol.Saldo Is Nothing OrElse pridane.Contains(pol.Saldo.Oid) Then Continue For
            ' An existing item goes to the invoice grid when it is a Faktura, a Predfaktura2, or
            ' an overpaid credit note. Every other kind, Predfaktura included, goes to the other
            ' grid.
            Dim naFA = pol.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Faktura OrElse pol.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Predfaktura2 OrElse
                       (pol.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Preuhradene AndAlso pol.Saldo.Dobropis)
            pridaj(pol.Saldo, pol.TypPolozky, naFA, pol.Zapocet)
        Next

        Dim orgOid = organizacia.Oid
        Dim saldo As IQueryable(Of tSaldo) = From s In New XPQuery(Of tSaldo)(Uow)
                                             Where s.Organizacia.Oid = orgOid And (s.Typ = strana Or (ajPredfaktury And s.Typ = stranaPF))
                                             Select s
        If cudzia Then
            Dim menaOid = mena.Oid
            saldo = saldo.Where(Function(s) s.Mena.Oid = menaOid)
        Else
            saldo = saldo.Where(Function(s) s.Mena Is Nothing)
        End If
        saldo = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, saldo)

        ' ToList runs the query once; saldo rows already added from the offset's items are
        ' skipped.
        For Each s As tSaldo In saldo.ToList
            If pridane.Contains(s.Oid) Then Continue For
            If s.Typ = stranaPF Then
                ' A proforma offers what was paid on it and not yet offset.
                If If(cudzia, s.CmUhrada - s.CmPoslaneZapocet, s.Uhrada - s.PoslaneZapocet) <> 0 Then pridaj(s, eTypPolozkyJednostrannehoZapoctu.Predfaktura, False, 0)
                Continue For
            End If
            ' For example, an invoice with Predpis 1000, Uhrada 300 and PoslaneZapocet 200 leaves
            ' 500 open and lands in the invoice grid as Faktura. With Uhrada 1200 it leaves -400
            ' and becomes Preuhradene in the second grid.
            Dim otvorene = If(cudzia, s.CmPredpis - s.CmUhrada - s.CmPoslaneZapocet, s.Predpis - s.Uhrada - s.PoslaneZapocet)
            If otvorene = 0 Then Continue For
            If s.Dobropis Then
                ' A credit note is the mirror case: a negative balance is a Dobropis in the second
                ' grid, and a positive one is Preuhradene in the invoice grid.
                If otvorene < 0 Then pridaj(s, eTypPolozkyJednostrannehoZapoctu.Dobropis, False, 0) Else pridaj(s, eTypPolozkyJednostrannehoZapoctu.Preuhradene, True, 0)
            Else
                If otvorene > 0 Then pridaj(s, eTypPolozkyJednostrannehoZapoctu.Faktura, True, 0) Else pridaj(s, eTypPolozkyJednostrannehoZapoctu.Preuhradene, False, 0)
            End If
        Next

        ' The grids are bound only after both collections are filled.
        BGridControlFA.DataSource = xpFA
        BGridControlDO.DataSource = xpDO
    End Sub

End Class
End Namespace
