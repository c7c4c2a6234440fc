' Validates tTestovanie records on top of the framework's ValidatorBase. Init registers the
' creation-date rule. NovyZaznam fills in the creation date on a new record before the base
' handling runs. Each nested rule class names the property it checks and first sets a critical
' default error with a resource message. It lowers the error type to None only when its check
' passes. The rules cast the business object to tTestovanie, so they apply to that type alone.
Imports ObneDor.Fw.Data

Public Class tTestovanieValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        ' The base Init runs first; then this validator adds its rule and passes itself as the
        ' owner.
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatumVytvorenia, Me)


    End Sub
    Public Overrides Function NovyZaznam(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        ' CType throws InvalidCastException if the object is not a tTestovanie.
        Dim ts As tTestovanie = CType(BussinessObjekt, tTestovanie)
        ' Because the current local time is stamped here, the creation-date rule passes for new
        ' records unless the value is cleared later.
        ts.DatumVytvorenia = Now

        ' The base result is returned unchanged.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaDatumVytvorenia
        Inherits ValidacnePravidlo
        Public Sub New()
            ' PropertyName ties this rule's error to the DatumVytvorenia property.
            PropertyName = "DatumVytvorenia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Dátum_vytvorenia_musí_byť_zada
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Calling NastavDefaultChybu first resets the message and severity left from an earlier
        ''' run. A failed check therefore always reports Critical.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim bo As tTestovanie = CType(BussinessObjekt, tTestovanie)

            ' Defaultna chyba
            NastavDefaultChybu()

            ' Equality with Nothing compares against the default value of the property type, so an
            ' unset date fails the rule.
            If bo.DatumVytvorenia = Nothing Then Return False

            ' Only a passing check lowers the severity to None.
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Follows the same pattern as the creation-date rule, but fails when Zadavatel2 is Nothing.
    ''' </summary>
    Public Class ValidaciaZadavatel
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Zadavatel2!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Zadávateľ_musí_byť_zadaný
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim bo As tTestovanie = CType(BussinessObjekt, tTestovanie)

            ' Defaultna chyba
            NastavDefaultChybu()

            If bo.Zadavatel2 Is Nothing Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Fails when Zabezpecuje2 is Nothing; otherwise it clears the severity.
    ''' </summary>
    Public Class ValidaciaZabezpecuje
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Zabezpecuje2!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Skúšku_zabezpečuje_musí_byť_za
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim bo As tTestovanie = CType(BussinessObjekt, tTestovanie)

            ' Defaultna chyba
            NastavDefaultChybu()

            If bo.Zabezpecuje2 Is Nothing Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Fails when Material is Nothing; otherwise it clears the severity.
    ''' </summary>
    Public Class ValidaciaMaterial
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Material!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Materiál_musí_byť_zadaný
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim bo As tTestovanie = CType(BussinessObjekt, tTestovanie)

            ' Defaultna chyba
            NastavDefaultChybu()

            If bo.Material Is Nothing Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Fails when Dodavatel is Nothing. Like the other reference rules, it checks only that some
    ''' value is set, not which one.
    ''' </summary>
    Public Class ValidaciaDodavatel
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Dodavatel!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Dodávateľ_musí_byť_zadaný
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim bo As tTestovanie = CType(BussinessObjekt, tTestovanie)

            ' Defaultna chyba
            NastavDefaultChybu()

            If bo.Dodavatel Is Nothing Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
