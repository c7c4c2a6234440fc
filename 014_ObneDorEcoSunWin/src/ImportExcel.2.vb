' Imports Excel sheets into the database through XPO units of work, with cell positions and row
' ranges read from an XML configuration. ImportXLS sets the import type and loads the
' configuration through LoadXls, then either shows the file dialog or takes one from the caller.
' It then calls RozhodniImport, which dispatches to one routine per import type and finally calls
' CleanUp. A log is opened with PripravLogSubor, written through zapisLogovyRiadok (which also
' counts errors and raises ImportLog), closed with KoniecLogSubor and shown with ukazLogovySubor,
' and all of them share logWriter. Option Compare Text makes VB string comparisons such as Select
' Case ignore case.
Option Compare Text

Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Import
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports Newtonsoft.Json

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


''' <summary>
''' Trieda, ktore importuje excel do DB 
''' </summary>
''' <remarks></remarks>
Partial Public Class ImportExcel : Inherits ImportXlsDX

#Region "Premenne, konstruktory..."
    ''' <summary>
    ''' Opened by PripravLogSubor and closed by KoniecLogSubor, and zapisLogovyRiadok writes through
    ''' it in between, so PripravLogSubor must run first or writing throws a NullReferenceException.
    ''' </summary>
    Public logWriter As StreamWriter
    Public LogSuborKomplet As String

    ''' <summary>
    ''' Subfolder name passed to DataSpolFun.dajCestuLogu to build the directory of the log file.
    ''' </summary>
    Private CestaSuboruLog As String = "ImportzExcelu"
    Private LogFileName As String = String.Empty

    ''' <summary>
    ''' Captured when the log is prepared and subtracted from Now in KoniecLogSubor to report the
    ''' duration.
    ''' </summary>
    Private StratTime As DateTime

    ''' <summary>
    ''' objekt k ktoremu sa importuje XLS z pohladu hread-u, xx: organizacia, osoba, ...
    ''' </summary>
    ''' <remarks></remarks>
    Public objekt As XPObjectObneDor
    Public nTypExcelImportu As TypExcelImportu = TypExcelImportu.XlsImportVsetky

    ''' <summary>
    ''' Number greater then zero = error in Import
    ''' </summary>
    ''' <remarks></remarks>
    Public BolaChybaNejaka As Integer = 0

    ''' <summary>
    ''' Ak je True, znamena to, ze sa ma len posunut tlaciaren na dalsi riadok zapisu a nie posunat sa tam, kde nasleduje Koniec riadka
    ''' </summary>
    ''' <remarks></remarks>
    Private NezapisujKoniecRiadku As Boolean = False
    ''' <summary>
    ''' Collects pieces of one log line while NezapisujKoniecRiadku is True, and is written out and
    ''' emptied when a line with "&amp;1" arrives.
    ''' </summary>
    Private textLogu As String = String.Empty
    ''' <summary>
    ''' When True, zapisLogovyRiadok writes and raises events only for lines marked as errors, but
    ''' still counts and buffers the other lines.
    ''' </summary>
    Public LogujLenChyby As Boolean = False

    Private uzsapital As Boolean = False
    Private WelnedorCTT_Uzivatelia As Dictionary(Of String, tUzivatel)
    Private defdir As String = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
#End Region


    ''' <summary>
    ''' Hlavná rutina pre Import excel-a do dadtabazy
    ''' </summary>
    ''' <param name="lTypExcelImportu"></param>
    ''' <remarks></remarks>
    Public Overridable Sub RozhodniImport(ByVal lTypExcelImportu As TypExcelImportu,
                                          ByVal sposobImportu As eSposobImportu)

        ' Sposob importu: 0 = udaje do zaznamu v DB ak su zadane do Excela. 1 = udaje do zaznamu v DB len ak su prazdne
        nTypExcelImportu = lTypExcelImportu
        ' Each case passes the shared OpenFileDialog, which already holds the chosen file, to the
        ' routine for that type. sposobImportu is forwarded only to the organizations and counters
        ' imports, and a type with no case imports nothing.
        Select Case lTypExcelImportu
            Case TypExcelImportu.XlsImportUzivatelia
                ImportXlsUzivatelia(OpenFileDialog)
            Case TypExcelImportu.XlsImportOrganizacie
                ImportXlsOrganizacie(OpenFileDialog, sposobImportu)
            Case TypExcelImportu.XlsImportOrganizacie2 : ImportXlsOrganizacie2(OpenFileDialog)
            Case TypExcelImportu.XlsImportOsoby : ImportXlsOsoby(OpenFileDialog)
            Case TypExcelImportu.XlsImportZariadenia : ImportXlsZariadenia(OpenFileDialog)
            Case TypExcelImportu.XlsImportAktivity : ImportXlsAktivity(OpenFileDialog)
            Case TypExcelImportu.XlsImportPripady : ImportXlsPripady(OpenFileDialog)
            Case TypExcelImportu.XlsImportSpisyKlienti : ImportXlsSpisyKlientiProtistrany(OpenFileDialog, eSpisTyp.Klient)
            Case TypExcelImportu.XlsImportSpisyProtistrany : ImportXlsSpisyKlientiProtistrany(OpenFileDialog, eSpisTyp.Protistrana)
            Case TypExcelImportu.XlsImportPraca : ImportXLSPrace(OpenFileDialog)
            Case TypExcelImportu.XlsImportPrevadzky : ImportXlsPrevadzky(OpenFileDialog)
            Case TypExcelImportu.XlsImportSaldoDokladov : XlsImportSaldoDokladov(OpenFileDialog, False)
            Case TypExcelImportu.TypizaciaSkoleni : ImportXlsTypizaciaSkoleni(OpenFileDialog)
            Case TypExcelImportu.XlsImportHS : ImportXlsHospodarskeStrediska(OpenFileDialog)
            Case TypExcelImportu.XlsImportProPocitadla : ImportXLSPocitadla(OpenFileDialog, sposobImportu)
            Case TypExcelImportu.XlsImportOdbytuPoMesiacoch : ImportXlsOdbytPoMesiacoch(OpenFileDialog)
        End Select

        ' Runs after whichever routine was chosen returns, including the case where no routine
        ' matched.
        CleanUp()

    End Sub


    Public Sub PripravLogSubor()
        ' The date and time parts are not zero-padded, so the name varies in width. For example,
        ' month 3 and day 5 become "35" and not "0305".
        LogFileName = String.Format("LogImpExcel_{0}{1}{2}_{3}{4}{5}.TXT", Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
        ' The log directory and the file name are joined with no separator added between them.
        LogSuborKomplet = String.Format("{0}{1}", DataSpolFun.dajCestuLogu(oAplikaciaData, CestaSuboruLog), LogFileName)
        ' Opened in append mode, so an existing file of the same name is extended rather than
        ' replaced.
        logWriter = My.Computer.FileSystem.OpenTextFileWriter(LogSuborKomplet, True)
        ' Each WriteLine reaches the file at once, so the log keeps every line written before an
        ' exception breaks off the import.
        logWriter.AutoFlush = True
        logWriter.WriteLine(String.Format("Štart importu: {0:dd.MM.yyyy HH:mm:ss}", Now))
        logWriter.WriteLine("Typ importu: " & nTypExcelImportu.ToString)
        ' Set after the header lines are written, so the reported duration starts from here.
        StratTime = Now
    End Sub

    ''' <summary>
    ''' Konstruktor pre imoprt
    ''' </summary>
    ''' <param name="lAplikaciaData"></param>
    ''' <param name="lobjekt">Objekt naplnam imortom</param>
    ''' <remarks></remarks>
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun, ByVal lobjekt As XPObjectObneDor)
        ' Sets the configuration file name used by the base class. objekt holds the record that
        ' the import fills.
        MyBase.New(lAplikaciaData)
        objekt = lobjekt
        ImportXlsXmlFile = "ImportXLS.cfg"
    End Sub

    ''' <summary>
    ''' Konstruktor pre import
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun)
        ' Same as the other constructor, but objekt stays Nothing.
        MyBase.New(lAplikaciaData)
        ImportXlsXmlFile = "ImportXLS.cfg"
    End Sub

    ''' <summary>
    ''' Zapise do logu, ze bola chyba. Zavrie ho
    ''' </summary>
    Public Sub KoniecLogSubor(Optional ByVal PocetDobrych As Integer = -1, Optional ByVal ibaAktualizacia As Boolean = False)

        ' IIf returns Object, which is only used as a format argument here, and it picks the
        ' wording "updated" or "imported" for the count line.
        Dim m = IIf(ibaAktualizacia, "aktualizovaných", "importovaných")
        Dim casTrvania As TimeSpan = Now - StratTime

        ' The default of -1 leaves out the count line, while an explicit 0 is still written.
        If PocetDobrych >= 0 Then
            logWriter.WriteLine("************************************************")
            logWriter.WriteLine(String.Format("Počet {0} záznamov: {1}", m, PocetDobrych))
        End If

        If BolaChybaNejaka > 0 Then
            logWriter.WriteLine("************************************************")
            logWriter.WriteLine("POZOR, v importe sa vyskytli chyby: " + BolaChybaNejaka.ToString)
        Else
            logWriter.WriteLine("Import prebehol bez chýb")
        End If

        logWriter.WriteLine("************************************************")
        ' Prints minutes with two decimals. For example, 90 seconds becomes 1.50, with the decimal
        ' separator taken from the current culture.
        logWriter.WriteLine(String.Format("Trvanie importu: {0} min.", casTrvania.TotalMinutes.ToString("n2")))
        logWriter.WriteLine(String.Format("Koniec importu: {0:dd.MM.yyyy HH:mm:ss}", Now))
        ' Closing ends the writer, so any later logging needs a new PripravLogSubor call.
        logWriter.Close()

    End Sub
    ''' <summary>
    ''' Raised by zapisLogovyRiadok with each text it writes to the log. In the calls shown here,
    ''' the second argument is False.
    ''' </summary>
    Public Event ImportLog As ImportLogEventHandler

    ''' <summary>
    ''' Ak exituje logovac subor a jeho cesta, tak sa ukaze v DEditSubor
    ''' </summary>
    Public Sub ukazLogovySubor()

        ' Closes the splash screen so that it is not left open over the modal log viewer.
        AplikaciaWin.SplashClose(False)
        ' Shows nothing when no log was prepared or the file is missing. The FileInfo check below
        ' repeats the existence test.
        If Not String.IsNullOrEmpty(LogSuborKomplet) AndAlso My.Computer.FileSystem.FileExists(LogSuborKomplet) Then
            Dim dialogEditSubor As New DialogEditSubor
            Dim info As New FileInfo(LogSuborKomplet)
            If info.Exists Then
                dialogEditSubor.UkazOkno(info, 10)
                dialogEditSubor.Text = "Prezeranie: " & info.Name
                dialogEditSubor.ShowDialog()
                dialogEditSubor.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds the "&amp;C" marker for errors, and the other overload counts that marker and removes
    ''' it.
    ''' </summary>
    Public Function zapisLogovyRiadok(ByVal jeChyba As Boolean, ByVal riadokChyby As String) As String

        ' Chybovy riadok sa oznaci znackou "&C"
        If jeChyba Then
            Return zapisLogovyRiadok(String.Format("&C{0}", riadokChyby))
        Else
            Return zapisLogovyRiadok(String.Format("{0}", riadokChyby))
        End If

    End Function


    ''' <summary>
    ''' Zapise do riadka textu, riadok chyby
    ''' </summary>
    ''' <param name="riadokChyby">1) Ak je na zaciatku "&C", tak znaci, ze je riadok chyby. 2) Ak je na zaciatku "&0", tak znaci, ze sa ma zapisat text, ale bez CRLF 3) Ak na zaciatku "&1", tak ma UKONCIT text. Teda Dopocitat a zapisat CRLF</param>
    ''' <remarks></remarks>
    Public Function zapisLogovyRiadok(ByVal riadokChyby As String) As String

        ' The markers are searched for anywhere in the text with Contains, not only at its start.
        Dim jeChyba As Boolean = False
        Dim jeVystupJedeZaznam As Boolean = True

        ' An error line increments BolaChybaNejaka and is written with the prefix "Chyba: ".
        If riadokChyby.Contains("&C") Then
            BolaChybaNejaka += 1
            riadokChyby = String.Format("Chyba: {0}", riadokChyby.Replace("&C", String.Empty))
            jeChyba = True
        End If

        ' "&0" starts buffering, so this text and every later unmarked text are appended to
        ' textLogu instead of being written, until a text with "&1" arrives.
        If riadokChyby.Contains("&0") Then
            NezapisujKoniecRiadku = True
            riadokChyby = riadokChyby.Replace("&0", String.Empty)
        End If

        ' Zisti, ci sa ma zapisat dany riadok
        If LogujLenChyby Then
            If jeChyba Then
                jeVystupJedeZaznam = True
            Else
                jeVystupJedeZaznam = False
            End If
        Else
            ' Loguj vsetko
            jeVystupJedeZaznam = True
        End If

        ' Ak riadok zacina na &1, znamena to, ze sa ma ukoncit text a uz zapisat cely riadok ako text v logu
        If riadokChyby.Contains("&1") Then
            NezapisujKoniecRiadku = False
            riadokChyby = riadokChyby.Replace("&1", String.Empty)
            textLogu += " " & riadokChyby & vbCrLf

            If jeVystupJedeZaznam Then
                logWriter.WriteLine(textLogu)
                logWriter.Flush()
                RaiseEvent ImportLog(textLogu, False)
            End If

            ' The buffer is cleared even when the line was suppressed by LogujLenChyby.
            textLogu = String.Empty

        Else
            ' Riadok na ucincovanie neobsahuje "&1"
            If NezapisujKoniecRiadku = False Then
                ' The format uses only the first two arguments, so rtext equals riadokChyby and
                ' the newline comes from WriteLine.
                Dim rtext As String = String.Format("{0}{1}", String.Empty, riadokChyby, vbCrLf)
                If jeVystupJedeZaznam Then
                    logWriter.WriteLine(rtext)
                    logWriter.Flush()
                    RaiseEvent ImportLog(rtext, False)
                End If
            Else
                ' sposobuje spojenie riadkov do jedneho
                textLogu += " " & riadokChyby
                ' A nijak zapisat ani flushnut
            End If
        End If

        ' Returns the text with its markers removed and, for errors, with the "Chyba: " prefix
        ' added.
        Return riadokChyby
    End Function

    ''' <summary>
    ''' Importuje XLS na zaklade zadaneho typu importu a prislusneho FW_Form
    ''' </summary>
    ''' <param name="lTypExcelImportu"></param>
    ''' <remarks></remarks>
    Public Sub ImportXLS(ByVal lTypExcelImportu As TypExcelImportu)

        ' Interactive entry point. The configuration is loaded before the dialog is set up, and a
        ' failed load leaves without showing the dialog. This path always imports with
        ' eSposobImportu.Pridaj.
        Me.AkyImport = lTypExcelImportu

        If Not LoadXls() Then Exit Sub
        SetOpenFileDialog()

        ' Priznak, ze sa zobrazi ProgresBar
        AplikaciaWin.MainForm.ShowProgressForm = True

        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            RozhodniImport(lTypExcelImportu, eSposobImportu.Pridaj)
        End If

        ' Priznak, ze sa zobrazi ProgresBar
        AplikaciaWin.MainForm.ShowProgressForm = False

        ' Drops the dialog, and the next call of this overload creates it again through
        ' SetOpenFileDialog.
        OpenFileDialog = Nothing
    End Sub


    ''' <summary>
    ''' Importuje XLS na zaklade zadaneho typu importu a prislusneho FW_Form
    ''' </summary>
    ''' <param name="lTypExcelImportu"></param>
    ''' <remarks></remarks>
    Public Sub ImportXLS(ByVal lTypExcelImportu As TypExcelImportu, ByVal lOpenFileDialog As OpenFileDialog, sposobImportu As eSposobImportu)

        ' Non-interactive entry point. The caller's dialog must already hold the file name,
        ' because it is neither shown nor cleared afterwards and the progress flag is not
        ' switched.
        Me.AkyImport = lTypExcelImportu
        If Not LoadXls() Then Exit Sub
        Me.OpenFileDialog = lOpenFileDialog

        uzsapital = True

        RozhodniImport(lTypExcelImportu, sposobImportu)
    End Sub

    ''' <summary>
    ''' Importuje Uzivatelov
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImportXlsUzivatelia(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)

        ' Otazocka returning False cancels the import before the sheet is opened.
        If Not Otazocka(openFileDialog, "používateľov") Then Exit Sub

        ' The sheet settings are under the Uzivatelia node, and the column letters or indices are
        ' under its Stlpce child.
        Dim uzivSheetRoot As String = "ImportXLS/Uzivatelia/"
        Dim uzivColumnRoot As String = String.Format("{0}Stlpce/", uzivSheetRoot)

        If Not SetSheet(openFileDialog, uzivSheetRoot, False) Then
            Exit Sub
        End If

        ' CType from the node text throws an InvalidCastException when the configured value is not
        ' numeric.
        Dim maxPocetZaznamov As Integer = CType(GetNodeValue(xDoc, uzivSheetRoot, "MaxPocetZaznamov"), Integer)
        Dim prvyRiadok As Integer = CType(GetNodeValue(xDoc, uzivSheetRoot, "PrvyRiadokDat"), Integer)

        ' Retrieve column indices from XML
        Dim pLogin As String = GetNodeValue(xDoc, uzivColumnRoot, "Login")
        Dim pMeno As String = GetNodeValue(xDoc, uzivColumnRoot, "Meno")
        Dim pPriezvisko As String = GetNodeValue(xDoc, uzivColumnRoot, "Priezvisko")
        Dim pTelefon As String = GetNodeValue(xDoc, uzivColumnRoot, "Telefon")
        Dim pMail As String = GetNodeValue(xDoc, uzivColumnRoot, "Mail")
        Dim pSkupina As String = GetNodeValue(xDoc, uzivColumnRoot, "Skupina")
        Dim pHeslo As String = GetNodeValue(xDoc, uzivColumnRoot, "Heslo")
        Dim pKlapka As String = GetNodeValue(xDoc, uzivColumnRoot, "Klapka")

        Dim Login, Meno, Priezvisko, Telefon, Mail, Skupina, Heslo, Klapka As String

        Dim oUnitOfWork As New UnitOfWorkEcoSun(Me.oAplikaciaData)
        oUnitOfWork.WriteLog = False

        Dim nova As tUzivatel = Nothing
        Dim neboli_naplnene As New StringBuilder

        AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Užívatelia", String.Empty, True, False)
        ' Both bounds are inclusive, so maxPocetZaznamov + 1 rows are read. For example,
        ' PrvyRiadokDat 2 and MaxPocetZaznamov 100 read rows 2 to 102.
        For lRiadok As Integer = prvyRiadok To maxPocetZaznamov + prvyRiadok

            Login = GetCellValue(sheet, lRiadok, pLogin)
            Meno = GetCellValue(sheet, lRiadok, pMeno)
            Priezvisko = GetCellValue(sheet, lRiadok, pPriezvisko)

            ' Prekontroluje sa login, ak je prazdny, tak sa preskoci, tento riadok
            If String.IsNullOrEmpty(Login) Then
                neboli_naplnene.AppendLine(Priezvisko)
                Continue For
            End If

            AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(2314, "Priezvisko: {0}"), Priezvisko), String.Empty, lRiadok, False)

            Telefon = GetCellValue(sheet, lRiadok, pTelefon)
            Mail = GetCellValue(sheet, lRiadok, pMail)
            Skupina = GetCellValue(sheet, lRiadok, pSkupina)
            Heslo = GetCellValue(sheet, lRiadok, pHeslo)
            Klapka = GetCellValue(sheet, lRiadok, pKlapka)

            ' Users are matched by login. A user who already exists is left unchanged, and only
            ' missing users are created.
            nova = oUnitOfWork.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", Login))
            If nova Is Nothing Then
                ' Vytvorenie novej tUzivatel
                nova = New tUzivatel(oUnitOfWork)
                nova.LoginMeno = Login
                ' Left cuts each text to the maximum column size of the property, so overlong
                ' cells are truncated instead of failing on save.
                nova.Meno = Left(Meno, oAplikaciaData.GetMaxPropertySize(GetType(tUzivatel), "Meno", False))
                nova.Priezvisko = Left(Priezvisko, oAplikaciaData.GetMaxPropertySize(GetType(tUzivatel), "Priezvisko", False))
                nova.Telefon = Left(Telefon, oAplikaciaData.GetMaxPropertySize(GetType(tUzivatel), "Telefon", False))
                nova.Mail = Left(Mail, oAplikaciaData.GetMaxPropertySize(GetType(tUzivatel), "Mail", False))
                nova.Heslo = Left(Heslo, oAplikaciaData.GetMaxPropertySize(GetType(tUzivatel), "Heslo", False))
                ' CInt throws on an empty or non-numeric extension cell, which ends the whole
                ' import at this row.
                nova.Klapka = CInt(Klapka)

                ' Na zaver je potrebne zapracovat uzivatelunskupiny a opravnenia
                If Not String.IsNullOrEmpty(Skupina) Then

                    ' The group is found by its own login name and created and saved when it is
                    ' missing, so later rows with the same group reuse it.
                    Dim classCriteria As CriteriaOperator = CriteriaOperator.Parse("LoginMeno=?", Skupina)
                    Dim userGroup As tUzivatelSkupina = oUnitOfWork.FindObject(Of tUzivatelSkupina)(classCriteria)
                    If userGroup Is Nothing Then
                        userGroup = New tUzivatelSkupina(oUnitOfWork)
                        userGroup.LoginMeno = Skupina
                        userGroup.Save()
                    End If

                    nova.Skupina = userGroup
                    ' Reload user rights
                    Opravnenie.InicializujOpravneniaSolo(userGroup, oUnitOfWork)
                End If
                nova.Save()
                ' Each new user is committed on its own, so rows committed before a failing row
                ' stay in the database.
                oUnitOfWork.CommitChanges()
            End If
            nova = Nothing

        Next

        ' Writes the surnames of the skipped rows, one per line, to a file with a fixed name.
        Subory.StrToFile(Retazce.StringToByteArray(neboli_naplnene.ToString()), "LogXlsNeimportovaniUzivatelia.txt", False)
    End Sub

    ''' <summary>
    ''' Importuje Prace. Importuje len vo vlastnej organizacii. Vsetko pod ICO vlastnej organizacie.
    ''' Ak sa jedna o Welnedor, tak ide do svojho importu.
    ''' Nazov zalozky: Prace
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImportXLSPrace(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)

        ' With the Welnedor setting on, a separate routine does the whole work import, and nothing
        ' below runs.
        If oAplikaciaData.SpolocneAppDataEcoSun.Welnedor Then
            Me.ImportXLSPrace_WelnedorCTT(openFileDialog)
        Else

            If Not Otazocka(openFileDialog, "Práce") Then Exit Sub

            Dim Praca As String = "ImportXLS/Praca/"
            Dim PraceStlpce As String = String.Format("{0}Stlpce/", Praca)

            If Not SetSheet(openFileDialog, Praca, False) Then
                Exit Sub
            End If

            ' Every person found or created here belongs to the own organization, so the import
            ' cannot run without one.
            If oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
                Info.Oznam("Nemáte vybranú vlastnú firmu v aplikacii.")
                Exit Sub
            End If

            Dim idOrganizacieVF As Guid = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid

            Dim maximum As Integer = CType(GetNodeValue(xDoc, Praca, "MaxPocetZaznamov"), Integer)
            Dim prvyRiadok As Integer = CType(GetNodeValue(xDoc, Praca, "PrvyRiadokDat"), Integer)

            ' Retrieve column indices from XML
            Dim pIco As String = GetNodeValue(xDoc, PraceStlpce, "Ico")
            Dim pNazovOrganizacnej As String = GetNodeValue(xDoc, PraceStlpce, "NazovOrganizacie")
            Dim pVykonalPriezvisko As String = GetNodeValue(xDoc, PraceStlpce, "VykonalPriezvisko")
            Dim pVykonalMeno As String = GetNodeValue(xDoc, PraceStlpce, "VykonalMeno")
            Dim pCinnost As String = GetNodeValue(xDoc, PraceStlpce, "Cinnost")
            Dim pZaciatokDatum As String = GetNodeValue(xDoc, PraceStlpce, "ZaciatokDatum")
            Dim pZaciatokCas As String = GetNodeValue(xDoc, PraceStlpce, "ZaciatokCas")
            Dim pKoniecDatum As String = GetNodeValue(xDoc, PraceStlpce, "KoniecDatum")
            Dim pKoniecCas As String = GetNodeValue(xDoc, PraceStlpce, "KoniecCas")
            Dim pVozidlo As String = GetNodeValue(xDoc, PraceStlpce, "Vozidlo")
            Dim pPocetKm As String = GetNodeValue(xDoc, PraceStlpce, "PocetKm")
            Dim pCestaCas As String = GetNodeValue(xDoc, PraceStlpce, "CestaCas")
            Dim pPopisPrace As String = GetNodeValue(xDoc, PraceStlpce, "PopisPrace")

            Dim DatumZaciatok, DatumKoniec As Date
            Dim Ico, NazovOrganizacie, VykonalPriezvisko, VykonalMeno As String
            Dim Cinnost, ZaciatokCas, KoniecCas, Vozidlo As String
            Dim PocetKm As Integer
            Dim CestaCas, PopisPrace As String

            Dim oUnitOfWork As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            oUnitOfWork.WriteLog = False
            ' The organization is loaded again inside this unit of work, because XPO objects
            ' linked together must belong to the same session.
            Dim vlastnaOrganizacia As tOrganizacia = oUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", idOrganizacieVF))
            If vlastnaOrganizacia Is Nothing Then
                Exit Sub ' V podstate, ak nie je vlastna firma, tak vlastne nemoze existovat import
            End If

            Dim PoleNaplnenychPrac As New StringBuilder

            AplikaciaWin.SplashInit(maximum, MLString.ml_string(2308, "Import dát z Excelu"), MLString.ml_string(3134, "Vykonaných prác"), String.Empty, True, False)
            ' Same inclusive row range as in the user import.
            For lRiadok As Integer = prvyRiadok To maximum + prvyRiadok

                Ico = GetCellValue(sheet, lRiadok, pIco)
                NazovOrganizacie = GetCellValue(sheet, lRiadok, pNazovOrganizacnej)
                VykonalPriezvisko = GetCellValue(sheet, lRiadok, pVykonalPriezvisko)
                VykonalMeno = GetCellValue(sheet, lRiadok, pVykonalMeno)
                Cinnost = GetCellValue(sheet, lRiadok, pCinnost)

                ' Stops at the first row where these three cells are all Nothing, so rows after a
                ' blank gap are never read.
                If Ico Is Nothing And VykonalPriezvisko Is Nothing And Cinnost Is Nothing Then
                    ' ak je prazdny riadok, tak sa preskoci az do konca riadkov.
                    Exit For
                End If

                ' Parses the date in Slovak culture, which is day.month.year. A missing or
                ' unreadable date throws, and this happens before the ICO and name check below.
                DatumZaciatok = Date.Parse(GetCellValue(sheet, lRiadok, pZaciatokDatum), CultureInfo.CreateSpecificCulture("sk-SK"))
                AplikaciaWin.SplashUpdate(String.Format("Spracovávam riadok: {0}", lRiadok.ToString), String.Empty, lRiadok, False)
                ZaciatokCas = GetCellValue(sheet, lRiadok, pZaciatokCas)

                DatumKoniec = Date.Parse(GetCellValue(sheet, lRiadok, pKoniecDatum), CultureInfo.CreateSpecificCulture("sk-SK"))
                KoniecCas = GetCellValue(sheet, lRiadok, pKoniecCas)

                Vozidlo = GetCellValue(sheet, lRiadok, pVozidlo)
                ' CType throws when the kilometre cell is empty or not numeric.
                PocetKm = CType(GetCellValue(sheet, lRiadok, pPocetKm), Integer)
                CestaCas = GetCellValue(sheet, lRiadok, pCestaCas)
                PopisPrace = GetCellValue(sheet, lRiadok, pPopisPrace)

                ' The second stop condition is a row with neither ICO nor organization name.
                If String.IsNullOrEmpty(Ico) And String.IsNullOrEmpty(NazovOrganizacie) Then
                    ' Ak sa nic nenaplnilo
                    Exit For
                End If

                Dim icoHladaj As String
                Dim icoNazovCriteria As String
                ' The organization is searched by ICO when one is given, and otherwise by its
                ' name.
                If String.IsNullOrEmpty(Ico) Then
                    icoHladaj = NazovOrganizacie
                    icoNazovCriteria = "Nazov=?"
                Else
                    icoHladaj = Ico
                    icoNazovCriteria = "ICO=?"
                End If

                Dim ico_kom As tOrganizacia = oUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(icoNazovCriteria, icoHladaj))
                If ico_kom Is Nothing Then
                    If ico_kom Is Nothing Then
                        ico_kom = New tOrganizacia(oUnitOfWork)
                        ' The identifier is built from the row number padded to six characters.
                        ' For example, row 7 gives "000007" and row 12 gives "0000012", of which
                        ' the right six characters are "000012".
                        ico_kom.IdOrganizacie = Right("00000" & lRiadok.ToString, 6)
                        ico_kom.ICO = Ico
                        ico_kom.Nazov = NazovOrganizacie
                    End If
                End If

                ' Ak druh prace neexistuje, vytvori sa
                Dim druhPrace As tDruhPrace
                ' A missing activity leaves the work type empty. An unknown activity creates a
                ' work type whose name and description are both the activity text.
                If Cinnost Is Nothing Then
                    druhPrace = Nothing
                Else
                    druhPrace = oUnitOfWork.FindObject(Of tDruhPrace)(CriteriaOperator.Parse("Nazov=?", Cinnost))
                    If druhPrace Is Nothing Then
                        druhPrace = New tDruhPrace(oUnitOfWork)
                        druhPrace.Nazov = Cinnost
                        druhPrace.Popis = Cinnost
                    End If
                End If

                Dim osoba As tOsoba
                ' People are searched only within the own organization, with the first name added
                ' to the criteria when it is given.
                If VykonalPriezvisko Is Nothing Then
                    osoba = Nothing
                Else
                    If Not VykonalMeno Is Nothing Then
                        osoba = oUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("Organizacia.Oid=? AND Priezvisko=? AND Meno=?", vlastnaOrganizacia.Oid, VykonalPriezvisko, VykonalMeno))
                    Else
                        osoba = oUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("Organizacia.Oid=? AND Priezvisko=?", vlastnaOrganizacia.Oid, VykonalPriezvisko))
                    End If
                    If osoba Is Nothing Then
                        osoba = New tOsoba(oUnitOfWork)
                        osoba.Priezvisko = VykonalPriezvisko
                        osoba.Organizacia = vlastnaOrganizacia
                        If Not VykonalMeno Is Nothing Then
                            osoba.Meno = VykonalMeno
                        End If
                    End If
                End If

                Dim vozdilo As tMotoroveVozidlo
                If Vozidlo Is Nothing Then
                    vozdilo = Nothing
                Else
                    ' Vehicles are matched by registration plate and created when they are
                    ' missing.
                    vozdilo = oUnitOfWork.FindObject(Of tMotoroveVozidlo)(CriteriaOperator.Parse("VozidloSpz=?", Vozidlo))
                    If vozdilo Is Nothing Then
                        vozdilo = New tMotoroveVozidlo(oUnitOfWork)
                        vozdilo.VozidloSpz = Vozidlo
                    End If
                End If

                ' A new work record is created for every row with no duplicate check, so importing
                ' the same sheet twice stores each row twice.
                Dim nahrat As New tPraca(oUnitOfWork)
                nahrat.DruhPrace = druhPrace
                nahrat.Vykonal = osoba
                nahrat.DruhPrace = druhPrace
                nahrat.Organizacia = ico_kom
                nahrat.CestaVozidlo = vozdilo
                nahrat.CestaKm = PocetKm
                nahrat.PopisPrace = PopisPrace

                ' Cas cesty je zadany ako cast dna
                Dim dif As DateTime
                ' A blank value, or a lone "." or ",", means no travel time. Any other value is
                ' read with CDbl as a fraction of a day added to the OLE Automation zero point at
                ' midnight.
                If String.IsNullOrEmpty(Trim(CestaCas)) Then
                    dif = Date.FromOADate(Date.MinValue.ToOADate())
                Else
                    Select Case Trim(CestaCas)
                        Case "."
                            dif = Date.FromOADate(Date.MinValue.ToOADate())
                        Case ","
                            dif = Date.FromOADate(Date.MinValue.ToOADate())
                        Case Else
                            dif = Date.FromOADate(Date.MinValue.ToOADate() + CDbl(CestaCas))
                    End Select
                End If

                ' The start time cell is a fraction of a day added to the date. For example, 0.5
                ' gives noon on the parsed day. CDbl throws when the cell is empty or not numeric.
                nahrat.DatumZaciatok = Date.FromOADate(DatumZaciatok.ToOADate() + CDbl(ZaciatokCas))
                ' When the end time cannot be converted, the start time is used on the end date
                ' instead.
                Try
                    nahrat.DatumKoniec = Date.FromOADate(DatumKoniec.ToOADate() + CDbl(KoniecCas))
                Catch ex As Exception
                    nahrat.DatumKoniec = Date.FromOADate(DatumKoniec.ToOADate() + CDbl(ZaciatokCas))
                End Try
                ' Converts the time of day into decimal hours. For example, 0.3125 of a day is
                ' 07:30, and 7 + 30*100/60/100 gives 7.5. Whole days in the value are dropped
                ' because only Hour and Minute are read.
                nahrat.CestaHod = CDec(dif.Hour + dif.Minute * 100 / 60 / 100)

                ' Committing each row stores the organizations, work types, people and vehicles
                ' created for it, so the lookups for later rows find them in the database.
                oUnitOfWork.CommitChanges()
                nahrat = Nothing
                ico_kom = Nothing
                osoba = Nothing
                vozdilo = Nothing
                druhPrace = Nothing
            Next

            Subory.StrToFile(Retazce.StringToByteArray(PoleNaplnenychPrac.ToString()), "LogXlsNeimportovaneZariadenia.txt", False)
        End If

    End Sub



End Class
