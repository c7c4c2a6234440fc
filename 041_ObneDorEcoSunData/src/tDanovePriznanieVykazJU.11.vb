' Recalculates the derived rows of a yearly form in three stages. Each stage is a private method
' that reads entered rows and table totals from the object's own properties, writes the derived
' rows back, and ends with EndEdit. PrepocetDruhaUroven produces S03r038 and S06r057.
' PrepocetTretiaUroven sums those into s08r072 and also fills S06r065, S06r068 and s08r071.
' PrepocetStvrtaUroven turns these into bases, taxes, credits and the final difference, so running
' the stages out of this order computes later rows from stale values. Several results are split
' into a pair of rows where at most one is nonzero.
Imports ObneDor.Fw.Data

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna


    ''' <summary>
    ''' Prepocet Sekcia-2
    ''' </summary>
    Private Sub PrepocetDruhaUroven(ByVal propertyName As String)

        ' S03r038 is not clamped and can be negative; PrepocetTretiaUroven adds it unchanged into
        ' s08r072.
        Me.S03r038 = Me.S03r036 - Me.S03r037

        Me.S05r039 = Me.S03tab1r10prijmy
        Me.S05r040 = Me.S03tab1r10vydavky
        ' Splits the table-1 row-10 difference into its positive part (S05r041) or the magnitude
        ' of its negative part (S05r042), e.g. 1000 and 1500 give 0 and 500.
        If (Me.S05r039 - Me.S05r040) > 0 Then
            Me.S05r041 = Me.S05r039 - Me.S05r040
            Me.S05r042 = 0
        Else
            Me.S05r041 = 0
            Me.S05r042 = (Me.S05r039 - Me.S05r040) * (-1)
        End If

        ' s09r095 is overwritten only when the income total is positive, so an entered value stays
        ' otherwise; PrepocetStvrtaUroven compares it with hranicaPrijmov15 and adds it into
        ' s12r146.
        If Me.S03tab1r10prijmy > 0 Then ' Pridane 14.9.2024
            Me.s09r095 = Me.S03tab1r10prijmy 'S09;02;04
        End If

        ' Multiplying S05r042 by -1 turns it back into a loss, so the sum is S05r041 - S05r042 +
        ' S05r043 - S05r044, and its sign picks S05r045 or S05r046.
        If (Me.S05r041 + (Me.S05r042 * (-1)) + Me.S05r043 - Me.S05r044) > 0 Then
            Me.S05r045 = Me.S05r041 + (Me.S05r042 * (-1)) + Me.S05r043 - Me.S05r044
            Me.S05r046 = 0
        Else
            Me.S05r045 = 0
            Me.S05r046 = (Me.S05r041 + (Me.S05r042 * (-1)) + Me.S05r043 - Me.S05r044) * (-1)
        End If

        ' Each deduction for rows 047 to 050 is the smaller of half of S05r045 (rounded to 2
        ' places) and the amount still open (column 02 minus column 03), e.g. S05r045 = 10000,
        ' strata 8000, odpocet 3000 gives Min(5000, 5000) = 5000.
        Me.S05r047_04odpocet = Math.Min(Math.Round(Me.S05r045 / 2, 2), Me.S05r047_02strata - Me.S05r047_03odpocet) 'S05; 09; 15; 04
        Me.S05r048_04odpocet = Math.Min(Math.Round(Me.S05r045 / 2, 2), Me.S05r048_02strata - Me.S05r048_03odpocet)
        ' With S04mikrodanovnik set, rows 048 to 050a use the full S05r045 instead of half; row
        ' 047 keeps the half cap either way.
        If Me.S04mikrodanovnik = True Then
            Me.S05r048_04odpocet = Math.Min(Math.Round(Me.S05r045, 2), Me.S05r048_02strata - Me.S05r048_03odpocet)
        End If
        Me.S05r049_04odpocet = Math.Min(Math.Round(Me.S05r045 / 2, 2), Me.S05r049_02strata - Me.S05r049_03odpocet)
        If Me.S04mikrodanovnik = True Then
            Me.S05r049_04odpocet = Math.Min(Math.Round(Me.S05r045, 2), Me.S05r049_02strata - Me.S05r049_03odpocet)
        End If
        Me.S05r050_04odpocet = Math.Min(Math.Round(Me.S05r045 / 2, 2), Me.S05r050_02strata - Me.S05r050_03odpocet)
        If Me.S04mikrodanovnik = True Then
            Me.S05r050_04odpocet = Math.Min(Math.Round(Me.S05r045, 2), Me.S05r050_02strata - Me.S05r050_03odpocet)
        End If

        ' leseing 2024
        Me.S05r050a_04odpocet = Math.Min(Math.Round(Me.S05r045 / 2, 2), Me.S05r050a_02strata)
        ' Row 050a is capped by column 02 alone, with no column 03 subtracted.
        If Me.S04mikrodanovnik = True Then
            Me.S05r050a_04odpocet = Math.Min(Math.Round(Me.S05r045, 2), Me.S05r050a_02strata)
        End If
        If Me.S04mikrodanovnik = True Then
        End If

        ' Rows 051 to 054a apply the deductions in order: while part of S05r045 is left, each
        ' takes the smaller of its deduction and that remainder, otherwise its full deduction,
        ' e.g. S05r045 = 6000 with deductions 3000 and 4000 gives 3000 then Min(4000, 3000) =
        ' 3000.
        Me.S05r051 = Math.Min(Me.S05r047_04odpocet, Me.S05r045)
        If Me.S05r045 - Me.S05r051 > 0 Then
            Me.S05r052 = Math.Min(Me.S05r048_04odpocet, Me.S05r045 - Me.S05r051)
        Else
            Me.S05r052 = Me.S05r048_04odpocet: End If
        If Me.S05r045 - (Me.S05r051 + Me.S05r052) > 0 Then
            Me.S05r053 = Math.Min(Me.S05r049_04odpocet, Me.S05r045 - (Me.S05r051 + Me.S05r052))
        Else
            Me.S05r053 = Me.S05r049_04odpocet: End If
        If Me.S05r045 - (Me.S05r051 + Me.S05r052 + Me.S05r053) > 0 Then
            Me.S05r054 = Math.Min(Me.S05r050_04odpocet, Me.S05r045 - (Me.S05r051 + Me.S05r052 + Me.S05r053))
        Else
            Me.S05r054 = Me.S05r050_04odpocet: End If
        If Me.S05r045 - (Me.S05r051 + Me.S05r052 + Me.S05r053 + Me.S05r054) > 0 Then
            Me.S05r054a = Math.Min(Me.S05r050a_04odpocet, Me.S05r045 - (Me.S05r051 + Me.S05r052 + Me.S05r053 + Me.S05r054))
        Else
            Me.S05r054a = Me.S05r050a_04odpocet: End If

        Me.S05r055 = Me.S05r045 - Me.S05r051 - Me.S05r052 - Me.S05r053 - Me.S05r054 - Me.S05r054a

        ' An entered S14r09 larger than S05r055 is replaced by S05r055.
        Me.S14r09 = Math.Min(Me.S14r09, Me.S05r055)

        Me.s16r6 = Me.S16r1s3 + Me.S16r2s3 + Me.S16r3s3 + Me.S16r4s3 + Me.S16r5s3

        ' s16r8 is limited both by the fixed 250000 and by S05r055, e.g. a sum of 300000 with
        ' S05r055 = 120000 gives 120000.
        Me.s16r8 = Math.Min(Me.s16r6 + Me.s16r7, Math.Min(250000, Me.S05r055))

        ' s19r4 is fixed at 16 and used as a percentage for s19r5 and s19r8, e.g. s19r3 = 1000
        ' gives s19r5 = 160.
        Me.s19r4 = 16

        Me.s19r3 = Me.s19r1 + Me.s19r2
        Me.s19r5 = Me.s19r3 * Me.s19r4 / 100

        Me.s19r7 = Me.s19r3 - Me.s19r6
        Me.s19r8 = Me.s19r7 * Me.s19r4 / 100


        ' The divisor is s19r7; when it is zero it falls back to 1 to avoid dividing by zero.
        ' s19r11 is s19r9 as a percentage, e.g. 50 of 200 gives 25.
        Me.s19r11 = Me.s19r9 / If(Me.s19r3 - Me.s19r6 <> 0, Me.s19r3 - Me.s19r6, 1) * 100

        Me.s19r12 = Me.s19r8 * Me.s19r11 / 100

        ' s19r13 is the smaller of s19r12 and s19r10.
        Me.s19r13 = If(Me.s19r12 > Me.s19r10, Me.s19r10, Me.s19r12)

        Me.s19r14 = Me.s19r8 - Me.s19r13


        ' Because S06r056 never exceeds S05r055, S06r057 is never negative.
        Me.S06r056 = Math.Min(Me.S14r09 + Me.S16r11 + Me.s16r8, Me.S05r055)

        Me.S06r057 = Me.S05r055 - Me.S06r056

        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' Prepocet Sekcia-3
    ''' </summary>
    Private Sub PrepocetTretiaUroven(ByVal propertyName As String)

        Me.S06r058 = Me.S03tab1r13prijmy
        Me.S06r059 = Me.S03tab1r13vydavky

        ' A negative row-13 difference becomes zero rather than a loss row.
        Me.S06r060 = If(Me.S06r058 - Me.S06r059 > 0, Me.S06r058 - Me.S06r059, 0D)

        ' When the adjusted sum is not positive the row falls back to S06r060, which is already
        ' zero or more.
        Me.S06r065 = If(Me.S06r060 + Me.S06r061 - Me.S06r062 + Me.S06r063 - Me.S06r064 > 0, Me.S06r060 + Me.S06r061 - Me.S06r062 + Me.S06r063 - Me.S06r064, Me.S06r060)
        Me.S06r065 = If(Me.S06r065 < 0, 0D, Me.S06r065)

        Me.S06r066 = Me.S06tab2r11prijmy
        Me.S06r067 = Me.S06tab2r11vydavky
        ' Table-2 and table-3 totals follow the same pattern: copy income and expenses, keep only
        ' a positive difference.
        Me.S06r068 = If(Me.S06r066 - Me.S06r067 > 0, Me.S06r066 - Me.S06r067, 0D)

        Me.s08r069 = Me.s07tab3r19prijmy
        Me.s08r070 = Me.s07tab3r19vydavky
        Me.s08r071 = If(Me.s08r069 - Me.s08r070 > 0, Me.s08r069 - Me.s08r070, 0D)

        ' Combines the unclamped S03r038 with S06r057 from PrepocetDruhaUroven, so that stage must
        ' have run first.
        Me.s08r072 = Me.S03r038 + Me.S06r057


        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' Prepocet Sekcia-4
    ''' </summary>
    Private Sub PrepocetStvrtaUroven(ByVal propertyName As String)

        Dim zivotneMinimum As Decimal = 0D
        Dim hranicaNczd As Decimal = 0D
        Dim hranicaSadzby As Decimal = 0D
        Dim nczdDanovnik As Decimal = 0D
        Dim nczdZaklad As Decimal = 0D
        Dim hranicaPrijmov15 As Decimal = 0D

        ' These defaults apply to any year other than 2024 and 2025; those years overwrite them,
        ' and only 2025 changes hranicaPrijmov15.
        zivotneMinimum = 234.42D
        hranicaNczd = 21754.18D
        hranicaSadzby = 41445.46D
        nczdDanovnik = 4922.82D
        nczdZaklad = 10361.36D
        hranicaPrijmov15 = 60000D


        If Me.RokPriznania = 2024 Then ' Zmeny pre r.2024
            zivotneMinimum = 234.42D
            hranicaNczd = 24952.06D
            hranicaSadzby = 47537.98D
            nczdDanovnik = 5646.48D
            nczdZaklad = 11884.5D
        End If
        If Me.RokPriznania = 2025 Then ' Zmeny pre r.2025
            zivotneMinimum = 273.99D
            hranicaNczd = 25426.27D
            hranicaSadzby = 48441.43D
            nczdDanovnik = 5753.79D
            nczdZaklad = 12110.36D
            hranicaPrijmov15 = 100000D
        End If

        If Me.S02r29poberalDochodok = True Then
        Else
        End If


        ' Up to hranicaNczd the row is nczdDanovnik; above it, nczdZaklad minus a quarter of
        ' s08r072 (rounded away from zero). Both subtract S02r30sumaDochodku and are clamped at
        ' zero, e.g. for 2025 with s08r072 = 30000: 12110.36 - 7500 = 4610.36.
        If Me.s08r072 <= hranicaNczd Then
            Me.s08r073 = nczdDanovnik - Me.S02r30sumaDochodku
        Else

            Me.s08r073 = Math.Round(nczdZaklad - Math.Round(Me.s08r072 / 4, 2, MidpointRounding.AwayFromZero) - Me.S02r30sumaDochodku, 2, MidpointRounding.AwayFromZero)

        End If
        If Me.s08r073 < 0D Then
            Me.s08r073 = 0D
        End If

        ' s08r074 is computed only for 1 to 12 months. Fewer than 12 prorate as (base - spouse
        ' income) / 12, rounded, times months, e.g. (5260.61 - 1000) / 12 = 355.05, times 6 =
        ' 2130.30. Above hranicaSadzby the base also drops by a quarter of s08r072.
        If Me.S02r32manzelMesiace > 0 And Me.S02r32manzelMesiace < 13 Then
            If Me.s08r072 <= hranicaSadzby Then
                If Me.S02r32manzelMesiace > 0 And Me.S02r32manzelMesiace < 12 Then
                    Me.s08r074 = Math.Round(Math.Round((5260.61 - Me.S02r32manzelPrijmy) / 12, 2) * Me.S02r32manzelMesiace, 2) ' <12 - /12 
                Else
                    Me.s08r074 = 5260.61 - Me.S02r32manzelPrijmy
                End If
            Else
                If Me.S02r32manzelMesiace > 0 And Me.S02r32manzelMesiace < 12 Then
                    Me.s08r074 = Math.Round(Math.Round((17370.97 - Math.Round(Me.s08r072 / 4, 2) - Me.S02r32manzelPrijmy) / 12, 2) * Me.S02r32manzelMesiace, 2) ' <12 - /12 
                Else
                    Me.s08r074 = Math.Round(17370.97 - Math.Round(Me.s08r072 / 4, 2) - Me.S02r32manzelPrijmy, 2)
                End If
            End If

            ' For 2024 the same calculation is repeated with other constants, replacing the value
            ' just computed; every other year keeps the one above.
            If Me.RokPriznania = 2024 Then ' Zmeny pre r.2024
                If Me.s08r072 <= hranicaSadzby Then
                    If Me.S02r32manzelMesiace > 0 And Me.S02r32manzelMesiace < 12 Then
                        Me.s08r074 = Math.Round(Math.Round((5162.5 - Me.S02r32manzelPrijmy) / 12, 2) * Me.S02r32manzelMesiace, 2) ' <12 - /12 
                    Else
                        Me.s08r074 = 5162.5 - Me.S02r32manzelPrijmy
                    End If
                Else
                    If Me.S02r32manzelMesiace > 0 And Me.S02r32manzelMesiace < 12 Then
                        Me.s08r074 = Math.Round(Math.Round((17046.99 - Math.Round(Me.s08r072 / 4, 2) - Me.S02r32manzelPrijmy) / 12, 2) * Me.S02r32manzelMesiace, 2) ' <12 - /12 
                    Else
                        Me.s08r074 = Math.Round(17046.99 - Math.Round(Me.s08r072 / 4, 2) - Me.S02r32manzelPrijmy, 2)
                    End If
                End If
            End If


            If Me.s08r074 < 0D Then Me.s08r074 = 0D
        Else
            Me.s08r074 = 0D
        End If


        ' A zero or negative s08r072 cancels both rows, whatever the branches above produced.
        If Me.s08r072 <= 0D Then
            Me.s08r073 = 0D
            Me.s08r074 = 0D
        End If


        ' An entered s08r075 above 180 is overwritten with 180.
        If Me.s08r075 > 180 Then
            Me.s08r075 = 180
        End If

        ' The three rows together cannot exceed s08r072; s08r078 is what is left of S03r038 after
        ' them, clamped at zero.
        Me.s08r077 = Math.Min(Me.s08r073 + Me.s08r074 + Me.s08r075, Me.s08r072)
        Me.s08r078 = If(Me.S03r038 - Me.s08r077 > 0, Me.S03r038 - Me.s08r077, 0D)

        Me.s08r080 = Me.s08r078 + Me.S06r065 + Me.s08r071 + Me.s08r079

        ' Two bands: up to hranicaSadzby at 0.19, the excess at 0.25, each rounded separately,
        ' e.g. for 2025 with s08r080 = 50000: 9203.87 + 389.64 = 9593.51.
        If Me.s08r080 > 0D Then
            If Me.s08r080 <= hranicaSadzby Then
                Me.s09r081 = Math.Round(Me.s08r080 * 0.19, 2)
            Else
                Me.s09r081 = Math.Round(hranicaSadzby * 0.19, 2) + Math.Round((Me.s08r080 - hranicaSadzby) * 0.25, 2)
            End If
        Else
            Me.s09r081 = 0D
        End If


        ' s09r083 is computed only when s09r082 is nonzero and is clamped at zero.
        If Me.s09r082 <> 0D Then
            Me.s09r083 = If(Me.s08r080 - Me.s09r082 > 0, Me.s08r080 - Me.s09r082, 0D)
        Else
            Me.s09r083 = 0D
        End If


        ' s12r146 is filled with the sum of the income rows only while it is zero; any other value
        ' is reset to zero.
        If Me.s12r146 = 0D Then
            Me.s12r146 = Me.S03r036 + Me.S06r058 + Me.S06r066 + Me.s08r069 + Me.s09r095
        Else
            Me.s12r146 = 0D
        End If

        If Me.s09r083 > 0D Then
            If Me.s09r083 > hranicaSadzby Then
                Me.s09r084 = Math.Round(hranicaSadzby * 0.19, 2) + Math.Round((Me.s09r083 - hranicaSadzby) * 0.25, 2)
            Else
                Me.s09r084 = Math.Round(Me.s09r083 * 0.19, 2)
            End If
        Else
            Me.s09r084 = 0D
        End If

        ' s09r087 is s09r085 as a percentage of S03r038 + S06r065 + s08r071 - s09r082. It is zero
        ' when that base is not positive and capped at 100 below.
        If Me.s09r085 = 0D Then
            Me.s09r087 = 0D
        Else
            Me.s09r087 = Math.Round(If(Me.S03r038 + Me.S06r065 + Me.s08r071 - Me.s09r082 > 0, Me.s09r085 / (Me.S03r038 + Me.S06r065 + Me.s08r071 - Me.s09r082) * 100, 0D), 2)
        End If

        If Me.s09r087 > 100 Then
            Me.s09r087 = 100
        End If

        ' The percentage applies to s09r084 when it is positive, else to s09r081, and s09r089 then
        ' limits it by s09r086.
        If Me.s09r084 > 0D Then
            Me.s09r088 = Math.Round(Me.s09r084 * Me.s09r087 / 100, 2)
        Else
            Me.s09r088 = Math.Round(Me.s09r081 * Me.s09r087 / 100, 2)
        End If

        Me.s09r089 = If(Me.s09r088 <= Me.s09r086, Me.s09r088, Me.s09r086)

        ' The branches choose the result by whether s09r082 and s09r085 are zero or positive; if
        ' either is negative, no branch matches and s09r090 keeps its previous value.
        If Me.s09r082 > 0D And Me.s09r085 > 0D Then
            Me.s09r090 = Me.s09r084 - Me.s09r089
        ElseIf Me.s09r082 = 0D And Me.s09r085 > 0D Then
            Me.s09r090 = Me.s09r081 - Me.s09r089
        ElseIf Me.s09r082 > 0D And Me.s09r085 = 0D Then
            Me.s09r090 = Me.s09r084
        ElseIf Me.s09r082 = 0D And Me.s09r085 = 0D Then
            Me.s09r090 = Me.s09r081
        End If

        If Me.s09r090 < 0D Then
            Me.s09r090 = 0D
        End If


        ' When s08r078 is zero, s09r091 carries the part of s08r077 that S03r038 could not absorb,
        ' and s09r092 subtracts it from S06r057.
        Me.s09r091 = If(Me.s08r078 = 0D, Me.s08r077 - Me.S03r038, 0D) 'S08; 05; 01; 04


        Me.s09r092 = Me.S06r057 - (Me.s09r091)
        Me.s09r094 = Me.s09r092 + Me.s09r093
        ' While s09r095 is at or below hranicaPrijmov15, a flat 0.15 applies, e.g. s09r094 = 20000
        ' gives 3000. Otherwise the 0.19/0.25 bands apply.
        If Me.s09r094 > 0D Then
            If Me.s09r095 <= hranicaPrijmov15 Then
                Me.s09r096 = Math.Round(Me.s09r094 * 0.15, 2)
            Else
                If Me.s09r094 <= hranicaSadzby Then
                    Me.s09r096 = Math.Round(Me.s09r094 * 0.19, 2)
                Else
                    Me.s09r096 = Math.Round(hranicaSadzby * 0.19, 2) + Math.Round((Me.s09r094 - hranicaSadzby) * 0.25, 2)
                End If
            End If
        Else
            Me.s09r096 = 0D
        End If

        If Me.s09r097 <> 0D Then
            Me.s09r098 = If(Me.s09r094 - Me.s09r097 > 0, Me.s09r094 - Me.s09r097, 0D)
        Else
            Me.s09r098 = 0D
        End If
        ' The rate choice here still tests s09r095, not s09r098.
        If Me.s09r098 > 0D Then
            If Me.s09r095 <= hranicaPrijmov15 Then
                Me.s09r099 = Math.Round(Me.s09r098 * 0.15, 2)
            Else
                If Me.s09r098 <= hranicaSadzby Then
                    Me.s09r099 = Math.Round(Me.s09r098 * 0.19, 2)
                Else
                    Me.s09r099 = Math.Round(hranicaSadzby * 0.19, 2) + Math.Round((Me.s09r098 - hranicaSadzby) * 0.25, 2)
                End If
            End If
        Else
            Me.s09r099 = 0D
        End If


        ' Computed only when both s09r100 and s09r101 are positive. s09r102 is s09r100 as a
        ' percentage of S06r057 - s09r097, falling back to S06r057 alone and then to zero so the
        ' division never has a zero divisor.
        If (Me.s09r100 > 0D And Me.s09r101 > 0D) Then
            If Me.S06r057 - Me.s09r097 > 0D Then
                Me.s09r102 = (Me.s09r100 * 100) / (Me.S06r057 - Me.s09r097)
            Else
                If Me.S06r057 <> 0D Then
                    Me.s09r102 = (Me.s09r100 * 100) / Me.S06r057
                Else
                    Me.s09r102 = 0D
                End If
            End If
            Me.s09r102 = Math.Min(100, Math.Round(Me.s09r102, 2))
            Me.s09r103 = If(Me.s09r099 > 0D, Math.Round(Me.s09r099 * Me.s09r102 / 100, 2), Math.Round(Me.s09r096 * Me.s09r102 / 100, 2))
            Me.s09r104 = Math.Min(Me.s09r101, Me.s09r103)
        Else
            Me.s09r102 = 0D
            Me.s09r103 = 0D
            Me.s09r104 = 0D
        End If

        ' Mirrors the s09r090 choice using s09r097 and s09r100, but the final Else also covers
        ' negative values.
        If Me.s09r097 <> 0D And Me.s09r100 > 0D Then
            Me.s09r105 = Me.s09r099 - Me.s09r104
        ElseIf Me.s09r097 = 0D And Me.s09r100 > 0D Then
            Me.s09r105 = Me.s09r096 - Me.s09r104
        ElseIf Me.s09r097 <> 0D And Me.s09r100 = 0D Then
            Me.s09r105 = Me.s09r099
        Else
            Me.s09r105 = Me.s09r096
        End If


        ' CInt rounds the amount in cents to the nearest whole number (ties to even), giving two
        ' decimals after dividing by 100, e.g. 1234.56 gives 23456.64, then 23457, then 234.57.
        ' CInt throws OverflowException beyond the Integer range.
        Me.s09r106 = CInt(Me.S06r068 * 0.19 * 100) / 100 ' Pridane 4.8.2025


        ' Entered s10r107 and s10r110 are capped in place at S06r068.
        Me.s10r107 = Math.Min(Me.s10r107, Me.S06r068) ' Oprava
        Me.s10r110 = Math.Min(Me.s10r110, Me.S06r068)

        If Me.s10r107 <> 0D Then
            Me.s10r108 = If(Me.S06r068 - Me.s10r107 > 0D, Me.S06r068 - Me.s10r107, 0D)
        Else
            Me.s10r108 = 0D
        End If

        Me.s10r109 = CInt(Me.s10r108 * 0.19 * 100) / 100 ' Pridane 4.8.2025


        ' When S06r068 - s10r107 is not positive, the share falls back to S06r068 alone without
        ' rounding; the next line caps every case at 100.
        If Me.S06r068 - Me.s10r107 > 0D Then Me.s10r112 = Math.Min(100, Math.Round((Me.s10r110 / (Me.S06r068 - Me.s10r107)) * 100, 2)) Else If Me.S06r068 > 0D Then Me.s10r112 = (Me.s10r110 / Me.S06r068) * 100 Else Me.s10r112 = 0D
        Me.s10r112 = Math.Min(100, Me.s10r112)


        ' The percentage applies to s10r109 when it is positive, else to s09r106.
        Me.s10r113 = If(Me.s10r109 > 0D, Me.s10r109 * Me.s10r112 / 100, Me.s09r106 * Me.s10r112 / 100)

        Me.s10r114 = Math.Min(Me.s10r113, Me.s10r111)


        ' Same four-way choice as s09r105, keyed on s10r107 and s10r110, with every result clamped
        ' at zero.
        If Me.s10r107 <> 0D And Me.s10r110 > 0D Then
            Me.s10r115 = If(Me.s10r109 - Me.s10r114 > 0D, Me.s10r109 - Me.s10r114, 0D)
        ElseIf Me.s10r107 = 0D And Me.s10r110 > 0D Then
            Me.s10r115 = If(Me.s09r106 - Me.s10r114 > 0D, Me.s09r106 - Me.s10r114, 0D)
        ElseIf Me.s10r107 <> 0D And Me.s10r110 = 0D Then
            Me.s10r115 = If(Me.s10r109 > 0D, Me.s10r109, 0D)
        Else
            Me.s10r115 = If(Me.s09r106 > 0D, Me.s09r106, 0D)
        End If
        If Me.s10r115 < 0D Then Me.s10r115 = 0D

        Me.s10r116 = Me.s09r090 + Me.s09r105 + Me.s10r115 + Me.s17r28


        ' Slovenske prenosne polozky
        If Me.S02r33_uplatnujem = True Then

            ' With S02r33_uplatnujem set, a full year adds S02r34aZakladDane whole, otherwise a
            ' twelfth per ticked month flag, e.g. 1200 with three months adds 300. When the flag
            ' is cleared, the entered base is reset too.
            Me.s10r116a = Me.S03r038 + Me.S05r045
            If Me.S02r34Rok = True Then
                Me.s10r116a = Me.s10r116a + Me.S02r34aZakladDane
            Else
                Me.s10r116a = Me.s10r116a + ((Me.S02r34aZakladDane / 12) * (If(Me.S02r34R01 = True, 1, 0) + If(Me.S02r34R02 = True, 1, 0) + If(Me.S02r34R03 = True, 1, 0) + If(Me.S02r34R04 = True, 1, 0) + If(Me.S02r34R05 = True, 1, 0) + If(Me.S02r34R06 = True, 1, 0) + If(Me.S02r34R07 = True, 1, 0) + If(Me.S02r34R08 = True, 1, 0) + If(Me.S02r34R09 = True, 1, 0) + If(Me.S02r34R10 = True, 1, 0) + If(Me.S02r34R11 = True, 1, 0) + If(Me.S02r34R12 = True, 1, 0)))
            End If
        Else
            Me.S02r34aZakladDane = 0D
            Me.s10r116a = 0D
        End If


        ' The value from PrepocetR117 is kept only when positive; s10r118 is what remains of
        ' s10r116 after it.
        Me.s10r117 = Me.PrepocetR117()
        Me.s10r117 = If(Me.s10r117 > 0D, Me.s10r117, 0D)
        Me.s10r118 = If(Me.s10r117 > Me.s10r116, 0D, Me.s10r116 - Me.s10r117)

        ' s10r121 is the part of s10r120 exceeding s10r116, and s10r122 the part of s10r119
        ' exceeding s10r117.
        Me.s10r120 = If(Me.s10r117 - Me.s10r119 > 0D, Me.s10r117 - Me.s10r119, 0D)
        Me.s10r121 = If(Me.s10r120 - Me.s10r116 > 0D, Me.s10r120 - Me.s10r116, 0D)

        Me.s10r122 = If(Me.s10r119 - Me.s10r117 > 0D, Me.s10r119 - Me.s10r117, 0D)


        ' s10r123 is half of S03r35zaplateneUroky, capped at 400 for 12 months or at 33.33 per
        ' month otherwise, e.g. 6 months and 1000 give Min(500, 199.98) = 199.98.
        If Me.S03r35danovyBonus = True Then
            Me.s10r123 = If(Me.S03r35mesiace = 12, Math.Min(Me.S03r35zaplateneUroky * 0.5, 400), Math.Min(Me.S03r35zaplateneUroky * 0.5, Math.Round(400 / 12, 2) * Me.S03r35mesiace))
        Else
            Me.s10r123 = 0D
        End If

        Me.s10r124 = If(Me.s10r118 - Me.s10r123 > 0D, Me.s10r118 - Me.s10r123, 0D)

        Me.s10r126 = If(Me.s10r123 - Me.s10r125 > 0D, Me.s10r123 - Me.s10r125, 0D)

        Me.s10r127 = If(Me.s10r126 - Me.s10r118 > 0D, Me.s10r126 - Me.s10r118, 0D)

        ' An entered s10r130 is capped in place at S06tab2r12prijmy before it enters the
        ' difference.
        Me.s10r130 = Math.Min(Me.s10r130, Me.S06tab2r12prijmy)
        Dim rozdiel As Decimal = (Me.s10r116 - Me.s10r117 + Me.s10r119 + Me.s10r121 - Me.s10r123 + Me.s10r125 + Me.s10r127 + Me.s10r128 - Me.s10r129 - Me.s10r130 - Me.s10r131 - Me.s11r132 - Me.s11r133 - Me.s11r134)

        ' The sign of rozdiel picks the row: a positive value goes to s11r135, a negative one to
        ' s11r136 unchanged, so s11r136 stays negative.
        If rozdiel = 0D Then
            Me.s11r135 = 0D
            Me.s11r136 = 0D
        ElseIf rozdiel > 0D Then
            Me.s11r135 = rozdiel
            Me.s11r136 = 0D
        ElseIf rozdiel < 0D Then
            Me.s11r135 = 0D
            Me.s11r136 = rozdiel
        End If

        Me.EndEdit()
    End Sub


End Class
