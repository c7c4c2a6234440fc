' Checks department names. Init registers one rule on Nazov. That rule fails at Critical level
' when another department under the same tRP already has the name, and at Warning level when the
' name is empty.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class tDepartmentValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    Public Sub New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaNazov(), Me)
    End Sub

    Private Class ValidaciaNazov
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pozor, tento názov už existuje"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            
            ' The default message is reset on every run, because an earlier empty-name failure
            ' leaves Sprava and TypChyby set to the warning.
            NastavDefaultChybu()
            Dim department As tDepartment = DirectCast(BussinessObjekt, tDepartment)
            ' Records that are not in edit mode pass without any check.
            If department.EditMod = False Then Return True

            ' The duplicate check runs first. An empty name passes it and then falls through to
            ' the empty-name warning below.
            If Not ValidaciaDuplicityDepartmentu(department) Then Return False

            If String.IsNullOrEmpty(department.Nazov) Then
                Me.Sprava = "Názov departmentu by nemal byť prázdny"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            Return True
        End Function

        Private Function ValidaciaDuplicityDepartmentu(ByVal department As tDepartment) As Boolean

            Dim uow As UnitOfWorkEcoSun = department.Uow

            If String.IsNullOrEmpty(department.Nazov) Then Return True

            Dim rp As tRP = department.Rp

            ' Each department of the same Rp is compared by name. The record being validated is
            ' skipped by its Oid, so for two "A" departments with Oids 5 and 7, validating 7 hits
            ' 5 and returns False.
            For Each d As tDepartment In rp.Departmenty

                If (d.Nazov = department.Nazov) AndAlso (d.Oid <> department.Oid) Then Return False

            Next

            Return True
        End Function
    End Class
End Class
