Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.rtl
Imports ObneDor.fw.Base
Imports ObneDor.fw.Data
Imports ObneDor.fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class rptZakazkaStavZapoziciek
    Inherits ObneDor.fw.Win.rptData

    Public Helper As RptHelperFenrevel

    ' <summary>
    ' Vytvorí namapovanie helpera do reportu.
    ' </summary>
    ' <remarks></remarks>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' InitRep runs after InitializeComponent, so the helper is built on a report whose
        ' components already exist.
        InitRep()    ' Add any initialization after the InitializeComponent() call.

    End Sub
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitRep()    ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' <summary>
    ' Inicializuje report
    ' </summary>
    ' <remarks></remarks>
    Private Sub InitRep()

        Me.Helper = New RptHelperFenrevel(Me)
        ' The helper is created in design mode too, but GroupsDict is created only at run time.
        If (Not Systemove.IsDesignMode) Then
            ' Inicializujeme zoznam pre vzorové dáta ku skupinám v agendovom reporte (ak je vytvorený)
            Me.GroupsDict = New Dictionary(Of String, ObneDor.Fw.Win.GroupsReports)
        End If


    End Sub
    Private _RptVlastnaFirma As ObneDor.EcoSun.Data.tOrganizacia
    ''' <summary>
    ''' Vráti parameter report - vlastná firma
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' Vráti aktuálnu vlastnú firmu z XpcollectionFirma
    ''' XpCollectionFirma je vytvorená v dizajnéri reportu 
    ''' </remarks>
   Public ReadOnly Property RptVlastnaFirma() As ObneDor.EcoSun.Data.tOrganizacia
        Get
            ' Only the first organization in the collection is used. If the collection is empty,
            ' Nothing is returned and nothing is cached, so the next read tries again.
            If (Me._RptVlastnaFirma Is Nothing) Then
                If (Me.XpCollectionFirma.Count > 0) Then
                    Me._RptVlastnaFirma = Me.XpCollectionFirma.Item(0)
                End If
            End If
            Return Me._RptVlastnaFirma
        End Get
    End Property
    Private _RptParam As ObneDor.EcoSun.Data.tParametreReport
    ''' <summary>
    ''' Vráti parameter report - parametre
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' Vráti aktuálne parametre</remarks>
    Public ReadOnly Property RptParam() As ObneDor.EcoSun.Data.tParametreReport
        Get
            If (Me._RptParam Is Nothing) Then
                If (Me.oMemoryParametreRpt IsNot Nothing) Then
                    ' DirectCast throws if the memory parameters are not MemoryParametreRptEcoSun.
                    ' The result is cached on first success; while the memory parameters are
                    ' Nothing, Nothing is returned and the next read tries again.
                    Me._RptParam = DirectCast(Me.oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
                End If
            End If
            Return Me._RptParam
        End Get
    End Property
    ''' <summary>
    ''' Nastaví parameter reportu
    ''' </summary>
    ''' <param name="param1"></param>
    ''' <param name="NazovParam"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)


        MyBase.SetReportParameter(param1, NazovParam)

    End Sub


    ' <summary>
    ' Príprava Groupy pre report s dátami (Agendové reporty)
    ' </summary>
    ' <param name="lobject"></param> Objekt, od ktorého prebieha zobrazenie tlače reportu z okna
    ' <param name="lIdcislo"></param> Identifikátor v systéme agenda
    ' <remarks></remarks>
    Public Overrides Sub PripravGroupu(ByVal lobject As XPObjectObneDor, ByVal lIdcislo As String)
        Me.Helper.PripravGrupu(lobject, Me.PomenovanieReportu, lIdcislo)
    End Sub
    ''' <summary>
    ''' Pripojí Session
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        ' The helper receives the four designer collections only after the base session connection
        ' has run.
        Me.Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
    End Sub
End Class
End Namespace
