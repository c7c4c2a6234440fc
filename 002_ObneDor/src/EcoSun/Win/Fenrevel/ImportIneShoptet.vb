' Reads semicolon-separated CSV exports from a chosen folder and turns them into invoice documents
' with items, creating partners, catalog entries and cards when they are missing. The import
' button checks the folder with Validator, then ImportSpusti walks the top-level CSV files and
' passes each one to ImportCSV. ImportCSV groups consecutive rows that share the first-column id
' into one header from VytvorHlavicku, adds items from VytvorPolozku, and commits each finished
' invoice. VytvorPolozku relies on ZalozKartu, which commits new cards in its own unit of work.
' Processed files are moved into a Zaloha subfolder, and Option Compare Text makes this file's
' string comparisons case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneShoptet

    ''' <summary>
    ''' Set from the constructor's odkial argument, then overwritten with "novy" when VytvorHlavicku
    ''' creates a header and with "stary" when it finds an existing one.
    ''' </summary>
    Dim opakovane As String
    Dim lObjektImportu As XPObjectObneDor
    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As String

    Public Sub New()
        Call Me.InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Fills the document-type lookups, then proposes a default folder: the configured
    ''' ZatazenkaCesta plus "\out", so a setting of "D:\Imp" gives "D:\Imp\out".
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
                   ByVal odkial As String,
                   Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = ""
        lObjektImportu = objektImportu
        ' The icon is copied only when a main form exists.
        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon
        InitValues()
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        BButtonEditAdresar.Text = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"

    End Sub

    ''' <summary>
    ''' The first lookup lists document types whose movement type has Kod 200, the second those with
    ''' Kod 215. Both show Kod and Nazov and use Oid as the key. VytvorHlavicku reads the first
    ''' lookup's selection for ORDINARY rows, so it has to be filled before any import runs.
    ''' </summary>
    Private Sub InitValues()
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lColTypy As XPCollectionSun

        lColTypy = New XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lColTypy, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        lColTypy = New XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lColTypy, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Guards the import button: returns False and focuses the folder editor when the text is empty
    ''' or names no existing directory, so ImportSpusti only gets an existing folder from the form.
    ''' </summary>
    Private Function Validator() As Boolean

        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Spustenie importu
    ''' </summary>
    ''' <param name="pAdresar">Vstupny parameter - adresar</param>
    ''' <param name="pTextNavrat">Vystupny parameter - text navratu</param>
    ''' <returns>Vrati Boolean, ci bol import IO.</returns>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

        'Inicializacia premennych
        Dim suborText As String = String.Empty
        Dim uspesneImportovane As Integer

        ' Stays True only while every file imports. A failing file does not stop the loop, so the
        ' remaining files are still processed.
        Dim lImportujeSa As Boolean = True

        pTextNavrat = String.Empty

        'Vytvor instanciu DirectoryInfo pre zadany adresar
        Dim adresar As New IO.DirectoryInfo(pAdresar)
        ' The backup folder is a child of the input folder. Because GetFiles below searches only
        ' the top directory, files moved there are not read again.
        Dim zaloha As New IO.DirectoryInfo(IO.Path.Combine(adresar.FullName, "Zaloha"))

        'Kontrola existencie adresara
        If Not Subory.AdresarKontrola(adresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", adresar.FullName)
            Return False
        End If

        'Kontrola existencie zalohy
        If Not Subory.AdresarKontrolaVytvor(zaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", zaloha.FullName)
            Return False
        End If

        'Pole pre jednotlive subory
        Dim suboryPole() As IO.FileInfo
        ' No CSV files means nothing is imported, and the method returns False with a message.
        suboryPole = adresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If suboryPole.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", adresar.FullName)
            Return False
        End If


        'Prechod pola 
        For Each item In suboryPole
            ' Reset for each file so that only the failing file's own message is appended.
            suborText = String.Empty
            If Not ImportCSV(item, adresar, zaloha, suborText) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, suborText, ControlChars.NewLine)
                lImportujeSa = False
            Else
                ' Counts files that were imported and also moved into backup.
                uspesneImportovane += 1
            End If
        Next

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, ControlChars.NewLine, uspesneImportovane)

        ' When no file failed, the text starts with the newline added above. For example, three
        ' imported files give a newline plus "Počet naimportovaných súborov: 3.", and Trim leaves
        ' only the count line.
        pTextNavrat = pTextNavrat.Trim(ControlChars.NewLine.ToCharArray)

        ' Returns False if any file failed, even though the other files were committed and moved.
        Return lImportujeSa


    End Function

    ''' <summary>
    ''' Import CSV
    ''' </summary>
    ''' <param name="pSubor">Vstupny parameter - zdrojovy subor.</param>
    ''' <param name="pAdresar">Vstupny parameter - adresar</param>
    ''' <param name="pZaloha">Vstupny parameter - zaloha</param>
    ''' <param name="pTextNavrat">Vystupny parameter - text navratu</param>
    ''' <returns>Vrati Boolean, ci bol import uspesny.</returns>
    Private Function ImportCSV(ByVal pSubor As IO.FileInfo, ByVal pAdresar As IO.DirectoryInfo, ByVal pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        ' Turns False only when moving into backup fails. Every earlier failure returns directly
        ' with its message.
        Dim lImportovane As Boolean = True
        Dim zalohaSubor As IO.FileInfo
        Dim vstupnySubor As IO.FileInfo

        Dim vstupnyString As String
        Dim pocetRiadkov As Integer
        Dim pocitadlo As Integer = 0

        pTextNavrat = String.Empty

        'Urcenie ciela
        zalohaSubor = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))

        'urcenie zdroja
        vstupnySubor = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        'Kontrola existencie suboru
        If Not vstupnySubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", vstupnySubor.FullName)
            Return False
        End If

        'nacitanie suboru vstupneho
        Try
            ' Read errors are swallowed and treated as empty content, so unreadable and
            ' zero-length files give the same message and stay in the input folder.
            vstupnyString = Subory.FileToStr(vstupnySubor.FullName)
        Catch ex As Exception
            vstupnyString = String.Empty
        End Try

        'kontrola
        If vstupnyString.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", vstupnySubor.FullName)
            Return False
        End If

        'pocet riadkov vstupneho stringu
        pocetRiadkov = Retazce.PocetVyskytov(vstupnyString, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetRiadkov.ToString, -1, True, False)

        ' One unit of work serves the whole file. Every invoice from this file is committed
        ' through it, and cards from ZalozKartu are loaded into it.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim OasisHlavicka As tDokladVE = Nothing
        Dim polozka As tPolFS = Nothing

        Dim VStioDocNo As String = ""
        Dim sumaCenaDph As Decimal = 0

        'rozdelenie vstupneho stringu na riadky
        Dim rozdeleny() As String = vstupnyString.Split(vbCr)
        For Each riadok As String In rozdeleny

            riadok = riadok.Trim(ControlChars.NewLine.ToCharArray)

            ' Blank pieces and the header row are skipped before counting. The header row is the
            ' one whose first field is invoiceCode, matched case-insensitively under Option
            ' Compare Text.
            If riadok = "" Or riadok.Split(";"c)(0) = "invoiceCode" Then Continue For

            pocitadlo += 1

            ' Keeps the shown position within the total. With 2 CRs and a third data row that has
            ' no trailing break, the counter would reach 3 and is set to 1.
            If pocitadlo > pocetRiadkov Then pocitadlo = pocetRiadkov - 1

            ' Fields 0 and 2 are read here, and later steps read up to field 52. A shorter row
            ' raises IndexOutOfRangeException, which nothing in this class catches, so the rest of
            ' the file is neither committed nor moved.
            AplikaciaWin.AktualizujProgress(String.Format("Shoptet {0}/{1}: FV {2}/{3}: ", pocitadlo, pocetRiadkov, riadok.Split(";"c)(0), riadok.Split(";"c)(2)), String.Empty, String.Empty, pocitadlo, False, False)

            'ak je id 0 alebo prazdne preskoc riadok
            If Convert.ToDecimal(Retazce.ChrTran(riadok.Split(";"c)(0), Chr(34), "")) = 0 Then
                Continue For
            End If

            'nova faktura - ulozenie predchadzajucej a vytvorenie hlavicky
            If VStioDocNo <> Retazce.ChrTran(riadok.Split(";"c)(0), Chr(34), "") Then
                If sumaCenaDph <> 0 Then
                    ' Totals are recomputed and committed first. Then, with application logic
                    ' switched off, CisloFa is written again, the balance is recomputed and a
                    ' second commit follows. Convert.ToInt32 throws OverflowException for ids
                    ' above 2147483647.
                    OasisHlavicka.Prepocet()
                    uow.CommitChanges()
                    OasisHlavicka.AplikacnaLogikaVypnuta = True
                    OasisHlavicka.CisloFa = Convert.ToInt32(VStioDocNo)
                    OasisHlavicka.SaldoPrepocet()
                    OasisHlavicka.AplikacnaLogikaVypnuta = False
                    uow.CommitChanges()
                End If
                ' Returns either a new header or one already stored with the same CisloFa. The
                ' running sum restarts for it.
                OasisHlavicka = VytvorHlavicku(uow, pSubor.Name, riadok)
                sumaCenaDph = 0
            End If

            polozka = VytvorPolozku(uow, riadok, OasisHlavicka)
            ' Multiplies field 43, the same value VytvorPolozku uses as quantity, by field 46. For
            ' example, "2" and "10.5" add 21. The sum decides whether the invoice gets committed.
            sumaCenaDph = sumaCenaDph + Convert.ToDecimal(Retazce.ChrTran(riadok.Split(";"c)(43), Chr(34), "")) * Convert.ToDecimal(Retazce.ChrTran(riadok.Split(";"c)(46), Chr(34), ""))
            ' The item is also attached to the header through SetDokladFenrevel inside
            ' VytvorPolozku.
            OasisHlavicka.Polozky.Add(polozka)
            ' Remembered so the next row can tell whether it starts a new invoice.
            VStioDocNo = Retazce.ChrTran(riadok.Split(";"c)(0), Chr(34), "")

        Next

        'ulozenie poslednej faktury
        If sumaCenaDph <> 0 Then
            OasisHlavicka.Prepocet()
            uow.CommitChanges()
            OasisHlavicka.AplikacnaLogikaVypnuta = True
            OasisHlavicka.CisloFa = Convert.ToInt32(VStioDocNo)
            OasisHlavicka.SaldoPrepocet()
            OasisHlavicka.AplikacnaLogikaVypnuta = False
            uow.CommitChanges()
        End If

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'presun suboru do zalohy
        Subory.SuborVymaz(zalohaSubor.FullName)
        Try
            vstupnySubor.MoveTo(zalohaSubor.FullName)
        Catch ex As Exception
            ' The data is already committed and the file stays in the input folder. A later run
            ' reads it again: VytvorHlavicku then finds the header by CisloFa, while VytvorPolozku
            ' adds new items each time.
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", vstupnySubor.FullName, zalohaSubor.FullName)
            lImportovane = False
        End Try

        Return lImportovane

    End Function

    ''' <summary>
    ''' Vyhlada alebo vytvori hlavicku dokladu pre dany riadok
    ''' </summary>
    ''' <param name="Uow">Vstupny parameter - UnitOfWork.</param>
    ''' <param name="pSuborMeno">Vstupny parameter - meno suboru.</param>
    ''' <param name="pRiadok">Vstupny parameter -riadok .</param>
    Private Function VytvorHlavicku(ByVal Uow As UnitOfWorkEcoSun, ByVal pSuborMeno As String, ByVal pRiadok As String) As tDokladVE

        ' Finds a header whose CisloFa equals field 0 as Int64. Only a new header gets its type,
        ' dates and partner. The OSS currency step and the final CisloFa assignment apply to found
        ' headers as well.
        Dim OasisHlavicka As tDokladVE = Nothing
        Dim VStioDocNo As String = ""

        VStioDocNo = Retazce.ChrTran(pRiadok.Split(";"c)(0), Chr(34), "")

        OasisHlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladVE.CisloFa)), Convert.ToInt64(VStioDocNo)))

        If OasisHlavicka Is Nothing Then
            opakovane = "novy"
            OasisHlavicka = New tDokladVE(Uow)
            ' The key is assigned explicitly when the object is created.
            OasisHlavicka.Oid = System.Guid.NewGuid()
            Dim lTyp As tDokladTyp = Nothing
            Dim lTypEU As tDokladTyp = Nothing
            Dim OidTypu As Guid

            ' ORDINARY rows use the type selected in the lookup, reloaded here by Oid because the
            ' lookup's objects belong to the unit of work opened in InitValues. If it is not
            ' found, the type with Kod "200-00" is used. Every other row kind uses Kod "219-CZ".
            If Retazce.ChrTran(pRiadok.Split(";"c)(1), Chr(34), "").ToUpper = "ORDINARY" Then
                OidTypu = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                lTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Oid)), OidTypu))
                If lTyp Is Nothing Then lTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "200-00"))
            Else
                lTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "219-CZ"))
            End If

            OasisHlavicka.Typ = lTyp
            OasisHlavicka.FA = True
            OasisHlavicka.DL = False
            ' Fields 2 and 10 are stored as read, without removing quotes. Field 10 fills both
            ' order numbers.
            OasisHlavicka.VS = pRiadok.Split(";"c)(2)
            OasisHlavicka.CisloExternejOBJ = pRiadok.Split(";"c)(10)
            OasisHlavicka.CisloOP = pRiadok.Split(";"c)(10)
            ' Field 5 supplies three of the header dates, field 6 the due date and field 7 DatumP.
            ' All are parsed in the current culture.
            OasisHlavicka.Datum = Convert.ToDateTime(Retazce.ChrTran(pRiadok.Split(";"c)(5), Chr(34), ""))
            OasisHlavicka.DatumDanPln = Convert.ToDateTime(Retazce.ChrTran(pRiadok.Split(";"c)(5), Chr(34), ""))
            OasisHlavicka.DatumV = Convert.ToDateTime(Retazce.ChrTran(pRiadok.Split(";"c)(5), Chr(34), ""))
            OasisHlavicka.DatumSplatnosti = Convert.ToDateTime(Retazce.ChrTran(pRiadok.Split(";"c)(6), Chr(34), ""))
            OasisHlavicka.DatumP = Convert.ToDateTime(Retazce.ChrTran(pRiadok.Split(";"c)(7), Chr(34), ""))
            OasisHlavicka.Popis = pSuborMeno

            ' Both branches match tOrganizacia.Nazov: against field 16 when field 15 is empty,
            ' otherwise against field 15.
            Dim lOrganizacia As tOrganizacia
            'ak nemam ICO

            If Retazce.ChrTran(pRiadok.Split(";"c)(15), Chr(34), "").IsEmpty() Then
                'hladaj podla MeNo
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tOrganizacia.Nazov)), Retazce.ChrTran(pRiadok.Split(";"c)(16), Chr(34), "")))
            Else
                'hladaj podla ICO
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tOrganizacia.Nazov)), Retazce.ChrTran(pRiadok.Split(";"c)(15), Chr(34), "")))
            End If

            'ak neni vytvor
            If lOrganizacia Is Nothing Then
                ' A new partner takes Nazov from field 15, city from field 20 and street from
                ' field 17. The address becomes both the billing address and a member of Adresy.
                lOrganizacia = New tOrganizacia(Uow)
                lOrganizacia.Nazov = Retazce.ChrTran(pRiadok.Split(";"c)(15), Chr(34), "")
                Dim lAdresa As tAdresa
                lAdresa = New tAdresa(Uow)
                lAdresa.Mesto = Retazce.ChrTran(pRiadok.Split(";"c)(20), Chr(34), "")
                lAdresa.Ulica = Retazce.ChrTran(pRiadok.Split(";"c)(17), Chr(34), "")
                lOrganizacia.FakturacnaAdresa = lAdresa
                lOrganizacia.Adresy.Add(lAdresa)
                ' Today's date is written in current-culture format after the "imp" prefix.
                lOrganizacia.SkratenyNazov = "imp" & Date.Now.Date.ToString
                lOrganizacia.TypPartnera = EnumTypPartnera.Odberatel
                'ak nema ICO nastav subjekt Fyzicka Osoba
                If (lOrganizacia.ICO.IsEmpty) Then
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
                Else
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Právnický
                End If
            End If

            'priradenie organizacie
            OasisHlavicka.Organizacia = lOrganizacia

            ' The billing address is copied only when the partner has one, which is always the
            ' case for partners created above.
            If Not lOrganizacia.FakturacnaAdresa Is Nothing Then
                OasisHlavicka.FakturacnaAdresa = OasisHlavicka.Organizacia.FakturacnaAdresa
            End If
        Else
            opakovane = "stary"
        End If

        ' OSS rows get CZK as currency, with the rate for DatumDanPln used for both Kurz and
        ' KurzDph. If CZK is missing, Kurz keeps its prior value, and VytvorPolozku then divides
        ' prices by it, or by 1 when it is 0.
        If Retazce.ChrTran(pRiadok.Split(";"c)(1), Chr(34), "").ToUpper = "OSS" Then
            Dim OasisMena As tMena
            OasisMena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tMena.KodMeny)), "CZK"))
            If Not OasisMena Is Nothing Then
                OasisHlavicka.Mena = OasisMena
                OasisHlavicka.Kurz = OasisMena.DajKurzPreDatum(OasisHlavicka.DatumDanPln)
                'ak je zadane ICDPH tak vti kurz pouzit na DPH dan
                OasisHlavicka.KurzDph = OasisHlavicka.Kurz
            End If
        End If

        ' Assigned on every call, for both new and found headers.
        OasisHlavicka.CisloFa = Convert.ToInt64(VStioDocNo)

        Return OasisHlavicka

    End Function

    ''' <summary>
    ''' Vytvori polozku dokladu pre dany riadok
    ''' </summary>
    ''' <param name="Uow">Vstupny parameter - UnitOfWork.</param>
    ''' <param name="pRiadok">Vstupny parameter -riadok .</param>
    ''' <param name="OasisHlavicka">Vstupny parameter - hlavicka dokladu.</param>
    Private Function VytvorPolozku(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladVE) As tPolFS

        ' Builds one item for a row. It finds or creates a card in warehouse "08", then sets the
        ' unit, VAT rate, quantity and prices from the row's fields.
        Dim Polozka As tPolFS = Nothing

        Dim cSklad As String = "08"
        Dim hladanaKarta As tKarta = Nothing
        Dim iCislo As String = "."
        Dim iNazov As String = ""

        Dim lSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tSklad.Cislo)), cSklad))
        If lSklad Is Nothing Then
            lSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tSklad.Cislo)), "08"))
        End If

        ' Number and name are each cut to 99 characters once they reach 100. A 120-character name
        ' keeps its first 99.
        iCislo = Retazce.ChrTran(pRiadok.Split(";"c)(40).Trim(), Chr(34), "")
        iCislo = If(iCislo.Length < 100, iCislo, iCislo.Substring(0, 99))
        iNazov = Retazce.ChrTran(pRiadok.Split(";"c)(41).Trim(), Chr(34), "")
        iNazov = If(iNazov.Length < 100, iNazov, iNazov.Substring(0, 99))

        ' When both are empty, "." becomes the number, so the number-based lookup below still has
        ' a value.
        If iCislo = "" And iNazov = "" Then iCislo = "."

        'problem ak najde nazov a len niektore cisla a necha vyplnene iba cislo
        If iCislo <> "" Then
            ' A non-empty number is matched against the catalog number within the warehouse.
            ' Otherwise the catalog name is matched.
            hladanaKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), iCislo, lSklad.Cislo))
        Else
            hladanaKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), iNazov, lSklad.Cislo))
        End If

        If hladanaKarta Is Nothing Then
            'ak karta neexistuje --> zaloz ju
            hladanaKarta = ZalozKartu(pRiadok, Uow, iCislo, iNazov, lSklad)
        Else
            '(Ak) pokracuj ... tj. existuje && zhoduje
        End If

        ' Every card used here, whether found or newly created, is marked Neskladová.
        hladanaKarta.Typ = eTypKarty.Neskladová

        Dim lUcet As tUcetAnalytika = Nothing

        Polozka = New tPolFS(Uow)
        Polozka.SetDokladFenrevel(OasisHlavicka)
        '(Ak) pokracuj ...
        Polozka.SkladKarta = hladanaKarta
        If Not lUcet Is Nothing Then
            If hladanaKarta.Typ = eTypKarty.Neskladová Then
                Polozka.UcetFaPol = lUcet
            End If

            'update karty
            hladanaKarta.UcetNakladovy = lUcet
            hladanaKarta.UcetNeskladovy = lUcet
            hladanaKarta.UcetObstarania = lUcet
            hladanaKarta.UcetVynosovy = lUcet

            Polozka.UcetFaPol = lUcet
            Polozka.UcetSklDL = lUcet
            Polozka.UcetSklMD = lUcet

        End If
        ' The unit comes from the card's catalog entry.
        Polozka.MJ = hladanaKarta.Katalog.MJ

        ' The rate is matched by percentage from field 48. If no rate has that percentage,
        ' DphSadzba becomes Nothing.
        Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(48), Chr(34), ""))))

        ' Field 43 fills both quantities. It is the same field ImportCSV multiplies into the
        ' invoice sum.
        Polozka.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(43), Chr(34), ""))
        Polozka.Vydaj_mj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(43), Chr(34), ""))

        ' ORDINARY rows put field 52 into the domestic price. Other kinds put it into the currency
        ' price.
        If Retazce.ChrTran(pRiadok.Split(";"c)(1), Chr(34), "").ToUpper = "ORDINARY" Then
            Polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(52), Chr(34), ""))
        Else
            Polozka.CmCenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(52), Chr(34), ""))
        End If

        ' A zero quantity becomes 1. If CenaBezDph is negative it becomes -1 and the price turns
        ' positive, so 0 and -50 become -1 and 50. Only ORDINARY rows have CenaBezDph set at this
        ' point.
        If Polozka.Vydaj = 0 Then
            Polozka.Vydaj = 1
            If Polozka.CenaBezDph < 0 Then
                Polozka.Vydaj = -1
                Polozka.CenaBezDph = Math.Abs(Polozka.CenaBezDph)
            End If
        End If

        If Retazce.ChrTran(pRiadok.Split(";"c)(1), Chr(34), "").ToUpper = "ORDINARY" Then
            Polozka.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(51), Chr(34), ""))
        Else
            Polozka.CmCenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(51), Chr(34), ""))
        End If

        ' OSS currency prices are converted by the header's rate. A currency price of 250 at Kurz
        ' 25 gives 10, and a Kurz of 0 divides by 1.
        If Retazce.ChrTran(pRiadok.Split(";"c)(1), Chr(34), "").ToUpper = "OSS" Then
            Polozka.CenaBezDph = Polozka.CmCenaBezDph / If(OasisHlavicka.Kurz = 0, 1, OasisHlavicka.Kurz)
            Polozka.CenaDph = Polozka.CmCenaDph / If(OasisHlavicka.Kurz = 0, 1, OasisHlavicka.Kurz)
        End If

        ' The note carries field 41 without the 99-character cut applied to the name.
        Polozka.Poznamka = Retazce.Text2Rtf(Retazce.ChrTran(pRiadok.Split(";"c)(41), Chr(34), ""))

        Return Polozka

    End Function

    ''' <summary>
    ''' Creates the card in a separate unit of work and commits it at once. It then returns the same
    ''' card loaded into the caller's unit of work by Oid, so the item can reference it. The catalog
    ''' entry is looked up across all catalogs by number, or by name when there is no number.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iCislo As String, ByVal iNazov As String, ByVal contiSklad As tSklad) As tKarta
        Dim vysledokKarta As tKarta
        Dim OidKarty As Guid
        ' A second unit of work on the same application data. Using disposes of it after the
        ' commit.
        Dim UoWUSP As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(CType(Uow, UnitOfWorkSun).AplikaciaData)
        Using UoWUSP
            Dim KatalogKarta As tKatalog = Nothing
            'ak je zadane cislo  
            If iCislo <> "" Then
                KatalogKarta = UoWUSP.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tKatalog.Cislo)), iCislo))
            Else
                'ak nie je zadane cislo hladaj podla nazvu
                KatalogKarta = UoWUSP.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tKatalog.Nazov)), iNazov))
            End If
            'ak karta v katalogu neexistuje tak zaloz
            If KatalogKarta Is Nothing Then
                KatalogKarta = New tKatalog(UoWUSP)
                ' The catalog number comes from field 40 when that field is non-empty, otherwise
                ' from the name cut to 99 characters. Field 40 is not cut here.
                KatalogKarta.Cislo = If(Retazce.ChrTran(pRiadok.Split(";"c)(40).Trim(), Chr(34), "") = "", If(iNazov.Length < 100, iNazov, iNazov.Substring(0, 99)), Retazce.ChrTran(pRiadok.Split(";"c)(40), Chr(34), ""))
                KatalogKarta.Nazov = If(iNazov.Length < 100, iNazov, iNazov.Substring(0, 99))

                ' OSS rows take the application's base VAT rate. Other rows match field 48 by
                ' percentage.
                If Retazce.ChrTran(pRiadok.Split(";"c)(1), Chr(34), "").ToUpper = "OSS" Then
                    KatalogKarta.DphSadzba = UoWUSP.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                Else
                    KatalogKarta.DphSadzba = UoWUSP.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(48), Chr(34), ""))))
                End If

                ' An empty field 44 means unit code "ks". A missing unit is created.
                Dim MjKarta As tMJ = UoWUSP.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), If(Retazce.ChrTran(pRiadok.Split(";"c)(44).Trim(), Chr(34), "") = "", "ks", Retazce.ChrTran(pRiadok.Split(";"c)(44), Chr(34), ""))))
                If MjKarta Is Nothing Then
                    MjKarta = New tMJ(UoWUSP)
                    MjKarta.Kod = pRiadok.Split(";"c)(44)
                End If
                KatalogKarta.MJ = MjKarta
            Else
                'ak karta v katalogu existuje "pokracuj" ...
            End If
            'Zaloz kartu a vloz ju do katalogu.
            vysledokKarta = New tKartaNeskladova(UoWUSP)
            vysledokKarta.Typ = eTypKarty.Neskladová
            vysledokKarta.Katalog = KatalogKarta
            'zatial nacitanie uctu zruseno!!!!
            Dim tUcet As tUcetAnalytika = Nothing

            If Not tUcet Is Nothing Then
                vysledokKarta.UcetNakladovy = tUcet
                vysledokKarta.UcetNeskladovy = tUcet
                vysledokKarta.UcetObstarania = tUcet
                vysledokKarta.UcetVynosovy = tUcet
                vysledokKarta.HS = tUcet.HS
            End If

            ' The warehouse is reloaded into this unit of work, because XPO does not allow
            ' assigning an object that belongs to another session.
            vysledokKarta.Sklad = UoWUSP.GetObjectByOid(Of tSklad)(contiSklad)
            UoWUSP.CommitChanges()
            OidKarty = vysledokKarta.Oid
        End Using
        ' Loads the committed card by key into the caller's unit of work.
        Return Uow.GetObjectByKey(Of tKarta)(OidKarty)

    End Function

    ''' <summary>
    ''' The browser opens at the current folder text. Only OK replaces it.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim folderBrowser As New FolderBrowserDialog
        folderBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        'Allows the user to makes a new folder
        folderBrowser.ShowNewFolderButton = True
        folderBrowser.Description = "Adresár pre import"
        folderBrowser.SelectedPath = BButtonEditAdresar.Text

        If folderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = folderBrowser.SelectedPath
        End If


    End Sub

    ''' <summary>
    ''' Spustenie importu
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        'inicializacia premennych
        Dim navratText As String = String.Empty

        'kontrola zadanych udajov
        If Not Validator() Then
            Exit Sub

            'chyba pri importe
        ElseIf Not ImportSpusti(BButtonEditAdresar.Text, navratText) Then
            ' On failure the form stays open and shows the collected file messages. On success the
            ' count is shown and the form closes.
            Info.Zakaz(navratText)
        Else
            Info.Oznam(navratText)


            Me.Close()
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a single CSV and shows its name. ImportSpusti still reads every CSV in
    ''' the folder, whatever name is shown here.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim lOpenFileDialog As New OpenFileDialog
        Dim FileName As String
        Dim lInitialDirectory As String

        ' Starts in the chosen import folder, or in My Documents when none is set.
        If BButtonEditAdresar.Text <> "" Then
            lInitialDirectory = BButtonEditAdresar.Text
        Else
            lInitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        With lOpenFileDialog
            .InitialDirectory = lInitialDirectory
            .Filter = "CSV súbor (*.csv)|*.csv"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Multiselect = False  'tu sa nastavi ci je moznost vybrat viac suborov.
        End With

        If lOpenFileDialog.ShowDialog() = DialogResult.OK Then
            Dim lFis As System.IO.FileInfo = Nothing
            Dim lPocetSuborov As Integer = lOpenFileDialog.FileNames.Length


            If lPocetSuborov = 1 Then 'Ak je vybrany jeden subor
                Dim fs As System.IO.Stream

                Try
                    ' Opening the stream tests whether the file can be read. A failure leaves fs
                    ' as Nothing and shows a message, and a successful stream is closed right
                    ' away.
                    fs = lOpenFileDialog.OpenFile() 'ak existuje moznost otvorit subor prepiname hodnotu fs na hodnotu otvoreneho suboru...
                Catch
                    fs = Nothing
                End Try

                If Not fs Is Nothing Then
                    FileName = lOpenFileDialog.FileName
                    lFis = New System.IO.FileInfo(FileName)

                    BButtonEditSubor.Text = lFis.Name

                    fs.Close()
                    fs.Dispose()

                Else
                    'ak sa nepodari otvorit vybrany subor
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If
    End Sub


End Class
End Namespace
