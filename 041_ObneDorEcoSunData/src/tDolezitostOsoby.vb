' Keeps one persistent record with an importance text and a row-order number, tied to the session
' passed to its constructor. Both setters go through SetPropertyValue, so the owning session
' tracks each change. The log text for the record is the importance value itself.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
Aplikacia(eAplikaciaTyp.EcoSun), _
NazovTabulky("Dôležitosť osoby", "Dôležitosti osoby")> _
Public Class tDolezitostOsoby
    Inherits Data.XpoEcoSun

    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _Dolezitost As String

    ''' <summary>
    ''' Indexed asks XPO for a database index on this column, which helps queries that sort rows by
    ''' it.
    ''' </summary>
    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
     GroupField("Systémové polia"), _
     Indexed()> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' Stores the value and raises the change notification under the name PoradieRiadku
            ' given here.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Skryte), _
     Size(50), _
     DXDisplayName(GetType(tDolezitostOsoby), "EcoSunDataRes", "Dolezitost", "Dôležitosť")> _
    Public Property Dolezitost As String
        Get
            Return _Dolezitost
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Dolezitost", _Dolezitost, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDolezitostOsoby), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing while Dolezitost has not been set.
            Return Me.Dolezitost
        End Get
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
