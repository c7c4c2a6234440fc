' Shows a master grid of tOrganizacia records with a set of tabs holding detail panels, each
' started only when its tab is shown. Load builds the unit of work and server collection, binds
' the master panel, checks whether any tSkolenie record exists and renames captions for the
' Pravnik or Welnedor modes. Shown sets which tabs are visible, sets uzJePoLoad and opens the
' selected tab. From then on each tab's Shown event goes through otvorChildPanel. The shared
' UrobZivuZalozku builds a panel into a tab at runtime, and FormClosing removes the handlers that
' the cases tab added.
Option Compare Text
Imports System.Drawing.Printing
Imports System.Media
Imports DevExpress.Xpo.Helpers
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Partial Public Class GridOrganizacia
    REM upravovane
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "-----------ModuleDeclaration-----------"
    ''' <summary>
    ''' Set in Load to True when at least one tSkolenie record exists. Shown uses it to show or hide
    ''' the training tab, LayoutControlGroup12.
    ''' </summary>
    Private JeSkolenie As Boolean
    ''' <summary>
    ''' Server-mode source over tOrganizacia, created in Load on the form's unit of work. The master
    ''' panel and the note panel both bind to it.
    ''' </summary>
    Private MainCollection As ObneDor.Fw.Data.XPServerCollectionSourceSun
    ''' <summary>
    ''' Stays False until Shown. While it is False, otvorChildPanel returns at once, so the Shown
    ''' events that fire while the layout builds its tabs start no panels.
    ''' </summary>
    Private uzJePoLoad As Boolean = False
    Dim _maOtvorit As Integer = -1
    Private uzmal As Boolean = False
    Private boltu As Boolean = False

#End Region

#Region "---------------Shared fields--------------"
    ''' <summary>
    ''' Shared by every instance of the form. UrobZivuZalozku sets it while it builds a panel, so a
    ''' nested call during the build returns without building a second one.
    ''' </summary>
    Private Shared robizalozku As Boolean = False
#End Region

    ''' <summary>
    ''' NastartujKategorie must run after InitializeComponent because it uses the designer-created
    ''' UPanelGridOrganizacia, LayoutControlItem7 and BLayoutControl1.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NastartujKategorie()
    End Sub
    ''' <summary>
    ''' Runs the basic constructor first, then takes the form mode from the parameters.
    ''' lGridFormParametre must not be Nothing, since RezimFormu is read from it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub
    ''' <summary>
    ''' While RefreshPoActivate is False, this activation skips the refresh and only sets the flag,
    ''' so every later activation reloads the master grid.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Me.RefreshPoActivate Then
            Me.UPanelGridOrganizacia.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub

    ''' <summary>
    ''' Attaches a category-tree helper to the master panel only when the global setting asks for
    ''' it. Load's PoLoade call is null-conditional, so it does nothing when no helper was made.
    ''' </summary>
    Private Sub NastartujKategorie()
        If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromOrganizacie Then
            UPanelGridOrganizacia.ObjektKategorieHelper = New ObjektKategorie(UPanelGridOrganizacia, Me, LayoutControlItem7, BLayoutControl1, "")
            DirectCast(UPanelGridOrganizacia.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
        End If
    End Sub

    Private Sub GridOrganizacia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Same condition as the Spisy branch in otvorChildPanel, which adds these handlers. In VB,
        ' removing a handler that was never added does nothing, so this also holds when that tab
        ' never opened.
        If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik And Not DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            RemoveHandler UPanelGridProjekty.BarButtonItemOprava.ItemClick, AddressOf UPanelGridProjekty.BarButtonItemOpravSpis_ItemClick
            RemoveHandler UPanelGridProjekty.BarButtonItemNovy.ItemClick, AddressOf UPanelGridProjekty.BarButtonItemNovySpis_ItemClick
            RemoveHandler UPanelGridProjekty.GridControl.DoubleClick, AddressOf UPanelGridProjekty.GridControl_Click
        End If
    End Sub

    Private Sub GridOrganizacia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In the designer the form returns here, before any database work.
        If (Fw.Base.Systemove.IsDesignMode) Then
            Exit Sub
        End If

        LayoutControlGroup10.Text = Konstanty.STR_Zariadenia
        Dim PredKurzor As Cursor
        PredKurzor = Cursor.Current
        ' The wait cursor and suspended drawing cover the whole setup and are restored at the end
        ' of Load.
        Cursor.Current = Cursors.WaitCursor
        ModuleSuspendDrawing.SuspendDrawing(Me)

        Dim lUOW As New UnitOfWorkEcoSun(Me.AplikaciaData)
        MainCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUOW, GetType(tOrganizacia))

        Dim nSkolenie As tSkolenie
        ' With Nothing as the criteria, FindObject returns any tSkolenie at all, so the result
        ' only tells whether the table has a record.
        nSkolenie = lUOW.FindObject(Of tSkolenie)(Nothing)
        If nSkolenie Is Nothing Then
            JeSkolenie = False
        Else
            JeSkolenie = True
        End If
        nSkolenie = Nothing

        UPanelGridOrganizacia.InitAsParent(MainCollection, Nothing, Me.AplikaciaWin, False, False)

        ' Captions are renamed when either flag is set. The cases tab switches its panel only when
        ' Pravnik is set without Welnedor.
        If (DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor) Then
            ' Each caption is passed through DajTextPravnik together with the matching constant:
            ' clients for the form, files for the cases tab, contacts for the persons tab.
            me.Text = DirectCast(me.AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.Text, Konstanty.str_Klienti)
            LayoutControlGroup7.Text = DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlGroup7.Text, Konstanty.STR_Spisy)
            LayoutControlGroup3.Text = DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlGroup3.Text, Konstanty.STR_Kontakty)
        End If

        UPanelGridOrganizacia.ObjektKategorieHelper?.PoLoade()

        Cursor.Current = PredKurzor
        ModuleSuspendDrawing.ResumeDrawing(Me)
    End Sub

    ''' <summary>
    ''' The training tab is both shown and hidden here. Groups 13 and 15 are only ever made visible,
    ''' so they keep their designer visibility when ElraRel or ESW is off.
    ''' </summary>
    Private Sub GridOrganizacia_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Not JeSkolenie Then
            LayoutControlGroup12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlGroup12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        If AplikaciaData.SpolocneAppData.ElraRel Then
            LayoutControlGroup13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        If AplikaciaData.SpolocneAppData.ESW Then
            LayoutControlGroup15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            UPanelGridOrganizacia.BarButtonItemLicencie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

        'otvorim prvu zalozku
        uzJePoLoad = True
        ' uzJePoLoad must be set before this call, or the first selected tab would open no panel.
        otvorChildPanel(DirectCast(TabbedControlGroup1.SelectedTabPage, ObneDor.Fw.Win.bLayoutControlGroup))
    End Sub
    Private Sub otvorChildPanel(lLayoutControlGroup As ObneDor.Fw.Win.bLayoutControlGroup)
        'Risime len po Loade, pri vytvarani TabbedGrounpu lebo Layoutu systne vytvara vsetky zalozky a fire nam potom aj shoon
        If Not uzJePoLoad Then Exit Sub
        ' Option Compare Text makes this string Select Case ignore letter case when it matches
        ' group names. The method runs on every Shown of a tab, not only the first one.
        Select Case lLayoutControlGroup.Name
            Case LayoutControlGroup4.Name   ' poznamka
                RtFpanelPoznamka.InitAsGridChild(UPanelGridOrganizacia, MainCollection, "Poznamka", AplikaciaWin)
            Case LayoutControlGroup2.Name
                uPanelGridAdresy.InitAsChildPanel(UPanelGridOrganizacia, "Adresy", Nothing, AplikaciaWin, False, False)

            Case LayoutControlGroup8.Name
                'cisla
                UPanelGridCisla.InitAsChildPanel(UPanelGridOrganizacia, "KomunikacnyZoznam", Nothing, AplikaciaWin, False, False)

            Case LayoutControlGroup3.Name   'osoby
                UPanelGridOsoby.InitAsChildPanel(UPanelGridOrganizacia, "Osoby", Nothing, AplikaciaWin, False, False)

            Case LayoutControlGroup6.Name   ' prevadzky
                uPanelGridPrevadzky.InitAsChildPanel(UPanelGridOrganizacia, "Prevadzky", Nothing, AplikaciaWin, False, False)

            Case LayoutControlGroup7.Name   ' Spisy
                ' Pravnik without Welnedor loads related files ("SuvisiaceSpisy") with their own
                ' edit and new handlers. Each RemoveHandler comes before its AddHandler, so
                ' showing the tab again never attaches a handler twice.
                If AplikaciaData.SpolocneAppData.Pravnik And Not AplikaciaData.SpolocneAppData.Welnedor Then
                    UPanelGridProjekty.InitAsChildPanel(UPanelGridOrganizacia, "SuvisiaceSpisy", Nothing, AplikaciaWin, False, False)
                    RemoveHandler UPanelGridProjekty.BarButtonItemOprava.ItemClick, AddressOf UPanelGridProjekty.BarButtonItemOpravSpis_ItemClick
                    AddHandler UPanelGridProjekty.BarButtonItemOprava.ItemClick, AddressOf UPanelGridProjekty.BarButtonItemOpravSpis_ItemClick
                    RemoveHandler UPanelGridProjekty.BarButtonItemNovy.ItemClick, AddressOf UPanelGridProjekty.BarButtonItemNovySpis_ItemClick
                    AddHandler UPanelGridProjekty.BarButtonItemNovy.ItemClick, AddressOf UPanelGridProjekty.BarButtonItemNovySpis_ItemClick
                    UPanelGridProjekty.AnotherAddEditHandler = True
                    UPanelGridProjekty.BarButtonItemNovy.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Default
                Else
                    'pripady
                    UPanelGridProjekty.InitAsChildPanel(UPanelGridOrganizacia, "Pripady", Nothing, AplikaciaWin, False, False)
                    Me.UPanelGridProjekty.Typ = eTypPripadu.Nič

                End If
            Case LayoutControlGroup51.Name  ' Ulohy
                uPanelGridUlohy.InitAsChildPanel(UPanelGridOrganizacia, "Ulohy", Nothing, AplikaciaWin, False, False)
            Case LayoutControlGroup10.Name  ' zariadenia
                uPanelGridProdukty.InitAsChildPanel(UPanelGridOrganizacia, "Zariadenia", Nothing, AplikaciaWin, False, False)
            Case LayoutControlGroup5.Name   ' prilohy
                PanelGridPrilohy.InitAsChildPanel(UPanelGridOrganizacia, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case LayoutControlGroup11.Name   ' posta
                UPanelGridPosta1.InitAsChildPanel(UPanelGridOrganizacia, "Posta", Nothing, AplikaciaWin, False, False)
            Case GroupBankoveUcty.Name   ' Banka
                UPanelGridBankoveUcty.InitAsChildPanel(UPanelGridOrganizacia, "BankoveUcty", Nothing, AplikaciaWin, False, False)
            Case LayoutControlGroup12.Name   ' Skolenie
                UPanelGridSkolenie1.InitAsChildPanel(UPanelGridOrganizacia, "Skolenia", Nothing, AplikaciaWin, False, False)
                ' After the training panel starts, SkryZalozku is called on seven other child
                ' panels with the application data.
                Me.UPanelGridOsoby.SkryZalozku(Me.AplikaciaData)
                Me.uPanelGridPrevadzky.SkryZalozku(Me.AplikaciaData)
                Me.UPanelGridCisla.SkryZalozku(Me.AplikaciaData)
                Me.UPanelGridProjekty.SkryZalozku(Me.AplikaciaData)
                Me.uPanelGridUlohy.SkryZalozku(Me.AplikaciaData)

                Me.uPanelGridAktivity.SkryZalozku(Me.AplikaciaData)
                Me.uPanelGridProdukty.SkryZalozku(Me.AplikaciaData)


            Case LayoutControlGroup13.Name   ' zivy adresar
                If AplikaciaData.SpolocneAppData.ElraRel Then

                    ' The live address book is built at runtime with a ContainerPartnerZakaznik.
                    ' No MainCollection is passed, so the helper starts it as a child of the
                    ' master panel.
                    GridOrganizacia.UrobZivuZalozku(lLayoutControlGroup, BLayoutControl1, Me, GetType(ContainerPartnerZakaznik), "ContainerPartnerZakaznik1", UPanelGridOrganizacia, String.Empty, Nothing, Nothing)

                End If
            Case LayoutControlGroup14.Name   ' Prace
                UPanelGridPraca.InitAsChildPanel(UPanelGridOrganizacia, "Prace", Nothing, AplikaciaWin, False, False)
            Case LayoutControlGroup15.Name   ' ESW
                UPanelGridESW.InitAsChildPanel(UPanelGridOrganizacia, "Programy", Nothing, AplikaciaWin, False, False)

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Builds one panel of Paneltype into a layout group and starts it. A Tag that is not Nothing
    ''' marks a group as already built, so each group is built only once. The call returns early
    ''' while another build is running.
    ''' </summary>
    Public Shared Sub UrobZivuZalozku(lLayoutControlGroup As Fw.Win.bLayoutControlGroup, lLayoutControl As Fw.Win.bLayoutControl, akyForm As Fw.Win.bXtraForm, ByVal Paneltype As System.Type, ByVal nazovpanelu As String, ByVal parentpanel As Object, ByVal detailMember As String, ByVal editForm As System.Type, Optional ByVal MainCollection As Object = Nothing)

        'Ak uz by v  lLayoutControlGroup.Tag bolo 1 ide konci s naplnanim, je to hodnota ktora sa vo funkcii ineaializuje.
        Dim childTab As Object
        If lLayoutControlGroup.Tag IsNot Nothing Then Exit Sub
        If robizalozku Then Exit Sub

        robizalozku = True

        ' The Tag is set before the build starts, so a Shown event raised during the build sees
        ' the group as done.
        lLayoutControlGroup.Tag = 1

        ' Paneltype needs a constructor without parameters. childTab is an Object, so the name and
        ' Init calls are bound at runtime and fail only when run if the type lacks those members.
        childTab = Activator.CreateInstance(Paneltype)
        childTab.name = "pic_" + nazovpanelu

        ' BeginInit and EndInit wrap the control and item changes so the group lays out once, at
        ' the end.
        CType(lLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()

        lLayoutControl.Controls.Add(CType(childTab, UserControl))

        ' A single layout item with no caption holds the new control and fills the group.
        Dim ilayoutItems() As Fw.Win.bLayoutControlItem = New Fw.Win.bLayoutControlItem() {New Fw.Win.bLayoutControlItem()}
        ilayoutItems(0).Name = "LayoutControlItem_" & lLayoutControlGroup.Name
        ilayoutItems(0).TextVisible = False
        ilayoutItems(0).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        lLayoutControlGroup.Items.AddRange(ilayoutItems)
        ilayoutItems(0).Control = CType(childTab, UserControl)  ' tuto ist to chcem davat len ak je to user grid

        ' With no MainCollection the panel is a child of parentpanel. An XPObjectObneDor makes it
        ' an edit child of that object. Any other value makes it a grid child bound to that
        ' collection.
        If MainCollection Is Nothing Then

            childTab.InitAsChildPanel(parentpanel, detailMember, editForm, akyForm.AplikaciaWin)
        Else
            If TypeOf MainCollection Is Fw.Data.XPObjectObneDor Then
                childTab.InitAsChildEdit(MainCollection, detailMember, Nothing, akyForm.AplikaciaWin)
            Else
                childTab.InitAsGridChild(parentpanel, MainCollection, detailMember, akyForm.AplikaciaWin)
            End If
        End If

        ' The NASTAV action applies the saved layout to the new panel inside lLayoutControl.
        akyForm.LayNew.XmlSaveRestore(ObneDor.Fw.Win.LayFormulara.LayoutAction.NASTAV, lLayoutControl, CType(childTab, UserControl))

        CType(lLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        robizalozku = False
    End Sub

    ''' <summary>
    ''' One handler serves every tab group. The sender is the group being shown, and it goes
    ''' straight to otvorChildPanel.
    ''' </summary>
    Private Sub SelectedTab_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroup2.Shown, LayoutControlGroup3.Shown, LayoutControlGroup4.Shown, LayoutControlGroup5.Shown, LayoutControlGroup6.Shown, LayoutControlGroup7.Shown, LayoutControlGroup8.Shown, LayoutControlGroup10.Shown, LayoutControlGroup11.Shown, GroupBankoveUcty.Shown, LayoutControlGroup12.Shown, LayoutControlGroup13.Shown, LayoutControlGroup14.Shown, LayoutControlGroup15.Shown, LayoutControlGroup51.Shown
        Me.otvorChildPanel(DirectCast(sender, ObneDor.Fw.Win.bLayoutControlGroup))
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' When the form is disposed, it drops its reference to the master panel.
        UPanelGridOrganizacia = Nothing
    End Sub

End Class
