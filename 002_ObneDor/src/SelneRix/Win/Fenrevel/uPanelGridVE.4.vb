' Builds fixed-width text records, each made of a three-letter tag followed by fields appended in
' a fixed order through EdiNastavDlzkuRight or EdiNastavDlzkuLeft, with an explicit width passed
' for every field. VratTXT_HDD fills the header record from an invoice and from the company's own
' organization in the application settings. vratTXT_HDD12 and VratTXT_LIN12 build the same kinds
' of record with label text in every slot, so the position and width of each field can be checked.
' The methods share no state: each starts a fresh string and returns it, so the caller decides
' where and in what order records are written.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data

Imports TaxisDrvAPI
Imports Elcomm
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Printing.Core.PdfExport.Metafile
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Office.History
Imports DevExpress.Xpo

Imports ObneDor.SelneRix.Win
Imports DevExpress.XtraGrid
Imports DevExpress.Pdf

Imports DevExpress.XtraGrid.Views.Grid

Imports ObneDor.NmvsApiClient
Imports DevExpress.XtraBars
Imports DevExpress.Data.Win.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Office.Crypto

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
  Inherits uPanelGrid

  ''' <summary>
  ''' Returns a header record made only of labels, in the same slot order and widths as VratTXT_HDD.
  ''' The buyer has ten slots of 35 (name plus four more lines, four street lines, city) and a
  ''' postal code of 6. The supplier has the same ten slots and code, then a register slot of 140.
  ''' The widths passed add to 852 after the "HDD" tag.
  ''' </summary>
  Private Function vratTXT_HDD12() As String

    ' vysk accumulates the record; vynos holds the current field and is reassigned before each
    ' append.
    Dim vysk = ""
    Dim vynos = ""
    '
    'HDD Kupujuci
    vysk = "HDD"

    vynos = "HDD2_kupujuci1"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD3_kupujuci2"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD4_kupujuci3"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD5_kupujuci4"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD6_kupujuci5"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD7_kupujuci ulica1"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD8_kupujuci ulica2"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD9_kupujuci ulica3"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD10_kupujuci ulica4"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD11_kupujuci mesto"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'mam tu psc
    vynos = "HDD12"
    ' The postal code is the only buyer slot passed width 6 instead of 35.
    vysk += EdiNastavDlzkuRight(vynos, 6, True, True)

    'HDD Dodavatel
    vynos = "HDD13_dodavatel1"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD14_dodavatel2"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD15_dodavatel3"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD16_dodavatel4"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD17_dodavatel5"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD18_dodavatel ulica1"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD19_dodavatel ulica2"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD20_dodavatel ulica3"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = "HDD21_dodavatel ulica4"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'tu je dodavatel mesto
    vynos = "HDD22_dodavatel mesto"
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'neviem co tu je
    vynos = "HDD23psc"
    vysk += EdiNastavDlzkuRight(vynos, 6, True, True)

    'dodavatel obchodny register
    vynos = "HDD24_dodatavel obchodny register"
    ' The last slot is passed width 140, matching the register field that VratTXT_HDD fills.
    vysk += EdiNastavDlzkuRight(vynos, 140, True, True)

    'HDD Konec      

    Return vysk
  End Function

  ''' <summary>
  ''' Builds the header record from an invoice. Faktura must be a tDokladFenrevelShop at runtime, since
  ''' every buyer field casts to it. A missing or empty value still writes a padded field, so later
  ''' fields keep their positions.
  ''' </summary>
  Private Function VratTXT_HDD(ByVal Faktura As tDokladVE, ByVal modifikacia As Integer) As String
    ' Both the settings and the own organization come from the unit of work's application data,
    ' which this cast requires to be AplikaciaDataSelnerix.
    Dim nastaveniaSelneRix = DirectCast(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
    Dim firmaAdresa = nastaveniaSelneRix.Global.VlastnaOrganizacia

    Dim vysk = ""
    Dim vynos = ""

    'HDD Kupujuci
    vysk = "HDD"

    'kupujuci
    If DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length > 35 Then
      vynos = If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(0, 35), "")
      vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

      ' The second piece takes everything after position 35, so its length is Length minus 35; how
      ' a piece longer than the slot is handled is left to EdiNastavDlzkuRight.
      vynos = If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Substring(35, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.Length - 35), "")
      vysk += EdiNastavDlzkuRight(vynos, 35, True, True)
    Else
      vynos = If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov.IsNotEmpty, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.Nazov, "")
      vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

      vynos = ""
      vysk += EdiNastavDlzkuRight(vynos, 35, True, True)
    End If

    'plus CS posta
    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'kupujuci ulica
    vynos = If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa Is Nothing, "", If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa.UlicaPlusCislo.IsNotEmpty, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa.UlicaPlusCislo, ""))
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'kupujuci mesto
    vynos = If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa Is Nothing, "", If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa.Mesto.IsNotEmpty, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa.Mesto, ""))
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'kupujuci psc
    vynos = If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa Is Nothing, "", If(DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa.PSC.IsNotEmpty, DirectCast(Faktura, tDokladFenrevelShop).Organizacia.PostovaAdresa.PSC, ""))
    vysk += EdiNastavDlzkuRight(vynos, 6, True, True)

    'HDD Dodavatel
    vynos = If(firmaAdresa.Nazov.IsNotEmpty, firmaAdresa.Nazov, "")
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'dodavatel ulica
    If firmaAdresa.FakturacnaAdresa Is Nothing Then
      vynos = If(firmaAdresa.PostovaAdresa Is Nothing, "", If(firmaAdresa.PostovaAdresa.UlicaPlusCislo.IsNotEmpty, firmaAdresa.PostovaAdresa.UlicaPlusCislo, ""))
    Else
      vynos = If(firmaAdresa.FakturacnaAdresa Is Nothing, "", If(firmaAdresa.FakturacnaAdresa.UlicaPlusCislo.IsNotEmpty, firmaAdresa.FakturacnaAdresa.UlicaPlusCislo, ""))
    End If
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    vynos = ""
    vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

    'dodavatel mesto a psc
    If firmaAdresa.FakturacnaAdresa Is Nothing Then
      vynos = If(firmaAdresa.PostovaAdresa Is Nothing, "", If(firmaAdresa.PostovaAdresa.Mesto.IsNotEmpty, firmaAdresa.PostovaAdresa.Mesto, ""))
      vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

      vynos = If(firmaAdresa.PostovaAdresa Is Nothing, "", If(firmaAdresa.PostovaAdresa.PSC.IsNotEmpty, firmaAdresa.PostovaAdresa.PSC, ""))
      vysk += EdiNastavDlzkuRight(vynos, 6, True, True)
    Else
      vynos = If(firmaAdresa.FakturacnaAdresa Is Nothing, "", If(firmaAdresa.FakturacnaAdresa.Mesto.IsNotEmpty, firmaAdresa.FakturacnaAdresa.Mesto, ""))
      vysk += EdiNastavDlzkuRight(vynos, 35, True, True)

      vynos = If(firmaAdresa.FakturacnaAdresa Is Nothing, "", If(firmaAdresa.FakturacnaAdresa.PSC.IsNotEmpty, firmaAdresa.FakturacnaAdresa.PSC, ""))
      vysk += EdiNastavDlzkuRight(vynos, 6, True, True)
    End If

    'dodavatel obchodny register
    If modifikacia.IsInList({5, 7}) Then
      vynos = ""
    Else
      Dim obchodnyRegister = ""

      ' The register text is read from the global settings when they exist, otherwise from the own
      ' organization. CR LF pairs are removed before the text is trimmed.
      If nastaveniaSelneRix.Global IsNot Nothing Then
        If nastaveniaSelneRix.Global.ObchodnyRegister.IsNotEmpty Then
          obchodnyRegister = nastaveniaSelneRix.Global.ObchodnyRegister.Replace(vbCrLf, String.Empty)
          ' Trimmed text of 140 characters or more is cut to its first 140; for example, 180
          ' characters keep positions 0–139. Shorter text is used as it is.
          If obchodnyRegister.Trim.Length >= 140 Then
            vynos = obchodnyRegister.Trim.Substring(0, 140)
          Else
            vynos = obchodnyRegister.Trim
          End If
        Else
          vynos = ""
        End If
      Else
        If firmaAdresa.ObchodnyRegister.IsNotEmpty Then
          obchodnyRegister = firmaAdresa.ObchodnyRegister.Replace(vbCrLf, String.Empty)
          If obchodnyRegister.Trim.Length >= 140 Then
            vynos = obchodnyRegister.Trim.Substring(0, 140)
          Else
            vynos = obchodnyRegister.Trim
          End If
        Else
          vynos = ""
        End If
      End If


    End If

    ' The register slot is appended once after either branch, so it is written even when vynos is
    ' empty.
    vysk += EdiNastavDlzkuRight(vynos, 140, True, True)

    'HDD Konec

    Return vysk
  End Function

#Region "G33"
  ''' <summary>
  ''' Returns a line record made of labels, one per slot, in line-item order; the widths passed add
  ''' to 462 after the "LIN" tag.
  ''' </summary>
  Private Function VratTXT_LIN12() As String

    Dim vysk = ""
    Dim vynos = ""
    vysk = "LIN"

    vynos = "LIN2__"
    ' Each slot written through EdiNastavDlzkuLeft has a label padded with underscores to exactly
    ' its width (here 6). Most EdiNastavDlzkuRight slots carry labels shorter than their width.
    vysk += EdiNastavDlzkuLeft(vynos, 6, True, True)

    vynos = "LIN3ean"
    vysk += EdiNastavDlzkuRight(vynos, 25, True, True)

    vynos = "LIN4cisloKarty"
    vysk += EdiNastavDlzkuRight(vynos, 25, True, True)

    vynos = "L5"
    vysk += EdiNastavDlzkuRight(vynos, 3, True, True)

    vynos = "LIN6kusy____"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN7jedn____"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN8zl_"
    vysk += EdiNastavDlzkuLeft(vynos, 7, True, True)

    vynos = "LIN9________"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN10_______"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN11_______"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    ' This label has no number, but by position it fills the twelfth slot, width 5, between LIN11
    ' and L13.
    vynos = "LIN__"
    vysk += EdiNastavDlzkuLeft(vynos, 5, True, True)

    vynos = "L13"
    vysk += EdiNastavDlzkuRight(vynos, 3, True, True)

    vynos = "LIN14_______"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN15 spotDan"
    vysk += EdiNastavDlzkuRight(vynos, 15, True, True)

    vynos = "LIN16zaklad_"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN17spotd__"
    vysk += EdiNastavDlzkuLeft(vynos, 12, True, True)

    vynos = "LIN18eanObj"
    vysk += EdiNastavDlzkuRight(vynos, 17, True, True)

    vynos = "LIN19eanDod"
    vysk += EdiNastavDlzkuRight(vynos, 17, True, True)

    vynos = "LIN20"
    vysk += EdiNastavDlzkuRight(vynos, 8, True, True)

    vynos = "LIN21obj"
    vysk += EdiNastavDlzkuRight(vynos, 15, True, True)

    vynos = "LIN22obj"
    vysk += EdiNastavDlzkuRight(vynos, 8, True, True)

    vynos = "LIN23obj"
    vysk += EdiNastavDlzkuRight(vynos, 15, True, True)

    vynos = "LIN24"
    vysk += EdiNastavDlzkuRight(vynos, 8, True, True)

    vynos = "LIN25DL"
    vysk += EdiNastavDlzkuRight(vynos, 15, True, True)

    vynos = "LIN26DL"
    vysk += EdiNastavDlzkuRight(vynos, 8, True, True)

    vynos = "L27"
    vysk += EdiNastavDlzkuRight(vynos, 3, True, True)

    vynos = "LIN28refer.f"
    vysk += EdiNastavDlzkuRight(vynos, 15, True, True)

    vynos = "LIN29"
    vysk += EdiNastavDlzkuRight(vynos, 8, True, True)

    ' Four consecutive slots of width 8, each with a label padded to its full width.
    vynos = "LIN30___"
    vysk += EdiNastavDlzkuLeft(vynos, 8, True, True)

    vynos = "LIN31___"
    vysk += EdiNastavDlzkuLeft(vynos, 8, True, True)

    vynos = "LIN32___"
    vysk += EdiNastavDlzkuLeft(vynos, 8, True, True)

    vynos = "LIN33___"
    vysk += EdiNastavDlzkuLeft(vynos, 8, True, True)

    ' This is the widest line slot, passed width 70.
    vynos = "LIN34"
    vysk += EdiNastavDlzkuRight(vynos, 70, True, True)

    vynos = "LIN35"
    vysk += EdiNastavDlzkuRight(vynos, 15, True, True)

    vynos = "LIN36"
    vysk += EdiNastavDlzkuRight(vynos, 8, True, True)

    vynos = "L37"
    vysk += EdiNastavDlzkuRight(vynos, 3, True, True)

    ' The final slot is passed width 12 and closes the record with no terminator appended here.
    vynos = "LIN38"
    vysk += EdiNastavDlzkuRight(vynos, 12, True, True)

    Return vysk

  End Function

#End Region

End Class
End Namespace
