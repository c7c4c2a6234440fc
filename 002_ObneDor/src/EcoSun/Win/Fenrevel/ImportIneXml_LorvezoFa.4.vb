' Imports invoice data read from XML into accounting business objects.
' VytvorHlavickuXMLPredfaktura reads one document node and finds or creates the partner
' organization and its address. It then reuses or creates the document matched by Cis_Fak, picks
' the document type from digits of that number, parses dates and maps the payment form.
' VytvorKontaciu adds one posting line to a header that already has DatumDanPln, CisloFa, Ucet and
' DruhUctDokladu set. Both rely on the form's unit of work, and the header method also reads the
' form's xmlDoc and BLookUpEditTypDokladu.
Option Compare Text
Option Strict On
Option Explicit On

Imports DevExpress.Xpo.DB
Imports System.Runtime
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
    Inherits bXtraForm

#Region "Vytvorenie hlavičky a účtovania"
  ''' <summary>
  ''' Builds one posting line and returns it after adding it to the header's KontacieFA. Example
  ''' with CenaDph 120 and CenaBezDph 100: "MD"/"Zaklad" debits account 32410 by 120, and "MD" with
  ''' any other second argument debits 324343 by 20. Any other side with "Zaklad" credits the
  ''' header's account by 120, and otherwise credits 34320 by 20.
  ''' </summary>
  Private Function VytvorKontaciu(ByVal louw As UnitOfWorkEcoSun, ByVal hladamePol As tPolFS, ByVal lOasisHlavicka As tDokladVE, ByVal MdDl As String, ByVal ZakladDph As String) As tKontacia
    Dim lKontacia As New tKontacia(luow)

    ' Because of Option Compare Text, "md" or "Md" also selects the debit side.
    If MdDl = "MD" Then
      If ZakladDph = "Zaklad" Then
        lKontacia.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(tDennikBase_.Ucet.FormatFilter, "32410"))
        lKontacia.MaDat = hladamePol.CenaDph
      Else
        lKontacia.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(tDennikBase_.Ucet.FormatFilter, "324343"))
        ' The VAT amount is the gross price minus the net price.
        lKontacia.MaDat = hladamePol.CenaDph - hladamePol.CenaBezDph
      End If
      lKontacia.Dal = 0
    Else
      If ZakladDph = "Zaklad" Then
        lKontacia.Ucet = lOasisHlavicka.Ucet
        lKontacia.Dal = hladamePol.CenaDph
      Else
        lKontacia.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(tDennikBase_.Ucet.FormatFilter, "34320"))
        lKontacia.Dal = hladamePol.CenaDph - hladamePol.CenaBezDph
      End If
      lKontacia.MaDat = 0
    End If


    lKontacia.Datum = lOasisHlavicka.DatumDanPln
    lKontacia.CisloDokladu = lOasisHlavicka.CisloFa
    lKontacia.Poznamka = hladamePol.Poznamka
    lKontacia.DokladFA = lOasisHlavicka
    lKontacia.DruhDokladu = lOasisHlavicka.DruhUctDokladu
    ' In a calendar year the period is the month of DatumDanPln; otherwise the application year
    ' maps the date to a period number, and a date it cannot map gives period 0.
    Dim lCisloObdobia As Integer
    If louw.AplikaciaData.ROT.AppRok.JeKalendarny Then
      lKontacia.ObdobieMesiac = lOasisHlavicka.DatumDanPln.Month
    Else
      If louw.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lOasisHlavicka.DatumDanPln, lCisloObdobia) Then
        lKontacia.ObdobieMesiac = lCisloObdobia
      Else
        lKontacia.ObdobieMesiac = 0
      End If
    End If
    lOasisHlavicka.KontacieFA.Add(lKontacia)

    Return lKontacia
  End Function

#End Region
  ''' <summary>
  ''' Returns Nothing when Id_Organ is empty; the elements read with InnerText directly, such as
  ''' Id_Organ, Naz_Organ1, Psc, Cis_Fak and the date elements, must exist or a
  ''' NullReferenceException follows.
  ''' </summary>
  Private Function VytvorHlavickuXMLPredfaktura(ByVal louw As UnitOfWorkEcoSun, listDataPackDoklad0 As XmlNode, ByVal odkial As String) As tDokladODPFV

    Dim IcoOrganizacie As String = listDataPackDoklad0.Item("Id_Organ").InnerText
    Dim NazovOrganizacie As String = listDataPackDoklad0.Item("Naz_Organ1").InnerText
    If IcoOrganizacie.IsEmpty Then
      Return Nothing
    End If
    Dim lOrganizacia As tOrganizacia
    Dim lAdresa As tAdresa = Nothing
    Dim lStat As tStat = Nothing
    ' The organization is matched by name, not by Id_Organ; a match is reused as is and none of
    ' its fields are updated from the XML.
    lOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(tOrganizaciaBase_.Nazov.FormatFilter, NazovOrganizacie))

    If lOrganizacia Is Nothing Then  '---------tu dame novu organizaciu ak ina nebola najdena
      lOrganizacia = New tOrganizacia(luow)
      lOrganizacia.IdOrganizacie = IcoOrganizacie
      lOrganizacia.PoznamkaText = "Import Lorvezo"
      lOrganizacia.Nazov = NazovOrganizacie
      ' Names of 50 or more characters are cut to 45, so a 60-character name gives 45 characters
      ' and a 49-character name is kept whole.
      lOrganizacia.SkratenyNazov = If(NazovOrganizacie.Length < 50, NazovOrganizacie, NazovOrganizacie.Substring(0, 45))
      If listDataPackDoklad0.Item("Ico_Organ") Is Nothing = False Then
        lOrganizacia.ICO = listDataPackDoklad0.Item("Ico_Organ").InnerText
      Else
        lOrganizacia.ICO = ""
      End If
      If listDataPackDoklad0.Item("Dic_Organ") Is Nothing = False Then
        lOrganizacia.DIC = listDataPackDoklad0.Item("Dic_Organ").InnerText
        ' The VAT ID is the DIC with "SK" in front, so DIC 1234567890 gives SK1234567890.
        lOrganizacia.ICDPH = "SK" & "" & lOrganizacia.DIC
      End If

      lOrganizacia.TypPartnera = EnumTypPartnera._1_Partner
      lOrganizacia.Poznamka = "Lorvezo import"
      ' Fyz_Osoba codes 10, 20 and 30 map to legal person, sole trader and non-business; any other
      ' code or a missing element leaves the subject unspecified.
      If listDataPackDoklad0.Item("Fyz_Osoba") Is Nothing = False Then
        If listDataPackDoklad0.Item("Fyz_Osoba").InnerText = "10" Then
          lOrganizacia.PravnySubjekt = EnumPravnySubjekt._2_Podnikatel_právnická_osoba
        ElseIf listDataPackDoklad0.Item("Fyz_Osoba").InnerText = "20" Then
          lOrganizacia.PravnySubjekt = EnumPravnySubjekt._1_Podnikatel_fyzická_osoba
        ElseIf listDataPackDoklad0.Item("Fyz_Osoba").InnerText = "30" Then
          lOrganizacia.PravnySubjekt = EnumPravnySubjekt._0_Nepodnikatel
        Else
          lOrganizacia.PravnySubjekt = EnumPravnySubjekt._100_Nezadané
        End If
      Else
        lOrganizacia.PravnySubjekt = EnumPravnySubjekt._100_Nezadané
      End If

      ' The one new address serves as both billing and postal address and is also added to the
      ' organization's address list.
      lAdresa = New tAdresa(luow)

      If listDataPackDoklad0.Item("Psc").InnerText.IsEmpty Then
      Else
        lAdresa.PSC = listDataPackDoklad0.Item("Psc").InnerText
      End If

      lAdresa.PSC = listDataPackDoklad0.Item("Psc").InnerText
      lAdresa.Ulica = listDataPackDoklad0.Item("Ulice1").InnerText
      lAdresa.Mesto = listDataPackDoklad0.Item("Misto").InnerText
      If listDataPackDoklad0.Item("Stat").InnerText.IsEmpty = True Then
        lStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(tStat_.Skratka3.FormatFilter, "SVK"))
      Else
        ' A country code not found by its three-letter abbreviation leaves the address without a
        ' country.
        lStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(tStat_.Skratka3.FormatFilter, listDataPackDoklad0.Item("Stat").InnerText))
        If lStat Is Nothing = True Then
          lAdresa.Stat = Nothing
        Else
          lAdresa.Stat = lStat
        End If
      End If

      lOrganizacia.FakturacnaAdresa = lAdresa
      lOrganizacia.PostovaAdresa = lAdresa
      lOrganizacia.Adresy.Add(lAdresa)

    End If


    ' A document whose external number equals Cis_Fak is reused, so importing the same file again
    ' updates that document instead of adding a second one.
    Dim lOasisDaLdoklad0 = luow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(tDokladOPF_.CisloExternejOBJ.FormatFilter, listDataPackDoklad0.Item("Cis_Fak").InnerText))
    If lOasisDaLdoklad0 Is Nothing Then
      lOasisDaLdoklad0 = New tDokladODPFV(louw)
      lOasisDaLdoklad0.Oid = Guid.NewGuid
      ' CInt throws InvalidCastException when Cis_Fak is not numeric, so only numeric invoice
      ' numbers can create a new document.
      lOasisDaLdoklad0.CisloPF = CInt(listDataPackDoklad0.Item("Cis_Fak").InnerText)
      lOasisDaLdoklad0.CisloExternejOBJ = listDataPackDoklad0.Item("Cis_Fak").InnerText
      lOasisDaLdoklad0.VS = listDataPackDoklad0.Item("Cis_Fak").InnerText
      lOasisDaLdoklad0.VS_OBJ = listDataPackDoklad0.Item("Cis_Fak").InnerText
    Else
    End If

    ' These partner fields are overwritten on both new and reused documents.
    lOasisDaLdoklad0.Organizacia = lOrganizacia
    lOasisDaLdoklad0.OrganizaciaNazov = lOrganizacia.Nazov
    lOasisDaLdoklad0.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
    lOasisDaLdoklad0.AdresaDorucenia = lOrganizacia.FakturacnaAdresa
    lOasisDaLdoklad0.ICDPH = lOrganizacia.ICDPH
    lOasisDaLdoklad0.Poznamka = listDataPackDoklad0.Item("Uzi_Dat").InnerText
    ' Poznamka2 holds the XML file's base URI unless a Zakazka element is present, which then
    ' replaces it.
    lOasisDaLdoklad0.Poznamka2 = Me.xmlDoc.BaseURI
    If listDataPackDoklad0.Item("Zakazka") IsNot Nothing Then
      lOasisDaLdoklad0.Poznamka2 = listDataPackDoklad0.Item("Zakazka").InnerText
    End If

    'nastavenie typu dokladu
    Dim lTyp As tDokladTyp
    Dim lTypRiadok As String
    Dim lTypRia As String
    Dim DocID As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
    ' For numbers longer than five characters the type comes from characters at zero-based
    ' positions 2 and 3: "1201..." gives "200-K". For "09" the second code starts at position 3,
    ' which is the "9" of "09", so only codes 92 to 99 can match; "1209477" reads "94" and gives
    ' "200-B".
    If listDataPackDoklad0.Item("Cis_Fak").InnerText.Length > 5 Then
      lTypRiadok = "88"
      lTypRiadok = listDataPackDoklad0.Item("Cis_Fak").InnerText.Substring(2, 2)
      Select Case lTypRiadok
        Case "01"
          lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-K"))
        Case "10"
          lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-M"))
        Case "09"
          lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-M"))
          lTypRia = listDataPackDoklad0.Item("Cis_Fak").InnerText.Substring(3, 2)
          Select Case lTypRia
            Case "93"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "400-RENNOLOR1"))
            Case "99"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "400-MAZDA1"))
            Case "97"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "400-RENNOLOR1"))
            Case "98"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "400-MAZDA1"))
            Case "96"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-KB"))
            Case "95"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-MB"))
            Case "94"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-B"))
            Case "92"
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-VV"))
            Case Else
              lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-00"))
          End Select
        Case Else
          lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-00"))
      End Select
    Else
      ' Numbers of five characters or fewer, like unknown codes, get type "200-00".
      lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp_.Kod.FormatFilter, "200-00"))
    End If


    ' The chosen type code must exist in the database, since lTyp.DruhUctDokladuFA and lTyp.Ucet
    ' are read below.
    lOasisDaLdoklad0.Typ = lTyp

    ' Dates use the exact pattern dd.MM.yyyy, so text in any other pattern throws FormatException.
    lOasisDaLdoklad0.DatumV = System.DateTime.ParseExact(listDataPackDoklad0.Item("Dat_Pr_Od").InnerText, "dd.MM.yyyy", Nothing)
    ' With "Z", the document date and tax date come from Dat_Zd_Pl, and with "R", DatumV also
    ' becomes the document and dispatch date. Any other value leaves those dates untouched.
    If odkial = "Z" Then

      lOasisDaLdoklad0.Datum = System.DateTime.ParseExact(listDataPackDoklad0.Item("Dat_Zd_Pl").InnerText, "dd.MM.yyyy", Nothing)
      lOasisDaLdoklad0.DatumDanPln = System.DateTime.ParseExact(listDataPackDoklad0.Item("Dat_Zd_Pl").InnerText, "dd.MM.yyyy", Nothing)
    End If
    If odkial = "R" Then
      lOasisDaLdoklad0.Datum = lOasisDaLdoklad0.DatumV
      lOasisDaLdoklad0.DatumExpedicie = lOasisDaLdoklad0.DatumV
    End If
    lOasisDaLdoklad0.DatumSplatnosti = System.DateTime.ParseExact(listDataPackDoklad0.Item("Dat_Splat").InnerText, "dd.MM.yyyy", Nothing)
    lOasisDaLdoklad0.DruhUctDokladu = lTyp.DruhUctDokladuFA

    Dim lFormaUhrady As eFormaUhrady
    ' P maps to card and B to cash; any other or empty value gives an unspecified payment form.
    Select Case listDataPackDoklad0.Item("Zp_Platby").InnerText
      Case "P"
        lFormaUhrady = eFormaUhrady._10_Karta
      Case "B"
        lFormaUhrady = eFormaUhrady._0_Hotovost
      Case Else
        lFormaUhrady = eFormaUhrady._99_Neurcena
    End Select
    lOasisDaLdoklad0.FormaUhrady = lFormaUhrady
    lOasisDaLdoklad0.PF = True
    'ak je v cudzej mene prepocitam
    If lOasisDaLdoklad0.Mena Is Nothing = False Then
      If lOasisDaLdoklad0.Mena.KodMeny <> "EUR" Then
        lOasisDaLdoklad0.Kurz = lOasisDaLdoklad0.Mena.DajKurzPreDatum(lOasisDaLdoklad0.DatumDanPln)
        lOasisDaLdoklad0.KurzDph = lOasisDaLdoklad0.Kurz
        lOasisDaLdoklad0.ZadavatVCudzejMene = True
      Else
      End If
    End If

    If listDataPackDoklad0.Item("Ucet") IsNot Nothing Then
    Else
    End If
    ' The document's account always comes from the chosen type, whatever the XML holds.
    lOasisDaLdoklad0.Ucet = lTyp.Ucet


    Return lOasisDaLdoklad0

  End Function
End Class
End Namespace
