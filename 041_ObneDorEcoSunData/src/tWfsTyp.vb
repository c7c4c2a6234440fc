' Lookup record for a workflow type, identified on import by the pair of its name and agenda
' rather than by the name alone.
Imports DevExpress.Xpo
Imports ObneDor.fw.base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ano),
NazovTabulky("WFS typ", "WFS typy"),
KeyPropertyForImport("Nazov", "Agenda")>
Public Class tWfsTyp
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The general Session is cast to UnitOfWorkEcoSun, so passing any other kind of session fails
    ''' with an InvalidCastException when the object is built.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _nazov As String
    <Size(100)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _agenda As eWfsAgenda
    Public Property Agenda As eWfsAgenda
        Get
            Return _agenda
        End Get
        Set(value As eWfsAgenda)
            SetPropertyValue(NameOf(Agenda), _agenda, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
