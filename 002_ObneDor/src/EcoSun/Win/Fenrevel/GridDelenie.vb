' Shows tDelenie records in a parent grid panel, with EditDelenie as the editor, and adds child
' panels for the items and documents tabs when each tab page is initialized. The items tab chooses
' its panel class from the runtime type of the form. This lets the two subclasses,
' GridDelenieVyroba and GridDelenieHotove, get their own item panels. Their constructors also
' restrict actions on the inherited parent panel and give it a distinct DC_Postfix. Each subclass
' adds a Load handler that sets its own title text.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridDelenie
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

    ''' <summary>
    ''' Defaults to gUpraceni, and the overriding property below reads and writes only this field.
    ''' </summary>
    Private _ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = ObneDor.Fw.Base.eAplikaciaTyp.gUpraceni

    ' Overrides, aby sa aplikovalo rozlozenie pre neverejne menu prilay
    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp
        Get
            Return (_ModulLock)
        End Get
        Set(ByVal sPar As ObneDor.Fw.Base.eAplikaciaTyp)
            _ModulLock = sPar
        End Set
    End Property

    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        ' Toto volanie je vyzadovane dizajnerom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní funkcie InitializeComponent().
    End Sub

    Private Sub GridDelenie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        UrobNadpisRot("Delenie", True)

        Dim UowEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The collection source reads tDelenie through a unit of work created for this form's
        ' AplikaciaData.
        Dim xpsd = New XPServerCollectionSourceSun(UowEcoSun, GetType(tDelenie))
        UPanelGridDelenie.InitAsParent(xpsd, GetType(EditDelenie), AplikaciaWin, False, False)
        ' When LorreRex is set, the items tab is shown with the caption "Balíky".
        If AplikaciaData.SpolocneAppData.LorreRex = True Then
            tabPolozky.Text = "Balíky"
        End If
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabPolozky Then
            Dim pa As uPanelGrid
            ' The check uses the runtime type of the form, so subclass instances get their
            ' specialised item panels and the base form gets a plain uPanelGrid.
            If TypeOf (Me) Is GridDelenieHotove Then
                pa = New uPanelGridDeleniePol
            ElseIf TypeOf (Me) Is GridDelenieVyroba Then
                pa = New uPanelGridDeleniePolVyroba
            Else
                pa = New uPanelGrid
            End If
            ' The panel is placed on the page first, then bound as a child of the parent grid
            ' through the "Polozky" member, and only then passed to EditaciaBalikovDelenia.Zapni.
            page.AddPanel(pa, Me.LayNew)
            pa.ZakazEdit = True
            pa.InitAsChildPanel(UPanelGridDelenie, "Polozky", GetType(EditDelenie), AplikaciaWin, False, False)
            EditaciaBalikovDelenia.Zapni(pa)
        ElseIf page Is tabDoklady Then
            Dim pa As New uPanelGrid
            page.AddPanel(pa, Me.LayNew)
            ' New, edit and view are all disabled, and Nothing is passed as the editor type, so
            ' the documents tab only lists rows.
            pa.NovyDisabled = True
            pa.OpravaDisabled = True
            pa.PozeranieDisabled = True
            pa.NechcemNovyDvojklik = True

            pa.InitAsChildPanel(UPanelGridDelenie, "Doklady", Nothing, AplikaciaWin, False, False) 'nechceme rozpad na editory
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
    End Sub

End Class

Public Class GridDelenieVyroba
    Inherits ObneDor.EcoSun.Win.Fenrevel.GridDelenie

    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        ' Edit stays enabled here, while new, view and new-on-double-click are turned off.
        UPanelGridDelenie.RokVisible = True
        UPanelGridDelenie.NovyDisabled = True
        UPanelGridDelenie.PozeranieDisabled = True
        UPanelGridDelenie.NechcemNovyDvojklik = True
        UPanelGridDelenie.DC_Postfix = "Vyroba"

        Me.Name = "GridDelenieVyroba"
    End Sub

    Private Sub Grid_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        UrobNadpisRot("Delenie - výroba", True)
    End Sub

End Class


Public Class GridDelenieHotove
    Inherits ObneDor.EcoSun.Win.Fenrevel.GridDelenie

    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        UPanelGridDelenie.RokVisible = True
        UPanelGridDelenie.NovyDisabled = True
        ' Unlike the production variant, this one also disables editing.
        UPanelGridDelenie.OpravaDisabled = True
        UPanelGridDelenie.PozeranieDisabled = True
        UPanelGridDelenie.NechcemNovyDvojklik = True
        UPanelGridDelenie.DC_Postfix = "Hotove"

        Me.Name = "GridDelenieHotove"
    End Sub

    Private Sub Grid_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        UrobNadpisRot("Delenie - hotové", True)
    End Sub

End Class

End Namespace
