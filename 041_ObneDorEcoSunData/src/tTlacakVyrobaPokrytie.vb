' Holds one row of an order coverage printout per card and expedition date. Each row carries the
' quantity change, an accumulated balance, the customer, the item text and a source kind from
' eTypPokrytie. The caller fills every property after construction.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.PracovnaTabulka)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pracovná tabuľka pre tlač pokrytia objednávok výrobou", "Pracovná tabuľka pre tlač pokrytia objednávok výrobou")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakVyrobaPokrytie
    Inherits XpoEcoSun

    Public Enum eTypPokrytie
        Sklad
        OBJD
        VP
        OBJV
    End Enum

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    <Persistent>
    Public Property SkladKarta As tKarta

    ''' <summary>
    ''' The card is kept both as a reference and as its Oid, and nothing here keeps the two in step.
    ''' </summary>
    <Persistent>
    Public Property SkladKartaOid As Guid
    <Persistent>
    Public Property DatumExpedicie As Date

    ' Množstvo v zmene
    <Persistent>
    Public Property Zmena As Decimal

    'Akumulovaný zostatok 
    <Persistent>
    Public Property Zostatok As Decimal

    'Odberateľ organizácia
    <Persistent>
    Public Property Organizacia As tOrganizacia

    ''' <summary>
    ''' The Size attribute limits the item text to 100 characters.
    ''' </summary>
    <Persistent>
    <Size(100)>
    Public Property TextPolozky As String

    <Persistent>
    Public Property Typ As eTypPokrytie


    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
