' Imports incoming EDI orders from fixed-width text files into order documents. The import button
' checks the directory and the document type. It then imports either every .txt file at the top
' level of that directory or one chosen file. Each file is read line by line: an HDR line finds or
' creates the order header, LIN lines add items to it, and a COV or empty line recalculates the
' order and commits the unit of work. Processed files are moved into a Zaloha subdirectory, and
' the import reads the warehouse, price and checkbox choices straight from the form's controls.
' Option Compare Text makes every string = and Select Case in this file case-insensitive, so "hdr"
' matches "HDR".
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Only the constructor that takes AplikaciaWin calls InitValues, so the lookups are filled only
''' when the form is built through it.
''' </summary>
Public Class ImportIneEdiObjednavkyDosle
    Inherits ObneDor.Fw.Win.bXtraForm
#Region " Private Data " 'Premenne triedy
    ''' <summary>
    ''' Code of the document type preselected in the type lookup when one with this code exists
    ''' among the filtered types.
    ''' </summary>
    Private Const PredvolenyKodTypuDokladu As String = "400-00"
    ''' <summary>
    ''' Movement type code used twice: to filter the document types offered in the lookup, and to
    ''' check the chosen type again in ImportTXT before a file is processed.
    ''' </summary>
    Private Const KodPohybuObjednavkyDoslej As Integer = 400
    Dim lSklad As String
    ''' <summary>
    ''' Stored from the constructor argument odkial.
    ''' </summary>
    Dim lodkial As String
    ''' <summary>
    ''' Optional object passed to the constructor; stays Nothing when the caller omits it.
    ''' </summary>
    Dim lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor
#End Region
#Region " Konstruktor " 'Konstruktor triedy = metoda vytvarajuca instanciu objektu = vzdy s rovnakym menom ako trieda. Public New(
    Public Sub New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As ObneDor.Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        ' Fixes the designer size as the minimum, so the user cannot shrink the layout below it.
        MinimumSize = Size
        lodkial = odkial
        lObjektImportu = objektImportu
        ' Must follow InitializeComponent, because it binds data to the designer-created lookup
        ' controls.
        InitValues()
        Me.Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub
#End Region
#Region " Metody " 'Zakladne procedury triedy - konstruktor, init - spustana z konstruktora, prepinac zavola a nasetuje klicove tlacidla. Inicializaciu premenych, dat, lookupov.
    Private Sub InitValues()
        '
        ' Inicializacia grafickych prvkov
        '
        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        ' The first warehouse lookup is the input warehouse; its Text is what ImportTXT and
        ' VytvorPolozkuEdiObjednavka search by Cislo.
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", ObneDor.Fw.Data.DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tSklad)(CType(uow, ObneDor.Fw.Data.UnitOfWorkSun), Nothing, Nothing), "Typ!", New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        ' The second warehouse lookup is optional; when it is empty or "-", items use the input
        ' warehouse as the output warehouse too.
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditSklad1, "Cislo", ObneDor.Fw.Data.DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tSklad)(CType(uow, ObneDor.Fw.Data.UnitOfWorkSun), Nothing, Nothing), "Typ!", New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        ' The price combo is filled from eCenyEDI; the import later branches on the combo's Text
        ' compared with the member names.
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BEnumGridLookUpEditCenyEDI, GetType(eCenyEDI), String.Empty, Nothing, False)
        ' Offers only document types whose movement type has code 400.
        Dim xpcTypySkladovychDokladov As New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(ObneDor.EcoSun.Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = ?", KodPohybuObjednavkyDoslej))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpcTypySkladovychDokladov, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
        ' FirstOrDefault leaves the lookup empty when no type has the default code, so the user
        ' must then pick one before importing.
        BLookUpEditTypDokladu.EditValue = xpcTypySkladovychDokladov.Cast(Of ObneDor.EcoSun.Data.tDokladTyp).FirstOrDefault(Function(typ) typ.Kod = PredvolenyKodTypuDokladu)
    End Sub
    ''' <summary>
    ''' Returns False after showing a message and focusing the directory editor, so the caller can
    ''' just stop; it does not check the file editor.
    ''' </summary>
    Private Function Validator() As Boolean
        ' Kontrola spravneho zadania importu
        '
        ' Skontroluje, ci obsahuje editboxy potrebne hodnoty.
        '
        If IsEmpty(BButtonEditAdresar.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        '
        ' Skontroluje, ci existuje zadany adresar.
        '
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Imports every .txt file in pAdresar and returns True only when each file imported. Per-file
    ''' error messages pile up one per line in pTextNavrat, followed by the count of imported files.
    ''' Example: three files, one failing, gives the error line, an empty line and "Počet
    ''' naimportovaných súborov: 2.", with False returned.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByVal pTypDokladuOid As Guid, ByRef pTextNavrat As String) As Boolean
        '
        ' Spusti samotny import a vypise hlasenia o priebehu importu.
        '
        Dim chyby As Boolean = True
        '
        pTextNavrat = String.Empty
        ' Holds the list of files to import, not a directory.
        Dim adresar() As FileInfo
        Dim pad As New DirectoryInfo(pAdresar)
        ' Backup folder lives inside the import folder; imported files are moved there, so they
        ' are not picked up again on the next run.
        Dim padZaloha As New DirectoryInfo(Path.Combine(pad.FullName, "Zaloha"))
        Dim pocet As Integer
        '
        ' Kontola, ci existuje adresar pre import.
        '
        If Not Subory.AdresarKontrola(pad.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", pad.FullName)
            Return False
        End If
        '
        ' Vytvorenie adresara ZALOHA, ak neexistuje
        '
        If Not Subory.AdresarKontrolaVytvor(padZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", padZaloha.FullName)
            Return False
        End If
        '
        ' Vyber vsetkych TXT suborov z adresara
        '
        adresar = pad.GetFiles("*.txt", SearchOption.TopDirectoryOnly)
        '
        If adresar.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne TXT súbory!", pad.FullName)
            Return False
        End If

        '
        ' Spusta prenos suborov
        '
        Dim con As String = String.Empty
        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        ' A failing file does not stop the loop; later files are still imported and moved.
        For Each fajl In adresar
            con = String.Empty
            If Not ImportTXT(fajl, pad, padZaloha, pTypDokladuOid, con) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, con, ControlChars.NewLine)
                ' chyby starts True and turns False on any failure, so it is the success flag
                ' returned to the caller.
                chyby = False
            Else
                pocet += 1
            End If
        Next
        ' The count line starts with a new line; when no file failed, the Trim below strips that
        ' leading break, leaving just the count.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, ControlChars.NewLine, pocet)
        pTextNavrat = pTextNavrat.Trim(ControlChars.NewLine.ToCharArray())
        Return chyby
    End Function
    ''' <summary>
    ''' Single-file variant of ImportSpusti with the same checks, message format and return rule.
    ''' pSubor is only a file name (the file editor stores fInfo.Name), and ImportTXT uses just its
    ''' Name, so the file is looked for inside pAdresar and must sit there.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByVal pTypDokladuOid As Guid, ByRef pTextNavrat As String) As Boolean
        '
        ' Spusti samotny import a vypise hlasenia o priebehu importu.
        '
        Dim chyby As Boolean = True
        '
        pTextNavrat = String.Empty
        Dim adresar As FileInfo
        ' A bare name resolves against the current directory here, but only the Name part is
        ' passed on.
        adresar = New FileInfo(pSubor)
        Dim pad As New DirectoryInfo(pAdresar)
        Dim padZaloha As New DirectoryInfo(Path.Combine(pad.FullName, "Zaloha"))
        Dim pocet As Integer
        '
        ' Kontola, ci existuje adresar pre import.
        '
        If Not Subory.AdresarKontrola(pad.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", pad.FullName)
            Return False
        End If
        '
        ' Vytvorenie adresara ZALOHA, ak neexistuje
        '
        If Not Subory.AdresarKontrolaVytvor(padZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", padZaloha.FullName)
            Return False
        End If
        '
        ' Spusta prenos suborov
        '
        Dim con As String = String.Empty
        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        con = String.Empty
        If Not ImportTXT(adresar, pad, padZaloha, pTypDokladuOid, con) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, con, ControlChars.NewLine)
            chyby = False
        Else
            pocet += 1
        End If
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, ControlChars.NewLine, pocet)
        pTextNavrat = pTextNavrat.Trim(ControlChars.NewLine.ToCharArray())
        Return chyby
    End Function
    ''' <summary>
    ''' Imports one file and returns True when its orders were processed and the file was moved to
    ''' pZaloha. An early False leaves the file in the import folder, while orders committed at
    ''' earlier COV or empty lines stay saved. Parsing and lookups share one unit of work, which is
    ''' committed per order.
    ''' </summary>
    Private Function ImportTXT(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByVal pTypDokladuOid As Guid, ByRef pTextNavrat As String) As Boolean
        '
        ' Spracuje 1 subor s objednavkami
        '
        Dim chyba As Boolean = True
        pTextNavrat = String.Empty
        ' Target path in the backup folder; any older file with the same name there is deleted
        ' before the move.
        Dim SuborZaloha As FileInfo = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        ' The path is rebuilt from pAdresar and the name, so the FileInfo passed in is used only
        ' for its Name.
        Dim SuborImport As FileInfo = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        Dim obsahSuboru As String
        Dim spracovaneRiadky As Integer
        '
        ' Kontrola, ci subor existuje
        '
        If Not SuborImport.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", SuborImport.FullName)
            Return False
        End If
        '
        ' Nacita obsah suboru, zisti, ci subor nema nulovy obsah
        '
        Try
            obsahSuboru = Subory.FileToStr(SuborImport.FullName)
        Catch ex As Exception
            obsahSuboru = String.Empty
        End Try
        If IsEmpty(obsahSuboru) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", SuborImport.FullName)
            Return False
        End If
        '
        ' Skontroluje, ci je zadany sklad
        '
        If IsEmpty(BLookUpEditSklad.Text) Or BLookUpEditSklad.Text = "-" Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, nie je zadaný sklad!", SuborImport.FullName)
            Return False
        End If
        '
        ' Vyhodnotenie vypoctu radkov
        '
        Dim pocetRiadkov As Integer = Retazce.PocetVyskytov(obsahSuboru, ControlChars.Cr)
        If pocetRiadkov = 0 Then pocetRiadkov = Retazce.PocetVyskytov(obsahSuboru, ControlChars.Lf) - 1


        '
        ' Samotne spustenie vypoctu a vypisanie priebehu a vysledku vypoctu
        '

        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        ' The type is loaded again in this file's unit of work; if it was deleted or its movement
        ' code changed since the form opened, the file is rejected.
        Dim typMaloobchodnehoDokladu As tDokladTyp = Uow.FindObjectByOid(Of tDokladTyp)(pTypDokladuOid, False)
        If ((typMaloobchodnehoDokladu IsNot Nothing) AndAlso (typMaloobchodnehoDokladu.TypPohybu IsNot Nothing) AndAlso (typMaloobchodnehoDokladu.TypPohybu.Kod = KodPohybuObjednavkyDoslej)) = False Then
            pTextNavrat = "Zvolený typ došlej objednávky už nie je k dispozícii."
            Return False
        End If
        Dim oasisHlavicka As ObneDor.EcoSun.Data.tDokladODPFV = Nothing
        Dim typRiadku As String

        ' Splitting on LF alone leaves a trailing CR on CRLF lines; the fixed-column Substrings do
        ' not reach it. A trailing LF yields a final empty element, which counts as COV, so the
        ' last order is committed even without a COV line.
        Dim riadky() As String = obsahSuboru.Split({ControlChars.Lf})
        For Each riadok As String In riadky
            '' nacitanie hlavicky dosleho objednavky (HDR),
            '' potom sa nacitavaju len LIN riadky objednavky
            '' az po prazdny riadok alebo COV, kde sa objednavka ulozi
            riadok = riadok.Trim(ControlChars.Lf)
            spracovaneRiadky += 1
            ' Nacita hodnotu kodu z riadku
            '
            If riadok = "" Then
                ' An empty line ends the order just like a COV line.
                typRiadku = "COV"
            Else
                typRiadku = riadok.Substring(0, 3)
            End If

            ' SYS lines and any unknown three-letter code fall through without effect.
            Select Case typRiadku
                Case "SYS"
                Case "HDR"
                    ' The customer EAN is 17 characters at index 60; if no organization has it,
                    ' the 17 characters at index 26 are tried. Both are taken untrimmed, padding
                    ' included.
                    Dim EANOdoberatela As String = riadok.Substring(60, 17)

                    Dim firma As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ? ", EANOdoberatela))
                    If firma Is Nothing Then
                        EANOdoberatela = riadok.Substring(26, 17)
                        firma = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ? ", EANOdoberatela))
                        If firma Is Nothing Then
                            pTextNavrat = $"Neexistuje organizácia s EANom:""{EANOdoberatela}"", nie je možné urobiť doklad bez organizácie!"
                            ' Without a customer the whole file stops here and is not moved to
                            ' Zaloha.
                            Return False
                        End If
                    End If
                    'Nasli sme odberatela
                    oasisHlavicka = VytvorHlavickuEdiObjednavka(riadok, Uow, typMaloobchodnehoDokladu)

                Case "LIN"
                    ' Item lines before the first HDR are skipped.
                    If oasisHlavicka Is Nothing Then Continue For
                    VytvorPolozkuEdiObjednavka(riadok, oasisHlavicka)

                ' The header variable is not cleared after a commit, so LIN lines after a COV but
                ' before the next HDR are added to the same order, and further empty lines commit
                ' it again.
                Case "COV"
                    If oasisHlavicka Is Nothing Then Continue For
                    ' Recalculation runs before the commit so the stored totals include all items
                    ' read so far.
                    oasisHlavicka.Prepocet()
                    Uow.CommitChanges()
            End Select
            typRiadku = ""
        Next
        '
        ' Vymazanie / presun spracovaneho suboru do adresara zaloha
        '
        Subory.SuborVymaz(SuborZaloha.FullName)
        Try
            SuborImport.MoveTo(SuborZaloha.FullName)
        Catch ex As Exception
            ' The orders are already committed at this point; only the move failed, and the file
            ' stays in the import folder.
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", SuborImport.FullName, SuborZaloha.FullName)
            chyba = False
        End Try
        Return chyba
    End Function

    ''' <summary>
    ''' Finds or creates the order header for an HDR line, using the same unit of work as its items.
    ''' An order is matched by the 15-character number at index 3 together with the customer. On a
    ''' match the stored header fields are kept and only the price settings and Poznamka2 are set
    ''' again; otherwise a new header is filled from the line, the customer and the delivery point.
    ''' </summary>
    Private Function VytvorHlavickuEdiObjednavka(ByVal pRiadok As String, ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal pTypDokladu As tDokladTyp) As ObneDor.EcoSun.Data.tDokladODPFV
        Dim vytvoritDopravu As Boolean = False
        Dim vysledok As ObneDor.EcoSun.Data.tDokladODPFV
        Dim lUzivatel As ObneDor.Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)


        'Naplníme hlavičku OpF dokladu
        Dim EANOdoberatela As String = pRiadok.Substring(60, 17)
        ' The delivery-point EAN is 17 characters at index 43.
        Dim EANDodaca As String = pRiadok.Substring(43, 17)

        Dim Odberatel As tOrganizacia
        Odberatel = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ? ", EANOdoberatela))
        If Odberatel Is Nothing Then
            EANOdoberatela = pRiadok.Substring(26, 17)
            Odberatel = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ? ", EANOdoberatela))
        End If

        ' The delivery point is searched by its own EAN and the customer object. The fallback
        ' matches the customer by EAN instead, and when that finds a point, its organization
        ' becomes the customer.
        Dim prevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ? and {NameOf(tPrevadzka.Organizacia)}= ?", EANDodaca, Odberatel))
        If prevadzka Is Nothing Then
            prevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ? and {NameOf(tPrevadzka.Organizacia)}.{NameOf(tOrganizacia.EAN)}= ?", EANDodaca, EANOdoberatela))
            If prevadzka IsNot Nothing Then
                Odberatel = prevadzka.Organizacia
            End If
        End If

        '*****Zistíme si či je to nový doklad alebo to už bolo raz importované.

        Dim VsObj As String = pRiadok.Substring(3, 15)
        vysledok = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.VS)}= ? and {NameOf(tDokladODPFV.Organizacia)}=? ", VsObj, Odberatel))

        '**** Ak sa jedná o nový doklad, tak ho založíme.
        If vysledok Is Nothing Then

            vysledok = New ObneDor.EcoSun.Data.tDokladODPFV(Uow)
            vysledok.Oid = Guid.NewGuid()
            vysledok.Organizacia = Odberatel
            vysledok.FakturacnaAdresa = Odberatel.FakturacnaAdresa

            vysledok.Prevadzka = prevadzka

            If prevadzka Is Nothing Then
                vysledok.AdresaDorucenia = Odberatel.FakturacnaAdresa
            Else
                vysledok.AdresaDorucenia = prevadzka.FakturacnaAdresa
            End If
            vysledok.VS = VsObj   'VS nastavujeme max 15 znakov.
            vysledok.VS_OBJ = VsObj
            vysledok.CisloExternejOBJ = VsObj
            ' The order date is 8 characters at index 18 in yyyyMMdd form; the same value fills
            ' the document date, the tax date and DatumV. A value that is not a valid date throws
            ' FormatException.
            vysledok.Datum = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            vysledok.DatumDanPln = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            vysledok.DatumV = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            ' The dispatch date is 8 characters at index 111 in yyyyMMdd form.
            vysledok.DatumExpedicie = DateTime.ParseExact(pRiadok.Substring(111, 8), "yyyyMMdd", Nothing)
            vysledok.CisloExternejOBJ = VsObj
            vysledok.Typ = pTypDokladu
            vysledok.OBJ = True
            vysledok.PF = False
            vysledok.ICDPH = Odberatel.ICDPH

            ' The ?. operator gives Nothing or 0 when there is no delivery point, so the
            ' customer's values are used.
            Dim paRozvozVarA As String = prevadzka?.RozvozVarA
            Dim paLinkaVarA As String = prevadzka?.LinkaVarA
            Dim paporadieVarA As Decimal = If(prevadzka?.PoradieVarA, 0D)

            vysledok.RozvozVarA = If(String.IsNullOrWhiteSpace(paRozvozVarA), Odberatel.RozvozVarA, paRozvozVarA)
            vysledok.LinkaVarA = If(String.IsNullOrWhiteSpace(paLinkaVarA), Odberatel.LinkaVarA, paLinkaVarA)
            ' A delivery-point order of 0 counts as unset and falls back to the customer's value.
            vysledok.PoradieVarA = If((paporadieVarA = 0), Odberatel.PoradieVarA, paporadieVarA)
        End If
        Dim dovozca As tDoprava
        ' This block runs only when both vytvoritDopravu and selridex are True.
        If (vytvoritDopravu And AplikaciaData.SpolocneAppData.selridex) Then
            dovozca = Uow.FindObject(Of tDoprava)(CriteriaOperator.Parse($"{NameOf(tDoprava.Nazov)} = ?", VsObj))
            If dovozca Is Nothing Then
                dovozca = New tDoprava(Uow)
                dovozca.Oid = Guid.NewGuid
                dovozca.Nazov = VsObj
            End If

        End If

        Dim CenaNaKarte As ObneDor.EcoSun.Data.CenyNaKarte
        CenaNaKarte = New ObneDor.EcoSun.Data.CenyNaKarte(False)

        Dim cenovaHladina As ObneDor.EcoSun.Data.eCenoveHladiny
        ' For "Cena_z_objednávky" and "Žiadna_cena" no branch matches, so cenovaHladina keeps the
        ' enum's default value.
        Select Case BEnumGridLookUpEditCenyEDI.Text
            Case "Cena_1"
                cenovaHladina = eCenoveHladiny.Cena_1
            Case "Cena_2"
                cenovaHladina = eCenoveHladiny.Cena_2
            Case "Cena_3"
                cenovaHladina = eCenoveHladiny.Cena_3
            Case "Cena_4"
                cenovaHladina = eCenoveHladiny.Cena_4
            Case "Cena_5"
                cenovaHladina = eCenoveHladiny.Cena_5
            Case "Cena_6"
                cenovaHladina = eCenoveHladiny.Cena_6
        End Select
        ' A new CenyNaKarte replaces the previous one on each HDR, including on a header that
        ' already existed.
        vysledok.CenyNaKarte = CenaNaKarte
        vysledok.CenyNaKarte.CenovaHladina = cenovaHladina

        ' Records the price choice on the order, e.g. "Cena_2...najlepšia-nie".
        vysledok.Poznamka2 = $"{BEnumGridLookUpEditCenyEDI.Text}...najlepšia-{If(CheckEditNajlepsiaCena.Checked, "áno", "nie")}"
        Return vysledok
    End Function

    ''' <summary>
    ''' Adds one item for a LIN line to the given header and resolves its stock card. The card is
    ''' searched by the EAN at index 9, then by the catalog number at index 34, within the input or
    ''' output warehouse. If neither matches, a card is created (create-catalog checkbox) or the
    ''' card whose catalog number is "." in the input warehouse is used. The price comes from the
    ''' best-price checkbox or the price combo.
    ''' </summary>
    Private Sub VytvorPolozkuEdiObjednavka(ByVal pRiadok As String, ByVal pOasisHlavicka As ObneDor.EcoSun.Data.tDokladODPFV)
        ' Uses the header's unit of work, so the item is committed together with its order at COV.
        Dim Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = pOasisHlavicka.Uow
        Dim poradi As tPolOPF
        poradi = New tPolOPF(Uow)
        poradi.SetDokladFenrevel(pOasisHlavicka)

        Dim EANKarta As String = ""
        ' The EAN is 25 characters at index 9 and the catalog number 25 characters at index 34,
        ' both untrimmed.
        EANKarta = pRiadok.Substring(9, 25)

        Dim KatalogoveCisloKarty As String = ""
        KatalogoveCisloKarty = pRiadok.Substring(34, 25)

        Dim dodavatel As Decimal = 0

        Dim vstupContiSklad As ObneDor.EcoSun.Data.tSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", BLookUpEditSklad.Text))
        Dim vystupContiSklad As ObneDor.EcoSun.Data.tSklad

        ' When the second warehouse is empty or "-", the input warehouse serves as both, so the
        ' card search covers one warehouse.
        If (IsEmpty(BLookUpEditSklad1.Text) Or BLookUpEditSklad1.Text = "-") Then
            vystupContiSklad = vstupContiSklad
        Else
            vystupContiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", BLookUpEditSklad1.Text))
        End If
        ' zisti podla EAN alebo katalogoveho cisla, ci karta uz existuje
        '
        Dim karta As ObneDor.EcoSun.Data.tKarta
        karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tKarta.Katalog)}.{NameOf(ObneDor.EcoSun.Data.tKatalog.EAN)} = ? And ({NameOf(ObneDor.EcoSun.Data.tKarta.Sklad)}.{NameOf(ObneDor.EcoSun.Data.tSklad.Cislo)} = ? Or {NameOf(ObneDor.EcoSun.Data.tKarta.Sklad)}.{NameOf(ObneDor.EcoSun.Data.tSklad.Cislo)} = ?)", EANKarta, vstupContiSklad.Cislo, vystupContiSklad.Cislo))

        If karta Is Nothing Then
            karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tKarta.Katalog)}.{NameOf(ObneDor.EcoSun.Data.tKatalog.Cislo)} = ? And ({NameOf(ObneDor.EcoSun.Data.tKarta.Sklad)}.{NameOf(ObneDor.EcoSun.Data.tSklad.Cislo)} = ? Or {NameOf(ObneDor.EcoSun.Data.tKarta.Sklad)}.{NameOf(ObneDor.EcoSun.Data.tSklad.Cislo)} = ?)", KatalogoveCisloKarty, vstupContiSklad.Cislo, vystupContiSklad.Cislo))
            If karta Is Nothing Then
                If CheckEditFajkaKatalog.Checked Then
                    ' ZalozKartu saves the new catalog and card at once, in its own unit of work.
                    karta = ZalozKartu(pRiadok, Uow, EANKarta, vstupContiSklad)
                Else
                    karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tKarta.Katalog)}.{NameOf(ObneDor.EcoSun.Data.tKatalog.Cislo)} = ? And ({NameOf(ObneDor.EcoSun.Data.tKarta.Sklad)}.{NameOf(ObneDor.EcoSun.Data.tSklad.Cislo)} = ?)", ".", vstupContiSklad.Cislo))
                End If
            End If
        End If


        ' The item name is set to the padded EAN text from the line.
        poradi.Nazov = EANKarta
        poradi.SkladKarta = karta
        ' VAT rate and unit come from the card's catalog; the unit may be replaced by the
        ' receiving unit below.
        poradi.DphSadzba = poradi.SkladKarta.Katalog.DphSadzba
        poradi.MJ = poradi.SkladKarta.Katalog.MJ

        ' Delivery dates are set only when the 8 characters at index 74 start with "20", read as a
        ' yyyyMMdd date; otherwise they stay unset.
        If pRiadok.Substring(74, 2) = "20" Then
            'delivery time
            poradi.DatumExpedicie = DateTime.ParseExact(pRiadok.Substring(74, 8), "yyyyMMdd", Nothing)
            poradi.DatumDodania = DateTime.ParseExact(pRiadok.Substring(74, 8), "yyyyMMdd", Nothing)
        End If


        ' The item note is 45 characters at index 86, converted to RTF.
        poradi.Poznamka = Retazce.Text2Rtf(pRiadok.Substring(86, 45))

        ' Quantity is 12 characters at index 59. The dot becomes a comma before Convert.ToDecimal,
        ' which uses the current culture, so "000000012.50" gives 12.5 where the comma is the
        ' decimal separator.
        poradi.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(59, 12), ".", ","))
        If Not karta.Katalog.PrijmovaMJ Is Nothing Then
            ' Package count is quantity divided by the receiving unit's constant, with 0 treated
            ' as 1, e.g. 24 with constant 6 gives 4.
            poradi.Balenie = poradi.Vydaj / If(karta.Katalog.PrijmovaMJ.Konstanta = 0, 1, karta.Katalog.PrijmovaMJ.Konstanta)
            poradi.MJPV = karta.Katalog.PrijmovaMJ
            poradi.MJ = karta.Katalog.PrijmovaMJ.MJ
        End If

        ' The header's price helper is pointed at the card's warehouse and its fields prepared
        ' before any card price is read.
        pOasisHlavicka.CenyNaKarte.OidSkladu = karta.Sklad.Oid
        pOasisHlavicka.CenyNaKarte.SkladNeviazany = karta.Sklad.Neviazany
        pOasisHlavicka.CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
        pOasisHlavicka.CenyNaKarte.PripravPoliaPreCenuCennikovuKarty(Uow, ObneDor.EcoSun.Data.tCennik.eTypCennika.Predajny)
        ' The unit of work's auxiliary object is set to the price helper before the card's prices
        ' are read below.
        Uow.PomocnyObjekt = pOasisHlavicka.CenyNaKarte
        If CheckEditNajlepsiaCena.Checked Then
            ' Best price overrides the price combo and sets only the net price.
            poradi.CenaBezDph = karta.NajlepsiaCena
        Else

            Select Case BEnumGridLookUpEditCenyEDI.Text
                Case "Cena_z_objednávky"
                    ' Order prices are read from 12 characters at index 156, with the dot turned
                    ' into a comma as for the quantity.
                    If pRiadok.Length > 156 Then
                        If IsEmpty(Retazce.ChrTran(pRiadok.Substring(156, 12), ".", ",")) Then
                            'cena v objednavke nie je vyplnena
                        Else
                            poradi.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(156, 12), ".", ","))
                            ' Gross is net times (100 + rate) / 100, e.g. 10 at 20 % gives 12.
                            poradi.CenaDph = poradi.CenaBezDph * (100 + poradi.DphSadzba.Percento) / 100
                        End If
                    End If
                Case "Žiadna_cena"
                    poradi.CenaBezDph = 0
                    poradi.CenaDph = 0
                Case "Cena_1"
                    ' For an unbound (Neviazany) warehouse the prices come from the card;
                    ' otherwise they come from its catalog.
                    If karta.Sklad.Neviazany Then
                        poradi.CenaBezDph = karta.CenaBezDph1
                        poradi.CenaDph = karta.CenaDph1
                    Else
                        poradi.CenaBezDph = karta.Katalog.CenaBezDph1
                        poradi.CenaDph = karta.Katalog.CenaDph1
                    End If
                Case "Cena_2"
                    If karta.Sklad.Neviazany Then
                        poradi.CenaBezDph = karta.CenaBezDph2
                        poradi.CenaDph = karta.CenaDph2
                    Else
                        poradi.CenaBezDph = karta.Katalog.CenaBezDph2
                        poradi.CenaDph = karta.Katalog.CenaDph2
                    End If
                Case "Cena_3"
                    If karta.Sklad.Neviazany Then
                        poradi.CenaBezDph = karta.CenaBezDph3
                        poradi.CenaDph = karta.CenaDph3
                    Else
                        poradi.CenaBezDph = karta.Katalog.CenaBezDph3
                        poradi.CenaDph = karta.Katalog.CenaDph3
                    End If
                Case "Cena_4"
                    If karta.Sklad.Neviazany Then
                        poradi.CenaBezDph = karta.CenaBezDph4
                        poradi.CenaDph = karta.CenaDph4
                    Else
                        poradi.CenaBezDph = karta.Katalog.CenaBezDph4
                        poradi.CenaDph = karta.Katalog.CenaDph4
                    End If
                Case "Cena_5"
                    If karta.Sklad.Neviazany Then
                        poradi.CenaBezDph = karta.CenaBezDph5
                        poradi.CenaDph = karta.CenaDph5
                    Else
                        poradi.CenaBezDph = karta.Katalog.CenaBezDph5
                        poradi.CenaDph = karta.Katalog.CenaDph5
                    End If
                Case "Cena_6"
                    If karta.Sklad.Neviazany Then
                        poradi.CenaBezDph = karta.CenaBezDph6
                        poradi.CenaDph = karta.CenaDph6
                    Else
                        poradi.CenaBezDph = karta.Katalog.CenaBezDph6
                        poradi.CenaDph = karta.Katalog.CenaDph6
                    End If
            End Select

        End If

        ' Adding to Polozky puts the item in the header's collection; it is saved at the next
        ' commit.
        pOasisHlavicka.Polozky.Add(poradi)


    End Sub


    ''' <summary>
    ''' Creates a stock card for the given EAN in contiSklad, reusing a catalog with that EAN or
    ''' creating one from the line. A separate unit of work saves the card at once, apart from the
    ''' order's pending changes. The card is then loaded by Oid into the caller's unit of work so it
    ''' can be linked to items there.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal iEAN As String, ByVal contiSklad As tSklad) As ObneDor.EcoSun.Data.tKarta

        Dim katalog As tKatalog
        Dim karta As tKarta

        Dim kartaOid As Guid
        Dim UowNew As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
        Try
            katalog = UowNew.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.EAN)} = ? ", iEAN))
            If katalog Is Nothing Then
                katalog = New tKatalog(UowNew)
                katalog.EAN = iEAN

                'Katalog neexistuje, zalozime ho
                '
                katalog.Nazov = pRiadok.Substring(86, 45)
                katalog.Cislo = pRiadok.Substring(34, 25)
                katalog.KatalogoveCislo = pRiadok.Substring(34, 25)
                katalog.DphSadzba = UowNew.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                Dim JC As String = "ks"
                katalog.MJ = UowNew.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", JC))
            End If
            Dim k As New tKartaSkladova(UowNew)
            k.Katalog = katalog
            k.Typ = eTypKarty.Karta
            ' The warehouse is loaded into the new unit of work, because XPO objects cannot be
            ' linked across sessions.
            k.Sklad = UowNew.GetObjectByOid(Of tSklad)(contiSklad)
            UowNew.CommitChanges()
            kartaOid = k.Oid

        Finally
            ' The separate unit of work is disposed even when the commit throws, and the exception
            ' then propagates to the caller.
            If Not UowNew Is Nothing Then UowNew.Dispose()
        End Try
        ' Loads the just-committed card into the caller's session by its Oid.
        karta = Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tKarta)(kartaOid)
        Return karta
    End Function
#End Region
#Region " Udalosti " 'Udalosti vyvolane pouzivatelom alebo systemove udalosti - vyvolane kodom
    ''' <summary>
    ''' Opens a folder dialog at the current directory text and writes the choice back only on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim folder As System.Windows.Forms.FolderBrowserDialog
        folder = New FolderBrowserDialog
        folder.RootFolder = Environment.SpecialFolder.MyComputer
        folder.ShowNewFolderButton = True
        folder.Description = "Adresár pre import"
        folder.SelectedPath = BButtonEditAdresar.Text
        If folder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = folder.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' When a saved layout hides the document-type item, it is restored, to the left of
    ''' BEmptySpaceItem2 if that item is in the layout, otherwise under Root, so the user can always
    ''' choose a type.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        If BLayoutControlMain.HiddenItems.Contains(BLayoutControlItemTypDokladu) Then
            If BEmptySpaceItem2.Parent IsNot Nothing Then
                BLayoutControlItemTypDokladu.RestoreFromCustomization(BEmptySpaceItem2, DevExpress.XtraLayout.Utils.InsertType.Left)
            Else
                BLayoutControlItemTypDokladu.RestoreFromCustomization(Root)
            End If
        End If
    End Sub
    ''' <summary>
    ''' An empty file editor imports the whole directory; otherwise only the named file inside that
    ''' directory is imported. On success the form shows the summary and closes. On failure it shows
    ''' the messages and stays open, though files imported before the failure are already moved and
    ''' committed.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        '
        ' spusta proces importu
        '
        Dim hlasenie As String = String.Empty

        If Validator() = True Then
            ' TryCast yields Nothing when the lookup holds no document-type object, which is
            ' caught below.
            Dim typMaloobchodnehoDokladu As tDokladTyp = TryCast(BLookUpEditTypDokladu.EditValue, tDokladTyp)
            If typMaloobchodnehoDokladu Is Nothing Then
                ObneDor.Fw.Win.Info.Zakaz("Vyberte typ došlej objednávky pre import!")
                BLookUpEditTypDokladu.Select()
                Return
            End If
            If IsEmpty(BButtonEditSubor.Text) Then
                If ImportSpusti(BButtonEditAdresar.Text, typMaloobchodnehoDokladu.Oid, hlasenie) Then
                    ObneDor.Fw.Win.Info.Oznam(hlasenie)
                    Close()
                Else
                    ObneDor.Fw.Win.Info.Zakaz(hlasenie)
                End If
            Else
                If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, typMaloobchodnehoDokladu.Oid, hlasenie) Then
                    ObneDor.Fw.Win.Info.Oznam(hlasenie)
                    Close()
                Else
                    ObneDor.Fw.Win.Info.Zakaz(hlasenie)
                End If
            End If
        End If

    End Sub
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub
    ''' <summary>
    ''' Shows a dialog for a single .txt file and keeps only its name, since the import looks for it
    ''' in the import directory. Opening the stream checks that the file can be read; when opening
    ''' fails, a message is shown instead.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim ofd As System.Windows.Forms.OpenFileDialog
        Dim fileName As String
        Dim init_Dir As String
        Dim fInfo As FileInfo = Nothing

        ofd = New System.Windows.Forms.OpenFileDialog
        If BButtonEditAdresar.Text <> "" Then
            init_Dir = BButtonEditAdresar.Text
        Else
            init_Dir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        With ofd
            .InitialDirectory = init_Dir
            .Filter = "TXT súbor (*.txt)|*.txt"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Multiselect = False
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Existuje nanajvys 1 subor 
                Dim sbr As IO.Stream
                ' Multiselect is off, so an OK result gives one file name.
                Select Case ofd.FileNames.Length

                    Case 1
                        Try
                            sbr = ofd.OpenFile()
                        Catch
                            sbr = Nothing
                        End Try
                        If sbr Is Nothing = False Then
                            fileName = ofd.FileName
                            fInfo = New FileInfo(fileName)
                            BButtonEditSubor.Text = fInfo.Name
                            sbr.Close()
                            sbr.Dispose()
                        Else
                            MsgBox("Súbor má niekto otvorený ...")
                        End If
                    Case Else
                End Select
            End If
        End With
    End Sub
#End Region
    ''' <summary>
    ''' The import compares the price combo's Text with these member names, so renaming a member
    ''' changes which price branch runs. Cena_z_objednávky is 0, Cena_1 to Cena_6 are 1 to 6, and
    ''' Žiadna_cena is set to 10.
    ''' </summary>
    Public Enum eCenyEDI
        Cena_z_objednávky
        Cena_1
        Cena_2
        Cena_3
        Cena_4
        Cena_5
        Cena_6
        Žiadna_cena = 10
    End Enum
End Class
End Namespace
