' Provides a lookup editor for a person under an organization or branch. Typed text creates a new
' person in the given unit of work or updates the selected person, with the text split into first
' and last name by ParsujMenoPriezvisko.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class bLookUpEditOsoba
    Inherits bLookUpEditInput

    Private EditUnitOfWork As UnitOfWorkSun

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Must run before typing, since new people are created in this unit of work. It also resolves
    ''' the parent object and turns on selection from the data source.
    ''' </summary>
    Sub InitProperties(uow As UnitOfWorkSun)
        EditUnitOfWork = uow
        MyBase.SetParentObject()
        PouzitDatasourceDoVyberu = True
    End Sub


    Private Sub BLookUpEditOsoba_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles MyBase.ProcessNewValue
        Dim Zadanymeno As String = e.DisplayValue.ToString
        ' A new person is created only when nothing is selected and the text is not empty. A
        ' branch parent sets only Prevadzka, while an organization parent sets only Organizacia.
        If Not DataSpolFun.MaHodnotu(Me.EditValue) And Not String.IsNullOrEmpty(Zadanymeno) Then

            Dim lOsoba As New tOsoba(EditUnitOfWork)
            If TypeOf Me.ParentObject Is tOrganizacia Then
                lOsoba.Organizacia = DirectCast(Me.ParentObject, tOrganizacia)
            ElseIf TypeOf Me.ParentObject Is tPrevadzka Then
                lOsoba.Prevadzka = DirectCast(Me.ParentObject, tPrevadzka)
            End If

            SpolFunES.ParsujMenoPriezvisko(Zadanymeno, lOsoba)

            ' Expects the data source to be an XPCollectionSun, so the new person becomes a
            ' selectable row.
            CType(Me.Properties.DataSource, XPCollectionSun).Add(lOsoba)
            Me.EditValue = lOsoba
        ElseIf DataSpolFun.MaHodnotu(Me.EditValue) Then
            Dim lOsoba As tOsoba = CType(Me.EditValue, tOsoba)
            SpolFunES.ParsujMenoPriezvisko(Zadanymeno, lOsoba)
        End If
    End Sub


    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Me.OpenObjectButton.ToolTip = My.Resources.Formulár_osoby_F6
        Me.NewObjectButton.ToolTip = My.Resources.Nová_osoba_F5
        Me.EllipsisButton.ToolTip = My.Resources.Zoznam_osôb_F3

    End Sub

    Private Sub bLookUpEditOsoba_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        EditUnitOfWork = Nothing
    End Sub

End Class
