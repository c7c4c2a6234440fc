' Editing form for a tPodKategoriaPripadu record. When built with edit parameters, it binds three
' inputs to Cislo, Kod and Nazov, sets up two child grids over PodPodKategoria and
' PodPodKategoria2 of the edited object, and on load moves focus to BTextEditNazov.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditPodKategoriaProjektu

    ''' <summary>
    ''' Leaves every control unbound, since InitProperties runs only from the other constructor.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because it binds controls that call creates.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEditCislo, NameOf(tPodKategoriaPripadu.Cislo))
        BindXpoTextEdit(BTextEditKod, NameOf(tPodKategoriaPripadu.Kod))
        BindXpoTextEdit(BTextEditNazov, NameOf(tPodKategoriaPripadu.Nazov))

        UPanelGridChild1.InitAsChildEdit(Me.EditObject, NameOf(tPodKategoriaPripadu.PodPodKategoria), Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridChild2.InitAsChildEdit(Me.EditObject, NameOf(tPodKategoriaPripadu.PodPodKategoria2), Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()
    End Sub

    Private Sub LoadInitControls()
        BTextEditNazov.Select()
    End Sub

    Private Sub LayoutControlKatAktivity_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
