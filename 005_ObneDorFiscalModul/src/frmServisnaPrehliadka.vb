' Dialog that shows the planned service inspection date and how many days remain before printing
' is blocked, and closes with OK only when the unlock code matches. When Load finds the block date
' already past, it arms a four-step sequence. Double-clicks on the picture, the plan label, the
' remaining-days label and the service label, in exactly that order, move StavOdblokovania from 1
' to 4. The last step reveals the hidden code box and its button. The close button returns Cancel.
Imports ObneDor.FiscalModul.ElcomComm

Public Class frmServisnaPrehliadka
   Dim fisc As Object
   Dim Datum As Date
   Dim DatumZablokovania As Date
   ''' <summary>
   ''' 0 means the sequence is not armed, and Load sets 1 once printing is blocked. Each
   ''' double-click in the right order adds one step, and a click out of order changes nothing.
   ''' </summary>
   Dim StavOdblokovania As Integer = 0

   Sub New(ByVal Fiskal As Object, ByVal DatumPrehliadky As Date, ByVal DatumBlokovania As Date)
      InitializeComponent()

      fisc = Fiskal
      Datum = DatumPrehliadky
      DatumZablokovania = DatumBlokovania
   End Sub

   Private Sub frmServisnaPrehliadka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      Me.Text = FM.Nazov

      lblPlan.Text = String.Format(lblPlan.Text, Datum)

      If (DatumZablokovania > Now) Then
         ' CInt rounds half to even, so 10.5 days left shows 10 and 11.5 days shows 12.
         lblZostava.Text = String.Format(lblZostava.Text, CInt((DatumZablokovania - Now).TotalDays))
      Else
         lblZostava.Text = "Tlač je zablokovaná!"
         lblZostava.ForeColor = Color.Red
         StavOdblokovania = 1
      End If
   End Sub

   Private Sub cmdZatvorit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZatvorit.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   Private Sub cmdOdblokovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOdblokovat.Click
      ' On any other text DialogResult stays unset, so the dialog still closes but without OK.
      If (txtOdblokovat.Text = "EFox") Then
         Me.DialogResult = Windows.Forms.DialogResult.OK
      End If

      Me.Close()
   End Sub

   Private Sub picServisnaPrehliadka_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picServisnaPrehliadka.DoubleClick
      If (StavOdblokovania = 1) Then StavOdblokovania = 2
   End Sub

   Private Sub lblPlan_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPlan.DoubleClick
      If (StavOdblokovania = 2) Then StavOdblokovania = 3
   End Sub

   Private Sub lblZostava_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblZostava.DoubleClick
      If (StavOdblokovania = 3) Then StavOdblokovania = 4
   End Sub

   Private Sub lblServis_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblServis.DoubleClick
      If (StavOdblokovania = 4) Then
         txtOdblokovat.Visible = True
         cmdOdblokovat.Visible = True
      End If
   End Sub
End Class
