' Written from its callers (tPokladna, DatoveFunkciePAM, PokladnicnyDokladExtensions, tDokladPE.extended create items
' with New tPokladnicnyDokladPol(uow)): the item's constructor, which registers its validator as the cash document
' (tPokladnicnyDoklad) registers its own.
Partial Public Class tPokladnicnyDokladPol

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tPokladnicnyDokladPolValidator))
    End Sub

End Class
