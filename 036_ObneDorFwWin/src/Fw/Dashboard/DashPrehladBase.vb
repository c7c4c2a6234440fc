' Builds the dashboard's object data source and opens the dashboard preview. Every constructor
' first runs Init, which stores its arguments, checks that a user is logged in and makes sure a
' data source helper exists. Only when that check passes does it build an XPCollectionSunDisplay
' and add it to the helper: from the grid's chosen or filtered rows, from all objects of a type,
' or from another collection's filter and sort. ShowPreviewReport then either warns with the
' collected errors or opens DashPreview with the layout named after the report. The constructor
' without a data argument adds no collection of its own.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Builds the dashboard data from a grid panel or a collection into oDashDataSourceDictionary and opens
''' DashPreview. When Problem is True, ShowPreviewReport lists ZoznamChyb instead.
''' </summary>
Public Class DashPrehladBase

    ''' <summary>
    ''' Set and filled only by ValidaciPredZobrazenimReportu; ShowPreviewReport uses it to choose
    ''' between the warning and the preview.
    ''' </summary>
    Public Problem As Boolean = False
    Public oAplikaciaWin As AplikaciaWin
    Public ZoznamChyb As New System.Text.StringBuilder
    Public oDashDataSourceDictionary As DashboardXpoDataHelper
    Public vybrateZaznamy As Boolean = False
    Public XpCollectionSun1 As XPCollectionSunDisplay
    Public Property uow As UnitOfWorkSun

    Private lDashPreview As DashPreview
    Private Property MenoReportu As String
    Private Property NazovOkna As String
    Private Property ParentFormName As String
    Private Property RobimVlastny As Boolean

    Private Sub Init(ByVal loAplikaciaWin As AplikaciaWin, ByVal pDashDataSourceDictionary As DashboardXpoDataHelper, ByVal lMenoReportu As String,
                     ByVal lParentFormName As String, ByVal lNazovOkna As String, ByVal lRobimVlastny As Boolean)
        Me.oAplikaciaWin = loAplikaciaWin
        Me.oDashDataSourceDictionary = pDashDataSourceDictionary
        Me.MenoReportu = lMenoReportu
        Me.ParentFormName = lParentFormName
        Me.NazovOkna = lNazovOkna
        Me.RobimVlastny = lRobimVlastny
        ' Validation reads oAplikaciaWin, so it runs after the fields are stored. The helper is
        ' created before any PripravData, which adds its collection to it.
        ValidaciPredZobrazenimReportu()
        VyrobPomocne()
    End Sub

    Public Sub New(ByVal loAplikaciaWin As AplikaciaWin, ByVal pDashDataSourceDictionary As DashboardXpoDataHelper, ByVal panel As uPanelGrid, ByVal vybrane As Boolean,
                   ByVal lMenoReportu As String, ByVal lParentFormName As String, ByVal lNazovOkna As String, ByVal lRobimVlastny As Boolean)
        ' True takes the selected rows, or the focused row when none are selected. False takes all rows as the grid filters and sorts them.
        Me.vybrateZaznamy = vybrane
        Init(loAplikaciaWin, pDashDataSourceDictionary, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
        ' When the check fails, preparation is skipped and the helper gets no collection from
        ' here; ShowPreviewReport then shows only the warning.
        If Not Me.Problem Then PripravData(panel, vybrateZaznamy)
    End Sub

    Public Sub New(ByVal loAplikaciaWin As AplikaciaWin, ByVal pDashDataSourceDictionary As DashboardXpoDataHelper, ByVal typDat As Type, ByVal panel As uPanelGrid,
                   ByVal lMenoReportu As String, ByVal lParentFormName As String, ByVal lNazovOkna As String, ByVal lRobimVlastny As Boolean)
        Init(loAplikaciaWin, pDashDataSourceDictionary, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
        If Not Me.Problem Then PripravData(typDat, panel)
    End Sub

    Public Sub New(ByVal loAplikaciaWin As AplikaciaWin, ByVal pDashDataSourceDictionary As DashboardXpoDataHelper, ByVal typDat As Type, ByVal kolekcia As XPCollectionSun,
                   ByVal lMenoReportu As String, ByVal lParentFormName As String, ByVal lNazovOkna As String, ByVal lRobimVlastny As Boolean)
        Init(loAplikaciaWin, pDashDataSourceDictionary, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
        If Not Me.Problem Then PripravData(kolekcia, typDat)
    End Sub

    Public Sub New(ByVal loAplikaciaWin As AplikaciaWin, ByVal pDashDataSourceDictionary As DashboardXpoDataHelper,
                   ByVal lMenoReportu As String, ByVal lParentFormName As String, ByVal lNazovOkna As String, ByVal lRobimVlastny As Boolean)
        ' Only the saved data source definitions of the layout are used.
        Init(loAplikaciaWin, pDashDataSourceDictionary, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
    End Sub

    ''' <summary>
    ''' Creates a dictionary only if the caller passed Nothing.
    ''' </summary>
    Public Overridable Sub VyrobPomocne()
        If Me.oDashDataSourceDictionary Is Nothing Then
            Me.oDashDataSourceDictionary = New DashboardXpoDataHelper(Me.oAplikaciaWin)
        End If
    End Sub

    Public Overridable Sub PripravData(ByVal panel As uPanelGrid, ByVal lVybrate As Boolean)
        ' The collection uses the panel's session, so row objects taken from the grid can be added to it.
        Me.uow = panel.Uow
        If lVybrate Then
            XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, Me.uow.GetClassInfo(panel.ObjectType), False)
            Dim vVybrane As Integer() = panel.GridView.GetSelectedRows
            ' With no selected rows only the focused row is taken, so the dashboard shows one
            ' record rather than none.
            If vVybrane.Length = 0 Then
                XpCollectionSun1.Add(panel.GridView.GetRow(panel.GridView.FocusedRowHandle))
            Else
                For Each radek_i As Integer In vVybrane
                    XpCollectionSun1.Add(panel.GridView.GetRow(radek_i))
                Next
            End If
        Else
            ' Here the collection spans the whole type, and the grid's filter and sort are copied
            ' onto it, so the dashboard follows what the grid shows.
            XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, panel.ObjectType)
            SnapPrehladBase.ApplyGridFilterSortToXPC(panel.GridView, XpCollectionSun1)
        End If
        Me.oDashDataSourceDictionary.AddCollection(Nothing, XpCollectionSun1, 0)
    End Sub

    Public Overridable Sub PripravData(ByVal typDat As Type, ByVal panel As uPanelGrid)
        Me.uow = panel.Uow
        ' The type may differ from the panel's object type; only the panel's session is used, and
        ' no filter is applied.
        XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, typDat)
        Me.oDashDataSourceDictionary.AddCollection(Nothing, XpCollectionSun1, 0)
    End Sub

    Public Overridable Sub PripravData(ByVal lXPCollectionSun As XPCollectionSun, ByVal typDat As Type)
        ' The collection's session must be a UnitOfWorkSun; CType raises InvalidCastException
        ' otherwise.
        Me.uow = CType(lXPCollectionSun.Session, UnitOfWorkSun)
        XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, typDat)
        SnapPrehladBase.ApplyColectFilterSortToXPC(lXPCollectionSun, XpCollectionSun1)
        Me.oDashDataSourceDictionary.AddCollection(Nothing, XpCollectionSun1, 0)
    End Sub

    Public Overridable Sub ShowPreviewReport()
        If Me.Problem Then
            Info.vystraha(My.Resources.Problem_pri_zobrazení, Me.ZoznamChyb.ToString)
        Else
            ' The layout file is named after the report: "Dashboard_tFaktura" gives "Dashboard_tFaktura.xml".
            lDashPreview = New DashPreview(Me.oAplikaciaWin, Me.oDashDataSourceDictionary, MenoReportu & ".xml", MenoReportu, ParentFormName, RobimVlastny)
            ' Show opens the preview without blocking, and the field keeps the window referenced.
            lDashPreview.Show()
        End If
    End Sub

    Public Overridable Sub ValidaciPredZobrazenimReportu()
        ' Problem is reset but ZoznamChyb is not cleared. Each call adds a blank line and its
        ' messages after the earlier ones, so the warning text starts with a line break.
        Me.Problem = False
        Me.ZoznamChyb.AppendLine()
        If Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel Is Nothing Then
            ZoznamChyb.AppendLine(My.Resources.Nemáte_vybraného_prihláseného_)
            Me.Problem = True
        End If
    End Sub

End Class
