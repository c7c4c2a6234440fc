' Imports semicolon-separated CSV files from a chosen directory into tDennikDoklad documents with
' tDennik entries. ImportSpusti walks the top-level *.csv files and calls ImportCSV for each one.
' ImportCSV groups consecutive lines that share the first field into one document, commits each
' group before the next starts, and moves the finished file into a Zaloha subdirectory.
' VytvorHlavickuXmlDennik finds or creates the document and its tDruhUctDokladu kind.
' VytvorPolozky4XmlDennik turns each detail line into four entries, with accounts derived through
' UcetAnn and fixed rules on the tHS record, while the form supplies, validates and reports on the
' directory.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class ImportIneXstation_Den
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' These fields are filled only by the constructor that takes arguments; the parameterless
    ''' designer constructor leaves them at their defaults.
    ''' </summary>
    Private opakovane As String
    Private lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor
    Private ParZatazenkaP As String
    Dim ZatazenkyCisla As Long
    Private llDruhUctDokladu As tDruhUctDokladu
    Private ppTextNavrat As String = ""

    ''' <summary>
    ''' Parameterless constructor for the designer; it runs neither InitValues nor the default
    ''' directory setup, so the type lookup stays unbound.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Stores the arguments, takes the main form's icon when a main form exists, fills the document
    ''' type lookup and proposes a default import directory from the settings.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = 0
        lObjektImportu = objektImportu

        ' Add any initialization after the InitializeComponent() call.
        If ObneDor.Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
        End If
        InitValues()

        ' A separate unit of work is used only to read the global settings; the default directory
        ' is the configured ZatazenkaCesta with an \out subfolder appended.
        Dim uoweco As New UnitOfWorkEcoSun(AplikaciaData)

        BButtonEditAdresar.Text = uoweco.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    Private Sub InitValues()
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        ' Only document types whose related TypPohybu has Kod 203 or 204 are offered in the
        ' lookup.
        Dim xpcTD As New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 203 or TypPohybu.Kod = 204"))
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpcTD, "Oid", {"Kod", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks the directory editor before an import; on the first failing check it shows a blocking
    ''' message, moves focus back to the editor and returns False, so the import never starts with
    ''' an empty or missing path.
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
    ''' Imports every *.csv file directly in pAdresar, without searching subdirectories, and returns
    ''' True only when each file succeeded. pTextNavrat collects the message of each failing file,
    ''' one per line, followed by the count of successful files; with one of three files failing it
    ''' holds that file's message, a blank line and a count of 2. Messages of successful files are
    ''' not kept.
    ''' </summary>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lOk As Boolean = True
        Dim lAdresarImport As System.IO.DirectoryInfo
        Dim LAdresarZaloha As System.IO.DirectoryInfo
        Dim lSubory() As System.IO.FileInfo
        Dim lNazovSuboru As String = String.Empty
        Dim lPocetSpracovanych As Integer
        '------------------------------------

        pTextNavrat = String.Empty
        lAdresarImport = New System.IO.DirectoryInfo(pAdresar)
        ' Processed files are moved into a Zaloha subdirectory of the import directory, which must
        ' exist or be creatable before any file is read.
        LAdresarZaloha = New System.IO.DirectoryInfo(System.IO.Path.Combine(lAdresarImport.FullName, "Zaloha"))
        '------------------------------------
        '----------------------------------------
        '----------------------------------------
        If Not Fw.Base.Subory.AdresarKontrola(lAdresarImport.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresarImport.FullName}"" neexistuje!"
            Return False
        End If
        '----------------------------------------
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(LAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{LAdresarZaloha.FullName}""!"
            Return False
        End If
        '----------------------------------------
        lSubory = lAdresarImport.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        ' A directory without CSV files counts as a failure, so the caller shows a blocking
        ' message instead of a zero count.
        If lSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresarImport.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If
        For Each iSubor In lSubory
            lNazovSuboru = String.Empty
            ' ImportCSV reports through its ByRef argument; a failure on one file does not stop
            ' the loop, so later files are still imported.
            If Not ImportCSV(iSubor, lAdresarImport, LAdresarZaloha, lNazovSuboru) Then
                pTextNavrat = ($"{pTextNavrat}{lNazovSuboru}{vbNewLine}")
                lOk = False
            Else
                lPocetSpracovanych += 1
            End If
        Next
        pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lPocetSpracovanych}."
        ' Trimming removes the leading line break left when no file failed, so the text then
        ' starts with the count line.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return lOk
    End Function
    ''' <summary>
    ''' Imports one file: reads it whole, splits it into lines, groups consecutive lines that share
    ''' the first semicolon field into one tDennikDoklad, adds four tDennik entries per detail line
    ''' and commits each group before the next starts. On success the file is moved to pZaloha and
    ''' pTextNavrat names the new location; a missing, unreadable or empty file returns False before
    ''' any database work. Exceptions thrown while parsing lines are not caught here.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lOk As Boolean = True

        Dim lPocetRiadkov As Integer
        Dim lObsahSuboruVstup As String
        Dim lSuborZaloha As FileInfo
        Dim lSuborImport As FileInfo
        Dim outu As UnitOfWorkEcoSun
        Dim hlavicka As tDennikDoklad
        Dim Denny As tDennik
        Dim hs As tHS
        Dim pocitadlo As Integer = 0
        Dim PomocPC As Integer = 0
        Dim pZatazenka As String
        Dim polojeano As Boolean
        Dim pRadyImportu As String()
        Dim cisloInt As String

        pTextNavrat = String.Empty

        '-----------------------------------------------------
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lSuborImport = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        '----------------------------------------
        If Not lSuborImport.Exists Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neexistuje!"
            Return False
        End If
        '-------------------------   
        Try
            ' Any read error is turned into empty content, so it is reported with the same message
            ' as an empty file.
            lObsahSuboruVstup = Fw.Base.Subory.FileToStr(lSuborImport.FullName)
        Catch
            lObsahSuboruVstup = String.Empty
        End Try
        If lObsahSuboruVstup.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If
        '----------------------------------------   
        lPocetRiadkov = Fw.Base.Retazce.PocetVyskytov(lObsahSuboruVstup, Chr(13))
        If lPocetRiadkov = 0 Then
            lPocetRiadkov = Fw.Base.Retazce.PocetVyskytov(lObsahSuboruVstup, vbLf)
            If lPocetRiadkov < 1 Then
                lPocetRiadkov = 5
            End If
        End If
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)
        ' One unit of work holds all documents of this file; because it is committed per group,
        ' groups committed before a later exception stay saved.
        outu = New UnitOfWorkEcoSun(AplikaciaData)
        hlavicka = Nothing
        Denny = Nothing

        hs = Nothing

        pZatazenka = ""

        ' Splits on CR first; if the content has no CR the split yields one element and line feeds
        ' are used instead. In CRLF files each piece after the first starts with LF, which the
        ' Trim below removes.
        pRadyImportu = lObsahSuboruVstup.Split(Chr(13))
        If pRadyImportu.Count = 1 Then
            pRadyImportu = lObsahSuboruVstup.Split(Chr(10))
        End If
        cisloInt = ""
        For Each Rady As String In pRadyImportu
            Rady = Rady.Trim(vbCrLf.ToCharArray)

            If Rady = "" Then
                Continue For
            End If

            pocitadlo += 1
            ' Once the counter passes the total it is set back to total minus one, so with a total
            ' of 5 the later lines alternate between 4/5 and 5/5.
            If pocitadlo > lPocetRiadkov Then
                pocitadlo = lPocetRiadkov - 1
            End If
            If pocitadlo < 1 Then
                pocitadlo = 1
            End If
            Dim xx As String

            ' Every non-empty line needs at least six semicolon-separated fields; a shorter line
            ' throws IndexOutOfRangeException while this progress text is built.
            xx = $"X-station {pocitadlo}/{lPocetRiadkov}: {Rady.Split(";")(0)} {Rady.Split(";")(1)} {Rady.Split(";")(3)} {Rady.Split(";")(4)} {Rady.Split(";")(5)} "
            Fw.Win.AplikaciaWin.AktualizujProgress(xx, String.Empty, String.Empty, pocitadlo, False, False)

            ' Lines with an empty first field are skipped entirely, neither closing the current
            ' group nor adding entries.
            If Rady.Split(";")(0) = "" Then
            Else
                ' A change of the first field closes the previous document: Prepocet recalculates
                ' it, AplikacnaLogikaVypnuta is set before CisloDokladu is reassigned, and the
                ' group is committed.
                If pZatazenka <> Rady.Split(";")(0) Then
                    If hlavicka IsNot Nothing Then
                        hlavicka.Prepocet()
                        hlavicka.AplikacnaLogikaVypnuta = True
                        hlavicka.CisloDokladu = cisloInt
                        outu.CommitChanges()
                    End If
                    pZatazenka = Rady.Split(";")(0)
                    ' No match leaves hs Nothing, and reading hs.CisloExtUcto two lines below then
                    ' throws.
                    hs = outu.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.CisloExtUcto)} = ?", Rady.Split(";")(0)))
                    ' Built the same way as the number in VytvorHlavickuXmlDennik: last two digits
                    ' of the year from field 3, then CisloExtUcto, then field 1 zero-padded and
                    ' cut to its last four characters. A year ending in 23, CisloExtUcto 105 and
                    ' field 1 = 7 give 231050007; field 1 = 12345 would keep only 2345.
                    cisloInt = Convert.ToDateTime(Rady.Split(";")(3)).Year().ToString.Substring(2, 2)
                    cisloInt &= hs.CisloExtUcto
                    cisloInt &= ("0000" & Rady.Split(";")(1)).Substring(("0000" & Rady.Split(";")(1)).Length - 4, 4)
                    hlavicka = VytvorHlavickuXmlDennik(outu, Rady)
                    If hlavicka IsNot Nothing Then
                        ' A line whose field 4 is Celkom creates or reuses the document but adds
                        ' no entries; entry positions start at 1 and each further detail line
                        ' takes the next block of four (1-4, 5-8, ...).
                        If (Rady.Split(";")(4) <> "Celkom") Then
                            PomocPC = 1
                            VytvorPolozky4XmlDennik(PomocPC, outu, Rady, hlavicka)
                        End If

                    End If

                Else
                    pZatazenka = Rady.Split(";")(0)
                    If (Rady.Split(";")(4) <> "Celkom") Then
                        PomocPC += 4
                        VytvorPolozky4XmlDennik(PomocPC, outu, Rady, hlavicka)
                    End If


                End If

            End If


        Next

        '------------------------------------------------------
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' The last group has no following key change, so it is closed and committed here.
        If hlavicka IsNot Nothing Then
            hlavicka.Prepocet()
            hlavicka.AplikacnaLogikaVypnuta = True
            hlavicka.CisloDokladu = cisloInt
            outu.CommitChanges()
        End If
        ' Any older copy in the backup directory is deleted first because MoveTo does not
        ' overwrite; a failed move returns False even though the data are already committed.
        Fw.Base.Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            lSuborImport.MoveTo(lSuborZaloha.FullName)
            pTextNavrat = $"Súbor presunutý do ""{lSuborZaloha.FullName}""."
        Catch
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lOk = False
        End Try
        Return lOk
    End Function

    ''' <summary>
    ''' Finds or creates the tDennikDoklad for a group's first line and returns Nothing when no tHS
    ''' matches field 0. Its kind is the tDruhUctDokladu whose Druh is ID, the first two characters
    ''' of the tHS Nazov and the suffix from DruhDokladuXstation; a Nazov starting with Ab and
    ''' CisloExtUcto 105 give IDAbTL. Nazov must have at least two characters.
    ''' </summary>
    Private Function VytvorHlavickuXmlDennik(ByVal louw As UnitOfWorkEcoSun, ByVal pRia As String) As tDennikDoklad
        Dim lHlavicka As tDennikDoklad = Nothing
        Dim rHs As tHS
        Dim lDruhDoklad As String
        Dim lCisloDokladu As String

        rHs = louw.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.CisloExtUcto)} = ?", pRia.Split(";")(0)))
        If rHs Is Nothing Then Return lHlavicka
        lDruhDoklad = "ID" & rHs.Nazov.Substring(0, 2) & DruhDokladuXstation(rHs)

        Dim naozaan As tDruhUctDokladu = louw.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse($"{NameOf(tDruhUctDokladu.Druh)} = ?", lDruhDoklad))
        ' A missing kind is created and committed in its own unit of work, then loaded again
        ' through louw so the document refers to an object of its own session.
        If naozaan Is Nothing Then
            Using UOW2 As New UnitOfWorkEcoSun(louw.AplikaciaData)
                naozaan = New tDruhUctDokladu(UOW2)
                naozaan.Druh = lDruhDoklad
                naozaan.Nazov = lDruhDoklad
                ' The mask is RR, CisloExtUcto and CCCC, the same layout of two, variable and four
                ' characters as lCisloDokladu below.
                naozaan.Maska = "RR" & rHs.CisloExtUcto & "CCCC"
                UOW2.CommitChanges()
            End Using
            naozaan = louw.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse($"{NameOf(tDruhUctDokladu.Druh)} = ?", lDruhDoklad))
        End If

        lCisloDokladu = ""
        Dim pDatum As Date = Convert.ToDateTime(pRia.Split(";")(3))
        lCisloDokladu = pDatum.Year.ToString.Substring(2, 2)
        lCisloDokladu &= rHs.CisloExtUcto
        lCisloDokladu &= ("0000" & pRia.Split(";")(1)).Substring(("0000" & pRia.Split(";")(1)).Length - 4, 4)

        ' An existing document with the same number and kind is reused, so importing a group whose
        ' document already exists adds entries to it instead of creating a second one.
        lHlavicka = louw.FindObject(Of tDennikDoklad)(CriteriaOperator.Parse("" & NameOf(tDennikDoklad.CisloDokladu) & "= ? And (" & NameOf(tDennikDoklad.DruhDokladu) & "." & NameOf(tDruhUctDokladu.Druh) & " = ?) ", CLng(lCisloDokladu), lDruhDoklad))

        If lHlavicka Is Nothing Then
            lHlavicka = New tDennikDoklad(louw)
            lHlavicka.Oid = Guid.NewGuid
            lHlavicka.DruhDokladu = naozaan

            lHlavicka.Datum = Convert.ToDateTime(pRia.Split(";")(3))
            ' The date from field 3 is replaced at once: the final Datum is field 2 plus one month
            ' minus one day, so a field-2 value on the 1st of a 30-day month gives the 30th of
            ' that month.
            lHlavicka.Datum = Convert.ToDateTime(pRia.Split(";")(2)).AddMonths(1).AddDays(-1)

            lHlavicka.CisloDokladu = CLng(lCisloDokladu)
        End If

        Return lHlavicka
    End Function

    ''' <summary>
    ''' Adds four entries for one detail line in two balanced pairs: field 5 as debit on iUcetIn and
    ''' credit on iUcetOut, then field 6 as debit on iUcetPredaj, with the HS link from field 0, and
    ''' credit on iUcetIn. Positions run from lPocitadloPoloziek to lPocitadloPoloziek + 3.
    ''' </summary>
    Private Sub VytvorPolozky4XmlDennik(ByVal lPocitadloPoloziek As Integer, ByVal louw As UnitOfWorkEcoSun, ByVal pRia As String, ByVal lDennikHlavicka As tDennikDoklad)
        Dim rScht As tHS = Nothing
        Dim Ucet As String
        Dim iUcetIn As String
        Dim iUcetOut As String

        Dim iUcetPredaj As String

        Dim Md As Decimal
        Dim dal As Decimal

        ' rScht must exist, and its Nazov (at least two characters) and numeric Cislo feed every
        ' account number below.
        rScht = louw.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.CisloExtUcto)} = ?", pRia.Split(";")(0)))

        Ucet = UcetAnn(pRia.Split(";")(4))

        ' iUcetIn is 132, two characters of the Nazov and the UcetAnn code; lines whose field 4
        ' contains ialni or obaly 0% get fixed accounts for Cislo 0001 and 0004.
        iUcetIn = "132" & rScht.Nazov.Substring(0, 2) & Ucet
        If pRia.Split(";")(4).Contains("ialni") Or pRia.Split(";")(4).Contains("obaly 0%") Then
            If rScht.Cislo = "0001" Then
                iUcetIn = "1321001"
            End If
            If rScht.Cislo = "0004" Then
                iUcetIn = "132400"
            End If
        End If

        ' CInt drops leading zeros, so Cislo 0007 on an ordinary line gives 131 + 7 + 0 = 13170,
        ' while special lines end in 01. Cislo 0001 is always overridden afterwards, and 0022 is
        ' overridden for ialni lines.
        iUcetOut = "131" & CInt(rScht.Cislo).ToString & If(pRia.Split(";")(4).Contains("ialni") Or pRia.Split(";")(4).Contains("obaly 0%"), "01", "0")
        If rScht.Cislo = "0001" Then
            If pRia.Split(";")(4).Contains("obaly 0%") Then
                iUcetOut = "1311001"
            Else
                iUcetOut = "13110"
            End If
        End If
        If rScht.Cislo = "0022" Then
            If pRia.Split(";")(4).Contains("ialni") Then
                iUcetOut = "32512"
            End If
        End If
        ' The sale account is 504 followed by the UcetAnn code, e.g. 504702 for a Cukrov line; the
        ' special lines use 395100 instead.
        iUcetPredaj = "504" & Ucet
        If pRia.Split(";")(4).Contains("ialni") Or pRia.Split(";")(4).Contains("obaly 0%") Then
            iUcetPredaj = "395100"
        End If

        Dim Polozka As tDennik = Nothing
        ' Dots are replaced with commas before CDec, so the conversion relies on the current
        ' culture using a comma as decimal separator; 12.50 becomes 12,50 first.
        Polozka = VytvorPolozkuXmlDennik(louw, lDennikHlavicka, lPocitadloPoloziek, CDec(Fw.Base.Retazce.ChrTran(pRia.Split(";")(5), ".", ",")), 0, "Prijem na sklad - " & pRia.Split(";")(4), "", iUcetIn)

        If Polozka IsNot Nothing Then
            lDennikHlavicka.Polozky.Add(Polozka)
        End If
        Polozka = VytvorPolozkuXmlDennik(louw, lDennikHlavicka, lPocitadloPoloziek + 1, 0, CDec(Fw.Base.Retazce.ChrTran(pRia.Split(";")(5), ".", ",")), "Príjem na sklad - " & pRia.Split(";")(4), "", iUcetOut)
        If Polozka IsNot Nothing Then
            lDennikHlavicka.Polozky.Add(Polozka)
        End If
        Polozka = VytvorPolozkuXmlDennik(louw, lDennikHlavicka, lPocitadloPoloziek + 2, CDec(Fw.Base.Retazce.ChrTran(pRia.Split(";")(6), ".", ",")), 0, "Predany tovar - " & pRia.Split(";")(4), pRia.Split(";")(0), iUcetPredaj)
        If Polozka IsNot Nothing Then
            lDennikHlavicka.Polozky.Add(Polozka)
        End If
        Polozka = VytvorPolozkuXmlDennik(louw, lDennikHlavicka, lPocitadloPoloziek + 3, 0, CDec(Fw.Base.Retazce.ChrTran(pRia.Split(";")(6), ".", ",")), "Predaný tovar - " & pRia.Split(";")(4), "", iUcetIn)

        If Polozka IsNot Nothing Then
            lDennikHlavicka.Polozky.Add(Polozka)
        End If

    End Sub

    ''' <summary>
    ''' Builds one tDennik in louw: it copies the date from the document and rounds amounts to two
    ''' places with Math.Round's default banker's rounding (1.005 becomes 1.00). HS and Ucet are
    ''' looked up by code and stay Nothing when the code is empty or not found. Poznamka2 reads like
    ''' Účet:13170. or Účet:504702, HS:105.; the caller adds the entry to Polozky.
    ''' </summary>
    Private Function VytvorPolozkuXmlDennik(ByVal louw As UnitOfWorkEcoSun, ByVal lDennikHlavicka As tDennikDoklad, ByVal lporcis As Integer,
                                            ByVal lMD As Decimal, lDal As Decimal, lPozn As String,
                                            lHSden As String, lUcet As String) As tDennik
        Dim lPolozka As tDennik = Nothing

        ' lPolozka is always Nothing at this point, so every call creates a new entry.
        If lPolozka Is Nothing Then
            lPolozka = New tDennik(louw)
            lPolozka.Oid = Guid.NewGuid

            lPolozka.DennikDoklad = lDennikHlavicka
            lPolozka.Datum = lDennikHlavicka.Datum
            lPolozka.PC = lporcis
            lPolozka.Poznamka = lPozn
            lPolozka.Poznamka2 = "Účet:" & lUcet & If(lHSden.IsEmpty, ".", ", HS:" & lHSden & ".")
            lPolozka.MaDat = Math.Round(lMD, 2)
            lPolozka.Dal = Math.Round(lDal, 2)
            lPolozka.HS = If(lHSden.IsEmpty, Nothing, louw.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.CisloExtUcto)} = ?", lHSden)))
            lPolozka.Ucet = If(lUcet.IsEmpty, Nothing, louw.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", lUcet)))
        End If
        Return lPolozka
    End Function

    ''' <summary>
    ''' Maps the tHS CisloExtUcto to the suffix of the document kind: codes 100 to 128 have their
    ''' own suffix (101 and 116 share ST), and anything else gets AA. The match is on the exact
    ''' string, so 0105 does not match 105.
    ''' </summary>
    Private Function DruhDokladuXstation(ByVal lHS As tHS) As String
        DruhDokladuXstation = "AA"

        Select Case lHS.CisloExtUcto
            Case "100"
                DruhDokladuXstation = "KN1"
            Case "101"
                DruhDokladuXstation = "ST"
            Case "102"
                DruhDokladuXstation = "KOL"
            Case "103"
                DruhDokladuXstation = "TT"
            Case "104"
                DruhDokladuXstation = "TVR"
            Case "105"
                DruhDokladuXstation = "TL"
            Case "106"
                DruhDokladuXstation = "OK"
            Case "107"
                DruhDokladuXstation = "VK"
            Case "108"
                DruhDokladuXstation = "TN"
            Case "109"
                DruhDokladuXstation = "NT1"
            Case "110"
                DruhDokladuXstation = "TH"
            Case "111"
                DruhDokladuXstation = "AAA"
            Case "112"
                DruhDokladuXstation = "DIA"
            Case "113"
                DruhDokladuXstation = "CAB"
            Case "114"
                DruhDokladuXstation = "GB"
            Case "115"
                DruhDokladuXstation = "SV"
            Case "116"
                DruhDokladuXstation = "ST"
            Case "117"
                DruhDokladuXstation = "NT2"
            Case "118"
                DruhDokladuXstation = "VR"
            Case "119"
                DruhDokladuXstation = "NZ"
            Case "120"
                DruhDokladuXstation = "KN2"
            Case "121"
                DruhDokladuXstation = "HS"
            Case "122"
                DruhDokladuXstation = "SOL"
            Case "123"
                DruhDokladuXstation = "TRS"
            Case "124"
                DruhDokladuXstation = "HUR"
            Case "125"
                DruhDokladuXstation = "GAN"
            Case "126"
                DruhDokladuXstation = "SUR"
            Case "127"
                DruhDokladuXstation = "VL"
            Case "128"
                DruhDokladuXstation = "BA"
        End Select

    End Function

    ''' <summary>
    ''' Picks the account code from field 4 by case-sensitive substring tests in this order; the
    ''' first match wins, so a text containing both Bar and Kava gets 713, and unmatched text falls
    ''' back to 701. The Dialni or obaly 0% branch returns the short code 01.
    ''' </summary>
    Private Function UcetAnn(ByVal stlpecE As String) As String
        UcetAnn = "701"
        If stlpecE.Contains("oleje") Then
            UcetAnn = "701"
        ElseIf stlpecE.Contains("Cukrov") Then
            UcetAnn = "702"
        ElseIf stlpecE.Contains("Nealko") Then
            UcetAnn = "703"
        ElseIf stlpecE.Contains("kolku") Then
            UcetAnn = "704"
        ElseIf stlpecE.Contains("Baget") Then
            UcetAnn = "705"
        ElseIf stlpecE.Contains("Autoko") Then
            UcetAnn = "706"
        ElseIf stlpecE.Contains("Autobat") Then
            UcetAnn = "710"
        ElseIf stlpecE.Contains("Autodop") Then
            UcetAnn = "707"
        ElseIf stlpecE.Contains("Cigaret") Then
            UcetAnn = "708"
        ElseIf stlpecE.Contains("Potrav") Then
            UcetAnn = "715"
        ElseIf stlpecE.Contains("Zmes") Then
            UcetAnn = "709"
        ElseIf stlpecE.Contains("Ostatn") Then
            UcetAnn = "710"
        ElseIf stlpecE.Contains("Cigary") Then
            UcetAnn = "711"
        ElseIf stlpecE.Contains("Novin") Then
            UcetAnn = "716"
        ElseIf stlpecE.Contains("Dialni") Or stlpecE.Contains("obaly 0%") Then
            UcetAnn = "01"
        ElseIf stlpecE.Contains("kolkov") Then
            UcetAnn = "712"
        ElseIf stlpecE.Contains("Kava") Then
            UcetAnn = "713"
        ElseIf stlpecE.Contains("Kavo") Then
            UcetAnn = "713"
        ElseIf stlpecE.Contains("Ostat") Then
            UcetAnn = "710"
        ElseIf stlpecE.Contains("Bar") Then
            UcetAnn = "714"
        ElseIf stlpecE.Contains("Problem") Then
            UcetAnn = "710"
        Else
            UcetAnn = "701"
        End If
    End Function


    ''' <summary>
    ''' Creates a new non-stock tKarta for iCislo on every call, in its own committed unit of work,
    ''' and returns it loaded into Uow by Oid. The tKatalog is reused when its Cislo exists;
    ''' otherwise it is created with the VAT rate matched by the percentage in field 5 and the unit
    ''' ks, which is itself created when missing.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iCislo As String, contiSklad As tSklad) As tKarta

        Dim mOid As Guid
        Using UowK As New UnitOfWorkEcoSun(Uow.AplikaciaData)
            With UowK
                '----------------------------------------------
                Dim iKatalog As tKatalog
                Dim iKarta As tKarta
                Dim iMJ As tMJ
                '--------------------------------------------------------
                iKatalog = .FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iCislo))
                If iKatalog Is Nothing Then
                    iKatalog = New tKatalog(UowK)
                    iKatalog.Cislo = iCislo
                    iKatalog.Nazov = iCislo
                    ' Field 5 must be a number, optionally with %, in the current culture; a rate
                    ' with no matching Percento leaves DphSadzba Nothing.
                    iKatalog.DphSadzba = .FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", (Convert.ToDecimal(pRiadok.Split(";")(5).Replace("%", "")))))
                    iMJ = UowK.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", "ks"))
                    If iMJ Is Nothing Then
                        iMJ = New tMJ(UowK)
                        iMJ.Kod = "ks"
                    End If
                    iKatalog.MJ = iMJ
                End If

                iKarta = New tKartaNeskladova(UowK)
                iKarta.Typ = eTypKarty.Neskladová
                iKarta.Katalog = iKatalog
                Dim tmUcet As String
                tmUcet = "604000"
                Dim navrhtun As tUcetAnalytika = Nothing

                ' Matches on the first six characters of iCislo, or the whole value when it is
                ' shorter, so Bar or LPG match only when iCislo is exactly that text. Among Alkoho
                ' names, only the exact text Alkohol bez kolku gets 604704.
                Select Case iCislo.Substring(0, If(iCislo.Length > 5, 6, iCislo.Length))
                    Case "Umyvan"
                        tmUcet = "60240"
                    Case "Bar"
                        tmUcet = "604714"
                    Case "Pohonn"
                        tmUcet = "604700"
                    Case "Mot. o"
                        tmUcet = "604701"
                    Case "Cukrov"
                        tmUcet = "604702"
                    Case "Nealko"
                        tmUcet = "604703"
                    Case "Alkoho"
                        If iCislo = "Alkohol bez kolku" Then
                            tmUcet = "604704"
                        Else
                            tmUcet = "604712"
                        End If

                    Case "Bagety"
                        tmUcet = "604705"
                    Case "Autoko"
                        tmUcet = "604706"
                    Case "Autodo"
                        tmUcet = "604707"
                    Case "Cigare"
                        tmUcet = "604708"
                    Case "Cigary"
                        tmUcet = "604711"
                    Case "Zmesi,"
                        tmUcet = "604709"
                    Case "Ostatn"
                        tmUcet = "604710"
                    Case "Kavova"
                        tmUcet = "604713"
                    Case "Kavoma"
                        tmUcet = "604713"
                    Case "Potrav"
                        tmUcet = "604715"
                    Case "Noviny"
                        tmUcet = "604716"
                    Case "Sluzby"
                        tmUcet = "60210"
                    Case "Dialni"
                        tmUcet = "395100"
                    Case "VĂ˝kup"
                        tmUcet = "315230"
                    Case "AD BLU"
                        tmUcet = "604777"
                    Case "LPG"
                        tmUcet = "604888"
                    Case Else
                        tmUcet = "604000"

                End Select
                navrhtun = .FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", tmUcet))
                ' When the account is not found, every account field of the card keeps its
                ' default.
                If navrhtun IsNot Nothing Then
                    iKarta.UcetNakladovy = navrhtun
                    iKarta.UcetNeskladovy = navrhtun
                    iKarta.UcetObstarania = navrhtun
                    iKarta.UcetVynosovy = navrhtun
                    iKarta.UcetSkladovy = navrhtun
                End If

                ' The store belongs to another session, so it is fetched into UowK by Oid before
                ' assignment.
                iKarta.Sklad = UowK.GetObjectByOid(Of tSklad)(contiSklad)
                UowK.CommitChanges()
                mOid = iKarta.Oid
            End With
        End Using

        Dim dsKarta As tKarta
        dsKarta = Uow.GetObjectByKey(Of tKarta)(mOid)
        Return dsKarta

    End Function


    ''' <summary>
    ''' Opens a folder browser at the current directory text and replaces the text only when the
    ''' user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim FBD As New FolderBrowserDialog

        FBD.RootFolder = System.Environment.SpecialFolder.MyComputer
        FBD.ShowNewFolderButton = True
        FBD.Description = "Adresár pre import"
        FBD.SelectedPath = BButtonEditAdresar.Text
        If FBD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = FBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Validates the directory, runs the import and shows the collected text: on success as an
    ''' information message before closing the form, otherwise as a blocking message while the form
    ''' stays open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavratEXPRT As String = String.Empty

        If Not Validator() Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, lTextNavratEXPRT) Then
            Info.Oznam({lTextNavratEXPRT})
            Me.Close()
        Else
            Info.Zakaz({lTextNavratEXPRT})
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file, starting in the import directory or, when that is empty, in
    ''' My Documents. The file is opened once to test that it can be read; on failure a message is
    ''' shown, otherwise only the file name without path goes into the editor and the stream is
    ''' closed again.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim mOpen As New OpenFileDialog
        Dim mNazov As String
        Dim mNazovDialog As String

        Dim mAdresar As String
        If BButtonEditAdresar.Text <> "" Then
            mAdresar = BButtonEditAdresar.Text
        Else
            mAdresar = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        mOpen.InitialDirectory = mAdresar
        mOpen.Filter = "CSV súbor (*.csv)|*.csv"
        mOpen.FilterIndex = 1
        mOpen.RestoreDirectory = True
        mOpen.Multiselect = False
        Dim xx As System.IO.FileInfo
        xx = Nothing
        Dim mPoce As Integer
        If mOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mPoce = mOpen.FileNames.Length
            If mPoce = 1 Then
                Dim lsa As Stream

                Try
                    lsa = mOpen.OpenFile()
                Catch
                    lsa = Nothing
                End Try
                If lsa IsNot Nothing Then
                    mNazov = mOpen.FileName
                    xx = New FileInfo(mNazov)
                    BButtonEditSubor.Text = xx.Name
                    lsa.Close()
                    lsa.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...", MsgBoxStyle.OkOnly)
                End If

            End If
        End If

    End Sub
End Class
End Namespace
