Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditPocitadloTyp

    Public Sub New()
        MyBase.new()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Public ReadOnly Property EditObjectPocitadloTyp As ObneDor.EcoSun.Data.tZariadeniePocitadloTyp
        Get
            ' DirectCast throws InvalidCastException if EditObject holds another type.
            Return DirectCast(EditObject, ObneDor.EcoSun.Data.tZariadeniePocitadloTyp)
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.new(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Nastavi Databinding User Prichytky na Windows Komponenty 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitProperties()
        ' Databing oproti XPO v EditObject
        BindXpoTextEdit(BCalcEditCena, "Cena")
        BindXpoTextEdit(BCalcEditCenaNakup, "CenaNakup")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditExcel, "ExcelStlpec")
        BindXpoTextEdit(BTextEditExcelMinus, "ExcelStlpec2")
        BindXpoTextEdit(BTextEditTextNaFa, "TextNaFakture")
        BindXpoCheckEdit(BCheckEditFakturovat, "Fakturovat")

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqKarta, "KatalogCisloNazov", GetQuery(Of EcoSun.Data.tKarta), "KartaOid",
                         {String.Format("{0}.{1}", "Sklad", "Cislo"),
                          "KatalogCisloNazov"}, 750, 0)
        ' The starting value comes from the edited object; the Validated handler writes any change
        ' back.
        BSearchLookUpEditLinqKarta.EditValue = EditObjectPocitadloTyp.KartaOid
        BSearchLookUpEditLinqKarta.VypniEditTlacitka = True
        ' Both spreadsheet column fields show only when the Xerox flag is set; otherwise their
        ' layout items are hidden.
        If Not AplikaciaData.SpolocneAppData.Xerox Then
            LayExcelStlpecPlus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayExcelStlpecMinus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BSearchLookUpEditKartaUP_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqKarta.Validated
        ' Copies the chosen card back to KartaOid when the lookup validates, because
        ' InitProperties only sets its starting value.
        EditObjectPocitadloTyp.KartaOid = BSearchLookUpEditLinqKarta.EditValue
    End Sub

End Class
