' Represents one payment line of a receipt, persisted per year in table Platba and linked to its
' tParagon through the Paragon-Platba association. Besides the stored amount, payment means and
' payment kind, it exposes a signed amount in two forms. CiastkaMath computes the amount in code
' from the loaded object. CiastkaMathAlias expresses the same Ciastka5c-or-Ciastka choice as an
' XPO criteria expression that EvaluateAlias evaluates.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunRacun)> <NazovTabulky("Platba", "Platby")>
Public Class tPlatba
    Inherits XpoEcoSunRocna

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Enum eDruhPlatby
        <Description("Normálna")>
        Normalna = 0

        <Description("Výdavok")>
        Vydavok = 1
    End Enum

    Private _poradie As Integer
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Poradie", _poradie, value)
        End Set
    End Property

    Private _datum As Date
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    Private _ciastka As Decimal
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "Ciastka", "Čiastka")>
    Public Property Ciastka() As Decimal
        Get
            Return _ciastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Ciastka", _ciastka, value)
        End Set
    End Property

    ''' <summary>
    ''' A non-zero Ciastka5c takes precedence over Ciastka in both computed amounts, and zero means
    ''' it is not set.
    ''' </summary>
    Private _ciastka5c As Decimal
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "Ciastka5c", "Čiastka na 5 centov")>
    Public Property Ciastka5c() As Decimal
        Get
            Return _ciastka5c
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Ciastka5c", _ciastka5c, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Od)>
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "CiastkaMath", "Čiastka matematicky")>
    Public ReadOnly Property CiastkaMath() As Decimal
        Get
            ' Picks the 5-cent amount when it is set and the plain amount otherwise, then negates
            ' the result for cent-rounding payment means. For example, Ciastka 10.03 with
            ' Ciastka5c 10.05 gives 10.05, and with Ciastka5c 0 it gives 10.03. If the
            ' DruhPlatidla of Platidlo is CentoveVyrovnanie and the chosen amount is 0.02, the
            ' result is -0.02. A payment with no Platidlo is never negated.
            Dim ciastkaM As Decimal = Ciastka
            If Not Ciastka5c = 0 Then ciastkaM = Ciastka5c
            If Platidlo IsNot Nothing Then
                If Platidlo.DruhPlatidla = eDruhPlatidla.CentoveVyrovnanie Then
                    ciastkaM = -1 * ciastkaM
                End If
            End If
            Return ciastkaM
        End Get
    End Property

    <ShowInGrid(InGrid.Od)>
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "CiastkaMathAlias", "Čiastka matematicky, Alias")>
    <PersistentAlias("Iif(Platidlo.DruhPlatidla = 91, -1 * Iif(Ciastka5c = 0, Ciastka, Ciastka5c), Iif(Ciastka5c = 0, Ciastka, Ciastka5c))")>
    Public ReadOnly Property CiastkaMathAlias() As Decimal
        Get
            ' EvaluateAlias returns Object, so CDec converts the result to Decimal.
            Return CDec(EvaluateAlias("CiastkaMathAlias"))
        End Get
    End Property

    Private _platidlo As tDruhPlatidla
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "Platidlo", "Platidlo")>
    Public Property Platidlo() As tDruhPlatidla
        Get
            Return _platidlo
        End Get
        Set(ByVal value As tDruhPlatidla)
            SetPropertyValue(Of tDruhPlatidla)("Platidlo", _platidlo, value)
        End Set
    End Property

    Private _druhPlatby As eDruhPlatby
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "DruhPlatby", "Druh platby")>
    Public Property DruhPlatby() As eDruhPlatby
        Get
            Return _druhPlatby
        End Get
        Set(ByVal value As eDruhPlatby)
            SetPropertyValue(Of eDruhPlatby)("DruhPlatby", _druhPlatby, value)
        End Set
    End Property

    Private _paragon As tParagon
    ''' <summary>
    ''' XPO pairs the two ends of a relation by association name, so this name must match the one on
    ''' the collection side in tParagon.
    ''' </summary>
    <Association("Paragon-Platba")>
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "Paragon", "Paragón")>
    Public Property Paragon() As tParagon
        Get
            Return _paragon
        End Get
        Set(ByVal value As tParagon)
            SetPropertyValue(Of tParagon)("Paragon", _paragon, value)
        End Set
    End Property

    Private _oznacenie As String
    <DXDisplayName(GetType(tPlatba), "EcoSunDataRes", "Oznacenie", "Označenie platby")>
    Public Property Oznacenie() As String
        Get
            Return _oznacenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Oznacenie", _oznacenie, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
