' Lists tax return statement objects in a grid and adds toolbar actions for filling the focused
' statement and for locking or unlocking it. Each action starts from FocusedObject and stops if
' nothing is focused or, for the fill actions, if the statement is locked. The two Shared fill
' methods ask for confirmation and save only when ulozit is True, so other callers can choose not
' to save. After a change the grid is refreshed, and AktualizujMenu sets the lock button's caption
' from the focused row.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Pu
Public Class uPanelGridDanovePriznanieVykaz

    Public Sub New()
        InitializeComponent()

        ' Toolbar setup is skipped in the designer, so the designer never runs it.
        If Not Fw.Base.Systemove.IsDesignMode Then
            BarButtonItemNapocetKontrola.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


            PridajPolozkyNaHlavnyBar(BarActions, 5)
        End If
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
        Napocet()
    End Sub

    ''' <summary>
    ''' kontrola is never read, so every call behaves the same. The lock check here shows its own
    ''' warning before any prompt.
    ''' </summary>
    Private Sub Napocet(Optional kontrola As Boolean = False)

        If FocusedObject Is Nothing Then Exit Sub
        Dim EditObjectDP As tDanovePriznanieVykaz = CType(FocusedObject, tDanovePriznanieVykaz)

        If EditObjectDP.Zamknute Then
            Info.Vystraha("Daňové priznanie je zamknuté,",
                          "nápočet nie je možný!")
            Exit Sub
        End If

        ' Passing True saves the recomputed statement before the grid is refreshed below.
        NacitatUdajeZHK(EditObjectDP, True)


        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Shared so it can run without a panel. A locked statement or a No answer leaves the object
    ''' unchanged. The prompt warns that values entered by hand will be overwritten.
    ''' </summary>
    Public Shared Sub NacitatUdajeZHK(EditObjectDP As tDanovePriznanieVykaz, ulozit As Boolean)
        If EditObjectDP.Zamknute Then
            Info.Vystraha("Daňové priznanie je zamknuté,",
                          "načítať údaje nie je možné!")
            Exit Sub
        End If

        Dim result As Boolean = Info.Yn("Načítať údaje z hlavnej knihy?",
                                       "Pozor, prepíšu sa ručne zadané údaje!")

        If result Then

            EditObjectDP.NapocetzHK()

            ' The message lists which tables and rows were filled from which accounts. It is shown
            ' after NapocetzHK runs and before the object is saved.
            Dim spr1 As String = "Tabuľka F r1 ... 6-tkové účty"
            Dim spr2 As String = "Tabuľka F r2 ... 5-tkové účty"
            Dim spr3 As String = "Tabuľka B r1 ... 551 účet"
            Dim spr4 As String = "Tabuľka A r6 ... 513 účet"
            Dim spr5 As String = "Tabuľka A r8 ... 543 účet"
            Dim spr6 As String = "Strana1 r180 ... 545 účet"
            Dim spr7 As String = "Strana1 r210 ... 662 účet"
            Info.Oznam(spr1, spr2, spr3, spr4, spr5, spr6, spr7)
            If ulozit Then
                EditObjectDP.SaveAndCommit()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Follows the same pattern as NacitatUdajeZHK, but fills the statement through
    ''' VyplnFirmuAdresu(True) instead of NapocetzHK.
    ''' </summary>
    Public Shared Sub NacitatUdajeFirmy(EditObjectDP As tDanovePriznanieVykaz, ulozit As Boolean)
        If EditObjectDP.Zamknute Then
            Info.Vystraha("Daňové priznanie je zamknuté,",
                          "načítať údaje nie je možné!")
            Exit Sub
        End If

        Dim result As Boolean = Info.Yn("Načítať údaje z vlastnej organizácie?",
                                       "Pozor, prepíšu sa ručne zadané údaje!")

        If result Then
            EditObjectDP.VyplnFirmuAdresu(True)
            If ulozit Then
                EditObjectDP.SaveAndCommit()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Flips Zamknute and commits it through the panel's Uow rather than the object's
    ''' SaveAndCommit. The caption is updated last so it matches the new state.
    ''' </summary>
    Private Sub BarButtonItemUzavriet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUzamknutVykaz.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        Dim EditObjectDP As tDanovePriznanieVykaz = CType(FocusedObject, tDanovePriznanieVykaz)

        If EditObjectDP.Zamknute Then
            EditObjectDP.Zamknute = False
        Else
            EditObjectDP.Zamknute = True
        End If
        Uow.CommitChanges()
        RefreshGrid()

        AktualizujMenu()
    End Sub

    ''' <summary>
    ''' Calls the base first so FocusedObject already points to the new row when the caption is
    ''' updated.
    ''' </summary>
    Protected Overrides Sub OnFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    ''' <summary>
    ''' If no row is focused, the caption keeps its last text.
    ''' </summary>
    Private Sub AktualizujMenu()
        Dim EditObjectDP As tDanovePriznanieVykaz = CType(FocusedObject, tDanovePriznanieVykaz)
        If EditObjectDP Is Nothing Then Exit Sub

        If EditObjectDP.Zamknute Then
            BarButtonItemUzamknutVykaz.Caption = "Odomknúť DP"
        Else
            BarButtonItemUzamknutVykaz.Caption = "Zamknúť DP"
        End If
    End Sub


    Public Overrides Sub SetRowStyle()
        'nezobrazovat žiadny statis ani font riadky
    End Sub

    Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(EditForm As System.Windows.Forms.Form, PanelGrid As Fw.Win.uPanelGrid, EditObject As Fw.Data.XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As Fw.Win.eSaveStatus) Handles Me.ZmenaGriduZEditFormu

    End Sub

    ''' <summary>
    ''' The lock is checked here and again inside NacitatUdajeFirmy. Only the warning shown here can
    ''' appear on this path.
    ''' </summary>
    Private Sub BarButtonItemNacitatUdajeFirmy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitatUdajeFirmy.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        Dim EditObjectDP As tDanovePriznanieVykaz = CType(FocusedObject, tDanovePriznanieVykaz)

        If EditObjectDP.Zamknute Then
            Info.Vystraha("Daňové priznanie je zamknuté,",
                          "nápočet nie je možný!")
            Exit Sub
        End If

        NacitatUdajeFirmy(EditObjectDP, True)
        RefreshGrid()
    End Sub

End Class
End Namespace
