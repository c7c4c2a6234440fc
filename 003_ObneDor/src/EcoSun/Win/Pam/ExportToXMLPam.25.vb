' Writes the 2023 annual tax settlement data as XML through the shared lXml writer. One method
' writes a part 4 "stlpec" column for a single income record, and another writes a part 5
' "c5Stlpec" column for a whole settlement. Both may end with a child list built by
' NaplZoznamDetiPreDB2023, which picks a month-filling method for each child based on its
' RocneZD.VykonatRZD flag. Every StartElementText has a matching EndElement inside the same
' method, so each call leaves the writer at the nesting depth where it started.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
	Partial Public Class ExportToXMLPam

#Region "----- Ročné zúčtovanie pre rok 2023 -----"
        ''' <summary>
        ''' Builds one part 4 column element named "stlpec" plus lCisloStlpca. Identity comes from
        ''' the employee cast to tOsoba, and amounts come from the income record.
        ''' </summary>
        Private Sub NaplnStlpecRZDCast4Text2023(ByVal lPrijemRZD As tPamRocneZDPrijmy, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer, ByVal in_class As Object)
            lXml.StartElementText("stlpec" & lCisloStlpca)
            ' RodneCisloandDICznec are trimmed before writing, while the surname and first name
            ' are written as stored.
            lXml.ElementHodnotaText("rodneCislo", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).RodneCislo.Trim(), True)
            lXml.ElementHodnotaText("ic", lPrijemRZD.RocneZD.Zamestnanec.DICznec.Trim(), True)
            lXml.ElementHodnotaText("priezvisko", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Priezvisko, True)
            lXml.ElementHodnotaText("meno", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Meno, True)
            ' With no employee address, the address elements are still written, empty, so the
            ' element set does not depend on the data. The state falls back to "Slovensko"/"703"
            ' with a False flag, as it also does below when the address has no Stat.
            If lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
                lXml.ElementHodnotaText("ulica", lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica, True)
                lXml.ElementHodnotaText("cislo", lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.Orientacne, True)
                ' The null/empty check must come first, because calling Replace on Nothing would
                ' throw.
                If String.IsNullOrEmpty(lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.PSC) Then
                    lXml.ElementHodnotaText("psc", String.Empty, True)
                Else
                    ' Spaces are removed from the postal code, e.g. "811 01" becomes "81101".
                    lXml.ElementHodnotaText("psc", lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.PSC.Replace(" ", String.Empty), True)
                End If
                lXml.ElementHodnotaText("obec", lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto, True)
                If lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.Stat IsNot Nothing Then
                    lXml.ElementHodnotaText("stat", lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.Stat, True)
                    lXml.ElementHodnotaText("kodStatu", lPrijemRZD.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.StatKod, True)
                Else
                    lXml.ElementHodnotaText("stat", "Slovensko", False)
                    lXml.ElementHodnotaText("kodStatu", "703", False)
                End If
            Else
                lXml.ElementHodnotaText("ulica", String.Empty, True)
                lXml.ElementHodnotaText("cislo", String.Empty, True)
                lXml.ElementHodnotaText("psc", String.Empty, True)
                lXml.ElementHodnotaText("obec", String.Empty, True)
                lXml.ElementHodnotaText("stat", "Slovensko", False)
                lXml.ElementHodnotaText("kodStatu", "703", False)
            End If

            ' Amounts are formatted with at least one integer digit and two decimals and no
            ' grouping. The decimal separator follows the current culture, so a comma is replaced
            ' with a dot: 1234.5 gives "1234,50" under a comma culture and then "1234.50". r3b is
            ' always written as "0.00".
            lXml.ElementHodnotaText("r3a", lPrijemRZD.Prijem.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r3b", 0.ToString("#############0.00").Replace(",", "."), True)

            lXml.StartElementText("r4")
            Dim lMesiace00_12() As Char = Nothing
            ReDim Preserve lMesiace00_12(lPrijemRZD.MesiaceZuctovania.Length)
            ' MesiaceZuctovania must not be empty, because the first character is read directly
            ' below. One box is written for each character.
            lMesiace00_12 = lPrijemRZD.MesiaceZuctovania.ToCharArray
            Dim i As Integer = 0
            Dim lPrvyZnak As Char = lMesiace00_12(0)
            For Each lZnakMesiaca As Char In lMesiace00_12
                ' When the first character is "1", box00 gets "1" and every other box gets "0"
                ' whatever its character is. Otherwise each character is copied to the box at its
                ' position. For example, "0110000000000" gives box00 "0", box01 "1", box02 "1" and
                ' the rest "0". Indexes below 10 are padded, so i=5 gives "box05" and i=10 gives
                ' "box10".
                If lPrvyZnak = "1"c Then
                    If i = 0 Then
                        lXml.ElementHodnotaText("box" & "0" & i, "1", True)
                    Else
                        If i > 9 Then
                            lXml.ElementHodnotaText("box" & i, "0", True)
                        Else
                            lXml.ElementHodnotaText("box" & "0" & i, "0", True)
                        End If
                    End If
                Else
                    If i > 9 Then
                        lXml.ElementHodnotaText("box" & i, lZnakMesiaca.ToString, True)
                    Else
                        lXml.ElementHodnotaText("box" & "0" & i, lZnakMesiaca.ToString, True)
                    End If
                End If
                i += 1
            Next
            lXml.EndElement()

            lXml.ElementHodnotaText("r5a", lPrijemRZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r5b", lPrijemRZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r6", lPrijemRZD.PreddavokDan.ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("r7suma", lPrijemRZD.DanovyBonus.ToString("#############0.00").Replace(",", "."), True)
            ' The child count is "0" whenever the bonus is zero, even if DetiNaBonus holds items.
            ' Otherwise it is the size of that collection.
            If lPrijemRZD.DanovyBonus = 0 Then
                lXml.ElementHodnotaText("r7deti", "0", True)
            Else
                lXml.ElementHodnotaText("r7deti", DirectCast(lPrijemRZD.DetiNaBonus, XPBaseCollection).Count, True)
            End If

            If lPrijemRZD.UplatnujeNCZD Then
                lXml.ElementHodnotaText("r8ano", "1", False)
            Else
                lXml.ElementHodnotaText("r8ano", "0", False)
            End If

            ' The child list is written only for a positive bonus with at least one child, so a
            ' negative bonus also skips it.
            If lPrijemRZD.DanovyBonus > 0 AndAlso DirectCast(lPrijemRZD.DetiNaBonus, XPBaseCollection).Count > 0 Then
                NaplZoznamDetiPreDB2023(lPrijemRZD.DetiNaBonus, in_class)
            End If
            lXml.EndElement()
        End Sub

        ''' <summary>
        ''' Builds one part 5 column element named "c5Stlpec" plus lCisloStlpca from the totals of a
        ''' whole settlement, using the employee's home address instead of AdresaZamestnanca.
        ''' </summary>
        Private Sub NaplnStlpecRZDCast5Text2023(ByVal lRocneZD As tPamRocneZD, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer, ByVal in_class As Object)
            lXml.StartElementText("c5Stlpec" & lCisloStlpca)
            ' A citizenship code of "703" writes the birth number and DIC with c5DoplnUdaj "0".
            ' Any other code leaves the birth number empty and sets c5DoplnUdaj to "1". In that
            ' case c5Ic holds the trimmed DIC, or the birth date as dd.MM.yyyy when the DIC is
            ' blank, e.g. 5 March 1980 gives "05.03.1980".
            If DirectCast(lRocneZD.Zamestnanec, tOsoba).StatObcianstvo.StatKod = "703" Then
                lXml.ElementHodnotaText("c5RodneCislo", DirectCast(lRocneZD.Zamestnanec, tOsoba).RodneCislo.Trim(), True)
                lXml.ElementHodnotaText("c5Ic", lRocneZD.Zamestnanec.DICznec.Trim(), True)
                lXml.ElementHodnotaText("c5DoplnUdaj", "0", True)
            Else
                lXml.ElementHodnotaText("c5RodneCislo", String.Empty, True)
                lXml.ElementHodnotaText("c5Ic", IIf(String.IsNullOrEmpty(lRocneZD.Zamestnanec.DICznec.Trim()), DirectCast(lRocneZD.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), lRocneZD.Zamestnanec.DICznec.Trim()).ToString, True)
                lXml.ElementHodnotaText("c5DoplnUdaj", "1", True)
            End If

            lXml.ElementHodnotaText("c5priezvisko", DirectCast(lRocneZD.Zamestnanec, tOsoba).Priezvisko, True)
            lXml.ElementHodnotaText("c5meno", DirectCast(lRocneZD.Zamestnanec, tOsoba).Meno, True)
            ' Same empty-element and default-state handling as part 4, but it reads DomacaAdresa.
            If DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa IsNot Nothing Then
                lXml.ElementHodnotaText("c5ULica", DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.Ulica, True)
                lXml.ElementHodnotaText("c5cislo", DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.Orientacne, True)
                If String.IsNullOrEmpty(DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.PSC) Then
                    lXml.ElementHodnotaText("c5psc", String.Empty, True)
                Else
                    lXml.ElementHodnotaText("c5psc", DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.PSC.Replace(" ", String.Empty), True)
                End If
                lXml.ElementHodnotaText("c5obec", DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.Mesto, True)
                If DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.Stat IsNot Nothing Then
                    lXml.ElementHodnotaText("c5Stat", DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.Stat.Stat, True)
                    lXml.ElementHodnotaText("c5kodStatu", DirectCast(lRocneZD.Zamestnanec, tOsoba).DomacaAdresa.Stat.StatKod, True)
                Else
                    lXml.ElementHodnotaText("c5Stat", "Slovensko", False)
                    lXml.ElementHodnotaText("c5kodStatu", "703", False)
                End If
            Else
                lXml.ElementHodnotaText("c5ULica", String.Empty, True)
                lXml.ElementHodnotaText("c5cislo", String.Empty, True)
                lXml.ElementHodnotaText("c5psc", String.Empty, True)
                lXml.ElementHodnotaText("c5obec", String.Empty, True)
                lXml.ElementHodnotaText("c5Stat", "Slovensko", False)
                lXml.ElementHodnotaText("c5kodStatu", "703", False)
            End If

            lXml.ElementHodnotaText("c5R3a", lRocneZD.UhrnPrijmov.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R3b", lRocneZD.PrijmyZamestnavatel.ToString("#############0.00").Replace(",", "."), True)
            ' c5R3c is always written as "0.00".
            lXml.ElementHodnotaText("c5R3c", 0.ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("c5R4a", lRocneZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R4b", lRocneZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("c5R5", lRocneZD.ZnizenieNaDanovnika.ToString("############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R6", lRocneZD.UhrnPreddavkovNaDan.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R7Suma", lRocneZD.ZnizenieNaManzelku.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R7SumaDds", lRocneZD.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R8Suma", lRocneZD.NarokNaDBonus.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R8Deti", lRocneZD.PocetDeti, True)
            lXml.ElementHodnotaText("c5R9", lRocneZD.NarokNaBonusNaUroky.ToString("#############0.00").Replace(",", "."), True)
            ' c5R10 holds a non-zero NedoplatokDane as stored. Otherwise it holds PreplatokDane
            ' negated, so an overpayment of 150.00 is written as "-150.00".
            If lRocneZD.NedoplatokDane <> 0 Then
                lXml.ElementHodnotaText("c5R10", lRocneZD.NedoplatokDane.ToString("#############0.00").Replace(",", "."), True)
            Else
                Dim lPreplatokDane As Decimal = lRocneZD.PreplatokDane * -1
                lXml.ElementHodnotaText("c5R10", lPreplatokDane.ToString("#############0.00").Replace(",", "."), True)
            End If

            'PRIDAT TABULKU S DETMI
            If DirectCast(lRocneZD.DetiDB, XPBaseCollection).Count > 0 Then
                ' The whole DetiDB collection is passed in, and the three-child cap is applied
                ' inside the list method.
                NaplZoznamDetiPreDB2023(lRocneZD.DetiDB, in_class)
            End If

            lXml.EndElement()

        End Sub

        ''' <summary>
        ''' Writes a "detiZoznam" element with one "dietaUdaje" per child, only when the collection
        ''' is non-empty. Each child gets an identifier, a name and a "dietaMesiace" grid of month
        ''' boxes.
        ''' </summary>
        Private Sub NaplZoznamDetiPreDB2023(ByVal in_Deti As Fw.Data.XPCollectionSun, ByVal in_class As Object)
            If DirectCast(in_Deti, XPBaseCollection).Count > 0 Then
                Dim i As Integer
                Dim lDietaPreDB As tPamRocneZDDeti

                lXml.StartElementText("detiZoznam")
                For i = 0 To DirectCast(in_Deti, XPBaseCollection).Count - 1
                    lDietaPreDB = DirectCast(in_Deti, XPCollection)(i)
                    ' At most three children are written. Indexes 0 to 2 are kept, and the loop
                    ' stops at the fourth, so further children never appear in the XML.
                    If i > 2 Then       '' Vzhľadom na nastavenú výzvu, aby sme nepreplnili 3 stĺpce, preskočím vytvorenie elementu pre 4. , viQ0776
                        Exit For
                    End If
                    lXml.StartElementText("dietaUdaje")

                    'dieta - RC
                    If String.IsNullOrEmpty(lDietaPreDB.RodneCisloPreDB) Then
                        ' Without a birth number, two spaces followed by the birth date as
                        ' ddMMyyyy are written instead, e.g. 5 March 2015 gives "  05032015".
                        lXml.ElementHodnotaText("dietaRodneCislo", "  " & lDietaPreDB.DatumNarodeniaPreDB.ToString("ddMMyyyy") + "", True)
                    Else
                        lXml.ElementHodnotaText("dietaRodneCislo", lDietaPreDB.RodneCisloPreDB, True)
                    End If

                    'dieta - priezvisko
                    lXml.ElementHodnotaText("dietaMenoPriezv", lDietaPreDB.DietaPreDB, True)
                    lXml.StartElementText("dietaMesiace")

                    ' If RocneZD is Nothing, the null-conditional gives Nothing, which If treats
                    ' as False, so the Potvrdenie variant runs.
                    If lDietaPreDB.RocneZD?.VykonatRZD Then
                        NaplnJenotliveMesiaceDietaRZD2023(lDietaPreDB)
                    Else
                        NaplnJenotliveMesiaceDietaPotvrdenie2023(lDietaPreDB)
                    End If

                    ' The first EndElement closes "dietaMesiace" and the second closes
                    ' "dietaUdaje".
                    lXml.EndElement()
                    lXml.EndElement()
                Next
                lXml.EndElement()
            End If
        End Sub

        ''' <summary>
        ''' When RZDdbPreMes00 equals 12, box00 gets "1" and all twelve month boxes get "0".
        ''' Otherwise box00 gets "0", and each month box reads RZDdbPreMes01 to RZDdbPreMes12
        ''' through GetMemberValue. CBool turns the value into "1" or "0". These member names are
        ''' built as strings, so the compiler does not check them.
        ''' </summary>
        Private Sub NaplnJenotliveMesiaceDietaRZD2023(ByVal lDieta As tPamRocneZDDeti)
            Dim lCisMes As Integer
            If lDieta.RZDdbPreMes00 = 12 Then
                lXml.ElementHodnotaText("box00", "1", True)
                For lCisMes = 1 To 12
                    lXml.ElementHodnotaText("box" & lCisMes.ToString.PadLeft(2, "0"c), "0", True)
                Next
            Else
                lXml.ElementHodnotaText("box00", "0", True)
                For lCisMes = 1 To 12
                    lXml.ElementHodnotaText("box" & lCisMes.ToString.PadLeft(2, "0"c), IIf(CBool(lDieta.GetMemberValue("RZDdbPreMes" & lCisMes.ToString.PadLeft(2, "0"c))), "1", "0"), True)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Mirrors the RZD variant but reads DBMes00 for the whole-year test and DBMes01 to DBMes12
        ''' for the months. The names are again built at run time, e.g. month 3 reads "DBMes03".
        ''' </summary>
        Private Sub NaplnJenotliveMesiaceDietaPotvrdenie2023(ByVal lDieta As tPamRocneZDDeti)
            Dim lCisMes As Integer
            If lDieta.DBMes00 = 12 Then
                lXml.ElementHodnotaText("box00", "1", True)
                For lCisMes = 1 To 12
                    lXml.ElementHodnotaText("box" & lCisMes.ToString.PadLeft(2, "0"c), "0", True)
                Next
            Else
                lXml.ElementHodnotaText("box00", "0", True)
                For lCisMes = 1 To 12
                    lXml.ElementHodnotaText("box" & lCisMes.ToString.PadLeft(2, "0"c), IIf(CBool(lDieta.GetMemberValue("DBMes" & lCisMes.ToString.PadLeft(2, "0"c))), "1", "0"), True)
                Next
            End If
        End Sub

#End Region

	End Class
End Namespace
