' s16g002t: the edit form's data set-up (called from its Load, not in any part): issued (Typ 1) and received (Typ -1)
' saldo of the chosen partner in the chosen currency with an open amount, plus the items this offset already holds,
' as the twin uPanelGridVzajomnyZapocet.InicializaciaData selects them.
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVzajomnyZapocet

    ''' <summary>
    ''' Existing items are added first with their stored amounts, then the partner's other open
    ''' saldo at zero; pridane keeps each saldo to one row across both passes.
    ''' </summary>
    Private Sub InicializaciaData()
        Dim zapocet As tVzajomnyZapocet = EditObjectVzajomnyZapocet
        Dim organizacia As tOrganizacia = If(VyberOrganizacia, zapocet.Organizacia)
        Dim mena As tMena = If(VyberMena, zapocet.Mena)
        Dim cudzia As Boolean = mena IsNot Nothing

        xpFV = New XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka)(Uow, False)
        xpFD = New XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka)(Uow, False)
        Dim pridane As New HashSet(Of Guid)
        Dim pridaj = Sub(s As tSaldo, zapocitane As Decimal)
                         ' Inicializacia is held True while Saldo and Zapocet are set and cleared
                         ' only after; Check is ticked exactly when the amount is non-zero.
                         Dim r As New tVzajomnyZapocet.tEditPolozka(Uow, cudzia) With {.Inicializacia = True, .Saldo = s}
                         r.Zapocet = zapocitane
                         r.Check = zapocitane <> 0
                         r.Inicializacia = False
                         ' Payables go to the FD grid, every other saldo type to FV.
                         If s.Typ = eTypNorritec.Záväzky Then xpFD.Add(r) Else xpFV.Add(r)
                         pridane.Add(s.Oid)
                     End Sub

        For Each pol As tVzajomnyZapocetPolozky In zapocet.Polozky
            ' Items without a saldo are skipped, and a saldo listed twice keeps only its first
            ' item's amount.
            If pol.Saldo Is Nothing OrElse pridane.Contains(pol.Saldo.Oid) Then Continue For
            pridaj(pol.Saldo, pol.Zapocet)
        Next

        If organizacia IsNot Nothing Then
            Dim orgOid = organizacia.Oid
            Dim saldo As IQueryable(Of tSaldo) = From s In New XPQuery(Of tSaldo)(Uow)
                                                 Where s.Organizacia.Oid = orgOid And (s.Typ = eTypNorritec.Pohľadávky Or s.Typ = eTypNorritec.Záväzky)
                                                 Select s
            If cudzia Then
                Dim menaOid = mena.Oid
                ' The open amount is prescribed minus paid minus already offset; for example 100 −
                ' 60 − 40 = 0 leaves the saldo out.
                saldo = saldo.Where(Function(s) s.Mena.Oid = menaOid And s.CmPredpis - s.CmUhrada - s.CmPoslaneZapocet <> 0)
            Else
                saldo = saldo.Where(Function(s) s.Mena Is Nothing And s.Predpis - s.Uhrada - s.PoslaneZapocet <> 0)
            End If
            saldo = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, saldo)
            For Each s As tSaldo In saldo.ToList
                ' A saldo already held by this offset keeps its stored amount instead of being
                ' re-added at zero.
                If Not pridane.Contains(s.Oid) Then pridaj(s, 0)
            Next
        End If

        BGridControlFV.DataSource = xpFV
        BGridControlFD.DataSource = xpFD
    End Sub

End Class
End Namespace
