' Works out how much of a month's wage advance and meal-allowance advance (lMesiac, lRok) is still
' unpaid. It compares the amounts computed for that month with the amounts already placed in
' payment order items of the matching kind. Both methods query through the shared Uow and narrow
' results by cost centre through DajCriteriaPreOstatne. The unpaid wage amount is shown in the
' form's edit and check box, while a positive meal-allowance remainder starts a transfer into a
' payment order.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakSelneRix


#Region "Zálohy na úhradu mzdy"
    Private Sub NacitajZalohy()

        Dim ZoznamStredisk As List(Of Guid) = DajZoznamStredisk()
        ' When this is False, the cost-centre condition in the query below is always true, so
        ' every cost centre is included.
        Dim FiltrovatPoHS As Boolean = FiltrovatOstatnePoHS()

        Dim MzdyPostupIdent As Decimal = 0
        Dim FiltrPreZálohu = New XPQuery(Of tPamMzdyVypocetPolozky)(Uow).Where(Function(a) a.Mesiac = lMesiac AndAlso
                                                           a.Rok = lRok AndAlso
                                                           a.PracovnyPomer.Parametre.ZalohaNaUcet = True AndAlso
                                                          (Not FiltrovatPoHS OrElse ZoznamStredisk.Contains(a.PracovnyPomer.Parametre.HS.Oid)))
        ' The projection runs in the query, but the code filter and the sum run in memory after
        ' ToList. The code test is a substring check against the literal list. An empty result
        ' sums to 0.
        MzdyPostupIdent = FiltrPreZálohu.Select(Function(v) New With {v.Ciastka, v.MzdovaPolozka.Kod}).ToList.FindAll(Function(x) "M804,M805".Contains(x.Kod.ToString)).Sum(Function(y) y.Ciastka)

        Dim whereClause = CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND DruhPamUhrady = ?", lMesiac, lRok, enumDruhPamUhrady.Zaloha_MZ)
        whereClause = GroupOperator.Combine(GroupOperatorType.And, whereClause, DajCriteriaPreOstatne("HS.Oid"))

        ' If no item matches, the aggregate can come back as Nothing, which CDec turns into 0.
        Dim PredchádzajúceZálohy As Decimal = CDec(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), whereClause))

        ' For example, 500 computed and 300 already ordered puts 200 in the edit and checks the
        ' box. 300 against 300 leaves 0 and an unchecked box.
        If MzdyPostupIdent - PredchádzajúceZálohy > 0 Then
            BCalcEditZaloha.EditValue = MzdyPostupIdent - PredchádzajúceZálohy
            BCheckEditZaloha.Checked = True
        Else
            BCalcEditZaloha.EditValue = 0
            BCheckEditZaloha.Checked = False
        End If

    End Sub
#End Region

#Region "Finančný príspevok na stravu"
    ''' <summary>
    ''' Compares the month's meal-allowance advance for the given meal mode with what payment orders
    ''' already hold for that mode. It transfers only when something is still owed.
    ''' </summary>
    Public Sub NacitajFinancnyPrispevokNaStravu(in_SposobStravovania As enumSposobStravovania)

        Dim Zaloha As Decimal
        Dim whereClause = CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND PrispevokNaStravuSposob = ?", lMesiac, lRok, in_SposobStravovania)
        whereClause = GroupOperator.Combine(GroupOperatorType.And, whereClause, DajCriteriaPreOstatne("PracPomer.Parametre.HS.Oid"))

        Dim PredchádzajúceZálohy As Decimal
        ' Cash allowance and gastro card each use their own source field and their own payment
        ' kind, so the two are never netted against each other. Any other mode leaves both totals
        ' at 0 and falls through to the message.
        If in_SposobStravovania = enumSposobStravovania.Strava_prispevok Then
            Zaloha = CDec(Uow.Evaluate(GetType(tPamFinPrispevokStrava), CriteriaOperator.Parse($"Sum({NameOf(tPamFinPrispevokStrava.FinPrispevokZaloha)})"), whereClause))
            PredchádzajúceZálohy = CDec(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), GroupOperator.Combine(GroupOperatorType.And, CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND DruhPamUhrady = ?", lMesiac, lRok, enumDruhPamUhrady.PrispevokNaStravu_Zaloha), DajCriteriaPreOstatne("HS.Oid"))))
        ElseIf in_SposobStravovania = enumSposobStravovania.Preukaz_Gastro_karta Then
            Zaloha = CDec(Uow.Evaluate(GetType(tPamFinPrispevokStrava), CriteriaOperator.Parse($"Sum({NameOf(tPamFinPrispevokStrava.ZalohaNaGastroKartu)})"), whereClause))
            PredchádzajúceZálohy = CDec(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), GroupOperator.Combine(GroupOperatorType.And, CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND DruhPamUhrady = ?", lMesiac, lRok, enumDruhPamUhrady.PrispevokNaGastroKartu_Zaloha), DajCriteriaPreOstatne("HS.Oid"))))
        End If
        If Zaloha - PredchádzajúceZálohy > 0 Then
            If in_SposobStravovania = enumSposobStravovania.Strava_prispevok Then
                ' The argument differs per mode: 99 for the cash allowance, 98 for the gastro
                ' card.
                PrevedMzdyDoPrikazuNaUhradu(99)
            ElseIf in_SposobStravovania = enumSposobStravovania.Preukaz_Gastro_karta Then
                PrevedMzdyDoPrikazuNaUhradu(98)
            End If
        Else
            ' Also reached when more has been ordered than computed, since the remainder is then
            ' negative.
            Info.Oznam("Zálohy finančných príspevkov na stravu sú prevedené v príkazoch na úhradu!")
        End If

    End Sub

#End Region

End Class
End Namespace
