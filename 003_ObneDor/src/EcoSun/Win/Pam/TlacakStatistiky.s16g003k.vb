Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

' s16 g003k: the head count the personnel statistics are built on (another version's member; written from its callers).
Partial Class TlacakStatistiky

    ''' <summary>
    ''' Counts the employments of the period of in_PocetDni days from in_Zaciatok: io_Scitatel gets the employee-days
    ''' (each employment adds the days it runs within the period), io_Menovatel the average count (employee-days divided
    ''' by the days of the period). The kinds counted follow in_Restrikcia (regular: 000, 001, 002, 006, 014, 017, 020,
    ''' 025); with lUcni only the apprentices (030), as SucinSkratenychUvazkov; with lIbaSkratene only reduced working
    ''' time (UvazokHodin differs from UvazokHodinZP).
    ''' </summary>
    Private Sub ZistiPoctyZamestnancov(ByRef io_Scitatel As Decimal, ByRef io_Menovatel As Decimal, in_PocetDni As Integer, in_Zaciatok As Date,
                                       in_Restrikcia As tPamPracovnyPomer.enumRestrikciaZamPP, Optional lUcni As Boolean = False, Optional lIbaSkratene As Boolean = False)
        io_Scitatel = 0
        io_Menovatel = 0
        If in_PocetDni <= 0 Then Exit Sub
        Dim koniec As Date = in_Zaciatok.AddDays(in_PocetDni - 1)
        Dim druhy As String = If(lUcni, "'030'", "'000','001','002','006','014','017','020','025'")
        Dim kriterium As String = $"{tPamPracovnyPomer.CZaciatok} <= ? And ({tPamPracovnyPomer.CKoniec} >= ? Or Isnull({tPamPracovnyPomer.CKoniec})) And {tPamPracovnyPomer.CDruhZamestnania}.{tPamPracovnyPomer.CDruhZamestnania} In({druhy})"
        If lIbaSkratene Then kriterium &= $" And {tPamPracovnyPomer.CParametre}.{tParPraPom.CUvazokHodin}<>{tPamPracovnyPomer.CParametre}.{tParPraPom.CUvazokHodinZP}"
        Dim lPraPomCol As New XPCollectionSun(Of tPamPracovnyPomer)(Uow, CriteriaOperator.Parse(kriterium, koniec, in_Zaciatok))
        For Each lPraPom As tPamPracovnyPomer In lPraPomCol
            Dim od As Date = If(lPraPom.Zaciatok > in_Zaciatok, lPraPom.Zaciatok.Date, in_Zaciatok)
            Dim do_ As Date = koniec
            If lPraPom.Koniec IsNot Nothing AndAlso lPraPom.Koniec.Value.Date < koniec Then do_ = lPraPom.Koniec.Value.Date
            Dim dni As Integer = CInt((do_ - od).TotalDays) + 1
            If dni > 0 Then io_Scitatel += dni
        Next
        io_Menovatel = Math.Round(io_Scitatel / in_PocetDni, 2, MidpointRounding.AwayFromZero)
    End Sub

End Class
End Namespace
