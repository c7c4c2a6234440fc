' Holds one row of a print report on jobs whose stock balance is negative: the responsible person,
' the job's number, name, start and end dates, the item's number and name, and the remaining
' balance. NonPersistent keeps the class out of the database, so instances live only in the unit
' of work they are created with and every value must be set by the caller.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Tlacak pozíc so zápornými stavmi Zákaziek na sklade
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoAccount)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NonPersistent>
<NazovTabulky("Pomocná tabuľka pre tlač Zákaziek so záporným stavom", "Pomocná tabuľka pre tlač Zákaziek so záporným stavom")>
Public Class tTlacakPolozkaZapornyStav
    Inherits XPObjectObneDor

    ''' <summary>
    ''' The session only hosts change tracking here; because the class is not persistent, committing
    ''' the unit of work writes no row for it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Vlastnosti"
    ''' <summary>
    ''' Every setter goes through SetPropertyValue, which raises change notifications for the
    ''' property named by NameOf.
    ''' </summary>
    Private _zodpovednyMeno As String

    Public Property ZodpovednyMeno As String
        Get
            Return _zodpovednyMeno
        End Get
        Set
            SetPropertyValue(NameOf(ZodpovednyMeno), _zodpovednyMeno, Value)
        End Set
    End Property

    Private _cisloZakazky As String

    Public Property CisloZakazky As String
        Get
            Return _cisloZakazky
        End Get
        Set
            SetPropertyValue(NameOf(CisloZakazky), _cisloZakazky, Value)
        End Set
    End Property

    Private _nazovZakazky As String

    Public Property NazovZakazky As String
        Get
            Return _nazovZakazky
        End Get
        Set
            SetPropertyValue(NameOf(NazovZakazky), _nazovZakazky, Value)
        End Set
    End Property

    Private _datumZacatia As Date

    Public Property DatumZacatia As Date
        Get
            Return _datumZacatia
        End Get
        Set
            SetPropertyValue(NameOf(DatumZacatia), _datumZacatia, Value)
        End Set
    End Property

    Private _datumUkoncenia As Date

    Public Property DatumUkoncenia As Date
        Get
            Return _datumUkoncenia
        End Get
        Set
            SetPropertyValue(NameOf(DatumUkoncenia), _datumUkoncenia, Value)
        End Set
    End Property

    Private _cisloPolozky As String

    Public Property CisloPolozky As String
        Get
            Return _cisloPolozky
        End Get
        Set
            SetPropertyValue(NameOf(CisloPolozky), _cisloPolozky, Value)
        End Set
    End Property

    Private _nazovPolozky As String

    Public Property NazovPolozky As String
        Get
            Return _nazovPolozky
        End Get
        Set
            SetPropertyValue(NameOf(NazovPolozky), _nazovPolozky, Value)
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any value; no sign check is made here, so a zero or positive balance is
    ''' stored as given.
    ''' </summary>
    Private _zostatok As Decimal

    Public Property Zostatok As Decimal
        Get
            Return _zostatok
        End Get
        Set
            SetPropertyValue(NameOf(Zostatok), _zostatok, Value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Returns an empty string, so the row adds no text wherever LogString is used.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
