Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

' GridPosta: which mail the panel shows (received, sent, all).
Partial Public Class uPanelGridPosta

    ''' <summary>
    ''' Filters the panel's server-mode source by the mail type (Prijatá, Odoslaná; Celá: no filter) and keeps that
    ''' type as the default of a new record (LayParamTypPohladu).
    ''' </summary>
    Public Sub NastavTypPosty(ByVal pKtoreZobrazit As eTypPostyVyber)
        Dim pCriteria As CriteriaOperator = Nothing
        Select Case pKtoreZobrazit
            Case eTypPostyVyber.Prijatá
                pCriteria = CriteriaOperator.Parse("TypPosty = ?", eTypPosty.Prijatá)
                LayParamTypPohladu = eTypPosty.Prijatá
            Case eTypPostyVyber.Odoslaná
                pCriteria = CriteriaOperator.Parse("TypPosty = ?", eTypPosty.Odoslaná)
                LayParamTypPohladu = eTypPosty.Odoslaná
        End Select

        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            CType(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = pCriteria
        ElseIf TypeOf DataSource Is DevExpress.Xpo.XPBaseCollection Then
            CType(DataSource, DevExpress.Xpo.XPBaseCollection).Filter = pCriteria
        End If
    End Sub
End Class
