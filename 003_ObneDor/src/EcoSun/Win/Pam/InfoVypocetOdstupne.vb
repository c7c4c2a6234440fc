' Shows a dialog that multiplies a monthly workload figure, an average per unit of workload and a
' user-chosen multiplier into a rounded result for one employment relationship. On load,
' DajPriemerNaNahrady supplies the average. It first sums stored quarterly averages. If that sum
' is zero, it derives the average from the current month's wage records and, for agreement-type
' employment, from the previous quarter's computed wage items. Vypocet is the only place the
' result is written; it runs directly at load and, deferred, whenever the multiplier or an average
' field changes. All of these read the employment relationship given to the constructor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Public Class InfoVypocetOdstupne
    Inherits Fw.Win.bXtraForm

    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' May be Nothing; Vypocet checks for that and then shows a zero result.
    ''' </summary>
    Private lPracovnyPomer As tPamPracovnyPomer = Nothing

    Public Sub New(in_AplikaciaWin As Fw.Win.AplikaciaWin, in_PracPomer As tPamPracovnyPomer)
        MyBase.New(in_AplikaciaWin)

        lPracovnyPomer = in_PracPomer

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If

    End Sub

    ''' <summary>
    ''' BeginInvoke queues Vypocet on the form's message loop, so it runs after the current change
    ''' or validation event finishes. Vypocet itself rewrites BTextEditPriemernyUvazok, whose
    ''' Validated event is also handled here.
    ''' </summary>
    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSpinEditNasobok.ValueChanged, BTextEditPriemernyUvazok.Validated, BTextEditPriemerNaNahrady.Validated

        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Private Sub Vypocet()

        ' Any missing input gives a zero result: a zero average, no relationship or parameters, or
        ' zero contract hours.
        If CDec(BTextEditPriemerNaNahrady.EditValue) <> 0 AndAlso Not lPracovnyPomer Is Nothing AndAlso Not lPracovnyPomer.Parametre Is Nothing AndAlso lPracovnyPomer.Parametre.UvazokHodin <> 0 Then
            BTextEditPriemernyUvazok.EditValue = Math.Round(4.348D * lPracovnyPomer.Parametre.UvazokHodin, 2, MidpointRounding.AwayFromZero)
            ' Adding 0.00499999 before rounding pushes any remainder in the third decimal up a
            ' cent. For example, 40 hours gives 173.92, and 173.92 × 10.5 × 2 = 3651.32 stays
            ' 3651.32, while a product of 1.001 becomes 1.01.
            BTextEditVysledok.EditValue = Math.Round(CDec(BTextEditPriemernyUvazok.EditValue) * CDec(BTextEditPriemerNaNahrady.EditValue) * CDec(BSpinEditNasobok.EditValue) + 0.00499999D, 2, MidpointRounding.AwayFromZero)
        Else
            BTextEditVysledok.EditValue = 0D
        End If


    End Sub

    Private Sub InitProperties()

    End Sub

    ''' <summary>
    ''' Returns the stored sum of averages for the current quarter, or the derived value if that sum
    ''' is zero. The result stays zero when neither source yields anything.
    ''' </summary>
    Private Function DajPriemerNaNahrady(lPracovnyPomer As tPamPracovnyPomer) As Decimal

        ' Priemer z tabulky priemerov na nahradu za aktualny kvartal
        Dim lKvartal As Integer = DatoveFunkciePAM.DajKvartal(AplikaciaData.ROT.Obdobie)
        ' Only records with KvartalnaOdmenaCela equal to 0 for the application year and current
        ' quarter are summed. No matching rows are treated as zero by the check below.
        Dim lPriemerNahrady As Decimal = CDec(lPracovnyPomer.Session.Evaluate(GetType(tPamPriemeryNaNahradu),
                                                    CriteriaOperator.Parse($"Sum({ePamPriemeryNaNahradu.Priemer})"),
                                                    CriteriaOperator.Parse($"{ePamPriemeryNaNahradu.PracPomer}.{ePamPracovnyPomer.Oid}=? And {ePamPriemeryNaNahradu.Rok}=? And {ePamPriemeryNaNahradu.Kvartal}=? And {ePamPriemeryNaNahradu.KvartalnaOdmenaCela}=?",
                                                    lPracovnyPomer.Oid,
                                                    AplikaciaData.ROT.AppRok.Rok.ToInteger,
                                                    lKvartal,
                                                    0)))
        If lPriemerNahrady = 0 Then

            Using lUOW As New UnitOfWorkEcosunPam(Me.AplikaciaData)

                Dim lRok As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger
                Dim lObdobie As Integer = AplikaciaData.ROT.Obdobie

                Dim lPlat_Aktualny As Decimal = 0
                Dim lPlat_Dodatok As Decimal = 0
                Dim lDovolenaNahr_Aktualny As Decimal = 0
                ' vytvorit interval mzdoveho obdobia
                Dim lDatumOd As Date = New DateTime(lRok, lObdobie, 1)
                ' The interval runs from the first of the period month to the first of the next
                ' month, and December rolls over to January 1 of the next year. Because the upper
                ' bound is a first-of-month date, a record starting on that day still matches the
                ' criteria below.
                Dim lDatumDo As Date = New DateTime(IIf(lObdobie = 12, lRok + 1, lRok), IIf(lObdobie = 12, 1, lObdobie + 1), 1)
                Dim lCrit As CriteriaOperator = CriteriaOperator.Parse($"{ePamMzdove.PamPracovnyPomer}=? And {ePamMzdove.PlatnostOd}<=? And({ePamMzdove.PlatnostDo}>=? Or Isnull({ePamMzdove.PlatnostDo}))", lPracovnyPomer.Oid, lDatumDo, lDatumOd)

                Dim lMzdy_Aktualny As List(Of tPamMzdove) = New XPCollectionSun(Of tPamMzdove)(lUOW, lCrit).ToList

                lDatumDo = lDatumDo.AddDays(-1)
                ' Sums amounts whose parent item counts toward the average and uses the
                ' OdpracBezOvann method, excluding code M012.
                lPlat_Aktualny = lMzdy_Aktualny.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = enumKamPriemerPPU.Zapocitava And
                                                                        x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.OdpracBezOvannSkut_Absol_NahradaIndOnemoc AndAlso
                                                                        Not x.MzdovaPolozka.Kod = "M012").Sum(Function(c) c.Ciastka)

                lPlat_Dodatok = lMzdy_Aktualny.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = enumKamPriemerPPU.Zapocitava And
                                                                       x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Mzda_FixnaObjektovaMzda_Karencia AndAlso
                                                                       Not x.MzdovaPolozka.Kod = "M012").Sum(Function(c) c.Ciastka)

                ' Unlike the two sums above, this checks the calculation method on the item itself
                ' rather than on its parent. The sum is then used as a percentage.
                lDovolenaNahr_Aktualny = lMzdy_Aktualny.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = enumKamPriemerPPU.Zapocitava And
                                                                       x.MzdovaPolozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Odmena_Nahrada_10K).Sum(Function(c) c.Ciastka)

                'Ak mal v priemernom obdobi dohodu, tak k tomu musim pripocitat percento zo mzdovych poloziek, kde Priemer pre PPU je zapocitava.
                If lDovolenaNahr_Aktualny > 0 Then
                    Dim lPlat_Dohoda As Decimal = lMzdy_Aktualny.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = enumKamPriemerPPU.Zapocitava And
                                                                       x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.OdpracBezOvannSkut_Absol_NahradaIndOnemoc AndAlso
                                                                       x.MzdovaPolozka.Kod = "M003").Sum(Function(c) c.Ciastka)

                    ' nahradu za cas, v ktorom sa kazal ze je na PN, ale aj tak pracoval. Nie je to vsak nic ake nahrada za zdravotnu nespusobilost
                    Dim lPlat_PN As Decimal = lMzdy_Aktualny.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = enumKamPriemerPPU.Zapocitava And
                                                                       x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Mzda_FixnaObjektovaMzda_Karencia AndAlso
                                                                       x.MzdovaPolozka.Kod = "M002").Sum(Function(c) c.Ciastka)

                    ' Example: a percentage of 10 and M003 amounts of 500 add 50 to
                    ' lPlat_Aktualny. M002 amounts scale the same way into lPlat_Dodatok.
                    lPlat_Aktualny = lPlat_Aktualny + (lPlat_Dohoda * lDovolenaNahr_Aktualny / 100)
                    lPlat_Dodatok = lPlat_Dodatok + (lPlat_PN * lDovolenaNahr_Aktualny / 100)

                End If

                If lPracovnyPomer.Parametre.UvazokHodin > 0 Then
                    ' Only lPlat_Dodatok is divided by 21.74 and by hours/5; lPlat_Aktualny is
                    ' added unscaled. Example: 1000 with 40 hours gives 1000 / 21.74 / 8 ≈ 5.7498
                    ' when lPlat_Aktualny is 0.
                    lPriemerNahrady = CDec(Math.Round(lPlat_Dodatok / 21.74 / (lPracovnyPomer.Parametre.UvazokHodin / 5) + lPlat_Aktualny, 4, MidpointRounding.AwayFromZero))
                End If


                ' Fallback for agreement-type employment only: it uses the previous quarter's
                ' computed wage items when nothing above produced a value.
                If lPriemerNahrady = 0 AndAlso lPracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda Then

                    ' ziskat vymerovaci zaklad za predchadzajuci kvartal
                    ' ziskat mesiace

                    ' urcit kvartal
                    If lKvartal = 1 Then
                        lKvartal = 4
                    Else
                        lKvartal -= 1
                    End If
                    ' Example: previous quarter 2 gives months 4 to 6.
                    Dim lMesiacDo As Integer = lKvartal * 3
                    Dim lMesiacOd As Integer = lMesiacDo - 2
                    Dim lRokVypocet As Integer = lRok
                    If lKvartal > 0 Then
                        ' lKvartal is always at least 1 here, so the test always passes. Quarter 4
                        ' can only come from wrapping past quarter 1, so it is read from the prior
                        ' year.
                        lRokVypocet = IIf(lKvartal < 4, lRok, lRok - 1)
                    End If

                    Dim lUOW_AP As UnitOfWorkEcoSun = Nothing
                    If lObdobie <= 3 Then
                        ' For periods 1 to 3, a separate unit of work is obtained for lRokVypocet.
                        ' Later periods reuse the one already open.
                        lUOW_AP = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, lRokVypocet, eAplikaciaTyp.EcoSunPam, "1")
                    Else
                        lUOW_AP = lUOW
                    End If

                    ' sumovat tab. hruby zamestnanec CIASTKA - v zasade by to mala byt mzda, suma ostatnych mzdovych poloziek
                    Dim lMzdyCelkom As Decimal = CDec(lUOW_AP.Evaluate(GetType(tPamMzdyVypocetPolozky),
                                                CriteriaOperator.Parse($"Sum({ePamMzdyVypocetPolozky.Ciastka})"),
                                                CriteriaOperator.Parse($"{ePamMzdyVypocetPolozky.PracovnyPomer}=? And {ePamMzdyVypocetPolozky.Rok}=? And {ePamMzdyVypocetPolozky.Mesiac}>=? And {ePamMzdyVypocetPolozky.Mesiac}<=? And {ePamMzdyVypocetPolozky.MzdovaPolozka}.{ePamMzdovaPolozka.PriemerPrePPU} =?",
                                                    lPracovnyPomer.Oid,
                                                    lRokVypocet,
                                                    lMesiacOd,
                                                    lMesiacDo,
                                                    enumKamPriemerPPU.Zapocitava)))

                    If lMzdyCelkom > 0 AndAlso lPracovnyPomer.Parametre.UvazokHodin > 0 Then
                        ' Same scaling as above without the unscaled addend. Example: 3000 with 20
                        ' hours gives 3000 / 21.74 / 4 ≈ 34.4986.
                        lPriemerNahrady = CDec(Math.Round(lMzdyCelkom / 21.74 / (lPracovnyPomer.Parametre.UvazokHodin / 5), 4, MidpointRounding.AwayFromZero))
                    End If

                    lUOW_AP = Nothing

                End If

            End Using
        End If

        Return lPriemerNahrady

    End Function


    Private Sub InfoVypocetOdstupne_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The multiplier and the average must be set before Vypocet runs below, because Vypocet
        ' reads both fields.
        BSpinEditNasobok.EditValue = 1
        BTextEditPriemerNaNahrady.EditValue = DajPriemerNaNahrady(lPracovnyPomer)
        ' The workload field is only filled by Vypocet, so the user cannot edit it.
        BTextEditPriemernyUvazok.Enabled = False

        ' Called directly rather than through BeginInvoke, so the result is filled in as the form
        ' loads.
        Vypocet()
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click

        Me.Close()

    End Sub
End Class
End Namespace
