' Represents one report row that is never saved, built from a source invoice item and a catalog
' product and numbered by its position. It keeps running totals of returned, damaged and scrapped
' quantities for that row. The constructor fixes the item, the product and the number.
' PridajMnozstvo then adds counts, and the weight properties multiply those counts by the
' product's unit weight. Card, name and note come straight from the source item and are empty when
' no item is set.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Rozlíšená položka evidencie návratiek - jedna unikátna kombinácia 
''' produkt + nosič + VO + FS, s rozpadom počtov návratiek
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakNavratkaWelsalioPolozka
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Vytvorí rozlíšenú položku
    ''' </summary>
    ''' <param name="zdroj">Zdrojová položka faktúry</param>
    ''' <param name="katalog">Produkt</param>
    ''' <param name="poradie">Poradové číslo riadku od 1</param>
    Public Sub New(session As UnitOfWorkSun, zdroj As tPolFS, katalog As tKatalog, poradie As Integer)
        ' Chains to the session constructor first, so the base object is bound to the session
        ' before the row's fields are assigned.
        Me.New(session)
        _Polozka = zdroj
        _Katalog = katalog
        _Cislo = poradie
    End Sub

   
    Public ReadOnly Property Polozka As tPolFS

    Public ReadOnly Property Katalog As tKatalog

    Public ReadOnly Property Cislo As Integer

    Public ReadOnly Property PoradieRiadku As Decimal
        Get
            ' Gives the integer row number as a Decimal for reporting; for example, 3 becomes 3D.
            Return CDec(Cislo)
        End Get
    End Property


    Public ReadOnly Property SkladKarta As tKarta
        Get
            Return Polozka?.SkladKarta
        End Get
    End Property
    Public ReadOnly Property Nazov As String
        Get
            Return Polozka?.Nazov
        End Get
    End Property

    Public ReadOnly Property MJ As tMJ
        Get
            ' Uses the product's unit when it is set, and falls back to the source item's unit
            ' when there is no product or the product has no unit.
            Return If(Katalog?.MJ, Polozka?.MJ)
        End Get
    End Property

    Public ReadOnly Property Poznamka As String
        Get
            Return Polozka?.Poznamka
        End Get
    End Property


    Private _vratene As Decimal
    Public ReadOnly Property Vratene As Decimal
        Get
            Return _vratene
        End Get
    End Property

    Private _poskodene As Decimal
    Public ReadOnly Property Poskodene As Decimal
        Get
            Return _poskodene
        End Get
    End Property


    Private _srot As Decimal
    Public ReadOnly Property Srot As Decimal
        Get
            Return _srot
        End Get
    End Property


    Public ReadOnly Property Hmotnost As Decimal
        Get
            ' Multiplies the returned count by the product's unit weight, or by zero when there is
            ' no product; for example, 4 returned at 2.5 gives 10.
            Return Vratene * (If(Katalog Is Nothing, Decimal.Zero, Katalog.Hmotnost))
        End Get
    End Property

    Public ReadOnly Property HmotnostPoskodene As Decimal
        Get
            Return Poskodene * (If(Katalog Is Nothing, Decimal.Zero, Katalog.Hmotnost))
        End Get
    End Property

    Public ReadOnly Property HmotnostSrot As Decimal
        Get
            Return Srot * (If(Katalog Is Nothing, Decimal.Zero, Katalog.Hmotnost))
        End Get
    End Property


    ''' <summary>
    ''' Adds to the running totals rather than replacing them, so repeated calls for the same
    ''' combination sum up. Nothing resets the totals, so each new row needs a fresh instance.
    ''' </summary>
    Friend Sub PridajMnozstvo(vratene As Decimal, poskodene As Decimal, srot As Decimal)

        _vratene += vratene
        _poskodene += poskodene
        _srot += srot

    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Gives this row no log text.
            Return String.Empty
        End Get
    End Property

End Class
