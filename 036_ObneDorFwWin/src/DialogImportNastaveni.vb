' A modal dialog chooses which parts of a user's configuration (layouts, settings, permissions) to
' copy into a target user, either from another user, from a zip file, or for export. The
' constructor picks the mode from the export flag and the file argument. Shown then adjusts the
' visible layout groups and checkboxes for that mode. OK copies the choices into the public
' fields, which the caller reads after the dialog closes with OK.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports System.IO
Public Class DialogImportNastaveni
    Inherits _frmDialog
    Public zdroj As tUzivatelBase
    Public ImpExpSettings As Boolean = False
    Public ImpExpParametre As Boolean = True
    Public ImpExpOpravnenia As Boolean = False
    ''' <summary>
    ''' True means the source is another user picked in the lookup. The constructor always
    ''' overwrites this default.
    ''' </summary>
    Dim OdUzivatela As Boolean = True
    Dim Export As Boolean
    Dim ZipSubor As String
    Public Sub New(ciel As tUzivatelBase, lExport As Boolean, Optional subor As String = "")
        MyBase.New()
        InitializeComponent()
        Export = lExport
        ZipSubor = subor
        Dim lAplikaciaData As AplikaciaData = ciel.oAplikaciaData
        ' The user-to-user mode applies only when no file is given and the dialog is not for
        ' export. An export call with an empty file still takes the Else branch.
        If subor.IsEmpty And Not Export Then
            OdUzivatela = True
            ' The lookup lists every user except the target, through the Oid<>? criterion.
            Dim lXpView As XpViewSun = DataSpolFun.GetView(Of tUzivatelBase)(New UnitOfWorkSun(lAplikaciaData), CriteriaOperator.Parse("Oid<>?", ciel.Oid), Nothing)
            Call SpolFun.BindXpoLookupView(BLookUpEditOd, "LoginMeno", lXpView, Nothing, New String() {"LoginMeno"}, Nothing, 0, -1, "EditValueObject")
        Else
            OdUzivatela = False
            BTextEditSubor.Text = Path.GetFileNameWithoutExtension(subor)
        End If
        BTextEditCiel.Text = ciel.LoginMeno
        ' The parameters checkbox is not set here, so its designer state applies until Shown runs.
        BCheckEditOpravnenia.Checked = True
        BCheckEditSettings.Checked = True
    End Sub
    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' The selected source user is meaningful only in user-to-user mode.
        zdroj = BLookUpEditOd.EditValueObject
        ImpExpSettings = BCheckEditSettings.Checked
        ImpExpParametre = BCheckEditNastavenia.Checked
        ImpExpOpravnenia = BCheckEditOpravnenia.Checked
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub
    Private Sub DialogImportNastaveni_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Export Then
            layZoSuboru.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layOdPouzivatela.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layPouzivatel.Text = "Používateľ"
            Text = "Export nastavení a rozložení"
            BCheckEditSettings.Text = "Exportovať rozloženia"
            BCheckEditOpravnenia.Text = "Exportovať oprávnenia"
            BCheckEditNastavenia.Text = "Exportovať nastavenia"
            lblPozor.Text = " "
            cmdOK.Text = "Exportovať"
        Else
            If OdUzivatela Then
                layZoSuboru.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                layOdPouzivatela.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' Only the parts actually found in the zip are checked and enabled, so a part
                ' missing from the archive cannot be requested.
                Using oExp As New NastaveniaExportImportBase(AplikaciaData)
                    oExp.ZistiCoObsahujeZip(ZipSubor)
                    BCheckEditSettings.Checked = oExp.ObsahujeSettings
                    BCheckEditSettings.Enabled = oExp.ObsahujeSettings
                    BCheckEditNastavenia.Checked = oExp.ObsahujeNastavenie
                    BCheckEditNastavenia.Enabled = oExp.ObsahujeNastavenie
                    BCheckEditOpravnenia.Checked = oExp.ObsahujeOpravnenia
                    BCheckEditOpravnenia.Enabled = oExp.ObsahujeOpravnenia
                End Using
            End If
        End If
        ' The checks are re-evaluated once after Shown has changed the checkbox states.
        SkontrolujVyber()
    End Sub
    Private Sub BCheckEditNastavenia_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNastavenia.CheckedChanged
        SkontrolujVyber()
    End Sub
    Private Sub BCheckEditSettings_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSettings.CheckedChanged
        SkontrolujVyber()
    End Sub
    Private Sub SkontrolujVyber()
        ' OK stays enabled as long as at least one of the three parts is checked.
        If Not BCheckEditNastavenia.Checked And Not BCheckEditSettings.Checked And Not BCheckEditOpravnenia.Checked Then cmdOK.Enabled = False Else cmdOK.Enabled = True
        If OdUzivatela Then
            ' User-to-user mode also needs a source user before OK can be pressed.
            If BLookUpEditOd.EditValueObject Is Nothing Then cmdOK.Enabled = False
        End If
    End Sub
    Private Sub BLookUpEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditOd.EditValueChanged
        SkontrolujVyber()
    End Sub
End Class
