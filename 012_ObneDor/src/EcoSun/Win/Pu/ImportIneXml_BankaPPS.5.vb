' Imports fixed-width text records as EcoSun invoices (tDokladVE) and lets the user pick the
' import folder and files. ImportSpusti1 checks the folder and its Zaloha backup subfolder, then
' ImportTXT reads the file. For each record, ImportTXT builds or reloads an invoice through
' VytvorHlavickuTxtFaktura, commits it, and finally moves the file into Zaloha.
' VytvorPolozkuTxtFaktura turns one record into a tPolFS line. Missing stock cards are created by
' ZalozKartu or ZalozKartuXML in their own unit of work and then reloaded into the caller's
' session. The picker handlers keep only file names, which are later combined with the folder
' path.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.IO

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_BankaPPS
    Inherits bXtraForm

#Region "Metody pre import z DXF"

    ''' <summary>
    ''' Returns True only when ImportTXT succeeds. pTextNavrat collects the error text plus a count
    ''' line, which is 0 or 1 because a single file is processed.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, pSuborPol As String, ByRef pTextNavrat As String) As Boolean
        Dim nBool As Boolean = True
        Dim nString As String = String.Empty
        Dim nSubor As New System.IO.FileInfo(pSubor)
        Dim nSuborPol As New System.IO.FileInfo(pSuborPol)
        Dim nAdresar As New DirectoryInfo(pAdresar)
        Dim nAdresarZaloha As New DirectoryInfo(System.IO.Path.Combine(nAdresar.FullName, "Zaloha"))
        Dim nPocetImportovanych As Integer
        pTextNavrat = String.Empty

        ' The import folder must already exist. Only the Zaloha subfolder is created on demand.
        If (Not Subory.AdresarKontrola(nAdresar.FullName)) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", nAdresar.FullName)

            Return False
        End If

        ' The Zaloha folder has to exist before ImportTXT runs, because the imported file is moved
        ' there at the end.
        If (Not Subory.AdresarKontrolaVytvor(nAdresarZaloha.FullName, True)) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", nAdresarZaloha.FullName)

            Return False
        End If

        Dim nUow As New UnitOfWorkEcoSun(AplikaciaData)

        nString = String.Empty

        ' ImportTXT rebuilds the path from nAdresar and the file's name, so pSubor only supplies a
        ' name.
        If (Not ImportTXT(nSubor, nSuborPol, nAdresar, nAdresarZaloha, nString)) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, nString, vbNewLine)
            nBool = False
        Else
            nPocetImportovanych = nPocetImportovanych + 1
        End If

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbNewLine, nPocetImportovanych)

        ' Strips the leading CR/LF that the format above adds when no error text was collected.
        ' For example, on success the message becomes just "Počet naimportovaných súborov: 1.".
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return nBool
    End Function

    ''' <summary>
    ''' Spustí import zo súboru textového formátu TXT
    ''' </summary>
    ''' <param name="pSubor"></param>
    ''' <param name="pZaloha"></param>
    ''' <param name="pTextNavrat"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ImportTXT(pSubor As FileInfo, pSuborPol As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        ' nBool stays True unless moving the file to the backup folder fails. Earlier failures
        ' return False directly.
        Dim nBool As Boolean = True
        Dim nSuborZaloha As IO.FileInfo
        Dim nSuborImport As IO.FileInfo
        Dim nObsahSuboru As String
        Dim nObsahSuboruPol As String
        Dim nPocetRiadkov As Integer
        Dim nRiadok As Integer
        Dim nVyraz As String
        Dim nPozicia As Integer
        Dim nPocetImportovanych As Integer = 0
        Dim nAtributy As New Dictionary(Of Integer, String)
        Dim nStlpec As Integer
        pTextNavrat = String.Empty

        ' The backup target keeps the same file name inside pZaloha. A previous backup with that
        ' name is deleted before the move.
        nSuborZaloha = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        nSuborImport = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If (Not nSuborImport.Exists) Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", nSuborImport.FullName)
            Return False
        End If

        Try
            nObsahSuboru = ObneDor.Fw.Base.Subory.FileToStr(nSuborImport.FullName)

        Catch nEx As Exception
            ' A read failure is turned into empty content so that the single IsEmpty check below
            ' reports both unreadable and empty files.
            nObsahSuboru = String.Empty
        End Try

        nPozicia = 0

        If (nObsahSuboru.IsEmpty) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", nSuborImport.FullName)
            Return False
        End If

        ' The line count feeds only the progress display. CR is counted first; for LF-only files
        ' the LF count minus one is used, e.g. 5 LF characters give 4.
        nPocetRiadkov = Retazce.PocetVyskytov(nObsahSuboru, vbCr)

        If nPocetRiadkov = 0 Then
            nPocetRiadkov = Retazce.PocetVyskytov(nObsahSuboru, vbLf) - 1
        End If

        ' Starts the progress display with the file name and the expected total.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, nPocetRiadkov.ToString, -1, True, False)

        ' Records are split on LF. A trailing newline yields an empty last element, which the loop
        ' skips.
        Dim Riadky() As String = nObsahSuboru.Split(vbLf)
        Dim Riadok As String

        Dim x As Integer
        Dim taxDoklad As tDokladVE

        ' One unit of work serves all records. Each record is committed on its own, so records
        ' before a failing one stay saved.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim ic As Integer = 0
        Dim cisloFak As Integer = 0
        Dim ExistFa As Boolean = False

        For Each Riadok In Riadky
            Riadok = Riadok.Trim(Chr(10))
            x += 1

            If Riadok = "" Then Continue For

            ' The first 8 characters are the invoice number. A non-numeric prefix makes CInt
            ' throw, which leaves ImportTXT before the file is moved to backup.
            cisloFak = CInt(Riadok.Substring(0, 8))
            ' Progress text shows the part before the first semicolon and the position, e.g. "…:
            ' 3/10".
            AplikaciaWin.AktualizujProgress(String.Format("{0}: {1}/{2}", Riadok.Split(";")(0), x, nPocetRiadkov), String.Empty, String.Empty, x, False, False)

            '  Hlavička
            taxDoklad = VytvorHlavickuTxtFaktura(Riadok, uow)


            '---------------------


            taxDoklad.Prepocet()
            ' The first commit stores the header as recalculated by Prepocet. The fields below are
            ' then set with application logic switched off, so they are not recalculated while
            ' being assigned.
            uow.CommitChanges()

            taxDoklad.AplikacnaLogikaVypnuta = True

            ' A negative total after recalculation marks the invoice as a credit note.
            If taxDoklad.Celkom < 0 Then
                taxDoklad.Dobropis = True
            End If

            taxDoklad.CisloFa = CInt(Riadok.Substring(0, 8))
            ' CisloKV is the 8-character invoice number prefixed with "00", giving 10 characters,
            ' e.g. "12345678" becomes "0012345678".
            taxDoklad.CisloKV = "00" + Riadok.Substring(0, 8)
            ' The due date at offset 221 is set again here after the commit, in the same yyyyMMdd
            ' format as in VytvorHlavickuTxtFaktura.
            taxDoklad.DatumSplatnosti = Date.ParseExact(Riadok.Substring(221, 8), "yyyyMMdd", Nothing)


            ' Every imported invoice is bound to the analytic account "31110". If no such account
            ' exists, Ucet is set to Nothing.
            Dim objectUcet As tUcetAnalytika = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), "31110"))
            taxDoklad.Ucet = objectUcet

            ' Application logic is switched back on before the final recalculation and commit, so
            ' the stored totals reflect the fields set above.
            taxDoklad.AplikacnaLogikaVypnuta = False
            taxDoklad.Prepocet()
            uow.CommitChanges()
        Next
        ' The -3 position value is passed to close the progress display after the loop.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Presunie súbor z adresáre pAdresar do adresára pZaloha, nesmie sa presunúť súbor v adresáry pZaloha

        ObneDor.Fw.Base.Subory.SuborVymaz(nSuborZaloha.FullName)
        Try
            ' MoveTo fails if the target exists, which is why the old backup is deleted first. If
            ' the move fails, the records are already committed but the result is False.
            nSuborImport.MoveTo(nSuborZaloha.FullName)

        Catch nEx As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", nSuborImport.FullName, nSuborZaloha.FullName)
            nBool = False

        End Try

        Return nBool
    End Function

    ''' <summary>
    ''' Maps one fixed-width record to an invoice header. Offsets used: 0–8 number, 8–38 name, 38–68
    ''' street, 68–98 city, 128–138 IČO, 138–153 DIČ, and dates at 205 (issue and tax), 213 (DatumV)
    ''' and 221 (due), all yyyyMMdd.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ria As String, Uow As UnitOfWorkEcoSun) As tDokladVE
        Dim taxDoklad As tDokladVE
        Dim nUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

        ' Reusing an invoice with the same number means re-importing a file updates existing
        ' documents instead of duplicating them.
        taxDoklad = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ? ", "CisloFa"), CInt(ria.Substring(0, 8)))) ' nacita doklad
        If taxDoklad Is Nothing Then
            taxDoklad = New tDokladVE(Uow)
            taxDoklad.CisloFa = CInt(ria.Substring(0, 8))
            ' A new invoice gets its key here so that it is known before the first commit.
            taxDoklad.Oid = Guid.NewGuid
        Else
        End If

        '-- vytvorenie organizácie

        Dim taxOrg As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "DIC"), ria.Substring(138, 15))) ' nacita odberatela
        Dim taxAdresa As tAdresa

        If taxOrg Is Nothing Then
            ' If the 15-character DIČ, taken untrimmed, finds nothing, IČO is tried with all
            ' spaces removed, e.g. " 123 456  " becomes "123456".
            taxOrg = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "ICO"), Retazce.ChrTran(CStr(ria.Substring(128, 10)).Trim, " ", ""))) ' nacita odberatela
            If taxOrg Is Nothing Then
                ' A customer found by DIČ or IČO is used unchanged. Only a newly created one gets
                ' its name, address and identifiers from the record.
                taxOrg = New tOrganizacia(Uow)
                taxOrg.Nazov = CStr(ria.Substring(8, 30))

                'Adresa
                taxAdresa = New tAdresa(Uow)
                taxAdresa.Ulica = ria.Substring(38, 30)
                taxAdresa.Mesto = ria.Substring(68, 30)

                ' The new address is both the billing address and a member of Adresy. The invoice
                ' copies FakturacnaAdresa below.
                taxOrg.FakturacnaAdresa = taxAdresa

                taxOrg.Adresy.Add(taxAdresa)

                ' ---------------------
                taxOrg.DIC = CStr(ria.Substring(138, 15))
                taxOrg.ICO = Retazce.ChrTran(CStr(ria.Substring(128, 10)).Trim, " ", "")

                ' SkratenyNazov receives the raw 10-character IČO field, spaces included.
                taxOrg.SkratenyNazov = CStr(ria.Substring(128, 10))
                ' Marks customers created by this import.
                taxOrg.EDIFakturacneMiesto = "import TXT"

            Else
            End If
        End If


        taxDoklad.Organizacia = taxOrg
        taxDoklad.FakturacnaAdresa = taxOrg.FakturacnaAdresa

        ' ParseExact throws on any date field that is not exactly yyyyMMdd, which aborts the whole
        ' import loop.
        taxDoklad.Datum = Date.ParseExact(CStr(ria.Substring(205, 8)), "yyyyMMdd", Nothing)
        taxDoklad.DatumDanPln = Date.ParseExact(CStr(ria.Substring(205, 8)), "yyyyMMdd", Nothing)
        taxDoklad.DatumSplatnosti = Date.ParseExact(CStr(ria.Substring(221, 8)), "yyyyMMdd", Nothing)
        taxDoklad.DatumV = Date.ParseExact(CStr(ria.Substring(213, 8)), "yyyyMMdd", Nothing)

        ' The exchange rate is taken for the tax date and also used for VAT. It is skipped when
        ' the invoice has no currency.
        If taxDoklad.Mena IsNot Nothing Then

            taxDoklad.Kurz = taxDoklad.Mena.DajKurzPreDatum(taxDoklad.DatumDanPln)
            taxDoklad.KurzDph = taxDoklad.Kurz
        Else
        End If

        ' The lookup must hold a tDokladTyp. Its Oid is used to fetch the same type inside this
        ' unit of work, since objects from another session cannot be assigned.
        Dim nGuid As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim typDokladu As tDokladTyp = CType(Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), nGuid)), tDokladTyp)
        If (typDokladu Is Nothing) Then
            ' If the selected type cannot be found in this session, type code "200-00" is used
            ' instead.
            typDokladu = CType(Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00")), tDokladTyp)
        End If
        taxDoklad.Typ = typDokladu

        ' Marks the document as an invoice, not a delivery note.
        taxDoklad.FA = True
        taxDoklad.DL = False

        Return taxDoklad
    End Function

    ''' <summary>
    ''' Builds one invoice line from a record. Offsets used: 8–25 card number, 25–55 name, 55–57
    ''' warehouse, 58–60 VAT percent, 60–71 quantity, 74–85 price without VAT, 86–97 VAT amount. The
    ''' line uses the header's own unit of work.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFaktura(pRiadok As String, pOasisHlavicka As tDokladVE)
        Dim Uow As UnitOfWorkEcoSun = pOasisHlavicka.Uow
        Dim pPolozkaCont As tPolFS
        Dim pKarta As tKarta

        Dim Cislo_Karty As String = ""
        ' The card number is kept as 17 untrimmed characters for the lookup. A trimmed value of
        ' "Z" is replaced by "MZ".
        Cislo_Karty = pRiadok.Substring(8, 17)
        If Cislo_Karty.Trim = "Z" Then
            Cislo_Karty = "MZ"
        End If


        'Overenie skladu
        Dim contiSklad As tSklad = CType(Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), pRiadok.Substring(55, 2))), tSklad) ' nacita sklad
        ' A line whose warehouse number is unknown is dropped silently, with no item added.
        If (contiSklad Is Nothing) Then
            Exit Sub
        End If


        pPolozkaCont = New tPolFS(Uow)
        pPolozkaCont.SetDokladFenrevel(pOasisHlavicka)

        'Overenie existencie karty

        pKarta = CType(Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), Cislo_Karty, contiSklad.Cislo)), tKarta) '(katalog/sklad)
        If (pKarta Is Nothing) Then
            ' ZalozKartu reuses an existing catalog entry with this number and only adds the
            ' warehouse card.
            pKarta = ZalozKartu(pRiadok, Uow, Cislo_Karty, contiSklad)
        Else

        End If
        pPolozkaCont.Nazov = pRiadok.Substring(25, 30)
        pPolozkaCont.SkladKarta = pKarta

        'HS      
        Dim nHS As String = "00" + contiSklad.Cislo
        ' The HS code is "00" followed by the warehouse number, e.g. warehouse "12" gives "0012".
        ' If none is found, HsFaPol is left unset.
        Dim pHsfa As tHS = CType(Uow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), nHS)), tHS) ' nacita HSfa pre prvok
        If pHsfa IsNot Nothing Then
            pPolozkaCont.HsFaPol = pHsfa
        End If

        'Karta existuje
        If pKarta IsNot Nothing Then
            ' The card's catalog supplies default VAT rate and unit. The rate may be overridden by
            ' the record below.
            pPolozkaCont.DphSadzba = pPolozkaCont.SkladKarta.Katalog.DphSadzba

            pPolozkaCont.MJ = pPolozkaCont.SkladKarta.Katalog.MJ

        Else

        End If

        ' The two-digit VAT percent is matched against tDphSadzba.Percento. Convert.ToDecimal uses
        ' the current culture, so dots are replaced by commas before parsing, e.g. "20" gives 20.
        Dim tDphSadzba1 As tDphSadzba = CType(Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Percento"), Convert.ToDecimal(pRiadok.Substring(58, 2).ChrTran(".", ",")))), tDphSadzba) ' nacita sadzbu DPH
        If tDphSadzba1 IsNot Nothing Then
            pPolozkaCont.DphSadzba = tDphSadzba1
        Else
            If pKarta Is Nothing Then
                ' The application's basic VAT rate is used only when neither the record's rate nor
                ' a card is available.
                tDphSadzba1 = CType(Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)), tDphSadzba)
                pPolozkaCont.DphSadzba = tDphSadzba1
            Else

            End If
        End If

        ' Quantity and prices are 11-character numeric fields. The same dot-to-comma conversion is
        ' applied, e.g. "0000012.50" becomes 12,50 under a comma-decimal culture.
        pPolozkaCont.Vydaj = Convert.ToDecimal(pRiadok.Substring(60, 11).ChrTran(".", ","))
        pPolozkaCont.CenaBezDph = Convert.ToDecimal(pRiadok.Substring(74, 11).ChrTran(".", ","))
        pPolozkaCont.CenaDph = Convert.ToDecimal(pRiadok.Substring(86, 11).ChrTran(".", ","))

        ' The sign moves from the price to the quantity. For example, quantity 2 with price −10
        ' and VAT −2 becomes quantity −2, price 10 and VAT 2.
        If pPolozkaCont.CenaBezDph < 0 Then
            pPolozkaCont.Vydaj = pPolozkaCont.Vydaj * (-1)  ' odporucanie podla Oasu
            pPolozkaCont.CenaBezDph = Math.Abs(pPolozkaCont.CenaBezDph)
            pPolozkaCont.CenaDph = Math.Abs(pPolozkaCont.CenaDph)

        End If

        ' The line is only added to the header's collection. Saving happens with the header's next
        ' commit.
        pOasisHlavicka.Polozky.Add(pPolozkaCont)

    End Sub

    ''' <summary>
    ''' Creates a stock card from explicit values instead of a text record. It follows the same
    ''' separate-unit-of-work pattern as ZalozKartu and returns the card loaded into Uow.
    ''' </summary>
    Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, iCislo As String, contiSklad As tSklad, Pol_Text As String, Dph_Proc As Decimal, Tj As String) As tKarta

        ' A separate unit of work commits the card on its own, so the caller's unsaved invoice
        ' changes are not committed with it.
        Dim nNewUOW As New UnitOfWorkEcoSun(Uow.AplikaciaData)


        Dim nKatalog As tKatalog
        Dim nKarta As tKarta
        Dim nOID As System.Guid

        Try

            ' ------ Katalog
            nKatalog = nNewUOW.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))
            If nKatalog Is Nothing Then
                ' vytvara novú hlavičku katalog/sklad

                'Katalog
                nKatalog = New tKatalog(nNewUOW)

                'Cislo karty
                nKatalog.Cislo = iCislo

                'Nazov
                nKatalog.Nazov = Pol_Text

                'DPH sadzba
                nKatalog.DphSadzba = nNewUOW.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Dph_Proc))

                'Merná jednotka 
                nKatalog.MJ = nNewUOW.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), IIf(Tj Is Nothing, "ks", Tj)))

                'Poznamka
                nKatalog.Poznamka = "BankaPPS"
            Else

            End If

            ' vytvaranie hlavicky katalog/sklad
            nKarta = New tKartaSkladova(nNewUOW)
            nKarta.Katalog = nKatalog
            nKarta.Typ = eTypKarty.Tovar   ' štandard Skladová karta tKartaSklad.Typ  = 0
            ' The warehouse passed in belongs to the caller's session, so it is reloaded into
            ' nNewUOW before being assigned.
            nKarta.Sklad = nNewUOW.GetObjectByOid(Of tSklad)(contiSklad)

            ' Poznamka

            ' --------
            nKatalog.Poznamka = "BankaPPS"

            nNewUOW.CommitChanges()

            nOID = nKarta.Oid

        Finally
            ' The temporary unit of work is disposed even when creation or commit throws. The
            ' exception then reaches the caller.
            nNewUOW.Dispose()
        End Try
        ' The committed card is fetched by key into the caller's unit of work, so it can be
        ' assigned to objects in that session.
        Return Uow.GetObjectByKey(Of tKarta)(nOID)
    End Function

    ''' <summary>
    ''' Creates the warehouse card for a line. A new catalog entry takes its name from offset 86 (45
    ''' characters), the basic VAT rate and unit "ks". The card is committed separately and returned
    ''' inside Uow.
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkEcoSun, iEAN As String, contiSklad As tSklad) As tKarta

        Dim nNewUOW As New UnitOfWorkEcoSun(Uow.AplikaciaData)

        Dim nKatalog As tKatalog
        Dim nKarta As tKarta
        Dim nOID As System.Guid

        Try

            ' ------ Katalog
            nKatalog = nNewUOW.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iEAN))
            If nKatalog Is Nothing Then
                ' vytvara novú hlavičku katalog/sklad
                'Katalog
                nKatalog = New tKatalog(nNewUOW)
                ' The catalog number is the untrimmed 17-character card number from
                ' VytvorPolozkuTxtFaktura, so later lookups with the same string find it.
                nKatalog.Cislo = iEAN  'EAN kod 
                nKatalog.Nazov = pRiadok.Substring(86, 45)

                nKatalog.DphSadzba = nNewUOW.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                nKatalog.MJ = nNewUOW.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            Else

            End If

            ' vytvaranie hlavicky katalog/sklad
            nKarta = New tKartaSkladova(nNewUOW)
            nKarta.Katalog = nKatalog
            nKarta.Typ = eTypKarty.Tovar   ' štandard Skladová karta tKartaSklad.Typ  = 0
            ' The warehouse passed in belongs to the caller's session and is reloaded into nNewUOW
            ' before being assigned.
            nKarta.Sklad = nNewUOW.GetObjectByOid(Of tSklad)(contiSklad)

            nNewUOW.CommitChanges()
            nOID = nKarta.Oid

        Finally
            nNewUOW.Dispose()
        End Try

        ' Returns the new card as an object of Uow, not of the disposed nNewUOW.
        Return Uow.GetObjectByKey(Of tKarta)(nOID)

    End Function

#End Region

    ''' <summary>
    ''' Opens a folder picker that starts at the currently entered folder and writes the chosen path
    ''' back into the field.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim nDialog As System.Windows.Forms.FolderBrowserDialog
        nDialog = New System.Windows.Forms.FolderBrowserDialog

        nDialog.RootFolder = Environment.SpecialFolder.MyComputer
        nDialog.ShowNewFolderButton = True
        nDialog.Description = "Adresár pre import"
        nDialog.SelectedPath = BButtonEditAdresar.Text

        If (nDialog.ShowDialog = DialogResult.OK) Then
            BButtonEditAdresar.Text = nDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success the result is shown as information and the form closes. On failure the message is
    ''' shown as an error and the form stays open for a retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim nTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, nTextNavrat) Then
            Info.Oznam(nTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(nTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Lets the user pick one TXT file and stores only its name. Import later combines that name
    ''' with the folder field, so the file must lie in that folder.
    ''' </summary>
    Private Sub BButtonEditSubor1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog
        Dim AllFiles As String = ""
        Dim strText As String
        Dim pRet As String
        Dim pPath As String = ""

        If BButtonEditAdresar.Text <> "" Then
            pRet = BButtonEditAdresar.Text
        Else
            ' With no folder entered, the dialog starts in My Documents.
            pRet = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If


        openFileDialog1.InitialDirectory = pRet
        openFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"

        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        openFileDialog1.Multiselect = False

        If openFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim nPocet As Integer
            Dim iStream As System.IO.Stream = Nothing
            Dim nSubor As FileInfo = Nothing

            nPocet = openFileDialog1.FileNames.Length

            If (nPocet = 1) Then    ' spracovanie a import jedneho suboru

                Try
                    ' Opening the stream tests whether the file can be read. A failure here is
                    ' reported as the file being held open by someone else.
                    iStream = openFileDialog1.OpenFile()
                Catch
                    iStream = Nothing
                End Try

                If iStream IsNot Nothing Then
                    pPath = openFileDialog1.FileName

                    nSubor = New FileInfo(pPath)

                    BButtonEditSubor.Text = nSubor.Name

                    ' The stream is used only for that check and is closed right away.
                    iStream.Close()
                    iStream.Dispose()
                Else
                    strText = "Súbor má niekto otvorený ..."
                    MsgBox(strText)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same picking logic as BButtonEditSubor1_ButtonClick, but for any file type. The stored name
    ''' selects the file processed by SpustiPozriet.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog
        Dim AllFiles As String = ""
        Dim strText As String
        Dim pRet As String
        Dim pPath As String = ""

        If BButtonEditAdresar.Text <> "" Then
            pRet = BButtonEditAdresar.Text
        Else
            pRet = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If


        openFileDialog1.InitialDirectory = pRet
        openFileDialog1.Filter = "PPS-súbory (*.*)|*.*"

        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        openFileDialog1.Multiselect = False

        If openFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim nPocet As Integer
            Dim iStream As System.IO.Stream = Nothing
            Dim nSubor As FileInfo = Nothing

            nPocet = openFileDialog1.FileNames.Length

            If (nPocet = 1) Then    ' spracovanie a import jedneho suboru

                Try
                    iStream = openFileDialog1.OpenFile()
                Catch
                    iStream = Nothing
                End Try

                If iStream IsNot Nothing Then
                    pPath = openFileDialog1.FileName

                    nSubor = New FileInfo(pPath)

                    ' Only the name is stored. SpustiPozriet compares it with the names of files
                    ' found in the folder.
                    BButtonEditSuborPol.Text = nSubor.Name

                    iStream.Close()
                    iStream.Dispose()
                Else
                    strText = "Súbor má niekto otvorený ..."
                    MsgBox(strText)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs the preview and closes the form on success. On failure the message is shown as an
    ''' error.
    ''' </summary>
    Private Sub BLinkLabelPozrietSubor_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelPozrietSubor.LinkClicked
        Dim nTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub

        If SpustiPozriet(BButtonEditAdresar.Text, nTextNavrat) Then
            Info.Oznam(nTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(nTextNavrat)
        End If
    End Sub

    ''' <summary>
    ''' Checks the folder and Zaloha like ImportSpusti1, then runs ImportXMLPozriet on each
    ''' top-level file whose name equals the BButtonEditSuborPol text.
    ''' </summary>
    Private Function SpustiPozriet(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim nBool As Boolean = True
        Dim nString As String = String.Empty
        Dim nAdresar As New System.IO.DirectoryInfo(pAdresar)
        Dim nAdresarZaloha As New System.IO.DirectoryInfo(System.IO.Path.Combine(nAdresar.FullName, "Zaloha"))
        Dim nSubory() As System.IO.FileInfo
        Dim nPocetImportovanych As Integer
        pTextNavrat = String.Empty

        If Not Subory.AdresarKontrola(nAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", nAdresar.FullName)

            Return False
        End If

        If Not Subory.AdresarKontrolaVytvor(nAdresarZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", nAdresarZaloha.FullName)

            Return False
        End If

        ' Only the top folder is searched, so files already moved into Zaloha are not listed.
        nSubory = nAdresar.GetFiles("*.*", System.IO.SearchOption.TopDirectoryOnly)

        ' An empty folder is rejected before any file is processed.
        If nSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne súbory!", nAdresar.FullName)

            Return False
        End If

        Dim nUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim nSubor As System.IO.FileInfo

        'Predpoklad len tento súbor
        For Each nSubor In nSubory
            nString = String.Empty

            ' The name comparison is case-sensitive, so the entered name must match the file name
            ' exactly.
            If nSubor.Name = BButtonEditSuborPol.Text Then
                If Not ImportXMLPozriet(nSubor, nAdresar, nAdresarZaloha, nString) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, nString, vbNewLine)
                    nBool = False
                Else
                    nPocetImportovanych = nPocetImportovanych + 1
                End If
            Else
                Continue For
            End If
        Next

        pTextNavrat = String.Format("{0}{1}Prezeraný súbor: {2}.", nString, vbNewLine, nPocetImportovanych)

        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return False
    End Function


End Class
End Namespace
