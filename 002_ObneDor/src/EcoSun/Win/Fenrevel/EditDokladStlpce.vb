' Shows a dialog for editing the six category fields of a document (tDoklad). It finds the
' tParDokladStlpce record for the document's movement type (Tpoh). That record's names and on/off
' flags set the labels and visibility of the six rows, and each lookup lists only the categories
' for that type and category number. The shared OknoDokladKategorie opens the form with its own
' unit of work. The toolbar button lets the user edit the column parameters and then re-reads the
' record.
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class EditDokladStlpce


    ''' <summary>
    ''' EditObject is converted to tDoklad on every read, so the form only works when the edit
    ''' object is a document.
    ''' </summary>
    Private ReadOnly Property lDoklad As EcoSun.Data.tDoklad
        Get
            Return EditObject
        End Get

    End Property

    ''' <summary>
    ''' The column parameter record for the document's movement type, or Nothing if none exists.
    ''' When it is Nothing, no lookup is bound and NastavViditelnost leaves the rows unchanged.
    ''' </summary>
    Private ltParDokladStlpce As EcoSun.Data.tParDokladStlpce


    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' InitializeComponent must run before InitProperties, which uses the designer's lookups and
    ''' layout items. The parameterless constructor skips InitProperties, so the record stays
    ''' Nothing.
    ''' </summary>
    Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub


    ''' <summary>
    ''' Init properties
    ''' </summary>
    Private Sub InitProperties()
        ' Searches this form's unit of work for the parameter record whose TypPohybu equals the
        ' document's Tpoh, passed as a query parameter.
        ltParDokladStlpce = EditUnitOfWork.FindObject(Of EcoSun.Data.tParDokladStlpce)(CriteriaOperator.Parse(NameOf(EcoSun.Data.tParDokladStlpce.TypPohybu) & " = ?", lDoklad.Tpoh))

        If Not ltParDokladStlpce Is Nothing Then

            ' Each of the six blocks follows the same pattern. It gives the lookup a helper object
            ' holding category number i and the movement type, and binds it to a view of
            ' tKategoriaDokladu filtered by that type and number. The view displays Nazov, and the
            ' value member is built from the Kategoria field i.
            BLookUpEditXpc1.PomocnyObjekt = New EcoSun.Data.PomKateDokl(EcoSun.Data.eKategoriaDokladu.Kat1, lDoklad.Tpoh)
            BindXpoLookupView(BLookUpEditXpc1, String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName), GetView(Of EcoSun.Data.tKategoriaDokladu)(EcoSun.Data.tKategoriaDokladu.GetCriteriaKategorieDokladu(lDoklad.Tpoh, EcoSun.Data.eKategoriaDokladu.Kat1)), String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Kategoria1.PropertyName) & "!", New String() {EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName}, 0)

            BLookUpEditXpc2.PomocnyObjekt = New EcoSun.Data.PomKateDokl(EcoSun.Data.eKategoriaDokladu.Kat2, lDoklad.Tpoh)
            BindXpoLookupView(BLookUpEditXpc2, String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName), GetView(Of EcoSun.Data.tKategoriaDokladu)(EcoSun.Data.tKategoriaDokladu.GetCriteriaKategorieDokladu(lDoklad.Tpoh, EcoSun.Data.eKategoriaDokladu.Kat2)), String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Kategoria2.PropertyName) & "!", New String() {EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName}, 0)

            BLookUpEditXpc3.PomocnyObjekt = New EcoSun.Data.PomKateDokl(EcoSun.Data.eKategoriaDokladu.Kat3, lDoklad.Tpoh)
            BindXpoLookupView(BLookUpEditXpc3, String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName), GetView(Of EcoSun.Data.tKategoriaDokladu)(EcoSun.Data.tKategoriaDokladu.GetCriteriaKategorieDokladu(lDoklad.Tpoh, EcoSun.Data.eKategoriaDokladu.Kat3)), String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Kategoria3.PropertyName) & "!", New String() {EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName}, 0)

            BLookUpEditXpc4.PomocnyObjekt = New EcoSun.Data.PomKateDokl(EcoSun.Data.eKategoriaDokladu.Kat4, lDoklad.Tpoh)
            BindXpoLookupView(BLookUpEditXpc4, String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName), GetView(Of EcoSun.Data.tKategoriaDokladu)(EcoSun.Data.tKategoriaDokladu.GetCriteriaKategorieDokladu(lDoklad.Tpoh, EcoSun.Data.eKategoriaDokladu.Kat4)), String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Kategoria4.PropertyName) & "!", New String() {EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName}, 0)

            BLookUpEditXpc5.PomocnyObjekt = New EcoSun.Data.PomKateDokl(EcoSun.Data.eKategoriaDokladu.Kat5, lDoklad.Tpoh)
            BindXpoLookupView(BLookUpEditXpc5, String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName), GetView(Of EcoSun.Data.tKategoriaDokladu)(EcoSun.Data.tKategoriaDokladu.GetCriteriaKategorieDokladu(lDoklad.Tpoh, EcoSun.Data.eKategoriaDokladu.Kat5)), String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Kategoria5.PropertyName) & "!", New String() {EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName}, 0)

            ' Only the sixth field may use a different movement type. Under Obvofen, production
            ' without packaging material uses the categories of production with packaging
            ' material.
            Dim ltpohPreKategoriu As EcoSun.Data.eTpoh = lDoklad.Tpoh
            ' Example: with Obvofen on, a document of type eVyrobaBezBaliciehoMat gets a sixth
            ' lookup filtered and helped by eVyrobaSBalicimMaterialom. Fields 1 to 5 still use the
            ' document's own type.
            If AplikaciaData.SpolocneAppData.Obvofen And ltpohPreKategoriu = EcoSun.Data.eTpoh.eVyrobaBezBaliciehoMat Then
                ltpohPreKategoriu = EcoSun.Data.eTpoh.eVyrobaSBalicimMaterialom
            End If
            ' The check uses the type after remapping. With Dates on and type eVyroba, validation
            ' is skipped and the edit object's application logic is turned off. This happens only
            ' when a parameter record exists.
            If AplikaciaData.SpolocneAppData.Dates And ltpohPreKategoriu = EcoSun.Data.eTpoh.eVyroba Then
                NerobValidaciu = True
                EditObject.AplikacnaLogikaVypnuta = True
            End If
            BLookUpEditXpc6.PomocnyObjekt = New EcoSun.Data.PomKateDokl(EcoSun.Data.eKategoriaDokladu.Kat6, ltpohPreKategoriu)
            BindXpoLookupView(BLookUpEditXpc6, String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName), GetView(Of EcoSun.Data.tKategoriaDokladu)(EcoSun.Data.tKategoriaDokladu.GetCriteriaKategorieDokladu(ltpohPreKategoriu, EcoSun.Data.eKategoriaDokladu.Kat6)), String.Format(EcoSun.Data.tKategoriaDokladu.Fields.Kategoria6.PropertyName) & "!", New String() {EcoSun.Data.tKategoriaDokladu.Fields.Nazov.PropertyName}, 0)

            ' Appends the record's movement type name to the window title, for example "Title -
            ' eVyroba". It runs once per construction.
            Text &= " - " & ltParDokladStlpce.TypPohybu.ToString

        End If

        ' Runs whether or not a parameter record was found.
        InitPanels()

    End Sub


    ''' <summary>
    ''' Keeps a row's label and lookup enabled or disabled together.
    ''' </summary>
    Private Sub nastavPovoleniaPolia(ByVal bTextEditNaz11 As Fw.Win.bLabelControl, ByVal bLookUpEditXpc11 As Fw.Win.bLookUpEditXpc, stlpec1Zapnuty As Boolean)

        bTextEditNaz11.Enabled = stlpec1Zapnuty
        bLookUpEditXpc11.Enabled = stlpec1Zapnuty

    End Sub


    ''' <summary>
    ''' Hides or shows the content of a row's name item and category item together, so a
    ''' switched-off column shows neither.
    ''' </summary>
    Private Sub nastavPovoleniaPolia1(ByVal LayoutControlItemN1 As DevExpress.XtraLayout.LayoutControlItem, ByVal LayoutControlItemK1 As DevExpress.XtraLayout.LayoutControlItem, stlpec1Zapnuty As Boolean)

        LayoutControlItemN1.ContentVisible = stlpec1Zapnuty
        LayoutControlItemK1.ContentVisible = stlpec1Zapnuty

    End Sub

    ''' <summary>
    ''' Of the four edit buttons, the first two are hidden and the last two are shown.
    ''' </summary>
    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UcStyriEditTlacitka1.PrepniTlacitka(Fw.Win.OnOffTlac.VisibleFalse, Fw.Win.OnOffTlac.VisibleFalse, Fw.Win.OnOffTlac.VisibleTrue, Fw.Win.OnOffTlac.VisibleTrue)

    End Sub

    ''' <summary>
    ''' Each call gets a fresh UnitOfWorkEcoSun, in Edit mode with commit requested. The form is
    ''' disposed after the dialog closes, whatever the result.
    ''' </summary>
    Public Shared Sub OknoDokladKategorie(ByVal dokladek As EcoSun.Data.tDoklad, ByVal oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        Dim EDP As New Fw.Win.EditDetailParametre

        EDP.EditMod = Fw.Win.EditMod.Edit
        EDP.EditObjectType = GetType(EcoSun.Data.tParDokladStlpce)
        EDP.Commit = True
        EDP.AplikaciaWin = oAplikaciaWin

        Dim Uow As New EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        EDP.Uow = Uow
        EDP.EditObject = dokladek

        Dim oEdit As New EditDokladStlpce(EDP)
        Dim diagvysledok As DialogResult = oEdit.ShowDialog()
        If diagvysledok = DialogResult.OK Then
        End If
        oEdit.Dispose()

    End Sub


    ''' <summary>
    ''' Labels and visibility are applied once the form is shown. The categories button is inserted
    ''' at index 0, so it appears first on the main bar.
    ''' </summary>
    Private Sub EditDokladStlpce_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NastavViditelnost()
        BarHlavny.ItemLinks.Insert(0, BarButtonItemKategorie)

    End Sub


    ''' <summary>
    ''' Copies the six column names into the labels and sets each row's visibility from its flag.
    ''' With no record, nothing changes.
    ''' </summary>
    Private Sub NastavViditelnost()


        If Not ltParDokladStlpce Is Nothing Then


            BTextEditNaz1.Text = ltParDokladStlpce.Stlpec1Nazov
            BTextEditNaz2.Text = ltParDokladStlpce.stlpec2Nazov
            BTextEditNaz3.Text = ltParDokladStlpce.stlpec3Nazov
            BTextEditNaz4.Text = ltParDokladStlpce.stlpec4Nazov
            BTextEditNaz5.Text = ltParDokladStlpce.stlpec5Nazov
            BTextEditNaz6.Text = ltParDokladStlpce.stlpec6Nazov

            nastavPovoleniaPolia1(LayoutControlItemN1, LayoutControlItemK1, ltParDokladStlpce.Stlpec1Zapnuty)
            nastavPovoleniaPolia1(LayoutControlItemN2, LayoutControlItemK2, ltParDokladStlpce.stlpec2Zapnuty)
            nastavPovoleniaPolia1(LayoutControlItemN3, LayoutControlItemK3, ltParDokladStlpce.stlpec3Zapnuty)
            nastavPovoleniaPolia1(LayoutControlItemN4, LayoutControlItemK4, ltParDokladStlpce.stlpec4Zapnuty)
            nastavPovoleniaPolia1(LayoutControlItemN5, LayoutControlItemK5, ltParDokladStlpce.stlpec5Zapnuty)
            nastavPovoleniaPolia1(LayoutControlItemN6, LayoutControlItemK6, ltParDokladStlpce.stlpec6Zapnuty)

        End If

    End Sub


    ''' <summary>
    ''' Opens the parameter editor for this movement type, then re-reads the record through this
    ''' form's unit of work so new names and flags show. The lookups are bound only in
    ''' InitProperties. So if no record existed at construction, this refreshes labels and
    ''' visibility but leaves the lookups unbound.
    ''' </summary>
    Private Sub BarButtonItemKategorie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKategorie.ItemClick

        EditParametreDokladStlpce.OknoDokladStlpce(lDoklad.Tpoh, AplikaciaWin)
        ltParDokladStlpce = CType(EditUnitOfWork.FindObject(GetType(EcoSun.Data.tParDokladStlpce), CriteriaOperator.Parse(String.Format("{0} = ?", "TypPohybu"), lDoklad.Tpoh)), EcoSun.Data.tParDokladStlpce)
        NastavViditelnost()

    End Sub


    ''' <summary>
    ''' Hands layout upgrades to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
