' Imports one order from an XML document into the database as a sales document (tDokladVE), then
' prints it. VytvorDokladXML reads the customer block for the order at position lPoradie. It finds
' or creates the partner, skips orders whose external number already exists, and picks the
' document type from the customer's country and VAT number. It then adds one line per POLOZKA
' element, commits everything in a single unit of work, and calls the PDF print routine. Option
' Compare Text makes every string "=" and Select Case here case-insensitive, including the country
' names, "EUR", "F" and "B".
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.DXperience.Demos
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBarsRibbonDemoApp
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win._ci
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win._ci
Imports System.IO.Compression
Imports System.Linq
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Map.Plugins.MicrosoftBingMap

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneTxtKrosOmega
    Inherits bXtraForm


    ''' <summary>
    ''' Header values are read with lPoradie as the occurrence index passed to
    ''' GetElementValueByPath, while the line items are read straight from xmldoc; Invo is not read
    ''' anywhere in the body.
    ''' </summary>
    Private Sub VytvorDokladXML(Invo As String,
                                     lXML As XMLHelper,
                                     lPoradie As Integer,
                                     ByVal xmldoc As Xml.XmlDocument)
        '---------------------------------------------------------------------------------------
        Dim partiaIe As String
        Dim mena As String
        Dim cenaDphZah As Decimal
        Dim cenaDphZahPol As Decimal
        Dim lDoklad As tDokladVE
        Dim lOrg As tOrganizacia
        Dim lOsoba As tOsoba
        Dim lKom As tKomunikacneCislo
        Dim lMena As tMena
        Dim lDokladTyp As tDokladTyp
        Dim oid As Guid
        Dim lDokladTypZahr As tDokladTyp
        Dim oidZahr As Guid
        Dim lDokladTypZahrMim As tDokladTyp
        Dim oidZahrMim As Guid

        ' A new unit of work is assigned to the luow field on every call, so objects found or
        ' created here live only in this call's unit until the CommitChanges near the end.
        luow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim count As Integer
        Dim PartneridCodeNew As String = ""
        Dim PartneridObjNew As String = ""
        Dim Ulica As String = ""
        Dim mesto As String = ""

        ' An order without a customer name is skipped entirely, before any object is created.
        PartneridObjNew = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/FIRMA", lPoradie)

        If IsEmpty(PartneridObjNew) Then
            Exit Sub
        End If

        PartneridCodeNew = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/PR_UCET", lPoradie)
        Ulica = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/ULICA", lPoradie)
        mesto = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MESTO", lPoradie)

        Dim lAdresa As tAdresa = Nothing
        Dim Lkrst As tStat = Nothing

        ' An existing partner matches only if the name, the postal street and the postal city all
        ' equal the XML values, so the same company at a different address gets a new record.
        lOrg = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? And {1}.{2}= ? And {3}.{4}= ?", "Nazov", "PostovaAdresa", "Ulica", "PostovaAdresa", "Mesto"), PartneridObjNew, Ulica, mesto))

        ' Everything in this block runs only for a newly created partner; a matched partner keeps
        ' its stored ICO, DIC, ICDPH, addresses and contacts unchanged.
        If IsNothing(lOrg) Then
            ' vytvorenie partnera
            lOrg = New tOrganizacia(luow)
            lOrg.IdOrganizacie = PartneridCodeNew

            lOrg.Nazov = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/FIRMA", lPoradie)
            lOrg.ICO = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/P_ICO", lPoradie)
            lOrg.DIC = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/DIC", lPoradie)
            lOrg.ICDPH = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/ICDPH", lPoradie)
            lOrg.TypPartnera = EnumTypPartnera.Odberatel
            ' PRSUB "F" gives FO, and FO becomes PO when TYP_PART is "B"; any other PRSUB,
            ' including empty, gives Nezadany.
            If lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/PRSUB", lPoradie) = "F" Then
                lOrg.PravnySubjekt = EnumPravnySubjekt.FO
                If lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TYP_PART", lPoradie) = "B" Then

                    lOrg.PravnySubjekt = EnumPravnySubjekt.PO
                Else
                End If
            Else
                lOrg.PravnySubjekt = EnumPravnySubjekt.Nezadany
            End If


            ' One address object serves as both the billing and the postal address and is also
            ' added to Adresy, so a change to one of them changes all three.
            lAdresa = New tAdresa(luow)
            lAdresa.PSC = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/PSC", lPoradie)
            lAdresa.Ulica = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/ULICA", lPoradie)
            lAdresa.Mesto = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MESTO", lPoradie)

            ' The country is matched on PlnyNazov using the same STAT text that later drives the
            ' document type; if nothing matches, the address has no country unless the per-country
            ' branch below sets one.
            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "PlnyNazov"), lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)))
            If IsNothing(Lkrst) Then
                lAdresa.Stat = Nothing
            Else
                lAdresa.Stat = Lkrst
            End If

            lOrg.FakturacnaAdresa = lAdresa
            lOrg.PostovaAdresa = lAdresa
            lOrg.Adresy.Add(lAdresa)

            ' An empty KONT1 adds no contact person; a non-empty one is linked to the new partner
            ' only when no person with that PriezviskoMenoTitul exists anywhere, since a found
            ' person is not attached.
            If IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/KONT1", lPoradie)) Then

            Else
                lOsoba = luow.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0} = ?", "PriezviskoMenoTitul"), lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/KONT1", lPoradie)))
                If IsNothing(lOsoba) Then
                    lOsoba = New tOsoba(luow)
                    lOsoba.Priezvisko = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/KONT1", lPoradie)
                    lOrg.Osoby.Add(lOsoba)
                    lOrg.HlavnaOsoba = lOsoba
                Else
                End If
            End If
            ' Phone, mail and mobile follow the same rule: the lookup is by Cislo over all
            ' communication numbers, and a number is created and linked only when no record with
            ' that text exists yet.
            If IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TELEF1", lPoradie)) Then

            Else
                lKom = luow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TELEF1", lPoradie)))
                If IsNothing(lKom) Then
                    lKom = New tKomunikacneCislo(luow)
                    lKom.Cislo = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TELEF1", lPoradie)
                    lOrg.KomunikacnyZoznam.Add(lKom)
                    lOrg.Telefon = lKom
                Else
                End If
            End If
            If IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MAIL1", lPoradie)) Then

            Else
                lKom = luow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MAIL1", lPoradie)))
                If IsNothing(lKom) Then
                    lKom = New tKomunikacneCislo(luow)
                    lKom.Cislo = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MAIL1", lPoradie)
                    lOrg.KomunikacnyZoznam.Add(lKom)
                    lOrg.Mail = lKom
                Else
                End If
            End If
            If IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MOBIL1", lPoradie)) Then

            Else
                lKom = luow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MOBIL1", lPoradie)))
                If IsNothing(lKom) Then
                    lKom = New tKomunikacneCislo(luow)
                    lKom.Cislo = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MOBIL1", lPoradie)
                    lOrg.KomunikacnyZoznam.Add(lKom)
                    lOrg.Mobil = lKom
                Else
                End If
            End If
        End If


        '----------vytvorenie dokladu-------------------
        partiaIe = ""
        ' VS_COBJ is the external order number; it serves for duplicate detection and later
        ' becomes the document number, CisloFa and VS.
        partiaIe = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/HLAVICKA/VS_COBJ", lPoradie)

        ' Returning here leaves a partner created above uncommitted, because this method commits
        ' only further down.
        If IsEmpty(partiaIe) Then Exit Sub
        mena = ""
        lMena = Nothing
        cenaDphZah = 0
        cenaDphZahPol = 0
        mena = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/HLAVICKA/MENA", lPoradie)
        ' An empty MENA is treated as "EUR" and leaves lMena as Nothing; otherwise the currency is
        ' looked up by KodMeny and may also be Nothing if the code is unknown.
        If IsEmpty(mena) Then
            mena = "EUR"

        Else
            lMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0} = ?", "KodMeny"), mena))
        End If
        ' The header amount goes through Retazce.ChrTran with "." and "," before
        ' Convert.ToDecimal, which parses it with the current culture's number format; the line
        ' prices below are converted the same way.
        cenaDphZah = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/HLAVICKA/CENA_DPHZAH", lPoradie), ".", ","))

        ' An order whose number is already stored in CisloExternejOBJ is not imported again, so
        ' running the same file twice creates no duplicates.
        lDoklad = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ?", "CisloExternejOBJ"), partiaIe))

        If Not lDoklad Is Nothing Then
            'nevytvaraj
            Exit Sub
        End If

        lDoklad = New tDokladVE(luow)
        lDoklad.Oid = Guid.NewGuid
        lDoklad.Organizacia = lOrg
        ' Billing and delivery address both take the partner's billing address, which is either
        ' the one just created or the one already stored for a matched partner.
        lDoklad.FakturacnaAdresa = lOrg.FakturacnaAdresa
        lDoklad.AdresaDorucenia = lOrg.FakturacnaAdresa

        lDoklad.CisloExternejOBJ = partiaIe
        lDoklad.ICDPH = lOrg.ICDPH
        lDoklad.Poznamka = Fw.Base.Retazce.Text2Rtf(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/STAV", lPoradie))
        lDoklad.Poznamka2 = xmldoc.BaseURI

        ' Each of the three type lookups needs a selected value: CType of a Nothing EditValue
        ' followed by .Oid throws a NullReferenceException. The selected type is reloaded by Oid
        ' into luow so the document refers to an object of this unit of work.
        oid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        lDokladTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oid))
        If IsNothing(lDokladTyp) Then
            ' If the selected type cannot be found by Oid, the type with this Kod is used instead;
            ' the two other type lookups below fall back in the same way.
            lDokladTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
        End If

        oidZahr = CType(BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
        lDokladTypZahr = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oidZahr))
        If IsNothing(lDokladTypZahr) Then
            lDokladTypZahr = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "215-00"))
        End If

        oidZahrMim = CType(BLookUpEditTypDokladuEUmimo.EditValue, tDokladTyp).Oid
        lDokladTypZahrMim = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oidZahrMim))
        If IsNothing(lDokladTypZahrMim) Then
            lDokladTypZahrMim = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "217-00"))
        End If


        ' This is the default type, and it stays in place for any country text that no Case below
        ' lists.
        lDoklad.Typ = lDokladTyp
        Dim lDokladTypInd2 As tDokladTyp
        lDokladTypInd2 = Nothing

        ' The raw STAT text picks the type: "Slovensko" keeps the default, "Veľká Británia" takes
        ' the type from BLookUpEditTypDokladuEUmimo, and the listed countries take the type from
        ' BLookUpEditTypDokladuEU. A country name outside these lists, or spelled differently,
        ' falls through with the default type.
        Select Case lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)
            Case "Slovensko"
                lDoklad.Typ = lDokladTyp
            Case "Veľká Británia"
                lDoklad.Typ = lDokladTypZahrMim
            Case "Česká republika", "Rakúsko", "Maďarsko", "Poľsko", "Dánsko", "Holandsko", "Belgicko", "Švédsko", "Fínsko", "Nemecko", "Luxembursko", "Írsko", "Bulharsko", "Cyprus", "Estónsko", "Francúzsko", "Grécko", "Španielsko", "Chorvátsko", "Taliansko", "Litva", "Lotyšsko", "Malta", "Portugalsko", "Rumunsko", "Slovinsko"
                lDoklad.Typ = lDokladTypZahr
                ' Only a partner without ICDPH gets a country-specific type. For "Česká republika"
                ' it is looked up by Kod "219-CZ"; for the others it is looked up by the state's
                ' Skratka2 together with Kod 219, and the matching tStat is loaded each time.
                If IsEmpty(lOrg.ICDPH) Then
                    Select Case lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)
                        Case "Česká republika"

                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "219-CZ"))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "CZ"))
                        Case "Rakúsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "AT", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "AT"))
                        Case "Maďarsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "HU", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "HU"))
                        Case "Poľsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "PL", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "PL"))
                        Case "Dánsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "DK", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DK"))
                        Case "Holandsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "NL", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "NL"))
                        Case "Belgicko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "BE", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "BE"))

                        Case "Švédsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "SE", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "SE"))

                        Case "Fínsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "FI", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FI"))
                        Case "Nemecko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "DE", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))

                        Case "Luxembursko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "LU", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "LU"))
                        Case "Írsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "IE", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IE"))

                        Case "Bulharsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "BG", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "BG"))

                        Case "Cyprus"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "CY", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "CY"))

                        Case "Estónsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "EE", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "EE"))

                        Case "Francúzsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "FR", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))

                        Case "Grécko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "GR", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "GR"))

                        Case "Španielsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "ES", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "ES"))

                        Case "Chorvátsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "HR", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "HR"))

                        Case "Taliansko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "IT", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))

                        Case "Litva"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "LT", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "LT"))

                        Case "Lotyšsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "LV", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "LV"))

                        Case "Malta"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "MT", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "MT"))

                        Case "Portugalsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "PT", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "PT"))

                        Case "Rumunsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "RO", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "RO"))

                        Case "Slovinsko"
                            lDokladTypInd2 = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ?", "Stat", "Skratka2", "Kod"), "SI", 219))
                            Lkrst = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "SI"))
                    End Select
                    ' The per-country type is applied only if the lookup found one. In that case
                    ' the document also takes lMena, which stays Nothing for an empty MENA.
                    ' lAdresa is set only for a partner created in this call, so an existing
                    ' partner's stored address keeps its country.
                    If Not IsNothing(lDokladTypInd2) Then
                        lDoklad.Typ = lDokladTypInd2
                        lDoklad.Mena = lMena
                        If Not lAdresa Is Nothing Then lAdresa.Stat = Lkrst
                    End If
                End If

        End Select

        ' The document date, the delivery date and the tax date are all set to the moment of
        ' import, not to any date from the XML.
        lDoklad.Datum = Date.Now
        lDoklad.DatumV = Date.Now
        lDoklad.DatumDanPln = Date.Now
        lDoklad.DatumDopravy = Date.Now
        ' Exchange rates are set only when a currency was assigned, which happens only in the
        ' per-country branch above; the rate is taken for DatumDanPln, and KurzDph copies it.
        If Not lDoklad.Mena Is Nothing Then
            lDoklad.Kurz = lDoklad.Mena.DajKurzPreDatum(lDoklad.DatumDanPln)
            lDoklad.KurzDph = lDoklad.Kurz
            lDoklad.ZadavatVCudzejMene = True
        Else
        End If

        lDoklad.FA = True
        lDoklad.DL = True
        count = 0
        Dim kat As String = ""
        Dim poc As String = ""
        Dim cp As String = ""
        Dim cpp As String = ""
        Dim mj As String = ""
        Dim Mnozstvo As String = ""
        ' Items are taken from the first OBJEDNAVKA under the root, whatever lPoradie is, and the
        ' first POLOZKY element must exist: otherwise PolozkaNode is Nothing and SelectNodes on it
        ' throws.
        Dim InvoNode As Xml.XmlNodeList = xmldoc.SelectNodes("OBJEDNAVKY")
        If InvoNode.Count > 0 Then
            Dim linkedNode As Xml.XmlNode = InvoNode.Item(0)
            Dim NodeList As Xml.XmlNodeList = linkedNode.SelectNodes("OBJEDNAVKA")
            If NodeList.Count > 0 Then
                Dim PolozkyNode As Xml.XmlNode = NodeList.Item(0)
                Dim NodePolozky As Xml.XmlNodeList = PolozkyNode.SelectNodes("POLOZKY")
                Dim PolozkaNode As Xml.XmlNode = NodePolozky.Item(0)

                Dim NodePolozka As Xml.XmlNodeList = PolozkaNode.SelectNodes("POLOZKA")
                If NodePolozka.Count > 0 Then
                    For count = 0 To NodePolozka.Count - 1
                        Dim Poz As Xml.XmlNode = NodePolozka.Item(count)
                        ' SKLAD, CMAT, CENA, MJ and KUSY are required in every POLOZKA, because
                        ' .InnerText on a missing child throws; CENA_DPHZAH is optional and
                        ' defaults to CENA.
                        poc = Poz.Item("SKLAD").InnerText
                        kat = Poz.Item("CMAT").InnerText
                        cp = Poz.Item("CENA").InnerText
                        If Poz.Item("CENA_DPHZAH") Is Nothing Then
                            cpp = cp
                        Else
                            cpp = Poz.Item("CENA_DPHZAH").InnerText
                        End If
                        mj = Poz.Item("MJ").InnerText
                        Mnozstvo = Poz.Item("KUSY").InnerText


                        Dim karta As tKarta
                        Dim lLstk As tSklad
                        ' An unknown warehouse number falls back to warehouse "00", and poc is
                        ' overwritten so that the card lookup below also searches in "00".
                        lLstk = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), poc))
                        If IsNothing(lLstk) Then
                            lLstk = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
                            poc = "00"
                        End If
                        ' The card is searched in three steps: catalog kat in warehouse poc, then
                        ' catalog "." in poc, then catalog "." in "00". For example, SKLAD "07"
                        ' with no such warehouse turns into poc "00", so the first two steps
                        ' search warehouse "00" and the third repeats the second.
                        karta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), kat, poc))
                        If IsNothing(karta) Then
                            karta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", poc))
                        End If
                        If IsNothing(karta) Then
                            karta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
                        End If

                        Dim lPol As New tPolFS(luow)
                        lPol.SetDokladFenrevel(lDoklad)
                        lPol.SkladKarta = karta

                        ' The card's rate is overwritten at once by its catalog's rate, so the
                        ' catalog rate is the one kept; the two checks below may replace it again,
                        ' and the last assignment wins.
                        If Not lPol.SkladKarta Is Nothing Then
                            lPol.DphSadzba = lPol.SkladKarta.DphSadzba
                            lPol.DphSadzba = lPol.SkladKarta.Katalog.DphSadzba
                        End If
                        ' A country-specific type found above forces its base rate onto every
                        ' line.
                        If Not lDokladTypInd2 Is Nothing Then
                            lPol.DphSadzba = lDokladTypInd2.DphSadzbaZakladna
                        End If

                        ' When the document ended up with the type for "Veľká Británia", the line
                        ' gets the tDphSadzba whose Percento is 0.
                        If lDoklad.Typ Is lDokladTypZahrMim Then
                            lPol.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))

                        End If
                        ' The name uses the SKLAD text as it appears in the XML, not the fallback
                        ' poc: SKLAD "07" with CMAT "A1" gives "07 A1" even when the line was
                        ' booked to "00".
                        lPol.Nazov = Poz.Item("SKLAD").InnerText & " " & kat
                        lPol.Poznamka = Fw.Base.Retazce.Text2Rtf("")
                        ' KUSY fills both Vydaj and Vydaj_mj, so the quantity is the same in both
                        ' units.
                        lPol.Vydaj = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(Mnozstvo, ".", ","))
                        lPol.Vydaj_mj = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(Mnozstvo, ".", ","))
                        lPol.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), mj))
                        lPol.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(cp, ".", ","))

                        ' For EUR, a positive net price takes its gross price from CENA_DPHZAH or
                        ' CENA. A negative net price gets a computed gross instead: -10 at 20 %
                        ' gives -10*120/100 = -12. Both paths read DphSadzba.Percento, so the line
                        ' must have a rate by now.
                        If mena = "EUR" Then
                            If lPol.CenaBezDph < 0 Then
                                lPol.CenaDph = (lPol.CenaBezDph * (100 + lPol.DphSadzba.Percento)) / 100
                            Else

                                lPol.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(cpp, ".", ","))

                            End If
                        Else
                            ' For another currency the gross foreign price is split by the rate:
                            ' 120 at 20 % gives CmCenaBezDph 120*100/120 = 100. The home prices
                            ' are then derived with Kurz, for example 100/25 = 4.0000 rounded to
                            ' four places. A Kurz of 0 or 1 skips that step and keeps the prices
                            ' taken from CENA.
                            lPol.CmCenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(cpp, ".", ","))
                            lPol.CmCenaBezDph = (lPol.CmCenaDph * 100) / (100 + lPol.DphSadzba.Percento)
                            lPol.CenaDph = (lPol.CenaBezDph * (100 + lPol.DphSadzba.Percento)) / 100
                            If lDoklad.Kurz <> 0 And lDoklad.Kurz <> 1 Then
                                lPol.CenaBezDph = Math.Round(lPol.CmCenaBezDph / lDoklad.Kurz, 4)
                                lPol.CenaDph = Math.Round(lPol.CmCenaDph / lDoklad.Kurz, 4)
                            End If

                        End If
                        ' A negative net price is stored as positive prices with a negative
                        ' quantity: CENA -10 and KUSY 2 become Vydaj -2 and CenaBezDph 10, so
                        ' Vydaj times price keeps its sign.
                        If lPol.CenaBezDph < 0 Then
                            lPol.Vydaj = lPol.Vydaj * -1
                            lPol.Vydaj_mj = lPol.Vydaj_mj * -1
                            lPol.CenaDph = lPol.CenaDph * -1
                            lPol.CenaBezDph = lPol.CenaBezDph * -1
                            lPol.CmCenaBezDph = lPol.CmCenaBezDph * -1

                            lPol.CmCenaDph = lPol.CmCenaDph * -1
                        End If
                        ' The running total multiplies each gross price by the already-signed
                        ' quantity, so returned lines lower it.
                        cenaDphZahPol += lPol.CenaDph * lPol.Vydaj
                        lDoklad.Polozky.Add(lPol)


                    Next
                End If

            End If
        End If

        ' Totals are recalculated once after all lines have been added, and before
        ' AplikacnaLogikaVypnuta is set and the numbers are assigned.
        lDoklad.Prepocet()
        lDoklad.AplikacnaLogikaVypnuta = True
        ' CLng requires VS_COBJ to be numeric text; anything else throws InvalidCastException
        ' here, before the commit, so nothing from this call is saved.
        lDoklad.CisloFa = CLng(lDoklad.CisloExternejOBJ)
        lDoklad.Cislo = CLng(lDoklad.CisloExternejOBJ)
        lDoklad.VS = lDoklad.CisloExternejOBJ
        lDoklad.SaldoPrepocet()

        ' A single commit stores the partner, the address, the contacts, the document and its
        ' lines together.
        luow.CommitChanges()


        Dim vApp As AplikaciaWinEcoSun
        ' A separate application object and a grid panel are built around the document's session
        ' and luow only so that the print routine gets the context it takes as arguments.
        vApp = New AplikaciaWinEcoSun(CType(lDoklad.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun, New SpolocneAppWinEcoSun, Nothing)
        Dim vPgrid As New uPanelGridVe
        vPgrid.oAplikaciaWin = vApp
        vPgrid.oAplikaciaData = vApp.AplikaciaData
        vPgrid.Uow = luow
        vPgrid.PomObjectType = GetType(tDokladVE)

        ' Printing to PDF happens only when the settings hold a generation path; when it is
        ' Nothing, the document is imported and committed but not printed.
        Dim cestaGen = CType(luow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreGenerovaniePDF

        If Not cestaGen Is Nothing Then
            SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.KROSOmega, vPgrid, lDoklad, cestaGen, False, False, 132)
        End If


    End Sub

End Class
End Namespace
