' Extends the organization entity with a support flag and an aggregated list of GenerovaneUP
' records. Each record holds a year and a period and points back to its Kontakt through the shared
' "Kontakt-UP" association.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.ESW
Public Class Kontakt
    Inherits BelreZo.ObneDor.VTZ.Organizacia

    'ESW definicia
    Public Podpora As Boolean

    ''' <summary>
    ''' Aggregated, so deleting a Kontakt also deletes its GenerovaneUP rows.
    ''' </summary>
    <Aggregated()> _
    <Association("Kontakt-UP", GetType(GenerovaneUP))> _
    Public ReadOnly Property GenerovaneUP() As XPCollectionSun
        Get
            Return GetCollection("GenerovaneUP")
        End Get
    End Property

End Class

Public Class GenerovaneUP
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Association("Kontakt-UP")> _
    Public Kontakt As Kontakt

    Public Rok As Int16

    Public Obdobie As Int16


End Class
End Namespace
