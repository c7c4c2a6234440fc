' Written from its caller (VypocetRZD.VypocitajRZD chooses the child tax bonus variant by the
' settlement year): each variant adds the family's children entitled to the bonus, computes the
' yearly claim with the year's rules (DajNarokNaDBrocneOdRoku2025 / ...OdRoku2023 / DajNarokNaDBrocne
' for 2022, which nothing else calls) and then settles it against the bonus already paid as
' VypocitajDanovyBonus does.
Partial Public Class VypocetRZD

    Private Sub VypocitajDanovyBonusOD2025(ByRef uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD)
        SkontrolujDetiNaRocnyDanovyBonus(uow, lRocneZD)
        Dim lMaximDB1_12 As Decimal = 0
        DajNarokNaDBrocneOdRoku2025(lRocneZD, lMaximDB1_12)
        VypocitajDanovyBonus(uow, lRocneZD)
    End Sub

    Private Sub VypocitajDanovyBonusOD2023(ByRef uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD)
        SkontrolujDetiNaRocnyDanovyBonus(uow, lRocneZD)
        Dim lMaximDB1_12 As Decimal = 0
        DajNarokNaDBrocneOdRoku2023(lRocneZD, lMaximDB1_12)
        VypocitajDanovyBonus(uow, lRocneZD)
    End Sub

    Private Sub VypocitajDanovyBonus2022(ByRef uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD)
        SkontrolujDetiNaRocnyDanovyBonus(uow, lRocneZD)
        Dim lMaximDB1_6 As Decimal = 0
        Dim lMaximDB7_12 As Decimal = 0
        DajNarokNaDBrocne(lRocneZD, lMaximDB1_6, lMaximDB7_12)
        VypocitajDanovyBonus(uow, lRocneZD)
    End Sub

End Class
