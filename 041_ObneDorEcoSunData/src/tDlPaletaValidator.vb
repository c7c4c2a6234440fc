' Adds one critical rule on Obal that passes only when PaletySsccSluzba.ChybaPalety returns no
' message, and shows that message otherwise.
Imports ObneDor.Fw.Data

Public Class tDlPaletaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaPalety, Me)
    End Sub

    Private Class ValidaciaPalety
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Obal"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' tDlPaleta.OnSaving repeats this check after its own label check.
            Sprava = PaletySsccSluzba.ChybaPalety(CType(BussinessObjekt, tDlPaleta))

            Return String.IsNullOrEmpty(Sprava)
        End Function
    End Class
End Class
