' Builds a list of year-month periods starting from the application's current period, and provides
' text helpers that reorder period strings, keep only digits and parse decimal numbers written
' with either comma or dot separators. DajObdobiaRRRRMM fills ObdobieRRRRMM values, whose three
' parts are kept as strings. GetMzdovaPolozka only stores the unit of work and string given to its
' constructor.
Imports ObneDor.Fw.Base

Public Class FunkciePamEcosun
    Public Shared Function DajObdobiaRRRRMM(in_Uow As UnitOfWorkEcoSun) As List(Of ObdobieRRRRMM)
        Dim result As New List(Of ObdobieRRRRMM)
        Dim actualRokMesiac As Integer
        Dim actualRok As Integer
        Dim actualMesiac As Integer

        ' The first entry is the current ROT period copied as is, and the loop then adds the
        ' following months.
        actualRokMesiac = in_Uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac
        actualRok = in_Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger
        actualMesiac = in_Uow.AplikaciaDataEcoSun.ROT.Obdobie
        Dim c As New ObdobieRRRRMM
        c.RokMesiac = in_Uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac.ToString
        c.Rok = in_Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok
        c.Mesiac = in_Uow.AplikaciaDataEcoSun.ROT.Obdobie.ToString.PadLeft(2, "0"c)
        result.Add(c)

        ' Fourteen iterations, so the list always holds 15 periods. Month 12 rolls over to 01 and
        ' the year goes up by one.
        For i = 0 To 13
            actualMesiac = actualMesiac + 1
            If actualMesiac > 12 Then
                actualMesiac = 1
                actualRok = actualRok + 1
            End If
            c = New ObdobieRRRRMM
            c.RokMesiac = actualRok.ToString & actualMesiac.ToString.PadLeft(2, "0"c)
            c.Rok = actualRok.ToString
            c.Mesiac = actualMesiac.ToString.PadLeft(2, "0"c)

            result.Add(c)
        Next

        Return result
    End Function

    Public Shared Function VratObdobieRRRRMM(in_Retazec As String) As String
        If String.IsNullOrEmpty(in_Retazec) Then Return ""
        Dim s As String = VratIbaCisla(in_Retazec)
        ' Moves the first two digits to the end, so month-first input such as 051999 becomes
        ' 199905. Needs at least two digits, or Substring throws.
        Return s.Substring(2) & s.Substring(0, 2)
    End Function

    Public Shared Function VratIbaCisla(in_Retazec As String) As String
        Return New String(in_Retazec.Where(AddressOf Char.IsDigit).ToArray)
    End Function
    Public Shared Function ParseCislo(in_Cislo As String) As Decimal
        If String.IsNullOrWhiteSpace(in_Cislo) Then Return 0

        Dim value As String = New String(in_Cislo.Where(
                                         Function(c) Char.IsDigit(c) Or c = "," Or c = "."
                                         ).ToArray)
        If String.IsNullOrWhiteSpace(value) Then Return 0

        Dim lastCarkaIndex As Integer = value.LastIndexOf(","c)
        Dim lastBodkaIndex As Integer = value.LastIndexOf("."c)

        ' When both separators appear, the one that comes last is the decimal mark and the other
        ' is dropped as grouping, so 1.234,5 and 1,234.5 both become 1234 and 5.
        If lastCarkaIndex > -1 AndAlso lastBodkaIndex > -1 Then
            If lastCarkaIndex > lastBodkaIndex Then
                'odstran bodky
                value = value.Replace(".", "")
            Else
                'odstran carky
                value = value.Replace(",", "")
            End If
        End If
        ' A lone dot is turned into a comma, so later steps only deal with commas.
        If value.Contains(".") AndAlso Not value.Contains(",") Then value = value.Replace("."c, ","c)
        Dim valueSplit As String() = value.Split(","c)
        ' With several commas, only the first two groups are kept, so 1,2,3 becomes 1,2.
        If valueSplit.Length > 2 Then
            value = valueSplit(0) & "," & valueSplit(1)
        End If

        Dim result As Decimal
        If Decimal.TryParse(value, result) Then
            Return result
        End If

        ' Text that cannot be parsed gives 0, the same as empty input.
        Return 0
    End Function
End Class

Public Structure ObdobieRRRRMM
    Public Property RokMesiac As String
    Public Property Rok As String
    Public Property Mesiac As String
End Structure

Friend Class GetMzdovaPolozka
    Private _uow As UnitOfWorkEcoSun
    Private _mPolozka As String

    Sub New(uow As UnitOfWorkEcoSun, mPolozka As String)
        _uow = uow
        _mPolozka = mPolozka
    End Sub


End Class
