' Lookup record for a workflow post, holding only its name, which Size caps at 50 characters. The
' name is also its log text, and WfsAutomatRalrarex passes it along when re-checking actions and
' sending e-mails.
Imports DevExpress.Xpo
Imports ObneDor.fw.base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ano),
NazovTabulky("WFS post", "WFS posty")>
Public Class tWfsPost
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _nazov As String
    <Size(50)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
