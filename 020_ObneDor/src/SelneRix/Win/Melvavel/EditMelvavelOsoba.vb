' Handles edits on a person form: changes to birthplace, sex or birth date are copied into
' EditObjectMelvavelOsoba and then checked against other persons sharing all three values. The
' check queries persons through EditUnitOfWork, builds a text list in zoznamPolo and a count in
' lMypripadyCount, and shows them in a message box. The uznastartoval flag, set on Load, keeps the
' handlers idle while the form is still being filled. After a warning, NerobEsc makes the next
' Escape key-up be marked handled.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data.Melvavel
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Checking "mother unknown" disables and clears the mother lookup; unchecking only re-enables
    ''' it and leaves it empty.
    ''' </summary>
    Private Sub BCheckEditMatkaNeznama_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditMatkaNeznama.CheckedChanged
        EditObjectMelvavelOsoba.MatkaNeznama = CType(BCheckEditMatkaNeznama.EditValue, Boolean)
        If EditObjectMelvavelOsoba.MatkaNeznama Then
            BSearchLookUpEditXnoMatka.Enabled = False
            BSearchLookUpEditXnoMatka.EditValue = Nothing
        Else
            BSearchLookUpEditXnoMatka.Enabled = True
        End If
    End Sub
    Public Function dajXpView() As Boolean
        Dim lResult As Boolean = False
        ' Returns True only when at least one other person matches, and then zoznamPolo holds one
        ' CRLF-ended line per match, so two matches give two lines.
        Dim lMyQuery = New XPQuery(Of tMelvavelOsoba)(EditUnitOfWork)
        Dim lMiestoOid As Guid = Guid.Empty
        ' With no birthplace the compared Oid stays Guid.Empty.
        If EditObjectMelvavelOsoba.MiestoNarodenia IsNot Nothing Then lMiestoOid = EditObjectMelvavelOsoba.MiestoNarodenia.Oid
        ' Excluding the edited person's own Oid keeps an already saved record from matching
        ' itself.
        Dim lMyPripady = From cna In lMyQuery Where cna.DatumNarodenia = EditObjectMelvavelOsoba.DatumNarodenia And cna.Pohlavie = EditObjectMelvavelOsoba.Pohlavie And cna.MiestoNarodenia.Oid = lMiestoOid And cna.Oid <> EditObjectMelvavelOsoba.Oid Select cna.Priezvisko, cna.Poznamka, cna.Oid, cna.Meno, MiestoNarodenia = cna.MiestoNarodenia.NazovObce, cna.DatumNarodenia
        ' Reset on every call so an earlier list does not linger when nothing matches now.
        zoznamPolo = ""
        lMypripadyCount = lMyPripady.Count
        If lMypripadyCount > 0 Then
            lResult = True
            Dim lText As String
            lText = ""
            For Each lMyPripad In lMyPripady
                lText = String.Format("{0}  {1},    nar. dňa [{2}]  ( v {3} )", lMyPripad.Priezvisko, lMyPripad.Meno, lMyPripad.DatumNarodenia.ToShortDateString, lMyPripad.MiestoNarodenia)
                zoznamPolo = zoznamPolo & lText & vbCrLf
            Next
        End If
        Return lResult
    End Function
    Sub kontrolujDatumNarodenia(sender As Object)
        If uznastartoval Then
            lMypripadyCount = 0
            Dim lCheckForm As Boolean
            lCheckForm = True
            ' An unset (default) birth date skips the check, so choosing only sex or place raises
            ' no warning.
            If CType(EditObjectMelvavelOsoba, tOsoba).DatumNarodenia = Nothing Then Return
            If dajXpView() Then
                If lMypripadyCount > 0 Then
                    ' Set before the message box so MainWindow_KeyUp swallows the Escape key-up
                    ' that may follow it.
                    Me.NerobEsc = True
                    Dim lText As String
                    lText = "Pozor dalši " & lMypripadyCount.ToString & " ľudia ( " & CType(EditObjectMelvavelOsoba, tOsoba).Pohlavie.ToString & " ) majú rovnaké meisto aj dátum narodenia"
                    MessageBox.Show(zoznamPolo, lText, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub MainWindow_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyData = Keys.Escape Then
            If Me.NerobEsc Then
                ' Only one Escape is consumed; clearing the flag lets later Escape presses act
                ' normally.
                e.Handled = True
                Me.NerobEsc = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Though named Validated, this and the next two handlers run on EditValueChanged, so the
    ''' duplicate check repeats on every change once the form has loaded.
    ''' </summary>
    Private Sub BGridLookUpEditMiestoNarodenia_Validated(sender As Object, e As EventArgs) Handles BGridLookUpEditMiestoNarodenia.EditValueChanged
        If uznastartoval Then
            EditObjectMelvavelOsoba.MiestoNarodenia = CType(BGridLookUpEditMiestoNarodenia.EditValue, tObce)
            kontrolujDatumNarodenia(sender)
        End If
    End Sub


    Private Sub BEnumGridLookUpEditPohlavie_Validated(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditPohlavie.EditValueChanged
        If uznastartoval Then
            CType(EditObjectMelvavelOsoba, tOsoba).Pohlavie = CType(BEnumGridLookUpEditPohlavie.EditValue, enumPohlavie)
            kontrolujDatumNarodenia(sender)
        End If
    End Sub

    Private Sub BDateEditDatumNarodenia_Validated(sender As Object, e As EventArgs) Handles BDateEditDatumNarodenia.EditValueChanged
        If uznastartoval Then
            CType(EditObjectMelvavelOsoba, tOsoba).DatumNarodenia = CDate(BDateEditDatumNarodenia.EditValue)
            kontrolujDatumNarodenia(sender)
        End If
    End Sub

    Private Sub EditMelvavelOsoba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set only after Load so values bound during setup do not trigger the duplicate check.
        uznastartoval = True
    End Sub
End Class
End Namespace
