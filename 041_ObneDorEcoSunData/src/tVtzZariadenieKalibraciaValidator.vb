' Nested rules each check one property of tVtzZariadenieKalibracia and follow the same cycle.
' NastavDefaultChybu sets the message and Critical severity, the check runs, and a pass lowers the
' severity to None. Init creates one instance of each rule and registers it through PridajPravidlo
' after the base rules. Because each Validacia casts to tVtzZariadenieKalibracia, the validator
' fits only that type.
Imports System
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering


''' <summary>
''' Validation rules for calibrated devices. The group rule is always registered. The location,
''' article and state rules are added only when Nortevik is set.
''' </summary>
Public Class tVtzZariadenieKalibraciaValidator
    Inherits tZariadenieValidator

    Public Class ValidaciaSkupina
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Skupina!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Skupina musí byť zadaná"
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first matters because the same rule instance is reused; a None left by an
            ' earlier passing call would otherwise remain.
            NastavDefaultChybu()
            ' CType throws InvalidCastException if a different business object type reaches this
            ' rule.
            Dim lZariadenie As tVtzZariadenieKalibracia = CType(BussinessObjekt, tVtzZariadenieKalibracia)
            If lZariadenie.Skupina Is Nothing Then
                ' A missing Skupina fails in both branches, and the OUSA flag only lowers the
                ' severity. With OUSA set, the result is False with Warning; without it, False
                ' with Critical.
                If (CType(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.OUSA) Then
                    TypChyby = ErrorType.Warning
                    Return False
                Else
                    Return False
                End If
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaUmiestnenie
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "UmiestnenieObjekt!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Umiestnenie zariadenia musí byť zadané"
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lZariadenie As tVtzZariadenieKalibracia = CType(BussinessObjekt, tVtzZariadenieKalibracia)
            If lZariadenie.UmiestnenieObjekt Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaVyrobca
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Unlike the literal names in the other rules, this property name is read from
            ' tZariadenie.Fields, so it follows that field definition.
            PropertyName = tZariadenie.Fields.Vyrobca.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Artikel musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lZariadenie As tVtzZariadenieKalibracia = CType(BussinessObjekt, tVtzZariadenieKalibracia)
            ' An empty string fails in the same way as Nothing.
            If String.IsNullOrEmpty(lZariadenie.Vyrobca) Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaStav
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = tZariadenie.Fields.Stav.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Stav zariadenia musí byť zadaný"
            TypChyby = ErrorType.Critical

        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lZariadenie As tVtzZariadenieKalibracia = CType(BussinessObjekt, tVtzZariadenieKalibracia)
            If lZariadenie.Stav Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' MyBase.Init runs first, so the base rules are registered before the ones added here;
    ''' ValidaciaSkupina is added regardless of settings.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaSkupina, Me)
        ' Without Nortevik these three rules are never registered, so a device with no location,
        ' article or state passes validation.
        If oAplikaciaData.SpolocneAppData.Nortevik Then
            PridajPravidlo(New ValidaciaUmiestnenie, Me)
            PridajPravidlo(New ValidaciaVyrobca, Me)
            PridajPravidlo(New ValidaciaStav, Me)
        End If
    End Sub

    ''' <summary>
    ''' Adds nothing of its own; the base result is returned unchanged.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function
End Class
