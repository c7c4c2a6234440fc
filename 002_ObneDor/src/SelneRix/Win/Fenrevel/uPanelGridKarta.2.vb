' Provides keyboard shortcuts and grid highlighting for a grid of stock cards (tKarta rows).
' GridControl_KeyDown sends each key with an exact modifier combination to a dialog or action.
' Most dialogs are opened modally, disposed and followed by RefreshGrid. ProcessCmdKey catches
' plain digit keys before the grid handles them and passes them to BoloStlaceneCislo, which opens
' an overview of the focused card. The Zvyraznit methods add StyleFormatConditions to
' GridView.FormatConditions, and they reuse or skip conditions that UzJeConditionExpresion already
' finds. The named groups "pouzite" and "hladanie" are cleared before they are rebuilt. Option
' Compare Text makes VB string operators such as = case-insensitive in this file.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win
Imports System.Reflection
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Does nothing in RezimPredaja. Each If block below requires one exact combination of Ctrl,
    ''' Alt and Shift, so a key press runs at most one block; Ctrl+Alt+Shift matches none of them.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If RezimPredaja Then Exit Sub

        If Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    PrepocetJednejKarty()
            End Select
        End If

        If Not e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    KopirujKarty()
                Case Keys.F7
                    PresunCeny()
                Case Keys.F8
                    ZmenCeny()
                Case Keys.W
                    ZapniVypniPanelObrazko()
                Case Keys.C
                    ' Shortcuts guarded by a bar button's Enabled state run only when the matching
                    ' menu item could be clicked.
                    If BarButtonPredajneCeny.Enabled Then
                        ZobrazPredajneCeny()
                    End If
                Case Keys.U
                    If BarButtonDoplnkoveUdaje.Enabled Then
                        ' Opens the card editor with the "DOPLNKOVEUDAJE" form parameter, then
                        ' refreshes so the grid shows any values changed in that window.
                        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKarta, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, 1, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.oAplikaciaFenrevel, "DOPLNKOVEUDAJE"), Nothing, Nothing, True)
                        RefreshGrid()
                    End If
                Case Keys.J
                    If BarButtonItemEtikety.Enabled Then
                        RobEtikety()
                    End If
                Case Keys.V
                    If BarButtonVyrobneCisla.Enabled Then
                        ZobrazGridVyrobnychCisel()
                    End If
                Case Keys.P
                    If BarButtonItemPociatocnyStav.Enabled Then
                        PociatocnyStav()
                    End If
                Case Keys.M
                    If ADE.Nastavenia.GlobalOasis.MultiKategorieNaKartach Then
                        FilterPodlaStromuKategorii()
                    End If
                Case Keys.K
                    Dim NewFrmCalculator = New Fw.Win.frmCalculator
                    NewFrmCalculator.ShowDialog()
                    NewFrmCalculator.Dispose()
                Case Keys.A
                    ' Comparing an enum with Nothing compares it with its zero value,
                    ' BarItemVisibility.Always, so the shortcut works only while the menu item is
                    ' always shown.
                    If BarButtonItemUpravitNajCenu.Visibility = Nothing Then
                        BarButtonItemUpravitNajCenu_ItemClick(BarButtonItemUpravitNajCenu,
                                                              New ItemClickEventArgs(BarButtonItemUpravitNajCenu, Nothing, MouseButtons.None))
                    End If
            End Select
        End If

        If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.K
                    UkazZaradenieNaInvDokladoch()
                Case Keys.M
                    If ADE.Nastavenia.GlobalOasis.MultiKategorieNaKartach Then
                        OtvorStromKategorii()
                    End If
                Case Keys.E
                    ZadajEAN()
                Case Keys.F7
                    VytvorInternuObjednavku()
                Case Keys.Q
                    If (BarButtonItemTlacHmotnostQR.Visibility = Nothing) Then
                        BarButtonItemTlacHmotnostQR.PerformClick()
                    End If
            End Select
        End If

        If e.Control AndAlso e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.U
                    ' Visibility = 0 is the same Always test. Both remote shortcuts reuse one
                    ' click handler and tell the variants apart by the item passed as sender.
                    If BarSubItemRemote.Visibility = 0 Then
                        BarButtonItemRemote_ItemClick(BarButtonItemRemoteFull, New ItemClickEventArgs(BarButtonItemRemoteFull, Nothing, MouseButtons.None))
                    End If
                Case Keys.R
                    If BarSubItemRemote.Visibility = 0 Then
                        BarButtonItemRemote_ItemClick(BarButtonItemRemoteSpeed, New ItemClickEventArgs(BarButtonItemRemoteSpeed, Nothing, MouseButtons.None))
                    End If
                Case Keys.K
                    VyskytKartyNaVyrobkoch()
                Case Keys.E
                    FiltrujKartyPodlaEANu()
            End Select
        End If

        If Not e.Control AndAlso Not e.Alt AndAlso e.Shift Then
            Select Case e.KeyCode
                Case Keys.F7
                    If btnExportRalvevio.Visibility = Nothing Then
                        btnExportRalvevio.PerformClick()
                    End If
            End Select
        End If

        If e.Control AndAlso Not e.Alt AndAlso e.Shift Then
            Select Case e.KeyCode
                Case Keys.W
                    If BarButtonItemHromadnaZmenaPopisu.Visibility = Nothing Then
                        BarButtonItemHromadnaZmenaPopisu.PerformClick()
                    End If
                Case Keys.A
                    If BarButtonItemHromadnPridanieObrazku.Visibility = Nothing Then
                        BarButtonItemHromadnPridanieObrazku.PerformClick()
                    End If
                Case Keys.E
                    OtvorKartuDalsieEany()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Without a focused card there is nothing to open. Otherwise it opens the card editor on its
    ''' "DALSIEEANY" page and refreshes the grid afterwards.
    ''' </summary>
    Private Sub OtvorKartuDalsieEany()
        If EditKarta Is Nothing Then Exit Sub
        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKarta, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, 1, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.oAplikaciaFenrevel, "DALSIEEANY"), Nothing, Nothing, True)
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Asks for an EAN and replaces the grid's active filter with it. Cancelling the dialog or
    ''' entering an empty value leaves the current filter unchanged.
    ''' </summary>
    Private Sub FiltrujKartyPodlaEANu()
        Dim frmFiltrujEAN = New FormFiltrujEAN(oAplikaciaWin)
        Dim hladanyEAN As String = String.Empty

        frmFiltrujEAN.ShowDialog()
        If (frmFiltrujEAN.DialogResult = DialogResult.OK) Then
            hladanyEAN = frmFiltrujEAN.HladanyEAN
            frmFiltrujEAN.Dispose()

            If (Not String.IsNullOrEmpty(hladanyEAN)) Then
                ' The EAN is passed as a ? parameter rather than spliced into the text, so
                ' characters such as quotes in it cannot change the expression.
                Dim basicEANCrit = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Katalog", "EAN"), hladanyEAN)
                Dim collectionEANCrit = CriteriaOperator.Parse(String.Format("{0}.{1}[StartsWith({2}, ?)]", "Katalog", "EANy", "Ean"), hladanyEAN)
                ' A free join over tMjPV objects: ^ refers to the grid row, so a row matches when
                ' some tMjPV of the same catalog item has an Ean starting with the value.
                Dim assocEANCrit = CriteriaOperator.Parse("[<tMjPV>][^.Katalog.Oid = Katalog.Oid And StartsWith(Ean, ?)]", hladanyEAN)

                ' The three criteria are ORed: an exact catalog EAN, a prefix match in the
                ' catalog's EANy collection, or a prefix match on a tMjPV record.
                GridView.ActiveFilterCriteria = GroupOperator.Combine(GroupOperatorType.Or, {basicEANCrit,
                                                                                             collectionEANCrit,
                                                                                             assocEANCrit})
                RefreshGrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns plain digit keys into card-overview shortcuts, but only while the grid view has focus
    ''' and its find editor does not.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        Dim ProboVyprazdnitBuffer As Boolean = False

        If RezimPredaja Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        ' vyřešíme na uPanelGrid - "teFind" control
        Dim teFindMRU = TryCast(GridControl.Controls.Find("teFind", True).FirstOrDefault, DevExpress.XtraEditors.MRUEdit)
        ' The find editor is looked up by name. If it is not found, the ?. result is Nothing, and
        ' only the view's focus decides whether the key goes straight to the base class.
        If teFindMRU?.EditorContainsFocus Or Not GridView.IsFocusedView Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        Select Case keyData
            ' keyData includes modifier bits, so a digit held with Shift, Ctrl or Alt falls
            ' outside these ranges. Example: Keys.D3 (51) minus Keys.D0 (48) gives 3, and NumPad7
            ' (103) minus NumPad0 (96) gives 7.
            Case Keys.D0 To Keys.D9
                BoloStlaceneCislo(ProboVyprazdnitBuffer, Convert.ToInt32(keyData) - Keys.D0)
            Case Keys.NumPad0 To Keys.NumPad9
                BoloStlaceneCislo(ProboVyprazdnitBuffer, Convert.ToInt32(keyData) - Keys.NumPad0)
        End Select

        ' When the digit was used as a shortcut, the message is cleared before it is passed on, so
        ' the base handling does not get the digit itself.
        If ProboVyprazdnitBuffer Then
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Leaves pVyprazdnitBuffer False, so the digit passes through normally, when the user is on
    ''' the auto-filter row, is typing an incremental search, has an editor open, or is on the
    ''' manually entered quantity column.
    ''' </summary>
    Private Sub BoloStlaceneCislo(ByRef pVyprazdnitBuffer As Boolean, pAkeCislo As Integer)
        If GridView.FocusedRowHandle = Global.DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Exit Sub
        End If

        If Not GridView.GetIncrementalText.IsEmpty Then Exit Sub    'prebieha prisposobovanie stĺpca
        If GridView.ActiveEditor IsNot Nothing OrElse GridView.FocusedColumn.FieldName = "RucneZadaneMnozstvo" Then Exit Sub    'prebieha editovanie stĺpca

        UkazPrehladyKarty(pAkeCislo)
        pVyprazdnitBuffer = True
    End Sub

    ''' <summary>
    ''' Opens the label dialog modally, passing this grid so the dialog can work with its cards.
    ''' </summary>
    Private Sub RobEtikety()
        If Not oAplikaciaData.SpolocneAppData.Tormero Then    'keď je tormero, tak sa to vyrieši v GridEtikety ControlHandler´om
        End If
        Dim frmEtikety = New GridEtikety(oAplikaciaWin, Me)
        frmEtikety.ShowDialog()
        frmEtikety.Dispose()
    End Sub

    Private Sub ZmenCeny()
        ' The price-change dialog receives this grid panel and is disposed as soon as it closes.
        Dim frmZmenaCien = New FormZmenaCien(oAplikaciaWin, Me)
        frmZmenaCien.ShowDialog()
        frmZmenaCien.Dispose()
    End Sub


    Private Sub PresunCeny()
        ' Gives the price-move dialog the warehouse currently picked in the warehouse selector, as
        ' a Guid.
        Dim vybranySklad As Guid = CType(VyberSkladuHelper.VybranyKluc, Guid)
        Dim frmPresunCien = New FormPresunCien(oAplikaciaWin, Me, vybranySklad)
        frmPresunCien.ShowDialog()
        frmPresunCien.Dispose()
    End Sub


    ''' <summary>
    ''' Switches the image panel to its opposite state and copies the new state to
    ''' PomObjPreGridSkladoveKarty so the two stay in step. Does nothing when there is no image
    ''' helper.
    ''' </summary>
    Private Sub ZapniVypniPanelObrazko()
        If oFwObrazkovyHelper IsNot Nothing Then
            oFwObrazkovyHelper.ZapniVypniObrazky(Not oFwObrazkovyHelper.ObrazkyZapnute)
            PomObjPreGridSkladoveKarty.ObrazkyZapnute = oFwObrazkovyHelper.ObrazkyZapnute
        End If
    End Sub


    Private Sub KopirujKarty()
        ' Copying is refused when the user has only read access to either the stock-card agenda or
        ' the non-stock-card agenda. The non-short-circuit Or evaluates both permission lookups.
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisKarty") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Citat Or
            oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisKartyNeskladove") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Citat Then
            Fw.Win.Info.Zakaz("Nemáte oprávnenie na vytváranie kariet")
        Else
            Dim frmKopirovanieKarietNaSklady = New KopirovanieKarietNaSklady(oAplikaciaWin, Me, True)
            frmKopirovanieKarietNaSklady.ShowDialog()
            frmKopirovanieKarietNaSklady.Dispose()
            RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        KopirujKarty()
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ZapniVypniPanelObrazko()
    End Sub

    Private Sub ZobrazZoznamPlatnychCien()
        ' Shows the price comparison for the focused card in the same unit of work. Nothing
        ' happens when there is no card row at the focused handle.
        Dim VybranaKarta As tKarta = GridView.GetRow(GridView.FocusedRowHandle)
        If VybranaKarta IsNot Nothing Then
            Dim frmPorovnanieCien = New PorovnanieCien(oAplikaciaWin, VybranaKarta, Uow, False)
            frmPorovnanieCien.ShowDialog()
            frmPorovnanieCien.Dispose()
        End If
    End Sub

    Private Sub BarButtonZoznamPlatCien_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonZoznamPlatCien.ItemClick
        ZobrazZoznamPlatnychCien()
    End Sub

    ''' <summary>
    ''' Changes nothing unless MamVc is set. When it is set, the serial-number button is enabled
    ''' only for a focused card whose catalog item has serial numbers.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()
        If MamVc Then
            If EditKarta IsNot Nothing AndAlso EditKarta.Katalog IsNot Nothing AndAlso EditKarta.Katalog.MaVyrobneCisla Then
                BarButtonVyrobneCisla.Enabled = True
            Else
                BarButtonVyrobneCisla.Enabled = False
            End If
        End If
    End Sub

    Private Sub ZobrazGridVyrobnychCisel()
        ' Without a focused card the serial-number grid is not opened. After it closes, the grid
        ' is refreshed to show any changes.
        If EditKarta IsNot Nothing Then
            Dim frmGridVyrobnychCisel = New GridVyrobnychCisel(oAplikaciaWin, EditKarta, Nothing)
            frmGridVyrobnychCisel.ShowDialog()
            frmGridVyrobnychCisel.Dispose()
            RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' A child-data refresh also redraws the image panel, while a refresh from the parent only
    ''' reloads the grid.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
        If oFwObrazkovyHelper IsNot Nothing Then
            oFwObrazkovyHelper.ZobrazObrazkyVOkne()
        End If
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    Private Sub BarButtonVyrobneCisla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVyrobneCisla.ItemClick
        ZobrazGridVyrobnychCisel()
    End Sub

    Public Overrides Sub SetRowStyle()

        ' Adds nothing to the base row styling.
        MyBase.SetRowStyle()
    End Sub

    ''' <summary>
    ''' Colours the Stav cell with the negative-stock colour when Stav &lt; 0. If the condition
    ''' already exists, only its colour is updated, so repeated calls do not stack duplicate
    ''' conditions.
    ''' </summary>
    Public Sub ZvyraznitMinusStav()
        ' The outer String.Format gets a string with no placeholders left, so the expression is
        ' simply "[Stav]<0".
        Dim JeConditionStav As String = String.Format(String.Format("[{0}]<0", "Stav"))
        Dim ColumnKG As GridColumn = GridView.Columns("Stav")
        Dim FormatConditionKG As StyleFormatCondition = UzJeConditionExpresion(JeConditionStav, ColumnKG)

        If FormatConditionKG IsNot Nothing Then
            FormatConditionKG.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
        Else
            ' Vytvárame nový StyleFormatCondition a nastavujeme potrebné hodnoty
            FormatConditionKG = New StyleFormatCondition()
            FormatConditionKG.ApplyToRow = False
            FormatConditionKG.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
            FormatConditionKG.Appearance.Options.UseForeColor = True
            FormatConditionKG.Column = ColumnKG
            FormatConditionKG.Condition = FormatConditionEnum.Expression
            FormatConditionKG.Expression = JeConditionStav
            GridView.FormatConditions.Add(FormatConditionKG)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same Stav &lt; 0 rule but colours the unit-code column (Katalog.MJ.Kod), so the
    ''' unit appears in the same colour as a negative stock. The lookup also takes the column, which
    ''' keeps this condition apart from the Stav one.
    ''' </summary>
    Public Sub ZvyraznitMinusMJ()
        Dim JeConditionStav As String = String.Format(String.Format("[{0}]<0", "Stav"))
        Dim ColumnKG As GridColumn = GridView.Columns(String.Format("{0}.{1}.{2}", "Katalog", "MJ", "Kod"))
        Dim FormatConditionKG As StyleFormatCondition = UzJeConditionExpresion(JeConditionStav, ColumnKG)

        If FormatConditionKG IsNot Nothing Then
            FormatConditionKG.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
        Else
            ' Vytvárame nový StyleFormatCondition a nastavujeme potrebné hodnoty
            FormatConditionKG = New StyleFormatCondition()
            FormatConditionKG.ApplyToRow = False
            FormatConditionKG.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
            FormatConditionKG.Appearance.Options.UseForeColor = True
            FormatConditionKG.Column = ColumnKG
            FormatConditionKG.Condition = FormatConditionEnum.Expression
            FormatConditionKG.Expression = JeConditionStav
            GridView.FormatConditions.Add(FormatConditionKG)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the stock highlight, applied to DisponibilnyStav and its own column.
    ''' </summary>
    Public Sub ZvyraznitMinusDispStav()
        Dim JeConditionDispStav As String = String.Format(String.Format("[{0}]<0", "DisponibilnyStav"))
        Dim ColumnKG As GridColumn = GridView.Columns("DisponibilnyStav")
        Dim FormatConditionKG As StyleFormatCondition = UzJeConditionExpresion(JeConditionDispStav, ColumnKG)

        If FormatConditionKG IsNot Nothing Then
            FormatConditionKG.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
        Else
            ' Vytvárame nový StyleFormatCondition a nastavujeme potrebné hodnoty
            FormatConditionKG = New StyleFormatCondition()
            FormatConditionKG.ApplyToRow = False
            FormatConditionKG.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
            FormatConditionKG.Appearance.Options.UseForeColor = True
            FormatConditionKG.Column = ColumnKG
            FormatConditionKG.Condition = FormatConditionEnum.Expression
            FormatConditionKG.Expression = JeConditionDispStav
            GridView.FormatConditions.Add(FormatConditionKG)
        End If

    End Sub

    ''' <summary>
    ''' Removes the condition that marked every card not valid, then adds whole-row strikeout rules.
    ''' Each rule is added only if an identical expression is not already present.
    ''' </summary>
    Public Sub ZvyraznitNeplatneKarty()
        Dim JeConditionNeplatne As String = String.Format(String.Format("[{0}] <> {1}", "PlatnostKarty", CInt(ePlatnostKarty.PlatnaKarta)))
        Dim RemoveFormatConditionAppl As StyleFormatCondition = DajConditionExpresion(JeConditionNeplatne)
        GridView.FormatConditions.Remove(RemoveFormatConditionAppl)
        Dim JeConditionStrikeOut As String = String.Format(String.Format("[{0}] = {1}", "PlatnostKarty", CInt(ePlatnostKarty.NeplatnaKarta)))
        If Not UzJeConditionExpresion(JeConditionStrikeOut) Then
            Dim NewFormatCondition = New StyleFormatCondition()
            NewFormatCondition.ApplyToRow = True
            NewFormatCondition.Appearance.FontStyleDelta = FontStyle.Strikeout
            NewFormatCondition.Appearance.Options.UseFont = True
            NewFormatCondition.Condition = FormatConditionEnum.Expression
            NewFormatCondition.Expression = JeConditionStrikeOut
            GridView.FormatConditions.Add(NewFormatCondition)
        End If
        ' A card that becomes invalid after selling out is struck through only once its stock
        ' reaches zero or below; with Stav = 5 it still looks normal.
        Dim JeConditionPredany As String = String.Format(String.Format("[{0}] = {1} and [{2}]<=0", "PlatnostKarty", CInt(ePlatnostKarty.NeplatnaPoVypredani), "Stav"))
        If Not UzJeConditionExpresion(JeConditionPredany) Then
            Dim NewFormatCondition = New StyleFormatCondition()
            NewFormatCondition.ApplyToRow = True
            NewFormatCondition.Appearance.FontStyleDelta = FontStyle.Strikeout
            NewFormatCondition.Appearance.Options.UseFont = True
            NewFormatCondition.Condition = FormatConditionEnum.Expression
            NewFormatCondition.Expression = JeConditionPredany
            GridView.FormatConditions.Add(NewFormatCondition)
        End If
    End Sub

    ''' <summary>
    ''' Zvýrazní v gride karty položiek zo zoznamu Polozky (podľa Oid karty)
    ''' </summary>
    Public Sub ZvyraznitPouzitePolozky(Vyhladat As String, Polozky As XPCollectionSun)

        Dim FormatConditionKG As StyleFormatCondition
        Dim IDKarty = Guid.Empty

        ' Works only in RezimUtraModerne. Highlighting in bold is done by per-row Oid conditions,
        ' not by filtering.
        If Not RezimUtraModerne Then
            Exit Sub
        End If

        ' Forces the grid to finish initialising before its find text and conditions are changed.
        ' Clearing the find text keeps highlighted rows from being hidden by an old search, and
        ' old "pouzite" conditions are removed so earlier highlights do not remain.
        GridControl.ForceInitialize()
        GridView.FindFilterText = ""
        VymazStyleFormatConditions("pouzite")

        For Each Polozka As XPObjectObneDor In Polozky

            ' Only an exact tKarta is used directly. Any other item, including a tKarta subclass,
            ' is resolved through a SkladKarta property found by reflection, and items without
            ' that property or value add no new card.
            If Polozka.GetType IsNot GetType(tKarta) Then
                Dim SkladKartaProp As PropertyInfo = Polozka.GetType.GetProperty("SkladKarta")

                If SkladKartaProp IsNot Nothing Then
                    Dim SkladKarta As tKarta = TryCast(SkladKartaProp.GetValue(Polozka), tKarta)

                    If SkladKarta IsNot Nothing Then
                        IDKarty = SkladKarta.Oid
                    End If
                End If

            Else
                IDKarty = DirectCast(Polozka, tKarta).Oid
            End If

            If IDKarty <> Guid.Empty Then
                FormatConditionKG = New StyleFormatCondition()
                FormatConditionKG.ApplyToRow = True
                FormatConditionKG.Appearance.FontStyleDelta = FontStyle.Bold
                FormatConditionKG.Name = "pouzite"
                FormatConditionKG.Appearance.Options.UseFont = True
                FormatConditionKG.Condition = FormatConditionEnum.Expression
                ' One bold row condition is added for each card, comparing Oid with the Guid's
                ' text form.
                FormatConditionKG.Expression = String.Format("[Oid] = '{0}'", IDKarty)
                GridView.FormatConditions.Add(FormatConditionKG)

            End If

        Next

        ' PoslednaVybrataKarta gets the card of the last item that was resolved.
        If IDKarty <> Guid.Empty Then
            PoslednaVybrataKarta = IDKarty
        End If

    End Sub

    ''' <summary>
    ''' "Hladať" vo formát priamom prechode dát z MainForm
    ''' </summary>
    ''' <param name="Vyhladat">Hľadaný text</param>
    Public Sub ZvyraznitHladanie(ByVal Vyhladat As String)

        ' Works only in RezimUtraModerne, with a non-empty search text and at least one visible
        ' column.
        If Not RezimUtraModerne Then
            Exit Sub
        End If

        If Vyhladat.IsEmpty Then
            Exit Sub
        End If

        If GridView.VisibleColumns.Count = 0 Then
            Return
        End If

        VymazStyleFormatConditions("hladanie")

        Dim KolKG As String = GridView.VisibleColumns(0).FieldName
        Dim colKG As GridColumn = GridView.VisibleColumns(0)

        ' Generated columns whose field names start with "DX$" are skipped, and the search then
        ' uses the second visible column.
        If GridView.VisibleColumns(0).FieldName.StartsWith("DX$") Then
            KolKG = GridView.VisibleColumns(1).FieldName
            colKG = GridView.VisibleColumns(1)
        End If

        Dim formatConditionSFC = New StyleFormatCondition()
        formatConditionSFC.ApplyToRow = True

        ' The colour is set only when Beltarel is off: light green on a dark background, plain
        ' green otherwise.
        If Not ADE.SpolocneAppData.Beltarel Then    'v IVIMe má byť zvýraznenie výrazné
            If TmavePozadie Then
                formatConditionSFC.Appearance.ForeColor = Color.FromArgb(162, 224, 162)
            Else
                formatConditionSFC.Appearance.ForeColor = Color.Green
            End If
        End If

        formatConditionSFC.Appearance.Options.UseForeColor = True
        formatConditionSFC.Condition = FormatConditionEnum.Expression
        formatConditionSFC.Name = "hladanie"
        ' Single quotes are doubled to escape them inside the criteria literal; for example, O'K
        ' becomes 'O''K'.
        formatConditionSFC.Expression = String.Format("StartsWith([{0}], '{1}')", KolKG, Vyhladat.Replace("'", "''"))
        GridView.FormatConditions.Add(formatConditionSFC)

        ' Hides the quick-search toggle and turns on incremental search, which Vyhladaj needs to
        ' move the focus.
        BarCheckItemQuickSearch.Visibility = BarItemVisibility.Never
        GridView.OptionsBehavior.AllowIncrementalSearch = True
        GridView.ClearSelection()
        GridView.FocusedColumn = colKG
        Vyhladaj(Vyhladat)
        GridView.MakeRowVisible(GridView.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Moves the focus to the first row whose search column starts with the text. If the text finds
    ''' nothing, it tries again with the last character removed.
    ''' </summary>
    Private Sub Vyhladaj(ByVal Vyhladat As String)
        GridView.FocusedRowHandle = 0
        GridView.StopIncrementalSearch()
        GridView.StartIncrementalSearch(Vyhladat)

        ' The empty string ends the recursion, so the depth is at most the length of the text.
        If Vyhladat.IsEmpty Then Return

        ' The search is judged to have failed when the focus stays on row 0 and row 0 does not
        ' itself start with the text. Example: "ABX" finds no row, "AB" moves the focus to row 12,
        ' and the recursion stops there.
        If (GridView.FocusedRowHandle = 0) And (GridView.FocusedValue Is Nothing OrElse Not GridView.FocusedValue.ToString().StartsWith(Vyhladat)) Then
            Vyhladaj(Vyhladat.Substring(0, Vyhladat.Length - 1))
        End If
    End Sub

End Class

End Namespace
