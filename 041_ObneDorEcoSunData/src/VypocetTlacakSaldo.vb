' Partial class holding shared state; the constructor stores the given unit of work, the
' collection starts unset, the Guid list empty.
Partial Public Class VypocetTlacakSaldo
    Public uow As UnitOfWorkEcoSun
    Public prehladDokladovCollection As ObneDor.Fw.Data.XPCollectionSunDisplay
    Public SaldoPolPouzitePreTlacovku As New List(Of Guid)


    Public Sub New(uowVypocet As UnitOfWorkEcoSun)

        uow = uowVypocet

    End Sub

End Class
