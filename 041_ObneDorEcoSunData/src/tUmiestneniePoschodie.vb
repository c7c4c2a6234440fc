' Floor entry in a code list, mirroring the building entry: a number of up to 10 characters, a
' name, and a CisloNazov alias that joins them. The alias expression is declared once in
' PersistentAlias and read back by EvaluateAlias, so queries and the getter share one definition.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunData), NazovTabulky("Poschodie", "Poschodia"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tUmiestneniePoschodie
    Inherits XpoEcoSun

    Private _cislo As String
    Private _nazov As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ComponentModel.DXDisplayName(GetType(tUmiestneniePoschodie), "EcoSunDataRes", "Cislo", "Číslo poschodia"), Size(10), ShowInGrid(InGrid.ano)>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Cislo", _cislo, value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tUmiestneniePoschodie), "EcoSunDataRes", "Nazov", "Názov poschodia"), ShowInGrid(InGrid.ano)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tUmiestneniePoschodie), "EcoSunDataRes", "CisloNazov", "Číslo+Názov"), ShowInGrid(InGrid.ano)>
    <PersistentAlias("Concat(Cislo,' ', iif(IsNullOrEmpty(Nazov),'',Nazov))")>
    Public ReadOnly Property CisloNazov As String
        Get
            ' NameOf keeps the alias lookup in step with the property name if the property is
            ' renamed.
            Dim lValue = EvaluateAlias(NameOf(CisloNazov))
            Return If(lValue Is Nothing, String.Empty, lValue.ToString())
        End Get
    End Property

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
