' Shows tUctZavVykaz records in a grid and runs their recalculation and locking from bar buttons.
' Napocet rejects a locked record, settles how prior-year data is handled, validates the record,
' then passes it to SpolFunPU.NapocetUctZav. The lock button toggles Zamknuty and commits the unit
' of work. That button and every focused-row change call AktualizujMenu, which keeps the button
' caption matching the lock state. Records committed from the edit form are recalculated when
' TrebaNapocet is set.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Public Class uPanelGridUctZav


   Public Sub New()
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      If Not Systemove.IsDesignMode Then
         ' Runs only at run time, so the designer surface never receives these bar items.
         PridajPolozkyNaHlavnyBar(BarActions,5)
      End If
   End Sub

   Private Sub BarButtonNapocetDPH_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
      Napocet()
   End Sub

   ''' <summary>
   ''' kontrola is passed unchanged to SpolFunPU.NapocetUctZav, and the toolbar button always uses
   ''' the default False.
   ''' </summary>
   Private Sub Napocet(Optional kontrola As Boolean = False)
      If FocusedObject Is Nothing Then Exit Sub
      Dim Zav As tUctZavVykaz = FocusedObject
      If Zav.Zamknuty Then
         Info.Vystraha("Účtovná závierka je zamknutá,", "nápočet nie je možný!")
         Exit Sub
      End If

      ' If VymazatRiadkyVykazu is set, the user only sees a warning and NacitatMinulyrok is not
      ' called. Otherwise the Yes/No answer is passed to NacitatMinulyrok.
      If Zav.Napocet.ExistujeMinulyRok Then
         If Zav.VymazatRiadkyVykazu Then
            Info.Vystraha("Zmenili ste nastavenie výpočtu, ručne zadané údaje budú prepísané")
         Else
                If Info.Yn("Napočítať údaje za minulý rok?", "Ak zvolíte Áno, ručne zadané údaje budú prepísané") Then
                    Zav.Napocet.NacitatMinulyrok(True)
                Else
                    Zav.Napocet.NacitatMinulyrok(False)
                End If
            End If
      End If

      If Not Zav.KontrolaUctovnejZavierky Then Exit Sub
      SpolFunPU.NapocetUctZav(Zav, kontrola)
      ' When KontrolaPoNapocte returns True, the method ends without refreshing the grid.
      If Zav.Napocet.KontrolaPoNapocte Then Exit Sub
      RefreshGrid()
   End Sub

   Private Sub BarButtonItemUzavriet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUzavriet.ItemClick
      If FocusedObject Is Nothing Then Exit Sub
      Dim Zaver As tUctZavVykaz = CType(FocusedObject, tUctZavVykaz)
      If Zaver.Zamknuty Then
         Zaver.Zamknuty = False
      Else
         Zaver.Zamknuty = True
      End If
      ' Committing here stores the new lock state before the grid reloads.
      Uow.CommitChanges()

      RefreshGrid()

      AktualizujMenu()
   End Sub

   ''' <summary>
   ''' pri zmene riadku
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Protected Overrides Sub OnFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
      MyBase.OnFocusedRowChanged(sender, e)
      AktualizujMenu()
   End Sub

   ''' <summary>
   ''' aktualizuje menu pre Action
   ''' </summary>
   Sub AktualizujMenu()
      ' With no focused row, the caption keeps its previous text.
      If FocusedObject Is Nothing Then Exit Sub
      If CType(FocusedObject, tUctZavVykaz).Zamknuty Then
         BarButtonItemUzavriet.Caption = "Odomknúť výkaz"
      Else
         BarButtonItemUzavriet.Caption = "Zamknúť výkaz"
      End If
   End Sub

   Public Overrides Sub SetRowStyle()
   End Sub

   Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(EditForm As _frmEditDetail, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles Me.ZmenaGriduZEditFormu
      ' Edits that were not committed never trigger a recalculation. Committed ones are
      ' recalculated only when TrebaNapocet is set.
      If Not EditObjektCommited Then Exit Sub  'koniec ak sa neulozil objekt
      If CType(EditObject, tUctZavVykaz).TrebaNapocet Then
         SpolFunPU.NapocetUctZav(EditObject)
         RefreshGrid()
      End If
   End Sub

End Class
End Namespace
