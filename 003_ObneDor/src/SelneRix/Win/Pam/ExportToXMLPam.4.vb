' Writes one employee's annual tax settlement into one column of section 5 of an XML report, as a
' partial piece of the ExportToXMLPam class that works through the shared lXml field. The single
' method first adds the column element under //telo/cast5 for a given page. It then fills that
' element's child values one by one from the tPamRocneZD record: identity, postal address, and
' then the amounts and counts. A missing birth date, address or country gets a fixed fallback, so
' the same set of child names is written in every case.
Option Explicit On
Option Strict On
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Win.Pam
Imports System.Xml
Imports DevExpress.Xpo


Namespace EcoSun.Win.Pam
    ''' <summary>
    ''' classa pre export do XML pre ESD
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class ExportToXMLPam

        ''' <summary>
        ''' Fills the column named "c5Stlpec" plus lCisloStlpca on page lPoradieStrany. Each value
        ''' call repeats the parent path, the element name, the page order and 0, so together they
        ''' point at the element created on the first line.
        ''' </summary>
        Private Sub NaplnStlpecRZDCast5(ByVal lRocneZD As tPamRocneZD, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)
            ' This call must come before every value call below, because they all address the
            ' column element it creates.
            lXml.AddElementByParentPath("//telo/cast5", "c5Stlpec" & lCisloStlpca, lPoradieStrany)
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5RodneCislo", lRocneZD.Zamestnanec.RodneCislo.Trim)
            ' Date.MinValue is treated as "no birth date" and written as an empty string. Any
            ' other date is written as day.month.year, so 5 March 1980 becomes "05.03.1980".
            If lRocneZD.Zamestnanec.DatumNarodenia <> Date.MinValue Then
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5DatumNarodenia", lRocneZD.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"))
            Else
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5DatumNarodenia", "")
            End If

            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5priezvisko", lRocneZD.Zamestnanec.Priezvisko)
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5meno", lRocneZD.Zamestnanec.Meno)

            ' If there is no postal address, the four address parts are written empty and the
            ' country falls back to "Slovensko" with code "703". The same child names therefore
            ' appear with or without an address.
            If lRocneZD.Zamestnanec.PostovaAdresa IsNot Nothing Then
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5ULica", lRocneZD.Zamestnanec.PostovaAdresa.Ulica)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5cislo", lRocneZD.Zamestnanec.PostovaAdresa.Orientacne)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5psc", lRocneZD.Zamestnanec.PostovaAdresa.PSC)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5obec", lRocneZD.Zamestnanec.PostovaAdresa.Mesto)
                ' If the address exists but has no country object, the country gets the same fixed
                ' pair as when the whole address is missing.
                If lRocneZD.Zamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                    lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5Stat", lRocneZD.Zamestnanec.PostovaAdresa.Stat.Stat)
                    lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5kodStatu", lRocneZD.Zamestnanec.PostovaAdresa.Stat.StatKod)
                Else
                    lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5Stat", "Slovensko")
                    lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5kodStatu", "703")
                End If
            Else
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5ULica", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5cislo", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5psc", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5obec", String.Empty)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5Stat", "Slovensko")
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5kodStatu", "703")
            End If

            ' Each amount uses "#############0.00", which gives at least one integer digit,
            ' exactly two decimals and no grouping. The comma is then swapped for a dot, so a
            ' culture with a decimal comma still yields a dot. For example, 1234.5 becomes
            ' "1234,50" and then "1234.50".
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R3a", lRocneZD.UhrnPrijmov.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R3b", lRocneZD.PrijemDohoda.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R3c", lRocneZD.PrijmyZamestnavatel.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R4a", lRocneZD.Socialne.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R4b", lRocneZD.Zdravotne.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R5", lRocneZD.NCZD.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R6", lRocneZD.UhrnPreddavkovNaDan.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R7Suma", lRocneZD.ZnizenieNaManzelku.ToString("#############0.00").Replace(",", "."))
            ' Counts such as the number of children are written with CStr and no decimal
            ' formatting.
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R7Deti", CStr(lRocneZD.PocetDeti))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R8", lRocneZD.StarobneDochSpor.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R9", lRocneZD.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", "."))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R10Suma", lRocneZD.ZamestnaneckaPremia.ToString("#############0.00").Replace(",", "."))
            ' Months for the employee bonus are written as a plain whole number, like the child
            ' count.
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R10pm", CStr(lRocneZD.PocetMesPreZamPremiu))
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R11Suma", lRocneZD.NarokNaDBonus.ToString("#############0.00").Replace(",", "."))
            ' Months for the bonus in c5R11pm come from PocetMesiacov, a different field from the
            ' one used for c5R10pm.
            lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R11pm", CStr(lRocneZD.PocetMesiacov))
            ' c5R12 carries either the underpayment or the overpayment, never both. Any nonzero
            ' NedoplatokDane is written as is. Otherwise PreplatokDane is negated, so an
            ' overpayment of 150.00 is written as "-150.00". When both are zero, the overpayment
            ' branch runs.
            Dim lPreplatok As Decimal = 0
            If lRocneZD.NedoplatokDane <> 0 Then
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R12", lRocneZD.NedoplatokDane.ToString("#############0.00").Replace(",", "."))
            Else
                ' The sign flip is the only thing that tells an overpayment apart from an
                ' underpayment within the one shared element.
                lPreplatok = lRocneZD.PreplatokDane * (-1)
                lXml.SetElementValueByParentPath("//telo/cast5/c5stlpec" & lCisloStlpca, "c5Stlpec" & lCisloStlpca, lPoradieStrany, 0, "c5R12", lPreplatok.ToString("#############0.00").Replace(",", "."))
            End If
        End Sub

    End Class

End Namespace
