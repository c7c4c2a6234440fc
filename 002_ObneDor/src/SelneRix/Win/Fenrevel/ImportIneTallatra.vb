' Imports rows of a semicolon-separated CSV file as documents for the supplier organisation set in
' the Oasis settings. The user picks a directory and a file. The import button validates both,
' then ImportSpusti1 checks the directory, prepares a Zaloha subfolder and resolves the supplier,
' and ImportCSV passes each data row to VytvorDokladTallatra. Every row is committed in its own
' unit of work, so a document created by one row is found by later rows with the same VS. After
' the last row the file is moved into Zaloha. Option Compare Text makes the = and <> string
' comparisons below case-insensitive.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class ImportIneTallatra
    Inherits ObneDor.Fw.Win.bXtraForm

    Private lodkial As String
    Private lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base form receives the application object, and the window takes the main form's icon.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, odkial As String, Optional objektImportu As ObneDor.Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        Me.Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon

    End Sub

    ''' <summary>
    ''' Checks the editors in order and stops at the first problem, showing a message and moving
    ''' focus to that editor. The file's existence is checked later, by ImportCSV.
    ''' </summary>
    Private Function Validator() As Boolean
        If IsEmpty(Me.BButtonEditAdresar.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()

            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()

            Return False
        End If
        If IsEmpty(Me.BButtonEditSubor.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný súbor pre import!")
            Me.BButtonEditSubor.Select()

            Return False
        End If

        Return True
    End Function


    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim vystup As Boolean = True
        Dim lvystup As String = String.Empty
        Dim idx As Integer
        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo
        Dim lsubory() As FileInfo

        pTextNavrat = String.Empty

        lAdresar = New DirectoryInfo(pAdresar)
        lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"

            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lZaloha.FullName}""!"

            Return False
        End If

        lsubory = lAdresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If lsubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne CSV súbory!"

            Return False
        End If

        Dim xcon = New UnitOfWorkSelneRix(AplikaciaData)
        Dim TALLATRA_ID As String = xcon.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.TallatraIdOrganizacie

        Dim lorganizacia As tOrganizacia = xcon.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ? ", TALLATRA_ID))

        If lorganizacia Is Nothing Then
            pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."

            Return False
        End If

        For Each fileX As FileInfo In lsubory
            lvystup = String.Empty

            If Not ImportCSV(fileX, lAdresar, lZaloha, lvystup, lorganizacia) Then
                pTextNavrat = $"{pTextNavrat}{lvystup}{vbCrLf}"
                vystup = False
            Else
                idx += 1
            End If
        Next

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {idx}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return vystup
    End Function
    ''' <summary>
    ''' Imports the single file named by pSubor and returns False with a message in pTextNavrat on
    ''' any failure. The returned text always ends with the count of imported files.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lfile As FileInfo
        Dim vystup As Boolean = True
        Dim lvystup As String = String.Empty
        Dim idx As Integer
        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo

        pTextNavrat = String.Empty

        ' pSubor holds only a file name from the file editor. ImportCSV uses only its Name, so the
        ' file is always looked up inside pAdresar.
        lfile = New FileInfo(pSubor)

        lAdresar = New DirectoryInfo(pAdresar)
        lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"

            Return False
        End If
        ' Backups go into the Zaloha subfolder of the import directory, which must exist or be
        ' creatable before any row is read.
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lZaloha.FullName}""!"

            Return False
        End If

        Dim xcon = New UnitOfWorkSelneRix(AplikaciaData)
        Dim TALLATRA_ID As String = xcon.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.TallatraIdOrganizacie

        Dim lorganizacia As tOrganizacia = xcon.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ? ", TALLATRA_ID))

        ' This is the only null check for the supplier. VytvorDokladTallatra looks it up again
        ' per row and relies on this check.
        If lorganizacia Is Nothing Then
            pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."

            Return False
        End If

        lvystup = String.Empty

        ' On failure, ImportCSV's message is appended followed by a line break, and idx stays 0.
        If Not ImportCSV(lfile, lAdresar, lZaloha, lvystup, lorganizacia) Then
            pTextNavrat = $"{pTextNavrat}{lvystup}{vbCrLf}"
            vystup = False
        Else
            idx += 1
        End If

        ' Leading and trailing CR/LF are trimmed. On success "\r\nPočet…: 1." becomes "Počet…:
        ' 1."; on failure the message, a blank line and the count remain.
        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {idx}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return vystup
    End Function

    ''' <summary>
    ''' Reads the whole file, skips non-data rows, creates document items row by row, then replaces
    ''' any earlier backup and moves the file into pZaloha. An exception from VytvorDokladTallatra
    ''' propagates out of here: rows already processed stay committed and the file is not moved.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String, lorganizacia As tOrganizacia) As Boolean
        Dim vystup As Boolean = True
        Dim lpathFile As FileInfo
        Dim lpathFileZaloha As FileInfo
        Dim xml As String
        Dim lpocet As Integer
        Dim lid As Integer

        pTextNavrat = String.Empty

        ' Both paths are built from the file name alone, so the source is always pAdresar\name and
        ' the backup pZaloha\name.
        lpathFileZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        lpathFile = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lpathFile.Exists Then
            pTextNavrat = $"Súbor ""{lpathFile.FullName}"" neexistuje!"

            Return False
        End If

        ' A read exception is treated the same as an empty file.
        Try
            xml = Subory.FileToStr(lpathFile.FullName)
        Catch ex As Exception
            xml = String.Empty
        End Try
        If IsEmpty(xml) Then
            pTextNavrat = $"Súbor ""{lpathFile.FullName}"" nie je možné načítať, alebo má nulový obsah!"

            Return False
        End If

        ' Counts CR characters minus one header line. A header plus three data lines, each ending
        ' in CRLF, gives 4 − 1 = 3.
        lpocet = Retazce.PocetVyskytov(xml, vbCr) - 1
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lpocet.ToString, -1, True, False)

        Dim lriadky() As String

        ' Splitting on CR leaves a leading LF on each following part and an empty last part. The
        ' Trim below removes the LF, and the empty part is then skipped.
        lriadky = xml.Split(vbCr)

        For Each lriadok As String In lriadky
            lriadok = lriadok.Trim(vbCrLf.ToCharArray)
            lid = lid + 1

            AplikaciaWin.AktualizujProgress($"{lriadok.Split(";")(0)}: {lid}/{lpocet}", String.Empty, String.Empty, lid, False, False)

            ' The header row has "Payer Party" as its first field and is skipped; the match
            ' ignores case.
            If lriadok.Split(";")(0) = "Payer Party" Then

            Else
                If lriadok <> "" Then
                    ' Rows whose first field is empty (starting with ";") are skipped without any
                    ' message.
                    If lriadok.Substring(0, 1) <> ";" Then
                        VytvorDokladTallatra(lriadok)
                    End If
                End If


            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' The old backup is removed first because FileInfo.MoveTo throws when the destination file
        ' already exists.
        Subory.SuborVymaz(lpathFileZaloha.FullName)

        Try

            ' If the move fails, the rows are already committed but the method still returns
            ' False.
            lpathFile.MoveTo(lpathFileZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lpathFile.FullName}"" nie je možné presunúť do ""{lpathFileZaloha.FullName}""!"

            vystup = False
        End Try

        Return vystup
    End Function

    ''' <summary>
    ''' Turns one CSV row into one item. The document is found by VS and supplier, or created from
    ''' this row's header fields. The item is then added, the document recalculated and everything
    ''' committed.
    ''' </summary>
    Private Sub VytvorDokladTallatra(pRiadok As String)
        Dim xcon = New UnitOfWorkSelneRix(AplikaciaData)

        Dim pouzivatel As ObneDor.Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(xcon)

        Dim TALLATRA_ID As String = xcon.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.TallatraIdOrganizacie

        Dim lorganizacia As tOrganizacia = xcon.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ? ", TALLATRA_ID))


        Dim doklad As tDokladPE

        ' Fields are split on every semicolon and quotes are only removed, so a value containing
        ' ";" shifts every later index. A row needs at least 24 fields because index 23 is read.
        Dim lVS As String = pRiadok.Split(";")(5).Replace("""", "")

        ' Rows sharing the same VS for this supplier become items of one document.
        doklad = xcon.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladPE.VS)}= ? and Organizacia.IdOrganizacie=? ", lVS, xcon.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.TallatraIdOrganizacie))

        ' Header fields are set only for a new document. An existing document keeps its header,
        ' and later rows only add items.
        If doklad Is Nothing Then
            doklad = New ObneDor.EcoSun.Data.tDokladPE(xcon)
            doklad.Oid = Guid.NewGuid
            doklad.Organizacia = lorganizacia

            doklad.FakturacnaAdresa = lorganizacia.FakturacnaAdresa
            doklad.VS = pRiadok.Split(";")(5).Replace("""", "")
            doklad.CisloKV = pRiadok.Split(";")(5).Replace("""", "")
            doklad.VS_DL = pRiadok.Split(";")(8).Replace("""", "")
            doklad.FA = True
            doklad.DL = True

            ' Fields 6 and 9 must be exactly eight digits in year-month-day order, or ParseExact
            ' throws FormatException.
            doklad.Datum = Date.ParseExact(pRiadok.Split(";")(6).Replace("""", ""), "yyyyMMdd", Nothing)
            doklad.DatumDanPln = Date.ParseExact(pRiadok.Split(";")(6).Replace("""", ""), "yyyyMMdd", Nothing)

            doklad.DatumV = Date.ParseExact(pRiadok.Split(";")(9).Replace("""", ""), "yyyyMMdd", Nothing)
            doklad.DatumP = Date.ParseExact(pRiadok.Split(";")(9).Replace("""", ""), "yyyyMMdd", Nothing)

            doklad.CisloExternejOBJ = pRiadok.Split(";")(13).Replace("""", "")

            ' The configured document type code is used when it exists; otherwise type "115-00" is
            ' used.
            Dim ltyp As tDokladTyp = xcon.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", xcon.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.TallatraTypDokladu))

            If ltyp Is Nothing Then
                ltyp = xcon.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "115-00"))
            End If

            doklad.Typ = ltyp

            ' Contains is case-sensitive and ignores Option Compare. Any field 4 without "INVO"
            ' marks the document as a credit note.
            If pRiadok.Split(";")(4).Contains("INVO") Then
                doklad.Dobropis = False
            Else
                doklad.Dobropis = True
            End If

            Dim lmena As tMena
            ' An unknown currency code in field 7 falls back to EUR.
            lmena = xcon.FindObject(Of tMena)(CriteriaOperator.Parse($"{NameOf(tMena.KodMeny)} = ?", pRiadok.Split(";")(7).Replace("""", "")))

            If lmena Is Nothing Then
                doklad.Mena = xcon.FindObject(Of tMena)(CriteriaOperator.Parse($"{NameOf(tMena.KodMeny)} = ?", "EUR"))
            Else
                doklad.Mena = lmena
            End If
        Else

        End If


        ' A new item is created for every row, including rows for an existing document.
        Dim polozka As New tPolFS(xcon)

        polozka.SetDokladFenrevel(doklad)

        Dim lcislo As String = ""
        ' Field 16 is the catalogue number used to find the stock card.
        lcislo = pRiadok.Split(";")(16).Replace("""", "")

        Dim lsklad As tSklad
        lsklad = xcon.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
        Dim karta As ObneDor.EcoSun.Data.tKarta

        Dim lskladcislo As String = ""
        Dim laColSklady As String
        Dim i As Integer


        ' The warehouse setting must not be empty, because Substring(Length - 1) throws on an
        ' empty string.
        laColSklady = xcon.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.TallatraSklad

        'Ak sklady nekončia bodkočiarkou, tak sa doplní
        laColSklady = laColSklady & If(laColSklady.Substring(laColSklady.Length - 1, 1) = ";", "", ";")

        i = 0
        'Požaduje sa, aby sa skontrolovali sklady, kým sa nenájde sklad, kde je karta.
        Dim countSklady As Integer = laColSklady.Split(";").Count - 1

        ' The loop also visits the empty entry after the trailing ";". For "01;02": 01 has no
        ' card, then 02 has one, so the loop exits with warehouse 02. If no card is found
        ' anywhere, the empty entry normally matches no warehouse, and the loop ends on warehouse
        ' "00".
        For i = 0 To countSklady

            lskladcislo = laColSklady.Split(";")(i)
            lsklad = xcon.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", lskladcislo))

            ' A configured warehouse number that does not exist is replaced by "00". Warehouse
            ' "00" must exist, or the query below fails on a null lsklad.
            If lsklad Is Nothing Then
                lsklad = xcon.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
            Else
                karta = xcon.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lcislo, lsklad.Cislo))

                If karta IsNot Nothing Then
                    Exit For
                End If
            End If

        Next

        ' The card is queried again in whichever warehouse the loop ended on; the loop's own karta
        ' is not reused.
        karta = xcon.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lcislo, lsklad.Cislo))

        If karta Is Nothing Then
            ' Unknown items fall back to the card with catalogue number "." in that warehouse, and
            ' field 18 is kept in the item name. That card must exist, because its unit is read
            ' next.
            karta = xcon.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lsklad.Cislo))

            polozka.SkladKarta = karta
            polozka.Nazov = lcislo & " " & pRiadok.Split(";")(18).Replace("""", "")

        Else

            polozka.SkladKarta = karta

        End If
        polozka.MJ = karta.Katalog.MJ

        ' The VAT rate comes from the document type's base rate when one is set.
        If Not doklad.Typ.DphSadzbaZakladna Is Nothing Then
            polozka.DphSadzba = doklad.Typ.DphSadzbaZakladna
        End If

        ' Convert.ToDecimal uses the current culture. Field 21 is converted as written, while
        ' field 23 first goes through Retazce.ChrTran with "." and ",".
        polozka.Prijem = Convert.ToDecimal(pRiadok.Split(";")(21).Replace("""", ""))
        polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";")(23).Replace("""", ""), ".", ","))

        doklad.Polozky.Add(polozka)
        doklad.Prepocet()
        ' Each row commits its own unit of work, so the next row's VS lookup sees this document.
        xcon.CommitChanges()

    End Sub

    ''' <summary>
    ''' The browser opens at the directory already typed, and the chosen path replaces the editor
    ''' text.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fldbrwsr As New FolderBrowserDialog

        fldbrwsr.RootFolder = Environment.SpecialFolder.MyComputer
        fldbrwsr.ShowNewFolderButton = True
        fldbrwsr.Description = "Adresár pre import"
        fldbrwsr.SelectedPath = Me.BButtonEditAdresar.Text

        If fldbrwsr.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Me.BButtonEditAdresar.Text = fldbrwsr.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Only the single-file import runs here. On success the summary is shown and the form closes;
    ''' on failure the form stays open with the error shown.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lstatus As Boolean
        Dim laTextNavrat As String = String.Empty


        If Not Validator() Then
            Exit Sub
        End If

        lstatus = ImportSpusti1(Me.BButtonEditAdresar.Text, Me.BButtonEditSubor.Text, laTextNavrat)

        If lstatus Then
            Info.Oznam(laTextNavrat)
            Me.Close()
            Exit Sub
        End If

        Info.Zakaz(laTextNavrat)
        Exit Sub

    End Sub


    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The dialog opens in the import directory, or in My Documents when that is empty, and allows
    ''' one CSV file.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim cestaFile As String
        Dim adresarPriklad As String

        Dim openFileDlg As New OpenFileDialog()

        If Me.BButtonEditAdresar.Text <> "" Then
            adresarPriklad = Me.BButtonEditAdresar.Text
        Else
            adresarPriklad = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDlg.InitialDirectory = adresarPriklad
        openFileDlg.Filter = "CSV súbor (*.csv)|*.csv"
        openFileDlg.FilterIndex = 1
        openFileDlg.RestoreDirectory = True
        openFileDlg.Multiselect = False

        Dim lsubor As FileInfo = Nothing
        Dim lpocet As Integer


        If openFileDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            lpocet = openFileDlg.FileNames.Length


            If lpocet = 1 Then
                Dim myStream As System.IO.Stream
                Try
                    ' The file is opened only to test access. If opening fails, the user is told
                    ' that someone has the file open.
                    myStream = openFileDlg.OpenFile()
                Catch
                    myStream = Nothing
                End Try

                If Not myStream Is Nothing Then
                    cestaFile = openFileDlg.FileName

                    lsubor = New FileInfo(cestaFile)

                    ' Only the file name is stored, so the import later looks for it in the
                    ' directory editor's folder.
                    Me.BButtonEditSubor.Text = lsubor.Name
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
