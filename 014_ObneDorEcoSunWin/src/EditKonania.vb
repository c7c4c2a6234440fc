' Edit form that binds two text editors and an organization lookup to properties of the record
' edited through the unit of work that comes with the detail parameters.
Option Explicit On
Option Strict On

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class EditKonania

    Public Sub New()
        ' Toto volanie vyžaduje Windows Form Designer.
        InitializeComponent()
        ' Pridajte všetky inicializačné objekty po volaní InitializeComponent().
    End Sub

    Public Sub New(EDP As EditDetailParametre)

        MyBase.New(EDP)
        InitializeComponent()
        ' Bindings run only after InitializeComponent creates the editors, and the parameterless
        ' constructor skips them.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditPopis, "Poznamka")
        BindXpoTextEdit(BTextEditSkratkaSudu, "SkrSudu")

        ' Shows tOrganizacia names from a collection on EditUnitOfWork, with id and name columns,
        ' bound to "StatnyOrgan!".
        BindXpoGridLookup(BGridLookUpEditXnoStatOrgan, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "StatnyOrgan!", New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName}, 0)

    End Sub

End Class
