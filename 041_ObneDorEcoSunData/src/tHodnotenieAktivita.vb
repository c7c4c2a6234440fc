' Defines a stored record that holds only a Nazov and reports that name as its log text.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("HodnotenieAktivita", "HodnotenieAktivity")>
Public Class tHodnotenieAktivita
    Inherits XpoEcoSun

#Region "Konštruktor"
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#End Region
#Region "Vlastnosti"

    Private _nazov As String
    <ComponentModel.DXDisplayName(GetType(tHodnotenieAktivita), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            ' Going through SetPropertyValue lets XPO register the change instead of only
            ' assigning the field.
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nazov as is, which is Nothing until a name is set.
            Return Me.Nazov
        End Get
    End Property
#End Region

End Class
