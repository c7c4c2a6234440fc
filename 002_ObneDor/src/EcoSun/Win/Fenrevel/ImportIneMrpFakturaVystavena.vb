' Imports issued invoices from semicolon-separated CSV files in a chosen directory into invoice
' documents. The Import button first runs Validator and then ImportSpusti, which passes each CSV
' file to ImportCSV. ImportCSV walks the rows, groups consecutive rows that share the invoice
' number in column 0, and has VytvorHlavicku find or create the header and its organization and
' VytvorPolozku add a single item. Each finished invoice is committed through one unit of work per
' file, and the file is then moved to the Zaloha subfolder. The document type chosen in
' BLookUpEditTypDokladu and the move message held in ppTextNavrat are shared between these steps.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Imports System.IO
Imports TaxisDrvAPI

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneMrpFakturaVystavena
    Inherits bXtraForm

    Private opakovane As String

    Private lObjektImportu As XPObjectObneDor
    Private ParZatazenkaP As String
    Private ZatazenkyCisla As Long
    Private llDruhUctDokladu As tDruhUctDokladu
    ''' <summary>
    ''' Holds the message from the most recent successful backup move in ImportCSV; ImportSpusti
    ''' puts it at the start of its final result text.
    ''' </summary>
    Private ppTextNavrat As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores odkial in opakovane, binds the document-type lookup and pre-fills the import
    ''' directory from the configured path with "\out" appended, for example "C:\data" becomes
    ''' "C:\data\out".
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.opakovane = odkial
        ZatazenkyCisla = 0
        lObjektImportu = objektImportu
        If AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = AplikaciaWin.MainForm.Icon
        End If
        InitValues()
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        BButtonEditAdresar.Text = lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    ''' <summary>
    ''' Fills the document-type lookup with the types whose movement code is 200, keyed by Oid and
    ''' showing Kod and Nazov, so VytvorHlavicku can later read the chosen tDokladTyp from
    ''' EditValue.
    ''' </summary>
    Private Sub InitValues()
        Dim Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim xpcFakturaVystavena = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpcFakturaVystavena, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
    End Sub

    ''' <summary>
    ''' Rejects an empty or nonexistent directory, shows a message and moves focus back to the
    ''' directory editor, so ImportSpusti only runs on a path that exists at the moment of the
    ''' click.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) = False Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Imports every top-level *.csv file in pAdresar and returns False if any file fails, but it
    ''' keeps going with the remaining files. It also returns False early when the directory is
    ''' missing, when the Zaloha backup folder can't be created, or when there are no CSV files at
    ''' all.
    ''' </summary>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lError As String = String.Empty
        Dim ret As Boolean = True
        pTextNavrat = String.Empty
        Dim idiAdresar = New DirectoryInfo(pAdresar)
        ' Files that import successfully are moved into this Zaloha subfolder, so a second run
        ' doesn't pick them up again.
        Dim idiZaloha = New DirectoryInfo(Path.Combine(idiAdresar.FullName, "Zaloha"))
        If Not Subory.AdresarKontrola(idiAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", idiAdresar.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(idiZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", idiZaloha.FullName)
            Return False
        End If
        ' - načítam všetky *.csv súbory v adresári do smyčky 
        Dim fis As FileInfo() = idiAdresar.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If fis.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", idiAdresar.FullName)
            Return False
        End If
        Dim PocetImportovanych As Integer
        For Each fi In fis
            lError = String.Empty
            If Not ImportCSV(fi, idiAdresar, idiZaloha, lError) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lError, vbNewLine)
                ret = False
            Else
                PocetImportovanych += 1
            End If
        Next
        ' The final text is the last move message followed by the success count; the Trim then
        ' removes the leading newline that is left when ppTextNavrat is empty, giving for example
        ' just "Počet naimportovaných súborov: 2.".
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", ppTextNavrat, vbNewLine, PocetImportovanych)
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)
        Return ret
    End Function

    ''' <summary>
    ''' Parses one CSV file into invoice headers and items. It commits each invoice once its rows
    ''' are finished and then moves the file to pZaloha. pTextNavrat is filled only when the method
    ''' fails.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim ret As Boolean = True
        Dim cElem As Integer = 0 'ridiace cislo 
        pTextNavrat = String.Empty
        '- aktuálny súbor načítam do premennej a následne premennú spracokvávam po riadkoch - cez Split a vyber každú jednu buňku
        Dim fiZal As New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim fiImp As New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not fiImp.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", fiImp.FullName)
            Return False
        End If
        Dim lSuborStr As String
        Try
            lSuborStr = Subory.FileToStr(fiImp.FullName)
        Catch ex As Exception
            lSuborStr = String.Empty
        End Try
        If lSuborStr.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", fiImp.FullName)
            Return False
        End If
        ' The line count only drives the progress bar: it counts CR characters, falls back to LF
        ' when there are none, and uses 5 when there are no line breaks at all.
        Dim count As Integer = Retazce.PocetVyskytov(lSuborStr, vbCr)
        If count = 0 Then
            count = Retazce.PocetVyskytov(lSuborStr, vbLf)
            If count < 1 Then count = 5
        End If
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, count.ToString, -1, True, False)

        Dim alUow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim xpoHlavicka As tDokladFS = Nothing
        Dim xpoPolozka As tPolFS = Nothing
        Dim xpoPolozkaSaldo As tSaldoPol = Nothing
        Dim slaPredchadzajuceCisloFa As String = ""
        Dim slaSalSumaPredchFa As Decimal = 0
        Dim slaZmenilaSaFa As Boolean


        ' Splits on CR first and splits on LF only when CR gave one piece; the Trim on each row
        ' then removes the LF left over from CRLF endings.
        Dim lRiadky = lSuborStr.Split(ControlChars.Cr)
        If lRiadky.Count = 1 Then lRiadky = lSuborStr.Split(ControlChars.Lf)


        For Each iRiadok As String In lRiadky
            iRiadok = iRiadok.Trim(vbNewLine.ToCharArray)

            If iRiadok <> "" Then

                cElem += 1
                ' Keeps the progress position inside 1..count-1 once it overshoots, for example
                ' with count 10 the eleventh non-empty row reports 9.
                If cElem > count Then cElem = count - 1
                If cElem < 1 Then cElem = 1


                ' Every non-empty row must have at least 12 fields, because field 11 is read here
                ' for the progress text; a shorter row throws.
                AplikaciaWin.AktualizujProgress($"MRP {cElem}/{count}: {iRiadok.Split(";"c)(0)} {iRiadok.Split(";"c)(11)}  ", String.Empty, String.Empty, cElem, False, False)


                If iRiadok.Split(";"c)(0) = "" Then
                    ' uz (prazdny) posledny riadok
                Else

                    ' A change of invoice number closes the previous invoice. It is recalculated
                    ' and committed only when its accumulated amount is non-zero. CisloFa and
                    ' CisloExternejOBJ are then rewritten from the file number while
                    ' AplikacnaLogikaVypnuta is True, and a second commit saves them.
                    If slaPredchadzajuceCisloFa <> iRiadok.Split(";"c)(0) Then   ' zmena cisla dokladu
                        If slaSalSumaPredchFa <> 0 Then     ' ak je predchadzajuca faktura remnenta s nejakou hodnotou
                            xpoHlavicka.Prepocet()
                            alUow.CommitChanges()
                            xpoHlavicka.AplikacnaLogikaVypnuta = True

                            xpoHlavicka.CisloFa = Convert.ToInt32(slaPredchadzajuceCisloFa)
                            xpoHlavicka.CisloExternejOBJ = slaPredchadzajuceCisloFa

                            xpoHlavicka.AplikacnaLogikaVypnuta = False
                            alUow.CommitChanges()
                        End If

                        ' Because grouping only compares with the previous row, rows of one
                        ' invoice must be consecutive; if the same number appears again later,
                        ' VytvorHlavicku finds the saved header instead of creating a new one.
                        xpoHlavicka = VytvorHlavicku(alUow, pSubor.Name, iRiadok)
                        slaSalSumaPredchFa = 0
                    End If

                    slaPredchadzajuceCisloFa = iRiadok.Split(";"c)(0)

                    ' Only the first row of a header that has no items yet adds an item and its
                    ' column-5 amount, so for rows "101…12.50", "101…", "102…" invoice 101 gets
                    ' one item and a sum of 12.50, and later rows of 101 add nothing.
                    If xpoHlavicka.Polozky.Count = 0 Then  ' ak nemam polozky, tak vytvorim aspon jednu s nulovym mnozstvom (ak existuje skladova karta)

                        xpoPolozka = VytvorPolozku(alUow, iRiadok, xpoHlavicka, "HOT", "JedenKS")


                        ' Dots are replaced with commas before the conversion, so "12.50" becomes
                        ' 12.5 under a culture whose decimal separator is a comma.
                        slaSalSumaPredchFa += Convert.ToDecimal(iRiadok.Split(";"c)(5).Replace(".", ","))

                        If xpoPolozka IsNot Nothing Then   '- pridam polozku
                            xpoHlavicka.Polozky.Add(xpoPolozka)
                        End If
                    End If

                End If


            End If

        Next


        ' Closes the last invoice of the file in the same way as the number-change branch inside
        ' the loop, since no further row triggers it.
        If slaSalSumaPredchFa <> 0 Then     ' ak je predchadzajuca faktura remnenta s nejakou hodnotou
            xpoHlavicka.Prepocet()
            alUow.CommitChanges()

            xpoHlavicka.AplikacnaLogikaVypnuta = True

            xpoHlavicka.CisloFa = Convert.ToInt32(slaPredchadzajuceCisloFa)
            xpoHlavicka.CisloExternejOBJ = slaPredchadzajuceCisloFa

            xpoHlavicka.AplikacnaLogikaVypnuta = False
            alUow.CommitChanges()
        End If

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        '- po spracovani CSV ho presuniem do zalohy
        Subory.SuborVymaz(fiZal.FullName)
        Try
            fiImp.MoveTo(fiZal.FullName)
            ppTextNavrat = String.Format("Súbor presunutý do ""{0}"".", fiZal.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", fiImp.FullName, fiZal.FullName)
            ret = False
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Looks up a header by the Int32 invoice number in column 0, so a non-numeric number throws.
    ''' When none exists it creates a tDokladVE with a new Guid and fills it from the row's columns.
    ''' </summary>
    Private Function VytvorHlavicku(ByVal Uow As UnitOfWorkEcoSun, ByVal pSuborMeno As String, ByVal pRiadok As String) As tDokladFS
        Dim xpo As tDokladFS = Nothing
        ' vyhladaj objekt, cez kl. sloupce a go datum
        ' pokud existuje vrat vysledek, jinak NULL
        '  Toto je novy objekt (nenasiel sa, vytvaram novy) 
        xpo = Uow.FindObject(Of tDokladFS)(CriteriaOperator.Parse(String.Format("{0} = ? ", "CisloFa"), Convert.ToInt32(pRiadok.Split(";"c)(0))))
        If xpo Is Nothing Then   '- ak tu nie je hlavicka so zadaným číslom faktúry, tak pridam novu hlavicku
            opakovane = "novy"
            xpo = New tDokladVE(Uow) With {
            .Oid = System.Guid.NewGuid
            }
            xpo.CisloFa = Convert.ToInt32(pRiadok.Split(";"c)(0))
            xpo.FA = True
            Dim lOrganizacia As tOrganizacia
            Dim lAdresa As tAdresa

            Dim xpoFakturaVystavena As tDokladTyp = Nothing
            ' A document type must be chosen in the lookup, otherwise .Oid is read from Nothing.
            ' It is looked up again by Oid because the lookup's object belongs to the unit of work
            ' created in InitValues, not to Uow.
            Dim TypVystFakTmp As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            xpoFakturaVystavena = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypVystFakTmp))

            xpo.Typ = xpoFakturaVystavena

            xpo.CisloExternejOBJ = pRiadok.Split(";"c)(0)
            xpo.CisloOP = pRiadok.Split(";"c)(0)


            ' The document, tax-point and issue dates all come from column 8 and the due date from
            ' column 9, each in exact dd.MM.yyyy form; any other format throws FormatException.
            xpo.Datum = Date.ParseExact(pRiadok.Split(";"c)(8), "dd.MM.yyyy", Nothing)
            xpo.DatumDanPln = Date.ParseExact(pRiadok.Split(";"c)(8), "dd.MM.yyyy", Nothing)
            xpo.DatumV = Date.ParseExact(pRiadok.Split(";"c)(8), "dd.MM.yyyy", Nothing)
            xpo.DatumSplatnosti = Date.ParseExact(pRiadok.Split(";"c)(9), "dd.MM.yyyy", Nothing)

            xpo.Popis = pSuborMeno
            xpo.Poznamka2 = pRiadok.Split(";"c)(15)

            '' prevezme (vezme) uz fakturacnu adresu organizacie
            ' vyhladaj objekt danej organizacie, cez ico, nie cez nazov -> pokud existuje vrat vysledek, jinak NULL
            If pRiadok.Split(";"c)(12).IsNotEmpty Then
                ' The organization is matched in one of three ways. When column 12 is filled, it
                ' matches by ICO with spaces removed using EndsWith. Otherwise, when column 43 is
                ' filled, it matches by DIC. Failing both, it matches by the exact name in column
                ' 11.
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("EndsWith({0},?) ", "ICO"), Retazce.ChrTran(pRiadok.Split(";"c)(12).Trim, " ", "")))
            ElseIf pRiadok.Split(";"c)(43).IsNotEmpty Then
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("EndsWith({0},?) ", "DIC"), pRiadok.Split(";"c)(62)))
            Else
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Nazov"), pRiadok.Split(";"c)(11)))
            End If
            '  Toto je nova organizacia (nenasiel sa, vytvaram novu) 
            If lOrganizacia Is Nothing Then
                ' zapis datove sloupce vhodneho typu do noveho objektu jako nove pole
                lOrganizacia = New tOrganizacia(Uow) With {
                .Nazov = pRiadok.Split(";"c)(11),
                .ICO = Retazce.ChrTran(pRiadok.Split(";"c)(12).Trim, " ", ""),
                .DIC = pRiadok.Split(";"c)(61).Trim,
                .ICDPH = pRiadok.Split(";"c)(37).Trim,
                .SkratenyNazov = If(.Nazov.Length < 10, .Nazov, .Nazov.Substring(0, 10)),
                .Popis = "mrp" & Date.Now.Date.ToString
                }
                ' ak je to nova firma, tak je aj potrebne aby aj mala nejaku prvu adresu v zozname adries, tá sa rovno stane aj jej prvou fakturacnou adresou
                lAdresa = New tAdresa(Uow) With {
                .Mesto = If(pRiadok.Split(";"c)(20).IsEmpty, "1", pRiadok.Split(";"c)(20)),
                .PSC = pRiadok.Split(";"c)(35),
                .Ulica = pRiadok.Split(";"c)(34)
                }
                ' zapis datove sloupce vhodneho typu do noveho objektu jako nove pole
                lOrganizacia.FakturacnaAdresa = lAdresa
                lOrganizacia.Adresy.Add(lAdresa)
                ' set standard (default) values
                lOrganizacia.TypPartnera = EnumTypPartnera.Dodavatel
            End If
            ' An organization found in the database keeps its own billing address, and the header
            ' only copies it when one is set.
            xpo.Organizacia = lOrganizacia
            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then xpo.FakturacnaAdresa = xpo.Organizacia.FakturacnaAdresa
            xpo.ICDPH = lOrganizacia.ICDPH
        Else
            opakovane = "stary"
        End If
        Return xpo
    End Function

    ''' <summary>
    ''' Builds one item with quantity 1 for the stock card whose catalog number is "." in warehouse
    ''' "00". The net price comes from column 3 and the gross price from column 5, and both go
    ''' through the same dot-to-comma conversion.
    ''' </summary>
    Private Function VytvorPolozku(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladFS,
                                   ByVal Hot_pk As String, ByVal NulaJeden As String) As tPolFS
        Dim lFinSklad As String = "00"
        Dim sklkarta As tKarta = Nothing
        Dim cislo As String = "."

        Dim sklSklad As tSklad
        sklSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{"Cislo"}= ? ", lFinSklad))
        '' TOTO JE PREDNASTAVENE FINALNE NA 00 !!!!!!!!!!
        If sklSklad Is Nothing Then sklSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{"Cislo"}= ? ", "00")) ' ak nenajde zadny sklad, tak skusi 00 

        ' The warehouse and a matching card must exist, because sklSklad.Cislo here and
        ' sklkarta.Katalog below are read without a null check.
        sklkarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({"Katalog"}.{"Cislo"}= ?) And ({"Sklad"}.{"Cislo"} = ?)", cislo, sklSklad.Cislo))

        If sklkarta Is Nothing And 0 Then  '' RUCNE NEKARTUJE - TLAC K NIM by to aj spravil DLA NEMA A SKLADU
            sklkarta = ZalozKartu(pRiadok, Uow, cislo, sklSklad, pRiadok.Split(";"c)(5).Trim)
        Else
        End If
        Dim lPolozka As tPolFS = New tPolFS(Uow)
        ' The item is attached to the header through SetDokladFenrevel; ImportCSV also adds it to
        ' Polozky.
        lPolozka.SetDokladFenrevel(OasisHlavicka)
        lPolozka.SkladKarta = sklkarta
        lPolozka.MJ = sklkarta.Katalog.MJ
        lPolozka.DphSadzba = sklkarta.Katalog.DphSadzba
        lPolozka.Vydaj = 1
        lPolozka.Vydaj_mj = 1
        lPolozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(3), ".", ","))
        lPolozka.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(5), ".", ",")) ' ak nie je platca, tak sa prebije na Odberatela

        Return lPolozka
    End Function

    ''' <summary>
    ''' Creates a stock card in its own unit of work: it finds or creates the catalog entry by
    ''' number, with that number also used as name and catalog number. It gives new entries the base
    ''' VAT rate and finds or creates the unit by code, then commits. The card is returned reloaded
    ''' by Oid into the caller's Uow.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iCislo As String, ByVal contiSklad As tSklad, ByVal strMJ As String) As tKarta
        ' vyhladaj objekt, cez typ, cislo, kartoveCislo -> pokud existuje vrat vysledek, jinak NULL
        Dim lUowTemp As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim newGuid As System.Guid
        Try
            Dim xCatalog As tKatalog
            xCatalog = lUowTemp.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{"Cislo"} = ? ", iCislo))
            If xCatalog Is Nothing Then
                ' zapis datove sloupce vhodneho typu do noveho objektu jako nove pole
                xCatalog = New tKatalog(lUowTemp) With {
                .Cislo = iCislo,
                .Nazov = iCislo,
                .KatalogoveCislo = iCislo}
                xCatalog.DphSadzba = lUowTemp.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{"Percento"} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                Dim strMJobjekt = lUowTemp.FindObject(Of tMJ)(CriteriaOperator.Parse($"{"Kod"} = ?", strMJ))
                If strMJobjekt Is Nothing Then
                    strMJobjekt = New tMJ(lUowTemp)
                    strMJobjekt.Kod = strMJ
                End If
                xCatalog.MJ = strMJobjekt
            Else
            End If
            Dim xSkladkarta As tKarta
            xSkladkarta = New tKartaSkladova(lUowTemp) With {
               .Typ = 0,
               .Katalog = xCatalog,
               .Sklad = lUowTemp.GetObjectByOid(Of tSklad)(contiSklad)
            }
            lUowTemp.CommitChanges()
            newGuid = xSkladkarta.Oid
        Finally
            ' The temporary unit of work is disposed even when a lookup or the commit throws, and
            ' the exception then passes on to the caller.
            lUowTemp.Dispose()
        End Try
        Return Uow.GetObjectByKey(Of tKarta)(newGuid)
    End Function

    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        ' Opens the folder browser at the currently typed directory and writes the chosen path
        ' back only when the user confirms.
        Dim fbd As New FolderBrowserDialog()
        fbd.RootFolder = System.Environment.SpecialFolder.MyComputer
        fbd.ShowNewFolderButton = True
        fbd.Description = "Adresár pre import"
        fbd.SelectedPath = BButtonEditAdresar.Text
        If fbd.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = fbd.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success it shows the result text and closes the form; on failure the form stays open and
    ''' the accumulated error text is shown.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty
        If Validator() = False Then Exit Sub
        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file, starting in the import directory or, when that is empty, in
    ''' My Documents.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim fbd As New OpenFileDialog()

        Dim cesta As String
        If BButtonEditAdresar.Text <> "" Then
            cesta = BButtonEditAdresar.Text
        Else
            cesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        fbd.InitialDirectory = cesta
        fbd.Filter = "CSV súbor (*.csv)|*.csv"
        fbd.FilterIndex = 1
        fbd.RestoreDirectory = True
        fbd.Multiselect = False
        '--------------------
        If fbd.ShowDialog = DialogResult.OK Then
            Dim pripona As Integer
            '----------------------
            Dim fstream As IO.Stream = Nothing
            Dim subor_bf As String
            Dim vysledok As FileInfo = Nothing
            Dim pocet As Integer
            pocet = fbd.FileNames.Length
            '---------------------
            If pocet = 1 Then
                Try
                    ' Opening the stream checks that the file can be read and is not locked
                    ' elsewhere; on success only the file name is shown and the stream is closed
                    ' again.
                    fstream = fbd.OpenFile() 'test, ze ci je to mozne nacitat -> ci niekto nema otvoreny .CSV subor, uz v programe alebo inde
                Catch
                    fstream = Nothing
                End Try
                '-----------------------
                If Not fstream Is Nothing Then
                    subor_bf = fbd.FileName
                    vysledok = New FileInfo(subor_bf)
                    BButtonEditSubor.Text = vysledok.Name
                    fstream.Close()
                    fstream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If

    End Sub

End Class
End Namespace
