Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Class uPanelGridZdravPostihnuti

    ''' <summary>
    ''' "Načítať zoznam": builds the year's list of employees with a health disability from the payroll data.
    ''' The rows of the application year (ZaRok) are replaced: one row per employment that runs in that year
    ''' whose employee has a disability health state (the states the health insurance report counts as
    ''' "ZamestnanciInvalid") in the parameter records valid in the year. The decline (MieraPoklesu) is not in
    ''' the payroll data (the state gives only a range) and stays for the edit form.
    ''' </summary>
    Private Sub barButtonVytvorZoznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonVytvorZoznam.ItemClick
        Dim lRok As Integer = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        Dim lZaciatokRoka As New Date(lRok, 1, 1)
        Dim lKoniecRoka As New Date(lRok, 12, 31)

        Uow.Delete(New XPCollectionSun(Of tPamStatisInvalid)(Uow, CriteriaOperator.Parse($"{NameOf(tPamStatisInvalid.ZaRok)}=?", lRok)))

        Dim lPracPomery As New XPCollectionSun(Of tPamPracovnyPomer)(Uow, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zaciatok)}<=? And (IsNull({NameOf(tPamPracovnyPomer.Koniec)}) Or {NameOf(tPamPracovnyPomer.Koniec)}>=?)", lKoniecRoka, lZaciatokRoka))
        For Each lPP As tPamPracovnyPomer In lPracPomery
            ' The employee's parameter records up to the year's end, in order: the last disabled stretch gives
            ' its start (ZdravotnyStavOd) and, when a record with another state follows it, its end.
            Dim lOd As Date = Nothing
            Dim lDo As Date = Nothing
            For Each lPar As tPamKmenParametre In New XPCollectionSun(Of tPamKmenParametre)(Uow, CriteriaOperator.Parse($"{NameOf(tPamKmenParametre.Rodic)}=? And {NameOf(tPamKmenParametre.Od)}<=?", lPP.Zamestnanec.Oid, lKoniecRoka), New SortProperty(NameOf(tPamKmenParametre.Od), DevExpress.Xpo.DB.SortingDirection.Ascending))
                Select Case lPar.ZdravotnyStav
                    Case enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod, enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek, enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou
                        If lOd = Nothing OrElse lDo <> Nothing Then
                            lOd = If(lPar.ZdravotnyStavOd = Nothing, lPar.Od, lPar.ZdravotnyStavOd)
                            lDo = Nothing
                        End If
                    Case Else
                        If lOd <> Nothing AndAlso lDo = Nothing Then lDo = lPar.Od.AddDays(-1)
                End Select
            Next
            If lOd = Nothing OrElse (lDo <> Nothing AndAlso lDo < lZaciatokRoka) Then Continue For

            Dim lRiadok As New tPamStatisInvalid(CType(Uow, UnitOfWorkEcoSun)) With {
                .ZaRok = lRok,
                .Zamestnanec = lPP.Zamestnanec,
                .TypIdentifikator = enumTypIdentifikator.RC,
                .Identifikator = lPP.Zamestnanec.RodneCislo,
                .KodSkIsco = lPP.StatisISCO08,
                .PracPomerOd = lPP.Zaciatok,
                .InvaliditaOd = lOd,
                .InvaliditaDo = lDo}
            If lPP.Koniec.HasValue Then lRiadok.PracPomerDo = lPP.Koniec.Value
        Next

        Uow.CommitChanges()
        Me.RefreshGrid()
    End Sub

End Class
End Namespace
