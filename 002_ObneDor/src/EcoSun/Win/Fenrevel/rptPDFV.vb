' A report that sets up a Fenrevel report helper, limits its print-parameter collection to the
' current user, and reads image paths using the first matching parameter record. Both constructors
' run InitRep after InitializeComponent. ConectSession sets the collection's criteria and session,
' so it has to run before RptParDoklad is read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class rptPDFV

#Region "ctor"

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        InitRep()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        InitializeComponent()
        InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)

        ' GroupsDict is created only at run time, not in the designer.
        If Not Systemove.IsDesignMode Then
            GroupsDict = New Dictionary(Of String, ObneDor.Fw.Win.GroupsReports)
        End If
    End Sub

#End Region

#Region "Report objects"

    ''' <summary>
    ''' The first record is cached only once one is found. While the collection is empty this
    ''' returns Nothing, and the next read tries again.
    ''' </summary>
    Public ReadOnly Property RptParDoklad As tParTlacDokladPDFV
        Get
            If _RptParDoklad Is Nothing Then
                If XpCollectionParamTlacPDFV.Count > 0 Then
                    _RptParDoklad = XpCollectionParamTlacPDFV(0)
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property

#End Region

#Region "Metody"
    ''' <summary>
    ''' Needs a parameter record, because the extension and postfix come from RptParDoklad.
    ''' </summary>
    Function VratObrazok(ByVal nazovObraz As String, Optional ByVal subdir As String = "") As String
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function
#End Region

    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub PripravGroupu(ByVal lobject As ObneDor.Fw.Data.XPObjectObneDor, ByVal lIdcislo As String)
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
        ' The current user's Oid is passed as a positional parameter in place of the ?.
        XpCollectionParamTlacPDFV.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "Uzivatel"), oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionParamTlacPDFV.Session = uow
    End Sub

    Public Helper As RptHelperFenrevel
    Dim _RptParDoklad As tParTlacDokladPDFV

End Class
End Namespace
