' Collects the records a Snap report should show and opens them in a SnapPreview window for
' design, preview or printing. A constructor stores the calling window's application object, the
' data-source dictionary and the report names. Most constructors then check that a user is logged
' in and create the dictionary if none was passed. If no problem was recorded, the constructor
' fills XpCollectionSun1 from a grid panel, a type or an existing collection. Panel data is picked
' by a row choice (all, focused, selected or marked with "X"), then given the grid's filter and
' sorting, and the result is registered in the dictionary. The show and print methods check
' Problem first and only warn with ZoznamChyb when it is set.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Dashboard
Imports DevExpress.Dashboard.Design.Dialogs
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports
Imports DevExpress.Snap
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.Data.Browsing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.Snap.Core.API.Internal
Imports DevExpress.XtraReports.UI.CrossTab
Imports DevExpress.Snap.Extensions.UI
Imports DevExpress.XtraBars

Public Class SnapPrehladBase

    Private VolaneOkno As bXtraForm
    ''' <summary>
    ''' ValidaciPredZobrazenimReportu sets this flag. While it is True, the constructors skip data
    ''' preparation and the show and print methods only display ZoznamChyb.
    ''' </summary>
    Public Problem As Boolean = False
    Public oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Collects validation messages and is never cleared, so every validation run adds to the
    ''' earlier text.
    ''' </summary>
    Public ZoznamChyb As New System.Text.StringBuilder
    Public oSnapDataSourceDictionary As SnapDataSourceDictionary
    Public vybrateZaznamy As Boolean = False
    Private WithEvents lReportPreview As SnapPreview
    ''' <summary>
    ''' Assigning this WithEvents field moves the TlacidloUlozitPrilohu_ItemClick handler from the
    ''' previous button to the new one.
    ''' </summary>
    Public WithEvents TlacidloUlozitPrilohu As BarButtonItem
    ''' <summary>
    ''' TlacidloUlozitPrilohu_ItemClick fills this field, and lPrilohaNazovSuboru below, from the
    ''' preview panel when the attachment button is clicked.
    ''' </summary>
    Public lPrilohaCesta As String
    Public lPrilohaNazovSuboru As String
    Public oSnapHelperBase As SnapHelperBase
    Public oTypExportuRpt As TypExportuRpt

    Private Property MenoReportu As String
    Private Property NazovOkna As String
    Private Property ParentFormName As String
    ''' <summary>
    ''' LoadDatasourceFromPanelD takes this session from the panel, and the display collections
    ''' built afterwards are created in it.
    ''' </summary>
    Public Property uow As UnitOfWorkSun
    Public Property DataSource As Object

    ''' <summary>
    ''' Creates a dictionary only when the constructor received Nothing, so a dictionary supplied by
    ''' the caller is kept and shared with the preview. The constructors call this method before any
    ''' data preparation.
    ''' </summary>
    Public Overridable Sub VyrobPomocne()

        If Me.oSnapDataSourceDictionary Is Nothing Then
            Me.oSnapDataSourceDictionary = New SnapDataSourceDictionary(Me.oAplikaciaWin)
        End If

    End Sub
    ''' <summary>
    ''' Unlike the other constructors, this one does not run ValidaciPredZobrazenimReportu, so
    ''' Problem keeps its initial False and PripravData always runs. PripravData is Overridable, so
    ''' a derived override runs here before the derived class's own constructor body.
    ''' </summary>
    Public Sub New(ByVal volacieokno As bXtraForm,
                   ByVal pSnapDataSourceDictionary As SnapDataSourceDictionary,
                   ByVal typDat As Type,
                   ByVal panel As uPanelGrid,
                   ByVal lMenoReportu As String,
                   ByVal lParentFormName As String,
                   ByVal lNazovOkna As String)

        Me.oAplikaciaWin = volacieokno.AplikaciaWin
        VolaneOkno = VolacieOkno
        Me.oSnapDataSourceDictionary = pSnapDataSourceDictionary
        Me.MenoReportu = lMenoReportu
        Me.NazovOkna = lNazovOkna
        Me.ParentFormName = lParentFormName

        VyrobPomocne()

        If Not Me.Problem Then PripravData(typDat, panel)

    End Sub

    Public Sub New(ByVal volacieokno As bXtraForm,
                   ByVal pSnapDataSourceDictionary As SnapDataSourceDictionary,
                   ByVal panel As uPanelGrid,
                   ByVal vybrane As Boolean,
                   ByVal lMenoReportu As String,
                   ByVal lParentFormName As String,
                   ByVal lNazovOkna As String)

        Me.vybrateZaznamy = vybrane
        Me.oAplikaciaWin = volacieokno.AplikaciaWin
        VolaneOkno = VolacieOkno
        Me.oSnapDataSourceDictionary = pSnapDataSourceDictionary
        Me.MenoReportu = lMenoReportu
        Me.NazovOkna = lNazovOkna
        Me.ParentFormName = lParentFormName

        ' Validation runs first so that Problem decides whether any data is loaded.
        ValidaciPredZobrazenimReportu()

        ' The dictionary must exist before PripravData runs, because the panel path registers its
        ' collection in it.
        VyrobPomocne()

        ' vybrateZaznamy is a Boolean, so this call goes to the overload that uses
        ' eAkeZaznamyGridu.Ziadne. When True it takes the selected rows, or the focused row if
        ' none are selected; when False it takes every row.
        If Not Me.Problem Then PripravData(panel, vybrateZaznamy)

    End Sub

    ''' <summary>
    ''' Validates the state and prepares the dictionary but loads no data, so a derived class must
    ''' fill the data source itself.
    ''' </summary>
    Protected Sub New(ByVal volacieokno As bXtraForm,
                      ByVal pSnapDataSourceDictionary As SnapDataSourceDictionary,
                      ByVal lMenoReportu As String,
                      ByVal lParentFormName As String,
                      ByVal lNazovOkna As String)

        Me.oAplikaciaWin = volacieokno.AplikaciaWin
        VolaneOkno = VolacieOkno
        Me.oSnapDataSourceDictionary = pSnapDataSourceDictionary
        Me.MenoReportu = lMenoReportu
        Me.NazovOkna = lNazovOkna
        Me.ParentFormName = lParentFormName

        ValidaciPredZobrazenimReportu()

        VyrobPomocne()

        If Not Me.Problem Then
        End If

    End Sub
    ''' <summary>
    ''' Builds the report data from an existing collection. vybrateZaznamy is still False at this
    ''' point because this constructor never sets it.
    ''' </summary>
    Protected Sub New(ByVal volacieokno As bXtraForm,
                      ByVal pSnapDataSourceDictionary As SnapDataSourceDictionary,
                      ByVal typDat As Type,
                      ByVal kolekcia As XPCollectionSun,
                      ByVal lMenoReportu As String,
                      ByVal lParentFormName As String,
                      ByVal lNazovOkna As String)

        Me.oAplikaciaWin = volacieokno.AplikaciaWin
        VolaneOkno = VolacieOkno
        Me.oSnapDataSourceDictionary = pSnapDataSourceDictionary
        Me.MenoReportu = lMenoReportu
        Me.NazovOkna = lNazovOkna
        Me.ParentFormName = lParentFormName

        ValidaciPredZobrazenimReportu()

        VyrobPomocne()

        If Not Me.Problem Then
            PripravData(kolekcia, vybrateZaznamy, typDat)
        End If

    End Sub

    ''' <summary>
    ''' This is the collection handed to the data-source dictionary. Each Daj... method replaces it
    ''' with a new instance.
    ''' </summary>
    Public XpCollectionSun1 As XPCollectionSunDisplay
    Private XpoDataSource As XPCollectionSun

    Public Overridable Sub PripravData(ByVal lXPCollectionSun As XPCollectionSun, ByVal lVybrate As Boolean, ByVal typDat As Type)

        PripravDatasourceFromCollection(lXPCollectionSun, lVybrate, typDat)

    End Sub


    Public Overridable Sub PripravData(ByVal typDat As Type, ByVal panel As uPanelGrid)

        PripravDatasourceFromType(typDat, panel)

    End Sub


    ''' <summary>
    ''' Lets the caller name the row choice directly. False is passed for the Boolean because it is
    ''' only read when the choice is Ziadne.
    ''' </summary>
    Public Overridable Sub PripravData(ByVal panel As uPanelGrid, ByVal leAkeZaznamyGridu As eAkeZaznamyGridu)

        PripravDatasourceFromPanel(panel, False, leAkeZaznamyGridu)

    End Sub


    Public Overridable Sub PripravData(ByVal panel As uPanelGrid, ByVal lVybrate As Boolean)

        PripravDatasourceFromPanel(panel, lVybrate, eAkeZaznamyGridu.Ziadne)

    End Sub

    Public Overridable Sub ShowDesignerReport()

        If Me.Problem Then
            Info.vystraha(My.Resources.Problem_pri_zobrazení, Me.ZoznamChyb.ToString)
        Else
            ' The layout file name is the report name plus ".repx"; for example, "Faktury" gives
            ' "Faktury.repx".
            lReportPreview = New SnapPreview(Me.oAplikaciaWin, Me.oSnapDataSourceDictionary, MenoReportu & ".repx", MenoReportu, ParentFormName, Me.oSnapHelperBase, Me.oTypExportuRpt)

            ' This must follow the preview's creation, because the button belongs to that
            ' preview's panel.
            TlacidloUlozitPrilohu = lReportPreview.UPanelSnap1.BarButtonItemUlozitDoZalozky

            lReportPreview.ZobrazDesigner()

        End If

    End Sub

    Public Sub PrintReport(coTlacim As eTypTlaceCo)

        If Me.Problem Then
            Info.vystraha(My.Resources.Problem_pri_zobrazení, Me.ZoznamChyb.ToString)
        Else
            ' The preview is printed without being shown and is disposed right after printing.
            lReportPreview = New SnapPreview(Me.oAplikaciaWin, Me.oSnapDataSourceDictionary, MenoReportu & ".repx", MenoReportu, ParentFormName, Me.oSnapHelperBase, Me.oTypExportuRpt)
            TlacidloUlozitPrilohu = lReportPreview.UPanelSnap1.BarButtonItemUlozitDoZalozky
            lReportPreview.PrintReport(coTlacim)
            lReportPreview.Dispose()
        End If

    End Sub

    Public Overridable Sub ShowPreviewReport()

        If Me.Problem Then
            Info.vystraha(My.Resources.Problem_pri_zobrazení, Me.ZoznamChyb.ToString)
        Else
            ' With no helper, the five-argument constructor is used, because the seven-argument
            ' one writes the new window into the helper's oSnapPreview.
            If Me.oSnapHelperBase Is Nothing Then
                lReportPreview = New SnapPreview(Me.oAplikaciaWin, Me.oSnapDataSourceDictionary, MenoReportu & ".repx", MenoReportu, ParentFormName)
            Else
                lReportPreview = New SnapPreview(Me.oAplikaciaWin, Me.oSnapDataSourceDictionary, MenoReportu & ".repx", MenoReportu, ParentFormName, Me.oSnapHelperBase, Me.oTypExportuRpt)
            End If

            TlacidloUlozitPrilohu = lReportPreview.UPanelSnap1.BarButtonItemUlozitDoZalozky

            ' Show opens the form modelessly, so this method returns while the window stays open.
            lReportPreview.Show()

        End If

    End Sub

    ''' <summary>
    ''' Wraps the given collection in a display collection, copies its query criteria and sorting
    ''' onto the wrapper, and registers the wrapper in the dictionary.
    ''' </summary>
    Public Sub PripravDatasourceFromCollection(ByVal lXPCollectionSun As XPCollectionSun, ByVal lVybrate As Boolean, ByVal typDat As Type)

        XpCollectionSun1 = New XPCollectionSunDisplay(lXPCollectionSun)
        ApplyColectFilterSortToXPC(lXPCollectionSun, XpCollectionSun1)
        Me.oSnapDataSourceDictionary.AddCollection(Nothing, XpCollectionSun1, 0)

    End Sub


    ''' <summary>
    ''' The order matters: rows are chosen first, then the grid's active filter and sorting are
    ''' applied to that set, and only then is the collection registered.
    ''' </summary>
    Public Sub PripravDatasourceFromPanel(ByVal panel As uPanelGrid, ByVal lVybrate As Boolean, ByVal leAkeZaznamyGridu As eAkeZaznamyGridu)

        LoadDatasourceFromPanelD(panel, lVybrate, leAkeZaznamyGridu)

        NastavDatasource(panel)
        Me.oSnapDataSourceDictionary.AddCollection(Nothing, XpCollectionSun1, 0)

    End Sub


    ''' <summary>
    ''' Builds a collection of typDat in uow and keeps it in XpoDataSource; this path does not add
    ''' anything to the dictionary.
    ''' </summary>
    Public Overridable Sub PripravDatasourceFromType(ByVal typDat As Type, ByVal panel As uPanelGrid)

        XpoDataSource = New XPCollectionSun(Me.uow, typDat)
        XpoDataSource.Session = Me.uow

    End Sub

    ''' <summary>
    ''' With Ziadne, the Boolean decides the rows: True takes the selected rows, or the focused row
    ''' if none are selected, and False takes all rows. Any other value uses its own rule, and the
    ''' four mark values go to DajVlastenZaznamy.
    ''' </summary>
    Public Overridable Sub LoadDatasourceFromPanelD(ByVal panel As uPanelGrid, ByVal lVybrate As Boolean, ByVal leAkeZaznamyGridu As eAkeZaznamyGridu)

        ' The panel's session is used for every collection built below, so the report objects come
        ' from the same unit of work as the grid.
        Me.uow = panel.Uow

        If leAkeZaznamyGridu = eAkeZaznamyGridu.Ziadne Then
            If lVybrate Then
                If panel.GridView.SelectedRowsCount > 0 Then DajVybranezaznamy(panel) Else DajAktualny(panel)
            Else
                DajVsetky(panel)
            End If
        Else
            If leAkeZaznamyGridu = eAkeZaznamyGridu.OznaceneZaznamy Then
                DajVybranezaznamy(panel)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.OznaceneZaznamyAleboAktualnyZaznam Then
                If panel.GridView.SelectedRowsCount > 0 Then DajVybranezaznamy(panel) Else DajAktualny(panel)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky Then
                DajVsetky(panel)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.AktualnyZaznam Then
                DajAktualny(panel)
            ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaZnackaX Or leAkeZaznamyGridu = eAkeZaznamyGridu.VlastnaZnackaX Or leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaASucasneVlastnaZnackaX Or leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaAleboVlastnaZnackaX Then
                DajVlastenZaznamy(panel, leAkeZaznamyGridu)
            End If
        End If

        ' This applies to whichever collection the branch above created.
        XpCollectionSun1.ZobrazovatAlias = True
    End Sub


    ''' <summary>
    ''' In the two child modes, the panel's own data source collection is wrapped, so a child panel
    ''' reports only its collection. In every other mode, a collection over panel.ObjectType is
    ''' built.
    ''' </summary>
    Private Sub DajVsetky(ByVal panel As uPanelGrid)

        If panel.Rezim = ePanelRezim.ChildEdit Or panel.Rezim = ePanelRezim.ChildPanel Then

            XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, CType(panel.DataSource, XPCollectionSun))

        Else
            XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, panel.ObjectType)
        End If
        ' Assigning the property to itself runs its setter with the current value.
        Me.XpCollectionSun1.DisplayableProperties = Me.XpCollectionSun1.DisplayableProperties
        Me.XpCollectionSun1.Session = Me.uow

    End Sub


    Private Sub DajAktualny(ByVal panel As uPanelGrid)
        XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, panel.ObjectType, False)
        XpCollectionSun1.DisplayableProperties = XpCollectionSun1.DisplayableProperties
        ' Only the object of the grid's focused row is added.
        Dim xobjSun As XPObjectObneDor = panel.GridView.GetRow(panel.GridView.FocusedRowHandle)
        XpCollectionSun1.Add(xobjSun)
    End Sub

    ''' <summary>
    ''' Walks the grid from the first row, moving the focus along with radek_i, and keeps rows whose
    ''' mark field holds exactly "X". SpolocnaZnackaX tests OznacX and VlastnaZnackaX tests OznacV.
    ''' SpolocnaASucasneVlastnaZnackaX needs both marks, and SpolocnaAleboVlastnaZnackaX accepts
    ''' either. For example, a row with OznacX = "X" and OznacV = "" is kept by the either mode but
    ''' dropped by the both mode.
    ''' </summary>
    Private Sub DajVlastenZaznamy(ByVal panel As uPanelGrid, ByVal leAkeZaznamyGridu As eAkeZaznamyGridu)

        XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, panel.ObjectType, False)

        ' BeginUpdate and the RobLogikuprechadzamGrid flag are set before the focus starts moving.
        ' Both are restored after the loop ends.
        panel.GridView.BeginUpdate()
        Dim PoleZnacky As String = ""
        Dim PoleZnacky2 As String = ""
        panel.RobLogikuprechadzamGrid = False
        panel.GridView.MoveFirst()
        Dim xobj As Object
        Dim xobj2 As XPObjectObneDor
        Dim obsahX As Object = ""
        Dim obsahX2 As Object = ""
        Dim vyhovuje As Boolean = False
        Dim radek_i As Integer = 0
        If leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaZnackaX Then
            PoleZnacky = "OznacX"
        ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.VlastnaZnackaX Then
            PoleZnacky = "OznacV"
        ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaASucasneVlastnaZnackaX Or leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaAleboVlastnaZnackaX Then
            PoleZnacky = "OznacX"
            PoleZnacky2 = "OznacV"
        End If
        Do
            xobj = panel.GridView.GetRow(radek_i)
            If Not xobj Is Nothing Then
                xobj2 = xobj
                ' These two flags are set on every visited object, including objects that are not
                ' added.
                xobj2.WriteLog = False
                xobj2.AplikacnaLogikaVypnuta = True
                obsahX = xobj2.GetMemberValue(PoleZnacky)
                vyhovuje = False
                ' An empty or missing mark counts as not matching.
                If Not String.IsNullOrEmpty(obsahX) Then
                    If obsahX = "X" Then vyhovuje = True
                End If
                If leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaASucasneVlastnaZnackaX Then

                    ' In the both mode, a row that passed OznacX still fails unless OznacV is also
                    ' exactly "X".
                    If vyhovuje Then
                        obsahX = xobj2.GetMemberValue(PoleZnacky2)
                        If Not String.IsNullOrEmpty(obsahX) Then
                            If obsahX <> "X" Then vyhovuje = False
                        Else : vyhovuje = False
                        End If
                    End If

                ElseIf leAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaAleboVlastnaZnackaX Then
                    ' In the either mode, OznacV is read even when OznacX already matched, and it
                    ' can only turn the result to True.
                    obsahX = xobj2.GetMemberValue(PoleZnacky2)
                    If Not String.IsNullOrEmpty(obsahX) Then
                        If obsahX = "X" Then vyhovuje = True
                    End If
                End If


                If vyhovuje Then
                    XpCollectionSun1.Add(xobj2)
                End If
            End If

            ' The loop stops when the grid reports that the focused row is the last one, so
            ' radek_i and MoveNext must stay in step.
            If panel.GridView.IsLastRow Then
                Exit Do
            Else
                radek_i += 1
                panel.GridView.MoveNext()
            End If
        Loop
        panel.RobLogikuprechadzamGrid = True
        panel.GridView.EndUpdate()
    End Sub

    ''' <summary>
    ''' Adds the object of each selected row handle, in the order the grid returns them. With no
    ''' selection, the panel's focused object is added instead.
    ''' </summary>
    Private Sub DajVybranezaznamy(ByVal panel As uPanelGrid)

        XpCollectionSun1 = New XPCollectionSunDisplay(Me.uow, panel.ObjectType, False)
        XpCollectionSun1.DisplayableProperties = XpCollectionSun1.DisplayableProperties
        Dim vVybraneZaznamy As Integer()
        Dim radek_i As Integer
        vVybraneZaznamy = panel.GridView.GetSelectedRows

        If vVybraneZaznamy.Length = 0 Then
            XpCollectionSun1.Add(panel.FocusedObject)
        Else
            For Each radek_i In vVybraneZaznamy
                Dim xobjSun As XPObjectObneDor = panel.GridView.GetRow(radek_i)
                XpCollectionSun1.Add(xobjSun)
            Next
        End If

    End Sub

    Public Overridable Sub NastavDatasource(ByVal panel As uPanelGrid)

        ' The grid's current filter and sort are applied to the collection that the row choice
        ' produced.
        ApplyGridFilterSortToXPC(panel.GridView, XpCollectionSun1)

    End Sub

    ''' <summary>
    ''' Parses the grid's active filter string into criteria and sets it as the collection's Filter.
    ''' It then appends one sort property for each sorted grid column, in the grid's sort order. For
    ''' example, a grid sorted by Nazov ascending and then Datum descending adds (Nazov, Ascending)
    ''' and then (Datum, Descending). Sort entries already on the collection are kept.
    ''' </summary>
    Public Shared Sub ApplyGridFilterSortToXPC(ByVal lGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal lRptDataSource As XPCollectionSun)

        Dim criteria As CriteriaOperator = CriteriaOperator.Parse(lGridView.ActiveFilterString)
        lRptDataSource.Filter = criteria

        Dim direction As DB.SortingDirection

        For Each column As DevExpress.XtraGrid.Columns.GridColumn In lGridView.SortedColumns

            ' Only Descending is mapped explicitly; every other order becomes Ascending.
            If column.SortOrder = ColumnSortOrder.Descending Then direction = DB.SortingDirection.Descending Else direction = DB.SortingDirection.Ascending

            lRptDataSource.Sorting.Add(New SortProperty(column.FieldName, direction))

        Next

    End Sub
    ''' <summary>
    ''' The source collection's query Criteria becomes the target's Filter. Its sort properties are
    ''' copied in the same order and with the same direction.
    ''' </summary>
    Public Shared Sub ApplyColectFilterSortToXPC(ByVal lXPCollectionSun As XPCollectionSun, ByVal lRptDataSource As XPCollectionSun)

        Dim criteria As CriteriaOperator = lXPCollectionSun.Criteria
        lRptDataSource.Filter = criteria

        Dim direction As DB.SortingDirection

        For Each sortProp As SortProperty In lXPCollectionSun.Sorting

            direction = sortProp.Direction

            lRptDataSource.Sorting.Add(New SortProperty(sortProp.Property, direction))

        Next

    End Sub

    Public Overridable Sub ValidaciPredZobrazenimReportu()

        ' Problem is reset here, so an override that calls this method after its own checks would
        ' clear their result.
        Me.Problem = False
        ' A blank line is added on every run, before any message from this run.
        Me.ZoznamChyb.AppendLine()

        If Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel Is Nothing Then
            ZoznamChyb.AppendLine(My.Resources.Nemáte_vybraného_prihláseného_)
            Me.Problem = True
        End If

    End Sub


    ''' <summary>
    ''' When the attachment button is clicked, reads the path and file name from the panel of the
    ''' most recently created preview.
    ''' </summary>
    Public Overridable Sub TlacidloUlozitPrilohu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles TlacidloUlozitPrilohu.ItemClick
        lPrilohaCesta = lReportPreview.UPanelSnap1.PrilohaCesta
        lPrilohaNazovSuboru = lReportPreview.UPanelSnap1.PrilohaNazovSuboru
    End Sub


End Class
