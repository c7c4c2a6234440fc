' Base report for the application's printouts: it uses a display-oriented XPO collection as its
' data source and holds a unit of work, application data and memory parameters for subclasses. The
' full constructor builds the designer layout, turns on VB scripting against the running assembly,
' then takes or creates a UnitOfWorkSun and passes it to the overridable BindCollectionxtracted
' hook. Whenever the data source is demanded or the designer loads, ConectSession re-derives the
' session and application data from the current XPCollectionSun source. Report parameters are
' staged in Parametere as hidden string parameters and copied into another report by
' ZaktualizujParametre. Group page ranges collect in Groups through AktualizujGroupu, and most
' other members are empty overridable hooks.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo


''' <summary>
''' Subclasses override the empty hooks below to bind their own collections, groups and duplex
''' settings.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptData
    Inherits XtraReportObneDor

    'Od verzie xtraReports 2015 je potrebné dávať Me.DataSource = ..... a nie iba Data source
    ' tiež je potrebné v rptData urobiť Property Display Name a vnútiť NameTree

    'UPOZORNENIE                        Toto funguje ak sa vytvára report z reportmenu. Ak je vytvorený cez dizajn
    '                                   To čo sa nastaví v OpenReport poriadku, treba potom nastaviť tu !!!!
    '                                   Napríklad PomenovanieReportu som tu pridala
    '                                   
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The parameterless path creates no unit of work, so uow and oAplikaciaData stay unset
        ' until ConectSession fills them from the data source.
        InitScripting()

    End Sub

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptData))
        Me.XpCollectionSun1 = New Fw.Data.XPCollectionSunDisplay()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        resources.ApplyResources(Me.TopMargin, "TopMargin")
        '
        'BottomMargin
        '
        resources.ApplyResources(Me.BottomMargin, "BottomMargin")
        '
        'XpCollectionSun1
        '
        Me.XpCollectionSun1.FilterCriteria = Nothing
        Me.XpCollectionSun1.FixCriteria = Nothing
        Me.XpCollectionSun1.iCriteria = Nothing
        Me.XpCollectionSun1.iPrehladFixCriteria = Nothing
        Me.XpCollectionSun1.iTypZobrazenejAgendy = ""
        Me.XpCollectionSun1.NazovKolekcie = ""
        Me.XpCollectionSun1.NoSecurity = True
        Me.XpCollectionSun1.OldFilter = Nothing
        Me.XpCollectionSun1.PrehladFixCriteria = Nothing
        Me.XpCollectionSun1.Recyklovane = Nothing
        Me.XpCollectionSun1.SecurityOn = False
        '
        'rptData
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.DataSource = Me.XpCollectionSun1
        resources.ApplyResources(Me, "$this")
        Me.Version = "16.2"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


    ''' <summary>
    ''' Bound as the report's DataSource in InitializeComponent; ConectSession later points its
    ''' Session at the shared unit of work.
    ''' </summary>
    Public WithEvents XpCollectionSun1 As Fw.Data.XPCollectionSunDisplay
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource

    Private _idTlace As Integer
    Public oAplikaciaData As Fw.Data.AplikaciaData
    Public oMemoryParametreRpt As Fw.Data.MemoryParametreRpt
    Public uow As Object


    Public Overridable Sub PripravGroupu(lobject As Data.XPObjectObneDor, lIdcislo As String)


    End Sub

    Public Overridable Sub PripojPdfPrilohy(lobject As Data.XPObjectObneDor, pdfSubor As String)

    End Sub

    Public ReadOnly Property cestaPreObrazky As String
        Get
            ' The ?. means a Nothing path reaches AddBs as Nothing rather than throwing on Trim.
            Return Fw.Base.Retazce.AddBs(oAplikaciaData.NastaveniaFw.Global.CestaPreObrazky?.Trim)
        End Get
    End Property

    Public Overridable Sub NastavIdDokladu(pId As String, riadok As Object)


    End Sub

    Public Overridable Sub AktualizujGroupu(lIdcislo As String, lEndPageIndex As Integer)


        ' Runs only when the id is non-empty and already registered in GroupsDict; a Nothing
        ' GroupsDict makes the test false. The start page comes from the startPageIndex field, so
        ' callers must set that before calling.
        If Groups IsNot Nothing AndAlso Not String.IsNullOrEmpty(lIdcislo) AndAlso GroupsDict?.ContainsKey(lIdcislo) Then
            Dim nGroupRep As GroupsReports = GroupsDict.Item(lIdcislo)
            nGroupRep.StartPageIndex = startPageIndex
            nGroupRep.EndPageIndex = lEndPageIndex
            ' The dictionary's own object is updated and added, so calling twice for one id adds
            ' the same instance twice, holding the latest indices.
            Groups.Add(nGroupRep)
        End If


    End Sub

    Public Overridable Sub NaplnDatasource(lXPCollectionSunDisplay As Data.XPCollectionSunDisplay)

        Me.DataSource = lXPCollectionSunDisplay

    End Sub

    Public Overridable Sub AddNewObjectInCollection(lobject As Data.XPObjectObneDor)

    End Sub


    ''' <summary>
    ''' Designer-aware constructor: InitializeComponent must run first so XpCollectionSun1 exists
    ''' before BindCollectionxtracted touches it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lUnitOfWorkSun As Data.UnitOfWorkSun, lMemoryParametreRpt As Fw.Data.MemoryParametreRpt)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        If Fw.Base.Systemove.IsDesignMode Then

            ' In design mode no parameters, scripting or unit of work are set up, leaving
            ' oMemoryParametreRpt, oAplikaciaData and uow as Nothing.
            Return  'je to designmode

        End If

        oMemoryParametreRpt = lMemoryParametreRpt

        InitScripting()

        oAplikaciaData = lAplikaciaWin.AplikaciaData

        ' A caller-supplied unit of work is reused so the report reads objects from the caller's
        ' session; otherwise a fresh one is built on the application data.
        If lUnitOfWorkSun Is Nothing Then
            uow = New Data.UnitOfWorkSun(oAplikaciaData)
        Else
            uow = lUnitOfWorkSun
        End If

        BindCollectionxtracted(uow)

    End Sub

    Public Overridable Sub SetReportParameter(param1 As String, NazovParam As String)
        PridajParameter(param1, NazovParam)
    End Sub

    Private Sub PridajParameter(param1 As String, param11 As String)

        Dim oParam1 As Parameter
        Dim nParam As New Parameter

        ' When the named parameter is missing, a hidden String parameter is created first, so the
        ' value assignment below always has a target.
        oParam1 = Parametere(param11)
        If oParam1 Is Nothing Then
            nParam.Name = param11
            nParam.Type = GetType(String)
            nParam.Visible = False
            Parametere.Add(nParam)
            oParam1 = Parametere(param11)
        End If
        oParam1.Value = param1
    End Sub

    Public Overridable Sub ZaktualizujParametre(Report As rptData)
        Dim oParam As Parameter
        ' Missing parameters are added to the target report; existing ones only receive the value.
        ' Every copied parameter is then forced hidden.
        For Each param As Parameter In Parametere
            oParam = Report.Parameters(param.Name)
            If oParam Is Nothing Then
                Report.Parameters.Add(param)
            Else
                oParam.Value = param.Value
            End If
            Report.Parameters(param.Name).Visible = False  ' Visible False v skripte nefunguje
        Next
    End Sub

    Private Sub InitScripting()
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Report scripts compile against the running assembly, so they can use its types;
            ' design mode leaves the scripting settings untouched.
            Me.ScriptReferences = New String() {System.Reflection.Assembly.GetExecutingAssembly().Location.ToString()}
            Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        End If
    End Sub

    Public MyParam1 As String = ""
    Public MyParam2 As String = ""
    Public MyParam3 As String = ""

    Public oReportParObj As Data.ReportParObj
    Public oVlatneAdd As Boolean = False    'Pri novom prezentovaní tlačenia sa sem dopĺňa obj ktorý bol vložený do dokladu
    ''' <summary>
    ''' Keyed by document id; AktualizujGroupu looks up entries here and moves them into Groups with
    ''' page indices.
    ''' </summary>
    Public GroupsDict As Dictionary(Of String, GroupsReports)
    Public Groups As New List(Of GroupsReports)
    ''' <summary>
    ''' Start page used by the next AktualizujGroupu call.
    ''' </summary>
    Public startPageIndex As Integer = 0
    Public IdCisloDokladu As String

    Private _PomenovanieReportu As String = My.Resources.Neznámy_Report     ' Toto text sa zobrazuje pri označení layoutu z grid menu

    Public Property PomenovanieReportu() As String

        Get

            Return _PomenovanieReportu

        End Get
        Set(ByVal Value As String)

            _PomenovanieReportu = Value

        End Set

    End Property


    Private _VybranaTlaciaren As String     ' Aby sa zobrazovala vo filtri tlačiaren. 
    Private _duplex As System.Drawing.Printing.Duplex

    Public Property VybranaTlaciaren() As String

        Get
            Return _VybranaTlaciaren
        End Get
        Set(ByVal Value As String)
            _VybranaTlaciaren = Value
            ' Setting the name also routes printing to that printer through PrinterName.
            Me.PrinterName = _VybranaTlaciaren
        End Set
    End Property

    Public Property Duplex() As System.Drawing.Printing.Duplex
        Get
            Return _duplex
        End Get
        Set(ByVal Value As System.Drawing.Printing.Duplex)
            ' Only stored here; subclasses' duplex hooks are where it can be applied.
            _duplex = Value
        End Set
    End Property

    Public Parametere As New DevExpress.XtraReports.Parameters.ParameterCollection


    ''' <summary>
    ''' Do výsledného rpt.uprav zadané parametre
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub NastavDuplex(ByRef pPritingTool As PrintTool)

    End Sub

    Public Overridable Sub BindCollectionxtracted(lunitOfWorkSun As Data.UnitOfWorkSun)

    End Sub

    Private Sub rptData_DataSourceDemanded(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataSourceDemanded

        ' Fires before data is fetched, so the session is aligned with the current data source
        ' before the report reads it.
        ConectSession()

    End Sub


    Private Sub rptData_DesignerLoaded(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UserDesigner.DesignerLoadedEventArgs) Handles Me.DesignerLoaded

        ConectSession()

    End Sub

    Public ReadOnly Property idTlace() As Integer
        Get
            ' Returns 0 when no ReportParObj has been assigned.
            If oReportParObj IsNot Nothing Then
                Return oReportParObj.idTlace
            Else
                Return 0
            End If

        End Get

    End Property

    Public Overridable Sub ConectSession()

        'riadok dolu hrozne opatrne !
        If Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        ' Only an XPCollectionSun source is handled; its Session becomes the shared uow, supplies
        ' oAplikaciaData and is also given to XpCollectionSun1 so both collections use one
        ' session. Other source types leave these fields unchanged.
        If TypeOf Me.DataSource Is Data.XPCollectionSun Then
            uow = CType(CType(Me.DataSource, Data.XPCollectionSun).Session, Data.UnitOfWorkSun)
            oAplikaciaData = CType(uow, Data.UnitOfWorkSun).AplikaciaData
            XpCollectionSun1.Session = CType(uow, Data.UnitOfWorkSun)
        End If

    End Sub


    ''' <summary>
    ''' Naformatuje vstupnú iban na nutné medzery
    ''' </summary>
    ''' <param name="iban"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function formatIban(iban As String) As String
        ' Inserts a space after every fourth character: pocet goes 2,3,4,5 over four letters and
        ' resets to 1 at 5. For example, "SK1234567890" gives "SK12 3456 7890 ", with a trailing
        ' space when the length is a multiple of four; an empty string gives "".
        Dim NovyText As String = ""
        Dim pocet As Integer = 1
        Dim pridajMedzeru As String = " "
        For Each letter In iban
            pocet += 1
            pridajMedzeru = ""
            If pocet = 5 Then
                pocet = 1
                pridajMedzeru = " "
            End If
            NovyText += letter & pridajMedzeru
        Next
        Return NovyText
    End Function

    Public Overridable Sub PrepareDuplexReport()




    End Sub

    Public Overridable Sub SetDuplexProperty()


    End Sub

    Private Sub rptData_AfterPrint(sender As Object, e As EventArgs) Handles Me.AfterPrint
        ' Lets subclasses restore or adjust duplex settings once printing has finished.
        SetDuplexProperty()
    End Sub

    Private Sub rptData_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint

        ' When the memory parameters ask for it, the tree name replaces the display name, except
        ' for a report whose display name is the literal "Predvolené údaje". A Nothing
        ' oMemoryParametreRpt makes the test false.
        If Not Me.DisplayName = "Predvolené údaje" AndAlso oMemoryParametreRpt?.VnutitNameTreeDoDisplayName Then

            Me.DisplayName = oMemoryParametreRpt?.NameTree


        End If

    End Sub

    Public ReadOnly Property PlatcaDPH() As Boolean
        Get
            ' Requires oAplikaciaData, set by the full constructor or by ConectSession; before
            ' either runs this throws.
            Return oAplikaciaData.PlatcaDPH
        End Get
    End Property

End Class
