' Validates a tNastaveniaEcoSunGlobalRocna object with two rules, each tied to one coefficient
' property, KoeficientPriebezny or KoeficientKoncorocny. Init registers both rules with this
' validator. Each rule casts the business object, checks that its coefficient lies within 0 to 1
' inclusive and reports a critical error otherwise.
Imports DevExpress.CodeParser.CodeStyle.Formatting.Rules
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraExport.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Static
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Layout

#Region "Nastavenie globalr ročné eco sun"
Public Class tNastaveniaEcoSunGlobalRocnaValidator
    Inherits ValidatorBase


    Public Overrides Sub Init()
        MyBase.Init()
        ' Rules are registered in this order, so the running coefficient is checked before the
        ' year-end one.
        PridajPravidlo(New ValidaciaKoeficientP, Me)
        PridajPravidlo(New ValidaciaKoeficientK, Me)
    End Sub


    Public Class ValidaciaKoeficientP
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "KoeficientPriebezny"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Koeficient musí byť kladný a menší ako 1"
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Left empty, so this rule never supplies a default coefficient.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The message and error type are set before every check, so they are already in place
            ' whenever False is returned.
            Me.NastavDefaultChybu()
            Dim uspech As Boolean = True
            ' The implicit cast throws if the object is not a tNastaveniaEcoSunGlobalRocna.
            Dim NastavenieEcoSun As tNastaveniaEcoSunGlobalRocna = BussinessObjekt

            ' The bounds are inclusive: 0 and 1 pass, while -0.1 or 1.2 return False.
            If NastavenieEcoSun.KoeficientPriebezny < 0 Or NastavenieEcoSun.KoeficientPriebezny > 1 Then
                Return False
            End If

            Return uspech
        End Function
    End Class

    Public Class ValidaciaKoeficientK
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "KoeficientKoncorocny"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Koeficient musí byť kladný a menší ako 1"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The same pattern as the running coefficient rule, applied to the year-end
            ' coefficient: the message is set first, then values outside 0 to 1 fail.
            Me.NastavDefaultChybu()
            Dim uspech As Boolean = True
            Dim NastavenieEcoSun As tNastaveniaEcoSunGlobalRocna = BussinessObjekt

            If NastavenieEcoSun.KoeficientKoncorocny < 0 Or NastavenieEcoSun.KoeficientKoncorocny > 1 Then
                Return False
            End If

            Return uspech
        End Function
    End Class

End Class
#End Region
