' Downloads the European Central Bank euro reference-rate XML and stores each day's rates as
' tKurzovyListok rows linked to tMena currencies. A load starts either through StiahniKLsync,
' which blocks, or through StartAsyncOperation, which runs GetECB_FX on a BackgroundWorker.
' GetECB_FX picks the feed by range and downloads it with WebClient, and ParsujData writes it to a
' temp file that RozparsujXMLzECB walks day by day. The RobimECB flag on SpolocneAppData marks a
' load in progress and blocks a second asynchronous start. Progress goes out through Texth1/Texth2
' and the Informuj event, and TahanieSkoncilo is raised when the worker finishes.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class ReadKLFromECB : Implements IDisposable

    Dim Oznam1 As String
    Dim progressText As String
    Dim FileNameX As String

    ''' <summary>
    ''' Range of data to fetch. GetECB_FX maps Den1, Dni90 and OdRoku1999 to the daily, 90-day and
    ''' full-history feeds, while Ziadne means nothing is downloaded.
    ''' </summary>
    Enum eRozsahStiahnutiaECB
        <ComponentModel.Description("Žiadne")> Ziadne = 0
        <ComponentModel.Description("Aktuálny dátum")> Den1 = 1
        <ComponentModel.Description("Posledný 90 dní")> Dni90
        <ComponentModel.Description("Od roku 1999")> OdRoku1999
    End Enum


    Private WithEvents m_oWorker As BackgroundWorker
    Private Rozsah As eRozsahStiahnutiaECB
    Private oAplikaciaData As AplikaciaData
    Public PosledneNacitavanie As String = String.Empty

    Public Event Informuj()
    Dim aktualizuj As Boolean
    Private poRok As Integer
    ''' <summary>
    ''' Set only by NacitajKLPostarte; while it is True, GetECB_FX ignores the requested range and
    ''' derives one from the newest stored date.
    ''' </summary>
    Private PoStarteSpustene As Boolean = False
    Public Property PolohaOkna As Point
    ''' <summary>
    ''' When set, the parsing loops and the asynchronous completion handler stop early.
    ''' </summary>
    Public Koniec As Boolean = False
    ''' <summary>
    ''' Remaining-days counter shown in progress text; it is set per feed and decremented once per
    ''' processed date.
    ''' </summary>
    Dim PocetDni As Integer = 0
    Public Texth1 As String = String.Empty
    Public Texth2 As String = String.Empty


    Public Event TahanieSkoncilo()

    ''' <summary>
    ''' Runs after DoWork returns, whatever the outcome. It clears the busy flag and raises
    ''' TahanieSkoncilo, which NacitavanieKLAutomatom uses to schedule its teardown.
    ''' </summary>
    Private Sub m_oWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles m_oWorker.RunWorkerCompleted
        If (e.Cancelled = True) Then
        ElseIf Not (e.Error Is Nothing) Then
        Else
        End If
        oAplikaciaData.SpolocneAppData.RobimECB = False

        RaiseEvent TahanieSkoncilo()
    End Sub

    ''' <summary>
    ''' Startup entry point: it asks for Den1 in the current year, but because PoStarteSpustene is
    ''' set, the range actually used comes from vyberCoStahnutAkStahnut.
    ''' </summary>
    Public Sub NacitajKLPostarte(loAplikaciaData As AplikaciaData)
        PoStarteSpustene = True
        StartAsyncOperation(eRozsahStiahnutiaECB.Den1, False, Now.Year, loAplikaciaData)
    End Sub

    ''' <summary>
    ''' Blocking variant. Sync makes GetECB_FX use DownloadData and parse on the caller's thread, so
    ''' a True result means the data was already stored. The busy flag is set only for the duration
    ''' of the call.
    ''' </summary>
    Public Function StiahniKLsync(lRozsah As eRozsahStiahnutiaECB, laktualizuj As Boolean, lpoRok As Integer, loAplikaciaData As AplikaciaData) As Boolean
        Dim vys As Boolean
        oAplikaciaData = loAplikaciaData
        Sync = True

        oAplikaciaData.SpolocneAppData.RobimECB = True
        aktualizuj = laktualizuj
        Rozsah = lRozsah
        poRok = lpoRok
        DokonceneNacitanie = False
        vys = GetECB_FX()
        oAplikaciaData.SpolocneAppData.RobimECB = False
        Return vys
    End Function
    Private StahovaneData As String = String.Empty

    ''' <summary>
    ''' Starts a background load only when RobimECB is clear. Otherwise it builds a busy message,
    ''' worded by corobim (0 while downloading, 1 while parsing), and raises Informuj.
    ''' </summary>
    Public Sub StartAsyncOperation(lRozsah As eRozsahStiahnutiaECB, laktualizuj As Boolean, lpoRok As Integer, loAplikaciaData As AplikaciaData)

        StahovaneData = String.Empty
        PosledneNacitavanie = String.Empty

        If (loAplikaciaData.SpolocneAppData.RobimECB = False) Then
            loAplikaciaData.SpolocneAppData.RobimECB = True

            aktualizuj = laktualizuj
            Rozsah = lRozsah
            poRok = lpoRok
            oAplikaciaData = loAplikaciaData

            m_oWorker = New BackgroundWorker
            m_oWorker.WorkerReportsProgress = True
            m_oWorker.WorkerSupportsCancellation = True
            DokonceneNacitanie = False
            oAplikaciaData.SpolocneAppData.RobimECB = True
            m_oWorker.RunWorkerAsync()
        Else
            Dim hlaska As String = "Moment, práve prebieha"
            Dim hlaska1 As String = "skúste o chvíľu"
            Dim msg As String
            If (corobim = 0) Then
                msg = String.Format("{0}{1}{2}", hlaska, " sťahovanie ", hlaska1)
            Else
                msg = String.Format("{0}{1}{2}", hlaska, " nápočet dát ", hlaska1)
            End If
            hlaska = msg
            InformujKL()
        End If

    End Sub

    ''' <summary>
    ''' Clears the busy flag and requests cancellation; DoWork checks CancellationPending only after
    ''' GetECB_FX has returned.
    ''' </summary>
    Public Sub Stopni()
        If Not m_oWorker Is Nothing Then
            oAplikaciaData.SpolocneAppData.RobimECB = False
            m_oWorker.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' GetECB_FX may only start an asynchronous download here; parsing then happens later in
    ''' FXDownloadComplete1, after this method has returned.
    ''' </summary>
    Private Sub m_oWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles m_oWorker.DoWork

        GetECB_FX()
        If (m_oWorker.CancellationPending = True) Then
            e.Cancel = True
            oAplikaciaData.SpolocneAppData.RobimECB = False
            m_oWorker.ReportProgress(0)
        Else
        End If
    End Sub


    Private Sub InformujKL()
        RaiseEvent Informuj()
    End Sub

    ''' <summary>
    ''' The XML always goes to pom_ECB.XML in the temp folder, and any copy left by an earlier load
    ''' is deleted first.
    ''' </summary>
    Private Sub SetFileNameX()
        FileNameX = (System.IO.Path.GetTempFileName.Replace(".", String.Empty)) & "_ECB" & ".XML"
        FileNameX = System.IO.Path.GetTempPath & "\" & "pom_ECB" & ".XML"
        DeleteFileNameX()
    End Sub

    Private Sub DeleteFileNameX()
        If System.IO.File.Exists(FileNameX) Then
            System.IO.File.Delete(FileNameX)
        End If
    End Sub

    Private Sub NastText(lTexth1 As String, lTexth2 As String)
        Texth1 = lTexth1
        Texth2 = lTexth2
    End Sub

    ''' <summary>
    ''' Chooses the range from the gap, in whole days in either direction, between today and the
    ''' newest stored rate date. A gap of 0 gives Ziadne, 1 gives Den1, and 2 or more gives Dni90; a
    ''' newest date three days back therefore fetches the 90-day feed.
    ''' </summary>
    Private Function vyberCoStahnutAkStahnut() As eRozsahStiahnutiaECB

        Dim vys As eRozsahStiahnutiaECB = eRozsahStiahnutiaECB.Ziadne

        Using luow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim nacitanie As CriteriaOperator = Nothing
            Dim MAxDatum As Object = luow.Evaluate(Of tKurzovyListok)(CriteriaOperator.Parse(String.Format("Max({0})", NameOf(tKurzovyListok.Datum))), nacitanie)
            Dim lRozdiel As TimeSpan
            Dim polchok As Integer = 0

            ' With no rows, Max yields nothing and CDate turns that into Date.MinValue, which the
            ' next check maps to a gap of 2, so the 90-day feed is fetched.
            Dim lmax As Date = CDate(MAxDatum)

            Dim ldnes As Date = Now.Date
            Dim iniD As Date = Date.MinValue

            If (iniD.Equals(lmax)) Then
                polchok = 2
            ElseIf (lmax > ldnes) Then
                lRozdiel = lmax - ldnes
                polchok = lRozdiel.Days
            Else : lRozdiel = ldnes - lmax
                polchok = lRozdiel.Days
            End If

            If (polchok = 1) Then
                vys = eRozsahStiahnutiaECB.Den1
            ElseIf (polchok >= 2) Then
                vys = eRozsahStiahnutiaECB.Dni90
            End If
            ' Records an automatic-load summary that the caller later copies into its own
            ' PosledneNacitavanie.
            PosledneNacitavanie = "Dátum poslededného automatického načitavania :" & Now.ToString & ControlChars.CrLf &
            "- Typ načítavania:" & vys.ToString & ControlChars.CrLf &
            " - Max.dátum : " & lmax.ToShortDateString()

        End Using

        Return vys

    End Function

    Private poc_nac As Integer = 0
    ''' <summary>
    ''' Returns True once a download has been issued; in the asynchronous case that is before any
    ''' data has arrived or been parsed. Returns False with a status message when nothing needs
    ''' loading, the network is unavailable or the request throws.
    ''' </summary>
    Private Function GetECB_FX() As Boolean
        Dim vys As Boolean
        Dim msg As String = Nothing
        ' 0 marks the download phase; RozparsujXMLzECB switches it to 1.
        corobim = 0

        If My.Computer.Network.IsAvailable Then

            If (PoStarteSpustene = True) Then
                Dim lStahnut As eRozsahStiahnutiaECB = vyberCoStahnutAkStahnut()
                If (lStahnut = eRozsahStiahnutiaECB.Ziadne) Then
                    oAplikaciaData.SpolocneAppData.RobimECB = False
                    PosledneNacitavanie = PosledneNacitavanie & ControlChars.CrLf & "Žiadne dáta netreba stahovať"
                    Return False
                Else
                    oAplikaciaData.SpolocneAppData.RobimECB = True
                    Rozsah = lStahnut
                End If

            Else
                PosledneNacitavanie = "Dátum poslededného ručného načitavania :" & Now.ToString & ControlChars.CrLf & "- Typ načítavania:" & Rozsah.ToString
            End If

            Dim FullPath As String = Nothing
            Dim BasepathEcb As String = "https://www.ecb.europa.eu/stats/eurofxref/"

            Select Case Rozsah
                Case eRozsahStiahnutiaECB.Den1 : FullPath = BasepathEcb & "eurofxref-daily.xml" : PocetDni = 1
                Case eRozsahStiahnutiaECB.Dni90 : FullPath = BasepathEcb & "eurofxref-hist-90d.xml" : PocetDni = 90
                Case eRozsahStiahnutiaECB.OdRoku1999 : FullPath = BasepathEcb & "eurofxref-hist.xml"
                    ' Full history: PocetDni counts the days from 1 January of poRok to now and
                    ' serves only as the descending counter in the progress text.
                    Dim kdatum As New Date(poRok, 1, 1)
                    Dim SpocDni As TimeSpan = Now - kdatum
                    PocetDni = SpocDni.Days
            End Select

            NastText(BasepathEcb, "Pripájam sa web")
            InformujKL()

            Try
                Using client As WebClient = New WebClient()
                    ' In the asynchronous case the progress and completion handlers do the
                    ' parsing; in the synchronous case the bytes are parsed at once and
                    ' DokonceneNacitanie is set.
                    If Not Sync Then
                        AddHandler client.DownloadProgressChanged, AddressOf FXDownloadProgressCallback
                        AddHandler client.DownloadDataCompleted, AddressOf FXDownloadComplete1
                        client.DownloadDataAsync(New Uri(FullPath))
                    Else
                        Dim byteData() As Byte = client.DownloadData(New Uri(FullPath))
                        ParsujData(byteData)
                        DokonceneNacitanie = True
                    End If
                End Using
            Catch ex As Exception
                msg = "Chyba sťahovania súboru EUROFXREF" & ControlChars.CrLf & FullPath
                PosledneNacitavanie = PosledneNacitavanie & ControlChars.CrLf & msg
                NastText(Err.Description, msg)

                InformujKL()
                Return False
            End Try
        Else
            msg = "Pripojte sa prosím na internet"
            PosledneNacitavanie = PosledneNacitavanie & ControlChars.CrLf & msg
            NastText(String.Empty, msg)
            InformujKL()
            Return False
        End If
        Return True
    End Function

    Private KlCol As XPCollectionSun
    ''' <summary>
    ''' Looks up a currency in KlCol by trimmed, case-insensitive code. A missing code creates a new
    ''' tMena and adds it to KlCol, so later rows in the same parse reuse it instead of creating
    ''' another.
    ''' </summary>
    Private Function NajdiMenu(lKodMeny As String, lUow As UnitOfWorkEcoSun) As tMena
        Dim vys As tMena = Nothing

        For Each lMeny As tMena In KlCol
            If (lMeny?.KodMeny?.ToUpper.Trim = lKodMeny.ToUpper.Trim) Then
                vys = lMeny
                Exit For
            End If
        Next
        If (vys Is Nothing) Then
            vys = New tMena(lUow)
            KlCol.Add(vys)
            vys.KodMeny = lKodMeny
        End If

        Return vys
    End Function


    ''' <summary>
    ''' Walks the daily Cube elements, which the ECB feeds list newest first, and stores each day's
    ''' rates. Calendar days without a published rate are filled with the rates of the older
    ''' neighbouring day, flagged through NebolKurz.
    ''' </summary>
    Private Function RozparsujXMLzECB() As Boolean

        If (oAplikaciaData Is Nothing) Then
            Return False
        End If

        corobim = 1

        Dim xml As New XmlDocument()
        xml.XmlResolver = Nothing
        xml.Load(FileNameX)

        Dim cube_prve_ As System.Xml.XmlNode
        Dim cube_druhe As XmlNode
        Dim HlavnyCubeElement As XmlElement
        Dim xml_node_cube1 As XmlNode

        Dim DatumPred As Date
        Dim DatumPre As Date
        Dim lRozdiel As TimeSpan

        ' The third child of the second top-level node is the outer Cube of the ECB envelope,
        ' which holds one Cube per day.
        cube_prve_ = xml.FirstChild
        cube_druhe = cube_prve_.NextSibling
        xml_node_cube1 = cube_druhe.ChildNodes(2)

        PosledneNacitavanie = PosledneNacitavanie & ControlChars.CrLf & "Počet parsovaných dní:" & PocetDni.ToString

        Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
            poc_nac = 0
            KlCol = New XPCollectionSun(lUow, GetType(tMena))
            HlavnyCubeElement = Nothing

            Dim NastalPrvyOtvorenyDe As Boolean = False
            ' Starts at today so that the first element also fills the days between its date and
            ' today, excluding today itself.
            Dim PrvyDatumKL As Date = Today

            For Each lCubeElement As XmlElement In xml_node_cube1
                'pozor kurzy ziskaved su pre uhladne dni , teda pre derivaciu datumu, pre prve sa to prejme  v node "" a pre ndalsie v atribute" time"
                DatumPre = preverNodes(lCubeElement, lUow, False, Now)
                If Not (NastalPrvyOtvorenyDe) Then
                    NastalPrvyOtvorenyDe = True
                    PosledneNacitavanie = PosledneNacitavanie & ControlChars.CrLf & "- Načitavanie z ECB bolo od dátum:" & DatumPre.ToShortDateString
                End If
                If (Koniec = True) Then
                    Exit For
                End If
                ' Worked example: previous date Monday and current date Friday give j = 3, so i =
                ' 1 and 2 write Sunday and Saturday with Friday's rates.
                lRozdiel = PrvyDatumKL - DatumPre
                Dim j As Integer = lRozdiel.Days
                If j >= 2 Then
                    For i As Integer = 1 To j - 1 Step 1
                        preverNodes(lCubeElement, lUow, True, (PrvyDatumKL.AddDays(i * -1)))
                    Next
                End If
                HlavnyCubeElement = lCubeElement
                PrvyDatumKL = DatumPre

                ' With a year limit, the first element dated before poRok is still stored, and
                ' then the loop stops.
                If Rozsah = eRozsahStiahnutiaECB.OdRoku1999 And poRok <> 0 AndAlso DatumPre.Year < poRok Then Exit For
            Next
            ' After a complete pass PrvyDatumKL equals DatumPre, so x is 0; a gap remains only
            ' when the loop left through Koniec before PrvyDatumKL was updated.
            lRozdiel = PrvyDatumKL - DatumPre
            Dim x As Integer = lRozdiel.Days
            If x >= 2 Then
                For i As Integer = 1 To x - 1 Step 1
                    preverNodes(HlavnyCubeElement, lUow, True, (PrvyDatumKL.AddDays(i * -1)))
                Next
            End If
            ' Commits what changed since the last batch; earlier batches of nine dates are
            ' committed in preverNodes.
            If (memNiecoNove) Then lUow.CommitChanges()
        End Using

        Return True

    End Function

    Private corobim As Integer = 0

    ''' <summary>
    ''' Stores one day's rates from a daily Cube and returns the date it used. With iniDatum False
    ''' the date comes from the time attribute (yyyy-MM-dd); with iniDatum True the supplied
    ''' akyDatum is used and the rows are flagged as gap fills. The element's own attributes are
    ''' read first, so MamDen is known before the currency children are written.
    ''' </summary>
    Private Function preverNodes(HlavnyCubeElement As XmlElement, lUow As UnitOfWorkEcoSun, iniDatum As Boolean, akyDatum As Date) As Date
        Dim lAkyDatum As Date
        Dim Hodnota As Decimal
        Dim jesDatum As Boolean = False
        Dim nazovMeny As String = String.Empty
        For Each time__XmlAttribute As XmlAttribute In HlavnyCubeElement.Attributes
            If Koniec Then Exit For
            If time__XmlAttribute.Name.ToUpper = "TIME" Then
                Dim valTime As String
                If Not iniDatum Then
                    valTime = time__XmlAttribute.Value
                    Dim pomdatum As Date
                    If Date.TryParseExact(valTime.Replace("#", String.Empty), "yyyy-MM-dd", Nothing, Globalization.DateTimeStyles.None, pomdatum) Then
                        lAkyDatum = pomdatum
                    End If
                Else
                    jesDatum = True
                    lAkyDatum = akyDatum
                End If
                NastText("Načítavam kurzový lístok z ECB", String.Format("Dátum: {1:dd.MM.yyyy} ({0})", PocetDni, lAkyDatum))
                PocetDni -= 1
                InformujKL()
                Dim lKurzovyListok As tKurzovyListok = CType(lUow.FindObject(GetType(tKurzovyListok), CriteriaOperator.Parse("Datum = ? ", lAkyDatum)), tKurzovyListok)

                If lKurzovyListok IsNot Nothing Then
                    ' MamDen tells ZapisujDoKL whether any row exists for this date, which lets it
                    ' skip per-currency lookups on new days.
                    MamDen = True
                Else
                    MamDen = False
                End If
            End If
        Next

        If HlavnyCubeElement.HasChildNodes Then
            For Each xml_node_cube1 As XmlNode In HlavnyCubeElement.ChildNodes
                For Each Cube_kurz_Attribute As XmlAttribute In xml_node_cube1.Attributes

                    If Cube_kurz_Attribute.Name.ToUpper = "CURRENCY" Then
                        nazovMeny = Cube_kurz_Attribute.Value
                    ElseIf Cube_kurz_Attribute.Name.ToUpper = "RATE" Then
                        Hodnota = Retazce.SkonvertujNaDec(Cube_kurz_Attribute.Value)
                    End If
                Next
                ZapisujDoKL(nazovMeny, Hodnota, lAkyDatum, jesDatum, lUow)
            Next
        End If
        ' EUR is written at rate 1 for every processed date, always flagged as NebolKurz.
        ZapisujDoKL("EUR", 1D, lAkyDatum, True, lUow)

        ' Commits in batches: every ninth processed date flushes pending changes and resets the
        ' change flag.
        poc_nac += 1
        If poc_nac >= 9 Then
            poc_nac = 0
            If (memNiecoNove) Then lUow.CommitChanges()
            memNiecoNove = False
        End If

        Return lAkyDatum
    End Function

    Private MamDen As Boolean
    Private memNiecoNove As Boolean = False
    ''' <summary>
    ''' Creates or updates the rate for one currency on one date. An existing row is overwritten
    ''' only when aktualizuj is set, while new rows are always filled, and memNiecoNove records that
    ''' something needs committing.
    ''' </summary>
    Private Sub ZapisujDoKL(Mena As String, Hodnota As Decimal, DatumRiadku As Date, lNebolKurz As Boolean, lUow As UnitOfWorkEcoSun)

        Dim jenNove As Boolean = False
        ' A date that failed to parse keeps its default value, and the row is skipped.
        If DatumRiadku = Nothing Then Exit Sub
        Dim jaNasielKurz As tKurzovyListok = Nothing
        If MamDen Then jaNasielKurz = DirectCast(lUow.FindObject(GetType(tKurzovyListok), CriteriaOperator.Parse("Datum = ? and  Mena.KodMeny = ?", DatumRiadku, Mena)), tKurzovyListok)

        If jaNasielKurz Is Nothing Then
            Dim ljaNajdemMenu As tMena = NajdiMenu(Mena, lUow)
            jenNove = True
            jaNasielKurz = New tKurzovyListok(lUow)
            jaNasielKurz.Mena = ljaNajdemMenu

        End If
        If (jaNasielKurz IsNot Nothing) Then
            If aktualizuj Or jenNove Then
                jaNasielKurz.WriteLog = False
                jaNasielKurz.NebolKurz = lNebolKurz
                jaNasielKurz.Datum = DatumRiadku
                jaNasielKurz.Stred = Hodnota
                memNiecoNove = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Converts bytes to megabytes (1,048,576 bytes each) and publishes progress only when the
    ''' percentage is a multiple of 10, such as 10 % or 20 %.
    ''' </summary>
    Private Sub FXDownloadProgressCallback(sender As Object, e As DownloadProgressChangedEventArgs)
        ' Displays the transfer progress.
        Dim RatingBytesReceived As String = FormatNumber(e.BytesReceived / 1048576.0, 2)
        Dim RatingTotalBytesToReceive As String = FormatNumber(e.TotalBytesToReceive / 1048576.0, 2)

        progressText = e.ProgressPercentage & "% dokončené" & " " & "(" & RatingBytesReceived & " / " & RatingTotalBytesToReceive & " MB)"
        If e.ProgressPercentage Mod 10 = 0 Then
            NastText(progressText, "Prebieha sťahovanie kurzového lístka z ECB")
            InformujKL()
        End If

    End Sub

    ''' <summary>
    ''' Runs when the asynchronous download ends: it parses the bytes, sets DokonceneNacitanie and
    ''' clears the busy flag. On an error, or when Koniec is set, nothing is parsed and the flag is
    ''' left as it is.
    ''' </summary>
    Private Sub FXDownloadComplete1(sender As Object, e As DownloadDataCompletedEventArgs)

        If Koniec = True Then Exit Sub
        If e.Error Is Nothing Then
            NastText("Začínam parsovať XML súbor ", "Stiahnuté OK")
            InformujKL()

            Dim byteData() As Byte = e.Result
            ParsujData(byteData)
            NastText("Načítavanie dokončené", String.Empty)
            DokonceneNacitanie = True
            InformujKL()
            If (oAplikaciaData IsNot Nothing) Then
                oAplikaciaData.SpolocneAppData.RobimECB = False
            End If
        End If

    End Sub
    Public DokonceneNacitanie As Boolean = False

    ''' <summary>
    ''' Parsing goes through a temp file: the bytes overwrite pom_ECB.XML, which RozparsujXMLzECB
    ''' then loads.
    ''' </summary>
    Private Sub ParsujData(byteData() As Byte)
        SetFileNameX()
        My.Computer.FileSystem.WriteAllBytes(FileNameX, byteData, False)
        RozparsujXMLzECB()

    End Sub
    Private Sync As Boolean = False

#Region "dispose"
    Private disposedValue As Boolean ' Zistite nadbytočné volania

    ''' <summary>
    ''' Only drops the references to the application data and the worker; the worker is not
    ''' cancelled here, so callers call Stopni first, as NacitavanieKLAutomatom does.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                oAplikaciaData = Nothing
                m_oWorker = Nothing

            End If

        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pripája Visual Basic, aby sa správne implementoval vzor na odstránenie.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
