' Keeps the unit of work passed to the constructor, plus a collection field.
Imports ObneDor.Fw.Data

Partial Public Class VypocetTlacakDph

    Public uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' The constructor leaves this as Nothing.
    ''' </summary>
    Public prehladDokladovCollection As XPCollectionSunDisplay

    Sub New(uowVypocet As UnitOfWorkEcoSun)
        uow = uowVypocet

    End Sub

End Class
