' Defines a report that creates its helper and grouping when constructed and, once the session
' connects, links the shared company, user, settings and parameter collections and loads the
' current user's print parameters. The parameter property caches the first loaded record, so it
' relies on ConectSession having set the filter and session.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class rptPrecenovaciProtokol
    Inherits ObneDor.Fw.Win.rptData

    Public Helper As RptHelperFenrevel

    Public Sub New()

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        InitRep()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lUnitOfWorkEcoSun As Fw.Data.UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        InitializeComponent()
        InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)

        ' základná inicializácia zoskupovania
        If (Not Me.DesignMode) Then Me.GroupsDict = New Dictionary(Of String, Fw.Win.GroupsReports)()
    End Sub

    Private _RptParDoklad As tParTlacPrecProtokol
    Public ReadOnly Property RptParDoklad As tParTlacPrecProtokol
        Get
            ' The value is cached on first read. An empty collection yields Nothing and is retried
            ' on the next read, but once set it is never refreshed.
            If _RptParDoklad Is Nothing Then
                If XpCollectionParamTlacPrecProtokol.Count > 0 Then
                    _RptParDoklad = XpCollectionParamTlacPrecProtokol.Object(0)
                End If
            End If

            Return _RptParDoklad
        End Get
    End Property

    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)

        ' Builds the criterion "Uzivatel = ?" with the current user's Oid as its parameter, so
        ' only that user's print parameters load.
        XpCollectionParamTlacPrecProtokol.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "Uzivatel"), oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionParamTlacPrecProtokol.Session = uow
    End Sub
End Class
End Namespace
