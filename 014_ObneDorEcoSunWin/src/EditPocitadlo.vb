' Edit form for a tZariadeniePocitadlo record that binds the record's fields to editor controls
' and puts the owning device's serial number and name in the window title. Both constructors run
' InitProperties after InitializeComponent, so the controls exist before anything is bound to
' them.
Imports DevExpress.XtraEditors

Public Class EditPocitadlo
    Inherits Fw.Win._frmEditDetail

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Returns the base form's EditObject converted to tZariadeniePocitadlo, so the base must hold
    ''' an object of that type.
    ''' </summary>
    Public ReadOnly Property EditObjectPocitadlo As Data.tZariadeniePocitadlo
        Get
            Return Me.EditObject
        End Get
    End Property

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.EditObjectPocitadlo.MenitDatumStav = True

        ' Set through the type name, so the setting is shared by every use of
        ' tZariadeniePocitadloTyp, not just this form.
        Data.tZariadeniePocitadloTyp.EditForm = GetType(EditPocitadloTyp)

        BindXpoLookupView(BLookUpEditTyp, "Nazov", Me.GetView(Of Data.tZariadeniePocitadloTyp), "Typ!", {"Nazov"})
        BindXpoTextEdit(Me.BCalcEditCena, "Cena")
        BindXpoTextEdit(Me.BCalcEditCenaNakup, "CenaNakup")
        BindXpoTextEdit(Me.BTextEditID, "Id")
        BindXpoTextEdit(Me.BCalcEditAktStav, "AktualnyStav")
        BindXpoTextEdit(Me.BCalcEditFaktStav, "FakturovanyStav")
        BindXpoTextEdit(Me.BCalcEditNefakturovat, "MnozstvoNefakturovat")
        BindXpoCheckEdit(Me.BCheckEditFakturovat, "Fakturovat")
        BindXpoCheckEdit(Me.BCheckEditZrusene, "Zrusene")
        BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqKarta, "KatalogCisloNazov", Me.GetQuery(Of Data.tKarta),
                                "KartaOid", {String.Format("{0}.{1}", "Sklad", "Cislo"), "KatalogCisloNazov"}, 750)
        ' The card lookup's value is loaded here by hand and copied back to KartaOid only when the
        ' control is validated.
        Me.BSearchLookUpEditLinqKarta.EditValue = Me.EditObjectPocitadlo.KartaOid
        Me.BSearchLookUpEditLinqKarta.VypniEditTlacitka = True
    End Sub
    Private Sub BSearchLookUpEditKartaUP_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqKarta.Validated
        Me.EditObjectPocitadlo.KartaOid = BSearchLookUpEditLinqKarta.EditValue
    End Sub

    Private Sub EditPocitadlo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim sText As String
        ' With no edit object or no device, the null-conditionals pass Nothing, and String.Format
        ' fills those placeholders with empty text.
        sText = String.Format(My.Resources.Pro_EditPocitadlo_Pocitadlo01, EditObjectPocitadlo?.Zariadenie?.SerioveCislo, EditObjectPocitadlo?.Zariadenie?.Nazov)
        Me.Text = sText
    End Sub

End Class
