' Writes one employee's annual tax settlement figures into two parts of an XML export, using the
' class member lXml that the rest of the partial class shares. Part 4 is built with path-based
' calls. AddElementByParentPath first creates the column element at page index lPoradieStrany, and
' SetElementValueByParentPath then fills its children, so the add must come before the sets. Part
' 5 is streamed. StartElementText opens the column, ElementHodnotaText emits children in order,
' and EndElement closes it. The 2018 and 2021 layouts each have a blank twin that emits the same
' element names with empty values. Money amounts are formatted with a fixed mask and a dot as the
' decimal separator.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam

        ''' <summary>
        ''' Naplni stlpec prijmu RZD vociam zamestnancovi
        ''' </summary>
        ''' <param name="lPrijemRZD"></param>
        ''' <param name="lCisloStlpca"></param>
        ''' <param name="lPoradieStrany"></param>
        Private Sub NaplnStlpecRZDCast4(ByVal lPrijemRZD As tPamRocneZDPrijmy, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

            ' Creates the empty stlpecN element under //telo/cast4 for this page; every later
            ' write in this method addresses it by the same parent path, name and page index, so
            ' this call must come first.
            lXml.AddElementByParentPath("//telo/cast4", "stlpec" & lCisloStlpca, lPoradieStrany)

            ' The birth number is trimmed before writing; the name fields below are written
            ' exactly as stored.
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "rodneCislo", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).RodneCislo.Trim)
            ' A birth date equal to Nothing (the default date) is written as an empty element
            ' rather than as a formatted default date.
            If DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).DatumNarodenia <> Nothing Then
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "datumNarodenia", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"))
            Else
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "datumNarodenia", String.Empty)
            End If

            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "priezvisko", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Priezvisko)
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "meno", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Meno)

            ' Without a postal address, the street, number, postal code and town are written
            ' empty, but the country is still filled with the same fixed fallback used when only
            ' the country is missing.
            If DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa IsNot Nothing Then
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "ulica", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Ulica)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "cislo", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Orientacne)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "psc", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "obec", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Mesto)
                ' When the address has no country object, the fixed country name "Slovensko" and
                ' the code "703" are written in its place, so stat and kodStatu are never left
                ' empty.
                If DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
                    lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "stat", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.Stat)
                    lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "kodStatu", DirectCast(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.StatKod)
                Else
                    lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "stat", "Slovensko")
                    lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "kodStatu", "703")
                End If
            Else
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "ulica", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "cislo", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "psc", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "obec", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "stat", "Slovensko")
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "kodStatu", "703")
            End If

            ' The mask "#############0.00" gives at least one integer digit, exactly two decimals
            ' and no group separators. Replacing the comma makes the decimal separator a dot in
            ' any culture: 1234.5 becomes "1234,50" under a comma culture and ends up as
            ' "1234.50".
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r3a", lPrijemRZD.Prijem.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r3b", lPrijemRZD.PrijemDohoda.ToString("#############0.00").Replace(",", "."))
            ' r4 is a child of the column that holds one box element per character of
            ' MesiaceZuctovania; it must exist before the box values are set through the "/r4"
            ' path.
            lXml.AddElementByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "r4", lPoradieStrany)
            Dim pom() As Char = Nothing
            ReDim Preserve pom(lPrijemRZD.MesiaceZuctovania.Length)
            ' The character array is what the loop below walks; its length decides how many box
            ' elements are written.
            pom = lPrijemRZD.MesiaceZuctovania.ToCharArray
            Dim j As Integer = 0
            ' lMesiac holds only the first character and is not updated inside the loop, so the
            ' branch taken is the same for every box.
            Dim lMesiac As Char = pom(0)
            ' Box names are zero-padded for indexes 0 to 9 (box00 to box09) and unpadded from 10
            ' on (box10, box11, …), j being the character index.
            For Each i As Char In pom
                ' When the first character is "1", box00 is written as "1" and every other box as
                ' "0", whatever the remaining characters are. For example, "1010" gives box00=1,
                ' box01=0, box02=0, box03=0.
                If lMesiac = "1" Then
                    If j = 0 Then
                        lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca & "/r4", "r4", lPoradieStrany, 0, "box0" & CStr(j), "1")
                    Else
                        If j > 9 Then
                            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca & "/r4", "r4", lPoradieStrany, 0, "box" & CStr(j), "0")
                        Else
                            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca & "/r4", "r4", lPoradieStrany, 0, "box0" & CStr(j), "0")
                        End If
                    End If
                Else
                    If j > 9 Then
                        lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca & "/r4", "r4", lPoradieStrany, 0, "box" & CStr(j), i.ToString)
                    Else
                        lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca & "/r4", "r4", lPoradieStrany, 0, "box0" & CStr(j), i.ToString)
                    End If
                End If
                j += 1
            Next
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r5a", lPrijemRZD.Socialne.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r5b", lPrijemRZD.Zdravotne.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r6", lPrijemRZD.PreddavokDan.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r7suma", lPrijemRZD.DanovyBonus.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r7deti", CStr(lPrijemRZD.PocetDeti))

            ' r8ano is written as "1" or "0", and r8pm carries the month count only in the "1"
            ' case; otherwise both are "0".
            If lPrijemRZD.UplatnujeNCZD Then
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r8ano", "1")
                Dim lPocetMesiacov As Integer = 0
                ' A leading "1" counts as all 12 months. Otherwise the "1" characters at positions
                ' 1 to 12 are counted, which requires MesiaceZuctovania to be at least 13
                ' characters long, since Substring throws beyond the string. For example,
                ' "0111000000000" gives 3.
                If lPrijemRZD.MesiaceZuctovania.Substring(0, 1) = "1" Then
                    lPocetMesiacov = 12
                Else
                    For i As Integer = 1 To 12
                        If lPrijemRZD.MesiaceZuctovania.Substring(i, 1) = "1" Then
                            lPocetMesiacov = lPocetMesiacov + 1
                        End If
                    Next
                End If

                ' A stored PocetMesiacov takes precedence over the count derived from the month
                ' flags. The derived count is used only when the stored value equals Nothing (its
                ' type's default), and it is clamped to at most 12.
                If lPrijemRZD.PocetMesiacov = Nothing Then
                    If lPocetMesiacov > 12 Then
                        lPocetMesiacov = 12
                    End If

                    lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r8pm", CStr(lPocetMesiacov))
                Else
                    lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r8pm", CStr(lPrijemRZD.PocetMesiacov))
                End If

            Else
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r8ano", "0")
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r8pm", "0")
            End If

            ' For Rok 2017 r9 is always written as "0", and DoplnkoveDochSpor is ignored; every
            ' other year writes the formatted amount.
            If lPrijemRZD.Rok = 2017 Then
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r9", "0")
            Else
                lXml.SetElementValueByParentPath("//telo/cast4/stlpec" & lCisloStlpca, "stlpec" & lCisloStlpca, lPoradieStrany, 0, "r9", lPrijemRZD.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", "."))
            End If

        End Sub

        ''' <summary>
        ''' Naplni stlpec v casti 5 zodpovedajuci parovej casti tlaciva v ktorej je vlozeny zamestnancovi RZD za tvorene rocnym zuctovanim
        ''' </summary>
        ''' <param name="lRocneZD"></param>
        ''' <param name="lCisloStlpca"></param>
        ''' <param name="lPoradieStrany"></param>
        Private Sub NaplnStlpecRZDCast5Text2021(ByVal lRocneZD As tPamRocneZD, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

            ' Opens c5StlpecN; every ElementHodnotaText until the EndElement below becomes a child
            ' of it.
            lXml.StartElementText("c5Stlpec" & lCisloStlpca)
            lXml.ElementHodnotaText("c5RodneCislo", DirectCast(lRocneZD.Zamestnanec, tOsoba).RodneCislo.Trim, True)
            ' c5Ic appears only in the 2021 layout; it is read from Zamestnanec directly, without
            ' the tOsoba cast used for the other personal fields.
            lXml.ElementHodnotaText("c5Ic", lRocneZD.Zamestnanec.DICznec.Trim, True)
            If DirectCast(lRocneZD.Zamestnanec, tOsoba).DatumNarodenia <> Nothing Then
                lXml.ElementHodnotaText("c5DatumNarodenia", DirectCast(lRocneZD.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), True)
            Else
                lXml.ElementHodnotaText("c5DatumNarodenia", String.Empty, True)
            End If
            lXml.ElementHodnotaText("c5priezvisko", DirectCast(lRocneZD.Zamestnanec, tOsoba).Priezvisko, True)
            lXml.ElementHodnotaText("c5meno", DirectCast(lRocneZD.Zamestnanec, tOsoba).Meno, True)

            If DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa IsNot Nothing Then
                lXml.ElementHodnotaText("c5ULica", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Ulica, True)
                lXml.ElementHodnotaText("c5cislo", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Orientacne, True)
                lXml.ElementHodnotaText("c5psc", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC, True)
                lXml.ElementHodnotaText("c5obec", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Mesto, True)
                If DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
                    lXml.ElementHodnotaText("c5Stat", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.Stat, True)
                    lXml.ElementHodnotaText("c5kodStatu", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.StatKod, True)
                Else
                    ' The fallback country values are passed with False as the third argument,
                    ' while values taken from the record pass True.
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

            ' Amounts use the same mask and comma-to-dot replacement as part 4, so for example
            ' 980.4 is written as "980.40".
            lXml.ElementHodnotaText("c5R3a", lRocneZD.UhrnPrijmov.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R3b", lRocneZD.PrijemDohoda.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R3c", lRocneZD.PrijmyZamestnavatel.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R4a", lRocneZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R4b", lRocneZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)
            ' The mask is one "#" shorter than the others, but leading "#" are optional digits, so
            ' the output is the same, for example "4511.43".
            lXml.ElementHodnotaText("c5R5", lRocneZD.ZnizenieNaDanovnika.ToString("############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R6", lRocneZD.UhrnPreddavkovNaDan.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R7Suma", lRocneZD.ZnizenieNaManzelku.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R7Deti", CStr(lRocneZD.PocetDeti), True)
            ' In 2021 the supplementary pension amount sits on R8 and the employee premium on R9.
            ' The 2018 layout puts two other amounts on R8a and R8b and shifts these rows by one.
            lXml.ElementHodnotaText("c5R8", lRocneZD.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R9", lRocneZD.ZamestnaneckaPremia.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R10Suma", lRocneZD.NarokNaDBonus.ToString("#############0.00").Replace(",", "."), True)
            ' A zero bonus amount forces the month count to "0"; otherwise PocetMesiacovDetiBonus
            ' is written, not the PocetMesiacov used by the 2018 layout.
            If lRocneZD.NarokNaDBonus = 0 Then
                lXml.ElementHodnotaText("c5R10pm", "0", True)
            Else
                lXml.ElementHodnotaText("c5R10pm", CStr(lRocneZD.PocetMesiacovDetiBonus), True)
            End If

            lXml.ElementHodnotaText("c5R11", lRocneZD.NarokNaBonusNaUroky.ToString("#############0.00").Replace(",", "."), True)

            Dim lPreplatok As Decimal = Nothing
            ' R12 holds a single signed balance. A nonzero underpayment is written as is;
            ' otherwise the overpayment is negated, so an overpayment of 150.00 appears as
            ' "-150.00".
            If lRocneZD.NedoplatokDane <> 0 Then
                lXml.ElementHodnotaText("c5R12", lRocneZD.NedoplatokDane.ToString("#############0.00").Replace(",", "."), True)
            Else
                lPreplatok = lRocneZD.PreplatokDane * -1
                lXml.ElementHodnotaText("c5R12", lPreplatok.ToString("#############0.00").Replace(",", "."), True)
            End If

            ' Closes c5StlpecN; each StartElementText here has exactly one matching EndElement.
            lXml.EndElement()

        End Sub

        ''' <summary>
        ''' Naplni stlpec v casti 5 zodpovedajuci parovej casti tlaciva v ktorej je vlozeny zamestnancovi RZD za tvorene rocnym zuctovanim
        ''' </summary>
        ''' <param name="lRocneZD"></param>
        ''' <param name="lCisloStlpca"></param>
        ''' <param name="lPoradieStrany"></param>
        Private Sub NaplnStlpecRZDCast5Text2018(ByVal lRocneZD As tPamRocneZD, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

            lXml.StartElementText("c5Stlpec" & lCisloStlpca)
            lXml.ElementHodnotaText("c5RodneCislo", DirectCast(lRocneZD.Zamestnanec, tOsoba).RodneCislo.Trim, True)
            If DirectCast(lRocneZD.Zamestnanec, tOsoba).DatumNarodenia <> Nothing Then
                lXml.ElementHodnotaText("c5DatumNarodenia", DirectCast(lRocneZD.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), True)
            Else
                lXml.ElementHodnotaText("c5DatumNarodenia", String.Empty, True)
            End If
            lXml.ElementHodnotaText("c5priezvisko", DirectCast(lRocneZD.Zamestnanec, tOsoba).Priezvisko, True)
            lXml.ElementHodnotaText("c5meno", DirectCast(lRocneZD.Zamestnanec, tOsoba).Meno, True)

            If DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa IsNot Nothing Then
                lXml.ElementHodnotaText("c5ULica", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Ulica, True)
                lXml.ElementHodnotaText("c5cislo", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Orientacne, True)
                lXml.ElementHodnotaText("c5psc", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC, True)
                lXml.ElementHodnotaText("c5obec", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Mesto, True)
                If DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
                    lXml.ElementHodnotaText("c5Stat", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.Stat, True)
                    lXml.ElementHodnotaText("c5kodStatu", DirectCast(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.StatKod, True)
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
            lXml.ElementHodnotaText("c5R3b", lRocneZD.PrijemDohoda.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R3c", lRocneZD.PrijmyZamestnavatel.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R4a", lRocneZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R4b", lRocneZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R5", lRocneZD.ZnizenieNaDanovnika.ToString("############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R6", lRocneZD.UhrnPreddavkovNaDan.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R7Suma", lRocneZD.ZnizenieNaManzelku.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R7Deti", CStr(lRocneZD.PocetDeti), True)
            ' R8a and R8b exist only in this layout; they are the rows that shift the later row
            ' numbers relative to 2021.
            lXml.ElementHodnotaText("c5R8a", lRocneZD.KupelnaStarostlivost.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R8b", lRocneZD.KupelnaStarostRodina.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R9", lRocneZD.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("c5R10Suma", lRocneZD.ZamestnaneckaPremia.ToString("#############0.00").Replace(",", "."), True)
            ' The bonus amount goes to R11Suma here (R10Suma in 2021), and its month count comes
            ' from PocetMesiacov.
            lXml.ElementHodnotaText("c5R11Suma", lRocneZD.NarokNaDBonus.ToString("#############0.00").Replace(",", "."), True)
            ' As in 2021, a zero bonus writes the month count as "0" regardless of the stored
            ' value.
            If lRocneZD.NarokNaDBonus = 0 Then
                lXml.ElementHodnotaText("c5R11pm", "0", True)
            Else
                lXml.ElementHodnotaText("c5R11pm", CStr(lRocneZD.PocetMesiacov), True)
            End If
            lXml.ElementHodnotaText("c5R12", lRocneZD.NarokNaBonusNaUroky.ToString("#############0.00").Replace(",", "."), True)

            ' Same signed-balance rule as the 2021 R12, but written to R13. For example, an
            ' overpayment of 75.20 becomes "-75.20".
            If lRocneZD.NedoplatokDane <> 0 Then
                lXml.ElementHodnotaText("c5R13", lRocneZD.NedoplatokDane.ToString("#############0.00").Replace(",", "."), True)
            Else
                Dim ldoplatok As Decimal = lRocneZD.PreplatokDane * -1
                lXml.ElementHodnotaText("c5R13", ldoplatok.ToString("#############0.00").Replace(",", "."), True)
            End If

            lXml.EndElement()

        End Sub

        ''' <summary>
        ''' Naplni stlpec v casti 5 zodpovedajuci parovej casti tlaciva v ktorej je vlozeny zamestnancovi RZD za tvorene rocnym zuctovanim
        ''' </summary>
        ''' <param name="lCisloStlpca"></param>
        ''' <param name="lPoradieStrany"></param>
        Private Sub NaplnStlpecRZDCast5Text2021Prazdny(ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

            lXml.StartElementText("c5Stlpec" & lCisloStlpca)
            lXml.ElementHodnotaText("c5RodneCislo", String.Empty, True)
            lXml.ElementHodnotaText("c5Ic", String.Empty, True)
            lXml.ElementHodnotaText("c5DatumNarodenia", String.Empty, True)
            lXml.ElementHodnotaText("c5priezvisko", String.Empty, True)
            lXml.ElementHodnotaText("c5meno", String.Empty, True)
            lXml.ElementHodnotaText("c5ULica", String.Empty, True)
            lXml.ElementHodnotaText("c5cislo", String.Empty, True)
            lXml.ElementHodnotaText("c5psc", String.Empty, True)
            lXml.ElementHodnotaText("c5obec", String.Empty, True)
            ' Unlike the filled variant, the country elements here are empty, not "Slovensko" and
            ' "703".
            lXml.ElementHodnotaText("c5Stat", String.Empty, True)
            lXml.ElementHodnotaText("c5kodStatu", String.Empty, True)
            lXml.ElementHodnotaText("c5R3a", String.Empty, True)
            lXml.ElementHodnotaText("c5R3b", String.Empty, True)
            lXml.ElementHodnotaText("c5R3c", String.Empty, True)
            lXml.ElementHodnotaText("c5R4a", String.Empty, True)
            lXml.ElementHodnotaText("c5R4b", String.Empty, True)
            lXml.ElementHodnotaText("c5R5", String.Empty, True)
            lXml.ElementHodnotaText("c5R6", String.Empty, True)
            lXml.ElementHodnotaText("c5R7Suma", String.Empty, True)
            lXml.ElementHodnotaText("c5R7Deti", String.Empty, True)
            ' The R8 to R12 row names follow the 2021 numbering and differ from the 2018 blank
            ' variant below.
            lXml.ElementHodnotaText("c5R8", String.Empty, True)
            lXml.ElementHodnotaText("c5R9", String.Empty, True)
            lXml.ElementHodnotaText("c5R10Suma", String.Empty, True)
            lXml.ElementHodnotaText("c5R10pm", String.Empty, True)

            lXml.ElementHodnotaText("c5R11", String.Empty, True)
            lXml.ElementHodnotaText("c5R12", String.Empty, True)
            lXml.EndElement()

        End Sub


        ''' <summary>
        ''' Naplni stlpec v casti 5 zodpovedajuci parovej casti tlaciva v ktorej je vlozeny zamestnancovi RZD za tvorene rocnym zuctovanim
        ''' </summary>
        ''' <param name="lCisloStlpca"></param>
        ''' <param name="lPoradieStrany"></param>
        Private Sub NaplnStlpecRZDCast5Text2018Prazdny(ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

            lXml.StartElementText("c5Stlpec" & lCisloStlpca)
            lXml.ElementHodnotaText("c5RodneCislo", String.Empty, True)
            lXml.ElementHodnotaText("c5DatumNarodenia", String.Empty, True)
            lXml.ElementHodnotaText("c5priezvisko", String.Empty, True)
            lXml.ElementHodnotaText("c5meno", String.Empty, True)
            lXml.ElementHodnotaText("c5ULica", String.Empty, True)
            lXml.ElementHodnotaText("c5cislo", String.Empty, True)
            lXml.ElementHodnotaText("c5psc", String.Empty, True)
            lXml.ElementHodnotaText("c5obec", String.Empty, True)
            lXml.ElementHodnotaText("c5Stat", String.Empty, True)
            lXml.ElementHodnotaText("c5kodStatu", String.Empty, True)
            lXml.ElementHodnotaText("c5R3a", String.Empty, True)
            lXml.ElementHodnotaText("c5R3b", String.Empty, True)
            lXml.ElementHodnotaText("c5R3c", String.Empty, True)
            lXml.ElementHodnotaText("c5R4a", String.Empty, True)
            lXml.ElementHodnotaText("c5R4b", String.Empty, True)
            lXml.ElementHodnotaText("c5R5", String.Empty, True)
            lXml.ElementHodnotaText("c5R6", String.Empty, True)
            lXml.ElementHodnotaText("c5R7Suma", String.Empty, True)
            lXml.ElementHodnotaText("c5R7Deti", String.Empty, True)
            ' The R8a and R8b rows that exist only in 2018 must also appear here, or the blank
            ' column would have fewer elements than a filled one.
            lXml.ElementHodnotaText("c5R8a", String.Empty, True)
            lXml.ElementHodnotaText("c5R8b", String.Empty, True)
            lXml.ElementHodnotaText("c5R9", String.Empty, True)
            lXml.ElementHodnotaText("c5R10Suma", String.Empty, True)
            lXml.ElementHodnotaText("c5R11Suma", String.Empty, True)
            lXml.ElementHodnotaText("c5R11pm", String.Empty, True)
            lXml.ElementHodnotaText("c5R12", String.Empty, True)
            ' R13 is the last element in the 2018 layout, matching the balance row written by the
            ' filled variant.
            lXml.ElementHodnotaText("c5R13", String.Empty, True)
            lXml.EndElement()

        End Sub

    End Class
End Namespace
