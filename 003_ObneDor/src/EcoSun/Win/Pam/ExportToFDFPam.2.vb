' Fills the fields of two tax forms through lFdf.Nahrad, each call naming a field and giving its
' text. PripravPotvrdeniePreRZD2023 reads one annual-settlement income record from the TlacakELDP
' passed as its fourth argument. It writes employee, amount, month, child and employer fields. It
' hands each child to DoplnDietaNaPotvrdenie, which fills a ByRef text for children past the
' fourth, and splits every amount into whole and hundredths boxes with VratitCastCisla.
' PripravVyhlasenie instead walks the rows of MainCollection, copies their Pole properties into
' the declaration fields in a layout chosen by the application year, and then writes today's date.
Option Explicit On

Imports System.Drawing
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting

Namespace EcoSun.Win.Pam

Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

#Region "Rocné zúctovanie dane"

    ''' <summary>
    ''' Writes nothing unless sourceObject, MainCollection, the TlacakELDP argument and its
    ''' PrijemPreRZD are all present. The first three parameters are not read. In the Nahrad calls
    ''' the third argument is True for names and address texts and False for digits and "X" marks.
    ''' </summary>
    Private Sub PripravPotvrdeniePreRZD2023(ByVal parameter1 As Integer, ByVal parameter2 As Integer, ByVal parameter3 As Boolean, ByVal parameter4 As Object)

        If sourceObject Is Nothing Then Exit Sub
        If MainCollection Is Nothing Then Exit Sub
        If parameter4 Is Nothing Then Exit Sub
        If CType(parameter4, TlacakELDP).PrijemPreRZD Is Nothing Then Exit Sub

        Dim zz = CType(parameter4, TlacakELDP).PrijemPreRZD

        ' The employee's birth number is split after its sixth character into two boxes; a
        ' ten-character value gives six and four characters.
        lFdf.Nahrad("p01_a", CType(zz.RocneZD.Zamestnanec, tOsoba).RodneCislo.Substring(0, 6), False)
        lFdf.Nahrad("p01_b", CType(zz.RocneZD.Zamestnanec, tOsoba).RodneCislo.Substring(6), False)
        ' Only the last two digits of the year go into the form, so 2023 becomes "23".
        lFdf.Nahrad("prok", zz.Rok.ToString.Substring(2), False)
        lFdf.Nahrad("p03", CType(zz.RocneZD.Zamestnanec, tOsoba).Priezvisko, True)
        lFdf.Nahrad("p04", CType(zz.RocneZD.Zamestnanec, tOsoba).Meno, True)

        ' Titles before and after the name are optional; a missing one leaves its box untouched.
        If CType(zz.RocneZD.Zamestnanec, tOsoba).Titul IsNot Nothing Then
            lFdf.Nahrad("p05a", CType(zz.RocneZD.Zamestnanec, tOsoba).Titul.Titul, True)
        End If
        If CType(zz.RocneZD.Zamestnanec, tOsoba).TitulZa IsNot Nothing Then
            lFdf.Nahrad("p05b", CType(zz.RocneZD.Zamestnanec, tOsoba).TitulZa.TitulZa, True)
        End If

        ' The whole address block is skipped when the employee has no address. Street, postal code
        ' and city turn Nothing into an empty string before writing.
        If zz.RocneZD.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
            lFdf.Nahrad("p06", If(String.IsNullOrEmpty(zz.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica), String.Empty, zz.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica), True)
            lFdf.Nahrad("p07", zz.RocneZD.Zamestnanec.AdresaZamestnanca.SupisnePlusOrientacne, False)
            lFdf.Nahrad("p08", If(String.IsNullOrEmpty(zz.RocneZD.Zamestnanec.AdresaZamestnanca.PSC), String.Empty, zz.RocneZD.Zamestnanec.AdresaZamestnanca.PSC), False)
            lFdf.Nahrad("p09", If(String.IsNullOrEmpty(zz.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto), String.Empty, zz.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto), True)
            If zz.RocneZD.Zamestnanec.AdresaZamestnanca.Stat IsNot Nothing Then
                lFdf.Nahrad("p10", zz.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.Stat, True)
            End If
        End If


        ' b1 is never set to True, so VratitCastCisla returns an empty string for every zero
        ' amount and both boxes of that pair stay blank.
        Dim b1 As Boolean = False
        ' Each amount fills a pair of fields: the plain name gets the whole part and the name
        ' ending in "d" gets two-digit hundredths, so 1234.56 gives "1234" and "56".
        lFdf.Nahrad("01", VratitCastCisla(zz.Prijem, False, b1), False)
        lFdf.Nahrad("01d", VratitCastCisla(zz.Prijem, True, b1), False)

        lFdf.Nahrad("01a", VratitCastCisla(zz.PrijemDohoda, False, b1), False)
        lFdf.Nahrad("01ad", VratitCastCisla(zz.PrijemDohoda, True, b1), False)

        lFdf.Nahrad("01b", VratitCastCisla(zz.PrijemZahranicie, False, b1), False)
        lFdf.Nahrad("01bd", VratitCastCisla(zz.PrijemZahranicie, True, b1), False)

        lFdf.Nahrad("02", VratitCastCisla(zz.Poistne, False, b1), False)
        lFdf.Nahrad("02d", VratitCastCisla(zz.Poistne, True, b1), False)

        lFdf.Nahrad("02a", VratitCastCisla(zz.Socialne, False, b1), False)
        lFdf.Nahrad("02ad", VratitCastCisla(zz.Socialne, True, b1), False)

        lFdf.Nahrad("02b", VratitCastCisla(zz.Zdravotne, False, b1), False)
        lFdf.Nahrad("02bd", VratitCastCisla(zz.Zdravotne, True, b1), False)

        lFdf.Nahrad("02c", VratitCastCisla(zz.PoistneZahranicie, False, b1), False)
        lFdf.Nahrad("02cd", VratitCastCisla(zz.PoistneZahranicie, True, b1), False)

        lFdf.Nahrad("03", VratitCastCisla(zz.CiastkovyZD, False, b1), False)
        lFdf.Nahrad("03d", VratitCastCisla(zz.CiastkovyZD, True, b1), False)

        lFdf.Nahrad("04", VratitCastCisla(zz.PreddavokDan, False, b1), False)
        lFdf.Nahrad("04d", VratitCastCisla(zz.PreddavokDan, True, b1), False)

        lFdf.Nahrad("05", VratitCastCisla(zz.Prijem02, False, b1), False)
        lFdf.Nahrad("05d", VratitCastCisla(zz.Prijem02, True, b1), False)

        lFdf.Nahrad("06", VratitCastCisla(zz.Prijem03, False, b1), False)
        lFdf.Nahrad("06d", VratitCastCisla(zz.Prijem03, True, b1), False)

        lFdf.Nahrad("07", VratitCastCisla(zz.PrispevokNaRekreaciu, False, b1), False)
        lFdf.Nahrad("07d", VratitCastCisla(zz.PrispevokNaRekreaciu, True, b1), False)

        lFdf.Nahrad("07a", VratitCastCisla(zz.PrispevokNaRekreaciuMinR, False, b1), False)
        lFdf.Nahrad("07ad", VratitCastCisla(zz.PrispevokNaRekreaciuMinR, True, b1), False)

        lFdf.Nahrad("08", VratitCastCisla(zz.PrispevokNaSportDieta, False, b1), False)
        lFdf.Nahrad("08d", VratitCastCisla(zz.PrispevokNaSportDieta, True, b1), False)

        lFdf.Nahrad("09", VratitCastCisla(zz.PrijemDo500o, False, b1), False)
        lFdf.Nahrad("09d", VratitCastCisla(zz.PrijemDo500o, True, b1), False)

        lFdf.Nahrad("10", VratitCastCisla(zz.Nczd, False, b1), False)
        lFdf.Nahrad("10d", VratitCastCisla(zz.Nczd, True, b1), False)

        lFdf.Nahrad("11", VratitCastCisla(zz.DoplnkoveDochSpor, False, b1), False)
        lFdf.Nahrad("11d", VratitCastCisla(zz.DoplnkoveDochSpor, True, b1), False)

        ' MesiaceZuctovania holds one "0"/"1" character per month, read from position 1, so
        ' character i stands for month i and position 0 is never consulted.
        Dim lLen As Integer = zz.MesiaceZuctovania.Length
        Dim napln As Boolean = True

        ' A flag string shorter than 12 characters can never count as a full year.
        If lLen < 12 Then
            napln = False
        Else
            For i As Integer = 1 To 12
                If zz.MesiaceZuctovania.Substring(i, 1) = "0" Then
                    napln = False
                End If
            Next
        End If

        ' A full year is shown by the single mark "12-e00" instead of twelve month marks.
        If napln Then
            lFdf.Nahrad(String.Format("12-e{0}", "00"), "X", False)
        Else
            ' Otherwise each position holding "1" marks its own field, so a "1" at position 3 sets
            ' "12-e03".
            For i As Integer = 1 To lLen - 1
                If zz.MesiaceZuctovania.Substring(i, 1) = "1" Then
                    lFdf.Nahrad(String.Format("12-e{0}", i.ToString.PadLeft(2, "0"c)), "X", False)
                End If
            Next
        End If


        ' Collects the text for children beyond the fourth; DoplnDietaNaPotvrdenie extends it
        ' through its ByRef parameter and it is written to z_zaznam at the end.
        Dim s = String.Empty

        If zz.DetiNaBonus.Count > 0 Then
            For lDieta As Integer = 0 To zz.DetiNaBonus.Count - 1
                DoplnDietaNaPotvrdenie(zz, lDieta, s)
            Next
            ' More than four children sets the mark that points to the extra record in z_zaznam.
            If zz.DetiNaBonus.Count > 4 Then
                lFdf.Nahrad("14", "X", False)
            End If

            ' The bonus total is written only when at least one child exists; the monthly bonus
            ' fields below are written in every case.
            lFdf.Nahrad("15", VratitCastCisla(zz.DanovyBonus, False, b1), False)
            lFdf.Nahrad("15d", VratitCastCisla(zz.DanovyBonus, True, b1), False)

        End If


        lFdf.Nahrad("16-01", VratitCastCisla(zz.DbJanuar, False, b1), False)
        lFdf.Nahrad("16-01d", VratitCastCisla(zz.DbJanuar, True, b1), False)

        lFdf.Nahrad("16-02", VratitCastCisla(zz.DbFebruar, False, b1), False)
        lFdf.Nahrad("16-02d", VratitCastCisla(zz.DbFebruar, True, b1), False)

        lFdf.Nahrad("16-03", VratitCastCisla(zz.DbMarec, False, b1), False)
        lFdf.Nahrad("16-03d", VratitCastCisla(zz.DbMarec, True, b1), False)

        lFdf.Nahrad("16-04", VratitCastCisla(zz.DbApril, False, b1), False)
        lFdf.Nahrad("16-04d", VratitCastCisla(zz.DbApril, True, b1), False)

        lFdf.Nahrad("16-05", VratitCastCisla(zz.DbMaj, False, b1), False)
        lFdf.Nahrad("16-05d", VratitCastCisla(zz.DbMaj, True, b1), False)

        lFdf.Nahrad("16-06", VratitCastCisla(zz.DbJun, False, b1), False)
        lFdf.Nahrad("16-06d", VratitCastCisla(zz.DbJun, True, b1), False)

        lFdf.Nahrad("16-07", VratitCastCisla(zz.DbJul, False, b1), False)
        lFdf.Nahrad("16-07d", VratitCastCisla(zz.DbJul, True, b1), False)

        lFdf.Nahrad("16-08", VratitCastCisla(zz.DbAugust, False, b1), False)
        lFdf.Nahrad("16-08d", VratitCastCisla(zz.DbAugust, True, b1), False)

        lFdf.Nahrad("16-09", VratitCastCisla(zz.DbSeptember, False, b1), False)
        lFdf.Nahrad("16-09d", VratitCastCisla(zz.DbSeptember, True, b1), False)

        lFdf.Nahrad("16-10", VratitCastCisla(zz.DbOktober, False, b1), False)
        lFdf.Nahrad("16-10d", VratitCastCisla(zz.DbOktober, True, b1), False)

        lFdf.Nahrad("16-11", VratitCastCisla(zz.DbNovember, False, b1), False)
        lFdf.Nahrad("16-11d", VratitCastCisla(zz.DbNovember, True, b1), False)

        lFdf.Nahrad("16-12", VratitCastCisla(zz.DbDecember, False, b1), False)
        lFdf.Nahrad("16-12d", VratitCastCisla(zz.DbDecember, True, b1), False)

        ' Employer fields use the null-conditional operator, so a missing person, title, address
        ' or state passes Nothing to Nahrad.
        lFdf.Nahrad("z01", zz.RocneZD.VlastnaOrganizacia.DIC, False)

        ' A natural-person employer fills surname, first name and titles; any other kind of
        ' subject fills only the organisation name in z05.
        If CType(zz.RocneZD.VlastnaOrganizacia.PravnySubjekt, EnumPravnySubjekt) = EnumPravnySubjekt.Fyzický Then
            lFdf.Nahrad("z02", zz.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.Priezvisko, True)
            lFdf.Nahrad("z03", zz.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.Meno, True)
            lFdf.Nahrad("z04a", zz.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.Titul?.Titul, True)
            lFdf.Nahrad("z04b", zz.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa, True)
        Else
            lFdf.Nahrad("z05", zz.RocneZD.VlastnaOrganizacia.Nazov, True)
        End If
        lFdf.Nahrad("z06", zz.RocneZD.VlastnaOrganizacia.PostovaAdresa?.Ulica, True)
        lFdf.Nahrad("z07", zz.RocneZD.VlastnaOrganizacia.PostovaAdresa?.SupisnePlusOrientacne, False)
        lFdf.Nahrad("z08", zz.RocneZD.VlastnaOrganizacia.PostovaAdresa?.PSC, False)
        lFdf.Nahrad("z09", zz.RocneZD.VlastnaOrganizacia.PostovaAdresa?.Mesto, True)
        lFdf.Nahrad("z10", zz.RocneZD.VlastnaOrganizacia.PostovaAdresa?.Stat?.Stat, True)

        ' The preparer is the current user of the unit of work. Missing first or last names become
        ' empty strings, but the joining space is always kept.
        Dim uz As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)

        lFdf.Nahrad("z_vypracoval", String.Format("{0} {1}", If(String.IsNullOrEmpty(uz.Meno), String.Empty, uz.Meno), If(String.IsNullOrEmpty(uz.Priezvisko), String.Empty, uz.Priezvisko)), True)

        ' The print-date boxes are filled only when the date editor has a value, as two-digit day
        ' and month and the last two digits of the year.
        If parameter4 IsNot Nothing AndAlso MaHodnotu(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue) Then
            lFdf.Nahrad("z_den", CDate(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue).Day.ToString.PadLeft(2, "0"c), False)
            lFdf.Nahrad("z_mes", CDate(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue).Month.ToString.PadLeft(2, "0"c), False)
            lFdf.Nahrad("z_rok", CDate(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue).Year.ToString.Substring(2), False)
        End If

        lFdf.Nahrad("z_zaznam", s, True)

    End Sub

    ''' <summary>
    ''' Fills one child's entries. in_Dieta is the zero-based position in DetiNaBonus. Only
    ''' in_ZaznamNaKoniec is changed for the caller.
    ''' </summary>
    Private Sub DoplnDietaNaPotvrdenie(ByRef in_Prijem As tPamRocneZDPrijmy, ByRef in_Dieta As Integer, ByRef in_ZaznamNaKoniec As String)

        Dim dta As tPamRocneZDDeti = CType(in_Prijem.DetiNaBonus(in_Dieta), tPamRocneZDDeti)

        ' c is the one-based child number used in field names, so the second child writes "13-2a",
        ' "13-2b" and so on.
        Dim c As Integer = in_Dieta + 1

        ''' Zahrna 1 - 4 Dieta     
        If in_Dieta < 4 Then
            lFdf.Nahrad(String.Format("13-{0}{1}", c.ToString, "a"), dta.DietaPreDB, True)
            lFdf.Nahrad(String.Format("13-{0}{1}", c.ToString, "b"), dta.RodneCisloPreDB.Substring(0, 6), False)
            lFdf.Nahrad(String.Format("13-{0}{1}", c.ToString, "c"), dta.RodneCisloPreDB.Substring(6), False)

            ' With month flags of 0 or 1, a sum of 12 means every month, which is marked once with
            ' "e00".
            If dta.DBMes01 + dta.DBMes02 + dta.DBMes03 + dta.DBMes04 + dta.DBMes05 + dta.DBMes06 + dta.DBMes07 + dta.DBMes08 + dta.DBMes09 + dta.DBMes10 + dta.DBMes11 + dta.DBMes12 = 12 Then
                lFdf.Nahrad(String.Format("13-{0}{1}", c.ToString, "e00"), "X", False)
            Else
                For this_mes As Integer = 1 To 12
                    ' The flags are read by member name DBMes01 to DBMes12. A value of 1 for the
                    ' second child in month 5 marks "13-2e05".
                    If CInt(dta.GetMemberValue(String.Format("DBMes{0}", this_mes.ToString.PadLeft(2, "0"c)))) = 1 Then
                        lFdf.Nahrad(String.Format("13-{0}{1}", c.ToString, String.Format("e{0}", this_mes.ToString.PadLeft(2, "0"c))), "X", False)
                    End If
                Next
            End If

        Else

            ' Children from the fifth on are written as text lines. The first line starts the text
            ' and each later one is preceded by a line break.
            If String.IsNullOrEmpty(in_ZaznamNaKoniec) Then
                ' The text uses RodneCislo, while the boxes for the first four children use
                ' RodneCisloPreDB.
                in_ZaznamNaKoniec = String.Format("{0} {1}", dta.DietaPreDB, dta.RodneCislo)
            Else
                in_ZaznamNaKoniec = String.Concat(in_ZaznamNaKoniec, vbNewLine)
                in_ZaznamNaKoniec = String.Concat(in_ZaznamNaKoniec, dta.DietaPreDB, " ", dta.RodneCislo)
            End If

            If dta.DBMes01 + dta.DBMes02 + dta.DBMes03 + dta.DBMes04 + dta.DBMes05 + dta.DBMes06 + dta.DBMes07 + dta.DBMes08 + dta.DBMes09 + dta.DBMes10 + dta.DBMes11 + dta.DBMes12 = 12 Then
                in_ZaznamNaKoniec = String.Concat(in_ZaznamNaKoniec, " DB v mesiacoch 1-12")
            Else
                ' Listed months each get a leading space and a trailing comma, so months 3 and 5
                ' append " DB v mesiacoch  3, 5,".
                in_ZaznamNaKoniec = String.Concat(in_ZaznamNaKoniec, " DB v mesiacoch ")
                For this_mes As Integer = 1 To 12
                    If CInt(dta.GetMemberValue(String.Format("DBMes{0}", this_mes.ToString.PadLeft(2, "0"c)))) = 1 Then
                        in_ZaznamNaKoniec = String.Concat(in_ZaznamNaKoniec, String.Format(" {0},", this_mes))
                    End If
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns either the whole part or the two-digit hundredths of an amount as text, always
    ''' without a sign. Extra decimals are cut off, not rounded.
    ''' </summary>
    Private Function VratitCastCisla(ByVal in_Cislo As Decimal, ByVal in_Desat As Boolean, Optional ByVal in_TlacitNuly As Boolean = False) As String
        Dim outStr As String = String.Empty
        ' Zero gives an empty string, or "0" when in_TlacitNuly is set; this also applies to the
        ' hundredths box.
        If in_Cislo = 0 Then
            If in_TlacitNuly Then outStr = "0"
            Return outStr
        End If

        If in_Desat Then
            ' The fraction is taken times 100, truncated, made positive and padded to two digits:
            ' 12.5 gives "50", 0.07 gives "07", 12.345 gives "34" and -3.25 gives "25".
            outStr = String.Format("{0:0#}", System.Math.Abs(System.Math.Truncate((in_Cislo - System.Math.Truncate(in_Cislo)) * 100)))
        Else
            ' The whole part is truncated toward zero without its sign, so -3.25 gives "3".
            outStr = System.Math.Abs(System.Math.Truncate(in_Cislo)).ToString
        End If
        Return outStr
    End Function

#End Region

#Region "Vyhlasenie pre EDANE"

    ''' <summary>
    ''' Fills the declaration form from the display rows of MainCollection and writes nothing when
    ''' the collection is missing or empty. The four parameters are not read.
    ''' </summary>
    Public Sub PripravVyhlasenie(ByVal Parameter1 As Integer, ByVal Parameter2 As Integer, ByVal Parameter3 As Boolean, ByVal Parameter4 As Object)

        If sourceObject Is Nothing Then Exit Sub
        If MainCollection Is Nothing Then Exit Sub
        If MainCollection.Count = 0 Then Exit Sub

        Dim oZoznam = CType(MainCollection, XPCollectionSunDisplay)


        ' Every row writes the same field names.
        For Each tlac As tTlacak In oZoznam

            ' 1
            If Not String.IsNullOrEmpty(tlac.Pole4) Then
                ' The birth number is split after six characters; when it is empty, the day, month
                ' and year of birth from Pole50 to Pole52 are written instead.
                lFdf.Nahrad("v01_a", tlac.Pole4.Substring(0, 6), False)
                lFdf.Nahrad("v01_b", tlac.Pole4.Substring(6), False)
            End If

            'Ak nema rodne cislo tak datum narodenia
            If String.IsNullOrEmpty(tlac.Pole4) Then
                lFdf.Nahrad("v02_den", tlac.Pole50, False)
                lFdf.Nahrad("v02_mesiac", tlac.Pole51, False)
                lFdf.Nahrad("v02_rok", tlac.Pole52, False)
            End If

            ' Pole1 holds the year; its first two characters are dropped, so "2024" becomes "24".
            lFdf.Nahrad("vrok", tlac.Pole1.Substring(2), False) 'rok
            lFdf.Nahrad("v03", tlac.Pole2, True)
            lFdf.Nahrad("v04", tlac.Pole3, True)
            lFdf.Nahrad("v05a", tlac.Pole5, True)
            lFdf.Nahrad("v05b", tlac.Pole6, True)
            lFdf.Nahrad("v06", tlac.Pole7, True)
            lFdf.Nahrad("v07", tlac.Pole8, True)
            lFdf.Nahrad("v08", tlac.Pole9, False)
            lFdf.Nahrad("v09", tlac.Pole10, True)
            lFdf.Nahrad("v10", tlac.Pole11, True)
            lFdf.Nahrad("v11", tlac.Pole12, True)

            ' Int takes the whole part, and Dajdesatinne supplies the text for the matching
            ' decimal box.
            lFdf.Nahrad("v12", Int(tlac.PoleD3).ToString, False)
            Dim sDesatina = Dajdesatinne(tlac.PoleD3)
            lFdf.Nahrad("v12d", sDesatina, False)

            lFdf.Nahrad("v13", Int(tlac.PoleD4).ToString, False)
            sDesatina = Dajdesatinne(tlac.PoleD4)
            lFdf.Nahrad("v13d", sDesatina, False)

            ' Pole13 is read by fixed positions as day.month.year, so "15.03.2021" gives "15",
            ' "03", and either "2021" or, for years before 2019, "21".
            If Not String.IsNullOrEmpty(tlac.Pole13) Then
                lFdf.Nahrad("v14_den", tlac.Pole13.Substring(0, 2), False)
                lFdf.Nahrad("v14_mesiac", tlac.Pole13.Substring(3, 2), False)
                Dim iRok = uow.AplikaciaData.ROT.AppRok.Rok.ToInteger
                ' This year comes from the unit of work, while the layout choice below reads the
                ' year through the row's own AplikaciaDataEcoSun.
                If iRok >= 2019 Then
                    lFdf.Nahrad("v14_rok", tlac.Pole13.Substring(6, 4), False)
                Else
                    lFdf.Nahrad("v14_rok", tlac.Pole13.Substring(8, 2), False)
                End If
            End If

            If Not String.IsNullOrEmpty(tlac.Pole21) Then
                lFdf.Nahrad("v15_ico", tlac.Pole21, False)
            End If

            Dim xRok = tlac.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger

            ' From 2022 on, Pole23 goes to the v16 fields; earlier years put it in v17 and also
            ' fill v16 and v18 to v21 from Pole22 and Pole24 to Pole27.
            If xRok >= 2022 Then

                If Not String.IsNullOrEmpty(tlac.Pole23) Then
                    ' Text longer than 36 characters continues in the second field, so 50
                    ' characters are written as 36 and 14.
                    If tlac.Pole23.Length > 36 Then
                        lFdf.Nahrad("v16a", tlac.Pole23.Substring(0, 36), True)
                        lFdf.Nahrad("v16b", tlac.Pole23.Substring(36), True)
                    Else
                        lFdf.Nahrad("v16a", tlac.Pole23, True)
                    End If
                End If

                If tlac.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger >= 2026 Then      ' 25.10.2025 Rocne zuctovanie 2025 obsahuje adresu organizacie vramci zamestnanie

                    ' The two numbers in Pole41 and Pole44 are split after six characters only
                    ' when longer than six; shorter values are not written at all.
                    If Not String.IsNullOrEmpty(tlac.Pole41) AndAlso tlac.Pole41.Length > 6 Then
                        lFdf.Nahrad("v17_aa", tlac.Pole41.Substring(0, 6), False)
                        lFdf.Nahrad("v17_ab", tlac.Pole41.Substring(6), False)
                    End If

                    If Not String.IsNullOrEmpty(tlac.Pole42) Then
                        lFdf.Nahrad("v17_ac", tlac.Pole42, False)
                    End If
                    If Not String.IsNullOrEmpty(tlac.Pole43) Then
                        lFdf.Nahrad("v17_ad", tlac.Pole43, False)
                    End If

                    If Not String.IsNullOrEmpty(tlac.Pole44) AndAlso tlac.Pole44.Length > 6 Then
                        lFdf.Nahrad("v17_ba", tlac.Pole44.Substring(0, 6), False)
                        lFdf.Nahrad("v17_bb", tlac.Pole44.Substring(6), False)
                    End If

                    If Not String.IsNullOrEmpty(tlac.Pole45) Then
                        lFdf.Nahrad("v17_bc", tlac.Pole45, False)
                    End If
                    If Not String.IsNullOrEmpty(tlac.Pole46) Then
                        lFdf.Nahrad("v17_bd", tlac.Pole46, False)
                    End If


                    ' Any non-empty Pole47 sets the mark; its content is not written.
                    If Not String.IsNullOrEmpty(tlac.Pole47) Then
                        lFdf.Nahrad("vzvereny", "X", False)
                    End If

                End If

            Else

                If Not String.IsNullOrEmpty(tlac.Pole22) Then
                    lFdf.Nahrad("v16", tlac.Pole22, True)
                End If

                If Not String.IsNullOrEmpty(tlac.Pole23) Then
                    If tlac.Pole23.Length > 36 Then
                        lFdf.Nahrad("v17a", tlac.Pole23.Substring(0, 36), True)
                        lFdf.Nahrad("v17b", tlac.Pole23.Substring(36), True)
                    Else
                        lFdf.Nahrad("v17a", tlac.Pole23, True)
                    End If
                End If

                If Not String.IsNullOrEmpty(tlac.Pole24) Then
                    lFdf.Nahrad("v18", tlac.Pole24, True)
                End If

                If Not String.IsNullOrEmpty(tlac.Pole25) Then
                    lFdf.Nahrad("v19", tlac.Pole25, True)
                End If

                If Not String.IsNullOrEmpty(tlac.Pole26) Then
                    lFdf.Nahrad("v20", tlac.Pole26, False)
                End If

                If Not String.IsNullOrEmpty(tlac.Pole27) Then
                    lFdf.Nahrad("v21", tlac.Pole27, True)
                End If

            End If


            ' Pole40 is written as it stands, in whichever layout was used.
            If Not String.IsNullOrEmpty(tlac.Pole40) Then
                lFdf.Nahrad("vsuhlasim", tlac.Pole40, False)
            End If

        Next

        ' The signing date is today's date, not a date from the print dialog, and it is written
        ' once after all rows.
        Dim D = Today

        lFdf.Nahrad("vdatum_den", D.Day.ToString.PadLeft(2, "0"c), False)  'datum
        lFdf.Nahrad("vdatum_mesiac", D.Month.ToString.PadLeft(2, "0"c), False)  'datum
        lFdf.Nahrad("vdatum_rok", D.Year.ToString.Substring(2), False)  'datum


    End Sub

#End Region


End Class
End Namespace
