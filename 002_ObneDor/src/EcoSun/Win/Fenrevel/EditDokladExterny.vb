' Edit form for external documents (received and issued invoices, delivery notes and orders) built
' on EditDoklad. InitBaseControls and InitPropertiesBase bind the editors to document properties.
' Type, currency and organization changes then drive PovolZakazNiektoreVeci, DalsiePriZmeneTypu
' and NastavGridPoloziek, which keep the editors' enabled and read-only states consistent with the
' document. Document-level discounts go through oZlavyHelperWinOasis and are followed by
' ZmenVolbyMenuFunkcie so the VAT panel is rebound. BeforeSave checks component quantities and
' applies the customer discount. AfterSave can refresh the parent grid and offer a one-sided
' offset for a negative credit note.
Option Compare Text
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDokladExterny

    Inherits EditDoklad

    Public PrvaPolozka As Boolean = True
    ''' <summary>
    ''' Read by DalsiePriZmeneTypu and NastavDualneCheckBoxy to decide which dual check box is
    ''' unlocked or pre-checked. FA or Nezadane affects the FA/PF box, and SKL or Nezadane affects
    ''' the DL/OBJ box.
    ''' </summary>
    Public FaSkl As EcoSun.Data.eFaSkl
    ''' <summary>
    ''' Set to True by PoriesPomocnyObjekt for each of its three storno and advance-payment
    ''' operations.
    ''' </summary>
    Public NovaPDF As Boolean = False
    ''' <summary>
    ''' Passed to pbButtonEditKurz.Init in InitBaseControls, so the rate editor can call
    ''' AktualizujSumarCM back after a currency or rate change.
    ''' </summary>
    Public FuncAktualizujSumarCM As Func(Of Boolean) = AddressOf AktualizujSumarCM

    Private lXPCollectionBankovyUcet As Fw.Data.XPCollectionSun
    Private criteriaKurz As CriteriaOperator
    ''' <summary>
    ''' Set in InitBaseControls when a new document is opened with a helper object. AfterSave uses
    ''' it to refresh a VE or PE parent grid.
    ''' </summary>
    Private VytvorenyDobropis As Boolean

    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Narrows AplikaciaData to AplikaciaDataEcosun through implicit conversion. Any other runtime
    ''' type would raise a cast exception here.
    ''' </summary>
    Private ReadOnly Property ADE As EcoSun.Data.AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Order module switch from global settings. It is False when there is no application data, so
    ''' NastavDualneCheckBoxy then disables the DL/OBJ box.
    ''' </summary>
    Private ReadOnly Property PovolitOBJ As Boolean
        Get
            If AplikaciaData Is Nothing Then
                Return False
            Else
                Return CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyObj
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for the PF module. When False, NastavDualneCheckBoxy disables the FA/PF box.
    ''' </summary>
    Private ReadOnly Property PovolitPF As Boolean
        Get
            If AplikaciaData Is Nothing Then
                Return False
            Else
                Return CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyPF
            End If
        End Get
    End Property

    ''' <summary>
    ''' Stock module switch. NastavDualneCheckBoxy uses it to pre-check the DL/OBJ box in EditODPFV
    ''' and EditOVPFD.
    ''' </summary>
    Private ReadOnly Property PovolitSklad As Boolean
        Get
            If AplikaciaData Is Nothing Then
                Return False
            Else
                Return CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulySklad
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the edited object through an implicit narrowing conversion. Callers must only use it
    ''' when EditObject is a tDokladPEVE.
    ''' </summary>
    Public ReadOnly Property EditDokladPEVE As tDokladPEVE
        Get
            Return Me.EditObject
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing here. Derived editors override it, and PoriesPomocnyObjekt passes the result
    ''' to PriradUhraduKPreddavku.
    ''' </summary>
    Public Overridable Function EditDokladPDF() As tDokladPDF
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes the VAT summary and discount sub-panels from the combined panel. It initialises the
    ''' VAT panel on the edited object, then gives that panel references to each discount panel that
    ''' exists. Both discount panels receive the document's ZadavatVCudzejMene flag so they show
    ''' amounts in the chosen currency. Nothing happens when the combined panel is absent.
    ''' </summary>
    Public Sub InitPanelDphZlavy()

        If puPanelDphZlavy IsNot Nothing Then
            puPanelVycislenieDPH = puPanelDphZlavy.PanelVycislenieDPH
            puPanelVycislenieDPH.InitAsEditPanel(EditObject)
            puPanelZlavy = puPanelDphZlavy.PanelZlavy
            puPanelZlavyCelkomP = puPanelDphZlavy.PanelZlavyCelkomP
            If puPanelZlavy IsNot Nothing Then
                puPanelZlavy.Nabinduj(Me, False, CType(EditObject, tDoklad).ZadavatVCudzejMene, EditObject)
                puPanelVycislenieDPH.PanelZlavy = puPanelZlavy
                'nabindovane su v NastavPanelZlavy()
            End If
            If puPanelZlavyCelkomP IsNot Nothing Then
                puPanelZlavyCelkomP.NabindujzGridu(EditObject, CType(EditObject, tDoklad).ZadavatVCudzejMene)
                puPanelVycislenieDPH.PanelZlavyCelkomP = puPanelZlavyCelkomP
            End If
        End If

    End Sub

    ''' <summary>
    ''' Variant for forms that have only a standalone VAT summary panel and no combined panel.
    ''' </summary>
    Public Sub InitPanelSumarDph()

        If puPanelVycislenieDPH IsNot Nothing Then
            puPanelVycislenieDPH.InitAsEditPanel(EditObject)
        End If

    End Sub

    Private ReadOnly Property Mena As EcoSun.Data.tMena
        Get
            Return pBLookUpEditXpcMena.EditValueObject
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Decides whether the form works in invoice mode (lSomFA) and swaps the bindings of the two
    ''' number boxes and two check boxes to match. For example, on a tDokladOPF in invoice mode,
    ''' pBTextEditCisloFA shows CisloPF and pBCheckEditFA binds PF. Outside invoice mode, the same
    ''' controls show CisloOBJ and OBJ. In both modes pbCheckEditDLOBJ ends up as the box bound to
    ''' DL or OBJ, and pbCheckEditFAPF as the box bound to FA or PF. Later code relies on these
    ''' aliases.
    ''' </summary>
    Public Sub InitPropertiesBase()

        lSomFA = False
        ' lSomFA is reset to False first, so without a parent panel the form stays out of invoice
        ' mode.
        If Me.ParentPanel IsNot Nothing Then
            If TypeOf Me.ParentPanel Is uPanelGridVe Then
                If CType(Me.ParentPanel, uPanelGridVe).FaSkl = eFaSkl.FA Then lSomFA = True
            End If
            If TypeOf Me.ParentPanel Is uPanelGridRokVE Then
                If CType(Me.ParentPanel, uPanelGridRokVE).FaSkl = eFaSkl.FA Then lSomFA = True
            End If
            If TypeOf Me.ParentPanel Is uPanelGridPe Then
                If CType(Me.ParentPanel, uPanelGridPe).FaSkl = eFaSkl.FA Then lSomFA = True
            End If
            If TypeOf Me.ParentPanel Is uPanelGridODPFV Then
                If CType(Me.ParentPanel, uPanelGridODPFV).FaSkl = eFaSkl.FA Then lSomFA = True
            End If
            If TypeOf Me.ParentPanel Is uPanelGridOVPFD Then
                If CType(Me.ParentPanel, uPanelGridOVPFD).FaSkl = eFaSkl.FA Then lSomFA = True
            End If
            'compatibilita
            If led IsNot Nothing AndAlso TypeOf led Is tDokladFS Then
                If Not TypeOf (Me.ParentPanel) Is uPanelGridVe Then
                    If Not TypeOf (Me.ParentPanel) Is uPanelGridPe Then
                        If CType(led, tDokladFS).FA Then lSomFA = True
                    End If
                End If
            End If
        End If

        If TypeOf Me.EditObject Is tDokladOPF Then
            If lSomFA Then
                BindXpoTextEdit(pBTextEditCisloFA, "CisloPF")
                BindXpoTextEdit(pBTextEditCisloDL, "CisloOBJ")
                pbCheckEditDLOBJ = pBCheckEditDL
                pbCheckEditFAPF = pBCheckEditFA
                BindXpoCheckEdit(pBCheckEditDL, "OBJ")
                BindXpoCheckEdit(pBCheckEditFA, "PF")
            Else
                BindXpoTextEdit(pBTextEditCisloFA, "CisloOBJ")
                BindXpoTextEdit(pBTextEditCisloDL, "CisloPF")
                pbCheckEditDLOBJ = pBCheckEditFA
                pbCheckEditFAPF = pBCheckEditDL
                BindXpoCheckEdit(pBCheckEditDL, "PF")
                BindXpoCheckEdit(pBCheckEditFA, "OBJ")
            End If
        Else

            If lSomFA Then
                BindXpoTextEdit(pBTextEditCisloFA, "CisloFa")
                BindXpoTextEdit(pBTextEditCisloDL, "Cislo")
                pbCheckEditDLOBJ = pBCheckEditDL
                pbCheckEditFAPF = pBCheckEditFA
                BindXpoCheckEdit(pBCheckEditDL, "DL")
                BindXpoCheckEdit(pBCheckEditFA, "FA")
            Else
                BindXpoTextEdit(pBTextEditCisloFA, "Cislo")
                BindXpoTextEdit(pBTextEditCisloDL, "CisloFa")
                pbCheckEditDLOBJ = pBCheckEditFA
                pbCheckEditFAPF = pBCheckEditDL
                BindXpoCheckEdit(pBCheckEditDL, "FA")
                BindXpoCheckEdit(pBCheckEditFA, "DL")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Always returns True; it returns early when there is no tDokladFS being edited. It re-enables
    ''' the currency lookup first and then re-locks it where a rule applies. So calling it
    ''' repeatedly, as AktualizujSumarCM and DalsiePriZmeneTypu do, recomputes the state instead of
    ''' accumulating it.
    ''' </summary>
    Public Function PovolZakazNiektoreVeci() As Boolean

        If EditDokladFS Is Nothing Then Return True
        pBLookUpEditXpcMena.Enabled = True
        If led.CudziaMena Then
            ' Locks the currency when the document's price level is tied to a currency code in the
            ' global settings.
            Dim Kod As String = led.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KodMenyCenovejHladiny(led.DajCenovuHladinu)
            If Not String.IsNullOrEmpty(Kod) Then pBLookUpEditXpcMena.Enabled = False
        End If

        Dim TypDokladuNaPrekonvertovanieEnabled As Boolean = False

        ' A document with linked orders gets a restricted document-type list and a fixed currency.
        ' The order numbers are shown as the NullText of the external order number box.
        If EditDokladFS.Objednavky.Count > 0 Then
            If pBLayoutControlItemCisloObj IsNot Nothing Then
                If Not AplikaciaData.SpolocneAppData.Syrevan Then pBLayoutControlItemCisloObj.Enabled = False
                If pBTextEditCisloExternejObj IsNot Nothing Then CType(pBTextEditCisloExternejObj, DevExpress.XtraEditors.TextEdit).Properties.NullText = CType(EditObject, tDokladFS).CislaObjednavokPreTlac
            End If

            TypDokladuNaPrekonvertovanieEnabled = False

            ' Picks the movement code that the linked orders convert to. When KodTypPohybuPF is 0
            ' it falls back to the document's own Tpoh.
            Dim SkladTpoh As Integer = CType(led, tDokladFS).DajKodFAzOD(led.KodTypPohybuPF, True)

            If led.KodTypPohybuPF = 0 Then SkladTpoh = led.Tpoh 'ocislovania

            If SkladTpoh = eTpoh.Nakupky_11 Then
                If led.Typ Is Nothing Then
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh =? and (TypPohybu.Kod >=200 and TypPohybu.Kod < 210))", led.Tpoh)
                Else
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh =? and ((TypPohybu.Kod >=200 and TypPohybu.Kod < 210) or TypPohybu.Kod=?))", led.Tpoh, led.Typ.TypPohybu.Kod)
                End If
            ElseIf SkladTpoh = eTpoh.Predajky_56 Then
                If led.Typ Is Nothing Then
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh =? and (TypPohybu.Kod >=100 and TypPohybu.Kod < 110))", led.Tpoh)
                Else
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh =? and ((TypPohybu.Kod >=100 and TypPohybu.Kod < 110) or TypPohybu.Kod=?))", led.Tpoh, led.Typ.TypPohybu.Kod)
                End If
            Else
                If led.Typ Is Nothing Then
                    ' For other movements the computed SkladTpoh value itself is used as the
                    ' allowed type code.
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh =? and (TypPohybu.Kod =?))", led.Tpoh, SkladTpoh)
                Else
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh =? and (TypPohybu.Kod =? or TypPohybu.Kod=?))", led.Tpoh, SkladTpoh, led.Typ.TypPohybu.Kod)
                End If
            End If
            If led.Tpoh = eTpoh.Nakupky_11 Then
                CriteriaTypDokladu = CriteriaOperator.Or(CriteriaTypDokladu, CriteriaOperator.Parse("TypPohybu.Kod =?", 201))
            Else
                CriteriaTypDokladu = CriteriaOperator.Or(CriteriaTypDokladu, CriteriaOperator.Parse("TypPohybu.Kod =? or TypPohybu.Kod =?", 101, 105))
            End If

            pXPCollectioPreTypDokladu.Criteria = CriteriaTypDokladu
            ' TypDokladuNaPrekonvertovanieEnabled is still False here. So while orders are linked,
            ' a checked foreign-currency box is disabled, and so is the currency lookup when that
            ' box exists.
            If Me.pBCheckEditCM IsNot Nothing Then
                If CType(Me.pBCheckEditCM, DevExpress.XtraEditors.CheckEdit).Checked Then Me.pBCheckEditCM.Enabled = TypDokladuNaPrekonvertovanieEnabled
                If pBLookUpEditXpcMena IsNot Nothing Then Me.pBLookUpEditXpcMena.Enabled = TypDokladuNaPrekonvertovanieEnabled
            End If

            ' For an order-flagged document, unless orders may be settled by invoice only, DL is
            ' forced on and the DL/OBJ box is locked. DL is not forced when the document is
            ' already DL or was removed from stock. With the setting on, DL is only defaulted for
            ' new documents.
            If TypeOf EditDokladFS Is EcoSun.Data.tDoklad AndAlso EditDokladFS.PriznakOBJ Then
                If led.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.VybavitObjLenFA = False Then
                    If Not EditDokladFS.DL AndAlso Not EditDokladFS.VyradenyZoSkladu Then EditDokladFS.DL = True
                    pbCheckEditDLOBJ.Enabled = False
                Else
                    If Me.EditMod = EditMod.Zapis Then EditDokladFS.DL = True
                End If
            End If

        Else

            If Me.pBLayoutControlItemCisloObj IsNot Nothing Then
                pBLayoutControlItemCisloObj.ContentVisible = True
            End If

        End If

        ' In edit mode, users whose access to FENREVEL_OpravaDLFA is luba lose both dual check
        ' boxes.
        If TypeOf EditObject Is tDokladPEVE Then
            If Me.EditMod = EditMod.Uprava Then
                If AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_OpravaDLFA") = Fw.Data.ePristup.luba Then
                    pbCheckEditDLOBJ.Enabled = False
                    pbCheckEditFAPF.Enabled = False
                End If
            End If
            ZobrazitCheckBoxPreGenerovanieKorekcnychPoloziekDPH()
        End If
        If TypeOf EditObject Is tDokladPE Then

            ' Typ?. yields Nothing when no type is chosen, which the If treats as False. So a
            ' typeless PE document gets both the account and HS lookups enabled.
            If CType(Me.EditObject, tDokladPE).Typ?.TypPohybu.Kod = 102 Then
                If CType(Me.EditObject, tDokladPE).Typ?.Pokladna Is Nothing Then
                    NastavEnabledUcetHS(True)
                Else
                    NastavEnabledUcetHS(False)
                End If
            Else

                NastavEnabledUcetHS(True)

            End If
            If CType(Me.EditObject, tDokladPE).Typ?.TypPohybu.Kod = 102 Then
                If CType(Me.EditObject, tDokladPE).Typ?.Pokladna?.HS Is Nothing Then
                    pBLookUpEditXpcHS.Enabled = True
                End If
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Hides the VAT correction-items option, then shows it only for an invoice with linked orders
    ''' where at least one order has 2024 VAT rates. The loop stops at the first such order, and
    ''' links without an order are skipped.
    ''' </summary>
    Private Sub ZobrazitCheckBoxPreGenerovanieKorekcnychPoloziekDPH()

        If pLayGenerovatKorekcnePolozkyPreDPH IsNot Nothing Then
            pLayGenerovatKorekcnePolozkyPreDPH.ContentVisible = False
            Dim Objedavky = CType(led, tDokladPEVE).Objednavky

            If CType(led, tDokladPEVE).FA And Objedavky.Count > 0 Then
                Dim maKorekcnePolozky As Boolean = False
                For Each obp In CType(Objedavky, IEnumerable).Cast(Of tDokladOPF2FS)()
                    If obp.Objednavka IsNot Nothing Then
                        maKorekcnePolozky = DataSpolfunEcoSun.ObjednavkaMaSadzbyDph2024(obp.Objednavka)
                        If maKorekcnePolozky = True Then
                            Exit For
                        End If
                    End If
                Next
                If maKorekcnePolozky Then
                    pLayGenerovatKorekcnePolozkyPreDPH.ContentVisible = True
                End If
            End If

        End If

    End Sub

    Private Sub NastavEnabledUcetHS(ako As Boolean)

        If pBLookUpEditUcet IsNot Nothing Then pBLookUpEditUcet.Enabled = ako
        If pBLookUpEditXpcHS IsNot Nothing Then pBLookUpEditXpcHS.Enabled = ako

    End Sub

    ''' <summary>
    ''' Must finish with MyBase.InitBaseControls. The order matters because PoriesPomocnyObjekt can
    ''' change EditMod before the rest of the setup reads it.
    ''' </summary>
    Protected Overrides Sub InitBaseControls()

        ' PoriesPomocnyObjekt switches EditMod to Uprava. Later Zapis-only steps therefore do not
        ' run for storno or advance documents: DalsiePriZmeneTypu on load, NastavDefaultHodnoty,
        ' and the offset offer in AfterSave.
        If EditMod = EditMod.Zapis Then
            If EDP.PomocnyObjekt IsNot Nothing Then
                PoriesPomocnyObjekt(EDP)
                VytvorenyDobropis = True
            End If
        End If

        ' A document locked by another user is opened in PovolenyLen mode, with a warning. The
        ' lock is checked against the current user's Oid.
        If led.ZamknutyDoklad <> Nothing Then
            If led.ZamknutyDoklad <> EditUnitOfWork.AplikaciaData.AktualnyUzivatel.Oid Then
                EditMod = EditMod.PovolenyLen
                Fw.Win.Info.Vystraha("Doklad uzamknutý iným používateľom!")
            End If
        End If

        If pCalcEditCelkovaHmotnost IsNot Nothing Then
            BindXpoTextEdit(pCalcEditCelkovaHmotnost, "Hmotnost")
        End If

        If pBCheckEditZadatVelicinyManualne IsNot Nothing Then
            BindXpoCheckEdit(pBCheckEditZadatVelicinyManualne, "ZadatVelicinyManualne")
        End If

        If pBCalcEditPlocha IsNot Nothing Then
            BindXpoTextEdit(pBCalcEditPlocha, "Plocha")
        End If

        ' Under this application flag the volume editor is bound to CiselnePole1 instead of Objem.
        If AplikaciaData.SpolocneAppData.Welnedor Then
            If pCalcEditCelkovyObjem IsNot Nothing Then
                BindXpoTextEdit(pCalcEditCelkovyObjem, "CiselnePole1")
            End If
        Else
            If pCalcEditCelkovyObjem IsNot Nothing Then
                BindXpoTextEdit(pCalcEditCelkovyObjem, "Objem")
            End If
        End If

        If pCalcEditTrvanieVykladky IsNot Nothing Then
            BindXpoTextEdit(pCalcEditTrvanieVykladky, "TrvanieVykladkyVMin")
        End If

        If pBCheckEditCM IsNot Nothing Then
            BindXpoCheckEdit(pBCheckEditCM, "CudziaMena")
        End If

        If pBCheckEditDph68D IsNot Nothing Then
            BindXpoCheckEdit(pBCheckEditDph68D, "Dph68d")
        End If

        If pBCheckEditDobropis IsNot Nothing Then
            BindXpoCheckEdit(pBCheckEditDobropis, "Dobropis")
        End If

        If pbCheckButtonZadavatVMene IsNot Nothing Then
            BindXpoCheckButton(pbCheckButtonZadavatVMene, "ZadavatVCudzejMene")
        End If

        If pBCheckEditGenerovatKorekcnePolozkyPreDPH IsNot Nothing Then
            BindXpoCheckEdit(pBCheckEditGenerovatKorekcnePolozkyPreDPH, "GenerovatKorekcnePolozkyPreDPH")
        End If

        ' Bound unconditionally, with KodMeny as key and KodMeny and Nazov as visible columns.
        ' Other code reads EditValueObject from it as a tMena.
        BindXpoLookupView(pBLookUpEditXpcMena, "KodMeny", GetView(Of tMena)(Nothing, Nothing), "Mena!", {"KodMeny", "Nazov"}, 0)

        If pbButtonEditKurz IsNot Nothing Then
            BindXpoTextEdit(pbButtonEditKurz, "Kurz")
            ' The rate editor receives the currency lookup, the currency toggles, the rate date
            ' and layout items so it can manage them, plus the callback that refreshes the
            ' foreign-currency totals.
            pbButtonEditKurz.Init(pBLookUpEditXpcMena, pbCheckButtonZadavatVMene, pBCheckEditCM, pBDateEditDatumKurzu, FuncAktualizujSumarCM, pLayoutControlItemKurz, pLayoutControlItemZadavatVMene)
        End If

        If pbButtonEditKurzDPH IsNot Nothing Then
            BindXpoTextEdit(pbButtonEditKurzDPH, "KurzDph")
            ' The VAT rate editor gets the same controls and its own date, but no callback.
            pbButtonEditKurzDPH.Init(pBLookUpEditXpcMena, pbCheckButtonZadavatVMene, pBCheckEditCM, pBDateEditDatumKurzuDPH)
        End If

        ' These totals and ID editors are bound without null checks, so every derived form must
        ' contain them.
        BindXpoTextEdit(pBTextEditZaklad, "Zaklad")
        BindXpoTextEdit(pBTextEditCMZaklad, "CmZaklad")
        BindXpoTextEdit(pBTextEditCelkom, "Celkom")
        BindXpoTextEdit(pBTextEditCMCelkom, "CmCelkom")

        BindXpoTextEdit(pBTextEditVlICDPH, "VlastneICDPH")
        If pBTextEditKS IsNot Nothing Then BindXpoTextEdit(pBTextEditKS, "KS")
        BindXpoTextEdit(pBTextEditCOP, "CisloOP")

        If pBDateEditDatumSplatnosti IsNot Nothing Then
            BindXpoTextEdit(pBDateEditDatumSplatnosti, "DatumSplatnosti")
        End If

        If pBDateEditDatumVykaz IsNot Nothing Then
            BindXpoTextEdit(pBDateEditDatumVykaz, "DatumVykaz")
        End If

        If pBDateEditDatumKV IsNot Nothing Then
            BindXpoTextEdit(pBDateEditDatumKV, "DatumKV")
        End If
        ' IcDPH serves as both display and value. The binding writes back on every property
        ' change, so the document's ICDPH follows the selection immediately. The data source is
        ' filled later from the organization's ICDPHAll.
        pBLookUpEditICDPH.Properties.DisplayMember = "IcDPH"
        pBLookUpEditICDPH.Properties.ValueMember = "IcDPH"
        pBLookUpEditICDPH.DataBindings.Add("EditValue", EditCollection, "ICDPH", True, DataSourceUpdateMode.OnPropertyChanged)

        If pBCalcEditPercentoSkonta IsNot Nothing Then
            BindXpoTextEdit(pBCalcEditPercentoSkonta, "SkontoPercento")
        End If
        If pBCalcEditSkonto IsNot Nothing Then
            BindXpoTextEdit(pBCalcEditSkonto, "Skonto")
        End If
        If pBCalcEditPriUhradeXDni IsNot Nothing Then
            BindXpoTextEdit(pBCalcEditPriUhradeXDni, "SkontoDni")
        End If
        If pBImageComboBoxEditSkontoDatum IsNot Nothing Then
            BindImageComboBoxEditEnum(pBImageComboBoxEditSkontoDatum, GetType(eSkontoDatum), "SkontoDatum", False)
        End If
        ' Evaluated once here, after the percentage editor is bound. See DajSkontoReadonly for the
        ' rule.
        If pBCalcEditSkonto IsNot Nothing Then
            pBCalcEditSkonto.Properties.ReadOnly = DajSkontoReadonly()
        End If
        If pbCheckEditPriznak1 IsNot Nothing Then
            BindXpoCheckEdit(pbCheckEditPriznak1, "Priznak1")
        End If


        If pbCheckEditPriznak2 IsNot Nothing Then
            BindXpoCheckEdit(pbCheckEditPriznak2, "Priznak2")
        End If

        If pLayEFakturaPovinnostOdoslat IsNot Nothing AndAlso pBImageComboBoxEditEFakturaPovinnostOdoslat IsNot Nothing Then
            ' The e-invoice send option is bound and shown only when both e-invoice global
            ' settings are on. Otherwise it is hidden.
            If ADE.Nastavenia.GlobalOasis.Efaktura AndAlso
               ADE.Nastavenia.GlobalOasis.eFakturyOdosielat Then
                BindImageComboBoxEditEnum(pBImageComboBoxEditEFakturaPovinnostOdoslat, GetType(EcoSun.Data.eEfakturaPovinnostOdoslat), "eFakturaPovinnostOdoslat", False)
                pLayEFakturaPovinnostOdoslat.ContentVisible = True
            Else
                pLayEFakturaPovinnostOdoslat.ContentVisible = False
            End If

        End If
        MyBase.InitBaseControls()

    End Sub

    ''' <summary>
    ''' After base panel setup, each discount button keeps its shortcut display text in Tag. The
    ''' discount menu and VAT panel are then refreshed.
    ''' </summary>
    Public Overrides Sub InitPanels()

        MyBase.InitPanels()

        If BarButtonIndZlavaNaDoklad IsNot Nothing Then BarButtonIndZlavaNaDoklad.Tag = BarButtonIndZlavaNaDoklad.ShortcutKeyDisplayString
        If BarButtonObratZlava IsNot Nothing Then BarButtonObratZlava.Tag = BarButtonObratZlava.ShortcutKeyDisplayString
        If BarButtonZakaznickaZlava IsNot Nothing Then BarButtonZakaznickaZlava.Tag = BarButtonZakaznickaZlava.ShortcutKeyDisplayString

        ZmenVolbyMenuFunkcie()

    End Sub

    ''' <summary>
    ''' Assigns the selected organization to the document only when the lookup has a value. When no
    ''' organization results, the IC DPH list and both address lookups are cleared. The method ends
    ''' with NastavGridPoloziek, because the item grid depends on an organization being set.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles pBSearchLookUpEditOrganizacia.EditValueChanged

        With led
            If Fw.Data.DataSpolFun.MaHodnotu(pBSearchLookUpEditOrganizacia.EditValue) Then
                .Organizacia = Me.pBSearchLookUpEditOrganizacia.EditValueObject
            End If
            If .Organizacia Is Nothing Then
                pBLookUpEditICDPH.Properties.DataSource = Nothing
                pBLookUpEditICDPH.EditValue = Nothing
                If Me.pBLookUpEditFaktAdresa IsNot Nothing Then Me.pBLookUpEditFaktAdresa.EditValue = Nothing
                If Me.pBLookUpEditAdresaDorucenia IsNot Nothing Then Me.pBLookUpEditAdresaDorucenia.EditValue = Nothing
            Else
                If pBLookUpEditICDPH IsNot Nothing Then

                    If EditMod <> EditMod.Zapis Then
                        ' Before an existing document finishes loading, its stored IC DPH is
                        ' appended to the organization's list if missing, so the bound value stays
                        ' selectable. Example: a stored number absent from ICDPHAll is added as a
                        ' new IcDPHforList entry, and the selection is left alone because the mode
                        ' is not Zapis and Loaded is False.
                        If Not Me.Loaded Then
                            Dim Pritomne As Boolean = False
                            If Not Fw.Base.ExtensionsString.IsEmpty(.ICDPH) Then
                                For Each dic In .Organizacia.ICDPHAll
                                    If dic.IcDPH = .ICDPH Then Pritomne = True
                                Next
                            End If
                            If Not Pritomne Then .Organizacia.ICDPHAll.Add(New EcoSun.Data.IcDPHforList With {.IcDPH = .ICDPH})
                        End If
                    End If

                    pBLookUpEditICDPH.Properties.DataSource = .Organizacia.ICDPHAll
                    ' Only new documents, or edits after the form has loaded, get the first IC DPH
                    ' auto-selected. Opening an existing document keeps its stored value.
                    If EditMod = EditMod.Zapis Or (EditMod = EditMod.Uprava And Loaded = True) Then
                        If .Organizacia.ICDPHAll.Count > 0 Then
                            pBLookUpEditICDPH.EditValue = .Organizacia.ICDPHAll.Item(0).IcDPH
                        End If
                    End If
                End If
            End If
            NastavGridPoloziek()
        End With

    End Sub

    ''' <summary>
    ''' After the base refresh, the organization's IC DPH list is rebuilt, which drops any entry
    ''' appended at load. In the same modes as the organization handler, the first entry is
    ''' reselected, or an empty string when the list is empty.
    ''' </summary>
    Public Overrides Sub RefreshChildCollections(bSearchLookUp As Fw.Win.bSearchLookUpEditXno, ByVal nasilu As Boolean)

        MyBase.RefreshChildCollections(bSearchLookUp, nasilu)

        If Fw.Data.DataSpolFun.MaHodnotu(pBSearchLookUpEditOrganizacia.EditValue) Then

            If pBLookUpEditICDPH IsNot Nothing Then

                With led
                    .Organizacia.resetICDPHAll()

                    pBLookUpEditICDPH.Properties.DataSource = .Organizacia.ICDPHAll
                    If EditMod = EditMod.Zapis Or (EditMod = EditMod.Uprava And Loaded = True) Then
                        If .Organizacia.ICDPHAll.Count > 0 Then
                            pBLookUpEditICDPH.EditValue = .Organizacia.ICDPHAll.Item(0).IcDPH
                        Else
                            pBLookUpEditICDPH.EditValue = ""
                        End If
                    End If
                End With
            End If
        Else
            If pBLookUpEditICDPH IsNot Nothing Then
                pBLookUpEditICDPH.Properties.DataSource = Nothing
                pBLookUpEditICDPH.EditValue = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Called through FuncAktualizujSumarCM. With a currency chosen, the foreign-currency total
    ''' items are captioned with its code and shown; otherwise they are hidden. It then re-runs
    ''' PovolZakazNiektoreVeci and always reports True.
    ''' </summary>
    Private Function AktualizujSumarCM() As Boolean

        NastavGridPoloziek()
        If Fw.Data.DataSpolFun.MaHodnotu(pBLookUpEditXpcMena.EditValue) Then
            pLayoutCMZaklad.Text = CType(pBLookUpEditXpcMena.EditValueObject, tMena).KodMeny
            pLayoutCMCelkom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            pLayoutCMZaklad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            pLayoutCMCelkom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            pLayoutCMZaklad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        PovolZakazNiektoreVeci()
        Return True

    End Function

    ''' <summary>
    ''' Runs in order: grid enabling, discount panel formatting, type-dependent defaults for new
    ''' documents, background ID checkers, VAT date locking, account caption, and default values.
    ''' Nothing runs in design mode.
    ''' </summary>
    Private Sub EditDokladExterny_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        NastavGridPoloziek()

        If puPanelZlavy IsNot Nothing Then
            puPanelZlavy.Naformatuj()
        End If

        If EditMod = EditMod.Zapis Then
            DalsiePriZmeneTypu()
        End If

        BGKontrolaICO = EcoSun.Data.FinstatSdKontrola.GetKontrola(ADE)
        BGKontrolaICDPH = EcoSun.Data.FinstatSdKontrola.GetKontrola(ADE)

        If TypeOf led Is EcoSun.Data.tDokladPEVE Then
            ' Null VAT lines yield Nothing from ?. and are excluded. One manually edited line is
            ' enough to clear and disable both report dates.
            Dim OstatneProjekty = led.DphPolozkyBase.Cast(Of EcoSun.Data.tDphBase).Where(Function(d) d?.ManualneUpravene)
            If OstatneProjekty.Count > 0 Then
                EditDokladPEVE.DatumVykaz = Nothing
                EditDokladPEVE.DatumKV = Nothing
                If pBDateEditDatumVykaz IsNot Nothing Then pBDateEditDatumVykaz.Enabled = False
                If pBDateEditDatumKV IsNot Nothing Then pBDateEditDatumKV.Enabled = False
            End If
        End If

        ' The account caption depends on the licence. Only the AppJU licence changes it to Pohyb.
        If ADE.Licencie.AppJU Then
            If pLayoutUcetFA IsNot Nothing Then pLayoutUcetFA.Text = "Pohyb"
        ElseIf ADE.Licencie.AppPU Then
            If pLayoutUcetFA IsNot Nothing Then pLayoutUcetFA.Text = "Účet FA"
        Else
            If pLayoutUcetFA IsNot Nothing Then pLayoutUcetFA.Text = "Účet FA"
        End If

        NastavDefaultHodnoty()

    End Sub

    ''' <summary>
    ''' The item grid is enabled only when a document type is chosen, an organization is set, and,
    ''' for foreign-currency documents, a currency is chosen. Example: CudziaMena True with an empty
    ''' currency lookup keeps the grid disabled even when type and organization are filled.
    ''' </summary>
    Protected Overrides Sub NastavGridPoloziek()

        Dim MenaUdana As Boolean = True
        If led.CudziaMena And Not Fw.Data.DataSpolFun.MaHodnotu(pBLookUpEditXpcMena.EditValue) Then
            MenaUdana = False
        End If
        Dim ICO_udane As Boolean = True
        If led.Organizacia Is Nothing Then
            ICO_udane = False
        End If
        Dim PovolitPolozky As Boolean = True
        EnabledPolozky(Fw.Data.DataSpolFun.MaHodnotu(pbLookUpTypDokladu.EditValue) And MenaUdana And ICO_udane And PovolitPolozky)

    End Sub

    ''' <summary>
    ''' Applies type-dependent flags after the base logic. Type codes 202 and 102 make the document
    ''' an invoice and lock the FA/PF box; the invoice flag is not forced under the Jaldebex
    ''' application flag. Other types unlock boxes according to FaSkl. Codes 201 and 101 also clear
    ''' FA when Zaz_hpr is empty.
    ''' </summary>
    Public Overrides Sub DalsiePriZmeneTypu()

        MyBase.DalsiePriZmeneTypu()
        If led.Typ IsNot Nothing AndAlso (led.Typ.TypPohybu.Kod = 202 Or led.Typ.TypPohybu.Kod = 102) Then
            If Not AplikaciaData.SpolocneAppData.Jaldebex Then CType(led, tDokladFS).FA = True
            If Me.EditMod = EditMod.Zapis Then CType(led, tDokladFS).DL = True
            If pbCheckEditFAPF IsNot Nothing Then
                CType(Me.pbCheckEditFAPF, DevExpress.XtraEditors.CheckEdit).Properties.ReadOnly = True
            End If
        Else
            If pbCheckEditFAPF IsNot Nothing Then
                CType(Me.pbCheckEditFAPF, DevExpress.XtraEditors.CheckEdit).Properties.ReadOnly = False
            End If

            If FaSkl = Data.eFaSkl.FA Or FaSkl = Data.eFaSkl.Nezadane Then

                If pbCheckEditDLOBJ IsNot Nothing Then
                    CType(Me.pbCheckEditDLOBJ, DevExpress.XtraEditors.CheckEdit).Properties.ReadOnly = False
                End If

            ElseIf FaSkl = Data.eFaSkl.SKL Or FaSkl = Data.eFaSkl.Nezadane Then

                If pbCheckEditFAPF IsNot Nothing Then
                    CType(Me.pbCheckEditFAPF, DevExpress.XtraEditors.CheckEdit).Properties.ReadOnly = False
                End If

            End If
            If (led.Typ IsNot Nothing AndAlso led.Typ.TypPohybu.Kod = 201) Or (led.Typ IsNot Nothing AndAlso led.Typ.TypPohybu.Kod = 101) Then
                If pbCheckEditFAPF IsNot Nothing Then
                    CType(Me.pbCheckEditFAPF, DevExpress.XtraEditors.CheckEdit).Properties.ReadOnly = False
                End If
                If String.IsNullOrEmpty(CType(led, tDokladFS).Zaz_hpr) Then CType(led, tDokladFS).FA = False
            End If

        End If
        ' The currency lookup is re-enabled here. The price-level rule below and
        ' PovolZakazNiektoreVeci then decide whether it is locked again.
        pBLookUpEditXpcMena.Enabled = True

        ' Only after load does a foreign-currency document take its price level's currency. The
        ' lookup is set to that tMena's Oid and locked. If no tMena matches the code, the lookup
        ' is left as is and stays enabled.
        If Me.Loaded Then
            If led.CudziaMena Then
                Dim Kod As String = led.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KodMenyCenovejHladiny(led.DajCenovuHladinu)
                If Not String.IsNullOrEmpty(Kod) Then
                    Dim kodm As tMena = Me.EditUnitOfWork.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny=?", Kod))
                    If kodm IsNot Nothing Then
                        Me.pBLookUpEditXpcMena.EditValue = kodm.Oid
                        pBLookUpEditXpcMena.Enabled = False
                    End If
                End If
            End If
        End If
        PovolZakazNiektoreVeci()

    End Sub

    ''' <summary>
    ''' For a PEVE document with a type, the type's NepovolitDL clears DL and disables the given
    ''' box; otherwise the box is enabled. Without a type nothing changes.
    ''' </summary>
    Protected Sub NastavNepovolitDL(ByVal BCheckEditDL As Fw.Win.bCheckEdit)
        If led IsNot Nothing AndAlso TypeOf led Is tDokladPEVE Then
            Dim cpeve = CType(led, tDokladPEVE)
            If cpeve.Typ IsNot Nothing Then
                If cpeve.Typ.NepovolitDL Then
                    cpeve.DL = False
                    BCheckEditDL.Enabled = False
                Else
                    BCheckEditDL.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dual boxes are set once the form is visible, after bindings and Load have run. Focus
    ''' then moves to the organization lookup.
    ''' </summary>
    Private Sub EditDokladExterny_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        NastavDualneCheckBoxy()
        pBSearchLookUpEditOrganizacia.Select()

    End Sub

    ''' <summary>
    ''' For new documents only, pre-checks the dual boxes from FaSkl. Nezadane satisfies both
    ''' conditions, so it checks both boxes. In EditODPFV and EditOVPFD a module switch that is off
    ''' disables the matching box; a switch that is on leaves the enabled state unchanged.
    ''' </summary>
    Public Overridable Sub NastavDualneCheckBoxy()

        If EditMod = EditMod.Zapis Then
            If FaSkl = Data.eFaSkl.FA Or FaSkl = Data.eFaSkl.Nezadane Then
                If pbCheckEditFAPF IsNot Nothing Then
                    ' JeInternaObj is nullable. A missing type or a Nothing flag counts as not
                    ' internal, so the FA/PF box is checked.
                    If led?.Typ?.JeInternaObj Is Nothing OrElse led?.Typ?.JeInternaObj = False Then
                        CType(Me.pbCheckEditFAPF, DevExpress.XtraEditors.CheckEdit).Checked = True
                    ElseIf led.Typ Is Nothing Then
                        CType(Me.pbCheckEditFAPF, DevExpress.XtraEditors.CheckEdit).Checked = True
                    End If
                    If PovolitSklad And (TypeOf Me Is EditODPFV OrElse TypeOf Me Is EditOVPFD) Then
                        CType(Me.pbCheckEditDLOBJ, DevExpress.XtraEditors.CheckEdit).Checked = True
                    End If
                End If
            End If

            If FaSkl = Data.eFaSkl.SKL Or FaSkl = Data.eFaSkl.Nezadane Then
                If pbCheckEditDLOBJ IsNot Nothing Then
                    CType(Me.pbCheckEditDLOBJ, DevExpress.XtraEditors.CheckEdit).Checked = True
                End If
            End If
        End If
        If TypeOf Me Is EditODPFV OrElse TypeOf Me Is EditOVPFD Then
            If PovolitOBJ = False Then
                pbCheckEditDLOBJ.Enabled = PovolitOBJ
            End If
            If PovolitPF = False Then
                pbCheckEditFAPF.Enabled = PovolitPF
            End If
        End If

    End Sub

    ''' <summary>
    ''' Alt shortcuts without Ctrl: I, O, P and Z run an action only while the matching bar button
    ''' is enabled. B blocks discounts on the marked items with no such check.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control = False And e.Alt = True Then

            Select Case e.KeyCode
                Case Keys.I
                    If BarButtonIndZlavaNaDoklad.Enabled Then
                        UrobZlavuIndDokladovu()
                    End If
                Case Keys.O
                    If BarButtonObratZlava.Enabled Then
                        UrobZlavuObratDokladovu()
                    End If
                Case Keys.P
                    If BarButtonZakaznickaZlava.Enabled Then
                        UrobZlavuZakaznickaDokladovu()
                    End If
                Case Keys.Z
                    If BarButtonZrusAllZlavy.Enabled Then
                        ZrusDokladoveZlavy()
                    End If
                Case Keys.B
                    puPanelGridPol.BlokujZlavuNaOznPolozkach()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Acts only for sales or purchase movements. It re-applies discount settings and rebinds the
    ''' VAT panel, passing the inverse of ZadavatVCudzejMene.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()

        If led.TpohPredaj Or led.TpohNakup Then
            NastavZlavy()
            If (puPanelVycislenieDPH IsNot Nothing) Then
                puPanelVycislenieDPH.Nabinduj(EditObject, Not led.ZadavatVCudzejMene)
            End If
        End If

    End Sub

    Private Sub BarButtonZrusAllZlavy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZrusAllZlavy.ItemClick
        ZrusDokladoveZlavy()
    End Sub

    ''' <summary>
    ''' Each discount action is skipped when there is no discount helper. After it runs,
    ''' ZmenVolbyMenuFunkcie is called so menus and the VAT panel match the new discounts.
    ''' </summary>
    Private Sub ZrusDokladoveZlavy()

        If oZlavyHelperWinOasis IsNot Nothing Then
            oZlavyHelperWinOasis.ZrusZlavyDokladove(led)
            ZmenVolbyMenuFunkcie()
        End If
    End Sub

    Private Sub BarButtonIndZlavaNaDoklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonIndZlavaNaDoklad.ItemClick
        UrobZlavuIndDokladovu()
    End Sub

    Private Sub BarButtonObratZlava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonObratZlava.ItemClick
        UrobZlavuObratDokladovu()
    End Sub

    Private Sub BarButtonZakaznickaZlava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZakaznickaZlava.ItemClick
        UrobZlavuZakaznickaDokladovu()
    End Sub

    Private Sub UrobZlavuIndDokladovu()

        If oZlavyHelperWinOasis IsNot Nothing Then

            ' Set on every call, so the limit-check flag reflects this editor: limits are skipped
            ' only in EditPE.
            If TypeOf Me Is EcoSun.Win.Fenrevel.EditPE Then
                oZlavyHelperWinOasis.NekontrolovatHranice = True
            Else
                oZlavyHelperWinOasis.NekontrolovatHranice = False
            End If
            oZlavyHelperWinOasis.UrobZlavuIndDokladovu(led)
            ZmenVolbyMenuFunkcie()
        End If
    End Sub

    Private Sub UrobZlavuObratDokladovu()
        If oZlavyHelperWinOasis IsNot Nothing Then
            oZlavyHelperWinOasis.UrobZlavuObratDokladovu(led)
            ZmenVolbyMenuFunkcie()
        End If
    End Sub

    Private Sub UrobZlavuZakaznickaDokladovu()
        If oZlavyHelperWinOasis IsNot Nothing Then
            oZlavyHelperWinOasis.UrobZlavuZakaznickaDokladovu(led)
            ZmenVolbyMenuFunkcie()
        End If
    End Sub

    ''' <summary>
    ''' Only a DokladyHelper is handled; any other helper object is ignored. Each of the three
    ''' operations stops stored values from being loaded, switches to Uprava, marks NovaPDF, and
    ''' lets the helper fill the edited document from its source. The helper is disposed in every
    ''' branch, including when none of the operations matches.
    ''' </summary>
    Friend Sub PoriesPomocnyObjekt(ByVal EDP As Fw.Win.EditDetailParametre)

        If TypeOf EDP.PomocnyObjekt Is DokladyHelper Then
            Dim DokladyHlp As DokladyHelper = CType(EDP.PomocnyObjekt, DokladyHelper)
            If DokladyHlp.oCoRobim = DokladyHelper.eCoRobim.StornoFS Then
                NenacitavajUlozeneHodnoty = True
                EditMod = EditMod.Uprava 'nastav nech pyta EDP.SpytatZatvaranie
                NovaPDF = True
                DokladyHlp.PriradDokladNaStorno(EditDokladPEVE)
            ElseIf DokladyHlp.oCoRobim = DokladyHelper.eCoRobim.StornoOPF Then
                NenacitavajUlozeneHodnoty = True
                EditMod = EditMod.Uprava 'nastav nech pyta EDP.SpytatZatvaranie
                NovaPDF = True
                DokladyHlp.PriradObjNaStorno(Me.EditObject)
            ElseIf DokladyHlp.oCoRobim = DokladyHelper.eCoRobim.PredavkovyDoklad Then
                NenacitavajUlozeneHodnoty = True
                EditMod = EditMod.Uprava 'nastav nech pyta EDP.SpytatZatvaranie
                NovaPDF = True
                DokladyHlp.PriradUhraduKPreddavku(EditDokladPDF)
            End If
            DokladyHlp.Dispose()
            DokladyHlp = Nothing
        End If

    End Sub

    ''' <summary>
    ''' A currency change rebinds the VAT panel with the current ZadavatVCudzejMene setting and
    ''' refreshes its button.
    ''' </summary>
    Private Sub pBLookUpEditXpcMena_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcMena.EditValueChanged
        If puPanelVycislenieDPH IsNot Nothing Then
            puPanelVycislenieDPH.Nabinduj(EditObject, Not led.ZadavatVCudzejMene)
            puPanelVycislenieDPH.NastavTlacitko()
        End If

    End Sub

    ''' <summary>
    ''' After ICO validation, a background check runs when the checker reports access is allowed.
    ''' Otherwise its explanatory message is shown as a warning.
    ''' </summary>
    Private Sub pBTextEditICO_Validated(sender As Object, e As EventArgs) Handles pBTextEditICO.Validated
        If BGKontrolaICO IsNot Nothing Then
            If BGKontrolaICO.FinstatPristupPovoleny Then
                BGKontrolaICO.SpustitKontroluBGW(ADE, led, pBTextEditICO, EcoSun.Data.eTypKontroly.ICO)
            Else
                Fw.Win.Info.Vystraha(BGKontrolaICO.FinstatPristupPovolenySprava)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow for the IC DPH lookup, using the IcDPH check type.
    ''' </summary>
    Private Sub pBLookUpEditICDPH_Validated(sender As Object, e As EventArgs) Handles pBLookUpEditICDPH.Validated

        If BGKontrolaICDPH IsNot Nothing Then
            If BGKontrolaICDPH.FinstatPristupPovoleny Then
                BGKontrolaICDPH.SpustitKontroluBGW(ADE, led, pBLookUpEditICDPH, EcoSun.Data.eTypKontroly.IcDPH)
            Else
                Fw.Win.Info.Vystraha(BGKontrolaICDPH.FinstatPristupPovolenySprava)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A cancel from the component check returns at once, skipping both the discount step and the
    ''' base BeforeSave. The customer discount is applied before the base save logic so the saved
    ''' totals include it.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved

        Dim OdpovedPredom As Fw.Win.OdpovedPredSaved = ValidatorNaMnozstvoKomponentov(TypSave)

        If OdpovedPredom = Fw.Win.OdpovedPredSaved.OdvolajNastavenia Then Return OdpovedPredom

        If Not AplikaciaData.SpolocneAppData.Ellarel AndAlso Not AplikaciaData.SpolocneAppData.Telbevel Then
            UplatnenieOdberZlavy()
        End If

        Return MyBase.BeforeSave(TypSave)

    End Function

    ''' <summary>
    ''' Runs only for purchases, offers and orders, in Zapis or Uprava, when quantity changes are
    ''' allowed and the ObroLia application flag is set. For each distinct non-empty VyrobokOid
    ''' among production items, the set row is loaded within the transaction, so unsaved rows are
    ''' found. It is compared with the summed Vydaj of all rows carrying that Oid.
    ''' </summary>
    Private Function ValidatorNaMnozstvoKomponentov(TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved

        Dim OdpovedPredom As Fw.Win.OdpovedPredSaved = Fw.Win.OdpovedPredSaved.Pokracuj

        If Not (led.Tpoh = eTpoh.Nakupky_11 Or led.Tpoh = eTpoh.Ponuky_51 Or led.Tpoh = eTpoh.Objednavky) Then Exit Function

        If EditMod <> EditMod.Zapis And EditMod <> EditMod.Uprava Then Exit Function

        If Not CType(led.oAplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.UmoznitZmenitMnozstvo Then Exit Function

        If led.AplikaciaDataEcoSun.SpolocneAppData.ObroLia Then

            If led.PolozkyBase.Count > 0 Then

                If CType(led.PolozkyBase, IEnumerable).Cast(Of tPol)().Any(Function(x) x.CharakterPolozky = eCharakterPolozky.Vyroba) Then

                    Dim OidSady As New List(Of Guid)
                    OidSady = CType(led.PolozkyBase, IEnumerable).Cast(Of tPol)().Where(Function(x) x.CharakterPolozky = eCharakterPolozky.Vyroba AndAlso Fw.Base.ExtensionsGuid.IsNotEmpty(x.VyrobokOid)).Select(Function(y) y.VyrobokOid).Distinct.ToList

                    For Each oid In OidSady

                        Dim sada As tPolFS = Me.EditUnitOfWork.FindObject(Of tPolFS)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oid=?", oid))
                        Dim sucet = CType(led.PolozkyBase, IEnumerable).Cast(Of tPol)().Where(Function(p) p.VyrobokOid = oid).Sum(Function(x) x.Vydaj)
                        ' Only sets whose stock card has components are checked. Example: a set
                        ' with Vydaj 10 and component rows of 4 and 7 sums to 11. The difference
                        ' of 1 gives the higher-by message, and the save is cancelled.
                        If sada?.SkladKarta?.Komponenty IsNot Nothing AndAlso sada.SkladKarta.Komponenty.Count > 0 AndAlso sucet <> sada.Vydaj Then
                            Dim buduciVypis As String = ""
                            ' The difference is printed with its sign, so a shortfall shows as a
                            ' negative number, for example -2, in the lower-by message.
                            Select Case sucet - sada.Vydaj
                                Case Is > 0
                                    buduciVypis = String.Format("Suma množstva na komponentoch je o {0} {1} vyššia!", sucet - sada.Vydaj, IIf(sada.Katalog?.MJ?.Kod IsNot Nothing, sada.Katalog.MJ.Kod, ""))
                                Case Else
                                    buduciVypis = String.Format("Suma množstva na komponentoch je o {0} {1} menšia!", sucet - sada.Vydaj, IIf(sada.Katalog?.MJ?.Kod IsNot Nothing, sada.Katalog.MJ.Kod, ""))
                            End Select

                            Fw.Win.Info.Vystraha("Množstvo všetkých komponentov musí rovné výdaju celej sady!" & vbNewLine & String.Format("Sada {0} (s poradovým číslom položky {1}).", sada.SkladKarta.Katalog.Nazov, sada.PoradieRiadku) & vbNewLine & buduciVypis)
                            Return Fw.Win.OdpovedPredSaved.OdvolajNastavenia
                        End If
                    Next
                End If
            End If
        End If

        Return OdpovedPredom

    End Function


    ''' <summary>
    ''' Applies the customer document discount before save. It returns early for other document
    ''' kinds and modes, when the setting is Neuplatnovat, for imported orders, when a partner
    ''' percentage is already set, and for an issued delivery note without invoice linked to a
    ''' standing order.
    ''' </summary>
    Private Sub UplatnenieOdberZlavy()
        If Not (led.Tpoh = eTpoh.Nakupky_11 Or led.Tpoh = eTpoh.Ponuky_51 Or led.Tpoh = eTpoh.Objednavky) Then Exit Sub

        If EditMod <> EditMod.Zapis And EditMod <> EditMod.Uprava Then Exit Sub

        Dim uol = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.UplatnenieOdbZlavy

        If uol = eUplatnenieOdberZlavy.Neuplatnovat Then Exit Sub

        If JeImportovanaObj() Then Exit Sub

        If led.ZlavaPartnerPercento <> 0 Then Exit Sub

        If TypeOf led Is tDokladVE Then

            Dim lDl As tDokladVE = led
            If CType(lDl, tDokladFS).DL = True AndAlso CType(lDl, tDokladFS).FA = False Then
                Dim zjednodx As Boolean = CType(lDl, tDokladFS).Objednavky.Cast(Of tDokladOPF2FS).Where(Function(o) CType(o.Objednavka, tDoklad).Typ.TrvalaObjednavka).Any

                If zjednodx Then Exit Sub

            End If

        End If
        If oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeZakaznickaDokldovaZlava(led) Then

            If Not CType(led, tDoklad).BlokovanaZlava Then

                ' With AkINDNeuplatnujOdberZlavu on, an individual discount on any item prevents
                ' the customer discount and shows a warning.
                If led.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.AkINDNeuplatnujOdberZlavu = True And oZlavyHelperWinOasis.JeUplatnenaIndZlavaNaPol(led) Then
                    Fw.Win.Info.Vystraha("Odberateľská zľava sa neuplatní, pretože na položkách je uplatnená individuálna zľava")
                    Exit Sub
                End If

                ' Applies when multiple document discounts are allowed, or when no document
                ' discount is applied yet. Otherwise it warns that one discount is already
                ' applied.
                If Not led.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav OrElse
                    (led.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav And
                    Not oZlavyHelperWinOasis.JeUplatnenaZlavaNaDoklad(led)) Then


                    ' AndAlso binds tighter than OrElse. Interactive application runs for
                    ' Vybrat_pri_predani, or for Zlava_automaticky in edit mode. Automatic mode on
                    ' a new document applies silently with DajOznam off.
                    If uol = eUplatnenieOdberZlavy.Vybrat_pri_predani OrElse
                        Me.EditMod = EditMod.Uprava AndAlso uol = eUplatnenieOdberZlavy.Zlava_automaticky Then
                        UrobZlavuZakaznickaDokladovu()
                    ElseIf uol = eUplatnenieOdberZlavy.Zlava_automaticky Then
                        oZlavyHelperWinOasis.DajOznam = False
                        oZlavyHelperWinOasis.UrobZlavuZakaznickaDokladovu(led)
                    End If

                Else
                    Fw.Win.Info.Vystraha("Odberateľská zľava sa neuplatní, pretože na doklade už je jedna zľava uplatnená")
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only issued documents are checked. True when any linked order came from either of the two
    ''' CSV import sources.
    ''' </summary>
    Private Function JeImportovanaObj() As Boolean

        If TypeOf led Is tDokladVE Then

            For Each objp As tDokladOPF2FS In CType(EditDokladFS, tDokladVE).Objednavky
                If CType(objp.Objednavka, tDoklad).Zdroj = eZdrojOBJD.ImportCSVJ_30 Or CType(objp.Objednavka, tDoklad).Zdroj = eZdrojOBJD.ImportCSVP_40 Then
                    Return True
                End If
            Next
            Return False
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Only under the Elvetra application flag. A uPanelGridRokVE parent allows a default type. A
    ''' parent form of GridVEDL allows both organization and type. Every other case returns Nic.
    ''' </summary>
    Private Function MozemNastavitDefaultHodnoty() As NastavDefaultHodnotuEnum

        Dim Vysledky As NastavDefaultHodnotuEnum = NastavDefaultHodnotuEnum.Nic
        If AplikaciaData.SpolocneAppData.Elvetra Then
            If TypeOf Me.EDP.PanelGrid Is uPanelGridRokVE Then
                Return NastavDefaultHodnotuEnum.TypDokladu
            ElseIf TypeOf CType(Me.EDP.PanelGrid, System.Windows.Forms.ContainerControl).ParentForm Is GridVEDL Then
                Return NastavDefaultHodnotuEnum.Organizacia Or NastavDefaultHodnotuEnum.TypDokladu
            Else
                Return Vysledky 'NastavDefaultHodnotuEnum.Nic
            End If

        End If

        Return Vysledky 'NastavDefaultHodnotuEnum.Nic

    End Function

    ''' <summary>
    ''' Flags enum, so values combine with Or. For example, Organizacia Or TypDokladu is 3, and
    ''' HasFlag tests each bit.
    ''' </summary>
    <Flags>
    Private Enum NastavDefaultHodnotuEnum As Integer
        Nic = 0
        Organizacia = 1
        TypDokladu = 2
    End Enum

    ''' <summary>
    ''' New documents only. The organization default is one whose Nazov starts with an underscore;
    ''' setting the lookup fires its change handler, which assigns it to the document. The type
    ''' default is the first entry in the lookup's data source with code 202. If there is none, the
    ''' lookup is set to Nothing. Either way the grid state is recomputed.
    ''' </summary>
    Private Sub NastavDefaultHodnoty()

        If EditMod = EditMod.Zapis Then
            Dim Dostupne As NastavDefaultHodnotuEnum = MozemNastavitDefaultHodnoty()
            If Dostupne.HasFlag(NastavDefaultHodnotuEnum.Organizacia) Then
                Dim Organizacia As tOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(New FunctionOperator(FunctionOperatorType.StartsWith, New OperandProperty("Nazov"), New OperandValue("_")))
                If Organizacia IsNot Nothing Then
                    pBSearchLookUpEditOrganizacia.EditValue = Organizacia.Oid
                End If
            End If

            If Dostupne.HasFlag(NastavDefaultHodnotuEnum.TypDokladu) Then
                Dim TypDokladu As tDokladTyp = (CType(Me.pbLookUpTypDokladu.Properties.DataSource, Fw.Data.XPCollectionSun)).Cast(Of tDokladTyp)().FirstOrDefault(Function(x) x.TypPohybu.Kod = 202)
                pbLookUpTypDokladu.EditValue = TypDokladu
                NastavGridPoloziek()
            End If

        End If

    End Sub

    ''' <summary>
    ''' The cash discount amount is read-only when the percentage is above zero or is DBNull.
    ''' Examples: 2 gives read-only, 0 gives editable. A Nothing value converts to 0 and so also
    ''' leaves it editable.
    ''' </summary>
    Protected Function DajSkontoReadonly() As Boolean

        If Not pBCalcEditPercentoSkonta.EditValue Is DBNull.Value Then
            Return (CType(pBCalcEditPercentoSkonta.EditValue, Decimal) > 0)
        End If
        Return True

    End Function


    ''' <summary>
    ''' After a save, a VE or PE parent grid is refreshed when the document was created through a
    ''' helper object. For a new purchase or sales credit-note invoice with a negative total, the
    ''' user may be offered a one-sided offset, unless the global setting suppresses the offer.
    ''' </summary>
    Private Sub EditDokladExterny_AfterSave() Handles MyBase.AfterSave
        If Me.ParentPanel IsNot Nothing Then
            If (TypeOf Me.ParentPanel Is uPanelGridVe OrElse TypeOf Me.ParentPanel Is uPanelGridPe) AndAlso VytvorenyDobropis Then
                ParentPanel.RefreshGrid()
            End If
        End If
        If EditMod = EditMod.Zapis Then
            If led IsNot Nothing Then
                If CType(New EcoSun.Data.eTpoh() {EcoSun.Data.eTpoh.Nakupky_11, EcoSun.Data.eTpoh.Predajky_56}, IEnumerable(Of EcoSun.Data.eTpoh)).Contains(led.Tpoh) Then
                    If led.JeFA AndAlso led.Dobropis AndAlso led.Celkom < 0 Then
                        If Not ADE.Nastavenia.GlobalOasis.NeponukatVytvoritZapocetPriDobropiseTarchopise Then
                            If Fw.Win.Info.Yn("Vytvoriť zápočet?") Then
                                ' The offset editor shares this unit of work and commits it. It is
                                ' preset with the document's organization and currency, and with
                                ' the issued- or received-invoice type depending on whether the
                                ' document is a tDokladVE. It runs modally and is disposed
                                ' afterwards.
                                Dim EDP As New Fw.Win.EditDetailParametre
                                EDP.EditMod = Fw.Win.EditMod.Zapis
                                EDP.EditObjectType = GetType(tJednostrannyZapocet)
                                EDP.Commit = True
                                EDP.AplikaciaWin = AplikaciaWin
                                EDP.Uow = EditUnitOfWork
                                Dim PPO As New uPanelGridJednostrannyZapocet.clsParametreOkna
                                PPO.Organizacia = led.Organizacia
                                PPO.Mena = led.Mena
                                If TypeOf led Is tDokladVE Then
                                    PPO.Typ = tJednostrannyZapocet.eJednostrannyZapocetTyp.VystaveneFaktury
                                Else
                                    PPO.Typ = tJednostrannyZapocet.eJednostrannyZapocetTyp.DosleFaktury
                                End If
                                EDP.PomocnyObjekt = PPO
                                Dim ELK As New EditJednostrannyZapocet(EDP)
                                ELK.ShowDialog()
                                ELK.Dispose()
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any real change of the area value, compared as Decimal, switches the document to manual
    ''' quantities. ZadatVelicinyManualne is the property bound to the manual-entry check box.
    ''' </summary>
    Private Sub pBCalcEditPlocha_Validated(sender As Object, e As EventArgs) Handles pBCalcEditPlocha.Validated
        If CType(pBCalcEditPlocha.OldEditValue, Decimal) <> CType(pBCalcEditPlocha.EditValue, Decimal) Then
            led.ZadatVelicinyManualne = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the volume editor. That editor is bound to Objem or CiselnePole1 depending on
    ''' the application flag.
    ''' </summary>
    Private Sub pCalcEditCelkovyObjem_Validated(sender As Object, e As EventArgs) Handles pCalcEditCelkovyObjem.Validated
        If CType(pCalcEditCelkovyObjem.OldEditValue, Decimal) <> CType(pCalcEditCelkovyObjem.EditValue, Decimal) Then
            led.ZadatVelicinyManualne = True
        End If
    End Sub


    ''' <summary>
    ''' Same rule for the total weight editor, which is bound to Hmotnost.
    ''' </summary>
    Private Sub pCalcEditCelkovaHmotnost_Validated(sender As Object, e As EventArgs) Handles pCalcEditCelkovaHmotnost.Validated
        If CType(pCalcEditCelkovaHmotnost.OldEditValue, Decimal) <> CType(pCalcEditCelkovaHmotnost.EditValue, Decimal) Then
            led.ZadatVelicinyManualne = True
        End If
    End Sub

End Class
End Namespace
