' A dialog for writing a message and sending it to one or more users picked in a checked combo.
' The constructor loads every user into the combo, checking the one passed in, fills any starting
' text, then calls Aktualizuj to set the caption and the send button. Each text edit calls
' Aktualizuj again. On send, each checked item's Oid is loaded in a new unit of work and passed to
' SystemoveSpravy.Odoslat.
Imports ObneDor.Fw.Data

Public Class frmDialogSpravaPoslat
   Private UzivatelKomu As tUzivatel

   Private PovodnyTextOkno  As String
   Public Sub New(ByVal Uzivatel As tUzivatel, ByVal lAplikaciaData As AplikaciaData, Optional TextSpravy As String = "")
      InitializeComponent()
      AplikaciaData = lAplikaciaData
      UzivatelKomu = Uzivatel

      ' The caption is saved before Aktualizuj first changes it, so the counter is always added to
      ' the base caption rather than stacked on an earlier one.
      PovodnyTextOkno = Me.Text
      Me.meeText.text = TextSpravy
      InicializujCombo()

      Aktualizuj()
  End Sub

   Private Sub Aktualizuj()
      If Not String.IsNullOrEmpty(meeText.Text) Then
         cmdOdoslat.Enabled = True
         ' For example, 12 characters with MaxLength 500 gives "<caption> (12/500)".
         Me.Text = String.Format("{0} ({1}/{2})", PovodnyTextOkno, meeText.Text.Length, meeText.Properties.MaxLength)
      Else
         cmdOdoslat.Enabled = False
         Me.Text = PovodnyTextOkno
      End If
   End Sub

   Private Sub InicializujCombo()
      cbeKomu.Properties.Items.Clear()

      Using Uow As New UnitOfWorkSun(AplikaciaData)
         Dim Uzivatelia As New DevExpress.Xpo.XPCollection(Of tUzivatel)(Uow)
         For Each Uzivatel As tUzivatel In Uzivatelia
            ' Users are matched by Oid because these objects come from a different unit of work
            ' than UzivatelKomu. UzivatelKomu may be Nothing, and then no user is checked.
            If UzivatelKomu IsNot Nothing AndAlso Uzivatel.Oid.Equals(UzivatelKomu.Oid) Then
               ' The item value is the Oid, which cmdOdoslat_Click uses to reload the user.
               cbeKomu.Properties.Items.Add(Uzivatel.Oid, Uzivatel.LoginMeno, CheckState.Checked, True)
            Else
               cbeKomu.Properties.Items.Add(Uzivatel.Oid, Uzivatel.LoginMeno, CheckState.Unchecked, True)
            End If
         Next
      End Using
   End Sub

   Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
      DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   Private Sub meeText_EditValueChanged(sender As Object, e As EventArgs) Handles meeText.EditValueChanged
      Aktualizuj()
   End Sub

   Private Sub cmdOdoslat_Click(sender As Object, e As EventArgs) Handles cmdOdoslat.Click
      DialogResult = System.Windows.Forms.DialogResult.OK
      ' This local variable hides the field of the same name.
      Dim UzivatelKomu As tUzivatel
      Using Uow As New UnitOfWorkSun(AplikaciaData)
         For Each lCheckedListBoxItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In cbeKomu.Properties.Items
            If (lCheckedListBoxItem.CheckState = CheckState.Checked) Then
               ' The stored Oid is loaded into this unit of work.
               UzivatelKomu = DirectCast(Uow.GetObjectByKey(GetType(Data.tUzivatel), DirectCast(lCheckedListBoxItem, DevExpress.XtraEditors.Controls.ListBoxItem).Value), Data.tUzivatel)
               ObneDor.Fw.Win.SystemoveSpravy.Odoslat(UzivatelKomu, meeText.Text, AplikaciaData)
            End If
         Next
      End Using
      Me.Close()
   End Sub

End Class
