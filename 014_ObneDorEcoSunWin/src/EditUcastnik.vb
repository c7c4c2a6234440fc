' Edit form for a participant (tUcastnik) attached to a parent task (tUloha). The parameterized
' constructor binds the fields, computes a person filter from the parent task once and links the
' participant to that task. Changing the participant type rebinds a single lookup either to
' persons, restricted by that filter, or to all users, and relabels it to match.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditUcastnik
    Inherits _frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Only this constructor binds the controls and computes the filter. The parameterless one
        ' leaves the form unbound.
        InitProperties()
    End Sub

    Public ParentZariadenieOrganizacia As tOrganizacia

    Private Validovat As Boolean = False
    ''' <summary>
    ''' Stays Nothing, meaning an unfiltered person list, until InitProperties runs.
    ''' </summary>
    Private CriteriaOsoby As CriteriaOperator = Nothing

    ''' <summary>
    ''' Returns Nothing, meaning no filter, when Cyreza is set or the task has neither site nor
    ''' organization. parentObject must be a tUloha, and a task with a site must also have an
    ''' organization.
    ''' </summary>
    Public Shared Function CreatecriteriaOasob(ByVal AplikaciaData As AplikaciaDataEcosun, ByVal parentObject As XPObjectObneDor) As CriteriaOperator
        Dim CriteriaOsoby As CriteriaOperator = Nothing
        If AplikaciaData.SpolocneAppData.Cyreza = False Then
            If DirectCast(parentObject, tUloha).Prevadzka Is Nothing Then
                If DirectCast(parentObject, tUloha).Organizacia IsNot Nothing Then
                    CriteriaOsoby = CriteriaOperator.Parse("Organizacia.Oid=?", DirectCast(parentObject, tUloha).Organizacia.Oid)
                End If
            Else
                ' With a site set, persons must match both the organization and the site. With
                ' only an organization, they must match just the organization.
                CriteriaOsoby = CriteriaOperator.Parse("Organizacia.Oid=? AND Prevadzka.Oid=?", DirectCast(parentObject, tUloha).Organizacia.Oid, DirectCast(parentObject, tUloha).Prevadzka.Oid)
            End If
        End If
        Return CriteriaOsoby
    End Function

    Private Sub InitProperties()
        ' Must be set before the type lookup changes value, because its EditValueChanged handler
        ' reads CriteriaOsoby when it builds the person list.
        CriteriaOsoby = CreatecriteriaOasob(AplikaciaData, ParentObject)

        BindImageComboBoxEditEnum(BLookUpEditTypUcastnika, GetType(eTypUcastnika), "OsobaUzivatel", False)
        BindXpoTextEdit(BTextEditPopis, "Popis")

        'ak parentObject nie je podriadeny v v UnitOFWork tak ma chybu,
        '-----------------------------------------------------------------
        oPomocnyObjekt = ParentObject
        '-----------------------------------------------------------------

        If EditMod <> EditMod.Novy Then
            ' The type is locked for existing records, so the lookup keeps its person or user
            ' source.
            BLookUpEditTypUcastnika.Enabled = False
        End If
        ' Assigns the parent task to every edited participant, whether new or existing.
        DirectCast(EditObject, tUcastnik).Uloha = ParentObject
    End Sub

    Private Sub EditSkolenieUcastnik_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Systemove.IsDebugMode Then
            NovyZaznam()
        End If
    End Sub

    Private Sub NovyZaznam()
        If EditMod = EditMod.Novy Then
        End If
    End Sub

    Private Sub BLookUpEditTypUcastnika_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditTypUcastnika.EditValueChanged
        If EditObject IsNot Nothing Then
            ' Only eTypUcastnika.Osoba selects persons. Any other value binds the users list.
            Dim typUcastnika As eTypUcastnika = DirectCast(CType(sender, bLookUpEdit).EditValue, eTypUcastnika)
            If typUcastnika = eTypUcastnika.Osoba Then
                ' Clears the old binding so the lookup is not bound twice after a type change.
                BGridLookUpEditXnoOsoba.DataBindings.Clear()

                ' Lists persons filtered by CriteriaOsoby, with full name and organization name as
                ' columns.
                BindXpoGridLookup(BGridLookUpEditXnoOsoba, tOsoba.Fields.CeleMeno.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba), CriteriaOsoby, False),
                                  "osoba!",
                                  New String() {tOsoba.Fields.CeleMeno.PropertyName, tOsoba.Fields.Organizacia.Nazov.PropertyName}, 0)

                LayoutControlItemosoba.Text = My.Resources.Pro_EditUcastnik_Osoba
            Else

                BGridLookUpEditXnoOsoba.DataBindings.Clear()

                ' Users are never filtered, unlike persons.
                BindXpoGridLookup(BGridLookUpEditXnoOsoba, tUzivatel.Fields.LoginMeno.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUzivatel)),
                                  "Uzivatel!",
                                  New String() {"LoginMeno", "Priezvisko", "Meno"}, 0)

                LayoutControlItemosoba.Text = My.Resources.Pro_EditUcastnik_Uzivatel
            End If
        End If
    End Sub

End Class
