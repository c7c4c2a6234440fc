Namespace EcoSun.Win.Vtz
' s11 g035: the hook the device forms (EditPoziarnyUzaver, EditPoziarnyUzaverV3, EditPoziarnaNadrzV3) override to offer
' generating inspections once a record is stored; it runs after a successful save, the edit mode still as it was.
Partial Public Class EditZariadenieBase
    Public Overridable Sub PoUkonceniEditDetail()
    End Sub

    Public Overrides Function Uloz(ByVal TypSave As SavedType) As Boolean
        If Not MyBase.Uloz(TypSave) Then Return False
        PoUkonceniEditDetail()
        Return True
    End Function
End Class
End Namespace
