' Synchronises stock cards of one warehouse with a networked Mettler Toledo scale by building
' ARTS-style XML messages and handing them to the external TransArchOne tool. Inicializacia must
' run first: it reads the computer settings, checks paths and network values, and fills the fields
' that the export and delete methods rely on. ExportKartyVsetko and VymazatVsetkyPLU each build a
' complete message in memory and pass it to UlozenieOdoslanieXML. That method writes vaha.xml,
' runs the tool, and reads odpoved.xml back into the shared error list. In offline mode the XML
' file is still written, but the tool is never started.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data.Extensions
Imports ObneDor.Fw.Base.ExtensionsNumeric
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.Info
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Win

Public Class VahyMettlerToledobPlus
    Inherits Vahy
    ''' <summary>
    ''' Executable that carries the XML to the scale. It is set only when not offline, so
    ''' UlozenieOdoslanieXML reads it only after its offline exit.
    ''' </summary>
    Private TransArchOne As IO.FileInfo
    Private AdresarRoot As IO.DirectoryInfo
    ''' <summary>
    ''' Folder for vaha.xml and odpoved.xml. It stays Nothing until Inicializacia gets past every
    ''' check, which ExportKartyVsetko uses as its "initialised" test.
    ''' </summary>
    Private AdresarExport As IO.DirectoryInfo
    Private LanServer As String                'sieťová adresa váhy
    Private LanPort As Integer                 'TCP port
    ''' <summary>
    ''' When True, messages are only written to disk, and the tool, address and port are never
    ''' checked or used.
    ''' </summary>
    Private Offline As Boolean

    Public Sub New(pADE As AplikaciaDataEcosun)
        MyBase.New(pADE, Nothing)
    End Sub

    ''' <summary>
    ''' The result is the base class result unless a check below fails. Every failure returns False
    ''' with a message in pChyba, before AdresarExport, LanServer and LanPort are assigned.
    ''' </summary>
    Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
        Inicializacia = MyBase.Inicializacia(pChyba)
        Offline = ADE.Nastavenia.Pocitac.MettlerToledoOffline

        ' The tool path, address and port are validated only in online mode, while the
        ' synchronisation folder is required in both modes.
        If Not Offline Then
            If ADE.Nastavenia.Pocitac.MettlerToledoTransArchOne.IsEmpty Then
                pChyba = "Nie je nastavená cesta pre TransArchOne synchronizátor!"
                Return False
            End If

            TransArchOne = New IO.FileInfo(ADE.Nastavenia.Pocitac.MettlerToledoTransArchOne)
            If Not TransArchOne.Exists Then
                pChyba = $"Neexistuje súbor ""{TransArchOne.FullName}"" (TransArchOne synchronizátor)!"
                Return False
            End If

            If ADE.Nastavenia.Pocitac.MettlerToledoLanServer.IsEmpty Then
                pChyba = "Nie je nastavená sieťová adresa!"
                Return False
            End If

            ' A port of zero counts as unset.
            If ADE.Nastavenia.Pocitac.MettlerToledoLanPort = 0 Then
                pChyba = "Nie je nastavený TCP port!"
                Return False
            End If
        End If

        If ADE.Nastavenia.Pocitac.MettlerToledoAdresar.IsEmpty Then
            pChyba = "Nie je nastavený adresár pre synchronizáciu!"
            Return False
        End If

        AdresarRoot = New IO.DirectoryInfo(ADE.Nastavenia.Pocitac.MettlerToledoAdresar)
        If Not AdresarRoot.Exists Then
            pChyba = $"Neexistuje adresár ""{AdresarRoot.FullName}"" (Adresár synchronizácie)!"
            Return False
        End If

        ' The export folder is the synchronisation root itself, so both files are written directly
        ' into the configured folder.
        AdresarExport = New IO.DirectoryInfo(AdresarRoot.FullName)
        ' Copied even in offline mode, where they may be empty or zero, because only the online
        ' branch reads them.
        LanServer = ADE.Nastavenia.Pocitac.MettlerToledoLanServer
        LanPort = ADE.Nastavenia.Pocitac.MettlerToledoLanPort
    End Function

    ''' <summary>
    ''' The result is True when no Critical entry is collected. A card with a non-positive price is
    ''' still written to the XML and sent, but it turns the result to False.
    ''' </summary>
    Public Overrides Function ExportKartyVsetko(pSkladOid As Guid, ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby.Clear()
        If AdresarExport Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        ' The folder could have been removed since Inicializacia, so it is checked or created
        ' again before writing.
        If Not Subory.AdresarKontrolaVytvor(AdresarExport.FullName, True) Then
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár: ""{AdresarExport.FullName}""!"})
            Return False
        End If

        Dim Sk As tSklad
        Sk = CType(Uow, UnitOfWorkSun).FindObjectByOid(Of tSklad)(pSkladOid, False)

        If Sk Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Neexistuje sklad s Oid = ""{pSkladOid}""!"})
            Return False
        End If

        Dim qry As DevExpress.Xpo.XPQuery(Of tKartaSkladova)
        Dim Karta As tKartaSkladova
        Dim FKartyOid As List(Of Guid)
        Dim FCenaSDPH As Decimal
        qry = New DevExpress.Xpo.XPQuery(Of tKartaSkladova)(Uow)
        ' Only cards of this warehouse with a nonzero PLU are sent, ordered by PLU. Only Oids are
        ' kept, and each card is loaded again inside the loop.
        FKartyOid = (From kar In qry
                     Where (kar.Sklad.Oid = Sk.Oid) And
                            (kar.CisloPLU <> 0)
                     Order By kar.CisloPLU
                     Select kar.Oid).ToList
        ' Price context for today's date and the configured price level. It is attached to the
        ' unit of work and prepared before the loop, ahead of any PlatnaCenaSDPH read.
        Dim CenyNaKarte As New CenyNaKarte(False) With
                {
                .ZaDatum = Now.Date,
                .CenovaHladina = ADE.Nastavenia.Pocitac.MettlerToledoCena,
                .CenaVypocet = eDphVypocet.PlatnaCena,
                .SkladNeviazany = Sk.Neviazany
                }
        Uow.PomocnyObjekt = CenyNaKarte
        CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
        AplikaciaWin.SplashInit(FKartyOid.Count, "Váha Mettler Toledo, aktualizácia kariet", String.Empty, String.Empty, True, False)
        Dim LPSW As New IO.StringWriter
        LPSW.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
        LPSW.WriteLine("<Message>")
        LPSW.WriteLine($"{vbTab}<ARTSCommonHeader MessageType=""Request"">")
        ' The message ID is a fixed value, the same for every request.
        LPSW.WriteLine($"{vbTab}{vbTab}<MessageID>12345678</MessageID>")
        LPSW.WriteLine($"{vbTab}</ARTSCommonHeader>")
        LPSW.WriteLine($"{vbTab}<ItemTransaction ActionCode=""Write"">")
        Dim i As Integer
        For Each FKarta As Guid In FKartyOid
            ' The counter rises even for skipped cards, so the splash progress still reaches
            ' FKartyOid.Count.
            i += 1
            Karta = CType(Uow, UnitOfWorkSun).FindObjectByOid(Of tKartaSkladova)(FKarta, False)
            If Karta?.Katalog Is Nothing Then Continue For
            AplikaciaWin.SplashUpdate(Karta.Katalog.Nazov, String.Empty, i, False)

            FCenaSDPH = Karta.PlatnaCenaSDPH
            ' A missing or zero shelf life becomes 1 day. For example, Trvanlivost 0 gives
            ' BestBefore 1, and 7 gives 7.
            Dim FTrvanlivost As Integer = If(Karta.Katalog.Trvanlivost > 0, CInt(Karta.Katalog.Trvanlivost), 1)
            LPSW.WriteLine($"{vbTab}{vbTab}<Item>")
            PridajVystupRiadok(LPSW, "PLU", Karta.CisloPLU.ToString, 3)
            PridajVystupRiadok(LPSW, "DepartmentID", "1", 3)
            PridajVystupRiadok(LPSW, "ItemGroupID", "1", 3)

            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}<Barcodes>")
            PridajVystupRiadok(LPSW, "BarcodeID", "1", 4)
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}</Barcodes>")

            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}<LabelFormats>")
            PridajVystupRiadok(LPSW, "LabelFormatID", "1", 4)
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}</LabelFormats>")

            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}<AlternativeItemIDs>")
            PridajVystupRiadok(LPSW, "AlternativeItemID", Karta.CisloPLU.ToString, 4)
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}</AlternativeItemIDs>")

            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}<Descriptions>")
            ' The name is the only free text sent, so it is XML-escaped here. PridajVystupRiadok
            ' does not escape its values.
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}{vbTab}<Description Type=""ItemName"">{Security.SecurityElement.Escape(Karta.Katalog.Nazov)}</Description>")
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}</Descriptions>")

            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}<ItemPrices>")
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}{vbTab}<ItemPrice PriceOverrideFlag=""false"" DiscountFlag=""false"" UnitOfMeasureCode=""kg"">{FCenaSDPH.ToStringInvariant(2, 2)}</ItemPrice>")
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}</ItemPrices>")

            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}<Dates Action=""Create"">")
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}{vbTab}<DateOffset Type=""Sellby"" UnitOfOffset=""day"" PrintEnabled=""true"">0</DateOffset>")
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}{vbTab}<DateOffset Type=""BestBefore"" UnitOfOffset=""day"" PrintEnabled=""true"">{FTrvanlivost}</DateOffset>")
            LPSW.WriteLine($"{vbTab}{vbTab}{vbTab}</Dates>")

            LPSW.WriteLine($"{vbTab}{vbTab}</Item>")

            ' Checked after the item is written, so a zero or negative price is reported rather
            ' than left out of the message.
            If FCenaSDPH <= 0 Then pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Chybná cena: ""{Karta.Katalog.Cislo} - {Karta.Katalog.Nazov}""!"})

        Next
        LPSW.WriteLine($"{vbTab}</ItemTransaction>")
        LPSW.WriteLine("</Message>")

        ' The splash is closed before sending because UlozenieOdoslanieXML shows its own waiting
        ' window.
        AplikaciaWin.SplashClose(False)
        UlozenieOdoslanieXML(LPSW.ToString, "Export kariet bol úspešný.", pChyby)
        Return pChyby.Where(Function(x) x.Typ = ErrorType.Critical).Count = 0

    End Function

    ''' <summary>
    ''' Sends a single DeleteAll transaction with an empty Item, which needs no database access.
    ''' Success follows the same Critical-entry rule as the export.
    ''' </summary>
    Public Function VymazatVsetkyPLU(ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby.Clear()
        Dim LPSW As New IO.StringWriter
        LPSW.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
        LPSW.WriteLine("<Message>")
        LPSW.WriteLine($"{vbTab}<ARTSCommonHeader MessageType=""Request"">")
        LPSW.WriteLine($"{vbTab}{vbTab}<MessageID>12345678</MessageID>")
        LPSW.WriteLine($"{vbTab}</ARTSCommonHeader>")
        LPSW.WriteLine($"{vbTab}<ItemTransaction ActionCode=""DeleteAll"">")
        LPSW.WriteLine($"{vbTab}{vbTab}<Item/>")
        LPSW.WriteLine($"{vbTab}</ItemTransaction>")
        LPSW.WriteLine("</Message>")
        UlozenieOdoslanieXML(LPSW.ToString, "Vymazanie všetkých PLU bolo úspešné.", pChyby)
        Return pChyby.Where(Function(x) x.Typ = ErrorType.Critical).Count = 0
    End Function
    ''' <summary>
    ''' Appends exactly one outcome entry to pChyby: a Critical entry on failure, a Warning when
    ''' offline, or an Information entry carrying pOznamOK on success.
    ''' </summary>
    Private Sub UlozenieOdoslanieXML(pXML As String, pOznamOK As String, ByRef pChyby As List(Of ListRiadok))
        Dim FFile As IO.FileInfo
        Dim FFileOdpoved As IO.FileInfo
        Dim FKod As String = String.Empty
        Dim FChybaPopis As String = String.Empty
        Dim FChyba As String = String.Empty
        FFile = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "vaha.xml"))
        FFileOdpoved = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "odpoved.xml"))
        FChyba = String.Empty
        Try
            ' The request file is overwritten on every call and written as UTF-8, matching the
            ' encoding declared in the XML header.
            My.Computer.FileSystem.WriteAllText(FFile.FullName, pXML, False, System.Text.Encoding.UTF8)
        Catch ex As Exception
            FChyba = ex.Message
        End Try
        If FChyba.IsNotEmpty Then
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical,
                                .Text = $"Chyba uloženia: ""{FChyba}""!"
                                })
            Exit Sub
        End If

        ' Offline stops after the file is written, so the XML stays available for manual transfer.
        ' The outcome is only a Warning, so callers still return True.
        If Offline Then
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Warning,
                                .Text = $"Váha je v offline režime!"
                                })
            Exit Sub
        End If

        FChyba = String.Empty
        ' An old response is deleted first so that a leftover file from an earlier run is not read
        ' as this run's answer.
        If FFileOdpoved.Exists Then
            Try
                FFileOdpoved.Delete()
            Catch ex As Exception
                FChyba = ex.Message
            End Try
        End If

        If FChyba.IsNotEmpty Then
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical,
                                .Text = $"Chyba vymazania: ""{FChyba}""!"
                                })
            Exit Sub
        End If

        '"c:\Program Files(x86)\MT_SICS\TransArchOne.exe -ic:\Waage\Input\lpsw.xml -oc:\Waage\Output\lpsw_response.xml -a192.168.0.10 -p500"
        'TransArchOne.exe -ic:\input\lpsw.xml -oc:\input\lpsw_response.xml -a 192.168.105.100 -p 5000
        SpolFun.WaitForStartApp(True, $"Komunikácia s váhou...", "ČP", Nothing, Nothing, False)
        ' Arguments follow the tool's switch form: -i input file, -o response file, -a address, -p
        ' port. The file paths are quoted to allow spaces.
        Systemove.Spust(TransArchOne.FullName,
                        ProcessWindowStyle.Hidden, True, False,
                        {$"-i""{FFile.FullName}""",
                        $"-o""{FFileOdpoved.FullName}""",
                        $"-a{LanServer}",
                        $"-p{LanPort}"})

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        ' FileInfo caches Exists, so it must be refreshed after the tool has run. Otherwise the
        ' result from before the delete would be seen.
        FFileOdpoved.Refresh()
        If FFileOdpoved.Exists Then
            Dim FStatus As String = Subory.FileToStr(FFileOdpoved.FullName)
            ' Only a response containing "rejected", in any letter case, is inspected. Any other
            ' response content counts as success.
            If FStatus.IsNotEmpty AndAlso FStatus.ToLower.Contains("rejected") Then
                SpracujStatusChyba(FStatus, FKod, FChybaPopis)
                ' A rejected response with neither a Code nor a Description tag falls through and
                ' is reported as successful.
                If FKod.IsNotEmpty Or FChybaPopis.IsNotEmpty Then
                    pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical,
                                        .Text = $"Chyba pri komunikácii, kód: ""{FKod}"", popis: ""{FChybaPopis}""!"
                                        })
                    Exit Sub
                End If
            End If
        Else
            ' No response file at all is treated as a communication failure.
            pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical,
                                .Text = $"Žiadna odpoveď, chýba súbor: ""{FFileOdpoved.FullName}""!"
                                })
            Exit Sub
        End If

        pChyby.Add(New ListRiadok With {.Typ = ErrorType.Information,
                            .Text = pOznamOK
                            })
    End Sub

    Private Sub SpracujStatusChyba(pStatus As String, ByRef pKod As String, ByRef pChyba As String)
        pKod = VratHodnotu(pStatus, "Code")
        pChyba = VratHodnotu(pStatus, "Description")
    End Sub
    ''' <summary>
    ''' Plain text search rather than XML parsing, using the first opening tag and the first closing
    ''' tag. For pTag "Code" in "&lt;Code&gt;42&lt;/Code&gt;", FBeg is 0 and FEnd is 8. The start is
    ''' 0+4+2 = 6 and the length is 8-0-4-2 = 2, which gives "42". The 2 accounts for the "&lt;" and
    ''' "&gt;" around the tag name. If either tag is absent, an empty string is returned.
    ''' </summary>
    Private Function VratHodnotu(pXML As String, pTag As String) As String
        Dim FTagDL As Integer = pTag.Length
        Dim FBeg As Integer = pXML.IndexOf($"<{pTag}>")
        Dim FEnd As Integer = pXML.IndexOf($"</{pTag}>")
        If FBeg = -1 Or FEnd = -1 Then Return String.Empty
        Return pXML.Substring(FBeg + pTag.Length + 2, FEnd - FBeg - pTag.Length - 2)
    End Function
    ''' <summary>
    ''' Builds a code from a prefix, defaulting to "28", and the PLU padded to four digits. For
    ''' example, PLU 57 gives "280057". A PLU longer than four digits is not cut, so 12345 gives
    ''' "2812345".
    ''' </summary>
    Private Function VratUAN(pPLU As Integer) As String
        Dim FPrefix As String = If(ADE.Nastavenia.Pocitac.MettlerToledoPrefix.IsNotEmpty, ADE.Nastavenia.Pocitac.MettlerToledoPrefix, "28")
        Return $"{FPrefix}{pPLU.ToString.PadLeft(4, "0"c)}"
    End Function
    ''' <summary>
    ''' Writes one element on its own line, indented by pPocetTAB tabs. The value is written as
    ''' given, so callers must pass text that is already XML-safe.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As IO.StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 3)
        pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{pHodnota}</{pTag}>")
    End Sub
    ''' <summary>
    ''' Joins the description, composition, producer, country of origin and storage temperature into
    ''' one multi-line text, skipping any part that is empty. Only the angle brackets are escaped,
    ''' and leading or trailing CR/LF characters are trimmed.
    ''' </summary>
    Private Function VratZlozenie(pKarta As tKartaSkladova) As String
        Dim FLPSW As New IO.StringWriter
        If pKarta.Katalog.Popis.IsNotEmpty Then FLPSW.WriteLine(pKarta.Katalog.Popis)
        If pKarta.Katalog.Zlozenie.IsNotEmpty Then
            FLPSW.WriteLine("Zloženie:")
            FLPSW.WriteLine(pKarta.Katalog.Zlozenie)
        End If
        If pKarta.Katalog.Vyrobca IsNot Nothing Then FLPSW.WriteLine($"Výrobca: {pKarta.Katalog.Vyrobca.Nazov}")
        If pKarta.Katalog.KrajinaPovodu IsNot Nothing Then FLPSW.WriteLine($"Krajina pôvodu: {pKarta.Katalog.KrajinaPovodu.Stat}")
        If pKarta.Katalog.SkladovanieTeplota.IsNotEmpty Then FLPSW.WriteLine($"Skladovať pri teplote: {pKarta.Katalog.SkladovanieTeplota}")
        Return FLPSW.ToString.Replace("<", "&lt;").Replace(">", "&gt;").Trim(vbCrLf.ToCharArray)
    End Function

    ''' <summary>
    ''' Returns True only when the setting is on. Otherwise it falls through to the default False of
    ''' a Boolean function.
    ''' </summary>
    Public Shared Function VratJeZapnuty(pADE As AplikaciaDataEcosun) As Boolean
        If pADE.Nastavenia.Pocitac.MettlerToledobPlusZapnuty Then Return True
    End Function


End Class
