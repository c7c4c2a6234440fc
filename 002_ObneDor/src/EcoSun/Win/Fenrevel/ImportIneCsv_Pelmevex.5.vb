' Turns semicolon-separated CSV rows into line items of received (PI, PE), price-offer (CP) and
' issue (VI) documents. Each builder reads its columns and resolves a warehouse and a stock card,
' creating the card through ZalozKartuCislo when the catalog number is unknown. It then creates
' the item, attaches it to the given header with SetDokladFenrevel, and fills in the unit, VAT
' rate, quantity and prices. Each builder ends with OpravData on the finished item. The builders
' share the form's opakovane field and the warehouse lookup editor. Option Compare Text makes the
' string tests here, such as opakovane = "stary", ignore letter case.
Option Compare Text
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.LokTab

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
  Inherits Fw.Win.bXtraForm

#Region "Vytvorenie polozok"
  ''' <summary>
  ''' Builds a received-item row from columns 7 to 15 of pRiadok; the row must have at least 16
  ''' fields or indexing throws. Columns 8, 13 and 14 are read but not used below.
  ''' </summary>
  Private Function VytvorPolozkuPI(Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladPI, ByVal FakPok As String) As tPolFS
    Dim np As tPolFS = Nothing
    Dim polozka As String() = pRiadok.Split(";"c)
    Dim VykazCislo As String = polozka(7) ' Vyk=Výkazové číslo
    Dim VykazPozn As String = polozka(8)
    Dim VykazMnozstvo As Decimal = polozka(9).ToDecimal()
    Dim VykazMj As String = polozka(10)
    Dim VykazCena As Decimal = polozka(11).ToDecimal()
    Dim VykazPoplatky As Decimal = polozka(13).ToDecimal()
    Dim VykazSadzba As Decimal = polozka(12).ToDecimal()
    Dim VykazJe_brz As String = polozka(14)
    Dim VykazJe_pojazd As String = polozka(15)

    ' The warehouse chosen in the editor is fetched again by Oid inside Uow so the item and card
    ' reference objects of the same unit of work, which XPO requires; if it is absent there,
    ' warehouse "00" is used.
    Dim sklOid As Guid = CType(BLookUpEditSklad.EditValue, tSklad).Oid
    Dim Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", sklOid))
    If Sklad Is Nothing Then
      Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
    End If

    Dim Karta As tKarta = Nothing

    ' Cards are matched on catalog number plus warehouse number, so the same catalog number in two
    ' warehouses gives two separate cards.
    Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", VykazCislo, Sklad.Cislo))
    If Karta Is Nothing Then
      ' Catalog number "." is a catch-all: instead of creating a new card, the row falls back to
      ' the "." card of warehouse "00".
      If VykazCislo = "." Then
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
      Else
        Karta = ZalozKartuCislo(pRiadok, Uow, Sklad, FakPok, Nothing)
      End If
    Else
    End If

    Dim KOid As Guid = Karta.Oid
    Dim HOid As Guid = OasisHlavicka.Oid
    Dim JeToprUnik As Boolean = True
    ' Both branches create a new item bound to the header; they differ only in the order in which
    ' the note and card are set.
    If opakovane = "stary" Then
      If JeToprUnik Then
        np = New tPolFS(Uow)
        np.SetDokladFenrevel(OasisHlavicka)
        np.SkladKarta = Karta
        np.Poznamka = ObalPoznamkuDoRtfVeci(VykazJe_pojazd)
      Else
      End If
    Else
      np = New tPolFS(Uow)
      np.SetDokladFenrevel(OasisHlavicka)
      np.Poznamka = ObalPoznamkuDoRtfVeci(VykazJe_pojazd)
      np.SkladKarta = Karta
    End If

    NastavMj(Uow, Karta.Katalog, np, VykazMj)
    np.DphSadzba = DajDphSadzbu(Uow, VykazSadzba)
    ' A missing or zero rate defaults to 20; for example, column 12 holding 0 gives a rate object
    ' with Percento 0, which is replaced by the 20 rate.
    If np.DphSadzba Is Nothing OrElse np.DphSadzba.Percento = 0 Then
      np.DphSadzba = DajDphSadzbu(Uow, 20)
    End If
    np.Prijem = VykazMnozstvo
    np.Prijem_mj = VykazMnozstvo
    np.CenaBezDph = VykazCena
    ' The price calculation takes the rate read from column 12 and treats CenaBezDph as the net
    ' basis with standard rounding.
    PrepoctyOasis.VypocitajCenyZdola(np.CenaBezDph, np.CenaDph, VykazSadzba, eCharakterCeny.bezDPH, eZaokruhlenie.standard, False)
    ' This assignment sets the note that remains, column 15, whatever was set in the branch above.
    np.Poznamka = ObalPoznamkuDoRtfVeci(VykazJe_pojazd)
    OpravData(np, OasisHlavicka, pRiadok)
    Return np
  End Function
  ''' <summary>
  ''' Same column layout and card resolution as VytvorPolozkuPI, but for a PE header.
  ''' </summary>
  Private Function VytvorPolozkuPE(Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladPE, ByVal FakPok As String) As tPolFS
    Dim np As tPolFS = Nothing
    Dim polozka As String() = pRiadok.Split(";"c)
    Dim VykazCislo As String = polozka(7) ' Vyk=Výkazové číslo
    Dim VykazPozn As String = polozka(8)
    Dim VykazMnozstvo As Decimal = polozka(9).ToDecimal()
    Dim VykazMj As String = polozka(10)
    Dim VykazCena As Decimal = polozka(11).ToDecimal()
    Dim VykazPoplatky As Decimal = polozka(13).ToDecimal()
    Dim VykazSadzba As Decimal = polozka(12).ToDecimal()
    Dim VykazJe_brz As String = polozka(14)
    Dim VykazJe_pojazd As String = polozka(15)

    Dim sklOid As Guid = CType(BLookUpEditSklad.EditValue, tSklad).Oid
    Dim Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", sklOid))
    If Sklad Is Nothing Then
      Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
    End If

    Dim Karta As tKarta = Nothing

    Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", VykazCislo, Sklad.Cislo))
    If Karta Is Nothing Then
      If VykazCislo = "." Then
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
      Else
        Karta = ZalozKartuCislo(pRiadok, Uow, Sklad, FakPok, Nothing)
      End If
    Else
    End If

    Dim KOid As Guid = Karta.Oid
    Dim HOid As Guid = OasisHlavicka.Oid
    Dim JeToprUnik As Boolean = True
    If opakovane = "stary" Then
      If JeToprUnik Then
        np = New tPolFS(Uow)
        np.SetDokladFenrevel(OasisHlavicka)
        np.SkladKarta = Karta
        ' The note set here and in the else branch is later replaced by column 15.
        np.Poznamka = ObalPoznamkuDoRtfVeci("Dopísaná nová.")
      Else
      End If
    Else
      np = New tPolFS(Uow)
      np.SetDokladFenrevel(OasisHlavicka)
      np.Poznamka = ObalPoznamkuDoRtfVeci("Prvý import")
      np.SkladKarta = Karta
    End If

    NastavMj(Uow, Karta.Katalog, np, VykazMj)
    np.DphSadzba = DajDphSadzbu(Uow, VykazSadzba)
    If np.DphSadzba Is Nothing OrElse np.DphSadzba.Percento = 0 Then
      np.DphSadzba = DajDphSadzbu(Uow, 20)
    End If
    ' Quantity goes to Prijem (receipt), and the unit quantity gets the same value with no
    ' conversion.
    np.Prijem = VykazMnozstvo
    np.Prijem_mj = VykazMnozstvo
    np.CenaBezDph = VykazCena
    PrepoctyOasis.VypocitajCenyZdola(np.CenaBezDph, np.CenaDph, VykazSadzba, eCharakterCeny.bezDPH, eZaokruhlenie.standard, False)
    np.Poznamka = ObalPoznamkuDoRtfVeci(VykazJe_pojazd)

    OpravData(np, OasisHlavicka, pRiadok)
    Return np
  End Function

  ''' <summary>
  ''' Builds an offer item from a differently shaped row. Column 4 is the catalog number, column 6
  ''' the net price, column 7 the unit, column 8 the quantity, and columns 10 and 11 feed the note.
  ''' </summary>
  Private Function VytvorPolozkuCenpo(Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladCP, ByVal FakPok As String) As tPolCPCD
    Dim np As tPolCPCD = Nothing
    Dim VykazCislo As String = ""
    Dim VykazPozn As String = ""
    Dim polozka As String() = pRiadok.Split(";"c)
    Dim VykazReg As String = polozka(4)
    ' An empty catalog number becomes ".", which steers the lookup below to the catch-all card.
    VykazCislo = If(VykazReg <> "", VykazReg, ".")
    VykazPozn = ChrTran(polozka(6), ".", ",")

    Dim sklOid As Guid = CType(BLookUpEditSklad.EditValue, tSklad).Oid
    Dim Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", sklOid))
    If Sklad Is Nothing Then
      Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
    End If

    Dim Karta As tKarta = Nothing

    Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", VykazCislo, Sklad.Cislo))
    If Karta Is Nothing Then
      If VykazCislo = "." Then
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
      Else
        Karta = ZalozKartuCislo(pRiadok, Uow, Sklad, FakPok, Nothing)
      End If
    Else
    End If

    Dim KOid As Guid = Karta.Oid

    Dim HOid As Guid = OasisHlavicka.Oid
    Dim JeToprUnik As Boolean = True
    If opakovane = "stary" Then
      If JeToprUnik Then
        np = New tPolCPCD(Uow)
        np.SetDokladFenrevel(OasisHlavicka)
        np.SkladKarta = Karta
        np.Poznamka = ObalPoznamkuDoRtfVeci("Dopísaná nová.")
      Else
      End If
    Else
      np = New tPolCPCD(Uow)
      np.SetDokladFenrevel(OasisHlavicka)
      np.Poznamka = ObalPoznamkuDoRtfVeci("Prvý import")
      np.SkladKarta = Karta
    End If

    ' This note, built from columns 10 and 11, replaces the one set in the branch above; for
    ' example, "x" and "30" give " (pozn.: x, splatnosť: 30)".
    np.Poznamka = ObalPoznamkuDoRtfVeci($" (pozn.: {polozka(10)}, splatnosť: {polozka(11)})")
    NastavMj(Uow, Karta.Katalog, np, polozka(7))
    ' The rate comes from the card's catalog entry, not from the row, with the same fallback to 20
    ' when missing or zero.
    np.DphSadzba = Karta.Katalog.DphSadzba
    If np.DphSadzba Is Nothing OrElse np.DphSadzba.Percento = 0 Then
      np.DphSadzba = DajDphSadzbu(Uow, 20)
    End If
    ' Dots become commas before Convert.ToDecimal, which parses with the current culture; under a
    ' comma-decimal culture, "12.5" becomes "12,5" and parses as 12.5.
    np.Vydaj = Convert.ToDecimal(ChrTran(polozka(8), ".", ","))
    np.Vydaj_mj = Convert.ToDecimal(ChrTran(polozka(8), ".", ","))
    np.CenaBezDph = polozka(6).ToDecimal
    ' Unlike the received items, the price calculation uses the resolved rate object's Percento,
    ' so the defaulted 20 applies here.
    PrepoctyOasis.VypocitajCenyZdola(np.CenaBezDph, np.CenaDph, np.DphSadzba.Percento, eCharakterCeny.bezDPH, eZaokruhlenie.standard, False)
    OpravData(np, OasisHlavicka, pRiadok)
    Return np
  End Function

  ''' <summary>
  ''' Takes an already split row. Column 3 is the catalog number, 6 the quantity, 7 the unit, 8 the
  ''' net price, 9 the rate and 12 the note; columns 4, 5 and 10 are read but not used.
  ''' </summary>
  Private Function VytvorPolozkuVI(Uow As UnitOfWorkEcoSun, doklad As tDokladVI, stlpce As String(), riadok As String) As tPolFS

    Dim nps As tPolFS = Nothing
    Dim VykazCislo As String = stlpce(3) '' vyk=výkazové číslo
    Dim VykazPozn As String = stlpce(5)
    Dim VykazMnozstvo As String = stlpce(6)
    Dim VykazMj As String = stlpce(7)
    Dim CisloKartAltMj As String = stlpce(4)
    Dim CenaBezDph As String = stlpce(8)
    Dim VykazSadzba As String = stlpce(9)
    Dim JeJeduciStroj As String = stlpce(10)
    Dim CisloJednejKarty As String = stlpce(12)
    Dim SkladOid As Guid = ParamSkladOid
    Dim Sklad As tSklad = ParamSklad(Uow)

    ' The card is matched by warehouse object identity through a LINQ query, rather than by
    ' warehouse number as in the other builders.
    Dim Karta As tKarta = New XPQuery(Of tKarta)(Uow).Where(Function(k) k.Sklad Is Sklad AndAlso k.Katalog.Cislo = VykazCislo).FirstOrDefault()
    If Karta Is Nothing Then
      If Not VykazCislo = "." Then
        ' For a new card, the whole column array is passed along with "VI" and an empty row
        ' string.
        Karta = ZalozKartuCislo(String.Empty, Uow, Sklad, "VI", stlpce)
      Else
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
      End If
    Else
    End If

    Dim JeToprUnik As Boolean = True
    If opakovane = "stary" Then
      If JeToprUnik Then
        nps = New Data.tPolFS(Uow)
        nps.SetDokladFenrevel(doklad)
        nps.SkladKarta = Karta
      Else
      End If
    Else
      nps = New Data.tPolFS(Uow)
      nps.SetDokladFenrevel(doklad)
      nps.SkladKarta = Karta
    End If

    NastavMj(Uow, Karta.Katalog, nps, stlpce(7))
    nps.DphSadzba = Karta.Katalog.DphSadzba
    If nps.DphSadzba Is Nothing OrElse nps.DphSadzba.Percento = 0 Then
      nps.DphSadzba = DajDphSadzbu(Uow, 20)
    End If
    ' Quantity goes to Vydaj (issue), not Prijem, because this is an outgoing document.
    nps.Vydaj = VykazMnozstvo.ToDecimal
    nps.Vydaj_mj = VykazMnozstvo.ToDecimal
    nps.CenaBezDph = CenaBezDph.ToDecimal
    ' The VAT calculation uses column 9 parsed as decimal, while the stored rate object comes from
    ' the catalog.
    PrepoctyOasis.VypocitajCenyZdola(nps.CenaBezDph, nps.CenaDph, VykazSadzba.ToDecimal, eCharakterCeny.bezDPH, eZaokruhlenie.standard, False)
    nps.Poznamka = ObalPoznamkuDoRtfVeci(CisloJednejKarty)
    OpravData(nps, doklad, riadok)

    Return nps
  End Function
#End Region


End Class
End Namespace
