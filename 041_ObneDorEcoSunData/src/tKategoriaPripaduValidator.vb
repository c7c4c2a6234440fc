' Registers a single validation rule for tKategoriaPripadu objects, bound to the Nazov property.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tKategoriaPripaduValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Private Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_by_mala_byt_zadana
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Sets the Critical default message, casts the object, and returns True in every case. An
        ''' object of another type makes the cast throw InvalidCastException.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lValid As Boolean = True

            Dim lKategoriaPripadu As tKategoriaPripadu = CType(BussinessObjekt, tKategoriaPripadu)

            Return lValid
        End Function
    End Class

End Class
