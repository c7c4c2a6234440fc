Imports DevExpress.Data.Filtering

' Written from its callers (S5 fix4): DatoveFunkciePAM.PoistneSpoluSocialnaPoistovna (041), TlacakPrevodnyPrikaz.6
' and TlacakVykazySP.4 (003). It returns the social insurance of one insurer for a month and year as the
' insurer's report attachments hold it (regular or irregular income report); the HS criterion the callers pass
' is built on the attachments' PracovnyPomer path. With lPotravinova the employer's food-company total
' (PoistneZamtelPotravin) is returned instead of the whole premium (PoistneSpolu).
Partial Public Class DatoveFunkciePAM

    Public Shared Function VratCiastkuSocialne(in_Uow As UnitOfWorkEcoSun, in_OidSocPoistovna As Guid, in_Mesiac As Integer, in_Rok As Integer, in_ZaHS As CriteriaOperator, in_Nepravidelny As Boolean, in_Potravinova As Boolean) As Decimal
        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("Mesiac=? And Rok=? And Vykaz.SocPoistovna.Oid=?", in_Mesiac, in_Rok, in_OidSocPoistovna)
        lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, in_ZaHS)
        Dim lPole As String = If(in_Potravinova, "PoistneZamtelPotravin", "PoistneSpolu")
        Dim lTyp As Type = If(in_Nepravidelny, GetType(tVykazSocPoistPrilNepravidelny), GetType(tVykazSocialnaPoistovnaPriloha))
        Dim lVysledok As Object = in_Uow.Evaluate(lTyp, CriteriaOperator.Parse(String.Format("Sum({0})", lPole)), lCriteria)
        If lVysledok Is Nothing OrElse IsDBNull(lVysledok) Then Return 0D
        Return CDec(lVysledok)
    End Function

End Class
