' Provides a lookup editor for a communication number (mail, fax or phone) of a parent object.
' InitProperties supplies the unit of work and number type and resolves the parent. Typed text
' either creates a number linked to the parent, renames the selected number, or clears the
' selection.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class bLookUpEditCislo
    Inherits bLookUpEditInput


    Private EditUnitOfWork As UnitOfWorkSun


    Private Typ As eTypCisla

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Must run before the user types, since ProcessNewValue uses the unit of work and type stored
    ''' here. Types other than mail, fax and phone keep the default tooltip.
    ''' </summary>
    Sub InitProperties(uow As UnitOfWorkSun, lTyp As eTypCisla)
        EditUnitOfWork = uow
        Typ = lTyp
        MyBase.SetParentObject()
        If lTyp = eTypCisla.Mail Then
            Me.NewObjectButton.ToolTip = My.Resources.Nový_mail_F5
        ElseIf lTyp = eTypCisla.Fax Or lTyp = eTypCisla.Telefón Then
            Me.NewObjectButton.ToolTip = My.Resources.Nové_číslo_F5
        End If

    End Sub


    Private Sub BLookUpEditTel_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles MyBase.ProcessNewValue
        ' Three cases. With no selection and non-empty text, a new number is created. With a
        ' selection and non-empty text, the selected number is renamed. With a selection and empty
        ' text, the selection is cleared. Empty text with no selection changes nothing.
        If Not DataSpolFun.MaHodnotu(Me.EditValue) And Not String.IsNullOrEmpty(e.DisplayValue.ToString) Then

            Dim lOsoba As New tKomunikacneCislo(EditUnitOfWork)
            ' Fills the owner chain downward from the parent. A person also copies its branch and
            ' organization, and a branch copies its organization.
            If TypeOf Me.ParentObject Is tOrganizacia Then
                lOsoba.Organizacia = DirectCast(Me.ParentObject, tOrganizacia)
            ElseIf TypeOf Me.ParentObject Is tPrevadzka Then
                lOsoba.Prevadzka = DirectCast(Me.ParentObject, tPrevadzka)
                lOsoba.Organizacia = DirectCast(Me.ParentObject, tPrevadzka).Organizacia
            ElseIf TypeOf Me.ParentObject Is tOsoba Then
                lOsoba.Osoba = DirectCast(Me.ParentObject, tOsoba)
                lOsoba.Prevadzka = DirectCast(Me.ParentObject, tOsoba).Prevadzka
                lOsoba.Organizacia = DirectCast(Me.ParentObject, tOsoba).Organizacia
            End If

            ' Looks up the number-type record whose TypID equals the type given to InitProperties.
            lOsoba.TypCisla = EditUnitOfWork.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", Typ))
            lOsoba.Cislo = e.DisplayValue.ToString
            ' Adding the new object to the bound collection lets the lookup list show it as the
            ' selected row.
            If Me.Properties.DataSource IsNot Nothing Then
                CType(Me.Properties.DataSource, XPCollectionSun).Add(lOsoba)
            End If

            Me.EditValue = lOsoba

        ElseIf DataSpolFun.MaHodnotu(Me.EditValue) And Not String.IsNullOrEmpty(e.DisplayValue.ToString) Then
            CType(Me.EditValue, tKomunikacneCislo).Cislo = e.DisplayValue.ToString
        ElseIf DataSpolFun.MaHodnotu(Me.EditValue) And String.IsNullOrEmpty(e.DisplayValue.ToString) Then
            Me.EditValue = Nothing

        End If

    End Sub


    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        'Nastavenie zobrazenia tlacitiek
        Me.Properties.Buttons(0).Visible = True

    End Sub

    Private Sub bLookUpEditCislo_EditValueChanged(sender As Object, e As EventArgs) Handles MyBase.EditValueChanged

    End Sub

    Private Sub bLookUpEditCislo_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        EditUnitOfWork = Nothing

    End Sub

End Class
