' Builds invoice documents and their items inside a unit of work from tab-separated text rows,
' reading only the first CR-terminated line of each row string and taking fields by column index.
' VytvorHlavickuTxtFakturaPE finds or creates the partner organization and skips an invoice whose
' VS already exists for that partner. It then fills the header and, when the header row carries an
' amount in column 15, passes the row on to add a correction item. Each item builder creates one
' tPolFS, attaches it to the given header through SetDokladFenrevel and appends it to the header's
' Polozky. The stock card comes from BLookUpEditKarta when that editor holds a matching Oid.
' Option Compare Text makes the string tests below, including the Select Case codes,
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Model
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneTxtKrosOmega
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Pomocne"

    ''' <summary>
    ''' Returns the new header, or Nothing when an invoice with the same VS already exists for the
    ''' organization or when the own organization has no main bank account. Column 1 supplies the
    ''' invoice number, VS and CisloKV, column 4 the issue date and column 5 the due date.
    ''' </summary>
    Private Function VytvorHlavickuTxtFakturaPE(ria As String, ByVal Uow As UnitOfWorkEcoSun) As tDokladPE

        Dim pouzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        Dim organizacia As tOrganizacia = Nothing

        ' The partner is looked up by ICO from column 3 when that column is filled; otherwise it
        ' is matched by the name in column 2.
        If ria.Split(ChrW(13))(0).Split(ChrW(9))(3) <> "" Then
            organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "ICO"), ria.Split(ChrW(13))(0).Split(ChrW(9))(3)))

        Else
            organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Nazov"), ria.Split(ChrW(13))(0).Split(ChrW(9))(2)))

        End If


        ' For an unknown partner, create it from the row with name, ICO and DIC (column 27), plus
        ' one address from columns 24 to 26 that serves as both billing and postal address.
        If organizacia Is Nothing Then
            organizacia = New tOrganizacia(Uow)
            organizacia.Nazov = ria.Split(ChrW(13))(0).Split(ChrW(9))(2)
            organizacia.ICO = ria.Split(ChrW(13))(0).Split(ChrW(9))(3)
            organizacia.DIC = ria.Split(ChrW(13))(0).Split(ChrW(9))(27)


            Dim adresa As New tAdresa(Uow)
            adresa.Ulica = ria.Split(ChrW(13))(0).Split(ChrW(9))(24)
            adresa.PSC = ria.Split(ChrW(13))(0).Split(ChrW(9))(25)
            adresa.Mesto = ria.Split(ChrW(13))(0).Split(ChrW(9))(26)


            Dim stat As tStat = Nothing
            Dim vsSkratka2 As String = ""

            ' vsSkratka2 is empty at this point, so the country code used is SK. A non-empty
            ' column 27 gives ICDPH as SK followed by the DIC, e.g. DIC 123 gives SK123.
            If vsSkratka2.IsEmpty Then
                vsSkratka2 = "SK"

                If ria.Split(ChrW(13))(0).Split(ChrW(9))(27) = "" Then
                Else
                    organizacia.ICDPH = "SK" & ria.Split(ChrW(13))(0).Split(ChrW(9))(27)
                End If
            End If

            ' When no country with Skratka2 SK exists, the address is left without a country.
            stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), vsSkratka2))

            If stat Is Nothing Then
                adresa.Stat = Nothing
            Else
                adresa.Stat = stat
            End If

            organizacia.FakturacnaAdresa = adresa
            organizacia.PostovaAdresa = adresa
            organizacia.Adresy.Add(adresa)

            organizacia.TypPartnera = EnumTypPartnera.Obe
            ' Every organization created here gets partner type Obe. An empty ICO marks it as a
            ' natural person, otherwise it is a legal entity.
            If (organizacia.ICO.IsEmpty) Then
                organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
            Else
                organizacia.PravnySubjekt = EnumPravnySubjekt.PravnickaOsoba


            End If

        Else
            ' For an existing partner, only a non-empty column 27 updates ICDPH and DIC; an empty
            ' column leaves the stored values as they are.
            If ria.Split(ChrW(13))(0).Split(ChrW(9))(27) = "" Then
            Else
                organizacia.ICDPH = "SK" & ria.Split(ChrW(13))(0).Split(ChrW(9))(27)
                organizacia.DIC = ria.Split(ChrW(13))(0).Split(ChrW(9))(27)
            End If

        End If

        ' Duplicate guard: the VS from column 1 together with the resolved organization identifies
        ' an already imported invoice, so re-importing the same file skips it.
        Dim Oasis As tDokladPE = Uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ? and {1}=? ", "VS", "Organizacia"), ria.Split(ChrW(13))(0).Split(ChrW(9))(1), organizacia))
        If Oasis IsNot Nothing Then
            'Ak faktura uz existuje - preskoc ju.
            Return Nothing
        End If

        Oasis = New tDokladPE(Uow)

        ' When column 20 is filled it becomes the document number and marks the invoice as a
        ' delivery note too. CInt throws on non-numeric text there and in column 1.
        Oasis.Oid = Guid.NewGuid
        Oasis.FA = True
        If ria.Split(ChrW(13))(0).Split(ChrW(9))(20) = "" Then
        Else
            Oasis.Cislo = CInt(ria.Split(ChrW(13))(0).Split(ChrW(9))(20))
            Oasis.DL = True
        End If
        Oasis.CisloFa = CInt(ria.Split(ChrW(13))(0).Split(ChrW(9))(1))
        Oasis.CisloKV = ria.Split(ChrW(13))(0).Split(ChrW(9))(1)
        Oasis.VS = ria.Split(ChrW(13))(0).Split(ChrW(9))(1)
        Oasis.Organizacia = organizacia
        Oasis.OrganizaciaNazov = organizacia.Nazov
        Oasis.ICDPH = organizacia.ICDPH
        If organizacia.FakturacnaAdresa IsNot Nothing Then Oasis.FakturacnaAdresa = Oasis.Organizacia.FakturacnaAdresa
        ' Dates must be in dd.MM.yyyy form, otherwise ParseExact throws FormatException. The
        ' column 4 date is also copied into DatumDanPln and DatumV.
        Oasis.Datum = DateTime.ParseExact(ria.Split(ChrW(13))(0).Split(ChrW(9))(4), "dd.MM.yyyy", Nothing)
        Oasis.DatumDanPln = DateTime.ParseExact(ria.Split(ChrW(13))(0).Split(ChrW(9))(4), "dd.MM.yyyy", Nothing)
        Oasis.DatumV = DateTime.ParseExact(ria.Split(ChrW(13))(0).Split(ChrW(9))(4), "dd.MM.yyyy", Nothing)
        Oasis.DatumSplatnosti = DateTime.ParseExact(ria.Split(ChrW(13))(0).Split(ChrW(9))(5), "dd.MM.yyyy", Nothing)

        ' Column 18 picks which editor supplies the document type: OF uses BLookUpEditTypDokladu,
        ' zOF uses BLookUpEditTypDokladuEU, and any other value uses BLookUpEditTypDokladuEUmimo.
        Dim vpIsOf As String = ria.Split(ChrW(13))(0).Split(ChrW(9))(18)
        Dim vpOidDokladTyp As Guid

        If vpIsOf = "OF" Then
            vpOidDokladTyp = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

        ElseIf vpIsOf = "zOF" Then
            vpOidDokladTyp = CType(BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid

        Else
            vpOidDokladTyp = CType(BLookUpEditTypDokladuEUmimo.EditValue, tDokladTyp).Oid
        End If

        ' Re-reads the chosen type inside this unit of work by Oid. If no type is found, it falls
        ' back to the type whose Kod is 200-00.
        Dim typ As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), vpOidDokladTyp))

        If (typ Is Nothing) Then typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))


        ' The main bank account is fetched by key through Uow, so the header refers to an object
        ' of this unit of work rather than to the instance held by the global settings.
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet IsNot Nothing Then

            Dim hlavnyUcet As tBankovyUcet = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
            Oasis.VlastnyBU = Uow.GetObjectByKey(Of tBankovyUcet)(hlavnyUcet.Oid)

        Else
            ' Info.Zakaz shows the message, and the header is abandoned by returning Nothing.
            Call Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Return Nothing
        End If

        Oasis.Typ = typ

        Oasis.FA = True
        ' DL is recomputed from Cislo, so it ends up true only when column 20 gave a nonzero
        ' number.
        If Oasis.Cislo <> 0 Then
            Oasis.DL = True
        Else
            Oasis.DL = False
        End If

        ' A nonzero header amount in column 15 adds a correction item built from the same row. The
        ' decimal point is turned into a comma before parsing, and 0.00 or 0 adds nothing.
        If Convert.ToDecimal((Retazce.ChrTran(ria.Split(ChrW(13))(0).Split(ChrW(9))(15), ".", ","))) <> 0 Then
            'ak je na hlavicke suma - bud je suma a pod nou iba 1 riadok 
            Call VytvorPolozkuTxtKorekciaPE(ria, Oasis, Uow)
        End If

        Return Oasis

    End Function

    ''' <summary>
    ''' Builds one item for a tDokladVE header. Column 1 is the name, 2 the quantity, 3 the unit
    ''' code, 4 the unit price without VAT, 5 the VAT code, 10 the note, and 13 and 14 the account.
    ''' The header must also be a tDokladFS, because the item is appended through that cast.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFaktura(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladVE, ByVal Uow As UnitOfWorkEcoSun)
        Dim Polozka As tPolFS = Nothing

        Polozka = New tPolFS(Uow)  'NAKUPNA
        Polozka.SetDokladFenrevel(pOasisHlavicka)

        Dim vsSklad As String = "00"
        Dim vsKatalog As String = "."
        Dim sklad As tSklad

        sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), vsSklad))

        'Ina karta pokial sa neupresnu vyhladanim podla EAN pred tym...
        Dim karta As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), vsKatalog, vsSklad))
        ' The card chosen in BLookUpEditKarta takes precedence. When the editor value matches no
        ' card Oid, the card with catalog number "." in warehouse 00 is used.
        Dim kartaOid As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), BLookUpEditKarta.EditValue))
        If kartaOid IsNot Nothing Then
            Polozka.SkladKarta = kartaOid
        Else
            Polozka.SkladKarta = karta
        End If

        ' Names longer than 100 characters are cut to their first 99.
        If pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(1).Length > 100 Then
            Polozka.Nazov = pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(1).Substring(0, 99)
        Else
            Polozka.Nazov = pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(1)

        End If
        Polozka.Poznamka = Retazce.Text2Rtf(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(10))
        ' The unit comes from column 3 by Kod. An unknown code falls back to the MJ of the item's
        ' catalog, which depends on the card assigned above.
        Dim mj As tMJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(3)))
        If mj IsNot Nothing Then
            Polozka.MJ = mj
        Else
            Polozka.MJ = Polozka.Katalog.MJ

        End If


        Polozka.DphSadzba = Polozka.SkladKarta.DphSadzba

        ' Every branch replaces the card's rate: V selects the base rate, N the reduced rate, Y
        ' the 5 percent rate and anything else 0 percent. A rate missing from the database leaves
        ' DphSadzba as Nothing, and the gross price line then fails.
        Select Case pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(5)
            Case "V"
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
            Case "N"
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH))
            Case "Y"
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 5))
            Case Else
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))

        End Select


        ' ChrTran swaps the decimal point for a comma before Convert.ToDecimal parses with the
        ' current culture, so 2.5 is read as 2,5.
        Polozka.Vydaj = Convert.ToDecimal((Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(2), ".", ",")))
        Polozka.Vydaj_mj = Convert.ToDecimal((Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(2), ".", ",")))

        Polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(4), ".", ","))
        ' The gross unit price is net times (100 + rate) / 100; e.g. 50 at 10 percent gives 55.
        Polozka.CenaDph = Polozka.CenaBezDph * (100 + Polozka.DphSadzba.Percento) / 100


        ' A negative price becomes a positive price with a negated quantity. For example, quantity
        ' 2 at -10 becomes quantity -2 at 10, keeping the line total at -20. Vydaj_mj keeps its
        ' original sign.
        If Polozka.CenaBezDph < 0 Then
            'Ak polozka ma zapornu cenu - negujeme vydaj - potrebne aby centový rozdiel na fa fungoval...
            Polozka.Vydaj = Polozka.Vydaj * -1
            Polozka.CenaBezDph = Math.Abs(Polozka.CenaBezDph)
            Polozka.CenaDph = Math.Abs(Polozka.CenaDph)
        End If

        ' The account is columns 13 and 14, trimmed and joined, e.g. 504 and 100 give 504100. It
        ' is looked up only when the row has at least 15 columns, and the same account is assigned
        ' to UcetFaPol, UcetSklDL and UcetSklMD.
        If pRiadok.Split(ChrW(13))(0).Split(ChrW(9)).Length >= 15 Then
            Dim liu As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(13).Trim & pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(14).Trim))

            If liu IsNot Nothing Then
                Polozka.UcetFaPol = liu
                Polozka.UcetSklDL = liu
                Polozka.UcetSklMD = liu
            End If
        End If

        CType(pOasisHlavicka, tDokladFS).Polozky.Add(Polozka)
    End Sub

    ''' <summary>
    ''' Builds items the same way as VytvorPolozkuTxtFaktura, but for a tDokladPE header. Here VAT
    ''' code Y is not recognised and falls through to 0 percent.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFakturaPE(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladPE, ByVal Uow As UnitOfWorkEcoSun)
        Dim Polozka As tPolFS = Nothing

        Polozka = New tPolFS(Uow)  'NAKUPNA
        Polozka.SetDokladFenrevel(pOasisHlavicka)

        Dim vsSklad As String = "00"
        Dim vsKatalog As String = "."
        Dim sklad As tSklad

        sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), vsSklad))

        'Ina karta pokial sa neupresnu vyhladanim podla EAN pred tym...
        Dim karta As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), vsKatalog, vsSklad))
        Dim kartaOid As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), BLookUpEditKarta.EditValue))
        If kartaOid IsNot Nothing Then
            Polozka.SkladKarta = kartaOid
        Else
            Polozka.SkladKarta = karta
        End If

        If pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(1).Length > 100 Then
            Polozka.Nazov = pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(1).Substring(0, 99)
        Else
            Polozka.Nazov = pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(1)

        End If
        Polozka.Poznamka = Retazce.Text2Rtf(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(10))
        Dim mj As tMJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(3)))
        If mj IsNot Nothing Then
            Polozka.MJ = mj
        Else
            Polozka.MJ = Polozka.Katalog.MJ

        End If


        Polozka.DphSadzba = Polozka.SkladKarta.DphSadzba

        Select Case pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(5)
            Case "V"
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
            Case "N"
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH))
            Case Else
                Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
        End Select

        Polozka.Vydaj = Convert.ToDecimal((Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(2), ".", ",")))
        Polozka.Vydaj_mj = Convert.ToDecimal((Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(2), ".", ",")))

        Polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(4), ".", ","))
        Polozka.CenaDph = Polozka.CenaBezDph * (100 + Polozka.DphSadzba.Percento) / 100


        If Polozka.CenaBezDph < 0 Then
            'Ak polozka ma zapornu cenu - negujeme vydaj - potrebne aby centový rozdiel na fa fungoval...
            Polozka.Vydaj = Polozka.Vydaj * -1
            Polozka.CenaBezDph = Math.Abs(Polozka.CenaBezDph)
            Polozka.CenaDph = Math.Abs(Polozka.CenaDph)
        End If

        ' This account lookup runs without a column-count check, so the row needs at least 15
        ' tab-separated columns or the index throws.
        Dim liu As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(13).Trim & pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(14).Trim))

        If liu IsNot Nothing Then
            Polozka.UcetFaPol = liu
            Polozka.UcetSklDL = liu
            Polozka.UcetSklMD = liu
        End If

        CType(pOasisHlavicka, tDokladFS).Polozky.Add(Polozka)
    End Sub

    ''' <summary>
    ''' Adds one correction item to a tDokladVE header, built from the header row itself: quantity
    ''' 1, 0 percent VAT, name and note Korekcia, and the price from column 15.
    ''' </summary>
    Private Sub VytvorPolozkuTxtKorekcia(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladVE, ByVal Uow As UnitOfWorkEcoSun)
        Dim Polozka As tPolFS = Nothing

        Polozka = New tPolFS(Uow)  'NAKUPNA
        Polozka.SetDokladFenrevel(pOasisHlavicka)

        Dim vsSklad As String = "00"
        Dim vsKatalog As String = "."
        Dim sklad As tSklad

        sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), vsSklad))

        'Ina karta pokial sa neupresnu vyhladanim podla EAN pred tym...
        Dim karta As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), vsKatalog, vsSklad))
        Dim kartaOid As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), BLookUpEditKarta.EditValue))
        If kartaOid IsNot Nothing Then
            Polozka.SkladKarta = kartaOid
        Else
            Polozka.SkladKarta = karta
        End If

        Polozka.Poznamka = Retazce.Text2Rtf("Korekcia")
        Polozka.Nazov = "Korekcia"
        ' The unit comes from the catalog of the assigned card, so that card must have a catalog.
        Polozka.MJ = Polozka.Katalog.MJ
        Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
        Polozka.Vydaj = 1
        Polozka.Vydaj_mj = 1
        Polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(ChrW(13))(0).Split(ChrW(9))(15), ".", ",")) '   stlpec zaklad0 
        ' With 0 percent VAT the gross price equals the net amount. A negative amount such as
        ' -0.03 yields quantity -1 at 0.03.
        Polozka.CenaDph = Polozka.CenaBezDph  '  stlpec zaklad0 


        If Polozka.CenaBezDph < 0 Then
            'Ak polozka ma zapornu cenu - negujeme vydaj - potrebne aby centový rozdiel na fa fungoval...
            Polozka.Vydaj = Polozka.Vydaj * -1
            Polozka.CenaBezDph = Math.Abs(Polozka.CenaBezDph)
            Polozka.CenaDph = Math.Abs(Polozka.CenaDph)

        End If

        CType(pOasisHlavicka, tDokladFS).Polozky.Add(Polozka)
    End Sub

#End Region

End Class
End Namespace
