' Prints internal documents as a data report, with per-user print settings chosen by the print id.
' Both constructors run InitRep, which builds the shared helper and, outside design mode, sets the
' group dictionary and report name. ConectSession must run before RptParDoklad is read, because it
' filters the settings collection by print type and current user. VratObrazok then takes its image
' file extension and postfix from the first matching settings row.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class rptInternyDoklad : Inherits rptData
    Public Helper As RptHelperFenrevel

    Public Sub New()
        InitializeComponent()
        Call InitRep()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        Call InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        If Not Systemove.IsDesignMode Then
            Me.GroupsDict = New Dictionary(Of String, GroupsReports)
            Me.PomenovanieReportu = "Interný doklad"
        End If

    End Sub

    Dim _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get
            ' CType throws if the application data is not an AplikaciaDataEcosun.
            Return CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

    Dim _RptParDoklad As tParTlacDokladInterny
    Public ReadOnly Property RptParDoklad As tParTlacDokladInterny
        Get
            If _RptParDoklad Is Nothing Then
                ' The first row is cached once the collection has rows. While the collection is
                ' empty the value stays Nothing and is checked again on each access.
                If Me.XpCollectionParamTlacInternyDoklad.Count > 0 Then _RptParDoklad = CType(Me.XpCollectionParamTlacInternyDoklad.Object(0), tParTlacDokladInterny)
            End If
            Return _RptParDoklad
        End Get
    End Property

    Public Function VratObrazok(nazovObraz As String, Optional subdir As String = "") As String
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function

    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub NastavIdDokladu(pId As String, riadok As Object)
        ' Only the id is kept; the row argument is not used.
        IdCisloDokladu = pId
    End Sub

    Public Overrides Sub NaplnDatasource(data As XPCollectionSunDisplay)
        ' Only print id 1031 has its collection reshaped first. The ?. chain skips this step when
        ' the memory parameters are missing, instead of throwing.
        If Me.oMemoryParametreRpt?.oReportParObj?.idTlace = 1031 Then
            data = tTlacakNavratkaWelsalio.PripravKolekciu(data)
            Me.XpCollectionSun1 = data
        End If
        MyBase.NaplnDatasource(data)
    End Sub

    Public Overrides Sub PripravGroupu(lobject As XPObjectObneDor, lIdcislo As String)
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
    End Sub

    Public Overrides Sub ConectSession()
        ' The base session is connected first. The shared Fenrevel collections and the filtered
        ' settings collection are set up after it.
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
        Dim el As eTypParamInternyDoklad
        ' For example, id 1031 selects Navratka. An id not listed here leaves el at the enum's
        ' default value.
        Select Case Me.oMemoryParametreRpt.oReportParObj.idTlace
            Case 101, 1012, 1013
                el = eTypParamInternyDoklad.Intern
            Case 102
                el = eTypParamInternyDoklad.Objednavka
            Case 103, 1031
                el = eTypParamInternyDoklad.Navratka
            Case 241, 2411
                el = eTypParamInternyDoklad.PrevodzkovySoubor
        End Select

        ' The two ? placeholders take el and the current user's Oid in that order, so only that
        ' user's rows of that type load.
        Me.XpCollectionParamTlacInternyDoklad.Criteria = CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "TypParametrov", "Uzivatel"), el, oAplikaciaData.AktualnyUzivatel.Oid)
        Me.XpCollectionParamTlacInternyDoklad.Session = Me.uow
    End Sub

End Class
End Namespace
