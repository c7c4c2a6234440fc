' Validator for tNastaveniaPuGlobal that registers one rule for KoeficientPriebezny and one for
' KoeficientKoncorocny. Each rule resets its message and critical severity before checking, then
' accepts values from 0 to 1 inclusive.
Imports ObneDor.Fw.Data
Imports DevExpress.Utils

Public Class tNastaveniaPuGlobalValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKoeficientP, Me)
        PridajPravidlo(New ValidaciaKoeficientK, Me)
    End Sub


    Class ValidaciaKoeficientP
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = NameOf(tNastaveniaPuGlobal.KoeficientPriebezny)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Koeficient musí byť kladný a menší ako 1"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Supplies no default value, so the property is left as it is.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The default error is set before the check, so a failed check always reports the
            ' critical message. Values below 0 or above 1 fail, while 0, 0.5 and 1 all pass.
            NastavDefaultChybu()

            Dim Sucet As Boolean = True

            With DirectCast(BussinessObjekt, tNastaveniaPuGlobal)
                If .KoeficientPriebezny < 0 Or .KoeficientPriebezny > 1 Then Return False
            End With
            Return Sucet
        End Function
    End Class

    Class ValidaciaKoeficientK
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = NameOf(tNastaveniaPuGlobal.KoeficientKoncorocny)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Koeficient musí byť kladný a menší ako 1"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Applies the same range check to KoeficientKoncorocny. For example, 1.2 fails and 1
            ' passes.
            NastavDefaultChybu()

            Dim Sucet As Boolean = True

            With DirectCast(BussinessObjekt, tNastaveniaPuGlobal)
                If .KoeficientKoncorocny < 0 Or .KoeficientKoncorocny > 1 Then Return False
            End With
            Return Sucet
        End Function
    End Class


End Class
