' Carries one debt item of a reminder: a Saldo link, two dates, a variable symbol, amounts, Mena
' and a Zakazka link. Every setter goes through SetPropertyValue, so each assignment raises the
' usual XPO change notification. No value is derived from another.
Imports DevExpress.Xpo

''' <summary>
''' One line of a payment reminder, added to tVystupUpomienka.Norritec. It is NonPersistent and never
''' stored.
''' </summary>
<NonPersistent>
Public Class tVystupRiadokUpomienka
    Inherits ObneDor.Fw.Data.XPObjectObneDor

    Public Sub New(ByVal session As ObneDor.Fw.Data.UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _saldo As tSaldo
    Public Property Saldo() As tSaldo
        Get
            Return _saldo
        End Get
        Set(ByVal value As tSaldo)
            ' The generic overload keeps the field type checked at compile time. The name passed
            ' must match the property so that change notification reports the right member.
            SetPropertyValue(Of tSaldo)("Saldo", _saldo, value)
        End Set
    End Property

    Private _datum As Date
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of Datum; nothing here compares the two dates.
    ''' </summary>
    Private _datumSplatnosti As Date
    Public Property DatumSplatnosti() As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumSplatnosti", _datumSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Set by the caller and not computed from DatumSplatnosti or Datum here; it stays 0 until
    ''' assigned.
    ''' </summary>
    Private _PoSplatnosti As Integer
    Public Property PoSplatnosti() As Integer
        Get
            Return _PoSplatnosti
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PoSplatnosti", _PoSplatnosti, value)
        End Set
    End Property

    Private _varSymbol As String
    Public Property VarSymbol() As String
        Get
            Return _varSymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VarSymbol", _varSymbol, value)
        End Set
    End Property

    Private _predpis As Decimal
    Public Property Predpis() As Decimal
        Get
            Return _predpis
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Predpis", _predpis, value)
        End Set
    End Property

    Private _uhrada As Decimal
    Public Property Uhrada() As Decimal
        Get
            Return _uhrada
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Uhrada", _uhrada, value)
        End Set
    End Property

    ''' <summary>
    ''' Not calculated from Predpis and Uhrada: setting Predpis to 100 and Uhrada to 40 leaves
    ''' Rozdiel at 0 until the caller assigns 60 or any other value.
    ''' </summary>
    Private _rozdiel As Decimal
    Public Property Rozdiel() As Decimal
        Get
            Return _rozdiel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rozdiel", _rozdiel, value)
        End Set
    End Property

    Private _mena As String
    Public Property Mena() As String
        Get
            Return _mena
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Mena", _mena, value)
        End Set
    End Property

    Private _zakazka As tPripad
    Public Property Zakazka() As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(Of tPripad)("Zakazka", _zakazka, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for every line, whatever its fields hold.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
