' Builds and checks EcoSun reports before they are previewed. Every VyrobReport overload passes to
' VyrobReportZUow, which chooses or creates the report over a unit of work and then calls
' NaplnParametreReportu. NaplnParametreReportu supplies a MemoryParametreRptEcoSun when no
' parameter holder was passed in. That holder keeps its report parameters in an in-memory XPO
' store rather than the real database. parmEcoSunReport gives reports access to the application
' and framework settings, and ValidaciPredZobrazenimReportu blocks the preview when no own
' organization is set.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class ReportPrehladBaseEcoSun
    Inherits ReportPrehladBase

    ''' <summary>
    ''' Each constructor passes its arguments unchanged to the base class. They differ only in the
    ''' data source: a typed collection, a grid panel, a panel with a selected-records flag, a
    ''' choice of which grid records, or any of these with a parameter object.
    ''' </summary>
    Public Sub New(ByVal volacieokno As bXtraForm, ByVal lrpt As Object, typDat As Type, kolekcia As XPCollectionSun, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        MyBase.New(volacieokno, lrpt, typDat, kolekcia, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt, lRobitDeepReload)
    End Sub

    Public Sub New(ByVal volacieokno As bXtraForm, ByVal lrpt As Object, typDat As Type, panel As uPanelGrid, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        MyBase.New(volacieokno, lrpt, typDat, panel, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt, lRobitDeepReload)

    End Sub

    Public Sub New(ByVal volacieokno As bXtraForm, ByVal lrpt As Object, panel As uPanelGrid, vybrane As Boolean, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        MyBase.New(volacieokno, lrpt, panel, vybrane, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt, lRobitDeepReload)

    End Sub

    Public Sub New(ByVal volacieokno As bXtraForm, ByVal lrpt As Object, panel As uPanelGrid, leAkeZaznamyGridu As eAkeZaznamyGridu, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lRobitDeepReload As Boolean)
        MyBase.New(volacieokno, lrpt, panel, leAkeZaznamyGridu, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt, lRobitDeepReload)
    End Sub


    Public Sub New(ByVal volacieokno As bXtraForm, ByVal lrpt As Object, panel As uPanelGrid, leAkeZaznamyGridu As eAkeZaznamyGridu, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lReportParObj As ReportParObjEcoSun, lRobitDeepReload As Boolean)
        MyBase.New(volacieokno, lrpt, panel, leAkeZaznamyGridu, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt, lReportParObj, lRobitDeepReload)
    End Sub

    Public Sub New(ByVal volacieokno As bXtraForm, ByVal lrpt As Object, typDat As Type, kolekcia As XPCollectionSun, lMenoReportu As String, lParentFormName As String, lNazovOkna As String, lMemoryParametreRpt As MemoryParametreRpt, lReportParObj As ReportParObjEcoSun, lRobitDeepReload As Boolean)
        MyBase.New(volacieokno, lrpt, typDat, kolekcia, lMenoReportu, lParentFormName, lNazovOkna, lMemoryParametreRpt, lReportParObj, lRobitDeepReload)

    End Sub

    ''' <summary>
    ''' The base checks run first. Errors are appended to the shared ZoznamChyb, so the messages
    ''' from both levels add up in one list.
    ''' </summary>
    Public Overrides Sub ValidaciPredZobrazenimReportu()
        MyBase.ValidaciPredZobrazenimReportu()

        ' The cast assumes the application data is AplikaciaDataEcosun; any other type throws
        ' InvalidCastException here.
        If DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
            ZoznamChyb.AppendLine(MLString.ml_string(2428, "Nemáte vybranú vlastnú firmu v aplikacii."))
            Problem = True
        End If
    End Sub

    ''' <summary>
    ''' Acts only once a report exists, and creates the holder only when none was supplied. A holder
    ''' passed through a constructor is kept as it is.
    ''' </summary>
    Public Overrides Sub NaplnParametreReportu()
        If rpt IsNot Nothing Then
            If oMemoryParametreRpt Is Nothing Then
                oMemoryParametreRpt = New MemoryParametreRptEcoSun(oAplikaciaWin)
            End If

        End If
    End Sub

    Public Overrides Sub VyrobReport(lrpt As Object, luow As UnitOfWorkSun)
        VyrobReportZUow(lrpt, luow)
    End Sub


    ''' <summary>
    ''' Uses the panel's own unit of work, so the report reads the same session as the grid.
    ''' </summary>
    Public Overrides Sub VyrobReport(lrpt As Object, panel As uPanelGrid)
        VyrobReportZUow(lrpt, panel.Uow)
    End Sub

    ''' <summary>
    ''' The report is chosen in this order. First, a report type on the parameter object, built by
    ''' reflection with the application, the unit of work and the parameter holder, so that type
    ''' needs a matching constructor. Second, the passed lrpt. Third, an existing rpt, and otherwise
    ''' a new rptDataEcoSun.
    ''' </summary>
    Public Overrides Sub VyrobReportZUow(lrpt As Object, lPanelUow As UnitOfWorkSun)

        If oReportParObj IsNot Nothing AndAlso oReportParObj.typReportu IsNot Nothing Then
            rpt = Activator.CreateInstance(oReportParObj.typReportu, oAplikaciaWin, lPanelUow, oMemoryParametreRpt)
        Else
            If lrpt Is Nothing Then
                If rpt Is Nothing Then
                    rpt = New rptDataEcoSun(oAplikaciaWin, lPanelUow, oMemoryParametreRpt)
                End If
            Else

                ' CType throws when lrpt is not an rptDataEcoSun.
                rpt = CType(lrpt, rptDataEcoSun)
            End If
        End If
        ' Runs after rpt is assigned, so the rpt guard inside it passes. The report constructors
        ' above received oMemoryParametreRpt as it stood before this call.
        NaplnParametreReportu()
    End Sub

End Class

''' <summary>
''' Pomocná trieda umožňuje sprístupniť ľubovoľný Setting apky cez atribút $oApkaNastavenia 
''' </summary>
''' <remarks></remarks>
Public Class parmEcoSunReport

    'Pomoc pri spracovani reportov

    Private oAplikaciaDataEcoSun As AplikaciaDataEcosun

    ''' <summary>
    ''' Each property reads through this reference on every access, so reports see the current
    ''' settings rather than a copy taken here.
    ''' </summary>
    Public Sub New(paplikaciadata As AplikaciaDataEcosun)
        oAplikaciaDataEcoSun = paplikaciadata
    End Sub

    Public ReadOnly Property NastaveniaGlobal As tNastaveniaEcoSunGlobal
        Get
            Return oAplikaciaDataEcoSun.Nastavenia.Global
        End Get
    End Property
    Public ReadOnly Property NastaveniaUzivatel As tNastaveniaEcoSunUzivatel
        Get
            Return oAplikaciaDataEcoSun.Nastavenia.Uzivatel
        End Get
    End Property

    Public ReadOnly Property NastaveniaFwGlobal As tNastaveniaGlobal
        Get
            Return oAplikaciaDataEcoSun.NastaveniaFw.Global
        End Get
    End Property
    Public ReadOnly Property NastaveniaFwUzivatel As tNastaveniaUzivatel
        Get
            Return oAplikaciaDataEcoSun.NastaveniaFw.Uzivatel
        End Get
    End Property

End Class

Public Class MemoryParametreRptEcoSun
    Inherits MemoryParametreRpt

    Public otPrametreRPT As ObneDor.EcoSun.Data.tParametreReport
    Public TypParametrov As Type

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin.AplikaciaData)
    End Sub

    ''' <summary>
    ''' The parameter record is released before base disposal.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        otPrametreRPT = Nothing
        MyBase.Dispose(disposing)
    End Sub

    Public Overrides Sub VyrobInMemory()
        ' The store creates its database and schema automatically, so the parameter record needs
        ' no real database connection.
        MemoryUow = New UnitOfWorkSun(New SimpleDataLayerSun(New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)), Nothing)
        MemoryUow.AplikaciaData = oAplikaciaData

        TypParametrov = GetType(ObneDor.EcoSun.Data.tParametreReport)
        otPrametreRPT = New ObneDor.EcoSun.Data.tParametreReport(MemoryUow)
        Dim sGuid As String = Guid.NewGuid().ToString
        ' Keeps the last 8 characters of a new GUID string. For example,
        ' "d3b07384-d9a0-4c9b-8f5e-0123456789ab" gives "456789ab"; the final group holds 12 hex
        ' digits, so the result never contains a hyphen.
        otPrametreRPT.IdTlace = sGuid.Substring(sGuid.Length - 8, 8)
        otPrametreRPT.VypnutHlavicku = True
    End Sub

End Class

Public Class ReportParObjEcoSun
    Inherits ReportParObj

    Public Sub New()
        MyBase.New()
    End Sub



End Class

Public Class ReportHelperEcoSun
    Inherits ReportHelperBase

    Public oTlacakBase As TlacakBase

    ''' <summary>
    ''' The ID list goes to the base class, and the printing object is kept for use by derived
    ''' logic.
    ''' </summary>
    Public Sub New(lTlacakBase As TlacakBase, lZoznamID() As eIDTlacitka)
        MyBase.New(lZoznamID)
        oTlacakBase = lTlacakBase
    End Sub

    Public Overrides Sub VolajMetodu(IdMetody As eIDTlacitka, Report1 As rptData)

    End Sub

End Class
