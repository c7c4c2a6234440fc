' Builds the row lists and product descriptions that a terminal client downloads from the document
' data. GetDocument parses a requested code and hands it to one of the GetDocument* routines,
' while GetProductInfo describes one product found by barcode. Each routine opens its own
' UnitOfWorkEcoSun and finds the document or batch. It turns each item, item/position pair or
' production component into a clsDorraTixExportDokladRiadok through the VratDokladRiadok*
' builders, numbering rows with a running counter, then stamps the documents as downloaded with
' the device name and commits. The data environment and its application data load lazily from the
' constructor's id, and every call on the same instance shares them and the cached card-view
' column list.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.Datumy
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Globalization
Imports System.Web.Http
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Web

Public Class DorraTixHelper
    ''' <summary>
    ''' Identifier passed to ApiHelper.DatoveProstredie the first time dp is read; it never changes
    ''' afterwards, so one helper instance always works against one data environment.
    ''' </summary>
    Private ReadOnly DpId As String
    ''' <summary>
    ''' Sort-key prefix for entries that have no named stock position: the key is this prefix plus
    ''' the item's row order. Any key starting with it is turned back into an empty position when
    ''' the row is built, so the prefix itself never reaches an exported row.
    ''' </summary>
    Private Const constOrderPrefix As String = "ZZZ-ZZZ:"

    Public Sub New(id As String)
        DpId = id
    End Sub
    Private _dp As DatoveProstredie
    Private ReadOnly Property dp As DatoveProstredie
        Get
            ' Loaded on first use and kept, so later calls on this instance reuse the same
            ' environment.
            If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(DpId)
            Return _dp
        End Get
    End Property

    Private _aplikaciaData As AplikaciaDataEcosun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' Depends on dp, so the first read of ADE also loads the data environment; every unit
            ' of work opened below is created from this cached object.
            If _aplikaciaData Is Nothing Then _aplikaciaData = dp.GetAplikaciaData
            Return _aplikaciaData
        End Get
    End Property

    Private Function IbaPovoleneZnaky(pText As String) As String
        ' The whitelist holds the ASCII letters, the listed accented Latin letters in both cases,
        ' the digits, a set of punctuation marks and the space.
        Const PovoleneZnakyList As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZáäćčďéěíĺľńňóôŕřśšťúůýźžÁÄĆČĎÉĚÍĹĽŃŇÓÔŔŘŚŠŤÚŮÝŹŽ0123456789~!?@#$%^*()_+|/\-=[]{};:,. "
        ' Null and empty input return an empty string, so callers can pass catalog fields that may
        ' be missing without checking them first.
        If String.IsNullOrEmpty(pText) Then Return String.Empty
        ' The whitelist goes to the inner ChrTran, and its result for the same text becomes the
        ' character set of the outer ChrTran, so the output depends on which characters of pText
        ' fall outside the list. Every exported text field of a row passes through here.
        Return ChrTran(pText, ChrTran(pText, PovoleneZnakyList, " "), " ")
    End Function
    ''' <summary>
    ''' Resolves a code of the form prefix-number: "VE-123" splits into "VE" and 123 and finds the
    ''' tDokladVE whose Cislo is 123. Anything other than exactly two parts ("VE-1-2", "VE123"), an
    ''' empty prefix, a zero or non-numeric number, an unknown prefix or a number with no match
    ''' returns Nothing.
    ''' </summary>
    Private Function VratDoklad(pUow As UnitOfWorkEcoSun, pCisloDokladu As String) As tDoklad
        If String.IsNullOrEmpty(pCisloDokladu) Then Return Nothing
        If pCisloDokladu.Split("-"c).Length <> 2 Then Return Nothing

        Dim Prefix As String = pCisloDokladu.Split("-"c)(0)
        Dim DokladCislo As Long
        ' A non-numeric second part leaves DokladCislo at 0, which the following check rejects.
        If IsNumeric(pCisloDokladu.Split("-"c)(1)) Then DokladCislo = Convert.ToInt64(pCisloDokladu.Split("-"c)(1))

        If String.IsNullOrEmpty(Prefix) Or DokladCislo = 0 Then Return Nothing

        Dim Doklad As tDoklad

        ' NameOf yields only the member name, so each criterion is simply the text "Cislo = ?" or
        ' "CisloOBJ = ?" applied to the type being searched. OD and OV documents match on
        ' CisloOBJ, every other prefix on Cislo.
        Select Case Prefix
            Case "VE"
                Doklad = pUow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladFS.Cislo)} = ?", DokladCislo))
            Case "PE"
                Doklad = pUow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladFS.Cislo)} = ?", DokladCislo))
            Case "VI"
                Doklad = pUow.FindObject(Of tDokladVI)(CriteriaOperator.Parse($"{NameOf(tDokladFS.Cislo)} = ?", DokladCislo))
            Case "PI"
                Doklad = pUow.FindObject(Of tDokladPI)(CriteriaOperator.Parse($"{NameOf(tDokladFS.Cislo)} = ?", DokladCislo))
            Case "OD"
                Doklad = pUow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.CisloOBJ)} = ?", DokladCislo))
            Case "OV"
                Doklad = pUow.FindObject(Of tDokladOVPFD)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.CisloOBJ)} = ?", DokladCislo))
            Case "INV"
                Doklad = pUow.FindObject(Of tDokladInventura)(CriteriaOperator.Parse($"{NameOf(tDokladFS.Cislo)} = ?", DokladCislo))
            Case "VP"
                Doklad = pUow.FindObject(Of tVyrobnyPrikaz)(CriteriaOperator.Parse($"{NameOf(tDokladFS.Cislo)} = ?", DokladCislo))
            Case Else : Return Nothing
        End Select

        Return Doklad
    End Function
    ''' <summary>
    ''' Returns pairs of view expression and column alias for the card view built in
    ''' VratKartaViewRecord. The list is cached and rebuilt only when the price type or the
    ''' Neviazany flag differs from the previous call, so consecutive cards from the same kind of
    ''' warehouse reuse one list.
    ''' </summary>
    Private ReadOnly Property ZoznamKartaViewProperties(pAkaCena As eAkaCenaTyp, pNeviazany As Boolean) As List(Of String())
        Get
            If _ZoznamKartaViewProperties Is Nothing OrElse _ZoznamKartaViewPropertiesAkaCena <> pAkaCena OrElse _ZoznamKartaViewPropertiesNeviazany <> pNeviazany Then
                _ZoznamKartaViewPropertiesAkaCena = pAkaCena
                _ZoznamKartaViewPropertiesNeviazany = pNeviazany
                _ZoznamKartaViewProperties = New List(Of String())
                ' Most columns use their own path as alias; the price aliases and the shortened
                ' packaging paths further down are the keys VratPoleKartaVR reads back.
                _ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.Oid), NameOf(tKarta.Oid)})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Oid)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Oid)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Nazov)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Nazov)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.EAN)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.EAN)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.MJ)}.{NameOf(tMJ.Kod)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.MJ)}.{NameOf(tMJ.Kod)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.JKPOV)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.JKPOV)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Stav)}", $"{NameOf(tKarta.Stav)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}", $"{NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.MaSarze)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.MaSarze)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.MaVyrobneCisla)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.MaVyrobneCisla)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.SkladovaPozicia)}.{NameOf(tSkladovaPozicia.Nazov)}", $"{NameOf(tKarta.SkladovaPozicia)}.{NameOf(tSkladovaPozicia.Nazov)}"})
                ' The packaging constant is read through the unit's Konstanta but exposed under
                ' the shorter Katalog.PrijmovaMJ path, which is the key VratPoleKartaVR uses for
                ' MjPrijmova; the next line does the same for VydajovaMJ.
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.PrijmovaMJ)}.{NameOf(tMjPV.Konstanta)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.PrijmovaMJ)}"})
                _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.VydajovaMJ)}.{NameOf(tMjPV.Konstanta)}", $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.VydajovaMJ)}"})
                _ZoznamKartaViewProperties.Add(New String() {"ObjectType.TypeName", "ObjectType"})
                ' Cards in a Neviazany warehouse take purchase and sale prices from the card,
                ' other cards from the catalog; both branches expose them under the same aliases,
                ' and the average price always comes from the catalog. The integer value of
                ' pAkaCena is appended to the column name, so a value of 3 reads
                ' CenaBezDph3Neviazana here or Katalog.CenaBezDph3 in the other branch.
                If pNeviazany Then
                    _ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.CenaNakupBezDph), "CenaBezNakup"})
                    _ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.CenaNakupSDph), "CenaDphNakup"})
                    _ZoznamKartaViewProperties.Add(New String() {$"CenaBezDph{CInt(pAkaCena)}Neviazana", "CenaBezPredaj"})
                    _ZoznamKartaViewProperties.Add(New String() {$"CenaDph{CInt(pAkaCena)}Neviazana", "CenaDphPredaj"})
                    _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.CenaPriem12)}", "CenaSkladova"})
                Else
                    _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.CenaNakupBezDph)}", "CenaBezNakup"})
                    _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.CenaNakupSDph)}", "CenaDphNakup"})
                    _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.CenaBezDph{CInt(pAkaCena)}", "CenaBezPredaj"})
                    _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.CenaDph{CInt(pAkaCena)}", "CenaDphPredaj"})
                    _ZoznamKartaViewProperties.Add(New String() {$"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.CenaPriem12)}", "CenaSkladova"})
                End If
            End If
            Return _ZoznamKartaViewProperties
        End Get
    End Property
    ''' <summary>
    ''' Cache for ZoznamKartaViewProperties plus the two arguments it was built for; both are
    ''' compared on every read to decide whether the list must be rebuilt.
    ''' </summary>
    Private _ZoznamKartaViewProperties As List(Of String())
    Private _ZoznamKartaViewPropertiesAkaCena As eAkaCenaTyp
    Private _ZoznamKartaViewPropertiesNeviazany As Boolean

    ''' <summary>
    ''' Produces one optional card field for a row. The card view is read with the price type from
    ''' the computer settings, and an empty string comes back when the view yields no single record.
    ''' VratDokladRiadok calls this twice per row, once per optional field, and each call runs its
    ''' own view query.
    ''' </summary>
    Private Function ExportDokladPolozkaRiadokVolitelnePole(
                           pPolozka As tPol, pPole As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty) As String
        Dim view As ViewRecord = VratKartaViewRecord(pPolozka.SkladKarta, pPolozka.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixCena)
        If view Is Nothing Then Return String.Empty
        Return VratPoleKartaVR(view, pPole)
    End Function
    ''' <summary>
    ''' A position passed in explicitly wins; otherwise the card's own position name is used, and a
    ''' card without a position gives an empty string.
    ''' </summary>
    Private Function ExportDokladPolozkaRiadokSkladovaPozicia(
                           pPolozka As tPol, pSkladovaPozicia As String) As String
        If Not String.IsNullOrEmpty(pSkladovaPozicia) Then Return pSkladovaPozicia
        Return If(pPolozka.SkladKarta.SkladovaPozicia?.Nazov, String.Empty)
    End Function
    ''' <summary>
    ''' Wraps the expression in brackets as an unsorted view property named by the alias; the alias
    ''' is the key later used to read the value out of the ViewRecord.
    ''' </summary>
    Private Function VratViewProperty(pStlpec As String, pNazov As String) As ViewProperty
        Dim p As ViewProperty = New ViewProperty(pNazov, SortDirection.None, $"[{pStlpec}]", False, True)
        Return p
    End Function
    ''' <summary>
    ''' Builds a view over the card with this Oid in this card's warehouse, adds the columns from
    ''' ZoznamKartaViewProperties and returns the record only when exactly one row comes back,
    ''' otherwise Nothing.
    ''' </summary>
    Private Function VratKartaViewRecord(pKarta As tKarta, pAkaCena As eAkaCenaTyp) As ViewRecord
        Dim vrtResult As ViewRecord = Nothing
        ' Price types outside Cena_1 to Cena_8 fall back to Cena_1 before any column name is built
        ' from the enum value.
        Select Case pAkaCena
            Case eAkaCenaTyp.Cena_1 To eAkaCenaTyp.Cena_8
            Case Else : pAkaCena = eAkaCenaTyp.Cena_1
        End Select

        Dim vw As XpViewSun = New XpViewSun(pKarta.Uow,
                                     GetType(tKarta),
                                     String.Empty,
                                     CriteriaOperator.Parse($"({NameOf(tKarta.Oid)} = ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Oid)} = ?)",
                                                                 pKarta.Oid, pKarta.Sklad.Oid))
        ' Whether the card's warehouse is Neviazany decides which set of price columns is added.
        For Each p As String() In ZoznamKartaViewProperties(pAkaCena, pKarta.Sklad.Neviazany)
            vw.Properties.Add(VratViewProperty(p(0), p(1)))
        Next

        If vw.Count = 1 Then vrtResult = vw(0)
        Return vrtResult
    End Function
    ''' <summary>
    ''' Turns the chosen field into text. Price fields are converted to decimal and formatted with
    ''' ToStringInvariant(2, 2), JKPOV is returned as text with Nothing becoming empty, and any
    ''' field not handled here yields an empty string.
    ''' </summary>
    Private Function VratPoleKartaVR(pKartaVR As ViewRecord, pPole As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty) As String
        Dim vrtResult As String = String.Empty
        Dim temp As Decimal
        Select Case pPole
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.CenaPredajnaBez : vrtResult = Convert.ToDecimal(pKartaVR.Item("CenaBezPredaj")).ToStringInvariant(2, 2)
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.CenaPredajna : vrtResult = Convert.ToDecimal(pKartaVR.Item("CenaDphPredaj")).ToStringInvariant(2, 2)
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.CenaNakupnaBez : vrtResult = Convert.ToDecimal(pKartaVR.Item("CenaBezNakup")).ToStringInvariant(2, 2)
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.CenaNakupna : vrtResult = Convert.ToDecimal(pKartaVR.Item("CenaDphNakup")).ToStringInvariant(2, 2)
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.CenaSkladova : vrtResult = Convert.ToDecimal(pKartaVR.Item("CenaSkladova")).ToStringInvariant(2, 2)
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.JKPOV : vrtResult = If(pKartaVR.Item($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.JKPOV)}"), String.Empty).ToString
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.MjPrijmova
                temp = Convert.ToDecimal(pKartaVR.Item($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.PrijmovaMJ)}"))
                ' A missing or zero packaging constant is reported as 1: a null value converts to
                ' 0 and is then replaced, so this field never reads 0.
                temp = If(temp <> 0, temp, 1)
                vrtResult = temp.ToStringInvariant(-1, -1)
            Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleKarty.MjVydajova
                temp = Convert.ToDecimal(pKartaVR.Item($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.VydajovaMJ)}"))
                temp = If(temp <> 0, temp, 1)
                vrtResult = temp.ToStringInvariant(-1, -1)
            Case Else : vrtResult = String.Empty
        End Select
        Return vrtResult
    End Function
    ''' <summary>
    ''' Builds the export row for one document item, or Nothing when the item cannot be exported: no
    ''' card or warehouse, no catalog, a non-stock card on a stock document, a zero quantity or an
    ''' empty terminal code. A nonzero pKusy overrides the item's quantity, a non-empty
    ''' pSkladovaPozicia overrides the card's position, and pPocitadlo becomes the row number.
    ''' </summary>
    Private Function VratDokladRiadok(pDoklad As tDoklad,
                               pPolozka As tPol,
                               pKusy As Decimal,
                               pSkladovaPozicia As String,
                               pPocitadlo As Integer) As clsDorraTixExportDokladRiadok
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim DokladTyp As Integer
        Dim DokladCisloStr As String = String.Empty
        Dim DokladCislo As String = String.Empty
        Dim JedVzt As Decimal
        Dim TypName As String = String.Empty
        Dim KodFrmStr As String = String.Empty

        ' Partner name and the code "OR|" plus its Oid come from the document's organization;
        ' internal documents and inventories below replace them with a fixed title and an empty
        ' code.
        If pDoklad.Organizacia IsNot Nothing Then
            TypName = $"{pDoklad.Organizacia.Nazov}"
            KodFrmStr = $"OR|{pDoklad.Organizacia.Oid}"
        End If
        ' The type checks are independent Ifs, not ElseIf, so each match overwrites what earlier
        ' ones set. The type is 2 for VE, VI and OD documents and 1 for PE, PI, OV and INV. The
        ' default quantity is the receipt quantity for type 1, the issue quantity for VE and VI,
        ' and PotrebneDodat_mj for OD. A document of none of these types keeps type 0 and empty
        ' numbers.
        If TypeOf pDoklad Is tDokladVE Then DokladTyp = 2 : DokladCisloStr = CType(pDoklad, tDokladVE).Cislo.ToString : DokladCislo = $"VE-{DokladCisloStr}" : JedVzt = pPolozka.Vydaj_mj
        If TypeOf pDoklad Is tDokladPE Then DokladTyp = 1 : DokladCisloStr = CType(pDoklad, tDokladPE).Cislo.ToString : DokladCislo = $"PE-{DokladCisloStr}" : JedVzt = pPolozka.Prijem_mj
        If TypeOf pDoklad Is tDokladVI Then
            DokladTyp = 2 : DokladCisloStr = CType(pDoklad, tDokladVI).Cislo.ToString : DokladCislo = $"VI-{DokladCisloStr}" : JedVzt = pPolozka.Vydaj_mj
            TypName = "Výdaj interný"
            KodFrmStr = String.Empty
        End If
        If TypeOf pDoklad Is tDokladPI Then
            DokladTyp = 1 : DokladCisloStr = CType(pDoklad, tDokladPI).Cislo.ToString : DokladCislo = $"PI-{DokladCisloStr}" : JedVzt = pPolozka.Prijem_mj
            TypName = "Príjem interný"
            KodFrmStr = String.Empty
        End If
        ' OD items are cast to tPolOPF to read the quantity still to deliver; that CType throws
        ' for any other item type.
        If TypeOf pDoklad Is tDokladODPFV Then DokladTyp = 2 : DokladCisloStr = CType(pDoklad, tDokladODPFV).CisloOBJ.ToString : DokladCislo = $"OD-{DokladCisloStr}" : JedVzt = CType(pPolozka, tPolOPF).PotrebneDodat_mj
        If TypeOf pDoklad Is tDokladOVPFD Then DokladTyp = 1 : DokladCisloStr = CType(pDoklad, tDokladOVPFD).CisloOBJ.ToString : DokladCislo = $"OV-{DokladCisloStr}" : JedVzt = pPolozka.Prijem_mj
        If TypeOf pDoklad Is tDokladInventura Then
            DokladTyp = 1 : DokladCisloStr = CType(pDoklad, tDokladInventura).Cislo.ToString : DokladCislo = $"INV-{DokladCisloStr}" : JedVzt = pPolozka.Prijem_mj
            TypName = "Inventúra"
            KodFrmStr = String.Empty
        End If

        ' Items without a card, a warehouse on that card, or a catalog are dropped here, after the
        ' document type has been read.
        If pPolozka.SkladKarta?.Sklad Is Nothing OrElse pPolozka.Katalog Is Nothing Then Return Nothing
        ' Non-stock cards are skipped only on PEVE, PIVI and inventory documents; on orders they
        ' are still exported.
        If TypeOf pDoklad Is tDokladPEVE Or TypeOf pDoklad Is tDokladPIVI Or TypeOf pDoklad Is tDokladInventura Then If TypeOf pPolozka.SkladKarta Is tKartaNeskladova Then Return Nothing

        ' Example: an item with Vydaj_mj 5 exported with pKusy 2 gets quantity 2; with pKusy 0 it
        ' keeps 5, and if that is also 0 the item is dropped.
        If pKusy <> 0 Then JedVzt = pKusy
        If JedVzt = 0 Then Return Nothing

        ' EanKod takes the main EAN, or the catalog number when there is none, then appends every
        ' non-empty extra EAN separated by spaces when ViacEANov is set: main EAN 111 with extra
        ' codes 222 and 333 gives "111 222 333".
        Dim EanKod As String = String.Empty
        Dim TerminalKod As String = String.Empty
        If Not String.IsNullOrEmpty(pPolozka.Katalog.EAN) Then EanKod = pPolozka.Katalog.EAN.Trim
        If String.IsNullOrEmpty(EanKod) AndAlso Not String.IsNullOrEmpty(pPolozka.Katalog.Cislo) Then EanKod = pPolozka.Katalog.Cislo.Trim
        If pPolozka.Katalog.ViacEANov Then
            For Each EanNaKarte As tEANKarty In pPolozka.Katalog.EANy
                If Not String.IsNullOrEmpty(EanNaKarte.Ean) Then
                    EanKod &= $" {EanNaKarte.Ean.Trim}"
                End If
            Next
        End If

        ' The computer setting chooses what the terminal identifies the item by: the collected EAN
        ' string, the catalog number or the GTIN. With Cislo or GTIN a missing value leaves the
        ' code empty and the row is dropped.
        Select Case pDoklad.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixKlucovePole
            Case tNastaveniaEcoSunPocitac.eKlucovePole.EAN : TerminalKod = EanKod
            Case tNastaveniaEcoSunPocitac.eKlucovePole.Cislo : If Not String.IsNullOrEmpty(pPolozka.Katalog.Cislo) Then TerminalKod = pPolozka.Katalog.Cislo.Trim
            Case tNastaveniaEcoSunPocitac.eKlucovePole.GTIN : If Not String.IsNullOrEmpty(pPolozka.Katalog.GTIN) Then TerminalKod = pPolozka.Katalog.GTIN.Trim
        End Select

        If String.IsNullOrEmpty(TerminalKod) Then Return Nothing

        ' Every text field passes through IbaPovoleneZnaky; katskk and jedvzt are fixed at 1 and
        ' the real quantity goes into qtypoz, rounded to three decimals away from zero in
        ' invariant culture, so 1.2345 becomes "1.235". The date is the document date as
        ' yyyy.MM.dd.
        Riadok = New clsDorraTixExportDokladRiadok With {
            .cisobj = DokladCislo,
            .typobj = DokladTyp,
            .kodobj = DokladCisloStr,
            .datobj = pDoklad.Datum.ToString("yyyy.MM.dd"),
            .kodfrm = KodFrmStr,
            .nazovfrm = IbaPovoleneZnaky(TypName),
            .cispol = pPocitadlo,
            .eankod = IbaPovoleneZnaky(TerminalKod),
            .cisskk = IbaPovoleneZnaky(pPolozka.Katalog.Cislo),
            .katskk = 1,
            .nazskk = IbaPovoleneZnaky(pPolozka.Katalog.Nazov),
            .jedskk = IbaPovoleneZnaky(If(pPolozka.Katalog.MJ IsNot Nothing, pPolozka.Katalog.MJ.Kod, String.Empty)),
            .jedvzt = 1,
            .qtypoz = Math.Round(JedVzt, 3, MidpointRounding.AwayFromZero).ToString(CultureInfo.InvariantCulture),
            .kodskl = IbaPovoleneZnaky(pPolozka.SkladKarta.Sklad.Cislo),
            .kodlok = IbaPovoleneZnaky(ExportDokladPolozkaRiadokSkladovaPozicia(pPolozka, pSkladovaPozicia)),
            .vs1obj = IbaPovoleneZnaky(ExportDokladPolozkaRiadokVolitelnePole(pPolozka, pDoklad.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixVP1Karty)),
            .vs2obj = IbaPovoleneZnaky(ExportDokladPolozkaRiadokVolitelnePole(pPolozka, pDoklad.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixVP2Karty)),
            .uid = ""
        }
        Return Riadok
    End Function
    ''' <summary>
    ''' Builds a row for one merged entry of a dispatch batch. Unlike VratDokladRiadok it takes the
    ''' quantity only from pKusy, so zero drops the row, and the type is always 2. It also uses the
    ''' fixed organization code and name and appends pNazovPolozkaPostfix to the item name when one
    ''' is given.
    ''' </summary>
    Private Function VratDokladRiadokDavkaVyskladnovanie(
                           pPolozka As tPolFS,
                           pNazovPolozkaPostfix As String,
                           pSkladovaPozicia As String,
                           pKusy As Decimal,
                           pPocitadlo As Integer) As clsDorraTixExportDokladRiadok
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim DokladTyp As Integer

        DokladTyp = 2 'Vyskladnenie dávky is always VYDAJKA
        If pPolozka.SkladKarta?.Sklad Is Nothing OrElse pPolozka.Katalog Is Nothing Then Return Nothing
        If pKusy = 0 Then Return Nothing

        ' Same barcode collection and key choice as in VratDokladRiadok; an empty chosen key drops
        ' the row.
        Dim EanKod As String = String.Empty
        Dim TerminalKod As String = String.Empty
        If Not String.IsNullOrEmpty(pPolozka.Katalog.EAN) Then EanKod = pPolozka.Katalog.EAN.Trim
        If String.IsNullOrEmpty(EanKod) AndAlso Not String.IsNullOrEmpty(pPolozka.Katalog.Cislo) Then EanKod = pPolozka.Katalog.Cislo.Trim
        If pPolozka.Katalog.ViacEANov Then
            For Each EanNaKarte As tEANKarty In pPolozka.Katalog.EANy
                If Not String.IsNullOrEmpty(EanNaKarte.Ean) Then
                    EanKod &= $" {EanNaKarte.Ean.Trim}"
                End If
            Next
        End If

        Select Case pPolozka.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixKlucovePole
            Case tNastaveniaEcoSunPocitac.eKlucovePole.EAN : TerminalKod = EanKod
            Case tNastaveniaEcoSunPocitac.eKlucovePole.Cislo : If Not String.IsNullOrEmpty(pPolozka.Katalog.Cislo) Then TerminalKod = pPolozka.Katalog.Cislo.Trim
            Case tNastaveniaEcoSunPocitac.eKlucovePole.GTIN : If Not String.IsNullOrEmpty(pPolozka.Katalog.GTIN) Then TerminalKod = pPolozka.Katalog.GTIN.Trim
        End Select

        If String.IsNullOrEmpty(TerminalKod) Then Return Nothing

        Riadok = New clsDorraTixExportDokladRiadok With {
            .cisobj = $"DAV-{pPolozka.DokladVE.DavkaVyskladnenie}",
            .typobj = DokladTyp,
            .kodobj = pPolozka.DokladVE.DavkaVyskladnenie.ToString,
            .datobj = Now.Date.ToString("yyyy.MM.dd"),
            .kodfrm = VratNepotrebnaOrganizacia(),
            .nazovfrm = "Vyskladnenie dávky",
            .cispol = pPocitadlo,
            .eankod = IbaPovoleneZnaky(TerminalKod),
            .cisskk = IbaPovoleneZnaky(pPolozka.Katalog.Cislo),
            .katskk = 1,
            .nazskk = IbaPovoleneZnaky($"{pPolozka.Katalog.Nazov}{If(pNazovPolozkaPostfix, String.Empty)}"),
            .jedskk = IbaPovoleneZnaky(If(pPolozka.Katalog.MJ IsNot Nothing, pPolozka.Katalog.MJ.Kod, String.Empty)),
            .jedvzt = 1,
            .qtypoz = Math.Round(pKusy, 3, MidpointRounding.AwayFromZero).ToString(CultureInfo.InvariantCulture),
            .kodskl = IbaPovoleneZnaky(pPolozka.SkladKarta.Sklad.Cislo),
            .kodlok = IbaPovoleneZnaky(ExportDokladPolozkaRiadokSkladovaPozicia(pPolozka, pSkladovaPozicia)),
            .vs1obj = IbaPovoleneZnaky(ExportDokladPolozkaRiadokVolitelnePole(pPolozka, pPolozka.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixVP1Karty)),
            .vs2obj = IbaPovoleneZnaky(ExportDokladPolozkaRiadokVolitelnePole(pPolozka, pPolozka.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixVP2Karty)),
            .uid = String.Empty
        }

        Return Riadok
    End Function
    ''' <summary>
    ''' Expands one production order item into rows for the components of its card, but only when
    ''' the card is a Výrobok or a Sada; other cards give an empty list, and a missing card,
    ''' warehouse or catalog gives Nothing. pDoklad must be a tVyrobnyPrikaz, since the CType calls
    ''' below throw otherwise.
    ''' </summary>
    Private Function VratDokladRiadokKomponenty(
                           pDoklad As tDoklad,
                           pPolozka As tPol,
                           pPocitadlo As Integer) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)

        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim JedVzt As Decimal

        If pPolozka.SkladKarta?.Sklad Is Nothing OrElse pPolozka.Katalog Is Nothing Then Return Nothing

        If pPolozka.SkladKarta.Typ = eTypKarty.Výrobok Or pPolozka.SkladKarta.Typ = eTypKarty.Sada Then
            ' All component rows of one item share the row number pPocitadlo; a component whose
            ' chosen key is empty is skipped without stopping the rest of the item.
            For Each komp As tKomponentar In pPolozka.SkladKarta.Komponenty
                Dim TerminalKod As String = String.Empty
                Dim EanKod As String = String.Empty
                If Not String.IsNullOrEmpty(komp.Komponent.Katalog.EAN) Then EanKod = komp.Komponent.Katalog.EAN.Trim
                If String.IsNullOrEmpty(EanKod) AndAlso Not String.IsNullOrEmpty(komp.Komponent.Katalog.Cislo) Then EanKod = komp.Komponent.Katalog.Cislo.Trim
                If komp.Komponent.Katalog.ViacEANov Then
                    For Each EanNaKarte As tEANKarty In komp.Komponent.Katalog.EANy
                        If Not String.IsNullOrEmpty(EanNaKarte.Ean) Then
                            EanKod &= $" {EanNaKarte.Ean.Trim}"
                        End If
                    Next
                End If

                Select Case pDoklad.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixKlucovePole
                    Case tNastaveniaEcoSunPocitac.eKlucovePole.EAN : TerminalKod = EanKod
                    Case tNastaveniaEcoSunPocitac.eKlucovePole.Cislo : If Not String.IsNullOrEmpty(komp.Komponent.Katalog.Cislo) Then TerminalKod = komp.Komponent.Katalog.Cislo.Trim
                    Case tNastaveniaEcoSunPocitac.eKlucovePole.GTIN : If Not String.IsNullOrEmpty(komp.Komponent.Katalog.GTIN) Then TerminalKod = komp.Komponent.Katalog.GTIN.Trim
                End Select

                If String.IsNullOrEmpty(TerminalKod) Then Continue For

                ' Quantity is the component's amount per unit times the item's receipt quantity:
                ' 0.5 per unit for 4 units gives 2.
                JedVzt = komp.Mnozstvo * pPolozka.Prijem_mj

                ' Component rows take the component's own warehouse and position, the order's
                ' description as partner name and the fixed organization code, and leave both
                ' optional fields empty.
                Riadok = New clsDorraTixExportDokladRiadok With {
                    .cisobj = $"VP-{CType(pDoklad, tVyrobnyPrikaz).Cislo}",
                    .typobj = 2,
                    .kodobj = CType(pDoklad, tVyrobnyPrikaz).Cislo.ToString,
                    .datobj = pDoklad.Datum.ToString("yyyy.MM.dd"),
                    .kodfrm = VratNepotrebnaOrganizacia(),
                    .nazovfrm = CType(pDoklad, tVyrobnyPrikaz).Popis,
                    .cispol = pPocitadlo,
                    .eankod = IbaPovoleneZnaky(TerminalKod),
                    .cisskk = IbaPovoleneZnaky(komp.Komponent.Katalog.Cislo),
                    .katskk = 1,
                    .nazskk = IbaPovoleneZnaky(komp.Komponent.Katalog.Nazov),
                    .jedskk = IbaPovoleneZnaky(If(komp.Komponent.Katalog.MJ IsNot Nothing, komp.Komponent.Katalog.MJ.Kod, String.Empty)),
                    .jedvzt = 1,
                    .qtypoz = Math.Round(JedVzt, 3, MidpointRounding.AwayFromZero).ToString(CultureInfo.InvariantCulture),
                    .kodskl = IbaPovoleneZnaky(komp.Komponent.Sklad.Cislo),
                    .kodlok = IbaPovoleneZnaky(If(komp.Komponent.SkladovaPozicia?.Nazov, String.Empty)),
                    .vs1obj = String.Empty,
                    .vs2obj = String.Empty,
                    .uid = ""
                }
                vrtResult.Add(Riadok)
            Next       'Next Komponent in SkladKarta.Komponenty
        End If
        Return vrtResult
    End Function
    ''' <summary>
    ''' Exports every item in stored order through VratDokladRiadok, numbering only rows actually
    ''' produced, so cispol runs 1, 2, 3 without gaps. The document is then stamped as downloaded
    ''' with the device name and committed; an unknown number returns an empty list and writes
    ''' nothing.
    ''' </summary>
    Private Function GetDocumentNormal(pDocumentNumber As String, pNazovZariadenia As String) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim Pocitadlo As Integer = 1
        Dim Doklad As tDoklad

        Using uow As New UnitOfWorkEcoSun(ADE)
            Doklad = VratDoklad(uow, pDocumentNumber)
            If Doklad IsNot Nothing Then
                ' Set on the document before its items are read and the download flags written,
                ' and still set when the commit below saves them.
                CType(Doklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                For Each Polo As tPol In Doklad.PolozkyBase
                    Riadok = VratDokladRiadok(Doklad, Polo, 0, String.Empty, Pocitadlo)
                    If Riadok Is Nothing Then Continue For
                    Pocitadlo += 1
                    vrtResult.Add(Riadok)
                Next
                Doklad.NazovStiahnutyScan = pNazovZariadenia
                Doklad.StiahnutyScan = True
                uow.CommitChanges()
            End If
        End Using

        Return vrtResult
    End Function
    ''' <summary>
    ''' Like GetDocumentNormal, but each item expands to its component rows, which share one number;
    ''' the counter advances once per item that did not return Nothing. The document also gets the
    ''' StiahnutyVP state besides the download flag and device name.
    ''' </summary>
    Private Function GetDocumentProductionOrder(pDocumentNumber As String, pNazovZariadenia As String) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim RiadokKomponenty As List(Of clsDorraTixExportDokladRiadok)
        Dim Pocitadlo As Integer = 1
        Dim Doklad As tDoklad

        Using uow As New UnitOfWorkEcoSun(ADE)
            Doklad = VratDoklad(uow, pDocumentNumber)
            If Doklad IsNot Nothing Then
                CType(Doklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                For Each Polo As tPol In Doklad.PolozkyBase
                    RiadokKomponenty = VratDokladRiadokKomponenty(Doklad, Polo, Pocitadlo)
                    If RiadokKomponenty Is Nothing Then Continue For
                    Pocitadlo += 1
                    vrtResult.AddRange(RiadokKomponenty)
                Next
                Doklad.StiahnutyScan = True
                Doklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.StiahnutyVP
                Doklad.NazovStiahnutyScan = pNazovZariadenia
                uow.CommitChanges()
            End If
        End Using

        Return vrtResult
    End Function
    ''' <summary>
    ''' Exports a document ordered by stock position, optionally limited to one building, and stamps
    ''' it with the download state the caller passes. The multi-position layout is chosen as soon as
    ''' one item's warehouse has ViacnasobneSkladovePozicie set; otherwise each card's single
    ''' position is used.
    ''' </summary>
    Private Function GetDocumentStockPosition(pDocumentNumber As String,
                                              pStockPosition As String,
                                              pStiahnutyScanStav As tDoklad.eStavStiahnutyScan,
                                              pNazovZariadenia As String) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim Doklad As tDoklad

        Using uow As New UnitOfWorkEcoSun(ADE)
            Doklad = VratDoklad(uow, pDocumentNumber)
            If Doklad IsNot Nothing Then
                CType(Doklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                If VratCiBudeViacnasobnaSkladovaPozicia(Doklad) = False Then
                    vrtResult = GetDocumentStockPositionObycajne(pStockPosition, Doklad)
                Else
                    vrtResult = GetDocumentStockPositionViacnasobne(pStockPosition, Doklad)
                End If
                Doklad.StiahnutyScan = True
                Doklad.StiahnutyScanStav = pStiahnutyScanStav
                Doklad.NazovStiahnutyScan = pNazovZariadenia
                uow.CommitChanges()
            End If
        End Using
        Return vrtResult
    End Function
    Private Function VratCiBudeViacnasobnaSkladovaPozicia(pDoklad As tDoklad) As Boolean
        ' True when any item's card belongs to a warehouse with ViacnasobneSkladovePozicie; items
        ' without a card or warehouse never count.
        Return pDoklad.PolozkyBase.OfType(Of tPol)().Where(Function(x) x.SkladKarta?.Sklad IsNot Nothing AndAlso x.SkladKarta.Sklad.ViacnasobneSkladovePozicie).Any
    End Function
    Private Function GetDocumentStockPositionObycajne(pStockPosition As String, pDoklad As tDoklad) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim Pocitadlo As Integer = 1

        ' Only tPolFS items are taken, sorted by their card's position name, with missing names
        ' sorting as an empty string ahead of named ones.
        For Each Polo As tPolFS In pDoklad.PolozkyBase.OfType(Of tPolFS)().OrderBy(Function(x) If(x.SkladKarta?.SkladovaPozicia?.Nazov, String.Empty))
            ' With a building given, items whose position has no building or another building are
            ' left out. The position name is not passed on, so VratDokladRiadok falls back to the
            ' card's own position.
            If Not String.IsNullOrEmpty(pStockPosition) Then
                If String.IsNullOrEmpty(Polo.SkladKarta?.SkladovaPozicia?.Budova) Then Continue For
                If pStockPosition <> Polo.SkladKarta.SkladovaPozicia.Budova Then Continue For
            End If

            Riadok = VratDokladRiadok(pDoklad, Polo, 0, String.Empty, Pocitadlo)
            If Riadok Is Nothing Then Continue For
            Pocitadlo += 1
            vrtResult.Add(Riadok)
        Next

        Return vrtResult
    End Function
    ''' <summary>
    ''' Splits each item into one entry per named stock position recorded on the item, carrying that
    ''' position's quantity, and exports one row per entry with position and quantity overriding the
    ''' item's own. An item without named positions becomes a single order-prefix entry with its own
    ''' quantity and no position.
    ''' </summary>
    Private Function GetDocumentStockPositionViacnasobne(pStockPosition As String, pDoklad As tDoklad) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim ZoznamPolozkaPozicia As List(Of clsPoziciaPolozka) = New List(Of clsPoziciaPolozka)
        Dim Pocitadlo As Integer = 1
        Dim PolStavSaNasiel As Boolean
        Dim Kusy As Decimal

        For Each Polo As tPolFS In pDoklad.PolozkyBase
            PolStavSaNasiel = False
            If Polo.SkladKarta Is Nothing Then Continue For
            For Each Pozicia As tPolFsSkladovaPozicia In Polo.SkladovePozicie
                If String.IsNullOrEmpty(Pozicia.SkladovaPozicia?.Nazov) Then Continue For
                ' The flag is raised before the building filter, so an item whose named positions
                ' all lie in other buildings gets no fallback entry and is left out entirely.
                PolStavSaNasiel = True
                If Not String.IsNullOrEmpty(pStockPosition) Then
                    If String.IsNullOrEmpty(Pozicia.SkladovaPozicia?.Budova) Then Continue For
                    If pStockPosition <> Pozicia.SkladovaPozicia.Budova Then Continue For
                End If
                ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = Pozicia.SkladovaPozicia.Nazov.Trim, .Polozka = Polo, .Kusy = Pozicia.Mnozstvo})
            Next
            If PolStavSaNasiel Then Continue For
            ' The issue quantity wins over the receipt quantity when both are set: receipt 5 and
            ' issue 0 gives 5, receipt 5 and issue 3 gives 3.
            Kusy = 0
            If Polo.Prijem_mj <> 0 Then Kusy = Polo.Prijem_mj
            If Polo.Vydaj_mj <> 0 Then Kusy = Polo.Vydaj_mj
            ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = $"{constOrderPrefix}{Polo.iPoradieRiadku}", .Polozka = Polo, .Kusy = Kusy})
        Next

        ' Entries are sorted by key, then grouped by item Oid. GroupBy keeps groups in the order
        ' of their first element and elements in their sorted order, so after flattening each
        ' item's entries stay together, items follow their alphabetically first position, and each
        ' item's positions remain sorted.
        ZoznamPolozkaPozicia.Sort(Function(x, y) String.Compare(x.Pozicia, y.Pozicia))
        Dim SGzoznam As List(Of IGrouping(Of Guid, clsPoziciaPolozka)) = ZoznamPolozkaPozicia.GroupBy(Function(x) x.Polozka.Oid).ToList
        For Each gr As IGrouping(Of Guid, clsPoziciaPolozka) In SGzoznam
            gr.OrderBy(Function(x) x.Pozicia)
        Next
        ZoznamPolozkaPozicia = SGzoznam.SelectMany(Function(x) x).ToList

        For Each PolPoz As clsPoziciaPolozka In ZoznamPolozkaPozicia
            ' Keys starting with the order prefix become an empty position, so VratDokladRiadok
            ' uses the card's own position for them.
            Riadok = VratDokladRiadok(pDoklad, PolPoz.Polozka, PolPoz.Kusy, If(Not PolPoz.Pozicia.StartsWith(constOrderPrefix), PolPoz.Pozicia, String.Empty), Pocitadlo)
            If Riadok Is Nothing Then Continue For
            Pocitadlo += 1
            vrtResult.Add(Riadok)
        Next

        Return vrtResult
    End Function
    ''' <summary>
    ''' Same split into item/position entries as GetDocumentStockPositionViacnasobne, but without a
    ''' building filter and with a plain sort by key, so entries of one item are not kept together
    ''' when other items' positions sort between them. It does not check the warehouse setting and
    ''' always stamps the StiahnutyVP state.
    ''' </summary>
    Private Function GetDocumentStockPositionMulti(pDocumentNumber As String, pNazovZariadenia As String) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim Doklad As tDoklad
        Dim ZoznamPolozkaPozicia As List(Of clsPoziciaPolozka) = New List(Of clsPoziciaPolozka)
        Dim Pocitadlo As Integer = 1

        Using uow As New UnitOfWorkEcoSun(ADE)
            Doklad = VratDoklad(uow, pDocumentNumber)
            If Doklad IsNot Nothing Then
                CType(Doklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                Dim PolStavSaNasiel As Boolean
                Dim Kusy As Decimal
                For Each Polo As tPolFS In Doklad.PolozkyBase
                    PolStavSaNasiel = False
                    If Polo.SkladKarta Is Nothing Then Continue For
                    For Each Pozicia As tPolFsSkladovaPozicia In Polo.SkladovePozicie
                        If String.IsNullOrEmpty(Pozicia.SkladovaPozicia?.Nazov) Then Continue For
                        PolStavSaNasiel = True
                        ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = Pozicia.SkladovaPozicia.Nazov.Trim, .Polozka = Polo, .Kusy = Pozicia.Mnozstvo})
                    Next
                    If PolStavSaNasiel Then Continue For
                    Kusy = 0
                    If Polo.Prijem_mj <> 0 Then Kusy = Polo.Prijem_mj
                    If Polo.Vydaj_mj <> 0 Then Kusy = Polo.Vydaj_mj
                    ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = $"{constOrderPrefix}{Polo.iPoradieRiadku}", .Polozka = Polo, .Kusy = Kusy})
                Next

                For Each PolPoz As clsPoziciaPolozka In ZoznamPolozkaPozicia.OrderBy(Function(x) x.Pozicia)
                    Riadok = VratDokladRiadok(Doklad, PolPoz.Polozka, PolPoz.Kusy, If(Not PolPoz.Pozicia.StartsWith(constOrderPrefix), PolPoz.Pozicia, String.Empty), Pocitadlo)
                    If Riadok Is Nothing Then Continue For
                    Pocitadlo += 1
                    vrtResult.Add(Riadok)
                Next

                Doklad.StiahnutyScan = True
                Doklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.StiahnutyVP
                Doklad.NazovStiahnutyScan = pNazovZariadenia
                uow.CommitChanges()
            End If
        End Using

        Return vrtResult
    End Function
    ''' <summary>
    ''' Collects every VE document carrying the given dispatch batch number into one pick list. Each
    ''' item contributes an entry for its card's main position, or an order-prefix entry when there
    ''' is none, plus a " - časť" entry when the card has a second position. Equal entries are
    ''' merged, sorted by key and turned into rows, and all documents are stamped as dispatched.
    ''' </summary>
    Private Function GetDocumentDavkaVyskladnovanie(pDavkaStr As String, pNazovZariadenia As String) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim Riadok As clsDorraTixExportDokladRiadok
        Dim Davka As Integer
        Dim ZoznamDokladVE As List(Of tDokladVE)
        Dim ZoznamPolozkaPozicia As List(Of clsPoziciaPolozka)
        Dim ZoznamPolozkaPozicia2 As List(Of clsPoziciaPolozka)

        ' Empty, non-numeric and zero batch numbers return an empty list before any unit of work
        ' is opened.
        If String.IsNullOrEmpty(pDavkaStr) OrElse IsNumeric(pDavkaStr) = False Then Return vrtResult
        Davka = Convert.ToInt32(pDavkaStr)
        If Davka = 0 Then Return vrtResult

        Dim Pocitadlo As Integer = 1
        ZoznamPolozkaPozicia = New List(Of clsPoziciaPolozka)
        Using uow As New UnitOfWorkEcoSun(ADE)
            ' Each matching document is stamped in memory inside this loop and saved by the single
            ' commit at the end.
            ZoznamDokladVE = New XPQuery(Of tDokladVE)(uow).Where(Function(dok) dok.DavkaVyskladnenie = Davka).ToList
            For Each Doklad As tDokladVE In ZoznamDokladVE
                CType(Doklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                For Each Polo As tPolFS In Doklad.PolozkyBase
                    If Polo.SkladKarta Is Nothing Then Continue For
                    If Not String.IsNullOrEmpty(Polo.SkladKarta.SkladovaPozicia?.Nazov) Then
                        ' Positions here come from the card rather than from per-item position
                        ' records, and both entries of an item carry its full issue quantity.
                        ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = Polo.SkladKarta.SkladovaPozicia.Nazov.Trim, .Polozka = Polo, .Kusy = Polo.Vydaj_mj})
                    Else
                        ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = $"{constOrderPrefix}{Polo.iPoradieRiadku}", .Polozka = Polo, .Kusy = Polo.Vydaj_mj})
                    End If
                    If Not String.IsNullOrEmpty(Polo.SkladKarta.SkladovaPozicia2?.Nazov) Then
                        ZoznamPolozkaPozicia.Add(New clsPoziciaPolozka With {.Pozicia = Polo.SkladKarta.SkladovaPozicia2.Nazov.Trim, .Polozka = Polo, .Kusy = Polo.Vydaj_mj, .PolozkaNazovPostfix = " - časť"})
                    End If
                Next
                Doklad.StiahnutyScan = True
                Doklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.VyskladnenyDL
                Doklad.NazovStiahnutyScan = pNazovZariadenia
            Next

            ZoznamPolozkaPozicia2 = New List(Of clsPoziciaPolozka)
            ' Merges entries with the = operator of clsPoziciaPolozka: same key, same card, same
            ' postfix. Two documents picking 3 and 4 of one card at position A1 become one entry
            ' of 7. The first entry is copied, so adding to the copy leaves the source list
            ' untouched; the copy keeps the first item, whose warehouse and optional fields then
            ' describe the merged row.
            For Each Poz1 As clsPoziciaPolozka In ZoznamPolozkaPozicia
                Dim PozicieSaNasli As Boolean = False
                For Each Poz2 As clsPoziciaPolozka In ZoznamPolozkaPozicia2
                    If Poz1 = Poz2 Then
                        Poz2.Kusy += Poz1.Kusy
                        PozicieSaNasli = True
                        Exit For
                    End If
                Next
                If PozicieSaNasli = False Then ZoznamPolozkaPozicia2.Add(New clsPoziciaPolozka With {.Pozicia = Poz1.Pozicia, .Polozka = Poz1.Polozka, .PolozkaNazovPostfix = Poz1.PolozkaNazovPostfix, .Kusy = Poz1.Kusy})
            Next

            For Each PolPoz As clsPoziciaPolozka In ZoznamPolozkaPozicia2.OrderBy(Function(x) x.Pozicia)
                Riadok = VratDokladRiadokDavkaVyskladnovanie(PolPoz.Polozka, PolPoz.PolozkaNazovPostfix, If(Not PolPoz.Pozicia.StartsWith(constOrderPrefix), PolPoz.Pozicia, String.Empty), PolPoz.Kusy, Pocitadlo)
                If Riadok Is Nothing Then Continue For
                Pocitadlo += 1
                vrtResult.Add(Riadok)
            Next

            ' Committed even when no row was produced, so every document of the batch ends up
            ' stamped as dispatched.
            uow.CommitChanges()
        End Using

        Return vrtResult
    End Function

    ''' <summary>
    ''' Pairs an item with a position key, a quantity and an optional name suffix; used to sort,
    ''' split and merge items by position before rows are built.
    ''' </summary>
    Private Class clsPoziciaPolozka
        Public Pozicia As String
        Public Polozka As tPolFS
        Public PolozkaNazovPostfix As String
        Public Kusy As Decimal
        ''' <summary>
        ''' Two entries are equal when their keys, their items' card Oids and their suffixes match,
        ''' so entries from different items of the same card merge. Any null entry, item or card
        ''' makes the result False, even for two nulls. Equals and GetHashCode are not overridden,
        ''' so only code using = directly follows this rule.
        ''' </summary>
        Public Shared Operator =(Prvy As clsPoziciaPolozka, Druhy As clsPoziciaPolozka) As Boolean
            If CType(Prvy?.Polozka, tPol)?.SkladKarta Is Nothing OrElse CType(Druhy?.Polozka, tPol)?.SkladKarta Is Nothing Then Return False
            Return Prvy.Pozicia = Druhy.Pozicia AndAlso CType(Prvy.Polozka, tPol).SkladKarta.Oid = CType(Druhy.Polozka, tPol).SkladKarta.Oid AndAlso Prvy.PolozkaNazovPostfix = Druhy.PolozkaNazovPostfix
        End Operator
        Public Shared Operator <>(Prvy As clsPoziciaPolozka, Druhy As clsPoziciaPolozka) As Boolean
            Return Not Prvy = Druhy
        End Operator
        ''' <summary>
        ''' Diagnostic text; empty when the catalog name is missing, which also covers a missing
        ''' item, card or catalog.
        ''' </summary>
        Public Overrides Function ToString() As String
            If String.IsNullOrEmpty(CType(Me.Polozka, tPol)?.SkladKarta?.Katalog?.Nazov) Then Return String.Empty
            Return $"POZ: {Me.Pozicia}, POL: {CType(Me.Polozka, tPol).Oid}, KAT: {CType(Me.Polozka, tPol).SkladKarta.Katalog.Nazov}, KUSY: {Me.Kusy}"
        End Function
    End Class
    ''' <summary>
    ''' One exported row as returned by GetDocument. qtypoz holds the quantity as invariant text,
    ''' datobj the date as yyyy.MM.dd, cispol the running row number and typobj 1 or 2 for the
    ''' documents handled above.
    ''' </summary>
    Public Class clsDorraTixExportDokladRiadok
        Public Property cisobj As String
        Public Property typobj As Integer
        Public Property kodobj As String
        Public Property datobj As String
        Public Property kodfrm As String
        Public Property nazovfrm As String
        Public Property cispol As Integer
        Public Property eankod As String
        Public Property cisskk As String
        Public Property katskk As Integer
        Public Property nazskk As String
        Public Property jedskk As String
        Public Property jedvzt As Integer
        Public Property qtypoz As String
        Public Property kodskl As String
        Public Property kodlok As String
        Public Property vs1obj As String
        Public Property vs2obj As String
        Public Property uid As String
    End Class

    ''' <summary>
    ''' Adds a title/value pair only when both are non-empty, so missing catalog fields simply do
    ''' not appear in the product info.
    ''' </summary>
    Private Sub PridajKatalogPole(pZoznam As List(Of clsDorraTixExportPolozkaInfo.Item), pNazov As String, pHodnota As String)
        If String.IsNullOrEmpty(pNazov) Or String.IsNullOrEmpty(pHodnota) Then Return
        pZoznam.Add(New clsDorraTixExportPolozkaInfo.Item With {.title = pNazov, .value = pHodnota})
    End Sub
    ''' <summary>
    ''' Decimal overload: the value is always added, zero included, formatted with
    ''' ToStringInvariant(-1, -1).
    ''' </summary>
    Private Sub PridajKatalogPole(pZoznam As List(Of clsDorraTixExportPolozkaInfo.Item), pNazov As String, pHodnota As Decimal)
        If String.IsNullOrEmpty(pNazov) Then Return
        pZoznam.Add(New clsDorraTixExportPolozkaInfo.Item With {.title = pNazov, .value = pHodnota.ToStringInvariant(-1, -1)})
    End Sub
    ''' <summary>
    ''' Looks the barcode up first as a catalog's main EAN, then among extra EAN records, then among
    ''' packaging-unit EANs; only a match in the last step fills pBalenieMJ with that unit's
    ''' definition. The ByRef output is cleared first, so it is empty on every other outcome,
    ''' including no match.
    ''' </summary>
    Private Function VratKatalogPodlaEAN(pEAN As String, pUow As UnitOfWorkEcoSun, ByRef pBalenieMJ As String) As tKatalog
        pBalenieMJ = String.Empty
        Dim Katalog As tKatalog = pUow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.EAN)} = ?", pEAN))
        If Katalog Is Nothing Then
            Dim EanPV As tEANKarty = pUow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", pEAN))
            If EanPV IsNot Nothing Then Katalog = EanPV.Katalog
        End If
        If Katalog Is Nothing Then
            Dim MJpv As tMjPV = pUow.FindObject(Of tMjPV)(CriteriaOperator.Parse($"{NameOf(tMjPV.Ean)} = ?", pEAN))
            If MJpv IsNot Nothing Then pBalenieMJ = $"{MJpv.DefiniciaMJ}" : Katalog = MJpv.Katalog
        End If
        Return Katalog
    End Function
    ''' <summary>
    ''' Reads comma-separated warehouse Oids from the computer settings and returns the warehouses
    ''' found in the listed order; entries that are not valid Guids or match no warehouse are
    ''' skipped. The list is built in the function's own name variable, which is what it returns.
    ''' </summary>
    Private Function VratSklady(pUow As UnitOfWorkEcoSun) As List(Of tSklad)
        VratSklady = New List(Of tSklad)
        Dim sklad As tSklad
        Dim skladOid As Guid
        For Each [cStr] In ADE.Nastavenia.Pocitac.AndroidDorraTixSklady.Split(","c)
            If Guid.TryParse([cStr].Trim, skladOid) = False Then Continue For
            sklad = pUow.FindObjectByOid(Of tSklad)(skladOid, False)
            If sklad IsNot Nothing Then VratSklady.Add(sklad)
        Next
    End Function
    ''' <summary>
    ''' Organization code for rows without a partner, in the same prefix|Guid shape as the "OR|"
    ''' codes built in VratDokladRiadok, with "--" as prefix and Guid.Empty.
    ''' </summary>
    Private Function VratNepotrebnaOrganizacia() As String
        Return $"--|{Guid.Empty}"
    End Function

    ''' <summary>
    ''' Entry point for a document download. A code without "~" is a plain number such as "VE-123";
    ''' otherwise it splits as document~mode|argument, so "VE-123~SPDL|B1" gives document VE-123,
    ''' mode SPDL and building B1. SPDL and SPFA export by position with different download states,
    ''' SPVP by multiple positions and PRKO by components; VYSKLDA reads the argument as a batch
    ''' number and ignores the document part. Any other mode returns an empty list.
    ''' </summary>
    Friend Function GetDocument(DocumentNumber As String, DeviceID As String) As List(Of clsDorraTixExportDokladRiadok)
        Dim vrtResult As List(Of clsDorraTixExportDokladRiadok) = New List(Of clsDorraTixExportDokladRiadok)
        Dim pozicia1 As Integer
        Dim pozicia2 As Integer
        Dim prefix As String
        Dim docNumber As String
        Dim cast1 As String
        Dim cast2 As String
        Dim nazovZariadenia As String = If(DeviceID, String.Empty)

        Try
            ' Settings are reloaded so key, price and warehouse choices reflect current values; a
            ' failed reload is swallowed and the previously loaded settings stay in use.
            ADE.Nastavenia.Pocitac.DeepReload(False)
        Catch ex As Exception
        End Try

        pozicia1 = DocumentNumber.IndexOf("~"c)
        If pozicia1 = -1 Then
            vrtResult = GetDocumentNormal(DocumentNumber, nazovZariadenia)
        Else
            prefix = DocumentNumber.Substring(0, pozicia1)
            docNumber = DocumentNumber.Substring(pozicia1 + 1)
            ' Only the first "|" splits, so "SPDL|A|B" gives mode SPDL and argument "A|B".
            pozicia2 = docNumber.IndexOf("|"c)
            If pozicia2 = -1 Then
                cast1 = docNumber
                cast2 = String.Empty
            Else
                cast1 = docNumber.Substring(0, pozicia2)
                cast2 = docNumber.Substring(pozicia2 + 1)
            End If

            Select Case cast1
                Case "SPDL"
                    vrtResult = GetDocumentStockPosition(prefix, cast2, tDoklad.eStavStiahnutyScan.StiahnutyDL, nazovZariadenia)
                Case "SPFA"
                    vrtResult = GetDocumentStockPosition(prefix, cast2, tDoklad.eStavStiahnutyScan.StiahnutaFA, nazovZariadenia)
                Case "SPVP" 'Viacnasobne SP na polozke
                    vrtResult = GetDocumentStockPositionMulti(prefix, nazovZariadenia)
                Case "PRKO"
                    vrtResult = GetDocumentProductionOrder(prefix, nazovZariadenia)
                Case "VYSKLDA"
                    vrtResult = GetDocumentDavkaVyskladnovanie(cast2, nazovZariadenia)
            End Select
        End If

        Return vrtResult
    End Function

    ''' <summary>
    ''' Describes one product found by barcode as a list of title/value pairs: catalog fields, stock
    ''' per configured warehouse, the card's main positions and the stock of each position. An
    ''' unknown barcode returns an object with an empty list.
    ''' </summary>
    Friend Function GetProductInfo(ProductEAN As String) As clsDorraTixExportPolozkaInfo
        Dim balenieMJ As String = String.Empty
        Dim vrtResult As clsDorraTixExportPolozkaInfo = New clsDorraTixExportPolozkaInfo
        Dim karta As tKarta
        Dim stavyProduktu As String
        Dim stavPoziciaProduktu As String
        Dim baleniePridane As Boolean

        Try
            ADE.Nastavenia.Pocitac.DeepReload(False)
        Catch ex As Exception
        End Try

        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim Katalog As tKatalog = VratKatalogPodlaEAN(ProductEAN, uow, balenieMJ)
            If Katalog IsNot Nothing Then
                Dim sklady As List(Of tSklad) = VratSklady(uow)

                PridajKatalogPole(vrtResult.posts, "EAN", ProductEAN)
                PridajKatalogPole(vrtResult.posts, "Číslo", Katalog.Cislo)
                PridajKatalogPole(vrtResult.posts, "Názov", Katalog.Nazov)
                PridajKatalogPole(vrtResult.posts, "Názov 2", Katalog.Nazov2)
                PridajKatalogPole(vrtResult.posts, "Názov 3", Katalog.Nazov3)
                PridajKatalogPole(vrtResult.posts, "MJ", Katalog.MJ?.Kod)
                PridajKatalogPole(vrtResult.posts, "MJ balenia", balenieMJ)
                PridajKatalogPole(vrtResult.posts, "Skupina", Katalog.KartaSkupina?.KodPopis)
                PridajKatalogPole(vrtResult.posts, "JKPOV", Katalog.JKPOV)
                PridajKatalogPole(vrtResult.posts, "Katalógové číslo", Katalog.KatalogoveCislo)
                stavyProduktu = String.Empty
                ' One line per configured warehouse that has a card for this catalog, as two
                ' spaces, warehouse number, colon and stock; line breaks are trimmed from both
                ' ends of the block, while the leading spaces of the first line stay.
                For Each sklad As tSklad In sklady
                    karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)} = ?) And ({NameOf(tKarta.Sklad)} = ?)", Katalog.Oid, sklad.Oid))
                    If karta IsNot Nothing Then stavyProduktu += $"  {sklad.Cislo}: {CType(karta, XpoEcoSunStav).Stav}{ControlChars.NewLine}"
                Next
                If String.IsNullOrEmpty(stavyProduktu) = False Then PridajKatalogPole(vrtResult.posts, "Stavy na skladoch", stavyProduktu.Trim(ControlChars.NewLine.ToCharArray))
                ' Second pass over the same warehouses, looking each card up again: its first and
                ' second main positions form one block, and the stock of every named position on
                ' the card forms another, listed from the highest stock down.
                For Each sklad As tSklad In sklady
                    karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)} = ?) And ({NameOf(tKarta.Sklad)} = ?)", Katalog.Oid, sklad.Oid))
                    If karta Is Nothing Then Continue For
                    stavyProduktu = String.Empty
                    If Not String.IsNullOrEmpty(karta.SkladovaPozicia?.Nazov) Then stavyProduktu += $"  {karta.SkladovaPozicia.Nazov}{ControlChars.NewLine}"
                    If Not String.IsNullOrEmpty(karta.SkladovaPozicia2?.Nazov) Then stavyProduktu += $"  {karta.SkladovaPozicia2.Nazov}{ControlChars.NewLine}"
                    If Not String.IsNullOrEmpty(stavyProduktu) Then PridajKatalogPole(vrtResult.posts, $"Hlavné skladové pozície v sklade {sklad.Cislo}", stavyProduktu.Trim(ControlChars.NewLine.ToCharArray))
                    baleniePridane = True
                    stavyProduktu = String.Empty
                    For Each Pozicia As tKartaStavPozicia In karta.StavySkladovePozicie.Where(Function(x) Not String.IsNullOrEmpty(x.SkladovaPozicia?.Nazov)).OrderByDescending(Function(x) CType(x, XpoEcoSunStav).Stav)
                        stavPoziciaProduktu = $"  {Pozicia.SkladovaPozicia.Nazov}: {CType(Pozicia, XpoEcoSunStav).Stav}{ControlChars.NewLine}"
                        stavyProduktu += stavPoziciaProduktu
                    Next
                    If String.IsNullOrEmpty(stavyProduktu) = False Then PridajKatalogPole(vrtResult.posts, $"Stavy skladových pozícií v sklade {sklad.Cislo}", stavyProduktu.Trim(ControlChars.NewLine.ToCharArray))
                Next
            End If
        End Using

        Return vrtResult
    End Function

    ''' <summary>
    ''' Returned by GetProductInfo; the constructor creates posts, so a new object always has a
    ''' list, left empty when the barcode matches nothing.
    ''' </summary>
    Public Class clsDorraTixExportPolozkaInfo
        Public Sub New()
            posts = New List(Of Item)
        End Sub
        Public Property posts As List(Of Item)

        ''' <summary>
        ''' One title/value pair; the value is always text, decimals being formatted before they are
        ''' stored.
        ''' </summary>
        Public Class Item
            Public Property title As String
            Public Property value As String
        End Class
    End Class
End Class
