' A grid panel that lists the component rows (tKomponentar) of a parent object and adds toolbar,
' menu and keyboard actions for them. Before an edit form opens, the parent card's type is
' checked. An alternatives submenu is rebuilt from the focused row each time it opens, and a pick
' there swaps the row's component and commits at once. Other actions open a component tree, card
' info or numbered card overviews, or copy or import components. NaVyrobnomPrikaze and
' DovolKopirovat decide which copy buttons are shown, and both act on visibility that Load sets.
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridKartaKomponent


    ''' <summary>
    ''' Read only in Load, so it must be set before the panel loads; when True it shows the
    ''' copy-from-card button, whose handler casts ParentObject to tVyrobnyPrikazPol.
    ''' </summary>
    Public NaVyrobnomPrikaze As Boolean = False
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Roots the tree at the product that owns the focused row, not at the row's own component.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        UkazStromKomponentu(False)
    End Sub

    ''' <summary>
    ''' Setting nespusti stops the edit form. Because Not wraps only the type test, a card is
    ''' refused only when its type is wrong and ObsahujeSuvisiace is False. For example, a non-stock
    ''' card that is not a Sada but has ObsahujeSuvisiace True still passes. Stock cards must be
    ''' Výrobok, while non-stock and packaging cards must be Sada. Each check runs on its own.
    ''' </summary>
    Private Sub PredEditForm_PredEditFormCreate(EditMod As EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tKartaSkladova Then
            If Not (DirectCast(ParentObject, tKartaSkladova).Typ = eTypKarty.Výrobok) And DirectCast(ParentObject, tKartaSkladova).ObsahujeSuvisiace = False Then
                nespusti = True
                ObneDor.Fw.Win.Info.Vystraha("Skladová karta nie je správneho typu (výrobok alebo obsahuje súvisiace)!")
            End If
        End If
        If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tKartaNeskladova Then
            If Not (DirectCast(ParentObject, tKartaNeskladova).Typ = eTypKarty.Sada) And DirectCast(ParentObject, tKartaNeskladova).ObsahujeSuvisiace = False Then
                nespusti = True
                ObneDor.Fw.Win.Info.Vystraha("Neskladová karta nie je správneho typu (sada alebo obsahuje súvisiace)!")
            End If
        End If
        If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tKartaObal Then
            If Not (DirectCast(ParentObject, tKartaObal).Typ = eTypKarty.Sada) And DirectCast(ParentObject, tKartaObal).ObsahujeSuvisiace = False Then
                nespusti = True
                ObneDor.Fw.Win.Info.Vystraha("Obalová karta nie je správneho typu (sada alebo obsahuje súvisiace)!")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Karta nadriadena kde sú uložené tieto detaily
    ''' </summary>
    Private ReadOnly Property KartaNadriadena As tKarta
        Get
            ' SkopirujKomponenty and kopirujKompon use this result without a null check, so they
            ' work only when the parent is a tKarta.
            If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tKarta Then
                Return DirectCast(ParentObject, tKarta)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Skipped in design mode. The GetItemData handler is attached here, so the alternatives
    ''' submenu is filled only at run time, each time it opens.
    ''' </summary>
    Private Sub uPanelGridOrganizacia_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            NastavTreeBarItems("Strom komponentara", 5)
            BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
            BarButtonItemCopyKomp.Visibility = BarItemVisibility.Never
            If NaVyrobnomPrikaze Then
                BarButtonItemSkopirovatKomponentyZKarty.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemSkopirovatKomponentyZKarty.Visibility = BarItemVisibility.Never
            End If
            AddHandler BarSubItemVyberAlternativy.GetItemData, AddressOf BarSubItemVyberAlternativy_GetItemData

        End If
    End Sub

    ''' <summary>
    ''' Clears the submenu and rebuilds it from the focused row. When there is no row or no
    ''' alternatives, it shows one disabled placeholder item. Otherwise it lists the alternatives in
    ''' iPoradieRiadku order, skipping entries without an Alternativa, and then adds a header and
    ''' the original component if one is recorded.
    ''' </summary>
    Private Sub BarSubItemVyberAlternativy_GetItemData(sender As Object, e As EventArgs)
        BarSubItemVyberAlternativy.ClearLinks()
        Dim ed = EditKomponenta
        If ed Is Nothing OrElse ed.Alternativy Is Nothing OrElse ed.Alternativy.Count = 0 Then
            Dim b As New DevExpress.XtraBars.BarButtonItem(BarManagerGrid, "Nie sú definované alternatívy")
            b.Enabled = False
            BarSubItemVyberAlternativy.AddItem(b)
        Else
            For Each item In ed.Alternativy.OrderBy(Function(a) a.iPoradieRiadku)
                If item.Alternativa IsNot Nothing Then
                    Dim b As New DevExpress.XtraBars.BarButtonItem(BarManagerGrid, item.Alternativa.Katalog.CisloNazov)
                    Dim zn = (item.Alternativa, True)
                    AddHandler b.ItemClick, AddressOf AlternativaMenuItem_ItemClick
                    ' The Tag tells the click handler what to do: Item2 True means switch to an
                    ' alternative, and False means return to the original component.
                    b.Tag = New Tuple(Of tKarta, Boolean)(item.Alternativa, True)
                    BarSubItemVyberAlternativy.AddItem(b)
                End If
            Next
            If ed.OriginalnyKomponent IsNot Nothing Then
                Dim h As New DevExpress.XtraBars.BarHeaderItem()
                h.Caption = "Originálny komponent"
                BarSubItemVyberAlternativy.AddItem(h)
                Dim b As New DevExpress.XtraBars.BarButtonItem(BarManagerGrid, ed.OriginalnyKomponent.Katalog.CisloNazov)
                b.Tag = New Tuple(Of tKarta, Boolean)(ed.OriginalnyKomponent, False)
                AddHandler b.ItemClick, AddressOf AlternativaMenuItem_ItemClick
                BarSubItemVyberAlternativy.AddItem(b)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters. When switching to an alternative, the current component's Oid is saved as
    ''' the original before Komponent is replaced. When returning, the Oid is cleared only after the
    ''' original is restored. Example: a row holds A and the user picks B, so OriginalnyKomponentOid
    ''' becomes A.Oid and Komponent becomes B. Picking the original A later sets Komponent to A and
    ''' clears the Oid. The row's unit of work is then committed at once.
    ''' </summary>
    Private Sub AlternativaMenuItem_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim t As Tuple(Of tKarta, Boolean) = TryCast(e.Item.Tag, Tuple(Of tKarta, Boolean))
        If t Is Nothing OrElse t.Item1 Is Nothing Then Exit Sub
        Dim pozadovanaKarta As tKarta = t.Item1
        Dim pocetky As Boolean = t.Item2
        Dim ed = EditKomponenta
        If ed Is Nothing Then Exit Sub
        If pocetky Then
            ed.OriginalnyKomponentOid = ed.Komponent.Oid
        End If
        ed.Komponent = pozadovanaKarta
        If Not pocetky Then
            ed.OriginalnyKomponentOid = Nothing
        End If
        ed.Uow.CommitChanges()
        GridControl.Refresh()
    End Sub

    ''' <summary>
    ''' Adds a high-priority whole-row condition that paints rows gray when their component is
    ''' itself a Výrobok or Sada.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Dim sf As New bStyleFormatConditionStatic
        sf.Appearance.Options.HighPriority = True
        ' Format builds "Komponent.Typ = ? or Komponent.Typ = ?". Parse fills the two parameters
        ' with the enum values, and the result is stored as expression text.
        sf.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1} = ? or {2}.{3} = ?", "Komponent", "Typ", "Komponent", "Typ"), eTypKarty.Výrobok, eTypKarty.Sada).ToString
        sf.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        sf.Appearance.BackColor = Color.Gainsboro
        sf.Appearance.Options.UseBackColor = True
        sf.ApplyToRow = True
        AddFormatCondition(sf)

    End Sub

    ''' <summary>
    ''' Alt+T opens the tree rooted at the focused component, Alt+K opens card info, and Alt+digit
    ''' opens overview number digit. Digits without modifiers do the same only when incremental
    ''' search is off, because otherwise they go to the search. Example: NumPad3 minus NumPad0 gives
    ''' 3, so overview 3 opens.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = False And e.Alt = True Then
            Select Case e.KeyCode
                Case Keys.T
                    UkazStromKomponentu(True)
                Case Keys.K
                    ukazKartuInfo()
                ' The digit key codes are contiguous in Keys, so the range covers D0 to D9 and the
                ' subtraction gives 0 to 9.
                Case CType(Keys.D0, Integer) To CType(Keys.D9, Integer)
                    UkazPrehladyKarty(e.KeyCode - Keys.D0)
                Case CType(Keys.NumPad0, Integer) To CType(Keys.NumPad9, Integer)
                    UkazPrehladyKarty(e.KeyCode - Keys.NumPad0)
            End Select
        ElseIf e.Control = False And e.Alt = False And e.Shift = False Then
            If GridView.OptionsBehavior.AllowIncrementalSearch = False Then
                If e.KeyCode <= Keys.D9 AndAlso e.KeyCode >= Keys.D0 Then
                    UkazPrehladyKarty(e.KeyCode - Keys.D0)
                ElseIf e.KeyCode <= Keys.NumPad9 AndAlso e.KeyCode >= Keys.NumPad0 Then
                    UkazPrehladyKarty(e.KeyCode - Keys.NumPad0)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' CType throws if the focused object is not a tKomponentar; Nothing is returned only when no
    ''' row is focused.
    ''' </summary>
    Public ReadOnly Property EditKomponenta As tKomponentar
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Dim oK As tKomponentar = CType(FocusedObject, tKomponentar)
                Return oK
            End If
        End Get
    End Property
    ''' <summary>
    ''' With aktualne True, the tree is rooted at the focused component, but only if its Typ is
    ''' Výrobok or Sada and it has at least one component. With False, the tree is rooted at the
    ''' product that owns the row, if that product has components. Otherwise a warning is shown.
    ''' </summary>
    Private Sub UkazStromKomponentu(aktualne As Boolean)
        If Not EditKomponenta Is Nothing AndAlso Not EditKomponenta.Komponent Is Nothing Then
            Dim parentView As tKarta = Nothing
            If aktualne Then
                If (Not EditKomponenta.Komponent Is Nothing AndAlso EditKomponenta.Komponent.Typ = eTypKarty.Výrobok Or EditKomponenta.Komponent.Typ = eTypKarty.Sada) And EditKomponenta.Komponent.Komponenty.Count > 0 Then
                    parentView = EditKomponenta.Komponent
                End If
            Else
                If EditKomponenta.Vyrobok.Komponenty.Count > 0 Then
                    parentView = EditKomponenta.Vyrobok
                End If
            End If
            If Not parentView Is Nothing Then
                Dim g = New GridKomponentTree(oAplikaciaWin, parentView, Me)
                g.ShowDialog()
                ' The parent is reloaded from the database so that changes made inside the tree
                ' dialog appear here.
                ParentObject.ReloadFromDB()
            Else
                ObneDor.Fw.Win.Info.Vystraha("Toto nie je výrobok či sada alebo karta neobsahuje komponenty.")
            End If

        End If

    End Sub
    ''' <summary>
    ''' Opens the component's catalog card read-only. The edit type is derived from the catalog's
    ''' Charakter through tKarta.dajTypKarty, and the dialog result is ignored.
    ''' </summary>
    Private Sub ukazKartuInfo()
        If Not EditKomponenta Is Nothing AndAlso Not EditKomponenta.Komponent Is Nothing Then

            Dim d = New EditDetailParametre With {.EditMod = EditMod.Prezeranie, .EditObjectType = tKarta.dajTypKarty(EditKomponenta.Komponent.Katalog.Charakter), .Commit = True, .AplikaciaWin = oAplikaciaWin}
            d.EditObject = EditKomponenta.Komponent
            Dim f = New EditKatalogKarta(d)
            If f.ShowDialog() = DialogResult.OK Then
            End If
        End If

    End Sub
    ''' <summary>
    ''' Does nothing when no row is focused, when the row has no component, or when oAplikaciaData
    ''' is Nothing. Otherwise it opens the given overview number for the component's card.
    ''' </summary>
    Private Sub UkazPrehladyKarty(lPrehladCislo As Integer)
        If Not EditKomponenta Is Nothing AndAlso Not EditKomponenta.Komponent Is Nothing Then
            If Not oAplikaciaData Is Nothing Then
                Dim f As New FormKartaPrehlady(oAplikaciaWin, EditKomponenta.Komponent, Me)
                f.UkazPrehladyKarty(lPrehladCislo)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The toolbar buttons open overviews 1, 2, 3 and 9, the same numbers that the digit shortcuts
    ''' reach.
    ''' </summary>
    Private Sub BarButtonItemZobrazitPrehlady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlady.ItemClick
        UkazPrehladyKarty(1)
    End Sub
    Private Sub BarButtonItemZobrazitPrehlad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlad.ItemClick
        UkazPrehladyKarty(2)
    End Sub

    Private Sub BarButtonItemZobrazitPriemCeny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPriemCeny.ItemClick
        UkazPrehladyKarty(3)
    End Sub

    Private Sub BarButtonItemZobrazitPohybyAdv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPohybyAdv.ItemClick
        UkazPrehladyKarty(9)
    End Sub


    Private Sub BarButtonIteminfoSkladKarta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonIteminfoSkladKarta.ItemClick
        ukazKartuInfo()
    End Sub

    Private Sub BarButtonItemTreeKomponenta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTreeKomponenta.ItemClick
        UkazStromKomponentu(False)
    End Sub
    Private Sub BarButtonItemCopyKomp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemCopyKomp.ItemClick
        SkopirujKomponenty()
    End Sub
    ''' <summary>
    ''' Load hides this button, so calling DovolKopirovat before Load has no lasting effect.
    ''' </summary>
    Public Sub DovolKopirovat()
        BarButtonItemCopyKomp.Visibility = BarItemVisibility.Always
    End Sub
    ''' <summary>
    ''' The user picks a card in the catalog dialog. Its components are then copied onto this
    ''' panel's parent card, and nothing is committed here.
    ''' </summary>
    Private Sub SkopirujKomponenty()
        Dim g As New GridKatalogKomponenty(oAplikaciaWin, Nothing)
        Dim h As DialogResult = g.ShowDialog()
        If h = DialogResult.OK Then
            Dim k As XPObjectObneDor = g.UPanelGridKarta.VybranyObject
            If Not k Is Nothing Then
                ' The picked object is fetched again by Oid in the parent card's unit of work, so
                ' the source components and the new copies live in the same session.
                Dim ok As tKarta = CType(KartaNadriadena.Uow.FindObject(GetType(tKarta), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid= ?", k.Oid)), tKarta)


                kopirujKompon(ok.Komponenty)
                GridControl.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The source is first copied into a plain list, so the loop stays stable even when the source
    ''' collection is the target card's own Komponenty. Each component is copied with Kopia, pointed
    ''' at the target card through Vyrobok, and added to that card's collection.
    ''' </summary>
    Private Sub kopirujKompon(lstKomp As XPCollectionSun(Of tKomponentar))


        Dim odk As tKarta = KartaNadriadena
        Dim skl As tKomponentar
        Dim tlstS As New List(Of tKomponentar)
        For Each ked In lstKomp
            tlstS.Add(ked)
        Next
        For Each ked In tlstS
            skl = CType(ked.Kopia(), tKomponentar)
            skl.Vyrobok = odk
            odk.Komponenty.Add(skl)
        Next
        tlstS.Clear()

    End Sub

    ''' <summary>
    ''' Deletion is cancelled with a message when the owning product's calculation is locked. Rows
    ''' without a product or catalog are never blocked here.
    ''' </summary>
    Private Sub uPanelGridKartaKomponent_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim kl As tKomponentar = CType(DeleteObject, tKomponentar)
        If kl IsNot Nothing AndAlso kl.Vyrobok IsNot Nothing AndAlso kl.Vyrobok.Katalog IsNot Nothing Then
            If uPanelKatalogVyrobaSumar.JeKalkulaciaZamknuta(kl.Vyrobok.Katalog) Then
                HlaskaMazania.Add("Komponent nie je možné vymazať, je uzamknutá kalkulácia výrobku!")
                CancelDelete = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports tKomponentar rows for ParentObject from an Excel sheet. Afterwards the parent
    ''' panel's grid is refreshed, but only if that panel is a uPanelGridKarta.
    ''' </summary>
    Private Sub BarButtonItemImportZExcelu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportZExcelu.ItemClick
        Dim io As New ImportXLSObjectOASIS(oAplikaciaWin, ParentObject, GetType(tKomponentar))
        Dim f As New GridImportXLSNovy(oAplikaciaWin, io)
        f.ShowDialog()
        If ParentPanel IsNot Nothing AndAlso TypeOf ParentPanel Is uPanelGridKarta Then
            DirectCast(ParentPanel, uPanelGridKarta).RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, the components of the production order item are replaced with those
    ''' from its card, and the change is committed right away.
    ''' </summary>
    Private Sub BarButtonItemSkopirovatKomponentyZKarty_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSkopirovatKomponentyZKarty.ItemClick
        If ObneDor.Fw.Win.Info.Yn("Naozaj chcete skopírovať komponenty z karty na výrobný príkaz?", "Všetky existujúce komponenty na položke VP budú prepísané.") = False Then Exit Sub
        Dim vppol As tVyrobnyPrikazPol = CType(ParentObject, tVyrobnyPrikazPol)
        vppol.KopirujKomponentarZKartyNaVP()
        vppol.Uow.CommitChanges()
    End Sub
End Class
End Namespace
