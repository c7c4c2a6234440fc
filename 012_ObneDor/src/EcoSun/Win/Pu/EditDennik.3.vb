' Partial edit form for an accounting document and its journal lines. InitProperties binds
' document-level editors to BindingColDoklad and line-level editors to BindingColPol, and
' registers NastavPrvkyPodlaDokladu and NastavPrvkyPodlaPol as the UI refresh callbacks of the two
' edit objects. Those callbacks recompute which editors are enabled from the selected line's
' amounts, account, agenda and edit mode. Foreign-currency editors are bound only on first use,
' shown through BarCheckItemCudziaMena, and column-aligned under the domestic amount row. Parse
' handlers on the amount bindings record in ZdrojCiastkyCM, per line and side, whether the amount
' was typed in domestic or foreign currency.
#Region "Imports"

Imports System.Drawing
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

#End Region

Namespace EcoSun.Win.Pu
    Partial Public Class EditDennik
        Inherits ObneDor.Fw.Win._frmEditDetail

#Region "InitProperties"

        ''' <summary>
        ''' Editors are bound in a fixed order. The domestic amount bindings made here may be redone
        ''' by InitPanels when the line binding collection has been replaced. The error providers
        ''' are created last, after both binding collections are populated.
        ''' </summary>
        Private Sub InitProperties()
            BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            ' Inicializuj nastavenie a resetovanie saldovacích prvkov
            SaldoHelper = New ZapisSaldoHelper(EditObjectPol, AplikaciaWin, BtnZapisatSaldo, BtnZrusitUhradu, Function() NastavPodlaUhrady())

            ' Priraď funkcie pre zmenu prvkov spojených s vybraným záznamom
            EditObjectDoklad.FuncAktualizujUI = Function() NastavPrvkyPodlaDokladu()
            ' NastavPrvkyPodlaDokladu itself calls NastavPrvkyPodlaPol, so a document refresh also
            ' refreshes the line editors.
            EditObjectPol.FuncAktualizujUI = Function() NastavPrvkyPodlaPol()

            SpolFun.BindXpoTextEdit(BDateEditDatum, NameOf(tDennikBase.Datum), BindingColPol, EditObjectPol, False)

            ' Only document types matching Neplatny=False are offered, and the chosen one is bound
            ' to DruhDokladu on the document collection.
            SpolFun.BindXpoLookupView(BLookUpEditXpcDruh, "Druh", GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), BindProperty("DruhDokladu"), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, BindingColDoklad, 0, -1, "EditValueObject")

            SpolFun.BindXpoTextEdit(BSpinEditCislo, NameOf(tDokladBase.CisloDokladu), BindingColDoklad, EditObjectDoklad, False)
            BSpinEditCislo.SetFormatInteger()

            ' Binds the line's MaDat/Dal editors and attaches the currency-source parse handlers
            ' to their new bindings.
            InicializujTuzemskeCiastky()
            SpolFun.BindXpoTextEdit(BCalcEditDokladMD, NameOf(tDokladBase.MaDat), BindingColDoklad, EditObjectDoklad, False)
            BCalcEditDokladMD.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")
            SpolFun.BindXpoTextEdit(BCalcEditDokladDL, NameOf(tDokladBase.Dal), BindingColDoklad, EditObjectDoklad, False)
            BCalcEditDokladDL.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")

            ' The document totals are also pushed into their editors explicitly in
            ' NastavPrvkyPodlaDokladu, so the shown sums follow line changes.
            SpolFun.BindXpoTextEdit(BCalcEditDokladRozdiel, NameOf(tDokladBase.Rozdiel), BindingColDoklad, EditObjectDoklad, False)
            BCalcEditDokladRozdiel.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")

            ' Realizuj väzbu pre prvky spojené s polozkou
            SpolFun.BindSearchLookUpEditLinq(BSearchLookUpOrg, NameOf(tOrganizacia.Nazov), GetQuery(Of tOrganizacia)(), BindProperty(NameOf(tDennikBase.Organizacia)), SpolFunES.GetStlpceOrganizacia(AplikaciaData), BindingColPol, 0, 750)

            SpolFun.BindXpoTextEdit(BTextEditVS, NameOf(tDennikBase.VS), BindingColPol, EditObjectPol, False)

            SpolFun.BindXpoTextEdit(BSpinEditPolozka, NameOf(tDennikBase.Polozka), BindingColPol, EditObjectPol, False)
            BSpinEditPolozka.SetFormatInteger()

            ' Restricts the account list to the criteria returned by DajCriteriaAnalytUcet.
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcet, NameOf(tDennikBase.Ucet), GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), BindProperty(NameOf(tDennikBase.Ucet)), {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, BindingColPol, 0, -1, "EditValueObject")

            SpolFun.BindXpoLookupView(BLookUpEditXpcHS, NameOf(tHS.Cislo), GetView(Of tHS)(Nothing, Nothing), BindProperty(NameOf(tDennikBase.HS)), {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, BindingColPol, 0, -1, "EditValueObject")

            ' The case query is filtered by GetZakazkyWhere before it becomes the data source of
            ' the search lookup.
            Dim crit = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad)())
            SpolFun.BindSearchLookUpEditLinq(BLookUpEditXpcZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), crit, BindProperty(NameOf(tDennikBase.Zakazka)), SpolFunES.GetStlpcePripad(AplikaciaData), BindingColPol, 0, 750)

            SpolFun.BindXpoTextEdit(BTextEditPoznamka, NameOf(tDennikBase.Poznamka), BindingColPol, EditObjectPol, False)

            ' Inicializuj prvky pre prácu s kontajnermi
            InitPanels()

            ' Inicializuj prvky pre prácu s controlom na správu položiek
            UcPolozkyTlacitka1.Init(Me, EditObjectDoklad.Polozky, EditObjectPol, UPanelGridPol, True)
            ' Runs when a new line is started, so it can copy values from the previous line.
            UcPolozkyTlacitka1.FuncNastavPrvkyPoNovom = Function() InicializujPrvky()

            InitErrorProvider2()

        End Sub

        ''' <summary>
        ''' Skipped in design mode. Each binding collection gets its own provider, both hosted on
        ''' this form, so errors from the document and from the line are reported separately.
        ''' </summary>
        Private Sub InitErrorProvider2()
            If Not Systemove.IsDesignMode Then
                DXErrorProviderPol = New ObneDor.Fw.Win.bDXErrorProvider(AplikaciaData)
                DXErrorProviderPol.ContainerControl = Me
                DXErrorProviderPol.DataSource = BindingColPol
                DXErrorProviderDok = New ObneDor.Fw.Win.bDXErrorProvider(AplikaciaData)
                DXErrorProviderDok.ContainerControl = Me
                DXErrorProviderDok.DataSource = BindingColDoklad
            End If
        End Sub
#End Region

#Region "NastavPrvkyPodlaPol"
        ''' <summary>
        ''' Nastaví prvky podľa položky
        ''' </summary>
        Private Function NastavPrvkyPodlaPol() As Boolean
            Dim pol = EditObjectPol
            ' With no selected line, nothing is changed and the callback still reports success.
            If pol Is Nothing Then Return True

            'Nastav dostupnosť inputu MaDat/Dal podla zostavajucej sumy
            Dim mdAbs = pol.MaDat <> 0
            Dim dlAbs = pol.Dal <> 0

            ' If neither domestic amount is set, the side is chosen from the foreign-currency
            ' amounts instead.
            If mdAbs = False AndAlso dlAbs = False Then
                mdAbs = pol.MaDatCM <> 0
                dlAbs = pol.DalCM <> 0
            End If

            ' Only the side that holds a value stays enabled. For example, MaDat=100 and Dal=0
            ' enables MD and disables DL. When all four amounts are zero, both sides are enabled.
            BCalcEditMD.Enabled = mdAbs OrElse (Not mdAbs AndAlso Not dlAbs)
            BCalcEditDL.Enabled = dlAbs OrElse (Not mdAbs AndAlso Not dlAbs)

            ' Passing False only enables or disables the HS lookup and never clears its value
            ' here.
            NastavHsPodlaUctu(False)

            ' In Edit mode, a protected generated line is locked except for its note. Otherwise,
            ' when the form is in View mode, all editors are re-enabled and the layout controls
            ' are made not read-only.
            If EditMod = ObneDor.Fw.Win.EditMod.Edit Then
                If ZakazanaOpravaGenerovanejPolozky(pol) Then
                    VypniZapniVsetkoOkremPoznamky(False)
                ElseIf FormEditMod = ObneDor.Fw.Win.EditMod.View Then
                    VypniZapniVsetkoOkremPoznamky(True)
                    LayNew.MainLayControl.ZmenReadOnlyAllControls(DefaultBoolean.False)
                End If
            End If
            ' Runs last so the foreign editors copy the Enabled and ReadOnly states just set on
            ' BCalcEditMD and BCalcEditDL.
            NastavPrvkyCM()
            Return True
        End Function

        ''' <summary>
        ''' True only in Edit mode for lines from the four production-posting or BVH-removal agendas
        ''' (auto or manual), and only while the global setting DovolitOpravuGenerovanych is off.
        ''' </summary>
        Private Function ZakazanaOpravaGenerovanejPolozky(ByVal pol As tDennik) As Boolean
            Return EditMod = ObneDor.Fw.Win.EditMod.Edit AndAlso
                    (pol.Agenda = eDennikAgenda.UctovanieVyrobyAuto OrElse pol.Agenda = eDennikAgenda.UctovanieVyrobyRucne OrElse pol.Agenda = eDennikAgenda.VyradenieZBVHAuto OrElse pol.Agenda = eDennikAgenda.VyradenieZBVHRucne) AndAlso
                   Not pol.AplikaciaDataEcoSun.Nastavenia.GlobalPu.DovolitOpravuGenerovanych
        End Function

        ''' <summary>
        ''' BTextEditPoznamka is deliberately left out, so the note remains editable on locked
        ''' lines.
        ''' </summary>
        Private Sub VypniZapniVsetkoOkremPoznamky(ByVal Prepinac As Boolean)
            BSearchLookUpOrg.Enabled = Prepinac
            BDateEditDatum.Enabled = Prepinac
            BLookUpEditXpcDruh.Enabled = Prepinac
            BSpinEditCislo.Enabled = Prepinac
            BCalcEditMD.Enabled = Prepinac
            BCalcEditDL.Enabled = Prepinac
            BLookUpEditXpcUcet.Enabled = Prepinac
            BLookUpEditXpcHS.Enabled = Prepinac
            BLookUpEditXpcZakazka.Enabled = Prepinac
            BSpinEditPolozka.Enabled = Prepinac
            BTextEditVS.Enabled = Prepinac

        End Sub

        ''' <summary>
        ''' Acts only after the form is Loaded. When the line or its account is Nothing, the
        ''' null-propagating comparison yields Nothing, which If treats as not true, so HS stays
        ''' enabled. Only an account with SledovatHS explicitly False disables it, and clears it
        ''' when NulovatHS is True.
        ''' </summary>
        Private Sub NastavHsPodlaUctu(NulovatHS As Boolean)
            If Loaded Then
                If EditObjectPol?.Ucet?.SledovatHS = False Then
                    If NulovatHS Then BLookUpEditXpcHS.EditValue = Nothing
                    BLookUpEditXpcHS.Enabled = False
                Else
                    BLookUpEditXpcHS.Enabled = True
                End If
            End If
        End Sub
#End Region

        ''' <summary>
        ''' Line editors are refreshed first, then the document totals, the saldo controls, the VAT
        ''' button and the payment-dependent state, in that order.
        ''' </summary>
        Private Function NastavPrvkyPodlaDokladu() As Boolean

            NastavPrvkyPodlaPol()

            BCalcEditDokladMD.EditValue = EditObjectDoklad.MaDat
            BCalcEditDokladDL.EditValue = EditObjectDoklad.Dal
            BCalcEditDokladRozdiel.EditValue = EditObjectDoklad.Rozdiel

            NastavSaldo()

            NastavBtnDPH()

            NastavPodlaUhrady()

            Return True
        End Function

        ''' <summary>
        ''' Copies Organizacia, Poznamka and VS from the previous line so consecutive lines share
        ''' partner, note and symbol. Focus then moves to the account lookup.
        ''' </summary>
        Private Function InicializujPrvky() As Boolean
            If Systemove.IsDesignMode Then Return True
            If UcPolozkyTlacitka1.PredchadzajucaPol IsNot Nothing Then
                With CType(UcPolozkyTlacitka1.PredchadzajucaPol, tDennik)
                    EditObjectPol.Organizacia = .Organizacia
                    EditObjectPol.Poznamka = .Poznamka
                    EditObjectPol.VS = .VS
                End With
            End If
            Me.ActiveControl = BLookUpEditXpcUcet
            Return True
        End Function

#Region "InitPanels"
        ''' <summary>
        ''' Inicializuj zobrazovanie kontajnerov detailu a dpll. položky
        ''' </summary>
        Public Overrides Sub InitPanels()
            MyBase.InitPanels()
            ' Both child grids are bound to the document's collections. Line editing is disabled
            ' in the grid and its main bar is hidden, so lines are edited through this form's
            ' editors.
            UPanelGridPol.InitAsChildEdit(EditObjectDoklad, NameOf(tDokladBase.Polozky), Nothing, AplikaciaWin, True, Nothing, True)
            UPanelGridDPH1.InitAsChildEdit(EditObjectDoklad, NameOf(tDokladBase.DphPolozky), Nothing, AplikaciaWin, True, Nothing, True)
            UPanelGridPol.BarHlavny.Visible = False
            UPanelGridPol.ZakazEdit = True

            ' True when the MD editor is already bound, but to a different object than the current
            ' BindingColPol. This means the line binding collection was replaced and the domestic
            ' amount bindings must be recreated.
            Dim rebinduj As Boolean = BCalcEditMD.DataBindings.Count > 0 AndAlso
                CObj(BCalcEditMD.DataBindings(0).DataSource) IsNot BindingColPol

            If rebinduj Then
                InicializujTuzemskeCiastky()
            End If

            ' The same replacement check applies to the currency lookup. All foreign bindings and
            ' the per-line currency state are discarded. NastavCudziuMenuPodlaDokladu then
            ' re-evaluates the check item, and foreign bindings are recreated only if it ends up
            ' checked.
            If BLookUpEditMena.DataBindings.Count > 0 AndAlso
               CObj(BLookUpEditMena.DataBindings(0).DataSource) IsNot BindingColPol Then
                BCalcEditMDCM.DataBindings.Clear()
                BCalcEditDLCM.DataBindings.Clear()
                BButtonEditKurz.DataBindings.Clear()
                BLookUpEditMena.DataBindings.Clear()
                PolozkaSoZmenenouMenou = Nothing
                ZdrojCiastkyCM.Clear()
                NastavCudziuMenuPodlaDokladu()
            End If

            If rebinduj Then

                ' Domestic amounts of a line that already has a Saldo are made read-only before
                ' the line refresh reapplies enablement.
                Dim obsahovyEditacna As Boolean = EditObjectPol?.Saldo IsNot Nothing
                BCalcEditMD.Properties.ReadOnly = obsahovyEditacna
                BCalcEditDL.Properties.ReadOnly = obsahovyEditacna

                NastavPrvkyPodlaPol()
            End If
        End Sub

#End Region

        Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As System.EventArgs) Handles BDateEditDatum.EditValueChanged
            If BDateEditDatum.EditValue IsNot Nothing Then
                NastavKurz()
            Else

            End If
        End Sub

        Private Sub NastavKurz()

        End Sub

#Region "Metaestátne prvky zahranicnej meny"
        Private Function AktualizujUI() As Object
            Return True
        End Function
#End Region

#Region "Prvky pre tuzemské ciastky"
        ''' <summary>
        ''' Existing bindings are cleared first, so repeated calls from InitPanels do not add a
        ''' second EditValue binding. PripojPrepocetCM must run after binding, because it reads the
        ''' EditValue binding it hooks.
        ''' </summary>
        Private Sub InicializujTuzemskeCiastky()
            BCalcEditMD.DataBindings.Clear()
            BCalcEditDL.DataBindings.Clear()
            SpolFun.BindXpoTextEdit(BCalcEditMD, NameOf(tDennikBase.MaDat), BindingColPol, EditObjectPol, False)
            BCalcEditMD.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")
            PripojPrepocetCM(BCalcEditMD)
            SpolFun.BindXpoTextEdit(BCalcEditDL, NameOf(tDennikBase.Dal), BindingColPol, EditObjectPol, False)
            BCalcEditDL.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")
            PripojPrepocetCM(BCalcEditDL)
        End Sub
#End Region

#Region "Prvky pre cudzie meny"

        ''' <summary>
        ''' Does not clear existing bindings. Callers invoke it only when BLookUpEditMena has no
        ''' bindings, or after InitPanels has cleared all foreign bindings.
        ''' </summary>
        Private Sub InicializujPrvkyCM()
            SpolFun.BindXpoTextEdit(BCalcEditMDCM, NameOf(tDennikBase.MaDatCM), BindingColPol, EditObjectPol, False)
            BCalcEditMDCM.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")
            SpolFun.BindXpoTextEdit(BCalcEditDLCM, NameOf(tDennikBase.DalCM), BindingColPol, EditObjectPol, False)
            BCalcEditDLCM.NastavZaokruhlenie(eZaokruhlenie.NaStotiny, "")

            SpolFun.BindXpoTextEdit(BButtonEditKurz, NameOf(tDennikBase.Kurz), BindingColPol, EditObjectPol, True)
            PripojPrepocetCM(BCalcEditMDCM)
            PripojPrepocetCM(BCalcEditDLCM)
            PripojPrepocetCM(BButtonEditKurz)
            BButtonEditKurz.EditForm = Me

            SpolFun.BindXpoLookupView(BLookUpEditMena, NameOf(tMena.KodMeny), GetView(Of tMena)(Nothing, Nothing), BindProperty(NameOf(tDennikBase.Mena)), {NameOf(tMena.KodMeny), NameOf(tMena.Nazov)}, BindingColPol, 0, -1, "EditValueObject")
        End Sub

        ''' <summary>
        ''' A currency is foreign when it is set and its Oid differs from the domestic currency's
        ''' Oid. If no domestic currency is configured, the comparison is against Nothing, so every
        ''' non-null currency counts as foreign.
        ''' </summary>
        Private Function JeCudziaMena(mena As tMena) As Boolean
            Return mena IsNot Nothing AndAlso
                   Not Object.Equals(mena.Oid, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena?.Oid)
        End Function


        Private Sub NastavCudziuMenuPodlaDokladu()
            'cudzia mena je zapnutá, ak má niektorá položka ciastky v cudzej mene alebo cudziu menu
            BarCheckItemCudziaMena.Checked = EditObjectDoklad.Polozky.Cast(Of tDennik)().Any(Function(pol) Not (pol.MaDatCM = 0 AndAlso pol.DalCM = 0) OrElse JeCudziaMena(pol.Mena))
            NastavViditelnostCM()
        End Sub

        ''' <summary>
        ''' Without an edit object nothing happens. When checked, the group is bound if needed and
        ''' refreshed. If it was removed by layout customization, it is restored above
        ''' EmptySpaceItem9 or LayoutControlItem11, or into the root when that anchor is detached
        ''' too. It is then shown and aligned.
        ''' </summary>
        Private Sub NastavViditelnostCM()
            If EditObject Is Nothing Then Exit Sub
            If Not BarCheckItemCudziaMena.Checked Then
                layCudziaMena.Visibility = LayoutVisibility.Never
            Else
                If BLookUpEditMena.DataBindings.Count = 0 Then InicializujPrvkyCM()
                NastavPrvkyCM()
                If layCudziaMena.Parent Is Nothing Then
                    Dim kotvaLayItem As BaseLayoutItem
                    If EmptySpaceItem9.Parent Is Nothing Then
                        kotvaLayItem = LayoutControlItem11
                    Else
                        kotvaLayItem = EmptySpaceItem9
                    End If

                    If kotvaLayItem.Parent IsNot Nothing Then
                        layCudziaMena.RestoreFromCustomization(kotvaLayItem, InsertType.Top)
                    Else
                        layCudziaMena.RestoreFromCustomization(BLayoutControl1.Root)
                    End If
                End If
                layCudziaMena.Visibility = LayoutVisibility.Always
                ZarovnajPrvkyCM()
            End If
        End Sub
#End Region

#Region "Kotvy prvkov na FORME"
        ''' <summary>Pri zmene rozmerov alebo polohy kotvových prvkov naplánuje obnovu prvkov cudzej meny</summary>
        Private Sub KotvyCM_ZmenaRozmerov(sender As Object, e As EventArgs) _
          Handles BSpinEditCislo.SizeChanged, BSpinEditCislo.LocationChanged,
                BSpinEditPolozka.SizeChanged, BSpinEditPolozka.LocationChanged,
                BCalcEditMD.SizeChanged, BCalcEditMD.LocationChanged,
                BCalcEditDL.SizeChanged, BCalcEditDL.LocationChanged
            ' Movement or resizing of the domestic anchor editors matters only while the foreign
            ' group is shown.
            If BarCheckItemCudziaMena Is Nothing OrElse Not BarCheckItemCudziaMena.Checked Then Exit Sub
            NaplanujObnovuPrvkovCM()
        End Sub

        ''' <summary>
        ''' Copies the column widths and caption sizes of the domestic amount row into the foreign
        ''' group's table layout, so each foreign editor sits under its domestic counterpart. It
        ''' exits when the group is hidden or detached, or when the four anchor items do not share
        ''' the group's parent in the expected left-to-right order.
        ''' </summary>
        Private Sub ZarovnajPrvkyCM()
            Dim masterGroup = layCudziaMena
            If masterGroup Is Nothing OrElse masterGroup.Visibility <> LayoutVisibility.Always OrElse
             masterGroup.Parent Is Nothing Then Exit Sub

            Dim r1 As Rectangle = LayoutControlItem24.Bounds
            Dim r2 As Rectangle = LayoutControlItem26.Bounds
            Dim r3 As Rectangle = LayoutControlItem2.Bounds
            Dim r4 As Rectangle = layPolozka.Bounds
            If LayoutControlItem24.Parent IsNot masterGroup.Parent OrElse LayoutControlItem26.Parent IsNot masterGroup.Parent OrElse LayoutControlItem2.Parent IsNot masterGroup.Parent OrElse
               layPolozka.Parent IsNot masterGroup.Parent Then Exit Sub

            If Not (r1.Left = masterGroup.Bounds.Left AndAlso r2.Left >= r1.Right AndAlso r3.Left >= r2.Right AndAlso r4.Left = r3.Right AndAlso
               r4.Right <= masterGroup.Bounds.Right) Then Exit Sub

            Dim columnDefinitions = masterGroup.OptionsTableLayoutGroup.ColumnDefinitions
            If columnDefinitions.Count < 6 Then Exit Sub

            ' Six column widths: item, gap, item, gap, item, item. The last pair has no gap
            ' because r4 must start at r3.Right. Example: r1 0–100, r2 110–210, r3 220–300 and r4
            ' 300–360 give {100,10,100,10,80,60}.
            Dim ciastkaCM() As Integer = {r1.Width, r2.Left - r1.Right,
                         r2.Width, r3.Left - r2.Right,
                         r3.Width, r4.Width}

            'existuje nesúlad v rozmeroch medzi vyššou a vnorenou skupinou
            Dim nesulad = Enumerable.Range(0, ciastkaCM.Length).Any(Function(i) ciastkaCM(i) <> columnDefinitions(i).Width)

            ' Once widths and caption sizes already match, no layout change is made, so repeated
            ' calls from size events leave the layout untouched.
            If Not nesulad AndAlso layCiastkaMDCM.TextSize = LayoutControlItem24.TextSize AndAlso layCiastkaDLCM.TextSize = LayoutControlItem26.TextSize AndAlso
                  layMena.TextSize = LayoutControlItem2.TextSize AndAlso
                  layKurz.TextSize = layPolozka.TextSize Then Exit Sub 'Šírky zarovnané

            ' Batches the width and text-size changes into one layout pass. Finally guarantees
            ' that EndUpdate runs even if an assignment throws.
            BLayoutControl1.BeginUpdate()
            Try
                For i As Integer = 0 To ciastkaCM.Length - 1
                    columnDefinitions(i).Width = ciastkaCM(i)
                Next

                layCiastkaMDCM.TextSize = LayoutControlItem24.TextSize
                layCiastkaDLCM.TextSize = LayoutControlItem26.TextSize
                layMena.TextSize = LayoutControlItem2.TextSize
                layKurz.TextSize = layPolozka.TextSize
            Finally
                BLayoutControl1.EndUpdate()
            End Try
        End Sub
#End Region

#Region "AKTUALIZUJ PRVKY PODLA OBJEKTU"
        ''' <summary>
        ''' Foreign amounts are editable only for an existing line outside View mode, with no Saldo,
        ''' that is not a protected generated line.
        ''' </summary>
        Private Function MozeEditovatCM(pol As tDennik) As Boolean
            Return pol IsNot Nothing AndAlso EditMod <> ObneDor.Fw.Win.EditMod.View AndAlso FormEditMod <> ObneDor.Fw.Win.EditMod.View AndAlso
             pol.Saldo Is Nothing AndAlso Not ZakazanaOpravaGenerovanejPolozky(pol)
        End Function

        Private Sub NastavPrvkyCM()
            ' Does nothing until the foreign editors have been bound.
            If BLookUpEditMena.DataBindings.Count = 0 Then Exit Sub
            Dim pol As tDennik = EditObjectPol 'vybrana polozka
            Dim editovatelne As Boolean = MozeEditovatCM(pol)
            Dim mena As tMena = pol?.Mena
            Dim jeMenaCudzia As Boolean = JeCudziaMena(mena)

            BLookUpEditMena.Enabled = editovatelne

            ' An exchange rate is meaningful only for a foreign currency. The rate picker's
            ' Mena.Oid filter is replaced only when the currency object changes, so an unchanged
            ' currency keeps its criteria.
            BButtonEditKurz.Enabled = editovatelne AndAlso jeMenaCudzia
            Dim menaKurzu As tMena = If(jeMenaCudzia, mena, Nothing)
            If BButtonEditKurz.MenaKurzu IsNot menaKurzu Then
                BButtonEditKurz.MenaKurzu = menaKurzu
                BButtonEditKurz.CriteriaOperatorKurzu = If(jeMenaCudzia, CriteriaOperator.Parse("Mena.Oid = ?", mena.Oid), Nothing)
            End If

            BCalcEditMDCM.Enabled = BCalcEditMD.Enabled
            BCalcEditDLCM.Enabled = BCalcEditDL.Enabled
            ' A foreign amount is read-only if the line is not editable or its domestic
            ' counterpart is read-only.
            BCalcEditMDCM.Properties.ReadOnly = Not editovatelne OrElse BCalcEditMD.Properties.ReadOnly
            BCalcEditDLCM.Properties.ReadOnly = Not editovatelne OrElse BCalcEditDL.Properties.ReadOnly
        End Sub

        ''' <summary>
        ''' Hooks the editor's EditValue binding. On Parse it stores, under the key (current line,
        ''' field starts with MaDat), whether the field ends with CM. For example, typing into
        ''' MaDatCM stores True for the debit side, while typing into Dal stores False for the
        ''' credit side. Kurz does not start with MaDat, so a rate entry writes to the credit-side
        ''' key. BindingComplete removes the same key. Tuple equality is by value, and EditObjectPol
        ''' is read when the event fires.
        ''' </summary>
        Private Sub PripojPrepocetCM(prvok As DevExpress.XtraEditors.BaseEdit)
            Dim bindMaDat As Binding = prvok.DataBindings("EditValue")
            Dim field As String = bindMaDat.BindingMemberInfo.BindingField

            Dim parseCon As ConvertEventHandler = Sub(o, e)
                                                      Dim cm As Decimal = CType(e.Value, Decimal)
                                                      ZdrojCiastkyCM(Tuple.Create(EditObjectPol, field.StartsWith("MaDat"))) = field.EndsWith("CM")
                                                  End Sub

            Dim completeCon As BindingCompleteEventHandler = Sub(o, e)
                                                                 ZdrojCiastkyCM.Remove(Tuple.Create(EditObjectPol, field.StartsWith("MaDat")))
                                                             End Sub

            AddHandler bindMaDat.Parse, parseCon
            AddHandler bindMaDat.BindingComplete, completeCon 'úklid
        End Sub

#End Region


    End Class
End Namespace
