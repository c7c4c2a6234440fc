' Code-behind for the mail-item edit form: choosing a category narrows the subcategory list, and
' before a save it may email the responsible user with the record's files attached. BeforeSave
' decides whether to send, using the global settings and CiNedoslokZmene. PosliMailPriNovejPoste
' then builds the subject, body and attachment list and sends them.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports ObneDor.SelneRix.Data.MailyMerge
Imports System.IO

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditPosta
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub BLookUpKategoria_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean) Handles BLookUpKategoria.EditValueChangedVyberZGridu
        ' The subcategory collection is filtered on its "KategoriaPosty" property against the
        ' chosen category.
        AktualizujPodkategorie(Me.BLookUpPodkategoria, sender, Vynulovat, podKategoriaXPCollectionSun, "KategoriaPosty")
    End Sub

    Public Sub AktualizujPodkategorie(LookUp As DevExpress.XtraEditors.LookUpEdit, sender As Object, Vynulovat As Boolean,
                        ByRef podKategoriaXPCollectionSun As XPCollectionSun, lKategoriaString As String)

        Dim pom As Object

        pom = CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue

        ' When the category is DBNull, the subcategory lookup and its collection keep their
        ' previous value and filter.
        If Not IsDBNull(pom) Then

            If Vynulovat Then LookUp.EditValue = DBNull.Value

            Dim strKriteria As String = String.Format("[{0}] = ?", lKategoriaString)
            ' pom is typed Object, so .oid is resolved late-bound at run time from the selected
            ' category object.
            podKategoriaXPCollectionSun.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(strKriteria, pom.oid)
            ' Reload applies the new criteria, so the lookup offers only matching subcategories.
            podKategoriaXPCollectionSun.Reload()
        End If

    End Sub

    Public Overrides Function BeforeSave(TypSave As ObneDor.Fw.Win.SavedType) As ObneDor.Fw.Win.OdpovedPredSaved
        If CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.CrmListovaPostaInfoEmailNova Then
            ' A mail is considered only for a new record or a changed responsible user, and only
            ' if a responsible user is set.
            If (EditObjectPosta.NovyZaznam Or CiNedoslokZmene()) AndAlso EditObjectPosta.Zodpovedny IsNot Nothing Then
                If Not String.IsNullOrEmpty(EditObjectPosta.Zodpovedny.Mail) Then
                    ' Precitane is reset only when a mail is actually sent, not when the warning
                    ' branch runs.
                    EditObjectPosta.Precitane = False
                    PosliMailPriNovejPoste(EditObjectPosta.Zodpovedny.Mail)
                Else
                    Info.Vystraha(String.Format(MLString.ml_string(2249, "Nie je definovaný e-mail pre používateľa ""{0}""."), EditObjectPosta.Zodpovedny.LoginMeno), "E-mail o novej pošte nebude odoslaný.")
                End If
            End If
        End If
        ' The save is never blocked here; a missing address only raises a warning.
        Return OdpovedPredSaved.Yes
    End Function

    ''' <summary>
    ''' Returns True only when the change-notification setting is on, the record is not new, a
    ''' responsible user is set, and that user differs from predZodpovedny or predZodpovedny is
    ''' Nothing.
    ''' </summary>
    Private Function CiNedoslokZmene() As Boolean
        Dim vysledok As Boolean = False

        If CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.CrmListovaPostaEmailZmenaZodpovedneho Then

            If Not EditObjectPosta.NovyZaznam Then

                Dim p1 As tPosta = CType(EditObject, tPosta)

                If p1.Zodpovedny IsNot Nothing Then
                    If predZodpovedny IsNot Nothing Then
                        If Not predZodpovedny.Equals(p1.Zodpovedny) Then
                            vysledok = True
                        End If
                    Else
                        vysledok = True
                    End If
                End If
            End If
        End If

        Return vysledok

    End Function

    Private Sub PosliMailPriNovejPoste(komu As String)
        Dim sablonaNovaPosta As String = CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SablonaNovaPosta
        Dim teloNP As String = String.Empty
        Dim popisNP As String = String.Empty

        ' With no template configured, no mail is sent at all.
        If Not String.IsNullOrEmpty(sablonaNovaPosta) Then

            MailyMerge.DajTeloAPredmetSablony(AplikaciaData, EditCollection, teloNP, popisNP, "MailyMerge_NovaPosta.rtf", sablonaNovaPosta, True, "Listová pošta", False)
            Dim listsubory As New List(Of FileInfo)
            ' The file from UrobSosSubor always goes first, ahead of any attachment files.
            listsubory.Add(DataSpolFun.UrobSosSubor(EditObject))
            For Each p As tPriloha In EditObjectPosta.Prilohy

                Dim spr1 As FileInfo = OtvorPrilohu.PrilohaTempSubor(AplikaciaData, p, "")
                ' Attachments for which no temporary file was returned are skipped.
                If spr1 IsNot Nothing Then
                    listsubory.Add(spr1)
                End If

            Next

            ' The upper bound Count - 1 gives exactly Count slots; for example, the first file
            ' plus two attachment files gives an array of three.
            Dim pole(listsubory.Count - 1) As FileInfo
            listsubory.CopyTo(pole)

            If pole.Count > 0 Then
                MailyEcoSun.Posli(komu, String.Empty, String.Empty, popisNP, teloNP, eMailyFormatTela.OznacenyText, eMailySposobOdoslania.ObycajnyMail, pole)
            Else
                MailyEcoSun.Posli(komu, String.Empty, String.Empty, popisNP, teloNP, eMailyFormatTela.OznacenyText, eMailySposobOdoslania.ObycajnyMail, New FileInfo() {})
            End If
        End If
    End Sub

End Class
End Namespace
