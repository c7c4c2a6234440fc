' Validates training types with a single name rule that fails only when Nazov is Nothing. The rule
' takes its error text from the training-kind resource message.
Imports ObneDor.Fw.Data

Public Class tTypSkolenieValidator
    Inherits ValidatorBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tTypSkolenie.Nazov)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDruhSkolenieValidator_NazovMusiBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first keeps a None severity left by an earlier success out of a failing
            ' result.
            NastavDefaultChybu()

            Dim pol As tTypSkolenie = DirectCast(BussinessObjekt, tTypSkolenie)

            ' An empty string passes and only Nothing returns False, so Nazov = "" returns True.
            If pol.Nazov Is Nothing Then
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
