' Handles the toolbar actions of a document's item grid. It imports items from unfinished orders
' into the edited document, opens forms for supplementary item data, and sets or clears the
' special-price flag on the selected rows. It also splits one item into two quantities and re-runs
' a pallet import. The actions share the panel's EditDoklad, EditPolozka, FocusedObject and Uow.
' Splitting runs in a fixed order: OpravProtiOidPrevodiek before the quantity dialog, then
' VytvorNovuPolozkuPoRozdeleni on the item (and on its counter-document item for transfers), then
' one commit.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Linq
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits uPanelGrid

    ''' <summary>
    ''' Both branches run the same flow: check for discounts, build the order filter, show the order
    ''' picker, collect checked order items, skip those already linked, import. The only difference
    ''' is that when the global setting is off, order items with PotrebneDodat of zero or less are
    ''' also skipped.
    ''' </summary>
    Private Sub ImportujPolozkyZOV()
        If oAplikaciaData.Nastavenia.GlobalOasis.PriImporteZNevybavenychObjednavokNacitatVsetkyPolozky = True Then
            Using lUow = New UnitOfWorkEcoSun(Me.oAplikaciaData)
                If TypeOf EditDoklad Is tDokladOPF Then
                    ' Or evaluates both discount totals. Importing is refused while either
                    ' document-level discount is nonzero, and the method returns before any dialog
                    ' is built.
                    If EditDoklad.ZlavaDokladCelkom <> 0 Or EditDoklad.CmZlavaDokladCelkom <> 0 Then
                        Info.Vystraha("Najskôr je potrebné zrušiť dokladové zľavy!")
                        Exit Sub
                    End If

                    Dim lTpohImportu As eTpoh

                    ' The edited document is cast to tDokladFenrevelShop, so it must be one for
                    ' this cast to succeed. TpohVydaj picks which kind of order (issue or receipt)
                    ' the picker offers.
                    If (CType(Me.EditDoklad, tDokladFenrevelShop).TpohVydaj = True) Then
                        lTpohImportu = eTpoh.Fenrevel_Objednavka_Vydaj
                    Else
                        lTpohImportu = eTpoh.Fenrevel_Objednavka_Prijem
                    End If
                    Dim vBindingOR As String = " "
                    ' Unfinished orders are those whose Vybavena is null, a single space or a
                    ' dash. The edited document's own Oid is excluded so it cannot import from
                    ' itself.
                    Dim vCriteriaOperator As CriteriaOperator = CriteriaOperator.Parse("(isnull(Vybavena) or Vybavena=? or Vybavena=?) and Oid <> ?", " ", "-", Me.EditDoklad.Oid)
                    ' The criteria and binding string are handed to the order panel's helpers
                    ' before the dialog is built. The item-based filter is added only when
                    ' FiltrovatObjNaDoklad is on.
                    uPanelGridObjednavkyFS.CriteriaOrganizacia(vBindingOR, vCriteriaOperator, Me.EditDoklad)
                    If Me.oAplikaciaData.Nastavenia.GlobalOasis.FiltrovatObjNaDoklad = True Then
                        uPanelGridObjednavkyFS.CriteriaPolozky(vBindingOR, vCriteriaOperator, Me.EditDoklad)
                    End If
                    ' ParentForm is cast to EditDoklad to pass its edit mode into the picker,
                    ' which runs on the local unit of work.
                    Dim lgridVyberObjadnavok = New GridVyberObjadnavok(lTpohImportu, lUow, Me.oAplikaciaWin, vCriteriaOperator, vBindingOR, CType(ParentForm, EditDoklad).EditMod, Me.EditDoklad)

                    Dim lVybranyObchod As List(Of tDokladOPF) = New List(Of tDokladOPF)
                    Dim lOidVybranychPol As List(Of Guid) = New List(Of Guid)
                    Dim lOidPol As List(Of Guid) = New List(Of Guid)

                    Select Case lgridVyberObjadnavok.ShowDialog()
                        Case DialogResult.OK
                            ' VratVybraneObjednavky yields order/flag pairs, and only the order
                            ' keys are kept.
                            lVybranyObchod = (From obj As KeyValuePair(Of tDokladOPF, Boolean) In uPanelGridObjednavkyFS.VratVybraneObjednavky(lgridVyberObjadnavok) Select obj.Key).ToList

                            For Each lPoleVybranychObjednavok As tDokladOPF In lVybranyObchod
                                ' VyberTemp marks the order items the user ticked in the picker.
                                lOidVybranychPol.AddRange((From p As tPol In lPoleVybranychObjednavok.Polozky Where p.VyberTemp Select p.Oid).ToList)
                            Next

                            ' Drops any ticked item already imported, meaning some item of the
                            ' edited document has it as ProtiOid. Example: ticked A and B, with an
                            ' existing item whose ProtiOid is A, leaves only B in lOidPol.
                            For Each lOidVybranejPol As Guid In lOidVybranychPol
                                Dim lpol = lOidVybranejPol
                                Dim ltepo As Boolean = (From p As tPolOPF In CType(Me.EditDoklad, tDokladOPF).Polozky Where p.ProtiOid = lpol).Any
                                If ltepo = False Then lOidPol.Add(lpol)
                            Next

                            ' The import also corrects the source order items, as the following
                            ' message tells the user.
                            CType(EditDoklad, tDokladOPF).ImportujPolozkyAUrobKorekciuPovodnychPoloziek(lOidPol)
                            Info.Oznam("Importované položky sa na pôvodných objednávkach označia ako vybavené cez korekciu")
                        Case DialogResult.Cancel
                    End Select
                    ' Runs after both OK and Cancel: the picker's selected object is cleared
                    ' before the dialog is disposed.
                    lgridVyberObjadnavok.GridPanel.VybranyObject = Nothing
                    lgridVyberObjadnavok.Dispose()
                End If
            End Using

        Else
            Using lUow = New UnitOfWorkEcoSun(Me.oAplikaciaData)
                If TypeOf EditDoklad Is tDokladOPF Then
                    If EditDoklad.ZlavaDokladCelkom <> 0 Or EditDoklad.CmZlavaDokladCelkom <> 0 Then
                        Info.Vystraha("Najskôr je potrebné zrušiť dokladové zľavy!")
                        Exit Sub
                    End If

                    Dim lTpohImportu As eTpoh

                    If (CType(Me.EditDoklad, tDokladFenrevelShop).TpohVydaj = True) Then
                        lTpohImportu = eTpoh.Fenrevel_Objednavka_Vydaj
                    Else
                        lTpohImportu = eTpoh.Fenrevel_Objednavka_Prijem
                    End If
                    Dim vBindingOR As String = " "
                    Dim vCriteriaOperator As CriteriaOperator = CriteriaOperator.Parse("(isnull(Vybavena) or Vybavena=? or Vybavena=?) and Oid <> ?", " ", "-", Me.EditDoklad.Oid)
                    uPanelGridObjednavkyFS.CriteriaOrganizacia(vBindingOR, vCriteriaOperator, Me.EditDoklad)
                    If Me.oAplikaciaData.Nastavenia.GlobalOasis.FiltrovatObjNaDoklad = True Then
                        uPanelGridObjednavkyFS.CriteriaPolozky(vBindingOR, vCriteriaOperator, Me.EditDoklad)
                    End If
                    Dim lgridVyberObjadnavok = New GridVyberObjadnavok(lTpohImportu, lUow, Me.oAplikaciaWin, vCriteriaOperator, vBindingOR, CType(ParentForm, EditDoklad).EditMod, Me.EditDoklad)

                    Dim lVybranyObchod As List(Of tDokladOPF) = New List(Of tDokladOPF)
                    Dim lOidVybranychPol As List(Of Guid) = New List(Of Guid)
                    Dim lOidPol As List(Of Guid) = New List(Of Guid)

                    Select Case lgridVyberObjadnavok.ShowDialog()
                        Case DialogResult.OK
                            lVybranyObchod = (From obj As KeyValuePair(Of tDokladOPF, Boolean) In uPanelGridObjednavkyFS.VratVybraneObjednavky(lgridVyberObjadnavok) Select obj.Key).ToList()

                            For Each lPoleVybranychObjednavok As tDokladOPF In lVybranyObchod
                                ' Here an order item whose PotrebneDodat is 0 is skipped even if
                                ' ticked. Example: ticked items with 5 and 0 still to deliver
                                ' yield only the first.
                                lOidVybranychPol.AddRange((From p As tPolOPF In lPoleVybranychObjednavok.Polozky Where p.VyberTemp AndAlso p.PotrebneDodat > 0 Select p.Oid).ToList)
                            Next

                            For Each lOidVybranejPol As Guid In lOidVybranychPol
                                Dim lpol = lOidVybranejPol
                                Dim ltepo As Boolean = (From p As tPolOPF In CType(Me.EditDoklad, tDokladOPF).Polozky Where p.ProtiOid = lpol).Any()
                                If ltepo = False Then lOidPol.Add(lpol)
                            Next

                            CType(EditDoklad, tDokladOPF).ImportujPolozkyAUrobKorekciuPovodnychPoloziek(lOidPol)
                            Info.Oznam("Importované položky sa na pôvodných objednávkach označia ako vybavené cez korekciu")
                        Case DialogResult.Cancel
                    End Select
                    lgridVyberObjadnavok.GridPanel.VybranyObject = Nothing
                    lgridVyberObjadnavok.Dispose()
                End If
            End Using
        End If
    End Sub

    Private Sub BarButtonItemImportZNevybavenychObj_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportZNevybavenychObj.ItemClick
        ImportujPolozkyZOV()
    End Sub

    Private Sub BarButtonItemDoplnujuceUdaje_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDoplnujuceUdaje.ItemClick
        ZobrazFormularDoplnujucichUdajov()
    End Sub

    Private Sub ZobrazFormularDoplnujucichUdajov()
        ' A fresh unit of work loads the focused item as tPolFS and the document as tDokladVI by
        ' Oid. UseMyUow and Commit let the form save on its own without touching the panel's Uow.
        Dim uow = New UnitOfWorkEcoSun(oAplikaciaData)
        Dim lEditParams = New EditDetailParametre() With {.TypEditForm = GetType(EditPolDoplnujuceUdajeVI), .EditMod = EditMod.EmEdit, .AplikaciaWin = oAplikaciaWin, .Uow = uow, .UseMyUow = True,
            .EditObjectType = GetType(tPolFS), .EditObject = uow.GetObjectByOid(Of tPolFS)(EditPolozka), .ParentObject = uow.GetObjectByOid(Of tDokladVI)(EditDoklad), .Commit = True, .DetailMember = DetailMember}
        Dim lFormEditDoplnujuceUdaje As New EditPolDoplnujuceUdajeVI(lEditParams)
        lFormEditDoplnujuceUdaje.ShowDialogSun(ParentForm)
    End Sub

    ''' <summary>
    ''' Only tPolCPCD items carry the special-price flag. The check uses the focused item, not the
    ''' selected rows.
    ''' </summary>
    Private Function MozemNastavVSpecialnejCene() As Boolean
        Return TypeOf EditPolozka Is tPolCPCD
    End Function

    ''' <summary>
    ''' Returns Nothing rather than an empty list, both when the focused item is the wrong type and
    ''' when no rows are selected. Callers test for Nothing. Each selected row is cast to tPolCPCD.
    ''' </summary>
    Private Function DajVybranePolozky() As IEnumerable(Of tPolCPCD)

        If MozemNastavVSpecialnejCene() = False Then Return Nothing

        Dim lVybranePolozky As List(Of tPolCPCD) = New List(Of tPolCPCD)

        For Each lRowVybranejPolozky In Me.GridView.GetSelectedRows()
            lVybranePolozky.Add(CType(Me.GridView.GetRow(lRowVybranejPolozky), tPolCPCD))
        Next

        If lVybranePolozky.Count > 0 Then Return lVybranePolozky Else Return Nothing

    End Function

    Private Sub NastavVSpecialnejCene(vSpecialnejCene As Boolean)

        Dim lVybranePolozky = DajVybranePolozky()

        If lVybranePolozky Is Nothing Then Exit Sub

        ' The unit of work of the first selected item is used to commit the whole selection.
        Dim lUow = CType(lVybranePolozky(0), XpoEcoSun).Uow

        For Each lPolozka In lVybranePolozky
            lPolozka.VSpecialnejCene = vSpecialnejCene
        Next

        ' In SelectForm mode the flag changes stay uncommitted in that unit of work. Otherwise
        ' they are saved at once.
        If Rezim <> ePanelRezim.SelectForm Then lUow.CommitChanges()

    End Sub

    Private Sub OnZaraditPolozkyDoSpecialnejCenyItemClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZaraditPolozkyDoSpecialnejCeny.ItemClick

        NastavVSpecialnejCene(True)

    End Sub

    Private Sub OnVyraditPolozkyZoSpecialnejCenyItemClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyraditPolozkyZoSpecialnejCeny.ItemClick

        NastavVSpecialnejCene(False)

    End Sub

    Private Sub BarButtonItemNahratDoplnkoveUdaje_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNahratDoplnkoveUdaje.ItemClick
        ' EditForm and ZakazEdit are saved so the Finally block can restore them. Editing is
        ' enabled with FormDoplnenieUdajovPol only while the dialog is open, even if it throws.
        Dim lEditForm = EditForm
        Dim lZakazEdit = ZakazEdit

        Using lUow = New UnitOfWorkEcoSun(Me.oAplikaciaData)
            Dim lEditParams = New EditDetailParametre() With {.TypEditForm = GetType(FormDoplnenieUdajovPol), .EditMod = EditMod.EmEdit, .AplikaciaWin = Me.oAplikaciaWin,
                .Uow = lUow, .UseMyUow = True, .EditObjectType = GetType(tPol), .EditObject = lUow.GetObjectByOid(Of tPol)(Me.EditPolozka),
                .ParentObject = lUow.GetObjectByOid(Of tDoklad)(Me.EditDoklad), .Commit = True, .DetailMember = DetailMember}

            Try
                Dim lFormDoplnenieUdajov = New FormDoplnenieUdajovPol(lEditParams) With {.ParentPanel = Me}

                EditForm = GetType(FormDoplnenieUdajovPol)
                ZakazEdit = False
                lFormDoplnenieUdajov.ShowDialog()

            Finally
                EditForm = lEditForm
                ZakazEdit = lZakazEdit
            End Try
        End Using

        ' The grid is refreshed after the form's unit of work is disposed, so it shows what the
        ' form committed.
        Me.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Visible only when the Rallevik flag is set, and then only for the two listed movement types
    ''' or when the parent is a tDokladPE or tDokladVI document.
    ''' </summary>
    Private Function DajViditelnostFunkciiNahratDoplnkoveUdajePlusRozdelPolozku() As Boolean
        Dim lViditelnost = False

        ' ?. lets a missing parent panel fall through to the ParentObject type check instead of
        ' failing.
        If oAplikaciaData.SpolocneAppData.Rallevik Then
            If TpohPanelu = eTpoh.PrijemKFenrevelPriyemky _
                OrElse TpohPanelu = eTpoh.Fenrevel_vram_prijem_produk_do_skladu _
                OrElse (Me.ParentPanel?.ObjectType IsNot Nothing AndAlso (Me.ParentPanel.ObjectType Is GetType(tDokladPE) OrElse Me.ParentPanel.ObjectType Is GetType(tDokladVI))) Then
                lViditelnost = True
            ElseIf ParentObject IsNot Nothing AndAlso (TypeOf ParentObject Is tDokladPE OrElse TypeOf ParentObject Is tDokladVI) Then
                lViditelnost = True
            End If
        End If
        Return lViditelnost
    End Function

    Private Sub BarButtonItemRozdelitPolozku_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRozdelitPolozku.ItemClick
        RozdelPolozku()
    End Sub

    Private Sub RozdelPolozku()
        ' FocusedObject is cast to tPolFS. An item with Prijem of zero is treated as an issue, and
        ' its Vydaj becomes the quantity to split.
        Dim lPovodnaPol As tPolFS = CType(FocusedObject, tPolFS)
        Dim lNovaPol As tPolFS
        Dim lJeVydajANiePrijem As Boolean = If(lPovodnaPol.Prijem = 0, True, False)
        ' Movement type code 253 or 153 sets lJePrevodka. That turns on the counter-document
        ' handling below.
        Dim lJePrevodka As Boolean = If(EditDoklad.Typ.TypPohybu.Kod = 253 OrElse EditDoklad.Typ.TypPohybu.Kod = 153, True, False)
        Dim lPovodnaPolMnozstvo As Integer = If(lJeVydajANiePrijem, lPovodnaPol.Vydaj, lPovodnaPol.Prijem)

        ' Items with batches or serial numbers cannot be split. Neither can a quantity of 1 or
        ' less, since both parts need at least 1.
        If lPovodnaPol.Sarze.Count <> 0 OrElse lPovodnaPol.VyrobneCisla.Count <> 0 Then
            Info.Zakaz("Nie je možné rozdeliť položku so šaržami alebo výrobnými číslami")
            Exit Sub
        ElseIf lPovodnaPolMnozstvo <= 1 Then
            Info.Zakaz("Nie je možné rozdeliť položku s množstvom 1 alebo menej")
            Exit Sub
        End If

        ' Runs before the quantity dialog and may commit the document on its own.
        OpravProtiOidPrevodiek(lPovodnaPol, lJePrevodka, lJeVydajANiePrijem)

        Dim lFormRozdelenie = New FormRozdeleniePolozky(oAplikaciaWin, lPovodnaPolMnozstvo)
        Dim lNovaPolMnozstvo As Decimal

        If lFormRozdelenie.ShowDialog() = DialogResult.OK Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            lNovaPolMnozstvo = lFormRozdelenie.NovaPolMnozstvo

            ' The new part must be between 1 and the original minus 1. Example: original 10 allows
            ' 1 to 9, so entering 10 or 0 shows "Limity: 1 až 9". The cursor is reset before
            ' exiting.
            If lNovaPolMnozstvo >= lPovodnaPolMnozstvo OrElse lNovaPolMnozstvo < 1 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Info.Zakaz("Nie je možné vytvoriť položku s množstvom " & lNovaPolMnozstvo & ". Limity: 1 až " & lPovodnaPolMnozstvo - 1)
                Exit Sub
            End If

            ' The original item is reduced and a copy holds the new part. Example: 10 split by 3
            ' leaves 7 on the original and 3 on the copy.
            lNovaPol = VytvorNovuPolozkuPoRozdeleni(lPovodnaPol, lPovodnaPolMnozstvo, lNovaPolMnozstvo, lJeVydajANiePrijem)

            If lJePrevodka Then
                Dim lNovaPolProtidokladu As tPolFS
                If lJeVydajANiePrijem Then
                    ' The counter item is the first one in the counter-document whose opposite
                    ' quantity equals the original quantity before the split. Issues look at
                    ' Prijem via tDokladVI; receipts look at Vydaj via tDokladPI.
                    lNovaPolProtidokladu = CType(CType(CType(Me.EditDoklad, tDokladVI).Protidoklad, tDokladFS).Polozky.Where(Function(p) CType(p, tPolFS).Prijem = CDec(lPovodnaPolMnozstvo)).FirstOrDefault, tPolFS)
                Else
                    lNovaPolProtidokladu = CType(CType(CType(Me.EditDoklad, tDokladPI).Protidoklad, tDokladFS).Polozky.Where(Function(p) CType(p, tPolFS).Vydaj = CDec(lPovodnaPolMnozstvo)).FirstOrDefault, tPolFS)
                End If

                ' The counter item is split the same way in the opposite direction, so both sides
                ' keep matching quantities. Example: 10 split by 3 gives 7 and 3 there too.
                Dim lNovaPolProtidokladuRozdelena As tPolFS = VytvorNovuPolozkuPoRozdeleni(lNovaPolProtidokladu, lPovodnaPolMnozstvo, lNovaPolMnozstvo, Not lJeVydajANiePrijem)

                ' The two new halves get fresh Oids and then point to each other through ProtiOid,
                ' pairing them the way the originals are paired.
                lNovaPol.Oid = Guid.NewGuid()
                lNovaPolProtidokladuRozdelena.Oid = Guid.NewGuid()

                lNovaPol.ProtiOid = lNovaPolProtidokladuRozdelena.Oid
                lNovaPolProtidokladuRozdelena.ProtiOid = lNovaPol.Oid
            End If

            ' One commit saves the reduced originals and all new items together.
            Me.Uow.CommitChanges()

            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    Private Function VytvorNovuPolozkuPoRozdeleni(lPovodnaPol As tPolFS, lPovodnaPolMnozstvo As Decimal, lNovaPolMnozstvo As Decimal, jeVydajANiePrijem As Boolean) As tPolFS
        Dim lNovaPol As tPolFS

        ' The copy from Kopia gets PolozkaOPF and DokladOPF assigned explicitly from the original.
        lNovaPol = CType(lPovodnaPol.Kopia(), tPolFS)
        lNovaPol.PolozkaOPF = lPovodnaPol.PolozkaOPF
        lNovaPol.DokladOPF = lPovodnaPol.DokladOPF

        ' The _mj quantity is set equal to the base quantity first. If the movement unit differs
        ' from the catalog unit, PrepocetMJ then recalculates both items.
        If jeVydajANiePrijem Then
            lPovodnaPol.Vydaj = lPovodnaPolMnozstvo - lNovaPolMnozstvo
            lPovodnaPol.Vydaj_mj = lPovodnaPol.Vydaj
            lNovaPol.Vydaj = lNovaPolMnozstvo
            lNovaPol.Vydaj_mj = lNovaPol.Vydaj
        Else
            lPovodnaPol.Prijem = lPovodnaPolMnozstvo - lNovaPolMnozstvo
            lPovodnaPol.Prijem_mj = lPovodnaPol.Prijem
            lNovaPol.Prijem = lNovaPolMnozstvo
            lNovaPol.Prijem_mj = lNovaPol.Prijem
        End If

        ' IsNot compares unit objects by reference, not by value.
        If lPovodnaPol.MjPohybu IsNot lPovodnaPol.Katalog.MJ Then
            lPovodnaPol.PrepocetMJ(False)
            lNovaPol.PrepocetMJ(False)
        End If

        Return lNovaPol
    End Function

    Private Sub OpravProtiOidPrevodiek(lPovodnaPol As tPolFS, jePrevodka As Boolean, jeVydajANiePrijem As Boolean)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Finds the counter-document item whose opposite quantity equals this item's quantity. If
        ' none matches, the document's change timestamp is set to Now and the panel's Uow is
        ' committed.
        If jePrevodka Then
            Dim lPrvaProtipolozka As tPolFS

            If jeVydajANiePrijem Then
                lPrvaProtipolozka = CType(CType(CType(Me.EditDoklad, tDokladVI).Protidoklad, tDokladFS).Polozky.Where(Function(p) CType(p, tPolFS).Prijem = CDec(lPovodnaPol.Vydaj)).FirstOrDefault, tPolFS)
            Else
                lPrvaProtipolozka = CType(CType(CType(Me.EditDoklad, tDokladPI).Protidoklad, tDokladFS).Polozky.Where(Function(p) CType(p, tPolFS).Vydaj = CDec(lPovodnaPol.Prijem)).FirstOrDefault, tPolFS)
            End If

            If lPrvaProtipolozka Is Nothing Then
                Me.EditDoklad.LogDatumZmeny = Now
                Me.Uow.CommitChanges()
            End If
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare.ItemClick
        ' Runs the pallet-info import from already imported files with the flag False. The sort
        ' button below differs only in passing True. Afterwards the parent panel of the owning
        ' EditVE form is refreshed and the form is closed, so ParentForm must be an EditVE.
        ImportIneTXT_Ralvevio.DoimportovatInfoOPaleterZUzImportovanychSuborov(ADE, False)
        CType(Me.ParentForm, EditVE).ParentPanel.RefreshGrid()
        Me.ParentForm.Close()
    End Sub

    Private Sub btnRalvevioZotriedenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRalvevioZotriedenie.ItemClick
        ' Same as the button above but with the flag True. The parent panel is refreshed and the
        ' form closed in the same way.
        ImportIneTXT_Ralvevio.DoimportovatInfoOPaleterZUzImportovanychSuborov(ADE, True)
        CType(Me.ParentForm, EditVE).ParentPanel.RefreshGrid()
        Me.ParentForm.Close()
    End Sub

End Class
End Namespace
