''' <summary>
''' Registers one rule for maintenance plan definitions: a maintenance type must be chosen and must
''' not repeat for the same equipment. Init adds the rule, and Validacia resets the message, rejects
''' an empty type, then asks the record's unit of work for another record with the same type and
''' equipment.
''' </summary>
Public Class tDefiniciaPlanuUdrzbyValidator : Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDruhUdrzby, Me)
    End Sub

    Private Class ValidaciaDruhUdrzby : Inherits ValidacnePravidlo

        Sub New()
            MyBase.New
            PropertyName = "TypUdrzby!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Druh údržby musí byť vybraný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Reset on every call, because the duplicate branch replaces the message and it would
            ' otherwise carry over to the next check.
            Me.NastavDefaultChybu()

            Dim lZaznam As tDefinicaPlanuUdrzby = BussinessObjekt

            If lZaznam?.TypUdrzby Is Nothing OrElse String.IsNullOrEmpty(lZaznam.TypUdrzby.ToString) Then Return False

            If Not ValidaciaDuplicity_DruhUdrzby(BussinessObjekt) Then
                MyBase.Sprava = "Duplicitný výber druhu údržby"
                Return False
            End If

            Return True
        End Function

        Private Function ValidaciaDuplicity_DruhUdrzby(lZaznam As tDefinicaPlanuUdrzby) As Boolean
            Dim uow As UnitOfWorkEcoSun = lZaznam.Uow

            ' The Oid <> ? term excludes the record itself, so validating a saved record again
            ' does not match itself. Zariadenie is read directly here, so it is expected to be
            ' set.
            Dim lZariadeniaCount As tDefinicaPlanuUdrzby = uow.FindObject(GetType(tDefinicaPlanuUdrzby), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid <> ? And TypUdrzby.Oid = ? And Zariadenie.Oid = ?", lZaznam.Oid, lZaznam.TypUdrzby.Oid, lZaznam.Zariadenie.Oid))
            Return lZariadeniaCount Is Nothing
        End Function

    End Class

End Class
