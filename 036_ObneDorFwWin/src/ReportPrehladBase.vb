' Builds a report, fills its data from a grid panel, an XPO collection or a bare data type, and
' then previews, prints, designs or exports it through a frmReportPreview form. Each constructor
' stores a number in typKonstutoru, and generateReport later switches on that number to choose the
' loader. The loaders put a new XPCollectionSunDisplay on the report's session and copy in rows:
' all rows, the focused row, the selected rows, flagged rows, or the rows of a collection. They
' then carry over the source filter and sorting, plus any extra criteria from oReportParObj.
' Errors collect in ZoznamChyb with the Problem flag, and later steps stop or warn while it is
' set. Callers construct the object first and then call ShowPreviewReport, PrintReport or
' ShowDesignerReport.
Imports System.Windows.Forms
Imports System.Linq
Imports System.Text
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports Newtonsoft.Json
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraVerticalGrid.Events
Imports Microsoft.VisualBasic
Imports ObneDor.Fw.Data
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.Native

''' <summary>
''' ObneDor.Fw.Win/ReportPrehladBase
''' </summary>
Public Class ReportPrehladBase
    ''' <summary>
    ''' V konstruktore a niekde nastavit oReportHelperBase
    ''' </summary>
    ''' <remarks></remarks>
    Public oReportHelperBase As ReportHelperBase

#Region "Deklaracie"
    ''' <summary>
    ''' Form that asked for the report. The panel and collection constructors take oAplikaciaWin
    ''' from it.
    ''' </summary>
    Private VolaneOkno As bXtraForm
    ''' <summary>
    ''' Set by ValidaciPredZobrazenimReportu and by the empty-record check in generateReport. While
    ''' it is True, VyrobReport(panel) and generateReport return at once, and the display methods
    ''' warn instead of showing.
    ''' </summary>
    Public Problem As Boolean = False
    Public oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Holds the user-facing error lines that PreverProblem and ShowDesignerReport show as one
    ''' text. ValidaciPredZobrazenimReportu adds a blank line on each call, so the text starts with
    ''' a line break.
    ''' </summary>
    Public ZoznamChyb As New StringBuilder
    ''' <summary>
    ''' Preview form, created anew by PripravFormularPreReport and ShowDesignerReport. The
    ''' ShowPreviewReport* helpers use it as it stands, so one of those two must run first.
    ''' </summary>
    Public WithEvents lReportPreview As frmReportPreview

    ''' <summary>
    ''' Set through the backing field _MenoReportu by the constructors and VyrobKopiuReportu. It
    ''' also names the layout template file, "&lt;MenoReportu&gt;.repx".
    ''' </summary>
    Public ReadOnly Property MenoReportu As String
    Private Property NazovOkna As String
    Private Property ParentFormName As String
#End Region
    ''' <summary>
    ''' Session used by the data loaders, each of which first copies plrpt.uow into it. When
    ''' generateReport creates a report itself, it passes the value this holds at that moment.
    ''' </summary>
    Public Property uow As UnitOfWorkSun

    ''' <summary>
    ''' Datasource, muze byt rozny od pomocny report, potrebujeme o nom vediet
    ''' </summary>
    ''' <remarks></remarks>
    Public oMemoryParametreRpt As MemoryParametreRpt
    ''' <summary>
    ''' Copied from rpt.DataSource after a build without problems, or set to the given list by
    ''' PripravDatasourceFromQuery.
    ''' </summary>
    Public Property DataSource As Object
    ''' <summary>
    ''' Report being built. It is either the lrpt passed in, one made by VyrobReportZUow, or one
    ''' that generateReport creates and writes back through its ByRef parameter.
    ''' </summary>
    Public rpt As rptData
    Public ListExportovanychSuborov As List(Of ExportTlacObj)

    ''' <summary>
    ''' When True, the panel loader takes the selected rows, or the focused row when none are
    ''' selected. The enum-based Inicializuj forces it to False.
    ''' </summary>
    Public vybrateZaznamy As Boolean = False
    ''' <summary>
    ''' Panel, collection and data type are kept so that generateReport can run the matching loader
    ''' after the report object exists.
    ''' </summary>
    Private opanel As uPanelGrid
    Private oKolekcia As XPCollectionSun
    Private otypDat As Type
    ''' <summary>
    ''' Values 1 to 6 choose the path in generateReport: 1 is a panel with the selection flag, 2 and
    ''' 6 a collection, 3 a type only, and 4 and 5 a panel with an eAkeZaznamyGridu choice.
    ''' </summary>
    Private typKonstutoru As Integer = 1
    ''' <summary>
    ''' Solution Info<br/>
    ''' 22.05.22, vo WINFORMS neriesime detailne tlace z panelov.<br/>
    ''' Takze nepotrebujeme water mark.<br/>
    ''' </summary>
    ''' <remarks></remarks>
    Public oReportParObj As ReportParObj

    ''' <summary>
    ''' Choice passed to constructors 4 and 5, used to pick rows from the panel. It differs from the
    ''' field eAkeZaznamyGridu below, which LoadDatasourceFromPanelD sets and
    ''' ApplyGridFilterSortToXPC reads.
    ''' </summary>
    Private OeAkeZaznamyGridu As eAkeZaznamyGridu = eAkeZaznamyGridu.Ziadne
    ''' <summary>
    ''' Raised by PrintReport after the preview form is initialised and before printing, so handlers
    ''' can adjust the paper setup on the sender.
    ''' </summary>
    Public Event NastavZdrojPapieru(sender As ReportPrehladBase)

    ''' <summary>
    ''' Chosen by the caller. PridajRow calls DeepReload(False) on each row when it is True and
    ''' Reload otherwise.
    ''' </summary>
    Private robitDeepReload As Boolean

    ''' <summary>
    ''' Handed to the preview form by PripravFormularPreReport.
    ''' </summary>
    Public oTypExportuRpt As TypExportuRpt
    Private eAkeZaznamyGridu As eAkeZaznamyGridu = eAkeZaznamyGridu.BezZaznamov
    ''' <summary>
    ''' Collection built over every object of a type by PripravDatasourceFromType.
    ''' </summary>
    Private XpoDataSource As XPCollectionSunDisplay

#Region "Konstruktor"
    ''' <summary>
    ''' The order matters. ValidaciPredZobrazenimReportu resets Problem before VyrobReport checks
    ''' it, and VyrobReport takes its session from panel.Uow before generateReport loads rows
    ''' through case 1.
    ''' </summary>
    Public Sub New(volacieokno As bXtraForm, lrpt As Object, panel As uPanelGrid, vybrane As Boolean, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        typKonstutoru = 1
        robitDeepReload = lRobitDeepReload
        vybrateZaznamy = vybrane
        oMemoryParametreRpt = lMemoryParametreRpt
        oAplikaciaWin = volacieokno.AplikaciaWin
        VolaneOkno = volacieokno
        _MenoReportu = lMenoReportu
        NazovOkna = lNazovOkna
        ParentFormName = lParentFormName
        ValidaciPredZobrazenimReportu()
        opanel = panel
        VyrobReport(lrpt, panel)
        If Not Problem Then
            generateReport(rpt)
            DataSource = rpt.DataSource
        End If
    End Sub
    ''' <summary>
    ''' Collection path (case 2). The session comes from the collection, and the rows are copied
    ''' together with its criteria and sorting.
    ''' </summary>
    Protected Sub New(volacieokno As bXtraForm, lrpt As Object, typDat As Type, kolekcia As XPCollectionSun, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        typKonstutoru = 2
        robitDeepReload = lRobitDeepReload
        Inicializuj(volacieokno, lrpt, typDat, kolekcia, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt)
    End Sub


    ''' <summary>
    ''' Runs no validation and no VyrobReport. rpt is still Nothing unless a subclass set it, so
    ''' generateReport creates the report through Activator and assigns it back into rpt by
    ''' reference. Case 3 then loads data from the type alone.
    ''' </summary>
    Public Sub New(volacieokno As bXtraForm, lrpt As Object, typDat As Type, panel As uPanelGrid, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        typKonstutoru = 3
        robitDeepReload = lRobitDeepReload
        oAplikaciaWin = volacieokno.AplikaciaWin
        oMemoryParametreRpt = lMemoryParametreRpt
        VolaneOkno = volacieokno
        _MenoReportu = lMenoReportu
        NazovOkna = lNazovOkna
        ParentFormName = lParentFormName
        opanel = panel
        otypDat = typDat
        If Not Problem Then
            generateReport(rpt)
            DataSource = rpt.DataSource
        End If
    End Sub

    ''' <summary>
    ''' Panel path where leAkeZaznamyGridu decides which rows are taken (case 4).
    ''' </summary>
    Public Sub New(volacieokno As bXtraForm, lrpt As Object, panel As uPanelGrid, leAkeZaznamyGridu As eAkeZaznamyGridu, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        typKonstutoru = 4
        robitDeepReload = lRobitDeepReload
        Inicializuj(volacieokno, lrpt, panel, leAkeZaznamyGridu, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt)
    End Sub
    ''' <summary>
    ''' oReportParObj is assigned before Inicializuj because Inicializuj copies it into
    ''' oMemoryParametreRpt and VyrobReportZUow reads it.
    ''' </summary>
    Public Sub New(volacieokno As bXtraForm, lrpt As Object, panel As uPanelGrid, leAkeZaznamyGridu As eAkeZaznamyGridu, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lReportParObj As ReportParObj, lRobitDeepReload As Boolean)
        typKonstutoru = 5
        robitDeepReload = lRobitDeepReload
        oReportParObj = lReportParObj
        Inicializuj(volacieokno, lrpt, panel, leAkeZaznamyGridu, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt)
    End Sub
    ''' <summary>
    ''' Collection path with report parameters (case 6). oReportParObj is set first for the same
    ''' reason as in the panel overload.
    ''' </summary>
    Protected Sub New(volacieokno As bXtraForm, lrpt As Object, typDat As Type, kolekcia As XPCollectionSun, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lReportParObj As ReportParObj, lRobitDeepReload As Boolean)
        typKonstutoru = 6
        robitDeepReload = lRobitDeepReload
        oReportParObj = lReportParObj
        Inicializuj(volacieokno, lrpt, typDat, kolekcia, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt)
    End Sub
#End Region

#Region "Inicializuj"
    ''' <summary>
    ''' Copies the current template to the name pMeno in the executable's ReportTemplate folder. It
    ''' copies only when the source exists and the target does not, so it never overwrites.
    ''' MenoReportu switches to pMeno in every case; for example, A.repx is copied to B.repx and the
    ''' report then uses B.
    ''' </summary>
    Public Sub VyrobKopiuReportu(pMeno As String)
        Dim cielFile As New FileInfo(System.IO.Path.Combine(oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.Exe, ObneDor.Fw.Base.EnumDefDir.ReportTemplate), String.Format("{0}.repx", MenoReportu)))
        Dim r_cielFile As New FileInfo(System.IO.Path.Combine(oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.Exe, ObneDor.Fw.Base.EnumDefDir.ReportTemplate), String.Format("{0}.repx", pMeno)))
        If cielFile.Exists Then
            If Not r_cielFile.Exists Then
                cielFile.CopyTo(r_cielFile.FullName)
            End If
        End If
        _MenoReportu = pMeno
    End Sub

    ''' <summary>
    ''' Uses the panel's own session, and returns early while Problem is set.
    ''' </summary>
    Public Overridable Sub VyrobReport(lrpt As Object, panel As uPanelGrid)
        If Problem Then Return
        Dim lUow As UnitOfWorkSun = panel.Uow
        VyrobReportZUow(lrpt, lUow)
    End Sub

    ''' <summary>
    ''' Unlike the panel overload, this one builds even when Problem is set.
    ''' </summary>
    Public Overridable Sub VyrobReport(lrpt As Object, luow As UnitOfWorkSun)
        Dim lokalUow As UnitOfWorkSun = luow
        VyrobReportZUow(lrpt, lokalUow)
    End Sub

    ''' <summary>
    ''' oAplikaciaWin must be set before ValidaciPredZobrazenimReportu, which reads it. It comes
    ''' from the form, or from the panel when no form is given.
    ''' </summary>
    Private Sub Inicializuj(volacieokno As bXtraForm, lrpt As Object, panel As uPanelGrid, leAkeZaznamyGridu As eAkeZaznamyGridu, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt)
        vybrateZaznamy = False
        OeAkeZaznamyGridu = leAkeZaznamyGridu
        oMemoryParametreRpt = lMemoryParametreRpt
        If oMemoryParametreRpt IsNot Nothing Then oMemoryParametreRpt.oReportParObj = oReportParObj
        If volacieokno IsNot Nothing Then
            oAplikaciaWin = volacieokno.AplikaciaWin
        ElseIf panel IsNot Nothing Then
            oAplikaciaWin = panel.oAplikaciaWin
        End If
        VolaneOkno = volacieokno
        _MenoReportu = lMenoReportu
        NazovOkna = lNazovOkna
        ParentFormName = lParentFormName
        ValidaciPredZobrazenimReportu()
        opanel = panel
        VyrobReport(lrpt, panel)
        If Not Problem Then
            generateReport(rpt)
            DataSource = rpt.DataSource
        End If
    End Sub

    ''' <summary>
    ''' The session comes from the collection, or is Nothing when kolekcia is Nothing.
    ''' VyrobReportZUow then builds with that session.
    ''' </summary>
    Private Sub Inicializuj(volacieokno As bXtraForm, lrpt As Object, typDat As Type, kolekcia As XPCollectionSun, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt)
        oAplikaciaWin = volacieokno.AplikaciaWin
        oMemoryParametreRpt = lMemoryParametreRpt
        Dim luow As UnitOfWorkSun = Nothing

        If oMemoryParametreRpt IsNot Nothing Then oMemoryParametreRpt.oReportParObj = oReportParObj
        oKolekcia = kolekcia
        otypDat = typDat
        VolaneOkno = volacieokno
        _MenoReportu = lMenoReportu
        NazovOkna = lNazovOkna
        ParentFormName = lParentFormName
        ValidaciPredZobrazenimReportu()
        If kolekcia IsNot Nothing Then luow = kolekcia.Session
        VyrobReport(lrpt, luow)

        If Not Problem Then
            generateReport(rpt)
            DataSource = rpt.DataSource
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Generate Report
    ''' </summary>
    ''' <param name="pom_rpt"></param>
    ''' <remarks>
    ''' 26.02.22, Pri vytvoreni Reportu zanaseni Pomocneho datasource do connectoru.<br/>
    ''' Musi byt nastaveny datasource inak spadne report nastavuju sa niektore property zavysle od datasource objtypu.<br/>
    ''' </remarks>
    Public Sub generateReport(ByRef pom_rpt As rptData)
        If Problem Then Return
        ' A report is created only when none exists yet. oReportParObj.typReportu is preferred
        ' over the application's default TypRpt, and both are created with (oAplikaciaWin, uow,
        ' oMemoryParametreRpt).
        If pom_rpt Is Nothing Then
            If oReportParObj IsNot Nothing AndAlso oReportParObj.typReportu IsNot Nothing Then
                pom_rpt = Activator.CreateInstance(oReportParObj.typReportu, {oAplikaciaWin, uow, oMemoryParametreRpt})
            Else
                pom_rpt = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypRpt, {oAplikaciaWin, uow, oMemoryParametreRpt})
            End If
        End If
        ' Runs the loader that matches the constructor used. Any other value loads nothing.
        Select Case typKonstutoru
            Case 1
                PripravDatasourceFromPanel(opanel, vybrateZaznamy, pom_rpt)
            Case 2, 6
                ' vsko tu robim cez novy kod, v starom kode to bolo cez High Volt, sviatky fungovali
                PripravData(oKolekcia, vybrateZaznamy, otypDat, pom_rpt)
            Case 3
                ' Reportuje sa vsetko
                PripravData(otypDat, opanel, pom_rpt)
            Case 4, 5
                PripravDatasourceFromPanelAkeZaznamyGridu(opanel, OeAkeZaznamyGridu, pom_rpt)
        End Select
        ' A BindingList, or failing that DataTables, from oReportParObj replaces both the binding
        ' source and DataSource that the loader set. BindingList wins when both are present.
        If oReportParObj IsNot Nothing Then
            If oReportParObj.BindingList IsNot Nothing Then
                pom_rpt.BindingSource1.DataSource = oReportParObj.BindingList
                pom_rpt.DataSource = oReportParObj.BindingList
            Else
                If oReportParObj.DataTables IsNot Nothing Then
                    pom_rpt.BindingSource1.DataSource = oReportParObj.DataTables
                    pom_rpt.DataSource = oReportParObj.DataTables
                End If
            End If
        End If
        ' The empty-data check applies only to XPO collections that have class info. Binding
        ' lists, tables and other sources skip it.
        Dim pomds = pom_rpt.DataSource
        If pomds IsNot Nothing Then
            If TypeOf (pomds) Is XPBaseCollection Then
                Dim lpomds As XPBaseCollection = pomds
                If lpomds.GetObjectClassInfo IsNot Nothing Then
                    Dim pocet As Integer
                    ' If Count throws, pocet stays 0, so the check below treats the source as
                    ' empty unless the print id is allowed.
                    Try
                        pocet = lpomds.Count
                    Catch ex As Exception
                        ' Niekde sa to stava ze v Interrupt ex proces sa zmaze property.Type
                        ' Preto zahadzem tuto validaciu.
                        Dim x = ex
                    End Try
                    Dim Povolena As Boolean = False
                    ' Print ids 143 and 151 may run with zero records, and 512 may run empty
                    ' only when the SOLLEREN flag is set. A Nothing anywhere in the
                    ' uow?.AplikaciaData?.SpolocneAppData chain counts as not allowed.
                    If oReportParObj IsNot Nothing Then
                        If {143, 151}.Contains(oReportParObj.idTlace) Then
                            Povolena = True
                        ElseIf oReportParObj.idTlace = 512 AndAlso uow?.AplikaciaData?.SpolocneAppData?.SOLLEREN Then
                            Povolena = True
                        End If
                    End If
                    ' For example, idTlace 143 with 0 rows passes, while any id not allowed above
                    ' with 0 rows adds the message and sets Problem.
                    If pocet = 0 AndAlso Povolena = False Then
                        ZoznamChyb.AppendLine(My.Resources.Nevyhovujú_žiadné_záznamy_prip)
                        Problem = True
                    End If

                End If

            End If
        End If
        ' This hook runs even when the check above has just set Problem.
        PripravDataOstatne()
    End Sub

    ''' <summary>
    ''' Overridable entry for the collection path. By default it loads the rows and then copies the
    ''' collection's filter and sorting.
    ''' </summary>
    Public Overridable Sub PripravData(lXPCollectionSun As XPCollectionSun, lVybrate As Boolean, typDat As Type, ByRef pom_rpt As rptData)
        PripravDatasourceFromCollection(lXPCollectionSun, lVybrate, typDat, pom_rpt)
    End Sub

#Region "Ak si potrebujem vyrobit ine Ibind list objekt rucne a nie cez collection,kolekciiu alebo Panel"
    ''' <summary>
    ''' Overridable entry for the type-only path, so a subclass can build its own list instead of
    ''' the default collection.
    ''' </summary>
    Public Overridable Sub PripravData(typDat As Type, panel As uPanelGrid, ByRef pom_rpt As rptData)
        PripravDatasourceFromType(typDat, panel, pom_rpt)
    End Sub

    ''' <summary>
    ''' Forwards to the panel loader with the selection flag.
    ''' </summary>
    Public Overridable Sub PripravData(panel As uPanelGrid, lVybrate As Boolean, ByRef pom_rpt As rptData)
        PripravDatasourceFromPanel(panel, lVybrate, pom_rpt)
    End Sub
#End Region

    ''' <summary>
    ''' A passed-in report always wins, and an existing rpt is kept. A new rptData on lUow is made
    ''' only when both are Nothing. The tag and parameters are copied only when ParamTagRep is
    ''' present, and then the NaplnParametreReportu hook runs.
    ''' </summary>
    Public Overridable Sub VyrobReportZUow(lrpt As Object, lUow As UnitOfWorkSun)
        If lrpt Is Nothing Then
            If rpt Is Nothing Then rpt = New rptData(oAplikaciaWin, lUow, oMemoryParametreRpt)
        Else
            rpt = lrpt
        End If

        If oReportParObj IsNot Nothing AndAlso oReportParObj.ParamTagRep IsNot Nothing Then
            If rpt IsNot Nothing Then
                rpt.oReportParObj = oReportParObj
                rpt.Tag = oReportParObj.ParamTagRep

            End If
        End If
        Me.NaplnParametreReportu()
    End Sub

    ''' <summary>
    ''' Empty hook that subclasses override to fill report parameters once rpt exists.
    ''' </summary>
    Public Overridable Sub NaplnParametreReportu()

    End Sub

    ''' <summary>
    ''' The form loads the template "&lt;MenoReportu&gt;.repx". lticho is passed through:
    ''' PrintReport passes True and ShowPreviewReport passes False. The back reference lets the form
    ''' reach this object.
    ''' </summary>
    Public Sub PripravFormularPreReport(lticho As Boolean)
        lReportPreview = New frmReportPreview(oAplikaciaWin, rpt, MenoReportu & ".repx", MenoReportu,
                                              ParentFormName, oMemoryParametreRpt, oReportHelperBase, lticho)
        lReportPreview.oTypExportuRpt = oTypExportuRpt
        If oReportParObj IsNot Nothing Then
            lReportPreview.RozlozenieReportu = oReportParObj.RozlozenieReportu
        End If
        lReportPreview.oReportPrehladBase = Me
    End Sub

    ''' <summary>
    ''' Returns True when the caller must stop. In a web app it throws with the collected messages
    ''' instead of showing a warning.
    ''' </summary>
    Public Function PreverProblem() As Boolean
        If Problem Then
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.JeWebApp Then
                Throw New Exception(ZoznamChyb.ToString)
            Else
                Info.Vystraha(My.Resources.Problém_pri_zobrazení, ZoznamChyb.ToString)
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <param name="filePath"></param>
    ''' <remarks>
    ''' filePath, musi byt cela cesta vratane nazvu.<br/>
    ''' UploadTemp dir ale je to file ktory sa na stranu servera nevklada.<br/>
    ''' Azda by sa mohol vlozit do Exchanges.
    ''' </remarks>
    Public Overridable Sub ShowPreviewReport(
                   Optional filePath As String = Nothing,
                   Optional filePassword As String = Nothing,
                   Optional Dialog As Boolean = False)

        ' A build problem stops here before any form is created.
        If PreverProblem() Then Return
        PripravFormularPreReport(False)

        ' Without a file path the preview opens, modal or not. With a path no window is shown; the
        ' report panel is initialised and exported straight to PDF at that full path.
        If IsNothing(filePath) Then
            If Dialog Then
                ShowPreviewReportShowDialog()
            Else
                ShowPreviewReportShow()
            End If
        Else
            Me.lReportPreview.UPanelRpx.uPanelReportInit()
            ' The open password is applied only when it is not empty, so the PDF has no password
            ' otherwise.
            If Not String.IsNullOrEmpty(filePassword) Then
                Dim pdfExportOptions = Me.lReportPreview.UPanelRpx.ReportSun.ExportOptions.Pdf
                pdfExportOptions.PasswordSecurityOptions.OpenPassword = filePassword
            End If
            Me.lReportPreview.UPanelRpx.ReportSun.ExportToPdf(filePath, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Creates a quiet form, initialises it, raises NastavZdrojPapieru so handlers can change the
    ''' paper, prints, and disposes the form. Handlers must act during the event, because the form
    ''' is gone after this method returns.
    ''' </summary>
    Public Sub PrintReport(coTlacim As eTypTlaceCo)
        PripravFormularPreReport(True)
        lReportPreview.Inicializuj(True)
        RaiseEvent NastavZdrojPapieru(Me)
        lReportPreview.PrintReport(coTlacim)
        lReportPreview.Dispose()
    End Sub

    ''' <summary>
    ''' Needs lReportPreview to exist, normally from PripravFormularPreReport.
    ''' </summary>
    Public Sub ShowPreviewReportInicializuj()
        lReportPreview.Inicializuj(True)
    End Sub

    Public Sub ShowPreviewReportShow()
        lReportPreview.Show()
    End Sub

    Public Sub ShowPreviewReportShowDialog()
        lReportPreview.ShowDialog()
    End Sub
    Public Sub ShowPreviewReportHiden()
        lReportPreview.Hide()
    End Sub
    ''' <summary>
    ''' Checks Problem directly and always shows a warning, even in a web app. The layout is set on
    ''' both the form and its UPanelRpx. When OnlySaveToFile is given, the report is exported to PDF
    ''' instead of opening the designer.
    ''' </summary>
    Public Overridable Sub ShowDesignerReport(
                           Optional OnlySaveToFile As String = Nothing,
                           Optional volajRibonDesigner As Boolean = False)

        If Problem Then
            Info.Vystraha(My.Resources.Problém_pri_zobrazení, ZoznamChyb.ToString)
            Return
        End If

        lReportPreview = New frmReportPreview(oAplikaciaWin, rpt, MenoReportu & ".repx", MenoReportu,
                                              ParentFormName, oMemoryParametreRpt, oReportHelperBase, False)
        If oReportParObj IsNot Nothing Then
            lReportPreview.RozlozenieReportu = oReportParObj.RozlozenieReportu
            lReportPreview.UPanelRpx.RozlozenieReportu = oReportParObj.RozlozenieReportu
        End If
        lReportPreview.oReportPrehladBase = Me
        If IsNothing(OnlySaveToFile) Then
            lReportPreview.VolamZvonkaDesigner = True
            lReportPreview.ZobrazDesigner(volajRibonDesigner)
        Else
            Me.lReportPreview.UPanelRpx.uPanelReportInit()
            Me.lReportPreview.UPanelRpx.ReportSun.ExportToPdf(OnlySaveToFile, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' The list goes to DataSource and to the report's BindingSource1, while the report's own
    ''' DataSource is pointed at its XpCollectionSun1.
    ''' </summary>
    Public Sub PripravDatasourceFromQuery(lbindListr As IList, ByRef plrpt As rptData)
        uow = plrpt.uow
        Me.DataSource = lbindListr
        If TypeOf plrpt Is rptData Then
            plrpt.BindingSource1.DataSource = lbindListr
        End If
        plrpt.DataSource = plrpt.XpCollectionSun1
    End Sub

#Region "XPCollection"

    ''' <summary>
    ''' Rows are loaded first, then the collection's criteria, extra criteria and sorting are
    ''' copied, and only then is the report data filled.
    ''' </summary>
    Public Sub PripravDatasourceFromCollection(lXPCollectionSun As XPCollectionSun, lVybrate As Boolean, typDat As Type, ByRef plrpt As rptData)
        uow = plrpt.uow
        LoadDatasourceFromCollectionData(lXPCollectionSun, typDat, plrpt)
        ApplyColectFilterSortToXPC(lXPCollectionSun, plrpt.XpCollectionSun1)
        plrpt.NaplnDatasource(plrpt.XpCollectionSun1)
    End Sub

    ''' <summary>
    ''' The session is set on the old collection before it is replaced by a new display collection
    ''' for typDat. Rows are added in collection order and, unlike PridajRow, are not reloaded.
    ''' oVlatneAdd chooses the report's own add method over a plain Add.
    ''' </summary>
    Public Overridable Sub LoadDatasourceFromCollectionData(lXPCollectionSun As XPCollectionSun, typDat As Type, ByRef plrpt As rptData)
        uow = plrpt.uow
        plrpt.XpCollectionSun1.Session = uow
        Dim xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, typDat, False)
        plrpt.XpCollectionSun1 = xpCollectionSunDisplay1
        plrpt.XpCollectionSun1.DisplayableProperties = xpCollectionSunDisplay1.DisplayableProperties
        If lXPCollectionSun IsNot Nothing Then
            If lXPCollectionSun.Count > 0 Then
                ' Each item is cast to XPObjectObneDor, so the collection must hold only such
                ' objects.
                For Each objectTyp As XPObjectObneDor In lXPCollectionSun
                    If plrpt.oVlatneAdd Then
                        plrpt.AddNewObjectInCollection(objectTyp)
                    Else
                        plrpt.XpCollectionSun1.Add(objectTyp)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes rows by the given choice, then copies the grid's filter and sorting and fills the
    ''' report.
    ''' </summary>
    Private Sub PripravDatasourceFromPanelAkeZaznamyGridu(panel As uPanelGrid, leAkeZaznamyGridu As eAkeZaznamyGridu, Optional ByRef pom_rpt As rptData = Nothing)
        LoadDatasourceFromPanelD(panel, False, pom_rpt, leAkeZaznamyGridu)
        NastavDatasource(panel, pom_rpt)
    End Sub

    ''' <summary>
    ''' Passes Ziadne, so the selection flag alone decides which rows are taken.
    ''' </summary>
    Public Sub PripravDatasourceFromPanel(panel As uPanelGrid, lVybrate As Boolean, Optional ByRef pom_rpt As rptData = Nothing)
        LoadDatasourceFromPanelD(panel, lVybrate, pom_rpt, eAkeZaznamyGridu.Ziadne)
        NastavDatasource(panel, pom_rpt)
    End Sub

#Region "Ak si potrebujem vyrobit ine Ibind list objekt rucne a nie cez collection,kolekciiu alebo Panel"

    ''' <summary>
    ''' No rows are copied. The new collection on uow queries every object of typDat by itself.
    ''' </summary>
    Public Overridable Sub PripravDatasourceFromType(typDat As Type, panel As uPanelGrid, ByRef plrpt As rptData)
        uow = plrpt.uow
        XpoDataSource = New XPCollectionSunDisplay(uow, typDat)
        XpoDataSource.Session = uow
        plrpt.NaplnDatasource(XpoDataSource)
    End Sub
#End Region

    ''' <summary>
    ''' Looks up the object by the Oid of oMemoryParametreRpt.ObjectKonkretnejTlace and adds at most
    ''' one row. If the object is not found, the collection stays empty and the empty check in
    ''' generateReport flags it.
    ''' </summary>
    Private Sub DajVybranyObjekt(panel As uPanelGrid, plrpt As rptData)
        Dim xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
        plrpt.XpCollectionSun1 = xpCollectionSunDisplay1
        plrpt.XpCollectionSun1.DisplayableProperties = xpCollectionSunDisplay1.DisplayableProperties
        Dim ob As XPObjectObneDor
        ob = uow.FindObject(panel.ObjectType, CriteriaOperator.Parse("Oid = ?", oMemoryParametreRpt.ObjectKonkretnejTlace.Oid))
        If ob IsNot Nothing Then
            If plrpt.oVlatneAdd Then
                plrpt.AddNewObjectInCollection(ob)
            Else
                plrpt.XpCollectionSun1.Add(ob)
            End If
        End If
    End Sub

    Public Overridable Sub LoadDatasourceFromPanelD(panel As uPanelGrid, lVybrate As Boolean, ByRef plrpt As rptData, leAkeZaznamyGridu As eAkeZaznamyGridu)
        ' Vyrabanie Datasource pre Winform
        uow = plrpt.uow
        plrpt.XpCollectionSun1.Session = uow

        ' Stored before any return, so ApplyGridFilterSortToXPC sees the same choice.
        Me.eAkeZaznamyGridu = leAkeZaznamyGridu
        ' BezZaznamov returns before the collection is replaced, so the report keeps its existing
        ' XpCollectionSun1.
        If leAkeZaznamyGridu = eAkeZaznamyGridu.BezZaznamov Then
            Return
        End If

        ' A specific object to print takes priority over every grid choice.
        If oMemoryParametreRpt IsNot Nothing Then
            If oMemoryParametreRpt.ObjectKonkretnejTlace IsNot Nothing Then
                DajVybranyObjekt(panel, plrpt)
                Return
            End If
        End If
        ' Ziadne with the flag set takes the selected rows, or the focused row when none are
        ' selected. Without the flag it takes all rows.
        If leAkeZaznamyGridu = eAkeZaznamyGridu.Ziadne Then
            If lVybrate Then
                If panel.GridView.SelectedRowsCount > 0 Then
                    DajVybranezaznamy(panel, plrpt)
                Else
                    DajAktualny(panel, plrpt)
                End If

            Else
                DajVsetky(panel, plrpt)
            End If
        Else
            If leAkeZaznamyGridu = eAkeZaznamyGridu.OznaceneZaznamy Then
                DajVybranezaznamy(panel, plrpt)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.OznaceneZaznamyAleboAktualnyZaznam Then
                If panel.GridView.SelectedRowsCount > 0 Then
                    DajVybranezaznamy(panel, plrpt)
                Else
                    DajAktualny(panel, plrpt)
                End If
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky Then
                DajVsetky(panel, plrpt)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.AktualnyZaznam Then
                DajAktualny(panel, plrpt)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaZnackaX Or _
                leAkeZaznamyGridu = eAkeZaznamyGridu.VlastnaZnackaX Or _
                leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaASucasneVlastnaZnackaX Or _
                leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaAleboVlastnaZnackaX Then
                DajVlastneZaznamy(panel, plrpt, leAkeZaznamyGridu)
            End If

        End If
    End Sub

    Private Sub DajVsetky(panel As uPanelGrid, plrpt As rptData)
        Dim xpCollectionSunDisplay1 As XPCollectionSunDisplay
        Dim jeRandomAccessCollection As Boolean = False

        ' Child panels are read straight from panel.DataSource without reload. Every other mode
        ' walks the grid, so the rows follow the grid's current order and visible set.
        If panel.Rezim = ePanelRezim.ChildEdit Or panel.Rezim = ePanelRezim.ChildPanel Then
            ' je to kv res child podla hlavy
            xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
        Else
            jeRandomAccessCollection = True
            If TypeOf panel.DataSource Is XPCollectionSun Then
                xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
            Else
                xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
            End If
        End If
        plrpt.XpCollectionSun1 = xpCollectionSunDisplay1
        plrpt.XpCollectionSun1.DisplayableProperties = xpCollectionSunDisplay1.DisplayableProperties
        If jeRandomAccessCollection = False Then
            Dim xpbase As XPBaseCollection
            xpbase = panel.DataSource

            For Each objectTyp As XPObjectObneDor In xpbase
                If plrpt.oVlatneAdd Then
                    plrpt.AddNewObjectInCollection(objectTyp)
                Else
                    plrpt.XpCollectionSun1.Add(objectTyp)
                End If
            Next
        Else
            ' Data updates are paused, the focused row is saved, and the panel's move logic is
            ' switched off while focus is moved row by row. All three are restored after the loop.
            panel.GridView.BeginDataUpdate()
            Dim pomfocused As Integer = panel.GridView.FocusedRowHandle
            panel.RobLogikuprechadzamGrid = False
            panel.GridView.MoveFirst()
            Dim RowObj As Object
            Dim Row As XPObjectObneDor
            Dim i As Integer = 0
            ' Row handles 0, 1, 2 and so on are read as focus moves, and a handle with no data row
            ' gives Nothing and is skipped. With 3 rows, handles 0 to 2 are added and the loop
            ' ends when IsLastRow is True after handle 2.
            Do While True
                RowObj = panel.GridView.GetRow(i)
                If RowObj IsNot Nothing Then
                    Row = RowObj
                    PridajRow(plrpt, Row)
                End If

                If panel.GridView.IsLastRow Then
                    Exit Do
                End If
                i = i + 1
                panel.GridView.MoveNext()
            Loop

            panel.GridView.FocusedRowHandle = pomfocused
            panel.GridView.SelectRow(pomfocused)
            panel.RobLogikuprechadzamGrid = True
            panel.GridView.EndDataUpdate()
        End If
        ' Sets the report collection's session to uow after it is filled.
        plrpt.XpCollectionSun1.Session = uow
    End Sub

    ''' <summary>
    ''' Each row is reloaded before it is added so the report shows stored values, with a deep
    ''' reload when robitDeepReload is set. Subclasses can override this to change how a row is
    ''' added.
    ''' </summary>
    Protected Overridable Sub PridajRow(plrpt As rptData, Row As XPObjectObneDor)
        If robitDeepReload Then
            Row.DeepReload(False)
        Else
            Row.Reload()
        End If
        If plrpt.oVlatneAdd Then
            plrpt.AddNewObjectInCollection(Row)
        Else
            plrpt.XpCollectionSun1.Add(Row)
        End If
    End Sub

    ''' <summary>
    ''' Only the focused row is taken. With no focused data row, GetRow returns Nothing and the
    ''' collection stays empty.
    ''' </summary>
    Private Sub DajAktualny(panel As uPanelGrid, plrpt As rptData)
        Dim xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
        plrpt.XpCollectionSun1 = xpCollectionSunDisplay1
        plrpt.XpCollectionSun1.DisplayableProperties = xpCollectionSunDisplay1.DisplayableProperties
        Dim row As XPObjectObneDor
        row = panel.GridView.GetRow(panel.GridView.FocusedRowHandle)
        If row IsNot Nothing Then
            PridajRow(plrpt, row)
        End If
    End Sub

    Private Sub DajVlastneZaznamy(panel As uPanelGrid, plrpt As rptData, leAkeZaznamyGridu As eAkeZaznamyGridu)
        Dim OznacVaV As String = ""
        Dim Stav As Object = ""
        Dim index As Integer = 0
        ' SpolocnaZnackaX filters on OznacX and VlastnaZnackaX on OznacV, each compared with "X".
        If leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaZnackaX Then
            OznacVaV = "OznacX"
        ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.VlastnaZnackaX Then
            OznacVaV = "OznacV"
        End If

        ' A server-mode source keeps its fixed filter in the new query. Otherwise
        ' CriteriaOperator.And leaves only the flag condition, for example OznacX = 'X'.
        Dim FixedFilterCriteria As CriteriaOperator = Nothing
        If panel IsNot Nothing Then
            If TypeOf panel?.DataSource Is XPServerCollectionSourceSun Then
                FixedFilterCriteria = CType(panel.DataSource, XPServerCollectionSourceSun)?.FixedFilterCriteria
            End If
        End If

        ' upravene kvoli co je v koleciiach na Servery.
        Dim op As CriteriaOperator = CriteriaOperator.And(FixedFilterCriteria, CriteriaOperator.Parse(String.Format("{0} = ?", OznacVaV), "X"))
        Dim Xpcn As XPCollectionSunDisplay
        Xpcn = New XPCollectionSunDisplay(uow, panel.ObjectType, op, New SortProperty() {})

        Dim xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
        plrpt.XpCollectionSun1 = xpCollectionSunDisplay1
        plrpt.XpCollectionSun1.DisplayableProperties = xpCollectionSunDisplay1.DisplayableProperties
        Dim PovodnaHodnotaCascadeSaveEnable As Boolean = False
        For Each row As XPObjectObneDor In Xpcn
            ' Logging and application logic are switched off on each persistent object before it
            ' is reloaded and added. These flags stay set on the objects afterwards.
            row.WriteLog = False
            row.AplikacnaLogikaVypnuta = True

            PridajRow(plrpt, row)
            index += 1
        Next
    End Sub

    ''' <summary>
    ''' Takes the rows selected in the grid, in the order GetSelectedRows returns them. With no
    ''' selection the collection stays empty.
    ''' </summary>
    Private Sub DajVybranezaznamy(panel As uPanelGrid, plrpt As rptData)
        Dim xpCollectionSunDisplay1 = New XPCollectionSunDisplay(uow, panel.ObjectType, False)
        plrpt.XpCollectionSun1 = xpCollectionSunDisplay1
        plrpt.XpCollectionSun1.DisplayableProperties = xpCollectionSunDisplay1.DisplayableProperties
        Dim Row As Integer
        For Each Row In panel.GridView.GetSelectedRows()
            Dim obj As XPObjectObneDor
            obj = panel.GridView.GetRow(Row)
            If obj IsNot Nothing Then
                PridajRow(plrpt, obj)
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Filter and sorting are copied before NaplnDatasource so that the report sees the final
    ''' query.
    ''' </summary>
    Public Overridable Sub NastavDatasource(panel As uPanelGrid, ByRef plrpt As rptData)
        ApplyGridFilterSortToXPC(panel.GridView, plrpt.XpCollectionSun1)
        plrpt.NaplnDatasource(plrpt.XpCollectionSun1)
    End Sub

    Public Sub ApplyGridFilterSortToXPC(lGridView As GridView, lRptDataSource As XPCollection)
        Dim lfilter As CriteriaOperator = CriteriaOperator.Parse(lGridView.ActiveFilterString)
        ' The grid filter is copied only in Vsetky mode and only when the filter is enabled. The
        ' other modes have already picked their rows explicitly.
        If Me.eAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky Then
            If lGridView.ActiveFilterEnabled Then
                lRptDataSource.Filter = lfilter
            End If
        End If
        ' Nastavim Criteria zvonka nacel lbindlist sa rozmysli co spravit
        nastavCriteriaZvonka(lRptDataSource)

        ' Sorting follows the grid's sorted columns in their order and direction. A column whose
        ' field name fails to parse is skipped.
        For Each lcolsort As GridColumn In lGridView.SortedColumns
            Dim Smerzoradenia As SortingDirection
            If lcolsort.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then
                Smerzoradenia = SortingDirection.Descending
            Else
                Smerzoradenia = SortingDirection.Ascending
            End If
            Try
                lRptDataSource.Sorting.Add(New SortProperty(lcolsort.FieldName, Smerzoradenia))
            Catch ex As DevExpress.Data.Filtering.Exceptions.CriteriaParserException
            End Try
        Next
    End Sub

    Public Sub ApplyColectFilterSortToXPC(lXPCollectionSun As XPCollection, lRptDataSource As XPCollection)
        ' A Nothing collection leaves the report collection unchanged, and the extra criteria are
        ' not applied either.
        If lXPCollectionSun Is Nothing Then Return
        Dim lfilter As CriteriaOperator = lXPCollectionSun.Criteria
        lRptDataSource.Filter = lfilter
        ' Nastavim Criteria zvonka nacel lbindlist sa rozmysli co spravit
        nastavCriteriaZvonka(lRptDataSource)
        For Each colSort As SortProperty In lXPCollectionSun.Sorting
            lRptDataSource.Sorting.Add(New SortProperty(colSort.PropertyName, colSort.Direction))
        Next
    End Sub

    ''' <summary>
    ''' Extra criteria are ANDed with any existing filter. For example, [A] = 1 and [B] = 2 become
    ''' [A] = 1 And [B] = 2.
    ''' </summary>
    Private Sub nastavCriteriaZvonka(lRptDataSource As XPCollection)
        If oReportParObj IsNot Nothing Then
            If oReportParObj.Pomcriteria IsNot Nothing Then
                If lRptDataSource.Filter Is Nothing Then
                    lRptDataSource.Filter = oReportParObj.Pomcriteria
                Else
                    lRptDataSource.Filter = CriteriaOperator.And(lRptDataSource.Filter, oReportParObj.Pomcriteria)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets Problem but keeps earlier messages, then flags a missing signed-in user. Subclasses
    ''' can override this to add their own checks.
    ''' </summary>
    Public Overridable Sub ValidaciPredZobrazenimReportu()
        Problem = False
        ZoznamChyb.AppendLine()
        If oAplikaciaWin.AplikaciaData.AktualnyUzivatel Is Nothing Then
            ZoznamChyb.AppendLine(My.Resources.Nemáte_vybraného_prihláseného_)
            Problem = True
        End If
    End Sub

    ''' <summary>
    ''' Empty hook that runs at the end of generateReport, after the data source is settled.
    ''' </summary>
    Public Overridable Sub PripravDataOstatne()

    End Sub
End Class
