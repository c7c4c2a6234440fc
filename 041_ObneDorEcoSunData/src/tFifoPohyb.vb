' Persists one FIFO link record holding a quantity PocetMJ, a Napocet value and an indexed period
' number. The record is tied to two tPolFifo rows through the Fifo-Prijem and Fifo-Vydaj
' associations. Those associations are the other ends of tPolFifo.RozpadPrijem and RozpadVydaj, so
' setting ZapisNaPrijem or PrisloZVydaja also places the record in that item's collection. Each
' setter goes through SetPropertyValue, which tracks the change for the owning UnitOfWorkEcoSun.
Imports DevExpress.Xpo
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base.LogiAddIn
Imports ObneDor.Fw.Base

<Fw.Data.NazovTabulky("FIFO pohyb", "FIFO pohyby")> _
<Fw.Data.Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tFifoPohyb
    Inherits XpoEcoSunRocna

    Private Shared _Fields As Fw.Data.XPObjectBase.FieldsClass

    Sub New(ByVal Session As UnitOfWorkEcoSun)
        MyBase.new(session)
    End Sub

    Private _napocet As eNapocet
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tFifoPohyb), "EcoSunDataRes", "PocetMJ", "Počet MJ")> _
    Public Property PocetMJ As Decimal
        Get
            Return _pocetMJ
        End Get
        Set(ByVal value As Decimal)
            ' The string passed to SetPropertyValue must match the property name, because change
            ' notifications carry that name. The same holds for every setter in this class.
            SetPropertyValue("PocetMJ", _pocetMJ, value)
        End Set
    End Property
    Private _pocetMJ As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tFifoPohyb), "EcoSunDataRes", "Napocet", "Nápočet")> _
    Public Property Napocet() As eNapocet
        Get
            Return _napocet
        End Get
        Set(ByVal value As eNapocet)
            SetPropertyValue("Napocet", _napocet, value)
        End Set
    End Property

    Private _obdobieMesiac As Integer
    ''' <summary>
    ''' Indexed asks XPO to create a database index on this column, which speeds up queries that
    ''' filter by the period.
    ''' </summary>
    <Indexed()> _
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tFifoPohyb), "EcoSunDataRes", "ObdobieMesiac", "Obdobie - mesiac")> _
    Public Property ObdobieMesiac() As Integer
        Get
            Return _obdobieMesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ObdobieMesiac", _obdobieMesiac, value)
        End Set
    End Property


    ''' <summary>
    ''' This and PrisloZVydaja can point at different tPolFifo rows. Because the collection end on
    ''' tPolFifo is Aggregated, deleting either referenced row deletes this record as well.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tFifoPohyb), "EcoSunDataRes", "ZapisNaPrijem", "Zápis na príjem")> _
    <Association("Fifo-Prijem")> _
    Public Property ZapisNaPrijem() As tPolFifo
        Get
            Return _zapisNaPrijem
        End Get
        Set(ByVal value As tPolFifo)
            SetPropertyValue("ZapisNaPrijem", _zapisNaPrijem, value)
        End Set
    End Property
    Private _zapisNaPrijem As tPolFifo

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tFifoPohyb), "EcoSunDataRes", "PrisloZVydaja", "Prišlo z výdaja")> _
    <Association("Fifo-Vydaj")> _
    Public Property PrisloZVydaja() As tPolFifo
        Get
            Return _prisloZVydaja
        End Get
        Set(ByVal value As tPolFifo)
            SetPropertyValue("PrisloZVydaja", _prisloZVydaja, value)
        End Set
    End Property
    Private _prisloZVydaja As tPolFifo

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
