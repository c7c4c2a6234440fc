' Sets up and runs a bulk price change over the rows of a grid panel. InitValues stores the panel
' and reads the global settings. It binds each enum-driven editor with its default value. For card
' and catalog object types only, it creates two row-walking helpers: uPrehladavacNC for purchase
' price lists and uPrehladavacKarta for cards and catalogs. Each Prepocitaj_ method copies the
' editor values into one helper, either applies goods-group markups or lets the helper walk the
' grid rows in the chosen selection mode, and then refreshes the grid. Start, progress and end
' events from uPrehladavacKarta drive a splash progress window.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCien
    Inherits bXtraForm

#Region " methods "

    ''' <summary>
    ''' Must run before any Prepocitaj_ method, because it assigns uPanel, NastaveniaOasis and the
    ''' helpers those methods use. A Nothing panel only disables the recalculate button and returns,
    ''' so no helper or binding is set up.
    ''' </summary>
    Private Sub InitValues(ByVal lPanelGrid As uPanelGrid)

        If lPanelGrid Is Nothing Then
            Me.btnPrepocitaj.Enabled = False
            Return
        End If

        Me.uPanel = lPanelGrid
        ' DirectCast throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
        ' These settings feed InitCheckBoxes and NastavDovoleneZaokruhlovania, so this assignment
        ' must come before both.
        Me.NastaveniaOasis = DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis


        ' bind zmena ceny
        SpolFun.BindImageComboBoxEditEnum(Me.BLookUpEditTypZmeny, GetType(eZmenaCeny), String.Empty, Nothing, False)
        BLookUpEditTypZmeny.EditValue = eZmenaCeny.O_percento
        Me.lciOrganizacia.Visibility = LayoutVisibility.Never

        ' Only the card and catalog types create helpers and show the price group and validity
        ' items. The tCennik case does nothing, so for price-list panels both helpers stay
        ' unassigned.
        Select Case uPanel.ObjectType

            Case GetType(tKarta), GetType(tKartaSkladova), GetType(tKartaNeskladova), GetType(tKartaKomis), GetType(tKartaObal), GetType(tKatalog)
                uPrehladavacNC = New PrehladavaniePanelGridu_NC(Me.BLayoutControl1, Me.NastaveniaOasis, Me.uPanel)
                uPrehladavacKarta = New PrehladavaniePanelGridu_tKartaSkladova(Me.BLayoutControl1, Me.NastaveniaOasis, Me.uPanel)
                Me.LayoutControlGroupCeny.Visibility = LayoutVisibility.Always
                Me.LayoutControlItemPlatnost.Visibility = LayoutVisibility.Always
                ' Reads NastaveniaOasis, so it depends on the assignment above.
                InitCheckBoxes()

                Exit Select

            Case GetType(tCennik)

        End Select

        ' bind vyber zaznamov
        SpolFun.BindImageComboBoxEditEnum(Me.BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
        Me.BLookUpEditTypVyberu.EditValue = defaultTypVyberu
        Me.BLookUpEditTypVyberu.ToolTip = "Vychádza z aktuálne filtrovaných (viditeľných) záznamov"

        ' Matches the concrete panel class, not ObjectType. Any other panel class keeps the base
        ' tooltip without a suffix.
        Select Case Me.uPanel.GetType
            Case GetType(uPanelGridKatalog)
                Me.BLookUpEditTypVyberu.ToolTip &= " okna katalógov"
            Case GetType(uPanelGridKarta)
                Me.BLookUpEditTypVyberu.ToolTip &= " okna kariet"
            Case GetType(uPanelCennik)
                Me.BLookUpEditTypVyberu.ToolTip &= " okna cenníkov"
        End Select

        ' The "everything" choice is removed, so only modes based on filtered or marked rows
        ' remain. The marked-rows choice is renamed to refer to the 'I' symbol.
        Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Vsetko)
        Me.BLookUpEditTypVyberu.PremenujItem(New [Enum]() {eTypVyberu.ZaZaskrtnuteKarty}, {"Označené symbolom 'I'"})
        ' Price-list panels also lose the marked-rows choice.
        If Me.uPanel.ObjectType = GetType(tCennik) Then
            Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.ZaZaskrtnuteKarty)
        End If


        ' bind riadok ceny    
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditZmenaPrirazky, GetType(eZmenaPrirazky), String.Empty, Nothing, False)
        ' The default is to leave the markup unchanged, so the markup value and text items start
        ' with their content hidden.
        BImageComboBoxEditZmenaPrirazky.EditValue = eZmenaPrirazky.NemenitPrirazku
        Me.layPrirazkaHodnota.ContentVisible = False
        Me.layPrirazkaText.ContentVisible = False
        ' Validity defaults to the current date and time, not just the date.
        Me.BDateEditPlatnost.EditValue = DateTime.Now


        Me.btnPrepocitaj.Enabled = True

        ' Uses the panel's unit of work, so the group objects come from the same session as the
        ' grid rows.
        Me.NastavLookUpTovarSkupin(lPanelGrid)

        ' bind zaokruhlovanie
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditZaokruhlovanie, GetType(eZaokruhlenie), String.Empty, Nothing, False)
        BImageComboBoxEditZaokruhlovanie.EditValue = eZaokruhlenie.zdeditZosystemuPodFiremneUdaje
        ' The inherited-rounding item keeps its enum value but gets a readable description.
        BImageComboBoxEditZaokruhlovanie.Properties.Items.GetItem(eZaokruhlenie.zdeditZosystemuPodFiremneUdaje).Description = "Podľa nastavenia v systéme"
        ' Must follow the binding above, because it removes items from the freshly bound list by
        ' index.
        Me.NastavDovoleneZaokruhlovania()

        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditNaZakladeCeny, GetType(eCenovaHladina_SCennikom), String.Empty, Nothing, False)
        BImageComboBoxEditNaZakladeCeny.EditValue = eCenovaHladina_SCennikom.Nemeniť_cenovú_hladinu

    End Sub 'InitValues    


    ''' <summary>
    ''' Walks the eight check boxes named CHB_NAME plus 1 to 8 and reads the matching CHARAKTER_CENY
    ''' plus n member from the settings. A setting of 20 disables and unchecks its box; any other
    ''' value enables it. The loop expects all eight controls to exist as bCheckEdit.
    ''' </summary>
    Private Sub InitCheckBoxes()

        For poradie As Integer = 1 To 8
            Dim chbEdit As bCheckEdit = DirectCast(Me.BLayoutControl1.GetControlByName(CHB_NAME & poradie.ToString()), bCheckEdit)
            If CInt(Me.NastaveniaOasis.GetMemberValue(CHARAKTER_CENY & poradie.ToString)) <> 20 Then
                chbEdit.Enabled = True
            Else
                chbEdit.Enabled = False
                chbEdit.Checked = False
            End If
        Next

    End Sub


    ''' <summary>
    ''' The order of steps is fixed: parameters are copied first, then the goods-group filter, then
    ''' the run. In markup mode the catalog markups are applied with True and then the card markups;
    ''' otherwise the helper walks the rows with False. The grid is refreshed in both cases.
    ''' </summary>
    Private Sub Prepocitaj_tKartaSkladova()

        Me.Prepocitaj_nastavParametreKartaAKatalog()

        ' The checked group Oids are cast to Guid and joined with ";". For example, two checked
        ' groups give "guid1;guid2". When nothing comes back, TovaroveSkupiny keeps whatever value
        ' it held before.
        Dim tovarove = BCheckedComboBoxEditTovarSkupiny.GetCheckedValues(False, False, False)
        Dim xxx = If(tovarove Is Nothing, Nothing, tovarove.Cast(Of Guid))
        If xxx IsNot Nothing Then Me.uPrehladavacKarta.TovaroveSkupiny = String.Join(";", xxx)

        If uPrehladavacKarta.TypZmeny = eZmenaCeny.Podla_prirazky_tovarovej_skupiny Then
            Me.NastavPrirazkyPodlaTovarovejSkupiny_tKatalog(True)
            Me.NastavPrirazkyPodlaTovarovejSkupiny_tKarta()
        Else
            Me.uPrehladavacKarta.PrehladajRiadky(Me.AplikaciaData, Me.uPanel, CType(Me.BLookUpEditTypVyberu.EditValue, eTypVyberu), False)
        End If

        Me.uPanel.RefreshGrid()

    End Sub


    ''' <summary>
    ''' Same flow as the card variant, but inverted: markup mode passes False and only touches
    ''' catalogs, while the row walk passes True.
    ''' </summary>
    Private Sub Prepocitaj_tKatalog()
        Me.Prepocitaj_nastavParametreKartaAKatalog()

        Dim tovarove = BCheckedComboBoxEditTovarSkupiny.GetCheckedValues(False, False, False)
        Dim xxx = If(tovarove Is Nothing, Nothing, tovarove.Cast(Of Guid))
        If xxx IsNot Nothing Then Me.uPrehladavacKarta.TovaroveSkupiny = String.Join(";", xxx)

        If uPrehladavacKarta.TypZmeny = eZmenaCeny.Podla_prirazky_tovarovej_skupiny Then
            Me.NastavPrirazkyPodlaTovarovejSkupiny_tKatalog(False)
        Else
            Me.uPrehladavacKarta.PrehladajRiadky(Me.AplikaciaData, Me.uPanel, CType(Me.BLookUpEditTypVyberu.EditValue, eTypVyberu), True)
        End If
        Me.uPanel.RefreshGrid()
    End Sub


    ''' <summary>
    ''' Works on uPrehladavacNC. The goods-group string is written to uPrehladavacKarta.
    ''' Markup-based change is refused with a warning. The row walk runs with True for catalog
    ''' panels and with False for any of the five card types. Other types are skipped, but the grid
    ''' is refreshed in every case.
    ''' </summary>
    Private Sub Prepocitaj_PolozkyNC()
        Me.Prepocitaj_nastavParametreNC()
        Me.uPrehladavacNC.TypZmeny = CType(Me.BLookUpEditTypZmeny.EditValue, eZmenaCeny)
        Dim tovarove = BCheckedComboBoxEditTovarSkupiny.GetCheckedValues(False, False, False)
        Dim xxx = If(tovarove Is Nothing, Nothing, tovarove.Cast(Of Guid))
        If xxx IsNot Nothing Then Me.uPrehladavacKarta.TovaroveSkupiny = String.Join(";", xxx)
        If Me.uPrehladavacNC.TypZmeny = eZmenaCeny.Podla_prirazky_tovarovej_skupiny Then
            Info.Vystraha("Pre nákupný cenník nie je možnosť zmeny ceny podľa prirážky podporovaná.")
        Else
            If Me.uPanel.ObjectType = GetType(ObneDor.EcoSun.Data.tKatalog) Then
                Me.uPrehladavacNC.PrehladajRiadky(Me.AplikaciaData, Me.uPanel, CType(Me.BLookUpEditTypVyberu.EditValue, eTypVyberu), True)
            Else
                If Me.uPanel.ObjectType = GetType(ObneDor.EcoSun.Data.tKarta) Or
                Me.uPanel.ObjectType = GetType(ObneDor.EcoSun.Data.tKartaNeskladova) Or
                Me.uPanel.ObjectType = GetType(ObneDor.EcoSun.Data.tKartaKomis) Or
                Me.uPanel.ObjectType = GetType(ObneDor.EcoSun.Data.tKartaObal) Or
                Me.uPanel.ObjectType = GetType(ObneDor.EcoSun.Data.tKartaSkladova) Then

                    Me.uPrehladavacNC.PrehladajRiadky(Me.AplikaciaData, Me.uPanel, CType(Me.BLookUpEditTypVyberu.EditValue, eTypVyberu), False)
                End If
            End If
        End If
        Me.uPanel.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Converts editor values with VB conversions. An empty date editor gives the default Date and
    ''' an empty markup gives 0. The base-price choice arrives as a tuple: Item1 says whether
    ''' another price level is used and Item2 is that level.
    ''' </summary>
    Private Sub Prepocitaj_nastavParametreKartaAKatalog()

        Me.uPrehladavacKarta.DateValue = CDate(Me.BDateEditPlatnost.EditValue)
        Me.uPrehladavacKarta.TypZmeny = CType(Me.BLookUpEditTypZmeny.EditValue, eZmenaCeny)
        Me.uPrehladavacKarta.Value = CStr(Me.BCalcEditValue.EditValue)
        Me.uPrehladavacKarta.ZmenaPrirazky = CType(Me.BImageComboBoxEditZmenaPrirazky.EditValue, eZmenaPrirazky)
        Me.uPrehladavacKarta.Prirazka = CDec(Me.BCalcEditPrirazka.EditValue)
        Me.uPrehladavacKarta.Zaokruhlenie = CType(Me.BImageComboBoxEditZaokruhlovanie.EditValue, eZaokruhlenie)

        Dim ZakCenaZCennika = Me.DajZmenenaHladinaPreZakladCeny
        Me.uPrehladavacKarta.PouzitInuHladinuPreZakladCeny = ZakCenaZCennika.Item1
        Me.uPrehladavacKarta.HladinaPreZakladCeny = ZakCenaZCennika.Item2
    End Sub

    ''' <summary>
    ''' Mirrors the card and catalog setter for uPrehladavacNC. Keep both in step when a new
    ''' parameter is added.
    ''' </summary>
    Private Sub Prepocitaj_nastavParametreNC()
        Me.uPrehladavacNC.DateValue = CDate(Me.BDateEditPlatnost.EditValue)
        Me.uPrehladavacNC.TypZmeny = CType(Me.BLookUpEditTypZmeny.EditValue, eZmenaCeny)
        Me.uPrehladavacNC.Value = CStr(Me.BCalcEditValue.EditValue)
        Me.uPrehladavacNC.ZmenaPrirazky = CType(Me.BImageComboBoxEditZmenaPrirazky.EditValue, eZmenaPrirazky)
        Me.uPrehladavacNC.Prirazka = CDec(Me.BCalcEditPrirazka.EditValue)
        Me.uPrehladavacNC.Zaokruhlenie = CType(Me.BImageComboBoxEditZaokruhlovanie.EditValue, eZaokruhlenie)
        Dim ZakCenaZCennika = Me.DajZmenenaHladinaPreZakladCeny
        Me.uPrehladavacNC.PouzitInuHladinuPreZakladCeny = ZakCenaZCennika.Item1
        Me.uPrehladavacNC.HladinaPreZakladCeny = ZakCenaZCennika.Item2
    End Sub

    ''' <summary>
    ''' Lists only groups whose Nazov is not null, sorted by name ascending. Nazov is shown and Oid
    ''' is the value, which is why GetCheckedValues can be cast to Guid.
    ''' </summary>
    Private Sub NastavLookUpTovarSkupin(lPanelGrid As uPanelGrid)

        Dim criteria As CriteriaOperator = CriteriaOperator.Parse("isnull(Nazov)=false")
        Dim sorting As SortProperty = New SortProperty("Nazov", SortingDirection.Ascending)
        SpolFun.BindCheckedComboBox(Me.BCheckedComboBoxEditTovarSkupiny,
                                            New XPCollectionSun(Of tKartaSkupina)(lPanelGrid.Uow, criteria, sorting), "Nazov", "Oid", "Oid", Nothing)
    End Sub

    ''' <summary>
    ''' Handles only uPrehladavacKarta's start event. Is compares Type objects exactly, so a
    ''' subclass not listed here, tKatalog included, gets an empty caption. The splash maximum is
    ''' the grid's selected-row count.
    ''' </summary>
    Private Sub PrehladavanieGridu_ZaciatokPrehladavania() Handles uPrehladavacKarta.ZaciatokPrehladavania

        Dim nazovCiselnikaPodmodul As String = ""

        If uPanel.ObjectType Is GetType(tKartaSkladova) Then
            nazovCiselnikaPodmodul = "Skladové karty"
        ElseIf uPanel.ObjectType Is GetType(tKartaNeskladova) Then
            nazovCiselnikaPodmodul = "Neskladové karty"
        ElseIf uPanel.ObjectType Is GetType(tKartaKomis) Then
            nazovCiselnikaPodmodul = "Komisné karty"
        ElseIf uPanel.ObjectType Is GetType(tKartaObal) Then
            nazovCiselnikaPodmodul = "Obaly"
        ElseIf uPanel.ObjectType Is GetType(tKarta) Then
            nazovCiselnikaPodmodul = "Karty"
        ElseIf uPanel.ObjectType Is GetType(tCennik) Then
            nazovCiselnikaPodmodul = "Cenníky"
        End If

        AplikaciaWin.SplashInit(uPanel.GridView.SelectedRowsCount, "Hromadná zmena cien", nazovCiselnikaPodmodul, "", True, False)

    End Sub

    ''' <summary>
    ''' Closes the splash opened at the start event. The end event is tied to the card helper, like
    ''' the start event.
    ''' </summary>
    Private Sub PrehladavanieGridu_KoniecPrehladavania() Handles uPrehladavacKarta.KoniecPrehladavania
        AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' Catalog rows show their own CisloNazov. Every other row is cast to tKarta and shows its
    ''' catalog's CisloNazov, so a row of any other type would fail the cast.
    ''' </summary>
    Private Sub PrehladavanieGriduSkladKarta_PriebehPrehladavania(ByVal riadok As Object, ByVal poradie As Integer) Handles uPrehladavacKarta.PriebehPrehladavania
        If TypeOf riadok Is tKatalog Then
            Dim tk As tKatalog = CType(riadok, tKatalog)
            AplikaciaWin.SplashUpdate($"Katalógová karta: {tk.CisloNazov}", "", poradie, False)
        Else
            Dim tk As tKarta = CType(riadok, tKarta)
            AplikaciaWin.SplashUpdate($"Skladová karta: {tk.Katalog.CisloNazov}", "", poradie, False)
        End If
    End Sub

    ''' <summary>
    ''' Trims the rounding list according to the system rounding setting by removing items from
    ''' index 10 downward. Going high to low keeps the lower indices valid, and at least eleven
    ''' items are required. Inherited and no rounding keep the full list. do_5_halierov removes one
    ''' item. K2 removes indices 10 to 3, leaving three items, 0 to 2. K0 removes ten, leaving only
    ''' index 0.
    ''' </summary>
    Private Sub NastavDovoleneZaokruhlovania()

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.zdeditZosystemuPodFiremneUdaje Then
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.ziadne_zaokruhlovanie Then
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.do_5_halierov Then
            ' Only index 10 is removed here.
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.do_1_centa Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            ' Removing index 10 before 9 matters: in the other order, the item at 10 would shift
            ' to 9 and survive.
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.do_2_centov Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.do_5_centov Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            ' Leaves indices 0 to 6.
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.KU5 Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(6)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.K4 Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(6)
            ' Leaves indices 0 to 4.
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(5)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.K3 Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(6)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(5)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(4)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.K2 Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(6)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(5)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(4)
            ' Leaves indices 0 to 2.
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(3)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.K1 Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(6)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(5)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(4)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(3)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(2)
            Exit Sub
        End If

        If Me.NastaveniaOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.K0 Then
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(10)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(9)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(8)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(7)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(6)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(5)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(4)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(3)
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(2)
            ' Leaves just index 0, the first bound item.
            Me.BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(1)
            Exit Sub
        End If

    End Sub


#End Region ' methods

End Class
End Namespace
