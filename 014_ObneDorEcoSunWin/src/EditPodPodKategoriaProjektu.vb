Imports DevExpress.Utils
Imports ObneDor.Fw.Win

Public Class EditPodPodKategoriaProjektu

#Region "  INIT  **************************************************************************** "

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Only this constructor binds the editors; the parameterless one leaves them unbound.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub


    Private Sub InitProperties()
        ' NameOf keeps these bindings in step with renamed dPodPodKategoriaProjektu members.
        BindXpoTextEdit(BCalcEditCislo, NameOf(tPodPodKategoriaPripadu.Cislo))
        BindXpoTextEdit(BTextEditKod, NameOf(tPodPodKategoriaPripadu.Kod))
        BindXpoTextEdit(BTextEditNazov, NameOf(tPodPodKategoriaPripadu.Nazov))
    End Sub

#End Region

#Region "  POUZÍVATELSKÉ PROCEDÚRY  ********************************************************* "

    Private Sub frmEditKategoriaAktivity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load 'Priradenie prvkov na editaciu hotovo tu, mozete pridat svoje
        LoadInitControls()
    End Sub

    Private Sub LoadInitControls()
        ' The cursor starts in the name field, although number and code come first in the layout.
        BTextEditNazov.Select()
    End Sub

#End Region

    Private Sub LayoutControlKatAktivity_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
