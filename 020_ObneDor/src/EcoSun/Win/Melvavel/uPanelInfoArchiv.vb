' Binds a check editor, a date editor and a text editor to the archive members of the edited
' object. Nabinduj prefixes each member name with lxpobject, but ZapniVypni reads and writes the
' members on EditObject without that prefix. ZapniVypni runs after binding and after each check
' change.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Melvavel
Public Class uPanelInfoArchiv
    Inherits uPanelInfo
    Public Overrides Sub Nabinduj(ByVal lofrmEditDetail As _frmEditDetail, ByVal lxpobject As String, ByVal luPanelInfoParametre As uPanelInfoParametre)
        MyBase.Nabinduj(lofrmEditDetail, lxpobject, luPanelInfoParametre)
        lofrmEditDetail.BindXpoDateEdit(BDateEditZaciatok, lxpobject & "DatumArchivu")
        lofrmEditDetail.BindXpoTextEdit(BTextEditPodCislom, lxpobject & "CisloVArchive")
        lofrmEditDetail.BindXpoCheckEdit(BCheckEditCelodenna, lxpobject & "JeVArchive")
        ' Runs after binding so that the editors' enabled state and defaults match the loaded
        ' JeVArchive value.
        ZapniVypni()
    End Sub

    Private Sub BCheckEditCelodenna_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditCelodenna.CheckedChanged
        ' Writes the new check value before ZapniVypni reads JeVArchive, so its branch sees the
        ' current state.
        ofrmEditDetail.EditObject.SetMemberValue("JeVArchive", BCheckEditCelodenna.EditValue)
        ZapniVypni()
    End Sub

    Private Sub ZapniVypni()
        BTextEditPodCislom.Enabled = BCheckEditCelodenna.EditValue

        BDateEditZaciatok.Enabled = BCheckEditCelodenna.EditValue

        If ofrmEditDetail.EditObject.GetMemberValue("JeVArchive") = True Then

            ' Date.MinValue marks an unset date, so a newly archived record receives the current
            ' time.
            If ofrmEditDetail.EditObject.GetMemberValue("DatumArchivu") = Date.MinValue Then
                BDateEditZaciatok.EditValue = Now
                ofrmEditDetail.EditObject.SetMemberValue("DatumArchivu", BDateEditZaciatok.EditValue)

            End If

        Else
            ' When the record is not archived, the date is set to Nothing and the number to an
            ' empty string.
            Me.BDateEditZaciatok.EditValue = Nothing
            ofrmEditDetail.EditObject.SetMemberValue("DatumArchivu", BDateEditZaciatok.EditValue)

            BTextEditPodCislom.EditValue = ""
            ofrmEditDetail.EditObject.SetMemberValue("CisloVArchive", BTextEditPodCislom.EditValue)


        End If


    End Sub
End Class
End Namespace
