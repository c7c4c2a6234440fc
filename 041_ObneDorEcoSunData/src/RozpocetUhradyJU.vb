''' <summary>
''' Splits an invoice payment among its components in whole cents. Kumulativne takes the total paid
''' so far and validates the components through OverZlozky. It sets aside any amount above the
''' invoice total as overpayment, decides the VAT share by the chosen order, and passes the VAT and
''' non-VAT parts to RozdelSkupiny. RozdelSkupiny divides each part first among groups and then
''' among lines, using RozdelCenty or, for groups with a negative line, RozdelZakladSKorekciou.
''' Uhrada derives a single payment as the difference of two cumulative breakdowns, and
''' RozdelPodlaVah is a separate largest-remainder split by weights.
''' </summary>
Public NotInheritable Class RozpocetUhradyJU
    ''' <summary>
    ''' One invoice line: Kluc must be non-empty and unique, Skupina groups lines with Nothing
    ''' treated as empty, and DPH marks VAT lines, which may not be negative.
    ''' </summary>
    Public Class Zlozka
        Public Property Kluc As String
        Public Property Skupina As String
        Public Property Suma As Decimal
        Public Property DPH As Boolean
    End Class

    ''' <summary>
    ''' Sumy is aligned by index with the input component list; Celkom adds the overpayment that was
    ''' assigned to no line.
    ''' </summary>
    Public Class Rozpis
        Public Property Sumy() As Decimal()
        Public Property Preplatok As Decimal
        Public ReadOnly Property Celkom() As Decimal
            Get
                Return Sumy.Sum() + Preplatok
            End Get
        End Property
    End Class

    Private Sub New()
        ' Doménová funkcia je čistá statická služba.
    End Sub

    ''' <summary>
    ''' Returns the breakdown of everything paid so far, with any amount beyond the invoice total
    ''' placed in Preplatok. With Pomerne, a total of 120 with VAT 20 and 60 paid gives a VAT share
    ''' of round(20*60/120)=10.00; with NajskorDPH it gives min(60, 20)=20.00.
    ''' </summary>
    Public Shared Function Kumulativne(zlozky As IList(Of Zlozka), uhradene As Decimal, poradie As eJuPoradieRozuctovaniaUhrad) As Rozpis
        OverZlozky(zlozky)
        Centy(uhradene)

        If uhradene < 0D Then Throw New ArgumentException("Vrátená suma prevyšuje evidované úhrady.")
        If poradie <> eJuPoradieRozuctovaniaUhrad.Pomerne AndAlso poradie <> eJuPoradieRozuctovaniaUhrad.NajskorDPH Then Throw New ArgumentException("Neznáme poradie rozúčtovania úhrady.")

        Dim predpis = zlozky.Sum(Function(z) z.Suma)
        Dim uhradenePouzitelne = Math.Min(uhradene, predpis)
        Dim dphPredpis = zlozky.Where(Function(z) z.DPH).Sum(Function(z) z.Suma)
        ' OverZlozky has already required a positive total, so the proportional branch never
        ' divides by zero.
        Dim dphUhradene = If(poradie = eJuPoradieRozuctovaniaUhrad.NajskorDPH, Math.Min(uhradenePouzitelne, dphPredpis), Math.Round(dphPredpis * uhradenePouzitelne / predpis, 2, MidpointRounding.AwayFromZero))

        Dim result = New Rozpis() With {
            .Sumy = New Decimal(zlozky.Count - 1) {},
            .Preplatok = uhradene - uhradenePouzitelne
        }

        ' VAT is distributed first and the non-VAT lines receive the rest; both calls write into
        ' disjoint positions of the same array.
        RozdelSkupiny(zlozky, dphUhradene, True, result.Sumy)
        RozdelSkupiny(zlozky, uhradenePouzitelne - dphUhradene, False, result.Sumy)
        Return result
    End Function

    ''' <summary>
    ''' Computes one payment, or a refund when suma is negative, as the cumulative breakdown after
    ''' it minus the one before it. As a result, successive payments always add up to the cumulative
    ''' breakdown.
    ''' </summary>
    Public Shared Function Uhrada(zlozky As IList(Of Zlozka), uhradenePred As Decimal, suma As Decimal, poradie As eJuPoradieRozuctovaniaUhrad) As Rozpis
        Dim uhradeneRozpis = Kumulativne(zlozky, uhradenePred, poradie)
        Dim rozpis = Kumulativne(zlozky, uhradenePred + suma, poradie)

        ' A refund may only take back overpayment already recorded. A new total below zero has
        ' already failed inside Kumulativne before this check.
        If suma < 0D AndAlso -suma > uhradeneRozpis.Preplatok Then Throw New ArgumentException("Vrátenie prevyšuje evidovaný vratný preplatok. Použite opravu pôvodnej úhrady alebo príslušný účtovný doklad.")

        For i = 0 To rozpis.Sumy.Length - 1
            rozpis.Sumy(i) -= uhradeneRozpis.Sumy(i)
        Next
        rozpis.Preplatok -= uhradeneRozpis.Preplatok
        Return rozpis
    End Function

    Public Shared Sub OverZlozky(zlozky As IList(Of Zlozka))
        If zlozky Is Nothing OrElse zlozky.Count = 0 Then Throw New ArgumentException("Chýba rozpis predpisu faktúry.")

        Dim keys = New HashSet(Of String)(StringComparer.Ordinal)
        Dim hasNegative = False
        For Each z In zlozky
            If z Is Nothing OrElse String.IsNullOrEmpty(z.Kluc) OrElse Not keys.Add(z.Kluc) Then Throw New ArgumentException("Rozpis faktúry nemá jednoznačné kľúče zložiek.")
            If z.Suma < 0D Then
                If z.DPH Then Throw New ArgumentException("Nový automatický výpočet nepodporuje zápornú DPH.")
                hasNegative = True
            End If
            Centy(z.Suma)
        Next
        ' A negative non-VAT line is allowed only when its group still sums above zero, which
        ' leaves RozdelZakladSKorekciou positive capacity to work with.
        If hasNegative Then
            For Each grp In zlozky.Where(Function(z) Not z.DPH).GroupBy(Function(z) If(z.Skupina, String.Empty))
                If Not grp.Any(Function(z) z.Suma < 0D) Then Continue For
                If grp.Sum(Function(z) z.Suma) <= 0D Then Throw New ArgumentException("Záporný základ musí mať krytie v zostatku tej istej skupiny.")
                Centy(grp.Sum(Function(z) Math.Max(0D, z.Suma)))
            Next
        End If
        If zlozky.Sum(Function(z) z.Suma) <= 0D Then Throw New ArgumentException("Predpis faktúry musí byť nenulový.")
        Centy(zlozky.Sum(Function(z) z.Suma))
    End Sub

    Private Shared Sub RozdelSkupiny(zlozky As IList(Of Zlozka), suma As Decimal, dph As Boolean, vysledok() As Decimal)
        ' Lines of the requested kind are grouped by Skupina and sorted by ordinal group key, so
        ' the order in which groups are filled does not depend on input order or culture.
        Dim indexe = Enumerable.Range(0, zlozky.Count).Where(Function(i) zlozky(i).DPH = dph).GroupBy(Function(i) If(zlozky(i).Skupina, String.Empty)).OrderBy(Function(g) g.Key, StringComparer.Ordinal).ToList()
        ' With no lines of this kind, only a zero amount is accepted; for example, an invoice
        ' without VAT still passes because its VAT share is 0.
        If indexe.Count = 0 Then
            If suma = 0D Then Return
            Throw New ArgumentException("Chýbajú zložky pre rozdelenie úhrady.")
        End If

        Dim kapacity = indexe.Select(Function(g) g.Sum(Function(i) zlozky(i).Suma)).ToArray()
        Dim sumyPoSkupinach = RozdelCenty(kapacity, suma)

        For i = 0 To indexe.Count - 1
            Dim poradie = indexe(i).OrderBy(Function(pozicia) zlozky(pozicia).Kluc, StringComparer.Ordinal).ToArray()
            Dim kapacityPoLinkach = poradie.Select(Function(pozicia) zlozky(pozicia).Suma).ToArray()
            ' A group containing a negative line needs the correction split, because RozdelCenty
            ' rejects negative capacities.
            Dim sumyPoLinkach = If(kapacityPoLinkach.Any(Function(v) v < 0D), RozdelZakladSKorekciou(kapacityPoLinkach, sumyPoSkupinach(i)), RozdelCenty(kapacityPoLinkach, sumyPoSkupinach(i)))
            For j = 0 To poradie.Length - 1
                vysledok(poradie(j)) = sumyPoLinkach(j)
            Next
        Next
    End Sub

    Private Shared Function RozdelZakladSKorekciou(kapacity() As Decimal, suma As Decimal) As Decimal()
        ' Pri skupine so zápornou korekciou je každá položka samostatne vecne pokrytá
        ' a po zápornom zaokrúhlení sa základ vyrovná len na centovú odchýlku.
        Dim zaklady = kapacity.Select(Function(v) Math.Max(0D, v)).ToArray()
        Dim korekcie = kapacity.Select(Function(v) Math.Max(0D, -v)).ToArray()
        ' Capacities [100, -20] with suma 40 give odchylka 40*20/80=10. The positives then share
        ' 50 and the correction shares 10, returning [50, -10], which sums to 40.
        Dim odchylka = Math.Round(suma * korekcie.Sum() / kapacity.Sum(), 2, MidpointRounding.AwayFromZero)
        Dim zaklad = RozdelCenty(zaklady, suma + odchylka)
        Dim korekcia = RozdelCenty(korekcie, odchylka)
        Return zaklad.Select(Function(v, i) v - korekcia(i)).ToArray()
    End Function

    ''' <summary>
    ''' Splits suma over non-negative capacities without exceeding any of them. A bisection finds a
    ''' common ratio, each line is set one cent below its rounded share, and the remaining cents are
    ''' handed out one at a time by priority.
    ''' </summary>
    Public Shared Function RozdelCenty(kapacity() As Decimal, suma As Decimal) As Decimal()
        If kapacity Is Nothing Then Throw New ArgumentNullException(NameOf(kapacity))

        Dim kapacityCenty = kapacity.Select(Function(v) Centy(v)).ToArray()
        Dim sumaCenty = Centy(suma)
        If sumaCenty < 0 OrElse kapacityCenty.Any(Function(v) v < 0) OrElse suma > kapacity.Sum() Then Throw New ArgumentException("Suma prekračuje kapacitu rozpisu.")

        Dim result = New Long(kapacityCenty.Length - 1) {}
        If sumaCenty = 0 Then Return result.Select(Function(v) CDec(v)).ToArray()
        If suma = kapacity.Sum() Then Return DirectCast(kapacity.Clone(), Decimal())

        ' Koreň vodiacej metódy je najväčšia centová delitka menovateľa D, pre ktorú
        ' súčet položiek x_i floor(kapacita_i * D + 0.5) neprekročí sumu v centoch.
        Dim nizky = 0D
        Dim vysoky = 1D
        ' Bisection stops after 96 steps or once decimal precision yields no new midpoint; nizky
        ' is the largest ratio found whose rounded, capped shares still fit the sum.
        For i = 0 To 95
            Dim D = (nizky + vysoky) / 2D
            If D = nizky OrElse D = vysoky Then Exit For
            Dim s = kapacityCenty.Sum(Function(v) Math.Min(v, CDec(Math.Floor(v * D + 0.5D))))
            If s <= sumaCenty Then nizky = D Else vysoky = D
        Next
        For i = 0 To kapacityCenty.Length - 1
            result(i) = Math.Min(kapacityCenty(i), CLng(Math.Floor(kapacityCenty(i) * nizky + 0.5D)))
            ' Backing off one cent leaves room for the loop below to settle the final cents by
            ' priority.
            If result(i) > 0 Then result(i) -= 1
        Next
        Dim zostatok = sumaCenty - result.Sum()
        Do While zostatok > 0
            Dim najlepsie = -1
            For i = 0 To kapacityCenty.Length - 1
                If result(i) >= kapacityCenty(i) Then Continue For
                ' The line with the largest cap/(2*result+1) wins, compared by cross
                ' multiplication in BigInteger, and ties keep the lower index. For caps 100 and
                ' 200 cents with suma 100, shares 33 and 67 become 32 and 66. Then 100/65 beats
                ' 200/133, giving 33, and 200/133 beats 100/67, giving 67.
                If najlepsie < 0 OrElse New System.Numerics.BigInteger(kapacityCenty(i)) * (New System.Numerics.BigInteger(result(najlepsie)) * 2 + 1) > New System.Numerics.BigInteger(kapacityCenty(najlepsie)) * (New System.Numerics.BigInteger(result(i)) * 2 + 1) Then
                    najlepsie = i
                End If
            Next
            If najlepsie < 0 Then Throw New InvalidOperationException("Rozpis nemá voľnú kapacitu.")
            result(najlepsie) += 1
            zostatok -= 1
        Loop
        Return result.Select(Function(v) v / 100D).ToArray()
    End Function

    Private Shared Function Centy(suma As Decimal) As Long
        ' Rejects amounts with more than two decimals or above one trillion in absolute value, so
        ' the cents value fits in a Long.
        If Math.Round(suma, 2) <> suma OrElse Math.Abs(suma) > 1000000000000D Then Throw New ArgumentException("Rozúčtovanie vyžaduje sumu v centoch do 1 000 000 000 000.")
        Return CLng(suma * 100D)
    End Function

    ''' <summary>
    ''' Each weight gets the floor of its exact cent quota, and leftover cents go to the largest
    ''' fractional parts, with the lower index first on ties. Weights [1,1,1] with 1.00 give floors
    ''' of 33, and the one leftover cent makes [0.34, 0.33, 0.33].
    ''' </summary>
    Public Shared Function RozdelPodlaVah(vahy() As Decimal, suma As Decimal) As Decimal()
        Dim sumaCenty = Centy(suma)
        If vahy Is Nothing OrElse vahy.Any(Function(v) v < 0) OrElse sumaCenty < 0 Then Throw New ArgumentException("Neplatné váhy rozpisu sadzby.")
        Dim result = New Decimal(vahy.Length - 1) {}
        If sumaCenty = 0 Then Return result

        Dim vahySuma = vahy.Sum()
        If vahySuma = 0D Then Throw New ArgumentException("Pre súčet sadzby chýbajú položky.")
        Dim dovod = vahy.Select(Function(v) sumaCenty * v / vahySuma).ToArray()
        Dim cele = dovod.Select(Function(v) Math.Floor(v)).ToArray()
        Dim zostatok = CInt(sumaCenty - cele.Sum())
        ' Each floor loses less than one cent, so the leftover must lie between zero and the
        ' number of weights.
        If zostatok < 0 OrElse zostatok > vahy.Length Then Throw New ArgumentException("Rozpis sadzby prekročil presnosť výpočtu.")
        For Each i In Enumerable.Range(0, vahy.Length).OrderByDescending(Function(j) dovod(j) - cele(j)).ThenBy(Function(j) j).Take(zostatok)
            cele(i) += 1D
        Next
        Return cele.Select(Function(v) v / 100D).ToArray()
    End Function
End Class
