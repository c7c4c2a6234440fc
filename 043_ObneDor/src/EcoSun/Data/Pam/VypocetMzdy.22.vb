' Spreads amounts over a list of VypocitaneZrazky entries so that each entry's Zrazene grows
' toward its Zrazit, while the running total in Pouzite stays within a cap that MaxSumaTretiny
' reads from MaxZrazka. VyzivneDruhaTretina and ZrazkyPodlaDruhu both walk a sorted query with a
' loop index they adjust by hand. Where several entries compete for one cap, they split it in
' proportion to Zrazit, give the rounding remainder to the last entry, and return a newly built
' list through the ByRef parameter. DlzneVyzivnePresunDoBezneho shifts amounts already deducted
' between pairs of kinds without changing their sum. Pouzite is shared: VyzivneDruhaTretina zeroes
' it, while ZrazkyPodlaDruhu keeps adding to it.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Data.pub.Base

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Works on entries whose Druh is below 4 against the second cap (tretina 2), treating runs of
    ''' entries as groups that share a cap. If a group's cap had to be lowered, the method reruns
    ''' from index 0 as a correction pass that gives what is left of MaxZrazka.Vyzivne2 to the Druh
    ''' 0 entries.
    ''' </summary>
    Private Sub VyzivneDruhaTretina(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky))

        Dim ZoznamVypocitanychZrazok As New List(Of VypocitaneZrazky)


        ' Order By keeps the input order among entries with the same Druh. SortList is a query, so
        ' every Count and every indexed access evaluates it again over in_ZoznamZrazok.
        Dim SortList = From zr In in_ZoznamZrazok Order By zr.Druh Select zr
        Dim MaxSumaZrazok As Decimal = 0
        Dim x As Integer = 0
        Dim SpolocnaSuma As Decimal = 0
        Dim NastaveneVyzivne1 As New VypocitaneZrazky
        Dim z2 As Decimal = 0, zz2 As Decimal = 0, zrazka2 As Decimal = 0
        Dim NapraveneZrazky As Boolean = False, ZvysokDeti1 As Decimal = 0
        Dim NemazatTuto As Boolean = True

        ' Zeroed here, so this method's caps count only what it deducts itself.
        Pouzite = 0
        For cyklus As Integer = 0 To SortList.Count - 1
            NemazatTuto = True
            If SortList(cyklus).Druh < 4 Then
                If cyklus > 0 Then
                    Do While SortList(cyklus).Druh < 2
                        GoTo nasledujucaZrazka
                    Loop
                End If
                x = 0
                SpolocnaSuma = 0
                ' Correction pass: the cap becomes whatever part of Vyzivne2 the first pass left
                ' unused, and the pass counters start again.
                If NapraveneZrazky = True Then
                    MaxSumaZrazok = MaxZrazka.Vyzivne2 - Pouzite

                    z2 = 0
                    ZvysokDeti1 = 0
                Else
                    MaxSumaZrazok = MaxSumaTretiny(SortList(cyklus).Druh, 2)
                End If
                ' Collects the group starting at cyklus. The first condition stops before the
                ' final element, so the last entry is never part of a group.
                Do While cyklus + x < SortList.Count - 1 And SortList(cyklus).Druh < 4 And SortList(cyklus + x).Druh < 4
                    If NapraveneZrazky Then
                        If Not SortList(cyklus + x).Druh = 0 Then Exit Do
                    Else
                        ' A group begun by a Druh 0 entry takes only Druh 0 and 1 entries. A group
                        ' begun by another kind runs through every following entry below 4. In the
                        ' correction pass only Druh 0 entries qualify.
                        If SortList(cyklus).Druh = 0 And SortList(cyklus + x).Druh > 1 Then Exit Do
                    End If
                    SpolocnaSuma += SortList(cyklus + x).Zrazit
                    If NapraveneZrazky = False Then
                        ' The group's cap falls to the lowest cap among its members, and z2 keeps
                        ' the amount cut off. A nonzero z2 later starts the correction pass.
                        If MaxSumaZrazok > MaxSumaTretiny(SortList(cyklus + x).Druh, 2) Then
                            'napravim zrazky


                            z2 = MaxSumaZrazok - MaxSumaTretiny(SortList(cyklus + x).Druh, 2)
                            MaxSumaZrazok = MaxSumaTretiny(SortList(cyklus + x).Druh, 2)
                        End If
                    End If
                    x += 1
                Loop
                If x > 1 Or NapraveneZrazky = True Then
                    'priprava zrazok
                    x += cyklus
                    Do While cyklus < x

                        If NapraveneZrazky Then
                            ' The correction pass reads and then replaces entries the first pass
                            ' already placed in the output list at the same index, rather than
                            ' appending new ones.
                            NastaveneVyzivne1 = ZoznamVypocitanychZrazok.Item(cyklus)
                        Else

                            NastaveneVyzivne1 = SortList(cyklus)
                        End If

                        ' The last group member gets the remainder of the cap, which absorbs
                        ' rounding. Example: Zrazit 10, 10 and 10 with cap 10 gives 3.33, 3.33,
                        ' then 10 − 6.66 = 3.34.
                        If x = (cyklus + 1) Then
                            If Not NapraveneZrazky Then
                                zrazka2 = MaxSumaZrazok - Pouzite
                            Else
                                zrazka2 = MaxSumaZrazok - ZvysokDeti1
                            End If
                        Else

                            ' Guards the division when the group's Zrazit values add up to zero.
                            If Not SpolocnaSuma = 0 Then
                                zrazka2 = Math.Round(NastaveneVyzivne1.Zrazit * MaxSumaZrazok / SpolocnaSuma, 2, MidpointRounding.AwayFromZero)
                            Else
                                zrazka2 = 0
                            End If
                        End If

                        ' No entry is ever given more than it still owes (Zrazit − Zrazene).
                        If NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene < zrazka2 Then
                            zrazka2 = NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene
                        End If

                        NastaveneVyzivne1.Zrazene += zrazka2
                        Pouzite += zrazka2
                        ZvysokDeti1 += zrazka2
                        If NapraveneZrazky Then
                            ZoznamVypocitanychZrazok.RemoveAt(cyklus)
                            ZoznamVypocitanychZrazok.Insert(cyklus, NastaveneVyzivne1)
                        Else
                            ZoznamVypocitanychZrazok.Add(NastaveneVyzivne1)
                        End If
                        NemazatTuto = False
                        cyklus += 1

                    Loop
                    ' Undoes the extra step left by the inner loop, so Next lands on the entry
                    ' after the group. Example: a group at 0..2 makes x 3, and cyklus ends at 3
                    ' and goes back to 2. With z2 > 0, cyklus becomes 2 − 3 = −1, and Next
                    ' restarts the walk at 0.
                    cyklus -= 1

                    If z2 > 0 Then
                        cyklus -= x
                        NapraveneZrazky = True
                        z2 = 0
                    Else
                        NapraveneZrazky = False

                    End If
                    Continue For

                Else
                    NastaveneVyzivne1 = SortList(cyklus)

                    If NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene > 0 Then
                        SpolocnaSuma = IIf(NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene > MaxSumaZrazok - Pouzite, MaxSumaZrazok - Pouzite, NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene)
                    Else
                        SpolocnaSuma = 0
                    End If

                    If SpolocnaSuma > 0 Then
                        NastaveneVyzivne1.Zrazene += SpolocnaSuma
                        Pouzite += SpolocnaSuma
                    End If
                    ZoznamVypocitanychZrazok.Add(NastaveneVyzivne1)
                    NemazatTuto = False
                End If
            End If
            If NemazatTuto = True Then
                ZoznamVypocitanychZrazok.Add(SortList(cyklus))
                NemazatTuto = False
            End If
nasledujucaZrazka:
        Next

        If NemazatTuto = True Then ZoznamVypocitanychZrazok.Add(SortList(SortList.Count - 1))
        ' The caller's list reference is replaced by the newly built list.
        in_ZoznamZrazok = ZoznamVypocitanychZrazok
        ZoznamVypocitanychZrazok = Nothing
    End Sub

    ''' <summary>
    ''' Processes only the kinds listed in in_SpracuvaneDruhyZrazok, in NacitanePoradie order, with
    ''' caps for the given tretina. It adds to Pouzite without first resetting it.
    ''' </summary>
    Private Sub ZrazkyPodlaDruhu(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky), in_SpracuvaneDruhyZrazok As String, in_Tretina As Integer)

        Dim ZoznamVypocitanychZrazok As New List(Of VypocitaneZrazky)


        Dim SortList = From zr In in_ZoznamZrazok Order By zr.NacitanePoradie Select zr
        Dim MaxSumaZrazok As Decimal = 0
        Dim x As Integer = 0
        Dim SpolocnaSuma As Decimal = 0
        Dim NastaveneVyzivne1 As New VypocitaneZrazky
        Dim z2 As Decimal = 0, zz2 As Decimal = 0, zrazka2 As Decimal = 0
        Dim ZvysokDeti0 As Decimal = 0
        Dim ZvysokDeti1 As Decimal = 0
        Dim ZvysokDeti2 As Decimal = 0
        Dim ZvysokDeti3 As Decimal = 0
        For cyklus As Integer = 0 To SortList.Count - 1
            ' This is a substring test: the text form of Druh is looked for inside
            ' in_SpracuvaneDruhyZrazok.
            If in_SpracuvaneDruhyZrazok.Contains(SortList(cyklus).Druh.ToString) Then
                x = 0
                SpolocnaSuma = 0
                MaxSumaZrazok = MaxSumaTretiny(SortList(cyklus).Druh, in_Tretina)
                ' A group is a run of consecutive entries marked Naraz whose kinds are all listed.
                ' Its cap drops to the smallest member cap, and z2 keeps the difference.
                Do While SortList(cyklus + x).Naraz And in_SpracuvaneDruhyZrazok.Contains(SortList(cyklus + x).Druh.ToString)
                    SpolocnaSuma += SortList(cyklus + x).Zrazit
                    If MaxSumaZrazok > MaxSumaTretiny(SortList(cyklus + x).Druh, in_Tretina) Then
                        'napravim zrazky


                        z2 = MaxSumaZrazok - MaxSumaTretiny(SortList(cyklus + x).Druh, in_Tretina)
                        MaxSumaZrazok = MaxSumaTretiny(SortList(cyklus + x).Druh, in_Tretina)
                    End If
                    x += 1
                Loop
                If x > 1 AndAlso SpolocnaSuma - SortList(cyklus + x).Zrazene > MaxSumaTretiny(SortList(cyklus).Druh, in_Tretina) Then
                    'priprava zrazok
                    x += cyklus
                    Do While cyklus < x
                        NastaveneVyzivne1 = SortList(cyklus)

                        If x = (cyklus + 1) Then
                            zrazka2 = MaxSumaZrazok - Pouzite
                        Else
                            zrazka2 = Math.Round(NastaveneVyzivne1.Zrazit * MaxSumaZrazok / SpolocnaSuma, 2, MidpointRounding.AwayFromZero)
                        End If
                        ' Pouzite grows by the full share before that share is cut down to what
                        ' the entry still owes.
                        Pouzite += zrazka2

                        ' When the share is more than the entry owes, the whole uncut share goes
                        ' into a bucket chosen by kind, and then the share is cut to the amount
                        ' owed.
                        If NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene < zrazka2 Then
                            Select Case NastaveneVyzivne1.Druh
                                Case 0
                                    ZvysokDeti0 += zrazka2
                                Case 2
                                    ZvysokDeti2 += zrazka2
                                Case 1
                                    ZvysokDeti3 += zrazka2
                                Case 3
                                    ZvysokDeti1 += zrazka2
                            End Select
                            zrazka2 = NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene

                        End If

                        NastaveneVyzivne1.Zrazene += zrazka2
                        ' Buckets pass across paired kinds: kind 0 receives what kind 2 left and
                        ' the reverse, and kind 1 receives what kind 3 left and the reverse. A
                        ' bucket only reaches entries processed after it was filled.
                        Select Case NastaveneVyzivne1.Druh
                            Case 0                                   ' bezne vyzivne
                                NastaveneVyzivne1.Zrazene += ZvysokDeti2
                                ZvysokDeti2 = 0
                            Case 2                                 'dlzne vyzivne
                                NastaveneVyzivne1.Zrazene += ZvysokDeti0
                                ZvysokDeti0 = 0
                            Case 1
                                NastaveneVyzivne1.Zrazene += ZvysokDeti1
                                ZvysokDeti1 = 0
                            Case 3
                                NastaveneVyzivne1.Zrazene += ZvysokDeti3
                                ZvysokDeti3 = 0
                        End Select

                        ZoznamVypocitanychZrazok.Add(NastaveneVyzivne1)
                        cyklus += 1
                    Loop

                    ' The amount cut from the cap goes to kind 0 and 2 entries anywhere in the
                    ' output so far, each up to what it still owes, until z2 runs out.
                    If z2 > 0 Then
                        'dorovnanie zvysnych vyzivnych

                        For y As Integer = 0 To ZoznamVypocitanychZrazok.Count - 1
                            If ZoznamVypocitanychZrazok(y).Druh = 0 Or ZoznamVypocitanychZrazok(y).Druh = 2 Then
                                zrazka2 = (ZoznamVypocitanychZrazok(y).Zrazit - ZoznamVypocitanychZrazok(y).Zrazene)
                                If zrazka2 > 0 Then
                                    NastaveneVyzivne1 = ZoznamVypocitanychZrazok(y)
                                    If zrazka2 > z2 Then zrazka2 = z2
                                    NastaveneVyzivne1.Zrazene += zrazka2
                                    ZoznamVypocitanychZrazok.RemoveAt(y)
                                    ZoznamVypocitanychZrazok.Insert(y, NastaveneVyzivne1)
                                    Pouzite += zrazka2
                                    z2 -= zrazka2
                                End If

                            End If
                        Next
                    End If
                    ' Makes up for the inner loop having already moved cyklus past the group.
                    cyklus -= 1
                Else
                    NastaveneVyzivne1 = SortList(cyklus)

                    If NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene > 0 Then
                        SpolocnaSuma = IIf(NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene > MaxSumaZrazok - Pouzite, MaxSumaZrazok - Pouzite, NastaveneVyzivne1.Zrazit - NastaveneVyzivne1.Zrazene)
                    Else
                        SpolocnaSuma = 0
                    End If

                    If SpolocnaSuma > 0 Then
                        NastaveneVyzivne1.Zrazene += SpolocnaSuma
                        Pouzite += SpolocnaSuma
                    End If
                    ' A nonzero ZrazkaAktualnyMesiac replaces the computed Zrazene outright.
                    ' Pouzite has already been increased at this point.
                    If Not SortList(cyklus).ZrazkaAktualnyMesiac = 0 Then NastaveneVyzivne1.Zrazene = SortList(cyklus).ZrazkaAktualnyMesiac
                    ZoznamVypocitanychZrazok.Add(NastaveneVyzivne1)
                End If
            Else
                ' Kinds that are not listed pass through unchanged.
                ZoznamVypocitanychZrazok.Add(SortList(cyklus))
            End If

        Next
        in_ZoznamZrazok = ZoznamVypocitanychZrazok
        ZoznamVypocitanychZrazok = Nothing
    End Sub

    ''' <summary>
    ''' Moves deducted amounts from kind 2 to kind 0, or, if that pair does not apply, from kind 3
    ''' to kind 1. Each move shifts at most the receiver's outstanding amount, so the sum of Zrazene
    ''' stays the same.
    ''' </summary>
    Private Sub DlzneVyzivnePresunDoBezneho(ByRef in_ZoznamZrazok As List(Of VypocitaneZrazky))
        Dim posuvanaSucet01 As Decimal = 0
        Dim posuvana01Index As Integer = 0
        Dim posuvanaSucet02 As Decimal = 0
        Dim posuvana02Index As Integer = 0
        Dim posuvana11Sucet As Decimal = 0
        Dim posuvana11Index As Integer = 0
        Dim posuvana12Sucet As Decimal = 0
        Dim posuvana12Index As Integer = 0
        Dim zrazka2 As New VypocitaneZrazky
        Dim x2 As Decimal = 0

        ' When a kind appears more than once, only its last entry counts, because later matches
        ' overwrite the sum and index.
        For cyklus As Integer = 0 To in_ZoznamZrazok.Count - 1
            Select Case in_ZoznamZrazok(cyklus).Druh
                Case 0
                    posuvanaSucet01 = in_ZoznamZrazok(cyklus).Zrazit - in_ZoznamZrazok(cyklus).Zrazene
                    posuvana01Index = cyklus
                Case 2
                    posuvanaSucet02 = in_ZoznamZrazok(cyklus).Zrazene
                    posuvana02Index = cyklus
                Case 1
                    posuvana11Sucet = in_ZoznamZrazok(cyklus).Zrazit - in_ZoznamZrazok(cyklus).Zrazene
                    posuvana11Index = cyklus

                Case 3
                    posuvana12Sucet = in_ZoznamZrazok(cyklus).Zrazene

                    posuvana12Index = cyklus
            End Select

        Next

        ' Example: kind 0 has Zrazit 100 and Zrazene 70, so 30 is outstanding, and kind 2 has
        ' Zrazene 50. Then x2 = 30, kind 0 reaches 100 and kind 2 drops to 20. A missing kind
        ' leaves its sum at 0, which keeps this branch from running.
        If posuvanaSucet01 > 0 And posuvanaSucet02 > 0 Then
            zrazka2 = in_ZoznamZrazok.Item(posuvana01Index)
            If posuvanaSucet01 < posuvanaSucet02 Then
                x2 = posuvanaSucet01
            Else
                x2 = posuvanaSucet02
            End If

            zrazka2.Zrazene += x2
            ' Removing and re-inserting at the same index writes the changed entry back into its
            ' original position.
            in_ZoznamZrazok.RemoveAt(posuvana01Index)
            in_ZoznamZrazok.Insert(posuvana01Index, zrazka2)

            zrazka2 = in_ZoznamZrazok.Item(posuvana02Index)
            zrazka2.Zrazene -= x2
            in_ZoznamZrazok.RemoveAt(posuvana02Index)
            in_ZoznamZrazok.Insert(posuvana02Index, zrazka2)
            posuvanaSucet01 -= x2
        Else
            ' Reached only when the kind 0 and 2 pair does not qualify, so at most one pair is
            ' adjusted per call.
            If posuvana11Sucet > 0 And posuvana12Sucet > 0 Then
                zrazka2 = in_ZoznamZrazok.Item(posuvana11Index)
                If posuvana11Sucet < posuvana12Sucet Then
                    x2 = posuvana11Sucet
                Else
                    x2 = posuvana12Sucet
                End If

                zrazka2.Zrazene += x2
                in_ZoznamZrazok.RemoveAt(posuvana11Index)
                in_ZoznamZrazok.Insert(posuvana11Index, zrazka2)

                zrazka2 = in_ZoznamZrazok.Item(posuvana12Index)
                zrazka2.Zrazene -= x2
                in_ZoznamZrazok.RemoveAt(posuvana12Index)
                in_ZoznamZrazok.Insert(posuvana12Index, zrazka2)
                posuvana11Sucet -= x2
            End If

        End If

    End Sub


    ''' <summary>
    ''' Gives the cap for a deduction kind. A tretina of 1 selects the first MaxZrazka value, and
    ''' any other tretina selects the second. Kinds that are not listed get 0.
    ''' </summary>
    Public Function MaxSumaTretiny(druh As enumDruhZrazkyPovinne, tretina As Integer) As Decimal
        Select Case druh
            Case enumDruhZrazkyPovinne.Bežné_výživné_na_maloleté_dieťa, enumDruhZrazkyPovinne.Dlžné_výživné_na_maloleté_dieťa
                If tretina = 1 Then
                    Return MaxZrazka.Vyzivne1

                Else
                    Return MaxZrazka.Vyzivne2
                End If
            Case enumDruhZrazkyPovinne.Bežné_výživné_na_plnoleté_dieťa, enumDruhZrazkyPovinne.Dlžné_výživné_na_plnoleté_dieťa, enumDruhZrazkyPovinne.Ostatné_prednostné_pohľadávky
                If tretina = 1 Then
                    Return MaxZrazka.PrednostnaPohladavka1
                Else
                    Return MaxZrazka.PrednostnaPohladavka2
                End If
            ' This kind has a single cap whatever the tretina.
            Case enumDruhZrazkyPovinne.Neprednostné_pohľadávky
                Return MaxZrazka.NeprednostnaPohladavka1
            Case Else
                Return 0
        End Select
    End Function

End Class
End Namespace
