' Prints a price-offer document as a report built on rptData. Both constructors run InitRep, which
' creates the Fenrevel helper and, outside design mode, sets up the group dictionary and the
' report title. ConectSession filters the print-parameter collection to the current user and binds
' it to the unit of work. RptParDoklad then caches the first matching row, and image paths and PDF
' attachment merging read their settings from it.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
Public Class rptCenPon
    Inherits rptData

    ''' <summary>
    ''' Created in InitRep and shared by the image-path, grouping and session-binding methods.
    ''' </summary>
    Public Helper As RptHelperFenrevel

    Public Sub New()
        ' Toto volanie je vyžadované programom návrhára.
        InitializeComponent()

        ' Pridajte sem všetok kód inicializácie po volaní InitializeComponent().
        InitRep()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        ' The parameterless constructor is for the designer; this one hands the application, unit
        ' of work and memory parameters to the base report.
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()
    End Sub

#Region "Init"
    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        If Not Systemove.IsDesignMode Then
            GroupsDict = New Dictionary(Of String, GroupsReports)
            PomenovanieReportu = "Cenová ponuka"
        End If
    End Sub
#End Region

    Private _RptParDoklad As EcoSun.Data.tParTlacDokladCenPon
    Public ReadOnly Property RptParDoklad As EcoSun.Data.tParTlacDokladCenPon
        Get
            ' Only a found row is cached; while the collection is empty the field stays Nothing,
            ' so every read checks the collection again.
            If _RptParDoklad Is Nothing Then
                If XpCollectionSunParemTlaceCP.Count > 0 Then
                    _RptParDoklad = XpCollectionSunParemTlaceCP.Object(0)
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property

    Private _RptNastaveniaOasisGlobal As EcoSun.Data.tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal As EcoSun.Data.tNastaveniaOasisGlobal
        Get
            ' Nothing is cached here; each read casts the application data and returns its current
            ' global settings.
            Return CType(oAplikaciaData, EcoSun.Data.AplikaciaDataEcoSun).Nastavenia.GlobalOasis
        End Get
    End Property


    Public Function VratObrazok(ByVal nazovObraz As String, Optional subdir As String = "") As String
        ' With the Alderio flag set, the cached parameter's PostfixObrazku is replaced by the
        ' first row whose Popis is "Obrazok", or by Nothing if there is none.
        If (oAplikaciaData.SpolocneAppData.Alderio) Then
            RptParDoklad.PostfixObrazku = (From x In CType(uow, EcoSun.Data.UnitOfWorkEcoSun).Query(Of Fw.Data.tPostfixObrazky)()
                                           Where x.Popis = "Obrazok").FirstOrDefault
        End If
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function

    Public Function VratObrazokPodlaPostfixu(ByVal nazovObraz As String, ByVal subdir As String, ByVal postfix As String) As String
        ' The postfix is found by matching Text to the argument, not taken from the print
        ' parameters; with no match the helper receives Nothing.
        Dim posObrazok = (From k In New XPQuery(Of Fw.Data.tPostfixObrazky)(CType(uow, EcoSun.Data.UnitOfWorkEcoSun))
                          Where k.Text = postfix Select k).FirstOrDefault
        Dim cesta As String = Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, posObrazok)
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, posObrazok)
    End Function

    Public Overrides Sub SetReportParameter(ByVal param1 As String, ByVal NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub NastavIdDokladu(ByVal pId As String, ByVal riadok As Object)
        ' Only the id is kept; riadok is ignored.
        Me.IdCisloDokladu = pId
    End Sub

    Public Overrides Sub PripojPdfPrilohy(ByVal lobject As XPObjectObneDor, pdfSubor As String)
        'Následujúci kód kontroluje, či má doklad nastavené pri tlači pripájať prílohy do PDF súboru
        If RptParDoklad.PriTlaciDoPdfSpojitSPdfPrilohami Then
            ' The cast limits this to tDokladCP documents, whose attachments are merged into
            ' pdfSubor.
            VytvorPdfDokument(DirectCast(lobject, EcoSun.Data.tDokladCP).Prilohy.Cast(Of tPrilohaNpBase)(), pdfSubor, True)
        End If
    End Sub

    Public Overrides Sub PripravGroupu(ByVal lobject As XPObjectObneDor, ByVal lIdcislo As String)
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
        ' After the helper prepares the group, the object is stamped with the id of the current
        ' print run.
        lobject.IdTlace = oMemoryParametreRpt.oReportParObj.idTlace
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        ' The base call runs first; the criteria then bind the current user's Oid, so each user
        ' reads their own print parameters.
        XpCollectionSunParemTlaceCP.Criteria = CriteriaOperator.Parse("Uzivatel = ?", oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionSunParemTlaceCP.Session = uow
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
    End Sub

End Class
End Namespace
