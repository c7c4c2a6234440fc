' Builds a report that reads its print settings and global settings from a data layer and groups
' its output through a helper. Both constructors create the helper and, at run time, the group
' dictionary. ConectSession binds the data collections to the unit of work and filters the
' print-parameter records by the current user. RptParDoklad then caches the first matching record,
' and PripravGroupu reloads it from the database on each grouping pass.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Tools
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class rptPEDL : Inherits Fw.Win.rptData


    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' InitRep runs after InitializeComponent so Helper exists before any override below uses
        ' it.
        InitRep()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lUnitOfWorkEcoSun As UnitOfWorkSun, lMemoryParametreRptEcoSun As MemoryParametreRpt)

        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        ' In the designer GroupsDict stays unset; it is created only at run time.
        If Not (DesignMode) Then
            GroupsDict = New Dictionary(Of String, GroupsReports)
        End If
    End Sub


    Public Helper As RptHelperFenrevel

    Private _RptParDoklad As tParTlacDokladPEDL
    Public ReadOnly Property RptParDoklad As tParTlacDokladPEDL
        Get
            ' If the collection is empty the result stays Nothing, and the next read tries again.
            If _RptParDoklad Is Nothing Then
                If (XpCollectionParamTlacPEDL.Count > 0) Then
                    _RptParDoklad = XpCollectionParamTlacPEDL(0)
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property


    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get
            Return CType(oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

    Public Overrides Sub PripravGroupu(lobject As XPObjectObneDor, lIdcislo As String) 'TCategory
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
        lobject.IdTlace = oMemoryParametreRpt.oReportParObj.idTlace

        If RptParDoklad IsNot Nothing Then
            ' Refreshes the cached record so values saved elsewhere since the first read are used.
            RptParDoklad.ReloadFromDB()
        End If

    End Sub


    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)

        ' The user's Oid is passed as the positional parameter for "?".
        XpCollectionParamTlacPEDL.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "Uzivatel"), oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionParamTlacPEDL.Session = Uow

    End Sub



End Class
End Namespace
