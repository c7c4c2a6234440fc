' Builds and wires up the item-entry form for a Paragon receipt. It chooses and initializes one
' weighing device from the computer settings, and saves and restores the item grid layout as XML.
' It sets number masks, grid columns and tab order from the shop settings and the edit mode, then
' loads warehouses and VAT rates into a unit of work and binds the card search to the chosen
' warehouse. The keyboard handlers at the end route Esc, Enter, modifier+Enter, F2, F4 and F5 by
' which control is active and which buttons are enabled, and report through VyprazdnitBuffer
' whether they acted.
Imports DevExpress.Printing.Core
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Gives every item in Paragon.Polozky its type icon, so the whole grid can be refreshed after
    ''' items are loaded or changed in bulk.
    ''' </summary>
    Private Sub ObrazkyVsetkyPrirad()
        Dim Polozka As tParagonPol
        For Each Polozka In Paragon.Polozky
            ObrazokPrirad(Polozka)
        Next

    End Sub

    ''' <summary>
    ''' Maps the item type to an image name and stores that image on the item. Grouped cases share
    ''' one colour: Servis, Obal and Batoh all get "zlte.png". Any type not listed falls back to
    ''' "cierne.png".
    ''' </summary>
    Private Sub ObrazokPrirad(Polozka As tParagonPol)
        Dim oImageName As String
        Select Case Polozka.TypPolozky
            Case tParagonPol.eTypPolozky.Nedefinovana
                oImageName = "prazdne.png"
            Case tParagonPol.eTypPolozky.Kupon
                oImageName = "fialove.png"
            Case tParagonPol.eTypPolozky.Sek
                oImageName = "tyrkysove.png"
            Case tParagonPol.eTypPolozky.NezdaneniePDP
                oImageName = "cervene.png"
            Case tParagonPol.eTypPolozky.NeznamyTovar, tParagonPol.eTypPolozky.RegistrovanyTovar, tParagonPol.eTypPolozky.FixZlava
                oImageName = "modre.png"
            Case tParagonPol.eTypPolozky.Servis, tParagonPol.eTypPolozky.Obal, tParagonPol.eTypPolozky.Batoh
                oImageName = "zlte.png"
            Case tParagonPol.eTypPolozky.Predplatne
                oImageName = "zelene.png"
            Case Else
                oImageName = "cierne.png"
        End Select

        ' The image is looked up by name, so every name used above must exist in
        ' pbImageCollectionPolozkaTyp.
        Polozka.TypPolozkyObrazok = pbImageCollectionPolozkaTyp.Images(oImageName)

    End Sub


#Region "Vahy"
    ''' <summary>
    ''' The settings are checked in a fixed order and each enabled one overwrites Vaha, so the last
    ''' enabled device wins: with TScale and DataLogic both on and valid ports, Vaha ends up as
    ''' VahyDatalogic. TScale and DataLogic are skipped when their COM port is 0. If nothing is
    ''' enabled, Vaha keeps whatever value it already had.
    ''' </summary>
    Private Sub VahyInicializacia()
        Dim oErrorText As String = String.Empty

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleZapnuty Then
            If AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleComPort <> 0 Then
                Vaha = New VahyTScale(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleComPort, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleSimulacia)
            End If
        End If

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.ZebraMP7001Zapnuty Then
            Vaha = New VahyZebraMP7001(AplikaciaDataEcoSun, Me)
        End If

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Zapnuty Then
            Vaha = New VahyDigiDSP800(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Server, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Databaza, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Uzivatel, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Heslo, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800MachineNumber)
        End If

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.MartesNTZapnuty Then
            Vaha = New VahyMartesNT(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.MartesNTComPort, AplikaciaDataEcoSun.Nastavenia.Pocitac.MartesNTSimulacia)
        End If

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.DataLogicZapnuty Then
            If AplikaciaDataEcoSun.Nastavenia.Pocitac.DataLogicComPort <> 0 Then
                Vaha = New VahyDatalogic(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.DataLogicComPort, AplikaciaDataEcoSun.Nastavenia.Pocitac.DataLogicSimulacia)
            End If
        End If

        ' Inicializacia returns its error text through the ByRef argument, and that text is shown
        ' under the fixed heading through Info.Zakaz.
        If Vaha IsNot Nothing Then
            If Not Vaha.Inicializacia(oErrorText) Then
                Info.Zakaz(New String() {"Chyba inicializácie váh!", oErrorText})
            End If
        End If
    End Sub
#End Region


#Region "Animacie"
    ''' <summary>
    ''' Binds the animation helper to the item grid control and sets it to the 250-tick speed.
    ''' </summary>
    Private Sub AnimaciaInicializacia()
        AnimaciaGrid = New AnimaciaControls(pbGridControlPolozky)
        AnimaciaGrid.RychlostAnimacie = AnimaciaControls.eRychlost.Ticks250
    End Sub
#End Region


#Region "Layout"
    ''' <summary>
    ''' The file name comes from the view's name, giving "lay__pbGridViewPolozky.xml" inside
    ''' LayNew.Cesta, so loading and saving always use the same path.
    ''' </summary>
    Private Function LayoutGridViewCesta() As IO.FileInfo
        Return New IO.FileInfo(IO.Path.Combine(LayNew.Cesta, String.Format("lay__{0}.xml", NameOf(pbGridViewPolozky))))
    End Function

    Private Sub LayoutGridViewNacitaj()
        Dim oCesta As IO.FileInfo = LayoutGridViewCesta()
        ' Without a saved file the designer layout stays as it is.
        If Not oCesta.Exists Then
            Exit Sub
        End If

        ' Any exception while restoring is swallowed, so an unreadable layout file leaves the
        ' default layout instead of stopping the form.
        Try
            pbGridViewPolozky.RestoreLayoutFromXml(oCesta.FullName, LayNew.GridViewOptionsOrginal)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LayoutGridViewUloz()
        Dim oCesta As IO.FileInfo = LayoutGridViewCesta()

        ' Save errors are ignored in the same way; the next load simply finds the older file or
        ' none.
        Try
            pbGridViewPolozky.SaveLayoutToXml(oCesta.FullName, LayNew.GridViewOptionsOrginal)

        Catch ex As Exception

        End Try

    End Sub
#End Region


#Region "Design"


    Private Sub DesignInicializacia()
        ' The icon is copied only when both Panel and its ParentForm exist.
        If Panel Is Nothing Then
        Else
            If Panel.ParentForm IsNot Nothing Then
                Me.Icon = Panel.ParentForm.Icon
            End If
        End If

        PrvokVyhladavac = VratPrvyVyhladavac(pbButtonEditVyhladat, pbSearchLookUpEditKartaVyhladat)


        ' Both suffixes can stack: with Trening and Demo both set, a title "X" becomes "X -
        ' TRÉNINGOVÝ REŽIM - DEMO REŽIM".
        If Fiscal.Trening Then Me.Text = String.Format("{0} - TRÉNINGOVÝ REŽIM", Me.Text)
        If Fiscal.Demo Then Me.Text = String.Format("{0} - DEMO REŽIM", Me.Text)

        ' Converts the price rounding setting into a .NET numeric format string. For example,
        ' Na_10_Cent gives "n3" (three decimals), and any value not listed gives "n2". The
        ' quantity mapping below follows the same pattern.
        Dim pFormatCeny As String
        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieCena
            Case eZaokruhlenie.Na_1_Cent
                pFormatCeny = "n1"
            Case eZaokruhlenie.Na_10_Cent
                pFormatCeny = "n3"
            Case eZaokruhlenie.Na_100_Cent
                pFormatCeny = "n4"
            Case Else
                pFormatCeny = "n2"
        End Select

        Dim pFormatMnozstva As String
        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieMnozstvo
            Case eZaokruhlenie.Na_1_Cent
                pFormatMnozstva = "n1"
            Case eZaokruhlenie.Na_10_Cent
                pFormatMnozstva = "n3"
            Case eZaokruhlenie.Na_100_Cent
                pFormatMnozstva = "n4"
            Case Else
                pFormatMnozstva = "n2"
        End Select


        pbSpinEditPolozkaCena.Properties.Mask.EditMask = pFormatCeny
        ' pbSpinEditPolozkaCenaCelkom may be Nothing, so only this price editor is guarded.
        If pbSpinEditPolozkaCenaCelkom IsNot Nothing Then pbSpinEditPolozkaCenaCelkom.Properties.Mask.EditMask = pFormatCeny

        pbSpinEditPolozkaMnozstvo.Properties.Mask.EditMask = pFormatMnozstva
        pbSpinEditPolozkaMnozstvoMJPV.Properties.Mask.EditMask = pFormatMnozstva
        pbSpinEditNakupCena.Properties.Mask.EditMask = pFormatCeny
        pbSpinEditPriemCena.Properties.Mask.EditMask = pFormatCeny
        pbSpinEditMarzaPol.Properties.Mask.EditMask = pFormatCeny
        pbSpinEditStavKarty.Properties.Mask.EditMask = pFormatMnozstva

        ' Purchase price, average price, margin and stock are display-only; they are given masks
        ' above but cannot be edited.
        pbSpinEditNakupCena.Properties.ReadOnly = True
        pbSpinEditPriemCena.Properties.ReadOnly = True
        pbSpinEditMarzaPol.Properties.ReadOnly = True
        pbSpinEditStavKarty.Properties.ReadOnly = True

        pbGridViewPolozky.Columns("CenaDph").DisplayFormat.FormatString = pFormatCeny
        pbGridViewPolozky.Columns("Vydaj").DisplayFormat.FormatString = pFormatMnozstva

        'nechcem, aby sa prislo o manualne usporiadanie
        pbGridViewPolozky.OptionsCustomization.AllowSort = False
        ' Also drops any sort already applied to the view, not only future user sorting.
        pbGridViewPolozky.ClearSorting()

        If pbGridViewPolozky.Columns("ZlavyInfoText") IsNot Nothing Then
            pbGridViewPolozky.Columns("ZlavyInfoText").MaxWidth = 40
            pbGridViewPolozky.Columns("ZlavyInfoText").MinWidth = 25
        End If


        ' The unbound column is removed only when the view has it.
        If pbGridViewPolozky.Columns("UnboundMaZlavy") IsNot Nothing Then
            pbGridViewPolozky.Columns.Remove(pbGridViewPolozky.Columns("UnboundMaZlavy"))
        End If

        ' The catalogue-number and margin columns are added only when the shared app data, cast to
        ' SpolocneAppData, has Pelmevex set. The CType throws if the object is of another type.
        If CType(AplikaciaDataEcoSun.SpolocneAppDataEcoSun, SpolocneAppData).Pelmevex Then
            GridViewPolozkyStlpecKatalogoveCislo()
            GridViewPolozkyStlpecMarza()
        End If

        ' Novy starts a fresh item, while Oprava and Kopia cancel any pending item and switch to
        ' viewing. Prezeranie closes the window for edits and Externy uses the external mode. Any
        ' other EditMod leaves OknoMod unchanged.
        Select Case EditMod
            Case eEditModShop.Novy
                PolozkaNova(Nothing)

            Case eEditModShop.Oprava
                PolozkaZrusit()
                OknoMod = eOknoMod.Prezeranie

            Case eEditModShop.Kopia
                PolozkaZrusit()
                OknoMod = eOknoMod.Prezeranie

            Case eEditModShop.Prezeranie
                OknoMod = eOknoMod.Uzatvorene

            Case eEditModShop.Externy
                OknoMod = eOknoMod.Externe
        End Select


        FarbaBarStaticItem = pbBarStaticItemKartaStav.ItemAppearance.Normal.ForeColor

        Dim poradieTabulatorov As Integer

        ' urcenie poradia pre tabulatory
        Dim zoznamZabudnutychPrvkov = New List(Of Control) From {
            pbLayoutControlHlavne,
            pbGridLookUpEditXnoSklad,
            pbLabelControlSumaCelkom,
            pbButtonEditVyhladat,
            pbSearchLookUpEditKartaVyhladat,
            pbLookUpEditPolozkaMJ,
            pbSpinEditPolozkaMnozstvoMJPV,
            pbTextEditPolozkaNazov,
            pbDphSadzba,
            pbSpinEditPolozkaMnozstvo,
            pbSpinEditPolozkaCena,
            pbSpinEditPolozkaCenaCelkom,
            pbSimpleButtonPolozkaPridat,
            pbSimpleButtonPolozkaUlozit,
            pbSimpleButtonPolozkaZrusit,
            pbSimpleButtonBlocekUlozit,
            pbSimpleButtonBlocekUzatvorit,
            pbSimpleButtonBlocekZrusit,
            pbSimpleButtonPolozkaNova,
            pbSimpleButtonPolozkaUpravit,
            pbSimpleButtonMenu,
            pbGridControlPolozky,
            pbSpinEditNakupCena,
            pbSpinEditPriemCena,
            pbCheckEditZoSebou,
            pbSpinEditMarzaPol,
            pbSpinEditStavKarty
        }

        ' vlozenie prvkov do zoznamu podla najnovsieho poradia
        ZoznamPrvkovPoPoradi = zoznamZabudnutychPrvkov

        ' Tab indices are given in list order starting at 0. Nothing entries are skipped without
        ' leaving a gap, so if the third entry were Nothing the fourth would get TabIndex 2.
        poradieTabulatorov = 0
        For Each tabPrvok In ZoznamPrvkovPoPoradi
            If tabPrvok IsNot Nothing Then
                tabPrvok.TabIndex = poradieTabulatorov

                poradieTabulatorov += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' The returned column is not used; the call only ensures the column exists.
    ''' </summary>
    Private Sub GridViewPolozkyStlpecKatalogoveCislo()
        Dim pColumn As DevExpress.XtraGrid.Columns.GridColumn
        pColumn = VratGridViewPolozkyStlpecNovy("Katalógové číslo", "SkladKarta.Katalog.KatalogoveCislo")
    End Sub

    Private Sub GridViewPolozkyStlpecMarza()
        Dim pColumn As DevExpress.XtraGrid.Columns.GridColumn
        pColumn = VratGridViewPolozkyStlpecNovy("Marža", "MarzaTextInfo")
    End Sub

    ''' <summary>
    ''' Looks up an existing column by field name and returns it, so repeated calls never add a
    ''' duplicate. A new column is named from the current count: with 12 columns it becomes
    ''' "CustomStlpec13".
    ''' </summary>
    Private Function VratGridViewPolozkyStlpecNovy(pNazov As String, pPole As String) As DevExpress.XtraGrid.Columns.GridColumn
        If pbGridViewPolozky.Columns(pPole) IsNot Nothing Then Return pbGridViewPolozky.Columns(pPole)

        Dim pColumn As New DevExpress.XtraGrid.Columns.GridColumn
        pColumn.AppearanceHeader.Options.UseTextOptions = True
        pColumn.Caption = pNazov
        pColumn.FieldName = pPole
        pColumn.Name = String.Format("CustomStlpec{0}", pbGridViewPolozky.Columns.Count + 1)
        pColumn.Visible = True
        pbGridViewPolozky.Columns.Add(pColumn)

        Return pColumn
    End Function

#End Region


#Region "Data"

    ''' <summary>
    ''' Creates or reuses the unit of work, fills the warehouse and VAT collections, chooses a
    ''' warehouse and loads the receipt for the current EditMod. The card search is bound last
    ''' because its criteria need the chosen warehouse.
    ''' </summary>
    Private Sub DataInicializacia()
        Dim pSklad As tSklad = Nothing
        Dim pCriteriaSklad As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' A unit of work supplied in UowInyRok is reused; otherwise a new one is created for the
        ' application data.
        Uow = If(UowInyRok, New UnitOfWorkEcoSun(AplikaciaDataEcoSun))
        Uow.LockingOption = DevExpress.Xpo.LockingOption.None

        ' With no Panel the warehouse criteria stay Nothing.
        pCriteriaSklad = Panel?.VratCriteriaPovoleneSklady()

        xpcSklady = New XPCollectionSun(Of tSklad)(Uow, pCriteriaSklad)
        xpcSklady.Sorting = New SortingCollection(New SortProperty(NameOf(tSklad.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Keeps only VAT rates valid today, comparing dates without time: PlatnostOd must fall on
        ' or before today and PlatnostDo on or after today. A rate whose PlatnostDo was yesterday
        ' is excluded.
        xpcDphSadzby = New XPCollectionSun(Of tDphSadzba)(Uow, CriteriaOperator.Parse(String.Format("(GetDate({0}) <= ?) And (GetDate({1}) >= ?)", NameOf(tDphSadzba.PlatnostOd), NameOf(tDphSadzba.PlatnostDo)), Date.Today, Date.Today))

        pbDphSadzba.DphButton.Enabled = False

        pbLookUpEditPolozkaMJ.Properties.DisplayMember = "MJ.Kod"
        pbLookUpEditPolozkaMJ.Properties.ValueMember = "MJ"

        pbLookUpEditPolozkaMJ.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(NameOf(MJPVforList.MJ) & "." & NameOf(tMJ.Kod), "Kód"))

        SpolFun.BindXpoGridLookup(pbGridLookUpEditXnoSklad, NameOf(tSklad.CisloNazov), xpcSklady, "Sklad!", New String() {NameOf(tSklad.Cislo), NameOf(tSklad.Nazov)}, Nothing, 0, "")

        pbGridViewPolozky.Columns("TypPolozkyObrazok").ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit

        ' The warehouse is chosen in steps. First, the user's warehouse is reloaded into this unit
        ' of work by Oid. If that is missing, the warehouse whose Cislo equals the computer's
        ' default is used. A result outside the permitted xpcSklady is discarded. The final
        ' fallback is the first permitted warehouse by Cislo. With an empty list, pSklad stays
        ' Nothing.
        If AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Sklad IsNot Nothing Then
            pSklad = Uow.GetObjectByKey(Of tSklad)(AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Sklad.Oid)
        End If

        If pSklad Is Nothing Then pSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), AplikaciaDataEcoSun.Nastavenia.PocitacShop.SkladPredvoleny))

        If Not xpcSklady.Contains(pSklad) Then pSklad = Nothing

        If pSklad Is Nothing Then
            If xpcSklady.Count > 0 Then pSklad = xpcSklady(0)
        End If

        PriradSkladProgramovo(pSklad)


        oZlavyHelperWinOasis = New ZlavyHelperWinOasis(AplikaciaWinEcoSun)

        Select Case EditMod
            Case eEditModShop.Novy
                BlocekNovy()
            Case eEditModShop.Oprava
                BlocekOprava()
            Case eEditModShop.Prezeranie
                BlocekPrezeranie()
            Case eEditModShop.Kopia
                BlocekKopia()
            Case eEditModShop.Externy
                BlocekExterny()
            Case Else

        End Select


        If pbSearchLookUpEditKartaVyhladat IsNot Nothing Then
            Dim pCriteriaKarta As DevExpress.Data.Filtering.CriteriaOperator
            Dim pQueryHelper As QueryHelper

            ' Cards are limited to the chosen warehouse's Oid and combined with
            ' DajCriteriaNeplatnaKarta by And.
            pCriteriaKarta = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(tKarta.Sklad), NameOf(tSklad.Oid)), pSklad.Oid)
            pCriteriaKarta = pCriteriaKarta And DajCriteriaNeplatnaKarta()

            ' The query projects only Oid; the same criteria are also stored in CriteriaPreDoklad
            ' below.
            pQueryHelper = New QueryHelper(New XPQuery(Of tKarta)(Uow), pCriteriaKarta, "New(Oid)", "", "")

            SpolFun.BindSearchLookUpEditLinq(pbSearchLookUpEditKartaVyhladat, "Katalog.CisloNazov", pQueryHelper, Nothing, SpolfunOasis.GetStlpceKarty(Paragon, pSklad, False), Nothing, 0, 500)

            ' The search control gets this form's Agenda with an "_X" suffix.
            pbSearchLookUpEditKartaVyhladat.Agenda = Agenda & "_X"
            pbSearchLookUpEditKartaVyhladat.oAplikaciaWin = Me.AplikaciaWin
            pbSearchLookUpEditKartaVyhladat.OknoZVonka = True
            pbSearchLookUpEditKartaVyhladat.PoVybereZCombaNechajFocus = True
            pbSearchLookUpEditKartaVyhladat.ViacslovneVyhladavanie = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacslovneVyhladavanieKariet
            pbSearchLookUpEditKartaVyhladat.CriteriaPreDoklad = pCriteriaKarta

        End If
    End Sub
#End Region

    Private Sub NastavitVyhladavanie()
        AplikaciaWinEcoSun.OtvorNastavenia(1305, Me)
    End Sub


#Region "StlaceneTlacitka"
    ''' <summary>
    ''' Esc acts on CancelTlacitko: it closes the form or cancels only the current item, and only
    ''' when the matching button is enabled. VyprazdnitBuffer is set True only when an action ran
    ''' and is never reset here, so otherwise the caller's value stays. Unexpected values show a
    ''' debug warning.
    ''' </summary>
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Bloček ESC")

        Select Case CancelTlacitko
            Case eCancelTlacitko.BlocekZrusit
                If pbSimpleButtonBlocekZrusit.Enabled Then
                    VyprazdnitBuffer = True
                    Me.Close()
                Else
                End If

            Case eCancelTlacitko.PolozkaZrusit
                If pbSimpleButtonPolozkaZrusit.Enabled Then
                    VyprazdnitBuffer = True
                    PolozkaZrusit()
                End If

            Case Else
                Info.Vystraha("Debug: BoloStlaceneEsc()!")

        End Select

    End Sub


    ''' <summary>
    ''' Enter is routed by the first matching active control: grid, search box, quantity, unit
    ''' price, then total price. boloStlaceneEnterNaMnozstve is cleared first, so it is True only
    ''' during the add triggered from the quantity field.
    ''' </summary>
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Bloček Enter")
        boloStlaceneEnterNaMnozstve = False

        VyprazdnitBuffer = False
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                PolozkaDataOpravit()
            End If

        ElseIf pbButtonEditVyhladat.IsEditorActive Then
            ' An empty search box passes True as the first argument; BeziVyhladavanie is cleared
            ' once the search returns.
            PolozkaVyhladat(Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue), GridKarta.eKlavesModifikator.Ziadny, Guid.Empty, Guid.Empty)
            BeziVyhladavanie = False
            VyprazdnitBuffer = True

        ElseIf pbSpinEditPolozkaMnozstvo.IsEditorActive Then
            ' A zero or empty quantity does nothing. Quantity 2 with a read-only price refreshes
            ' the unit and clicks Pridat. With an editable price, Enter on quantity does nothing
            ' here and the price must be confirmed instead.
            If DataSpolFun.MaHodnotu(pbSpinEditPolozkaMnozstvo.EditValue) AndAlso (Convert.ToDecimal(pbSpinEditPolozkaMnozstvo.EditValue) <> 0) Then
                If pbSpinEditPolozkaCena.ReadOnly Then
                    If pbSimpleButtonPolozkaPridat.Enabled Then
                        boloStlaceneEnterNaMnozstve = True
                        AktualizujMJ()
                        pbSimpleButtonPolozkaPridat.PerformClick()
                        VyprazdnitBuffer = True
                    Else

                    End If
                End If
            End If

        ElseIf pbSpinEditPolozkaCena.IsEditorActive Then
            If DataSpolFun.MaHodnotu(pbSpinEditPolozkaCena.EditValue) AndAlso (Convert.ToDecimal(pbSpinEditPolozkaCena.EditValue) <> 0) Then
                If pbSimpleButtonPolozkaPridat.Enabled Then
                    pbSimpleButtonPolozkaPridat.PerformClick()
                    VyprazdnitBuffer = True
                Else

                End If
            End If

        ElseIf pbSpinEditPolozkaCenaCelkom IsNot Nothing AndAlso pbSpinEditPolozkaCenaCelkom.IsEditorActive Then
            If DataSpolFun.MaHodnotu(pbSpinEditPolozkaCenaCelkom.EditValue) AndAlso (Convert.ToDecimal(pbSpinEditPolozkaCenaCelkom.EditValue) <> 0) Then
                ' Unlike the other branches, a total price entry leaves VyprazdnitBuffer False.
                ZadanaCenaCelkom()
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' With a modifier held, Enter acts only in the search box, passing the modifier on to
    ''' PolozkaVyhladat.
    ''' </summary>
    Private Sub BoloStlaceneEnterModifikator(ByRef VyprazdnitBuffer As Boolean, pModifikator As GridKarta.eKlavesModifikator)
        SpolFun.DebugPrint($"Bloček {pModifikator}+Enter")
        VyprazdnitBuffer = False

        If pbButtonEditVyhladat.IsEditorActive Then
            PolozkaVyhladat(Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue), pModifikator, Guid.Empty, Guid.Empty)
            BeziVyhladavanie = False
            VyprazdnitBuffer = True
        Else

        End If

    End Sub

    ''' <summary>
    ''' F2 picks a customer card in two cases: from an active, empty search field, where it returns
    ''' at once, or from the grid when Upravit is enabled.
    ''' </summary>
    Private Sub BoloStlaceneF2(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Bloček F2")

        VyprazdnitBuffer = False

        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                BlocekZakaznickaKartaVybrat()
                Exit Sub
            End If
        End If

        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekZakaznickaKartaVybrat()
            Else

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' F4 on the grid does the same as Enter there: it edits the focused item if Upravit is
    ''' enabled.
    ''' </summary>
    Private Sub BoloStlaceneF4(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Bloček F4")

        VyprazdnitBuffer = False
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                PolozkaDataOpravit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' F5 starts a new item only when the Nova button is enabled.
    ''' </summary>
    Private Sub BoloStlaceneF5(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Bloček F5")

        VyprazdnitBuffer = False
        If pbSimpleButtonPolozkaNova.Enabled Then PolozkaNova(Nothing)
    End Sub
#End Region


End Class
End Namespace
