' Prepares a report for the "Inventarizácia účtov" print. Both constructors build the designer
' components and then create the helper; outside design mode they also create the group dictionary
' and set the title. ConectSession filters the print-parameter collection to the current user and
' binds it to the unit of work. RptParDoklad then caches the first matching record, and
' PripravGroupu delegates grouping to the helper.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Pu
Public Class rptInventarizacia


#Region "  Konstruktor a loady.."

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitRep()
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)

        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitRep()

    End Sub

    Public Helper As RptHelperPU

    Private Sub InitRep()
        Helper = New RptHelperPU(Me)
        ' The group dictionary and title are set only at run time, but Helper is created in the
        ' designer too.
        If Not Systemove.IsDesignMode Then
            GroupsDict = New Dictionary(Of String, GroupsReports)
            PomenovanieReportu = "Inventarizácia účtov"
        End If
    End Sub

    Private _RptParDoklad As tParTlacInventarizacia
    Public ReadOnly Property RptParDoklad() As tParTlacInventarizacia
        Get
            ' A found record is cached, while an empty collection returns Nothing and is queried
            ' again on the next read.
            If _RptParDoklad Is Nothing Then
                If XpCollectionSunParamTlace.Count > 0 Then
                    ' The cast throws if the first element is not a tParTlacInventarizacia.
                    _RptParDoklad = CType(XpCollectionSunParamTlace(0), tParTlacInventarizacia)
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property
    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal() As tNastaveniaOasisGlobal
        Get
            ' The cast fails if oAplikaciaData is not an AplikaciaDataEcosun.
            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

#End Region

    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub NastavIdDokladu(ByVal pId As String, ByVal riadok As Object)
        Me.IdCisloDokladu = pId
    End Sub

    Public Overrides Sub PripravGroupu(ByVal lobject As XPObjectObneDor, ByVal lIdcislo As String)
        Helper.PripravGrupu(CType(lobject, tDoklad), PomenovanieReportu, lIdcislo)
        ' The print id is set after the helper has prepared the group.
        lobject.IdTlace = oMemoryParametreRpt.oReportParObj.idTlace
    End Sub

    ''' <summary>
    ''' Napojenie na kolekcie
    ''' </summary>
    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        ' The user's Oid is passed as the value for the "?" placeholder, so only that user's
        ' parameter rows load.
        XpCollectionSunParamTlace.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tParTlacInventarizacia.Uzivatel)), oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionSunParamTlace.Session = uow

        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)

    End Sub

End Class

End Namespace
