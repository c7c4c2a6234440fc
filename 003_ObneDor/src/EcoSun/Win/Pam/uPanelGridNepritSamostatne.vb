' Toggling the check item either drops the date condition or limits the grid to rows overlapping
' the current application month, then merges that with the PracPomer user filter and refreshes.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Pam
Public Class uPanelGridNepritSamostatne
    ''' <summary>
    ''' Both month bounds are recomputed on every toggle and stay MinValue until the first one.
    ''' </summary>
    Dim lComparationDateFrom As DateTime = DateTime.MinValue
    Dim lComparationDateTo As DateTime = DateTime.MinValue

    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
        End If
        ' Potom pridať akýkoľvek inicializačný kód do InitializeComponent().

    End Sub

    Private Sub BarCheckItemVsetkyNepritomnosti_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVsetkyNepritomnosti.CheckedChanged
        lComparationDateFrom = New Date(CInt(oAplikaciaData.ROT.AppRok.Rok), oAplikaciaData.ROT.Obdobie, 1)
        ' December rolls over, so period 12 of year Y gives 1 January of Y+1.
        lComparationDateTo = New Date(CInt(IIf(oAplikaciaData.ROT.Obdobie = 12, CInt(oAplikaciaData.ROT.AppRok.Rok) + 1, oAplikaciaData.ROT.AppRok.Rok)), CInt(IIf(oAplikaciaData.ROT.Obdobie = 12, 1, oAplikaciaData.ROT.Obdobie + 1)), 1)
        ' Stepping back one day from the next month's first day gives this month's last day.
        lComparationDateTo = lComparationDateTo.AddDays(-1)
        Dim crit As CriteriaOperator

        If BarCheckItemVsetkyNepritomnosti.Checked = True Then
            crit = Nothing
        Else
            ' Rows overlap when they start by month end and either end on or after month start or
            ' have no end.
            crit = CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))",
                                        "ObdobieOd", "ObdobieDo", "ObdobieDo"), lComparationDateTo, lComparationDateFrom)

        End If
        CType(GridView.DataSource, XPCollectionSun).Criteria = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(Uow, crit, "PracPomer")


        GridView.RefreshData()

    End Sub

End Class
End Namespace
