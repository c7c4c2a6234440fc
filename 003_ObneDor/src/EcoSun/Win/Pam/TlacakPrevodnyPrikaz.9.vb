' Sums monthly payroll amounts for payment orders and turns each amount into an order line. The
' SOLLATRA, union and social fund helpers total stored payroll results for one month and year,
' AND-combined with the criteria from DajCriteriaPreGenerovaneHS. The deduction helper instead
' narrows by an explicit list of HS keys. PridajRiadokDoPrikazu builds one tPrikazPolozka in the
' shared unit of work Uow from an amount, an account and symbols, and skips zero amounts and
' missing accounts. The advance button refills the advance data and reloads the order values.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Totals PrispevokSOLLATRA over tPamMzdyVypocet rows for the month and year whose employment
    ''' parameters point to the given SOLLATRA record. If Uow.Evaluate yields Nothing, assigning it
    ''' to the Decimal gives 0.
    ''' </summary>
    Private Function VratCiastkuSOLLATRA(ByVal in_OidSOLLATRA As Guid, ByVal lMesiac As Integer, ByVal lRok As Integer, Optional lNepravidelny As Boolean = False)
        Dim bCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Parametre.PamSOLLATRA.Oid = ? AND Mesiac = ? AND Rok = ?", in_OidSOLLATRA, lMesiac, lRok)
        bCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, bCriteria, DajCriteriaPreGenerovaneHS("PracPomer.Parametre.HS.Oid"))

        Dim Ciastka As Decimal
        Ciastka = Uow.Evaluate(GetType(tPamMzdyVypocet), DevExpress.Data.Filtering.CriteriaOperator.Parse("Sum(PrispevokSOLLATRA)"), bCriteria)
        Return Ciastka
    End Function

    Private Function VratCiastkuOdbory(ByVal in_OidOdbory As Guid, ByVal lMesiac As Integer, ByVal lRok As Integer, Optional lNepravidelny As Boolean = False)
        ' Only payroll items with wage code M130 count. The union is reached through the
        ' employee's master parameters, but the HS filter uses the employment path of
        ' tPamMzdyVypocetPolozky.
        Dim bCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("PracovnyPomer.Zamestnanec.PamKmenParametre.OdborovyZvaz.Oid = ? AND Mesiac = ? AND Rok = ? AND MzdovaPolozka.Kod = ?", in_OidOdbory, lMesiac, lRok, "M130")
        bCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, bCriteria, DajCriteriaPreGenerovaneHS("PracovnyPomer.Parametre.HS.Oid"))

        Dim Ciastka As Decimal
        Ciastka = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), DevExpress.Data.Filtering.CriteriaOperator.Parse("Sum(Ciastka)"), bCriteria)
        Return Ciastka
    End Function

    ''' <summary>
    ''' With a non-empty HS list, only deductions of employees paid in those HS that month count;
    ''' otherwise every archived row of the deduction for that month is summed.
    ''' </summary>
    Private Function VratCiastkuZrazky(ByVal in_OidZrazka As Guid, ByVal lMesiac As Integer, ByVal lRok As Integer, ByVal in_ZaHS As List(Of Guid))
        Dim query As New XPQuery(Of tPamZrazkyArchiv)(Uow)
        If in_ZaHS IsNot Nothing AndAlso in_ZaHS.Count > 0 Then
            ' Distinct employees that have a payroll calculation for the month and year in any
            ' listed HS.
            Dim zamestnanci = (From vypocet In New XPQuery(Of tPamMzdyVypocet)(Uow)
                               Where vypocet.Mesiac = lMesiac AndAlso
                               vypocet.Rok = lRok AndAlso
                               in_ZaHS.Contains(vypocet.PracPomer.Parametre.HS.Oid)
                               Select vypocet.PracPomer.Zamestnanec).Distinct.ToList
            ' Adds Zrazka over archive rows of this deduction for the month whose owner is among
            ' those employees.
            Dim vyrazky = (From a In query
                           Where a.Zrazky.Oid = in_OidZrazka AndAlso
                               a.Mesiac = lMesiac AndAlso a.Rok = lRok AndAlso
                               zamestnanci.Contains(a.Zrazky.Zamestnanec)
                           Select a).ToList.Where(Function(x) zamestnanci.Contains(x.Zrazky.Zamestnanec)).Sum(Function(a) a.Zrazka)
            Return vyrazky
        Else
            Return (From a In query
                    Where a.Zrazky.Oid = in_OidZrazka AndAlso
                        a.Mesiac = lMesiac AndAlso a.Rok = lRok
                    Select a.Zrazka).ToList.Sum()
        End If
    End Function

    Private Function VratCiastkuSocialnyFond(ByVal lMesiac As Integer, ByVal lRok As Integer, Optional lNepravidelny As Boolean = False)
        ' The configured rate is used as a percentage of the base.
        Dim bVyskaSocialnehoFondu As Decimal = DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam.VyskaSocFondu
        ' Employments flagged NepocitajSocialnyFond add nothing to the base.
        Dim bCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND PracPomer.NepocitajSocialnyFond <> True", lMesiac, lRok)
        bCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, bCriteria, DajCriteriaPreGenerovaneHS("PracPomer.Parametre.HS.Oid"))

        ' Suma zakladu socialneho fondu
        Dim llZakladSocFondu As Decimal
        llZakladSocFondu = Uow.Evaluate(GetType(tPamMzdyVypocet), DevExpress.Data.Filtering.CriteriaOperator.Parse("Sum(ZakladSocialnehoFondu)"), bCriteria)

        ' If either the base or the rate is zero, the result is 0. Example: a base of 20000 at
        ' rate 1.5 gives 20000 * 1.5 / 100 = 300.
        If llZakladSocFondu * bVyskaSocialnehoFondu = 0 Then
            Return 0
        Else
            Return ((llZakladSocFondu * bVyskaSocialnehoFondu) / 100)
        End If
    End Function

    ''' <summary>
    ''' The new item comes back through the ByRef in_PolozkyPrikazu and is tied to the header
    ''' through PrikazHlavicka. When a line is skipped, the argument keeps its previous value.
    ''' </summary>
    Private Sub PridajRiadokDoPrikazu(ByRef in_PolozkyPrikazu As tPrikazPolozka,
                                      ByRef in_HlavickaPrikazu As tPrikazHlavicka,
                                      ByVal in_Cislo As Integer,
                                      ByVal in_DruhPamUhrady As enumDruhPamUhrady,
                                      ByVal in_Ciastka As Decimal, ByVal in_Ucet As tBankovyUcet,
                                      ByVal in_Konstantny As String, ByVal in_Variabilny As String, ByVal in_Specificky As String,
                                      ByVal in_Mesiac As Integer, ByVal in_Rok As Integer,
                                      ByVal in_Oid As Guid, ByVal in_HS As tHS,
                                      ByVal in_Poznamka As String, ByVal in_Ucel As String, Optional in_ZamestnanecMeno As String = "")

        ' A missing account is reported with a stop icon, naming the employee or, if no name is
        ' given, the note. No item is created.
        If IsNothing(in_Ucet) Then
            lInfoList.PridajRiadok(String.Format("Záznam príkazu na úhradu - {0}: {1}", in_DruhPamUhrady, IIf(String.IsNullOrEmpty(in_ZamestnanecMeno), in_Poznamka, in_ZamestnanecMeno)), " nemá uvedený bankový účet!", EnumObrazok.stopka)
            Exit Sub
        End If

        ' Ak existuje ciastka, vlozi novu polozku v prikaze, inak vynechan.
        If in_Ciastka = 0 Then Exit Sub

        in_PolozkyPrikazu = New tPrikazPolozka(Uow) With {.Cislo = in_Cislo,
            .DruhPamUhrady = in_DruhPamUhrady,
            .Ciastka = in_Ciastka,
            .BankovyUcetKam = in_Ucet,
            .Datum = Now,
            .KonstantnySymbol = in_Konstantny,
            .Mesiac = in_Mesiac,
            .Rok = in_Rok,
            .OidPracPomeru = in_Oid,
            .HS = in_HS,
            .Poznamka = in_Poznamka,
            .PrikazHlavicka = in_HlavickaPrikazu,
            .ZamestnanecMeno = in_ZamestnanecMeno}

        ' For Dochodok2 the specific symbol uses the month after the pay month. Month 12 of year Y
        ' rolls to month 01 of Y+1, so "MMRRRR" gives "0199" followed by Y+1, and "RRRRMM" gives
        ' Y+1 followed by "9901".
        If in_DruhPamUhrady = enumDruhPamUhrady.Dochodok2 Then
            Dim llRRRRMM As String
            Dim llNextDate As Date = New Date(in_Rok, in_Mesiac, 1).AddMonths(1)
            Dim llMonth = llNextDate.Month.ToString.PadLeft(2, "0"c)
            Dim llYear = llNextDate.Year.ToString

            ' in_Specificky is either one of these two literal layouts or a mask resolved by
            ' MaskaSymbolov.
            Select Case in_Specificky
                Case "MMRRRR"
                    llRRRRMM = String.Format("{0}99{1}", llMonth, llYear)
                Case "RRRRMM"
                    llRRRRMM = String.Format("{0}99{1}", llYear, llMonth)
                Case Else
                    llRRRRMM = DatoveFunkciePAM.MaskaSymbolov(AplikaciaData, in_Specificky, True, 0)
            End Select
            in_PolozkyPrikazu.SpecifickySymbol = llRRRRMM
        Else
            in_PolozkyPrikazu.SpecifickySymbol = DatoveFunkciePAM.MaskaSymbolov(AplikaciaData, in_Specificky, True, 0)
        End If

        in_PolozkyPrikazu.Ucel = in_Ucel

        in_PolozkyPrikazu.VariabilnySymbol = DatoveFunkciePAM.MaskaSymbolov(AplikaciaData, in_Variabilny, True, 0)
        ' The currency is the home currency from global settings, fetched through Uow so that it
        ' belongs to the same unit of work as the item.
        in_PolozkyPrikazu.Mena = Uow.FindObject(Of tMena)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.Oid))
        ' Generated lines are marked as not entered by hand.
        in_PolozkyPrikazu.ZadaneRucne = False
    End Sub

    Private Sub BSimpleButtonZaloha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZaloha.Click
        ' Ak mame zadanu vysku zalohy v textboxe, tak pri klinuti na tlacidlo Naplnit odosle parameter s ktorym naplni nahlad na tlac pre zalohu
        If BCheckEditZaloha.Checked And CDec(BCalcEditZaloha.EditValue) > 0 Then
            NaplnNaUhraduZalohy()
            NacitajHodnotyNaPrikaz()
            Refresh()
        End If
    End Sub
End Class
End Namespace
