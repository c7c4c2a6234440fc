Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.Design
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog that imports one CSV file from the chosen folder. Each row becomes an invoice with a
''' single line, and the file is then moved into the folder's "Zaloha" subfolder.
''' </summary>
Public Class ImportIneFlox
    Inherits bXtraForm

    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        Icon = AplikaciaWin.MainForm.Icon
    End Sub


    ''' <summary>
    ''' Checks only that a folder exists and that a file name is entered. Whether the file exists is
    ''' checked later in ImportCSV.
    ''' </summary>
    Private Function Validator() As Boolean

        'Zadal uživateľ adresár?
        If ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        'Test na existenciu adresára
        If My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) = False Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        'Zadal uživateľ súbor?
        If ExtensionsString.IsEmpty(BButtonEditSubor.Text) Then
            Info.Zakaz("Nie je zadaný súbor pre import!")
            BButtonEditSubor.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Imports every top-level *.csv in pAdresar. Files that fail are listed in pTextNavrat while
    ''' the rest continue, and the result is True only if all succeed.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        'pTextNavrat = chyba uloha CIS subor

        Dim lSubor As String = String.Empty
        Dim lNavrat As Boolean = True
        pTextNavrat = String.Empty


        Dim lAdresar As New IO.DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New IO.DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))
        Dim lSuborInfo As FileInfo

        'Adresár existuje? Ak nie, vrátim chybu
        If Not AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        'Založ adresár "Zaloha" pre presunutie spracovaných súborov, ak existuje, nerieš to
        If Not AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdresarZaloha.FullName}""!"
            Return False
        End If

        'Existujú v adresári CSV súbory? Ak nie, netreba importovať, vrátim chybu
        Dim lSubory() As FileInfo = lAdresar.GetFiles("*.csv", SearchOption.TopDirectoryOnly)

        If lSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If


        'Načítaj všeobecné nastavenia z AOS
        Dim lUnit As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim lIdOrganizacie = lUnit.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TallatraIdOrganizacie
        Dim lOrganizacia As ObneDor.EcoSun.Data.tOrganizacia

        'Načítaj zadanú organizáciu
        lOrganizacia = lUnit.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ? ", lIdOrganizacie))
        'Je načítaná zadaná organizácia, nie je nulová?
        If lOrganizacia Is Nothing Then
            ' Requires the organization configured in the global settings to exist before any file
            ' is read.
            pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."
            Return False
        End If

        Dim lPocitadlo As Integer

        For Each lSuborInfo In lSubory
            lSubor = String.Empty

            'Spusti import súboru
            If Not ImportCSV(lSuborInfo, lAdresar, lAdresarZaloha, lSubor) Then
                pTextNavrat = $"{pTextNavrat}{lSubor}{vbCrLf}"
                lNavrat = False
            Else
                lPocitadlo += 1
            End If

        Next
        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lPocitadlo}."
        ' With no errors the text starts with CRLF, and this trim removes it so only the count
        ' line remains.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return lNavrat
    End Function

    ''' <summary>
    ''' Single-file variant used by the Import button. pSubor is just the file name shown in
    ''' BButtonEditSubor, so the file must be located in pAdresar.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        'pTextNavrat = chyba uloha CIS subor

        Dim lSubor As String = String.Empty
        Dim lNavrat As Boolean = True
        pTextNavrat = String.Empty
        Dim lSuborCSV As FileInfo = New FileInfo(pSubor)


        Dim lAdresar As New IO.DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New IO.DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        'Adresár existuje? Ak nie, vrátim chybu
        If Not AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        'Založ adresár "Zaloha" pre presunutie spracovaných súborov, ak existuje, nerieš to
        If Not AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdresarZaloha.FullName}""!"
            Return False
        End If


        'Načítaj všeobecné nastavenia z AOS
        Dim lUnit As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim lIdOrganizacie = lUnit.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TallatraIdOrganizacie

        Dim lPocitadlo As Integer

        lSubor = String.Empty

        'Spusti import súboru
        If Not ImportCSV(lSuborCSV, lAdresar, lAdresarZaloha, lSubor) Then
            pTextNavrat = $"{pTextNavrat}{lSubor}{vbCrLf}"
            lNavrat = False
        Else
            lPocitadlo += 1
        End If

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lPocitadlo}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return lNavrat
    End Function


    Private Function ImportCSV(pSubor As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        'pTextNavrat = chyba uloha CIS subor
        Dim lSiet As Boolean = True
        Dim lPocetRiadkov As Integer
        Dim lPocitadlo As Integer

        pTextNavrat = String.Empty

        ' Only pSubor.Name is used: both paths are rebuilt from the given folders.
        Dim lSuborZaloha As New IO.FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborImport As New IO.FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        Dim lSuborText As String

        'Existuje CSV súbor na importovanie?
        If Not lSuborImport.Exists Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neexistuje!"
            Return False
        End If


        Try
            ' A read failure is reported with the same message as an empty file.
            lSuborText = FileToStr(lSuborImport.FullName)
        Catch ex As Exception
            'Načítanie súboru neúspšné - existuje - nie je otvorený v inej aplikácii napr. Words, prístup do súboru
            lSuborText = String.Empty
        End Try

        '2. Základná validácia súboru
        'Súbor musí byť naplnený - súbor nie je prázdný alebo nulový
        If ExtensionsString.IsEmpty(lSuborText) Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If


        'Početnosť riadkov
        lPocetRiadkov = PocetVyskytov(lSuborText, vbCr) - 1 'Posledný riadok v súbore môže byť prázdný
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)
        ' The text is split on CR alone, and each piece is trimmed of CR and LF. This way CRLF and
        ' CR-only line endings both give clean rows, because the LF left at the start of each
        ' piece is removed.
        For Each lRiadok As String In lSuborText.Split(CChar(vbCr))
            'Odstráním MS formátovanie
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray())
            lPocitadlo += 1

            'Aktualizuj progress
            AplikaciaWin.AktualizujProgress($"{lRiadok.Split(CChar(";"))(0)}: {lPocitadlo}/{lPocetRiadkov}", String.Empty, String.Empty, lPocitadlo, False, False)
            ' Option Compare Text makes this header test case-insensitive. Any row whose first
            ' field is order_id is skipped, not only the first row.
            If lRiadok.Split(CChar(";"))(0) = "order_id" Then
                'Na prvom riadku sú názvy stĺpcov
                Continue For
            End If

            'Ak je to normálny riadok, tak ho spracujeme
            'nie je to prázdný a napojený na predchádzajúci riadok
            If lRiadok <> "" Then
                ' Empty rows and rows beginning with ";" are ignored. A row that throws in
                ' VytvorDokladTallatra leaves ImportCSV without moving the file, while rows
                ' already committed stay saved.
                If lRiadok.Substring(0, 1) <> ";" Then
                    VytvorDokladTallatra(lRiadok)
                End If
            End If


        Next

        'Vymaž progress
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'Presuniem spracovaný súbor zo zložky "CIS" do zložky "Zaloha"
        'Najskôr vymažem cieľový súbor, ak existuje
        SuborVymaz(lSuborZaloha.FullName)

        Try
            lSuborImport.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lSiet = False
        End Try

        ' False here means only that the move failed. The rows were already imported by this
        ' point.
        ImportCSV = lSiet

    End Function

    Private Sub VytvorDokladTallatra(pRiadok As String)

        Dim lNajdenyTop As tDokladVE
        ' Each row uses its own unit of work, so every invoice is committed on its own.
        Dim lUnit As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim lUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(lUnit)

        ' Customers are matched by the name in field 19, with quotes removed. A new customer gets
        ' only that name and a billing street from field 10.
        Dim lNazovOrganizacie As String = pRiadok.Split(";")(19).Replace(Chr(34), "")

        Dim lOrganizacia As tOrganizacia = lUnit.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizaciaBase.Nazov)}= ? ", lNazovOrganizacie))
        If lOrganizacia Is Nothing Then
            lOrganizacia = New tOrganizacia(lUnit)
            lOrganizacia.Oid = Guid.NewGuid
            lOrganizacia.Nazov = lNazovOrganizacie
            Dim lAdresa As New tAdresa(lUnit)
            lAdresa.Ulica = pRiadok.Split(";")(10).Replace(Chr(34), "")
            lOrganizacia.FakturacnaAdresa = lAdresa
        End If

        Dim lCisloFa As String = pRiadok.Split(";")(2).Replace(Chr(34), "")

        ' Field 2 must be an integer, or CInt throws. An existing invoice with this number for a
        ' customer of this name ends the row with no new line added. So repeated rows for one
        ' invoice produce only the line from the first row.
        lNajdenyTop = lUnit.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladFS.CisloFa)}= ? and Organizacia.Nazov=? ", CInt(lCisloFa), lNazovOrganizacie))

        'Pokiaľ doklad už nexistuje, založím ho ako kópiu z nájdeného súboru
        If lNajdenyTop Is Nothing Then
            lNajdenyTop = New tDokladVE(lUnit)
            lNajdenyTop.Oid = Guid.NewGuid
            lNajdenyTop.CisloFa = CInt(lCisloFa)
            lNajdenyTop.Organizacia = lOrganizacia
            lNajdenyTop.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
            lNajdenyTop.VS = pRiadok.Split(";")(1).Replace(Chr(34), "")
            lNajdenyTop.CisloKV = pRiadok.Split(";")(2).Replace(Chr(34), "") 'číslo kontinentálej faktúry
            lNajdenyTop.FA = True
            lNajdenyTop.DL = False
            ' Only the first ten characters of field 7 are parsed, and they must be in yyyy-MM-dd
            ' form. Any time part after them is ignored, and the same value fills all four dates.
            lNajdenyTop.Datum = DateTime.ParseExact(pRiadok.Split(";")(7).Substring(0, 10), "yyyy-MM-dd", Nothing)
            lNajdenyTop.DatumDanPln = DateTime.ParseExact(pRiadok.Split(";")(7).Substring(0, 10), "yyyy-MM-dd", Nothing)
            lNajdenyTop.DatumV = DateTime.ParseExact(pRiadok.Split(";")(7).Substring(0, 10), "yyyy-MM-dd", Nothing)
            lNajdenyTop.DatumP = DateTime.ParseExact(pRiadok.Split(";")(7).Substring(0, 10), "yyyy-MM-dd", Nothing)
            lNajdenyTop.CisloExternejOBJ = pRiadok.Split(";")(0).Replace(Chr(34), "")

            Dim lDokladtyp As tDokladTyp = lUnit.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
            If lDokladtyp Is Nothing Then
                lDokladtyp = lUnit.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
            End If
            lNajdenyTop.Typ = lDokladtyp

            Dim lVlastnyBU As tBankovyUcet = lUnit.AplikaciaDataEcoSun.Nastavenia.[Global].VlastnaOrganizacia.HlavnyUcet
            ' Without a main bank account the message is shown, but the invoice is still created
            ' and saved with VlastnyBU unset.
            If lVlastnyBU Is Nothing Then
                Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Else
                lNajdenyTop.VlastnyBU = lUnit.GetObjectByKey(Of tBankovyUcet)(lVlastnyBU.Oid)
            End If
            lNajdenyTop.CisloFa = CInt(lCisloFa)
        Else
            Exit Sub
        End If

        ' Polozky faktury
        'Master klič
        Dim lPol As New tPolFS(lUnit)
        lPol.SetDokladFenrevel(lNajdenyTop)

        Dim lSkladId As String
        Dim lkarta As tKarta
        Dim lsklad As tSklad


        lSkladId = "."
        ' Warehouse "00" must exist, and so must a card in it with catalog number "."; both lsklad
        ' and lkarta are dereferenced without a null check. Every line is booked on that one card
        ' with quantity 1.
        lsklad = lUnit.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))

        'načítam kartu
        lkarta = lUnit.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKartaSkladova.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lSkladId, lsklad.Cislo))
        If lkarta Is Nothing Then
            'Nemám vyriešenú kartu -> len tu natvrdo .

            lkarta = lUnit.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKartaSkladova.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lsklad.Cislo))

            lPol.SkladKarta = lkarta
        Else
            lPol.SkladKarta = lkarta
        End If
        lPol.MJ = lkarta.Katalog.MJ

        'prirad DPH sadzbu podľa typu dokladu
        'ak som si povedal to tak to mam, ak nie tak to nechám nulové
        If lNajdenyTop.Typ.DphSadzbaZakladna IsNot Nothing Then
            lPol.DphSadzba = lNajdenyTop.Typ.DphSadzbaZakladna
        End If
        lPol.Vydaj = 1

        ' Convert.ToDecimal parses with the current culture, so the text produced by ChrTran must
        ' match that culture's decimal separator. Field 8 holds the price without VAT and field 9
        ' the price with VAT.
        lPol.CenaBezDph = Convert.ToDecimal(ChrTran(pRiadok.Split(";")(8).Replace("€", ""), ".", ",")) 'Sk predajna cena BEZ DPH (KC)
        lPol.CenaDph = Convert.ToDecimal(ChrTran(pRiadok.Split(";")(9).Replace("€", ""), ".", ","))    'Sk predajna cena S DPH (KC)

        lNajdenyTop.Polozky.Add(lPol)


        'Prepočítam ceny
        lNajdenyTop.Prepocet()

        lUnit.CommitChanges()

        ' After the first commit, the CSV number is assigned again with AplikacnaLogikaVypnuta set
        ' around it and committed a second time. This keeps the stored number equal to field 2
        ' even if saving changed it.
        lNajdenyTop.AplikacnaLogikaVypnuta = True
        lNajdenyTop.CisloFa = CInt(lCisloFa)
        lNajdenyTop.AplikacnaLogikaVypnuta = False

        lUnit.CommitChanges()

    End Sub

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lDialog As New FolderBrowserDialog
        lDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lDialog.ShowNewFolderButton = True
        lDialog.Description = "Adresár pre import"
        lDialog.SelectedPath = BButtonEditAdresar.Text

        If lDialog.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = lDialog.SelectedPath
        End If
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lVysledok As String = String.Empty

        If Not Validator() Then
            'Overenie zadaných hodnôt
            Exit Sub
        End If

        ' On success the form closes; on failure it stays open with the error list.
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lVysledok) Then
            'Proces vyhodnotiť áno: úspech - info správy, neskôr by sme aj premenovali, zapísali do logu a vikirelease
            Info.Oznam(lVysledok)

            Close()
        Else
            'Proces vyhodnoť áno: neúspech - chybové okno, neskôr budeme logovať a post na wiki.release
            Info.Zakaz(lVysledok)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub


    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim lDialog As New OpenFileDialog

        Dim lAdresar As String

        'Adresár: A) vo vstupnom formulári zadaný alebo B) Adresár MOJE DOKUMENTY
        If BButtonEditAdresar.Text <> "" Then
            lAdresar = BButtonEditAdresar.Text
        Else
            lAdresar = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lDialog.InitialDirectory = lAdresar
        lDialog.Filter = "CSV súbor (*.csv)|*.csv"
        lDialog.FilterIndex = 1
        lDialog.RestoreDirectory = True

        ' Zakáže výber viacerých súborov
        lDialog.Multiselect = False

        If lDialog.ShowDialog() = DialogResult.OK Then

            Dim fname As String
            Dim lSubor As IO.FileInfo = Nothing
            Dim numFiles As Integer

            ' Get the selected file name and display in a TextBox.
            numFiles = lDialog.FileNames.Length

            If numFiles = 1 Then
                'Otvorenie zadaného vybraného multi súboru je možné
                Dim myStream As IO.Stream

                ' The file is opened only to check that it can be read, then closed. Only its name
                ' is kept and the folder field is not updated, so a file picked from another
                ' folder is looked up under Adresár.
                Try
                    myStream = lDialog.OpenFile
                Catch
                    'V prípade viacnásobného výberu súborov je to null
                    myStream = Nothing
                End Try

                If (myStream IsNot Nothing) Then
                    fname = lDialog.FileName
                    lSubor = New IO.FileInfo(fname)

                    'Názov zvoleného súboru
                    BButtonEditSubor.Text = lSubor.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If

    End Sub
End Class
End Namespace
