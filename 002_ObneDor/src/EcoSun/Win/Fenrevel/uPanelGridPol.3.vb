' Option Compare Text makes string comparisons in this file case-insensitive. The code supplies
' the items grid of a document editor: the Excel export title and which toolbar commands are
' shown. The export title comes from the parent document's type and the form's lSomFA flag, and it
' applies only in edit mode. PoInit sets the toolbar visibility once from several inputs: edit
' mode, ZakazEdit, the document class and its Tpoh flags, the user's agenda rights and the
' application settings. PoInit calls MoveBarButtons and ends with ZmenVolbyMenuFunkcie, which also
' runs from uGridkontrol_Refresh. Focus changes in the grid raise Refresuj.
Option Compare Text

Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Info



Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Builds a custom title only when the panel is in edit mode and sits on an EditDoklad form; in
    ''' every other case it returns the base title. Select Case True takes the first Case whose
    ''' TypeOf test holds, so the order of the cases matters if one listed class derives from
    ''' another. For example, a tDokladVE whose Cislo is 15, on a form with lSomFA off, gives
    ''' "Dodací list 15 - Položky".
    ''' </summary>
    Protected Overrides Function DajNazovPreExportDoExcelu() As String
        Dim lForm As EditDoklad = TryCast(ParentForm, EditDoklad)
        If Not JeEditMod Or lForm Is Nothing Then Return MyBase.DajNazovPreExportDoExcelu

        Dim lNazovRiadok As String
        Select Case True
            Case TypeOf ParentObject Is tDokladVE
                Dim lDoklVE As tDokladVE = CType(ParentObject, tDokladVE)
                ' The form's lSomFA flag picks the invoice-style label and number instead of the
                ' document's own number.
                If lForm.lSomFA Then
                    ' If Typ or TypPohybu is Nothing, the null-conditional comparison yields
                    ' Nothing, If treats that as False, and the issued-invoice label is used.
                    If CType(ParentObject, tDoklad).Typ?.TypPohybu?.Kod = 204 Then
                        lNazovRiadok = $"Denná uzávierka {lDoklVE.Cislo}"
                    Else
                        lNazovRiadok = $"Faktúra vystavená {lDoklVE.CisloFa}"
                    End If
                Else
                    lNazovRiadok = $"Dodací list {lDoklVE.Cislo}"
                End If

            Case TypeOf ParentObject Is tDokladPE
                Dim lDoklPE As tDokladPE = CType(ParentObject, tDokladPE)
                If lForm.lSomFA Then
                    lNazovRiadok = $"Faktúra došlá {lDoklPE.CisloFa}"
                Else
                    lNazovRiadok = $"DL došlý (prijemka) {lDoklPE.Cislo}"
                End If

            Case TypeOf ParentObject Is tDokladODPFV
                Dim lDoklODPFV As tDokladODPFV = CType(ParentObject, tDokladODPFV)
                If lForm.lSomFA Then
                    lNazovRiadok = $"Predfaktúra vystavená {lDoklODPFV.CisloPF}"
                Else
                    ' A missing Typ makes this test False, so the document is labelled as a
                    ' received order.
                    If CType(ParentObject, tDoklad).Typ?.JeInternaObj Then
                        lNazovRiadok = $"Interná objednávka {lDoklODPFV.CisloOBJ}"
                    Else
                        lNazovRiadok = $"Objednávka došlá {lDoklODPFV.CisloOBJ}"
                    End If
                End If

            Case TypeOf ParentObject Is tDokladOVPFD
                Dim lDoklODPFV As tDokladOVPFD = CType(ParentObject, tDokladOVPFD)
                If lForm.lSomFA Then
                    lNazovRiadok = $"Predfaktúra došlá {lDoklODPFV.CisloPF}"
                Else
                    lNazovRiadok = $"Objednávka vystavená {lDoklODPFV.CisloOBJ}"
                End If

            Case TypeOf ParentObject Is tDokladVI
                lNazovRiadok = $"Výdaj interný {CType(ParentObject, tDokladVI).Cislo}"

            Case TypeOf ParentObject Is tDokladPI
                lNazovRiadok = $"Príjem interný {CType(ParentObject, tDokladPI).Cislo}"

            Case TypeOf ParentObject Is tDokladCP
                lNazovRiadok = $"Cenová ponuka {CType(ParentObject, tDokladCP).Cislo}"

            Case TypeOf ParentObject Is tDokladCD
                lNazovRiadok = $"Cenový dopyt {CType(ParentObject, tDokladCD).Cislo}"

            Case TypeOf ParentObject Is tDokladPDFV
                lNazovRiadok = $"Preddavková faktúra vystavená {CType(ParentObject, tDokladPDFV).CisloFa}"

            Case TypeOf ParentObject Is tDokladPDFD
                lNazovRiadok = $"Preddavková faktúra došlá {CType(ParentObject, tDokladPDFD).CisloFa}"

            Case TypeOf ParentObject Is tDokladInventura
                lNazovRiadok = $"Inventúrny doklad {CType(ParentObject, tDokladInventura).Cislo}"


            Case TypeOf ParentObject Is tVyrobnyPrikaz
                lNazovRiadok = $"Výrobný príkaz {CType(ParentObject, tVyrobnyPrikaz).Cislo}"
            ' Parent types not listed above keep the base title, and the " - Položky" suffix is
            ' not added.
            Case Else
                Return MyBase.DajNazovPreExportDoExcelu()
        End Select

        Return $"{lNazovRiadok} - Položky"

    End Function

    ''' <summary>
    ''' True only in ePanelRezim.Edit. PoInit and DajNazovPreExportDoExcelu use it to decide which
    ''' editing commands and titles apply.
    ''' </summary>
    Public ReadOnly Property JeEditMod() As Boolean
        Get
            Return Me.Rezim = ePanelRezim.Edit
        End Get
    End Property
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property
    ''' <summary>
    ''' Exposes ParentObject as a tDoklad. PoInit uses it for its document-type tests.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tDoklad
        Get
            Return ParentObject
        End Get
    End Property

    ''' <summary>
    ''' Outside the designer, every change of the focused row raises Refresuj for listeners.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        If Not Systemove.IsDesignMode Then
            RaiseEvent Refresuj()
        End If
    End Sub

    ''' <summary>
    ''' ForceInitialize makes the bar items available before the discount submenu link is inserted
    ''' at position 8 of BarHlavny. This happens only when the panel is editable. CaptionGlyph shows
    ''' both the text and the image of the inserted link.
    ''' </summary>
    Public Sub MoveBarButtons()
        BarManager.ForceInitialize()
        If Me.JeEditMod And Not Me.ZakazEdit Then
            Dim lPonuka As DevExpress.XtraBars.BarItemLink = BarHlavny.ItemLinks.Insert(8, BarSubItemZlavy)
            lPonuka.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        End If
    End Sub

    Public Overrides Sub PoInit()
        ' ChildpanelOznacovanieVX is set before MyBase.PoInit runs. NastavitPredvolenySklad and
        ' NerobInsert are set after it.
        ChildpanelOznacovanieVX = True
        MyBase.PoInit()
        NastavitPredvolenySklad = True
        NerobInsert = True
        MoveBarButtons()
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        ' Importing from unfulfilled orders is offered only when the document is a tDokladOPF.
        If TryCast(EditDoklad, tDokladOPF) Is Nothing Then
            BarButtonItemImportZNevybavenychObj.Visibility = BarItemVisibility.Never
        End If
        ' The button is hidden only when both hold: the document is not a tDokladODPFV and the row
        ' type is not tPolOPF.
        If TryCast(EditDoklad, tDokladODPFV) Is Nothing _
        And Me.ObjectType IsNot GetType(tPolOPF) Then
            BarButtonItemDoplnitPolozky.Visibility = BarItemVisibility.Never
        End If
        If TypeOf Me.EditDoklad Is tDokladVE _
          Or TypeOf Me.EditDoklad Is tDokladPE Then
            BarButtonItemRozdelPodlaKomodit.Visibility = BarItemVisibility.Always
        End If

        If Me.oAplikaciaData.SpolocneAppData.Quavazo AndAlso TypeOf Me.EditDoklad Is tDokladPE Then
            BarButtonItemNakupnaPrirazka.Visibility = BarItemVisibility.Always
        End If


        ' Chooses the agenda whose rights control this panel. When the panel's Tpoh is ALL and a
        ' document exists, the document's Tpoh decides. Example: panel ALL with a document Tpoh of
        ' VE gives "OasisPolVE". Tpoh values with no Case leave the name empty, and the panel
        ' stays visible.
        Dim lDoclad As tDoklad = CType(Me.ParentObject, tDoklad)
        Dim lOsuzivatelPrzadavaPristupNaPanelTohoDokladu As Boolean = True
        Dim lAgendaPanelTohoDokladu As String = ""
        Select Case If(Me.TpohPanelu = eTpoh.ALL AndAlso lDoclad IsNot Nothing, lDoclad.Tpoh, Me.TpohPanelu)
            Case eTpoh.OBJV : lAgendaPanelTohoDokladu = "OasisPolPFV_OBJD"
            Case eTpoh.OBJD : lAgendaPanelTohoDokladu = "OasisPolPFD_OBJV"
            Case eTpoh.VE : lAgendaPanelTohoDokladu = "OasisPolVE"
            Case eTpoh.PE : lAgendaPanelTohoDokladu = "OasisPolPE"
            Case eTpoh.VI : lAgendaPanelTohoDokladu = "OasisPolVI"
            Case eTpoh.PI : lAgendaPanelTohoDokladu = "OasisPolPI"


        End Select

        If lAgendaPanelTohoDokladu <> String.Empty Then
            ' The panel stays visible unless the user's right for that agenda is ZakazanaAgenda. A
            ' zero value is passed as eOpravnenieAgendaCo.
            lOsuzivatelPrzadavaPristupNaPanelTohoDokladu = (Me.oAplikaciaData.AktualnyUzivatel.PristupAgendaCZV(lAgendaPanelTohoDokladu, CType(0, eOpravnenieAgendaCo)) <> eOpravnenieAgendaUzivatel.ZakazanaAgenda)
        End If
        ' This hides the whole panel, not just single buttons.
        Me.Visible = lOsuzivatelPrzadavaPristupNaPanelTohoDokladu

        ' The editing tools below are shown only when the panel is in edit mode and editing is not
        ' forbidden.
        If Me.JeEditMod And Not Me.ZakazEdit Then
            If Me.ParentObject IsNot Nothing Then
                ' In edit mode ParentObject must be a tDokladFenrevelShop, because CType throws for any
                ' other type.
                If CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohPredaj Or CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohNakup Then
                    BarSubItemZlavy.Visibility = BarItemVisibility.Always
                    ' Purchase documents hide the quantity and goods-by-customer discounts; sales
                    ' documents show them.
                    If CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohNakup = True Then
                        BarButtonMnozstevnaZlava.Visibility = BarItemVisibility.Never
                        BarButtonTovarOdberZlava.Visibility = BarItemVisibility.Never
                    Else
                        BarButtonMnozstevnaZlava.Visibility = BarItemVisibility.Always
                        BarButtonTovarOdberZlava.Visibility = BarItemVisibility.Always
                    End If
                    ' Import of material needs is added only for OBJD documents when the extended
                    ' production setting is on.
                    If CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).Tpoh = eTpoh.OBJD AndAlso CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        BarButtonItemImportMatPotreba.Visibility = BarItemVisibility.Always
                    End If
                Else

                    BarSubItemZlavy.Visibility = BarItemVisibility.Never

                End If
            Else
                BarSubItemZlavy.Visibility = BarItemVisibility.Never

            End If
            BarSubItemImportPoloziek.Visibility = BarItemVisibility.Always
            BarButtonVyradPolozku.Visibility = BarItemVisibility.Always
            BarSubItemAktualizaciaCien.Visibility = BarItemVisibility.Always
            BarSubItemNastavCenovuHladinu.Visibility = BarItemVisibility.Always
        Else

            ' In read-only use, every editing and import command is hidden, whatever the checks
            ' above decided.
            BarButtonVyradPolozku.Visibility = BarItemVisibility.Never
            BarSubItemZlavy.Visibility = BarItemVisibility.Never
            BarSubItemImportPoloziek.Visibility = BarItemVisibility.Never
            BarSubItemAktualizaciaCien.Visibility = BarItemVisibility.Never
            BarSubItemNastavCenovuHladinu.Visibility = BarItemVisibility.Never
            BarButtonItemKoponNullObnov.Visibility = BarItemVisibility.Never
            BarButtonItemZmenaSkladu.Visibility = BarItemVisibility.Never
            BarButtonItemImpXls.Visibility = BarItemVisibility.Never
            BarButtonItem3.Visibility = BarItemVisibility.Never
            BarButtonItem4.Visibility = BarItemVisibility.Never
            BarButtonItemRalvevioExport.Visibility = BarItemVisibility.Never
            BarButtonItemRalvevioImport.Visibility = BarItemVisibility.Never
        End If

        ' The serial-numbers button follows the application's visibility setting for that module.
        If Me.oAplikaciaData.DajViditelnost("FenrevelModulyVyrCisla") Then
            BarButtonVyrobneCisla.Visibility = BarItemVisibility.Always
        Else
            BarButtonVyrobneCisla.Visibility = BarItemVisibility.Never
        End If

        ' Batches are offered only for stock issue or receipt documents, and only when the module
        ' is visible and the panel is in Edit mode.
        If Me.ParentObject IsNot Nothing AndAlso
                (CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohSkladVydaj Or CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohSkladPrijem) Then
            If Me.oAplikaciaData.DajViditelnost("FenrevelModulySarze") And Me.Rezim = ePanelRezim.Edit Then
                BarButtonItemSarze.Visibility = BarItemVisibility.Always
            End If
        End If
        ' The stock-balances button is shown for stock issues, sales, or Tpoh 600; otherwise it is
        ' hidden.
        If Me.ParentObject IsNot Nothing AndAlso
                (CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohSkladVydaj Or CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).TpohPredaj Or CType(CType(Me.ParentObject, tDoklad), tDokladFenrevelShop).Tpoh = 600) Then
            BarButtonItemZostatkyzaSklad.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemZostatkyzaSklad.Visibility = BarItemVisibility.Never
        End If

        If Not CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.NezobrazovatUctovnyFormular Then
            BarButtonItemPredkontPol.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemPredkontPol.Visibility = BarItemVisibility.Never
        End If

        If Not Me.oAplikaciaData.DajViditelnost("FenrevelModulyVyroba") Then
            BarButtonItemKoponNullObnov.Visibility = BarItemVisibility.Never
            BarButtonItemKomponTree.Visibility = BarItemVisibility.Never
        End If

        ' When the user setting is on, rows are always sorted ascending by PoradieRiadku, in both
        ' Edit and Navrh modes.
        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.TrieditPolozkyVzdyPodlaPoradia And (Me.Rezim = ePanelRezim.Edit Or Me.Rezim = ePanelRezim.Navrh) Then
            uPanelSortGrid.ZapniVlastneUtriedenie(Me.GridView, True, "PoradieRiadku", True, False, DevExpress.Data.ColumnSortOrder.Ascending)
        End If
        If Me.oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.ZakazanyPristup Then

        End If
        ' The responsible-person button stays only when the shared application flag is set.
        If Not Me.Uow.AplikaciaData.SpolocneAppData.Welbenex Then
            Me.BarButtonItemZodpovedny.Visibility = BarItemVisibility.Never
        End If
        ' Bulk quantity change is offered in edit mode for every document that is not a
        ' tDokladPDF. Bulk net-price change also needs a shared application flag.
        If TryCast(Me.ParentObject, tDokladPDF) Is Nothing And Me.JeEditMod Then
            BarButtonHromadZmenMnozstvo.Visibility = BarItemVisibility.Always
            If Me.oAplikaciaData.SpolocneAppData.Pelmevex Then BarButtonItemHromZmenCenaBezDPH.Visibility = BarItemVisibility.Always
        End If
        ' And binds the first two tests, and AndAlso then stops evaluation early. The cast that
        ' reads Dobropis runs only after the tDokladPDFV test and edit mode both hold.
        If TypeOf Me.ParentObject Is tDokladPDFV And Me.JeEditMod AndAlso CType(Me.ParentObject, tDoklad).Dobropis Then
            Me.BarButtonItemHromZmenaCislaPovPDFA.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemHromZmenaCislaPovPDFA.Visibility = BarItemVisibility.Never
        End If

        If Me.JeEditMod Then
            Me.BarButtonItemHromZmenPoznamka.Visibility = BarItemVisibility.Always
        End If

        If Me.oAplikaciaData.SpolocneAppData.Rallevik AndAlso TypeOf ParentForm Is GridVI Then
            Me.BarButtonItemDoplnujuceUdaje.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemDoplnujuceUdaje.Visibility = BarItemVisibility.Never
        End If

        ' The EAN terminal button follows whether TerminalEan reports itself as enabled for this
        ' application.
        Me.BarButtonItemTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(Me.oAplikaciaData), BarItemVisibility.Always, BarItemVisibility.Never)

        ' A single check controls both the supplementary-data upload and the row split, so the two
        ' are always shown or hidden together.
        If DajViditelnostFunkciiNahratDoplnkoveUdajePlusRozdelPolozku() Then
            Me.BarButtonItemNahratDoplnkoveUdaje.Visibility = BarItemVisibility.Always
            Me.BarButtonItemRozdelitPolozku.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemNahratDoplnkoveUdaje.Visibility = BarItemVisibility.Never
            Me.BarButtonItemRozdelitPolozku.Visibility = BarItemVisibility.Never
        End If
        ' These two buttons are shown only while Now is earlier than the fixed date literal; after
        ' that they are always hidden.
        Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare.Visibility = If(Now < #1/31/2025#, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.btnRalvevioZotriedenie.Visibility = If(Now < #1/31/2025#, BarItemVisibility.Always, BarItemVisibility.Never)
        ' Bulk change of movement is shown only when the license flag is set and the application
        ' runs in developer mode.
        Me.btnHromadnaZmenaPohybuPD.Visibility = If(ADE.Licencie.AppJU AndAlso Systemove.VyvojarskyMod, BarItemVisibility.Always, BarItemVisibility.Never)

        If Me.oAplikaciaData.SpolocneAppData.Velneza AndAlso TypeOf Me.ParentForm Is EditVE Then
            Me.BarButtonItemKumulovatRovnakePolozky.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemKumulovatRovnakePolozky.Visibility = BarItemVisibility.Never
        End If
        If TypeOf Me.ParentForm Is EditPI Then
            Me.BarButtonItemImportZostatkov.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemImportZostatkov.Visibility = BarItemVisibility.Never
        End If

        ' Runs after all the visibility settings above have been made.
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Updates the function menu again by calling ZmenVolbyMenuFunkcie.
    ''' </summary>
    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Returns Nothing in the designer or when no row has focus. Otherwise it casts the focused row
    ''' to tPol, and that cast throws if the focused object is not a tPol.
    ''' </summary>
    Public ReadOnly Property EditPolozka As tPol
        Get
            If Systemove.IsDesignMode Then Return Nothing
            Return If(FocusedObject Is Nothing, Nothing, CType(Me.FocusedObject, tPol))
        End Get
    End Property

End Class


End Namespace
