' Validator for tMelvavelPrihlaseny records, which adds the ValidaciaEvidencneCislo rule and
' stamps the record type when a new record is created.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class tMelvavelPrihlasenyValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        ' The implicit cast throws InvalidCastException if the object is not a tMelvavelPrihlaseny.
        Dim PrihlaseneObj As tMelvavelPrihlaseny = BussinessObjekt
        ' Set before the base NovyZaznam runs, so the base sees the record already typed
        ' Prihlásenie.
        PrihlaseneObj.TypKazualie = EnumTypKazualie.Prihlásenie
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

End Class
