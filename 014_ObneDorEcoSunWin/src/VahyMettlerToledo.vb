' Drives a Mettler Toledo scale through the external TransUC3 synchronizer by exchanging XML files
' in a configured directory. Inicializacia must succeed first, because it validates and stores the
' synchronizer file and the export directory that every later call uses. Each public operation
' builds a scaledata document as text and hands it to UlozenieOdoslanieXML. That document holds
' either the articles and ingredients of one store's PLU cards, a date/time write, or a delete of
' all articles. UlozenieOdoslanieXML writes it, runs the synchronizer on it and reads the status
' file it leaves. Problems come back as ListRiadok entries, and each operation returns True only
' when none is critical.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class VahyMettlerToledo
    Inherits Vahy

    Public Sub New(pADE As Data.AplikaciaDataEcosun)
        MyBase.New(pADE, Nothing)
    End Sub

    ''' <summary>
    ''' These fields are set by Inicializacia. A Nothing AdresarExport is what ExportKartyVsetko
    ''' reports as a failed initialisation.
    ''' </summary>
    Private TransUC3 As FileInfo
    Private AdresarRoot As DirectoryInfo
    Private AdresarExport As DirectoryInfo

    ''' <summary>
    ''' inicializuje vahu
    ''' </summary>
    ''' <param name="pChyba">vrati text exception-u, v pripade ze nastala chyba</param>
    Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
        ' The base result is returned only when every local check passes. Any failed check below
        ' returns False, with its message in pChyba.
        Dim vRet As Boolean = MyBase.Inicializacia(pChyba)
        If ADE.Nastavenia.Pocitac.MettlerToledoTransUC3.IsEmpty Then
            pChyba = "Nie je nastavená cesta pre TransUC3 synchronizátor!"
            Return False
        End If
        TransUC3 = New FileInfo(ADE.Nastavenia.Pocitac.MettlerToledoTransUC3)
        ' Existence is checked once here, so the synchronizer is not looked up again before each
        ' run.
        If Not TransUC3.Exists Then
            pChyba = String.Format("Neexistuje súbor ""{0}"" (TransUC3 synchronizátor)!", TransUC3.FullName)
            Return False
        End If

        If ADE.Nastavenia.Pocitac.MettlerToledoAdresar.IsEmpty Then
            pChyba = "Nie je nastavený adresár pre synchronizáciu!"
            Return False
        End If
        AdresarRoot = New DirectoryInfo(ADE.Nastavenia.Pocitac.MettlerToledoAdresar)
        If Not AdresarRoot.Exists Then
            pChyba = String.Format("Neexistuje adresár ""{0}"" (Adresár synchronizácie)!", AdresarRoot.FullName)
            Return False
        End If
        ' The export directory is a separate DirectoryInfo for the same path as the root, and all
        ' XML files of a call are written there.
        AdresarExport = New DirectoryInfo(AdresarRoot.FullName)
        Return vRet
    End Function

    ''' <summary>
    ''' export vsetkych kariet
    ''' </summary>
    ''' <param name="pSkladOid">Oid skladu, ktory sa pouzije pre vytvorenie PLU</param>
    ''' <param name="pChyby">pole chybnych pripadov</param>
    Public Function ExportKartyVsetko(ByVal pSkladOid As Guid, ByRef pChyby As List(Of Fw.Win.Info.ListRiadok)) As Boolean
        ' The list is cleared, so the result reflects only this call. The caller must pass an
        ' existing list.
        pChyby.Clear()
        If AdresarExport Is Nothing Then
            pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        ' A False result from the directory check is reported as a critical error and ends the
        ' export.
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(AdresarExport.FullName, True) Then
            pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = String.Format("Nie je možné vytvoriť adresár: ""{0}""!", AdresarExport.FullName)})
            Return False
        End If

        Dim sklad As tSklad = Uow.FindObjectByOid(Of tSklad)(pSkladOid)
        If sklad Is Nothing Then
            pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = String.Format("Neexistuje sklad s Oid = ""{0}""!", pSkladOid)})
            Return False
        End If

        'Start vlastnej syncronizacie
        Dim tlvPLU As New XPQuery(Of tKartaSkladova)(Uow)
        ' Only Oids are selected, for cards of this store with a nonzero PLU, sorted by PLU so
        ' articles reach the scale in PLU order.
        Dim tlvPLUOrder = (From kar In tlvPLU Where kar.Sklad.Oid = sklad.Oid AndAlso kar.CisloPLU <> 0 Order By kar.CisloPLU Select kar.Oid)

        ' Prices are taken for today at price level 2, with VAT computed from the top. The
        ' settings are attached to the unit of work before any card price is read in the loop
        ' below.
        Dim ceny As New CenyNaKarte(False)
        ceny.ZaDatum = Now.Date
        ceny.CenovaHladina = eCenoveHladiny.Cena_2
        ceny.CenaVypocet = eDphVypocet.Zhora
        ceny.SkladNeviazany = sklad.Neviazany
        ceny.PripravPoliaPreCenuKarty(Uow)
        Uow.PomocnyObjekt = ceny

        Dim polePLU As List(Of Guid) = tlvPLUOrder.ToList()
        ' The splash maximum is twice the card count because both loops advance the same counter,
        ' which continues from the first pass into the second.
        AplikaciaWin.SplashInit(polePLU.Count * 2, "Váha Mettler Toledo, aktualizácia kariet", String.Empty, String.Empty, True, False)

        Dim XML = New StringWriter()
        ' The UTF-16 declaration matches Encoding.Unicode, which UlozenieOdoslanieXML uses to
        ' write the file.
        XML.WriteLine("<?xml version=""1.0"" encoding=""UTF-16"" ?>")
        XML.WriteLine("<scaledata>")

        ' Every full export also carries the same empty date_time write block that
        ' NastavitDatumCas sends alone.
        XML.WriteLine(String.Format("{0}<date_times>", vbTab))
        XML.WriteLine(String.Format("{0}{1}<date_time mode=""write"">", vbTab, vbTab))
        XML.WriteLine(String.Format("{0}{1}</date_time>", vbTab, vbTab))
        XML.WriteLine(String.Format("{0}</date_times>", vbTab))

        XML.WriteLine(String.Format("{0}<articles>", vbTab))
        Dim Karta As tKartaSkladova
        Dim cisloKartyIter As Integer
        Dim zlozenie As String
        For Each kar As Guid In polePLU
            cisloKartyIter += 1
            Karta = Uow.FindObjectByOid(Of tKartaSkladova)((kar))
            ' The null-conditional check skips both a card that no longer exists and a card
            ' without a catalog entry. The counter still advances, so progress stays aligned.
            If Karta?.Katalog Is Nothing Then
                Continue For
            End If
            AplikaciaWin.SplashUpdate(Karta.Katalog.Nazov, String.Empty, cisloKartyIter)
            XML.WriteLine(String.Format("{0}{1}<article mode=""write"">", vbTab, vbTab))
            PridajVystupRiadok(XML, "department_no", "1")
            PridajVystupRiadok(XML, "plu_no", Karta.CisloPLU.ToString)
            PridajVystupRiadok(XML, "name", Karta.Katalog.Nazov)
            ' The price is formatted with two decimals and the dot is removed, sending whole
            ' hundredths. For example, 12.5 becomes "12.50" and then "1250".
            PridajVystupRiadok(XML, "price1", Karta.PlatnaCenaSDPH.ToStringInvariant(2).Replace(".", ""))
            PridajVystupRiadok(XML, "uan", VratUAN(Karta.CisloPLU))
            XML.WriteLine(String.Format("{0}{1}</article>", vbTab, vbTab))
        Next
        XML.WriteLine(String.Format("{0}</articles>", vbTab))
        XML.WriteLine(String.Format("{0}<articles_ingredients>", vbTab))

        ' The second pass writes ingredient texts. A card whose composition text comes out empty
        ' gets no article_ingredient element.
        For Each kar As Guid In polePLU
            cisloKartyIter += 1
            Karta = Uow.FindObjectByOid(Of tKartaSkladova)((kar))
            If Karta?.Katalog Is Nothing Then
                Continue For
            End If
            AplikaciaWin.SplashUpdate(Karta.Katalog.Nazov, String.Empty, cisloKartyIter)
            zlozenie = VratZlozenie(Karta)
            If zlozenie.IsEmpty Then Continue For
            XML.WriteLine(String.Format("{0}{1}<article_ingredient mode=""write"">", vbTab, vbTab))
            PridajVystupRiadok(XML, "department_no", "1")
            PridajVystupRiadok(XML, "plu_no", Karta.CisloPLU.ToString)
            ' Each article gets exactly one ingredient block, numbered 1.
            PridajVystupRiadok(XML, "ingredients_no", "1")
            PridajVystupRiadok(XML, "ingredients", zlozenie)
            XML.WriteLine(String.Format("{0}{1}</article_ingredient>", vbTab, vbTab))
        Next
        XML.WriteLine(String.Format("{0}</articles_ingredients>", vbTab))

        XML.WriteLine("</scaledata>")

        ' The splash is closed before communication, which shows its own wait message.
        AplikaciaWin.SplashClose(False)
        UlozenieOdoslanieXML(XML.ToString(), pChyby)

        ' Non-critical entries in the list do not make the export fail.
        Return (From x In pChyby Where x.Typ = ErrorType.Critical).Count = 0
    End Function

    ''' <summary>
    ''' nastavi datum a cas
    ''' </summary>
    ''' <param name="pChyby">pole chybnych pripadov</param>
    Public Function NastavitDatumCas(ByRef pChyby As List(Of Fw.Win.Info.ListRiadok)) As Boolean
        ' Only the date/time block is sent. Its element carries no values, just the write mode.
        pChyby.Clear()
        Dim XML = New StringWriter()
        XML.WriteLine("<?xml version=""1.0"" encoding=""UTF-16"" ?>")
        XML.WriteLine("<scaledata>")

        XML.WriteLine(String.Format("{0}<date_times>", vbTab))
        XML.WriteLine(String.Format("{0}{1}<date_time mode=""write"">", vbTab, vbTab))
        XML.WriteLine(String.Format("{0}{1}</date_time>", vbTab, vbTab))
        XML.WriteLine(String.Format("{0}</date_times>", vbTab))

        XML.WriteLine("</scaledata>")
        UlozenieOdoslanieXML(XML.ToString(), pChyby)
        Return (From x In pChyby Where x.Typ = ErrorType.Critical).Count = 0
    End Function

    ''' <summary>
    ''' vymaze vsetky PLU
    ''' </summary>
    ''' <param name="pChyby">pole chybnych pripadov</param>
    Public Function VymazatVsetkyPLU(ByRef pChyby As List(Of Fw.Win.Info.ListRiadok)) As Boolean
        pChyby.Clear()
        Dim XML = New StringWriter()
        XML.WriteLine("<?xml version=""1.0"" encoding=""UTF-16"" ?>")
        XML.WriteLine("<scaledata>")
        XML.WriteLine(String.Format("{0}<articles>", vbTab))
        ' The deleteall mode with an empty plu_no clears every article of department 1.
        XML.WriteLine(String.Format("{0}{1}<article mode=""deleteall"">", vbTab, vbTab))
        XML.WriteLine(String.Format("{0}{1}{2}<department_no>1</department_no>", vbTab, vbTab, vbTab))
        XML.WriteLine(String.Format("{0}{1}{2}<plu_no/>", vbTab, vbTab, vbTab))
        XML.WriteLine(String.Format("{0}{1}</article>", vbTab, vbTab))
        XML.WriteLine(String.Format("{0}</articles>", vbTab))

        XML.WriteLine("</scaledata>")
        UlozenieOdoslanieXML(XML.ToString(), pChyby)
        Return (From x In pChyby Where x.Typ = ErrorType.Critical).Count = 0

    End Function

    ''' <summary>
    ''' uoziti betektovu spravu pre vahu a odosle ju do vahy
    ''' </summary>
    ''' <param name="pXML">betektova sprava</param>
    ''' <param name="pChyby">pole chybnych pripadov</param>
    Private Sub UlozenieOdoslanieXML(ByVal pXML As String, ByRef pChyby As List(Of Fw.Win.Info.ListRiadok))
        ' The scale's answer comes only through the status file. The -o output file is never read
        ' back here.
        Dim status As String
        Dim kod As String = String.Empty
        Dim popis As String = String.Empty

        ' The file names are fixed, so each call overwrites the previous request in the export
        ' directory.
        Dim XMLVaha As FileInfo = New FileInfo(IO.Path.Combine(AdresarExport.FullName, "vaha.xml"))
        Dim XMLOdpoved As FileInfo = New FileInfo(IO.Path.Combine(AdresarExport.FullName, "odpoved.xml"))
        Dim XMLOdpovedStatus As FileInfo = New FileInfo(IO.Path.Combine(AdresarExport.FullName, "odpoved_Status.xml"))

        Dim chyba As String = String.Empty
        Try
            ' The request is written as UTF-16 (Encoding.Unicode) and replaces any earlier file.
            My.Computer.FileSystem.WriteAllText(XMLVaha.FullName, pXML, False, System.Text.Encoding.Unicode)
        Catch ex As Exception
            chyba = ex.Message
        End Try

        If chyba.IsNotEmpty() Then
            pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = String.Format("Chyba uloženia: ""{0}""!", chyba)})
        End If

        'vymazem status, ktory este moze existovat z predchadzajucej komunikacie
        chyba = String.Empty
        ' Without this delete, an old status left from an earlier run would be read as the answer
        ' to this request.
        If XMLOdpovedStatus.Exists Then
            Try
                XMLOdpovedStatus.Delete()
            Catch ex As Exception
                chyba = ex.Message
            End Try
        End If
        If chyba.IsNotEmpty() Then
            pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = String.Format("Chyba vymazania: ""{0}""!", chyba)})
        End If

        ' After any critical error so far, the synchronizer is not started.
        If (From x In pChyby Where x.Typ = ErrorType.Critical).Count > 0 Then Exit Sub

        WaitForStartApp(True, "Komunikácia s váhou...", "ČP")

        ' The input and output paths are quoted in the -i and -o arguments so that paths with
        ' spaces survive. The status file is checked as soon as this call returns.
        Systemove.Spust(TransUC3.FullName, ProcessWindowStyle.Hidden, True, False, "-i""" & XMLVaha.FullName & """", "-o""" & XMLOdpoved.FullName & """")

        WaitForStartApp(False, "PS", "ČP")

        ' FileInfo caches Exists from its earlier check. Refresh is needed to see the file the
        ' synchronizer has just written.
        XMLOdpovedStatus.Refresh()
        If XMLOdpovedStatus.Exists Then
            status = Subory.FileToStr(XMLOdpovedStatus.FullName)
            If status.IsNotEmpty Then
                ' A status counts as an error only if it contains "exception" in any letter case.
                ' An entry is added only when an error code or text can be extracted, so an
                ' exception status without those tags adds nothing.
                If status.ToLower().Contains("exception") Then
                    SpracujStatusChyba(status, kod, popis)
                    If kod.IsNotEmpty Or popis.IsNotEmpty Then
                        pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = String.Format("Chyba pri komunikácii, kód: ""{0}"", popis: ""{1}""!", kod, popis)})
                    End If
                End If
            End If
        Else
            ' A missing status file is critical, because no response was received.
            pChyby.Add(New ListRiadok() With {.Typ = ErrorType.Critical, .Text = String.Format("Žiadna odpoveď, chýba súbor: ""{0}""!", XMLOdpovedStatus.FullName)})
        End If

    End Sub

    ''' <summary>
    ''' spracovava status vahy
    ''' </summary>
    Private Sub SpracujStatusChyba(ByVal pStatus As String, ByRef pKod As String, ByRef pChyba As String)
        ' The code and the message are read from the error_no and error elements of the status
        ' text.
        pKod = Me.VratHodnotu(pStatus, "error_no")
        pChyba = Me.VratHodnotu(pStatus, "error")
    End Sub

    ''' <summary>
    ''' vrati hodnotu cast. retazec &lt;pTag&gt;d.dd&lt;/pTag&gt; vrati 'd.dd' ak nenajde, tak vrati prazdny string
    ''' </summary>
    ''' <param name="pXML">prehladavany  string</param>
    ''' <param name="pTag">hladana Tag</param>
    Private Function VratHodnotu(ByVal pXML As String, ByVal pTag As String) As String
        Dim dlzkaTag As Integer = pTag.Length

        ' The closing bracket is part of the search, so searching for "<error>" does not match
        ' "<error_no>". Only the first occurrence of each tag is used, and tags with attributes
        ' are not found.
        Dim posTAG1 As Integer = pXML.IndexOf(String.Format("<{0}>", pTag))
        Dim posTAG2 As Integer = pXML.IndexOf(String.Format("</{0}>", pTag))
        If posTAG1 = -1 Or posTAG2 = -1 Then Return String.Empty

        ' The value starts after the opening tag (name length plus 2 for the brackets) and ends at
        ' the closing tag. For "<error>E1</error>" with tag "error": the start is 0+5+2=7 and the
        ' length is 9-0-5-2=2, giving "E1".
        Return pXML.Substring(posTAG1 + pTag.Length + 2, posTAG2 - posTAG1 - pTag.Length - 2)

    End Function

    ''' <summary>
    ''' vypocita a vrati UAN z cisla PLU
    ''' </summary>
    ''' <param name="pPLU">PLU</param>
    ''' <returns>UAN</returns>
    Private Function VratUAN(ByVal pPLU As Integer) As String
        ' The prefix falls back to "28" when the setting is empty. The PLU is left-padded to four
        ' digits, so PLU 37 gives "280037" and longer PLUs are kept whole.
        Dim prefix As String = If(ADE.Nastavenia.Pocitac.MettlerToledoPrefix.IsNotEmpty, ADE.Nastavenia.Pocitac.MettlerToledoPrefix, "28")
        Return String.Format("{0}{1}", prefix, pPLU.ToString().PadLeft(4, "0"c))
    End Function

    ''' <summary>
    ''' do vystupu prida jeden element XML
    ''' </summary>
    ''' <param name="pVystup">vystup</param>
    ''' <param name="pTag">nazov tag</param>
    ''' <param name="pHodnota">hodnota tag</param>
    ''' <param name="pPocetTAB">pocetTabulatorov</param>
    Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, ByVal pTag As String, ByVal pHodnota As String, Optional pPocetTAB As Integer = 3)
        ' The value is written as given, without escaping. The default of three tabs nests the
        ' element inside an article block.
        pVystup.WriteLine(String.Format("{0}<{1}>{2}</{3}>", StrDup(pPocetTAB, vbTab), pTag, pHodnota, pTag))
    End Sub

    ''' <summary>
    ''' vytvori a vrati zlozenie skladu
    ''' </summary>
    ''' <param name="pKarta">objekt skladu</param>
    ''' <returns>zlozenie</returns>
    Private Function VratZlozenie(ByVal pKarta As tKartaSkladova) As String
        ' The lines are added in a fixed order, and each appears only when its catalog field is
        ' filled.
        Dim vystup = New StringWriter()
        If pKarta.Katalog.Popis.IsNotEmpty Then
            vystup.WriteLine(pKarta.Katalog.Popis)
        End If
        If pKarta.Katalog.Zlozenie.IsNotEmpty Then
            vystup.WriteLine("Zloženie:")
            vystup.WriteLine(pKarta.Katalog.Zlozenie)
        End If
        If pKarta.Katalog.Vyrobca IsNot Nothing Then
            vystup.WriteLine(String.Format("Výrobca: {0}", pKarta.Katalog.Vyrobca.Nazov))
        End If
        If pKarta.Katalog.KrajinaPovodu IsNot Nothing Then
            vystup.WriteLine(String.Format("Krajina pôvodu: {0}", pKarta.Katalog.KrajinaPovodu.Stat))
        End If
        If pKarta.Katalog.SkladovanieTeplota.IsNotEmpty Then
            vystup.WriteLine(String.Format("Skladovať pri teplote: {0}", pKarta.Katalog.SkladovanieTeplota))
        End If
        ' Angle brackets are escaped so the text stays inside the ingredients element. CR/LF are
        ' trimmed from both ends, so a card with none of these fields returns an empty string and
        ' is skipped by the caller.
        Return vystup.ToString().Replace("<", "&lt;").Replace(">", "&gt;").Trim(vbCrLf.ToCharArray())
    End Function

End Class
