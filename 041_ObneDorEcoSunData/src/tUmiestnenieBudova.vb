' Building entry in a code list, with a number of up to 10 characters, a name, and a read-only
' CisloNazov computed from both. CisloNazov is a PersistentAlias, so the same expression serves
' database queries and, through EvaluateAlias, the in-memory getter.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunData), NazovTabulky("Budova", "Budovy"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tUmiestnenieBudova
    Inherits XpoEcoSun

    Private _cislo As String
    Private _nazov As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ComponentModel.DXDisplayName(GetType(tUmiestnenieBudova), "EcoSunDataRes", "Cislo", "Číslo budovy"), Size(10), ShowInGrid(InGrid.ano)>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Cislo", _cislo, value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tUmiestnenieBudova), "EcoSunDataRes", "Nazov", "Názov budovy"), ShowInGrid(InGrid.ano)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tUmiestnenieBudova), "EcoSunDataRes", "CisloNazov", "Číslo+Názov"), ShowInGrid(InGrid.ano)>
    <PersistentAlias("Concat(Cislo,' ', iif(IsNullOrEmpty(Nazov),'',Nazov))")>
    Public ReadOnly Property CisloNazov As String
        Get
            Dim lValue = EvaluateAlias(NameOf(CisloNazov))
            ' A Nothing result from the evaluation is turned into an empty string, so callers
            ' never receive Nothing.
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
