Imports DevExpress.Xpo

' Written from its callers (tUctZavVykazJU.NapocetzPenaznehoDennika, NapocetPokladnaBanka): page 2's receipts and
' expenses from the cash-book columns, and the transit-items balance of page 3.
Partial Public Class tUctZavVykazJU

    ''' <summary>
    ''' Fills page 2's rows 1-3 and 5-10 with the cash-book columns 14-16 and 18-23 of the entries dated within
    ''' the statement's range (first day of MesOD/RokOD to the last day of MesDO/RokDO). Rows 4, 11 and 12 are
    ''' the totals PrepocetTabulky computes. Each row is rounded to whole euros like the rows of page 3.
    ''' </summary>
    Private Sub NapocetPrijmyVydavkyPD()
        Dim lDatumDO As New Date(Me.RokDO, Me.MesDO, Date.DaysInMonth(Me.RokDO, Me.MesDO))
        Dim lDatumOD As New Date(Me.RokOD, Me.MesOD, 1)

        Dim lZaznamy = (From s In Me.Uow.Query(Of tPenaznyDennik)() Where
                            s.Datum.Date >= lDatumOD And s.Datum.Date <= lDatumDO).ToList()

        Me.S02r01PredajTovaru = Math.Round(lZaznamy.Sum(Function(s) s.S014), 0)
        Me.S02r02PredajVyrobkov = Math.Round(lZaznamy.Sum(Function(s) s.S015), 0)
        Me.S02r03ostatnePrijmy = Math.Round(lZaznamy.Sum(Function(s) s.S016), 0)
        Me.S02r05zasoby = Math.Round(lZaznamy.Sum(Function(s) s.S018), 0)
        Me.S02r06sluzby = Math.Round(lZaznamy.Sum(Function(s) s.S019), 0)
        Me.S02r07mzdy = Math.Round(lZaznamy.Sum(Function(s) s.S020), 0)
        Me.S02r08poistne = Math.Round(lZaznamy.Sum(Function(s) s.S021), 0)
        Me.S02r09socFond = Math.Round(lZaznamy.Sum(Function(s) s.S023), 0)
        Me.S02r10vydavky = Math.Round(lZaznamy.Sum(Function(s) s.S022), 0)
    End Sub

    ''' <summary>
    ''' Balance of the transit-items journals (agenda code 4, eJUagenda.PriebeznaPolozka): their opening balance
    ''' plus receipts minus expenses in the range, under the same sign rule as the cash and bank journals.
    ''' </summary>
    Private Function DajZostatokPriebeznaPolozka(agenda As Integer, luow As UnitOfWorkEcoSun, mesDO As Integer, mesOD As Integer, rokDO As Integer, rokOD As Integer, AkeZostatky As eAkeZostatky) As Decimal
        Return DajZostatokPokladnaBanka(agenda, luow, mesDO, mesOD, rokDO, rokOD, AkeZostatky)
    End Function

End Class
