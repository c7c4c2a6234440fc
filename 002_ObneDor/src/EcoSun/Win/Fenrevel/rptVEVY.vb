Namespace EcoSun.Win.Fenrevel
Public Class rptVEVY
    Inherits ObneDor.Fw.Win.rptData

    'Standardny uzivatelsky konstruktor, pri jeho pouziti musi volat aj metodu ConectSession
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitRep()
    End Sub

    'Standardny aplikacny konstruktor, pri jeho pouziti sa nevola metoda ConnectSession, lebo sa vola din konstruktore
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lUnitOfWorkEcoSun As Fw.Data.UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        ' The groups dictionary is not created while the report is open in the designer.
        If Not Me.DesignMode Then
            GroupsDict = New Dictionary(Of String, ObneDor.Fw.Win.GroupsReports)
        End If

    End Sub


    Public Helper As RptHelperFenrevel

    'PARAMETER TLACE 
    Private _RptParDoklad As EcoSun.Data.tParTlacDokladVEVY
    Public ReadOnly Property RptParDoklad As EcoSun.Data.tParTlacDokladVEVY
        Get
            ' The first matching row is cached after the first non-empty read and is not reloaded
            ' later.
            If _RptParDoklad Is Nothing Then
                ' With no saved options for the user this returns Nothing, and the check repeats
                ' on the next read.
                If XpCollectionParamTlacVEVY.Count > 0 Then
                    _RptParDoklad = CType(XpCollectionParamTlacVEVY(0), ObneDor.EcoSun.Data.tParTlacDokladVEVY)
                End If
            End If

            Return _RptParDoklad
        End Get
    End Property

    'NASTAVENIA OASIS 
    Private _RptNastaveniaOasisGlobal As Data.tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal As Data.tNastaveniaOasisGlobal
        Get
            ' This is read on every access and never cached. CType throws if the application data
            ' is not AplikaciaDataEcosun.
            Return CType(Me.oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(Me.XpCollectionFirma, Me.XpCollectionUzivatel, Me.XpCollectionNastGlobal, Me.XpCollectionParametreRPT)

        ' Only the signed-in user's saved print options are loaded, matched on that user's Oid.
        Me.XpCollectionParamTlacVEVY.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(Data.tParTlacDokladVEVY.Uzivatel)), Me.oAplikaciaData.AktualnyUzivatel.Oid)
        Me.XpCollectionParamTlacVEVY.Session = Me.uow

    End Sub

End Class
End Namespace
