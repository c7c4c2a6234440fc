' Shows a received message. The sender's Oid is resolved to a user to show their login name, with
' the date and text. Reply opens a new empty message to that sender.
Imports ObneDor.Fw.Data

Public Class frmDialogSpravaPrijata
   Private OdKoho As tUzivatel
   Public Sub New(ByVal OdKohoOid As Guid, ByVal Text As String, ByVal DatumCas As Date, ByVal Typ As Integer, ByVal lAplikaciaData As AplikaciaData)
      InitializeComponent()
      AplikaciaData = lAplikaciaData
      OdKoho = DataSpolFun.UzivatelByOid(OdKohoOid, AplikaciaData)
      lblOd.Text = OdKoho.LoginMeno
      lblDatumCas.Text = DatumCas.ToString

      meeText.Text = Text
   End Sub

   Private Sub cmdZatvorit_Click(sender As Object, e As EventArgs) Handles cmdZatvorit.Click
      Me.Close()
   End Sub

   Private Sub cmdOdpovedat_Click(sender As Object, e As EventArgs) Handles cmdOdpovedat.Click
      ' The dialog is hidden while the reply is written and closed after VytvoritNovu returns.
      Me.Hide()
      ObneDor.Fw.Win.SystemoveSpravy.VytvoritNovu(OdKoho, AplikaciaData, "")
      Me.Close()
   End Sub
End Class
