' Splits limited amounts among payroll deduction items, raising each item's Zrazene toward its
' Zrazit within the cap that MaxSumaTretiny gives for an item's kind and a third. The steps share
' the class field Pouzite as the running total used against that cap: VyzivneDruhaTretina resets
' it to zero, while ZrazkyPodlaPoradia2022 and ZrazkyPodlaDruhu only add to it. Each step takes
' the list ByRef and hands back a rebuilt or reordered list. Grouped items share the cap in
' proportion to Zrazit or to the unpaid balance, and the last one absorbs rounding.
' DlzneVyzivnePresunDoBezneho then shifts already deducted amounts between paired kinds without
' touching Pouzite.
Imports ObneDor.Fw.Data.Definicie
Imports ObneDor.EcoSun.Data.Tables
Imports ObneDor.EcoSun.Data.Finstat
Imports ObneDor.EcoSun.Data.Utility
Imports DevExpress.Office.Utils
Imports System.Windows.Documents
Imports ObneDor.EcoSun.Data.Enumerators

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Funkcie pre jednotlivé kroky"

    ''' <summary>
    ''' Zráža aktuálna 3 lubovolne z 1. a 2. tretiny v jednej sume
    ''' </summary>
    Private Sub VyzivneDruhaTretina(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky))

        ' The result is built in Docasna. On the first pass items are appended; on a second pass
        ' (Brala) the entries already appended are overwritten at the same index.
        Dim Docasna As List(Of VypocitaneZrazky) = New List(Of VypocitaneZrazky)

        ' Items are taken in ascending Druh order, so kinds 0 to 3, which this step distributes,
        ' come first and higher kinds are copied through unchanged.
        Dim Zoznam As IOrderedEnumerable(Of VypocitaneZrazky) = in_ZoznamZrazok.OrderBy(Function(x) x.Druh)
        Dim MaxSumaVTrecine As Decimal = 0
        Dim PocetZrazok As Integer = 0
        Dim SumaZrazokIn As Decimal = 0
        Dim NovaZrazka As VypocitaneZrazky = Nothing
        Dim Nahradne As Decimal = 0
        Dim BezneVyzivne As Decimal = 0
        ' Brala starts False and marks the second pass, which is entered only when the first pass
        ' had to lower the cap to a smaller kind limit.
        Dim Brala As Boolean
        Dim Aktualna As Decimal = 0
        Dim VTomtoBode As Boolean = True

        ' Pouzite is the class-level running total used against the cap, and this step starts it
        ' from zero.
        Pouzite = 0
        For i = 0 To Zoznam.Count - 1
            VTomtoBode = True
            If Zoznam(i).Druh < 4 Then
                If i > 0 Then
                    ' This loop acts as a plain If. After the first position, an item of kind 0 or
                    ' 1 jumps straight to Next and is not added to Docasna, so such items reach
                    ' the result only by being taken into a group that starts earlier.
                    Do While Zoznam(i).Druh < 2
                        GoTo Pokracuj_i_Tajny
                    Loop
                End If

                PocetZrazok = 0
                SumaZrazokIn = 0
                ' On the second pass the cap becomes MaxZrazka.Vyzivne2 less what was already
                ' used. Aktualna restarts so that the last item of the group gets that cap less
                ' what this pass itself has given.
                If Brala Then
                    MaxSumaVTrecine = MaxZrazka.Vyzivne2 - Pouzite
                    Nahradne = 0
                    Aktualna = 0
                Else
                    MaxSumaVTrecine = MaxSumaTretiny(CType(Zoznam(i).Druh, enumDruhZrazkyPovinne), 2)
                End If
                ' Collects consecutive items of kinds below 4 starting at i. The bound stops one
                ' short of the last element, so the final item never joins a group. On the second
                ' pass only kind 0 items are taken; on the first, a group starting with kind 0
                ' stops at the first item of kind 2 or 3.
                Do While (i + PocetZrazok) < Zoznam.Count - 1 And
                    Zoznam(i).Druh < 4 And
                    Zoznam(i + PocetZrazok).Druh < 4
                    If Brala Then
                        If Zoznam(i + PocetZrazok).Druh <> 0 Then
                            Exit Do
                        End If
                    Else
                        If Zoznam(i).Druh = 0 And
                        Zoznam(i + PocetZrazok).Druh > 1 Then
                            Exit Do
                        End If
                    End If
                    SumaZrazokIn = SumaZrazokIn + Zoznam(i + PocetZrazok).Zrazit
                    ' The cap is lowered to the smallest kind limit met in the group, and Nahradne
                    ' keeps the amount cut. For example, limits 500 and then 300 give a cap of 300
                    ' and Nahradne 200.
                    If Not Brala Then
                        If MaxSumaVTrecine > MaxSumaTretiny(CType(Zoznam(i + PocetZrazok).Druh, enumDruhZrazkyPovinne), 2) Then
                            Nahradne = MaxSumaVTrecine - MaxSumaTretiny(CType(Zoznam(i + PocetZrazok).Druh, enumDruhZrazkyPovinne), 2)
                            MaxSumaVTrecine = MaxSumaTretiny(CType(Zoznam(i + PocetZrazok).Druh, enumDruhZrazkyPovinne), 2)
                        End If
                    End If
                    PocetZrazok += +1
                Loop

                ' Shares are split when the group has more than one item, and always on the second
                ' pass.
                If PocetZrazok > 1 Or Brala Then

                    ' PocetZrazok now holds the index just past the group, so the loop below walks
                    ' i across the group.
                    PocetZrazok = PocetZrazok + i
                    Do While i < PocetZrazok
                        If Brala Then
                            NovaZrazka = Docasna(i)
                        Else
                            NovaZrazka = Zoznam(i)
                        End If

                        ' The last item of the group takes what remains of the cap, which absorbs
                        ' rounding; the others get Zrazit times cap over the group total, rounded
                        ' to cents. With Pouzite 0, Zrazit 100 and 300 against a cap of 200 give
                        ' 50 to the first item, and the last gets 200 - 50 = 150.
                        If PocetZrazok = i + 1 Then
                            If Not Brala Then
                                BezneVyzivne = MaxSumaVTrecine - Pouzite
                            Else
                                BezneVyzivne = MaxSumaVTrecine - Aktualna
                            End If

                        Else
                            If SumaZrazokIn <> 0 Then
                                BezneVyzivne = Math.Round(NovaZrazka.Zrazit * MaxSumaVTrecine / SumaZrazokIn, 2, MidpointRounding.AwayFromZero)
                            Else
                                BezneVyzivne = 0
                            End If
                        End If
                        ' A share is never larger than the item's unpaid balance.
                        If NovaZrazka.Zrazit - NovaZrazka.Zrazene < BezneVyzivne Then
                            BezneVyzivne = NovaZrazka.Zrazit - NovaZrazka.Zrazene
                        End If


                        NovaZrazka.Zrazene += BezneVyzivne

                        Pouzite += BezneVyzivne
                        Aktualna += BezneVyzivne


                        ' The second pass replaces the entry written on the first pass at the same
                        ' index instead of appending.
                        If Brala Then
                            Docasna.RemoveAt(i)
                            Docasna.Insert(i, NovaZrazka)
                        Else
                            Docasna.Add(NovaZrazka)
                        End If
                        VTomtoBode = False

                        i += 1
                    Loop
                    ' Steps back one so that Next lands on the first item after the group.
                    i = i - 1

                    ' When the cap was lowered, i becomes the group end minus one minus the group
                    ' end, which is always -1. Next therefore restarts the scan at index 0 with
                    ' Brala set, and that pass reads Docasna by index. For a group 3..4 the end is
                    ' 5, so i = 4 - 5 = -1.
                    If Nahradne > 0 Then
                        i = i - PocetZrazok
                        Brala = True
                        Nahradne = 0
                    Else
                        Brala = False
                    End If
                    Continue For
                Else
                    ' A single item gets its unpaid balance, capped at what the cap leaves after
                    ' Pouzite. A negative remainder leaves the item unchanged, because only
                    ' positive amounts are added.
                    NovaZrazka = Zoznam(i)
                    If (NovaZrazka.Zrazit - NovaZrazka.Zrazene) > 0 Then
                        SumaZrazokIn = IIf((NovaZrazka.Zrazit - NovaZrazka.Zrazene) > (MaxSumaVTrecine - Pouzite), MaxSumaVTrecine - Pouzite, NovaZrazka.Zrazit - NovaZrazka.Zrazene)
                    Else
                        SumaZrazokIn = 0
                    End If
                    If SumaZrazokIn > 0 Then
                        NovaZrazka.Zrazene += SumaZrazokIn
                        Pouzite += SumaZrazokIn
                    End If

                    Docasna.Add(NovaZrazka)
                    VTomtoBode = False
                End If
            End If

            ' Items not handled above, such as kinds 4 and up, go to the result unchanged.
            If VTomtoBode Then
                Docasna.Add(Zoznam(i))
                VTomtoBode = False
            End If
Pokracuj_i_Tajny:
        Next

        ' VTomtoBode is still True here only when the last iteration jumped to Next, and in that
        ' case the last sorted item is added.
        If VTomtoBode Then
            Docasna.Add(Zoznam(Zoznam.Count - 1))
        End If

        in_ZoznamZrazok = Docasna
        Docasna = Nothing

    End Sub


    ''' <summary>
    ''' Handles deductions whose Druh text occurs in in_SpracuvaneDruhyZrazok, for example Druh 2
    ''' matches "023". Items are taken by delivery date, then by read order, and items delivered on
    ''' the same date share the available amount proportionally. Pouzite carries over from date to
    ''' date.
    ''' </summary>
    Private Sub ZrazkyPodlaPoradia2022(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky), in_SpracuvaneDruhyZrazok As String, in_Tretina As Integer)
        Dim Zoznam As List(Of VypocitaneZrazky) = in_ZoznamZrazok.OrderBy(Function(x) x.DatumDorucenia).ThenBy(Function(x) x.NacitanePoradie).ToList()

        Dim Pozicia As Integer = 0
        Do While Pozicia < Zoznam.Count
            Dim Datum As Date = Zoznam(Pozicia).DatumDorucenia
            Dim RovnakePoradie As New List(Of Integer)

            ' Gathers the indexes of one date's items that are of a processed kind and still have
            ' a balance; all other items keep their place untouched.
            Do While Pozicia < Zoznam.Count AndAlso Zoznam(Pozicia).DatumDorucenia = Datum
                If in_SpracuvaneDruhyZrazok.Contains(Zoznam(Pozicia).Druh.ToString()) AndAlso Zoznam(Pozicia).Zrazit > Zoznam(Pozicia).Zrazene Then
                    RovnakePoradie.Add(Pozicia)
                End If
                Pozicia += 1
            Loop

            Do While RovnakePoradie.Count > 0
                ' Each round caps the group at the smallest limit among its kinds for this third.
                ' Example: limits 300 and 500, Pouzite 100, balances 150 and 250. The first round
                ' shares 200 as 75 and 125, and Pouzite reaches 300, which drops the first item.
                ' The second item then takes its remaining 125 under 500, leaving Pouzite at 425.
                Dim Hranica As Decimal = RovnakePoradie.Min(Function(ix) MaxSumaTretiny(CType(Zoznam(ix).Druh, enumDruhZrazkyPovinne), in_Tretina))
                If Hranica > Pouzite Then
                    Dim Pridelene As Decimal = PridelPomerneZrazky2022(Zoznam, RovnakePoradie, Hranica - Pouzite)
                    Pouzite += Pridelene
                    ' Stops when nothing could be given, since a further round would change
                    ' nothing.
                    If Not (Pridelene > 0) Then
                        Exit Do
                    End If
                End If
                ' Drops paid items and those whose limit is already reached. Even when Hranica did
                ' not exceed Pouzite, this removes the item holding that smallest limit, so every
                ' round shrinks the group or exits.
                RovnakePoradie.RemoveAll(Function(ix) Zoznam(ix).Zrazene >= Zoznam(ix).Zrazit OrElse MaxSumaTretiny(CType(Zoznam(ix).Druh, enumDruhZrazkyPovinne), in_Tretina) <= Pouzite)
            Loop
        Loop

        ' The caller gets the list back in date order.
        in_ZoznamZrazok = Zoznam
    End Sub


    ''' <summary>
    ''' Shares in_DostupnaSuma among the listed indexes in proportion to their unpaid balances.
    ''' Returns what was actually given, which is never more than the available amount or the total
    ''' balance.
    ''' </summary>
    Private Function PridelPomerneZrazky2022(in_ZoznamZrazok As List(Of VypocitaneZrazky), in_RovnakePoradie As List(Of Integer), in_DostupnaSuma As Decimal) As Decimal
        Dim SumaZostatkov As Decimal = in_RovnakePoradie.Sum(Function(ix) Math.Max(0D, in_ZoznamZrazok(ix).Zrazit - in_ZoznamZrazok(ix).Zrazene))

        If SumaZostatkov <= 0 OrElse Not (in_DostupnaSuma > 0) Then
            Return 0
        End If

        ' Example: three balances of 10 with 10 available give 3.33, 3.33, and the last index gets
        ' the remaining 3.34.
        Dim NaRozdelenie As Decimal = Math.Min(in_DostupnaSuma, SumaZostatkov)
        Dim Zostava As Decimal = NaRozdelenie
        Dim PoslednyIndex As Integer = in_RovnakePoradie(in_RovnakePoradie.Count - 1)

        For Each Index As Integer In in_RovnakePoradie
            Dim Zrazka As VypocitaneZrazky = in_ZoznamZrazok(Index)
            Dim Zostatok As Decimal = Math.Max(0D, Zrazka.Zrazit - Zrazka.Zrazene)
            ' The last index takes the remainder instead of a rounded share, so rounding leaves no
            ' cents undistributed.
            Dim Podiel As Decimal = If(Index = PoslednyIndex, Zostava, Math.Round(Zostatok * NaRozdelenie / SumaZostatkov, 2, MidpointRounding.AwayFromZero))
            Podiel = Math.Min(Zostatok, Math.Min(Podiel, Zostava))
            Zrazka.Zrazene += Podiel
            ' Each updated item is stored back at its index in the list.
            in_ZoznamZrazok(Index) = Zrazka
            Zostava -= Podiel
        Next

        ' Whatever the balance caps left over goes to the items in list order until it is spent or
        ' all items are paid.
        If Zostava > 0 Then
            For Each Index As Integer In in_RovnakePoradie
                Dim Zrazka As VypocitaneZrazky = in_ZoznamZrazok(Index)
                Dim Doplnok As Decimal = Math.Min(Zrazka.Zrazit - Zrazka.Zrazene, Zostava)
                Zrazka.Zrazene += Doplnok
                in_ZoznamZrazok(Index) = Zrazka
                Zostava -= Doplnok
                If Not (Zostava > 0) Then
                    Exit For
                End If
            Next
        End If

        ' The returned amount is what the caller adds to Pouzite.
        Return NaRozdelenie - Zostava
    End Function


    ''' <summary>
    ''' Works in read order. A run of consecutive items flagged Naraz is treated as one group
    ''' sharing the cap of the lowest kind limit. Excess shares pass between the paired kinds 0 and
    ''' 2, and 1 and 3.
    ''' </summary>
    Private Sub ZrazkyPodlaDruhu(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky), in_SpracuvaneDruhyZrazok As String, in_Tretina As Integer)

        Dim Docasna As List(Of VypocitaneZrazky) = New List(Of VypocitaneZrazky)

        Dim Zoznam As IOrderedEnumerable(Of VypocitaneZrazky) = in_ZoznamZrazok.OrderBy(Function(x) x.NacitanePoradie)
        Dim MaxSumaVTrecine As Decimal = 0
        Dim PocetZrazok As Integer = 0
        Dim SumaZrazokIn As Decimal = 0
        Dim NovaZrazka As VypocitaneZrazky = Nothing
        Dim BezneVyzivne As Decimal = 0
        Dim Nahradne As Decimal = 0
        Dim PrebytokVyzivneDlzne As Decimal = 0
        Dim PrebytokVyzivneBezne As Decimal = 0
        Dim PrebytokZrazkaBezna As Decimal = 0
        Dim PrebytokZrazkaBV As Decimal = 0

        For i = 0 To Zoznam.Count - 1
            ' Items of kinds not named in in_SpracuvaneDruhyZrazok are copied through unchanged.
            If in_SpracuvaneDruhyZrazok.Contains(Zoznam(i).Druh.ToString()) Then
                PocetZrazok = 0
                SumaZrazokIn = 0
                MaxSumaVTrecine = MaxSumaTretiny(CType(Zoznam(i).Druh, enumDruhZrazkyPovinne), in_Tretina)

                Do While Zoznam(i + PocetZrazok).Naraz And in_SpracuvaneDruhyZrazok.Contains(Zoznam(i + PocetZrazok).Druh.ToString())
                    SumaZrazokIn = SumaZrazokIn + Zoznam(i + PocetZrazok).Zrazit
                    If MaxSumaVTrecine > MaxSumaTretiny(CType(Zoznam(i + PocetZrazok).Druh, enumDruhZrazkyPovinne), in_Tretina) Then
                        Nahradne = MaxSumaVTrecine - MaxSumaTretiny(CType(Zoznam(i + PocetZrazok).Druh, enumDruhZrazkyPovinne), in_Tretina)
                        MaxSumaVTrecine = MaxSumaTretiny(CType(Zoznam(i + PocetZrazok).Druh, enumDruhZrazkyPovinne), in_Tretina)
                    End If
                    PocetZrazok += 1
                Loop

                ' A run is split only if it has more than one item and its total Zrazit, less the
                ' Zrazene of the element at i + PocetZrazok, exceeds the limit of the first item's
                ' kind. Otherwise the first item falls through to the single-item path and the
                ' next iteration starts again from the following item.
                If PocetZrazok > 1 Then
                    If SumaZrazokIn - Zoznam(i + PocetZrazok).Zrazene > MaxSumaTretiny(CType(Zoznam(i).Druh, enumDruhZrazkyPovinne), in_Tretina) Then

                        PocetZrazok = PocetZrazok + i
                        Do While i < PocetZrazok
                            NovaZrazka = Zoznam(i)

                            If PocetZrazok = i + 1 Then
                                BezneVyzivne = MaxSumaVTrecine - Pouzite
                            Else
                                BezneVyzivne = Math.Round(NovaZrazka.Zrazit * MaxSumaVTrecine / SumaZrazokIn, 2, MidpointRounding.AwayFromZero)
                            End If

                            ' Pouzite takes the full share before the share is capped to the
                            ' balance.
                            Pouzite += BezneVyzivne

                            ' When the share exceeds the balance, the whole share is added to the
                            ' surplus counter of the item's kind and the item is paid off.
                            If NovaZrazka.Zrazit - NovaZrazka.Zrazene < BezneVyzivne Then
                                Select Case NovaZrazka.Druh
                                    Case 0
                                        PrebytokVyzivneDlzne += BezneVyzivne
                                    Case 2
                                        PrebytokVyzivneBezne += BezneVyzivne
                                    Case 1
                                        PrebytokZrazkaBV += BezneVyzivne
                                    Case 3
                                        PrebytokZrazkaBezna += BezneVyzivne
                                End Select
                                BezneVyzivne = NovaZrazka.Zrazit - NovaZrazka.Zrazene
                            End If

                            NovaZrazka.Zrazene += BezneVyzivne

                            ' Surplus moves only within pairs: kind 0 takes surplus from kind 2
                            ' and the reverse, and kind 1 takes from kind 3 and the reverse.
                            ' Whatever exceeds the item's Zrazit stays as surplus; otherwise the
                            ' counter is cleared. Only surplus left by an earlier item reaches a
                            ' later one.
                            Select Case NovaZrazka.Druh
                                Case 0
                                    NovaZrazka.Zrazene += PrebytokVyzivneBezne
                                    If NovaZrazka.Zrazene > NovaZrazka.Zrazit Then
                                        PrebytokVyzivneBezne = NovaZrazka.Zrazene - NovaZrazka.Zrazit
                                        NovaZrazka.Zrazene = NovaZrazka.Zrazit
                                    Else
                                        PrebytokVyzivneBezne = 0
                                    End If
                                Case 2
                                    NovaZrazka.Zrazene += PrebytokVyzivneDlzne
                                    If NovaZrazka.Zrazene > NovaZrazka.Zrazit Then
                                        PrebytokVyzivneDlzne = NovaZrazka.Zrazene - NovaZrazka.Zrazit
                                        NovaZrazka.Zrazene = NovaZrazka.Zrazit
                                    Else
                                        PrebytokVyzivneDlzne = 0
                                    End If
                                Case 1
                                    NovaZrazka.Zrazene += PrebytokZrazkaBezna
                                    If NovaZrazka.Zrazene > NovaZrazka.Zrazit Then
                                        PrebytokZrazkaBezna = NovaZrazka.Zrazene - NovaZrazka.Zrazit
                                        NovaZrazka.Zrazene = NovaZrazka.Zrazit
                                    Else
                                        PrebytokZrazkaBezna = 0
                                    End If
                                Case 3
                                    NovaZrazka.Zrazene += PrebytokZrazkaBV
                                    If NovaZrazka.Zrazene > NovaZrazka.Zrazit Then
                                        PrebytokZrazkaBV = NovaZrazka.Zrazene - NovaZrazka.Zrazit
                                        NovaZrazka.Zrazene = NovaZrazka.Zrazit
                                    Else
                                        PrebytokZrazkaBV = 0
                                    End If
                            End Select

                            Docasna.Add(NovaZrazka)

                            i += 1
                        Loop

                        ' The amount cut off by lowering the cap goes to kind 0 and kind 2 entries
                        ' already in Docasna, including those from earlier groups. A balance of 30
                        ' gets 20 when Nahradne is 50, gets 30 when Nahradne is 80, and a balance
                        ' of 60 gets 50 when Nahradne is 50.
                        If Nahradne > 0 Then
                            For j = 0 To Docasna.Count - 1
                                If Docasna(j).Druh = 0 Or Docasna(j).Druh = 2 Then
                                    Dim Zostatok As Decimal = Docasna(j).Zrazit - Docasna(j).Zrazene
                                    If Zostatok > 0 Then
                                        NovaZrazka = Docasna(j)
                                        If Zostatok < Nahradne Then
                                            Zostatok = Nahradne - Zostatok
                                            If NovaZrazka.Zrazene + Zostatok > NovaZrazka.Zrazit Then
                                                Zostatok = NovaZrazka.Zrazit - NovaZrazka.Zrazene
                                            End If
                                        Else
                                            Zostatok = Nahradne
                                        End If
                                        NovaZrazka.Zrazene += Zostatok
                                        Docasna.RemoveAt(j)
                                        Docasna.Insert(j, NovaZrazka)
                                        Pouzite += Zostatok
                                        Nahradne -= Zostatok
                                    End If
                                End If
                            Next
                        End If

                        ' Steps back one so that Next lands on the first item after the run.
                        i = i - 1
                        Continue For
                    End If
                End If

                NovaZrazka = Zoznam(i)
                If (NovaZrazka.Zrazit - NovaZrazka.Zrazene) > 0 Then
                    ' A single item gets the smaller of its balance and the cap left after
                    ' Pouzite, clipped at zero.
                    SumaZrazokIn = CDec(IIf((NovaZrazka.Zrazit - NovaZrazka.Zrazene) > (MaxSumaVTrecine - Pouzite), MaxSumaVTrecine - Pouzite, NovaZrazka.Zrazit - NovaZrazka.Zrazene))
                    If SumaZrazokIn < 0 Then
                        SumaZrazokIn = 0
                    End If
                Else
                    SumaZrazokIn = 0
                End If
                If SumaZrazokIn > 0 Then
                    NovaZrazka.Zrazene += SumaZrazokIn
                    Pouzite += SumaZrazokIn
                End If
                ' A nonzero ZrazkaAktualnyMesiac replaces the computed Zrazene, while Pouzite
                ' keeps the computed amount.
                If Zoznam(i).ZrazkaAktualnyMesiac <> 0 Then
                    NovaZrazka.Zrazene = Zoznam(i).ZrazkaAktualnyMesiac
                End If

                Docasna.Add(NovaZrazka)
            Else
                Docasna.Add(Zoznam(i))
            End If
        Next

        in_ZoznamZrazok = Docasna
        Docasna = Nothing

    End Sub


    ''' <summary>
    ''' Vyrovnáva jednotlive ZRS na konci v prípade ak sa nepodarilo zrazit v obmedzeni
    ''' </summary>
    Private Sub DlzneVyzivnePresunDoBezneho(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky))
        ' Each Suma/Index pair keeps the last item of its kind. For kinds 0 and 1 it stores the
        ' unpaid balance; for kinds 2 and 3 it stores the amount already deducted.
        Dim VyzivneDlznaSuma As Decimal = 0

        Dim VyzivneDlznaIndex As Integer = 0

        Dim VyzivneBeznaSuma As Decimal = 0

        Dim VyzivneBeznaIndex As Integer = 0

        Dim ZrazBVSuma As Decimal = 0

        Dim ZrazBVIndex As Integer = 0

        Dim ZrazBeznaSuma As Decimal = 0

        Dim ZrazBeznaIndex As Integer = 0
        Dim NovaZrazka As VypocitaneZrazky

        Dim Presuvana As Decimal = 0

        For i = 0 To in_ZoznamZrazok.Count - 1
            Select Case in_ZoznamZrazok(i).Druh
                Case 0
                    VyzivneDlznaSuma = in_ZoznamZrazok(i).Zrazit - in_ZoznamZrazok(i).Zrazene
                    VyzivneDlznaIndex = i
                Case 2
                    VyzivneBeznaSuma = in_ZoznamZrazok(i).Zrazene
                    VyzivneBeznaIndex = i
                Case 1
                    ZrazBVSuma = in_ZoznamZrazok(i).Zrazit - in_ZoznamZrazok(i).Zrazene
                    ZrazBVIndex = i
                Case 3
                    ZrazBeznaSuma = in_ZoznamZrazok(i).Zrazene
                    ZrazBeznaIndex = i
                Case Else

            End Select
        Next

        ' Kind 2's deducted amount first goes to pay off kind 0, and the 1/3 pair is handled only
        ' when this pair does not apply. Example: with kind 0 owing 40 and kind 2 holding 100
        ' deducted, kind 0 gets 40 and kind 2 drops to 60. Totals and Pouzite stay unchanged.
        If VyzivneDlznaSuma > 0 And VyzivneBeznaSuma > 0 Then

            NovaZrazka = in_ZoznamZrazok(VyzivneDlznaIndex)
            If VyzivneDlznaSuma < VyzivneBeznaSuma Then
                Presuvana = VyzivneDlznaSuma
            Else
                Presuvana = VyzivneBeznaSuma
            End If
            NovaZrazka.Zrazene += Presuvana
            ' Replacing an entry with RemoveAt followed by Insert at the same index keeps all
            ' positions unchanged, so the stored indexes stay valid.
            in_ZoznamZrazok.RemoveAt(VyzivneDlznaIndex)
            in_ZoznamZrazok.Insert(VyzivneDlznaIndex, NovaZrazka)

            NovaZrazka = in_ZoznamZrazok(VyzivneBeznaIndex)
            NovaZrazka.Zrazene -= Presuvana
            in_ZoznamZrazok.RemoveAt(VyzivneBeznaIndex)
            in_ZoznamZrazok.Insert(VyzivneBeznaIndex, NovaZrazka)

            VyzivneDlznaSuma -= Presuvana

        ElseIf ZrazBVSuma > 0 And ZrazBeznaSuma > 0 Then
            NovaZrazka = in_ZoznamZrazok(ZrazBVIndex)
            If ZrazBVSuma < ZrazBeznaSuma Then
                Presuvana = ZrazBVSuma
            Else
                Presuvana = ZrazBeznaSuma
            End If
            If (NovaZrazka.Zrazit - NovaZrazka.Zrazene) < Presuvana Then
                Presuvana -= (NovaZrazka.Zrazit - NovaZrazka.Zrazene)
                NovaZrazka.Zrazene += (NovaZrazka.Zrazit - NovaZrazka.Zrazene)
            Else
                NovaZrazka.Zrazene += Presuvana
            End If

            in_ZoznamZrazok.RemoveAt(ZrazBVIndex)
            in_ZoznamZrazok.Insert(ZrazBVIndex, NovaZrazka)

            NovaZrazka = in_ZoznamZrazok(ZrazBeznaIndex)
            NovaZrazka.Zrazene -= Presuvana
            in_ZoznamZrazok.RemoveAt(ZrazBeznaIndex)
            in_ZoznamZrazok.Insert(ZrazBeznaIndex, NovaZrazka)

            ZrazBVSuma -= Presuvana
        End If

    End Sub

#End Region

End Class
