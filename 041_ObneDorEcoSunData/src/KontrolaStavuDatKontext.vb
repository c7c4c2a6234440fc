Imports DevExpress.Xpo
''' <summary>
''' Written from its callers (KontrolyStavuDatEcoSun, 014 WizardNastavenia): what the data-state
''' checks run against, the unit of work of the settings the rules read.
''' </summary>
Public Class KontrolaStavuDatKontext

    Public Sub New(ByVal pUow As Session)
        Uow = pUow
    End Sub

    Public ReadOnly Property Uow As Session

End Class
