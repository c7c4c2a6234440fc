' Imports EDI order text files from a chosen folder into existing sales orders and replaces the
' items on those orders. ImportSpusti prepares the Spracovane, Chybne and Protokol subfolders and
' opens a timestamped protocol through the shared writerTXT field. It then passes each top-level
' .txt file to ImportTXT, which reads fixed-position records. An HDR record locates the order by
' organization, weekday and delivery run, LIN records become items through
' VytvorPolozkuEdiObjednavka, and an empty or COV record commits the order and moves the file.
' Outcome counters kept in fields accumulate over one run for the closing summary and are then
' reset.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog form that takes an input folder, a warehouse, a price level and an optional date filter,
''' and runs the EDI order import when the user clicks Import.
''' </summary>
Public Class ImportIneEdiObjednavkyDosleJalmevia
    Inherits bXtraForm
    ''' <summary>
    ''' Choices offered in the price combo. ImportTXT and VytvorHlavickuEdiObjednavka match only the
    ''' texts Cena_1 to Cena_6 and map them to eCenoveHladiny. The other two choices leave the price
    ''' level at that enum's default value.
    ''' </summary>
    Enum eCenyEDI
        Cena_z_objednávky = 0
        Cena_1 = 1
        Cena_2 = 2
        Cena_3 = 3
        Cena_4 = 4
        Cena_5 = 5
        Cena_6 = 6
        Žiadna_cena = 10
    End Enum
    ''' <summary>
    ''' The values passed to the constructor are kept in lodkial and lObjektImportu.
    ''' </summary>
    Private lSklad As String, lodkial As String, lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Holds the Protokol subfolder of the input folder during a run. The protocol file is created
    ''' there.
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' Protocol writer shared by ImportSpusti and ImportTXT. It has to be open before ImportTXT
    ''' runs, because every skip, error and success is logged through it.
    ''' </summary>
    Private writerTXT As IO.StreamWriter
    ''' <summary>
    ''' The False argument makes the protocol UTF-8 without a byte order mark.
    ''' </summary>
    Private utf8WithoutBom As New System.Text.UTF8Encoding(False)
    Private showAfterCreate As Boolean

    ''' <summary>
    ''' Default name only. ImportSpusti replaces it with a full path that carries a timestamp before
    ''' it opens the writer.
    ''' </summary>
    Dim resultFileName As String = "Jalmevia_protokol.txt"
    ''' <summary>
    ''' Per-run totals of files outside the date, processed, failed and left in place. ImportTXT
    ''' increments them, and ImportSpusti prints them in the summary and then zeroes them.
    ''' </summary>
    Dim celkomChybne As Decimal = 0, celkomSpracovane As Decimal = 0, celkomMimoDatum As Decimal = 0, celkomPonechane As Decimal = 0

    ''' <summary>
    ''' Parameterless constructor that only builds the controls. It skips InitValues, so the lookups
    ''' stay unbound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Working constructor. It stores the caller context, binds the lookups and sets the default
    ''' date through InitValues, and borrows the icon of the main application form.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' Binds both warehouse lookups to the same tSklad view (value Cislo, columns Cislo and Nazov),
    ''' binds the price combo to eCenyEDI, and prepares the date editor.
    ''' </summary>
    Private Sub InitValues()
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(uow, Nothing, Nothing), "Typ!", New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditSklad1, "Cislo", DataSpolFun.GetView(Of tSklad)(uow, Nothing, Nothing), "Typ!", New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        SpolFun.BindImageComboBoxEditEnum(BEnumGridLookUpEditCenyEDI, GetType(eCenyEDI), String.Empty, Nothing, False)

        ' The date picker is editable only while the date filter checkbox is ticked.
        ' CheckEdit1_CheckedChanged keeps this in sync afterwards.
        BDateEditVyberDatumu.Enabled = CheckEditDatum.Checked
        ' An empty date or Date.MinValue is replaced by today, so ImportTXT always reads a real
        ' date from this editor.
        If Not BDateEditVyberDatumu.EditValue Is Nothing Then
            If Convert.ToDateTime(BDateEditVyberDatumu.EditValue) = Date.MinValue Then
                BDateEditVyberDatumu.EditValue = Date.Today
            End If
        Else
            BDateEditVyberDatumu.EditValue = Date.Today
        End If

    End Sub


    ''' <summary>
    ''' Checks the input folder before an import starts. The folder text must be non-empty and must
    ''' name an existing directory; otherwise the user is warned and focus returns to the folder
    ''' field.
    ''' </summary>
    Private Function Validator() As Boolean
        If ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            ObneDor.Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Imports every .txt file directly inside pAdresar and returns True only if every file
    ''' returned True from ImportTXT. pTextNavrat collects the per-file messages and ends with the
    ''' count of imported files. Files skipped as outside the date or as already completed also
    ''' return False, so they make the whole result False and are not counted.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lOK As Boolean = True
        Dim lDirsys As IO.DirectoryInfo, lDirspr As IO.DirectoryInfo, lDirchy As IO.DirectoryInfo, lDirprot As IO.DirectoryInfo
        Dim lDir As IO.DirectoryInfo, lArrsub As IO.FileInfo()
        Dim lSubor As IO.FileInfo
        Dim lPocet As Integer, pocetsubor As Integer = 0
        Dim signatura As String = String.Empty
        pTextNavrat = String.Empty
        lDir = New IO.DirectoryInfo(pAdresar)
        ' Successful files go to Spracovane and rejected files to Chybne. The protocol is written
        ' to Protokol. All three are subfolders of the input folder.
        lDirspr = New IO.DirectoryInfo(IO.Path.Combine(lDir.FullName, "Spracovane"))
        lDirchy = New IO.DirectoryInfo(IO.Path.Combine(lDir.FullName, "Chybne"))
        lDirprot = New IO.DirectoryInfo(IO.Path.Combine(lDir.FullName, "Protokol"))

        If Not ObneDor.Fw.Base.Subory.AdresarKontrola(lDir.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDir.FullName)
            Return False
        End If
        ' The same create-if-missing check is run for each subfolder, and the import stops before
        ' any file is touched if one cannot be created.
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lDirspr.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirspr.FullName)
            Return False
        End If
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lDirchy.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirchy.FullName)
            Return False
        End If
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lDirprot.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirprot.FullName)
            Return False
        End If

        ' Only the top level is scanned, so files already moved into the subfolders are never read
        ' again. An empty folder ends the run with a message and no protocol.
        lArrsub = lDir.GetFiles("*.txt", IO.SearchOption.TopDirectoryOnly)
        If lArrsub.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne TXT súbory!", lDir.FullName)
            Return False
        End If

        Dim uowFenrevel As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim obsaliaIdOrganizacie = uowFenrevel.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie

        tempUserDirectory = lDirprot.FullName
        ' Builds the file name from the current time, padding each part to two digits. For
        ' example, month 7 and minute 3 give "_M07" and "_Min03". Two runs within the same minute
        ' produce the same name.
        resultFileName = "JALMEVIA_protokol_R" & Now.Year.ToString & "_M" & Now.Month.ToString("00") & "_D" & Now.Day.ToString("00") _
           & "_H" & Now.Hour.ToString("00") & "_Min" & Now.Minute.ToString("00") & ".txt"

        resultFileName = IO.Path.Combine(tempUserDirectory, resultFileName)
        ' Append is False, so a protocol with the same name is overwritten.
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)
        writerTXT.Write("Import došlých objednávok : " & uowFenrevel.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()

        ' Starts the progress display with the file total. The loop below updates it with
        ' "n/total: file" for each file.
        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress("JALMEVIA", String.Empty, lArrsub.Count.ToString, -1, True, False)
        For Each lSubor In lArrsub
            ' ImportTXT fills signatura with its error text. It is cleared for each file so that a
            ' message from an earlier file is not repeated.
            signatura = String.Empty
            pocetsubor += 1
            writerTXT.WriteLine()
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("{0}/{1}:  {2} ", pocetsubor, lArrsub.Count, lSubor), String.Empty, String.Empty, pocetsubor, False, False)
            If Not ImportTXT(lSubor, lDir, lDirspr, lDirchy, signatura) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, signatura, vbCrLf)
                lOK = False
            Else
                lPocet += 1
            End If
        Next
        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        writerTXT.WriteLine()
        ' The summary includes the outside-the-date count only when the date filter was active,
        ' because only then can that outcome occur.
        If CheckEditDatum.Checked Then
            writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString("dd.MM.yyyy") & ". Súborov " & lArrsub.Count.ToString("#0") &
                        ". Z toho mimo dátum " & celkomMimoDatum.ToString("#0") & ", spracované " & celkomSpracovane.ToString("#0") & ", chybné " & celkomChybne.ToString("#0") & ", ponechané " & celkomPonechane.ToString("#0") & ".")
        Else
            writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString("dd.MM.yyyy") & ". Súborov " & lArrsub.Count.ToString("#0") &
                        ". Z toho spracované " & celkomSpracovane.ToString("#0") & ", chybné " & celkomChybne.ToString("#0") & ", ponechané " & celkomPonechane.ToString("#0") & ".")
        End If
        ' The counters are fields, so they are zeroed here. Otherwise a second run from the same
        ' open form would add to the first run's totals.
        celkomSpracovane = 0 : celkomMimoDatum = 0 : celkomPonechane = 0 : celkomChybne = 0
        writerTXT.Close()
        ' Shell execute opens the finished protocol in the program associated with .txt files.
        Dim proc As New System.Diagnostics.Process
        proc.StartInfo.UseShellExecute = True
        proc.StartInfo.FileName = resultFileName
        proc.Start()
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocet)
        ' Trim with vbCrLf strips CR and LF characters from both ends. When no file failed, this
        ' removes the line break in front of the count line.
        pTextNavrat = pTextNavrat.Trim(vbCrLf)
        Return lOK
    End Function
    ''' <summary>
    ''' Imports a single file, pSubor, from pAdresar. The Zaloha subfolder is passed as both the
    ''' processed and the error destination, so any file that gets moved ends up there. Unlike
    ''' ImportSpusti, it creates no Spracovane, Chybne or Protokol folder and opens no protocol.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lOK As Boolean = True
        Dim lFI As IO.FileInfo
        Dim lDirsys As IO.DirectoryInfo, lDirspr As IO.DirectoryInfo, lDirchy As IO.DirectoryInfo, lDirprot As IO.DirectoryInfo
        Dim lDir As IO.DirectoryInfo, lArrsub As IO.FileInfo()
        Dim lPocet As Integer
        Dim signatura As String = String.Empty
        pTextNavrat = String.Empty
        lFI = New IO.FileInfo(pSubor)
        lDir = New IO.DirectoryInfo(pAdresar)
        lDirspr = New IO.DirectoryInfo(IO.Path.Combine(lDir.FullName, "Zaloha"))
        If Not ObneDor.Fw.Base.Subory.AdresarKontrola(lDir.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDir.FullName)
            Return False
        End If
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lDirspr.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirspr.FullName)
            Return False
        End If

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        signatura = String.Empty
        If Not ImportTXT(lFI, lDir, lDirspr, lDirspr, signatura) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, signatura, vbCrLf)
            lOK = False
        Else
            lPocet += 1
        End If


        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocet)
        pTextNavrat = pTextNavrat.Trim(vbCrLf)
        Return lOK
    End Function

    ''' <summary>
    ''' Processes one EDI file and returns True only when the order was found and updated, or when
    ''' no HDR record stopped it. pTextNavrat receives the reason for some failures. Depending on
    ''' the case, the file is moved to pChybne, moved to pSpracovane, or left in pAdresar; files
    ''' outside the date and completed orders stay in place and are picked up again by the next run.
    ''' Changes reach the database only when the closing record triggers CommitChanges.
    ''' </summary>
    Private Function ImportTXT(ByVal pSubor As IO.FileInfo, pAdresar As IO.DirectoryInfo, pSpracovane As IO.DirectoryInfo, pChybne As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim subor As IO.FileInfo, sprsub As IO.FileInfo, chmsub As IO.FileInfo
        ImportTXT = True
        ' The filter date is read from the editor for every file. InitValues guarantees it holds a
        ' real date.
        Dim datum As Date = BDateEditVyberDatumu.EditValue
        pTextNavrat = String.Empty
        ' Target paths keep the original file name, so a file can always be matched across the
        ' three folders.
        sprsub = New IO.FileInfo(IO.Path.Combine(pSpracovane.FullName, pSubor.Name))
        subor = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        chmsub = New IO.FileInfo(IO.Path.Combine(pChybne.FullName, pSubor.Name))
        If Not subor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", subor.FullName)
            Return False
        End If
        Dim lvstupy As String
        Try
            lvstupy = ObneDor.Fw.Base.Subory.FileToStr(subor.FullName)
        Catch ex As Exception
            lvstupy = String.Empty
        End Try
        If ExtensionsString.IsEmpty(lvstupy) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", subor.FullName)
            Return False
        End If
        ' A warehouse is required because VytvorPolozkuEdiObjednavka looks up stock cards by the
        ' warehouse number typed in this lookup. The text "-" counts as no selection.
        If ExtensionsString.IsEmpty(BLookUpEditSklad.Text) Or BLookUpEditSklad.Text = "-" Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, nie je zadaný sklad!", subor.FullName)
            Return False
        End If
        Dim lpocet As Integer = ObneDor.Fw.Base.Retazce.PocetVyskytov(lvstupy, vbCr)
        If lpocet = 0 Then lpocet = ObneDor.Fw.Base.Retazce.PocetVyskytov(lvstupy, vbLf) - 1

        Dim Hlavicka As tDokladODPFV = Nothing
        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim deň As Date = Now.Date
        Dim deňint As Integer = 0
        Dim deňcislo As String = ""
        Dim rozvoz As String = ""
        Dim typdokladu As String
        Dim idorganizacie As String

        Dim aktualnyriadok As Integer = 0
        Dim pen As String

        ' The file is split on LF only, and Trim(Chr(10)) does not remove a trailing CR. A file
        ' that ends with a line break yields a final empty piece. That piece is treated as a COV
        ' record, so the order is closed even when no explicit COV line exists.
        For Each RIADOK As String In lvstupy.Split(Chr(10))
            pen = RIADOK.Trim(Chr(10))

            aktualnyriadok = aktualnyriadok + 1
            If pen = "" Then
                typdokladu = "COV"
            Else
                ' The first three characters select the record type.
                typdokladu = pen.Substring(0, 3)
            End If
            ' Because of Option Compare Text, these matches are case-insensitive. Types other than
            ' those listed, such as SYS, are ignored.
            Select Case typdokladu
                Case "SYS"

                Case "HDR"
                    ' The organization's EDI identifier is the 17 characters starting at index 42,
                    ' trimmed. It is matched against EDIFakturacneMiesto.
                    idorganizacie = pen.Substring(42, 17).Trim
                    Dim pOrg = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "EDIFakturacneMiesto"), idorganizacie))
                    ' An unknown organization is reported only through pTextNavrat, not in the
                    ' protocol. It counts as failed, and the file moves to Chybne. If the move
                    ' throws, for example because a file of that name already exists there, the
                    ' message is replaced with the move error.
                    If pOrg Is Nothing Then
                        pTextNavrat = String.Format("Súbor ""{0}"" - Neexistuje organizácia s EDI:""{1}"", nie je možné vyhľadať objednávku! Odložím do -Chybne-", subor.FullName, idorganizacie)
                        celkomChybne += 1
                        Try
                            subor.MoveTo(chmsub.FullName)
                        Catch ex As Exception
                            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", subor.FullName, chmsub.FullName)
                            ImportTXT = False
                        End Try
                        Return False
                    End If

                    ' Characters 111 to 118 hold the delivery date as yyyyMMdd. Its DayOfWeek
                    ' number, padded to two digits, becomes the order key. For example, a
                    ' Wednesday gives 3 and therefore "03", and a Sunday gives "00".
                    deň = DateTime.ParseExact(pen.Substring(111, 8), "yyyyMMdd", Nothing)
                    deňint = deň.DayOfWeek
                    deňcislo = deňint.ToString("00")

                    ' Two characters at index 119 give the delivery run. "06" maps to "01" and
                    ' "12" maps to "02". Any other code, such as "09", maps to "00" and is
                    ' rejected below.
                    rozvoz = pen.Substring(119, 2)
                    If rozvoz = "06" Then
                        rozvoz = "01"
                    ElseIf rozvoz = "12" Then
                        rozvoz = "02"
                    Else
                        rozvoz = "00"
                    End If

                    If rozvoz <> "01" And rozvoz <> "02" Then
                        writerTXT.Write("Súbor:" & subor.FullName & " - Nesprávny rozvoz:" & pen.Substring(119, 2) & " , nie je možné vyhľadať objednávku! Odložím do -Chybne-")
                        writerTXT.WriteLine()
                        celkomChybne += 1
                        Try
                            subor.MoveTo(chmsub.FullName)
                        Catch ex As Exception
                            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", subor.FullName, chmsub.FullName)
                            ImportTXT = False
                        End Try
                        Return False
                    End If

                    ' With the date filter on, a file whose delivery date differs from the chosen
                    ' date is only logged and counted. It stays in the input folder for a later
                    ' run.
                    If CheckEditDatum.Checked AndAlso Not deň.Date = datum.Date Then
                        writerTXT.Write("Súbor:" & subor.FullName & " - Našli objednávku pre:" & pOrg.EDIFakturacneMiesto & "+ deň " & deňcislo & "+ rozvoz " & rozvoz & " a je mimo zvolený dátum " & datum.ToString("dd.MM.yyyy") & " - mimo dátum")
                        writerTXT.WriteLine()
                        celkomMimoDatum += 1
                        ImportTXT = False
                        Return False
                    End If

                    ' Finds the existing order for the organization whose VS_OBJ holds the weekday
                    ' number and whose RozvozVarA holds the mapped run. No order is created here;
                    ' a missing order sends the file to Chybne.
                    Hlavicka = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(String.Format("{0}= ? and {1}= ? and {2}= ? ", "Organizacia", "VS_OBJ", "RozvozVarA"), pOrg, deňcislo, rozvoz))
                    If Hlavicka Is Nothing Then
                        writerTXT.Write("Súbor:" & subor.FullName & " - Nenašli objednávku pre:" & pOrg.EDIFakturacneMiesto & "+ deň " & deňcislo & "+ rozvoz " & rozvoz & " ! Odložím do -Chybne-")
                        writerTXT.WriteLine()
                        celkomChybne += 1
                        Try
                            subor.MoveTo(chmsub.FullName)
                        Catch ex As Exception
                            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", subor.FullName, chmsub.FullName)
                            ImportTXT = False
                        End Try
                        Return False
                    End If
                    ' An order marked Vybavena "V" is left untouched. The file stays in the input
                    ' folder and is counted as left in place.
                    If Hlavicka.Vybavena = "V" Then
                        writerTXT.Write("Súbor:" & subor.FullName & " - Našli objednávku pre:" & pOrg.EDIFakturacneMiesto & "+ deň " & deňcislo & "+ rozvoz " & rozvoz & " a je vybavená - ponechám")
                        writerTXT.WriteLine()
                        celkomPonechane += 1
                        ImportTXT = False
                        Return False
                    End If

                    ' "X" is written at the COV step of a successful import. An order that already
                    ' carries it counts as a duplicate, and the file is rejected.
                    If Hlavicka.OznacX = "X" Then
                        writerTXT.Write("Súbor:" & subor.FullName & " - Našli objednávku pre:" & pOrg.EDIFakturacneMiesto & "+ deň " & deňcislo & "+ rozvoz " & rozvoz & " a je označená X - Duplicita ! Odložím do -Chybne-")
                        writerTXT.WriteLine()
                        celkomChybne += 1
                        Try
                            subor.MoveTo(chmsub.FullName)
                        Catch ex As Exception
                            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", subor.FullName, chmsub.FullName)
                            ImportTXT = False
                        End Try
                        Return False
                    End If
                    ' Marks the order as being imported. The COV step overwrites this with "X"
                    ' before committing.
                    Hlavicka.OznacX = "H"
                    Dim CenyNaKarte = New CenyNaKarte(False)
                    Dim CenovaHladina As eCenoveHladiny
                    ' Only the texts Cena_1 to Cena_6 assign a level. Cena_z_objednávky and
                    ' Žiadna_cena leave CenovaHladina at the enum's default value.
                    Select Case BEnumGridLookUpEditCenyEDI.Text
                        Case "Cena_1"
                            CenovaHladina = eCenoveHladiny.Cena_1
                        Case "Cena_2"
                            CenovaHladina = eCenoveHladiny.Cena_2
                        Case "Cena_3"
                            CenovaHladina = eCenoveHladiny.Cena_3
                        Case "Cena_4"
                            CenovaHladina = eCenoveHladiny.Cena_4
                        Case "Cena_5"
                            CenovaHladina = eCenoveHladiny.Cena_5
                        Case "Cena_6"
                            CenovaHladina = eCenoveHladiny.Cena_6
                    End Select
                    Hlavicka.CenyNaKarte = CenyNaKarte
                    Hlavicka.CenyNaKarte.CenovaHladina = CenovaHladina

                    ' Records the chosen price option and the best-price checkbox in the order
                    ' note, for example "Cena_2...najlepšia-áno".
                    Hlavicka.Poznamka2 = BEnumGridLookUpEditCenyEDI.Text & "...najlepšia-" & If(CheckEditNajlepsiaCena.Checked, "áno", "nie")

                    ' Clears the existing items so the LIN lines that follow replace them
                    ' completely. Each pass deletes the item at index 0, once per item counted
                    ' before the loop.
                    For i = Hlavicka.Polozky.Count - 1 To 0 Step -1
                        Dim vymazna = CType(Hlavicka.Polozky(0), tPolOPF)
                        vymazna.Delete()
                    Next

                Case "LIN"
                    ' LIN lines before any HDR record, or after a failed HDR, are ignored because
                    ' there is no order yet.
                    If Not Hlavicka Is Nothing Then
                        VytvorPolozkuEdiObjednavka(pen, Hlavicka)

                    End If

                Case "COV"
                    'koniec
                    If Not Hlavicka Is Nothing Then
                        ' The order is marked done and given the source path, recalculated, and
                        ' then committed. This is the only place where the changes from this file
                        ' are saved.
                        Hlavicka.OznacX = "X"
                        Hlavicka.PoznamkaText = subor.FullName

                        Hlavicka.Prepocet()

                        Uow.CommitChanges()
                        ' Any earlier file of the same name in Spracovane is deleted first,
                        ' because FileInfo.MoveTo throws when the target exists.
                        ObneDor.Fw.Base.Subory.SuborVymaz(sprsub.FullName)
                        Try
                            writerTXT.Write("Súbor:" & subor.FullName & " - Našli objednávku pre:" & Hlavicka.CisloOBJ.ToString & "+ deň " & deňcislo & "+ rozvoz " & rozvoz & " , prepisal položky a odložím do  -Spracovane-.")
                            writerTXT.WriteLine()
                            celkomSpracovane = celkomSpracovane + 1
                            subor.MoveTo(sprsub.FullName)
                        Catch ex As Exception
                            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", subor.FullName, sprsub.FullName)
                            ImportTXT = False
                        End Try
                    End If

            End Select
            typdokladu = ""
        Next
        Return ImportTXT

    End Function

    ''' <summary>
    ''' Finds or creates the order header for a header line identified by EAN numbers. The
    ''' organization is looked up by the EAN at 60 to 76 and then at 26 to 42. The premise is looked
    ''' up by the EAN at 43 to 59, with the organization or with the organization's EAN. The header
    ''' is matched by the VS at 3 to 17 and the organization. A new header takes its dates from
    ''' fixed positions and its type from Kod "400-00". Found and new headers both receive the price
    ''' level and note from the form.
    ''' </summary>
    Private Function VytvorHlavickuEdiObjednavka(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun) As tDokladODPFV
        Dim lUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        Dim ckarta As String = pRiadok.Substring(60, 17)
        Dim iEAN = pRiadok.Substring(43, 17)
        Dim pOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "EAN"), ckarta))
        If pOrganizacia Is Nothing Then
            ckarta = pRiadok.Substring(26, 17)
            pOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "EAN"), ckarta))
        End If
        Dim pPrevadzka As tPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse(String.Format("{0}= ? and {1}= ?", "EAN", "Organizacia"), iEAN, pOrganizacia))
        If pPrevadzka Is Nothing Then
            ' When the organization lookup found nothing usable, the premise is searched through
            ' the organization's EAN, and the organization is then taken from the premise.
            pPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse(String.Format("{0}= ? and {1}.{2}= ?", "EAN", "Organizacia", "EAN"), iEAN, ckarta))
            If Not pPrevadzka Is Nothing Then pOrganizacia = pPrevadzka.Organizacia
        End If
        Dim pVS As String = pRiadok.Substring(3, 15)
        Dim lHlavicka As tDokladODPFV
        lHlavicka = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(String.Format("{0}= ? and {1}=? ", "VS", "Organizacia"), pVS, pOrganizacia))
        If lHlavicka Is Nothing Then
            lHlavicka = New tDokladODPFV(Uow)
            lHlavicka.Oid = Guid.NewGuid
            lHlavicka.Organizacia = pOrganizacia
            lHlavicka.FakturacnaAdresa = pOrganizacia.FakturacnaAdresa
            lHlavicka.Prevadzka = pPrevadzka
            If pPrevadzka Is Nothing Then
                lHlavicka.AdresaDorucenia = pOrganizacia.FakturacnaAdresa
            Else
                lHlavicka.AdresaDorucenia = pPrevadzka.FakturacnaAdresa
            End If
            lHlavicka.VS = pVS
            lHlavicka.VS_OBJ = pVS
            lHlavicka.CisloExternejOBJ = pVS
            ' Document, tax and validity dates all come from the yyyyMMdd field at index 18. The
            ' dispatch date comes from the field at index 111.
            lHlavicka.Datum = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            lHlavicka.DatumDanPln = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            lHlavicka.DatumV = DateTime.ParseExact(pRiadok.Substring(18, 8), "yyyyMMdd", Nothing)
            lHlavicka.DatumExpedicie = DateTime.ParseExact(pRiadok.Substring(111, 8), "yyyyMMdd", Nothing)
            lHlavicka.CisloExternejOBJ = pVS
            Dim pOASISTypDokladu As tDokladTyp
            pOASISTypDokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "400-00"))
            If pOASISTypDokladu Is Nothing Then
                pOASISTypDokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "400-00"))
            End If
            lHlavicka.Typ = pOASISTypDokladu
            lHlavicka.OBJ = True
            lHlavicka.PF = False

            lHlavicka.ICDPH = pOrganizacia.ICDPH
        End If


        Dim CenyNaKarte = New CenyNaKarte(False)
        Dim CenovaHladina As eCenoveHladiny
        Select Case BEnumGridLookUpEditCenyEDI.Text
            Case "Cena_1"
                CenovaHladina = eCenoveHladiny.Cena_1
            Case "Cena_2"
                CenovaHladina = eCenoveHladiny.Cena_2
            Case "Cena_3"
                CenovaHladina = eCenoveHladiny.Cena_3
            Case "Cena_4"
                CenovaHladina = eCenoveHladiny.Cena_4
            Case "Cena_5"
                CenovaHladina = eCenoveHladiny.Cena_5
            Case "Cena_6"
                CenovaHladina = eCenoveHladiny.Cena_6
        End Select
        lHlavicka.CenyNaKarte = CenyNaKarte
        lHlavicka.CenyNaKarte.CenovaHladina = CenovaHladina
        lHlavicka.Poznamka2 = BEnumGridLookUpEditCenyEDI.Text & "...najlepšia-" & If(CheckEditNajlepsiaCena.Checked, "áno", "nie")
        Return lHlavicka

    End Function

    ''' <summary>
    ''' Adds one item to the order from a LIN line. The stock card is found by the catalog number at
    ''' index 32 (25 characters, trimmed) in the warehouse selected on the form. When no card
    ''' matches, the line is skipped without any log entry. The item uses the order's unit of work,
    ''' so it is saved only with the order's commit.
    ''' </summary>
    Private Sub VytvorPolozkuEdiObjednavka(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladODPFV)
        Dim Uow As UnitOfWorkEcoSun = DirectCast(pOasisHlavicka, XpoEcoSun).Uow
        Dim vPen As tPolOPF, pKarta As tKarta, ckarta As String = ""
        ckarta = pRiadok.Substring(32, 25).Trim

        Dim vaha As Decimal = 0

        Dim sklad As tSklad
        sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), BLookUpEditSklad.Text))

        Dim pKartaSklad As tKarta
        ' The card has to match both the catalog number and the warehouse number. A catalog entry
        ' that exists only in another warehouse does not match.
        pKartaSklad = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? " & "And ({2}.{3} = ? )", "Katalog", "Cislo", "Sklad", "Cislo"), ckarta, sklad.Cislo))

        If pKartaSklad Is Nothing Then
            Exit Sub
        End If

        vPen = New tPolOPF(Uow)
        vPen.SetDokladFenrevel(pOasisHlavicka)
        vPen.SkladKarta = pKartaSklad

        vPen.DphSadzba = vPen.SkladKarta.Katalog.DphSadzba
        vPen.MJ = vPen.SkladKarta.Katalog.MJ
        ' The line date is read only when the field at index 74 starts with "20", for example a
        ' yyyyMMdd value. A blank field leaves the item dates unset.
        If pRiadok.Substring(74, 2) = "20" Then
            vPen.DatumExpedicie = DateTime.ParseExact(pRiadok.Substring(74, 8), "yyyyMMdd", Nothing)
            vPen.DatumDodania = DateTime.ParseExact(pRiadok.Substring(74, 8), "yyyyMMdd", Nothing)
        End If
        vPen.Poznamka = Retazce.Text2Rtf(pRiadok.Substring(60, 55))
        ' Converts the 12-character quantity at index 59 after replacing "." with ",".
        ' Convert.ToDecimal then follows the current culture. For example, "000000012.50" becomes
        ' 12.50 where the comma is the decimal separator.
        vPen.Vydaj = Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(pRiadok.Substring(59, 12), ".", ","))

        ' When the catalog has a receiving unit, the quantity is also expressed in packages. For
        ' example, a quantity of 24 with constant 6 gives a Balenie of 4. A constant of 0 is
        ' treated as 1, so Balenie equals the quantity. The item unit then switches to that unit's
        ' MJ.
        If pKartaSklad.Katalog.PrijmovaMJ IsNot Nothing Then
            vPen.Balenie = vPen.Vydaj / If(pKartaSklad.Katalog.PrijmovaMJ.Konstanta = 0, 1, pKartaSklad.Katalog.PrijmovaMJ.Konstanta)
            vPen.MJPV = pKartaSklad.Katalog.PrijmovaMJ
            vPen.MJ = pKartaSklad.Katalog.PrijmovaMJ.MJ
        End If

        ' Points the order's price helper at the card's warehouse and prepares its card and sales
        ' price list fields. It is then published as the unit of work's PomocnyObjekt before the
        ' item joins the order.
        CType(pOasisHlavicka, tDokladFenrevelShop).CenyNaKarte.OidSkladu = pKartaSklad.Sklad.Oid
        CType(pOasisHlavicka, tDokladFenrevelShop).CenyNaKarte.SkladNeviazany = pKartaSklad.Sklad.Neviazany
        CType(pOasisHlavicka, tDokladFenrevelShop).CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
        CType(pOasisHlavicka, tDokladFenrevelShop).CenyNaKarte.PripravPoliaPreCenuCennikovuKarty(Uow, tCennik.eTypCennika.Predajny)
        Uow.PomocnyObjekt = CType(pOasisHlavicka, tDokladFenrevelShop).CenyNaKarte
        Dim pAuToTyp As Boolean = False

        If vPen.SkladKarta Is Nothing Then
        Else
            ' The item is added to the order's Polozky only when its SkladKarta is set.
            CType(pOasisHlavicka, tDokladOPF).Polozky.Add(vPen)
        End If
    End Sub


    ''' <summary>
    ''' Creates a stock card for the EAN in contiSklad, creating the catalog entry first when none
    ''' has that EAN. Name, number and catalog number come from fixed positions. The VAT rate is the
    ''' base rate, and the unit is "ks". This runs in a separate unit of work that commits on its
    ''' own; a new card is created on every call even when the catalog already exists.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iEAN As String, ByVal contiSklad As tSklad) As tKarta
        Dim uowInner As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim ZalozKarta As tKarta
        Dim res As Guid
        Try
            Dim pTovar As tKatalog = uowInner.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "EAN"), iEAN))
            If pTovar Is Nothing Then
                pTovar = New tKatalog(uowInner)
                pTovar.EAN = iEAN
                pTovar.Nazov = pRiadok.Substring(86, 45)
                pTovar.Cislo = pRiadok.Substring(34, 25)
                pTovar.KatalogoveCislo = pRiadok.Substring(34, 25)

                pTovar.DphSadzba = uowInner.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                pTovar.MJ = uowInner.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            End If
            ZalozKarta = New tKartaSkladova(uowInner)
            ZalozKarta.Katalog = pTovar

            ZalozKarta.Typ = eTypKarty.Skladova
            ' contiSklad belongs to the caller's unit of work, so it is re-fetched in uowInner
            ' before being assigned.
            ZalozKarta.Sklad = uowInner.GetObjectByOid(Of tSklad)(contiSklad)

            uowInner.CommitChanges()
            res = ZalozKarta.Oid
        Finally
            If uowInner IsNot Nothing Then uowInner.Dispose()
        End Try
        ' The Oid is taken before the inner unit is disposed. The card is then returned as an
        ' object of the caller's unit of work.
        Return Uow.GetObjectByKey(Of tKarta)(res)
    End Function

    ''' <summary>
    ''' Opens a folder browser positioned at the current folder text and writes the chosen path back
    ''' only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lDialog = New FolderBrowserDialog()
        lDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lDialog.ShowNewFolderButton = True
        lDialog.Description = "Adresár pre import"
        lDialog.SelectedPath = BButtonEditAdresar.Text
        If lDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Validates the folder and then runs ImportSpusti. On success the collected message is shown
    ''' and the form closes. On failure the form stays open, and the message lists the failed files
    ''' and the count of imported ones.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub
        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            ObneDor.Fw.Win.Info.Oznam(lTextNavrat)
            Close()
        Else
            ObneDor.Fw.Win.Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one .txt file, starting in the import folder or in Documents. The file is
    ''' opened briefly to check that it is not locked, and only its name is put into the file field.
    ''' A file that cannot be opened is reported as opened by someone else.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim lDlgOpen As New System.Windows.Forms.OpenFileDialog()
        Dim Stream As System.IO.Stream
        Dim lCesta As String
        Dim lAdresar As String
        Dim lFileInfo As IO.FileInfo = Nothing
        If BButtonEditAdresar.Text <> "" Then
            lAdresar = BButtonEditAdresar.Text
        Else
            lAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        lDlgOpen.InitialDirectory = lAdresar
        lDlgOpen.Filter = "TXT súbor (*.txt)|*.txt"
        lDlgOpen.FilterIndex = 1
        lDlgOpen.RestoreDirectory = True
        lDlgOpen.Multiselect = False
        Dim n As Integer
        If lDlgOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            n = lDlgOpen.FileNames.Length
            If n = 1 Then ' bol označený iba jeden súbor
                Try
                    Stream = lDlgOpen.OpenFile()
                Catch
                    Stream = Nothing
                End Try
                If Not Stream Is Nothing Then
                    lCesta = lDlgOpen.FileName
                    lFileInfo = New IO.FileInfo(lCesta)
                    BButtonEditSubor.Text = lFileInfo.Name
                    Stream.Close()
                    Stream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the date picker enabled exactly while the date filter is ticked.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditDatum.CheckedChanged
        BDateEditVyberDatumu.Enabled = CheckEditDatum.Checked
    End Sub
End Class
End Namespace
