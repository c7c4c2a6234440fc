''' <summary>
''' Validator for church-fee payments that keeps the base kazualia rules, adds an evidence-number
''' rule, and in NovyZaznam marks a new tMelvavelPlatba as PlatbaCP, due 31 December of the clock's
''' current year, created now, before deferring to the base.
''' </summary>
Public Class tMelvavelPlatbaValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()

        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaEvidencneCislo, Me)

    End Sub

    Public Overloads Overrides Function NovyZaznam(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        Dim Val As tMelvavelPlatba = BussinessObjekt
        Val.TypKazualie = EnumTypKazualie.PlatbaCP

        Val.DatumPovinnostiZaplateniaCP = New Date(DateAndTime.Now.Year, 12, 31)
        Val.DatumVytvoreniaCP = Now()

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


End Class
