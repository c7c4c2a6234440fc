' Fills the statistics form's edit fields with record counts and gives helpers for building
' statistics filters and summing hours. The first method counts tTlacakPam records through Uow,
' once per CPole1 value "Ž" and "M", alone and combined with flags set to "1" in other fields. The
' shared helper ANDs a filter on StatisDoplnkovyKod onto criteria, reaching that field by a path
' that depends on the queried type. The last function adds up UvazokHodin of employment relations
' that span a given period and whose hours differ from UvazokHodinZP.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Private Sub NapocitatPoctyPrvaPomoc(inColekcia As XPCollectionSun)

        ' Each Uow.Evaluate runs a COUNT over the tTlacakPam records that match the criteria, and
        ' the result goes straight into the field's EditValue. The two parameters in the criteria
        ' are bound in order, so "Ž" is compared with CPole1.
        Me.BTextEditPocetZien.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                           $"{tTlacakPam.CPole1}=?", "Ž"))
        Me.BTextEditPocetMuzov.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                          $"{tTlacakPam.CPole1}=?", "M"))
        ' From here on, each pair of fields counts the same flag column, CPole2 through CPole10,
        ' for "Ž" and then "M". A record is counted only when that column holds exactly "1".
        Me.BTextEditZeny25.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole2}=?", "Ž", "1"))
        Me.BTextEditMuzi25.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                          $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole2}=?", "M", "1"))
        Me.BTextEditZeny25Az55.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole3}=?", "Ž", "1"))
        Me.BTextEditMuzi25Az55.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse($"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole3}=?", "M", "1"))
        Me.BTextEditZenyNad55.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole4}=?", "Ž", "1"))
        Me.BTextEditMuziNad55.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse($"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole4}=?", "M", "1"))

        Me.BTextEditZenyZakladne.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole5}=?", "Ž", "1"))
        Me.BTextEditMuziZakladne.EditValue =
            Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"),
                         CriteriaOperator.Parse($"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole5}=?", "M", "1"))
        Me.BTextEditZenyStredne.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole6}=?", "Ž", "1"))
        Me.BTextEditMuziStredne.EditValue =
            Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"),
                         CriteriaOperator.Parse($"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole6}=?", "M", "1"))
        Me.BTextEditZenyVysoke.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole7}=?", "Ž", "1"))
        Me.BTextEditMuziVysoke.EditValue =
            Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"),
                         CriteriaOperator.Parse($"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole7}=?", "M", "1"))
        Me.BTextEditZenyMiesto.EditValue = Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"), CriteriaOperator.Parse(
                                                        $"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole10}=?", "Ž", "1"))
        Me.BTextEditMuziMiesto.EditValue =
            Uow.Evaluate(GetType(tTlacakPam), CriteriaOperator.Parse("COUNT"),
                         CriteriaOperator.Parse($"{tTlacakPam.CPole1}=? And {tTlacakPam.CPole10}=?", "M", "1"))
    End Sub

    ''' <summary>
    ''' A code of 0 returns the criteria unchanged. Otherwise the result is criteria And (code
    ''' condition). Select Case compares types exactly, so a subclass or any unlisted type also gets
    ''' the criteria back unchanged.
    ''' </summary>
    Private Shared Function DoplnCriteriaPreDoplnkovyKod(lDoplnkovyKod As enumStatistObecUrad, in_Type As Type, in_lCriteria As CriteriaOperator) As CriteriaOperator
        If lDoplnkovyKod <> 0 Then
            Select Case in_Type
                ' Payroll results and their items reach the supplementary code through their
                ' employment-relation reference. The relation type itself holds the field
                ' directly.
                Case GetType(tPamMzdyVypocet)
                    in_lCriteria = GroupOperator.Combine(GroupOperatorType.And, in_lCriteria,
                                                            CriteriaOperator.Parse(
                                                                $"{tPamMzdyVypocet.CPracPomer}.{tPraPom.CStatisDoplnkovyKod}=?",
                                                                lDoplnkovyKod))
                Case GetType(tPamMzdyVypocetPolozky)
                    in_lCriteria = GroupOperator.Combine(GroupOperatorType.And, in_lCriteria,
                                                            CriteriaOperator.Parse(
                                                                $"{tPamMzdyVypocetPolozky.CPracovnyPomer}.{tPraPom.CStatisDoplnkovyKod}=?",
                                                                lDoplnkovyKod))
                Case GetType(tPamPracovnyPomer)
                    in_lCriteria = GroupOperator.Combine(GroupOperatorType.And, in_lCriteria,
                                                            CriteriaOperator.Parse(
                                                                $"{tPamPracovnyPomer.CStatisDoplnkovyKod}=?",
                                                                lDoplnkovyKod))
            End Select
        End If

        Return in_lCriteria
    End Function

    ''' <summary>
    ''' A relation is counted only if it starts on or before in_Zaciatok and ends after in_Koniec or
    ''' has no end, so it must cover the whole period. For example, a relation running from 1.1 with
    ''' no end counts for 1.3–31.3. One that ends on 31.3 does not, because the end must be strictly
    ''' greater.
    ''' </summary>
    Private Function SucinSkratenychUvazkov(in_Zaciatok As Date, in_Koniec As Date, Optional lUcni As Boolean = False) As Decimal
        ' Nothing for Decimal is 0, so the function returns 0 when no relation matches.
        Dim lSucin As Decimal = Nothing
        Dim lPraPomCol As XPCollectionSun(Of tPamPracovnyPomer) = Nothing
        ' lUcni only switches the list of DruhZamestnania codes: '030' when True, otherwise the
        ' eight listed codes. Both branches also require UvazokHodin to differ from UvazokHodinZP.
        If lUcni Then
            lPraPomCol = New XPCollectionSun(Of tPamPracovnyPomer)(Uow,
           CriteriaOperator.Parse(
                $"{tPamPracovnyPomer.CZaciatok} <= ? And ({tPamPracovnyPomer.CKoniec} > ? Or Isnull({tPamPracovnyPomer.CKoniec})) And {tPamPracovnyPomer.CDruhZamestnania}.{tPamPracovnyPomer.CDruhZamestnania} In('030') And {tPamPracovnyPomer.CParametre}.{tParPraPom.CUvazokHodin}<>{tPamPracovnyPomer.CParametre}.{tParPraPom.CUvazokHodinZP}",
                in_Zaciatok, in_Koniec))
        Else
            lPraPomCol = New XPCollectionSun(Of tPamPracovnyPomer)(Uow,
           CriteriaOperator.Parse(
                $"{tPamPracovnyPomer.CZaciatok} <= ? And ({tPamPracovnyPomer.CKoniec} > ? Or Isnull({tPamPracovnyPomer.CKoniec})) And {tPamPracovnyPomer.CDruhZamestnania}.{tPamPracovnyPomer.CDruhZamestnania} IN('000','001','002','006','014','017','020','025') And {tPamPracovnyPomer.CParametre}.{tParPraPom.CUvazokHodin}<>{tPamPracovnyPomer.CParametre}.{tParPraPom.CUvazokHodinZP}",
                in_Zaciatok, in_Koniec))
        End If
        ' Reading Count loads the collection from the database. Two matches with UvazokHodin 20
        ' and 30 give a result of 50.
        If lPraPomCol.Count > 0 Then
            For Each lPraPom As tPamPracovnyPomer In lPraPomCol
                lSucin = lSucin + lPraPom.Parametre.UvazokHodin
            Next
        End If
        Return lSucin
    End Function
End Class
End Namespace
