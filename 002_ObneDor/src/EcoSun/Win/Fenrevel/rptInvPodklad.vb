' Defines a report on rptData that hands group preparation and session connection to a
' RptHelperFenrevel instance. Both constructors run InitializeComponent before InitRep, so the
' helper exists before any override uses it. Print settings are read lazily from Tag.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Namespace EcoSun.Win.Fenrevel
Public Class rptInvPodklad
#Region " Component Designer "  'generated code
    Inherits Fw.Win.rptData
    Public Sub New()
        MyBase.new()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        InitRep()

    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lUnitOfWorkEcoSun As Fw.Data.UnitOfWorkSun, lMemoryParametreRptEcoSun As Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        InitRep()

    End Sub
#End Region
    Public Helper As RptHelperFenrevel

    ''' <summary>
    ''' The helper is created even in design mode, but the group dictionary and report name are set
    ''' only at run time.
    ''' </summary>
    Private Sub InitRep()
        Helper = New ObneDor.EcoSun.Win.Fenrevel.RptHelperFenrevel(Me)

        If Not Fw.Base.Systemove.IsDesignMode Then
            GroupsDict = New Dictionary(Of String, Fw.Win.GroupsReports)
            PomenovanieReportu = "Inventúrny podklad"
        End If

    End Sub
    Private _RptParObject As NastavenieTlaceInvPrehladu
    Public ReadOnly Property RptParDoklad() As NastavenieTlaceInvPrehladu
        Get
            ' The first successful cast is cached, so later changes to Tag are ignored; a Tag of
            ' Nothing is not cached, and a Tag of another type throws.
            If _RptParObject Is Nothing Then
                _RptParObject = CType(Tag, NastavenieTlaceInvPrehladu)
            End If
            Return _RptParObject
        End Get
    End Property
    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub PripravGroupu(lobject As XPObjectObneDor, lIdcislo As String)
        ' The report name passed here is set only when InitRep ran outside design mode.
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
    End Sub
    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
    End Sub
End Class
End Namespace
