' Gives the grid panel of received e-invoices its keyboard shortcuts and toolbar actions. Key
' presses on the grid are turned into PerformClick calls on toolbar buttons, so a shortcut runs
' the same ItemClick handler as a mouse click. Those handlers either set a receipt state through
' ZmenStavPrijatia or start an e-invoice operation through EFakturaCore. Approval actions go
' through WfsHelper. PoInit hides the approval buttons when the application visibility setting is
' off, and it attaches image combos to the Schvalenie and Stav columns.
Imports DevExpress.XtraBars
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridEFakturyPrijate
    ''' <summary>
    ''' The branch depends on the exact set of modifiers held: none, Ctrl, Ctrl+Alt or Ctrl+Shift.
    ''' Any other set does nothing, for example Alt alone, Shift alone or Ctrl+Alt+Shift. Each
    ''' shortcut first checks that its button is not hidden, so a shortcut cannot reach an action
    ''' the toolbar does not offer.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.S
                    ' S also needs the approval button to be enabled. Because PoInit hides this
                    ' button when approval is switched off, S does nothing in that case.
                    If BarButtonItemSchvalenie.Visibility <> BarItemVisibility.Never AndAlso BarButtonItemSchvalenie.Enabled Then BarButtonItemSchvalenie.PerformClick()
                Case Keys.P
                    ' Exit Sub here only ends the handler early. Since only one Case runs, this is
                    ' the same as skipping the click.
                    If btnNastavStavPripravitNaImportovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
                    btnNastavStavPripravitNaImportovanie.PerformClick()
                Case Keys.N
                    If btnNastavStavNebudeSaImportovat.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
                    btnNastavStavNebudeSaImportovat.PerformClick()
                Case Keys.M
                    If btnNastavStavNeopravnena.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
                    btnNastavStavNeopravnena.PerformClick()
                Case Else
            End Select
        ElseIf e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.E
                    ' The same E key gives three different operations depending on the modifiers:
                    ' Ctrl imports downloaded invoices, Ctrl+Alt downloads, and Ctrl+Shift
                    ' downloads and imports.
                    If btnImportovatStiahnuteEFakturyDoFaktur.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
                    btnImportovatStiahnuteEFakturyDoFaktur.PerformClick()
                Case Else
            End Select
        ElseIf e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.E
                    If btnStiahnutEFakturyDoPrijatych.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
                    btnStiahnutEFakturyDoPrijatych.PerformClick()
                Case Else
            End Select
        ElseIf e.Control And Not e.Alt And e.Shift Then
            Select Case e.KeyCode
                Case Keys.E
                    If btnStiahnutPrijateANaimportovatEfaktury.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
                    btnStiahnutPrijateANaimportovatEfaktury.PerformClick()
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The three state buttons share ZmenStavPrijatia and differ only in the eFakturaStavPrijatia
    ''' value they pass.
    ''' </summary>
    Private Sub btnPripravitNaImportovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNastavStavPripravitNaImportovanie.ItemClick
        ZmenStavPrijatia(eFakturaStavPrijatia.PripravenaNaNaimportovanie)
    End Sub
    Private Sub btnNebudeSaImportovat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNastavStavNebudeSaImportovat.ItemClick
        ZmenStavPrijatia(eFakturaStavPrijatia.NebudeSaImportovat)
    End Sub
    Private Sub btnNeopravnena_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNastavStavNeopravnena.ItemClick
        ZmenStavPrijatia(eFakturaStavPrijatia.Neopravnena)
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' If the "ProModulySchvalovanie" visibility is false, both approval buttons are hidden.
        ' That also disables the S shortcut.
        If Not oAplikaciaData.DajViditelnost("ProModulySchvalovanie") Then
            Me.BarButtonItemSchvalenie.Visibility = BarItemVisibility.Never
            Me.BarButtonItemZobrazitSchvalovanie.Visibility = BarItemVisibility.Never
        End If
        ' Each column gets its list of image names paired with the given enum type. Stav takes its
        ' images from My.Resources, while Schvalenie passes Nothing as the resource manager.
        AddImageComboPicturesInColumnEnum("Schvalenie", GetType(eWfsStavZaznamu), New String() {"None_clip", "Action_Grant", "Action_Deny", "pause", "prior0"}, Nothing)
        AddImageComboPicturesInColumnEnum("Stav", GetType(eFakturaStavPrijatia), New String() {"NavBarImgSmall", "prijate", "Action_Grant", "warning", "warning", "refresh2_16x16", "Action_Deny", "backward_16x16", "prijem", "prijem", "pefa"}, My.Resources.ResourceManager)
    End Sub

    ''' <summary>
    ''' The four e-invoice buttons all call EFakturaCore and differ only in the
    ''' eEFakturaDruhOperacie value.
    ''' </summary>
    Private Sub btnStiahnutEFakturyDoPrijatych_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles btnStiahnutEFakturyDoPrijatych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.StiahnutZoSapi)
    End Sub
    Private Sub btnNaimportovatEfakturaXmlDoPrijatych_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNaimportovatEfakturaXmlDoPrijatych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatXmlDoPrijatych)
    End Sub
    Private Sub btnStiahnutPrijateANaimportovatEfaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnStiahnutPrijateANaimportovatEfaktury.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.StiahnutAImportovat)
    End Sub
    Private Sub btnImportovatStiahnuteEFakturyDoFaktur_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportovatStiahnuteEFakturyDoFaktur.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatStiahnute)
    End Sub


    Private Sub BarButtonItemSchvalenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSchvalenie.ItemClick
        ' After the approval request, the grid is refreshed so the Schvalenie column shows the new
        ' state.
        WfsHelper.PoslatNaSchvalenie(Me, -1, 0, False, Nothing, Nothing)
        Me.RefreshGrid()
    End Sub
    Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
        ' Shows the approval flow for the currently focused row.
        WfsHelper.ZobrazSchvalovanie(Me, Me.FocusedObject)
    End Sub

End Class
End Namespace
