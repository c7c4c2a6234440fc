' Builds a document report around a Fenrevel helper and a collection of print parameters. The
' helper is created in the constructor, and later calls delegate to it. ConectSession filters the
' print parameters by a type picked from the print id and by the current user, then binds them to
' the unit of work. RptParDoklad caches the first matching record, and VratObrazok uses that
' record for image file extension and postfix.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class rptOD

    Public Helper As RptHelperFenrevel

    Public Sub New()
        InitializeComponent()
        InitRep()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        InitializeComponent()
        InitRep()
    End Sub

    Private Sub InitRep()
        ' Must run before any member that uses Helper.
        Helper = New RptHelperFenrevel(Me)
        ' The group dictionary exists only at run time, not in the designer.
        If Not Systemove.IsDesignMode Then GroupsDict = New Dictionary(Of String, GroupsReports)
    End Sub


    Private _RptParDoklad As tParTlacDokladODPFV

    Public ReadOnly Property RptParDoklad() As tParTlacDokladODPFV
        Get
            ' When the collection is empty this returns Nothing and does not cache, so a later
            ' call tries again.
            If _RptParDoklad Is Nothing Then
                If XpCollectionParamTlacOPF.Count > 0 Then
                    _RptParDoklad = XpCollectionParamTlacOPF(0)
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property

    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal

    Public ReadOnly Property RptNastaveniaOasisGlobal() As tNastaveniaOasisGlobal
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

    Public Function VratObrazok(ByVal nazovObraz As String, Optional ByVal subdir As String = "") As String
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function

    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub PripravGroupu(ByVal lobject As XPObjectObneDor, ByVal lIdcislo As String)
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
        lobject.IdTlace = oMemoryParametreRpt.oReportParObj.idTlace
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
        Dim TypParam As eTypParamOPF
        ' Print ids map to FO or PO, so for example 1621 gives PO. Any other id leaves TypParam at
        ' its enum default.
        If {161, 164, 166, 167, 168}.Contains(oMemoryParametreRpt.oReportParObj.idTlace) Then
            TypParam = eTypParamOPF.FO
        ElseIf {162, 169, 1621, 1622}.Contains(oMemoryParametreRpt.oReportParObj.idTlace) Then
            TypParam = eTypParamOPF.PO
        End If

        ' The two ? placeholders take TypParam and the user Oid in order.
        XpCollectionParamTlacOPF.Criteria = CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "TypParametrov", "Uzivatel"), TypParam, oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionParamTlacOPF.Session = uow
    End Sub


End Class
End Namespace
