' Defines a report built on rptData that hands group preparation, image path lookup and session
' wiring to a RptHelperFenrevel created in both constructors. ConectSession filters the
' print-parameter collection to the current user and binds it to the unit of work. RptParDoklad
' then caches the first matching record, which VratObrazok reads for the image file extension and
' postfix.
Imports System.Drawing
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class rptCenDop : Inherits rptData

    Public Helper As RptHelperFenrevel

#Region "Konstruktory"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the designer-created collections exist before the
        ' helper is built around this report.
        InitRep()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lUnitOfWorkEcoSun As UnitOfWorkSun, lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        'ak je tento report designovany tak nema zmysel robit objekty ktore nic neprinesu(vyrobi sa len prazdady autoprint)
        If Not Systemove.IsDesignMode Then
            Me.GroupsDict = New Dictionary(Of String, GroupsReports)

            Me.PomenovanieReportu = "Cenový dopyt"
        End If
    End Sub
#End Region


#Region "Report Properties"

    Private _RptParDoklad As tParTlacDokladCenDop

    Public ReadOnly Property RptParDoklad As tParTlacDokladCenDop
        Get
            ' The first record is cached once found; while the collection is empty the property
            ' returns Nothing and retries on the next read.
            If _RptParDoklad Is Nothing Then
                If XpCollectionSunParemTlaceCD.Count > 0 Then
                    _RptParDoklad = CType(XpCollectionSunParemTlaceCD.Object(0), tParTlacDokladCenDop)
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

    Public Function VratObrazok(nazovObraz As String, Optional subdir As String = "") As String
        ' Reads RptParDoklad, so it depends on ConectSession having loaded the user's print
        ' parameters.
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function

#End Region

    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub PripravGroupu(lobject As XPObjectObneDor, lIdcislo As String)
        Me.Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        ' The criteria "Uzivatel = ?" take the current user's Oid, so only that user's print
        ' settings are loaded.
        Me.XpCollectionSunParemTlaceCD.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Uzivatel"), oAplikaciaData.AktualnyUzivatel.Oid)
        Me.XpCollectionSunParemTlaceCD.Session = uow
        ' Runs after the base session setup, passing the company, user, global-settings and
        ' report-parameter collections to the helper.
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
    End Sub
End Class
End Namespace
