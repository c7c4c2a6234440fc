' Keeps the edited document led and the form's dependent lookups in step when the user changes the
' document type, organisation, establishment or job. A type change is first checked against linked
' invoices and the grid the form was opened from. It then goes onto led, which recomputes each
' item's VAT mode and the totals and sets the credit-note flag and currency. An organisation
' change copies its billing address, delivery address and main bank account into the document and
' filters the address, bank account, person and job lookups by its Oid. The filters live in the
' shared collections Adresy, AdresyAll and BankUcty. Most steps run only once Loaded is true or
' when forced by nasilu, so events raised while the form is still being filled do not overwrite
' stored values.
Imports DevExpress.Data.Filtering

Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports ObneDor.EcoSun.Data

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDoklad
    Inherits Fw.Win._frmEditDetail

#Region " Declarations "

#End Region

    ''' <summary>
    ''' True only when EditDokladFS exists, has an internal or external movement type, and DL is
    ''' set; with no EditDokladFS the answer is False.
    ''' </summary>
    Private Function SkladovyDoklad() As Boolean
        If EditDokladFS Is Nothing Then Return False
        Return (EditDokladFS.TpohInterny Or EditDokladFS.TpohExterny) And EditDokladFS.DL
    End Function

#Region " Doklad "

    ''' <summary>
    ''' Re-entry guard for reverting the type lookup. Assigning EditValue raises EditValueChanged
    ''' again, and the nested call sees this flag set, so it neither shows the message nor reverts a
    ''' second time. NonPersistent keeps XPO from storing it.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent()>
    Private Property vratenieZmenyTypuDokladuUzPrebieha As Boolean

    ''' <summary>
    ''' nasilu applies the type even if the value did not change or the form is not loaded. zfaktury
    ''' is True when the form was opened from an invoice grid.
    ''' </summary>
    Private Sub ZmenaTypuDokladu(ByVal nasilu As Boolean, e As System.EventArgs, zfaktury As Boolean)
        Dim lTypDokladuNew As Object = pbLookUpTypDokladu.EditValue
        Dim lTypDokladuOld As Object = pbLookUpTypDokladu.OldEditValue
        ' EditValueChanged passes plain EventArgs, so the values come from the editor. A
        ' ChangingEventArgs carries the pending new value and the value it replaces.
        If TypeOf e Is ChangingEventArgs Then
            lTypDokladuNew = CType(e, ChangingEventArgs).NewValue
            lTypDokladuOld = CType(e, ChangingEventArgs).OldValue
        End If
        'Pri OPF kontrolujem ci uz nie je vystavena FA
        If TypeOf EditObject Is tDokladOPF Then
            If MaHodnotu(lTypDokladuNew) And MaHodnotu(lTypDokladuOld) And Loaded Then
                ' Only a move away from a type whose movement code is in 400..499 is checked. For
                ' example, 410 to 420 is blocked when a linked document is an invoice, while 310
                ' to 420 is not checked here.
                If CType(lTypDokladuNew, tDokladTyp).TypPohybu.Kod <> CType(lTypDokladuOld, tDokladTyp).TypPohybu.Kod AndAlso CType(lTypDokladuOld, tDokladTyp).TypPohybu.Kod >= 400 AndAlso CType(lTypDokladuOld, tDokladTyp).TypPohybu.Kod < 500 Then
                    For Each lDokladOPF2FS As tDokladOPF2FS In CType(EditObject, tDokladOPF).DokladyFS
                        If lDokladOPF2FS.DokladFS.JeFA Then
                            If Not vratenieZmenyTypuDokladuUzPrebieha Then
                                vratenieZmenyTypuDokladuUzPrebieha = True
                                Info.Oznam("Zmena typu dokladu nie je dovolená!",
                                      "K tomuto dokladu je vystavená faktúra.")
                                ' Putting the old value back re-enters this method through
                                ' EditValueChanged; the flag set just above makes that nested call
                                ' skip straight to Exit Sub.
                                pbLookUpTypDokladu.EditValue = lTypDokladuOld
                                vratenieZmenyTypuDokladuUzPrebieha = False
                            End If
                            ' Leaves before the type is written to led, so led keeps its previous
                            ' type. The grid and follow-up hooks at the end are skipped too.
                            Exit Sub
                        End If
                    Next
                End If
            End If
        End If
        'Aj pre FA kontrola či je nie zmena typu z 101 na 201 pri FA a pri DL z 201 na 101
        If MaHodnotu(lTypDokladuNew) And Loaded Then
            ' From an invoice grid, codes 201 and 101 are refused. The method exits before the
            ' type reaches led, so neither the totals nor the items grid are updated.
            If zfaktury AndAlso CType(lTypDokladuNew, tDokladTyp).TypPohybu.Kod = 201 Then
                Info.Oznam("Zmena typu dokladu na typ 201 nie je dovolená!",
                      "Typ 201 je typ pre dodací list.")
                Exit Sub
            End If
            If zfaktury AndAlso CType(lTypDokladuNew, tDokladTyp).TypPohybu.Kod = 101 Then
                Info.Oznam("Zmena typu dokladu na typ 101 nie je dovolená!",
                      "Typ 101 je typ pre dodací list.")
                Exit Sub
            End If
        End If
        ' Parsed as ((Not new Is old) And Loaded) Or nasilu, comparing object references. A forced
        ' call applies the type even before the form is loaded.
        If Not lTypDokladuNew Is lTypDokladuOld And Loaded Or nasilu Then
            ' When led has no type yet, led is left as it is here and only the credit-note and
            ' currency step below runs.
            If Not (led.Typ Is Nothing) Then
                ' The editor may hold DBNull for an empty selection; it is turned into Nothing
                ' before the cast.
                led.Typ = If(IsDBNull(lTypDokladuNew), Nothing, CType(lTypDokladuNew, tDokladTyp))
                ' Each item's VAT mode is recomputed from the new type before Prepocet, so the
                ' recalculated totals already use the new modes.
                For Each lPol As tPol In led.PolozkyBase
                    lPol.DphPlnenie = led.DajDphPlnenie(lPol, False)
                Next
                led.Prepocet()
                NastavRTFpanely()
            End If
            If MaHodnotu(lTypDokladuNew) Then NastavMenuADobropis(CType(lTypDokladuNew, tDokladTyp))
        End If
        ' Runs on every path that reaches here, including an unchanged value, so the items grid is
        ' enabled exactly when a type is selected.
        NastavGridPoloziek()
        ' Overridable hook with an empty body here; derived forms add their own steps after a type
        ' change.
        DalsiePriZmeneTypu()
    End Sub

    ''' <summary>
    ''' Copies the type's credit-note flag to led. When AkaCena is 1..8 it also reads the setting
    ''' named "MenaCeny" plus that number, so AkaCena 3 reads MenaCeny3. Zero or 9 and above leave
    ''' the currency unchanged.
    ''' </summary>
    Private Sub NastavMenuADobropis(typ As tDokladTyp)
        If typ Is Nothing Then Exit Sub
        led.Dobropis = typ.Dobropis
        If typ.AkaCena > 0 And typ.AkaCena < 9 Then
            Dim lMena As tMena = CType(CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GetMemberValue("MenaCeny" & CInt(typ.AkaCena).ToString), tMena)
            ' The currency is fetched again through EditUnitOfWork so led points at an object of
            ' the form's own session, as XPO does not allow references across sessions.
            If lMena IsNot Nothing Then led.Mena = EditUnitOfWork.GetObjectByOid(Of tMena)(lMena)
        End If
    End Sub

    Private Sub BGridLookUpEditTypDokladu_EditValueChanged(sender As Object, e As System.EventArgs) Handles pbLookUpTypDokladu.EditValueChanged
        ' With no ParentPanel the null-conditional gives Nothing, and TypeOf Nothing is False, so
        ' zfaktury is False.
        Dim zfaktury As Boolean = TypeOf ParentPanel?.ParentForm Is GridVEFA Or TypeOf ParentPanel?.ParentForm Is GridPEFA
        ZmenaTypuDokladu(False, e, zfaktury)
    End Sub


    Public Overridable Sub DalsiePriZmeneTypu()
    End Sub

    Private Sub NastavRTFpanely()

    End Sub

    ''' <summary>
    ''' Overridable so derived forms can use a different rule; by default the items are editable
    ''' only once a type is selected.
    ''' </summary>
    Protected Overridable Sub NastavGridPoloziek()
        EnabledPolozky(MaHodnotu(pbLookUpTypDokladu.EditValue))
    End Sub

    ''' <summary>
    ''' The items toolbar and the grid are switched together, and only when the toolbar control can
    ''' be found; otherwise nothing changes.
    ''' </summary>
    Public Sub EnabledPolozky(ByVal lEnable As Boolean)
        Dim lPanelControlPolPanelControl As CustomBarControl = puPanelGridPol?.BarHlavny.GetBarControl
        If Not lPanelControlPolPanelControl Is Nothing Then
            lPanelControlPolPanelControl.Enabled = lEnable
            puPanelGridPol.GridControl.Enabled = lEnable
        End If
    End Sub


#End Region 'Doklad

#Region " Adresa "
    ''' <summary>
    ''' Address collection bound to EditUnitOfWork, so chosen addresses belong to the same session
    ''' as the document.
    ''' </summary>
    Private Function GetDataSource(ByVal lCriteria As CriteriaOperator) As XPCollection(Of tAdresa)
        Dim lXpc = New XPCollection(Of tAdresa)(EditUnitOfWork, lCriteria)
        Return lXpc
    End Function

    ''' <summary>
    ''' For each lookup on the form it sets the filter, then selects led's current value again by
    ''' Oid, then sets ParentObject. The value is set after the filter because changing the criteria
    ''' changes the list the value must be found in.
    ''' </summary>
    Private Sub NastavFilterAdries(ByRef lOrganizacia As tOrganizacia)
        If Not pBLookUpEditFaktAdresa Is Nothing Then
            Adresy.Criteria = CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia?.Oid)
            pBLookUpEditFaktAdresa.EditValue = led.FakturacnaAdresa?.Oid
            pBLookUpEditFaktAdresa.ParentObject = lOrganizacia
        End If
        If Not pBLookUpEditAdresaDorucenia Is Nothing Then
            ' Delivery addresses may belong to the organisation itself, to one of its
            ' establishments, or to one of its persons.
            AdresyAll.Criteria = CriteriaOperator.Parse("(Organizacia.Oid = ?) Or (Prevadzka.Organizacia.Oid = ?) Or (Osoba.Organizacia.Oid = ?)", lOrganizacia?.Oid, lOrganizacia?.Oid, lOrganizacia?.Oid)
            pBLookUpEditAdresaDorucenia.EditValue = led.AdresaDorucenia?.Oid
            pBLookUpEditAdresaDorucenia.ParentObject = lOrganizacia
        End If
        If Not pBLookUpEditBankovyUcet Is Nothing Then
            BankUcty.Criteria = CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia?.Oid)
            pBLookUpEditBankovyUcet.EditValueObject = led.BankovyUcet
            pBLookUpEditBankovyUcet.ParentObject = lOrganizacia
        End If
        NastavFilterNaPrevadzky()
    End Sub

    ''' <summary>
    ''' Under Quatavia, tDokladOVPFD documents may use any delivery address. The organisation filter
    ''' is cleared and VypniTriBodkyTlacitka is set to False.
    ''' </summary>
    Private Sub NastavFilterNaPrevadzky()
        If (AplikaciaData.SpolocneAppData.Quatavia) AndAlso TypeOf EditObject Is tDokladOVPFD Then
            AdresyAll.Criteria = Nothing
            pBLookUpEditAdresaDorucenia.VypniTriBodkyTlacitka = False
        End If
    End Sub

#End Region

#Region " Bankovy ucet "

    Private Sub pBLookUpEditVlBankovyUcet_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditVlBankovyUcet.EditValueChanged
    End Sub

#End Region

#Region " Prevadzka a Organizacia "
    ''' <summary>
    ''' Choosing an establishment sets its organisation and postal address on led, and refreshes the
    ''' organisation lookup so it shows the new value. The person panel is rebuilt even when the
    ''' establishment was cleared.
    ''' </summary>
    Private Sub pBSearchLookUpEditPrevadzka_EditValueChanged(sender As Object, e As EventArgs) Handles pBSearchLookUpEditPrevadzka.EditValueChanged
        'Nastavenie organizacie a adresy dorucenia podla prevadzky
        If MaHodnotu(pBSearchLookUpEditPrevadzka.EditValueObject) Then
            Dim lPrevadzka As tPrevadzka = CType(pBSearchLookUpEditPrevadzka.EditValueObject, tPrevadzka)
            If Not lPrevadzka Is Nothing Then
                led.Organizacia = lPrevadzka.Organizacia
                pBSearchLookUpEditOrganizacia.RefreshDataSource()
                led.AdresaDorucenia = lPrevadzka.PostovaAdresa
            End If
        End If
        InitPanelOsoba()
    End Sub
    Private Sub pBSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles pBSearchLookUpEditOrganizacia.EditValueChanged
        ' Not forced, so the organisation defaults are applied only when the value really changed
        ' and the form is loaded.
        RefreshChildCollections(pBSearchLookUpEditOrganizacia, False)
        If led IsNot Nothing AndAlso CType(led, XpoEcoSun).AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Wood AndAlso led.Organizacia IsNot Nothing Then
            Dim typy As Type() = {GetType(tDokladVE), GetType(tDokladODPFV), GetType(tDokladCP)}
            ' Compares the exact runtime type, so types derived from these three do not get the
            ' price warning.
            If typy.Contains(CType(led, Object).GetType) Then
                If CInt(led.Organizacia.AkaCena) <> 0 Then
                    Info.Vystraha($"Zvolená organizácia má nastavenú: {EnumHelper.GetDescription(led.Organizacia.AkaCena)}")
                End If
            End If
        End If
        If AplikaciaData.SpolocneAppData.Benzol AndAlso Loaded Then OknoPoznamkyBenzol(led)
        SkontrolujNevybaveneDokladyOrganizacie()
        Dim lOrganizacia = led?.Organizacia
        If lOrganizacia IsNot Nothing Then
            ' The organisation's note is shown only on tDokladOPF documents and only when it is
            ' not empty.
            If lOrganizacia.UpozornenieOPF.IsNotEmpty AndAlso TypeOf led Is tDokladOPF Then
                Info.Vystraha(lOrganizacia.UpozornenieOPF)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raised when the organisation record was edited from the form. The forced refresh would
    ''' replace both addresses with the organisation's defaults, so their Oids are saved first and
    ''' put back into the lookups afterwards. Drawing is paused meanwhile.
    ''' </summary>
    Private Sub pBSearchLookUpEditOrganizacia_MenilNaFolmulari() Handles pBSearchLookUpEditOrganizacia.MenilNaFormulari
        SuspendDrawing(Me)
        Dim lOrganizacia = led.Organizacia
        Dim faktAdresa = led.FakturacnaAdresa?.Oid
        Dim dorucAdresa = led.AdresaDorucenia?.Oid
        RefreshChildCollections(pBSearchLookUpEditOrganizacia, True)
        pBLookUpEditFaktAdresa.EditValue = faktAdresa
        pBLookUpEditAdresaDorucenia.EditValue = dorucAdresa
        ResumeDrawing(Me)
    End Sub

    Public Overrides Sub EditObjectCreating()
        MyBase.EditObjectCreating()
    End Sub

    ''' <summary>
    ''' With an organisation selected, the three lookups are enabled, and defaults are copied from
    ''' it when it changed after loading or when nasilu forces it. Without one, the lookups are
    ''' disabled and the person and job lists lose their organisation filter. The discount and price
    ''' lists are shown on both paths.
    ''' </summary>
    Public Overridable Sub RefreshChildCollections(ByVal bSearchLookUp As bSearchLookUpEditXno, ByVal nasilu As Boolean)
        If MaHodnotu(pBSearchLookUpEditOrganizacia.EditValue) Then
            If Not pBLookUpEditAdresaDorucenia Is Nothing Then pBLookUpEditAdresaDorucenia.Enabled = True
            If Not pBLookUpEditFaktAdresa Is Nothing Then pBLookUpEditFaktAdresa.Enabled = True
            If Not pBLookUpEditBankovyUcet Is Nothing Then pBLookUpEditBankovyUcet.Enabled = True
            ' Compared by reference; a forced call with the same value gives nezhoda False.
            Dim nezhoda = (pBSearchLookUpEditOrganizacia.EditValue IsNot pBSearchLookUpEditOrganizacia.OldEditValue)
            Dim lOrganizacia As tOrganizacia = CType(bSearchLookUp.EditValueObject, tOrganizacia)
            If nasilu Then
            End If
            ' Parsed as (nezhoda And Loaded) Or nasilu.
            If nezhoda And Loaded Or nasilu Then
                CType(EditObject, tDoklad).Organizacia = lOrganizacia
                If Not pBSearchLookUpEditOrganizacia Is Nothing Then pBSearchLookUpEditOrganizacia.EditValue = led.Organizacia?.Oid
                If Not pBLookUpEditFaktAdresa Is Nothing Then
                    CType(EditObject, tDoklad).FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
                    Adresy.Criteria = CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia?.Oid)
                    pBLookUpEditFaktAdresa.EditValue = led.FakturacnaAdresa?.Oid
                    pBLookUpEditFaktAdresa.ParentObject = lOrganizacia
                End If
                'Fakturacna adresa
                '-----------------------------------------------------------------------------------
                'Adresa dorucenia
                If Not pBLookUpEditAdresaDorucenia Is Nothing Then
                    ' The delivery address defaults to the organisation's postal address, falling
                    ' back to its billing address.
                    If Not lOrganizacia.PostovaAdresa Is Nothing Then
                        CType(EditObject, tDoklad).AdresaDorucenia = lOrganizacia.PostovaAdresa
                        pBLookUpEditAdresaDorucenia.EditValue = lOrganizacia.PostovaAdresa?.Oid
                    Else
                        CType(EditObject, tDoklad).AdresaDorucenia = lOrganizacia.FakturacnaAdresa
                        pBLookUpEditAdresaDorucenia.EditValue = lOrganizacia.FakturacnaAdresa?.Oid
                    End If
                    AdresyAll.Criteria = CriteriaOperator.Parse("(Organizacia.Oid = ?) Or (Prevadzka.Organizacia.Oid = ?) Or (Osoba.Organizacia.Oid = ?)", lOrganizacia?.Oid, lOrganizacia?.Oid, lOrganizacia?.Oid)
                    ' This must follow the criteria assignment above, since under Quatavia it
                    ' replaces that filter for tDokladOVPFD.
                    NastavFilterNaPrevadzky()
                    pBLookUpEditAdresaDorucenia.ParentObject = lOrganizacia
                End If
                'Adresa dorucenia
                '-----------------------------------------------------------------------------------
                If Not pBLookUpEditBankovyUcet Is Nothing Then
                    ' The organisation's main account becomes the document's account, and the
                    ' lookup is then filtered to that organisation's accounts.
                    CType(EditObject, tDoklad).BankovyUcet = CType(led.Organizacia, tOrganizaciaBase).HlavnyUcet
                    BankUcty.Criteria = CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia?.Oid)
                    pBLookUpEditBankovyUcet.EditValue = CType(led.Organizacia, tOrganizaciaBase).HlavnyUcet?.Oid
                    pBLookUpEditBankovyUcet.ParentObject = lOrganizacia
                End If
                NastavValue_ClenskyStat()
                NastavKolekciuNaZakazke(lOrganizacia, pBSearchLookUpEditZakazka, led)
                ' Person, e-mail and mobile are cleared only on a real change, so a forced refresh
                ' with the same organisation keeps the contact.
                If nezhoda AndAlso Not pBSearchLookUpEditOsoba Is Nothing AndAlso led IsNot Nothing Then
                    led.Osoba = Nothing
                    led.DokladMail = Nothing
                    led.Mobil = Nothing
                End If
                NastavKolekciuNaOsobe(lOrganizacia)
                InitPanelOsoba()
            End If
            ' Shown on both the applied and the skipped path, so the displayed discount always
            ' follows the selected organisation.
            ZobrazOdberatelskuZlavu(lOrganizacia.OdberatelskaZlava)
        Else
            ZakazPrvkyZOrganizacie()
            NastavKolekciuNaZakazke(Nothing, Me.pBSearchLookUpEditZakazka, led)
            NastavKolekciuNaOsobe(Nothing)
            InitPanelOsoba()
            ZobrazOdberatelskuZlavu(0)
        End If
        ZobrazCennikyOrganizacie()
    End Sub

    Private Sub NastavKolekciuNaOsobe(lOrganizacia As tOrganizacia)
        If pBSearchLookUpEditOsoba Is Nothing Then Exit Sub
        ' Under ElneNex, the person list ignores the document's organisation. It offers only
        ' people of the own organisation whose Kategoria1 is "Skladník".
        If AplikaciaData.SpolocneAppData.ElneNex Then
            ' The filter uses the own organisation's Oid from the global settings, combined with
            ' the Kategoria1 name condition.
            Dim lFilter = CriteriaOperator.Parse($"{NameOf(tOsoba.Organizacia)}.Oid = ? ", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            pBSearchLookUpEditOsoba.UpdateWhere(CriteriaOperator.And(lFilter, CriteriaOperator.Parse("Kategoria1.Nazov=?", "Skladník")))
        Else
            If Not lOrganizacia Is Nothing Then
                pBSearchLookUpEditOsoba.UpdateWhere(CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia.Oid))
            Else
                pBSearchLookUpEditOsoba.UpdateWhere(CriteriaOperator.Parse(Nothing))
            End If
        End If
    End Sub

    ''' <summary>
    ''' People are taken from the establishment of the delivery address when there is one, otherwise
    ''' from the organisation. For example, an address belonging to establishment P lists P's
    ''' persons. With neither, only persons with no organisation and no establishment are offered.
    ''' PoznamkaKZakazke holds the organisation's jobs named "Poznámka k zákazke".
    ''' </summary>
    Private Sub InitPanelOsoba()
        Dim lOrganizacia As tOrganizacia = led.Organizacia
        Dim lPrevadzka As tPrevadzka = led.AdresaDorucenia?.Prevadzka
        Dim lOrgPrevBase As tOrganizaciaBase = CType(IIf(lPrevadzka IsNot Nothing, lPrevadzka, lOrganizacia), tOrganizaciaBase)
        If pUPanelOsoba Is Nothing Then Exit Sub
        PoznamkaKZakazke = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPripad), CriteriaOperator.Parse("[NazovZakazky] = ? And [Organizacia.Oid] = ?", "Poznámka k zákazke", lOrganizacia?.Oid), New SortProperty())
        If lOrgPrevBase Is Nothing Then
            Dim lXpc = New XPCollectionSun(EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse("isnull(Organizacia) and isnull(Prevadzka)"))
            pUPanelOsoba.InitProperties(Me, led, lXpc)
        Else
            ' The Osoby collection is read by member name, so it works for both the establishment
            ' and the organisation type.
            pUPanelOsoba.InitProperties(Me, led, CType(lOrgPrevBase.GetMemberValue("Osoby"), XPCollectionSun))
        End If

        pUPanelOsoba.lkpOsoba.PouzitDatasourceDoVyberu = False
    End Sub

    Private Sub pBSearchLookUpEditZakazka_EditValueChanged(sender As Object, e As EventArgs) Handles pBSearchLookUpEditZakazka.EditValueChanged
        Dim lPripad As tPripad = pBSearchLookUpEditZakazka.EditValueObject
        NastavOrganizaciuPodlaZakazky(lPripad)
    End Sub

    ''' <summary>
    ''' Fills the organisation from the job only after loading, for document types
    ''' NekontrolujOrganizaciu does not exclude, and when the job has an organisation. It never
    ''' replaces an organisation that is already selected.
    ''' </summary>
    Private Sub NastavOrganizaciuPodlaZakazky(lZakazka As tPripad)
        'ak nema form loadnuty
        If Not Loaded Then Exit Sub
        'neupravuje sa pre urcite typy dokladov
        If NekontrolujOrganizaciu(led) Then Exit Sub
        'neupravuje ak sa zakazka zmazala
        If lZakazka Is Nothing Then Exit Sub
        If lZakazka.Organizacia Is Nothing Then Exit Sub
        If pBSearchLookUpEditOrganizacia Is Nothing Then Exit Sub
        'ak uz je nastavena
        If pBSearchLookUpEditOrganizacia.EditValueObject IsNot Nothing Then Exit Sub
        pBSearchLookUpEditOrganizacia.EditValueObject = lZakazka.Organizacia
    End Sub

    ''' <summary>
    ''' Reads the organisation from the lookup, not from led. With none selected, the address and
    ''' bank account lookups are disabled and unlinked from any parent object.
    ''' </summary>
    Private Sub ZakazPrvkyZOrganizacie()
        Dim lOrganizacia As tOrganizacia = Nothing
        If pBSearchLookUpEditOrganizacia IsNot Nothing Then lOrganizacia = pBSearchLookUpEditOrganizacia.EditValueObject
        If lOrganizacia Is Nothing Then
            If Not pBLookUpEditAdresaDorucenia Is Nothing Then
                pBLookUpEditAdresaDorucenia.Enabled = False
                pBLookUpEditAdresaDorucenia.ParentObject = Nothing
            End If
            If Not pBLookUpEditFaktAdresa Is Nothing Then
                pBLookUpEditFaktAdresa.Enabled = False
                pBLookUpEditFaktAdresa.ParentObject = Nothing
            End If
            If Not pBLookUpEditBankovyUcet Is Nothing Then
                pBLookUpEditBankovyUcet.Enabled = False
                pBLookUpEditBankovyUcet.ParentObject = Nothing
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
