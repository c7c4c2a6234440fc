' Edit form for one tZmluvaPolozka, with the contract taken from ParentObject. Both constructors
' build the controls and then call InitProperties. InitProperties ties the editors to the item's
' fields, narrows the device lookup and loads the card lookup by hand. Two event handlers keep
' things in sync: card validation writes the chosen Oid back to the item, and a device change
' copies that device's full name into the name editor's empty-field prompt.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class EditZmluvaPolozka
    Sub New()
        MyBase.new
        InitializeComponent()
        InitProperties()
    End Sub
    ''' <summary>
    ''' InitProperties reads Organizacia through this property, so a parent must already exist when
    ''' either constructor runs.
    ''' </summary>
    Public ReadOnly Property ParentZmluvaBase As tZmluvaBase
        Get
            Return ParentObject
        End Get
    End Property
    Public ReadOnly Property EditObjectPolozka As tZmluvaPolozka
        Get
            Return EditObject
        End Get
    End Property
    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.new(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEditCena, "Cena")
        BindXpoTextEdit(BCalcEditCenaNakup, "CenaNakup")
        BindXpoTextEdit(BMRUEditExNazov, "Nazov")
        BMRUEditExNazov.SetParams(GetType(tZmluvaPolozkaCiselnik), "Nazov", Nothing)
        BindXpoTextEdit(BTextEditTextNaFA, "TextNaFakture")
        BindXpoCheckEdit(BCheckEditFakturovat, "Fakturovat")
        Dim filter As CriteriaOperator = Nothing
        ' And evaluates both sides. Devices are limited to the contract's organization only when
        ' the contract has one and the Xerox flag is set; otherwise the filter stays Nothing.
        If ((Not ParentZmluvaBase.Organizacia Is Nothing) And AplikaciaData.SpolocneAppData.Xerox) Then
            filter = CriteriaOperator.Parse("Organizacia.Oid=?", ParentZmluvaBase.Organizacia.Oid)
        End If
        BindXpoGridLookup(BGridLookUpEditXnoZariadenie, "CelyNazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), filter), "Zariadenie!", {"EvidencneCislo", "Nazov", String.Format("{0}.{1}", "Organizacia", "Nazov")}, 0)
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqKarta, "KatalogCisloNazov", GetQuery(Of tKarta), "KartaOid", {String.Format("{0}.{1}", "Sklad", "Cislo"), "KatalogCisloNazov"}, 750, 0)
        BSearchLookUpEditLinqKarta.VypniEditTlacitka = True
        ' The card lookup is not tied to KartaOid, so its value is loaded here and written back in
        ' the Validated handler.
        BSearchLookUpEditLinqKarta.EditValue = EditObjectPolozka.KartaOid
        NastavNullPromptNazov(EditObjectPolozka.Zariadenie)
    End Sub

    Private Sub BSearchLookUpEditKartaUP_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqKarta.Validated
        EditObjectPolozka.KartaOid = CType(BSearchLookUpEditLinqKarta.EditValue, Guid)
    End Sub

    Private Sub NastavNullPromptNazov(ByVal zariadenie As tZariadenie)
        If Not zariadenie Is Nothing Then BMRUEditExNazov.Properties.NullValuePrompt = zariadenie.CelyNazov
    End Sub

    Private Sub BGridLookUpEditXnoZariadenie_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoZariadenie.EditValueChanged
        Dim zariadenie As tZariadenie = Nothing
        ' Clearing the device leaves the earlier name prompt in place.
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoZariadenie.EditValue) Then
            zariadenie = BGridLookUpEditXnoZariadenie.EditValue
            NastavNullPromptNazov(zariadenie)
        End If
    End Sub
End Class
