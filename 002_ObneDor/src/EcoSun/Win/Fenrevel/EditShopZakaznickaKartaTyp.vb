' Edits a customer-card type record: it binds the record's text, numeric, enum, lookup and check
' fields to form controls and hosts a child grid for its groups. Which layout items can be used
' depends on the global shop setting for customer-card discounts, which is read once when the form
' loads. When that setting lets each card type pick its own discount type, the discount-type combo
' then switches between the percentage item and the lookup item. The price-level combo is pruned
' of levels that global settings mark as unused.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditShopZakaznickaKartaTyp
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Casts the framework's application data to the Ecosun type, which holds the global settings
    ''' read below; any other runtime type throws InvalidCastException.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Builds only the designer controls, with no bindings, because InitProperties is not called
    ''' here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base constructor takes the parameters before InitializeComponent and InitProperties run,
    ''' and binding needs the controls InitializeComponent creates.
    ''' </summary>
    Public Sub New(ByVal lEDP As Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditPopis, NameOf(tZakaznickaKartaTyp.Popis))
        BindXpoTextEdit(BSpinEditPercento, NameOf(tZakaznickaKartaTyp.Percento))
        BindXpoTextEdit(BCalcEditLimit, NameOf(tZakaznickaKartaTyp.Limit))
        BindXpoTextEdit(BCalcEditKvantum, NameOf(tZakaznickaKartaTyp.Kvantum))
        ' The enum items must be loaded before the next call, because OdstranNepouzivaneCeny
        ' removes entries from this populated list.
        BindImageComboBoxEditEnum(BImageComboBoxEditHladina, GetType(eCenoveHladiny), NameOf(tZakaznickaKartaTyp.CenovaHladina), False)
        OdstranNepouzivaneCeny(BImageComboBoxEditHladina)

        ' The lookup lists tZlavaObratova rows shown by their Nazov column and stores the choice
        ' in ObratovaZlava.
        BindXpoLookupView(BLookUpEditOZ, NameOf(tZlavaObratova.Nazov), GetView(Of tZlavaObratova)(Nothing, Nothing), $"{NameOf(tZakaznickaKartaTyp.ObratovaZlava)}!",
                          New String() {NameOf(tZlavaObratova.Nazov)}, 0)
        BindXpoCheckEdit(BCheckEditVypnutTlac, NameOf(tZakaznickaKartaTyp.VypnutTlac))

        ' Uses the shared SpolFun helper and passes EditObject explicitly, unlike the form's own
        ' enum binding above.
        Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypZlavy, GetType(tZakaznickaKartaTyp.eTypZlavy), NameOf(tZakaznickaKartaTyp.TypZlavy), EditObject, False)

        ' The child grid edits the Skupiny collection, and each row opens in the
        ' EditShopZakaznickaKartaTypSkupina form.
        UPanelGridSkupiny.InitAsChildEdit(EditObject, NameOf(tZakaznickaKartaTyp.Skupiny), GetType(EditShopZakaznickaKartaTypSkupina), AplikaciaWin, True, Nothing, True)

        EditObject.SetModified()

        InitPanels()

    End Sub

    ''' <summary>
    ''' Disables every discount item, then enables only those the global setting allows, all between
    ''' BeginUpdate and EndUpdate. For example, ObratovaZlavaQvantum enables the lookup and Kvantum,
    ''' and SkupZlavVPerc enables Limit and Skupiny. A setting not listed leaves everything
    ''' disabled.
    ''' </summary>
    Private Sub InicializaciaDesign()

        BLayoutControlMain.BeginUpdate()

        BLayoutControlItemPercento.Enabled = False
        BLayoutControlItemHladina.Enabled = False
        BLayoutControlItemOZ.Enabled = False
        BLayoutControlItemSkupiny.Enabled = False
        BLayoutControlItemLimit.Enabled = False
        BLayoutControlItemKvantum.Enabled = False
        BImageComboBoxEditTypZlavy.Enabled = False

        Select Case ADE.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.StalaZlavaVPercentach
                BLayoutControlItemPercento.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.StalaZlavaCenovaHladina
                BLayoutControlItemHladina.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ObratovaZlava
                BLayoutControlItemOZ.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.StalaZlavaObChladu
                BLayoutControlItemOZ.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.SkupinaPodnikov
                BLayoutControlItemSkupiny.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ParnyMesiac
                BLayoutControlItemOZ.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.SkupZlavVPerc
                BLayoutControlItemLimit.Enabled = True
                BLayoutControlItemSkupiny.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ObratovaZlavaQvantum
                BLayoutControlItemOZ.Enabled = True
                BLayoutControlItemKvantum.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.StalaZlavaObChladuAPercenta
                BLayoutControlItemPercento.Enabled = True
                BLayoutControlItemOZ.Enabled = True
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.SpravPrislusnZakaznickuKartu
                BImageComboBoxEditTypZlavy.Enabled = True
                ' The bound discount type decides here: 1 enables Percento and 2 enables the
                ' lookup. CInt of Nothing gives 0, so an empty value enables neither.
                If CInt(BImageComboBoxEditTypZlavy.EditValue) = 1 Then
                    BLayoutControlItemPercento.Enabled = True
                ElseIf CInt(BImageComboBoxEditTypZlavy.EditValue) = 2 Then
                    BLayoutControlItemOZ.Enabled = True
                End If
        End Select

        BLayoutControlMain.EndUpdate()

    End Sub

    ''' <summary>
    ''' Checks each of the eight price slots and removes the matching level when its character is
    ''' Nepoužívať. For example, if only slot 3 is unused, Cena_3 disappears and the other seven
    ''' stay.
    ''' </summary>
    Private Sub OdstranNepouzivaneCeny(pPrvok As Fw.Win.bImageComboBoxEdit)
        If ADE.Nastavenia.GlobalOasis.CharakterCeny1 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_1)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny2 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_2)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny3 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_3)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny4 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_4)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny5 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_5)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny6 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_6)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny7 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_7)
        End If

        If ADE.Nastavenia.GlobalOasis.CharakterCeny8 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eCenoveHladiny.Cena_8)
        End If

        ' The internal price level is removed whatever the settings say.
        pPrvok.OdstranItem(eCenoveHladiny.Interna)
    End Sub

    Private Sub EditShopZakaznickaKartaTyp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, so the global settings are never read there.
        If Fw.Base.Systemove.IsDesignMode = True Then Return

        InicializaciaDesign()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the same 1/2 rule as InicializaciaDesign, but also disables the other item, so only
    ''' one stays enabled. Any other value leaves both items as they are.
    ''' </summary>
    Private Sub BImageComboBoxEditTypZlavy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypZlavy.SelectedIndexChanged
        If CInt(BImageComboBoxEditTypZlavy.EditValue) = 1 Then
            BLayoutControlItemPercento.Enabled = True
            BLayoutControlItemOZ.Enabled = False
        ElseIf CInt(BImageComboBoxEditTypZlavy.EditValue) = 2 Then
            BLayoutControlItemOZ.Enabled = True
            BLayoutControlItemPercento.Enabled = False
        End If

    End Sub

End Class
End Namespace
