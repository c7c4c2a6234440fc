' Table of overhead flat-rate rows for EcoSunPravo. Each row pairs a code of up to four characters
' with a calculation base, an overhead flat-rate amount and a compensation for loss of time. All
' three amounts are Decimal values shown in the grid. Rows sort by iPoradieRiadku and identify
' themselves in the log by code.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunPravo), NazovTabulky("Režijný paušál", ""), TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)> _
Public Class tRezijnyPausalPravo : Inherits XpoEcoSun : Implements iPoradie

    ''' <summary>
    ''' The Decimal sort key required by iPoradie, indexed for ordered reads.
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tRezijnyPausalPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Binds the row to the given EcoSun unit of work; all three Decimal amounts start at 0.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Kód
    ''' </summary>
    <Size(4), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tRezijnyPausalPravo), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod As String

    <DXDisplayName(GetType(tRezijnyPausalPravo), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Formats Kod through {0}, so an unset code logs as an empty string, while a code such
            ' as "A1" logs as "A1".
            Return String.Format("{0}", Kod)
        End Get
    End Property

    ''' <summary>
    ''' Výpočtový základ
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tRezijnyPausalPravo), "EcoSunDataRes", "VypocZaklad", "Výpočtový základ")> _
    Public Property VypocZaklad As Decimal

    ''' <summary>
    ''' Réžijný paušál
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tRezijnyPausalPravo), "EcoSunDataRes", "RezijnyPausal", "Réžijný paušál")> _
    Public Property RezijnyPausal As Decimal

    ''' <summary>
    ''' Náhrada za stratu času
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tRezijnyPausalPravo), "EcoSunDataRes", "NahradaZaCas", "Náhrada za stratu času")> _
    Public Property NahradaZaCas As Decimal
End Class
