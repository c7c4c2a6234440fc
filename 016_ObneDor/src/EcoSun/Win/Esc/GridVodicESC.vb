' Shows a list of persons who belong to the application's own organization as a parent grid, with
' tabbed child panels for that person's addresses, trainings, certificates, bank accounts and
' attachments. On load, the form creates a unit of work and a filtered collection, binds the
' collection to the parent panel UPanelGridVodici1, and sets up the training tab straight away.
' The other tabs are set up when the tab control raises PageInit for them. Each child panel is
' attached to UPanelGridVodici1, so the parent panel must be initialized before any tab is.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Esc
Public Class GridVodicESC
    Inherits bXtraFormEcoSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent runs before the parameters are
    ''' applied; lGridFormParametre must not be Nothing, because RezimFormu is read from it.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridKmen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Zoznam vodičov"

        ' Each load creates a new unit of work, and the collection below reads through it.
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        ' The criteria string becomes "Organizacia=?", and the positional parameter is the Oid of
        ' the own organization, so only persons of that organization are listed.
        Dim coll As XPCollectionSun = New XPCollectionSun(lUow, GetType(tOsoba), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOsoba.Organizacia)), lUow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.Oid))
        ' A semicolon-separated list of the properties shown as grid columns.
        coll.DisplayablePropertiesSun = "OSC;Stred;Titul;Meno;Priezvisko;PracovnyCasOd;PracovnyCasDo"
        ' The edit form type passed here opens rows of the parent grid.
        UPanelGridVodici1.InitAsParent(coll, GetType(EditZamestnanecESC), AplikaciaWin, False, False, Nothing)
        ' The training tab is set up directly during load instead of waiting for PageInit, and
        ' only after the parent panel exists.
        TabControlZamestnanci_PageInit(tabSkolenie)
    End Sub


    'Procedura pre inicializaciu panelov na zalozkach. Vola sa cez udalost PageInit z objektu bXtraTabControl.
    Private Sub TabControlZamestnanci_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles ZalozkyVodica.PageInit

        'Každej záložke sa priradí nejaký typ prehľadu. Parametrom je Name z objektu Záložka.
        Select Case page.Name
            Case tabAdresa.Name
                ' Def zoznam adries zamestnanca
                Dim uPanelGridAdresa1 = New uPanelGridAdresa()
                ' Each child panel gets the parent panel, a name string and an edit form type; its
                ' print menu is then hidden before the panel is added to the page.
                uPanelGridAdresa1.InitAsChildPanel(UPanelGridVodici1, "Adresy", GetType(EditAdresa), AplikaciaWin, False, False)
                uPanelGridAdresa1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                page.AddPanel(uPanelGridAdresa1, LayNew)
            Case tabSkolenie.Name
                ' Def zoznam skoleni
                Dim uPanelGridSkoleniaNove1 = New uPanelGridSkoleniaNove()
                uPanelGridSkoleniaNove1.InitAsChildPanel(UPanelGridVodici1, "SkoleniaNove", GetType(EditSkolenieNove), AplikaciaWin, False, False)
                uPanelGridSkoleniaNove1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                page.AddPanel(uPanelGridSkoleniaNove1, LayNew)

            Case tabOsvedcenie.Name
                ' Def zoznam osvedceni
                Dim uPanelGridOsvedcenieOsoba1 = New uPanelGridOsvedcenieOsoba()
                uPanelGridOsvedcenieOsoba1.InitAsChildPanel(UPanelGridVodici1, "OsvedcenieOsoba", GetType(EditOsvedcenie), AplikaciaWin, False, False)
                uPanelGridOsvedcenieOsoba1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                page.AddPanel(uPanelGridOsvedcenieOsoba1, LayNew)
            Case tabBankovyUcet.Name
                ' Def zoznam bankovych uctov zamestnanca
                Dim uPanelGridBankovyUcet1 = New uPanelGridBankovyUcet()
                uPanelGridBankovyUcet1.InitAsChildPanel(UPanelGridVodici1, "BankoveUcty", GetType(EditBankovyUcet), AplikaciaWin, False, False)
                uPanelGridBankovyUcet1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                page.AddPanel(uPanelGridBankovyUcet1, LayNew)

            Case tabPriloha.Name
                ' Def zoznam priloh
                Dim uPanelGridFile1 = New uPanelGridFileEcoSun
                ' Nothing is passed as the edit form type, so this panel has no edit form type of
                ' its own.
                uPanelGridFile1.InitAsChildPanel(UPanelGridVodici1, "Prilohy", Nothing, AplikaciaWin, False, False)
                uPanelGridFile1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                page.AddPanel(uPanelGridFile1, LayNew)

        End Select

    End Sub
End Class
End Namespace
