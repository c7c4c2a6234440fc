''' <summary>
''' Declares a class holding a single private, shared unit-of-work field.
''' </summary>
Public Class DatoveFunkcieCMMS
    Private Shared Uow As UnitOfWorkEcoSun

End Class
