' Imports one fixed-width EDI text file from a chosen folder into warehouse documents (tDokladPE)
' and their items, then moves the file into a "Zaloha" subfolder of that folder. The import button
' runs Validator, then ImportSpusti1, which calls ImportTXT. ImportTXT reads the file line by line
' and dispatches on the first three characters of each line. A SYS record switches between two
' layouts. HDR records build or reuse a header through VytvorHlavicku*. LIN records add items
' through VytvorPolozku*, which may create a stock card with ZalozKartu. COV records recalculate
' and commit the header. Option Compare Text makes the record-type Select Case and the other
' string equality tests here case-insensitive.
Option Compare Text
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneEdiFakturyDosle
    Inherits bXtraForm

#Region "Premenne"
    Dim lSklad As String
    Dim lodkial As String
    Dim lObjektImportu As Fw.Data.XPObjectObneDor
#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Stores the caller's origin and optional import object, then binds the warehouse lookup.
    ''' InitializeComponent must run before InitValues because InitValues fills a designer control.
    ''' The icon is copied from the application's main form.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Me.Icon = DirectCast(AplikaciaWin.MainForm, DevExpress.XtraEditors.XtraForm).Icon
    End Sub

#Region "UserFunkcie"

    ''' <summary>
    ''' Binds the warehouse lookup to all tSklad rows. The value member is Cislo, and the columns
    ''' shown are Cislo and Nazov. The item builders later read the lookup's Text as the warehouse
    ''' number.
    ''' </summary>
    Private Sub InitValues()
        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(uow, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
    End Sub

    ''' <summary>
    ''' Checks only the directory field: it must not be empty and must exist on disk. On failure it
    ''' shows a blocking message and moves focus to the field. The file name is checked later, in
    ''' ImportTXT.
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
    ''' Returns True unless ImportTXT fails, because the result is set through the function name.
    ''' pTextNavrat always ends with the imported-file count, which can only be 0 or 1. A success
    ''' message "\r\n...: 1." is trimmed of the CR/LF characters at both ends, giving just "Počet
    ''' naimportovaných súborov: 1.".
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lText As String = String.Empty
        ImportSpusti1 = True
        pTextNavrat = String.Empty
        ' pSubor is only the file name taken from the file field. ImportTXT uses just .Name from
        ' this FileInfo and rebuilds the full path from pAdresar, so the file must lie in the
        ' chosen directory.
        Dim lSuborInfo As FileInfo = New FileInfo(pSubor)
        Dim lAdresarInfo As DirectoryInfo = New DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As DirectoryInfo = New DirectoryInfo(Path.Combine(lAdresarInfo.FullName, "Zaloha"))
        Dim numOfFiles As Integer
        If Not Subory.AdresarKontrola(lAdresarInfo.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresarInfo.FullName}"" neexistuje!"
            Return False
        End If
        ' Creates the Zaloha backup folder, passing True to Subory.AdresarKontrolaVytvor. If it
        ' cannot be created, the import stops before the file is read.
        If Not Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdresarZaloha.FullName}""!"
            Return False
        End If
        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        lText = String.Empty
        If Not ImportTXT(lSuborInfo, lAdresarInfo, lAdresarZaloha, lText) Then
            pTextNavrat = pTextNavrat & lText & vbNewLine
            ImportSpusti1 = False
        Else
            numOfFiles = numOfFiles + 1
        End If
        pTextNavrat = pTextNavrat & vbNewLine & $"Počet naimportovaných súborov: {numOfFiles}."
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray()) 'zmaz znak noveho riadku na konci

    End Function

    ''' <summary>
    ''' Parses the file and commits each header as its COV record arrives. Documents committed
    ''' before an error stay in the database. Any failure that returns False early leaves the file
    ''' in place, and so does an exception from a Substring or a date parse. The file is moved to
    ''' the backup folder only after the whole loop finishes.
    ''' </summary>
    Private Function ImportTXT(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lResult As Boolean = True
        Dim lProgressNapredok As Integer
        pTextNavrat = String.Empty
        Dim lSuborZaloha As FileInfo = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborVarovaniePresun = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        Dim lSuborTxt As String
        Dim lSychronniaSpolFuncia As Boolean
        If lSuborVarovaniePresun.Exists() = False Then
            pTextNavrat = $"Súbor ""{lSuborVarovaniePresun.FullName}"" neexistuje!"
            Return False
        End If
        Try
            lSuborTxt = Subory.FileToStr(lSuborVarovaniePresun.FullName)
        Catch ex As Exception
            lSuborTxt = String.Empty
        End Try
        If lSuborTxt.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborVarovaniePresun.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If
        ' A warehouse is required because every LIN record looks up its card in the selected
        ' warehouse. The text "-" counts as no selection.
        If BLookUpEditSklad.Text.IsEmpty Or BLookUpEditSklad.Text = "-" Then
            pTextNavrat = $"Súbor ""{lSuborVarovaniePresun.FullName}"" nie je možné načítať, nie je zadaný sklad!"
            Return False
        End If
        ' Sets the progress total from the number of CRs. A file with LF-only line ends has no
        ' CRs, so the LF count minus one is used instead. For example, three LF-terminated lines
        ' give 3 - 1 = 2.
        lProgressNapredok = Retazce.PocetVyskytov(lSuborTxt, vbCr)
        If lProgressNapredok = 0 Then
            lProgressNapredok = Retazce.PocetVyskytov(lSuborTxt, vbLf) - 1
        End If
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lProgressNapredok.ToString, -1, True, False)

        '--- Začiatok importu ----
        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim iRiadok As Integer
        Dim lOasisHlavickalDokladFA As tDokladPE = Nothing
        Dim iTypVety As String
        lSychronniaSpolFuncia = False
        ' Splitting on LF leaves any CR at the end of each line, and the Trim(vbLf) does not
        ' remove it. Because the file normally ends with a line feed, the last element is an empty
        ' string, which the next test treats as COV.
        Dim laLines = lSuborTxt.Split(vbLf)
        For Each lRiadok In laLines
            lRiadok = lRiadok.Trim(vbLf)
            iRiadok = iRiadok + 1
            '--- Test typu vety --- 
            If lRiadok = "" Then
                iTypVety = "COV"
            Else
                ' The record type is the first three characters. Every non-empty line must
                ' therefore have at least three characters, and each branch needs the line to
                ' reach its last fixed-position field.
                iTypVety = lRiadok.Substring(0, 3)                                             'Typ riadku
            End If
            AplikaciaWin.AktualizujProgress($"{lRiadok.Split(";")(0)}: {iRiadok}/{lProgressNapredok}", String.Empty, String.Empty, iRiadok, False, False)
            Select Case iTypVety
                Case "SYS" 'osobitný riadok pre fungovanie Velvovik(alebo iných podnikov, ktore chcu uzatvarat obchod cez sunpos)
                    ' Characters 21–30 decide the layout for all following records until the next
                    ' SYS record. A file with no SYS record is parsed in the EDI invoice layout.
                    If lRiadok.Substring(21, 10) = "01BDESADVP" Then
                        lSychronniaSpolFuncia = True
                    Else
                        lSychronniaSpolFuncia = False
                    End If
                Case "HDR" 'zaciatok novej phf
                    ' The organization EAN sits at position 208 (17 characters) in the invoice
                    ' layout and at 148 in the SYS layout, taken untrimmed. Checking it here
                    ' guarantees that the header builders, which read the same EAN, get an
                    ' organization that is not Nothing.
                    Dim lEANOrganizacie As String = lRiadok.Substring(208, 17)
                    If lSychronniaSpolFuncia Then
                        lEANOrganizacie = lRiadok.Substring(148, 17)
                    End If
                    Dim lOrganizacia As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{ tOrganizacia.Fields.EAN.PropertyName }= ? ", lEANOrganizacie))
                    If lOrganizacia Is Nothing Then
                        pTextNavrat = $"Neexistuje organizácia s EANom:""{lEANOrganizacie}"", nie je možné urobiť doklad bez organizácie!"
                        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
                        ' An unknown organization aborts the whole file. Earlier COV commits are
                        ' kept, and the file is not moved.
                        Return False
                    End If
                    If lSychronniaSpolFuncia Then
                        lOasisHlavickalDokladFA = VytvorHlavicku01BDESADVP(lRiadok, uow)
                    Else
                        lOasisHlavickalDokladFA = VytvorHlavickuEdiFaktura(lRiadok, uow)
                    End If
                Case "LIN" 'polozka hlavicky
                    ' LIN records that appear before the first HDR are skipped. After a COV the
                    ' header variable is not cleared, so further LIN records without a new HDR go
                    ' to the same document and are committed on the next COV.
                    If lOasisHlavickalDokladFA IsNot Nothing Then
                        If lSychronniaSpolFuncia Then
                            VytvorPolozku01BDESADVP(lRiadok, lOasisHlavickalDokladFA)
                        Else
                            VytvorPolozkuEdiFaktura(lRiadok, lOasisHlavickalDokladFA)
                        End If
                    End If
                Case "COV" 'koniec phf
                    If lOasisHlavickalDokladFA IsNot Nothing Then
                        lOasisHlavickalDokladFA.Prepocet()
                        uow.CommitChanges()
                    End If
            End Select
            iTypVety = ""
        Next
        ' In the SYS layout the last header is recalculated and committed once more after the
        ' loop. A SYS-layout file without a closing COV is still saved. In the invoice layout,
        ' items after the last COV stay uncommitted.
        If lSychronniaSpolFuncia Then
            If lOasisHlavickalDokladFA IsNot Nothing Then
                lOasisHlavickalDokladFA.Prepocet()
                uow.CommitChanges()
            End If
        End If
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        '--- Koniec importu ----


        '---- Presun subor
        Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            lSuborVarovaniePresun.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborVarovaniePresun.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lResult = False
        End Try
        Return lResult

    End Function

    ''' <summary>
    ''' Builds or reuses an invoice-layout header. The document number is at 3 (15 characters), the
    ''' date at 18 (yyyyMMdd), the organization EAN at 208 and the branch EAN at 272, each 17
    ''' characters. An existing document with the same VS and organization is returned unchanged, so
    ''' LIN records from a re-import are appended to it.
    ''' </summary>
    Private Function VytvorHlavickuEdiFaktura(pRiadok As String, Uow As UnitOfWorkEcoSun) As tDokladPE
        Dim iUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        '--- Načítanie organizacie ----
        Dim iEANOrganizacie = pRiadok.Substring(208, 17)                                                 'EAN NARODENIE Faktury
        Dim iOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{ tOrganizacia.Fields.EAN.PropertyName }= ? ", iEANOrganizacie))
        If iOrganizacia Is Nothing Then
            'faktura noty nema vzdy priradeny subjekt
        End If

        Dim iEANPrevadzka = pRiadok.Substring(272, 17)                'EAN
        ' The branch must belong to the found organization. With no branch found, the delivery
        ' address falls back to the organization's billing address.
        Dim iPrevadzka As tPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{ tPrevadzka.Fields.EAN.PropertyName}= ? and { tPrevadzka.Fields.Organizacia.PropertyName }= ?", iEANPrevadzka, iOrganizacia))

        Dim iDokladCisloZOB = pRiadok.Substring(3, 15)

        Dim iOasisHlavickalDokladFA = Uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{ tDokladPE.Fields.VS.PropertyName }= ? and { tDokladPE.Fields.Organizacia.PropertyName }=? ", iDokladCisloZOB, iOrganizacia))
        If iOasisHlavickalDokladFA Is Nothing Then
            iOasisHlavickalDokladFA = New tDokladPE(Uow)
            iOasisHlavickalDokladFA.Oid = Guid.NewGuid()
            iOasisHlavickalDokladFA.Organizacia = iOrganizacia
            iOasisHlavickalDokladFA.FakturacnaAdresa = iOrganizacia.FakturacnaAdresa
            iOasisHlavickalDokladFA.Prevadzka = iPrevadzka
            If iPrevadzka Is Nothing Then
                iOasisHlavickalDokladFA.AdresaDorucenia = iOrganizacia.FakturacnaAdresa
            Else
                iOasisHlavickalDokladFA.AdresaDorucenia = iPrevadzka.FakturacnaAdresa
            End If
            iOasisHlavickalDokladFA.VS = iDokladCisloZOB
            iOasisHlavickalDokladFA.VS_DL = iDokladCisloZOB
            iOasisHlavickalDokladFA.CisloExternejOBJ = iDokladCisloZOB
            ' ParseExact with a Nothing provider uses the current culture. A malformed date
            ' throws, and the exception propagates out of ImportTXT. For example, "20240131"
            ' parses to 31 January 2024, and the same value fills all three dates.
            iOasisHlavickalDokladFA.Datum = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            iOasisHlavickalDokladFA.DatumDanPln = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            iOasisHlavickalDokladFA.DatumV = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            iOasisHlavickalDokladFA.CisloExternejOBJ = iDokladCisloZOB
            Dim iDokladTyp As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($" { tDokladTyp.Fields.Kod.PropertyName } = ?", "100-00"))
            If iDokladTyp Is Nothing Then
                iDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($" { tDokladTyp.Fields.Kod.PropertyName } = ?", "100-00"))
            End If
            ' New headers in this layout get type code "100-00" and are flagged as invoice (FA =
            ' True, DL = False).
            iOasisHlavickalDokladFA.Typ = iDokladTyp
            iOasisHlavickalDokladFA.FA = True
            iOasisHlavickalDokladFA.DL = False
            iOasisHlavickalDokladFA.ICDPH = iOrganizacia.ICDPH
        Else
            'Ak existuje doklad, neprajeme si ho menitnovu hlavicku
        End If
        Return iOasisHlavickalDokladFA
    End Function

    ''' <summary>
    ''' Does the same as VytvorHlavickuEdiFaktura for the SYS layout, with these differences: the
    ''' organization EAN is read at 148, and existing documents are matched on VS_DL instead of VS.
    ''' New headers get VS_DL but no VS, type "101-00", and DL = True, FA = False.
    ''' </summary>
    Private Function VytvorHlavicku01BDESADVP(pRiadok As String, Uow As UnitOfWorkEcoSun) As tDokladPE
        Dim iUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

        Dim iEANOrganizacie = pRiadok.Substring(148, 17)
        Dim iOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{ tOrganizacia.Fields.EAN.PropertyName }= ? ", iEANOrganizacie))
        If iOrganizacia Is Nothing Then
        End If

        Dim iEANPrevadzka = pRiadok.Substring(272, 17)
        Dim iPrevadzka As tPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{ tPrevadzka.Fields.EAN.PropertyName}= ? and { tPrevadzka.Fields.Organizacia.PropertyName }= ?", iEANPrevadzka, iOrganizacia))

        Dim iDokladCisloZOB = pRiadok.Substring(3, 15)

        Dim iOasisHlavickalDokladFA = Uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{ tDokladPE.Fields.VS_DL.PropertyName }= ? and { tDokladPE.Fields.Organizacia.PropertyName }=? ", iDokladCisloZOB, iOrganizacia))
        If iOasisHlavickalDokladFA Is Nothing Then
            iOasisHlavickalDokladFA = New tDokladPE(Uow)
            iOasisHlavickalDokladFA.Oid = Guid.NewGuid()
            iOasisHlavickalDokladFA.Organizacia = iOrganizacia
            iOasisHlavickalDokladFA.FakturacnaAdresa = iOrganizacia.FakturacnaAdresa
            iOasisHlavickalDokladFA.Prevadzka = iPrevadzka
            If iPrevadzka Is Nothing Then
                iOasisHlavickalDokladFA.AdresaDorucenia = iOrganizacia.FakturacnaAdresa
            Else
                iOasisHlavickalDokladFA.AdresaDorucenia = iPrevadzka.FakturacnaAdresa
            End If
            iOasisHlavickalDokladFA.VS_DL = iDokladCisloZOB
            iOasisHlavickalDokladFA.CisloExternejOBJ = iDokladCisloZOB
            iOasisHlavickalDokladFA.Datum = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            iOasisHlavickalDokladFA.DatumDanPln = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            iOasisHlavickalDokladFA.DatumV = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            iOasisHlavickalDokladFA.CisloExternejOBJ = iDokladCisloZOB
            Dim iDokladTyp As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($" { tDokladTyp.Fields.Kod.PropertyName } = ?", "101-00"))
            If iDokladTyp Is Nothing Then
                iDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($" { tDokladTyp.Fields.Kod.PropertyName } = ?", "101-00"))
            End If
            iOasisHlavickalDokladFA.Typ = iDokladTyp
            iOasisHlavickalDokladFA.FA = False
            iOasisHlavickalDokladFA.DL = True
            iOasisHlavickalDokladFA.ICDPH = iOrganizacia.ICDPH
        Else
            'Ak existuje doklad, neprajeme si ho menitnovu hlavicku
        End If
        Return iOasisHlavickalDokladFA
    End Function

    ''' <summary>
    ''' Creates one item in the header's own unit of work and links it to the header. The card EAN
    ''' is read at 9 (25 characters, untrimmed). The card is searched in the selected warehouse, and
    ''' the following lines dereference it, so one of the lookup routes must find a card.
    ''' </summary>
    Private Sub VytvorPolozkuEdiFaktura(pRiadok As String, pOasisHlavicka As tDokladPE)
        Dim Uow = pOasisHlavicka.Uow
        Dim iOasisPolozka As New tPolFS(Uow)
        iOasisPolozka.SetDokladFenrevel(pOasisHlavicka)
        Dim iSkladKarta As tKarta

#Region "Nacitanie/vyhladavanie karty od dodavatela"
        Dim lKarta_EAN = ""
        lKarta_EAN = pRiadok.Substring(9, 25)                             'EAN DELIVEREDY
#End Region

        Dim lSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{ tSklad.Fields.Cislo.PropertyName }= ? ", BLookUpEditSklad.Text))
        iSkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{ tKarta.Fields.Katalog.PropertyName }.{ tKatalog.Fields.EAN.PropertyName } = ? And ({ tKarta.Fields.Sklad.PropertyName }.{ tSklad.Fields.Cislo.PropertyName } = ?)", lKarta_EAN, lSklad.Cislo))
        If iSkladKarta Is Nothing Then
            If CheckEditFajkaKatalog.Checked Then
                ' With the catalog checkbox ticked, a missing card is created and committed at
                ' once by ZalozKartu. Otherwise the item falls back to the warehouse card whose
                ' catalog number is ".".
                iSkladKarta = ZalozKartu(pRiadok, Uow, lKarta_EAN, lSklad)
            Else
                iSkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{ tKarta.Fields.Katalog.PropertyName }.{ tKatalog.Fields.Cislo.PropertyName } = ? And ({ tKarta.Fields.Sklad.PropertyName }.{ tSklad.Fields.Cislo.PropertyName } = ?)", ".", lSklad.Cislo))
            End If
        End If

        iOasisPolozka.SkladKarta = iSkladKarta
        iOasisPolozka.DphSadzba = iOasisPolozka.SkladKarta.Katalog.DphSadzba
        iOasisPolozka.MJ = iOasisPolozka.SkladKarta.Katalog.MJ
        ' Quantity is read at 59 and net price at 156, 12 characters each. Retazce.ChrTran with
        ' "." and "," is applied before Convert.ToDecimal, which parses with the current culture.
        iOasisPolozka.Prijem = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(59, 12), ".", ","))          'Mnozstvo opravneet
        iOasisPolozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(156, 12), ".", ","))     'Cena bez DPH
        ' Gross price is net × (100 + rate) / 100 with no rounding. For example, 10.00 at a 20%
        ' rate gives 10.00 × 120 / 100 = 12.00.
        iOasisPolozka.CenaDph = iOasisPolozka.CenaBezDph * (100 + iOasisPolozka.DphSadzba.Percento) / 100 'Cala s DPH
        pOasisHlavicka.Polozky.Add(iOasisPolozka)
    End Sub

    ''' <summary>
    ''' Builds a SYS-layout item. The EAN is read at 9 and the product code at 34, each 25
    ''' characters. The card lookup and the quantity rules depend on the SpolocneAppData.Velvovik
    ''' setting. Each item also gets a batch record, added both to the item and to the header.
    ''' </summary>
    Private Sub VytvorPolozku01BDESADVP(pRiadok As String, pOasisHlavicka As tDokladPE)
        Dim Uow = pOasisHlavicka.Uow
        Dim iMnozstvoOpravneneCislo As String = ""
        Dim iOasisPolozka As New tPolFS(Uow)
        iOasisPolozka.SetDokladFenrevel(pOasisHlavicka)
        Dim iSkladKarta As tKarta
        Dim lKarta_EAN = ""
        Dim lKarta_PCODE = ""

#Region "Nacitanie/vyhladavanie karty od dodavatela"
        lKarta_EAN = pRiadok.Substring(9, 25)                             'EAN DELIVEREDY
        lKarta_PCODE = pRiadok.Substring(34, 25)                          'EAN DODAVATELA
#End Region

        Dim lSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{ tSklad.Fields.Cislo.PropertyName }= ? ", BLookUpEditSklad.Text))

        If AplikaciaData.SpolocneAppData.Velvovik Then
            Dim lkartoveCislo As String = ""
            ' In the Velvovik case, the product code passed through Retazce.ChrTran with "NT" and
            ' "00" is matched against the catalog number. If nothing matches, the "." card of the
            ' warehouse is used, and no card is created.
            lkartoveCislo = Retazce.ChrTran(lKarta_PCODE, "NT", "00")
            iSkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{ tKarta.Fields.Katalog.PropertyName }.{ tKatalog.Fields.KatalogoveCislo.PropertyName } = ? And ({ tKarta.Fields.Sklad.PropertyName }.{ tSklad.Fields.Cislo.PropertyName } = ?)", lkartoveCislo, lSklad.Cislo))
            If iSkladKarta Is Nothing Then                          'ak nenajdeme polozku podla kareoveho cisla tak ho skusime nájst podla "."     "." je karta na sklade, ktora sa vzdy zalozi pri zaulozeni skladu
                iSkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{ tKarta.Fields.Katalog.PropertyName }.{ tKatalog.Fields.Cislo.PropertyName } = ? And ({ tKarta.Fields.Sklad.PropertyName }.{ tSklad.Fields.Cislo.PropertyName } = ?)", ".", lSklad.Cislo))
            End If
        Else
            iSkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{ tKarta.Fields.Katalog.PropertyName }.{ tKatalog.Fields.EAN.PropertyName } = ? And ({ tKarta.Fields.Sklad.PropertyName }.{ tSklad.Fields.Cislo.PropertyName } = ?)", lKarta_EAN, lSklad.Cislo))
            If iSkladKarta Is Nothing Then
                If CheckEditFajkaKatalog.Checked Then
                    iSkladKarta = ZalozKartu(pRiadok, Uow, lKarta_EAN, lSklad)
                Else
                    iSkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{ tKarta.Fields.Katalog.PropertyName }.{ tKatalog.Fields.Cislo.PropertyName } = ? And ({ tKarta.Fields.Sklad.PropertyName }.{ tSklad.Fields.Cislo.PropertyName } = ?)", ".", lSklad.Cislo))
                End If
            End If
        End If

        iOasisPolozka.SkladKarta = iSkladKarta
        iOasisPolozka.DphSadzba = iOasisPolozka.SkladKarta.Katalog.DphSadzba
        iOasisPolozka.MJ = iOasisPolozka.SkladKarta.Katalog.MJ
        If AplikaciaData.SpolocneAppData.Velvovik Then 'specificke pre Biomilu
            iMnozstvoOpravneneCislo = If(pRiadok.Substring(63, 12).IsNotEmpty, pRiadok.Substring(63, 12), "1") '"Mnozstvo opravnene" ked je 1 a myslime tým fakturujeme
            ' Quantity is the field at 63 (or "1" when that field is empty) times the field at 92,
            ' rounded to whole units. Math.Round on decimals rounds halves to even, so 2 × 12.5
            ' gives 25, while 1 × 2.5 gives 2. This branch sets no prices, and the note text
            ' repeats the raw fields.
            iOasisPolozka.Prijem = Math.Round(Convert.ToDecimal(Retazce.ChrTran(iMnozstvoOpravneneCislo, ".", ",")) * Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(92, 12), ".", ",")), 0)
            iOasisPolozka.PoznamkaText = lKarta_EAN.Trim + " " + lKarta_PCODE.Trim + " " + pRiadok.Substring(63, 12).Trim + " x " + pRiadok.Substring(92, 12).Trim + " " + pRiadok.Substring(107, 20).Trim + " " + pRiadok.Substring(127, 17).Trim 'text polozky
        Else
            iOasisPolozka.Prijem = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(59, 12), ".", ","))           'vyuitava sa polozka LIN.59-71 aj na opravnene mnozstvo 
            iOasisPolozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(156, 12), ".", ",")) 'Cena bez DPH
            iOasisPolozka.CenaDph = iOasisPolozka.CenaBezDph * (100 + iOasisPolozka.DphSadzba.Percento) / 100 'Cala s DPH
        End If
        Dim lSarzaOdberatela As String = ""

        lSarzaOdberatela = pRiadok.Substring(107, 20).Trim()          'SarzaOdberatela
        Dim lExspiracia As DateTime = Now.Date
        ' Expiry is read at 127 (17 characters, trimmed) as yyyyMMdd. A blank or malformed value
        ' throws. The line must be at least 144 characters long.
        lExspiracia = DateTime.ParseExact(pRiadok.Substring(127, 17).Trim(), "yyyyMMdd", Nothing)   'ExspiracnaLehota
        ' Trim never returns Nothing, so this test always passes and a batch is added for every
        ' line. The header is cast to tDokladFS to reach its batch collection, and the batch
        ' quantity copies the item's Prijem.
        If lSarzaOdberatela IsNot Nothing Then
            Dim novaSarza As tPolFsSarza = New tPolFsSarza(Uow)
            novaSarza.PolFS = iOasisPolozka
            novaSarza.Sarza = lSarzaOdberatela
            novaSarza.Exspiracia = lExspiracia
            novaSarza.Prijem_mj = iOasisPolozka.Prijem
            iOasisPolozka.Sarze.Add(novaSarza)
            CType(pOasisHlavicka, tDokladFS).Sarze.Add(novaSarza)
        End If

        pOasisHlavicka.Polozky.Add(iOasisPolozka)
    End Sub

    ''' <summary>
    ''' Uses its own unit of work, which it commits at once, so the catalog entry and card stay
    ''' saved even if the caller's unit is never committed. The catalog is reused by EAN from any
    ''' warehouse. A new catalog entry takes its name from 86 (45 characters), its number and
    ''' catalog number from 34 (25 characters), the basic VAT rate and the unit "ks".
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkEcoSun, iEAN As String, contiSklad As tSklad) As tKarta
        Dim iKatalogolaPolozka As tKatalog
        Dim iNovaKarta As tKarta
        Dim iOid As Guid
        Using uow2 = New UnitOfWorkEcoSun(Uow.AplikaciaData)
            'nova karta
            iKatalogolaPolozka = uow2.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{ tKatalog.Fields.EAN.PropertyName } = ? ", iEAN))
            If iKatalogolaPolozka Is Nothing Then
                iKatalogolaPolozka = New tKatalog(uow2)
                iKatalogolaPolozka.EAN = iEAN
                iKatalogolaPolozka.Nazov = pRiadok.Substring(86, 45)
                iKatalogolaPolozka.Cislo = pRiadok.Substring(34, 25)
                iKatalogolaPolozka.KatalogoveCislo = pRiadok.Substring(34, 25)
                iKatalogolaPolozka.DphSadzba = uow2.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{ tDphSadzba.Fields.Percento.PropertyName } = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                iKatalogolaPolozka.MJ = uow2.FindObject(Of tMJ)(CriteriaOperator.Parse($"{ tMJ.Fields.Kod.PropertyName } = ?", "ks"))
            Else
            End If
            'nova karta
            iNovaKarta = New tKartaSkladova(uow2)
            iNovaKarta.Katalog = iKatalogolaPolozka
            iNovaKarta.Typ = eTypKarty.Karta
            ' The warehouse belongs to the caller's unit of work, so it is re-fetched by Oid into
            ' uow2 before it is assigned.
            iNovaKarta.Sklad = uow2.GetObjectByOid(Of tSklad)(contiSklad)
            uow2.CommitChanges()
            iOid = iNovaKarta.Oid
        End Using

        ' Loads the new card back into the caller's unit of work by Oid, so that it can be
        ' assigned to an item that belongs to that unit.
        Return Uow.GetObjectByKey(Of tKarta)(iOid)
    End Function

#End Region

#Region "GUI"

    ''' <summary>
    ''' Opens a folder picker that starts at the current directory text and writes the chosen path
    ''' back to the field.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lDialog As New Windows.Forms.FolderBrowserDialog
        lDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lDialog.ShowNewFolderButton = True
        lDialog.Description = "Adresár pre import"
        lDialog.SelectedPath = BButtonEditAdresar.Text
        If lDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success it shows the file count and closes the form. On failure it shows the collected
    ''' message as a blocking notice and keeps the form open, so the user can retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim iChyba As String = String.Empty
        If Validator() = False Then
            Exit Sub
        End If
        'Spusti import
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, iChyba) Then
            Info.Oznam(iChyba)
            Me.Close()
        Else
            Info.Zakaz(iChyba)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one .txt file, starting in the chosen directory or, if none is set, in My
    ''' Documents. It opens the file once to check that it can be read, then stores only the file
    ''' name. The import looks for that name inside the directory field, so the file must come from
    ''' that folder.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim iVyberSuboru As New Windows.Forms.OpenFileDialog
        Dim iSuborVyber As String
        Dim iAdresarStart As String
        If BButtonEditAdresar.Text <> "" Then
            iAdresarStart = BButtonEditAdresar.Text
        Else
            iAdresarStart = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        End If
        iVyberSuboru.InitialDirectory = iAdresarStart
        iVyberSuboru.Filter = "TXT súbor (*.txt)|*.txt"
        iVyberSuboru.FilterIndex = 1
        iVyberSuboru.RestoreDirectory = True
        iVyberSuboru.Multiselect = False
        If iVyberSuboru.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim iOksFile As Stream
            Dim iInfoSubor As FileInfo = Nothing
            Dim iPocetSuborov As Integer =
            iVyberSuboru.FileNames.Length
            If iPocetSuborov = 1 Then
                Try
                    ' Opening fails when another process holds the file, and the catch turns that
                    ' into a message rather than an exception. The stream is closed again straight
                    ' away, since only the check matters here.
                    iOksFile = iVyberSuboru.OpenFile
                Catch ex As Exception
                    iOksFile = Nothing
                End Try
                If iOksFile IsNot Nothing Then
                    iSuborVyber = iVyberSuboru.FileName
                    iInfoSubor = New FileInfo(iSuborVyber)
                    BButtonEditSubor.Text = iInfoSubor.Name
                    iOksFile.Close()
                    iOksFile.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub


#End Region

End Class
End Namespace
