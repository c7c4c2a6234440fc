' Adds one critical rule on Mnozstvo that passes only when PaletySsccSluzba.ChybaPolozky returns
' no message, and shows that message otherwise.
Imports ObneDor.Fw.Data

Public Class tDlPaletaPolValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaObsahu, Me)
    End Sub

    Private Class ValidaciaObsahu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Mnozstvo"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' The same check runs again in tDlPaletaPol.OnSaving.
            Sprava = PaletySsccSluzba.ChybaPolozky(CType(BussinessObjekt, tDlPaletaPol))

            Return String.IsNullOrEmpty(Sprava)
        End Function
    End Class
End Class
