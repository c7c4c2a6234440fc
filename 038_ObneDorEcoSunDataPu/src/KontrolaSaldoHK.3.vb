' Helpers for a check that compares subledger movements against general-ledger entries. Movements
' and entries are each summed per organization, and optionally per variable symbol. The
' differences are then tested against a tolerance. String keys identify each movement, and
' matching movements are copied as rows into the result's source table. A Parametre instance must
' pass Over before its year and period range are relied on.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports ObneDor.Fw.Base

Partial Public Class KontrolaSaldoHk

    ''' <summary>
    ''' Adds one row per movement, labelled "Saldo / zdroj". The value order must match the column
    ''' order of vysl.Podklady. The period comes from Obdobie using param, so it can depend on the
    ''' parameters. The date is fixed to dd.MM.yyyy whatever the current culture is.
    ''' </summary>
    Private Shared Sub PridajPodklad(vysl As Vysledok, key As String, p As Pohyb, cisloUctu As String, param As Parametre)
        vysl.Podklady.Rows.Add(key, "Saldo / zdroj", cisloUctu, Obdobie(p, param), p.ObdobieDatum, p.Partner, p.VS, p.Doklad, p.Datum.ToString("dd.MM.yyyy"), p.MD, p.Dal, p.Predpis, p.Uhrada, p.Mena, p.MdCM, p.DalCM, p.Poznamka, p.Oid, p.SaldoOid, p.DennikOid, p.ZdrojOid, p.ZdrojTabulka, p.RokZdroja, p.UcetOid)
    End Sub

    ''' <summary>
    ''' The VS length goes in front so the key cannot be misread when VS itself contains colons. For
    ''' example, VS "1:2" gives "…:3:1:2:EUR". A null VS becomes length 0 and an empty value.
    ''' </summary>
    Private Shared Function Identita(org As Guid, vs As String, mena As String) As String
        Return org.ToString() & ":" & If(vs, "").Length.ToString() & ":" & vs & ":" & mena
    End Function

    Private Shared Function HeuristickyKluc(ucetOid As Guid, org As Guid, vs As String, mena As String, cisloObdobia As Integer, md As Decimal, dal As Decimal) As String
        ' Amounts use the invariant culture, so 12.5 is always written "12.5" and not "12,5". This
        ' keeps keys comparable on any machine.
        Return ucetOid.ToString() & ":" & Identita(org, vs, mena) & ":" & cisloObdobia.ToString() & ":" & md.ToString(CultureInfo.InvariantCulture) & ":" & dal.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ClenenieNesuhlasi(pohyby As IEnumerable(Of Pohyb), zapisy As IEnumerable(Of Zapis), tolerancia As Decimal, poVS As Boolean) As Boolean
        ' The tolerance applies only here, to the absolute difference. With tolerance 0.01, a
        ' difference of exactly 0.01 is not reported.
        Return RozdielyClenenia(pohyby, zapisy, poVS).Any(Function(r) Math.Abs(r.MD) > tolerancia OrElse Math.Abs(r.Dal) > tolerancia)
    End Function

    Private Shared Function RozdielyClenenia(pohyby As IEnumerable(Of Pohyb), zapisy As IEnumerable(Of Zapis), poVS As Boolean) As List(Of RozdielClenenia)
        Dim rozdiely As New List(Of RozdielClenenia)
        ' Both sides use anonymous types whose fields are marked Key, so equal Org and VS values
        ' count as the same dictionary key. When poVS is False, VS becomes "" and the grouping is
        ' by organization only.
        Dim sumyPohybov = pohyby.GroupBy(Function(x) New With {Key .Org = x.OrganizaciaOid, Key .VS = If(poVS, x.VS, "")}).ToDictionary(Function(g) g.Key, Function(g) Tuple.Create(g.Sum(Function(x) x.MD), g.Sum(Function(x) x.Dal)))
        Dim sumyZapisov = zapisy.GroupBy(Function(x) New With {Key .Org = x.OrganizaciaOid, Key .VS = If(poVS, x.VS, "")}).ToDictionary(Function(g) g.Key, Function(g) Tuple.Create(g.Sum(Function(x) x.MD), g.Sum(Function(x) x.Dal)))
        ' The union of keys covers groups found on one side only. The missing side is treated as
        ' zero sums.
        For Each r In sumyPohybov.Keys.Union(sumyZapisov.Keys)
            Dim s As Tuple(Of Decimal, Decimal) = If(sumyPohybov.ContainsKey(r), sumyPohybov(r), Tuple.Create(0D, 0D))
            Dim z As Tuple(Of Decimal, Decimal) = If(sumyZapisov.ContainsKey(r), sumyZapisov(r), Tuple.Create(0D, 0D))
            ' This comparison is exact. The difference is entries minus movements. For example,
            ' movements MD 100 and entries MD 90 give MD −10.
            If z.Item1 <> s.Item1 OrElse z.Item2 <> s.Item2 Then
                rozdiely.Add(New RozdielClenenia With {.OrganizaciaOid = r.Org, .VS = r.VS, .MD = z.Item1 - s.Item1, .Dal = z.Item2 - s.Item2})
            End If
        Next
        Return rozdiely
    End Function

    Private Class RozdielClenenia
        Public Property OrganizaciaOid As Guid
        Public Property VS As String
        Public Property MD As Decimal
        Public Property Dal As Decimal
    End Class

    Public Class Parametre
        Public Property Rok As AppRok
        Public Property ObdobieOd As Integer = 0
        Public Property ObdobieDo As Integer = 12
        Public Property MaskaUctu As String = "*"
        Public Property PodlaDatumu As Boolean
        Public Property Tolerancia As Decimal

        Public Sub Over()
            ' Rok is checked for Nothing first, because the later checks read its properties.
            If Rok Is Nothing OrElse Rok.RokuZaciatok = Nothing OrElse Rok.RokuKoniec < Rok.RokuZaciatok Then
                Throw New ArgumentException("Vyberte platný účtovný rok.")
            End If
            ' More than 12 periods is rejected, since the ledger has only 12 monthly columns.
            If Rok.PocetObdobi > 12 Then
                Throw New ArgumentException("Hlavná kniha má 12 mesačných stĺpcov. Tento rozsah roka nemožno touto kontrolou úplne overiť.")
            End If
            ' Valid periods run from 0, the opening period, up to Rok.PocetObdobi. Od must not
            ' exceed Do.
            If ObdobieOd < 0 OrElse ObdobieDo > Rok.PocetObdobi OrElse ObdobieDo < ObdobieOd Then
                Throw New ArgumentException("Obdobia musia byť v rozsahu 00 až posledné obdobie roka.")
            End If
            If Tolerancia < 0D OrElse Tolerancia > 1D Then
                Throw New ArgumentException("Tolerancia musí byť v rozsahu 0 až 1 v účtovnej mene.")
            End If
            ' A Nothing mask is treated as empty and passes. Only digits, *, ?, semicolons, commas
            ' and spaces are allowed.
            If Not Regex.IsMatch(If(MaskaUctu, ""), "^[0-9*?;, ]*$") Then
                Throw New ArgumentException("Maska účtov môže obsahovať číslice, * a ?; viac masiek oddeľte bodkočiarkou.")
            End If
        End Sub

        Public Function VyhovujeMaske(cislo As String) As Boolean
            Return ZodpovedaMaske(cislo, MaskaUctu)
        End Function
    End Class

    Public Class Ucet
        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Nazov As String
        Public Property Saldokontny As Boolean
        Public Property Typ As eTypUctu
    End Class

    Partial Public Class Pohyb

        Public Property Oid As Guid
        Public Property SaldoOid As Guid
        Public Property UcetOid As Guid
        Public Property OrganizaciaOid As Guid
        Public Property Partner As String
        Public Property VS As String
        Public Property Doklad As String
        Public Property Datum As Date
        Public Property UctovnyDatum As Date
        Public Property Obdobie As Integer
        Public Property ObdobieDatum As Integer
        Public Property MD As Decimal
        Public Property Dal As Decimal
        Public Property Predpis As Decimal
        Public Property Uhrada As Decimal
        Public Property Mena As String
        Public Property MdCM As Decimal
        Public Property DalCM As Decimal
        Public Property DennikDokladOid As Guid
        Public Property DennikOid As Guid
        Public Property GroupOid As Guid
        Public Property ZdrojOid As Guid
        Public Property ZdrojTabulka As String
        Public Property RokZdroja As String
        Public Property Poznamka As String
        ''' <summary>
        ''' Both flags default to True, so a movement counts as having accounting effect and as
        ''' verified unless it is set otherwise.
        ''' </summary>
        Public Property UctovnyUcinok As Boolean = True
        Public Property Overene As Boolean = True

    End Class

End Class
