' Edits one tax entry that belongs to a parent document, binding its fields to DevExpress editors
' through the inherited detail-edit form. The constructor that takes edit parameters runs
' InitProperties once the controls exist. InitProperties copies defaults from the parent document
' into a new entry, binds the editors and ends with NastavPolia, which locks fields for entries
' whose character is not the basic one. When the form is shown, EditDph_Shown fills missing
' amounts of a new entry and copies the first rate and supply code from the parent. Changes to the
' rate or to the tax point date are handled later through BeginInvoke, and BeforeSave copies
' report amounts into their derived fields before the base save runs.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering


Partial Public Class EditDph
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Returns the inherited EditObject as tDphBase; every read and write of the entry in this
    ''' class goes through it, so the conversion fails at runtime if EditObject holds another type.
    ''' </summary>
    Public Function EditObjectDPH() As tDphBase
        Return EditObject
    End Function
    ''' <summary>
    ''' Only builds the designer controls and never calls InitProperties, so no binding or defaults
    ''' are set up.
    ''' </summary>
    Public Sub New()
        ' This call is required by designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' InitProperties reads ParentObject, EditMod and EditObject, so it runs only after both the
    ''' base constructor has received the parameters and InitializeComponent has created the
    ''' editors.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by designer.
        InitializeComponent()
        InitProperties()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Switches the tax and total items of both amount columns together; it never assigns a result,
    ''' so it returns False and callers ignore it.
    ''' </summary>
    Private Function ZobrazPropertyDokladu(ByVal lZobrat As Boolean) As Boolean

        LayoutControlItemDPH.ContentVisible = lZobrat
        LayoutControlItemCelkom.ContentVisible = lZobrat
        LayoutControlItemDPHCM.ContentVisible = lZobrat
        LayoutControlItemCelkomCM.ContentVisible = lZobrat
    End Function

    Private Sub InitProperties()
        BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of tOrganizacia)(), "Organizacia!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)
        BindXpoTextEdit(BDateEditDatum, "DatumDanPln")

        ' This date editor holds the reference date passed to BLookUpEditDphSadzba.Init; it starts
        ' at the current time and takes the parent's Datum when the parent is a tDoklad.
        DateEdit = New bDateEdit
        DateEdit.EditValue = Now
        ' Stays 0 unless the parent is a credit note, in which case it takes the global Reklamacia
        ' setting; the value only reaches the rate lookup's Init.
        Dim minSatznik As Integer = 0
        ' Remains Nothing and is passed as such to GetView for the supply-code lookup.
        Dim kriterium As CriteriaOperator = Nothing
        If Not ParentObject Is Nothing Then
            If TypeOf ParentObject Is tDoklad Then
                DateEdit.EditValue = CType(ParentObject, tDokladFenrevelShop).Datum
                If CType(ParentObject, tDoklad).Dobropis Then minSatznik = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.Reklamacia
                Dim TypPohybuDPH As eDphPV

                If CType(ParentObject, tDokladFenrevelShop).TpohPrijem Then
                    TypPohybuDPH = eDphPV.Daň_na_vstupe
                Else
                    TypPohybuDPH = eDphPV.Daň_na_výstupe
                End If
                ' Only a new entry takes the parent's organization and dates; an existing entry
                ' keeps its stored values.
                If EditMod = EditMod.eNovy Then
                    EditObjectDPH.Organizacia = CType(ParentObject, tDokladFenrevelShop).Organizacia
                    ' Comparing a Date to Nothing tests for the default date, so only unset dates
                    ' are filled from the parent's tax point date.
                    If EditObjectDPH.DatumVykaz = Nothing Then EditObjectDPH.DatumVykaz = CType(ParentObject, tDoklad).DatumDanPln
                    If EditObjectDPH.DatumKV = Nothing Then EditObjectDPH.DatumKV = CType(ParentObject, tDoklad).DatumDanPln
                    ' For a new credit note under tDokladPE the report date is replaced by DatumP,
                    ' even when the previous step already filled it.
                    If TypeOf ParentObject Is tDokladPE Then 'DEFAULTNE (pri novom doklade) = napln datum z faktury
                        If CType(ParentObject, tDoklad).Dobropis Then
                            EditObjectDPH.DatumVykaz = CType(ParentObject, tDokladPE).DatumP
                            EditObjectDPH.Dobropis = True
                        End If
                    End If
                    If TypeOf ParentObject Is tDokladPEVE Then EditObjectDPH.CisloKV = CType(ParentObject, tDokladPEVE).DajCisloKV
                End If
            ElseIf TypeOf ParentObject Is tDennikDoklad Then
                If EditMod = EditMod.eNovy Then
                    ' For a journal parent a new entry takes its report date from the first item's
                    ' date.
                    EditObjectDPH.DatumVykaz = CType(ParentObject, tDennikDoklad).PrvaPolozka.Datum
                End If
            End If
        End If
        BindXpoCheckEdit(pBCheckEditDobropis, "Dobropis")
        BindXpoCheckEdit(pBCheckEditZjednoduseny, "ZjednodusenyDoklad")
        BindXpoCheckEdit(BCheckEditERP, "ERP")
        BindXpoCheckEdit(BCheckEditNezdanOsobaObcan, "NezdanitelnaOsoba")
        BindXpoCheckEdit(BCheckEditKratena, "Kratena")
        BindXpoCheckEdit(BCheckEditKoeficient, "Koeficient")
        BindXpoCheckEdit(BCheckEditManualnaUprava, "ManualneUpravene")
        ' Not bound: the check state is computed once from the current character and NastavPolia
        ' makes it read-only, so it only displays that state.
        BCheckEditParagraf68.EditValue = EditObjectDPH.CharakterPolozky = eCharakterPolozkyDph.Dph68D
        BindXpoLookup(BLookUpEditDphSadzba, "Percento", New XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba)), "DphSadzba!", {"Percento"})
        ' Init runs after the binding and receives the reference date, the collection, the edited
        ' object and minSatznik.
        BLookUpEditDphSadzba.Init(EditUnitOfWork, DateEdit, EditCollection, EditObject, minSatznik)
        BindXpoLookupView(BLookUpEditDphPlnenie, "Kod", GetView(Of tDphPlnenie)(kriterium, Nothing), "DphPlnenie!", {"Kod", "Nazov", "PV"}, 0)
        BindXpoTextEdit(BCalcEditZaklad, "Zaklad")
        ' With mask n2 and UseMaskAsDisplayFormat the value shows two decimals whether focused or
        ' not, e.g. 1234.5 appears as 1,234.50 under a culture using comma grouping.
        CType(Me.BCalcEditZaklad.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditZaklad.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditDPH, "Dph")
        CType(Me.BCalcEditDPH.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditDPH.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditCelkom, "Celkom")
        CType(Me.BCalcEditCelkom.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditCelkom.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        BindXpoTextEdit(BCalcEditZakladCM, "CmZaklad")
        CType(Me.BCalcEditZakladCM.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditZakladCM.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditDphCM, "CmDph")
        CType(Me.BCalcEditDphCM.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditDphCM.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditCelkomCM, "CmCelkom")
        CType(Me.BCalcEditCelkomCM.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditCelkomCM.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        BindXpoTextEdit(BDateEditDatumVykaz, "DatumVykaz")
        BindXpoTextEdit(BDateEditDatumKV, "DatumKV")
        BindXpoTextEdit(BCalcEditZakladVykaz, "ZakladVykaz")
        CType(Me.BCalcEditZakladVykaz.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditZakladVykaz.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditDPHVykaz, "DphVykaz")
        CType(Me.BCalcEditDPHVykaz.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditDPHVykaz.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditZakladPredKr, "ZakladPredOdpoctom")
        CType(Me.BCalcEditZakladPredKr.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditZakladPredKr.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditDphPredKr, "DphPredOdpoctom")
        CType(Me.BCalcEditDphPredKr.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(Me.BCalcEditDphPredKr.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        ' The unit-of-measure editors are shown and bound only when the global UplatnitMJvPF
        ' setting is on; otherwise they stay hidden and unbound.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.UplatnitMJvPF Then
            BCalcEditVydajMJ.Visible = True
            BLookUpEditKodMJ.Visible = True
            BindXpoTextEdit(BCalcEditVydajMJ, "Vydaj_mj")
            CType(Me.BCalcEditVydajMJ.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
            CType(Me.BCalcEditVydajMJ.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
            BindXpoLookupView(BLookUpEditKodMJ, "Kod", GetView(Of tMJ)(Nothing, Nothing), "MJ!", {"Kod", "Nazov"}, 0)
        Else
            BCalcEditVydajMJ.Visible = False
            BLookUpEditKodMJ.Visible = False
        End If

        BindXpoTextEdit(BTextEditCisloPovodnejFA, "CisloPovodnejFA")
        BindXpoTextEdit(BTextEditCisloPreKV, "CisloKV")

        ' Composed once as agenda and number separated by a space, e.g. agenda A1 and number 25
        ' give A1 25; it is not updated afterwards.
        BTextEditDoklad.ReadOnly = True
        BTextEditDoklad.EditValue = String.Format("{0} {1}", EditObjectDPH.AgendaDokladu, EditObjectDPH.CisloDokladu)

        ' A new entry is reset to the basic character after the paragraph 68 check box was
        ' computed from the earlier value and before NastavPolia runs, so its fields stay
        ' editable.
        If EditMod = EditMod.eNovy Then
            EditObjectDPH.CharakterPolozky = eCharakterPolozkyDph.Základná
            ' A tDokladFS parent supplies the tax point date and the link; a cash-document parent
            ' supplies its Datum instead.
            If TypeOf ParentObject Is tDokladFS Then
                EditObjectDPH.DatumDanPln = CType(ParentObject, tDokladFS).DatumDanPln
                CType(EditObjectDPH, tDph).DokladFS = CType(ParentObject, tDokladFS)
            ElseIf TypeOf ParentObject Is tPokladnicnyDoklad Then
                EditObjectDPH.DatumDanPln = CType(ParentObject, tPokladnicnyDoklad).Datum
                CType(EditObjectDPH, tDph).PokladnaDoklad = CType(ParentObject, tPokladnicnyDoklad)
            End If
        End If
        NastavPolia()
    End Sub


    ''' <summary>
    ''' Hides the manual-adjustment item by default, locks nearly every input for any non-basic
    ''' character, and for PE or VE parents shows that item and also locks both report dates.
    ''' Kratena and paragraph 68 are read-only in every case, and NastavManualnaUprava runs after
    ''' all of this.
    ''' </summary>
    Private Sub NastavPolia()
        layManualnaUprava.ContentVisible = False
        If Not EditObjectDPH.CharakterPolozky = eCharakterPolozkyDph.Základná Then
            BSearchLookUpEditOrganizacia.ReadOnly = True
            BDateEditDatum.ReadOnly = True
            BCalcEditZaklad.ReadOnly = True
            BCalcEditDPH.ReadOnly = True
            BCalcEditCelkom.ReadOnly = True
            BCalcEditZakladCM.ReadOnly = True
            BCalcEditDphCM.ReadOnly = True
            BCalcEditCelkomCM.ReadOnly = True
            BCalcEditZakladVykaz.ReadOnly = True
            BCalcEditDPHVykaz.ReadOnly = True
            BLookUpEditDphSadzba.ReadOnly = True
            BLookUpEditDphPlnenie.ReadOnly = True
            pBCheckEditDobropis.ReadOnly = True
            pBCheckEditZjednoduseny.ReadOnly = True
            BTextEditCisloPovodnejFA.ReadOnly = True
            BCalcEditZakladPredKr.ReadOnly = True
            BCalcEditDphPredKr.ReadOnly = True
            BCheckEditERP.ReadOnly = True
            BCheckEditNezdanOsobaObcan.ReadOnly = True
            BCheckEditKoeficient.ReadOnly = True
            BTextEditCisloPreKV.ReadOnly = True
            If TypeOf ParentObject Is tDokladPE Or TypeOf ParentObject Is tDokladVE Then
                layManualnaUprava.ContentVisible = True
                BDateEditDatumVykaz.ReadOnly = True
                BDateEditDatumKV.ReadOnly = True
            End If

        End If
        BCheckEditKratena.ReadOnly = True
        BCheckEditParagraf68.ReadOnly = True

        NastavManualnaUprava()
    End Sub

    ''' <summary>
    ''' Fires on any rate change, including the one caused by binding; an empty value is ignored.
    ''' The recalculation is queued with BeginInvoke so it runs after this event returns, and a
    ''' zero-rate type hides the tax and total contents in both amount columns.
    ''' </summary>
    Private Sub BLookUpEditDph_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDphSadzba.EditValueChanged
        If DataSpolFun.MaHodnotu(BLookUpEditDphSadzba.EditValue) Then
            BeginInvoke(New InvokeDelegate(AddressOf PrepocitajZaklad))
            If CType(BLookUpEditDphSadzba.EditValue, tDphSadzba).TypDph = eDphTyp.Nulová Then

                ZobrazPropertyDokladu(False)
            Else
                ZobrazPropertyDokladu(True)

            End If
        End If
    End Sub

    Private Sub PrepocitajZaklad()
        Dim uh, up As Boolean
        Dim uaa As Decimal
        Dim uab As Boolean
    End Sub

    ''' <summary>
    ''' Acts only when Commit is true and the entry has the basic character. If a parent document is
    ''' linked it is switched to summary-only mode and recalculated first; both branches then copy
    ''' the same values. Example: ZakladVykaz 100.00 and DphVykaz 20.00 give CelkomVykaz 120.00,
    ''' with DphVykazNezaokruhlena and DphVykazKV both 20.00. The base BeforeSave result is always
    ''' returned.
    ''' </summary>
    Overrides Function BeforeSave(TypSave As ObneDor.Fw.Win.SavedType) As OdpovedPredSaved
        If Commit Then
            If EditObjectDPH.CharakterPolozky = eCharakterPolozkyDph.Základná Then
                If EditObjectDPH.DokladBase IsNot Nothing Then
                    EditObjectDPH.DokladBase.LenSumar = True
                    EditObjectDPH.DokladBase.Prepocet()
                    EditObjectDPH.DphVykazNezaokruhlena = EditObjectDPH.DphVykaz
                    EditObjectDPH.DphVykazKV = EditObjectDPH.DphVykaz
                    EditObjectDPH.CelkomVykaz = EditObjectDPH.ZakladVykaz + EditObjectDPH.DphVykaz
                    EditObjectDPH.CelkomPredOdpoctom = EditObjectDPH.Celkom
                Else
                    EditObjectDPH.DphVykazNezaokruhlena = EditObjectDPH.DphVykaz
                    EditObjectDPH.DphVykazKV = EditObjectDPH.DphVykaz
                    EditObjectDPH.CelkomVykaz = EditObjectDPH.ZakladVykaz + EditObjectDPH.DphVykaz
                    EditObjectDPH.CelkomPredOdpoctom = EditObjectDPH.Celkom
                End If

            End If

        End If
        Return MyBase.BeforeSave(TypSave)
    End Function
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e) 'Zruší nastavenie  tlačidiel vypínateľnej tabulky

    End Sub

    Private Sub EditDph_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs only for a new entry that is not a copy.
        If EditMod = EditMod.eNovy And Not NovyCopy Then
            ' Fills the other amounts only when the tax amount is the sole nonzero one and a rate
            ' is set; the base comes from DajZakladZDPH, the total is base plus tax, and the
            ' report and pre-deduction fields copy these.
            If EditObjectDPH.ZakladVykaz = 0 And EditObjectDPH.Zaklad = 0 And EditObjectDPH.Dph <> 0 And EditObjectDPH.Celkom = 0 Then
                If Not EditObjectDPH.DphSadzba Is Nothing Then
                    EditObjectDPH.Zaklad = DatoveFunkcieEcosun.DajZakladZDPH(EditObjectDPH.Dph, EditObjectDPH.DphSadzba.Percento)
                    EditObjectDPH.Celkom = EditObjectDPH.Zaklad + EditObjectDPH.Dph
                    EditObjectDPH.ZakladVykaz = EditObjectDPH.Zaklad
                    EditObjectDPH.DphVykaz = EditObjectDPH.Dph
                    EditObjectDPH.DphVykazKV = EditObjectDPH.Dph
                    EditObjectDPH.CelkomVykaz = EditObjectDPH.Celkom
                    EditObjectDPH.ZakladPredOdpoctom = EditObjectDPH.Zaklad
                End If
            End If
            If Not ParentObject Is Nothing Then
                If TypeOf ParentObject Is tDokladFS Then
                    ' The Count check prevents indexing an empty list; the first item's rate and
                    ' supply code overwrite whatever the entry held.
                    If CType(ParentObject, tDokladFS).DphPolozky.Count > 0 Then
                        EditObjectDPH.DphSadzba = CType(ParentObject, tDokladFS).DphPolozky(0).DphSadzba
                        EditObjectDPH.DphPlnenie = CType(ParentObject, tDokladFS).DphPolozky(0).DphPlnenie
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatum.EditValueChanged
        ' The Loaded check keeps changes made while the form loads from overwriting the report
        ' dates.
        If Loaded Then
            BeginInvoke(New InvokeDelegate(AddressOf PrepisDatumy))
        End If
    End Sub
    Private Sub PrepisDatumy()
        If DataSpolFun.MaHodnotu(BDateEditDatum.EditValue) Then
            ' Pushes the editor's value into DatumDanPln first; without it the dates below would
            ' copy the previous tax point date.
            BindingContext(EditCollection).EndCurrentEdit()

            ' Both report dates follow the tax point date, overwriting any values entered by hand.
            EditObjectDPH.DatumVykaz = EditObjectDPH.DatumDanPln
            EditObjectDPH.DatumKV = EditObjectDPH.DatumDanPln
        End If
    End Sub
End Class
