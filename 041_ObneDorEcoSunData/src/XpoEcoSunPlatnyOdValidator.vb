' Validates XpoEcoSunPlatnyOd objects with one rule on PlatnostOd, which fails while that date
' still holds the default Date value.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Utils

Public Class XpoEcoSunPlatnyOdValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        'Nastavenie INI sekcie
        MyBase.Init()

        'Nastavenie pravidiel
        MyBase.PridajPravidlo(New ValidaciaPlatnostOd, Me)

    End Sub

    Public Class ValidaciaPlatnostOd
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = NameOf(XpoEcoSunPlatnyOd.PlatnostOd)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            ' The default error is set first so that a False return carries it; the cast below
            ' throws InvalidCastException for any other object type.
            NastavDefaultChybu()

            Dim oBj As XpoEcoSunPlatnyOd
            oBj = CType(BussinessObjekt, XpoEcoSunPlatnyOd)

            ' New Date equals Date.MinValue, the value of a Date that was never assigned.
            If oBj.PlatnostOd = New Date = True Then
                Return False
            End If

            Return True
        End Function
    End Class

End Class
