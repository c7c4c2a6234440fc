' Caps the social-insurance assessment base of professional athletes and shares one monthly
' maximum among a person's several employment relationships. JeSportovyPomer decides whether the
' regime applies, and ObmedzZaklad caps a single base against a maximum prorated by insured days.
' Rozdel groups rows by period and fund, and hands out the remaining maximum relationship by
' relationship. It writes the resulting base, premium and contribution back into each row in
' place.
Imports System.ComponentModel.DataAnnotations

Public NotInheritable Class PamSportovePoistenie

    Public Shared Function JeSportovyPomer(ByVal typ As EnumPracovnyPomerTyp, ByVal rlfo As String, ByVal rok As Integer, ByVal stat As String) As Boolean
        ' The regime applies only from 2027 onward and only when all four conditions hold
        ' together.
        Return rok >= 2027 AndAlso stat = "SK" AndAlso typ = EnumPracovnyPomerTyp.Profesionálny_športovec AndAlso rlfo = "ZEC"
    End Function

    Public Shared Function ObmedzZaklad(ByVal zaklad As Decimal, ByVal maximum As Decimal, ByVal dniPoistenia As Integer, ByVal dniMesiaca As Integer, ByVal uzPouzityZaklad As Decimal) As Decimal
        If maximum <= 0 Then
            Throw New InvalidOperationException("Nie je nastavený maximálny vymeriavací základ profesionálneho športovca pre posudzované obdobie.")
        End If
        ' Requires a positive month length and 0 <= dniPoistenia <= dniMesiaca.
        If dniMesiaca <= 0 OrElse dniPoistenia < 0 OrElse dniPoistenia > dniMesiaca Then
            Throw New ArgumentOutOfRangeException(NameOf(dniPoistenia))
        End If

        ' Nie je prerataný mesiac - vezmeme plný max. vymeriavací základ mesiaca
        Dim maxProZamestnanec As Decimal = maximum
        If dniPoistenia < dniMesiaca Then
            ' mesiac je prerataný - denný maximálny základ (zaokrúhlený nadol na 2 des. miesta) krát počet dní poistenia
            maxProZamestnanec = Math.Floor(maximum / dniMesiaca * 100D) / 100D * dniPoistenia
        End If

        ' Vymeriavací základ a max. vym.základ nevyčerpaj
        Return Math.Min(
            Math.Max(0, zaklad),
            Math.Max(0, maxProZamestnanec - uzPouzityZaklad))
    End Function

    Public Shared Sub Rozdel(ByVal zaklady As IList(Of PamSportovyZakladSP))
        For Each g In zaklady.GroupBy(Function(x) New With {Key x.Obdobie, Key x.Fond})
            ' Groups without any athlete row are left untouched.
            If Not g.Any(Function(x) x.JeSportovyPomer) Then Continue For

            ' The shared cap is the smallest maximum stated on any row of the group.
            Dim zostatok As Decimal = g.Min(Function(x) x.MaximalnyVZOsoby)
            ' The largest relationship is served first, with ties broken by earliest start and
            ' then by Guid, so the order is deterministic.
            Dim q = g.GroupBy(Function(x) x.PracovnyPomer) _
                     .Select(Function(x) New With {
                                 .Riadky = x.ToList(),
                                 .Zaklad = x.Sum(Function(y) y.ZakladPredSubehom),
                                 .Od = x.Min(Function(y) y.PoistenieOd),
                                 .Oid = x.Key}) _
                     .OrderByDescending(Function(x) x.Zaklad) _
                     .ThenBy(Function(x) x.Od) _
                     .ThenBy(Function(x) x.Oid)

            For Each x In q
                ' For example, cap 1000 with bases 700 and 600 gives 700, then 300, and any later
                ' relationship gets 0.
                Dim dovod As Decimal = Math.Min(x.Zaklad, Math.Max(0, zostatok))
                zostatok -= dovod

                Dim podiel As Decimal = 0
                For i As Integer = 0 To x.Riadky.Count - 1
                    Dim y = x.Riadky(i)

                    Dim p As Decimal = 0 ' nulový základ nemá vplyv na podiely

                    ' posledný riadok dostane zvyšok, ostatné pomerný podiel
                    If x.Zaklad > 0 Then p = If(i = x.Riadky.Count - 1, dovod - podiel,
                        Math.Floor(dovod * y.ZakladPredSubehom / x.Zaklad * 100D) / 100D)

                    podiel += p

                    y.VyslednyZaklad = p
                    ' Rates are whole percentages and results are floored to cents: 1000.55 at 4
                    ' gives 40.02.
                    y.VyslednePoistne = Math.Floor(p * y.PercentoZamestnanec) / 100D
                    y.VysledneOSP = Math.Floor(p * y.PercentoOSP) / 100D
                    y.Prepocitany = True
                Next
            Next
        Next
    End Sub

End Class

''' <summary>
''' One row per relationship, period and fund, holding the inputs and the results that Rozdel
''' writes.
''' </summary>
Public Class PamSportovyZakladSP
    Public Property PracovnyPomer As Guid
    Public Property Obdobie As Date
    Public Property Fond As enumFondSP

    Public Property PoistenieOd As Date

    Public Property JeSportovyPomer As Boolean
    Public Property ZakladPredSubehom As Decimal
    Public Property MaximalnyVZOsoby As Decimal

    Public Property PovodnyZaklad As Decimal
    Public Property PovodnePoistne As Decimal
    Public Property PovodneOSP As Decimal
    Public Property PercentoZamestnanec As Decimal
    Public Property PercentoOSP As Decimal

    Public Property VyslednyZaklad As Decimal
    Public Property VyslednePoistne As Decimal
    Public Property VysledneOSP As Decimal

    Public Property Prepocitany As Boolean
    Public Property SpatnyPrepocet As Boolean

    Public Property Priloha As tVykazSocPoistPrilNepravidelny
End Class
