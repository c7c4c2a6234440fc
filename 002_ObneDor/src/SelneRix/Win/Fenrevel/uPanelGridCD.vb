' Adapts an inherited grid panel for tDokladCD documents: it sets the bar colour and menu
' visibility after initialisation, refreshes on a period change, and routes keyboard shortcuts and
' bar-button clicks to shared helpers. EditDoklad, the focused row read as tDokladCD, is the
' common input of nearly every action. Approval sending and document creation both end with
' RefreshGrid. Before the edit form opens in Change mode, a document with ZdrojRok set can be
' redirected to its source-year copy instead.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty
Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Panel pre cestovne prikazy na uhradu - Zalohy
''' </summary>
''' <remarks></remarks>
Public Class uPanelGridCD
    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorCD
    End Sub

    ''' <summary>
    ''' Runs MyBase.PoInit first so these visibility settings are applied last. The two approval
    ''' buttons are hidden only when the application data reports "ProModulySchvalovanie" as not
    ''' visible.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        defVolbaTlacak = 12
        If Not oAplikaciaData.DajViditelnost("ProModulySchvalovanie") Then
            BarButtonItemSchvalenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemZobrazitSchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Public Overrides Sub NastavPoZmeneObdobia()
        MyBase.NastavPoZmeneObdobia()
        ZmenObdobiePanelu()
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Not binds only to e.Control, so this branch means Alt without Ctrl. Alt+D prints through
        ' the edit-form route, and the Return swallows every other Alt key.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.D
                    VytlacDokladCPCD(eTlacCezKlaves.EditForm, 271, Me, EditDoklad)
            End Select
            Return
        End If
        ' Ctrl without Alt. F12 renumbers only while its bar button is enabled, so the shortcut
        ' follows the menu state. Other Ctrl keys stop here instead of reaching the plain-key
        ' cases below.
        If e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.F12 'Prečíslovanie dokladu
                    If BarButtonItemDokladPrecislovanie.Enabled Then DokladPrecislovanie()
                    Return
                Case Keys.W 'Schvaľovanie 
                    PoslatNaSchvalenie()
                    Return
            End Select
            Return
        End If
        ' Reached with no modifier, with Shift, or with Ctrl and Alt held together, because
        ' neither branch above matches that pair. So Ctrl+Alt+D prints through the list-form
        ' route.
        Select Case e.KeyCode
            Case Keys.P
                ZobrazPartnera(Me, EditDoklad?.Organizacia)
            Case Keys.D
                VytlacDokladCPCD(eTlacCezKlaves.ListForm, 271, Me, EditDoklad)
        End Select

    End Sub

    ''' <summary>
    ''' Ignores Index and always passes the fixed value 131 to the base.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(ByVal Index As Integer)
        MyBase.OtvorNastavenia(131)
    End Sub

#Region " Pomocné procedúry a funkcie "
    ''' <summary>
    ''' Returns Nothing when no row is focused. Each access re-reads FocusedObject, so callers
    ''' always get the current focus.
    ''' </summary>
    Public ReadOnly Property EditDoklad() As tDokladCD
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return FocusedObject
        End Get
    End Property

    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        DokladPrecislovanie()
    End Sub

    ''' <summary>
    ''' Shared by Ctrl+F12 and the bar button. It refuses with a message when ZakazanySave is set;
    ''' otherwise it opens the renumbering dialog modally.
    ''' </summary>
    Private Sub DokladPrecislovanie()
        If EditDoklad Is Nothing Then Return
        If EditDoklad.ZakazanySave Then
            Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
            Return
        End If
        Dim ouprava As New DokladPrecislovanie(Me, EditDoklad)
        ouprava.ShowDialog()
    End Sub

    Private Sub BarButtonItemPartner_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
        ZobrazPartnera(Me, EditDoklad?.Organizacia)
    End Sub
#End Region

#Region "Súvisiace procedúry"
    ''' <summary>
    ''' Acts only in Change mode for a document with ZdrojRok set. A yes answer opens the original
    ''' and sets the ByRef nespusti so the regular edit form is not started. A no answer continues
    ''' normally.
    ''' </summary>
    Private Sub uPanelGridPrikazyNaUhradu_PredEditForm(ByVal EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If EditDoklad Is Nothing Then Return
        If EditMod <> EditMod.Change Then Return
        If EditDoklad.ZdrojRok Is Nothing Then Return
        If Info.Yn(String.Format("Tento doklad je prevedený z roku {0}.", EditDoklad.ZdrojRok), "Chcete upraviť pôvodný doklad?") Then
            OtvorMinulorocnuCP(EditDoklad)
            nespusti = True
        End If
    End Sub

    Private Sub BarButtonItemOldRok_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOldRok.ItemClick
        OtvorMinulorocnuCP(EditDoklad)
    End Sub

    Private Sub BarButtonItemSchvalenie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSchvalenie.ItemClick
        PoslatNaSchvalenie()
    End Sub

    ''' <summary>
    ''' Uses eTypVyberu.Aktualny and the same fixed code 271 used for printing.
    ''' </summary>
    Private Sub PoslatNaSchvalenie()
        WfsHelper.PoslatNaSchvalenie(Me, 271, eTypVyberu.Aktualny, False, Nothing, Nothing)
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
        WfsHelper.ZobrazSchvalovanie(Me, FocusedObject)
    End Sub

    ''' <summary>
    ''' Items without a warehouse are found first and handed to the dialog. Only on OK are the
    ''' chosen type and warehouse passed to VytvorDokladzCD. The grid is refreshed even after a
    ''' cancel.
    ''' </summary>
    Private Sub BarButtonItemVytvoritDoklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvoritDoklad.ItemClick
        If EditDoklad Is Nothing Then Return
        Dim bezSkladu = ZistiPolozkyBezSkladu(EditDoklad)
        Dim dg = New GenerovanieDokladCD(oAplikaciaWin, ParentForm, EditDoklad, bezSkladu)
        If dg.ShowDialog = DialogResult.OK Then
            Dim typDokladu As eVytvoritTypDokladu = dg.VybranyTypDokladu
            Dim sklad As tSklad = dg.VybranySklad
            VytvorDokladzCD(EditDoklad, Me, typDokladu, sklad)

        End If

        RefreshGrid()
    End Sub
#End Region
End Class

End Namespace
