' Edit form logic for a manually entered Saldo record and its Polozky items. Inicializuj finds or
' creates one Predpis-type item and one Úhrada-type item, stores them in ManualPredpis and
' ManualUhrada, and binds the editors to Saldo and to those two items. The Load, Shown and
' BeforeEditObjectSave handlers read that shared state later. When DokladPol is set, no Úhrada
' item is created or bound, and Shown locks the fields that come from a Predpis-type document
' item. Before saving, the items take their account, HS and date from Saldo, Dph is derived from
' the BezDPH editor, an empty Úhrada item is deleted and the agenda is mapped to Typ.
Option Compare Text
Option Strict Off
Option Explicit On

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Partial Public Class EditSaldoManual
    Inherits _frmEditDetail

    Private Sub Inicializuj()

        ' Returns early in design mode so the designer never runs the data setup and binding
        ' below.
        If Systemove.IsDesignMode Then Exit Sub

        ' A brand-new record that is not a copy is marked manual and dated today. Existing or
        ' copied records search their items instead.
        If EditMod = EditMod.Novy And Not NovyCopy Then
            Saldo.ManualneZadane = True
            Saldo.Datum = Today
        Else

            ' Scans for items flagged ManualneZadane. The loop exits once both a Predpis-type and
            ' an Úhrada-type item are held, so a later item of one type replaces an earlier one
            ' only while the other type is still missing.
            For Each vPol As tSaldoPol In Saldo.Polozky
                If vPol.ManualneZadane Then
                    If vPol.Typ = eSaldoPolTyp.Predpis Then
                        ManualPredpis = vPol
                    ElseIf vPol.Typ = eSaldoPolTyp.Úhrada Then
                        ManualUhrada = vPol
                    End If
                End If
                If Not ManualPredpis Is Nothing And Not ManualUhrada Is Nothing Then Exit For
            Next

            ' Fallback when no flagged Predpis-type item exists: it takes the first item with a
            ' nonzero Predpis amount, whatever its Typ, and flags it so the scan above finds it
            ' next time.
            If ManualPredpis Is Nothing Then
                ManualPredpis = (From p As tSaldoPol In Saldo.Polozky Where p.Predpis <> 0 Select p).FirstOrDefault
                If Not ManualPredpis Is Nothing Then ManualPredpis.ManualneZadane = True
            End If

            ' Same fallback for the payment side, keyed on a nonzero Uhrada amount.
            If ManualUhrada Is Nothing Then
                ManualUhrada = (From p As tSaldoPol In Saldo.Polozky Where p.Uhrada <> 0 Select p).FirstOrDefault
                If Not ManualUhrada Is Nothing Then ManualUhrada.ManualneZadane = True
            End If
        End If


        ' An unset due date, Date.MinValue, defaults to seven days after today.
        If Saldo.DatumSplatnosti = Date.MinValue Then Saldo.DatumSplatnosti = Today.AddDays(7)

        ' No Predpis item yet, either on a new record or because none was found, so one is created
        ' and attached to Saldo. If a DokladPol is supplied, its absolute amounts prefill Predpis
        ' and CmPredpis.
        If ManualPredpis Is Nothing Then


            ManualPredpis = New tSaldoPol(Saldo.Session)
            ManualPredpis.Saldo = Saldo
            ManualPredpis.ManualneZadane = True
            ManualPredpis.Typ = eSaldoPolTyp.Predpis
            ManualPredpis.Datum = Now
            If Not DokladPol Is Nothing Then
                ManualPredpis.Predpis = DokladPol.CiastkaAbs
                ManualPredpis.CmPredpis = DokladPol.CiastkaCMAbs
            End If
            Saldo.Polozky.Add(ManualPredpis)
        End If

        ' The Úhrada item is created only when there is no DokladPol. With a DokladPol,
        ' ManualUhrada can stay Nothing, and the payment editors further down are then left
        ' unbound.
        If DokladPol Is Nothing Then
            If ManualUhrada Is Nothing Then
                ManualUhrada = New tSaldoPol(Saldo.Session)
                ManualUhrada.Saldo = Saldo
                ManualUhrada.Typ = eSaldoPolTyp.Úhrada
                ManualUhrada.ManualneZadane = True
                ManualUhrada.Datum = Now
                Saldo.Polozky.Add(ManualUhrada)
            End If
        End If

        ' An unspecified agenda defaults to Pohladavka. The agenda drives the account criteria and
        ' the Typ mapping at save time.
        If Saldo.Agenda = eSaldoAgenda.Nešpecifikované Then
            Saldo.Agenda = eSaldoAgenda.Pohladavka
        End If

        ' The SplatkovyKalendar child grid is edit-only. Copy, new and delete are switched off
        ' before InitAsChildEdit binds it to Saldo.
        UPanelGridSplKalendar.VypniCopy()
        UPanelGridSplKalendar.NovyDisabled = True
        UPanelGridSplKalendar.VymazDisabled = True
        UPanelGridSplKalendar.InitAsChildEdit(Saldo, "SplatkovyKalendar", GetType(EditSplatkovyKalendar), AplikaciaWin, True, Nothing, True)


        ' These amount editors bind to the item objects, not to Saldo, and each gets rounding mode
        ' Cele_Koruny. BCalcEditPredpisBezDPH gets rounding but no binding: Load fills it and
        ' BeforeEditObjectSave reads it.
        SpolFun.BindXpoTextEdit(BCalcEditPredpis, "Predpis", ManualPredpis, ManualPredpis, False)
        BCalcEditPredpis.NastavZaokruhlenie(eZaokruhlenie.Cele_Koruny, "")
        BCalcEditPredpisBezDPH.NastavZaokruhlenie(eZaokruhlenie.Cele_Koruny, "")
        SpolFun.BindXpoTextEdit(BCalcEditPredpisCM, "CmPredpis", ManualPredpis, ManualPredpis, False)
        BCalcEditPredpisCM.NastavZaokruhlenie(eZaokruhlenie.Cele_Koruny, "")

        ' The payment amount and date editors are bound only when ManualUhrada was guaranteed
        ' above, i.e. without a DokladPol.
        If DokladPol Is Nothing Then
            SpolFun.BindXpoTextEdit(BCalcEditUhrada, "Uhrada", ManualUhrada, ManualUhrada, False)
            BCalcEditUhrada.NastavZaokruhlenie(eZaokruhlenie.Cele_Koruny, "")
            SpolFun.BindXpoTextEdit(BCalcEditUhradaCm, "CmUhrada", ManualUhrada, ManualUhrada, False)
            BCalcEditUhradaCm.NastavZaokruhlenie(eZaokruhlenie.Cele_Koruny, "")
            BindXpoTextEd(BDateEditPoslUhr, "Datum", ManualUhrada)
        End If

        ' The document-kind lookup writes into ManualPredpis and offers only tDruhUctDokladu rows
        ' with Neplatny=False.
        SpolFun.BindXpoLookupView(BLookUpEditDruhDokladu, "Druh", GetView(Of tDruhUctDokladu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Neplatny=False"), Nothing), "DruhDokladu!", {"Druh", "Nazov"}, ManualPredpis, 0, -1, "EditValueObject")
        BindXpoTextEdit(BTextEditVarSymbol, "VarSymbol")
        BindXpoTextEdit(BTextEditCisloDokladu, "CisloDokladu")

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditAgenda, GetType(eSaldoAgenda), "Agenda", Saldo, False)
        ' Nešpecifikované, Osoat and SocPoist are removed from the agenda choices. The save
        ' mapping still handles Osoat and SocPoist.
        BLookUpEditAgenda.OdstranItem(eSaldoAgenda.Nešpecifikované, eSaldoAgenda.Osoat, eSaldoAgenda.SocPoist)

        BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of tOrganizacia)(), $"{NameOf(Saldo.Organizacia)}!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)

        ' The bank account lookup lists the current organization's accounts. With no organization
        ' it has no source and stays disabled until the organization handler enables it.
        Dim vBankoveUcty As XPCollectionSun = Saldo.Organizacia?.BankoveUcty

        If vBankoveUcty Is Nothing Then BLookUpEditBankovyUcet.Enabled = False
        BindXpoLookup(BLookUpEditBankovyUcet, "IBAN", vBankoveUcty, "BankovyUcet!", {"IBAN", "Popis", "BankUstav.Nazov", "CisloUctu"})

        Dim tentoSubjektOid As Guid = EditUnitOfWork.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid
        Dim vystaviteliaObjekty As New XPCollectionSun(EditUnitOfWork, GetType(tBankovyUcet), DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", tentoSubjektOid))
        BindXpoLookupView(BLookUpEditMena, "KodMeny", GetView(Of tMena)(Nothing, Nothing), "Mena!", {"KodMeny", "Nazov"}, 0)

        Dim ZakazkaDH3 As New QueryHelper(DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad)), Nothing, "New(Oid)", "", "")
        SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditZakazka, GetDisplayMemberPripad(AplikaciaData), ZakazkaDH3, "Zakazka!", GetStlpcePripad(AplikaciaData), Saldo, 0, 750)

        ' Runs before the account lookup is bound, because it fills criteriaUcet. Passing False
        ' skips pushing the criteria into a lookup that is not bound yet.
        ZmenCriteriaUctuProc(False)

        SpolFun.BindXpoLookupView(BLookUpEditUcetNorritec, "Ucet", GetView(Of tUcetAnalytika)(criteriaUcet, Nothing), "Ucet!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, Saldo, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(pBLookUpEditXpcHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!", {NameOf(tHS.Cislo), NameOf(tHS.Nazov)}, Saldo, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(Nothing), "Zodpovedny!", {"LoginMeno"}, Saldo, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditStav, "Nazov", GetView(Of tStavSaldo)(Nothing, Nothing), "Stav!", {NameOf(tStavSaldo.Nazov)}, Saldo, 0, -1, "EditValueObject")


        BindXpoTextEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BDateEditDatSplat, "DatumSplatnosti")
        Dim vKodMeny As String = Saldo.Mena?.KodMeny


        BindXpoCheckEdit(BCheckEditCudziaMena, "CudziaMena")
        BindXpoCheckEdit(BCheckEditDobropis, "Dobropis")
        BindXpoCheckEdit(BCheckEditNedavatDoPrikazu, "NedavatDoPrikazu")
        BindXpoCheckEdit(BCheckEditNepocitatPenale, "NepocitatPenale")
        BindXpoTextEdit(BTextEditCisloOP, "CisloOP")

        BindXpoTextEdit(BCalcEditPoslanePocstav, "PoslanePocStav")
        BindXpoTextEdit(BDateEditPoslanePocstav, "PoslanePocstavDatum")
        BindImageComboBoxEditEnum(BImageComboBoxEditFormaUhrady, GetType(eFormaUhrady), "FormaUhrady", False)
        BindXpoTextEdit(BCalcEditNulSplat, "NultaSplatka")
        BindXpoTextEdit(BDateEditDatNulSpla, "NultaSplatkaDatum")
        BindXpoTextEdit(BSpinEditPocSplat, "PocetSplatok")
        BindXpoTextEdit(BSpinEditMesiacSplatky, "MesiacSplatky")
        BindXpoCheckEdit(BCheckEditRocnaSplatka, "RocnaSplatka")
        BindXpoTextEdit(BSpinEditDenSplatky, "DenSplatky")
        NastavViditelnostMesiacaSplatky()
        ' Bound by Guid to PohybClenenieOid. Shown sets this item's visibility from the AppJU
        ' license flag.
        BindXpoLookupViewGuid(BLookUpEditXpcPohyb, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing), "PohybClenenieOid", {"DruhPohybu", "NazovPohybu"}, 0)
    End Sub

    ''' <summary>
    ''' zabindovat trebas BindXpoTextEdit zo vsetkymi atributami
    ''' </summary>
    Public Sub BindXpoTextEd(lTextEdit As TextEdit, lXpoField As String, EditCollection As XPObjectObneDor)
        ' Binds EditValue to a property of the given object rather than the form's edit object,
        ' with formatting on and write-back on validation.
        With lTextEdit
            .DataBindings.Add(New Binding("EditValue", EditCollection, lXpoField, True, DataSourceUpdateMode.OnValidation))

            .Properties.MaxLength = EditCollection.oAplikaciaData.GetMaxPropertySize(EditObject.GetType, lXpoField, False)
        End With
    End Sub


    Private Function AktualizujSumarCM()


        If DataSpolFun.MaHodnotu(BLookUpEditMena.EditValue) Then

        Else

        End If


        Return True
    End Function


    Private Sub pBSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged

        ' An empty organization falls to the Else branch, which disables the bank account lookup.
        If DataSpolFun.MaHodnotu(BSearchLookUpEditOrganizacia.EditValue) Then

            BLookUpEditBankovyUcet.Enabled = True

            ' Compares new and old values by reference, so reselecting the same object counts as
            ' no change.
            Dim v_zmena As Boolean = Not BSearchLookUpEditOrganizacia.EditValue Is BSearchLookUpEditOrganizacia.OldEditValue
            Dim vOrganizacia As tOrganizacia = CType(DirectCast(sender, bSearchLookUpEditXno).EditValueObject, tOrganizacia)

            ' Acts only after the form has loaded, so setting the value during initial binding
            ' does not replace the saved bank account.
            If v_zmena And Loaded Then

                DirectCast(EditObject, tSaldo).Organizacia = vOrganizacia
                ' An organization without a main account gets its first bank account as
                ' HlavnyUcet, which then becomes the selected account. With zero accounts the
                ' selection is left as it is.
                If vOrganizacia.HlavnyUcet Is Nothing Then
                    If vOrganizacia.BankoveUcty.Count > 0 Then vOrganizacia.HlavnyUcet = vOrganizacia.BankoveUcty(0)
                End If

                If BLookUpEditBankovyUcet IsNot Nothing Then
                    ' Repoints the lookup to the newly chosen organization's accounts. Inicializuj
                    ' bound it to the accounts of the organization present at load.
                    BLookUpEditBankovyUcet.Properties.DataSource = Saldo.Organizacia?.BankoveUcty
                End If

                BLookUpEditBankovyUcet.ParentObject = Saldo.Organizacia
                If vOrganizacia.HlavnyUcet IsNot Nothing Then
                    BLookUpEditBankovyUcet.EditValue = vOrganizacia.HlavnyUcet
                End If

            End If
        Else
            BLookUpEditBankovyUcet.Enabled = False
        End If
    End Sub

    Private Sub BCheckEditCudziaMena_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditCudziaMena.EditValueChanged
        ' Writes the flag to Saldo at once instead of waiting for binding validation, so
        ' PrepniZahranicnu sees the new value.
        Saldo.CudziaMena = BCheckEditCudziaMena.Checked
        PrepniZahranicnu()
    End Sub

    ''' <summary>
    ''' Shows or hides the currency and CM amount items together. Labels are refreshed only when
    ''' they become visible.
    ''' </summary>
    Private Sub PrepniZahranicnu()
        If Saldo.CudziaMena Then
            layMena.ContentVisible = True
            layPredpisCM.ContentVisible = True
            layUhradeneCM.ContentVisible = True
            PrepniZahranicnuMenu()
        Else
            layMena.ContentVisible = False
            layPredpisCM.ContentVisible = False
            layUhradeneCM.ContentVisible = False

        End If
    End Sub

    ''' <summary>
    ''' Labels carry the currency code, e.g. "Predpis EUR", and generic texts when no currency is
    ''' chosen.
    ''' </summary>
    Private Sub PrepniZahranicnuMenu()
        If Saldo.Mena IsNot Nothing Then
            layPredpisCM.Text = "Predpis " & Saldo.Mena.KodMeny
            layUhradeneCM.Text = "Úhrada " & Saldo.Mena.KodMeny
        Else
            layPredpisCM.Text = "Predpis v CM"
            layUhradeneCM.Text = "Úhr. v CM"
        End If
    End Sub

    ''' <summary>
    ''' naplnit polozky saldo podla lookupov
    ''' </summary>
    Private Sub EditSaldoManual_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' The Predpis item takes its account, HS, document number and date from Saldo, so the
        ' header fields edited on the form reach the item.
        If ManualPredpis IsNot Nothing Then
            ManualPredpis.Ucet = Saldo.Ucet
            ManualPredpis.HS = Saldo.HS
            ManualPredpis.CisloDokladu = Saldo.CisloDokladu
            ManualPredpis.Datum = Saldo.Datum
            ManualPredpis.ZauctUhr = True
        End If
        ' Dph is Saldo.Predpis minus the entered amount without Dph. For example, 120 and 100 give
        ' 20. An empty or zero entry leaves Dph unchanged.
        If DataSpolFun.MaHodnotu(BCalcEditPredpisBezDPH.EditValue) Then
            If CType(BCalcEditPredpisBezDPH.EditValue, Decimal) <> 0 Then Saldo.Dph = Saldo.Predpis - CType(BCalcEditPredpisBezDPH.EditValue, Decimal)
        End If

        If ManualUhrada IsNot Nothing Then
            ManualUhrada.Ucet = Saldo.Ucet
            ' The Úhrada item inherits HS and Zakazka from the Predpis item only if it has none of
            ' its own. ManualPredpis is not checked for Nothing here because Inicializuj always
            ' leaves it set.
            If ManualUhrada.HS Is Nothing And ManualPredpis.HS IsNot Nothing Then
                ManualUhrada.HS = ManualPredpis.HS
            End If
            If ManualUhrada.Zakazka Is Nothing And ManualPredpis.Zakazka IsNot Nothing Then
                ManualUhrada.Zakazka = ManualPredpis.Zakazka
            End If
            ManualUhrada.ZauctUhr = True
            ' A payment item with both amounts zero is deleted rather than saved.
            If ManualUhrada.Uhrada = 0 And ManualUhrada.CmUhrada = 0 Then ManualUhrada.Delete()
        End If

        ' Maps agenda groups to Typ. For example, SocPoist and VystDoZvazCesta share Pohľadávky,
        ' and any agenda not listed gets Žiadne.
        Select Case Saldo.Agenda
            Case eSaldoAgenda.Pohladavka,
                 eSaldoAgenda.SocPoist,
                 eSaldoAgenda.VystDoZvazCesta
                Saldo.Typ = eTypNorritec.Pohľadávky
            Case eSaldoAgenda.Dodavatelka,
                 eSaldoAgenda.Osoat,
                 eSaldoAgenda.PrijmutaDoZvazCesta
                Saldo.Typ = eTypNorritec.Dodavatelka
            Case eSaldoAgenda.VydanaVystavena
                Saldo.Typ = eTypNorritec.VydanaVystavena
            Case eSaldoAgenda.PrijataVystavena
                Saldo.Typ = eTypNorritec.PrijataVystavena
            Case Else
                Saldo.Typ = eTypNorritec.Žiadne
        End Select


    End Sub

    Private Sub EditSaldoManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        ' With a document item, the Predpis item copies its Zakazka and DruhDokladu. This happens
        ' at Load, after Inicializuj has created or found ManualPredpis.
        If DokladPol IsNot Nothing Then
            ManualPredpis.Zakazka = DokladPol.Zakazka
            ManualPredpis.DruhDokladu = DokladPol.DruhDokladu
        End If

        ' Rebuilds the amount without Dph as Predpis minus Dph, the inverse of the save
        ' computation, so a reopened record shows the same figure. For example, 120 and 20 show
        ' 100.
        If Saldo.Dph <> 0 Then
            BCalcEditPredpisBezDPH.EditValue = Saldo.Predpis - Saldo.Dph
        End If

        ' Applies the currency visibility from the stored CudziaMena flag.
        PrepniZahranicnu()
    End Sub

    Private Sub ZmenCriteriaUctuProc(reload As Boolean)
        ' Fills criteriaUcet for analytic accounts according to the agenda. The label then reads
        ' MD or DL by agenda group, and any other agenda keeps the previous label.
        uPanelGridSaldo.DajCriteriaPreAnalUcty(criteriaUcet, True, Saldo.Agenda)
        If Saldo.Agenda = eSaldoAgenda.Pohladavka Or Saldo.Agenda = eSaldoAgenda.VystDoZvazCesta Or Saldo.Agenda = eSaldoAgenda.VydanaVystavena Then
            LayoutControlItemUcetNorritec.Text = "Účet MD"
        ElseIf Saldo.Agenda = eSaldoAgenda.Dodavatelka Or Saldo.Agenda = eSaldoAgenda.PrijmutaDoZvazCesta Or Saldo.Agenda = eSaldoAgenda.PrijataVystavena Then
            LayoutControlItemUcetNorritec.Text = "Účet DL"
        End If
        ' With reload, the refreshed criteria are pushed into the already bound account lookup.
        If reload Then BLookUpEditUcetNorritec.aplkViewCriteria(criteriaUcet)
        ' Under the AppJU license the account item is hidden regardless of agenda.
        If AplikaciaData.Licencie.AppJU Then
            LayoutControlItemUcetNorritec.ContentVisible = False
        End If

    End Sub

    Private Sub BLookUpEditAgenda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BLookUpEditAgenda.SelectedIndexChanged
        ' BeginInvoke queues the criteria update to run after this event returns. It is skipped
        ' before load because Inicializuj already computed the criteria.
        If Loaded Then BeginInvoke(New ZmenCriteriaUctu(AddressOf ZmenCriteriaUctuProc), True)
    End Sub

    Private Sub UcStyriEditTlacitka1_SkokPredUloz(coStlacil As ucStyriEditTlacitka.eTlacitko, ByRef VykonajTlacitko As Boolean) Handles UcStyriEditTlacitka1.PredVykonanimClickTlacitka

    End Sub

    Private Sub BLookUpEditMena_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMena.EditValueChanged
        PrepniZahranicnuMenu()
    End Sub

    Private Sub EditSaldoManual_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' A Predpis-type document item hides the payment fields and locks the date, amounts and
        ' document number that come from the document, then focuses the due date.
        If Not DokladPol Is Nothing Then
            If DokladPol.TypNorritec = eSaldoPolTyp.Predpis Then
                layDatumUhrady.ContentVisible = False
                layUhradene.ContentVisible = False
                layUhradeneCM.ContentVisible = False

                BDateEditDatum.Enabled = False
                BCalcEditPredpis.Enabled = False
                BCalcEditPredpisCM.Enabled = False
                ' The CM group stays visible for foreign-currency records so the foreign amounts
                ' remain shown.
                If Not Saldo.CudziaMena Then layCM.ContentVisible = False
                BTextEditCisloDokladu.Enabled = False

                ActiveControl = BDateEditDatSplat
            End If
        Else
            ' Without a document item, all payment parts are shown and focus starts on the date.
            layDatumUhrady.ContentVisible = True
            layUhradene.ContentVisible = True
            layCM.ContentVisible = True
            ActiveControl = BDateEditDatum
        End If

        If AplikaciaData.Licencie.AppJU Then
            BLayoutControlItemPohyb.ContentVisible = True
        Else
            BLayoutControlItemPohyb.ContentVisible = False
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' A layout saved as version "3" keeps its customization but restores the NepocitatPenale
        ' item. It goes below NedavatDoPrikazu when that item is visible, otherwise into the root
        ' group. Any other earlier version resets the layout.
        Select Case e.PreviousVersion
            Case "3"
                If LayoutControlItemNepocitatPenale.IsHidden Then
                    If LayoutControlItemNedavatDoPrikazu.IsHidden Then
                        LayoutControlItemNepocitatPenale.RestoreFromCustomization(LayoutControlGroup1)
                    Else
                        LayoutControlItemNepocitatPenale.RestoreFromCustomization(LayoutControlItemNedavatDoPrikazu, InsertType.Bottom)
                    End If
                End If
            Case Else
                LayoutUpgradeReset(sender, e)
        End Select

    End Sub

    Private Sub BLookUpEditBankovyUcet_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BLookUpEditBankovyUcet.ButtonClick
        ' Only the Glyph button runs the IBAN check. The ICDPH and IBAN arguments are Nothing when
        ' no organization or bank account is set.
        If Not e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then Exit Sub
        SpolFunES.KontrolaIbanNaFS(Saldo.Organizacia?.ICDPH, Saldo.BankovyUcet?.IBAN)
    End Sub

End Class
