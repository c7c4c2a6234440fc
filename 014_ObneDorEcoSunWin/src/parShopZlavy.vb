' A settings page that ties the shop's discount and deposit options to two settings objects
' through Windows Forms bindings, all created in the Load handler. Most controls bind to
' NastaveniaShopGlobal; the deposit controls and one discount checkbox bind to
' NastaveniaShopPocitac. Load also builds a single sorted query of non-stock cards and uses it as
' the data source of three lookup editors, each storing a card Oid. It then calls the checkbox
' handlers directly so that each lookup row's visibility matches the loaded values. The card-type
' combo's handler shows or hides the credit-related rows.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parShopZlavy
    ''' <summary>
    ''' Assigned once in Load and then shared as the DataSource of all three non-stock card lookups.
    ''' </summary>
    Private NeskladoveKarty As IQueryable(Of clsNeskladovaKarta)
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Accepts every state of the page; nothing here checks the spin editor values against one
    ''' another, for example that a default is not above its maximum.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub parShopZlavy_Load(sender As Object, e As EventArgs) Handles Me.Load
        bCheckEditZlavaIndividualna.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaZapnuta", True))
        bCheckEditZlavaIndividualnaPolozkou.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaPolozkou", True))
        bCheckEditZlavaIndividualnaPolozkouN.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaPolozkouN", True))
        bSpinEditIndividualnaZlavaDefault.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaDefault", True))
        bSpinEditIndividualnaZlavaMaximum.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaMaximum", True))
        bCheckEditZlavaPolozkova.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaPolozkovaZapnuta", True))
        BCheckEditZlavaMnozstevna.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaMnozstevnaZapnuta", True))
        ' Bound to NastaveniaShopPocitac rather than NastaveniaShopGlobal, like the deposit
        ' checkbox and the deposit lookup.
        BCheckEditUplatnitAjNaKartyKdeNeuplatnovatZlavy.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy", True))
        bSpinEditPolozkovaZlavaDefault.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaPolozkovaDefault", True))
        bSpinEditPolozkovaZlavaMaximum.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaPolozkovaMaximum", True))
        ' The card-type combo is filled from the eZakaznickeKartyTyp enum through a shared helper
        ' rather than a plain Binding; its EditValueChanged handler decides which credit rows are
        ' shown.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditZakaznickeKartyTyp, GetType(tNastaveniaShopGlobal.eZakaznickeKartyTyp), "ZlavaZakaznickeKartyTyp", NastaveniaShopGlobal, False)
        BSpinEditZakaznickeKartyMaxPercUhrady.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaZakaznickeKartyMaxPercUhrady", True))
        BSpinEditZakaznickeKartyMinimalnyKredit.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaZakaznickeKartyMinimalnyKredit", True))
        BCheckEditMeninyNarodeniny.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZlavaZakaznickeKartySviatokOsoby", True))
        BCheckEditZalohyZapnute.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "ZalohyZapnute", True))
        ' The Pelmevex card type can be picked only when that application flag is on.
        If ADE.SpolocneAppDataEcoSun.Pelmevex = False Then
            BImageComboBoxEditZakaznickeKartyTyp.OdstranItem(tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex)
        End If
        ' Projects each tKartaNeskladova from the global settings' unit of work into a
        ' clsNeskladovaKarta, then sorts by warehouse number and then by catalogue text. Both keys
        ' are strings, so they sort as text: warehouse "10" comes before "2".
        NeskladoveKarty = From karta As tKartaNeskladova In New XPQuery(Of tKartaNeskladova)(NastaveniaShopGlobal.Uow)
                          Select neskladovaKarta = New clsNeskladovaKarta With {.Oid = karta.Oid, .SkladCislo = karta.Sklad.Cislo, .KatalogCisloNazov = karta.Katalog.CisloNazov}
                          Order By neskladovaKarta.SkladCislo, neskladovaKarta.KatalogCisloNazov

        ' Shows the catalogue text while storing the Oid, so the bound settings property receives
        ' a Guid. The two columns show the warehouse and the card in the dropdown.
        BLookUpEditNeskladovaKartaZlava.Properties.DisplayMember = "KatalogCisloNazov"
        BLookUpEditNeskladovaKartaZlava.Properties.ValueMember = "Oid"
        BLookUpEditNeskladovaKartaZlava.Properties.Columns.Add(New LookUpColumnInfo With {.FieldName = "SkladCislo", .Caption = My.Resources.NastaveniaparShopZlavySklad})
        BLookUpEditNeskladovaKartaZlava.Properties.Columns.Add(New LookUpColumnInfo With {.FieldName = "KatalogCisloNazov", .Caption = My.Resources.NastaveniaparShopZlavyNeskladovaKarta})
        BLookUpEditNeskladovaKartaZlava.Properties.DataSource = NeskladoveKarty
        ' OnPropertyChanged writes the chosen Oid to the settings as soon as it is picked. The
        ' checkbox and spin bindings above use the default update mode instead.
        BLookUpEditNeskladovaKartaZlava.DataBindings.Add("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaNeskladovaOid", True, DataSourceUpdateMode.OnPropertyChanged)

        BLookUpEditNeskladovaKartaZlavaN.Properties.DisplayMember = "KatalogCisloNazov"
        BLookUpEditNeskladovaKartaZlavaN.Properties.ValueMember = "Oid"
        BLookUpEditNeskladovaKartaZlavaN.Properties.Columns.Add(New LookUpColumnInfo With {.FieldName = "SkladCislo", .Caption = My.Resources.NastaveniaparShopZlavySklad})
        BLookUpEditNeskladovaKartaZlavaN.Properties.Columns.Add(New LookUpColumnInfo With {.FieldName = "KatalogCisloNazov", .Caption = My.Resources.NastaveniaparShopZlavyNeskladovaKarta})
        BLookUpEditNeskladovaKartaZlavaN.Properties.DataSource = NeskladoveKarty
        ' Same setup as the first lookup, but it stores ZlavaIndividualnaNeskladovaOidN.
        BLookUpEditNeskladovaKartaZlavaN.DataBindings.Add("EditValue", NastaveniaShopGlobal, "ZlavaIndividualnaNeskladovaOidN", True, DataSourceUpdateMode.OnPropertyChanged)

        BLookUpEditNeskladovaKartaZalohy.Properties.DisplayMember = "KatalogCisloNazov"
        BLookUpEditNeskladovaKartaZalohy.Properties.ValueMember = "Oid"
        BLookUpEditNeskladovaKartaZalohy.Properties.Columns.Add(New LookUpColumnInfo With {.FieldName = "SkladCislo", .Caption = My.Resources.NastaveniaparShopZlavySklad})
        BLookUpEditNeskladovaKartaZalohy.Properties.Columns.Add(New LookUpColumnInfo With {.FieldName = "KatalogCisloNazov", .Caption = My.Resources.NastaveniaparShopZlavyNeskladovaKarta})
        BLookUpEditNeskladovaKartaZalohy.Properties.DataSource = NeskladoveKarty
        ' The deposit card lookup writes to the per-computer settings, not the global ones.
        BLookUpEditNeskladovaKartaZalohy.DataBindings.Add("EditValue", NastaveniaShopPocitac, "ZalohyNeskladovaOid", True, DataSourceUpdateMode.OnPropertyChanged)

        ' Called by hand so that each lookup row reflects the bound checkbox value at load.
        ' Without these calls a row keeps its designer visibility until the user toggles the
        ' checkbox.
        bCheckEditZlavaIndividualnaPolozkou_EditValueChanged(bCheckEditZlavaIndividualnaPolozkou, New EventArgs)
        bCheckEditZlavaIndividualnaPolozkouN_EditValueChanged(bCheckEditZlavaIndividualnaPolozkouN, New EventArgs)
        BCheckEditZalohyZapnute_EditValueChanged(BCheckEditZalohyZapnute, New EventArgs)

        OznacGlobalnePrvky(BLayoutControl1)
    End Sub
    Private Sub bCheckEditZlavaIndividualnaPolozkou_EditValueChanged(sender As Object, e As EventArgs) Handles bCheckEditZlavaIndividualnaPolozkou.EditValueChanged
        ' Only the row's content is hidden. Unchecking does not clear the Oid already stored in
        ' the settings.
        BLayoutControlItemNeskladovaKartaZlava.ContentVisible = bCheckEditZlavaIndividualnaPolozkou.Checked
    End Sub
    Private Sub bCheckEditZlavaIndividualnaPolozkouN_EditValueChanged(sender As Object, e As EventArgs) Handles bCheckEditZlavaIndividualnaPolozkouN.EditValueChanged
        BLayoutControlItemNeskladovaKartaZlavaN.ContentVisible = bCheckEditZlavaIndividualnaPolozkouN.Checked
    End Sub
    Private Sub BCheckEditZalohyZapnute_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZalohyZapnute.EditValueChanged
        BLayoutControlItemNeskladovaKartaZalohy.ContentVisible = BCheckEditZalohyZapnute.Checked
    End Sub

    Private Sub BImageComboBoxEditZakaznickeKartyTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditZakaznickeKartyTyp.EditValueChanged
        ' If EditValue is Nothing, the conversion to the enum gives 0, and that takes the Else
        ' branch below.
        Dim vybranyTyp = CType(BImageComboBoxEditZakaznickeKartyTyp.EditValue, tNastaveniaShopGlobal.eZakaznickeKartyTyp)
        Dim SimpleLabelItemZakaznickeKartyMaxPercUhradyVisibility As LayoutVisibility
        Dim BLayoutControlItemZakaznickeKartyMaxPercUhradyContentVisible As Boolean
        ' Only these two card types use a maximum payment percentage and a minimum credit. Every
        ' other type hides both the labels (Never) and the editor content.
        If vybranyTyp = tNastaveniaShopGlobal.eZakaznickeKartyTyp.BuducaSpotreba OrElse vybranyTyp = tNastaveniaShopGlobal.eZakaznickeKartyTyp.KreditPolicaj Then
            SimpleLabelItemZakaznickeKartyMaxPercUhradyVisibility = LayoutVisibility.Always
            BLayoutControlItemZakaznickeKartyMaxPercUhradyContentVisible = True
        Else
            SimpleLabelItemZakaznickeKartyMaxPercUhradyVisibility = LayoutVisibility.Never
            BLayoutControlItemZakaznickeKartyMaxPercUhradyContentVisible = False
        End If
        Me.SimpleLabelItemZakaznickeKartyMaxPercUhrady.Visibility = SimpleLabelItemZakaznickeKartyMaxPercUhradyVisibility
        Me.BLayoutControlItemZakaznickeKartyMaxPercUhrady.ContentVisible = BLayoutControlItemZakaznickeKartyMaxPercUhradyContentVisible

        ' The minimum-credit row reuses the same two values, so it is always shown or hidden
        ' together with the max-percentage row.
        Me.SimpleLabelItemZakaznickeKartyMinimalnyKredit.Visibility = SimpleLabelItemZakaznickeKartyMaxPercUhradyVisibility
        Me.BLayoutControlItemZakaznickeKartyMinimalnyKredit.ContentVisible = BLayoutControlItemZakaznickeKartyMaxPercUhradyContentVisible
        ' The name-day/birthday row is shown for any card type whose underlying value is non-zero.
        ' Value 0, including the empty EditValue case, hides it.
        Me.BLayoutControlItemMeninyNarodeniny.ContentVisible = vybranyTyp <> 0
    End Sub
    ''' <summary>
    ''' Row type for the lookup projection. The lookups refer to its properties by name strings
    ''' (DisplayMember, ValueMember, FieldName), so renaming a property means updating those strings
    ''' too.
    ''' </summary>
    Private Class clsNeskladovaKarta
        Public Property Oid As Guid
        Public Property SkladCislo As String
        Public Property KatalogCisloNazov As String
    End Class
End Class
