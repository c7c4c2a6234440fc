' Sets up and runs an editing form for a tCennik record, where each designer control is bound to a
' property of the edited object. The constructor that receives EditDetailParametre must run
' InitControls after InitializeComponent, because InitControls works on the designer's controls.
' InitControls binds the fields, fills the lookups, sets defaults for new records, and shows or
' hides optional fields based on application flags. Change handlers then keep the layout in step
' with the chosen type, validity and Priznak1 values. The Load handler runs last, preparing the
' price columns of the item grid and applying the type-based visibility. Option Compare Text makes
' string comparisons here case-insensitive, including the KodMeny checks.
Option Compare Text
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditCennik
    ''' <summary>
    ''' Kept as a field because it stays the DataSource of BCheckedComboBoxEditSklady for as long as
    ''' the form exists.
    ''' </summary>
    Private xpSklady As XPCollectionSun(Of Data.tSklad)

    ''' <summary>
    ''' Leaves every control unbound, because InitControls is not called here.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The base constructor runs first with EDP, and InitControls runs only after
    ''' InitializeComponent has created the controls it binds.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitControls()
    End Sub

    Protected Overridable Sub InitControls()
        '--------------------------------------------------
        'Naplnenie LookupEdit-ra
        '--------------------------------------------------
        Dim XoMena As New XPServerCollectionSourceSun(CType(EditObject.Session, Data.UnitOfWorkEcoSun), GetType(Data.tMena))
        ' Each call binds a combo to an enum type and to the named property of the edited object,
        ' for example BImgComBoxEditTypCennika to Typ.
        BindImageComboBoxEditEnum(BImgComBoxEditUrcenieCennika, GetType(Data.tCennik.eCharakterCennika), "Charakter", False)
        BindImageComboBoxEditEnum(BImgComBoxEditTypCennika, GetType(Data.tCennik.eTypCennika), "Typ", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditDruh, GetType(Data.eDruhCeny), "DruhCeny", False)
        ' The vsetky member is removed after binding, so it cannot be picked in this form.
        BImgComBoxEditTypCennika.OdstranItem(Data.tCennik.eTypCennika.vsetky)
        BindImageComboBoxEditEnum(BImageComboBoxEditAutomatickyPrecenovat, GetType(Data.tCennik.eCennikAutomatickyPrecenovat), "AutomatickyPrecenovat", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditHladina, GetType(Data.tCennik.eHladina), "PlatiPreCenu", False)

        BindXpoLookup(BLookUpEditXpcMena, "KodMeny", XoMena, "Mena!", New String() {"KodMeny", "Nazov"})
        ' An empty lookup shows the home currency code, so a null KodMeny reads as home currency.
        ' The EditValueChanged handlers keep this true by clearing any pick that equals that code.
        BLookUpEditXpcMena.Properties.NullText = "Domáca mena (" & CType(EditUnitOfWork, Data.UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny & ")"

        BindImageComboBoxEditEnum(BImgComBoxEditPlatnost, GetType(Data.tCennik.ePlatnost), "Platnost", False)
        BindXpoDateEdit(BDateEditOd, "DatumOd")
        BindXpoDateEdit(BDateEditDo, "DatumDo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        BindXpoCheckEdit(BCheckEditLenPreEShop, "LenPreEShop")
        BindXpoCheckEdit(BCheckEditNieZlavy, "NieZlavy")
        ' Priznak1 is bound and shown only when ObrarelCentrala is set. Otherwise its layout item
        ' is hidden and the checkbox stays unbound.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppDataEcoSun.ObrarelCentrala Then
            BCheckEditPriznak1.Text = "Prirážky"
            BindXpoCheckEdit(BCheckEditPriznak1, "Priznak1")
            BLayoutControlItemPrirazky.Visibility = LayoutVisibility.Always
        Else
            BLayoutControlItemPrirazky.Visibility = LayoutVisibility.Never
        End If
        ' True when at least one tDokladTyp in EditUnitOfWork has TrvalaObjednavka set. The same
        ' flag later decides whether new-record defaults apply.
        Dim mozemVidiet = (From t In New DevExpress.Xpo.XPQuery(Of Data.tDokladTyp)(EditUnitOfWork) Where t.TrvalaObjednavka).Any
        If mozemVidiet Then
            BindXpoCheckEdit(BCheckEditPrioritnyPreTrvaleObj, "PrioritnyPreTrvaleObj")
            ExtensionsControl.SetVisibility({layPrioritnyPreTrvaleObj, BEmptySpaceItem3}, True, True)
        Else
            ExtensionsControl.SetVisibility({layPrioritnyPreTrvaleObj, BEmptySpaceItem3}, False, False)
        End If

        ' The partner grid always edits CennikOrganizacie. The item grid edits CennikPolozky when
        ' Valravio is set and CennikPolozkySM otherwise.
        UPanelGridPartneri.InitAsChildEdit(EditObject, "CennikOrganizacie", Nothing, AplikaciaWin, True, Nothing, True)
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppDataEcoSun.Valravio Then
            UPanelGridPolozky.InitAsChildEdit(EditObject, "CennikPolozky", Nothing, AplikaciaWin, True, Nothing, True)
        Else
            UPanelGridPolozky.InitAsChildEdit(EditObject, "CennikPolozkySM", Nothing, AplikaciaWin, True, Nothing, True)
        End If

        If EditMod = ObneDor.Fw.Win.EditMod.NovyZaznam Then
            ' The defaults are not applied to a modal new record when mozemVidiet is true, so the
            ' values already on the object stay as they are.
            If mozemVidiet AndAlso FormEditMod = ObneDor.Fw.Win.EditMod.NovyModalnyZaznam Then
            Else
                BImgComBoxEditUrcenieCennika.EditValue = Data.tCennik.eCharakterCennika.Zakladny
                BImgComBoxEditTypCennika.EditValue = Data.tCennik.eTypCennika.Predaj
                BImgComBoxEditPlatnost.EditValue = Data.tCennik.ePlatnost.ustVSklade
            End If
        End If

        'Sklady ComboBox
        xpSklady = New XPCollectionSun(Of Data.tSklad)(EditUnitOfWork)
        xpSklady.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        BCheckedComboBoxEditSklady.Properties.DataSource = xpSklady
        BCheckedComboBoxEditSklady.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditSklady.Properties.DisplayMember = "CisloNazov"

        ' OnPropertyChanged writes the checked Oid values to Sklady as soon as a check changes,
        ' not when focus leaves the control.
        BCheckedComboBoxEditSklady.DataBindings.Add(New Binding("EditValue", EditCollection, "Sklady", True, DataSourceUpdateMode.OnPropertyChanged))

        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Evmevia Then
            BImageComboBoxEditDruh.PremenujItem(New System.Enum() {Data.eDruhCeny.Akcia}, New String() {"Akcia"})
            BImageComboBoxEditDruh.PremenujItem(New System.Enum() {Data.eDruhCeny.Tip}, New String() {"Náš tip"})
        End If
        ' This check runs after the Evmevia one, so if both flags are set, Tip is labelled Outlet.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Miverio Then
            BImageComboBoxEditDruh.PremenujItem(New System.Enum() {Data.eDruhCeny.Tip}, New String() {"Outlet"})
        End If
    End Sub

    ''' <summary>
    ''' Clears a selection whose KodMeny equals the home currency, comparing case-insensitively,
    ''' which turns it back into the null that NullText presents as home currency.
    ''' </summary>
    Private Sub BLookUpEditXpcMenaCeny_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXpcMena.EditValueChanged
        Dim hodnota As Object = DirectCast(sender, bLookUpEditXpc).EditValue
        If DataSpolFun.MaHodnotu(hodnota) Then
            If TypeOf hodnota Is Data.tMena Then
                If DirectCast(hodnota, Data.tMena).KodMeny = CType(EditUnitOfWork, Data.UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny Then
                    DirectCast(sender, bLookUpEditXpc).EditValue = Nothing
                End If
            End If
        End If
    End Sub
    Private Sub BLookUpEditPlatnost_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BImgComBoxEditPlatnost.EditValueChanged
        ' The start and end date fields show their content only for Platný_Od_Do. Their layout
        ' slots stay in place when the content is hidden.
        LayoutControlItemZaciatok.ContentVisible = CInt(BImgComBoxEditPlatnost.EditValue) = Data.tCennik.ePlatnost.Platný_Od_Do
        LayoutControlItemKoniec.ContentVisible = CInt(BImgComBoxEditPlatnost.EditValue) = Data.tCennik.ePlatnost.Platný_Od_Do
    End Sub

    Private Sub BLookUpEditTypCennika_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImgComBoxEditTypCennika.EditValueChanged
        NastavViditelnostPrvkovPodlaTypuCennika()
    End Sub

    ''' <summary>
    ''' Nabor hides LayoutControlGroup2, and Nakupny hides the four price-related items. For
    ''' example, Nakupny keeps group 2 visible but hides DruhCeny, Hladina, LenPreEShop and
    ''' NieZlavy, while Predaj shows everything.
    ''' </summary>
    Private Sub NastavViditelnostPrvkovPodlaTypuCennika()
        Dim vybranyTypCennika As Data.tCennik.eTypCennika = CType(BImgComBoxEditTypCennika.EditValue, Data.tCennik.eTypCennika)

        If vybranyTypCennika = Data.tCennik.eTypCennika.Nabor Then
            LayoutControlGroup2.Visibility = LayoutVisibility.Never
        Else
            LayoutControlGroup2.Visibility = LayoutVisibility.Always
        End If

        Dim novaVisibility As LayoutVisibility =
            If(vybranyTypCennika = Data.tCennik.eTypCennika.Nakupny, LayoutVisibility.Never, LayoutVisibility.Always)

        For Each polozka In {BLayoutControlItemDruhCeny, BLayoutControlItemHladina, BLayoutControlItemLenPreEShop, BLayoutControlItemNieZlavy}
            polozka.Visibility = novaVisibility
        Next

    End Sub

    Private Sub BLookUpEditUrcenieCennika_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImgComBoxEditUrcenieCennika.EditValueChanged
        'Premazanie položiek pri zmene typu ceníka
        If System.Enum.IsDefined(GetType(Data.tCennik.eCharakterCennika), CType(BImgComBoxEditUrcenieCennika.EditValue, Object)) Then
            ' The value is written straight to Charakter so the column headers rebuilt by
            ' ZmenHlavickuStlpca reflect the new choice immediately.
            Dim edit As Data.tCennik = EditObject

            edit.Charakter = DirectCast(BImgComBoxEditUrcenieCennika.EditValue, Data.tCennik.eCharakterCennika)
            UPanelGridPolozky.ZmenHlavickuStlpca()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the constructor's InitControls. Grid column setup is skipped in design mode.
    ''' </summary>
    Private Sub EditCennik_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            UPanelGridPolozky.InitCenaColumns()
            UPanelGridPolozky.ZmenHlavickuStlpca()
        End If

        'Ak je to nový záznam tak platnosť implicitne
        If EditMod = ObneDor.Fw.Win.EditMod.NovyZaznam = True And CType(EditObject, Data.tCennik).Platnost = Data.tCennik.ePlatnost.BezDefinovanejPlatnosti Then
            CType(EditObject, Data.tCennik).Platnost = Data.tCennik.ePlatnost.ustVSklade
        End If

        ' Applies the type-based visibility for the value already loaded, since the change handler
        ' fires only when the type changes.
        NastavViditelnostPrvkovPodlaTypuCennika()
    End Sub

    ''' <summary>
    ''' Runs on the same event as the earlier handler. It reads the home currency through
    ''' EditObject.Session instead of EditUnitOfWork.
    ''' </summary>
    Private Sub BLookUpEditXpcMena_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXpcMena.EditValueChanged
        Dim hodnota As Object = DirectCast(sender, bLookUpEditXpc).EditValue
        If DataSpolFun.MaHodnotu(hodnota) Then
            If TypeOf hodnota Is Data.tMena Then
                If DirectCast(hodnota, Data.tMena).KodMeny = CType(EditObject.Session, Data.UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny Then
                    DirectCast(sender, bLookUpEditXpc).EditValue = Nothing
                End If
            End If
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Delegates to LayoutUpgradeReset when a saved layout is upgraded.
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' When checked, this hides the content of the listed items and forces Typ to Predaj and the
    ''' combo to Nezadany. Those assignments fire their own change handlers, which also write
    ''' Charakter and refresh the grid headers. Unchecking restores visibility but leaves the forced
    ''' values in place.
    ''' </summary>
    Private Sub BCheckEditPriznak1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BCheckEditPriznak1.CheckedChanged
        If BCheckEditPriznak1.Checked Then
            LayoutControlItem8.ContentVisible = False
            LayoutControlItem7.ContentVisible = False
            BLayoutControlItemDruhCeny.ContentVisible = False
            Mena.ContentVisible = False
            BLayoutControlItemHladina.ContentVisible = False
            BLayoutControlItemLenPreEShop.ContentVisible = False
            BLayoutControlItemNieZlavy.ContentVisible = False
            layPrioritnyPreTrvaleObj.ContentVisible = False
            BLayoutControlItemAutomatickyPrecenovat.ContentVisible = False
            BLayoutControlItem2.ContentVisible = False
            BImgComBoxEditTypCennika.EditValue = Data.tCennik.eTypCennika.Predaj
            BImgComBoxEditUrcenieCennika.EditValue = Data.tCennik.eCharakterCennika.Nezadany
        Else
            LayoutControlItem8.ContentVisible = True
            LayoutControlItem7.ContentVisible = True
            BLayoutControlItemDruhCeny.ContentVisible = True
            Mena.ContentVisible = True
            BLayoutControlItemHladina.ContentVisible = True
            BLayoutControlItem2.ContentVisible = True
            BLayoutControlItemLenPreEShop.ContentVisible = True
            BLayoutControlItemNieZlavy.ContentVisible = True
            BLayoutControlItemAutomatickyPrecenovat.ContentVisible = True
            layPrioritnyPreTrvaleObj.ContentVisible = True
        End If

    End Sub

End Class
End Namespace
