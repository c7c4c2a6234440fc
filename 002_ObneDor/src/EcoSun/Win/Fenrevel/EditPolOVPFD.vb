' Edits one item of a tDokladOVPFD document, building on EditPol and fitting this form's controls
' to the base class's shared logic. The parameterized constructor hands the designer controls to
' base-class references and sets the bar color. The overridden hooks do two things: InitHladanie
' loads the user's purchase search settings, and InitCriteriaPreDoklad limits selectable cards to
' the supplier's catalogs. When the form is shown it copies the dispatch date from the last
' existing item and, under Jaldebex, picks and locks a warehouse based on the document type code.
' Choosing a card fills in the supplier's catalog number under Pelmevex.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolOVPFD
    Inherits EditPol

#Region "Constructors"

    ''' <summary>
    ''' Only runs InitializeComponent, so none of the base-class control references or bindings set
    ''' up by the other constructor are made here.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je pre Windows prednáhľad návrhu.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní metódy InitializeComponent().

    End Sub

    ''' <summary>
    ''' InitializeComponent must run before InitProperties and InitPolControls, because both read
    ''' the controls it creates.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        ' Toto volanie je potrebné pre dizajnér..
        MyBase.New(EDP)

        ' Toto volanie je pre Windows prednáhľad návrhu.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        InitProperties()
        InitPolControls()
        BarBackgroundColor = Konstanty.BackColorOVPFD
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' DirectCast throws InvalidCastException if ParentDoklad holds another document type.
    ''' </summary>
    Public ReadOnly Property EditDokladOVPFD As Data.tDokladOVPFD
        Get
            Return DirectCast(MyBase.ParentDoklad, Data.tDokladOVPFD)
        End Get

    End Property

#End Region


    ''' <summary>
    ''' The base runs first, so the four search fields, the layout and the agenda set below replace
    ''' whatever it assigned.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Hladanie1 = CType(AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup1, System.Enum)
        Hladanie2 = CType(AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup2, System.Enum)
        Hladanie3 = CType(AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup3, System.Enum)
        Hladanie4 = CType(AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup4, System.Enum)
        HladanieNastavenieOdkaz = 132
        HladanieLayout = "Nakup"
        Agenda = "OV"
    End Sub

    Private Sub InitProperties()
        ' Casting throws if EditObject is not a tPol; the delegate lets the item call back into
        ' this form.
        CType(EditObject, tPol).ZobrazSamozdanenie = AddressOf ZobrazSamozdannenie

        ' These assignments point the base class's fields at this form's designer controls, so
        ' shared base logic reads and writes these editors.
        pLayEditKusyMJ = layEditKusyMJ
        pbSearchLookUpEditKarta = Me.BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = Me.BLookUpEditXpcSklad
        pbCalcEditKusy = Me.BCalcEditKusy
        pbCalcEditKusyMJ = Me.BCalcEditKusyMJ
        pbCalcEditCena = Me.BCalcEditCena
        pbCalcEditCenaZah = Me.BCalcEditCenaZah
        pbCalcEditCenaDPH = Me.BCalcEditCenaDPH
        pbCalcEditCenaDPHZah = Me.BCalcEditCenaDPHZah
        pbTextEditNazov = Me.BTextEditNazov
        pbRTFpanel = Me.RTFpanelPol
        pbLookUpEditMJ = Me.BLookUpEditMJ
        pbCalcEditSumaBez = Me.BCalcEditSumaBez
        pbCalcEditSumaDPH = Me.BCalcEditSumaDPH
        pbCalcEditSumaBezZah = Me.BCalcEditSumaBezZah
        pbCalcEditSumaDPHZah = Me.BCalcEditSumaDPHZah
        pbLookUpEditDph = Me.BLookUpEditDph
        pLayCenaZahDph = Me.layCenaZahDph
        pLayCenaZah = Me.layCenaZah
        pLaySumaBezZah = Me.LaySumaBezZah
        pLaySumaDPHZah = Me.LaySumaDPHZah
        pbCalcEditSumaDoklBez = Me.BCalcEditSumaDoklBez
        pbCalcEditSumaDoklDPH = Me.BCalcEditSumaDoklDPH
        pbCalcEditSumaDoklBezZah = Me.BCalcEditSumaDoklBezZah
        pbCalcEditSumaDoklDPHZah = Me.BCalcEditSumaDoklDPHZah
        pLaySumaDoklBezZah = Me.LaySumaDoklBezZah
        pLaySumaDoklDPHZah = Me.LaySumaDoklDPHZah
        pLayDph = Me.LayoutControlItem11
        pLayCenaDph = Me.LayoutControlItem10
        pLaySumaDPH = Me.LayoutControlItem13
        pLaySumaDoklDPH = Me.LayoutControlItem8
        plblMJ = Me.lblMJ
        plblZaMj = Me.lblZaMj
        plblZaMjZah = Me.lblZaMjZah
        pbButtonEditVyhladat = Me.BButtonEditVyhladat
        pbSearchLookUpEditZakazka = Me.bSearchLookUpEditZakazka
        pbLayZakazka = Me.bLayZakazka
        pBLabelControlStav = Me.BLabelControlStavD
        plblMnozstvoDalsieMJ = Me.lblMnozstvoDalsieMJ
        pbLabelInfo = Me.BLabelInfo
        TabbedControlGroupPol = Me.TabbedControlGroup1
        GroupTextPol = Me.GroupText
        GroupPolozkaPol = Me.GroupPolozka
        pBCheckEditTuzemskeSamo = Me.BCheckEditTuzemskeSamo1
        pBLayoutTuezemskeSamo = Me.BLayoutTuezemskeSamo
        pbLookUpEditPohybClenenie = Me.BLookUpEditPohybClenenie
        pbLayClenenie = Me.layClenenie
        pTextEditPoslCena = Me.BTextEditPoslPredCena

        ' With dispatch on items enabled, the date field is shown and bound to DatumExpedicie;
        ' otherwise it stays hidden and unbound.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJV Then
            BLayoutControlItemDodanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(BDateEditDodanie, "DatumExpedicie")
        Else
            BLayoutControlItemDodanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Average price is never editable, and it is only shown and bound when the user's
        ' VidietMarzu access equals Cistat.
        BCalcEditPriemCena.ReadOnly = True
        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Cistat Then
            layPriemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(BCalcEditPriemCena, "PriemernaCena")
        Else
            layPriemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs on Load so Enter-key navigation is registered over the controls in BLayoutControl1.
    ''' </summary>
    Private Sub EditPolVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EnterKlavesControlsInicializacia(Me.BLayoutControl1)
    End Sub



#Region "Interface methods and properties"
    Protected Overrides Sub InitCriteriaPreDoklad()
        MyBase.InitCriteriaPreDoklad()
        ' If EditDokladOVPFD is Nothing, the null-conditional yields Nothing, which the If treats
        ' as false, so no criterion is added.
        If EditDokladOVPFD?.KartyZaDodavatela AndAlso EditDokladOVPFD?.Organizacia IsNot Nothing Then
            Dim kartyZaDodavatela = (From o In New XPQuery(Of tOrganizaciaRelacia)(EditUnitOfWork) Where o.Organizacia.Oid = EditDokladOVPFD.Organizacia.Oid Select o.Katalog.Oid)
            ' The criterion is combined with the base criterion by And, so it only narrows the
            ' result: cards whose catalog Oid is not among the organization's relations are
            ' excluded.
            Me.CriteriaPreDoklad = CriteriaOperator.And(CriteriaPreDoklad, CriteriaOperator.FromLambda(Of tKarta)(Function(x) kartyZaDodavatela.Contains(x.Katalog.Oid)))
        End If
    End Sub
#End Region

#Region "Metody obsluhy zobrazenia"
    Private Sub EditPolOVPFD_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The dispatch date is prefilled before the warehouse defaulting.
        PrednastavDatumExpedicie()
        If AplikaciaDataEcoSun.SpolocneAppData.Jaldebex Then
            Dim defaultSklad As Data.tSklad = Nothing
            ' Codes are tested in order -10, -20, -30, -40 and the first match wins; for example,
            ' a code containing "-20" takes the first returned warehouse whose number contains
            ' "02". A code with none of these leaves the warehouse untouched.
            If Me.EditDokladOVPFD.Typ.Kod.Contains("-10") Then
                defaultSklad = (From skl In New XPQuery(Of Data.tSklad)(Me.EditDokladOVPFD.Uow) Where skl.Cislo.Contains("01")).FirstOrDefault
            ElseIf Me.EditDokladOVPFD.Typ.Kod.Contains("-20") Then
                defaultSklad = (From skl In New XPQuery(Of Data.tSklad)(Me.EditDokladOVPFD.Uow) Where skl.Cislo.Contains("02")).FirstOrDefault
            ElseIf Me.EditDokladOVPFD.Typ.Kod.Contains("-30") Then
                defaultSklad = (From skl In New XPQuery(Of Data.tSklad)(Me.EditDokladOVPFD.Uow) Where skl.Cislo.Contains("03")).FirstOrDefault
            ElseIf Me.EditDokladOVPFD.Typ.Kod.Contains("-40") Then
                defaultSklad = (From skl In New XPQuery(Of Data.tSklad)(Me.EditDokladOVPFD.Uow) Where skl.Cislo.Contains("04")).FirstOrDefault
            End If
            ' The lookup is locked only when a warehouse was found, so the user can still choose
            ' one otherwise.
            If defaultSklad IsNot Nothing Then
                Me.BLookUpEditXpcSklad.EditValue = defaultSklad
                Me.BLookUpEditXpcSklad.ReadOnly = True
            End If
        End If
    End Sub


    Private Sub PrednastavDatumExpedicie()
        ' Applies only to new items.
        If Me.EditMod = Fw.Win.EditMod.New Then
            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJV Then
                ' Last throws on an empty sequence, so the first item of a document gets no
                ' prefilled date.
                If ParentDoklad.PolozkyBase.Count = 0 Then
                    Exit Sub
                End If
                ' Sorting by PoradieRiadku and taking Last picks the highest row: with rows 1 and
                ' 3, the date comes from row 3. Every existing item must be a tPolOPF or the cast
                ' throws.
                Dim datum = (From pol In ParentDoklad.PolozkyBase.Cast(Of Object) Order By CType(pol, Data.tPolOPF).PoradieRiadku Select CType(pol, Data.tPolOPF).DatumExpedicie).Last
                If datum <> Nothing Then
                    ' Both the editor and the item property are set, so the screen and the object
                    ' show the same date.
                    Me.BDateEditDodanie.EditValue = datum
                    CType(Me.EditPolozka, Data.tPolOPF).DatumExpedicie = datum
                End If
            End If
        End If
    End Sub

#End Region

#Region "Metody obsluhy vykonania príkazov"
    Private Sub BarButtonItemZadatCelkovuSumu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZadatCelkovuSumu.ItemClick
        Me.EditPolozka.ZadatCelkovuSumu()
    End Sub
#End Region

    Private Sub BSearchLookUpEditKarta_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditKarta.EditValueChanged
        ' When no relation exists for the document's organization and the chosen catalog, the text
        ' box keeps its previous value.
        If AplikaciaData.SpolocneAppData.Pelmevex Then
            ' V prípade nakupu zistíme kód položky od dodávateľa
            Dim KatRelacia = (From rel In New XPQuery(Of tOrganizaciaRelacia)(Me.EditUnitOfWork)
                                 Where rel.Organizacia Is Me.EditPolozka.DokladFenrevel.Organizacia AndAlso rel.Katalog Is Me.EditPolozka.Katalog).FirstOrDefault
            If KatRelacia IsNot Nothing Then
                Me.BTextEditDodKatCislo.Text = KatRelacia.KatalogoveCislo
            End If
        End If
    End Sub

End Class
End Namespace
