' Exports the documents marked in the grid to CSV files, one file per document, in a layout chosen
' by the string passed to ExportCSV. ExportCSV gets the marked set, lets the user pick a folder
' remembered in the registry, and writes a header record. It then writes one line record per
' non-empty item through a builder for the chosen layout, and for the "EdiCsvGrit" layout adds
' text and sum footer records. VratRiadokCSV builds the item lines for the "povodny" layout.
' Option Compare Text makes the comparisons against the layout strings case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
  Inherits uPanelGrid
  Implements iFiscalEcoSunForm

#Region "Export do CSV"
  ''' <summary>
  ''' akyExport picks the layout: "povodny", "EdiCsvGrit", or any other value, which takes the third
  ''' header form and the VratRiadokCSVasseco row builder.
  ''' </summary>
  Private Sub ExportCSV(akyExport As String)
    ' A Nothing result ends the export before any dialog is shown or any file is written.
    Dim oVydanky As XPCollectionSun = DajOznacene("Export faktúr do .CSV súboru")
    If oVydanky Is Nothing Then Return

    ' The own organization filled in here supplies the supplier block and the bank details of the
    ' EdiCsvGrit header.
    Dim opvoNastaveniaEcoSun As NastaveniaEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
    Dim oVlastnaOrganizacia As tOrganizacia = opvoNastaveniaEcoSun.Global.VlastnaOrganizacia

    ' The last used folder is kept in the registry value DirVeCsv; when it is empty, the export
    ' starts in the Documents folder after passing through Retazce.AddBs.
    Dim akDirCsv As String = CStr(My.Computer.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""))
    If String.IsNullOrEmpty(akDirCsv) Then akDirCsv = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    Dim fdlg As New FolderBrowserDialog : fdlg.SelectedPath = akDirCsv
    ' Files are written only when the dialog returns OK; the wait cursor stays on until the end of
    ' the method.
    If fdlg.ShowDialog() = DialogResult.OK Then
      Cursor = Cursors.WaitCursor
      Dim cls As String = ""
      For Each oVydanka As tDokladVE In oVydanky
        ' The name joins the invoice number and the delivery number, e.g. CisloFa 15 and Cislo 120
        ' give "FA15_DL120.csv". FileMode.Create overwrites an existing file of that name.
        Dim akFile As String = "FA" & oVydanka.CisloFa & "_DL" & oVydanka.Cislo & ".csv"
        Dim oCsvFile As New IO.FileInfo(IO.Path.Combine(fdlg.SelectedPath, akFile))
        ' Code page 1250 is the Windows Central European encoding, so diacritics in names and
        ' addresses are written in that single-byte form.
        Dim sw As New IO.StreamWriter(oCsvFile.Open(IO.FileMode.Create), System.Text.Encoding.GetEncoding(1250))
        Dim datumVyst As String = ""

        ' datumVyst stays empty when the document has no date; only the "povodny" and fallback
        ' headers use it.
        If oVydanka.Datum.IsNotEmpty Then
          datumVyst = oVydanka.Datum.Date
        Else
          datumVyst = ""
        End If

        ' The "povodny" header is keyed by the delivery number Cislo, while the fallback header
        ' uses the invoice number CisloFa.
        If akyExport = "povodny" Then
          sw.WriteLine("HDR;" & oVydanka.Cislo & ";" & datumVyst)

        ElseIf akyExport = "EdiCsvGrit" Then

          ' Writes one long semicolon record: invoice number, falling back to Cislo when CisloFa
          ' is 0; dates as yyyyMMdd; buyer block from Organizacia and the billing address;
          ' delivery block preferring the delivery address and its Prevadzka over the
          ' organization; supplier block and main bank account from the own organization; currency
          ' defaulting to "CZK" when Mena is missing. A country of "SK" is used only when the
          ' address itself is missing.
          sw.WriteLine("HDR;" + If(oVydanka.Organizacia.EAN.IsNotEmpty, oVydanka.Organizacia.EAN, "") + ";" & If(oVydanka.CisloFa = 0, oVydanka.Cislo, oVydanka.CisloFa) & ";;380;9;" + oVydanka.Datum.ToString("yyyyMMdd") + ";" + oVydanka.DatumDanPln.ToString("yyyyMMdd") + ";;" + oVydanka.Datum.ToString("yyyyMMdd") + ";;;" + oVydanka.DatumSplatnosti.ToString("yyyyMMdd") + ";42;;" + oVydanka.CisloExternejOBJ + ";;;;" & oVydanka.Cislo & ";;;;;EAN;" + If(oVydanka.Organizacia.EAN.IsNotEmpty, oVydanka.Organizacia.EAN, "") + ";" + If(oVydanka.Organizacia.ICO.IsNotEmpty, oVydanka.Organizacia.ICO, "") + ";" + If(oVydanka.Organizacia.ICDPH.IsNotEmpty, oVydanka.Organizacia.ICDPH, "") + ";" + If(oVydanka.Organizacia.Nazov.IsNotEmpty, oVydanka.Organizacia.Nazov, oVydanka.OrganizaciaNazov) + ";" + If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.UlicaPlusCislo, "") + ";" + If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.Mesto, "") + ";" + If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.PSC, "") + ";" + If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.Stat?.Skratka2, "SK") + ";EAN;" + If(oVydanka.AdresaDorucenia IsNot Nothing, If(oVydanka.AdresaDorucenia.Prevadzka IsNot Nothing, oVydanka.AdresaDorucenia.Prevadzka.EAN, oVydanka.Organizacia.EAN), If(oVydanka.Organizacia.EAN.IsNotEmpty, oVydanka.Organizacia.EAN, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, If(oVydanka.AdresaDorucenia.Prevadzka IsNot Nothing, "", oVydanka.Organizacia.ICO), If(oVydanka.Organizacia.ICO.IsNotEmpty, oVydanka.Organizacia.ICO, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, If(oVydanka.AdresaDorucenia.Prevadzka IsNot Nothing, "", oVydanka.Organizacia.ICDPH), If(oVydanka.Organizacia.ICDPH.IsNotEmpty, oVydanka.Organizacia.ICDPH, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, If(oVydanka.AdresaDorucenia.Prevadzka IsNot Nothing, oVydanka.AdresaDorucenia.Prevadzka.Nazov, oVydanka.Organizacia.Nazov), If(oVydanka.Organizacia.Nazov.IsNotEmpty, oVydanka.Organizacia.Nazov, oVydanka.Organizacia.Nazov)) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.UlicaPlusCislo, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.UlicaPlusCislo, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.Mesto, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.Mesto, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.PSC, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.PSC, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.Stat?.Skratka2, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.Stat?.Skratka2, "SK")) + ";EAN;" + If(oVydanka.AdresaDorucenia IsNot Nothing, If(oVydanka.AdresaDorucenia.Prevadzka IsNot Nothing, oVydanka.AdresaDorucenia.Prevadzka.EAN, oVydanka.Organizacia.EAN), If(oVydanka.Organizacia.EAN.IsNotEmpty, oVydanka.Organizacia.EAN, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, If(oVydanka.AdresaDorucenia.Prevadzka IsNot Nothing, oVydanka.AdresaDorucenia.Prevadzka.Nazov, oVydanka.Organizacia.Nazov), If(oVydanka.Organizacia.Nazov.IsNotEmpty, oVydanka.Organizacia.Nazov, oVydanka.Organizacia.Nazov)) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.UlicaPlusCislo, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.UlicaPlusCislo, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.Mesto, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.Mesto, "")) + ";" + If(oVydanka.AdresaDorucenia IsNot Nothing, oVydanka.AdresaDorucenia.PSC, If(oVydanka.FakturacnaAdresa IsNot Nothing, oVydanka.FakturacnaAdresa.PSC, "")) + ";;;;;;;;;EAN;" + If(oVlastnaOrganizacia.EAN.IsNotEmpty, oVlastnaOrganizacia.EAN, "") + ";" + If(oVlastnaOrganizacia.ICO.IsNotEmpty, oVlastnaOrganizacia.ICO, "") + ";" + If(oVlastnaOrganizacia.ICDPH.IsNotEmpty, oVlastnaOrganizacia.ICDPH, "") + ";" + If(oVlastnaOrganizacia.Nazov.IsNotEmpty, oVlastnaOrganizacia.Nazov, "") + ";" + If(oVlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, oVlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo, "") + ";" + If(oVlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, oVlastnaOrganizacia.FakturacnaAdresa.Mesto, "") + ";" + If(oVlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, oVlastnaOrganizacia.FakturacnaAdresa.PSC, "") + ";" + If(oVlastnaOrganizacia.FakturacnaAdresa IsNot Nothing, oVlastnaOrganizacia.FakturacnaAdresa.Stat?.Skratka2, "SK") + ";EAN;" + If(oVlastnaOrganizacia.EAN.IsNotEmpty, oVlastnaOrganizacia.EAN, "") + ";;;;;" + If(oVlastnaOrganizacia.HlavnyUcet IsNot Nothing, oVlastnaOrganizacia.HlavnyUcet.CisloUctu, "") + ";" + If(oVlastnaOrganizacia.HlavnyUcet IsNot Nothing, oVlastnaOrganizacia.HlavnyUcet.KodBanky, "") + ";" + If(oVlastnaOrganizacia.HlavnyUcet IsNot Nothing, oVlastnaOrganizacia.HlavnyUcet.BankUstav?.Nazov, "") + ";0308;" & oVydanka.CisloFa & ";;" + If(oVydanka.Mena IsNot Nothing, oVydanka.Mena.KodMeny, "CZK"))

        Else
          sw.WriteLine("HDR;" & oVydanka.CisloFa & ";" & datumVyst)
        End If

        ' pocitadlo counts only the lines actually written, starting at 1, so skipped items leave
        ' no gaps in the numbering.
        Dim pocitadlo As Integer = 1
        Dim sumaVydanyCelkom As Decimal = 0
        ' Items are written in PoradieRiadku order, whatever order the Polozky collection holds
        ' them in.
        For Each oPol As tPolFS In oVydanka.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
          ' An item is skipped only when its net price, VAT and quantity are all zero; any single
          ' non-zero value keeps it.
          If oPol.CenaBezDph = 0 And oPol.CenaDph = 0 And oPol.Vydaj = 0 Then
          Else
                If akyExport = "povodny" Then
                    sw.WriteLine(VratRiadokCSV(oPol, pocitadlo))
                ElseIf akyExport = "EdiCsvGrit" Then
                    sw.WriteLine(VratRiadokCsvGrit(oPol, pocitadlo))
                Else
                    sw.WriteLine(VratRiadokCSVasseco(oPol, pocitadlo))
                End If

                pocitadlo = pocitadlo + 1

                ' The total of the written quantities is printed later in the SUM record of the
                ' EdiCsvGrit layout.
                sumaVydanyCelkom = sumaVydanyCelkom + oPol.Vydaj
            End If

        Next

          If akyExport = "EdiCsvGrit" Then
              ' Line breaks are removed from the register text so the TXT record stays on one line
              ' of the file.
              sw.WriteLine("TXT;1;" + opvoNastaveniaEcoSun.Global.ObchodnyRegister.Replace(vbCrLf, String.Empty) + ";;;;")

              ' Each amount takes the Cm-prefixed value unless it is zero, in which case it takes
              ' the plain value. For example, CmZaklad 0 with Zaklad 100 outputs Zaklad, while
              ' CmZaklad 250 outputs 250. The rates 12.00 and 21.00 are fixed text, and the
              ' reduced and basic VAT pairs are written twice.
              sw.WriteLine("SUM;" + If(oVydanka.CmZakladNulova = 0, oVydanka.ZakladNulova.ToStringInvariant(2, 2), oVydanka.CmZakladNulova.ToStringInvariant(2, 2)) + ";" + If(oVydanka.CmZakladZnizena = 0, oVydanka.ZakladZnizena.ToStringInvariant(2, 2), oVydanka.CmZakladZnizena.ToStringInvariant(2, 2)) + ";" + If(oVydanka.CmZakladZakladna = 0, oVydanka.ZakladZakladna.ToStringInvariant(2, 2), oVydanka.CmZakladZakladna.ToStringInvariant(2, 2)) + ";" + If(oVydanka.CmZaklad = 0, oVydanka.Zaklad.ToStringInvariant(2, 2), oVydanka.CmZaklad.ToStringInvariant(2, 2)) + ";12.00;21.00;" + If(oVydanka.CmDphZnizena = 0, oVydanka.DphZnizena.ToStringInvariant(2, 2), oVydanka.CmDphZnizena.ToStringInvariant(2, 2)) + ";" + If(oVydanka.CmDphZakladna = 0, oVydanka.DphZakladna.ToStringInvariant(2, 2), oVydanka.CmDphZakladna.ToStringInvariant(2, 2)) + ";" + If(oVydanka.CmDphZnizena = 0, oVydanka.DphZnizena.ToStringInvariant(2, 2), oVydanka.CmDphZnizena.ToStringInvariant(2, 2)) + ";" + If(oVydanka.CmDphZakladna = 0, oVydanka.DphZakladna.ToStringInvariant(2, 2), oVydanka.CmDphZakladna.ToStringInvariant(2, 2)) + ";" + sumaVydanyCelkom.ToStringInvariant(2, 2) + ";" + If(oVydanka.CmZaklad = 0, oVydanka.Zaklad.ToStringInvariant(2, 2), oVydanka.CmZaklad.ToStringInvariant(2, 2)) + ";;0.00;;0.00;;0.00;;0.00;;;;;;;;;" + If(oVydanka.CmCelkom = 0, oVydanka.Celkom.ToStringInvariant(2, 2), oVydanka.CmCelkom.ToStringInvariant(2, 2)) + ";;;;" + If(oVydanka.CmCelkom = 0, oVydanka.Celkom.ToStringInvariant(2, 2), oVydanka.CmCelkom.ToStringInvariant(2, 2)) + ";0.00;9;1")
          End If

          ' The writer is closed for each document, so every file is flushed before the next one
          ' is opened.
          sw.Dispose() : sw.Close()
      Next
      ' The count shown is the number of marked documents; answering yes opens the folder.
      If Info.Yn("Export do FAKT_*.csv ukončený.", $"Do priečinka {fdlg.SelectedPath} boli vygenerované súbory ({oVydanky.Count})", "Otvoriť priečinok?") Then
        Systemove.OtvorPriecinok(fdlg.SelectedPath, ProcessWindowStyle.Normal)
      End If
    End If
    ' This runs whether or not the dialog was confirmed, storing whatever SelectedPath holds. It
    ' is followed by a grid refresh and a reset of the cursor.
    My.Computer.Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", fdlg.SelectedPath) : RefreshGrid()
    Cursor = Cursors.Default
  End Sub


  ''' <summary>
  ''' Builds the "povodny" item record: LIN; order; name; catalog number; unit code; VAT percent;
  ''' quantity; unit net price; net line total. For example, a quantity of 2 at 3.5 gives a total of
  ''' 7. The quantities and prices are formatted with ToStringInvariant(5, 5).
  ''' </summary>
  Private Function VratRiadokCSV(polozka As tPolFS, poradie As Integer) As String
    Dim vyhodnota As String = ""
    Dim cisloKat As String = ""

    ' An item without SkladKarta yields only the order number, as "LIN;n;".
    If polozka.SkladKarta Is Nothing Then
      vyhodnota = "LIN;" & poradie & ";"
    Else
      ' The catalog number comes from Katalog.Cislo, or from the item's own Cislo when Katalog is
      ' missing.
      cisloKat = If(polozka.Katalog Is Nothing, polozka.Cislo, polozka.Katalog.Cislo).ToString

      If polozka.SkladKarta.DphSadzba Is Nothing Then
        If polozka.Katalog.DphSadzba Is Nothing Then
        End If
      End If

      ' When TuzSamozdanenie is set, the rate column is written as 0 instead of the catalog VAT
      ' percentage.
      If polozka.TuzSamozdanenie Then
        vyhodnota = "LIN;" & poradie & ";" + polozka.Katalog.Nazov + ";" + cisloKat + ";" + If(polozka.Katalog.MJ Is Nothing, "", polozka.Katalog.MJ?.Kod) + ";0;" & polozka.Vydaj.ToStringInvariant(5, 5) + ";" & polozka.CenaBezDph.ToStringInvariant(5, 5) + ";" & (polozka.CenaBezDph * polozka.Vydaj).ToStringInvariant(5, 5)
      Else
        ' The rate comes from Katalog.DphSadzba?.Percento and is empty when the catalog has no VAT
        ' rate.
        vyhodnota = "LIN;" & poradie & ";" + polozka.Katalog.Nazov + ";" + cisloKat + ";" + If(polozka.Katalog.MJ Is Nothing, "", polozka.Katalog.MJ?.Kod) + ";" & polozka.Katalog.DphSadzba?.Percento & ";" & polozka.Vydaj.ToStringInvariant(5, 5) + ";" & polozka.CenaBezDph.ToStringInvariant(5, 5) + ";" & (polozka.CenaBezDph * polozka.Vydaj).ToStringInvariant(5, 5)
      End If

    End If
    Return vyhodnota
  End Function

#End Region
End Class
End Namespace
