Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Esc
''' <summary>
''' [EN] Form for displaying and managing business trips with grid
''' [SK] Formulár pre zobrazenie a správu služobných ciest s gridom
''' </summary>
Public Class GridSluzobnaCesta


    ''' <summary>
    ''' [EN] Constructor for business trip form
    ''' [SK] Konštruktor formulára pre služobnú cestu
    ''' </summary>
    ''' <param name="lAplikaciaWin">[EN] Application window object [SK] Objekt okna aplikácie</param>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' [EN] Constructor for business trip form with grid parameters
    ''' [SK] Konštruktor formulára pre služobnú cestu s parametrami gridu
    ''' </summary>
    ''' <param name="lAplikaciaWin">[EN] Application window object [SK] Objekt okna aplikácie</param>
    ''' <param name="lGridFormParametre">[EN] Grid form parameters [SK] Parametre formulára gridu</param>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        ' A missing parameter object throws here, after the designer controls already exist.
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    ''' <summary>
    ''' [EN] Form load event - initializes grid panels and data sources
    ''' [SK] Udalosť načítania formulára - inicializuje panely gridu a dátové zdroje
    ''' </summary>
    ''' <param name="sender">[EN] Event sender [SK] Odosielateľ udalosti</param>
    ''' <param name="e">[EN] Event arguments [SK] Argumenty udalosti</param>
    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim lCollectionSource As Fw.Data.XPServerCollectionSourceSun = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tPrikazSC))


        ' The main trip grid is set up before the tab panels, because each tab panel is handed it
        ' as its parent.
        UPanelGridSluzobnaCesta1.InitAsParent(lCollectionSource, GetType(EditSluzobnaCesta), AplikaciaWin, False, False)

        UPanelGridZalohaSC.ZakazEdit = False
        UPanelGridZalohaSC.InitAsChildPanel(UPanelGridSluzobnaCesta1, "ZalohaSC", GetType(EditZaloha), AplikaciaWin, False, False)

        UPanelGridSpolucestujeSC.ZakazEdit = False
        UPanelGridSpolucestujeSC.InitAsChildPanel(UPanelGridSluzobnaCesta1, "Spolucestujuci", GetType(EditSpolucestuje), AplikaciaWin, False, False)

        UPanelGridDniSC.ZakazEdit = True
        UPanelGridDniSC.InitAsChildPanel(UPanelGridSluzobnaCesta1, "DniZahranicna", GetType(EditPrikaz), AplikaciaWin, False, False)

        UPanelGridPriebeh.ZakazEdit = True
        ' Progress and settlement tabs get no editor type and are read-only.
        UPanelGridPriebeh.InitAsChildPanel(UPanelGridSluzobnaCesta1, "SluzobnaCesta", Nothing, AplikaciaWin, False, False)

        UPanelGridVyuctovanie1.ZakazEdit = True
        ' This member name comes from tPrikazSC.Fields, while the other tabs pass theirs as
        ' literal strings.
        UPanelGridVyuctovanie1.InitAsChildPanel(UPanelGridSluzobnaCesta1, tPrikazSC.Fields.CestaVyuctovanie.PropertyName, Nothing, AplikaciaWin, False, False)


    End Sub

    ''' <summary>
    ''' DevExpress raises LayoutUpgrade when a restored layout carries a different version than the
    ''' LayoutVersion set in the designer ("2"), so raising that value sends older saved layouts
    ''' through this reset.
    ''' </summary>
    Private Sub BLayoutControl2_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
