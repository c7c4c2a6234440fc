' Turns semicolon-separated CSV files from a chosen directory into order documents, each with its
' items. The user picks a directory and a document type, and the import button then runs
' ImportSpusti, which calls ImportCSV once for every top-level *.csv file. ImportCSV groups
' consecutive lines that share their first field into one order. It gets each order from
' VytvorHlavicku and each item from VytvorPolozku, and VytvorPolozku calls ZalozKartu when the
' stock card is missing. Headers and items go into one unit of work per file, while new stock
' cards are committed at once in a unit of work of their own. VytvorHlavicku records whether the
' last order was found or newly created in the opakovane field.
Option Compare Text
Namespace EcoSun.Win.Fenrevel
<Obsolete("info: táto trieda je  N E P O U Ž Í V A N Á")>
Public Class ImportIneMrpObjednavkaPrima
    Inherits Fw.Win.bXtraForm
    ''' <summary>
    ''' Set from the constructor's odkial argument, then overwritten with "novy" or "stary" each
    ''' time VytvorHlavicku runs.
    ''' </summary>
    Dim opakovane As String
    Dim lObjektImportu As Fw.Data.XPObjectObneDor
    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As Long
    Dim llDruhUctDokladu As Data.tDruhUctDokladu
    Dim ppTextNavrat As String = ""
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Builds the form for the given application and fills the document-type lookup before the
    ''' directory default is set.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = 0
        lObjektImportu = objektImportu
        ' Add any initialization after the InitializeComponent() call.
        If Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = CType(Fw.Win.AplikaciaWin.MainForm, DevExpress.XtraEditors.XtraForm).Icon
        InitValues()
        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        ' The directory defaults to the global ZatazenkaCesta setting with "\out" appended, so the
        ' user normally need not browse.
        BButtonEditAdresar.Text = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta + "\out"
    End Sub
    ''' <summary>
    ''' Fills the document-type lookup from tDokladTyp records whose movement type has code 450.
    ''' VytvorHlavicku later reads the chosen record from this lookup's EditValue.
    ''' </summary>
    Private Sub InitValues()
        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim llTypDokladu As New Fw.Data.XPCollectionSun(uow, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 450"))


        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", llTypDokladu, "Oid", {"Kod", "Nazov"}, Nothing, 0)


    End Sub
    ''' <summary>
    ''' Checks only the directory editor, returning focus to it on failure. The document type is not
    ''' checked here, yet VytvorHlavicku needs it once a new order has to be created.
    ''' </summary>
    Private Function Validator() As Boolean
        If Fw.Base.ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then
            Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) = False Then
            Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Spusti načítanie CSV súborov v zadanom adresári a vloží sa do databázy
    ''' </summary>
    ''' <param name="pAdresar">Adresár</param>
    ''' <param name="pTextNavrat">Návratová hodnota - text v prípade chyby</param>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        ' The result starts as True and becomes False if any single file fails, but the loop still
        ' goes on to the remaining files.
        Dim chyba As String = String.Empty
        ImportSpusti = True
        pTextNavrat = String.Empty

        Dim Adresar As New System.IO.DirectoryInfo(pAdresar)
        ' A "Zaloha" subfolder is created inside the import directory, and the import stops if it
        ' cannot be created.
        Dim AdresarZaloha As New System.IO.DirectoryInfo(System.IO.Path.Combine(Adresar.FullName, "Zaloha"))
        Dim i As Integer

        If Fw.Base.Subory.AdresarKontrola(Adresar.FullName) = False Then
            pTextNavrat = $"Adresár ""{Adresar.FullName}"" neexistuje!"
            Return False
        End If

        If Fw.Base.Subory.AdresarKontrolaVytvor(AdresarZaloha.FullName, True) = False Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{AdresarZaloha.FullName}""!"
            Return False
        End If

        ' Only files directly in the directory are taken, so CSV files in subfolders such as
        ' Zaloha are not imported again.
        Dim SuboryCSV() As System.IO.FileInfo = Adresar.GetFiles("*.csv", System.IO.SearchOption.TopDirectoryOnly)
        If SuboryCSV.Count = 0 Then
            pTextNavrat = $"Adresár ""{Adresar.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If
        For Each Subor As System.IO.FileInfo In SuboryCSV
            chyba = String.Empty
            If ImportCSV(Subor, Adresar, AdresarZaloha, chyba) = False Then
                '-- chyba
                pTextNavrat &= chyba & vbNewLine
                ' The counter i is raised only for files that succeed. For example, two good files
                ' and one bad one give a count of 2 and a result of False.
                ImportSpusti = False
            Else
                i += 1
            End If
        Next

        ' The final text is built from ppTextNavrat and the count of imported files, and the trim
        ' below strips CR and LF characters from both ends.
        pTextNavrat = $"{ppTextNavrat}{vbNewLine}Počet naimportovaných súborov: {i}."
        '-- odstraním posledný enter
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)
    End Function
    ''' <summary>
    ''' Načíta súbor a vkladá objednávky
    ''' </summary>
    ''' <param name="pSubor">Súbor so vstupnými údajmi</param>
    ''' <param name="pAdresar">Adresár s importnými súbormi</param>
    ''' <param name="pZaloha">Adresár pre zálohu načítaných súborov</param>
    ''' <param name="pTextNavrat">Návratová hodnota - text v prípade chyby</param>
    Private Function ImportCSV(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim SuboryZalohy As System.IO.FileInfo
        Dim Subor As System.IO.FileInfo
        Dim ImportFileRaw As String
        Dim pocetPolozieek As Integer

        ' Returns True unless the file is missing. Exceptions from parsing or saving are not
        ' caught here and pass up to the caller.
        ImportCSV = True
        pTextNavrat = String.Empty
        SuboryZalohy = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Subor = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        '-- skontrolujem či súbor vôbec existuje
        If Subor.Exists = False Then
            pTextNavrat = $"Súbor ""{Subor.FullName}"" neexistuje!"
            Return False
        End If

        ' The whole file is read as Windows-1250 text, and the order lines are later split from
        ' this string rather than from the parser below.
        ImportFileRaw = System.IO.File.ReadAllText(Subor.FullName, System.Text.Encoding.GetEncoding("windows-1250"))
        ' This parser pass only echoes each field to the console followed by "]". A line it cannot
        ' read is reported and skipped, and the pass changes nothing that is imported.
        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(Subor.FullName, System.Text.Encoding.GetEncoding("windows-1250"))
            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.SetDelimiters(";")
            parser.HasFieldsEnclosedInQuotes = True
            While Not parser.EndOfData
                Try
                    Dim currentLine As String()

                    currentLine = parser.ReadFields()

                    For Each field As String In currentLine
                        Console.Write(field + "]")
                    Next

                    Console.WriteLine()
                Catch ex As Exception
                    Console.WriteLine("Line si not valid" + ex.Message)
                End Try
            End While

        End Using
        ' These text rewrites remove an extra semicolon after "Terran" and turn some embedded line
        ' breaks into ".". That keeps such records on one line with their fields in the expected
        ' positions.
        ImportFileRaw = ImportFileRaw.Replace("Terran;", "Terran")
        ImportFileRaw = ImportFileRaw.Replace("&vbCrLf&", ".")
        ImportFileRaw = ImportFileRaw.Replace("4.""" & vbCrLf & """Cena", ".")
        ImportFileRaw = ImportFileRaw.Replace("4." & vbCrLf & "Cena", ".")

        ' The CR count sets the progress total, with LF as the fallback and 5 as the floor. For
        ' example, text with three CRLF endings gives 3, and text with no breaks at all gives 5.
        pocetPolozieek = Fw.Base.Retazce.PocetVyskytov(ImportFileRaw, vbCr)

        If pocetPolozieek = 0 Then
            pocetPolozieek = Fw.Base.Retazce.PocetVyskytov(ImportFileRaw, vbLf)
            If pocetPolozieek < 1 Then
                pocetPolozieek = 5
            End If
        End If
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetPolozieek.ToString, -1, True, False)
        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim NazovAdresaTextTmp As String


        Dim HotovostOrderHead As Data.tDokladOVPFD = Nothing
        Dim ContiOrderPolohead As Data.tPolOPF = Nothing
        Dim tPhysicalID As Data.tSaldoPol = Nothing
        Dim NastavCisloOBJ As String = ""
        Dim NastavInterneCisloOBJ As String = ""
        Dim ordertotal As Decimal = 0
        Dim pp As Integer = 0


        ' Splitting on CR is tried first, and LF is used when that yields a single piece. The trim
        ' below removes the LF that a CRLF split leaves at the start of each piece.
        Dim lines As String() = ImportFileRaw.Split(Chr(13))
        If lines.Count = 1 Then
            lines = ImportFileRaw.Split(Chr(10))
        End If
        For Each line As String In lines
            line = line.Trim(vbNewLine.ToCharArray())
            If line = "" Then
                Continue For
            End If
            ' The progress position is held between 1 and the total. With a total of 3, the fourth
            ' non-empty line is shown as 2, not 4.
            pp += 1
            If pp > pocetPolozieek Then
                pp = pocetPolozieek - 1
            End If
            If pp < 1 Then
                pp = 1
            End If
            ' Every non-empty line must have at least seven ";" fields. Otherwise indexing field 6
            ' here throws, and the import of the file is abandoned.
            Fw.Win.AplikaciaWin.AktualizujProgress($"X-station {pp}/{pocetPolozieek}: {line.Split(";")(0)} {line.Split(";")(1)} {line.Split(";")(2)}  {line.Split(";")(6)} ", String.Empty, String.Empty, pp, False, False)

            ' Lines whose second field is empty are skipped before any order or item is created.
            If line.Split(";")(1) = "" Then
                Continue For
            End If

            ' A change in the first field closes the previous order and starts a new one. Only
            ' consecutive lines with the same first field end up in one order.
            If NastavCisloOBJ <> line.Split(";")(0) Then
                ' A group whose amounts add up to zero is not recalculated or committed here.
                If ordertotal <> 0 Then
                    HotovostOrderHead.Prepocet
                    uow.CommitChanges()
                    ' The application logic is switched off while the order numbers are written
                    ' from the first field, which must parse as an Int32. It is then switched back
                    ' on and saved in a second commit.
                    HotovostOrderHead.AplikacnaLogikaVypnuta = True
                    HotovostOrderHead.CisloOBJ = Convert.ToInt32(NastavCisloOBJ)
                    HotovostOrderHead.CisloExternejOBJ = NastavCisloOBJ
                    HotovostOrderHead.AplikacnaLogikaVypnuta = False
                    uow.CommitChanges()
                End If
                ' Gets an existing order or a new one for this line, and resets the running total
                ' for the new group.
                HotovostOrderHead = VytvorHlavicku(uow, pSubor.FullName, line)
                ordertotal = 0

            End If
            NastavCisloOBJ = line.Split(";")(0)
            NastavInterneCisloOBJ = line.Split(";")(1)


            ContiOrderPolohead = VytvorPolozku(uow, line, HotovostOrderHead, "HOT", "JedenKS")
            ' Points in field 4 become commas before conversion, so the value is read under a
            ' comma-decimal culture. For example, "12.50" becomes "12,50", which is 12.5.
            ordertotal += Convert.ToDecimal(line.Split(";")(4).Replace(".", ","))
            If ContiOrderPolohead IsNot Nothing Then
                HotovostOrderHead.Polozky.Add(ContiOrderPolohead)
            End If
        Next
        ' The last group has no following line to trigger its closing, so it is finalized here in
        ' the same way.
        If ordertotal <> 0 Then
            HotovostOrderHead.Prepocet
            uow.CommitChanges()
            HotovostOrderHead.AplikacnaLogikaVypnuta = True
            HotovostOrderHead.CisloOBJ = Convert.ToInt32(NastavCisloOBJ)
            HotovostOrderHead.CisloExternejOBJ = NastavCisloOBJ
            HotovostOrderHead.AplikacnaLogikaVypnuta = False
            uow.CommitChanges()
        End If
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        Return ImportCSV
    End Function
    ''' <summary>
    ''' Looks for an existing order whose CisloOBJ equals field 1 as an integer. When none is found,
    ''' it builds a new order numbered from field 0, with field 0 also used as the variable symbol
    ''' and as the external and OP numbers.
    ''' </summary>
    Private Function VytvorHlavicku(ByVal Uow As Data.UnitOfWorkEcoSun, ByVal pSuborMeno As String, ByVal pRiadok As String) As Data.tDokladOVPFD
        Dim ContiOrderHead As Data.tDokladOVPFD = Nothing
        Dim VarSymb As String = ""
        VarSymb = pRiadok.Split(";")(0) + pRiadok.Split(";")(1)

        ContiOrderHead = Uow.FindObject(Of Data.tDokladOVPFD)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(ContiOrderHead.CisloOBJ)} = ? ", Convert.ToInt32(pRiadok.Split(";")(1))))
        If ContiOrderHead Is Nothing Then
            ' ak ešte neexistuje objednávka, vytvorí sa nová
            opakovane = "novy"
            ContiOrderHead = New Data.tDokladOVPFD(Uow)
            ContiOrderHead.Oid = Guid.NewGuid
            ContiOrderHead.CisloOBJ = Convert.ToInt32(pRiadok.Split(";")(0))

            ContiOrderHead.OBJ = True
            Dim llTypDokl As Data.tDokladTyp = Nothing
            ' Needs a chosen document type, or the cast result is Nothing and .Oid throws. The
            ' type is loaded again by Oid so the object belongs to this unit of work and not to
            ' the lookup's.
            Dim lGuid As Guid = CType(BLookUpEditTypDokladu.EditValue, Data.tDokladTyp).Oid
            llTypDokl = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(llTypDokl.Oid)} = ?", lGuid))
            ContiOrderHead.Typ = llTypDokl
            ContiOrderHead.VS = pRiadok.Split(";")(0)
            ContiOrderHead.CisloExternejOBJ = pRiadok.Split(";")(0)
            ContiOrderHead.CisloOP = pRiadok.Split(";")(0)
            ContiOrderHead.Datum = DateTime.Now
            ContiOrderHead.DatumDanPln = DateTime.Now
            ContiOrderHead.DatumV = DateTime.Now

            ' All dates take the moment of import, the file path goes into Popis, and field 2 goes
            ' into Poznamka2 and, as RTF, into TextVrchny.
            ContiOrderHead.DatumSplatnosti = DateTime.Now
            ContiOrderHead.Popis = pSuborMeno
            ContiOrderHead.Poznamka2 = pRiadok.Split(";")(2)

            ContiOrderHead.TextVrchny = Fw.Base.Retazce.Text2Rtf(pRiadok.Split(";")(2))

            Dim tOrg As Data.tOrganizacia

            ' The organization is matched by ICO taken from field 1. Only when that field is empty
            ' is it matched by the name "1".
            If Fw.Base.ExtensionsString.IsEmpty(pRiadok.Split(";")(1)) Then

                tOrg = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrg.Nazov)}= ? ", "1"))
            Else
                tOrg = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrg.ICO)}= ? ", pRiadok.Split(";")(1)))
            End If


            ' When no organization matches, a new one is created with field 1 as both its name and
            ' ICO, and a short name of "imp" plus today's date.
            If tOrg Is Nothing Then
                tOrg = New Data.tOrganizacia(Uow)
                tOrg.Nazov = pRiadok.Split(";")(1)
                tOrg.ICO = pRiadok.Split(";")(1)
                tOrg.SkratenyNazov = "imp" & DateTime.Now.Date.ToString()
            End If
            ContiOrderHead.Organizacia = tOrg
            ' The invoice address is copied only when the organization has one, while ICDPH is
            ' copied in every case.
            If tOrg.FakturacnaAdresa IsNot Nothing Then
                ContiOrderHead.FakturacnaAdresa = ContiOrderHead.Organizacia.FakturacnaAdresa
            End If
            ContiOrderHead.ICDPH = tOrg.ICDPH
            ' The mail address is taken from field 9 (index 8) only when it is not empty, so a new
            ' header needs at least nine fields.
            If Fw.Base.ExtensionsString.IsEmpty(pRiadok.Split(";")(8)) = True Then

            Else
                ContiOrderHead.Mail = pRiadok.Split(";")(8)
            End If

        Else
            opakovane = "stary"
        End If

        Return ContiOrderHead
    End Function
    ''' <summary>
    ''' Builds one item line for the given order header in the caller's unit of work. The caller
    ''' adds it to the header's Polozky.
    ''' </summary>
    Private Function VytvorPolozku(ByVal Uow As Data.UnitOfWorkEcoSun,
                                   ByVal pRiadok As String,
                                   ByVal OasisHlavicka As Data.tDokladOVPFD,
                                   ByVal Hot_pk As String,
                                   ByVal NulaJeden As String) As Data.tPolOPF
        Dim cc As String = "00"
        Dim cisloKarty As Data.tKarta = Nothing
        Dim contiNazov As String = "."
        ' Field 6 is the catalog number, and an empty value is stored as "." so that it can still
        ' be looked up and created.
        contiNazov = pRiadok.Split(";")(6).Trim()
        If contiNazov = "" Then
            contiNazov = "."
        End If
        Dim contiSklad0 = Uow.FindObject(Of Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(Data.tSklad.Cislo)}= ? ", cc))
        If contiSklad0 Is Nothing Then
            contiSklad0 = Uow.FindObject(Of Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(Data.tSklad.Cislo)}= ? ", "00"))
        End If
        ' A stock card is matched by catalog number together with warehouse "00", so this
        ' warehouse must exist or reading contiSklad0.Cislo throws.
        cisloKarty = Uow.FindObject(Of Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"({NameOf(Data.tKarta.Katalog)}.{NameOf(Data.tKatalog.Cislo)}= ?) And ({NameOf(Data.tKarta.Sklad)}.{NameOf(Data.tSklad.Cislo)} = ?)", contiNazov, contiSklad0.Cislo))

        ' A missing card is created through ZalozKartu, with field 5 as its unit code.
        If cisloKarty Is Nothing Then
            cisloKarty = ZalozKartu(pRiadok, Uow, contiNazov, contiSklad0, pRiadok.Split(";")(5).Trim())
        Else

        End If


        ' The item is linked to the header and takes its unit from the card's catalog and its VAT
        ' rate from the card.
        Dim ContiDocHead As New Data.tPolOPF(Uow)
        ContiDocHead.SetDokladFenrevel(OasisHlavicka)
        ContiDocHead.SkladKarta = cisloKarty
        ContiDocHead.MJ = cisloKarty.Katalog.MJ
        ContiDocHead.DphSadzba = cisloKarty.DphSadzba
        ' The quantity comes from field 4 converted without replacing points, and the note is
        ' field 7 turned into RTF.
        ContiDocHead.Prijem = Convert.ToDecimal(pRiadok.Split(";")(4))
        ContiDocHead.Prijem_mj = ContiDocHead.Vydaj
        ContiDocHead.Poznamka = Fw.Base.Retazce.Text2Rtf(pRiadok.Split(";")(7))

        Return ContiDocHead
    End Function
    ''' <summary>
    ''' Creates a goods stock card for catalog number iCislo in the given warehouse, creating the
    ''' catalog entry and unit first when they are missing. It works in its own unit of work and
    ''' returns the card loaded into the caller's one.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As Data.UnitOfWorkEcoSun,
                                ByVal iCislo As String,
                                ByVal contiSklad As Data.tSklad, ByVal strMJ As String) As Data.tKarta
        Dim oidSklKarty As Guid
        ' The second unit of work is committed on its own, so a new card, catalog entry or unit
        ' stays saved even if the order later fails to save.
        Dim Uow2 = New Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
        Try
            Dim contiKat As Data.tKatalog = Uow2.FindObject(Of Data.tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(Data.tKatalog.Cislo)} = ? ", iCislo))
            If contiKat Is Nothing Then
                contiKat = New Data.tKatalog(Uow2)
                contiKat.Cislo = iCislo
                contiKat.Nazov = iCislo
                contiKat.KatalogoveCislo = iCislo
                ' A new catalog entry takes the VAT rate whose percentage equals the application's
                ' base rate, and an unknown unit code gets a new tMJ.
                contiKat.DphSadzba = Uow2.FindObject(Of Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(Data.tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))

                Dim contiMJ = Uow2.FindObject(Of Data.tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(Data.tMJ.Kod)} = ?", strMJ))
                If contiMJ Is Nothing Then
                    contiMJ = New Data.tMJ(Uow2)
                    contiMJ.Kod = strMJ
                End If
                contiKat.MJ = contiMJ
            Else

            End If


            Dim sg As Data.tKarta = New Data.tKartaSkladova(Uow2)
            sg.Typ = Data.eTypKarty.Tovar
            sg.Katalog = contiKat

            ' The warehouse belongs to the caller's unit of work, so it is loaded into Uow2 by Oid
            ' before being assigned.
            sg.Sklad = Uow2.GetObjectByOid(Of Data.tSklad)(contiSklad)

            ' The commit assigns the card's key, which is kept so the card can be loaded again
            ' after Uow2 is disposed.
            Uow2.CommitChanges()
            oidSklKarty = sg.Oid
        Finally
            If Uow2 IsNot Nothing Then
                Uow2.Dispose()
            End If

        End Try



        ' The card is loaded by key into the caller's unit of work, because only objects from that
        ' session can be linked to the new item.
        Return Uow.GetObjectByKey(Of Data.tKarta)(oidSklKarty)
    End Function
    ''' <summary>
    ''' The folder dialog opens at the path already typed in the editor and writes the chosen path
    ''' back only on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim llDialog As New System.Windows.Forms.FolderBrowserDialog With {
            .RootFolder = Environment.SpecialFolder.MyComputer,
            .ShowNewFolderButton = True,
            .Description = "Adresár pre import",
            .SelectedPath = BButtonEditAdresar.Text
    }

        If llDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = llDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' After validation runs the import. On success it shows the result text and closes the form,
    ''' otherwise it shows the text as an error and leaves the form open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim pTextNavrat As String = String.Empty

        If Validator() = False Then Exit Sub

        If ImportSpusti(pAdresar:=BButtonEditAdresar.Text, pTextNavrat:=pTextNavrat) Then
            Fw.Win.Info.Oznam(pTextNavrat)
            Me.Close()
        Else
            Fw.Win.Info.Zakaz(pTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim cestaSuboru As String
        Dim cestaAdresar As String
        Dim SubDialog As New System.Windows.Forms.OpenFileDialog()

        ' The file dialog starts in the chosen import directory, or in My Documents with a
        ' trailing backslash when the editor is empty.
        If BButtonEditAdresar.Text <> "" Then
            cestaAdresar = BButtonEditAdresar.Text
        Else
            cestaAdresar = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        SubDialog.InitialDirectory = cestaAdresar
        SubDialog.Filter = "CSV súbor (*.csv)|*.csv"
        SubDialog.FilterIndex = 1
        SubDialog.RestoreDirectory = True
        SubDialog.Multiselect = False

        If SubDialog.ShowDialog() = DialogResult.OK Then

            Dim pocet As Integer =
            SubDialog.FileNames.Length
            If pocet = 1 Then
                Try
                Catch ex As Exception
                End Try

            End If
        End If
    End Sub
End Class
End Namespace
