' Defines a persistent XPO class holding a person's surname, first name and a decimal row order
' used to sort records. Each setter goes through SetPropertyValue so the owning session sees every
' change, and a combined name built without being stored also serves as LogString.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("Žiadateľ nákupu", "Žiadatelia nákupu"),
    Aplikacia(Fw.Base.eAplikaciaTyp.ekoSun),
    TypTabulky(TypTabulkyAttribute.Ciselnik.Hodnotovy)>
Public Class tZiadatelNakupu
    Inherits XpoEcoSun
    Implements iPoradie


    ''' <summary>
    ''' Porada zzobrazenia, umozni usporiadat poziadavky podla
    ''' poradoveho cisla a ulozit do databazy.
    ''' </summary>
    <GroupField("Systémové polia"),
    DXDisplayName(GetType(tZiadatelNakupu), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <Indexed> Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' Being Decimal, the order leaves room between values, so a row can be given 1.5 to
            ' sit between rows 1 and 2.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property
    Private _PoradieRiadku As [Decimal]

    <ShowInGrid(InGrid.False), DXDisplayName(GetType(tZiadatelNakupu), "EcoSunDataRes", "Meno", "Meno")>
    <Size(50)> Public Property Meno() As String
        Get
            Return _meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Meno", _meno, Value)
        End Set
    End Property
    Private _meno As String

    <ShowInGrid(InGrid.False), DXDisplayName(GetType(tZiadatelNakupu), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
    <Size(50)> Public Property Priezvisko() As String
        Get
            Return _priezvisko
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Priezvisko", _priezvisko, Value)
        End Set
    End Property
    Private _priezvisko As String

    <NonPersistent(), ShowInGrid(InGrid.False), DXDisplayName(GetType(tZiadatelNakupu), "EcoSunDataRes", "PriezviskoMeno", "Priezvisko, Meno")>
    Public ReadOnly Property PriezviskoMeno As String
        Get
            ' The trims drop the separator when a part is empty. For example, surname "Novak" with
            ' an empty first name gives "Novak, ", which becomes "Novak". An empty surname with
            ' first name "Jan" gives ", Jan", which becomes "Jan". If both are empty, the result
            ' is "".
            Return $"{Priezvisko}, {Meno}".Trim.Trim(","c).Trim
        End Get
    End Property

    ''' <summary>
    ''' The base class needs the EcoSun unit of work, which tracks the object.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Nazov objektu skopirovany do pamati pri volani .Copy
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Reuses the combined name, so this text is empty when both name parts are empty.
            Return PriezviskoMeno
        End Get
    End Property
End Class
