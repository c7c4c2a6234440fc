' Holds one component line with a card, a quantity and a price. From these it derives a line total
' and the quantity still missing from stock.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.PracovnaTabulka)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pracovná tabuľka pre tlač sumára komponentov", "Pracovná tabuľka pre tlač sumára komponentov")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakSumarKomponentov
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Persistent>
    Public Property SkladKarta As tKarta

    <Persistent>
    Public Property Mnozstvo As Decimal


    <Persistent>
    Public Property Cena As Decimal

    ''' <summary>
    ''' The total is an XPO alias of Cena*Mnozstvo, evaluated on each read, e.g. 2.5 times 4 gives
    ''' 10.
    ''' </summary>
    <PersistentAlias("Cena*Mnozstvo")>
    Public ReadOnly Property Spolu As Decimal
        Get
            Return Convert.ToDecimal(MyBase.EvaluateAlias("Spolu"))
        End Get
    End Property

    Public ReadOnly Property PotrebneObjednat As Decimal
        Get
            ' Returns the needed quantity beyond the card's current stock: 10 needed with stock 7
            ' gives 3, while stock of 10 or more gives 0. SkladKarta must be assigned before this
            ' is read.
            If Mnozstvo > SkladKarta.Stav Then
                Return Mnozstvo - SkladKarta.Stav
            End If
            Return 0
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
