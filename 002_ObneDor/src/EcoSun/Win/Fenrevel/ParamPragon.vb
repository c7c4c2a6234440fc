' An edit-detail form for shop parameters, built on _frmEditDetail. The parameterised constructor
' hands the parameters to the base first, so EditCollection exists before its editors bind to it:
' two search-mode enum pickers, a warehouse lookup and a price-mask combo. A single global shop
' value is only displayed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Public Class ParamPragon
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Private premenne a property - NESERIALIZUJE sa do XML, nie su v App.config"
    ''' <summary>
    ''' DirectCast throws InvalidCastException if AplikaciaData is not AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ParamGlobalShop As tNastaveniaShopGlobal
        Get
            Return DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalShop
        End Get
    End Property
#End Region
#Region "Priprava len pre formular pri newEditDetailParametre"
    Public Sub New(ByVal lEDP As Fw.Win.EditDetailParametre)
        'Volanie konstruktora predka kvoli spravnemu spracovaniu Editcollection a Paameter=
        ' v predkovi musi jedit aj this.load 
        MyBase.New(lEDP)
        InitializeComponent()
        ' Loading warehouses through EditUnitOfWork keeps the lookup objects in the same session
        ' as the edited record.
        Dim xpcSklady As New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tSklad))
        Me.BindImageComboBoxEditEnum(BEnumGridLookUpEditAkoHladatEnter, GetType(tNastaveniaShopUzivatel.eAkoHladat), NameOf(tNastaveniaShopUzivatel.AkoHladat))
        Me.BindImageComboBoxEditEnum(BEnumGridLookUpEditAkoHladatCtrlEnter, GetType(tNastaveniaShopUzivatel.eAkoHladat), NameOf(tNastaveniaShopUzivatel.AkoHladatCtrl))
        SpolFun.BindXpoGridLookup(BGridLookUpEditXnoPolSklad, "Cislo", xpcSklady, "Sklad!", New String() {"Cislo", "Nazov"}, EditCollection, 0, "")
        ' Offers three numeric formats with 2 to 4 decimals, plus standard .NET currency formats.
        ComboBoxMaskaPredjCeny.Items.AddRange({ObneDor.Fw.Win.SpolFun.NastavFormatCisla(2), ObneDor.Fw.Win.SpolFun.NastavFormatCisla(3), ObneDor.Fw.Win.SpolFun.NastavFormatCisla(4), "c2", "c3", "c4", "c5", "c0"})
        ComboBoxMaskaPredjCeny.DataBindings.Add("Text", EditCollection, "MaskaPredajCeny", True, DataSourceUpdateMode.OnPropertyChanged)
        ' Not data-bound, so a value typed here is not written back by this line.
        BTextEditVydavatZaCenu.EditValue = ParamGlobalShop.VydavatZaCenu.ToString
    End Sub
#End Region

    ''' <summary>
    ''' Enables the first two of the four edit buttons and disables the other two.
    ''' </summary>
    Private Sub ParamPragon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            'Nespusta sa pri Database.CheckExists v Me.designmode, vtedy sa pri zlom spojeni nevypise chybova hlaska, ktora nas dostane v program.vb  modulpodpory.ZapisChybuVData do vynimkovej obsluhy
            Me.UcStyriEditTlacitka1.PrepniTlacitka(OnOffTlac.Zapnute, OnOffTlac.Zapnute, OnOffTlac.Vypnute, OnOffTlac.Vypnute)
        End If
    End Sub

End Class
End Namespace
