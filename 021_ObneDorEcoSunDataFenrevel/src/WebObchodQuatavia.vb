' Imports web-shop orders from XML files in a configured directory and exports customer price
' lists as XML files, with an optional FTP upload. On import, each file is deserialized into the
' nested Order classes and checked. It then becomes an order document with items and addresses,
' and the file is moved to a backup or error subfolder. A run record is saved through its own unit
' of work. On export, customer price lists valid today are grouped by list, and each list's
' document is written once for every organization or branch that uses it. Error texts build up in
' the ByRef pChyba string, and the validation methods create the directories the run methods read
' and write.
Option Strict On
Option Explicit On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Common
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports ObneDor.Fw.Win

''' <summary>
''' Načítanie dát z Eshopu Quatavia a export dát na Eshop Quatavia
''' </summary>
Public Class WebObchodQuatavia : Inherits WebObchodBase

    ''' <summary>
    ''' Empty when the shop record has no communication directory; ValidaciaImport rejects that case
    ''' before any files are read.
    ''' </summary>
    Private ReadOnly CestaObjednavky As String
    ''' <summary>
    ''' Successfully imported files are moved to the WEB_ZALOHA subfolder of CestaObjednavky, and
    ''' rejected files to ZLE.
    ''' </summary>
    Private ReadOnly CestaObjednavkyOK As String
    Private ReadOnly CestaObjednavkyZLE As String
    ''' <summary>
    ''' Warehouse whose stock cards are matched to order lines; it is looked up by number from
    ''' ObjImpSklad and may be Nothing if no warehouse matches.
    ''' </summary>
    Private ReadOnly Sklad As tSklad
    ''' <summary>
    ''' Document type given to every imported order; a missing or null code leaves it Nothing, which
    ''' ValidaciaImport reports.
    ''' </summary>
    Private ReadOnly Typ As tDokladTyp

    Sub New(pAplikaciaData As AplikaciaDataEcosun, pWebZaznam As tWebObchod)
        MyBase.New(pAplikaciaData, pWebZaznam)
        LogRiadokPrefix = $"Kód obchodu: ""{WebZaznam.Kod}"""
        CestaObjednavky = If(WebZaznam.KomunikacnyAdresar, String.Empty) ' Cesta kam sa ukladajú odoslané objednávky
        Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", WebZaznam.ObjImpSklad))
        Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ? and isnull({NameOf(tDokladTyp.Kod)})=false", WebZaznam.ObjImpTypDokladu))
        CestaObjednavkyOK = System.IO.Path.Combine(CestaObjednavky, "WEB_ZALOHA")
        CestaObjednavkyZLE = System.IO.Path.Combine(CestaObjednavky, "ZLE")
    End Sub


#Region "IMPORT dat z Web-Obchod - vytvorenie objednávky z webovského formátu XML"

    ''' <summary>
    ''' The base result is kept but only returned when every local check passes; the first failing
    ''' check overwrites pChyba and returns False. The checks create the import directory and its
    ''' two subfolders.
    ''' </summary>
    Public Overrides Function ValidaciaImport(ByRef pChyba As String) As Boolean
        Dim vysledok = MyBase.ValidaciaImport(pChyba)
        If WebZaznam.KomunikacnyAdresar.IsEmpty Then
            pChyba = "Nie je zadaný adresár pre import objednávok!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(CestaObjednavky, True) Then
            pChyba = $"Nie je možné vytvoriť adresár ""{CestaObjednavky}"" pre import objednávok!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(CestaObjednavkyOK, True) Then
            pChyba = $"Nie je možné vytvoriť adresár ""{CestaObjednavkyOK}"" pre import objednávok!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(CestaObjednavkyZLE, True) Then
            pChyba = $"Nie je možné vytvoriť adresár ""{CestaObjednavkyZLE}"" pre import objednávok!"
            Return False
        End If
        If Typ Is Nothing Then
            pChyba = $"Nie je zadaný správny typ dokladu pre import objednávok!"
            Return False
        End If
        Return vysledok
    End Function

    ''' <summary>
    ''' Appends rather than replaces, so one run can report many problems. For example, pChyba "A"
    ''' plus "B" gives "A", a new line, then "B". Only the new part is logged.
    ''' </summary>
    Private Sub DoplnPChybuAZapisLog(ByRef pChyba As String, ByVal novaChyba As String)
        If String.IsNullOrEmpty(pChyba) Then
            pChyba = novaChyba
        Else
            pChyba = $"{pChyba}{vbNewLine}{novaChyba}"
        End If
        LogZapis(novaChyba)
    End Sub

    ''' <summary>
    ''' The end event is raised whenever the base start succeeded, whether the order import passed
    ''' or failed; a failed base start only logs and returns.
    ''' </summary>
    Public Overrides Function SpustitImport(ByRef pChyba As String) As Boolean
        If Not MyBase.SpustitImport(pChyba) Then
            LogZapis(pChyba)
            Return False
        End If
        If Not SpustitImportObjednavky(pChyba) Then
            VyvolajUdalostKoniec()
            Return False
        End If
        VyvolajUdalostKoniec()
        Return True
    End Function

    ''' <summary>
    ''' Importovanie objednávok z Eshopu
    ''' </summary>
    Private Function SpustitImportObjednavky(ByRef pChyba As String) As Boolean

        ' Each file with the shop's import extension is processed and then moved. The result flag
        ' is overwritten for each file, so the returned value and the Chyba event type reflect the
        ' last file processed. It stays False when the directory has no matching files.
        Dim dirInfo As DirectoryInfo
        Dim vsetkyImportObjOK As Boolean = False
        Dim najdeneSuboryNaImport As Boolean = False

        ' A separate unit of work is used so the run record commits on its own, apart from the
        ' orders saved through the inherited Uow.
        Dim uow = New UnitOfWorkEcoSun(ADE)
        Dim udalost = New tWebObchodUdalost(uow) With {.DatumSpustenia = Now}
        udalost.WebObchod = uow.Query(Of tWebObchod)().FirstOrDefault(Function(w) w.Oid = WebZaznam.Oid)
        udalost.Typ = tWebObchodUdalost.eTypUdalosti.Prebehlo
        dirInfo = New DirectoryInfo(CestaObjednavky)

        ' Only the top directory is scanned, so files already moved to WEB_ZALOHA or ZLE are not
        ' read again.
        For Each fi In dirInfo.GetFiles($"*.{WebZaznam.VratPriponuImpSuboru}", SearchOption.TopDirectoryOnly)
            najdeneSuboryNaImport = True
            vsetkyImportObjOK = SpustitImportObjednavok(pChyba, fi)
            PrelozSubor(fi, vsetkyImportObjOK)
        Next
        If Not najdeneSuboryNaImport Then
            DoplnPChybuAZapisLog(pChyba, $"Neexistuje žiadny súbor na import")
        End If
        If Not vsetkyImportObjOK Then
            udalost.Typ = tWebObchodUdalost.eTypUdalosti.Chyba
        End If
        ' The description is built from the errors collected over all files, and the success text
        ' appears only when none were recorded.
        Dim popis = If(String.IsNullOrEmpty(pChyba), $"Import prebehol úspešne.", $" Logy: ...\EcoSun.NET\LogFiles\WebObchod.log. Chyba: {pChyba}")
        udalost.Popis = popis.Substring(0, 100, True, False)
        uow.CommitChanges()
        Return vsetkyImportObjOK
    End Function

    ''' <summary>
    ''' Moves the file to the backup or error folder. Any existing file with that name is deleted
    ''' first, because FileInfo.MoveTo throws when the target exists. Both steps swallow exceptions,
    ''' so a file that cannot be moved stays in the import directory.
    ''' </summary>
    Private Sub PrelozSubor(pSubor As FileInfo, pBolOK As Boolean)
        Dim vysledny As FileInfo
        If pBolOK Then
            vysledny = New FileInfo(Path.Combine(CestaObjednavkyOK, pSubor.Name))
        Else
            vysledny = New FileInfo(Path.Combine(CestaObjednavkyZLE, pSubor.Name))
        End If
        If vysledny.Exists Then
            Try
                vysledny.Delete()
            Catch ex As Exception
            End Try
        End If
        Try
            pSubor.MoveTo(vysledny.FullName)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Načítanie tovaru z WebObchodu
    ''' </summary>
    ''' <returns>T/F podľa úspešnosti importu objednávky zo súboru</returns>
    Private Function SpustitImportObjednavok(ByRef pChyba As String, pSubor As FileInfo) As Boolean
        ' Returns False for unreadable or incomplete XML without touching the database; otherwise
        ' it returns VytvorObj's result.
        Dim vsetkyImportObjOK As Boolean = True

        Dim serializer As XmlSerializer = New XmlSerializer(GetType(Order))
        Dim order As Order = Nothing

        Using reader As New StreamReader(pSubor.FullName, Encoding.UTF8)

            ' 1) Načítať objednávky z XML
            Try
                order = TryCast(serializer.Deserialize(reader), Order)
            Catch ex As Exception
                DoplnPChybuAZapisLog(pChyba, $"XML má neznámu štruktúru.")
                vsetkyImportObjOK = False
            Finally
                ' Runs even after a deserialization exception. Because order then stays Nothing, a
                ' broken file adds both "XML má neznámu štruktúru." and "Chybný XML formát." to
                ' pChyba.
                If order Is Nothing OrElse order.HLAVICKA?.ICO Is Nothing OrElse order.POLOZKY Is Nothing OrElse order.POLOZKY.Count = 0 Then
                    DoplnPChybuAZapisLog(pChyba, $"Chybný XML formát.")
                    vsetkyImportObjOK = False
                End If
            End Try

            If vsetkyImportObjOK Then
                vsetkyImportObjOK = VytvorObj(pChyba, order)
            End If
        End Using
        Return vsetkyImportObjOK
    End Function

    ''' <summary>
    ''' Builds one order from a parsed file. It rejects an order whose ID already exists as VS_OBJ
    ''' and an order whose IČO matches no organization. Missing addresses fall back to the
    ''' organization's postal and invoice addresses. An unparsable DATUM falls back to the current
    ''' time.
    ''' </summary>
    Private Function VytvorObj(ByRef pChyba As String, o As Order) As Boolean

        Dim Objednavka As tDokladODPFV
        Dim Firma As tOrganizacia = Nothing
        Dim Prevadzka As tPrevadzka = Nothing
        Dim AdresaFaktura As tAdresa = Nothing
        Dim AdresaDodaci As tAdresa = Nothing

        Objednavka = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.VS_OBJ)} = ?", o.HLAVICKA.ID))

        If Objednavka IsNot Nothing Then
            DoplnPChybuAZapisLog(pChyba, $"Neimportované - objednávka s VS OBJ {Objednavka.VS_OBJ} už existuje")
            Return False
        End If

        ' IČO is compared trimmed and case-insensitively, so " sk123 " matches "SK123"; the first
        ' match wins if several organizations share it.
        Firma = Uow.Query(Of tOrganizacia).FirstOrDefault(Function(x) String.IsNullOrEmpty(x.ICO) = False AndAlso x.ICO.Trim.ToLower = o.HLAVICKA.ICO.Trim.ToLower)
        If Firma Is Nothing Then
            DoplnPChybuAZapisLog(pChyba, $"Neimportované - organizácia s IČO {o.HLAVICKA.ICO.Trim} nenájdená")
            Return False
        End If

        If o.HLAVICKA.SORG.IsNotEmpty Then
            ' The branch is optional. With no SORG, or no branch whose IdPrevadzky matches it, the
            ' order is created without a branch.
            Prevadzka = Firma.Prevadzky.Cast(Of tPrevadzka).FirstOrDefault(Function(x) Not String.IsNullOrEmpty(x.IdPrevadzky) AndAlso x.IdPrevadzky.Trim.ToLower = o.HLAVICKA.SORG.Trim.ToLower)
        End If

        If o.ADRESY IsNot Nothing Then
            AdresaDodaci = PriradAdresu(Firma, Prevadzka, o.ADRESY.DODACIA_ADRESA)
            AdresaFaktura = PriradAdresu(Firma, Prevadzka, o.ADRESY.FAKTURACNA_ADRESA)
        End If

        Objednavka = New tDokladODPFV(Uow) With {
            .Oid = Guid.NewGuid(),
            .Organizacia = Firma,
            .Prevadzka = Prevadzka,
            .AdresaDorucenia = If(AdresaDodaci, Firma.PostovaAdresa),
            .FakturacnaAdresa = If(AdresaFaktura, Firma.FakturacnaAdresa),
            .Typ = Typ,
            .VS_OBJ = o.HLAVICKA.ID,
            .Datum = If(Date.TryParse(o.HLAVICKA.DATUM, .Datum), .Datum, CDate(Now)),
            .OBJ = True,
            .CenyNaKarte = New CenyNaKarte(False)}
        ' Price settings are applied before any items are added, so the lines created in
        ' NaplnPolozky are priced with them.
        Objednavka.NastavCenyNaKarte()


        Dim ret As Boolean = NaplnPolozky(pChyba, o, Objednavka)
        ' If every line was skipped, the pending order is discarded. Otherwise the order is
        ' committed with the lines that were found, and the result can still be False when some
        ' lines were skipped.
        If Objednavka.Polozky.Count = 0 Then
            Uow.RollbackTransaction() ' zahodí objednávku
            DoplnPChybuAZapisLog(pChyba, "Neimportované - doklad musí mať položky")
            Return False
        Else
            Uow.CommitChanges()
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Each XML line is matched to a catalog entry by KOD and then to that entry's stock card in
    ''' the configured warehouse. Lines with no such card are logged and skipped, which makes the
    ''' result False without stopping the loop.
    ''' </summary>
    Private Function NaplnPolozky(ByRef pChyba As String, o As Order, Obj As tDokladODPFV) As Boolean
        Dim skladovaKarta As tKarta
        Dim Katalog As tKatalog
        Dim nova As tPolOPF = Nothing
        Dim MJ As tMJ = Nothing
        Dim ret As Boolean = True
        For Each polozka In o.POLOZKY
            Katalog = Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", polozka.KOD))
            skladovaKarta = Nothing
            MJ = Nothing
            If Katalog IsNot Nothing Then
                ' Cards are compared by reference with the Sklad object loaded in the constructor,
                ' so only cards in that warehouse qualify.
                skladovaKarta = Katalog.SkladoveKarty.Cast(Of tKarta)().Where(Function(k) k.Sklad Is Sklad)?.FirstOrDefault()
            End If
            If skladovaKarta Is Nothing Then
                DoplnPChybuAZapisLog(pChyba, $"Obj {CType(Obj, tDokladOPF).VS_OBJ} - položka neimportovaná - karta {polozka.KOD} na sklade {Sklad.Cislo} nenájdená")
                ret = False
                Continue For
            End If
            If skladovaKarta.ParametrePreCeny IsNot Nothing Then
                ' Prepares the card's price fields for the customer price list type, so the line's
                ' Prepocet can compute prices from them.
                skladovaKarta.ParametrePreCeny.PripravPoliaPreCenuCennikovuKarty(Uow, tCennik.eTypCennika.Na_zákazníka)
            End If

            If polozka.JEDN.IsNotEmpty Then
                ' JEDN is matched exactly against the codes of the catalog's units. With no match
                ' or an empty JEDN, the line uses the catalog's default unit.
                MJ = Katalog.VsetkyMJ.FirstOrDefault(Function(m As tMjPV) Not m.MJ Is Nothing AndAlso m.MJ.Kod = polozka.JEDN)?.MJ
            End If
            nova = New tPolOPF(Uow) With {
                .DokladOPF = CType(Obj, tDokladOPF),
                .SkladKarta = skladovaKarta,
                .Vydaj = polozka.MNOZ,
                .Nazov = polozka.NAZOV,
                .MJ = If(MJ, Katalog.MJ)
            }
            nova.Prepocet()
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Returns Nothing when the XML address, its city or its street is missing, and the caller then
    ''' uses the organization's own address. Otherwise it reuses an address of the organization or
    ''' branch with the same city and street, compared trimmed and case-insensitively, or creates a
    ''' new one.
    ''' </summary>
    Private Function PriradAdresu(org As tOrganizacia, prev As tPrevadzka, PovodnaAdresa As ADRESA) As tAdresa
        Dim Adresa As tAdresa = Nothing
        Dim komCislo As tKomunikacneCislo = Nothing
        If PovodnaAdresa?.MESTO Is Nothing OrElse PovodnaAdresa?.ULICA Is Nothing Then
            Return Adresa
        End If

        Adresa = Uow.Query(Of tAdresa).FirstOrDefault(Function(a) (a.Organizacia Is org OrElse a.Prevadzka Is prev) AndAlso a.Mesto.Trim.ToLower = PovodnaAdresa.MESTO.Trim.ToLower AndAlso a.UlicaPlusCislo.Trim.ToLower = PovodnaAdresa.ULICA.Trim.ToLower)
        If Adresa Is Nothing Then
            Adresa = New tAdresa(Uow) With {
                .Mesto = PovodnaAdresa.MESTO.Trim,
                .Ulica = PovodnaAdresa.ULICA.Trim,
                .PSC = PovodnaAdresa.PSC
            }
        End If

        ' An e-mail is found or created as a communication number linked to the organization and
        ' branch. It is not returned and is saved with the unit of work's commit.
        If PovodnaAdresa.EMAIL.IsNotEmpty Then
            komCislo = Uow.Query(Of tKomunikacneCislo).FirstOrDefault(Function(x) x.Cislo.Trim.ToLower = PovodnaAdresa.EMAIL.Trim.ToLower AndAlso (x.Organizacia Is org OrElse x.Prevadzka Is prev))
            If komCislo Is Nothing Then
                komCislo = New tKomunikacneCislo(Uow) With {.Cislo = PovodnaAdresa.EMAIL,
                    .Organizacia = org,
                    .Prevadzka = prev
                    }
            End If

        End If

        Return Adresa
    End Function

#End Region

#Region "EXPORT dat na Web-Obchod - vytvorenie XML súboru cenníka"

    ''' <summary>
    ''' As with import, the base result is returned only after the communication directory is
    ''' confirmed to exist or has been created.
    ''' </summary>
    Public Overrides Function ValidaciaExport(ByRef pChyba As String) As Boolean
        Dim vysledok = MyBase.ValidaciaExport(pChyba)
        If WebZaznam.KomunikacnyAdresar.IsEmpty Then
            pChyba = "Nie je zadaný adresár pre export!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(WebZaznam.KomunikacnyAdresar, True) Then
            pChyba = $"Nie je mozné vytvoriť adresár ""{WebZaznam.KomunikacnyAdresar}"" pre export!"
            Return False
        End If
        Return vysledok
    End Function

    ''' <summary>
    ''' Zapis XXML do súboru a upload na WEB
    ''' </summary>
    ''' <param name="SuborVystup">Súbor na vystupe- cesta a názov</param>
    ''' <param name="pChyba"> >As String - ak nastane chyba, vráti informáciu o nej</param>
    ''' <param name="Cennik">>T - škeleton, ktorý obsahuje dáta na exportovanie</param>
    ''' <returns>>T/F podľa úspešnosti operácie</returns>
    Private Function UploadFile(Of T)(SuborVystup As String, ByRef pChyba As String, Cennik As T) As Boolean

        ' Serializes the document to SuborVystup and, when an FTP connection is configured,
        ' uploads it. A write failure is logged and returns False without setting pChyba. A
        ' non-empty error string from the transfer is copied into pChyba.
        Dim VystupnySubor As FileInfo

        Try
            Dim ser As New XmlSerializer(GetType(VFPData))
            Using writer As New StreamWriter(SuborVystup)
                ser.Serialize(writer, Cennik)
                LogZapis($"Súbor: ""{SuborVystup}"", počet položiek: .")
            End Using
        Catch ex As Exception
            LogZapis($"Súbor: ""{SuborVystup}"" - chyba zápisu!")
            Return False
        End Try
        VystupnySubor = New FileInfo(SuborVystup)

        ' The file must exist after writing; without an FTP connection the local file alone counts
        ' as success.
        If WebZaznam.PripojenieFTP IsNot Nothing AndAlso VystupnySubor.Exists Then
            Dim chyba = String.Empty
            Dim prenos As New PrenosFTP(WebZaznam.PripojenieFTP)
            prenos.UploadFile(VystupnySubor, chyba)

            If chyba.IsNotEmpty Then
                pChyba = chyba
                LogZapis($" ""{DateTime.Now}"". Chyba pri odosielaní XXML na FTP pre Run: ""{chyba}"".")
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Vytvoření XML súboru s cenníkom pre jednotlivé organizácie, upload na ftp
    ''' </summary>
    ''' <returns>T/F podľa úspešnosti exportu</returns>
    Public Overrides Function SpustitExport(ByRef pChyba As String) As Boolean
        ' The returned flag is the result of the last UploadFile call in the loops, so it stays
        ' False when no price list qualifies.
        Dim VsetkyOrgExportOK As Boolean = False

        If Not MyBase.SpustitExport(pChyba) Then
            LogZapis(pChyba)
            Return False
        End If

        ' Selects customer price list links for organizations enabled for web shops whose
        ' WebObchody text contains this shop's Oid and that have an IČO. A list qualifies if it is
        ' permanently valid, or if its DatumOd–DatumDo range covers today.
        Dim query = Uow.Query(Of tCennikOrganizacia)().Where(Function(c) c.Cennik IsNot Nothing AndAlso c.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka AndAlso ((c.Cennik.Platnost = tCennik.ePlatnost.Platný) OrElse (c.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso c.Cennik.DatumOd.Date <= Today AndAlso c.Cennik.DatumDo.Date >= Today)) AndAlso c.Organizacia IsNot Nothing AndAlso c.Organizacia.WebObchod AndAlso c.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString()) AndAlso String.IsNullOrEmpty(c.Organizacia.ICO) = False)

        Dim public_F = (From c In query Select c.Cennik, c.Organizacia.ICO, Prevadzka = If(c.Prevadzka.IdPrevadzky, String.Empty)).ToList()

        Dim xmlFile As cn_xml = Nothing
        Dim Subor As String = String.Empty
        Dim obidveHlavickyExportOK As Boolean = False
        ' Grouping by price list builds each item list once, even when several organizations or
        ' branches share the list.
        For Each HlavickaSubor In From x In public_F Group By x.Cennik Into Group
            Dim Hlavicka As New VFPData With {.Polozky = New List(Of cn_xml)}

            Dim pol = (From p As tCennikPolozka In HlavickaSubor.Cennik.CennikPolozky.Cast(Of tCennikPolozka)() Where p.Katalog IsNot Nothing Select p.Katalog.Cislo, p.CenaBezDph, p.Katalog.NajlepsiaCena).ToList()

            For Each Polozka In pol
                ' The price is rounded to 4 decimals. For example, 12.345678 becomes 12.3457. The
                ' validity date is today's date in dd.MM.yyyy form.
                xmlFile = New cn_xml With {
                    .ck = Polozka.Cislo,
                    .cepr = Math.Round(Polozka.CenaBezDph, 4),
                    .platnost = Today.ToString("dd.MM.yyyy")
                }


                Hlavicka.Polozky.Add(xmlFile)
            Next

            For Each I In HlavickaSubor.Group
                ' The file name comes from the IČO and an optional branch ID. For example, IČO
                ' 12345678 with branch P1 gives CN_12345678_P1.xml, and without a branch it gives
                ' CN_12345678.xml; a later write with the same name replaces the earlier file.
                Subor = $"CN_{I.ICO}"
                If I.Prevadzka.IsNotEmpty Then
                    Subor &= $"_{I.Prevadzka}"
                End If
                obidveHlavickyExportOK = UploadFile(Of VFPData)(Path.Combine(WebZaznam.KomunikacnyAdresar, $"{Subor}.xml"), pChyba, Hlavicka)
            Next

        Next
        VsetkyOrgExportOK = obidveHlavickyExportOK
        Return VsetkyOrgExportOK
    End Function

    ''' <summary>
    ''' Root of the export file. Because of XmlElement, the items are written as repeated cn_xml
    ''' elements directly under VFPData, with no wrapper element.
    ''' </summary>
    <Serializable()>
    <XmlRoot("VFPData", IsNullable:=False)>
    Public Class VFPData

        Private _Polozky As List(Of cn_xml)

        <XmlElement("cn_xml")>
        Public Property Polozky As List(Of cn_xml)
            Get
                Return Me._Polozky
            End Get
            Set
                Me._Polozky = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One exported price line: ck holds the catalog number, cepr the price without VAT, and
    ''' platnost the export date as text.
    ''' </summary>
    <XmlRoot("cn_xml", IsNullable:=False)>
    Public Class cn_xml

        Public Property ck As String

        Public Property cepr As Decimal
        Public Property platnost As String
        Public Property cepr_p As Decimal


    End Class

#End Region

    ''' <summary>
    ''' Root LIST element of an imported order file. POLOZKY is read as a POLOZKY element containing
    ''' RIADOK elements, and the import requires at least one of them. ADRESY is optional.
    ''' </summary>
    <XmlRoot("LIST", IsNullable:=False)>
    Public Class Order

        Public Property HLAVICKA As HLAVICKA
        Public Property POLOZKY As RIADOK()
        Public Property ADRESY As ADRESY
    End Class

    ''' <summary>
    ''' ID becomes the order's VS_OBJ and is used for the duplicate check. ICO is required. SORG
    ''' selects the branch. DATUM is parsed with Date.TryParse in the current culture.
    ''' </summary>
    <XmlRoot("HLAVICKA", IsNullable:=False)>
    Public Class HLAVICKA

        Public Property ID As String
        Public Property DATUM As String
        Public Property ICO As String
        Public Property SORG As String
        Public Property POZNAMKA As String
    End Class

    ''' <summary>
    ''' One order line: KOD is looked up as the catalog number, MNOZ becomes the issued quantity,
    ''' and JEDN optionally selects the unit by its code.
    ''' </summary>
    <XmlRoot("RIADOK", IsNullable:=False)>
    Public Class RIADOK

        Public Property SEQ As Long
        Public Property ID As Long
        Public Property NAZOV As String
        Public Property KOD As String
        Public Property MNOZ As Decimal
        Public Property JEDN As String
    End Class
    ''' <summary>
    ''' Both addresses are optional; each one that is missing falls back to the organization's own
    ''' address.
    ''' </summary>
    <XmlRoot("ADRESY", IsNullable:=False)>
    Public Class ADRESY

        Public Property FAKTURACNA_ADRESA As ADRESA
        Public Property DODACIA_ADRESA As ADRESA
    End Class

    ''' <summary>
    ''' MESTO and ULICA must both be present for the address to be used. EMAIL, if given, is stored
    ''' as a communication number.
    ''' </summary>
    Public Class ADRESA
        Public Property NAZOV As String
        Public Property ULICA As String
        Public Property PSC As String
        Public Property MESTO As String
        Public Property STAT As String
        Public Property EMAIL As String

    End Class

End Class
