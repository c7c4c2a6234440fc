' Report that prints a price catalogue using the company record, the current user and that user's
' print settings. ConectSession must run first: it filters the collections and binds them to the
' unit of work, and it copies the memory parameters from the unit of work. The read-only
' properties then lazily take the first row of each collection, or the memory parameter object.
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class rptKatalogCennik
    Public Sub New()
        InitializeComponent()
    End Sub

    Dim _RptParamCennik As Data.Fenrevel.tParCennikTlac
    Public ReadOnly Property RptParamCennik As Data.Fenrevel.tParCennikTlac
        Get
            ' The first row is cached on first read. While the collection is empty nothing is
            ' cached, so a later read tries again. Once set, the value is kept even if the
            ' collection is reloaded.
            If _RptParamCennik Is Nothing Then
                If XpCollectionSunParemTlaceCP.Count > 0 Then
                    _RptParamCennik = XpCollectionSunParemTlaceCP.Item(0)
                End If
            End If
            Return _RptParamCennik
        End Get
    End Property

    Public Function VratObrazok(ByVal nazovObraz As String, Optional ByVal subdir As String = "") As String
        Dim ret As String = ""

        Return ret
    End Function

    Dim _RptVlastnaFirma As Data.tOrganizacia
    Public ReadOnly Property RptVlastnaFirma As Data.tOrganizacia
        Get
            ' Uses the same lazy first-row caching as RptParamCennik, over the company collection.
            If _RptVlastnaFirma Is Nothing Then
                If XpCollectionFirma.Count > 0 Then
                    _RptVlastnaFirma = XpCollectionFirma.Item(0)
                End If
            End If
            Return _RptVlastnaFirma
        End Get
    End Property

    Dim _RptParam As Data.tParametreReport
    Public ReadOnly Property RptParam As Data.tParametreReport
        Get
            If _RptParam Is Nothing Then
                If oMemoryParametreRpt IsNot Nothing Then
                    ' The cast assumes the memory object is MemoryParametreRptEcoSun; any other
                    ' type throws InvalidCastException.
                    _RptParam = CType(oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
                End If
            End If
            Return _RptParam
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lUnitOfWorkEcoSun As Fw.Data.UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        Me.InitializeComponent()
    End Sub

    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)

        MyBase.SetReportParameter(param1, NazovParam)
    End Sub


    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        ' The loop runs at most once. Exit While only skips the criteria setup in design mode.
        While True
            If Fw.Base.Systemove.IsDesignMode Then
                Exit While
            End If

            ' Each filter matches a single Oid or user, so Item(0) in the properties picks the own
            ' company or the current user's print settings.
            XpCollectionFirma.Criteria = CriteriaOperator.Parse("[Oid]=?", CType(oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            XpCollectionUzivatel.Criteria = CriteriaOperator.Parse("[Oid]=?", oAplikaciaData.AktualnyUzivatel.Oid)
            XpCollectionSunParemTlaceCP.Criteria = CriteriaOperator.Parse("[Uzivatel]=?", oAplikaciaData.AktualnyUzivatel.Oid)
            Exit While
        End While

        ' Sessions are bound even in design mode, after any criteria are set.
        XpCollectionSunParemTlaceCP.Session = uow
        XpCollectionFirma.Session = uow
        XpCollectionUzivatel.Session = uow
        XpCollectionNastGlobal.Session = uow
        If uow.oMemoryParametreRpt IsNot Nothing Then
            oMemoryParametreRpt = uow.oMemoryParametreRpt
            ' Report parameters come from a separate in-memory unit of work and are loaded
            ' eagerly.
            XpCollectionParametreRPT.Session = oMemoryParametreRpt.MemoryUow
            XpCollectionParametreRPT.Load()
            If oMemoryParametreRpt.oReportParObj IsNot Nothing Then
                oReportParObj = oMemoryParametreRpt.oReportParObj
                If oMemoryParametreRpt.oReportParObj.ParamTagRep IsNot Nothing Then
                    ' Tag stays unchanged when no parameter tag is supplied.
                    Me.Tag = oMemoryParametreRpt.oReportParObj.ParamTagRep
                End If
            End If
        End If
    End Sub

End Class
End Namespace
