' Edits a tWfsDefinicia record. The EDP constructor binds the form's fields to the edited object
' through base-class helpers, and the steps grid is built only when its tab page initializes. Both
' the check button and the check menu item run the same validation. The type lookup decides which
' layout items are visible, and the RALRAREX application flag can override that choice afterwards.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class EditWfsDefinicia
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Builds only the controls; unlike the EDP overload, it sets up no bindings or panels.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Exposes the base form's EditObject as tWfsDefinicia so that the check and diagram handlers
    ''' can call its members.
    ''' </summary>
    Public ReadOnly Property WfsDefinica As ObneDor.EcoSun.Data.tWfsDefinicia
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        '------------------------------------------------------------------------------
        InitProperties()
        '------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Binds each editor to a property path on the edited object, then calls InitPanels last, after
    ''' every binding exists.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BCalcEditNadSumu, "NadSumu")
        BindXpoLookupView(BLookUpEditTyp, "Nazov", GetView(Of ObneDor.EcoSun.Data.tWfsTyp)(Nothing, Nothing), "Typ!", New String() {"Nazov"}, 0)
        BindSearchLookUpEditLinq(pBSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of ObneDor.EcoSun.Data.tOrganizacia)(), "SchvalujeOrganizacia!", New String() {"IdOrganizacie", "Nazov", "ICO", "PostovaAdresa.Mesto"}, 750, 0)
        BindXpoCheckEdit(BCheckEditNeplatna, "Neplatna")
        BindXpoCheckEdit(BCheckEditGlobalnaDefinicia, "Globalna")

        InitPanels()
    End Sub

    ''' <summary>
    ''' Creates the steps grid when the steps page raises PageInit and binds it to the Kroky
    ''' collection, with EditWfsDefiniciaKrok as the row editor.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPageKroky Then
            UPanelGridKroky = New ObneDor.Fw.Win.uPanelGrid()
            page.AddPanel(UPanelGridKroky, LayNew)
            UPanelGridKroky.InitAsChildEdit(EditObject, "Kroky", GetType(ObneDor.EcoSun.Win.EditWfsDefiniciaKrok), AplikaciaWin, True, Nothing, True)
        End If
    End Sub

    Private UPanelGridKroky As ObneDor.Fw.Win.uPanelGrid

    Private Sub EditWfsDefinicia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips the runtime menu setup while the form is shown in the designer.
        If DesignMode Then
            Exit Sub
        End If

        BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        Skontroluj()

    End Sub

    Private Sub Skontroluj()
        ' KontrolaProcesov returns the problem text; Nothing or an empty string means the
        ' definition passed.
        Dim v = WfsDefinica.KontrolaProcesov(Nothing)

        If Not String.IsNullOrEmpty(v) Then
            Info.Vystraha(v)
            Return
        End If

        Info.Oznam(My.Resources.Pro_EditWfsDefinicia_OKSchvalovaciPredpisJeVPoriadku)

    End Sub


    Private Sub BarButtonItemDiagram_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDiagram.ItemClick
        Dim f = New FormWfsDiagram(AplikaciaWin)
        f.ZobrazDefinicieKrokov(WfsDefinica)
        f.ShowDialog()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Skontroluj()

    End Sub

    Private Sub BLookUpEditTyp_EditValueObjectChanged(sender As bLookUpEditBase, value As ObneDor.Fw.Data.XPObjectObneDor) Handles BLookUpEditTyp.EditValueObjectChanged

        ' For a cleared lookup, value is Nothing, so typ?.Agenda is Nothing and the comparison is
        ' not True; the Else branch then shows both items.
        Dim typ As tWfsTyp = value


        If typ?.Agenda = eWfsAgenda.ZazamnanieOSebe Then

            laySchvaluje.ContentVisible = False
            laySuma.ContentVisible = False
        Else

            laySchvaluje.ContentVisible = True
            laySuma.ContentVisible = True
        End If

        ' This must stay after the type branch: without RALRAREX the approver stays hidden whatever the
        ' type.
        If Not AplikaciaData.SpolocneAppData.RALRAREX Then
            laySchvaluje.ContentVisible = False
        End If

    End Sub
End Class
