' Builds fixed-width EDI text records for an outgoing invoice as part of the uPanelGridVe panel.
' The HDR record takes values from the invoice, its orders, the buyer organisation, the delivery
' address or establishment, and the own organisation held in ADE settings. The LIN record is
' assembled only from constant labels. Each field goes through EdiNastavDlzkuRight or
' EdiNastavDlzkuLeft with its column width and is appended in a fixed order, so the order of the
' appends sets every column position. A modifikacia of 6 marks a storno.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel
  Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' Builds the HDR line by appending each field to zaznam in sequence. pomoc is reused as the
    ''' scratch value for every field, so each branch must assign it before its append. Besides
    ''' tDokladVE members, the method reads the buyer organisation through a cast to
    ''' tDokladFenrevelShop, and it reads the supplier's own data from VlastnaOrg.
    ''' </summary>
    Private Function VratTXTD_HDR(ByVal Faktura As tDokladVE, ByVal modifikacia As Integer) As String
      Dim Nastavenia As NastaveniaEcoSun = ADE.Nastavenia
      ' The own organisation comes from the global settings and supplies the supplier EAN, name,
      ' address, ICO, DIC and possibly the register text.
      Dim VlastnaOrg As tOrganizacia = Nastavenia.Global.VlastnaOrganizacia

      Dim hodnota As String = VlastnaOrg.ICDPH
      Dim pocet As Integer = VlastnaOrg.ICDPH.Length
      ' Substring(2, pocet - 2) requires ICDPH to be non-null and at least two characters long,
      ' otherwise it throws before any field is built.
      Dim hodnota2 As String = VlastnaOrg.ICDPH.Substring(2, pocet - 2)
      Dim zaznam As String = ""
      Dim pomoc As String = ""

      ' The invoice number is padded to 15 here with PadRight rather than EdiNastavDlzkuRight;
      ' PadRight never shortens, so a longer number would widen the record.
      zaznam = "HDR" & CStr(Faktura.Cislo).PadRight(15, " ")
      ' Both this field and the next use the document date as yyyyMMdd; an empty date yields an
      ' empty 8-wide field.
      pomoc = If(Faktura.Datum.IsNotEmpty(), Faktura.Datum.ToString("yyyyMMdd"), "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 8, True, True)

      pomoc = If(Faktura.Datum.IsNotEmpty(), Faktura.Datum.ToString("yyyyMMdd"), "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 8, True, True)

      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 4, True, True)

      ' For a storno the third date field is left blank; otherwise it repeats the document date.
      If modifikacia = 6 Then 'storno
        pomoc = ""
      Else
        pomoc = If(Faktura.Datum.IsNotEmpty(), Faktura.Datum.ToString("yyyyMMdd"), "")
      End If
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 8, True, True)

      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 4, True, True)

      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 17, True, True)

      ' pomoc is overwritten on every pass, so only the last order's number survives; with
      ' selridex set, the external order number replaces VS_OBJ. With no orders, pomoc keeps the
      ' empty value from the previous field.
      For Each polOPF2FS As tDokladOPF2FS In Faktura.Objednavky
        pomoc = polOPF2FS.Objednavka.VS_OBJ
        If ADE.SpolocneAppDataEcoSun.selridex Then
          pomoc = polOPF2FS.Objednavka.CisloExternejOBJ
        End If
      Next

      ' If the orders gave nothing, the invoice's own external order number is used for this
      ' 15-wide field.
      If pomoc.IsEmpty() AndAlso Faktura.CisloExternejOBJ IsNot Nothing Then
        If Faktura.CisloExternejOBJ IsNot Nothing Then pomoc = Faktura.CisloExternejOBJ
      End If

      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 15, True, True)

      ' A storno writes the document's Cislo, otherwise CisloFa; a value of zero gives a blank
      ' field instead of "0".
      If modifikacia = 6 Then 'storno
        pomoc = If(Faktura.Cislo <> 0, Faktura.Cislo.ToString, "")
      Else
        pomoc = If(Faktura.CisloFa <> 0, Faktura.CisloFa.ToString, "")
      End If
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 15, True, True)

      ' Faktura must be a tDokladFenrevelShop, or this cast throws InvalidCastException. The buyer
      ' location prefers the EDI billing place over the organisation EAN.
      If CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto.IsNotEmpty Then
        pomoc = CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto
      Else
        pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.EAN.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.EAN, "")
      End If
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 17, True, True)

      ' Delivery-place code: with no delivery address, or one without an establishment, it falls
      ' back to the buyer's EDI billing place or EAN. With an establishment, its EAN wins, then
      ' the billing place, then the organisation EAN.
      If Faktura.AdresaDorucenia Is Nothing Then
        If CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto.IsNotEmpty Then
          pomoc = CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto
        Else
          pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.EAN.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.EAN, "")
        End If
      ElseIf Faktura.AdresaDorucenia.Prevadzka Is Nothing Then
        If CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto.IsNotEmpty Then
          pomoc = CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto
        Else
          pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.EAN.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.EAN, "")
        End If

      Else
        pomoc = If(Faktura.AdresaDorucenia.Prevadzka.EAN.IsNotEmpty(), Faktura.AdresaDorucenia.Prevadzka.EAN, If(CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto.IsEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.EAN, CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto))
      End If

      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 17, True, True)

      ' This third party code uses the same billing-place-then-EAN rule as the buyer field.
      If CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto.IsNotEmpty Then
        pomoc = CType(Faktura, tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto
      Else
        pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.EAN.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.EAN, "")
      End If

      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 17, True, True)

      pomoc = If(VlastnaOrg.EAN.IsNotEmpty, VlastnaOrg.EAN, "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 17, True, True)

      ' The supplier EAN is written twice, but the second copy is blanked for a storno.
      If modifikacia = 6 Then 'storno
        pomoc = ""
      Else
        pomoc = If(VlastnaOrg.EAN.IsNotEmpty, VlastnaOrg.EAN, "")
      End If
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 17, True, True)

      ' Splits the buyer name across two 35-wide fields. For example, a 50-character name gives
      ' characters 0–34 and then the 15-character rest. A name shorter than 35 goes whole into the
      ' first field and leaves the second blank. Nazov must not be Nothing because Length is read
      ' first.
      If CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length >= 35 Then
        pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(0, 35), "")
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

        pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(35, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length - 35), "")
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
      Else
        pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov, "")
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = ""
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
      End If

      ' Delivery name pair, four cases: a delivery address without an establishment writes the
      ' whole buyer name unsplit. An address with an establishment writes its name or falls back
      ' to the buyer name. With no delivery address, the invoice's own establishment decides in
      ' the same way, and without one the buyer name is split at 35.
      If Faktura.AdresaDorucenia IsNot Nothing AndAlso Faktura.AdresaDorucenia.Prevadzka Is Nothing Then


        pomoc = CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = ""
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

      ElseIf Faktura.AdresaDorucenia IsNot Nothing AndAlso Faktura.AdresaDorucenia.Prevadzka IsNot Nothing Then

        pomoc = If(Faktura.AdresaDorucenia.Prevadzka.Nazov.IsNotEmpty, Faktura.AdresaDorucenia.Prevadzka.Nazov, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov)
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = ""
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

      ElseIf Faktura.Prevadzka Is Nothing Then
        If CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length >= 35 Then
          pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length < 35, "", CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(0, 35))
          zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

          pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length < 35, "", CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(35, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length - 35))
          zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        Else
          pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty(), CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov, "")
          zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

          pomoc = ""
          zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        End If
      Else
        pomoc = If(Faktura.Prevadzka Is Nothing, "", If(Faktura.Prevadzka.Nazov.IsNotEmpty(), Faktura.Prevadzka.Nazov, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

        pomoc = ""
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
      End If

      ' A third name pair repeats the buyer name split at 35 characters, exactly as at the first
      ' pair.
      pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length >= 35, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(0, 35), CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov)
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
      pomoc = If(CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length >= 35, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(35, CType(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length - 35), "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

      ' The supplier name is followed by three empty 35-wide fields and one empty 70-wide field
      ' that hold their columns.
      pomoc = If(VlastnaOrg.Nazov.IsNotEmpty(), VlastnaOrg.Nazov, "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)

      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 70, True, True)


      ' Supplier address prefers the billing address and falls back to the postal address. Either
      ' way it writes street, a blank second street line, city and postcode. Spaces are removed
      ' from the postcode so "811 01" becomes "81101", which fits the 6-wide field.
      If VlastnaOrg.FakturacnaAdresa Is Nothing Then
        pomoc = If(VlastnaOrg.PostovaAdresa Is Nothing, "", If(VlastnaOrg.PostovaAdresa.UlicaPlusCislo.IsNotEmpty, VlastnaOrg.PostovaAdresa.UlicaPlusCislo, ""))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = ""
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = If(VlastnaOrg.PostovaAdresa Is Nothing, "", If(VlastnaOrg.PostovaAdresa.Mesto.IsNotEmpty, VlastnaOrg.PostovaAdresa.Mesto, ""))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = If(VlastnaOrg.PostovaAdresa Is Nothing, "", If(VlastnaOrg.PostovaAdresa.PSC.IsNotEmpty, VlastnaOrg.PostovaAdresa.PSC.Replace(" ", ""), ""))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 6, True, True)
      Else
        pomoc = If(VlastnaOrg.FakturacnaAdresa Is Nothing, "", If(VlastnaOrg.FakturacnaAdresa.UlicaPlusCislo.IsNotEmpty, VlastnaOrg.FakturacnaAdresa.UlicaPlusCislo, ""))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = ""
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = If(VlastnaOrg.FakturacnaAdresa Is Nothing, "", If(VlastnaOrg.FakturacnaAdresa.Mesto.IsNotEmpty, VlastnaOrg.FakturacnaAdresa.Mesto, ""))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 35, True, True)
        pomoc = If(VlastnaOrg.FakturacnaAdresa Is Nothing, "", If(VlastnaOrg.FakturacnaAdresa.PSC.IsNotEmpty, VlastnaOrg.FakturacnaAdresa.PSC.Replace(" ", ""), ""))
        zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 6, True, True)

      End If

      ' ICO and DIC each occupy 15 columns and are blank when unset.
      pomoc = If(VlastnaOrg.ICO.IsNotEmpty, VlastnaOrg.ICO, "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 15, True, True)

      pomoc = If(VlastnaOrg.DIC.IsNotEmpty, VlastnaOrg.DIC, "")
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 15, True, True)

      Dim pomoc140 As String
      ' The register text comes from the global settings when they exist, else from the own
      ' organisation. CR LF pairs are removed so the record stays on one line, and the trimmed
      ' text is cut to its first 140 characters when long.
      If Nastavenia.Global IsNot Nothing Then
        If Nastavenia.Global.ObchodnyRegister.IsNotEmpty Then
          pomoc140 = Nastavenia.Global.ObchodnyRegister.Replace(vbNewLine, String.Empty)
          pomoc = If(pomoc140.Length >= 140, pomoc140.Trim.Substring(0, 140), pomoc140.Trim)
        Else
          pomoc = If(Nastavenia.Global.ObchodnyRegister.IsNotEmpty, Nastavenia.Global.ObchodnyRegister.Trim, "")
        End If
      Else
        If VlastnaOrg.ObchodnyRegister.IsNotEmpty Then
          pomoc140 = VlastnaOrg.ObchodnyRegister.Replace(vbNewLine, String.Empty)
          pomoc = If(pomoc140.Length >= 140, pomoc140.Trim.Substring(0, 140), pomoc140.Trim)
        Else
          pomoc = If(VlastnaOrg.ObchodnyRegister.IsNotEmpty, VlastnaOrg.ObchodnyRegister.Trim, "")
        End If

      End If

      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 140, True, True)

      ' A final empty 8-wide field closes the record.
      pomoc = ""
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 8, True, True)

      Return zaznam
    End Function

    ''' <summary>
    ''' Produces a LIN line from constant labels only, so every call returns the same text. Most
    ''' labels match their field width exactly; for example, "LIN6poc12___" has 12 characters for a
    ''' width of 12. Numeric-style columns use EdiNastavDlzkuLeft, while the EAN, card and L5
    ''' columns use EdiNastavDlzkuRight.
    ''' </summary>
    Private Function VratTXTD_LIN12() As String
      Dim zaznam As String = ""
      Dim pomoc As String = ""

      zaznam = "LIN"
      pomoc = "LIN2__"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 6, True, True)

      pomoc = "LIN3ean"
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 25, True, True)

      pomoc = "LIN4cisloKarty"
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 25, True, True)

      pomoc = "L5__"
      zaznam = zaznam & EdiNastavDlzkuRight(pomoc, 4, True, True)

      pomoc = "LIN6poc12___"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 12, True, True)

      pomoc = "LIN7jed12___"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 12, True, True)

      pomoc = "LIN8%"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 5, True, True)

      pomoc = "LIN9mno12_3_"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 12, True, True)

      pomoc = "L10"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 3, True, True)

      pomoc = "LIN11sarza_____"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 15, True, True)

      pomoc = "LIN12dat"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 8, True, True)

      pomoc = "LIN13tr_"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 8, True, True)

      pomoc = "LIN14sp_"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 8, True, True)

      ' From here several labels are shorter than their widths ("LIN15objed" is 10 characters in
      ' 15), so the width argument alone decides how many columns each field takes.
      pomoc = "LIN15objed"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 15, True, True)

      pomoc = "LIN16fakt"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 15, True, True)

      pomoc = "LIN17nazovTov"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 45, True, True)

      pomoc = "LIN18cen12_2"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 12, True, True)

      pomoc = "LIN19dat"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 8, True, True)

      pomoc = "LIN20paleta"
      zaznam = zaznam & EdiNastavDlzkuLeft(pomoc, 18, True, True)
      Return zaznam
    End Function

  End Class

End Namespace
