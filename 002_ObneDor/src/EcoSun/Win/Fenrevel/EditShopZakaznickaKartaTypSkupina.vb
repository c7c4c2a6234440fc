' Edit-detail form for one record that links a tKartaSkupina group (SkupinaOid), a Typ enum value
' and a Percento number. The parameterised constructor binds these editors to the edited object.
' When the form loads at runtime, it reads the global shop setting ZlavaZakaznickeKartyTyp and may
' lock the Typ field.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Systemove
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditShopZakaznickaKartaTypSkupina
    Inherits _frmEditDetail

    ''' <summary>
    ''' Returns the base AplikaciaData typed as AplikaciaDataEcosun, so the global shop settings can
    ''' be read.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Designer constructor: it only builds controls and binds nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base must receive lEDP first, and the controls must exist before InitProperties binds to
    ''' them.
    ''' </summary>
    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The lookup lists tKartaSkupina rows by KodPopis and stores the chosen row's Guid in
        ' SkupinaOid.
        BindXpoLookupViewGuid(BLookUpEditXpcSkupina, "KodPopis", GetView(Of tKartaSkupina)(Nothing, Nothing), "SkupinaOid", New String() {"KodPopis"}, 0)

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(tZakaznickaKartaTypSkupina.eTypSkupina), "Typ",
                                  EditCollection, False)
        BindXpoTextEdit(BSpinEditPercento, "Percento")


        InitPanels()
    End Sub

    Private Sub InicializaciaDesign()
        BLayoutControlMain.BeginUpdate()
        ' Only the ZakaznickaKartaPodskupina value changes the layout, by disabling the Typ item;
        ' every other case leaves the designed layout unchanged.
        Select Case ADE.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.NeniZadanoNiejeZlava
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaPodskupinyNeniZlava
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaProdukty
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaProduktySPodskupinama
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaSkupinaObe
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaZnacky
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaPodskupina
                BLayoutControlItemTyp.Enabled = False
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakaznickaKartaSal
        End Select
        BLayoutControlMain.EndUpdate()
    End Sub

    Private Sub EditShopZakaznickaKartaTypSkupina_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The settings are read only at runtime, never in the designer.
        If IsDesignMode Then Return
        InicializaciaDesign()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) _
        Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
