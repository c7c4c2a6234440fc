Imports System.Text
Imports ObneDor.FiscalModul.Emulator.Extensions

Namespace Data
''' <summary>
''' Written from its callers (StavPokladne, Pokladna): the register's takings since the last closing (or in
''' total): receipts, invoice payments, cash deposits and withdrawals, each a count and a sum, and the cash
''' in the drawer. Serializable, as part of the saved register state.
''' </summary>
<Serializable>
Public Class FinancnaStatistika

    ''' <summary>One line of the statistics: how many and how much.</summary>
    <Serializable>
    Public Class Polozka
        Public Property Pocet As UInteger
        Public Property Suma As Decimal

        Public Sub Pridaj(suma As Decimal, pocet As UInteger)
            Me.Suma += suma
            Me.Pocet += pocet
        End Sub

        Public Sub Nastav(aPolozka As Polozka)
            Suma = aPolozka.Suma
            Pocet = aPolozka.Pocet
        End Sub
    End Class

    Public ReadOnly Property Obrat As New Polozka
    Public ReadOnly Property UhradaFaktur As New Polozka
    Public ReadOnly Property HotovostVklad As New Polozka
    Public ReadOnly Property HotovostVyber As New Polozka
    ''' <summary>Cash taken in by receipts and invoice payments (cash paid less change).</summary>
    Public ReadOnly Property HotovostPredaj As New Polozka

    ''' <summary>Cash in the drawer: cash taken in, plus deposits, less withdrawals.</summary>
    Public ReadOnly Property Zostatok As Decimal
        Get
            Return HotovostPredaj.Suma + HotovostVklad.Suma - HotovostVyber.Suma
        End Get
    End Property

    ''' <summary>Counts a document: an invoice payment or a sale, and its cash.</summary>
    Public Sub Pridaj(aDoklad As PokladnicnyDoklad)
        Dim lSuma As Decimal = aDoklad.Polozky.Sum(Function(p) p.CenaSumar)
        If aDoklad.TypDokladu.JeToFaktura Then
            UhradaFaktur.Pridaj(lSuma, 1)
        Else
            Obrat.Pridaj(lSuma, 1)
        End If
        If aDoklad.Platidla IsNot Nothing AndAlso aDoklad.Platidla.Zoznam IsNot Nothing Then
            Dim lHotovost = aDoklad.Platidla.Zoznam.Where(Function(p) p.Typ = Platidla.Platidlo.eTypPlatidla.Hotovost).
                Sum(Function(p) If(p.Druh = Platidla.Platidlo.eDruhPlatidla.Vydavok, -p.Ciastka, p.Ciastka))
            HotovostPredaj.Pridaj(lHotovost, 1)
        Else
            HotovostPredaj.Pridaj(lSuma, 1)
        End If
    End Sub

    ''' <summary>Adds another statistics (e.g. the day's into the total).</summary>
    Public Sub Pridaj(aStatistika As FinancnaStatistika)
        Obrat.Pridaj(aStatistika.Obrat.Suma, aStatistika.Obrat.Pocet)
        UhradaFaktur.Pridaj(aStatistika.UhradaFaktur.Suma, aStatistika.UhradaFaktur.Pocet)
        HotovostVklad.Pridaj(aStatistika.HotovostVklad.Suma, aStatistika.HotovostVklad.Pocet)
        HotovostVyber.Pridaj(aStatistika.HotovostVyber.Suma, aStatistika.HotovostVyber.Pocet)
        HotovostPredaj.Pridaj(aStatistika.HotovostPredaj.Suma, aStatistika.HotovostPredaj.Pocet)
    End Sub

    ''' <summary>Takes over the values of another statistics.</summary>
    Public Sub Nastav(aStatistika As FinancnaStatistika)
        Obrat.Nastav(aStatistika.Obrat)
        UhradaFaktur.Nastav(aStatistika.UhradaFaktur)
        HotovostVklad.Nastav(aStatistika.HotovostVklad)
        HotovostVyber.Nastav(aStatistika.HotovostVyber)
        HotovostPredaj.Nastav(aStatistika.HotovostPredaj)
    End Sub

    Public Sub Vynuluj()
        Nastav(New FinancnaStatistika)
    End Sub

    ''' <summary>The closing's table rows: description, count and sum (42 characters a line).</summary>
    Public Function ToPrintString() As String
        Dim vSb As New StringBuilder
        vSb.AppendLine($"{"Obrat",-16}{Obrat.Pocet,5}{Obrat.Suma,21:N2}")
        vSb.AppendLine($"{"Úhrady faktúr",-16}{UhradaFaktur.Pocet,5}{UhradaFaktur.Suma,21:N2}")
        vSb.AppendLine($"{"Vklad",-16}{HotovostVklad.Pocet,5}{HotovostVklad.Suma,21:N2}")
        vSb.Append($"{"Výber",-16}{HotovostVyber.Pocet,5}{HotovostVyber.Suma,21:N2}")
        Return vSb.ToString()
    End Function

    Public Overrides Function ToString() As String
        Return $"{ToPrintString()}{vbNewLine}{"Zostatok",-21}{Zostatok,21:N2}"
    End Function
End Class
End Namespace
