''' <summary>
''' Validator for tKonkurencia whose NovyZaznam sets Priradeny to the current user, taken from the
''' record's unit of work, before the base new-record handling runs.
''' </summary>
Public Class tKonkurenciaValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        Dim ppolozka As tKonkurencia = BussinessObjekt
        ppolozka.Priradeny = ppolozka.oAplikaciaData.AktualnyUzivatelFromUnit(ppolozka.Uow)
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

End Class
