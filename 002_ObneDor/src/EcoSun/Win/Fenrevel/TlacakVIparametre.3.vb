' Handles print parameters for documents: it validates the price-level choice, forwards
' alcohol-quantity changes to the base class and sends the focused document to be signed. The two
' signature checkbox handlers keep exactly one option selected and store its label in
' kdeUmiestniPodpisNaDoklade. The send handler later passes that label to PodpisujDoklad to tell
' it where the signature goes.
Imports DevExpress.Data.DataProcessing.InMemoryDataProcessor
Imports DevExpress.Office.Crypto
Imports DevExpress.Pdf.Native.BouncyCastle.Security.Certificates
Imports DevExpress.Printing.Core.PdfExport.Metafile
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakVIparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    ''' <summary>
    ''' Error text is shown only when selling prices are printed and no price level is chosen
    ''' (Nothing or 0); both other paths clear it so a stale error disappears.
    ''' </summary>
    Private Sub NastavErrorKruzokPriCenovejHladine()

        If BCheckEditTlacPredajCeny.Checked Then
            If BImageComboBoxEditCenovaHladina.EditValue Is Nothing OrElse CInt(BImageComboBoxEditCenovaHladina.EditValue) = 0 Then
                BImageComboBoxEditCenovaHladina.ErrorText = "Nie je zvolená cenová hladina"
            Else
                BImageComboBoxEditCenovaHladina.ErrorText = String.Empty
            End If

        Else
            BImageComboBoxEditCenovaHladina.ErrorText = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Delegates to the shared base logic, passing this form's ParaTlaDoklo.
    ''' </summary>
    Private Sub BRadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlkoholu.EditValueChanged

        Me.Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, ParaTlaDoklo)

    End Sub

    ''' <summary>
    ''' Reports whether the PodpisovanieWacom instance built with the token sees a connected device.
    ''' </summary>
    Private Function SkontrolujPripojenieWacom() As Boolean
        Dim Acess_token As String =
        "<WACOM_SIGNATURE_SDK_LICENSE>"

        Dim podpis As New ObneDor.Fw.Data.PodpisovanieWacom(Acess_token)

        Return podpis.JeZariadniePripojene
    End Function

    ''' <summary>
    ''' Checking records the placement label and unchecks the other option. That triggers the other
    ''' handler, which sees this box checked and does nothing. Unchecking while the other is also
    ''' off re-checks this box, so one option always stays selected.
    ''' </summary>
    Private Sub BCheckEditPodpisOdberatela_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisNajomcu.CheckedChanged

        If BCheckEditPodpisNajomcu.Checked = True Then
            kdeUmiestniPodpisNaDoklade = "Podpis nájomcu"
            BCheckEditPodpisDopravcu.Checked = False
        Else

            If BCheckEditPodpisDopravcu.Checked = False Then
                BCheckEditPodpisNajomcu.Checked = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the tenant handler. Unchecking Dopravcu while Najomcu is off re-checks Dopravcu,
    ''' and the label stays "Podpis dopravcu".
    ''' </summary>
    Private Sub BCheckEditPodpisDopravcu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisDopravcu.CheckedChanged
        If BCheckEditPodpisDopravcu.Checked = True Then
            kdeUmiestniPodpisNaDoklade = "Podpis dopravcu"
            BCheckEditPodpisNajomcu.Checked = False
        Else
            If BCheckEditPodpisNajomcu.Checked = False Then
                BCheckEditPodpisDopravcu.Checked = True
            End If
        End If
    End Sub

    Private Sub BSimpleButtonOdoslatDokumentNaPodpis_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslatDokumentNaPodpis.Click

        Dim token As String =
        "<WACOM_SIGNATURE_SDK_LICENSE>"

        Dim podpisovanie As New PodpisujDoklad(oAplikaciaWin, Uow, token)
        Dim gridvi = New uPanelGridVI()
        ' Only a focused tDokladFS can be signed. Anything else warns the user and stops.
        Dim doklad As tDokladFS = TryCast(oTlacakParametreEcoSun.Panel.FocusedObject, tDokladFS)

        If doklad Is Nothing Then
            Info.Vystraha("Nie je vybraná žiadna objednávka.")
            Return
        End If
        Dim nazovDokumentu = String.Empty

        ' Report indexes not listed here leave the document name empty.
        Select Case Me.GetIndex
            Case = 101, 1013
                nazovDokumentu = "Výdajka"
            Case = 102
                nazovDokumentu = "Zápožičkový list"
            Case = 103, 1031
                nazovDokumentu = "Vrátenka zápožičaného tovaru"
            Case = 1011
                nazovDokumentu = "Vyskladňovací list - skladové pozície"
        End Select

        ' When the host is not a TlacakForm, the null-conditional call passes Nothing as the
        ' current report index.
        Dim tlacakForm As TlacakForm = TryCast(Me.FindForm(), TlacakForm)

        Dim podpisana As Boolean = podpisovanie.PodpisAPriloz(Of tDokladFS)(Nothing, gridvi, doklad, Me.GetIndex, GetType(tDokladVI), nazovDokumentu, kdeUmiestniPodpisNaDoklade, Function(d) d.Oid, Function(d) CStr(d.Cislo),
        Sub(uow As UnitOfWorkEcoSun, dokl As tDokladFS, cesta As String, nazov As String)
            ' Reloads the document by Oid in the callback's unit of work, so the attachment is
            ' saved in that session.
            Dim dokladVnutri = uow.GetObjectByKey(Of tDokladFS)(dokl.Oid)
            If dokladVnutri Is Nothing Then Throw New Exception("Doklad už nie je dostupný.")
            ' Stores the signed PDF at cesta in the database as a signed yearly attachment, then
            ' commits.
            Dim data = IO.File.ReadAllBytes(cesta)
            With New tPrilohaRocna(uow)
                .NazovSuboru = nazov
                .Pripona = ".pdf"
                .Data = data
                .Velkost = data.Length
                .Podpisana = True
                .DatumPridania = Date.Now
                .JeMimoDatabazy = False
                dokladVnutri.Prilohy.Add(.This)
            End With
            uow.CommitChanges()
        End Sub, Function(lp As TlacakParametreEcoSun, tid As Integer, app As AplikaciaWinEcoSun) New TlacakObjektFenrevel(lp, tid, Nothing, app), tlacakForm?.GetAktualnyIndexZostavy)

    End Sub

End Class
End Namespace
