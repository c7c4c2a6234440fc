' Computes the hourly average used for wage compensations for one employment relation and stores
' it on the shared VypocetMzdy state. For organization types other than contributory or budgetary,
' it keeps a nonzero Priemer, else reads the largest stored average for the shifted quarter, else
' estimates one. For those two types it divides the month's monthly-average bases by days and
' daily hours. Both paths then raise the result to two minimum hourly rates and copy it to
' PriemerNaPrekazky80Perc.
Imports ObneDor.EcoSun.Data.DennikMzdovejUctareni.VypocetMzdy.USTanovenie
Imports ObneDor.EcoSun.Data.Utils
Imports DevExpress.Data.Filtering

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Priemer na náhrady"

    Private Sub NastavPriemerNaNahrady(in_PracPomer As tPamPracovnyPomer, ByRef lKvartal As Integer, ByRef lRok As Integer, lPamMzdyVypocet As PamMzdyVypocet)
        If TypVlastnejOrganizacie <> EnumTypOrganizacie.Prispevkova_organizacia AndAlso TypVlastnejOrganizacie <> EnumTypOrganizacie.Rozpoctova_organizacia Then
            ' DalsiKvartal shifts lKvartal and lRok in place; they are ByRef, so the caller also
            ' sees the shifted quarter.
            DalsiKvartal(lKvartal, lRok, -2, -1, -1)

            If Me.Priemer = 0 Then
                Me.Priemer = CDec(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("Max(Priemer)"), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? and Kvartal=? ", in_PracPomer.Oid, lRok, lKvartal)))

                ' An estimate from the planned daily fund is used when no stored average exists or
                ' it is zero.
                If Me.Priemer = 0 Then Me.Priemer = VypocitajPravdepodobnyPriemerNaNahradu(in_PracPomer, lPamMzdyVypocet.PlanovanyDennyFond)
            End If
        Else
            Dim lPPVzoznam = Me.DictPamMzdyVypocetPolozky(in_PracPomer.Oid)
            Dim lKalDniZaMesiac As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), lPamMzdyVypocet.PlanovanyDennyFond, False, False)
            Dim lDenneHodiny As Decimal = DajPlanovanyDennyFond(in_PracPomer.Parametre)
            'Zaklad na priemer beriem len tie polozky s priemer ppu Mesačne
            Dim lPPVZaklad = lPPVzoznam.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.PriemerPrePPU = enumKamPriemerPPU.Mesačne And x.HodinovaSadzba = False)

            Dim lSumZaklad As Decimal = lPPVZaklad.Sum(Function(c) c.Zaklad)
            ' If no monthly bases exist, the base wage is used instead.
            If lSumZaklad = 0 AndAlso Me.ZakladnaMzda <> 0 Then lSumZaklad = Me.ZakladnaMzda

            If lKalDniZaMesiac > 0 AndAlso lDenneHodiny > 0 Then
                ' Example: bases 1200, 20 calendar working days, 8 hours gives 1200/20/8 = 7.5; a
                ' zero divisor leaves Priemer unchanged.
                Me.Priemer = Math.Round(lSumZaklad / lKalDniZaMesiac / lDenneHodiny, 4, MidpointRounding.AwayFromZero)
            End If
        End If

        ' Each floor only raises Priemer, so the larger minimum rate wins.
        Dim lKalDniMzdaBezPracDniMD As Decimal = MinimalnaHodinovaSadzba(in_PracPomer, False, False)
        If Me.Priemer < lKalDniMzdaBezPracDniMD Then Me.Priemer = lKalDniMzdaBezPracDniMD
        Dim lKalDniMzdaBezPracDni As Decimal = MinimalnaHodinovaSadzbaStupenRezim(in_PracPomer, Me.PamNastaveniaGlobal, 0, 0)
        If Me.Priemer < lKalDniMzdaBezPracDni Then Me.Priemer = lKalDniMzdaBezPracDni
        Me.PriemerNaPrekazky80Perc = Me.Priemer
    End Sub

#End Region ' Priemer na náhrady

End Class
