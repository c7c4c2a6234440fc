' Validator for tMailing that fills in creation metadata when a new record is started.
Imports ObneDor.Fw.Data

Public Class tMailingValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub


    ''' <summary>
    ''' Before the base handling runs, stamps the current user resolved from the record's unit of
    ''' work, the current local time, and template type 0 onto the new mailing.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim novyMailing As tMailing = CType(BussinessObjekt, tMailing)
        novyMailing.Vytvoril = CType(novyMailing, XPObjectBase).oAplikaciaData.AktualnyUzivatelFromUnit(CType(novyMailing.Uow, UnitOfWorkSun))
        novyMailing.DatumVytvorenia = Now
        novyMailing.TypSablony = 0
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

End Class
