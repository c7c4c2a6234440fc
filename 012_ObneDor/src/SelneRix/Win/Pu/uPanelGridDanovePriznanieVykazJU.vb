' Provides a grid panel over tax return records (tDanovePriznanieVykazJU), with toolbar actions
' that recalculate a return, fill in the organization's details, and lock or unlock it. Each
' action works on the grid's FocusedObject and does nothing when no row is focused. A locked
' return can't be changed, only unlocked. The two shared loaders ask the user to confirm, change
' the record, and save it only when their ulozit flag is set, so callers elsewhere can load
' without saving. After a change the grid is refreshed, and the lock button caption is recomputed
' from the focused record after locking and on every focus change.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms.Form
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Pu
Partial Public Class uPanelGridDanovePriznanieVykazJU

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Toolbar setup is skipped in the designer; outside it the check button is hidden and the
        ' BarActions items are added to the main bar with the argument 5.
        If Not Systemove.IsDesignMode Then
            BarButtonItemNapocetKontrola.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            PridajPolozkyNaHlavnyBar(BarActions, 5)
        End If
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
        Napocet()
    End Sub

    ''' <summary>
    ''' Recalculates the focused return and saves it at once (ulozit True); a locked return only
    ''' gets a warning and stays untouched.
    ''' </summary>
    Private Sub Napocet(Optional ByVal kontrola As Boolean = False)
        If FocusedObject Is Nothing Then Return
        Dim dp As tDanovePriznanieVykazJU = FocusedObject
        If dp.Zamknute Then
            Info.Vystraha({"Daňové priznanie je zamknuté,", "nápočet nie je možný!"})
            Exit Sub
        End If
        NacitatUdajeZHK(dp, True)
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Only after the user confirms the overwrite prompt does it recompute from the cash journal
    ''' via NapocetzHK, then show the per-child bonuses and the bases they come from; answering No
    ''' changes and saves nothing.
    ''' </summary>
    Public Shared Sub NacitatUdajeZHK(ByVal EditObjectDP As tDanovePriznanieVykazJU, ByVal ulozit As Boolean)
        If Info.Yn({"Načítať príjem/výdaj z peňažného denníka ?",
                    "Pozor, prepíše sa tabuľka č.1 riadok 2: ",
                    "prehľad príjmov a výdavkov podľa §6 zákona - zo živnosti."}) Then
            EditObjectDP.NapocetzHK()

            Dim danovyBonusDieta1d = "Daňový bonus 1.dieťa: " & EditObjectDP.DanovyBonusDieta1d.ToString("# ##0,00") & " EUR"
            Dim danovyBonusDieta2d = "Daňový bonus 2.dieťa: " & EditObjectDP.DanovyBonusDieta2d.ToString("# ##0,00") & " EUR"
            Dim danovyBonusDieta3d = "Daňový bonus 3.dieťa: " & EditObjectDP.DanovyBonusDieta3d.ToString("# ##0,00") & " EUR"
            Dim danovyBonusDieta4d = "Daňový bonus 4.dieťa: " & EditObjectDP.DanovyBonusDieta4d.ToString("# ##0,00") & " EUR"

            ' The taxpayer base shown is S03r038 plus S05r045, so 1000 and 200 give 1200 before
            ' formatting.
            Dim dakladZaklad = "Daňový základ daňovník (r38+r45): " & (EditObjectDP.S03r038 + EditObjectDP.S05r045).ToString("# ##0,00") & " EUR"
            Dim dakladZakladDruhyRiadok = "Daňový základ druhá osoba (r34a): " & EditObjectDP.S02r34aZakladDane.ToString("# ##0,00") & " EUR"
            ' The percentage is padded to three digits, so 5 appears as 005.
            Dim dakladZakladVysledok = "Počet detí: " & EditObjectDP.DanovyBonusPocetDeti.ToString & ". Zo základu dane: " & EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("000") & " %"

            Info.Oznam({danovyBonusDieta1d, danovyBonusDieta2d, danovyBonusDieta3d, danovyBonusDieta4d,
                        dakladZaklad, dakladZakladDruhyRiadok, dakladZakladVysledok})

            ' Callers passing False keep the recomputed values unsaved in the record.
            If ulozit Then EditObjectDP.SaveAndCommit()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same confirm-then-save order; VyplnFirmuAdresu(True) overwrites manually entered
    ''' data with the own organization's data.
    ''' </summary>
    Public Shared Sub NacitatUdajeFirmy(ByVal EditObjectDP As tDanovePriznanieVykazJU, ByVal ulozit As Boolean)
        If Info.Yn({"Načítať údaje z vlastnej organizácie?",
                    "Pozor, prepíšu sa ručne zadané údaje!"}) Then
            EditObjectDP.VyplnFirmuAdresu(True)
            If ulozit Then EditObjectDP.SaveAndCommit()
        End If
    End Sub

    ''' <summary>
    ''' Flips the lock on the focused return and commits the unit of work directly, then refreshes
    ''' the grid and updates the caption so the button offers the opposite action.
    ''' </summary>
    Private Sub BarButtonItemUzavriet_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZamknutDP.ItemClick
        If FocusedObject Is Nothing Then Return
        Dim dp As tDanovePriznanieVykazJU = FocusedObject
        If dp.Zamknute Then
            dp.Zamknute = False
        Else
            dp.Zamknute = True
        End If
        Uow.CommitChanges()
        RefreshGrid()
        AktualizujMenu()
    End Sub

    ''' <summary>
    ''' Calls the base handler first, then recomputes the lock caption for the newly focused row.
    ''' </summary>
    Protected Overrides Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        Call MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    ''' <summary>
    ''' With no focused record the caption keeps its previous text.
    ''' </summary>
    Private Sub AktualizujMenu()
        Dim dp As tDanovePriznanieVykazJU = FocusedObject
        If dp Is Nothing Then Return
        If dp.Zamknute Then
            BarButtonItemZamknutDP.Caption = "Odomknúť DP"
        Else
            BarButtonItemZamknutDP.Caption = "Zamknúť DP"
        End If
    End Sub

    ''' <summary>
    ''' The body is empty and has no MyBase call, so the base row styling is not run for this grid.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
    End Sub

    Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(ByVal EditForm As System.Windows.Forms.Form,
                                                      ByVal PanelGrid As ObneDor.Fw.Win.uPanelGrid,
                                                      ByVal EditObject As ObneDor.Fw.Data.XPObjectObneDor,
                                                      ByVal EditObjektCommited As Boolean,
                                                      ByVal SaveStatus As ObneDor.Fw.Win.eSaveStatus) Handles Me.ZmenaGriduZEditFormu

    End Sub

    ''' <summary>
    ''' Uses the same lock guard as Napocet, so company data can't overwrite a locked return; it
    ''' loads and saves, then refreshes.
    ''' </summary>
    Private Sub BarButtonItemNacitatUdajeFirmy_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitatUdajeFirmy.ItemClick
        If FocusedObject Is Nothing Then Return
        Dim dp As tDanovePriznanieVykazJU = FocusedObject
        If dp.Zamknute Then
            Info.Vystraha({"Daňové priznanie je zamknuté,", "nápočet nie je možný!"})
            Exit Sub
        End If
        NacitatUdajeFirmy(dp, True)
        RefreshGrid()
    End Sub

End Class
End Namespace
