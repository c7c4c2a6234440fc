' Part of a grid panel that holds the panel's settings, small state queries and empty overridable
' hooks for subclasses. It can build an optional filtering side panel: inicializeAccordinFP wraps
' the grid in a split container with a filter accordion, and PoziciaAccordeingFP later opens it,
' so the first must run before the second has any effect. The Uow setter tags the unit of work
' with the hosting form's name. ObjectType finds the row type from the data source, the panel mode
' and the parent panel or object, and uses PomObjectType as a fallback.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Blending
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraBars.Navigation
Imports System.Linq
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports System.Drawing
Imports DevExpress.XtraScheduler


Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce, IBarColorController


    Public WithEvents BarButtonItemViacKopiiAktualnehoZaznamu As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemIkonaKopia As DevExpress.XtraBars.BarButtonItem

    Public WithEvents oStlpceHelper As StlpceHelper

    <DevExpress.Xpo.Size(100)>
    Public Property NahradnyTypPreTlacak As String
        Get
            Return _nahradnyTypPreTlacak
        End Get
        Set(value As String)
            _nahradnyTypPreTlacak = value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until InicAccordeingFilteringPanel creates it and binds it to the accordion.
    ''' </summary>
    Public WithEvents filteringUIContext As DevExpress.Utils.Filtering.FilteringUIContext


    Public WithEvents PivotForm As PivotForm

    Public Overridable Property KontrolovatChybneSumare As Boolean
    Public Overridable Property ExportImport As Boolean

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku
    Public Property oAplikaciaData As ObneDor.Fw.Data.AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin

    Public Property RiadkovaEditacia As Boolean

    Public Property FormatColumnsDict As Dictionary(Of String, String) Implements IPanelStlpce.FormatColumnsDict

    Public Property ChangeColumnsDict As Dictionary(Of String, ChangeSunColumn) Implements IPanelStlpce.ChangeColumnsDict

    Public Property SchovavatZalozku As Boolean

    Public Property NotSaveRestore As Boolean



    Public Property PriamaTlac As Boolean

    Public Property MaSumary As Boolean Implements IPanelStlpce.MaSumary

    ''' <summary>
    ''' datovz typ collectionu na inicializaciu( xpcoleltionsun...)
    ''' </summary>
    Public Property DataTypeCollection As Type Implements IPanelStlpce.DataTypeCollection

    Public Property ZobrazitBarNadpis As Boolean

    Public Property Oid As String Implements IPanelStlpce.Oid

    Private Property PredoslyRowCount As Integer
    Public Overridable Property jePrezeraciMod As Boolean
    ''' <summary>
    ''' True while the focused handle is the grid's auto-filter row, so the user is typing a filter
    ''' rather than standing on a data row.
    ''' </summary>
    Public Function JeVoFiltracnomRiadku() As Boolean
        If GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' A Nothing collection and an empty one both count as no multi-selection. Only one or more
    ''' items return True.
    ''' </summary>
    Public Function JeMultiVyber() As Boolean
        If VybranyObjectMulti IsNot Nothing AndAlso VybranyObjectMulti.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Property RokVisible As Boolean
        Get
            Return _rokVisible
        End Get
        Set(value As Boolean)
            _rokVisible = value
        End Set
    End Property

    Public Property NedavatMesiacDoTextu As Boolean

    Public Property GridID As String
        Get
            Return _gridID
        End Get
        Set(value As String)
            _gridID = value
        End Set
    End Property

    ''' <summary>
    ''' datapostfix i v anastaveniach
    ''' </summary>
    Public Property DC_Postfix As String
        Get
            Return _dC_Postfix
        End Get
        Set(value As String)
            _dC_Postfix = value
        End Set
    End Property
    ''' <summary>
    ''' Re-raises the view's asynchronous completion as AsyncHotovo, keeping the original sender and
    ''' arguments.
    ''' </summary>
    Private Sub GridView_AsyncCompleted(sender As Object, e As EventArgs) Handles GridView.AsyncCompleted
        RaiseEvent AsyncHotovo(sender, e)
    End Sub
    ''' <summary>
    ''' Does nothing unless the filtering panel was built first. A SplitterPosition of 0 is treated
    ''' as unset and becomes 300 before it is applied and Panel2 is expanded.
    ''' </summary>
    Public Sub PoziciaAccordeingFP()
        If SplitContainerControl1 IsNot Nothing Then
            If SplitterPosition = 0 Then
                SplitterPosition = 300
            End If
            SplitContainerControl1.SplitterPosition = SplitterPosition
            SplitContainerControl1.Collapsed = False

        End If
    End Sub
    ''' <summary>
    ''' Hooks from here on have empty bodies, so the base panel does nothing and subclasses override
    ''' only what they need.
    ''' </summary>
    Public Overridable Sub ColumnFilterChanged()
    End Sub
    ''' <summary>
    ''' An empty string means the panel adds no text describing its filter.
    ''' </summary>
    Public Overridable Function filterPanelPopis() As String
        Return ""

    End Function
    Public Overridable Sub PoUkonceniEditDetail(lcomit As Boolean, lSaveStatus As eSaveStatus, ledit As EditMod, lUkoncovaciTag As eUkoncovaciaTag)

    End Sub
    Public Overridable Sub EditDetailObjectCreating(EditFormular As _frmEditDetail)

    End Sub
    Public Overridable Sub UdalostTlacePoNovom(lobjektEditacie As ObneDor.Fw.Data.XPObjectObneDor)

    End Sub

    Public Overridable Sub UdalostUlozeniaNovyZaznam(pObjekt As ObneDor.Fw.Data.XPObjectObneDor)

    End Sub
    ''' <summary>
    ''' Overridable entry point so a subclass can add steps around building the filtering panel.
    ''' </summary>
    Public Overridable Sub inicializeAccordinFP(lFilteringModel As Type)


        InicAccordeingFilteringPanel(lFilteringModel)

    End Sub

    Private Sub InicAccordeingFilteringPanel(lFilteringModel As Type)


        SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()

        filteringUIContext = New DevExpress.Utils.Filtering.FilteringUIContext()

        Me.Controls.Add(SplitContainerControl1)

        SplitContainerControl1.Dock = DockStyle.Fill
        ' Adding the existing GridControl to Panel1 moves it out of its current parent, so the
        ' grid now lives inside the split container.
        SplitContainerControl1.Panel1.Controls.Add(Me.GridControl)

        Me.GridControl.Dock = DockStyle.Fill
        Dim fpAccordion As New DevExpress.XtraBars.Navigation.AccordionControl()
        SplitContainerControl1.Panel2.Controls.Add(fpAccordion)

        fpAccordion.Dock = DockStyle.Fill

        fpAccordion.ExpandElementMode = DevExpress.XtraBars.Navigation.ExpandElementMode.Multiple
        ' Panel2 holds the accordion, keeps its width when the panel is resized, and starts
        ' collapsed until PoziciaAccordeingFP opens it.
        SplitContainerControl1.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        SplitContainerControl1.Collapsed = True

        filteringUIContext.Control = fpAccordion
        filteringUIContext.ModelType = lFilteringModel
        ' Generates the filter editors from the model type's fields. The model must yield at least
        ' one element, because the first one is then expanded by index.
        filteringUIContext.RetrieveFields()
        fpAccordion.Elements(0).Expanded = True

    End Sub

    Private Sub gridView1_MasterRowGetLevelDefaultView(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.MasterRowGetLevelDefaultViewEventArgs) Handles GridView.MasterRowGetLevelDefaultView

    End Sub

    Public Property SchovavatTooBar As Boolean
        Get
            Return _schovavatTooBar
        End Get
        Set(value As Boolean)
            _schovavatTooBar = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the control's Name under the panel's own property naming.
    ''' </summary>
    Public ReadOnly Property lpanelName As String
        Get
            Return Name
        End Get
    End Property

    Public Property SpravcaRozlozeni As SpravcaRozlozeniPohlad

    Public Property NechcemNacitavatPohlady As Boolean
    ''' <summary>
    ''' Hides the main bar and marks the panel as a child panel in one step.
    ''' </summary>
    Public Sub ZakazBar()
        BarHlavny.Visible = False


        jeChildpanel = True

    End Sub

    ''' <summary>
    ''' SVG skins give their first palette colour. Other skins give the grid's even-row back colour.
    ''' Systemove.TmavaFarba then decides whether that colour counts as dark.
    ''' </summary>
    Public ReadOnly Property TmavePozadie As Boolean
        Get

            Dim gridSkin = DevExpress.Skins.GridSkins.GetSkin(GridControl.LookAndFeel)
            Dim color As System.Drawing.Color
            If Skin.IsSvgSkin Then
                color = Skin.GetPalette.Colors(0).Value
            Else
                color = gridSkin(DevExpress.Skins.GridSkins.SkinGridEvenRow).Color.BackColor
            End If
            Return Systemove.TmavaFarba(color)

        End Get
    End Property

    ''' <summary>
    ''' Keeps a LogFunkcia that is already set. Otherwise it fills it with the parent form's name.
    ''' If the unit of work is assigned before the control sits on a form, LogFunkcia stays empty.
    ''' </summary>
    Public Property Uow As ObneDor.Fw.Data.UnitOfWorkSun
        Get
            Return _Uow
        End Get
        Set(value As ObneDor.Fw.Data.UnitOfWorkSun)
            _Uow = value
            If _Uow IsNot Nothing Then
                If _Uow.LogFunkcia.IsEmpty() Then
                    If ParentForm IsNot Nothing Then
                        _Uow.LogFunkcia = ParentForm?.Name
                    End If
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no data source is bound. Otherwise the criteria are read from the bound
    ''' collection by GlobalData.
    ''' </summary>
    Public ReadOnly Property Criteria As CriteriaOperator
        Get
            If DataSource Is Nothing Then
                Return Nothing
            Else
                Return GlobalData.GetCollectionCriteria(DataSource)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Fallback row type, used by ObjectType when the data source or member type cannot name one.
    ''' </summary>
    Public Property PomObjectType As Type Implements IPanelStlpce.PomObjectType

    ''' <summary>
    ''' Without a GridView the answer is always Nothing, whatever the data source.
    ''' </summary>
    Public ReadOnly Property ObjectType As Type
        Get
            If GridView IsNot Nothing Then
                ' Linq-based sources report their type through DataObjectType and skip the XPO
                ' lookups below.
                If IsLinqDatasource Then
                    Return DataObjectType
                Else
                    If DataSource Is Nothing Then
                        ' A child panel looks up DetailMember on the parent panel's class
                        ' metadata, using the parent's Uow and the parent's own ObjectType. The
                        ' resolution can therefore climb a chain of nested panels.
                        If Rezim = ePanelRezim.ChildPanel Then
                            Dim parentMember As DevExpress.Xpo.Metadata.XPMemberInfo = ParentPanel.Uow.Dictionary.GetClassInfo(ParentPanel.ObjectType).FindMember(DetailMember)
                            Dim parentTyp As Type = VratMemberTyp(parentMember)
                            ' A member typed as the generic XPCollectionSun cannot name its
                            ' element type, so PomObjectType replaces it when set. For example,
                            ' with PomObjectType = X this returns X, and without it the
                            ' XPCollectionSun type itself is returned.
                            If parentTyp Is GetType(ObneDor.Fw.Data.XPCollectionSun) Then
                                If PomObjectType IsNot Nothing Then
                                    parentTyp = PomObjectType
                                End If
                            End If
                            Return parentTyp
                        ElseIf Rezim = ePanelRezim.ChildEdit Then
                            ' In edit mode the member is found on the runtime type of ParentObject
                            ' rather than on a parent panel.
                            Dim editMember As DevExpress.Xpo.Metadata.XPMemberInfo = Uow.Dictionary.GetClassInfo(ParentObject.GetType()).FindMember(DetailMember)
                            Dim editTyp As Type = VratMemberTyp(editMember)
                            If editTyp Is GetType(ObneDor.Fw.Data.XPCollectionSun) Then
                                If PomObjectType IsNot Nothing Then
                                    editTyp = PomObjectType
                                End If
                            End If
                            Return editTyp
                        Else
                            ' Any other mode without a data source depends entirely on
                            ' PomObjectType.
                            If PomObjectType IsNot Nothing Then
                                Return PomObjectType
                            Else
                                Return Nothing
                            End If
                        End If
                    Else
                        ' With a bound source the collection's own element type wins, and
                        ' PomObjectType is used only when GlobalData cannot determine one.
                        Dim collectionTyp As Type = GlobalData.GetCollectionObjectType(DataSource)
                        If collectionTyp Is Nothing Then
                            If PomObjectType IsNot Nothing Then
                                collectionTyp = PomObjectType
                            End If
                        End If
                        Return collectionTyp
                    End If
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property


End Class
