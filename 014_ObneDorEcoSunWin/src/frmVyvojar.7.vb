' Developer maintenance tools on the main form, each started by its own button. One checks closed
' receipts for gaps in their document numbers. One clears a year's data at a chosen retention
' level. One rebuilds missing receipt items from the linked closing document. Others show
' checked-combo values, turn a pipe-separated CSV into two XML files, and run a report conversion.
' Each database tool opens its own unit of work, so nothing is shared between the buttons.
Option Compare Text

Imports System.Diagnostics.Debug

Imports DevExpress.Data
Imports DevExpress.Spreadsheet.Charts
Imports DevExpress.Utils


imports System.Data.OleDb
imports System.IO
Imports System.Text
Imports System.Xml

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
imports System.Xml.Serialization
imports ObneDor.EcoSun.Data


Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

#Region "                     DP / ES novinka"
    ''' <summary>
    ''' Walks closed receipts (Stav "U") of one fixed DKP in closing-date order and prints each
    ''' document number that breaks a +1 sequence. For numbers 5, 6, 8: the expected number starts
    ''' at 5, becomes 6 and then 7; 8 differs, so 8 is printed and the expected number continues
    ''' from 9.
    ''' </summary>
    Private Sub BSimpleButtonParagonyMedzera_Click(sender As Object, e As EventArgs) Handles BSimpleButtonParagonyMedzera.Click

        Dim lUOW = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)

        Dim lQueryKartyStavZaskladnovane = New DevExpress.Xpo.XPQuery(Of tParagon)(lUOW)
        Dim lParagony = (From p In lQueryKartyStavZaskladnovane Where p.DKP = "88812345678900001" And p.Stav = "U"c Order By p.DatumUzatvorenia Select p).ToList

        ' The expected number is seeded from the first receipt, so the first receipt itself is
        ' never printed.
        Dim lPoradie = lParagony.FirstOrDefault.CisloDokladu
        For Each lP In lParagony
            If lP.CisloDokladu <> lPoradie Then
                DebugPrint(lP.CisloDokladu)
                lPoradie = lP.CisloDokladu
            End If
            ' The increment runs after every receipt, including a printed one, so the next
            ' expected number is always one past the current receipt.
            lPoradie = lPoradie + 1
        Next

    End Sub

#End Region

#Region "VycistiAgendy"

    Private Sub btnOdstranRok_Click(sender As Object, e As EventArgs) Handles btnOdstranRok.Click
        OdstranRok()
    End Sub

    ''' <summary>
    ''' Prompts for the year name, defaulting to 2099, then asks three yes/no questions. It reduces
    ''' the answers to a single retention level and passes it to ImportWinVfp.VycistiAgendy.
    ''' </summary>
    Private Sub OdstranRok()
        Dim LN As String
        LN = String.Empty

        Info.ZadajText("Zadajte rok", "Názov roku zo zoznamu rokov: ", LN, "2099", False)

        Dim eZachovat As eZachovat
        Dim ZachovatNastaveniaYN As Boolean = Info.Yn("Zachovať nastavenia?")
        Dim ZachovatCiselnikyYN As Boolean = Info.Yn("Zachovať číselníky?")
        Dim ZachovatKartyAOrganizacieAuzivatelov As Boolean = Info.Yn("Zachovať karty, číselníky a organizácie?")


        ' The broadest "keep" answer wins regardless of the others. Answers yes/no/no give
        ' ZachovatNastavenie; any yes to the third question gives
        ' ZachovatKartyAOrganizacieAuzivateliaCiselniky.
        If ZachovatKartyAOrganizacieAuzivatelov Then
            eZachovat = eZachovat.ZachovatKartyAOrganizacieAuzivateliaCiselniky
        Else
            If ZachovatCiselnikyYN Then
                eZachovat = eZachovat.ZachovatCiselniky
            Else
                If ZachovatNastaveniaYN Then
                    eZachovat = eZachovat.ZachovatNastavenie
                Else
                    eZachovat = eZachovat.NezachovatNic
                End If
            End If
        End If

        ' Using disposes the unit of work even when the cleanup throws.
        Using PUOW = New UnitOfWorkEcoSun(Me.AplikaciaData)
            ImportWinVfp.VycistiAgendy(PUOW, ADE, eZachovat, LN)
        End Using
    End Sub

#End Region

    Private Sub BSimpleButtonOpravaBlockovJaldebex_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpravaBlockovJaldebex.Click
        ' Repairs years 2024 and 2025, each in a unit of work created for that year. Application
        ' logic is switched off on the unit before any receipt is touched.
        For LRok As Integer = 2024 To 2025
            Using LUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaDataEcoSun, LRok, eAplikaciaTyp.BlizkaCena, "1")
                LUow.AplikacnaLogikaVypnuta = True
                Jaldebex_OpravaBlocky(LUow)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Finds receipts with no items, asks for confirmation showing the count, then repairs them one
    ''' by one under a wait cursor. Declining exits before anything changes.
    ''' </summary>
    Private Sub Jaldebex_OpravaBlocky(pUow As UnitOfWorkEcoSun)
        Dim lQueryKartyStavZaskladnovane = New DevExpress.Xpo.XPQuery(Of tParagon)(pUow)

        ' Only Oids are collected, and each receipt is reloaded by key afterwards. This way the
        ' query is fully read before any object is modified and committed.
        Dim lParagony_PocetPolozek0 As List(Of Guid) = (From b In lQueryKartyStavZaskladnovane Where b.Polozky.Count = 0 Select b.Oid).ToList

        Debug.Print($"Počet bločkov v roku {pUow.AplikaciaDataEcoSun.ROT.AppRok.Rok} bez položiek: {lParagony_PocetPolozek0.Count}.")

        If Not Info.Yn($"V roku {pUow.AplikaciaDataEcoSun.ROT.AppRok.Rok} bolo nájdených {lParagony_PocetPolozek0.Count} bločkov bez položiek.", "Pokúsiť sa o opravu?") Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim lParagon As tParagon
        For Each Oid As Guid In lParagony_PocetPolozek0
            Try
                ' Any exception from the lookup is treated as a missing receipt, and that receipt
                ' is skipped.
                lParagon = pUow.GetObjectByKey(Of tParagon)(Oid)
            Catch ex As Exception
                lParagon = Nothing
            End Try

            If lParagon Is Nothing Then Continue For

            Jaldebex_OpravaBlocek(lParagon)
        Next

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each receipt is committed on its own. Receipts repaired earlier stay saved if a later one
    ''' fails.
    ''' </summary>
    Private Sub Jaldebex_OpravaBlocek(pParagon As tParagon)
        Debug.Print($"Opravujem bloček Oid: ""{pParagon.Oid}"".")

        pParagon.AplikacnaLogikaVypnuta = True
        Jaldebex_OpravaPolozkyOasis(pParagon)

        pParagon.Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Adds items only for receipts of origin Oasis with a normal header whose closing document is
    ''' flagged JeDesiatka; other receipts get none and log a count of 0. Source rows go in
    ''' iPoradieRiadku order. Rows with SpoluDPH 0 are skipped, and the counter numbers only the
    ''' copied rows: totals 10, 0, 5 yield Poradie 1 and 2.
    ''' </summary>
    Private Sub Jaldebex_OpravaPolozkyOasis(pParagon As tParagon)
        Dim lPocet As Integer

        ' Záznam s  Povodom 2 odbyl doklad z desiatkovej uzavierky.
        ' Záznam s   Typom hlavičky 1 je z doklad densej uzavierky.
        If pParagon.Povod = tParagon.ePovod.Oasis AndAlso
           pParagon.TypHlavicky = tParagon.eTypHlavicky.Normalna AndAlso
           pParagon.DokladUzavierky IsNot Nothing AndAlso
           pParagon.DokladUzavierky.JeDesiatka Then

            ' The closing document is looked up again as tDokladVE by the same Oid. When none is
            ' found, nothing is added.
            Dim lD As tDokladVE = pParagon.Uow.FindObjectByOid(Of tDokladVE)(pParagon.DokladUzavierky.Oid, False)

            If lD IsNot Nothing Then
                For Each lPolozkaFenreVel As tPolFS In CType(lD, tDokladFS).Polozky.OfType(Of tPolFS).OrderBy(Function(x) x.iPoradieRiadku)
                    If DirectCast(lPolozkaFenreVel, tPol).SpoluDPH = 0 Then Continue For

                    lPocet += 1
                    Jaldebex_OpravaPolozkyOasisPolozka(pParagon, lPolozkaFenreVel, lPocet)
                Next
            End If
        End If

        Debug.Print($"   - počet OASIS: {lPocet}.")
    End Sub

    ''' <summary>
    ''' Builds one receipt item from a closing-document row. The item type is set by successive
    ''' overrides, and the later ones win: sign of Vydaj, then return container, sale container,
    ''' discount, and finally summary item. After that, quantity, unit, tax-rate and price fields
    ''' are copied.
    ''' </summary>
    Private Sub Jaldebex_OpravaPolozkyOasisPolozka(pParagon As tParagon, pPolozkaFenrevel As tPolFS, pPocitadlo As Integer)
        Dim lPolozkaPar As New tParagonPol(pParagon.Uow)
        lPolozkaPar.Tag = "oprava-peter"
        pParagon.Polozky.Add(lPolozkaPar)

        ' A Vydaj of 0 counts as a normal item, not a return.
        lPolozkaPar.TypPolozky = If(pPolozkaFenrevel.Vydaj >= 0, tParagonPol.eTypPolozky.Normalna, tParagonPol.eTypPolozky.Vratenie)
        ' An empty row name falls back to the stock card's catalog name. With no stock card the
        ' name becomes Nothing.
        lPolozkaPar.NazovPolozky = If(Not pPolozkaFenrevel.Nazov.IsEmpty, pPolozkaFenrevel.Nazov, pPolozkaFenrevel.SkladKarta?.Katalog.Nazov)

        If VratJePolozkaVratnyObal(pPolozkaFenrevel) Then
            lPolozkaPar.TypPolozky = tParagonPol.eTypPolozky.VratnyObal
        End If

        If VratJePolozkaPredajObal(pPolozkaFenrevel) Then
            lPolozkaPar.TypPolozky = tParagonPol.eTypPolozky.PredajObal
        End If

        If pPolozkaFenrevel.CharakterPolozky = eCharakterPolozky.Zlava Then
            lPolozkaPar.TypPolozky = If(pPolozkaFenrevel.CenaDph > 0, tParagonPol.eTypPolozky.ZlavaIndividualna, tParagonPol.eTypPolozky.ZlavaIndividualna)
        End If

        ' A summary row overrides both the type and the name. The name comes from the row note
        ' with surrounding CR, LF and spaces trimmed.
        If pPolozkaFenrevel.TypZbernejPolozky = eTypZbernaPolozka.SumarnaPolozka Then
            lPolozkaPar.TypPolozky = tParagonPol.eTypPolozky.Normalna
            lPolozkaPar.NazovPolozky = pPolozkaFenrevel.PoznamkaText.Trim(ControlChars.Cr, ControlChars.Lf, " "c)
        End If

        lPolozkaPar.Poradie = pPocitadlo
        ' The catalog number is Nothing when the row has no stock card.
        lPolozkaPar.CisloPolozky = pPolozkaFenrevel.SkladKarta?.Katalog.Cislo

        ' Premietnut zaklad
        CType(lPolozkaPar, tPol).SkladKarta = CType(pPolozkaFenrevel, tPol).SkladKarta
        ' Values are copied as stored, with no recalculation of the price breakdown.
        CType(lPolozkaPar, tPol).Vydaj = CType(pPolozkaFenrevel, tPol).Vydaj
        CType(lPolozkaPar, tPol).Vydaj_mj = CType(pPolozkaFenrevel, tPol).Vydaj_mj
        CType(lPolozkaPar, tPol).Balenie = CType(pPolozkaFenrevel, tPol).Balenie
        CType(lPolozkaPar, tPol).MJ = CType(pPolozkaFenrevel, tPol).MJ
        CType(lPolozkaPar, tPol).MJPV = CType(pPolozkaFenrevel, tPol).MJPV

        ' Premietnut rozpad v polozke
        CType(lPolozkaPar, tPol).DphSadzba = CType(pPolozkaFenrevel, tPol).DphSadzba
        CType(lPolozkaPar, tPol).CenaDph = CType(pPolozkaFenrevel, tPol).CenaDph
        CType(lPolozkaPar, tPol).CenaDphPredZlD = CType(pPolozkaFenrevel, tPol).CenaDphPredZlD
        CType(lPolozkaPar, tPol).CenaDphPredZlP = CType(pPolozkaFenrevel, tPol).CenaDphPredZlP
        CType(lPolozkaPar, tPol).CenaDphCennik = CType(pPolozkaFenrevel, tPol).CenaDphCennik

        CType(lPolozkaPar, tPol).CenaBezDph = CType(pPolozkaFenrevel, tPol).CenaBezDph
        CType(lPolozkaPar, tPol).CenaBezDphPredZlD = CType(pPolozkaFenrevel, tPol).CenaBezDphPredZlD
        CType(lPolozkaPar, tPol).CenaBezDphPredZlP = CType(pPolozkaFenrevel, tPol).CenaBezDphPredZlP
        CType(lPolozkaPar, tPol).CenaBezDphCennik = CType(pPolozkaFenrevel, tPol).CenaBezDphCennik

    End Sub

    ''' <summary>
    ''' True only for a row with negative Vydaj whose stock card is a tKartaObal; the result is then
    ''' that card's FiscalVratnyObal flag. A null row or card gives False.
    ''' </summary>
    Private Function VratJePolozkaVratnyObal(pPolozka As tPol) As Boolean
        If pPolozka?.SkladKarta IsNot Nothing AndAlso
           pPolozka.Vydaj < 0 AndAlso
           TypeOf pPolozka.SkladKarta Is tKartaObal Then

            Return CType(pPolozka.SkladKarta, tKartaObal).FiscalVratnyObal
        End If

        Return False
    End Function

    ''' <summary>
    ''' Same checks as VratJePolozkaVratnyObal, except that Vydaj must be positive. The result is
    ''' also read from FiscalVratnyObal.
    ''' </summary>
    Private Function VratJePolozkaPredajObal(pPolozka As tPol) As Boolean
        If pPolozka?.SkladKarta IsNot Nothing AndAlso
           pPolozka.Vydaj > 0 AndAlso
           TypeOf pPolozka.SkladKarta Is tKartaObal Then

            Return CType(pPolozka.SkladKarta, tKartaObal).FiscalVratnyObal
        End If

        Return False
    End Function


    ''' <summary>
    ''' When a value is set, shows the raw edit value and then the checked items as text, as a
    ''' string list and as full file paths.
    ''' </summary>
    Private Sub BSimpleButtonCheckedComboSuboryDajEditValue_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCheckedComboSuboryDajEditValue.Click
        Dim ls = Me.BCheckedComboBoxEditSubory1.EditValue?.ToString
        If ls.IsNotEmpty = True Then
            Info.ZobrazitText("x", ls, True, True)
            Info.ZobrazitText("x", Me.BCheckedComboBoxEditSubory1.DajOznacene, True, True)
            Info.ZobrazitText("x", String.Join(vbNewLine, Me.BCheckedComboBoxEditSubory1.DajOznaceneAsListOfString()), True, True)
            Info.ZobrazitText("x", String.Join(vbNewLine, Me.BCheckedComboBoxEditSubory1.DajOznaceneAsListOfFileinfo().Select(Function(f) f.FullName)), True, True)
        End If
    End Sub

    ''' <summary>
    ''' Reads the chosen file line by line. Each line is split on "|" and double quotes are stripped
    ''' from every field; fields up to index 13 are read, so a line needs at least 14 fields. The
    ''' XML files are written only after the whole file has been read.
    ''' </summary>
    Private Sub BSimpleButtonXmlSkolyKOV_Click(sender As Object, e As EventArgs) Handles BSimpleButtonXmlSkolyKOV.Click
        ' Otvorenie vstupného súboru pre čítanie
        Dim lOpenFileDialog = New OpenFileDialog()
        lOpenFileDialog.Filter = "CSV súbor (*.csv)|*.csv"
        If lOpenFileDialog.ShowDialog = DialogResult.OK Then
            Dim lFileInfo = New FileInfo(lOpenFileDialog.FileName)
            Using sr As New StreamReader(lFileInfo.FullName)
                Dim line As String
                '        zoznam string: kod, nazov, mesto 
                Dim lSkoly As New List(Of tskoly)
                Dim lKov As New List(Of tkov)
                Do
                    line = sr.ReadLine()
                    If line IsNot Nothing Then
                        Dim itmes = line.Split("|"c)


                        Dim lkodsko As String = itmes(0).Replace("""", "")
                        Dim lokres As String = itmes(1).Replace("""", "")
                        Dim lnazsko As String = itmes(2).Replace("""", "")
                        Dim lulizsk As String = itmes(3).Replace("""", "")
                        Dim lcastsko As String = itmes(4).Replace("""", "")
                        Dim lkodobi As String = itmes(5).Replace("""", "")
                        Dim lnazobi As String = itmes(6).Replace("""", "")
                        Dim lkodzar As String = itmes(7).Replace("""", "")
                        Dim lnazzar As String = itmes(8).Replace("""", "")
                        Dim lnazsled As String = itmes(9).Replace("""", "")
                        Dim lmiesto As String = itmes(10).Replace("""", "")
                        Dim lpsc As String = itmes(11).Replace("""", "")
                        Dim lpoznamka As String = itmes(12).Replace("""", "")
                        Dim lkol_dov As String = itmes(13).Replace("""", "")


                        ' Field 1 needs at least two characters, and a line is skipped unless its
                        ' second character is numeric. "A1" is kept; "AB" is skipped.
                        If Not IsNumeric(lokres.Substring(1, 1)) Then
                            Continue Do
                        End If

                        ' Deduplication keeps the first line for each value, and each Any check
                        ' scans the whole list built so far.
                        If Not lSkoly.Any(Function(f) f.kodsko = lokres) Then
                            ' The type is the first character of field 4, so an empty field 4
                            ' throws here.
                            Dim skola As New tskoly() With {.kodsko = lokres, .nazov = lnazsko, .mesto = lnazsled, .typ = lcastsko.Substring(0, 1)}
                            lSkoly.Add(skola)
                        End If

                        ' Classification entries are deduplicated by their code, keeping the first
                        ' name seen.
                        If Not lKov.Any(Function(f) f.kod = lkodobi) Then
                            Dim lZaradenie As New tkov() With {.kod = lkodobi, .nazov = lnazobi}
                            lKov.Add(lZaradenie)
                        End If
                    End If
                Loop While line IsNot Nothing
                ' Both XML files go next to the input file under fixed names, replacing any
                ' existing ones.
                ExportSkolyDoXml(lSkoly, lFileInfo.DirectoryName + "\tSkoly.xml", lKov, lFileInfo.DirectoryName + "\tKov.xml")
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Serializes the two lists into two separate files. Adding the empty prefix/namespace pair
    ''' stops the serializer from writing xsi and xsd declarations.
    ''' </summary>
    Public Sub ExportSkolyDoXml(skoly As List(Of tskoly), nazovSkoly As String, lkov As List(Of tkov), nazovKov As String)
        Dim xmlNamespaces = New XmlSerializerNamespaces()
        xmlNamespaces.Add("", "")
        Dim xmlSerializerSkoly = New XmlSerializer(GetType(List(Of tskoly)))
        Dim xmlSerializerKOV = New XmlSerializer(GetType(List(Of tkov)))
        ' Code page 1250 is used for both the StreamWriter and the writer settings of both files.
        Dim utf8NoBom As Encoding = Encoding.GetEncoding(1250)
        Dim settings = New XmlWriterSettings With {
            .Encoding = utf8NoBom,
            .Indent = True
        }

        ' Append is False, so each file is overwritten, not extended.
        Using lStreamWriter = New StreamWriter(nazovSkoly, False, utf8NoBom)

            Using lXmlWriter = XmlWriter.Create(lStreamWriter, settings)
                xmlSerializerSkoly.Serialize(lXmlWriter, skoly, xmlNamespaces)
            End Using
        End Using

        Using lStreamWriter = New StreamWriter(nazovKov, False, utf8NoBom)

            Using lXmlWriter = XmlWriter.Create(lStreamWriter, settings)
                xmlSerializerKOV.Serialize(lXmlWriter, lkov, xmlNamespaces)
            End Using
        End Using
    End Sub


    Private Sub BSimpleButtonKonverziaRepx_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKonverziaRepx.Click
        ' Runs the report conversion over one fixed report folder.
        DataSpolFun.CommentRepxCriteriaOperatorLines("C:\dev\tfs\EcoSun\Default\Standard\Report\")
    End Sub

#Region "PROBLEMS"

    ''' <summary>
    ''' Plain field holder for a card's Oid, number, catalog number and name.
    ''' </summary>
    Private Class EvvevioKarty
        Public Oid As Guid
        Public Cislo As String
        Public KatalogoveCislo As String
        Public Nazov As String
    End Class


    Partial Public Class KartyEvvevio
        ''' <summary>
        ''' Auto-implemented string properties for the catalog number and the source warehouse and
        ''' source number.
        ''' </summary>
        Public Property KatalogoveCislo As String

        Public Property SkladZdroj As String
        Public Property CisloZdroj As String
    End Class


#End Region


End Class
