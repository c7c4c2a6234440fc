Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda obsluhuje spracovanie použitého XML súboru zo stránky 
''' </summary>
''' <remarks>
''' Trieda obsahuje funkcie pre validáciu XML súboru, ktoré je volané procedurou
''' pre validáciu XML súboru proti XML schéme (XSD). 
'''</remarks>
Public Class ImportXMLWeb
    ''' <summary>
    ''' Set by the "&amp;0" marker and cleared by "&amp;1". While it is True, fragments collect in
    ''' textLogu instead of being written one by one.
    ''' </summary>
    Private NezapisujKoniecRiadku As Boolean = False 'Vynechanie odskočenia riadku v log
    Private textLogu As String = String.Empty
    Private LogFileName As String = String.Empty
    Private StratTime As Date
    ''' <summary>
    ''' WithEvents, so check_checkVatCompleted handles this service's async result. OverICDPH
    ''' assigns a new instance on each call, which moves the handler to that instance.
    ''' </summary>
    Private WithEvents OverovacICDPH As checkVatService
    ''' <summary>
    ''' Stays "?" until a check runs, then becomes "OK", "NULL" or "ERR".
    ''' </summary>
    Private ICDPHJeVPoriadku As String = "?"
    Private LogFileinfo As FileInfo

    Public UkazujLog As Boolean = True
    Public oAplikaciaData As AplikaciaDataEcosun
    Public oFileXMLWeb As FileInfo
    Public CestaZalohy As String
    Public CestaZalohyOK As String
    Public CestaZalohyErr As String

    Private JeCestaVolna As Boolean
    Private LogWriter As StreamWriter
    Public LogujLenChyby As Boolean = False
    Public BolaChybaNejaka As Integer = 0
    Public LogSuborKomplet As String
    Public ICDPHOdpoved As String = "?"
    ''' <summary>
    ''' Obsahuje definovaný dátum importu, bud zadaný pri spustení programu, alebo dnešný dátum 
    ''' aj v prípade, že sa nedohľadá vo vstupnom XML súbore.
    ''' </summary>
    Public DatumImp As Date = Now.Date

    Public lfileXmlZaloha As IO.FileInfo = Nothing
    Public lfilePopisPriebehu As IO.FileInfo = Nothing


    ''' <param name="lAplikaciaData">Aplikácia, ktorá predstavuje dátový most do ekonomického programu</param>
    ''' <param name="lCestaZalohy">Adresár pre zálohy spracovaných XML súborov</param>
    Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun, ByVal lsubor As FileInfo, ByVal lCestaZalohy As String)
        oAplikaciaData = lAplikaciaData
        oFileXMLWeb = lsubor

        ' With no backup path given, backups go to the application's Temp folder under SunXmlImp\.
        If lCestaZalohy.IsEmpty Then
            CestaZalohy = Retazce.AddBs(oAplikaciaData.Cesty.Temp) & "SunXmlImp\"
        Else
            CestaZalohy = lCestaZalohy
        End If

    End Sub

    ''' <summary>
    ''' The async result fills the same two fields as the sync path in OverICDPH, so callers read
    ''' them the same way.
    ''' </summary>
    Private Sub check_checkVatCompleted(sender As Object, e As checkVatCompletedEventArgs) Handles OverovacICDPH.checkVatCompleted
        If e.valid Then
            ICDPHJeVPoriadku = "OK"
            ICDPHOdpoved = e.address & vbCrLf & e.name & vbCrLf & e.Result.ToShortDateString
        Else
            ICDPHJeVPoriadku = "NULL"
            ICDPHOdpoved = "Nenájdené"
        End If
    End Sub


    ''' <summary>
    ''' Returns "OK" when the number is valid, "NULL" when the service does not find it, and "ERR"
    ''' when KontrolujVatNumber rejects it before any call is made. ICDPHOdpoved holds the matching
    ''' text.
    ''' </summary>
    Public Function OverICDPH(lICDPH As String) As String
        OverovacICDPH = New checkVatService()
        If OverovacICDPH.KontrolujVatNumber(lICDPH) Then
            Dim vysledok = OverovacICDPH.ZavolajKontroluSync()

            If vysledok.valid Then
                ICDPHJeVPoriadku = "OK"
                ICDPHOdpoved = vysledok.address & vbCrLf & vysledok.name & vbCrLf & vysledok.Result.ToShortDateString
            Else
                ICDPHJeVPoriadku = "NULL"
                ICDPHOdpoved = "Nenájdené"
            End If
        Else
            ICDPHJeVPoriadku = "ERR"
            ICDPHOdpoved = "Chybné IČDPH"
        End If

        Return ICDPHJeVPoriadku
    End Function

    Private _rtfbox As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Created on first use and then reused. It serves only to turn plain text into RTF.
    ''' </summary>
    Public ReadOnly Property RtfBox As System.Windows.Forms.RichTextBox
        Get
            If _rtfbox Is Nothing Then
                _rtfbox = New System.Windows.Forms.RichTextBox()
            End If
            Return _rtfbox
        End Get
    End Property

    Public Sub ZapisPoznamku(ByVal lfieldName As String, lxpobject As XPObjectObneDor, lPoznamka As String)
        ' An empty field name or a missing object writes nothing.
        If lfieldName.IsEmpty OrElse lxpobject Is Nothing Then Exit Sub


        ' Setting Text and then reading Rtf stores the note as RTF. Both are cleared afterwards so
        ' the next note starts empty.
        RtfBox.Text = lPoznamka
        lxpobject.SetMemberValue(lfieldName, RtfBox.Rtf)
        RtfBox.Text = Nothing
        RtfBox.Rtf = Nothing
    End Sub

    ''' <summary>
    ''' Runs every step even after a failure, so each problem gets logged. Returns False if any step
    ''' failed. Needs LogWriter open, because it writes to the log.
    ''' </summary>
    Private Function ValidaciaZalohovacejCesty() As Boolean
        Dim lvysledok As Boolean = True

        'Najskôr testujme, či sme vôbec dostali adresár pre ulozenie záloh
        If CestaZalohy.IsEmpty Then
            ZapisLogovyRiadok("&C Nie je zadaný adresár pre zálohy spracovaných!")
            lvysledok = False
        End If

        ' AddBs ensures a trailing backslash before the folder names are appended.
        CestaZalohy = Retazce.AddBs(CestaZalohy)

        'Základný adresár môže existovať samo osobne, preto ho testujme iba či sa dá vytvoriť
        If Not Subory.AdresarKontrolaVytvor(CestaZalohy, True) Then
            ZapisLogovyRiadok(String.Format("&C Nie je možné vytvoriť adresár zálohy ""{0}""!", CestaZalohy))
            lvysledok = False
        End If

        'Vytvorme dátumové adresáre pre chybné a správne spracované súbory

        Dim lCesta As String
        ' Two passes: the first (False) builds ZLE into CestaZalohyErr, the second builds SPRAVNE
        ' into CestaZalohyOK. For month 3 and day 5 the path ends in ZLE\<year>\03\05\.
        Dim ctvrty As Boolean = False
        For i = 1 To 2
            ' IIf returns Object, hence the ToString.
            lCesta = String.Format("{0}{1}\{2}\{3}\{4}\", CestaZalohy, IIf(ctvrty, "SPRAVNE", "ZLE").ToString, DatumImp.Year.ToString, DatumImp.Month.ToString.PadLeft(2, "0"c), DatumImp.Day.ToString.PadLeft(2, "0"c))
            If ctvrty Then
                CestaZalohyOK = lCesta
            Else
                CestaZalohyErr = lCesta
            End If
            'Konečne samotne vytvorenie
            If Not Subory.AdresarKontrolaVytvor(lCesta, True) Then
                ZapisLogovyRiadok(String.Format("&C Nie je možné vytvoriť adresár pre dátumové zálohy ""{0}""!", lCesta))
                lvysledok = False
            End If
            ctvrty = Not (ctvrty)
        Next

        Return lvysledok
    End Function

    ''' <summary>Do adresárovej štruktúry presunie vstupný súbor. Predpokladá, že 
    ''' adresáre boli validované. Keďže je možné poslať súbor iný, ako sme načítali,
    ''' používame premenú oFileXML.
    ''' </summary>
    Public Function PrelozXMLSuborDoZalohy(ByRef spravny As Boolean) As IO.FileInfo
        ' JeCestaVolna is set only in PripravLogSubor. Before ParsujXml nothing is moved and the
        ' current lfileXmlZaloha is returned.
        If JeCestaVolna Then
            Dim KamPrelozDir As String = DajDirZalohy(spravny)
            If Not KamPrelozDir.IsEmpty Then
                ' True: a failed move is logged, because the log is still open here.
                lfileXmlZaloha = PrelozSuborDoZalohy(KamPrelozDir, oFileXMLWeb, True)
            End If
        End If
        Return lfileXmlZaloha
    End Function

    ''' <summary>Do adresárovej štruktúry presunie vstupný log popis súbor. Predpokladá, že 
    ''' adresáre boli validované. Keďže je možné poslať súbor iný, ako sme načítali,
    ''' používame premenú oFileXML.
    ''' </summary>
    Private Function PrelozLogSuborDoZalohy(ByRef spravny As Boolean) As IO.FileInfo
        If JeCestaVolna Then
            Dim KamPrelozDir As String = DajDirZalohy(spravny)
            If Not KamPrelozDir.IsEmpty Then
                ' False: a failed move throws instead of logging, because KoniecLogSubor has
                ' already closed the writer.
                lfilePopisPriebehu = PrelozSuborDoZalohy(KamPrelozDir, LogFileinfo, False)
            End If
        End If
        Return lfilePopisPriebehu
    End Function

    Public Function DajDirZalohy(ByRef spravny As Boolean) As String
        Dim lVratenaCesta As String = ""
        If spravny Then
            lVratenaCesta = CestaZalohyOK
        Else
            lVratenaCesta = CestaZalohyErr
        End If
        Return lVratenaCesta
    End Function

    ''' <summary>
    ''' Never overwrites. If the name is taken, it tries Copy_1_, Copy_2_ and so on; for example
    ''' a.xml becomes Copy_1_a.xml. Returns Nothing when the source is missing. When a failed move
    ''' is only logged, it still returns the target.
    ''' </summary>
    Private Function PrelozSuborDoZalohy(ByRef KamPrelozDir As String, ByVal akysubor As IO.FileInfo, ByVal mozempisat As Boolean) As System.IO.FileInfo
        Dim lvysledok As FileInfo = Nothing
        If Not akysubor Is Nothing AndAlso akysubor.Exists Then
            'Skúsme to presunúť
            Dim premennatext As String = String.Empty
            Dim pocitadlo = 0
            While True
                'Niekedy rovnaký súbor možno načítať dvakrát rýchlo za sebou, musí aj sa zalohovať taký istý súbor
                lvysledok = New IO.FileInfo(String.Format("{0}{1}{2}", Retazce.AddBs(KamPrelozDir), premennatext, akysubor.Name))
                If Not lvysledok.Exists Then Exit While
                pocitadlo += 1
                premennatext = "Copy_" & pocitadlo.ToString & "_"
            End While

            Try
                My.Computer.FileSystem.MoveFile(akysubor.FullName, lvysledok.FullName)
            Catch ex As Exception
                If mozempisat Then
                    ZapisLogovyRiadok(String.Format("&C Chyba pri presune súboru ""{0}""", akysubor.FullName))
                    ZapisLogovyRiadok(String.Format("&C {0}", ex.Message))
                Else
                    Throw New Exception(ex.Message)
                End If
            End Try
        End If
        Return lvysledok
    End Function

    ''' <summary>
    ''' Zapisuje do log súboru, ale nestará sa o formátovanie.
    ''' </summary>
    ''' <param name="riadokChyby"></param>
    ''' <remarks></remarks>
    Public Function ZapisLogovyRiadok(ByVal riadokChyby As String) As String
        Dim nezapisovatPretoze As Boolean = False
        Dim ZapisovatRiadok As Boolean = True


        If riadokChyby.Contains("&C") Then
            ' Counted even when the line itself ends up not written.
            BolaChybaNejaka += 1
            riadokChyby = String.Format("   Chyba{0}", riadokChyby.Replace("&C", String.Empty))
            nezapisovatPretoze = True
        End If

        If riadokChyby.Contains("&0") Then
            NezapisujKoniecRiadku = True
            riadokChyby = riadokChyby.Replace("&0", String.Empty)
        End If

        'V prípade, že sme žiadali iba chyby, tak zapíšme iba chyby
        If LogujLenChyby Then
            If nezapisovatPretoze Then
                ZapisovatRiadok = True
            Else
                ZapisovatRiadok = False
            End If
        Else
            ZapisovatRiadok = True
        End If

        'od tohoto miesta je to uz riadok, ktory zapisovat budeme
        'Ak ma koniec riadku &1, tak je to posledny riadok riadku, tak dalsie formatovania nie su potrebne.
        If riadokChyby.Contains("&1") Then
            NezapisujKoniecRiadku = False
            riadokChyby = riadokChyby.Replace("&1", String.Empty)
            textLogu &= " " & riadokChyby & vbCrLf
            If ZapisovatRiadok Then
                LogWriter.WriteLine(textLogu)
                LogWriter.Flush()
                ' prerusit is always passed as False, and any value a handler sets is not read
                ' back.
                RaiseEvent ImportLog(textLogu, False)
            End If
            textLogu = String.Empty
        Else
            If Not NezapisujKoniecRiadku Then
                Dim TextNaZapis As String = String.Format("{0}{1}", String.Empty, riadokChyby, vbCrLf)
                If ZapisovatRiadok Then
                    LogWriter.WriteLine(TextNaZapis)
                    LogWriter.Flush()
                    RaiseEvent ImportLog(TextNaZapis, False)
                End If
            Else
                textLogu &= " " & riadokChyby
            End If
        End If

        Return riadokChyby

    End Function


    ''' <summary>
    ''' Pripraví log súbor k importovanému XML súboru a zapíše doň hlavičku
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PripravLogSubor()
        ' For obj.xml the log is obj.xml_LogXMLWEB.TXT in the same folder. It is opened for
        ' append, so repeated imports add to one file.
        LogFileName = String.Format("{0}_LogXMLWEB.TXT", oFileXMLWeb.Name)
        LogSuborKomplet = $"{Retazce.AddBs(oFileXMLWeb.DirectoryName)}{LogFileName}"
        LogFileinfo = New FileInfo(LogSuborKomplet)
        LogWriter = My.Computer.FileSystem.OpenTextFileWriter(LogFileinfo.FullName, True)
        LogWriter.AutoFlush = True
        'Zapíš hlavičku
        LogWriter.WriteLine("---------------------------------------------------")
        LogWriter.WriteLine("Importovaný súbor: " & oFileXMLWeb.FullName)
        LogWriter.WriteLine("Štart importu: " & Now.ToLongTimeString)
        ' Must come after the writer opens, because validation logs its errors. The result decides
        ' whether files get moved at all.
        JeCestaVolna = ValidaciaZalohovacejCesty()
        StratTime = Now
    End Sub

    Private Sub KoniecLogSubor()
        Dim trvanie = Now - StratTime

        If BolaChybaNejaka > 0 Then
            LogWriter.WriteLine("************************************************")
            LogWriter.WriteLine("POZOR, v importe sa vyskytli chyby: " & BolaChybaNejaka.ToString)
            LogWriter.WriteLine("************************************************")
        Else
            LogWriter.WriteLine("Import prebehol bez chýb.")
        End If

        ' The "c" format gives [d.]hh:mm:ss[.fffffff]; for example 65 s is 00:01:05.
        LogWriter.WriteLine("Trvanie importu: " & trvanie.ToString("c"))
        LogWriter.WriteLine("Koniec importu: " & Now.ToLongTimeString)
        LogWriter.Close()
    End Sub

    'Pomocou tejto metody je možné niektoré konečné činnosti končiť mimo time logu
    Public Sub KoniecImportuXml(ByVal spravny As Boolean)
        ' The log must be closed before it can be moved into the OK or error folder.
        KoniecLogSubor()
        PrelozLogSuborDoZalohy(spravny)
        If BolaChybaNejaka > 0 Then
            If UkazujLog Then
                UkazLogovySubor()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Metoda na parsovanie XML súboru. Časť treba v potomkoch prepísať.
    ''' </summary>
    Public Overridable Sub ParsujXml()
        ' Overrides must call this first so the log is open before anything is logged.
        PripravLogSubor()
        'Parsovanie obsahu načítaneho XML v potomkovi
    End Sub

    ''' <summary>
    ''' Vyrobí objednávku z načítanej werbovej objednávky
    ''' </summary>
    Public Overridable Sub VyrobObjednavku()
        'Vlastné spracovanie webobjednávky vrátene validácie v potomkovi
    End Sub


    Public Sub UkazLogovySubor()
        If LogFileinfo IsNot Nothing AndAlso LogFileinfo.Exists Then
            Try
                ' Opens the log in the program associated with .TXT. Any failure is ignored.
                System.Diagnostics.Process.Start(LogFileinfo.FullName)
            Catch ex As Exception
                'To je kozmeticky skript, ked sa nepodari zobrazit, nevadi.
            End Try
        End If
    End Sub


    Public Event ImportLog(ByVal info1 As String, ByRef prerusit As Boolean)

End Class
