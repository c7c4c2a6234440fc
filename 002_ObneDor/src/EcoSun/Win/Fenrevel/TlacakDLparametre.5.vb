' Handles a button click that passes the document focused in the parameter panel to
' PodpisujDoklad.PodpisAPriloz. A callback then stores the resulting PDF file as a signed
' attachment of that document. The callback receives its own unit of work, so it looks the
' document up again there by Oid before adding the attachment and committing.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.SearchControlModule
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Vazby
Imports ObneDor.Fw.Zip
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.RichEdit.Export
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakDLparametre : Inherits TlacakBaseFenrevel : Implements iTlacDokladu


    ''' <summary>
    ''' ODOSLAT Dokument Na Podpis
    ''' </summary>
    Private Sub BSimpleButtonOdoslatDokumentNaPodpis_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslatDokumentNaPodpis.Click

        Dim podpissToken As String = "YOUR_SIGNATURE_SDK_LICENSE_TOKEN"

        Dim pod As New PodpisujDoklad(oAplikaciaWin, Uow, podpissToken)
        Dim upanel As New uPanelGridVe

        ' TryCast yields Nothing both when nothing is focused and when the focused object is not a
        ' tDokladFS, so both cases end in the warning.
        Dim dokladDL As tDokladFS = TryCast(oTlacakParametreEcoSun.Panel.FocusedObject, tDokladFS)
        If dokladDL Is Nothing Then
            Info.Vystraha("Nie je vybraný žiadny dodací list.")
        Else
            Dim vyberSO As String = String.Empty
            Dim indexTacaka As Integer = GetIndex()
            ' Only index 131 sets "DL"; any other index passes vyberSO on as an empty string.
            Select Case indexTacaka
                Case 131 : vyberSO = "DL" 'dodaci list
                Case Else
            End Select

            ' If the hosting form is not a TlacakForm, FormParent is Nothing and the ?. operator
            ' passes Nothing as the last argument instead of throwing.
            Dim FormParent As TlacakForm = TryCast(Me.FindForm(), TlacakForm)
            Dim jeOK As Boolean = pod.PodpisAPriloz(Nothing, upanel, dokladDL, GetIndex, GetType(tDokladVE), vyberSO, kdeUmiestniPodpisNaDoklade, Function(d) d.Oid, Function(d) d.Cislo,
                                   Sub(prilohaUow, dokl, cesta, nazov)

                                       ' The document is fetched again in the callback's unit of
                                       ' work so the attachment and its owner share one session;
                                       ' if it no longer exists, the exception prevents the
                                       ' commit.
                                       Dim dokladUow As tDokladFS = prilohaUow.GetObjectByKey(Of tDokladFS)(dokl.Oid)
                                       If dokladUow Is Nothing Then Throw New Exception("Doklad už nie je dostupný.")

                                       Dim bajty As Byte() = IO.File.ReadAllBytes(cesta)
                                       Dim nova As New tPrilohaRocna(prilohaUow)
                                       nova.Doklad = dokladUow
                                       nova.NazovSuboru = nazov
                                       nova.Pripona = ".pdf"
                                       nova.Data = bajty
                                       ' Size is the byte count of the file read from cesta, so a
                                       ' 2048-byte PDF gives 2048.
                                       nova.Velkost = CType(bajty.Length, Long)
                                       nova.Podpisana = True
                                       nova.DatumPridania = DateTime.Now
                                       nova.JeMimoDatabazy = False
                                       dokladUow.Prilohy.Add(nova)

                                       ' This saves the attachment through the callback's unit of
                                       ' work, not through Uow.
                                       prilohaUow.CommitChanges()
                                   End Sub, Function(lp, tid, app) New TlacakObjektFenrevel(lp, tid, Nothing, app), FormParent?.GetAktualnyIndexZostavy())
        End If
    End Sub

End Class
End Namespace
