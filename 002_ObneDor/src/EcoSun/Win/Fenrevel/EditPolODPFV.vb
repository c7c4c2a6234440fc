' Edits one line item of a sales order document in a form built on the EditPol base. The
' constructor first builds the designer controls, then InitProperties hands them to the inherited
' fields and binds extra fields, and only then calls InitPolControls. Show, load and status events
' then fill defaults: a warehouse chosen by installation flags or document type code, and an
' expedition date copied from earlier rows. Option Compare Text makes the = and <> string
' comparisons in this file ignore case.
Option Compare Text

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolODPFV
    Inherits EditPol

    ''' <summary>
    ''' Parameterless constructor for the designer; it skips InitProperties and InitPolControls, so
    ''' the form is not wired to an item.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor: the base gets the edit parameters first, and InitProperties must follow
    ''' InitializeComponent because it reads the controls the designer creates.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
        Me.InitPolControls()
        BarBackgroundColor = Konstanty.BackColorODPFV

    End Sub

#Region "Public Properties"


#End Region '// Public Properties

#Region "Private Properties"

    ''' <summary>
    ''' Typed view of the base EditPolozka; DirectCast throws if the item is not a tPolOPF.
    ''' </summary>
    Private ReadOnly Property EditObjekt As tPolOPF
        Get
            If EditPolozka Is Nothing Then
                Return Nothing
            End If
            Return DirectCast(EditPolozka, tPolOPF)
        End Get
    End Property

#End Region '// Private Properties

#Region "Protected/Public Methods"


    ''' <summary>
    ''' Replaces the base search settings with the user's five sales search slots, plus a fixed
    ''' settings link number, layout name and agenda code.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Me.Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Me.Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Me.Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Me.Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Me.Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        Me.HladanieNastavenieOdkaz = 131
        Me.HladanieLayout = "Odbyt"
        Me.Agenda = "OD"
    End Sub

    ''' <summary>
    ''' After the base loads all values, may preselect a central warehouse for a new order line.
    ''' </summary>
    Public Overrides Sub HodnotyNacitajVsetky()
        MyBase.HodnotyNacitajVsetky()

        ' Goes on only for a new, non-copied item while the AZ flag is set and the order's OBJ
        ' value is not False.
        If Not (AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ AndAlso Me.EditMod = EditMod.NovyObjekt AndAlso Not NovyCopy) OrElse Not Me.EditObjekt?.DokladODPFV?.OBJ Then Return

        ' Internal order types keep the warehouse empty.
        If ParentDoklad.Typ.JeInternaObj Then Return

        ' A stock card already chosen keeps its own warehouse.
        If Me.EditObjekt.SkladKarta IsNot Nothing Then Return

        ' The candidates are the rows already loaded into the warehouse lookup, so nothing is
        ' selected if that lookup has no XPCollectionSun source.
        Dim Sklady As Fw.Data.XPCollectionSun = TryCast(DirectCast(Me.BLookUpEditXpcSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, Fw.Data.XPCollectionSun)
        If Sklady Is Nothing Then Return
        ' Takes the central warehouse that sorts first by Cislo; with no central warehouse the
        ' editor keeps its value.
        Dim defaultSkl As tSklad = (From row As tSklad
                                   In Sklady
                                   Where row.SkladCentraly
                                   Order By row.Cislo
                                   Select row).FirstOrDefault()
        If defaultSkl IsNot Nothing Then
            Me.BLookUpEditXpcSklad.EditValue = defaultSkl
        End If

    End Sub


    ''' <summary>
    ''' Passes the root layout control to the base Enter-key setup once the form loads.
    ''' </summary>
    Private Sub EditPolVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        MyBase.EnterKlavesControlsInicializacia(Me.BLayoutControl1)
    End Sub

    ''' <summary>
    ''' Assigns this form's designer controls to the inherited p* fields, then shows, hides and
    ''' binds optional fields by installation flags and user rights.
    ''' </summary>
    Private Sub InitProperties()

#Region "Controls form base"
        pbSearchLookUpEditKarta = Me.BSearchLookUpEditKarta
        Me.pTextEditPoslCena = Me.BTextEditPoslPredCena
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
        ' Under any of these three installation flags the surcharge percentage is shown bound but
        ' read-only; otherwise its layout item is hidden.
        With AplikaciaData.SpolocneAppData
            If .Pelvino OrElse .Valravio OrElse .Jalrivo Then
                Me.BLayoutControlItemPrirazkaPercento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.BindXpoTextEdit(Me.BCalcEditPrirazkaPercento, "PrirazkaPercento")
                Me.BCalcEditPrirazkaPercento.ReadOnly = True
            Else
                Me.BLayoutControlItemPrirazkaPercento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End With
        pbCalcEditSumaDoklBez = Me.BCalcEditSumaDoklBez
        pbCalcEditSumaDoklDPH = Me.BCalcEditSumaDoklDPH
        pbCalcEditSumaDoklBezZah = Me.BCalcEditSumaDoklBezZah
        pbCalcEditSumaDoklDPHZah = Me.BCalcEditSumaDoklDPHZah
        pLaySumaDoklBezZah = Me.LaySumaDoklBezZah
        pLaySumaDoklDPHZah = LaySumaDoklDPHZah
        pLayDph = Me.LayoutControlItem11
        pLayCenaDph = Me.LayoutControlItem10
        pLaySumaDPH = Me.LayoutControlItem13
        pLaySumaDoklDPH = Me.LayoutControlItem16
        Me.puPanelZlavy = Me.UPanelZlavy1
        Me.pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
        Me.pbLayZakazka = bLayZakazka
        Me.pLayEditKusyMJ = Me.layEditKusyMJ
        Me.plblMJ = Me.lblMJ
        Me.plblZaMj = Me.lblZaMj
        Me.plblZaMjZah = lblZaMjZah
        Me.pbButtonEditVyhladat = Me.BButtonEditVyhladat
        Me.pLayEditTempZlava = Me.BLayoutControlTempZlava
        Me.pBCalcTempIndividZlava = Me.BCalcEditTempZlava
        Me.pBTextEditTag = Me.BTextEditTag : Me.pBTextEditTag2 = Me.BTextEditTag2
        Me.pBLayoutControlItemTag = Me.BLayoutControlItemTag : Me.pBLayoutControlItemTag2 = Me.BLayoutControlItemTag2
        ' Copies the button's shortcut text into its Tag.
        Me.BarButtonTovarOdberZlava.Tag = Me.BarButtonTovarOdberZlava.ShortcutKeyDisplayString
        Me.TabbedControlGroupPol = Me.TabbedControlGroup1
        Me.GroupTextPol = Me.GroupText
        Me.GroupPolozkaPol = Me.GroupPolozka

#End Region

        pBLabelControlStav = Me.BLabelControlStavD
        pBLabelControlStavy = Me.BLabelControlStavy
        plblMnozstvoDalsieMJ = Me.lblMnozstvoDalsieMJ
        pbLabelInfo = Me.BLabelInfo
        pBLayoutControlItemNeuplanitZlavu = Me.BLayoutControlItemNeuplanitZlavu
        pBCheckEditNeuplatnitTOZlavu = Me.BCheckEditNeuplatnitTOZlavu
        pBCheckEditNerobitRezervaciuKontrahovane = Me.BCheckEditNerobitRezervaciu
        pbLookUpEditPohybClenenie = BLookUpEditPohybClenenie
        pbLayClenenie = layClenenie


        ' The expedition date field is shown and bound when the global setting or the installation
        ' flag is on; both operands are evaluated because Or does not short-circuit.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJD Or CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).SpolocneAppData.Zalsania Then
            layExpedicia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BindXpoTextEdit(Me.BDateEditExpedicia, "DatumExpedicie")
        End If

        If CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).SpolocneAppData.Obrirex Then
            Me.BindXpoTextEdit(Me.BCalcEditVolne, "Volne_mj")
        Else
            layVolne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        Me.BindXpoTextEdit(Me.BCalcEditObjNeponukatNaVP, "NeponukatNaVP")
        If AplikaciaData.SpolocneAppData.Renvinia Then
            Me.BindXpoTextEdit(Me.BTextEditRenviniaVC, "RenviniaVC")
        End If

        Me.pbLayTagNum1 = Me.bLayTagNum1
        Me.pbCalcEditTagNum1 = Me.bCalcEditTagNum1

        ' Average and purchase prices are never editable here; they are shown and bound only when
        ' the user has full access to the "VidietMarzu" right.
        BCalcEditPriemCena.ReadOnly = True
        BCalcEditNakupCena.ReadOnly = True
        If CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup.Plny Then
            Fw.Win.ExtensionsControl.SetVisibility({layPriemCena, layNakupCena}, True, True)
            Me.BindXpoTextEdit(Me.BCalcEditPriemCena, "PriemernaCena")
            Me.BindXpoTextEdit(Me.BCalcEditNakupCena, "NakupnaCena")
        Else
            Fw.Win.ExtensionsControl.SetVisibility({layPriemCena, layNakupCena}, False, False)
        End If
        ' Height and chimney editors are passed to the base only for this installation; otherwise
        ' they are hidden and their fields stay unassigned.
        If CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).SpolocneAppData.Quatavia Then
            pbCalcEditVyska = Me.BCalcEditVyska
            pbCheckEditKomin = Me.BCheckEditKomin
            BLayoutControlItemKomin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemVyska.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemKomin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemVyska.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        BarButtonItemZmenitDatumExpedicie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Roofing Then
            Me.BindXpoTextEdit(Me.BTextEditParameter1, "Parameter1")
            Me.BindXpoTextEdit(Me.BTextEditParameter2, "Parameter2")
            Me.BindXpoTextEdit(Me.BTextEditParameter3, "Parameter3")
            Me.BindXpoTextEdit(Me.BTextEditParameter4, "Parameter4")
            Me.BindXpoTextEdit(Me.BTextEditParameter5, "Parameter5")
            Me.BindXpoTextEdit(Me.BTextEditParameter6, "Parameter6")
            Me.BindXpoTextEdit(Me.BTextEditParameter7, "Parameter7")
        Else
            Fw.Win.ExtensionsControl.SetVisibility({BLayoutControlItemParameter1, BLayoutControlItemParameter2, BLayoutControlItemParameter3,
                                                    BLayoutControlItemParameter4, BLayoutControlItemParameter5, BLayoutControlItemParameter6, BLayoutControlItemParameter7}, False, False)
        End If

        ' For a new item both marks are cleared first, so the "D" check below can only switch an
        ' existing item to ExistujuciObjekt; under Option Compare Text "d" matches too.
        If CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).SpolocneAppData.Jaldebex Then
            If Me.EditMod = EditMod.NovyObjekt Then
                EditObjekt.SetMemberValue("OznacD", "")
                EditObjekt.SetMemberValue("OznacF", "")
            End If
            If EditObjekt.GetMemberValue("OznacD")?.ToString() = "D" Then Me.EditMod = EditMod.ExistujuciObjekt
        End If
        ' Binds the HS lookup to all tHS records, shown by number and name.
        Me.BindXpoLookupView(Me.BLookUpEditXpcHS, "CisloNazov", GetView(Of tHS)(Nothing, Nothing), "HS!", New String() {"Cislo", "Nazov", "CisloNazov"}, 0)

        ' If the document type is Nothing, the comparison yields Nothing and the else branch hides
        ' the framework-order item lookup.
        If Me.EditObjekt.DokladOPF.Typ?.NerobitRezervaciuKontrahovane = False Then
            layRamcovaObjdPol.ContentVisible = True
            Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = GetRamcovaObjednavkaCriteria()
            ' The framework-order item lookup lists tPolOPF rows that match
            ' GetRamcovaObjednavkaCriteria and shows the source order number.
            Me.BindXpoLookupViewGuid(Me.BSearchLookUpEditRamcovaObjdPol, "DokladOPF.CisloOBJ", GetView(Of tPolOPF)(criteria, Nothing), "PolozkaRamcovaOPF", New String() {"DokladOPF.CisloOBJ", "DokladOPF.Organizacia.Nazov", "DokladOPF.Datum", "Cislo", "Nazov"}, 0)
        Else
            layRamcovaObjdPol.ContentVisible = False
        End If
    End Sub

    Private Sub EditPolODPFV_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' For Jalrivo the surcharge field is shown without its editor buttons.
        If AplikaciaData.SpolocneAppData.Jalrivo Then
            Me.BLayoutControlItemPrirazkaPercento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            For Each button As DevExpress.XtraEditors.Controls.EditorButton
                In Me.BCalcEditPrirazkaPercento.Properties.Buttons
                button.Visible = False
            Next button
        End If

        ' Fills the expedition date before the warehouse logic below runs.
        NastavDatumExpedicie()

        Dim levelStav As Boolean = False

        ' Stays False when the document type is Nothing, because the <> comparison then yields
        ' Nothing.
        If CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).SpolocneAppData.Jaldebex AndAlso Me.EditObjekt.DokladOPF.Typ?.TypPohybu.Kod <> 425 Then
            levelStav = True
        End If

        ' Pokud je Typ Dokladu Cislo 425 bude jak plne zadavani
        If levelStav Then
            Dim sklad As tSklad = Nothing
            ' The first matching suffix wins, so a code with both "-10" and "-20" picks the first
            ' warehouse whose Cislo contains "01". Example: code "X-30" queries for "03".
            If Me.EditObjekt.DokladOPF.Typ.Kod.Contains("-10") Then
                sklad = (From skl As tSklad In New DevExpress.Xpo.XPQuery(Of tSklad)(CType(Me.EditPolozka, tPolOPF).Uow) Where skl.Cislo.Contains("01") Select skl).FirstOrDefault
            ElseIf Me.EditObjekt.DokladOPF.Typ.Kod.Contains("-20") Then
                sklad = (From skl As tSklad In New DevExpress.Xpo.XPQuery(Of tSklad)(CType(Me.EditPolozka, tPolOPF).Uow) Where skl.Cislo.Contains("02") Select skl).FirstOrDefault
            ElseIf Me.EditObjekt.DokladOPF.Typ.Kod.Contains("-30") Then
                sklad = (From skl As tSklad In New DevExpress.Xpo.XPQuery(Of tSklad)(CType(Me.EditPolozka, tPolOPF).Uow) Where skl.Cislo.Contains("03") Select skl).FirstOrDefault
            ElseIf Me.EditObjekt.DokladOPF.Typ.Kod.Contains("-40") Then
                sklad = (From skl As tSklad In New DevExpress.Xpo.XPQuery(Of tSklad)(CType(Me.EditPolozka, tPolOPF).Uow) Where skl.Cislo.Contains("04") Select skl).FirstOrDefault
            End If

            ' A warehouse found this way is fixed: it is set and the lookup becomes read-only; if
            ' none is found the lookup stays editable.
            If sklad IsNot Nothing Then
                Me.BLookUpEditXpcSklad.EditValue = sklad
                Me.BLookUpEditXpcSklad.ReadOnly = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' For a new item, copies the expedition date of the highest-numbered earlier row that has one.
    ''' </summary>
    Private Sub NastavDatumExpedicie()
        Dim expedDatum As Date
        If Me.EditMod = EditMod.NovyObjekt Then
            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJD Or CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).SpolocneAppData.Zalsania Then
                ' An empty document has no date to copy.
                If Me.ParentDoklad.PolozkyBase.Count = 0 Then Return
                Dim oldSort = Me.ParentDoklad.PolozkyBase.Sorting
                ' Sorts the parent's items by PoradieRiadku descending so the loop reaches the
                ' last rows first, then puts the old sorting back so other users of the collection
                ' see the old order. Example: rows 1 (date A), 2 (none), 3 (date B) give B.
                Me.ParentDoklad.PolozkyBase.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Descending))
                For Each pol As tPolOPF In Me.ParentDoklad.PolozkyBase
                    ' An unset date equals Nothing (Date.MinValue) and is skipped.
                    If pol.DatumExpedicie = Nothing Then Continue For
                    expedDatum = pol.DatumExpedicie
                    Exit For
                Next pol
                Me.ParentDoklad.PolozkyBase.Sorting = oldSort
                ' When no row has a date, neither the editor nor the item is changed.
                If expedDatum <> Nothing Then
                    Me.BDateEditExpedicia.EditValue = expedDatum
                    ' Sets the item as well as the editor, so the value is held even if the
                    ' binding does not push it.
                    DirectCast(Me.EditPolozka, tPolOPF).DatumExpedicie = expedDatum
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds to the base status display: the stock quantity section shows only when the extended
    ''' production module is on and the card is registered goods.
    ''' </summary>
    Public Overrides Sub VypisStav()
        MyBase.VypisStav()
        If Not AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            Me.layObjKusyZoSkladu.ContentVisible = False
        Else
            ' A missing item or card gives Nothing, which GetValueOrDefault treats as not
            ' registered goods.
            Dim isRegTovar As Boolean? = Me.EditPolozka?.SkladKarta?.Typ = eTypKarty.RegistrovanyTovar
            If isRegTovar.GetValueOrDefault Then
                Me.layObjKusyZoSkladu.ContentVisible = True
            Else
                ' For any other card type, NeponukatNaVP is reset to 0 along with hiding the
                ' section.
                DirectCast(Me.EditPolozka, tPolOPF).NeponukatNaVP = 0
                Me.layObjKusyZoSkladu.ContentVisible = False
            End If
        End If
    End Sub
#End Region '// Public Methods


End Class
End Namespace
