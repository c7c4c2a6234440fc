' Builds transfer order lines for supplementary (DDS) and SOLLATRA pension funds for the period
' held in lMesiac and lRok. Each pass loads every fund record through the Uow and works out the
' amount due and the amount already paid. It then adds a line through PridajRiadokDoPrikazu only
' for the unpaid remainder. Both passes share lPocitadlo, lInfoList and lGenerovaneHS with the
' rest of the class, so running them one after the other on the same header keeps the line
' numbering continuous.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakEcoSun

    ''' <summary>
    ''' The header and item table are passed straight on to PridajRiadokDoPrikazu for each added
    ''' line.
    ''' </summary>
    Private Sub NaplnDDS_DoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
        ' Each fund becomes one PomPrevodPrikaz. The note names the fund, and the purpose carries
        ' the period as month/year.
        Dim lListDds = (From c In New XPQuery(Of tDDS)(Uow)
                        Select New PomPrevodPrikaz With {
                            .Nazov = c.Nazov,
                            .VariabilnyHodnota = c.VariabilnySymbol,
                            .Konstantny = c.KonstantnySymbol,
                            .SpecifickyHodnota = c.SpecifickySymbol,
                            .PoznamkaHodnota = String.Format("DDS - {0}", c.Nazov),
                            .Ucel = String.Format("DDS - {0}/{1}", lMesiac, lRok),
                            .Ciastka = VratCiastkuDDS(c.Oid, lMesiac, lRok),
                            .Uhradene = GetUhradene(c.Oid, lMesiac, lRok, enumDruhPamUhrady.DDS),
                            .HlUcet = c.HlavnyUcet, .Mesiac = lMesiac,
                            .Rok = lRok,
                            .Zamestnanec = String.Empty,
                            .Oid = c.Oid
                        }).ToList

        For Each dds In If(lListDds, Enumerable.Empty(Of PomPrevodPrikaz))
            ' A fund with nothing due for the period is skipped without any warning.
            If dds.Ciastka = 0 Then
                Continue For
            End If
            ' A fully paid fund only produces a warning: an amount of 120 with 120 already paid
            ' leaves 0, so no line is added. A negative amount fails the first test and goes on to
            ' become a line.
            If dds.Ciastka > 0 And dds.Ciastka - dds.Uhradene <= 0 Then
                lInfoList.PridajRiadok(String.Format("Doplnkové dôchodkové sporenie: {0}", dds.Nazov), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
                Continue For
            End If
            ' The line carries the unpaid remainder; for example, an amount of 120 with 50 paid
            ' gives a line of 70.
            PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, enumDruhPamUhrady.DDS, dds.Ciastka - dds.Uhradene, dds.HlUcet, dds.Konstantny, dds.VariabilnyHodnota, dds.SpecifickyHodnota, dds.Mesiac, dds.Rok, dds.Oid, lGenerovaneHS, dds.PoznamkaHodnota, dds.Ucel, dds.Nazov)
            ' The counter is the same field the SOLLATRA pass uses, so numbering continues across both
            ' fund types, and it only moves when a line is added.
            lPocitadlo += 1
        Next
    End Sub

    Private Sub NaplnTabulkuPrikazuNaUhraduSOLLATRA(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
        ' This is the same projection as in the DDS pass, except that the amount comes from
        ' VratCiastkuSOLLATRA with an extra False argument.
        Dim lListSollatra = (From c In New XPQuery(Of tSOLLATRA)(Uow)
                        Select New PomPrevodPrikaz With {
                            .Nazov = c.Nazov,
                            .VariabilnyHodnota = c.VariabilnySymbol,
                            .Konstantny = c.KonstantnySymbol,
                            .SpecifickyHodnota = c.SpecifickySymbol,
                            .PoznamkaHodnota = String.Format("SOLLATRA - {0}", c.Nazov),
                            .Ucel = String.Format("SOLLATRA - {0}/{1}", lMesiac, lRok),
                            .Ciastka = VratCiastkuSOLLATRA(c.Oid, lMesiac, lRok, False),
                            .Uhradene = GetUhradene(c.Oid, lMesiac, lRok, enumDruhPamUhrady.SOLLATRA),
                            .HlUcet = c.HlavnyUcet, .Mesiac = lMesiac,
                            .Rok = lRok,
                            .Zamestnanec = String.Empty,
                            .Oid = c.Oid
                        }).ToList

        For Each sollatra In If(lListSollatra, Enumerable.Empty(Of PomPrevodPrikaz))
            If sollatra.Ciastka = 0 Then
                Continue For
            End If
            ' Unlike the DDS pass, any remainder that is not positive, including one from a
            ' negative amount, ends in the warning below rather than a line.
            If sollatra.Ciastka - sollatra.Uhradene > 0 Then
                PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, enumDruhPamUhrady.SOLLATRA, sollatra.Ciastka - sollatra.Uhradene, sollatra.HlUcet, sollatra.Konstantny, sollatra.VariabilnyHodnota, sollatra.SpecifickyHodnota, sollatra.Mesiac, sollatra.Rok, sollatra.Oid, lGenerovaneHS, sollatra.PoznamkaHodnota, sollatra.Ucel, sollatra.Nazov)
                lPocitadlo += 1
            Else
                ' The fund is recorded in lInfoList with a warning icon and adds nothing to the
                ' order or to the counter.
                lInfoList.PridajRiadok(String.Format("Starobné dôchodkové sporenie: {0}", sollatra.Nazov), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
            End If
        Next
    End Sub
End Class
End Namespace
