' A grid panel whose rows are tGenerovanieObjednavokZasobyPolozka items, each tied to a stock card
' (Karta). Menu buttons and keyboard shortcuts all act on the focused row's card, opening overview
' forms, the component tree, the card editor or the catalog's sales-price editor. The EditPolozka
' property is the single point that resolves the focused row, so every action returns quietly when
' nothing is focused. PoInit sets button visibility and access once, and editing a cell asks the
' hosting form to recompute its total.
Option Compare Text

Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridGenerOBJV
    Inherits ObneDor.Fw.Win.uPanelGrid


    ''' <summary>
    ''' The base PoInit runs first, and then button visibility and enablement are adjusted. Users
    ''' without "VidietMarzu" access get four overview buttons disabled.
    ''' </summary>
    Public Overrides Sub PoInit()
        Call MyBase.PoInit()

        NerobInsert = True
        BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        If oAplikaciaData.DajViditelnost("FenrevelModulyVyroba") Then
            BarButtonItemKomponTree.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemKomponTree.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If


        ' Only four of the overview buttons are disabled here, but UkazPrehladyKarty repeats the
        ' same access check, so keyboard digits and the stock-levels button are blocked as well.
        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup._Ziadny Then
            BarButtonItemZobrazitPrehlady.Enabled = False
            BarButtonItemZobrazitPrehlad.Enabled = False
            BarButtonItemZobrazitPriemCeny.Enabled = False
            BarButtonItemZobrazitPohybyAdv.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the focused grid object cast to the item type, or Nothing in design mode or when no
    ''' row is focused.
    ''' </summary>
    Public ReadOnly Property EditPolozka As ObneDor.EcoSun.Data.tGenerovanieObjednavokZasobyPolozka
        Get
            If Not Fw.Base.Systemove.IsDesignMode Then
                If FocusedObject Is Nothing Then
                    Return Nothing
                Else
                    Return CType(FocusedObject, ObneDor.EcoSun.Data.tGenerovanieObjednavokZasobyPolozka)
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Maps keys to actions. A digit with neither Ctrl nor Alt, or with Alt, opens overview number
    ''' digit. For example, D3 minus D0 (51 − 48) gives 3, the same as the average-price button.
    ''' Shift is not checked in the digit branches.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        If (e.Control = False) And (e.Alt = False) Then
            ' v zasade iba na desktope, ale nechce mi testovat na notebooku tak dam vsude...
            If (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) Then
                ' D0 through D9 are consecutive enum values, so subtracting D0 yields 0–9.
                UkazPrehladyKarty(e.KeyCode - Keys.D0)
            ElseIf (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) Then
                UkazPrehladyKarty(e.KeyCode - Keys.NumPad0)
            End If
        End If

        If (e.Control = False) And (e.Alt = True) Then
            Select Case e.KeyCode
                ' Alt+C opens sales prices only while that bar button is enabled, so shortcuts
                ' respect the menu state.
                Case Keys.C
                    If BarButtonItemPredajneCeny.Enabled Then
                        ZobrazPredajneCenyKarty()
                    End If
            End Select


            If (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) Then
                UkazPrehladyKarty(e.KeyCode - Keys.D0)
            ElseIf (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) Then
                UkazPrehladyKarty(e.KeyCode - Keys.NumPad0)
            End If
        End If

        ' Ctrl+N opens the component tree. Plain K opens the stock card, but only while its button
        ' is visible.
        If e.Control = True AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.N
                    If BarButtonItemKomponTree.Enabled Then
                        ukazStromKomponety()
                    End If
                Case Else
            End Select
        Else
            If e.Control = False AndAlso e.Alt = False AndAlso e.Shift = False Then
                Select Case e.KeyCode
                    Case Keys.K
                        If BarButtonItemZobrazitSkladovuKartu.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                            ZobrazSkladovuKartu()
                        End If
                End Select
            End If
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Opens overview number lPrehladCislo for the focused card. It returns early when there is no
    ''' row, no margin access or no card.
    ''' </summary>
    Private Sub UkazPrehladyKarty(ByVal lPrehladCislo As Integer)
        If Me.EditPolozka Is Nothing Then Return

        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup._Ziadny Then Return
        If Me.EditPolozka.Karta Is Nothing Then Return

        If oAplikaciaData IsNot Nothing Then
            Dim oFormKartaPrehlady As FormKartaPrehlady

            ' With a parent document, the form also receives a month. For example, a document
            ' dated 15 March gives 3 when the application year's JeKalendarny flag is set;
            ' otherwise the document's ObdobieMesiac is used.
            If Not (ParentObject Is Nothing) Then
                Dim lMesiac As Integer
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' The parent is cast to tDokladFenrevelShop here but to tDoklad in the other
                    ' branch, so the parent must fit whichever cast the year setting selects.
                    lMesiac = CType(ParentObject, tDokladFenrevelShop).Datum.Month
                Else
                    lMesiac = CType(ParentObject, tDoklad).ObdobieMesiac
                End If

                oFormKartaPrehlady = New FormKartaPrehlady(Me.oAplikaciaWin, Me.EditPolozka.Karta, lMesiac, Me)
                oFormKartaPrehlady.UkazPrehladyKarty(lPrehladCislo)
            Else
                If EditPolozka IsNot Nothing Then
                    oFormKartaPrehlady = New FormKartaPrehlady(Me.oAplikaciaWin, Me.EditPolozka.Karta, Me)
                    oFormKartaPrehlady.UkazPrehladyKarty(lPrehladCislo)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The bar buttons map to fixed overview numbers 1, 2, 3, 6 and 9, and the digit keys reach the
    ''' same numbers.
    ''' </summary>
    Private Sub BarButtonItemZobrazitPrehlady_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlady.ItemClick
        UkazPrehladyKarty(1)
    End Sub

    Private Sub BarButtonItemZobrazitPrehlad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlad.ItemClick
        UkazPrehladyKarty(2)
    End Sub

    Private Sub BarButtonItemZobrazitPriemCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPriemCeny.ItemClick
        UkazPrehladyKarty(3)
    End Sub

    Private Sub BarButtonItemZobrazitStavyNaSkladoch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitStavyNaSkladoch.ItemClick
        UkazPrehladyKarty(6)
    End Sub
    Private Sub BarButtonItemZobrazitPohybyAdv_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPohybyAdv.ItemClick
        UkazPrehladyKarty(9)
    End Sub

    ''' <summary>
    ''' Shows the component tree dialog only for Tovar or Sada cards that have at least one
    ''' component; any other card gets a warning.
    ''' </summary>
    Private Sub ukazStromKomponety()
        Dim poloz As ObneDor.EcoSun.Data.tGenerovanieObjednavokZasobyPolozka = Me.EditPolozka
        If poloz IsNot Nothing Then
            If poloz.Karta IsNot Nothing Then
                Dim obj As ObneDor.EcoSun.Data.tKarta = poloz.Karta

                If (obj IsNot Nothing AndAlso (obj.Typ = ObneDor.EcoSun.Data.eTypKarty.Tovar Or obj.Typ = ObneDor.EcoSun.Data.eTypKarty.Sada)) And (obj.Komponenty.Count > 0) Then
                    Dim frm As New GridKomponentTree(oAplikaciaWin, obj, Me)

                    frm.ShowDialog()
                Else
                    Fw.Win.Info.Vystraha("Toto nie je výrobok/sada, alebo karta neobsahuje komponenty.")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the card in EditKatalogKarta in edit mode. It returns without a message when there is
    ''' no focused card or the lookup by Oid finds nothing.
    ''' </summary>
    Private Sub ZobrazSkladovuKartu()
        If Me.EditPolozka Is Nothing OrElse Me.EditPolozka.Karta Is Nothing Then
            Return
        End If

        ' stiahnem si to este raz v novom UnitOfWork
        Dim oUow As New EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        ' The lookup goes through the UnitOfWorkSun view of the new unit of work, using the Oid of
        ' the grid's card.
        Dim oKarta As tKarta = CType(CType(oUow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of tKarta)(Me.EditPolozka.Karta.Oid, False), tKarta)

        If oKarta Is Nothing Then
            Return
        End If

        Dim oParam As New ObneDor.Fw.Win.EditDetailParametre
        oParam.AplikaciaWin = Me.oAplikaciaWin
        oParam.EditObject = oKarta
        ' The editor's object type is derived from the card's catalog Charakter rather than from
        ' the card's runtime type.
        oParam.EditObjectType = EcoSun.Data.tKarta.dajTypKarty(oKarta.Katalog.Charakter)
        oParam.EditMod = Fw.Win.EditMod._Edit

        Dim oFormKarta As New EditKatalogKarta(oParam)
        oFormKarta.ShowDialog()
    End Sub

    Private Sub BarButtonItemKomponTree_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKomponTree.ItemClick
        ukazStromKomponety()
    End Sub

    Private Sub BarButtonItemZobrazitSkladovuKartu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitSkladovuKartu.ItemClick
        ZobrazSkladovuKartu()
    End Sub

    Private Sub BarButtonItemPredajneCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPredajneCeny.ItemClick
        ZobrazPredajneCenyKarty()
    End Sub

    ''' <summary>
    ''' Opens the catalog of the focused card, not the card itself, in EditKatalogKarta with the
    ''' "PREDAJNECENY" parameter. It returns if any link in the item-card-catalog chain is missing.
    ''' </summary>
    Private Sub ZobrazPredajneCenyKarty()
        If Me.FocusedObject Is Nothing Or Me.EditPolozka?.Karta?.Katalog Is Nothing Then
            Return
        End If
        Dim oNovyObjekt As ObneDor.Fw.Data.XPObjectObneDor = Nothing
        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.EditPolozka.Karta.Katalog, GetType(EditKatalogKarta), Me.oAplikaciaWin, Nothing, Fw.Win.EditMod._Edit, Nothing, oNovyObjekt, "", New Fw.Win.FormParam(Fw.Base.eAplikaciaTyp.Fenrevel, "PREDAJNECENY"), Nothing, Nothing, True)
    End Sub
    ''' <summary>
    ''' After child data refresh, redraws the image helper's pictures if that helper exists.
    ''' </summary>
    Private Sub uPanelGridGenerOBJV_RefreshChildData() Handles Me.RefreshChildData
        If Me.oFwObrazkovyHelper IsNot Nothing Then
            oFwObrazkovyHelper.ZobrazObrazkyVOkne()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every cell value change, despite its name. It recalculates the total only when
    ''' hosted in FormGenerovanieObjednavokZasoby; under Option Compare Text the name comparison
    ''' ignores case.
    ''' </summary>
    Private Sub uPanelGridGenerOBJV_Validated(sender As Object, e As EventArgs) Handles GridView.CellValueChanged
        If Me.ParentForm.Name = "FormGenerovanieObjednavokZasoby" Then
            Dim oForm As FormGenerovanieObjednavokZasoby = CType(Me.ParentForm, FormGenerovanieObjednavokZasoby)
            oForm.VypocitajCelkovuSumu()
        End If
    End Sub

End Class
End Namespace
