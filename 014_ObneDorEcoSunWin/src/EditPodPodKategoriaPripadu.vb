' Edit form for a sub-sub-category record that binds a case type, a category lookup, a subcategory
' lookup, a number and a name to the edited object. Choosing a type narrows the category list, and
' choosing a category narrows the subcategory list. A selection that no longer fits its new filter
' is cleared. Option Compare Text makes the "-" text checks case-insensitive.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Public Class EditPodPodKategoriaPripadu

    Public ReadOnly Property EditObjectPodPodKategoria() As tPodPodKategoriaPripadu
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)

        MyBase.New(EDP)
        InitializeComponent()

        ' Bindings are set up only at run time, after InitializeComponent has created the controls
        ' they attach to.
        If Not IsDesignMode Then
            InitProperties()
        End If

    End Sub

    Private Sub InitProperties()

        BindImageComboBoxEditEnum(BLookUpEditTyp, GetType(eTypPripadu), "PodKategoria.Kategoria.Typ", False)

        ' The category and subcategory lookups list every record of their class in the form's edit
        ' unit of work until a filter narrows them.
        BindXpoLookup(BLookUpEditXnoKategoria, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPripadu)), "PodKategoria.Kategoria!", tKategoriaPripadu.Fields.Cislo.PropertyName, tKategoriaPripadu.Fields.Nazov.PropertyName)

        BindXpoLookup(BLookUpEditXnoPodkategoria, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tPodKategoriaPripadu)), "PodKategoria!", "Cislo", "Nazov")

        BindXpoTextEdit(BCalcEditCislo, "Cislo")

        BindXpoTextEdit(BTextEditNazov, "Nazov")

    End Sub

    ''' <summary>
    ''' With no type chosen the filter is removed, and with text "-" the current filter is left
    ''' unchanged. Otherwise the category's Typ must equal the enum's name, and a selected category
    ''' of another type is cleared.
    ''' </summary>
    Private Sub NastavFilterPodlaTypu(ByVal LookUp As bLookUpEditXno, ByVal LookUpTypPripadu As bImageComboBoxEdit)

        If IsNothing(LookUp.Properties.DataSource) Then
            Exit Sub
        End If

        If MaHodnotu(LookUpTypPripadu.EditValue) Then
            If LookUpTypPripadu.Text <> "-" Then
                Dim Typ As eTypPripadu = LookUpTypPripadu.EditValue

                CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = _
                   DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ = ?", Typ.ToString)

                If MaHodnotu(LookUp.EditValue) _
                    AndAlso LookUp.EditValue.Typ <> Typ Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    Private Sub BLookUpEditTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTyp.EditValueChanged

        NastavFilterPodlaTypu(BLookUpEditXnoKategoria, BLookUpEditTyp)

    End Sub

    ''' <summary>
    ''' Shared, with late-bound Object parameters, so it works for any lookup pair that exposes
    ''' Properties.DataSource, EditValue and Text.
    ''' </summary>
    Public Shared Sub NastavFilterPodlaKategorie(ByVal LookUp As Object, ByVal LookUpKat As Object)

        If IsNothing(LookUp.Properties.DataSource) Then
            Exit Sub
        End If

        If MaHodnotu(LookUpKat.EditValue) Then
            If LookUpKat.Text <> "-" Then

                CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = _
                   DevExpress.Data.Filtering.CriteriaOperator.Parse("Kategoria.Oid=?", LookUpKat.EditValue.Oid)

                ' A subcategory with no category, either Nothing or DBNull, keeps its selection
                ' instead of failing on Oid.
                If MaHodnotu(LookUp.EditValue) _
                    AndAlso Not IsNothing(LookUp.EditValue.Kategoria) _
                    AndAlso Not IsDBNull(LookUp.EditValue.Kategoria) _
                    AndAlso LookUp.EditValue.Kategoria.Oid <> LookUpKat.EditValue.Oid Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This completes the chain type, then category, then subcategory.
    ''' </summary>
    Private Sub BLookUpEditKat_Changed(sender As Object, e As EventArgs) Handles BLookUpEditXnoKategoria.EditValueChanged

        NastavFilterPodlaKategorie(BLookUpEditXnoPodkategoria, BLookUpEditXnoKategoria)

    End Sub
End Class
