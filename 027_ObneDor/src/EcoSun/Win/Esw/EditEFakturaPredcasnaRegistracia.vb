' Edit form for an early e-invoice registration record. The parameterized constructor binds the
' organization lookup, online flag, start date and note controls to the edited object. A save is
' cancelled while no organization is chosen. Attachments open in a separate dialog only once the
' record has no pending changes.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports System.ComponentModel

Namespace EcoSun.Win.Esw
Public Class EditEFakturaPredcasnaRegistracia

    Public Sub New()
        MyBase.New()

        ' Toto volanie je potrebné pre Windows Form Designér.
        InitializeComponent()

        ' Pridajte všetok kód inicializácie po volaní InitializeComponent().
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' The lookup shows Nazov and lists IdOrganizacie, Nazov and DIC, read from a server-side
        ' collection in the edit unit of work.
        BindXpoGridLookup(BGridLookUpOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", {"IdOrganizacie", "Nazov", "DIC"}, 0)
        BindXpoCheckEdit(BCheckEditOnline, "ZEcoSunOnline")
        BindXpoTextEdit(BDateEditZaciatok, "DatumZaciatku")
        BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")

        InitPanels()

    End Sub

    ''' <summary>
    ''' Setting e.Cancel stops the save, so the record cannot be stored without an organization.
    ''' </summary>
    Private Sub KontrolaOrganizacie(sender As Object, e As CancelEventArgs) Handles MyBase.BeforeEditObjectSaveCancelable
        If CType(EditObject, tEswEFakturaPredcasnaRegistracia).Organizacia Is Nothing Then
            ObneDor.Fw.Win.Info.Zakaz("Vyberte organizáciu.")
            e.Cancel = True
        End If
    End Sub

    Private Sub BSimpleButtonPrilohy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrilohy.Click
        OvalidujRozpisaneVeci()
        Dim PredcasnaRegistracia = CType(EditObject, tEswEFakturaPredcasnaRegistracia)
        ' Attachments are saved separately, so a new record, or one with pending saves or deletes,
        ' is refused until the user saves it first.
        If (PredcasnaRegistracia.NovyZaznam OrElse EditUnitOfWork.GetObjectsToSave.Count > 0) OrElse EditUnitOfWork.GetObjectsToDelete.Count > 0 Then
            ObneDor.Fw.Win.Info.Oznam("Pred prácou s prílohami záznam uložte. Prílohy sa spravujú a ukladajú samostatne.")
            Return
        End If

        ' The third argument is True in insert mode or when the record forbids saving.
        Using Grid = New GridEFakturaPredcasnePrilohy(AplikaciaWin, PredcasnaRegistracia.Oid, EditMod = ObneDor.Fw.Win.EditMod.edmInsert OrElse PredcasnaRegistracia.ZakazanySave)
            Grid.ShowDialog(Me)
        End Using
        ' Reloading the record and its Prilohy collection shows the changes made through the
        ' dialog.
        PredcasnaRegistracia.Reload()
        PredcasnaRegistracia.Prilohy.Reload()
    End Sub
End Class
End Namespace
