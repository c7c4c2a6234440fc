' Declares the print parameters for price inquiries as a tParTlacDoklad subclass that adds no
' fields of its own and logs an empty string.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>Parametre tlače cenového dopytu</summary>
<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun),
 ZachovatPriCisteni(eZachovat.Ano), NazovTabulky("Parametre tlače cenového dopytu", "Parametre tlače CD")>
Public Class tParTlacDokladCenDop
    Inherits tParTlacDoklad

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
