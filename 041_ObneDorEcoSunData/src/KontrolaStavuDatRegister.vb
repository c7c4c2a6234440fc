''' <summary>
''' Written from its callers (KontrolyStavuDatEcoSun, 014 WizardNastavenia): the data-state check
''' rules in the order they were added. Spusti runs those of the given areas (all when none is
''' given) and gives one result a rule. A rule whose prerequisite did not pass is
''' skipped.
''' </summary>
Public Class KontrolaStavuDatRegister

    Private ReadOnly _Pravidla As New List(Of KontrolaStavuDatPravidlo)

    Public ReadOnly Property Pravidla As IReadOnlyList(Of KontrolaStavuDatPravidlo)
        Get
            Return _Pravidla
        End Get
    End Property

    Public Sub Pridaj(ByVal pPravidlo As KontrolaStavuDatPravidlo)
        _Pravidla.Add(pPravidlo)
    End Sub

    Public Function Spusti(ByVal k As KontrolaStavuDatKontext, ByVal ParamArray oblasti() As String) As List(Of KontrolaStavuDatVysledok)
        Dim vysledky As New List(Of KontrolaStavuDatVysledok)
        Dim stavy As New Dictionary(Of String, eKontrolaStav)(StringComparer.OrdinalIgnoreCase)
        For Each p In _Pravidla
            If Not PatriDoOblasti(p, oblasti) Then Continue For
            Dim stav As eKontrolaStav
            If p.Predpoklady IsNot Nothing AndAlso p.Predpoklady.Any(Function(kod) Not VratStav(kod, stavy, k).Equals(eKontrolaStav.OK)) Then
                stav = eKontrolaStav.Preskočené
            Else
                stav = Vyhodnot(p, k)
            End If
            If p.Kod IsNot Nothing Then stavy(p.Kod) = stav
            vysledky.Add(New KontrolaStavuDatVysledok With {.Kod = p.Kod, .Nazov = p.Nazov, .Oblast = p.Oblast, .Stav = stav, .Zavaznost = p.Zavaznost, .Sprava = p.Sprava})
        Next
        Return vysledky
    End Function

    ''' <summary>
    ''' A prerequisite outside the areas being run is evaluated on its own.
    ''' </summary>
    Private Function VratStav(ByVal kod As String, ByVal stavy As Dictionary(Of String, eKontrolaStav), ByVal k As KontrolaStavuDatKontext) As eKontrolaStav
        Dim stav As eKontrolaStav
        If stavy.TryGetValue(kod, stav) Then Return stav
        Dim p = _Pravidla.FirstOrDefault(Function(x) String.Equals(x.Kod, kod, StringComparison.OrdinalIgnoreCase))
        If p Is Nothing Then Return eKontrolaStav.Preskočené
        stavy(kod) = eKontrolaStav.Preskočené
        If p.Predpoklady IsNot Nothing AndAlso p.Predpoklady.Any(Function(x) Not VratStav(x, stavy, k).Equals(eKontrolaStav.OK)) Then
            stav = eKontrolaStav.Preskočené
        Else
            stav = Vyhodnot(p, k)
        End If
        stavy(kod) = stav
        Return stav
    End Function

    Private Shared Function Vyhodnot(ByVal p As KontrolaStavuDatPravidlo, ByVal k As KontrolaStavuDatKontext) As eKontrolaStav
        Return If(p.Vyhodnot(k), eKontrolaStav.OK, eKontrolaStav.Chyba)
    End Function

    ''' <summary>
    ''' An area given as "SHOP" takes in "SHOP.Predaj" too.
    ''' </summary>
    Private Shared Function PatriDoOblasti(ByVal p As KontrolaStavuDatPravidlo, ByVal oblasti() As String) As Boolean
        If oblasti Is Nothing OrElse oblasti.Length = 0 Then Return True
        If p.Oblast Is Nothing Then Return False
        Return oblasti.Any(Function(o) o IsNot Nothing AndAlso (String.Equals(p.Oblast, o, StringComparison.OrdinalIgnoreCase) OrElse p.Oblast.StartsWith(o & ".", StringComparison.OrdinalIgnoreCase)))
    End Function

End Class
