' Provides the VE-document part of the line-item editor. InitProperties prepares the form: it may
' switch the editor to view-only, connects the line's validation prompts to this form, binds the
' Intrastat, price and excise fields, and stores the designer controls in the p-prefixed members.
' It also shows or hides parts of the layout by application flag and user permission.
' ProcessCmdKey filters keys: it blocks them in view-only mode, lets PageUp/PageDown toggle
' quantity sale, and moves the caret from quantity to price on Enter. The quantity-sale checkbox
' writes a global setting that other code reads. The overrides extend the base card filter and
' quantity update, and the Intrastat tab fills its hints when it is shown.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolVE
    Inherits EditPol

    ''' <summary>
    ''' Builds the editor state in order: first the edit mode, then validator callbacks, bindings,
    ''' control references and visibility.
    ''' </summary>
    Private Sub InitProperties()
        ' The view-only check runs first, so everything after it sees the final edit mode.
        If EditVE.PolozkyLenNaPrezeranieSezam(ADE, ParentDokladVE) Then
            EditMod = EditMod.Prezeranie
        End If


        ' The null-conditional chain only proves the finished-goods flag can be read; its actual
        ' value is tested on the next line.
        If ZakazatSkladHotovychVyrobkov() AndAlso EditPolozkaFS?.SkladKarta?.Sklad?.SkladHotovychVyrobkov IsNot Nothing Then
            ' A line locks only when three things hold: the warehouse is a finished-goods one, the
            ' line links to an OPF item (non-empty Guid), and the parent document is already
            ' saved.
            If EditPolozkaFS.SkladKarta.Sklad.SkladHotovychVyrobkov AndAlso Not EditPolozkaFS.PolozkaOPF = Guid.Empty AndAlso Not ParentDoklad.NovyZaznam Then
                EditMod = EditMod.Prezeranie
            End If
        End If

        ' Both prompts reuse ZobrazOtazkuPreValidator, so the line's validator can ask the user
        ' through this form instead of failing silently.
        CType(EditObject, tPol).OtazkaPodPriemernuCenu = AddressOf ZobrazOtazkuPreValidator

        If AplikaciaDataEcoSun.SpolocneAppData.Tormero Then
            CType(EditObject, tPol).OtazkaTormeroVydajZaporny = AddressOf ZobrazOtazkuPreValidator
        End If


        ' The cast can give Nothing, which makes the condition Nothing; VB treats that as False,
        ' so the Intrastat group is hidden.
        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)?.Nastavenia.Global.FenrevelModulyIntrastat Then
            BLayoutControlGroupIntrastat.Visibility = Utils.LayoutVisibility.Always
        Else
            BLayoutControlGroupIntrastat.Visibility = Utils.LayoutVisibility.Never
        End If

        BindXpoLookup(BLookUpEditXpcKrajinaPovodu, "Skratka2", New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "IntrastatKrajinaPovodu!", "Skratka2", "Stat")

        BCalcEditIntrastatHmotnost.SetFormat("# ### ##0.00")
        BindXpoTextEdit(BCalcEditIntrastatHmotnost, "IntrastatHmotnost")


        BindXpoLookup(BLookUpEditXpcColnySadzobnik, "Kod", New XPCollectionSun(EditUnitOfWork, GetType(tColnySadzobnik)), "IntrastatColnySadzobnik!", "Kod", "Nazov")

        BCalcEditIntrastatFakturovanaSuma.SetFormat("# ### ##0.00")
        BindXpoTextEdit(BCalcEditIntrastatFakturovanaSuma, "IntrastatFakturovanaSuma")

        BindImageComboBoxEditEnum(BImageComboBoxEdittypJZO, GetType(eTypZJO), "typZJO", False)

        ' Passes Nothing when the line has no stock card, so the method must handle a missing
        ' card.
        AktualizujViditelnostTypJZO(EditPolozkaFS?.SkladKarta)

        If AplikaciaDataEcoSun.SpolocneAppData.Quatavia Then
            pbCalcEditVyska = BCalcEditVyska
            pbCheckEditKomin = BCheckEditKomin
            BLayoutControlItemKomín.Visibility = Utils.LayoutVisibility.Always
            BLayoutControlItemVyska.Visibility = Utils.LayoutVisibility.Always

        Else
            BLayoutControlItemKomín.Visibility = Utils.LayoutVisibility.Never
            BLayoutControlItemVyska.Visibility = Utils.LayoutVisibility.Never
        End If

        ' From here on, designer controls are copied into the p-prefixed members so that code
        ' working through those members reaches this form's controls; any member read before this
        ' point still holds its earlier value.
        pLayVyrCisla = layVyrCisla
        pbSimpleButtonVyrobneCisla = bSimpleButtonVyrobneCisla

        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pTextEditPoslCena = BTextEditPoslPredCena

        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbCalcEditKusy = BCalcEditKusy

        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pbCalcEditCena = BCalcEditCena
        pbCalcEditCenaZah = BCalcEditCenaZah
        pbCalcEditCenaDPH = BCalcEditCenaDPH
        pbCalcEditCenaDPHZah = BCalcEditCenaDPHZah

        pbTextEditNazov = BTextEditNazov
        ' The name is editable only when the permission returns exactly povolene; any other access
        ' level leaves it read-only.
        BTextEditNazov.ReadOnly = If(AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitNazovPolozkyNaDokladochVE") = ePristup.povolene, False, True)

        pbTextEditCisloPovodnejFA = BTextEditCisloPovodnejFA

        pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
        pbLayZakazka = bLayZakazka
        pbLayCisloPovodnejFA = LayoutControlItemCisloPovodnejFA

        With AplikaciaData.SpolocneAppData
            ' This reduces to Pelvino Or Valravio Or Jalrivo. The markup percentage is then
            ' shown, but only for display.
            If Not (Not .Pelvino AndAlso Not .Valravio) OrElse .Jalrivo Then
                BLayoutControlItemPrirazkaPercento.Visibility = Utils.LayoutVisibility.Always
                Me.BindXpoTextEdit(Me.BCalcEditPrirazkaPercento, "PrirazkaPercento")
                BCalcEditPrirazkaPercento.ReadOnly = True
            Else
                BLayoutControlItemPrirazkaPercento.Visibility = Utils.LayoutVisibility.Never
            End If
        End With

        pbLookUpEditMJ = BLookUpEditMJ

        pbCalcEditSumaBez = BCalcEditSumaBez
        pbCalcEditSumaDPH = BCalcEditSumaDPH
        pbCalcEditSumaBezZah = BCalcEditSumaBezZah
        pbCalcEditSumaDPHZah = BCalcEditSumaDPHZah

        pLaySumaBezZah = LaySumaBezZah
        pLaySumaDPHZah = LaySumaDPHZah

        pbCalcEditSumaDoklBez = BCalcEditSumaDoklBez
        pbCalcEditSumaDoklDPH = BCalcEditSumaDoklDPH
        pbCalcEditSumaDoklBezZah = BCalcEditSumaDoklBezZah
        pbCalcEditSumaDoklDPHZah = BCalcEditSumaDoklDPHZah

        pLaySumaDoklBezZah = LaySumaDoklBezZah
        pLaySumaDoklDPHZah = LaySumaDoklDPHZah

        pbLookUpEditDph = BLookUpEditDph

        pLayCenaZahDph = layCenaZahDph
        pLayCenaZah = layCenaZah

        puPanelZlavy = UPanelZlavy1
        pLayDph = LayDph

        pLayCenaDph = LayCenaDph

        ' The DPH sum layouts are the generic numbered items 13 and 11, not named ones.
        pLaySumaDPH = LayoutControlItem13
        pLaySumaDoklDPH = LayoutControlItem11

        pLayEditKusyMJ = layEditKusyMJ

        plblMJ = lblMJ
        plblZaMj = lblZaMj
        plblZaMjZah = lblZaMjZah
        plblMnozstvoDalsieMJ = lblMnozstvoDalsieMJ

        ' Keeps the button's shortcut text in Tag, where other code can read it later.
        BarButtonTovarOdberZlava.Tag = BarButtonTovarOdberZlava.ShortcutKeyDisplayString


        pbButtonEditVyhladat = BButtonEditVyhladat

        pbRTFpanel = RTFpanelPol

        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka


        pBLabelControlStav = BLabelControlStav
        pBLabelControlStavy = BLabelControlStavy
        pBLabelControlPovodCeny = BLabelControlPovodCeny
        pbLabelInfo = BLabelInfo

        pBLayoutControlItemNeuplanitZlavu = BLayoutControlItemNeuplanitZlavu
        pBCheckEditNeuplatnitTOZlavu = BCheckEditNeuplatnitTOZlavu


        pLayEditTempZlava = BLayoutControlZlava

        pBCalcTempIndividZlava = BCalcEditZlava
        pBLayoutSarze = laySarze
        pbSimpleButtonSarze = BSimpleButtonSarze

        pbLayClenenie = layClenenie

        pbLookUpEditPohybClenenie = BLookUpEditXpcClenenie

        pBTextEditTag = BTextEditTag
        pBLayoutControlItemTag = BLayoutControlItemTag

        ' Both cost fields stay read-only even when bound; they are bound only for users allowed
        ' to see the margin.
        BCalcEditPriemCena.ReadOnly = True
        BCalcEditNakupCena.ReadOnly = True

        ' The purchase price NP field is bound for every user, unlike the average and purchase
        ' prices below.
        BindXpoTextEdit(BCalcEditCenaBezDphNakupNP, "CenaBezDphNakupNP")
        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.povolene Then
            SetVisibility({layPriemCena, layNakupnaCena}, True, True)
            BindXpoTextEdit(BCalcEditPriemCena, "PriemernaCena")
            BindXpoTextEdit(BCalcEditNakupCena, "NakupnaCena")
        Else
            SetVisibility({layPriemCena, layNakupnaCena}, False, False)
        End If


        ' Applies only to Jaldebex users without the right to change items on delivery notes that
        ' come from orders.
        If (AplikaciaData.SpolocneAppData.Jaldebex AndAlso AplikaciaData.AktualnyUzivatel.Pristup("OPR_FENREVEL_ZmenaPolozkynaDLzOBJ") = False) Then

            ' Items lock only when the parent FS document has at least one order and is a delivery
            ' note (DL). The card, search, quantity and unit controls are then disabled or made
            ' read-only, so the line can no longer differ from the order.
            If CType(Me.ParentDokladVE, tDokladFS).Objednavky.Count > 0 Then
                If CType(Me.ParentDokladVE, tDokladFS).DL Then

                    Dim druh As tDruhUctDokladu = ParentDokladVE?.DruhUctDokladu
                    LayoutControlItem4.Enabled = False
                    LayoutControlItem2.Enabled = False
                    LayoutControlItemVyhladat.Enabled = False
                    LayoutControlItem6.Enabled = False
                    LayoutControlItem1.Enabled = False
                    BLookUpEditMJ.ReadOnly = True
                    BCalcEditKusyMJ.ReadOnly = True

                End If
            End If

        End If


        If AplikaciaData.SpolocneAppData.Renvinia Then
            BindXpoTextEdit(BTextEditRenviniaVC, "RenviniaVC")
            ' The TypeOf test runs before the cast, so the field shows only for credit-note
            ' (Dobropis) VE documents, and other parent types just hide it.
            BLayoutControlItemRenviniaVC.ContentVisible = (ParentDoklad IsNot Nothing AndAlso TypeOf (ParentDoklad) Is tDokladVE AndAlso CType(ParentDoklad, tDokladVE).Dobropis)
        End If


        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex Then
            ' NameOf builds the binding paths, so renaming those properties changes the paths with
            ' them; both fields are display-only.
            BindXpoTextEdit(BTextEditSpotrebnaDanZKarty, $"{NameOf(tPol.Katalog)}.{NameOf(tKatalog.SpotrebnaDan)}")
            BindXpoTextEdit(BCalcEditCenaBezSD, $"{NameOf(tPol.CenaPredSpotrebnouDanou)}")
            BTextEditSpotrebnaDanZKarty.ReadOnly = True
            BCalcEditCenaBezSD.ReadOnly = True
            SetVisibility({laySpotrebnaDanZKarty, layCenaBezSD}, True, True)
            btnZadatCenuBezSpotrebnejDane.Visibility = BarItemVisibility.Always
            btnZadatCenuSoSpotrebnouDanou.Visibility = BarItemVisibility.Always
        Else
            SetVisibility({laySpotrebnaDanZKarty, layCenaBezSD}, False, False)
            btnZadatCenuBezSpotrebnejDane.Visibility = BarItemVisibility.Never
            btnZadatCenuSoSpotrebnouDanou.Visibility = BarItemVisibility.Never
        End If

        If AplikaciaData.SpolocneAppData.Welnedor Then
            ' Caps the item name at 90 characters for Welnedor.
            BTextEditNazov.Properties.MaxLength = 90
        End If
    End Sub

    ''' <summary>
    ''' Filters keys before the focused editor sees them: the view-only block first, then
    ''' quantity-sale paging and Enter handling, then the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Returning True marks the key as handled, so in view-only mode confirm, paging, F6, Alt+S
        ' and Alt+F2 never reach the base class or the editors.
        If EditVE.PolozkyLenNaPrezeranieSezam(ADE, ParentDokladVE) Then
            Select Case keyData
                Case Keys.Return,
                Keys.Enter,
                Keys.PageUp, Keys.PageDown,
                Keys.Add, Keys.F6,
                Keys.Shift Or Keys.Enter, Keys.Control Or Keys.Enter, Keys.Alt Or Keys.Enter,
                Keys.Alt Or Keys.S, Keys.Alt Or Keys.F2
                    Return True
            End Select
        End If

        ' Set when PageUp/PageDown was used for quantity sale; it makes the base class get an
        ' empty message instead of the key.
        Dim zmenaStrany As Boolean = False


        Select Case keyData
            Case Keys.PageUp
                ' Without Krupa, PageUp and PageDown fall through unchanged to the base handling.
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Krupa Then
                    BoloStlacenePageUpDownCyrarel(True)
                    zmenaStrany = True
                End If
            Case Keys.PageDown
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Krupa Then
                    BoloStlacenePageUpDownCyrarel(False)
                    zmenaStrany = True
                End If
            Case Keys.Enter, Keys.Return

                ' With the setting on, Enter in the quantity editor moves the caret to the price.
                If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NastavenieKurzoruNaCena Then
                    Dim fLayout = Controls.OfType(Of bLayoutControl).FirstOrDefault
                    Dim prvokControl = GetFocusedControl(Me)
                    ' The parent's name is compared because the focused control is the editor's
                    ' inner text box, whose parent is the quantity editor.
                    If prvokControl IsNot Nothing AndAlso
                        prvokControl.Parent.Name = NameOf(Me.BCalcEditKusy) Then


                        ' BeginInvoke posts the focus change, so it runs after the base class has
                        ' finished processing this Enter.
                        BeginInvoke(New MethodInvoker(Sub()
                                                          Me.BCalcEditCena.Focus()

                                                      End Sub))

                    End If

                End If

                Exit Select
        End Select

        If zmenaStrany Then
            ' A blank Message replaces the original, while keyData is still passed, so the base
            ' class gets no real window message for the paging key.
            msg = New Message
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Searches depth first, checking the control before its children; the first focused control in
    ''' child order wins, and the result is Nothing when nothing in the tree has focus.
    ''' </summary>
    Private Function GetFocusedControl(parent As Control) As Control

        ' If the parent control has focus, return it.
        If parent.Focused Then Return parent

        ' Recursively search through child controls to find the focused control.
        For Each child As Control In parent.Controls
            Dim focusedChild = GetFocusedControl(child)
            If focusedChild IsNot Nothing Then
                Return focusedChild
            End If
        Next

        ' No focused control found in the hierarchy.
        Return Nothing
    End Function

    ''' <summary>
    ''' PageUp turns quantity sale on; PageDown turns it off.
    ''' </summary>
    Private Sub BoloStlacenePageUpDownCyrarel(pUp As Boolean)
        If pUp Then
            BCheckEditMnozstevnyPredaj.Checked = True
        Else
            BCheckEditMnozstevnyPredaj.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Also updates a global setting, not just the label: quantity sale on sets
    ''' PridatPolozkuEanSkladVydaj to False, and off sets it to True, for every reader of that
    ''' setting.
    ''' </summary>
    Private Sub BCheckEditMnozstevnyPredaj_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditMnozstevnyPredaj.EditValueChanged
        If BCheckEditMnozstevnyPredaj.Checked Then
            BLabelControlMnozstevnyPredajInfoText.Text = "ZAPNUTÝ MNOŽSTEVNÝ PREDAJ"
            BLabelControlMnozstevnyPredajInfoText.ForeColor = Color.Green
            AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PridatPolozkuEanSkladVydaj = False
        Else
            BLabelControlMnozstevnyPredajInfoText.Text = "VYPNUTÝ MNOŽSTEVNÝ PREDAJ"
            BLabelControlMnozstevnyPredajInfoText.ForeColor = Color.Red
            AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PridatPolozkuEanSkladVydaj = True
        End If
    End Sub

    ''' <summary>
    ''' Starts from the base criteria and only narrows them.
    ''' </summary>
    Protected Overrides Sub InitCriteriaPreDoklad()
        MyBase.InitCriteriaPreDoklad()
        If AplikaciaData.SpolocneAppData.Norlazo Then
            If ParentDokladVE?.Zakazka IsNot Nothing Then
                ' ^.Oid refers to the outer stock card. The card must have an FS line with a
                ' non-zero receipt whose document has the same Zakazka as the parent, so a Norlazo
                ' document with a Zakazka offers only cards received for it.
                CriteriaPreDoklad = CriteriaOperator.And(CriteriaPreDoklad,
                                                         CriteriaOperator.Parse("[<tPolFS>][(^.Oid = SkladKarta.Oid) And (Prijem <> 0) And (DokladFS.Zakazka.Oid = ?)]", ParentDokladVE.Zakazka.Oid))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the group is shown: the country hint and the movement-type warning come
    ''' first.
    ''' </summary>
    Private Sub BLayoutControlGroupIntrastat_Shown(sender As Object, e As EventArgs) Handles BLayoutControlGroupIntrastat.Shown
        NastavValue_KrajinaPovodu()
        NastavValue_vystrahu()

        If Me.EditMod = EditMod.Novy Then
            ' Only for new lines: the invoiced amount is quantity times unit price, for example 3
            ' × 12.50 = 37.50. Showing the tab again overwrites any amount typed in meanwhile.
            BCalcEditIntrastatFakturovanaSuma.Value = BCalcEditKusy.Value * BCalcEditCena.Value
        End If


    End Sub


    ''' <summary>
    ''' Only warns and does not block; the cast assumes the line's document is a tDokladPEVE.
    ''' </summary>
    Private Sub NastavValue_vystrahu()
        If AplikaciaDataEcoSun.SpolocneAppData.Rallevik Then
            Dim tPol = CType(EditObject, tPolFS)
            ' Movement type codes 215 and 216 are the only ones that skip the message.
            If Not CType(tPol.DokladFS, tDokladPEVE).Typ.TypPohybu.Kod = 215 And Not CType(tPol.DokladFS, tDokladPEVE).Typ.TypPohybu.Kod = 216 Then
                Info.Oznam("Intrastat iba z pohybov 215 alebo 216.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the empty-field prompt is set, never the value. The order is: the line's own country,
    ''' then the catalog's country, then (Obvofen only) the country of the main supplier's billing
    ''' address. If none is found, the prompt is left as it was.
    ''' </summary>
    Private Sub NastavValue_KrajinaPovodu()
        ' Skips everything when the lookup editor does not exist.
        If BLookUpEditXpcKrajinaPovodu Is Nothing Then Return
        ' Intrastat

        If CType(EditObject, tPolFS).IntrastatKrajinaPovodu Is Nothing Then
            ' A catalog country takes priority over the supplier's billing country.
            If CType(EditObject, tPolFS).SkladKarta?.Katalog?.KrajinaPovodu IsNot Nothing Then
                CType(BLookUpEditXpcKrajinaPovodu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = CType(EditObject, tPolFS).SkladKarta.Katalog.KrajinaPovodu.Skratka2
            Else
                If AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then
                    If CType(EditObject, tPolFS).SkladKarta?.Katalog?.HlavnyDodavatel IsNot Nothing Then
                        If CType(EditObject, tPolFS).SkladKarta.Katalog.HlavnyDodavatel.Organizacia IsNot Nothing AndAlso CType(EditObject, tPolFS).SkladKarta.Katalog.HlavnyDodavatel.Organizacia.FakturacnaAdresa?.Stat IsNot Nothing Then
                            CType(BLookUpEditXpcKrajinaPovodu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = CType(EditObject, tPolFS).SkladKarta.Katalog.HlavnyDodavatel.Organizacia.FakturacnaAdresa.Stat.Skratka2
                        End If
                    End If
                End If

            End If
        Else
            ' An explicit line country always wins; here it is shown as the prompt rather than
            ' taken from elsewhere.
            CType(BLookUpEditXpcKrajinaPovodu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = CType(EditObject, tPolFS).IntrastatKrajinaPovodu.Skratka2
        End If
    End Sub

    ''' <summary>
    ''' The base update runs first; Norlazo then offers quantities for new lines only, so existing
    ''' lines keep what the base set.
    ''' </summary>
    Protected Overrides Sub AktualizujKusy()
        MyBase.AktualizujKusy()

        If AplikaciaData.SpolocneAppData.Norlazo Then
            If Me.EditMod = EditMod.Novy Then
                PonukniKusyVydajNorlazo()
            End If
        End If

    End Sub

End Class
End Namespace
