' A Windows form that imports issued invoices from a fixed-column text file into invoice documents
' with items, in the warehouse chosen in the lookup. The import button checks the inputs and
' passes the chosen directory and file name to ImportSpusti1. That method prepares a backup
' subfolder named Zaloha and calls ImportTXT. ImportTXT dispatches each line by its
' three-character record code: HDR finds or builds the invoice header, LIN adds items to it, and
' COV or an empty line recalculates and commits it. The processed file is then moved to the backup
' folder. Option Compare Text makes string comparisons case-insensitive, so a line starting with
' "hdr" also matches Case "HDR".
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting
Imports DevExpress.BarCodes
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Views.BandedGrid

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneEdiFakturyVystavene

    Private lSklad As String
    Private lodkial As String
    Private lObjektImportu As Fw.Data.XPObjectObneDor

    Public Sub New()

        ' Toto volanie je pre návrhára.
        InitializeComponent()

        ' Pridajte všetok kód inicializácie po volaní InitializeComponent().

    End Sub
    ''' <summary>
    ''' InitializeComponent must run before InitValues, because InitValues binds the
    ''' designer-created warehouse lookup; the form also takes its icon from the application's main
    ''' form.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional objektImportu As Fw.Data.XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)

        ' Toto volanie je pre návrhára.
        InitializeComponent()

        ' Pridajte všetok kód inicializácie po volaní InitializeComponent().
        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon

    End Sub
    ''' <summary>
    ''' Binds the warehouse lookup to a view of tSklad objects, with Cislo as the value field and
    ''' the Cislo and Nazov columns shown; ImportTXT and VytvorPolozkuEdiObjednavka later read the
    ''' selected warehouse back from the editor's Text.
    ''' </summary>
    Private Sub InitValues()

        Dim xUow As New UnitOfWorkEcoSun(AplikaciaData)

        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(xUow, Nothing, Nothing),
                                  "Typ!", New String() {"Cislo", "Nazov"},
                                  Nothing, 0, -1, "EditValueObject")

    End Sub

    ''' <summary>
    ''' Stops at the first failed check, shows the message and focuses the offending editor. It does
    ''' not check that the file exists; ImportTXT does that against the chosen directory.
    ''' </summary>
    Private Function Validator() As Boolean

        If ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then
            Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If ExtensionsString.IsEmpty(BButtonEditSubor.Text) Then
            Fw.Win.Info.Zakaz("Nie je zadaný súbor pre import!")
            BButtonEditSubor.Select()
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Batch variant that processes every *.csv file at the top level of pAdresar. It stops early
    ''' if the directory is missing, if the backup folder cannot be made, if there are no CSV files,
    ''' or if no organization matches the configured ID. A failing file does not stop the loop; its
    ''' message is collected and the result becomes False. For example, with three files of which
    ''' one fails, the text is that file's error, a blank line, and "Počet naimportovaných súborov:
    ''' 2.", and the function returns False.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

        ImportSpusti = True
        Dim vyrobny As String = String.Empty
        pTextNavrat = String.Empty
        Dim dirImport As New DirectoryInfo(pAdresar)
        Dim dirZaloha As New DirectoryInfo(Path.Combine(dirImport.FullName, "Zaloha"))
        Dim pocetZal As Integer
        If Not Subory.AdresarKontrola(dirImport.FullName) Then
            pTextNavrat = $"Adresár ""{dirImport.FullName}"" neexistuje!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(dirZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{dirZaloha.FullName}""!"
            Return False
        End If
        Dim filesAll() As FileInfo = dirImport.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If filesAll.Count = 0 Then
            pTextNavrat = $"Adresár ""{dirImport.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If
        Dim xUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim IdOrganizacie As String = xUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie
        ' The organization found here is only checked for existence; the loop does not use it.
        Dim iOrganizacia As tOrganizacia = xUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.Property_IdOrganizacie}= ? ", IdOrganizacie))
        If iOrganizacia Is Nothing Then
            pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."
            Return False
        End If

        Dim spravne As Boolean = True
        For Each jedenSubor As FileInfo In filesAll
            vyrobny = String.Empty
            If Not ImportTXT(jedenSubor, dirImport, dirZaloha, vyrobny) Then
                pTextNavrat &= vyrobny & vbNewLine
                spravne = False
            Else
                pocetZal += 1
            End If
        Next
        pTextNavrat &= vbNewLine & $"Počet naimportovaných súborov: { pocetZal}."
        ' Trimming CR/LF characters from both ends drops the leading blank line when nothing
        ' failed, so a clean run returns just the count line.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return spravne

    End Function
    ''' <summary>
    ''' Single-file variant used by the import button. pSubor holds only the file name shown in the
    ''' editor; ImportTXT rebuilds the full path from pAdresar and that name, so the file must lie
    ''' directly in the chosen directory.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean


        ImportSpusti1 = True
        Dim vyrobny As String = String.Empty
        pTextNavrat = String.Empty
        Dim sor As New FileInfo(pSubor)
        Dim dirImport As New DirectoryInfo(pAdresar)
        ' The backup folder is always the Zaloha subfolder of the import directory; the error text
        ' shows that AdresarKontrolaVytvor is expected to create it when it is missing.
        Dim dirZaloha As New DirectoryInfo(Path.Combine(dirImport.FullName, "Zaloha"))
        Dim pocetZal As Integer
        If Not Subory.AdresarKontrola(dirImport.FullName) Then
            pTextNavrat = $"Adresár ""{dirImport.FullName}"" neexistuje!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(dirZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{dirZaloha.FullName}""!"
            Return False
        End If

        Dim spravne As Boolean = True
        Dim xUow As New UnitOfWorkEcoSun(AplikaciaData)

        vyrobny = String.Empty
        If Not ImportTXT(sor, dirImport, dirZaloha, vyrobny) Then
            pTextNavrat &= vyrobny & vbNewLine
            spravne = False
        Else
            pocetZal += 1
        End If
        pTextNavrat &= vbNewLine & $"Počet naimportovaných súborov: { pocetZal}."
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return spravne

    End Function


    ''' <summary>
    ''' Reads the whole file into memory and rejects it if it cannot be read, if it is empty, or if
    ''' no warehouse is selected ("-" counts as none). It then walks the lines, keeping the current
    ''' header in oasisHlavicka across HDR, LIN and COV records. Returns True only after the file
    ''' has been moved to the backup folder.
    ''' </summary>
    Private Function ImportTXT(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        ImportTXT = True
        pTextNavrat = String.Empty
        'Zaloha
        Dim ZSubor As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim nSubor As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not nSubor.Exists Then
            pTextNavrat = $"Súbor ""{nSubor.FullName}"" neexistuje!"
            Return False
        End If
        Dim vsJdeoDatovySubor As String
        Try
            vsJdeoDatovySubor = Subory.FileToStr(nSubor.FullName)
        Catch ex As Exception
            vsJdeoDatovySubor = String.Empty
        End Try
        If ExtensionsString.IsEmpty(vsJdeoDatovySubor) Then
            pTextNavrat = $"Súbor ""{nSubor.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        If ExtensionsString.IsEmpty(BLookUpEditSklad.Text) Or BLookUpEditSklad.Text = "-" Then
            pTextNavrat = $"Súbor ""{nSubor.FullName}"" nie je možné načítať, nie je zadaný sklad!"
            Return False
        End If

        ' The progress total counts CR characters, or LF minus one for files without CR. For
        ' example, "HDR…\r\nLIN…\r\nCOV…\r\n" gives 3, while the same text with LF only gives 3 −
        ' 1 = 2.
        Dim pocet As Integer = Retazce.PocetVyskytov(vsJdeoDatovySubor, vbCr)
        If pocet = 0 Then
            pocet = Retazce.PocetVyskytov(vsJdeoDatovySubor, vbLf) - 1
        End If
        Dim poradie As Integer
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocet.ToString, -1, True, False)
        Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim oasisHlavicka As tDokladVE = Nothing
        ' Lines are split on LF only, so lines of a CRLF file keep their trailing CR; the Trim of
        ' Chr(10) leaves that CR in place.
        For Each riadok In vsJdeoDatovySubor.Split(Chr(10))
            riadok = riadok.Trim(Chr(10))
            poradie += 1
            Dim recordHeader As String
            ' An empty line is treated like a COV record, so a blank or trailing final line
            ' recalculates and commits the current header again.
            If riadok = "" Then
                recordHeader = "COV"
            Else
                recordHeader = riadok.Substring(0, 3)
            End If
            ' The progress text shows the part of the line before the first semicolon, followed by
            ' the line's position out of the computed total.
            AplikaciaWin.AktualizujProgress($"{riadok.Split(Chr(59))(0)}: {poradie}/{pocet}", String.Empty, String.Empty, poradie, False, False)
            Select Case recordHeader
                Case "SYS"

                ' The orderer's EAN is the 17 characters from zero-based offset 208. If no
                ' organization matches, the whole file is abandoned and left in the import folder,
                ' but headers already committed by earlier COV records stay saved.
                Case "HDR"
                    'lookup objednávateľa
                    Dim EAN As String = riadok.Substring(208, 17)
                    Dim iOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.Property_EAN}= ? ", EAN))
                    If iOrganizacia Is Nothing Then
                        pTextNavrat = $"Neexistuje organizácia s EANom:""{EAN}"", nie je možné urobiť doklad bez organizácie!"
                        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
                        Return False
                    End If
                    oasisHlavicka = VytvorHlavickuEdiFaktura(riadok, Uow)
                ' Item lines that come before any HDR record are ignored.
                Case "LIN"
                    If oasisHlavicka IsNot Nothing Then
                        VytvorPolozkuEdiObjednavka(riadok, oasisHlavicka)
                    End If
                ' Only here are the shared unit of work's changes committed. Headers and items
                ' that come after the last COV or empty line are never saved.
                Case "COV"
                    If oasisHlavicka IsNot Nothing Then
                        DirectCast(oasisHlavicka, tDokladPEVE).Prepocet()
                        Uow.CommitChanges()
                    End If
            End Select
            recordHeader = ""
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Any earlier backup with the same name is removed first, because FileInfo.MoveTo throws
        ' if the target file already exists.
        Subory.SuborVymaz(ZSubor.FullName)
        Try
            nSubor.MoveTo(ZSubor.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{nSubor.FullName}"" nie je možné presunúť do ""{ZSubor.FullName}""!"
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds or reuses the invoice header for an HDR line. ImportTXT has already confirmed that
    ''' the organization exists. The branch is looked up by the 17-character EAN at offset 272,
    ''' limited to that organization. The invoice number is the 15 characters at offset 3, and
    ''' together with the organization it identifies an existing header. If that header exists it is
    ''' returned unchanged, so importing the file again adds its items to the same invoice.
    ''' </summary>
    Private Function VytvorHlavickuEdiFaktura(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun) As tDokladVE

        Dim user As tUzivatel
        user = Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)

        'lookup objednávateľa
        Dim EAN As String = pRiadok.Substring(208, 17)
        Dim iOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.Property_EAN}= ? ", EAN))
        If iOrganizacia Is Nothing Then
        End If
        'lookup prevádzky
        Dim eANPrevádzka As String = pRiadok.Substring(272, 17)
        Dim iPrevadzka As tPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{tPrevadzka.Property_EAN}= ? and {tPrevadzka.Property_Organizacia}= ?", eANPrevádzka, iOrganizacia))
        'Faktura link na doklad
        Dim CisloFA As String = pRiadok.Substring(3, 15)
        Dim oasisHlavicka As tDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{tDokladVE.Property_CisloFa}= ? and {tDokladVE.Property_Organizacia}=? ", CisloFA, iOrganizacia))
        If oasisHlavicka Is Nothing Then
            oasisHlavicka = New tDokladVE(Uow)
            oasisHlavicka.Oid = Guid.NewGuid
            oasisHlavicka.Organizacia = iOrganizacia
            'faktura
            oasisHlavicka.FakturacnaAdresa = iOrganizacia.FakturacnaAdresa
            oasisHlavicka.Prevadzka = iPrevadzka
            ' When no branch matches, the delivery address falls back to the organization's
            ' billing address.
            If iPrevadzka Is Nothing Then
                oasisHlavicka.AdresaDorucenia = iOrganizacia.FakturacnaAdresa
            Else
                oasisHlavicka.AdresaDorucenia = iPrevadzka.FakturacnaAdresa
            End If
            oasisHlavicka.VS = CisloFA
            ' CInt needs the invoice-number field to be numeric; otherwise it throws, and the
            ' exception is not caught anywhere in this form.
            oasisHlavicka.CisloFa = CInt(CisloFA)
            oasisHlavicka.CisloExternejOBJ = CisloFA
            ' The issue date, tax-point date and due date are all set from the same 8 characters
            ' at offset 24, parsed strictly in yyyyMMdd form.
            oasisHlavicka.Datum = Date.ParseExact(pRiadok.Substring(24, 8), "yyyyMMdd", Nothing)
            oasisHlavicka.DatumDanPln = Date.ParseExact(pRiadok.Substring(24, 8), "yyyyMMdd", Nothing)
            oasisHlavicka.DatumV = Date.ParseExact(pRiadok.Substring(24, 8), "yyyyMMdd", Nothing)
            Dim dokladTyp As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{tDokladTyp.Property_Kod} = ?", "200-00"))
            If dokladTyp Is Nothing Then
                dokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{tDokladTyp.Property_Kod} = ?", "200-00"))
            End If
            oasisHlavicka.Typ = dokladTyp
            oasisHlavicka.FA = True
            oasisHlavicka.DL = False
            oasisHlavicka.ICDPH = iOrganizacia.ICDPH

        Else

        End If

        Return oasisHlavicka
    End Function

    ''' <summary>
    ''' Adds one item to the header and works in the header's own unit of work, so it is saved by
    ''' the next COV commit. The item EAN is the 25 characters at offset 9, compared as-is including
    ''' any padding. The card is looked up in the selected warehouse. If none matches, a card and
    ''' catalog are created when the checkbox is ticked; otherwise the card whose catalog number is
    ''' "." in that warehouse is used. The VAT rate and unit come from the card's catalog.
    ''' </summary>
    Private Sub VytvorPolozkuEdiObjednavka(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladVE)

        Dim Uow As UnitOfWorkEcoSun = pOasisHlavicka.Uow
        Dim pol As tPolFS = New tPolFS(Uow)
        pol.SetDokladFenrevel(pOasisHlavicka)
        Dim skladKarta As tKarta
        Dim ean As String = ""
        ean = pRiadok.Substring(9, 25)
        'Ulož Polozku
        Dim sklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.Property_Cislo}= ? ", BLookUpEditSklad.Text))
        skladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.Property_Katalog}.{tKatalog.Property_EAN} = ? And ({tKarta.Property_Sklad}.{tSklad.Property_Cislo} = ?)", ean, sklad.Cislo))
        If skladKarta Is Nothing Then
            If CheckEditFajkaKatalog.Checked Then
                skladKarta = ZalozKartu(pRiadok, Uow, ean, sklad)
            Else
                skladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.Property_Katalog}.{tKatalog.Property_Cislo} = ? And ({tKarta.Property_Sklad}.{tSklad.Property_Cislo} = ?)", ".", sklad.Cislo))
            End If
        Else
        End If
        pol.SkladKarta = skladKarta
        pol.DphSadzba = pol.SkladKarta.Katalog.DphSadzba
        pol.MJ = pol.SkladKarta.Katalog.MJ
        ' The quantity (12 characters at offset 62) and the net price (12 characters at offset
        ' 105) have their points replaced by commas before Convert.ToDecimal, which parses with
        ' the current culture. So "000000012.50" becomes 12.50 under a culture that uses a decimal
        ' comma.
        pol.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(62, 12), ".", ","))
        pol.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(105, 12), ".", ","))
        ' The gross price is the net price × (100 + rate) / 100; for example, 10.00 at 20 % gives
        ' 12.00.
        pol.CenaDph = (pol.CenaBezDph * (100 + pol.DphSadzba.Percento)) / 100
        DirectCast(pOasisHlavicka, tDokladFS).Polozky.Add(pol)

    End Sub


    ''' <summary>
    ''' Creates the missing card in a separate unit of work, so the new catalog and card are
    ''' committed at once, independently of the invoice. The warehouse is re-fetched into uow2
    ''' because XPO objects belong to one session. The catalog is reused if its EAN already exists.
    ''' A new catalog takes its name from 45 characters at offset 86, its number and catalog number
    ''' from 25 characters at offset 34, the VAT rate whose percent equals the base rate, and the
    ''' unit "ks".
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iEAN As String, contiSklad As tSklad) As tKarta

        Dim iKatalog As tKatalog
        Dim iKarta As tKarta
        Dim oidKarta As Guid
        Using uow2 As New UnitOfWorkEcoSun(Uow.AplikaciaData)
            iKatalog = uow2.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{tKatalog.Property_EAN} = ? ", iEAN))
            If iKatalog Is Nothing Then
                iKatalog = New tKatalog(uow2)
                iKatalog.EAN = iEAN
                iKatalog.Nazov = pRiadok.Substring(86, 45)
                iKatalog.Cislo = pRiadok.Substring(34, 25)
                iKatalog.KatalogoveCislo = pRiadok.Substring(34, 25)
                iKatalog.DphSadzba = uow2.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.Property_Percento} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                iKatalog.MJ = uow2.FindObject(Of tMJ)(CriteriaOperator.Parse($"{tMJ.Property_Kod} = ?", "ks"))
            Else
            End If

            iKarta = New tKartaSkladova(uow2)
            iKarta.Katalog = iKatalog
            iKarta.Typ = eTypKarty.TypSklad
            iKarta.Sklad = uow2.GetObjectByOid(Of tSklad)(contiSklad)
            uow2.CommitChanges()
            oidKarta = iKarta.Oid
        End Using

        ' The committed card is reloaded by its Oid into the caller's unit of work, so the invoice
        ' item can reference it.
        Return Uow.GetObjectByKey(Of tKarta)(oidKarta)

    End Function
    ''' <summary>
    ''' Opens the folder browser at the directory already typed, if any, and writes the chosen path
    ''' back into the editor.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim iFolderBrowserDialog As New FolderBrowserDialog

        iFolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        iFolderBrowserDialog.ShowNewFolderButton = True
        iFolderBrowserDialog.Description = "Adresár pre import"
        iFolderBrowserDialog.SelectedPath = BButtonEditAdresar.Text
        If iFolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = iFolderBrowserDialog.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' On success the summary is shown and the form closes; on failure the error text is shown and
    ''' the form stays open for another attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim textNavrat As String = String.Empty
        If Not Validator() Then Exit Sub

        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, textNavrat) Then
            Fw.Win.Info.Oznam(textNavrat)
            Me.Close()
        Else
            Fw.Win.Info.Zakaz(textNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Picks a *.txt file, starting in the chosen directory or else in My Documents, and stores
    ''' only its name. The directory editor is not updated, so a file picked from another folder
    ''' will later be looked for in the chosen directory.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick


        Dim openFileDialog As OpenFileDialog = New OpenFileDialog()
        Dim InitialAdresar As String
        Dim fName As String

        If Not BButtonEditAdresar.Text = "" Then
            InitialAdresar = BButtonEditAdresar.Text
        Else
            InitialAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        openFileDialog.InitialDirectory = InitialAdresar
        openFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True
        openFileDialog.Multiselect = False

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim subor As Stream
            Dim sFileInfo As FileInfo = Nothing
            Select Case openFileDialog.FileNames.Length
                Case 1
                    ' If the selected file cannot be opened, it is treated as locked by another
                    ' user; a successful open is closed right away and serves only as that check.
                    Try : subor = openFileDialog.OpenFile() : Catch ex As Exception : subor = Nothing : End Try
                    If Not subor Is Nothing Then
                        fName = openFileDialog.FileName
                        sFileInfo = New FileInfo(fName)
                        BButtonEditSubor.Text = sFileInfo.Name
                        subor.Close()
                        subor.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
            End Select
        End If


    End Sub
End Class
End Namespace
