Imports DevExpress.Data.Filtering
''' <summary>
''' Written from its callers (KontrolyStavuDatEcoSun): a rule that a record exists. TypDynamicky
''' gives the persistent class to look in (chosen when the rule runs), Podmienka the criteria the
''' record must meet; it passes when the context's unit of work finds one.
''' </summary>
Public Class KontrolaStavuDatExistujeZaznam
    Inherits KontrolaStavuDatPravidlo

    Public Property TypDynamicky As Func(Of KontrolaStavuDatKontext, Type)
    Public Property Podmienka As Func(Of KontrolaStavuDatKontext, CriteriaOperator)

    Public Overrides Function Vyhodnot(ByVal k As KontrolaStavuDatKontext) As Boolean
        Dim typ As Type = TypDynamicky.Invoke(k)
        Dim kriterium As CriteriaOperator = Podmienka.Invoke(k)
        Return k.Uow.FindObject(typ, kriterium) IsNot Nothing
    End Function

End Class
