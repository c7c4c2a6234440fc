' Written from its callers (tIstenieRozvadzaca.DruhVypinacejCharakteristiky and its alias that prints the
' characteristic's Nazov, DatoveFunkcieVTZ.4 NaplnDruhVypinacejCharakteristiky and KonverziaV1119 that fill it by
' name, 035's switchboard protection form): a code list of the tripping characteristics of circuit breakers.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ObneDor), NazovTabulky("Druh vypínacej charakteristiky", "Druhy vypínacích charakteristík"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhVypinacejCharakteristiky
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _nazov As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Size(50), ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhVypinacejCharakteristiky), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
