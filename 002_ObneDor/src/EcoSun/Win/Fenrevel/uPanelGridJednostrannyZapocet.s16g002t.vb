' s16g002t: the list's data set-up before a new one-sided offset (called from PredEditForm, not in any part): one
' candidate per partner and currency with open saldo on the chosen side, summed as PridajDoZapoctu(AjPFa) take them
' (open invoices; open credit notes, negative; overpaid invoices; paid proformas not yet offset), as the twin
' uPanelGridVzajomnyZapocet.InicializaciaData builds its candidates.
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridJednostrannyZapocet

    ''' <summary>
    ''' Offers only invoice, credit-note and overpayment balances; proformas are left out.
    ''' </summary>
    Private Sub InicializaciaData(lTyp As tJednostrannyZapocet.eJednostrannyZapocetTyp)
        InicializaciaDataCore(lTyp, False)
    End Sub

    ''' <summary>
    ''' Also offers paid proformas of the same side that are not yet offset.
    ''' </summary>
    Private Sub InicializaciaDataAjPFa(lTyp As tJednostrannyZapocet.eJednostrannyZapocetTyp)
        InicializaciaDataCore(lTyp, True)
    End Sub

    Private Sub InicializaciaDataCore(lTyp As tJednostrannyZapocet.eJednostrannyZapocetTyp, ajPFa As Boolean)
        WaitForStartApp(True, "Prebieha načítanie organizácií...")
        Try
            PonukaOrganizacii = New XPCollectionSun(Of tZapocet.tVyberOrganizacie)(Uow, False)
            ' Received invoices take the liabilities side; any other offset type takes
            ' receivables.
            Dim strana As eTypNorritec = If(lTyp = tJednostrannyZapocet.eJednostrannyZapocetTyp.DosleFaktury, eTypNorritec.Záväzky, eTypNorritec.Pohľadávky)
            Dim stranaPF As eTypNorritec = If(strana = eTypNorritec.Záväzky, eTypNorritec.PredfaktúryZáväzky, eTypNorritec.PredfaktúryPohľadávky)

            Dim saldo As IQueryable(Of tSaldo) = From s In New XPQuery(Of tSaldo)(Uow)
                                                 Where s.Organizacia IsNot Nothing And (s.Typ = strana Or (ajPFa And s.Typ = stranaPF))
                                                 Select s
            ' The shared filter drops balances whose document type is not allowed in an offset,
            ' before any grouping.
            saldo = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, saldo)

            ' Grouping runs in memory on the loaded list. The Key fields make one candidate for
            ' each organisation and currency pair.
            For Each skupina In saldo.ToList.GroupBy(Function(s) New With {Key .Org = s.Organizacia, Key .Mena = s.Mena})
                ' A currency set on the balance means foreign-currency amounts, so the Cm fields
                ' are summed instead of the home ones.
                Dim cudzia = skupina.Key.Mena IsNot Nothing
                Dim sumaFA, sumaDO, sumaPreuhradene, sumaPFA As Decimal
                For Each s In skupina
                    If s.Typ = stranaPF Then
                        sumaPFA += If(cudzia, s.CmUhrada - s.CmPoslaneZapocet, s.Uhrada - s.PoslaneZapocet)
                        Continue For
                    End If
                    ' For example, an invoice with Predpis 100, Uhrada 30 and no offset leaves 70,
                    ' which goes to sumaFA. One with Uhrada 120 leaves -20, which adds 20 to
                    ' sumaPreuhradene. A zero result changes nothing.
                    Dim otvorene = If(cudzia, s.CmPredpis - s.CmUhrada - s.CmPoslaneZapocet, s.Predpis - s.Uhrada - s.PoslaneZapocet)
                    ' A credit note counts only while its open amount is negative; a zero or
                    ' positive one is skipped.
                    If s.Dobropis Then
                        If otvorene < 0 Then sumaDO += otvorene
                    ElseIf otvorene > 0 Then
                        sumaFA += otvorene
                    Else
                        sumaPreuhradene -= otvorene
                    End If
                Next
                Dim zaznam As New ZapocetOrgMena With {.Organizacia = skupina.Key.Org, .Mena = skupina.Key.Mena}
                If ajPFa Then
                    PridajDoZapoctuAjPFa(sumaFA, sumaDO, sumaPreuhradene, sumaPFA, zaznam)
                Else
                    PridajDoZapoctu(sumaFA, sumaDO, sumaPreuhradene, zaznam)
                End If
            Next
        Finally
            ' Runs in Finally, so the wait message is cleared even when a query or grouping
            ' throws.
            WaitForStartApp(False)
        End Try
    End Sub

End Class
End Namespace
