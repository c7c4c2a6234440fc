' Imports invoice headers from a fixed-width text file into the EcoSun data model, working from a
' directory and file that the user picks on this form. The import button validates the form and
' starts the run. ImportSpusti1 checks the directory and a "Zaloha" backup subfolder, then hands
' off to ImportTXT. ImportTXT reads the file, splits it into lines and turns each line into a
' tDokladVE header through VytvorHlavickuTxtFaktura, committing each header on its own, and
' finally moves the file into the backup folder. The item and stock-card helpers create missing
' catalog entries and cards in a separate unit of work, commit it, and reload the new card into
' the caller's unit by its Oid.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_LorvezoDen
    Inherits ObneDor.Fw.Win.bXtraForm

#Region " Atributy "

#End Region

#Region " Konštruktory a inicializačné procedúry "

#End Region

#Region " Konfigurácia formulára "

    ''' <summary>
    ''' Returns True only when ImportTXT succeeds. pTextNavrat collects any error text, followed by
    ''' a line with the imported-file count, which is 0 or 1 here. The directory checks run before
    ''' any file is touched, so a missing directory leaves the file where it is.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, pSuborPol As String, ByRef pTextNavrat As String) As Boolean

        Dim oSubor As String = String.Empty
        Dim aNavrat As Boolean

        aNavrat = True
        pTextNavrat = String.Empty

        Dim aSubor As New FileInfo(pSubor)
        Dim aSuborPol As New FileInfo(pSuborPol)
        Dim aAdresar As New DirectoryInfo(pAdresar)
        ' The backup folder is always the "Zaloha" subfolder of the import directory, so imported
        ' files stay next to their source.
        Dim aZaloha As New DirectoryInfo(Path.Combine(aAdresar.FullName, "Zaloha"))

        If Subory.AdresarKontrola(aAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", aAdresar.FullName)
            Return False
        End If

        If Subory.AdresarKontrolaVytvor(aZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", aZaloha.FullName)
            Return False
        End If

        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim aPocetImp As Integer

        oSubor = String.Empty
        ' TXT
        If ImportTXT(aSubor, aSuborPol, aAdresar, aZaloha, oSubor) = False Then
            ' ImportTXT returns its message through oSubor, and the message is appended with a
            ' trailing newline so that several messages would stay on separate lines.
            pTextNavrat =
                String.Format(
                    "{0}{1}{2}", pTextNavrat, oSubor, vbNewLine)
            aNavrat = False
        Else
            aPocetImp += 1
        End If

        'Info
        pTextNavrat =
            String.Format(
                "{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbNewLine, aPocetImp)

        ' Trim with the CR and LF characters strips line breaks from both ends. On success the
        ' text starts with vbNewLine before "Počet…", and that leading break is removed here.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return aNavrat

    End Function


    ''' <summary>
    ''' Only pSubor.Name is used. The file is looked up in pAdresar under that name, which matches
    ''' the file pickers, because they store just the name. Returns False with a message when the
    ''' file is missing, empty or can't be moved to the backup folder. Database commits made before
    ''' a failed move are not undone.
    ''' </summary>
    Private Function ImportTXT(
        pSubor As FileInfo,
        pSuborPol As FileInfo,
        pAdresar As DirectoryInfo,
        pZaloha As DirectoryInfo,
        ByRef pTextNavrat As String
    ) As Boolean

        Dim aNavrat As Boolean = True

        Dim aZalohaSuborOld, aAdresarSuborOld As FileInfo
        Dim aNacitanyTXT As String

        Dim aPocetZaznamov As Integer
        Dim aCntr As Integer

        'improtovaný počet položiek
        Dim aPocetPoloziek As Integer = 0
        'zoznam nenájdených non-unique kariet
        Dim aNonUnKarty As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)()

        pTextNavrat = String.Empty

        ' The backup target and the source share the file name, so a later import of a file with
        ' the same name replaces the earlier backup copy.
        aZalohaSuborOld = New FileInfo (Path.Combine(pZaloha.FullName, pSubor.Name))
        aAdresarSuborOld = New FileInfo (Path.Combine(pAdresar.FullName, pSubor.Name))

        If aAdresarSuborOld.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", aAdresarSuborOld.FullName)
            ' In a Boolean function, Nothing converts to False, so the caller sees a failure
            ' together with the message.
            Return Nothing
        End If

        ' Any read exception is turned into empty content, and the IsEmpty check below then
        ' reports it with the same message as an empty file.
        Try
            aNacitanyTXT = Subory.FileToStr(aAdresarSuborOld.FullName)
        Catch ex As Exception
            aNacitanyTXT = String.Empty
        End Try

        aCntr = 0

        If aNacitanyTXT.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", aAdresarSuborOld.FullName)
            Return False
        End If

        ' The record count is used only for the progress display. It counts CR characters, and for
        ' a file without CR it uses the LF count less one. For example, a CRLF file of three
        ' terminated lines gives 3.
        aPocetZaznamov = Retazce.PocetVyskytov(aNacitanyTXT, vbCr)
        If aPocetZaznamov = 0 Then aPocetZaznamov = Retazce.PocetVyskytov(aNacitanyTXT, vbLf) - 1
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, aPocetZaznamov.ToString, -1, True, False)

        Dim aUow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim aOasisHlavicka As tDokladVE = Nothing
        Dim aPCTvst As Boolean
        Dim aCislo As Integer
        Dim aDatumSplatnosti As DateTime
        Dim aFirma As tOrganizacia
        Dim aFirmaAdresa As tAdresa
        Dim aHotovost As Boolean
        Dim aCisloHotovosti As String

        Dim lsxRiadky As String()

        Dim aCiarka As Boolean

        Dim aCiarkoveHodnoty As String
        Dim aPlatba As String
        Dim aPrevod As Boolean

        ' Lines are split on LF only. In a CRLF file each line keeps its trailing CR, because the
        ' Trim below removes only LF. The fixed-offset fields are read from the start of the line,
        ' so the trailing CR falls after them.
        lsxRiadky = aNacitanyTXT.Split(Chr(10))

        For Each aRiadok As String In lsxRiadky
            aRiadok = aRiadok.Trim(Chr(10))
            aCntr += 1
            ' Blank lines are skipped, but aCntr has already counted them, so the progress
            ' position includes blank lines.
            If aRiadok = "" Then
                Continue For
            End If

            ' Each non-blank line must start with an 8-digit number and be at least 229 characters
            ' long. Otherwise CInt or Substring throws, and the exception leaves ImportTXT
            ' uncaught, after the earlier lines have been committed.
            aCislo = CInt(aRiadok.Substring(0, 8))

            ' The progress label shows the text before the first semicolon, followed by the line
            ' counter out of the estimated total.
            AplikaciaWin.AktualizujProgress(String.Format("{0}: {1}/{2}", aRiadok.Split(";"c)(0), aCntr, aPocetZaznamov), String.Empty, String.Empty, aCntr, False, False)

            '' Hlavička
            aOasisHlavicka = VytvorHlavickuTxtFaktura(aRiadok, aUow)

            ' The header is recalculated and committed first, so that Celkom is available for the
            ' credit-note check below.
            aOasisHlavicka.Prepocet()

            aUow.CommitChanges()

            ' The flag stays True while the number, due date and account are overwritten, and it
            ' is reset before the second Prepocet and commit.
            aOasisHlavicka.AplikacnaLogikaVypnuta = True

            ' A negative total marks the document as a credit note. For example, Celkom of -12.50
            ' sets Dobropis to True, while zero or more leaves the flag as it is.
            If aOasisHlavicka.Celkom < 0 Then
                aOasisHlavicka.Dobropis = True
            End If

            aOasisHlavicka.CisloFa = CInt(aRiadok.Substring(0, 8))
            ' CisloKV is "00" followed by the raw 8 characters, so "01234567" becomes
            ' "0001234567".
            aOasisHlavicka.CisloKV = "00" & aRiadok.Substring(0, 8)
            ' The due date comes from characters 221–228 in yyyyMMdd form, and ParseExact throws
            ' on any other layout.
            aOasisHlavicka.DatumSplatnosti = DateTime.ParseExact(aRiadok.Substring(221, 8), "yyyyMMdd", Nothing)

            ' The account is always the analytic account "31110". If no such account exists,
            ' FindObject returns Nothing and the header's Ucet becomes Nothing.
            Dim aUcet As tUcetAnalytika = aUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), "31110"))
            aOasisHlavicka.Ucet = aUcet

            aOasisHlavicka.AplikacnaLogikaVypnuta = False

            aOasisHlavicka.Prepocet()

            ' Each line ends with its own commit, so the headers of earlier lines stay saved if a
            ' later line throws.
            aUow.CommitChanges()

        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' The old backup copy is deleted first, because FileInfo.MoveTo throws when the
        ' destination already exists.
        Subory.SuborVymaz(aZalohaSuborOld.FullName)

        Try
            ' A failed move is only reported. The imported headers remain committed, and the
            ' source file stays in the import directory.
            aAdresarSuborOld.MoveTo(aZalohaSuborOld.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", aAdresarSuborOld.FullName, aZalohaSuborOld.FullName)
            aNavrat = False
        End Try

        Return aNavrat
    End Function
    ' nová verzia
    Private Function VytvorHlavickuTxtFaktura(ria As String, Uow As UnitOfWorkEcoSun) As tDokladVE

        ' Builds or updates one invoice header from a fixed-width line: characters 0–7 hold the
        ' number, 8–37 the name, 38–67 the street, 68–97 the city, 128–137 the ICO, 138–152 the
        ' DIC, 205–212 the issue and tax date, 213–220 DatumV and 221–228 the due date. Nothing is
        ' committed here; the caller commits.
        Dim aUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

        '  kontrola na existujúcu Hlavičku

        Dim aCisloFa As Integer = CInt (ria.Substring(0,8))
        ' When a header with the same CisloFa already exists, its fields are overwritten, so
        ' importing the same file again updates documents instead of duplicating them.
        Dim aDokladVE  As tDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ? ", "CisloFa"), aCisloFa))

        If aDokladVE Is Nothing Then
            ' nova hlavicka
            aDokladVE = New tDokladVE(Uow)
            aDokladVE.CisloFa = CInt (ria.Substring(0,8))
            aDokladVE.Oid = Guid.NewGuid
        Else
            ' existujuca hlavicka
        End If

        '' Firma
        'tDokladFenrevelShop.Organizacia nvarchar(30) Name="Odberatel" 
        'Kli?ent, ktorý je predmetom dokladu taktie objednávatelom
        'Valid.Organizacia
        'za predpokladu ,?e  organiz?cia sa zadáva n?sledne, r.v.
        'o Ak organizácia neexistuje, tak ju prida
        'o Ak existuje, tak ju prevezme

        'overime existenciu organizacie
        Dim aOrganizacia As tOrganizacia
        Dim aAdresaFakturacna As tAdresa
        Dim icoKontrola As String

        ' The organization is matched first on the raw 15-character DIC field, untrimmed, so
        ' padding must match the stored value. Then it is matched on the trimmed ICO after
        ' Retazce.ChrTran with a space and an empty string. Only when both lookups fail is a new
        ' one created.
        aOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", nameof (tOrganizacia.DIC)), ria.Substring(138, 15)))

        If aOrganizacia Is Nothing Then
            aOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", nameof (tOrganizacia.ICO)), Retazce.ChrTran(ria.Substring(128, 10).Trim(), " ", "")))
            If aOrganizacia Is Nothing Then
                ' Temp: Ak aj ICO nebolo najdene tak vytvorim novu organizaciu
                aOrganizacia = New tOrganizacia(Uow)
                With aOrganizacia
                    .Nazov=  ria.Substring(8,30)

                    '. FakturacnaAdresa nvarchar(127)  Adresa
                    aAdresaFakturacna = New tAdresa(Uow)
                    aAdresaFakturacna.Ulica = ria.Substring(38,30)
                    aAdresaFakturacna.Mesto = ria.Substring(68,30)
                    .FakturacnaAdresa = aAdresaFakturacna
                    .Adresy.Add (aAdresaFakturacna )

                    .DIC= ria.Substring(138,15)
                    .ICO = Retazce.ChrTran(ria.Substring(128,10).Trim(), " ", "")
                    .SkratenyNazov = ria.Substring(128,10)
                    .EDIFakturacneMiesto="import TXT"
                End With
            End If

        End If

        aDokladVE.Organizacia = aOrganizacia
        ' The billing address is copied from the organization, so an existing organization without
        ' FakturacnaAdresa leaves the header without one.
        aDokladVE.FakturacnaAdresa = aOrganizacia.FakturacnaAdresa

        'pre DL datum vystavenia bude rovnak? ako datum dodania (v DL nie je dátum vystavenia ale Dátum dodania)
        aDokladVE.Datum = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
        ' datum povinnosti priznania dane
        aDokladVE.DatumDanPln = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)

        ' DL nepotrebuje
        aDokladVE.DatumSplatnosti = DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)
        aDokladVE.DatumV = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)


        'Mena a kurz
        '. Mena  Valuta
        'Pod?a meny sa pri v?po?te prevádzajú hodnoty na EUR,
        'Ak doklad prebieha v EUR tak sa kurz nastavuje na hodnoto 1

        If Not (aDokladVE.Mena Is Nothing) Then
            ' The rate is set only when the header already has a Mena, using the tax date. A
            ' header without a Mena keeps its current Kurz and KurzDph.
            aDokladVE.Kurz = aDokladVE.Mena.DajKurzPreDatum(aDokladVE.DatumDanPln)
            aDokladVE.KurzDph = aDokladVE.Kurz
        Else
        End If

        'Typ
        Dim pDokladTypOID As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim aDokladTyp As tDokladTyp

        aDokladTyp =
            Uow.FindObject(Of tDokladTyp) _
            (CriteriaOperator.Parse(String.Format("{0} = ?", nameof(tDokladTyp.Oid)),
             pDokladTypOID))

        If aDokladTyp Is Nothing Then
            aDokladTyp =
                Uow.FindObject(Of tDokladTyp) _
                (CriteriaOperator.Parse(String.Format("{0} = ?", nameof(tDokladTyp.Kod)),
                 "200-00"))
        End If

        aDokladVE.Typ = aDokladTyp
        ' Every imported header is flagged as an invoice and not as a delivery note.
        aDokladVE.FA = True
        aDokladVE.DL = False

        Return aDokladVE

    End Function


    ''' <summary>
    ''' Vytvorí strukturu dokladu OASis na základe zadaného riadka zo súboru XML
    ''' </summary>
    ''' <param name="pRiadok">pRiadok (String): Riadok </param>
    ''' <param name="pOasisHlavicka">pOasisHlavicka (tDoklad): Hlavička dokladu OASis</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub VytvorPolozkuTxtFaktura(pRiadok As String, pOasisHlavicka As tDokladVE)

        ' Reads one item line: characters 8–24 hold the stock code, 25–54 the name, 55–56 the
        ' warehouse number, 58–59 the VAT percent, 60–70 the quantity, 74–84 the net price and
        ' 86–96 the price with VAT. The item uses the header's unit of work.
        Dim aUow As UnitOfWorkEcoSun = pOasisHlavicka.Uow
        Dim aOasisPolozka As tPolFS

        '' Pol.Skl. Kod tovaru

        Dim aKarta As tKarta
        Dim aSadzbaDphPol As tDphSadzba

        Dim aPolSkladKod As String = ""
        Dim aSklad As tSklad

        aPolSkladKod = pRiadok.Substring(8, 17)

        ' Only a code that trims to "Z" becomes "MZ". Any other code keeps its untrimmed 17
        ' characters for the catalog lookup.
        If aPolSkladKod.Trim = "Z" Then
            aPolSkladKod = "MZ"
        End If
        aSklad = aUow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", nameof(tSklad.Cislo)), pRiadok.Substring(55, 2)))

        If aSklad Is Nothing Then
            ' A line whose warehouse number is not found produces no item, and no message is
            ' given.
            Exit Sub
        End If

        aOasisPolozka = New tPolFS(aUow)
        ' The item is tied to the header before the card lookup, so a card created below is
        ' attached to an item that already belongs to the document.
        aOasisPolozka.SetDokladFenrevel(pOasisHlavicka)
        aKarta = aUow.FindObject(Of tKarta)(CriteriaOperator.Parse(
         String.Format("{0}.{1} = ? And ({2}.{3} = ?)", nameof(tKarta.Katalog), nameof(tKatalog.Cislo), nameof(tKarta.Sklad), nameof(tSklad.Cislo)), aPolSkladKod, aSklad.Cislo))

        If aKarta Is Nothing Then
            ' A missing card is created and committed in a separate unit of work by ZalozKartu,
            ' and it is returned as an object of aUow.
            aKarta = ZalozKartu(pRiadok, aUow, aPolSkladKod, aSklad )
        End If

        aOasisPolozka.Nazov = pRiadok.Substring(25, 30)
        aOasisPolozka.SkladKarta = aKarta

        Dim aHsCislo As String
        ' The HS number is "00" followed by the warehouse number, so a Cislo that renders as 12
        ' gives "0012".
        aHsCislo = "00" & aSklad.Cislo
        Dim aHS As tHS
        aHS = aUow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", nameof(tHS.Cislo)), aHsCislo))
        If Not aHS Is Nothing Then
            aOasisPolozka.HsFaPol = aHS
        End If

        If Not (aKarta Is Nothing) Then
            'upraveno
            aOasisPolozka.DphSadzba = aOasisPolozka.SkladKarta.Katalog.DphSadzba
            aOasisPolozka.MJ = aOasisPolozka.SkladKarta.Katalog.MJ
        Else
        End If

        '' Sadzba
        aSadzbaDphPol = aUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", nameof(tDphSadzba.Percento)), Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(58, 2), ".", ","))))
        ' The rate from characters 58–59 has '.' replaced by ',' before Convert.ToDecimal, which
        ' uses the current culture. The default rate is used only when the line's rate is unknown
        ' and there is no card.
        If Not aSadzbaDphPol Is Nothing Then
            aOasisPolozka.DphSadzba = aSadzbaDphPol
        Else
            ' ak ani nezadali sadzu , ani nie je z kartou
            If aKarta Is Nothing Then
                aSadzbaDphPol = aUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", nameof(tDphSadzba.Percento)), aUow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                aOasisPolozka.DphSadzba = aSadzbaDphPol
            End If
        End If

        '' Množstvo
        aOasisPolozka.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(60, 11), ".", ","))
        ' Amounts go through the same '.' to ',' swap, so under a comma-decimal culture "12.50"
        ' parses as 12.5.
        aOasisPolozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(74, 11), ".", ","))
        aOasisPolozka.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(86, 11), ".", ","))

        ' A negative net price moves the sign to the quantity. For example, quantity 2 at -10
        ' becomes quantity -2 at 10, and CenaDph also becomes positive.
        If (aOasisPolozka.CenaBezDph < 0) Then
            aOasisPolozka.Vydaj = aOasisPolozka.Vydaj * (-1)
            aOasisPolozka.CenaBezDph = Math.Abs(aOasisPolozka.CenaBezDph)
            aOasisPolozka.CenaDph = Math.Abs(aOasisPolozka.CenaDph)
        End If

        ' The header must be a tDokladFS at run time, or CType throws InvalidCastException.
        CType(pOasisHlavicka, tDokladFS).Polozky.Add(aOasisPolozka)

    End Sub

    ''' <summary>
    ''' Finds the catalog entry by iCislo in a fresh unit of work, or creates one with the given
    ''' name, the VAT rate for Dph_Proc and the unit Tj ("ks" when Tj is Nothing). A new warehouse
    ''' card is always created, even when the catalog entry exists. The new card is committed and
    ''' then returned as an object of Uow.
    ''' </summary>
    Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, iCislo As String, contiSklad As tSklad, Pol_Text As String, Dph_Proc As Decimal, Tj As String) As tKarta

        Dim aKarta As tKarta

        Dim aNovaKartaOID As Guid
        Dim EcoSun As tKatalog

        Dim aUowKatalog As New UnitOfWorkEcoSun(Uow.AplikaciaData)

        Try
            'Pohläd do katalogu
            EcoSun = aUowKatalog.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", nameof(tKatalog.Cislo)), iCislo))

            If (EcoSun Is Nothing) Then
                ' zalozi v katalogu
                EcoSun = New tKatalog(aUowKatalog)
                EcoSun.Cislo = iCislo
                EcoSun.Nazov = Pol_Text
                EcoSun.DphSadzba =
                    aUowKatalog.FindObject(Of tDphSadzba)(
                        CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Dph_Proc))
                EcoSun.MJ =
                    aUowKatalog.FindObject(Of tMJ)(
                        CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), If(Tj Is Nothing, "ks", Tj)))

                EcoSun.Poznamka = "Lorvezo Katalog"

            Else

            End If
            ' zalozi v skladovej karte
            aKarta = New tKartaSkladova(aUowKatalog)

            aKarta.Katalog = EcoSun
            aKarta.Typ = eTypKarty.Tovar
            aKarta.Sklad =
                aUowKatalog.GetObjectByOid(Of tSklad)(contiSklad)

            '   poznamka sa pouva na rozlisenie ci bola karta zalozena pri prvom naskladneni (z prenosu aleko alebo aj rucne 
            EcoSun.Poznamka = "Lorvezo Karta"

            aUowKatalog.CommitChanges()
            aNovaKartaOID = aKarta.Oid
        Finally
            ' Dispose runs even if CommitChanges throws. In that case the exception propagates and
            ' nothing is returned.
            aUowKatalog?.Dispose()
        End Try

        ' The card is read back by key in the caller's unit of work, so the caller gets an object
        ' it can assign to its own items.
        Return Uow.GetObjectByKey(Of tKarta)(aNovaKartaOID)

    End Function

    ''' <summary>
    ''' Works like ZalozKartuXML, but takes the catalog name from characters 86–130 of pRiadok, the
    ''' application's default VAT rate and the unit "ks". It leaves Poznamka as it was.
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkEcoSun, iEAN As String, contiSklad As tSklad) As tKarta

        Dim aKarta As tKarta

        Dim aNovaKartaOID As Guid
        Dim EcoSun As tKatalog

        Dim aUowKatalog As New UnitOfWorkEcoSun(Uow.AplikaciaData)

        Try
            'Pohläd do katalogu
            EcoSun = aUowKatalog.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", nameof(tKatalog.Cislo)), iEAN))

            If (EcoSun Is Nothing) Then
                ' zalozi v katalogu
                EcoSun = New tKatalog(aUowKatalog)
                EcoSun.Cislo = iEAN
                EcoSun.Nazov = pRiadok.Substring(86, 45)
                EcoSun.DphSadzba =
                    aUowKatalog.FindObject(Of tDphSadzba)(
                        CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                EcoSun.MJ =
                    aUowKatalog.FindObject(Of tMJ)(
                        CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))

            Else

            End If
            ' zalozi v skladovej karte
            aKarta = New tKartaSkladova(aUowKatalog)

            aKarta.Katalog = EcoSun
            aKarta.Typ = eTypKarty.Tovar
            ' The warehouse from the caller's session is reloaded into this unit of work before it
            ' is assigned.
            aKarta.Sklad = aUowKatalog.GetObjectByOid(Of tSklad)(contiSklad)

            aUowKatalog.CommitChanges()
            aNovaKartaOID = aKarta.Oid
        Finally
            aUowKatalog?.Dispose()
        End Try

        Return Uow.GetObjectByKey(Of tKarta)(aNovaKartaOID)

    End Function

#End Region

#Region " Udalosti formulára "

#End Region

#Region " Udalosti prvkov formulára "

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        ' The folder dialog opens at the directory already typed in the editor, and the chosen
        ' path replaces the editor's text only on OK.
        Dim aDialog As New FolderBrowserDialog

        With aDialog
            .RootFolder = System.Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = "Adresár pre import"
            .SelectedPath = BButtonEditAdresar.Text
        End With

        If aDialog.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = aDialog.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Validator must pass first. On success the result text is shown and the form closes. On
    ''' failure the text is shown as an error and the form stays open for another attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        'Import: kompletny import vsetkych zakaznikov
        Dim aTextNavrat As String = String.Empty

        If Not Validator() Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, aTextNavrat) Then
            'procedúra vari,a úspešne ukončená
            Info.Oznam(aTextNavrat)
            Me.Close()
        Else
            'procedúra variá ukončená chybou
            Info.Zakaz(aTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the picker in the chosen import directory, or in My Documents when none is set. Only
    ''' the file name is stored in the editor, because the import combines that name with the
    ''' directory.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim aDialog As New OpenFileDialog
        Dim aOtvorSubor As String
        Dim aAdresar As String
        Dim aFile As FileInfo = Nothing

        '02.04.2018 otvorenie dialogu v adresari s xmlkami
        If (BButtonEditAdresar.Text <> "") Then
            aAdresar = BButtonEditAdresar.Text
        Else
            aAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        aDialog.InitialDirectory = aAdresar
        aDialog.Filter = "TXT súbor (*.txt)|*.txt"
        aDialog.FilterIndex = 1
        aDialog.RestoreDirectory = True
        aDialog.Multiselect = False

        If aDialog.ShowDialog() = DialogResult.OK Then
            Select Case aDialog.FileNames.Length
                Case 1
                    Dim aStream As System.IO.Stream = Nothing
                    Try
                        ' The file is opened only to test access. Any exception counts as the file
                        ' being in use, and the editor text stays unchanged.
                        aStream = aDialog.OpenFile()
                    Catch
                        aStream = Nothing
                    End Try
                    If Not aStream Is Nothing Then
                        aOtvorSubor = aDialog.FileName
                        aFile = New FileInfo(aOtvorSubor)
                        BButtonEditSubor.Text = aFile.Name
                        aStream.Close()
                        aStream.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the header-file picker, but stores the chosen name in
    ''' BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim aDialog As New OpenFileDialog
        Dim aOtvorSubor As String
        Dim aAdresar As String
        Dim aFile As FileInfo = Nothing

        '02.04.2018 otvorenie dialogu v adresari s xmlkami
        If (BButtonEditAdresar.Text <> "") Then
            aAdresar = BButtonEditAdresar.Text
        Else
            aAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        aDialog.InitialDirectory = aAdresar
        aDialog.Filter = "TXT súbor (*.txt)|*.txt"
        aDialog.FilterIndex = 1
        aDialog.RestoreDirectory = True
        aDialog.Multiselect = False

        If aDialog.ShowDialog() = DialogResult.OK Then
            Select Case aDialog.FileNames.Length
                Case 1
                    Dim aStream As System.IO.Stream = Nothing
                    Try
                        ' The same access test applies here: an unopenable file leaves the
                        ' item-file editor unchanged and shows the in-use message.
                        aStream = aDialog.OpenFile()
                    Catch
                        aStream = Nothing
                    End Try

                    If Not aStream Is Nothing Then
                        aOtvorSubor = aDialog.FileName
                        aFile = New FileInfo(aOtvorSubor)
                        BButtonEditSuborPol.Text = aFile.Name
                        aStream.Close()
                        aStream.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If

            End Select

        End If

    End Sub

#End Region

#Region " Udalosti controlov formulára "

#End Region

End Class
End Namespace
