' Controls the context menu and keyboard shortcuts of the document item grid. For the focused item
' it enables or disables discount, serial-number and special-price actions, styles removed and
' repriced rows, toggles item removal and mirrors grid selection into per-item import flags.
' ZmenVolbyMenuFunkcie is the central refresh of menu state and is called again after discounts
' are cleared. Most shortcuts in GridControl_KeyDown check the Enabled or Visibility of the
' matching bar item, so the menu state computed there also governs the keyboard. The MenimSelect
' flag is shared by oznacPreImport and GridView_SelectionChanged, so the selection handler ignores
' selection changes that oznacPreImport makes itself.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.Pdf.Native
Imports ObneDor.EcoSun.Win.Pu
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Signature of the Selectovanie event raised in this file; the argument is
    ''' GridView.SelectedRowsCount at the moment of raising.
    ''' </summary>
    Public Delegate Sub SelectovanieEventHandler(pocetSelektovanych As Integer)

    ''' <summary>
    ''' Recomputes Enabled state, shortcut hint text and captions of the item menu from the focused
    ''' item (EditPolozka) and the parent document. With no focused item, only the serial-number and
    ''' discount menus are switched off. Later checks override earlier ones: a document with
    ''' BlokovanaZlava or Sezam view-only mode disables the whole discount submenu at the end,
    ''' whatever was set before. The VAT summary panel is also rebound on three edit forms.
    ''' </summary>
    Sub ZmenVolbyMenuFunkcie()

        If EditPolozka IsNot Nothing Then

            'tovarova karta musi mat vyrobne cisla
            If EditPolozka.SkladKarta IsNot Nothing AndAlso EditPolozka.SkladKarta.Katalog IsNot Nothing AndAlso EditPolozka.SkladKarta.Katalog.MaVyrobneCisla Then
                BarButtonVyrobneCisla.Enabled = True
            Else
                BarButtonVyrobneCisla.Enabled = False
            End If


            Dim jeNakupPredaj As Boolean = False
            ' ParentObject must be a tDokladFenrevelShop here, or DirectCast throws. Discounts are
            ' offered only on sales or purchase documents.
            If ParentObject IsNot Nothing Then jeNakupPredaj = DirectCast(ParentObject, tDokladFenrevelShop).TpohPredaj Or DirectCast(ParentObject, tDokladFenrevelShop).TpohNakup

            ' Discounts open only on purchase or sale documents that have a discount helper;
            ' otherwise the whole submenu is disabled and the inner buttons keep their earlier
            ' state.
            If jeNakupPredaj And
               oZlavyHelperWinOasis IsNot Nothing Then
                'ak je povolene zliavy
                BarSubItemZlavy.Enabled = True

                'ak je tato funkcia viditelna 
                If EditPolozka IsNot Nothing AndAlso EditPolozka.ZlavaIndividPercento = 0D Then

                    ' Purchases always allow the individual discount; sales follow the helper's
                    ' JeIndividualnuZlavuNaPolozku. When a percentage is already set, only the
                    ' single-item button is disabled and the bulk button keeps its previous value.
                    If DirectCast(ParentObject, tDokladFenrevelShop).TpohNakup Then
                        BarButtonIndZlavaNaPoloz.Enabled = True
                        BarButtonItemHromadnaIndividZlava.Enabled = True 'ak klikne sa da mu len jedna moznost
                    Else
                        'ak je položka pod váhový kód a vyberá sa z odvoľávky tak je vypnuta zľava na položku
                        BarButtonIndZlavaNaPoloz.Enabled = oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeIndividualnuZlavuNaPolozku
                        BarButtonItemHromadnaIndividZlava.Enabled = oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeIndividualnuZlavuNaPolozku

                    End If

                Else
                    'hodnotu zliavy zrejme zadal on predtym, takze je viditelnost zliavy vypnuta
                    BarButtonIndZlavaNaPoloz.Enabled = False
                End If

                'nastav text percent.
                If (BarButtonIndZlavaNaPoloz.Enabled) Then
                    BarButtonIndZlavaNaPoloz.ShortcutKeyDisplayString = CStr(BarButtonIndZlavaNaPoloz.Tag)
                Else
                    ' A disabled button with an applied discount shows that discount, e.g.
                    ' ZlavaIndividPercento 7.5 shows "7.50 %" (f2 uses the current culture's
                    ' decimal separator). Without an applied discount, such as a sale where the
                    ' helper forbids it, the hint falls back to the text stored in Tag.
                    If EditPolozka.ZlavaIndividPercento <> 0D Then
                        BarButtonIndZlavaNaPoloz.ShortcutKeyDisplayString = EditPolozka.ZlavaIndividPercento.ToString("f2") & " %"
                    Else
                        BarButtonIndZlavaNaPoloz.ShortcutKeyDisplayString = CStr(BarButtonIndZlavaNaPoloz.Tag)
                    End If
                End If

                'Zmena textu pri vyradeni položka alebo vratit
                If EditPolozka.Vyradena Then
                    ' The same button both removes and restores, so its caption follows the
                    ' current Vyradena flag.
                    BarButtonVyradPolozku.Caption = "Vrať položku z vyradenia"
                Else
                    BarButtonVyradPolozku.Caption = "Vyraď položku"

                End If
                ' mnozstevna zlava
                If EditPolozka.ZlavaMnozstevnaPercento = 0D Then
                    ' A quantity discount is offered only when none is applied yet and the helper
                    ' reports one for this item.
                    If oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeMnozstevnaPolozkovaZlava(EditPolozka) Then BarButtonMnozstevnaZlava.Enabled = True Else BarButtonMnozstevnaZlava.Enabled = False

                Else
                    'hodnotu zliavy zrejme zadal on predtym, takze je viditelnost zliavy vypnuta
                    BarButtonMnozstevnaZlava.Enabled = False
                End If

                If BarButtonMnozstevnaZlava.Enabled Then
                    BarButtonMnozstevnaZlava.ShortcutKeyDisplayString = CStr(BarButtonMnozstevnaZlava.Tag)
                Else
                    If EditPolozka.ZlavaMnozstevnaPercento <> 0D Then
                        BarButtonMnozstevnaZlava.ShortcutKeyDisplayString = EditPolozka.ZlavaMnozstevnaPercento.ToString("f2") & " %"
                    Else
                        BarButtonMnozstevnaZlava.ShortcutKeyDisplayString = CStr(BarButtonMnozstevnaZlava.Tag)
                    End If
                End If

                ' zlava TKZ
                If EditPolozka.ZlavaTovarOdberPercento = 0D Then
                    ' The category button depends only on whether ZlavaTovarOdberPercento is zero,
                    ' while the goods/customer button also needs the helper check. Both discounts
                    ' store their value in that one field, so applying either disables both.
                    BarButtonTovarKategZlava.Enabled = True 'ak nema zlavu TK tak viditelna 
                    If oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeTovarovoOdberatelskaPolozkovaZlava(EditPolozka) Then BarButtonTovarOdberZlava.Enabled = True Else BarButtonTovarOdberZlava.Enabled = False
                Else
                    BarButtonTovarOdberZlava.Enabled = False 'ak je uplatnena tak je vypnuto tovarovo odberatelska zlava
                    BarButtonTovarKategZlava.Enabled = False 'ak je uplatnena tak nemozeme zadet dalsiu TK 
                End If

                If BarButtonTovarOdberZlava.Enabled Then
                    BarButtonTovarOdberZlava.ShortcutKeyDisplayString = CStr(BarButtonTovarOdberZlava.Tag)
                    BarButtonTovarKategZlava.ShortcutKeyDisplayString = CStr(BarButtonTovarKategZlava.Tag)

                Else
                    ' TovarKategoriaZlava decides which button owns the shared percentage. If it
                    ' is set, the category button shows the value and the goods/customer hint is
                    ' left as it was. If it is not set, the goods/customer button shows the value,
                    ' or its Tag when the value is zero.
                    If EditPolozka.TovarKategoriaZlava Then
                        BarButtonTovarKategZlava.ShortcutKeyDisplayString = EditPolozka.ZlavaTovarOdberPercento.ToString("f2") & " %"
                    Else
                        If EditPolozka.ZlavaTovarOdberPercento <> 0D Then
                            BarButtonTovarOdberZlava.ShortcutKeyDisplayString = EditPolozka.ZlavaTovarOdberPercento.ToString("f2") & " %"
                        Else
                            BarButtonTovarOdberZlava.ShortcutKeyDisplayString = CStr(BarButtonTovarOdberZlava.Tag)
                        End If

                        BarButtonTovarKategZlava.ShortcutKeyDisplayString = CStr(BarButtonTovarKategZlava.Tag)
                    End If
                End If

                ' Cancel-all becomes available as soon as any one of the three item percentages is
                ' nonzero; Or evaluates all three.
                If EditPolozka.ZlavaIndividPercento <> 0D Or EditPolozka.ZlavaMnozstevnaPercento <> 0D Or EditPolozka.ZlavaTovarOdberPercento <> 0D Then
                    BarButtonZrusAllZlavyPolozky.Enabled = True

                Else
                    BarButtonZrusAllZlavyPolozky.Enabled = False
                End If
            Else
                BarSubItemZlavy.Enabled = False
            End If

            ' Akciove ceny
            Dim mozemeSpecialneCeny As Boolean = MozemNastavVSpecialnejCene()
            ' Both special-price entries follow one MozemNastavVSpecialnejCene result; the
            ' Ctrl+Alt+S and Ctrl+Shift+S shortcuts check these Enabled flags.
            BarButtonItemZaraditPolozkyDoSpecialnejCeny.Enabled = mozemeSpecialneCeny
            BarButtonItemVyraditPolozkyZoSpecialnejCeny.Enabled = mozemeSpecialneCeny
        Else
            BarButtonVyrobneCisla.Enabled = False
            BarSubItemZlavy.Enabled = False
        End If

        ' Each of these three edit forms rebinds its VAT breakdown panel to the parent document.
        ' The second argument is True when amounts are not entered in a foreign currency. The ?.
        ' skips the call when the form has no panel.
        If TypeOf ParentForm Is EditVE Then
            DirectCast(ParentForm, EditVE).puPanelVycislenieDPH?.Nabinduj(ParentObject, Not (DirectCast(ParentObject, tDokladFenrevelShop).ZadavatVCudzejMene))

        End If

        If TypeOf ParentForm Is EditCP Then
            DirectCast(ParentForm, EditCP).puPanelVycislenieDPH?.Nabinduj(ParentObject, Not (DirectCast(ParentObject, tDokladFenrevelShop).ZadavatVCudzejMene))
        End If

        If TypeOf ParentForm Is EditOVPFD Then
            DirectCast(ParentForm, EditOVPFD).puPanelVycislenieDPH?.Nabinduj(ParentObject, Not (DirectCast(ParentObject, tDokladFenrevelShop).ZadavatVCudzejMene))
        End If

        ' DirectCast of Nothing gives Nothing, so this check also covers a missing parent. A
        ' blocked-discount document disables the submenu even if it was enabled above.
        Dim doklad As tDoklad = DirectCast(ParentObject, tDoklad)
        If doklad IsNot Nothing Then
            If doklad.BlokovanaZlava Then BarSubItemZlavy.Enabled = False
        End If

        ' View-only Sezam mode is checked last, so it always leaves the discount submenu disabled.
        If PolozkyLenNaPrezeranieSezam Then BarSubItemZlavy.Enabled = False
    End Sub


    Private Sub BarButtonZrusAllZlavyPolozky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonZrusAllZlavyPolozky.ItemClick
        ZrusPolozkoveZlavyNaVybranychPolozkach()
    End Sub

    ''' <summary>
    ''' With zero or one selected row, discounts are cleared on EditPolozka through the Win helper.
    ''' With several selected rows, their tPol objects are collected and cleared in one data-helper
    ''' call on EditDoklad. The menu is refreshed afterwards because zeroed percentages re-enable
    ''' discount buttons. Nothing happens without a helper.
    ''' </summary>
    Private Sub ZrusPolozkoveZlavyNaVybranychPolozkach()
        If oZlavyHelperWinOasis IsNot Nothing Then
            If GridView.SelectedRowsCount <= 1 Then

                'ak bola iba jedna vybrata polozka tak uplatni
                oZlavyHelperWinOasis.ZrusZlavyPolozkove(EditPolozka, ParentObject, True)
            Else
                'rozdelenie na vybrane polozky
                Dim listOfPol As New List(Of tPol)
                For Each riadok As Integer In GridView.GetSelectedRows()
                    listOfPol.Add(GridView.GetRow(riadok))
                Next
                oZlavyHelperWinOasis.oZlavyHelperDataOasis.ZrusZlavyPolozkoveVsetky(EditDoklad, listOfPol)

            End If

            ZmenVolbyMenuFunkcie()

        End If
    End Sub

    ''' <summary>
    ''' Shortcut dispatch runs as a series of independent If blocks; only the Ctrl / plain /
    ''' Ctrl+Alt group is a single ElseIf chain. The Shift block tests nothing but Shift, so
    ''' Alt+Shift+D or Ctrl+Shift+D also reach DoplnPolozkydoObjV. A read-only Sezam view skips all
    ''' shortcuts.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        If PolozkyLenNaPrezeranieSezam Then Exit Sub 'ak len na prezeranie sezam, tak bez toho s polozkami

        If Not e.Control And Not e.Alt Then
            ' A digit without Ctrl or Alt opens card overview 0-9. Keys.D0 is 48, so D3 (51) gives
            ' 3; NumPad0 is 96, so NumPad3 (99) gives 3. Shift is not excluded here.
            If (e.KeyCode <= System.Windows.Forms.Keys.D9 AndAlso e.KeyCode >= System.Windows.Forms.Keys.D0) Then
                UkazPrehladyKarty(Me, CInt(e.KeyCode - 48))
            ElseIf (e.KeyCode <= System.Windows.Forms.Keys.NumPad9 AndAlso e.KeyCode >= System.Windows.Forms.Keys.NumPad0) Then
                UkazPrehladyKarty(Me, CInt(e.KeyCode - 96))
            End If
        End If

        ' In import-selection mode, X without Ctrl toggles the focused item's import mark; Alt+X
        ' also reaches it.
        If VyberPreImport Then

            If Not e.Control Then

                Select Case e.KeyCode
                    Case System.Windows.Forms.Keys.X
                        oznacPreImport()
                End Select

            End If
        End If

        ' The Alt discount cases use doklad to refuse discounts on a document with BlokovanaZlava,
        ' on top of the button's own Enabled state.
        Dim doklad As tDoklad = DirectCast(ParentObject, tDoklad)

        'Alt
        If Not e.Control And e.Alt And Not e.Shift Then
            ' Alt shortcuts mirror menu items and mostly run only when the matching bar item is
            ' enabled or visible; S and J run without any check.
            Select Case e.KeyCode
                Case Keys.N
                    If BarButtonIndZlavaNaPoloz.Enabled AndAlso Not doklad.BlokovanaZlava Then UrobZlavuIndPolozkovu(Nothing, False)
                Case Keys.M
                    'mnozstevna
                    If BarButtonMnozstevnaZlava.Enabled AndAlso Not doklad.BlokovanaZlava Then UrobZlavuMnozsPolozkovu()
                Case Keys.T
                    'odberatelsko tovarovy
                    If BarButtonTovarOdberZlava.Enabled AndAlso Not doklad.BlokovanaZlava Then UrobZlavuTovarOdberZlavu()
                Case Keys.V
                    If BarButtonVyrobneCisla.Enabled Then SpravujVyrobneCisla()

                Case Keys.C
                    If BarButtonItemPredajneCeny.Enabled Then ZobrazPredajneCenyKarty()

                Case Keys.K
                    If BarButtonTovarKategZlava.Enabled AndAlso Not doklad.BlokovanaZlava Then UplatniTovarKategZlavu()

                Case Keys.F6
                    If BarButtonItemHromZmenPoznamka.Visibility = BarItemVisibility.Always Then HromadZmenaPol(eRezimHzPol.Poznamka)

                Case Keys.F7
                    ' Alt+F7 prefers the warehouse-balance import when that item is visible and
                    ' otherwise uses the other balance import. If neither item is visible, the key
                    ' does nothing.
                    If BarButtonItemZostatkyzaSklad.Visibility = BarItemVisibility.Always Then ' nahravaj doklad ObjR 
                        ImportPoloziekzZostatkovZaSklad()
                    ElseIf BarButtonItemImportZostatkov.Visibility = BarItemVisibility.Always Then
                        ImportZostatkov152()
                    End If

                Case Keys.S
                    OtvorSarze()

                Case Keys.J
                        DoEtiketyItemClicked()

            End Select

            ' Alt+digit opens the same card overview as a plain digit, with the same offset
            ' arithmetic.
            If (e.KeyCode <= System.Windows.Forms.Keys.D9 AndAlso e.KeyCode >= System.Windows.Forms.Keys.D0) Then
                UkazPrehladyKarty(Me, CInt(e.KeyCode - 48))
            ElseIf (e.KeyCode <= System.Windows.Forms.Keys.NumPad9 AndAlso e.KeyCode >= System.Windows.Forms.Keys.NumPad0) Then
                UkazPrehladyKarty(Me, CInt(e.KeyCode - 96))
            End If

        End If


        'Ostatne klavesy 
        If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.K
                    If BarButtonItemZaradenieInvDoklad.Enabled Then  'Zaradenie Na Investicne Doklady
                        UkazZaradenieNaInvDokladoch()
                    End If

                Case Keys.N 'ctrl+n
                    If BarButtonItemKoponNullObnov.Enabled Then
                        RiesSadu()
                    End If

                Case Keys.E
                    ImportPolExcel()

                Case Keys.D
                    ZmenitSklad()

                Case Keys.Z
                    If Not (BarButtonItemZodpovedny.Visibility = BarItemVisibility.Never) Then ZmenitZodpovedneho()

                Case Keys.Space
                    If Not (BarButtonItemDoplnujuceUdaje.Visibility = BarItemVisibility.Never) Then ZobrazFormularDoplnujucichUdajov()

                Case Keys.F6 'hromadna zmena cena bez DPH
                    ' PerformClick raises the bar item's ItemClick event, so the same handler runs
                    ' as for a mouse click.
                    If BarButtonItemHromZmenCenaBezDPH.Visibility = BarItemVisibility.Always Then
                        'ctrl+F6 hromadna zmena cena bez DPH
                        BarButtonItemHromZmenCenaBezDPH.PerformClick()
                    End If

            End Select

        ElseIf Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            ' Insert vyradi polozku 
            ' K zobrazi skladovu kartu 

            Select Case e.KeyCode

                ' Insert only checks visibility here; VyradPolozku itself also requires edit mode.
                Case Keys.Insert
                    If BarButtonVyradPolozku.Visibility = BarItemVisibility.Always Then
                        VyradPolozku()
                    End If

                Case Keys.K
                    If BarButtonItemZobrazitSkladovuKartu.Visibility = BarItemVisibility.Always Then
                        ZobrazSkladovuKartu(Me)
                    End If

                Case Keys.F6 'hromadna zmena mnozstva
                    If BarButtonHromadZmenMnozstvo.Visibility = BarItemVisibility.Always Then
                        'F6 hromadna zmena mnozstva
                        HromadZmenaPol(eRezimHzPol.Vydaj_Prijem)
                    End If
                Case Keys.N
                    ' N and M share one visibility check, and each then clicks its own bar item.
                    If DajViditelnostFunkciiNahratDoplnkoveUdajePlusRozdelPolozku() Then
                        BarButtonItemNahratDoplnkoveUdaje.PerformClick()
                    End If
                Case Keys.M ' Rozdelenie polozky , toto treba osetrit
                    If DajViditelnostFunkciiNahratDoplnkoveUdajePlusRozdelPolozku() Then
                        BarButtonItemRozdelitPolozku.PerformClick()
                    End If

                Case Keys.L
            End Select

        ElseIf e.Control AndAlso e.Alt AndAlso Not e.Shift Then

            ' Ctrl+Alt+i uplatni hromadnu individualnu zlavu na polozky
            ' Ctrl+Alt+t uplatni hromadnu na odberatelsko tovarovu zlavu 
            ' Ctrl + Alt + S  zaradeni polozky / produkty do akciovej ceny
            Select Case e.KeyCode
                Case Keys.I
                    UrobHromadnuIndPolZlavu()

                Case Keys.T
                    UrobHromadnuTOZlavu()

                Case Keys.S
                    If BarButtonItemZaraditPolozkyDoSpecialnejCeny.Enabled Then NastavVSpecialnejCene(True)

            End Select

        End If


        If e.Shift Then
            Select Case e.KeyCode
                Case Keys.F4
                    If BarButtonItemPredkontPol.Enabled Then EditPredkontaciaPolozky()

                Case Keys.D
                    ' načítavanie dat cez skener do objednávky
                    DoplnPolozkydoObjV()

            End Select
        End If

        ' Alt+Shift+N gives the same bulk individual discount as Ctrl+Alt+I, and Alt+Shift+Z
        ' clears discounts on the selected rows like the cancel-all button.
        If e.Alt And e.Shift And Not e.Control Then
            If e.Shift Then

                Select Case e.KeyCode
                    Case Keys.N
                        ' Alt+Shift+N  jedna zľava
                        UrobHromadnuIndPolZlavu()
                    Case Keys.D1 'Alt+Shift+1 
                        BarButtonItemRalvevioExport.PerformClick()
                    Case Keys.D2
                        BarButtonItemRalvevioImport.PerformClick()
                    Case Keys.Z
                        ZrusPolozkoveZlavyNaVybranychPolozkach()

                End Select

            End If


        End If



        'CtrlShiftS  - Vyradenie polozky so specialnej ceny 
        If e.Control AndAlso e.Shift AndAlso Not e.Alt Then
            ' Ctrl+Shift+S removes items from the special price and is the counterpart of
            ' Ctrl+Alt+S.
            Select Case e.KeyCode

                Case Keys.S
                    If BarButtonItemVyraditPolozkyZoSpecialnejCeny.Enabled Then
                        NastavVSpecialnejCene(False)
                    End If
            End Select

        End If


    End Sub
    ''' <summary>
    ''' Adds row formats on top of the base style. Rows with Vyradena True are struck out, and rows
    ''' with BolaZmenenaCena1 True are bold, but only when the Telbevel application setting is on.
    ''' HighPriority lets these appearances win over lower-priority ones, and ApplyToRow styles the
    ''' whole row instead of one cell.
    ''' </summary>
    Public Overrides Sub SetRowStyle()


        MyBase.SetRowStyle()

        'set style pre vyradene polozky
        Dim a As New ObneDor.Fw.Win.bStyleFormatConditionStatic
        a.Appearance.Options.HighPriority = True
        ' Parse binds the True argument to the ? placeholder, and ToString turns the operator back
        ' into expression text, giving [Vyradena] = True.
        a.Expression = CriteriaOperator.Parse(String.Format(" [{0}] = ? ", "Vyradena"), True).ToString
        a.Condition = FormatConditionEnum.Expression
        a.Appearance.FontStyleDelta = System.Drawing.FontStyle.Strikeout
        a.Appearance.Options.UseFont = True
        a.ApplyToRow = True
        AddFormatCondition(a)

        If Uow.AplikaciaData.SpolocneAppData.Telbevel Then

            'set style pre zmenenu cenu polozky
            Dim c As New ObneDor.Fw.Win.bStyleFormatConditionStatic
            c.Appearance.Options.HighPriority = True
            ' Same construction as above, producing the condition [BolaZmenenaCena1] = True.
            c.Expression = CriteriaOperator.Parse(String.Format(" [{0}] = ? ", "BolaZmenenaCena1"), True).ToString
            c.Condition = FormatConditionEnum.Expression
            c.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
            c.Appearance.Options.UseFont = True
            c.ApplyToRow = True
            AddFormatCondition(c)

        End If

    End Sub
    ''' <summary>
    ''' Works only in edit mode. Each toggle changes the document's VyradenePolozky by exactly one,
    ''' keeping the count in step with the flags. EditDoklad must be a tDokladFenrevelShop.
    ''' </summary>
    Private Sub VyradPolozku()
        If Me.JeEditMod Then
            If EditPolozka IsNot Nothing AndAlso EditDoklad IsNot Nothing Then
                If EditPolozka.Vyradena Then
                    EditPolozka.Vyradena = False
                    DirectCast(EditDoklad, tDokladFenrevelShop).VyradenePolozky -= 1
                Else
                    EditPolozka.Vyradena = True
                    DirectCast(EditDoklad, tDokladFenrevelShop).VyradenePolozky += 1
                End If
                'refresh gridu
                GridView.FocusedRowHandle += 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' In edit mode the predkontacia dialog receives the parent object's Session; outside edit mode
    ''' it receives Nothing. In edit mode without a parent, nothing is shown.
    ''' </summary>
    Private Sub EditPredkontaciaPolozky()
        If Me.JeEditMod Then
            If ParentObject IsNot Nothing Then
                SpolfunOasis.ZobrazPredkontaciuPolozky(DirectCast(EditPolozka, tPolFS), oAplikaciaWin, ParentObject.Session)
            End If
        Else
            SpolfunOasis.ZobrazPredkontaciuPolozky(DirectCast(EditPolozka, tPolFS), oAplikaciaWin, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' In import mode, grid selection is mirrored into each item's VyberTemp flag. A Refresh
    ''' action, such as select-all or clear, syncs whole sets of rows, while other actions update
    ''' only e.ControllerRow. The handler is skipped while MenimSelect is set, because
    ''' oznacPreImport sets VyberTemp and raises the event itself.
    ''' </summary>
    Private Sub GridView_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged

        ' Select Is changed automaticaly to get all selected return true if not set
        If VyberPreImport Then

            If Not MenimSelect Then
                If e.Action = CollectionChangeAction.Refresh Then

                    ' When rows are selected, those rows are set True and unselected rows keep
                    ' their flag. When none are selected, every row is cleared.
                    If GridView.GetSelectedRows().Count() > 0 Then
                        For Each riadok As Integer In GridView.GetSelectedRows()
                            Dim pol As tPol = GridView.GetRow(riadok)
                            If pol IsNot Nothing Then pol.VyberTemp = True

                        Next
                    Else
                        ' Walks handles 0, 1, 2, … and stops at the first handle for which GetRow
                        ' gives no object.
                        Dim riadok As Integer = 0
                        Do
                            Dim pol As tPol = GridView.GetRow(riadok)
                            If pol IsNot Nothing Then
                                pol.VyberTemp = False
                            Else
                                Exit Do
                            End If

                            riadok += 1

                        Loop
                    End If


                Else
                    Dim pol As tPol = GridView.GetRow(e.ControllerRow)
                    If pol IsNot Nothing Then pol.VyberTemp = GridView.IsRowSelected(e.ControllerRow)
                End If
                ' Listeners get the selected count after every change handled here.
                RaiseEvent Selectovanie(GridView.SelectedRowsCount)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Toggles the focused item's import mark and makes the grid selection match it. MenimSelect
    ''' stays True around SelectRow and UnselectRow, so GridView_SelectionChanged neither rewrites
    ''' VyberTemp nor raises a second Selectovanie. Without a focused item, nothing happens.
    ''' </summary>
    Private Sub oznacPreImport()
        If EditPolozka IsNot Nothing Then

            MenimSelect = True
            EditPolozka.VyberTemp = Not EditPolozka.VyberTemp

            If EditPolozka.VyberTemp Then
                GridView.SelectRow(GridView.FocusedRowHandle)
            Else
                GridView.UnselectRow(GridView.FocusedRowHandle)
            End If
            RaiseEvent Selectovanie(GridView.SelectedRowsCount)

            MenimSelect = False
        End If


    End Sub

#Region "Vyrobne Cisla"


    ''' <summary>
    ''' Works only for tPolFS items. The dialog is read-only outside edit mode (third argument), and
    ''' its read-only elements follow the parent form's edit mode, with EditMod.AddEditRead used
    ''' when the parent is neither form type. ShowDialog blocks until the dialog closes.
    ''' </summary>
    Private Sub SpravujVyrobneCisla()
        If EditPolozka IsNot Nothing AndAlso TypeOf EditPolozka Is tPolFS Then


            Dim form As New EditVyrobneCisla(Me.oAplikaciaWin, TryCast(EditPolozka, tPol), Not JeEditMod)
            If TypeOf Me.ParentForm Is _frmEditDetail Then
                form.NastavReadOnlyPrvky(CType(Me.ParentForm, _frmEditDetail).EditMod)
            ElseIf TypeOf Me.ParentForm Is bXtraForm Then
                form.NastavReadOnlyPrvky(CType(Me.ParentForm, bXtraForm).FormEditMod)
            Else
                form.NastavReadOnlyPrvky(EditMod.AddEditRead)

            End If
            form.ShowDialog()
        End If
    End Sub
#End Region

#Region "TK zlava"

    ''' <summary>
    ''' Applies the goods/customer discount to the focused item. It is refused with a warning when
    ''' the document already has a document-level discount, where either ZlavaDokladCelkom or
    ''' CmZlavaDokladCelkom is nonzero, so item and document discounts are not combined. The parent
    ''' is recalculated afterwards, even when no helper exists.
    ''' </summary>
    Private Sub UrobZlavuTovarOdberZlavu()

        If EditPolozka IsNot Nothing Then
            If oZlavyHelperWinOasis IsNot Nothing Then
                If (EditPolozka.DokladFenrevel.ZlavaDokladCelkom <> 0.0 Or EditPolozka.DokladFenrevel.CmZlavaDokladCelkom <> 0.0) Then
                    ObneDor.Fw.Win.Info.Vystraha(STR_Zusit_doklad_zlavy)
                    Exit Sub
                End If
                ' uplatni sa zľava
                oZlavyHelperWinOasis.UrobZlavuTovarOdber(EditPolozka)
            End If

            ' prepocitaj doklad nech je vidiet vysledok aj tam
            If ParentObject IsNot Nothing Then
                CType(ParentObject, tDoklad).Prepocet()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Applies a category discount to one item. An item with BlokovanaCena is skipped silently, and
    ''' the ByRef textZlavy hands the reason back to the caller. A document-level discount gives a
    ''' warning dialog and stops without recalculation. Otherwise the helper applies Kategoria and
    ''' the parent document is recalculated.
    ''' </summary>
    Private Sub UrobZlavuTovarKategZlavu(ByVal pol As tPol, ByVal Kategoria As tKategoriaZlava, Optional ByRef textZlavy As String = "")

        If pol.BlokovanaCena Then
            textZlavy = "Na jednu alebo viac položiek nebolo možné uplatniť zľavu. Položka má blokovanú cenu. "
            Exit Sub
        End If

        If pol IsNot Nothing Then
            If oZlavyHelperWinOasis IsNot Nothing Then
                If (pol.DokladFenrevel.ZlavaDokladCelkom <> 0D Or pol.DokladFenrevel.CmZlavaDokladCelkom <> 0D) Then
                    ObneDor.Fw.Win.Info.Vystraha(STR_Zusit_doklad_zlavy)
                    Exit Sub
                End If
                oZlavyHelperWinOasis.UrobZlavuTovarKategoria(pol, Kategoria)
            End If
            ' prepocitaj doklad nech je vidiet vysledok aj tam
            If ParentObject IsNot Nothing Then CType(ParentObject, tDoklad).Prepocet()
        End If
    End Sub

#End Region

End Class

End Namespace
