Partial Public Class AplikaciaData

    ''' <summary> The logged-in user loaded in the given unit of work (callers write it as AktualnyUzivatel(uow), Uzivatel(uow) or AplikaciaData(uow)). </summary>
    Default Public ReadOnly Property Uzivatel(Unit As UnitOfWorkSun) As tUzivatel
        Get
            Return AktualnyUzivatelFromUnit(Unit)
        End Get
    End Property

    Public ReadOnly Property AktualnyUzivatel(Unit As UnitOfWorkSun) As tUzivatel
        Get
            Return AktualnyUzivatelFromUnit(Unit)
        End Get
    End Property

End Class
