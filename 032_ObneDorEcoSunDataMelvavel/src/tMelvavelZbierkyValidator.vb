''' <summary>
''' Validator for collection campaigns that keeps the base kazualia rules and adds an
''' evidence-number rule. In NovyZaznam it marks a new tMelvavelZbierky as Zbierka and sets its due
''' date to 31 December of the application year (AppRok.Rok converted with CInt) and its creation
''' time to now.
''' </summary>
Public Class tMelvavelZbierkyValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()

        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaEvidencneCislo, Me)

    End Sub

    Public Overloads Overrides Function NovyZaznam(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        Dim Val As tMelvavelZbierky = BussinessObjekt
        Val.TypKazualie = EnumTypKazualie.Zbierka

        Val.DatumPovinnostiZaplateniaCP = New Date(CInt(oAplikaciaData.ROT.AppRok.Rok), 12, 31)
        Val.DatumVytvoreniaZbierky = Now()

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


End Class
