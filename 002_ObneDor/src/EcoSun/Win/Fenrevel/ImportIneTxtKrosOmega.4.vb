' Imports a tab-separated invoice text file from a folder into the EcoSun database as documents,
' then moves the file into a "Zaloha" subfolder. ImportSpusti1 checks the folders and builds the
' user message with a file count. ImportTXT reads the text, picks a layout from the first line's
' first two columns and hands the text to VytvorDokladTxtFaktura or VytvorDokladTxtFakturaPE.
' Those walk the lines in order: an R01 line opens a document through a header builder, and the
' R02 lines after it add its items. Each document is finished (recalculated, numbered, committed)
' when the next R01 with another number arrives or the text ends. Option Compare Text makes the
' string comparisons and Select Case tests here case-insensitive, so "r01" is treated like "R01".
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneTxtKrosOmega
    Inherits bXtraForm

#Region "Data"
#End Region

    ''' <summary>
    ''' Returns False without importing when the source folder is missing or the backup folder
    ''' cannot be had. Otherwise the result is that of ImportTXT for the one file, and pTextNavrat
    ''' ends with the count of imported files, which here can only be 0 or 1.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByVal pSuborPol As String, ByRef pTextNavrat As String) As Boolean
        Dim result As Boolean = True
        Dim Subor As FileInfo
        Dim Adresar As DirectoryInfo
        Dim AdresarZaloha As DirectoryInfo
        Dim TextNavrat As String = String.Empty
        pTextNavrat = String.Empty
        Subor = New FileInfo(pSubor)
        Adresar = New DirectoryInfo(pAdresar)
        ' The backup folder is always the "Zaloha" subfolder of the source folder. Both folders
        ' are checked before the file is touched, so an early return leaves it in place.
        AdresarZaloha = New DirectoryInfo(Path.Combine(Adresar.FullName, "Zaloha"))
        Dim pocet As Integer
        If Not Subory.AdresarKontrola(Adresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", Adresar.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(AdresarZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", AdresarZaloha.FullName)
            Return False
        End If
        ' ====================================================================================================
        Dim Uow As UnitOfWorkEcoSun
        Dim LogovatAplikacnuLogiku As Boolean = True
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        TextNavrat = String.Empty
        ' ImportTXT resolves the file by name inside Adresar, so only pSubor's name matters, not
        ' its own folder.
        If Not ImportTXT(Subor, Adresar, AdresarZaloha, TextNavrat) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, TextNavrat, vbCrLf)
            result = False
        Else
            pocet = pocet + 1
        End If
        ' pocet starts at 0. Worked example: on success the text is an empty string, a CRLF and
        ' the count line, and the trim drops that leading CRLF. On failure it is the error, two
        ' CRLFs and the count line ending in "0."; Trim removes only outer CR/LF characters, so
        ' the blank line between them stays.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, pocet)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
        Return result
    End Function


    ' Funkcia na import súboru *.txt
    ' pSubor (FileInfo) - Súbor, ktorý je potrebné importovať
    ' pAdresar (DirectoryInfo) - Adresár zo súbormi na importovanie (bude slúžiť ako zdroj)
    ' pZaloha (DirectoryInfo) - Adresár, kde sa ukladajú už importované súbor (slúži ako cieľ)
    ' pTextNavrat (string - výstupna premenná) - Text pre používateľa o priebehu importu

    Private Function ImportTXT(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        ' Returns False and leaves the file where it is when it is missing, unreadable, empty or
        ' fails header validation. Otherwise the file is moved to the backup folder, and the
        ' result depends only on that move, not on how many documents were created.
        Dim result As Boolean = True
        Dim SuborZaloha As FileInfo
        Dim SuborImport As FileInfo
        Dim Obsah As String
        Dim PocetZaznamov As Integer
        Dim Pocet As Integer = 0
        Dim Nespravovaneriadky As New Dictionary(Of Integer, String)
        pTextNavrat = String.Empty
        SuborZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        ' Both paths are rebuilt from pSubor.Name, so the backup copy keeps the same file name.
        SuborImport = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not SuborImport.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", SuborImport.FullName)
            Return False
        End If
        Try
            ' Any read error is folded into the empty-content case below, so "cannot read" and
            ' "empty" give the same message.
            Obsah = Subory.FileToStr(SuborImport.FullName)
        Catch ex As Exception
            Obsah = String.Empty
        End Try
        Dim j As Integer = 0
        If Obsah.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", SuborImport.FullName)
            Return False
        End If
        ' Counts CR characters, or for LF-only text the LF count minus one. For example, three
        ' CRLF-ended lines give 3, while the same lines with bare LF give 2.
        PocetZaznamov = Retazce.PocetVyskytov(Obsah, vbCr)
        If PocetZaznamov = 0 Then
            PocetZaznamov = Retazce.PocetVyskytov(Obsah, vbLf) - 1
        End If

        Dim Uow As UnitOfWorkEcoSun
        Dim LogovatAplikacnuLogiku As Boolean = False
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        ' The layout comes from the first line only. After cutting that line at the first LF and
        ' CR, its tab columns 1 and 2 must read "R00" and "T01", or "R00" and "T00". VB's And
        ' evaluates both sides, so the first line needs at least two tab-separated columns or the
        ' index throws. Any other first line creates nothing, yet the file is still moved to the
        ' backup folder below.
        If Obsah.Split(vbLf)(0).Split(vbCr)(0).Split(vbTab)(0) = "R00" And Obsah.Split(vbLf)(0).Split(vbCr)(0).Split(vbTab)(1) = "T01" Then
            ' Validation runs over the whole text before any document is built, so one bad header
            ' rejects the file with nothing written, and the file stays in the source folder.
            If Not KontrolaHlaviciekTxtFaktura(Obsah, pTextNavrat) Then Return False
            LogovatAplikacnuLogiku = VytvorDokladTxtFaktura(pSubor, Obsah, luow)
        ElseIf Obsah.Split(vbLf)(0).Split(vbCr)(0).Split(vbTab)(0) = "R00" And Obsah.Split(vbLf)(0).Split(vbCr)(0).Split(vbTab)(1) = "T00" Then
            ' The T00 layout has no validation step; a malformed field there throws a conversion
            ' exception while documents are being created.
            LogovatAplikacnuLogiku = VytvorDokladTxtFakturaPE(pSubor, Obsah, luow)
        Else

        End If
        ' The old backup with the same name is removed first because FileInfo.MoveTo fails when
        ' the destination exists; a re-imported file therefore replaces its earlier backup.
        Subory.SuborVymaz(SuborZaloha.FullName)
        Try
            ' Any documents created above have already been committed by then; a failed move only
            ' sets the message and returns False.
            SuborImport.MoveTo(SuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", SuborImport.FullName, SuborZaloha.FullName)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Checks only R01 header lines and stops at the first bad one, naming its 1-based line number
    ''' in pTextNavrat. All other lines, R02 items included, pass unchecked, and a text without R01
    ''' lines returns True.
    ''' </summary>
    Private Function KontrolaHlaviciekTxtFaktura(ByVal Obsah As String, ByRef pTextNavrat As String) As Boolean

        Dim PocitanieRiadkov As Integer = 0
        pTextNavrat = String.Empty

        For Each ria As String In Obsah.Split(vbLf)
            ' The counter advances for every LF-separated line, blank ones too, so the reported
            ' number matches the line in the file.
            PocitanieRiadkov += 1
            ' Trimming CR/LF before the tab split keeps a CRLF ending from sticking to the last
            ' column.
            Dim Stlpce As String() = ria.Trim(vbCrLf.ToCharArray).Split(vbTab.ToCharArray, StringSplitOptions.None)

            ' Lines whose first column is not R01 fall through the Select untouched.
            Select Case Stlpce(0)
                Case "R01"
                    ' Základná kontrola – minimálny počet stĺpcov
                    If Stlpce.Length < 33 Then
                        ' Requiring 33 columns guarantees that every index read here, and later by
                        ' VytvorDokladTxtFaktura and VytvorHlavickuTxtFaktura, exists, up to index
                        ' 32.
                        pTextNavrat = String.Format("Riadok {0}: hlavička R01 musí obsahovať aspoň 33 stĺpcov; chýba pole Číslo dodacieho listu (stĺpec 33).", PocitanieRiadkov)
                        Return False
                    End If

                    ' Číslo dodacieho listu (stĺpec 33, index 32)
                    Dim vysledok As Integer
                    ' An empty delivery-note field is allowed because the creator stores 0 for it.
                    ' Anything else must parse as Integer; for example "12a" fails, and so does
                    ' "3000000000", which is beyond Integer.MaxValue.
                    If Stlpce(32) <> String.Empty AndAlso Not Integer.TryParse(Stlpce(32), vysledok) Then
                        pTextNavrat = String.Format("Riadok {0}: pole Číslo dodacieho listu (stĺpec 33) musí byť celé číslo v rozsahu {1} až {2}, alebo prázdne.", PocitanieRiadkov, Integer.MinValue, Integer.MaxValue)
                        Return False
                    End If

                    ' Číslo faktúry (stĺpec 2, index 1)
                    Dim cisloFaktury As Integer
                    ' Unlike the delivery-note field, the invoice number may not be empty, because
                    ' it is later converted with CType and CInt to become the document number.
                    If Not Integer.TryParse(Stlpce(1), cisloFaktury) Then
                        pTextNavrat = String.Format("Riadok {0}: pole Číslo faktúry (stĺpec 2) musí byť platné celé číslo.", PocitanieRiadkov)
                        Return False
                    End If

                    ' Dátum vystavenia (stĺpec 5, index 4)
                    Dim dtValue As DateTime
                    ' The "dd.MM.yyyy" format needs a two-digit day and month and a four-digit
                    ' year, so a day written as "5" instead of "05" is rejected. The same format
                    ' is used by ParseExact when the document is built, so these checks keep that
                    ' call from throwing.
                    If Not DateTime.TryParseExact(Stlpce(4), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, dtValue) Then
                        pTextNavrat = String.Format("Riadok {0}: pole Dátum vystavenia (stĺpec 5) musí mať formát dd.MM.yyyy.", PocitanieRiadkov)
                        Return False
                    End If

                    ' Dátum splatnosti (stĺpec 6, index 5) - Dátum splatnosti musí byť uvedený
                    If Not DateTime.TryParseExact(Stlpce(5), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, dtValue) Then
                        pTextNavrat = String.Format("Riadok {0}: pole Dátum splatnosti (stĺpec 6) musí mať formát dd.MM.yyyy.", PocitanieRiadkov)
                        Return False
                    End If


            End Select
        Next
        Return True

    End Function

    ''' <summary>
    ''' Builds documents for the T01 layout in the given unit of work. VytvorHlavickuTxtFaktura
    ''' turns each R01 header into a document, and VytvorPolozkuTxtFaktura adds the R02 lines to it.
    ''' A document is finished only when a later R01 carries a different invoice number or the text
    ''' ends. Always returns True.
    ''' </summary>
    Private Function VytvorDokladTxtFaktura(ByVal pSubor As FileInfo, ByVal Obsah As String, Uow As UnitOfWorkEcoSun) As Boolean
        Dim result As Boolean = True
        Dim PocetZaznamov As Integer
        PocetZaznamov = Retazce.PocetVyskytov(Obsah, vbCr)
        If PocetZaznamov = 0 Then
            PocetZaznamov = Retazce.PocetVyskytov(Obsah, vbLf) - 1
        End If

        ' Progress is opened with the file name and the record count, updated on each R01 and R02
        ' line with the line counter, and closed with -3 after the loop.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, PocetZaznamov.ToString, -1, True, False)
        Dim PocitacRiadkov As Integer
        ' AktualnyDoklad is the document that R02 items go to. PredchadzajuciDoklad, SuaCisloSD,
        ' CisloDokladu and DatumKV keep the current header's values until that document is
        ' finished.
        Dim AktualnyDoklad As tDokladVE = Nothing
        Dim PredchadzajuciDoklad As Integer
        PredchadzajuciDoklad = 0
        Dim SuaCisloSD As Integer = 0
        Dim VS As String = ""
        Dim DatumKV As Date
        Dim CisloDokladu As String = ""
        PocitacRiadkov = 0

        ' Lines are split on LF and stripped of CR/LF. Blank lines are skipped but still counted,
        ' so PocitacRiadkov matches the file line shown in progress.
        For Each ria As String In Obsah.Split(CType(vbLf, Char))
            ria = ria.Trim(vbCrLf.ToCharArray)
            PocitacRiadkov = PocitacRiadkov + 1
            If ria = "" Then
                Dim Bla As String = "bbb"
            Else
                ' StringSplitOptions.None keeps empty columns, so column indexes stay fixed even
                ' when fields are blank.
                Dim Stlpce As String() = ria.Split(CType(vbCr, Char))(0).Split(vbTab.ToCharArray, StringSplitOptions.None)
                Select Case Stlpce(0)
                    Case "R00"
                        Continue For
                    Case "R01"
                        AplikaciaWin.AktualizujProgress(String.Format("{0} {1}: {2}/{3}", Stlpce(1), Stlpce(2).Trim, PocitacRiadkov, PocetZaznamov), String.Empty, String.Empty, PocitacRiadkov, False, False)

                        ' == zapis poslednaeho riadkov predchadzajuceho dokladu - pre fakturu / dplnene pre katalog
                        ' = prepocet vysledku faktura
                        If Not CType(PredchadzajuciDoklad, Integer) = 0 And Not CType(AktualnyDoklad, tDokladPEVE) Is Nothing And PredchadzajuciDoklad <> CInt(Stlpce(1)) Then

                            ' Finishing runs before the new header's values are read below, so the
                            ' previous document still gets its own numbers and due date. Example:
                            ' after header 100, a header 101 finishes document 100; the very first
                            ' header finishes nothing because PredchadzajuciDoklad is still 0. The
                            ' document is recalculated and committed, its fields are written while
                            ' AplikacnaLogikaVypnuta is True, and then it is recalculated and
                            ' committed again.
                            CType(AktualnyDoklad, tDokladPEVE).Prepocet()
                            Uow.CommitChanges()
                            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True

                            ' A negative total, taken after the first recalculation, marks the
                            ' document as Dobropis.
                            If CType(AktualnyDoklad, tDoklad).Celkom < 0 Then
                                CType(AktualnyDoklad, tDoklad).Dobropis = True
                            End If

                            ' Cislo gets the delivery-note number (0 when empty), CisloFa the
                            ' invoice number, and both CisloKV and VS the invoice number text.
                            CType(AktualnyDoklad, tDokladFS).Cislo = SuaCisloSD
                            CType(AktualnyDoklad, tDokladFS).CisloFa = PredchadzajuciDoklad
                            CType(AktualnyDoklad, tDokladPEVE).CisloKV = CisloDokladu
                            CType(AktualnyDoklad, tDokladPEVE).VS = CisloDokladu
                            CType(AktualnyDoklad, tDokladFS).DatumSplatnosti = DatumKV

                            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = False

                            CType(AktualnyDoklad, tDokladPEVE).Prepocet()
                            Uow.CommitChanges()
                        End If
                        '' nastavenie predchdzajuceho dokladu a noveho neskor pri vytvoreni hlavicky

                        SuaCisloSD = 0
                        ' Index 32 holds the delivery-note number; when it is empty SuaCisloSD
                        ' stays 0. Validation ensured it is empty or an Integer.
                        If Stlpce(32) <> String.Empty Then
                            SuaCisloSD = Integer.Parse(Stlpce(32))
                        End If

                        ' The invoice number at index 1 is kept as an Integer for the
                        ' number-change test and as text for CisloKV and VS.
                        PredchadzajuciDoklad = CType(Stlpce(1), Integer)
                        CisloDokladu = Stlpce(1)

                        ' DatumKV is the due date from index 5, written to the document when it is
                        ' finished.
                        DatumKV = DateTime.ParseExact(Stlpce(5), "dd.MM.yyyy", Nothing)
                        ' This VS from index 2 is only shown in progress; the document's VS gets
                        ' the invoice number.
                        VS = Stlpce(2).Trim
                        ' Both branches call the same builder, so CheckEditFajkaKatalog does not
                        ' change what is created. The builder returns Nothing for an invoice
                        ' already present for the same organization, or when no main bank account
                        ' is set. In that case the following R02 lines are ignored and no
                        ' finishing happens for this header.
                        If CheckEditFajkaKatalog.Checked Then
                            AktualnyDoklad = VytvorHlavickuTxtFaktura(ria, Stlpce, Uow)
                        Else
                            ' Vytvorenie dokladu
                            AktualnyDoklad = VytvorHlavickuTxtFaktura(ria, Stlpce, Uow)
                        End If
                    Case "R02"
                        AplikaciaWin.AktualizujProgress(String.Format("{0} {1} {2}: {3}/{4}", CisloDokladu, VS, Stlpce(1).Trim, PocitacRiadkov, PocetZaznamov), String.Empty, String.Empty, PocitacRiadkov, False, False)
                        ' Kontrola či uz bool hlavička vytvorená, neobsahuje chyby (niektore ju maju prazdnu)
                        If Not CType(AktualnyDoklad, tDokladVE) Is Nothing Then
                            ' Spracovanie riadku záznamu - položky dokladu
                            VytvorPolozkuTxtFaktura(ria, AktualnyDoklad, Uow)
                        End If

                End Select
            End If
        Next

        ' After the loop, the last document is finished with the same steps, since no later R01
        ' triggers it.
        If Not CType(PredchadzajuciDoklad, Integer) = 0 And Not CType(AktualnyDoklad, tDokladPEVE) Is Nothing Then
            '' zapis celeho dokladu - pre fakturu
            ' prepocet vysledku faktura
            CType(AktualnyDoklad, tDokladPEVE).Prepocet()
            Uow.CommitChanges()

            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            If CType(AktualnyDoklad, tDoklad).Celkom < 0 Then
                CType(AktualnyDoklad, tDoklad).Dobropis = True
            End If

            CType(AktualnyDoklad, tDokladFS).Cislo = SuaCisloSD
            CType(AktualnyDoklad, tDokladFS).CisloFa = PredchadzajuciDoklad
            CType(AktualnyDoklad, tDokladPEVE).CisloKV = CisloDokladu
            CType(AktualnyDoklad, tDokladPEVE).VS = CisloDokladu
            CType(AktualnyDoklad, tDokladFS).DatumSplatnosti = DatumKV
            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = False

            CType(AktualnyDoklad, tDokladPEVE).Prepocet()
            Uow.CommitChanges()

        End If
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return result
    End Function

    ''' <summary>
    ''' Follows the same flow as VytvorDokladTxtFaktura for the T00 layout, using tDokladPE
    ''' documents, VytvorHlavickuTxtFakturaPE and VytvorPolozkuTxtFakturaPE. There is no prior
    ''' validation, each field is read by splitting the line again, and the delivery-note number
    ''' sits at index 20. Always returns True.
    ''' </summary>
    Private Function VytvorDokladTxtFakturaPE(ByVal pSubor As FileInfo, ByVal Obsah As String, Uow As UnitOfWorkEcoSun) As Boolean
        Dim result As Boolean = True
        Dim PocetZaznamov As Integer
        PocetZaznamov = Retazce.PocetVyskytov(Obsah, vbCr)
        If PocetZaznamov = 0 Then
            PocetZaznamov = Retazce.PocetVyskytov(Obsah, vbLf) - 1
        End If

        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, PocetZaznamov.ToString, -1, True, False)
        Dim PocitacRiadkov As Integer
        Dim AktualnyDoklad As tDokladPE = Nothing
        Dim PredchadzajuciDoklad As Integer
        PredchadzajuciDoklad = 0
        Dim SuaCisloSD As Integer = 0
        Dim VS As String = ""
        Dim DatumKV As Date
        Dim CisloDokladu As String = ""
        PocitacRiadkov = 0

        For Each ria As String In Obsah.Split(CType(vbLf, Char))
            ria = ria.Trim(vbCrLf.ToCharArray)
            PocitacRiadkov = PocitacRiadkov + 1
            If ria = "" Then
                Dim Bla As String = "bbb"
            Else
                Select Case ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(0)
                    Case "R00"
                        Continue For
                    Case "R01"
                        AplikaciaWin.AktualizujProgress(String.Format("{0} {1}: {2}/{3}", ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(1), ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(2).Trim, PocitacRiadkov, PocetZaznamov), String.Empty, String.Empty, PocitacRiadkov, False, False)

                        ' == zapis poslednaeho riadkov predchadzajuceho dokladu - pre fakturu/ doplnene pre katalog
                        ' prepocet vysledku faktura
                        If CType(ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(1), Integer) = 0 Then
                            ' A header whose invoice number is 0 is passed over without finishing
                            ' or opening a document. AktualnyDoklad stays as it was, so the R02
                            ' lines after it go to the previous document. A non-numeric or empty
                            ' number throws here.
                            Continue For
                        End If

                        ' The finishing steps match the T01 version: recalculate and commit, write
                        ' the number fields while AplikacnaLogikaVypnuta is set, mark Dobropis on
                        ' a negative total, then recalculate and commit again.
                        If Not CType(PredchadzajuciDoklad, Integer) = 0 And Not CType(AktualnyDoklad, tDokladPE) Is Nothing And PredchadzajuciDoklad <> CInt(ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(1)) Then

                            CType(AktualnyDoklad, tDokladPE).Prepocet()
                            Uow.CommitChanges()
                            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True

                            If CType(AktualnyDoklad, tDoklad).Celkom < 0 Then
                                CType(AktualnyDoklad, tDoklad).Dobropis = True
                            End If

                            CType(AktualnyDoklad, tDokladFS).Cislo = SuaCisloSD
                            CType(AktualnyDoklad, tDokladFS).CisloFa = PredchadzajuciDoklad
                            CType(AktualnyDoklad, tDokladPEVE).CisloKV = CisloDokladu
                            CType(AktualnyDoklad, tDokladPEVE).VS = CisloDokladu
                            CType(AktualnyDoklad, tDokladFS).DatumSplatnosti = DatumKV

                            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = False

                            CType(AktualnyDoklad, tDokladPE).Prepocet()
                            Uow.CommitChanges()
                        End If
                        '' nastavenie predchdzajuceho dokladu a noveho neskor pri vytvoreni hlavicky

                        SuaCisloSD = 0
                        ' Index 20 holds the delivery-note number in this layout; when it is empty
                        ' SuaCisloSD stays 0, and any other text must be numeric for CType.
                        If ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(20) = "" Then
                        Else
                            SuaCisloSD = CType(ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(20), Integer)
                        End If

                        PredchadzajuciDoklad = CType(ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(1), Integer)
                        CisloDokladu = ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(1)
                        ' Index 5 must be in dd.MM.yyyy form, or ParseExact throws, since nothing
                        ' validated it beforehand.
                        DatumKV = DateTime.ParseExact(ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(5), "dd.MM.yyyy", Nothing)
                        VS = ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(2).Trim
                        If CheckEditFajkaKatalog.Checked Then
                            AktualnyDoklad = VytvorHlavickuTxtFakturaPE(ria, Uow)
                        Else
                            ' Vytvorenie dokladu
                            AktualnyDoklad = VytvorHlavickuTxtFakturaPE(ria, Uow)
                        End If
                    Case "R02"
                        ' Progress shows PredchadzajuciDoklad here; it holds the same invoice
                        ' number as CisloDokladu.
                        AplikaciaWin.AktualizujProgress(String.Format("{0} {1} {2}: {3}/{4}", PredchadzajuciDoklad, VS, ria.Split(CType(vbCr, Char))(0).Split(CType(vbTab, Char))(1).Trim, PocitacRiadkov, PocetZaznamov), String.Empty, String.Empty, PocitacRiadkov, False, False)
                        ' Kontrola či uz bool hlavička vytvorená, neobsahuje chyby (niektore ju maju prazdnu)
                        If Not CType(AktualnyDoklad, tDokladPE) Is Nothing Then
                            ' Spracovanie riadku záznamu - položky dokladu
                            VytvorPolozkuTxtFakturaPE(ria, AktualnyDoklad, Uow)
                        End If

                End Select
            End If
        Next

        ' The last document is finished after the loop, as in the T01 version.
        If Not CType(PredchadzajuciDoklad, Integer) = 0 And Not CType(AktualnyDoklad, tDokladPE) Is Nothing Then
            '' zapis celeho dokladu - pre fakturu
            ' prepocet vysledku faktura

            CType(AktualnyDoklad, tDokladPE).Prepocet()
            Uow.CommitChanges()
            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = True

            If CType(AktualnyDoklad, tDoklad).Celkom < 0 Then
                CType(AktualnyDoklad, tDoklad).Dobropis = True
            End If

            CType(AktualnyDoklad, tDokladFS).Cislo = SuaCisloSD
            CType(AktualnyDoklad, tDokladFS).CisloFa = PredchadzajuciDoklad
            CType(AktualnyDoklad, tDokladPEVE).CisloKV = CisloDokladu
            CType(AktualnyDoklad, tDokladPEVE).VS = CisloDokladu
            CType(AktualnyDoklad, tDokladFS).DatumSplatnosti = DatumKV
            CType(AktualnyDoklad, XPObjectObneDor).AplikacnaLogikaVypnuta = False

            CType(AktualnyDoklad, tDokladPE).Prepocet()
            Uow.CommitChanges()
        End If
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return result
    End Function

    ''' <summary>
    ''' Builds the tDokladVE for one R01 line, finding or creating the partner organization first.
    ''' Returns Nothing when an invoice with the same VS exists for that organization, or when the
    ''' own organization has no main bank account. Indexes used: 1 number, 2 name, 3 ICO, 4 and 5
    ''' dates, 15 amount, 18 kind, 24 to 27 address and tax number.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ria As String, ByVal Stlpce As String(), Uow As UnitOfWorkEcoSun) As tDokladVE
        Dim TntUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        Dim FakturacnaAutomat As Boolean
        Dim TypOrganizacie As EnumTypPartnera
        ' Kontrola - existuju organizácia, platiteľ a príjemca - ak nie založiť
        Dim Organizacia As tOrganizacia = Nothing
        Dim platitelId As Guid
        ' The partner is matched by ICO when index 3 is filled, otherwise by the name from index
        ' 2.
        If Stlpce(3) <> "" Then
            Organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "ICO"), Stlpce(3)))
        Else
            Organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Nazov"), Stlpce(2)))
        End If

        ' A new partner gets one address that serves as both its billing and postal address.
        If Organizacia Is Nothing Then
            Organizacia = New tOrganizacia(Uow)
            Organizacia.Nazov = Stlpce(2)
            Organizacia.ICO = Stlpce(3)
            Organizacia.DIC = Stlpce(27)
            Dim Adresa As New tAdresa(Uow)
            Adresa.Ulica = Stlpce(24)
            Adresa.PSC = Stlpce(25)
            Adresa.Mesto = Stlpce(26)
            Dim Stat As tStat = Nothing
            Dim SkratkaStat As String = ""
            ' SkratkaStat is always empty here, so the country code is always "SK". A filled index
            ' 27 sets ICDPH to "SK" plus that value; for example "1234567890" becomes
            ' "SK1234567890".
            If SkratkaStat.IsEmpty Then
                SkratkaStat = "SK"
                If Stlpce(27) = "" Then
                Else
                    Organizacia.ICDPH = "SK" + Stlpce(27)
                End If
            End If

            ' If no "SK" country is found, the address is left without a country instead of
            ' failing.
            Stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), SkratkaStat))
            If Stat Is Nothing Then
                ' Chyba - nenašiel sa štát adresy organizácie
                Adresa.Stat = Nothing
            Else
                Adresa.Stat = Stat
            End If
            Organizacia.FakturacnaAdresa = Adresa
            Organizacia.PostovaAdresa = Adresa
            Organizacia.Adresy.Add(Adresa)
            Organizacia.TypPartnera = EnumTypPartnera.Obchodny
            ' An empty ICO marks the partner as Fyzický; otherwise it is PravnickaOsoba.
            If Organizacia.ICO.IsEmpty Then
                Organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
            Else
                Organizacia.PravnySubjekt = EnumPravnySubjekt.PravnickaOsoba
            End If
        Else
            ' For an existing partner only a filled index 27 changes anything, overwriting ICDPH
            ' and DIC; an empty field keeps the stored values.
            If Stlpce(27) = "" Then
            Else
                Organizacia.ICDPH = "SK" + Stlpce(27)
                Organizacia.DIC = Stlpce(27)
            End If
        End If

        Dim Doklad As tDokladVE
        ' The duplicate test compares VS with the raw text of index 1 together with the
        ' organization. A match returns Nothing, so an invoice already present for that partner is
        ' not created again.
        Doklad = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ? and {1}=? ", "VS", "Organizacia"), Stlpce(1), Organizacia))
        If Not Doklad Is Nothing Then
            Return Nothing
        End If
        Doklad = New tDokladVE(Uow)

        Doklad.Oid = Guid.NewGuid
        Doklad.FA = True
        If Stlpce(32) = "" Then
        Else
        End If
        ' CisloFa, CisloKV and VS all come from index 1; VytvorDokladTxtFaktura writes them again
        ' when finishing.
        Doklad.CisloFa = CType(Stlpce(1), Integer)
        Doklad.CisloKV = Stlpce(1)
        Doklad.VS = Stlpce(1)

        Doklad.Organizacia = Organizacia
        Doklad.OrganizaciaNazov = Organizacia.Nazov
        Doklad.ICDPH = Organizacia.ICDPH
        If Organizacia.FakturacnaAdresa IsNot Nothing Then
            Doklad.FakturacnaAdresa = Doklad.Organizacia.FakturacnaAdresa
        End If

        ' Index 4 fills Datum, DatumDanPln and DatumV alike, and index 5 fills DatumSplatnosti.
        Doklad.Datum = DateTime.ParseExact(Stlpce(4), "dd.MM.yyyy", Nothing)
        Doklad.DatumDanPln = DateTime.ParseExact(Stlpce(4), "dd.MM.yyyy", Nothing)
        Doklad.DatumV = DateTime.ParseExact(Stlpce(4), "dd.MM.yyyy", Nothing)
        Doklad.DatumSplatnosti = DateTime.ParseExact(Stlpce(5), "dd.MM.yyyy", Nothing)

        Dim TypDokladuId As Guid
        ' Index 18 picks the document type from one of three form lookups: "OF" uses the first,
        ' "zOF" the EU one, and anything else the EUmimo one. The chosen lookup must hold a
        ' tDokladTyp, because its Oid is read directly.
        Select Case Stlpce(18)
            Case "OF"
                TypDokladuId = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Case "zOF"
                TypDokladuId = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
            Case Else
                TypDokladuId = CType(Me.BLookUpEditTypDokladuEUmimo.EditValue, tDokladTyp).Oid
        End Select


        ' The type is loaded again by Oid inside this unit of work, so the document gets an object
        ' from the same unit. If none is found, the type with Kod "200-00" is used.
        Dim TypDokladu As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))
        If TypDokladu Is Nothing Then
            TypDokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
        End If

        ' The own organization's main bank account is loaded into this unit of work by key.
        ' Without one, the user gets an Info.Zakaz message and no document is returned.
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet IsNot Nothing Then
            Doklad.VlastnyBU = Uow.GetObjectByKey(Of tBankovyUcet)(Uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet.Oid)
        Else
            Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Return Nothing
        End If
        Doklad.Typ = TypDokladu
        Doklad.FA = True
        ' DL follows whether Cislo is 0 at this point; this method does not assign Cislo itself.
        If Doklad.Cislo = 0 Then
            Doklad.DL = False
        Else
            Doklad.DL = True
        End If

        ' Index 15 goes through Retazce.ChrTran with "." and "," before Convert.ToDecimal, which
        ' parses with the current culture. A non-zero amount adds a correction item through
        ' VytvorPolozkuTxtKorekcia.
        If Convert.ToDecimal(Retazce.ChrTran(Stlpce(15), ".", ",")) <> 0 Then
            VytvorPolozkuTxtKorekcia(ria, Doklad, Uow)
        End If
        ' The document is returned unfinished; its numbering, Dobropis flag and commits happen in
        ' VytvorDokladTxtFaktura.
        Return Doklad
    End Function

End Class
End Namespace
