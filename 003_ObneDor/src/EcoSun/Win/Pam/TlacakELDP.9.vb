' Fills print records for a payroll report. DajBonusTab walks each employment month by month and
' builds one item per child, holding the months the tax bonus applied, that child's bonus total
' and a running bonus sum in Pole49. Mincovka splits a payout amount into counts per denomination
' and stores them in fields named "Pole" plus a position. DajBonusTab sets the shared
' tPamPracovnyPomer.Platnost while it works and clears it at the end.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ControlsBase
Imports ObneDor.Fw.Win.FmBrowseBase
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraScheduler.UI

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun


    Private Sub DajBonusTab(ByVal in_Zamestnanec As tPamKmen, ByRef in_Rec As tTlacakPam)
        Dim VymeriavaciZakladDane As Decimal = 0
        Dim DanovyBonusMinDanZakl As Decimal = 0
        Dim DanovyBonus As Decimal = 0
        Dim Rok As Integer = AplikaciaData.ROT.AppRok.Rok
        Dim PrveDietatoNaPlanZlavu As Integer = 0
        Dim RodnychClenov As Integer = 0
        Dim BonusNaDany_mesiac As Decimal = 0
        Dim BonusNaDietaSum As Decimal = 0
        Dim Dieta As tTlacakPamPolozky

        ' Employments are processed in order of their start date.
        Dim sorts As New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty($"{"Zaciatok"}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        in_Zamestnanec.PracovnePomery.Sorting = sorts
        Dim sorts1 As DevExpress.Xpo.SortProperty
        For Each PracovnyPomer As tPamPracovnyPomer In in_Zamestnanec.PracovnePomery

            For Mesiac = 1 To RFtel

                ' The shared validity date is set before Parametre is read, so that the settings
                ' are evaluated for this month.
                tPamPracovnyPomer.Platnost = New Date(Rok, Mesiac, 1)

                If PracovnyPomer.Parametre.UplatnitBonus Then

                    DanovyBonusMinDanZakl = CType(AplikaciaData, AplikaciaDataEcosun).NastaveniaPam.GlobalPam.DanovyBonusMinDanZakl
                    DanovyBonus = CType(AplikaciaData, AplikaciaDataEcosun).NastaveniaPam.GlobalPam.DanovyBonus

                    ' Adds up the tax base of all payroll runs for this year, month and
                    ' employment. The bonus applies only if that sum is positive and not below the
                    ' global minimum.
                    VymeriavaciZakladDane = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.VymeriavaciZakladDane)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.PracPomer)}=?", AplikaciaData.ROT.AppRok.Rok, Mesiac, PracovnyPomer)))

                    If VymeriavaciZakladDane > 0 AndAlso Not DanovyBonusMinDanZakl > VymeriavaciZakladDane Then
                        PrveDietatoNaPlanZlavu = 0
                        sorts1 = New DevExpress.Xpo.SortProperty("BonusOd", DevExpress.Xpo.DB.SortingDirection.Descending)
                        in_Zamestnanec.Rodina.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {sorts1})
                        For Each Dieta1 As tPamRodina In in_Zamestnanec.Rodina
                            ' A child counts if its bonus window overlaps the month. BonusOd must
                            ' be on or before the first day of the next month, and BonusDo must be
                            ' empty or on or after the first of this month. When Mesiac equals
                            ' RFtel, the next month wraps to January of the following year.
                            If Dieta1.TypOsoby = enumTypOsoby.Dieta AndAlso Dieta1.BonusOd <= New Date(If(Mesiac = RFtel, Rok + 1, Rok), If(Mesiac = RFtel, 1, Mesiac + 1), 1) AndAlso (Dieta1.BonusDo = Nothing OrElse Dieta1.BonusDo >= New Date(Rok, Mesiac, 1)) Then
                                If Dieta1.DanovyBonus Then
                                    ' The lookup runs inside the transaction, so items created
                                    ' earlier in this run are found again and the same child does
                                    ' not get a second item.
                                    Dieta = Uow.FindObject(Of tTlacakPamPolozky)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tTlacakPamPolozky.DietaRodneCislo)}=?", Dieta1.RodneCislo))

                                    If Dieta Is Nothing Then
                                        Dieta = New tTlacakPamPolozky(Uow) With {.DietaRodneCislo = Dieta1.RodneCislo,
                                            .DietaMeno = Dieta1.Meno,
                                            .DietaPriezvisko = Dieta1.Priezvisko}
                                        in_Rec.Polozky.Add(Dieta)
                                    End If

                                    ' Months pile up as "1,2,3,". The trailing comma is removed
                                    ' after all employments are done.
                                    Dieta.DietaMesiace &= Mesiac.ToString & ","
                                    Dieta.DietaBonus += DanovyBonus
                                    BonusNaDietaSum += DanovyBonus
                                End If

                            End If
                        Next

                    End If
                End If
            Next

            ' BonusNaDietaSum is never reset, so Pole49 holds the total across all employments
            ' processed so far.
            in_Rec.SetMemberValue("Pole49", Zaokruhli(BonusNaDietaSum, 2))

        Next

        For Each Polozka As tTlacakPamPolozky In in_Rec.Polozky
            Polozka.DietaMesiace = Polozka.DietaMesiace.Substring(0, Polozka.DietaMesiace.Length - 1)
        Next


        ' Clears the shared date so later code does not read a stale month.
        tPamPracovnyPomer.Platnost = Nothing
    End Sub

    Private Sub Mincovka(ByVal in_NaVyplatu As Decimal, ByRef in_NewRec As tTlacak)
        Dim NaVyplatu As Decimal = in_NaVyplatu

        Dim PoctyMincovka As Integer

        Dim ArrayMinc As Decimal() = {200D, 100D, 50D, 20D, 10D, 5D, 2D, 1D, 0.5D, 0.2D, 0.1D, 0.05D, 0.02D, 0.01D}

        Dim PoziciaMincovky As Integer = UPtel
        ' Stops once the amount reaches zero, so smaller denominations are left unset. For
        ' example, 37.85 gives one each of 20, 10, 5, 2, 0.5, 0.2, 0.1 and 0.05.
        Do While NaVyplatu > 0 And PoziciaMincovky < 24
            ' Int takes the floor of amount divided by denomination. The array is indexed from
            ' zero by offsetting the position by UPtel.
            PoctyMincovka = System.Convert.ToInt32(Int(NaVyplatu / ArrayMinc(PoziciaMincovky - UPtel)))
            in_NewRec.SetMemberValue("Pole" & CStr(PoziciaMincovky), CStr(PoctyMincovka))
            NaVyplatu = NaVyplatu - CDec(PoctyMincovka) * ArrayMinc(PoziciaMincovky - UPtel)
            PoziciaMincovky += 1
        Loop
    End Sub

End Class


End Namespace
