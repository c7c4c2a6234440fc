' Persistent record of whether an item was exported and imported, which also keeps the Oid and
' number it had before import. LogString summarizes only the two flags.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Vsetky)>
Public Class tEcosunXmlAuditLog
    Inherits XPObjectObneDor
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub


    Property Exportovany As Boolean
    Property Importovany As Boolean
    Property Importovany_PovodneOid As Guid
    Property Importovany_PovodneCislo As String

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both flags pass through AnoNie, so the log text never includes the original Oid or
            ' number.
            Return String.Format("Exportovaný: {0}; Importovaný: {1}", Exportovany.AnoNie, Importovany.AnoNie)
        End Get
    End Property

End Class
