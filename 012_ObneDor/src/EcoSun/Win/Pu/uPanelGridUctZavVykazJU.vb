' Adds two toolbar actions to a grid of accounting-closure statement records: recalculating the
' focused record through NapocetzHK, and refilling it with the own organization's data. Both click
' paths skip when nothing is focused, warn and stop on locked records, and then call a shared
' method. That method asks for confirmation, overwrites the data, and saves and commits when
' ulozit is True. The grid is refreshed afterwards.
Namespace EcoSun.Win.Pu
Public Class uPanelGridUctZavVykazJU
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            ' This runs only at runtime: it hides the check button and moves the BarActions items
            ' onto the main bar, passing 5.
            BarButtonItemNapocetKontrola.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            PridajPolozkyNaHlavnyBar(BarActions, 5)
        End If
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
        Napocet(False)
    End Sub

    Private Sub Napocet(Optional kontrola As Boolean = False)

        If FocusedObject Is Nothing Then Exit Sub
        Dim EditObjectVP = DirectCast(FocusedObject, ObneDor.EcoSun.Data.tUctZavVykazJU)

        ' A locked record is rejected before the confirmation prompt, so its data is never
        ' overwritten.
        If EditObjectVP.Zamknute Then
            Fw.Win.Info.Vystraha("Účtovná závierka je zamknutá,",
                                "nápočet nie je možný!")
            Exit Sub
        End If

        NacitatUdajeZHK(EditObjectVP, True)

        ' The refresh runs even if the user declined the prompt, because NacitatUdajeZHK does not
        ' report the answer.
        RefreshGrid()

    End Sub

    Public Shared Sub NacitatUdajeZHK(EditObjectDP As ObneDor.EcoSun.Data.tUctZavVykazJU, ulozit As Boolean)

        ' If the user answers No, nothing is recalculated or saved.
        If Fw.Win.Info.Yn("Načítať údaje z peňažného denníka a ďalších agend?",
        "Pozor, prepíšu sa ručne zadané údaje v niektorých riadkoch!") = False Then Exit Sub
        EditObjectDP.NapocetzHK()
        ' With ulozit False, the recalculated values stay on the object unsaved.
        If ulozit Then EditObjectDP.SaveAndCommit()
    End Sub

    Public Shared Sub NacitatUdajeFirmy(EditObjectDP As ObneDor.EcoSun.Data.tUctZavVykazJU, ulozit As Boolean)

        If Fw.Win.Info.Yn("Načítať údaje z vlastnej organizácie?",
                               "Pozor, prepíšu sa ručne zadané údaje!") = False Then Exit Sub
        EditObjectDP.VyplnFirmuAdresu(True)
        ' As in NacitatUdajeZHK, the record is committed only after the user confirms and the data
        ' is filled.
        If ulozit Then EditObjectDP.SaveAndCommit()


    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    Private Sub AktualizujMenu()
    End Sub

    Public Overrides Sub SetRowStyle()

    End Sub

    Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As Fw.Win.uPanelGrid, EditObject As Fw.Data.XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As Fw.Win.eSaveStatus) Handles MyBase.ZmenaGriduZEditFormu

    End Sub

    Private Sub BarButtonItemNacitatUdajeFirmy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitatUdajeFirmy.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        Dim EditObjectVP = DirectCast(FocusedObject, ObneDor.EcoSun.Data.tUctZavVykazJU)

        If EditObjectVP.Zamknute Then
            Fw.Win.Info.Vystraha("Účtovná závieka je zamknutá,",
                                "nápočet nie je možný!")
            Exit Sub
        End If

        NacitatUdajeFirmy(EditObjectVP, True)

        RefreshGrid()

    End Sub


End Class
End Namespace
