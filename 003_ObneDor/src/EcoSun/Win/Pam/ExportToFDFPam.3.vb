' Writes the body of an FDF file that fills a PDF form with per-employee amounts, appending every
' line to the lFdf writer in strict order. Each method first checks the source object and
' collection. It then writes form-level fields for the employer: tax id, name or personal name,
' and postal address. Next it loops the collection, emitting one numbered /Kids group per item,
' then writes the preparer and today's date. It closes with the target PDF name, trailer and
' %%EOF. PripravPotvrdenieOZaplDane2025 and PripravPotvrdenieOZaplDane2018 read tPamRocneZD
' objects and differ in field names and in whether bonus amounts print on their own lines, while
' PripravPotvrdenieOZaplDane copies prepared text from tTlacak rows.
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Enums
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Data.PrinterAPIhelper
Imports ObneDor.Fw.Win.Enums
Imports System.Drawing
Imports System.Math
Imports DevExpress.Data
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Columns
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler.Native
Imports ObneDor.EcoSun.Win.Pu.Enums
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Imports DevExpress.Snap.Export
Imports DevExpress.XtraSpreadsheet

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam


#Region "Export do FDF - vlastný program"

    ''' <summary>
    ''' Fills employer fields p13–p22, then for each item the identity, address and amounts p23–p26,
    ''' plus an optional payment date. Unlike PripravPotvrdenieOZaplDane2018 it prints no separate
    ''' bonus lines; the bonuses only reduce p24.
    ''' </summary>
    Public Sub PripravPotvrdenieOZaplDane2025(Parameter1 As Integer, Parameter2 As Integer, Parameter3 As Boolean, Parameter4 As Object)
        ' Each failed guard warns the user and returns before anything is written to lFdf, so a
        ' rejected call leaves the FDF untouched; Count is checked only after the null test, since
        ' reading it on Nothing would fail.
        If Me.sourceObject Is Nothing Then
            Info.Vystraha("Neexistuje zdrojový objekt!") : Exit Sub
        End If
        If Me.MainCollection Is Nothing Then
            Info.Vystraha("Neexistuje kolekcia pre tlač!") : Exit Sub
        End If
        If Me.MainCollection.Count = 0 Then
            Info.Vystraha("Kolekcia pre tlač neobsahuje žiadne dáta!") : Exit Sub
        End If

        ' Every element is cast to tPamRocneZD in the loop below, so the collection must hold only
        ' that type.
        Dim DisplayCollection As XPCollectionSunDisplay = Me.MainCollection
        ' The employer header is taken from the first item's employee alone, so all items are
        ' treated as belonging to one organization; the cast to XpoEcoSun is what exposes
        ' VlastnaOrganizacia.
        Dim Org As tOrganizacia = CType(CType(DisplayCollection(0), tPamRocneZD).Zamestnanec, XpoEcoSun).VlastnaOrganizacia

        'Nastavý verziu
        lFdf.DoplnRiadokDoFDF("<</T(akt)/V(1)>>")

        ' pocet must equal the number of /Kids groups written below, which is one per item.
        lFdf.DoplnRiadokHodnotuDoFDF("pocet", DisplayCollection.Count.ToString, False)

        lFdf.DoplnRiadokHodnotuDoFDF("p13", Org.DIC, False)

        ' A natural person prints surname, first name and both titles; any other legal form prints
        ' only the name in p17. The ?. chains here and in the address lines pass Nothing for a
        ' missing person, title or address instead of failing.
        If Org.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            lFdf.DoplnRiadokHodnotuDoFDF("p14", Org.FyzickaOsoba?.Priezvisko, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p15", Org.FyzickaOsoba?.Meno, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p16a", Org.FyzickaOsoba?.Titul?.Titul, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p16b", Org.FyzickaOsoba?.TitulZa?.TitulZa, True)
        Else
            lFdf.DoplnRiadokHodnotuDoFDF("p17", Org.Nazov, True)
        End If
        lFdf.DoplnRiadokHodnotuDoFDF("p18", Org.PostovaAdresa?.Ulica, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p19", Org.PostovaAdresa?.SupisnePlusOrientacne, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p20", Org.PostovaAdresa?.PSC, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p21", Org.PostovaAdresa?.Mesto, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p22", Org.PostovaAdresa?.Stat?.Stat, True)

        ' CisloKidsu numbers the groups 1, 2, 3 in loop order, and each number becomes the /T
        ' partial name, so the second item's fields are addressed as 2.p03, 2.p04 and so on in the
        ' form.
        Dim CisloKidsu As Integer = 0
        For Each poloz As tPamRocneZD In DisplayCollection
            CisloKidsu += 1
            lFdf.DoplnRiadokDoFDF("<</T(" & CisloKidsu.ToString & ")/Kids[")
            ' Identity is written one of two ways: with no personal number, the birth date goes to
            ' p02 as a two-digit day, a two-digit month and a four-digit year, so day 5, month 3
            ' and year 1990 give 05, 03 and 1990; otherwise the number is split below.
            If String.IsNullOrEmpty(poloz.Zamestnanec.RodneCislo) Then
                'nemá rodné číslo, použi dátum narodenia
                lFdf.DoplnRiadokHodnotuDoFDF("p02_den", poloz.Zamestnanec.DatumNarodenia.Day.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p02_mesiac", poloz.Zamestnanec.DatumNarodenia.Month.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p02_rok", poloz.Zamestnanec.DatumNarodenia.Year.ToString, False)
            Else
                ' The personal number needs at least six characters: the first six go to p01_a and
                ' the rest to p01_b, so 1234567890 gives 123456 and 7890.
                lFdf.DoplnRiadokHodnotuDoFDF("p01_a", poloz.Zamestnanec.RodneCislo.Substring(0, 6), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p01_b", poloz.Zamestnanec.RodneCislo.Substring(6), False)
            End If
            ' Only what follows the first two characters of the year is printed, so Rok 2024 gives
            ' 24.
            lFdf.DoplnRiadokHodnotuDoFDF("prok", poloz.Rok.ToString.Substring(2), False)
            lFdf.DoplnRiadokHodnotuDoFDF("p03", poloz.Zamestnanec.Priezvisko, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p04", poloz.Zamestnanec.Meno, True)
            If poloz.Zamestnanec.Titul IsNot Nothing Then
                lFdf.DoplnRiadokHodnotuDoFDF("p05a", poloz.Zamestnanec.Titul.Titul, True)
            End If
            If poloz.Zamestnanec.TitulZa IsNot Nothing Then
                lFdf.DoplnRiadokHodnotuDoFDF("p05b", poloz.Zamestnanec.TitulZa.TitulZa, True)
            End If
            ' The employee's own address is preferred and the postal address is the fallback; when
            ' both are missing, all of p06–p10 are left out, and p10 alone is left out when the
            ' address has no state.
            Dim adr As tAdresa = Nothing
            If poloz.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
                adr = poloz.Zamestnanec.AdresaZamestnanca
            Else
                If poloz.Zamestnanec.PostovaAdresa IsNot Nothing Then
                    adr = poloz.Zamestnanec.PostovaAdresa
                End If
            End If
            If adr IsNot Nothing Then
                lFdf.DoplnRiadokHodnotuDoFDF("p06", adr.Ulica, True)
                lFdf.DoplnRiadokHodnotuDoFDF("p07", adr.SupisnePlusOrientacne, False)
                lFdf.DoplnRiadokHodnotuDoFDF("p08", adr.PSC, False)
                lFdf.DoplnRiadokHodnotuDoFDF("p09", adr.Mesto, True)
                If adr.Stat IsNot Nothing Then
                    lFdf.DoplnRiadokHodnotuDoFDF("p10", adr.Stat.Stat, True)
                End If
            End If

            ' Each amount is split into a whole part and a decimal part written to the paired d
            ' field. Int rounds down, so 1200.55 prints 1200 here, and the decimal text comes from
            ' Dajdesatinne.
            lFdf.DoplnRiadokHodnotuDoFDF("p23", Int(poloz.Dan).ToString, False)
            Dim desatinceAsString As String = Dajdesatinne(poloz.Dan)
            lFdf.DoplnRiadokHodnotuDoFDF("p23d", desatinceAsString, False)

            ' p24 is the amount less both bonus claims, floored at zero. Dan 1200.55 with
            ' NarokNaDBonus 400 and NarokNaBonusNaUroky 100.25 gives 700.30, printed as 700 plus
            ' the decimals of 700.30. Dan 500.40 with bonuses 300 and 250 gives -49.60, which is
            ' clamped to 0; CDec keeps the subtraction in Decimal.
            Dim DanHoSUroky As Decimal = poloz.Dan - poloz.NarokNaDBonus - CDec(poloz.NarokNaBonusNaUroky)
            If DanHoSUroky < 0 Then DanHoSUroky = 0
            lFdf.DoplnRiadokHodnotuDoFDF("p24", Int(DanHoSUroky).ToString, False)
            desatinceAsString = Dajdesatinne(DanHoSUroky)
            lFdf.DoplnRiadokHodnotuDoFDF("p24d", desatinceAsString, False)

            lFdf.DoplnRiadokHodnotuDoFDF("p25", Int(poloz.DanNaUhradu).ToString, False)
            desatinceAsString = Dajdesatinne(poloz.DanNaUhradu)
            lFdf.DoplnRiadokHodnotuDoFDF("p25d", desatinceAsString, False)

            ' p26 repeats p25 and reuses desatinceAsString from the p25 lines, so putting another
            ' Dajdesatinne call between them would change p26d.
            lFdf.DoplnRiadokHodnotuDoFDF("p26", Int(poloz.DanNaUhradu).ToString, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p26d", desatinceAsString, False)

            'Datum 26. 
            If poloz.DanNaUhradu > 0 AndAlso Parameter4 IsNot Nothing AndAlso Parameter4.GetType() Is GetType(TlacakELDP) AndAlso MaHodnotu(CType(DirectCast(Parameter4, TlacakELDP).BDateEditVyrovnanieDane, DateEdit).EditValue) Then
                ' The date is written only when DanNaUhradu is positive and Parameter4 is exactly
                ' a TlacakELDP (a subclass fails the GetType test) whose BDateEditVyrovnanieDane
                ' holds a value; otherwise the three p26 date fields are omitted. Day and month
                ' are padded to two digits and the year cut to its last two, so day 7, month 4,
                ' year 2025 give 07, 04, 25.
                Dim datum As Date = CDate(CType(DirectCast(Parameter4, TlacakELDP).BDateEditVyrovnanieDane, DateEdit).EditValue)
                lFdf.DoplnRiadokHodnotuDoFDF("p26_den", datum.Day.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p26_mesiac", datum.Month.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p26_rok", datum.Year.ToString.Substring(2), False)
            End If
            ' Closes the Kids array and the group opened at the start of this iteration; every
            ' opening must be matched here or the FDF nesting breaks.
            lFdf.DoplnRiadokDoFDF("]>>")
        Next
        ' The preparer's name comes from the current user of the unit of work, and the date from
        ' the local clock; both are written once, after all groups.
        Dim uzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        Dim dnes As Date = Today
        lFdf.DoplnRiadokHodnotuDoFDF("pvypracoval", $"{uzivatel.Meno} {uzivatel.Priezvisko}", True)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_den", dnes.Day.ToString.PadLeft(2, "0"), False)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_mesiac", dnes.Month.ToString.PadLeft(2, "0"), False)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_rok", dnes.Year.ToString.Substring(2), False)

        ' The lone ] closes an array that this method never opens, so lFdf must already hold the
        ' opening part of the FDF when the method is called; /F then names the PDF form these
        ' fields belong to.
        lFdf.DoplnRiadokDoFDF("]")
        lFdf.DoplnRiadokDoFDF("/F(V2P_P50_25.pdf)")
        ' /ID is a fixed identifier pair written unchanged on every export, and /UF repeats the
        ' file name.
        lFdf.DoplnRiadokDoFDF("/ID[<8404BE8AF06D735DC34583F108CD4E6E><CD128DF8508A7845B90B9000F129F36B>]" &
                                " /UF(V2P_P50_25.pdf)")
        ' The two >> close the dictionaries left open before the fields; endobj, the trailer
        ' pointing at object 1 as Root, and %%EOF then end the file, so nothing may be appended
        ' after these lines.
        lFdf.DoplnRiadokDoFDF(">>")
        lFdf.DoplnRiadokDoFDF(">>")
        lFdf.DoplnRiadokDoFDF("endobj")
        lFdf.DoplnRiadokDoFDF("trailer")
        lFdf.DoplnRiadokDoFDF("<</Root 1 0 R>>")
        lFdf.DoplnRiadokDoFDF("%%EOF")


    End Sub

    ''' <summary>
    ''' Follows the same flow as PripravPotvrdenieOZaplDane2025 with a different field layout:
    ''' employer fields are p11–p20, and the amounts start at p21. The child bonus prints in p22 and
    ''' the interest bonus in p23 as separate lines, before the reduced amount in p24.
    ''' </summary>
    Public Sub PripravPotvrdenieOZaplDane2018(Parameter1 As Integer, Parameter2 As Integer, Parameter3 As Boolean, Parameter4 As Object)
        If Me.sourceObject Is Nothing Then
            Info.Vystraha("Neexistuje zdrojový objekt!") : Exit Sub
        End If
        If Me.MainCollection Is Nothing Then
            Info.Vystraha("Neexistuje kolekcia pre tlač!") : Exit Sub
        End If
        If Me.MainCollection.Count = 0 Then
            Info.Vystraha("Kolekcia pre tlač neobsahuje žiadne dáta!") : Exit Sub
        End If

        Dim DisplayCollection As XPCollectionSunDisplay = Me.MainCollection
        Dim Org As tOrganizacia = CType(CType(DisplayCollection(0), tPamRocneZD).Zamestnanec, XpoEcoSun).VlastnaOrganizacia

        'Nastavý verziu
        lFdf.DoplnRiadokDoFDF("<</T(akt)/V(1)>>")
        lFdf.DoplnRiadokHodnotuDoFDF("pocet", DisplayCollection.Count.ToString, False)

        lFdf.DoplnRiadokHodnotuDoFDF("p11", Org.DIC, False)

        If Org.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            lFdf.DoplnRiadokHodnotuDoFDF("p12", Org.FyzickaOsoba?.Priezvisko, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p13", Org.FyzickaOsoba?.Meno, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p14a", Org.FyzickaOsoba?.Titul?.Titul, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p14b", Org.FyzickaOsoba?.TitulZa?.TitulZa, True)
        Else
            lFdf.DoplnRiadokHodnotuDoFDF("p15", Org.Nazov, True)
        End If
        lFdf.DoplnRiadokHodnotuDoFDF("p16", Org.PostovaAdresa?.Ulica, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p17", Org.PostovaAdresa?.SupisnePlusOrientacne, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p18", Org.PostovaAdresa?.PSC, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p19", Org.PostovaAdresa?.Mesto, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p20", Org.PostovaAdresa?.Stat?.Stat, True)

        Dim CisloKidsu As Integer = 0
        For Each poloz As tPamRocneZD In DisplayCollection
            CisloKidsu += 1

            lFdf.DoplnRiadokDoFDF("<</T(" & CisloKidsu.ToString & ")/Kids[")

            If String.IsNullOrEmpty(poloz.Zamestnanec.RodneCislo) Then
                'nemá rodné číslo, použi dátum narodenia
                lFdf.DoplnRiadokHodnotuDoFDF("p02_den", poloz.Zamestnanec.DatumNarodenia.Day.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p02_mesiac", poloz.Zamestnanec.DatumNarodenia.Month.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p02_rok", poloz.Zamestnanec.DatumNarodenia.Year.ToString, False)
            Else
                lFdf.DoplnRiadokHodnotuDoFDF("p01_a", poloz.Zamestnanec.RodneCislo.Substring(0, 6), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p01_b", poloz.Zamestnanec.RodneCislo.Substring(6), False)
            End If
            lFdf.DoplnRiadokHodnotuDoFDF("prok", poloz.Rok.ToString.Substring(2), False)

            lFdf.DoplnRiadokHodnotuDoFDF("p03", poloz.Zamestnanec.Priezvisko, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p04", poloz.Zamestnanec.Meno, True)
            If poloz.Zamestnanec.Titul IsNot Nothing Then
                lFdf.DoplnRiadokHodnotuDoFDF("p05a", poloz.Zamestnanec.Titul.Titul, True)
            End If
            If poloz.Zamestnanec.TitulZa IsNot Nothing Then
                lFdf.DoplnRiadokHodnotuDoFDF("p05b", poloz.Zamestnanec.TitulZa.TitulZa, True)
            End If
            Dim adr As tAdresa = Nothing
            If poloz.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
                adr = poloz.Zamestnanec.AdresaZamestnanca
            Else
                If poloz.Zamestnanec.PostovaAdresa IsNot Nothing Then
                    adr = poloz.Zamestnanec.PostovaAdresa
                End If
            End If
            If adr IsNot Nothing Then
                lFdf.DoplnRiadokHodnotuDoFDF("p06", adr.Ulica, True)
                lFdf.DoplnRiadokHodnotuDoFDF("p07", adr.SupisnePlusOrientacne, False)
                lFdf.DoplnRiadokHodnotuDoFDF("p08", adr.PSC, False)
                lFdf.DoplnRiadokHodnotuDoFDF("p09", adr.Mesto, True)
                If adr.Stat IsNot Nothing Then
                    lFdf.DoplnRiadokHodnotuDoFDF("p10", adr.Stat.Stat, True)
                End If
            End If

            lFdf.DoplnRiadokHodnotuDoFDF("p21", Int(poloz.Dan).ToString, False)
            Dim desatinceAsString As String = Dajdesatinne(poloz.Dan)
            lFdf.DoplnRiadokHodnotuDoFDF("p21d", desatinceAsString, False)

            ' Each bonus claim gets its own line here, split into whole and decimal parts the same
            ' way as Dan.
            lFdf.DoplnRiadokHodnotuDoFDF("p22", Int(poloz.NarokNaDBonus).ToString, False)
            desatinceAsString = Dajdesatinne(poloz.NarokNaDBonus)
            lFdf.DoplnRiadokHodnotuDoFDF("p22d", desatinceAsString, False)

            ' Int takes NarokNaBonusNaUroky directly, while Dajdesatinne is given its CDec
            ' conversion, which matches the Decimal arithmetic in the subtraction below.
            lFdf.DoplnRiadokHodnotuDoFDF("p23", Int(poloz.NarokNaBonusNaUroky).ToString, False)
            desatinceAsString = Dajdesatinne(CDec(poloz.NarokNaBonusNaUroky))
            lFdf.DoplnRiadokHodnotuDoFDF("p23d", desatinceAsString, False)

            ' As in PripravPotvrdenieOZaplDane2025, a negative remainder after both bonuses prints
            ' as 0.
            Dim DanHoSUroky As Decimal = poloz.Dan - poloz.NarokNaDBonus - CDec(poloz.NarokNaBonusNaUroky)
            If DanHoSUroky < 0 Then DanHoSUroky = 0
            lFdf.DoplnRiadokHodnotuDoFDF("p24", Int(DanHoSUroky).ToString, False)
            desatinceAsString = Dajdesatinne(DanHoSUroky)
            lFdf.DoplnRiadokHodnotuDoFDF("p24d", desatinceAsString, False)

            lFdf.DoplnRiadokHodnotuDoFDF("p25", Int(poloz.DanNaUhradu).ToString, False)
            desatinceAsString = Dajdesatinne(poloz.DanNaUhradu)
            lFdf.DoplnRiadokHodnotuDoFDF("p25d", desatinceAsString, False)

            lFdf.DoplnRiadokHodnotuDoFDF("p26", Int(poloz.DanNaUhradu).ToString, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p26d", desatinceAsString, False)

            'Datum 26. 
            If poloz.DanNaUhradu > 0 AndAlso Parameter4 IsNot Nothing AndAlso Parameter4.GetType() Is GetType(TlacakELDP) AndAlso MaHodnotu(CType(DirectCast(Parameter4, TlacakELDP).BDateEditVyrovnanieDane, DateEdit).EditValue) Then
                ' In this layout too the payment date lands in p26_den, p26_mesiac and p26_rok,
                ' under the same four conditions.
                Dim datum As Date = CDate(CType(DirectCast(Parameter4, TlacakELDP).BDateEditVyrovnanieDane, DateEdit).EditValue)
                lFdf.DoplnRiadokHodnotuDoFDF("p26_den", datum.Day.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p26_mesiac", datum.Month.ToString.PadLeft(2, "0"), False)
                lFdf.DoplnRiadokHodnotuDoFDF("p26_rok", datum.Year.ToString.Substring(2), False)
            End If

            lFdf.DoplnRiadokDoFDF("]>>")
        Next
        Dim uzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        Dim dnes As Date = Today
        lFdf.DoplnRiadokHodnotuDoFDF("pvypracoval", $"{uzivatel.Meno} {uzivatel.Priezvisko}", True)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_den", dnes.Day.ToString.PadLeft(2, "0"), False)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_mesiac", dnes.Month.ToString.PadLeft(2, "0"), False)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_rok", dnes.Year.ToString.Substring(2), False)

        lFdf.DoplnRiadokDoFDF("]")
        ' Only the form file name differs from PripravPotvrdenieOZaplDane2025; the rest of the
        ' closing sequence is the same.
        lFdf.DoplnRiadokDoFDF("/F(V2P_P50_18.pdf)")
        lFdf.DoplnRiadokDoFDF("/ID[<8404BE8AF06D735DC34583F108CD4E6E><CD128DF8508A7845B90B9000F129F36B>]" &
                                " /UF(V2P_P50_18.pdf)")

        lFdf.DoplnRiadokDoFDF(">>")
        lFdf.DoplnRiadokDoFDF(">>")
        lFdf.DoplnRiadokDoFDF("endobj")
        lFdf.DoplnRiadokDoFDF("trailer")
        lFdf.DoplnRiadokDoFDF("<</Root 1 0 R>>")
        lFdf.DoplnRiadokDoFDF("%%EOF")


    End Sub

    ''' <summary>
    ''' Reads tTlacak rows and copies their Pole text fields into the form mostly as they are, with
    ''' no formatting of dates or names here. Failed guards return silently without warning the
    ''' user, and in that case nothing is written.
    ''' </summary>
    Public Sub PripravPotvrdenieOZaplDane(Parameter1 As Integer, Parameter2 As Integer, Parameter3 As Boolean, Parameter4 As Object)
        If Me.sourceObject Is Nothing Then Exit Sub
        If Me.MainCollection Is Nothing Then Exit Sub
        If Me.MainCollection.Count = 0 Then Exit Sub

        Dim zoSourceCollection As XPCollectionSunDisplay = Me.MainCollection
        ' The employer comes from the global settings instead of from an item, and the house
        ' number is taken from Supisne alone instead of SupisnePlusOrientacne.
        Dim Org As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        'Nastavý verziu
        lFdf.DoplnRiadokDoFDF("<</T(akt)/V(1)>>")

        lFdf.DoplnRiadokHodnotuDoFDF("pocet", zoSourceCollection.Count.ToString, False)

        lFdf.DoplnRiadokHodnotuDoFDF("p11", Org.DIC, False)

        If Org.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            lFdf.DoplnRiadokHodnotuDoFDF("p12", Org.FyzickaOsoba?.Priezvisko, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p13", Org.FyzickaOsoba?.Meno, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p14a", Org.FyzickaOsoba?.Titul?.Titul, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p14b", Org.FyzickaOsoba?.TitulZa?.TitulZa, True)
        Else
            lFdf.DoplnRiadokHodnotuDoFDF("p15", Org.Nazov, True)
        End If
        lFdf.DoplnRiadokHodnotuDoFDF("p16", Org.PostovaAdresa?.Ulica, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p17", Org.PostovaAdresa?.Supisne, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p18", Org.PostovaAdresa?.PSC, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p19", Org.PostovaAdresa?.Mesto, True)
        lFdf.DoplnRiadokHodnotuDoFDF("p20", Org.PostovaAdresa?.Stat?.Stat, True)

        Dim CisloKidsu As Integer = 0
        ' Every item must be a tTlacak; Pole4 feeds p01, Pole50–Pole52 feed p02, Pole1 feeds prok,
        ' and Pole2, Pole3 and Pole5–Pole11 feed p03–p10 in order.
        For Each polozka As tTlacak In zoSourceCollection
            CisloKidsu += 1

            lFdf.DoplnRiadokDoFDF("<</T(" & CisloKidsu.ToString & ")/Kids[")
            ' Both the personal number and the birth date are written for every row, where the
            ' tPamRocneZD methods pick one of the two; Pole4 needs at least six characters for the
            ' split.
            lFdf.DoplnRiadokHodnotuDoFDF("p01_a", polozka.Pole4.Substring(0, 6), False)
            lFdf.DoplnRiadokHodnotuDoFDF("p01_b", polozka.Pole4.Substring(6), False)
            lFdf.DoplnRiadokHodnotuDoFDF("p02_den", polozka.Pole50, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p02_mesiac", polozka.Pole51, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p02_rok", polozka.Pole52, False)
            ' Pole1 holds the year as text, and Substring(2) keeps what follows the first two
            ' characters, so 2017 gives 17.
            lFdf.DoplnRiadokHodnotuDoFDF("prok", polozka.Pole1.Substring(2), False)

            lFdf.DoplnRiadokHodnotuDoFDF("p03", polozka.Pole2, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p04", polozka.Pole3, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p05a", polozka.Pole5, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p05b", polozka.Pole6, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p06", polozka.Pole7, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p07", polozka.Pole8, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p08", polozka.Pole9, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p09", polozka.Pole10, True)
            lFdf.DoplnRiadokHodnotuDoFDF("p10", polozka.Pole11, True)

            ' PoleD1 to PoleD4 fill p21 to p24 with the same whole and decimal split; p24 is taken
            ' as stored, not computed from the other amounts.
            lFdf.DoplnRiadokHodnotuDoFDF("p21", Int(polozka.PoleD1).ToString, False)
            Dim desatinceAsString As String = Dajdesatinne(polozka.PoleD1)
            lFdf.DoplnRiadokHodnotuDoFDF("p21d", desatinceAsString, False)

            lFdf.DoplnRiadokHodnotuDoFDF("p22", Int(polozka.PoleD2).ToString, False)
            desatinceAsString = Dajdesatinne(polozka.PoleD2)
            lFdf.DoplnRiadokHodnotuDoFDF("p22d", desatinceAsString, False)

            lFdf.DoplnRiadokHodnotuDoFDF("p23", Int(polozka.PoleD3).ToString, False)
            desatinceAsString = Dajdesatinne(polozka.PoleD3)
            lFdf.DoplnRiadokHodnotuDoFDF("p23d", desatinceAsString, False)

            lFdf.DoplnRiadokHodnotuDoFDF("p24", Int(polozka.PoleD4).ToString, False)
            desatinceAsString = Dajdesatinne(polozka.PoleD4)
            lFdf.DoplnRiadokHodnotuDoFDF("p24d", desatinceAsString, False)

            ' p25 repeats PoleD4 and reuses its decimal string, so it must directly follow the p24
            ' lines.
            lFdf.DoplnRiadokHodnotuDoFDF("p25", Int(polozka.PoleD4).ToString, False)
            lFdf.DoplnRiadokHodnotuDoFDF("p25d", desatinceAsString, False)

            'Datum 26. 
            lFdf.DoplnRiadokHodnotuDoFDF("p25_den", polozka.Pole23.Substring(0, 2), False)
            ' Pole23 is read by fixed positions: characters 0–1 as day, 3–4 as month and 8–9 as
            ' the last two year digits, so 15.03.2017 gives 15, 03 and 17, and the string must be
            ' at least ten characters long. These values go to p25_den, p25_mesiac and p25_rok,
            ' not to the p26 date fields used by the other methods.
            lFdf.DoplnRiadokHodnotuDoFDF("p25_mesiac", polozka.Pole23.Substring(3, 2), False)
            lFdf.DoplnRiadokHodnotuDoFDF("p25_rok", polozka.Pole23.Substring(8, 2), False)

            lFdf.DoplnRiadokDoFDF("]>>")
        Next
        Dim uzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        Dim dnes As Date = Today
        lFdf.DoplnRiadokHodnotuDoFDF("pvypracoval", $"{uzivatel.Meno} {uzivatel.Priezvisko}", True)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_den", dnes.Day.ToString.PadLeft(2, "0"), False)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_mesiac", dnes.Month.ToString.PadLeft(2, "0"), False)
        lFdf.DoplnRiadokHodnotuDoFDF("pdatum_rok", dnes.Year.ToString.Substring(2), False)

        lFdf.DoplnRiadokDoFDF("]")
        ' The /ID line here carries no /UF entry, unlike the other two methods.
        lFdf.DoplnRiadokDoFDF("/F(V2P-P50-17-print-edit-save.pdf)")
        lFdf.DoplnRiadokDoFDF("/ID[<8404BE8AF06D735DC34583F108CD4E6E><CD128DF8508A7845B90B9000F129F36B>]")
        lFdf.DoplnRiadokDoFDF(">>")
        lFdf.DoplnRiadokDoFDF(">>")
        lFdf.DoplnRiadokDoFDF("endobj")
        lFdf.DoplnRiadokDoFDF("trailer")
        lFdf.DoplnRiadokDoFDF("<</Root 1 0 R>>")
        lFdf.DoplnRiadokDoFDF("%%EOF")
    End Sub
#End Region

End Class
End Namespace
