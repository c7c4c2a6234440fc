' Table for EcoSunPravo of exempt-fee rows, as its table name states. Each row holds a sort order,
' a code of up to three characters, a reference to a tTypPravo case-file type, a description of up
' to ten characters and a Decimal fee. Typ has no Association attribute, so it is a one-way link
' to tTypPravo with no collection on the other side. Rows log by code.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunPravo), NazovTabulky("Oslobodený poplatok", ""), TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)> _
Public Class tTypSudnyPoplatokPravo : Inherits XpoEcoSun : Implements iPoradie

    ''' <summary>
    ''' The Decimal sort key required by iPoradie, indexed for ordered reads.
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tTypSudnyPoplatokPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Binds the row to the unit of work; Typ stays Nothing and Poplatok stays 0 until they are
    ''' assigned.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Kód
    ''' </summary>
    <Size(3), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tTypSudnyPoplatokPravo), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod As String

    <DXDisplayName(GetType(tTypSudnyPoplatokPravo), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' An unset Kod formats to an empty string rather than Nothing.
            Return String.Format("{0}", Kod)
        End Get
    End Property

    ''' <summary>
    ''' Typ spisu
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tTypSudnyPoplatokPravo), "EcoSunDataRes", "Typ", "Typ")> _
    Public Property Typ As tTypPravo

    ''' <summary>
    ''' Popis
    ''' </summary>
    <Size(10), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tTypSudnyPoplatokPravo), "EcoSunDataRes", "Popis", "Popis")> _
    Public Property Popis As String

    ''' <summary>
    ''' Poplatok
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tTypSudnyPoplatokPravo), "EcoSunDataRes", "Poplatok", "Poplatok")> _
    Public Property Poplatok As Decimal

End Class
