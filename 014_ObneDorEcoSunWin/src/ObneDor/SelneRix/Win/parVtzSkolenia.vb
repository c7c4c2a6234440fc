' Shows a settings panel for training reminders and notifications, and lets the user mark a
' filtered set of persons as trained. On load, each editor is bound to a field of the per-user
' settings, and the radio group is bound to the global field SposobSkoleniaOsob. The button reads
' that global value when clicked and loads the matching persons into a fresh unit of work. It then
' saves their trained flag in one commit.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class parVtzSkolenia
    Public Sub New(lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Always returns True, so the panel never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles Me.Load
        chkPripomienkySkoleni.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaSelneRixUzivatel.Fields.VtzSkoleniaPripomienky.PropertyName, True))
        chkSkolenieNove.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaSelneRixUzivatel.Fields.VtzSkoleniaNotifikacia.PropertyName, True))
        chkSkoleniaVKalendari.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaSelneRixUzivatel.Fields.VtzSkoleniaVKalendari.PropertyName, True))
        BCalcEditPripomienkaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaSelneRixUzivatel.Fields.VtzSkoleniaPripPocDniPred.PropertyName, True))
        BCalcEditNotifikaciaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaSelneRixUzivatel.Fields.VtzSkoleniaNotifPocDniPred.PropertyName, True))
        ' The selected index is stored as the numeric code, so the radio item order must match the
        ' cases tested in the button handler.
        BRadioGroupSposobSkoleniaOsob.DataBindings.Add(New Binding("SelectedIndex", NastaveniaGlobal, "SposobSkoleniaOsob", True))

        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BSimpleButtonOznacOsobySkolenia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOznacOsobySkolenia.Click
        Dim lUnitOfWork As New UnitOfWorkSelneRix(parentParamForm.AplikaciaData)

        Dim lXPQueryOsoba As New DevExpress.Xpo.XPQuery(Of tOsoba)(lUnitOfWork)
        ' Persons with a null or empty surname are always left out, whatever the selection mode
        ' is.
        Dim lOsoby = From os In lXPQueryOsoba _
                     Where Not String.IsNullOrEmpty(os.Priezvisko)
        ' Mode 1 keeps persons of the own organization and mode 2 keeps those with ReviznyTechnik
        ' set. Any other value, such as 0, keeps every person with a surname.
        Select Case NastaveniaGlobal.SposobSkoleniaOsob
            Case 1
                lOsoby = From o In lOsoby
                         Where o.Organizacia.Oid = NastaveniaGlobal.VlastnaOrganizacia.Oid
                         Select o
            Case 2
                lOsoby = From o In lOsoby _
                         Where o.ReviznyTechnik = True _
                         Select o
        End Select
        Dim lOsobyList = lOsoby.ToList
        For Each lOsobaItem As tOsoba In lOsobyList
            ' Only persons not yet flagged are changed, so the others stay unmodified.
            If Not lOsobaItem.OsobaJeSkolena Then lOsobaItem.OsobaJeSkolena = True
        Next
        ' Nothing is saved until this commit.
        lUnitOfWork.CommitChanges()
    End Sub
End Class
End Namespace
