' Prints labels from tEtiketa objects, expanding each label into as many copies as its Kusy value.
' ConectSession must run first, because it sets the criteria and sessions of the collections that
' the lazy RptParamStitok, RptVlastnaFirma and RptParam properties read. Once label parameters are
' loaded, VratObrazok resolves image paths from them. Option Compare Text makes the file's string
' comparisons case-insensitive.
Option Compare Text

Imports ObneDor.Fw.[Data]
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Drawing

Namespace EcoSun.Win.Fenrevel
Public Class rptEtikety
    Inherits Fw.Win.rptData

#Region " Designer generated code "

    ''' <summary>
    ''' Only this constructor runs InitRep, so Helper and GroupsDict stay Nothing when the
    ''' three-argument constructor is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the DevExpress Component Designer.
        InitializeComponent()
        InitRep()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin _
                   , ByVal lUnitOfWorkEcoSun As UnitOfWorkSun _
                   , ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.new(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        'This call is required by the DevExpress Component Designer.
        InitializeComponent()
        ' oVlatneAdd is set only at run time, never in the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then
            oVlatneAdd = True
        End If

    End Sub
    Public Helper As RptHelperFenrevel

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        If Not Me.DesignMode Then
            GroupsDict = New Dictionary(Of String, GroupsReports)
        End If
    End Sub

#End Region


    Private _RptParamStitok As tParEtikety
    ''' <summary>
    ''' Loads the first label-parameter row on first read and sets VybranaTlaciaren at that moment,
    ''' to an empty string unless a chosen printer is in use. If the collection is empty, it stays
    ''' Nothing and is retried on the next read.
    ''' </summary>
    Public ReadOnly Property RptParamStitok() As tParEtikety
        Get
            If _RptParamStitok Is Nothing Then
                If XpCollectionSunParemTlaceEtikety.Count > 0 Then
                    _RptParamStitok = XpCollectionSunParemTlaceEtikety(0)
                    If _RptParamStitok.PouzivatVybranuTlaciaren Then
                        VybranaTlaciaren = _RptParamStitok.VybranaTlaciaren
                    Else
                        VybranaTlaciaren = ""
                    End If
                End If
            End If
            Return _RptParamStitok
        End Get
    End Property
    ''' <summary>
    ''' Builds the image path as folder plus subdir plus the cleaned upper-case name, then "_", the
    ''' postfix text, "." and the extension, with no separator added, so the folder and subdir must
    ''' end with one. Example: name "abc", postfix "P" and an empty extension search for "ABC_P.*"
    ''' and take the first match. Extension "png" checks the file "ABC_P.png" directly. It returns
    ''' "" when nothing is found.
    ''' </summary>
    Public Function VratObrazok(ByVal nazovObraz As String, Optional subdir As String = "") As String
        Dim path As String = ""
        ' Reads the backing field directly, so RptParamStitok must already have loaded it, or this
        ' line throws.
        Dim sKoncovka As String = _RptParamStitok.KoncovkaObrazkuSuboru
        If String.IsNullOrEmpty(sKoncovka) Then sKoncovka = "*"
        If Not String.IsNullOrEmpty(nazovObraz) Then
            If Not _RptParamStitok.PostfixObrazku Is Nothing Then
                Dim priecinookLogaFirmy As String = Me.cestaPreObrazky.Trim & subdir
                Dim nazovObrazku As String = tPostfixObrazky.OdstranZleZnaky(nazovObraz).ToUpper
                If sKoncovka = "*" Then
                    If Directory.Exists(priecinookLogaFirmy) Then
                        Dim fileNames As String() = Directory.GetFiles(priecinookLogaFirmy, nazovObrazku & "_" & _RptParamStitok.PostfixObrazku.Text & "." & sKoncovka, SearchOption.TopDirectoryOnly)
                        If fileNames.Length > 0 Then
                            path = fileNames(0)
                        End If
                    End If
                Else
                    path = priecinookLogaFirmy & nazovObrazku & "_" & _RptParamStitok.PostfixObrazku.Text & "." & sKoncovka
                    If Not File.Exists(path) Then path = ""
                End If
            End If
        End If
        Return path
    End Function

    Private _RptVlastnaFirma As tOrganizacia
    Public ReadOnly Property RptVlastnaFirma() As tOrganizacia
        Get
            If _RptVlastnaFirma Is Nothing Then
                If XpCollectionFirma.Count > 0 Then
                    _RptVlastnaFirma = XpCollectionFirma(0)
                End If
            End If
            Return _RptVlastnaFirma
        End Get
    End Property

    Private _RptParam As tParametreReport
    ''' <summary>
    ''' Stays Nothing until ConectSession copies oMemoryParametreRpt from the unit of work.
    ''' </summary>
    Public ReadOnly Property RptParam() As tParametreReport
        Get
            If _RptParam Is Nothing Then
                If Not oMemoryParametreRpt Is Nothing Then
                    _RptParam = CType(oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
                End If
            End If
            Return _RptParam
        End Get
    End Property

    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    'add the same times as kusy
    Public Overrides Sub AddNewObjectInCollection(lobject As Fw.Data.XPObjectObneDor)
        If Not lobject Is Nothing Then
            ' Kusy 3 adds three copies, each with a fresh Oid so they do not share a key. The
            ' passed object itself is never added, and Kusy of zero or less adds nothing.
            Dim i = Convert.ToInt32(CType(lobject, tEtiketa).Kusy)
            If i > 0 Then
                Dim nl As tEtiketa
                For p As Integer = 1 To i
                    nl = lobject.Kopia
                    nl.Oid = Guid.NewGuid
                    XpCollectionSun1.Add(nl)
                Next p
            End If
        End If
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Filters the collections to the own organisation, the current user and that user's
            ' label parameters. These filters are skipped in design mode.
            XpCollectionFirma.Criteria = CriteriaOperator.Parse("[Oid]=?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            XpCollectionUzivatel.Criteria = CriteriaOperator.Parse("[Oid]=?", oAplikaciaData.AktualnyUzivatel.Oid)
            XpCollectionSunParemTlaceEtikety.Criteria = CriteriaOperator.Parse("[Uzivatel]=?", oAplikaciaData.AktualnyUzivatel.Oid)
        End If
        ' The sessions are attached whether or not the designer is running.
        XpCollectionSunParemTlaceEtikety.Session = CType(uow, UnitOfWorkSun)
        XpCollectionFirma.Session = CType(uow, UnitOfWorkSun)
        XpCollectionUzivatel.Session = CType(uow, UnitOfWorkSun)
        XpCollectionNastGlobal.Session = CType(uow, UnitOfWorkSun)
        ' Reading RptParamStitok here triggers its lazy load, so the criteria and session above
        ' must already be set.
        If Not RptParamStitok Is Nothing Then
            Me.ReportPrintOptions.BlankDetailCount = RptParamStitok.PocetPrazdnych
        End If
        ' When the unit of work carries memory parameters, the report adopts them, loads the
        ' parameter collection from their in-memory unit of work, and takes their tag if one is
        ' present.
        If Not CType(uow, UnitOfWorkSun).oMemoryParametreRpt Is Nothing Then
            oMemoryParametreRpt = CType(uow, UnitOfWorkSun).oMemoryParametreRpt
            XpCollectionParametreRPT.Session = oMemoryParametreRpt.MemoryUow
            XpCollectionParametreRPT.Load()
            If Not oMemoryParametreRpt.oReportParObj Is Nothing Then
                oReportParObj = oMemoryParametreRpt.oReportParObj
                If Not oMemoryParametreRpt.oReportParObj.ParamTagRep Is Nothing Then
                    Tag = oMemoryParametreRpt.oReportParObj.ParamTagRep
                End If
            End If
        End If
    End Sub

End Class
End Namespace
