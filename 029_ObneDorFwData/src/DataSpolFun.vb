' Gathers shared helper routines for the data layer, all Shared on one class that holds no fields.
' They cover several areas: numbering helpers that read a maximum from the database and return the
' next code, EAN and GTIN check-digit routines, audit-log writers, XPO metadata lookups (member
' paths, descriptions, format masks, related persistent types), and small rounding, path and text
' conversion routines. The numbering, audit and user-lookup helpers that take an AplikaciaData
' create their own UnitOfWorkSun for the call. Helpers that take a uow work in the caller's
' session and leave any commit to the caller. The related-type searches pass one visited HashSet
' through their recursion, which both collects the result and ends cycles. VratServerDatumCas
' writes the shared ZamokData.ServereTime, and GetDisplayName briefly switches the process-wide
' DXDisplayNameAttribute.UseResourceManager flag.
Imports dd = DevExpress.Data
Imports DevExpress.Data.Filtering
Imports dx = DevExpress.Xpo
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports System.Text
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Net.Mail
Imports ObneDor.Fw.Base


''' <summary>
''' Every member is Shared and the class has no fields, so each call depends only on its arguments,
''' the AplikaciaData or session it is handed and the static settings it reads.
''' </summary>
Public Class DataSpolFun
    ''' <summary>
    ''' Walks folderPath and all its subfolders for .repx files and puts "//" in front of every line
    ''' that contains the text CriteriaOperator, unless that line already starts with "//" after
    ''' leading whitespace, so a second run changes nothing more. A file is rewritten only when a
    ''' line changed. The rewrite uses Encoding.UTF8, which writes a byte-order mark, and
    ''' WriteAllLines ends each line with the platform newline. A failure on one file is printed and
    ''' the loop continues with the next file.
    ''' </summary>
    Public Shared Sub CommentRepxCriteriaOperatorLines(folderPath As String)
        ' Get all .repx files recursively
        Dim repxFiles As String() = System.IO.Directory.GetFiles(folderPath, "*.repx", System.IO.SearchOption.AllDirectories)
        Dim changed As Boolean
        For Each filePath As String In repxFiles
            Try
                ' Read all lines from the file
                Dim lines As String() = System.IO.File.ReadAllLines(filePath, System.Text.Encoding.UTF8)
                ' Reset for each file so that a file with no matches is not rewritten just because
                ' an earlier file changed.
                changed = False
                ' Process each line
                For i As Integer = 0 To lines.Length - 1
                    ' String.Contains is ordinal and case-sensitive, so the text in any other
                    ' casing is left as it is.
                    If lines(i).Contains("CriteriaOperator") AndAlso Not lines(i).TrimStart().StartsWith("//") Then
                        ' If the line contains "CriteriaOperator" and is not already commented, comment it
                        lines(i) = "//" & lines(i)
                        changed = True
                    End If
                Next
                If changed Then
                    ' Write the modified lines back to the file
                    System.IO.File.WriteAllLines(filePath, lines, System.Text.Encoding.UTF8)
                    Console.WriteLine($"Upravený súbor: {System.IO.Path.GetFileName(filePath)}")
                End If
            Catch ex As Exception
                Console.WriteLine($"Chyba pri spracovaní súboru {System.IO.Path.GetFileName(filePath)}: {ex.Message}")
            End Try
        Next

        Console.WriteLine("Spracovanie dokončené.")
    End Sub

    ''' <summary>
    ''' Appends the e-mail addresses of the users whose Oids are listed in adresati (separated by
    ''' commas or semicolons) to ZoznamEmailov, using myStringElements as the next free index. The
    ''' array, counter and maEmail are ByRef, so several calls can build one list; maEmail turns
    ''' True once any address is added and is never reset here. Users that are not found or have an
    ''' empty Mail are skipped. Example: empty array, counter 0 and two listed users who both have
    ''' mail end with two elements and counter 2.
    ''' </summary>
    Public Shared Sub PridajAdresatov(adresati As String, ByRef ZoznamEmailov() As String, ByRef maEmail As Boolean, ByRef myStringElements As Integer, uow As UnitOfWorkSun)
        ' An empty list returns before any lookup and leaves all ByRef arguments as they were.
        If adresati.IsEmpty Then Return

        ' RemoveEmptyEntries drops only truly empty tokens; tokens made of spaces survive, which
        ' is why the whitespace test follows.
        Dim vsetciAdresati = adresati.Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)

        For Each adresatOid In vsetciAdresati
            If String.IsNullOrWhiteSpace(adresatOid) Then Continue For

            ' Each remaining token must parse as a Guid after trimming, otherwise Guid.Parse
            ' throws and the rest of the list is not processed.
            Dim adresat = uow.GetObjectByKey(Of tUzivatel)(Guid.Parse(adresatOid.Trim()))
            If adresat IsNot Nothing Then
                If Not String.IsNullOrEmpty(adresat.Mail) Then
                    ' ReDim Preserve to index myStringElements makes the array exactly
                    ' myStringElements + 1 long, so the counter must equal the array's current
                    ' length; a smaller counter would cut off entries already stored.
                    ReDim Preserve ZoznamEmailov(myStringElements)
                    ZoznamEmailov(myStringElements) = adresat.Mail.Trim()
                    myStringElements += 1
                    maEmail = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a path in the temp folder named after the object's table, with an underscore and the
    ''' base name of a fresh temp file, and the .eso extension. It records the object's type full
    ''' name, its Oid and that path in an OdkladaciObjektPreSosFiles saved through Uloz. The caller
    ''' gets a FileInfo for the new path. A missing object returns Nothing before any temp file is
    ''' requested.
    ''' </summary>
    Public Shared Function UrobSosSubor(FocusedOrg As XPObjectObneDor) As IO.FileInfo
        If IsNothing(FocusedOrg) Then Return Nothing
        ' The temp file name only supplies the temp directory and a unique base name for the .eso
        ' path.
        Dim result As String = My.Computer.FileSystem.GetTempFileName
        Dim xpoDict As New dx.Metadata.ReflectionDictionary
        ' Class info is looked up in a new ReflectionDictionary by the object's runtime class
        ' type.
        Dim lXPClassInfo As XPClassInfo = xpoDict.GetClassInfo(FocusedOrg.ClassInfo.ClassType)
        Dim lTableName1 As String = lXPClassInfo.TableName
        ' The name that goes into the file name is whatever lTableName1 holds after
        ' NazovTabulkyXPClassInfo has been called with the singular word form.
        AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Jednotné, lXPClassInfo, lTableName1)
        ' Example: a temp file tmp1A.tmp and table name T give T_tmp1A.eso in the same temp
        ' directory.
        result = Retazce.AddBs(My.Computer.FileSystem.GetFileInfo(result).DirectoryName) & lTableName1 & "_" & System.IO.Path.GetFileNameWithoutExtension(result) & ".eso"
        Dim lsubor As New IO.FileInfo(result)
        Dim odkladacObjektSos As New OdkladaciObjektPreSosFiles
        odkladacObjektSos.TypeObjectu = FocusedOrg.ClassInfo.ClassType.FullName
        odkladacObjektSos.OidObjectu = FocusedOrg.Oid.ToString
        odkladacObjektSos.Subor = result
        odkladacObjektSos.Uloz()
        Return lsubor
    End Function

    ''' <summary>
    ''' Counts whole seven-day blocks since startDen.startMesiac of in_Datum's own year and adds
    ''' one. Days 0 to 6 after the start are week 1, and a date 14 days after it gives 14 \ 7 + 1 =
    ''' 3; weekdays play no part. A time of day makes TotalDays fractional, and CInt rounds it to
    ''' the nearest day (ties to even) before the division. For a date before the start, integer
    ''' division truncates toward zero: 1 to 6 days before give week 1, and 7 days before give 0. A
    ''' month/day pair invalid for that year throws in the Date constructor.
    ''' </summary>
    Public Shared Function DajCisloTyzdna(in_Datum As Date, Optional startMesiac As Integer = 1, Optional startDen As Integer = 1) As Integer
        ' Urèí okamih, od ktorého sa poèítajú týždne (štandardne 1.1.)
        Dim zaciatokRoka As New Date(in_Datum.Year, startMesiac, startDen)

        ' Vypoèítame rozdiel v týždòoch a inkrementujeme hodnotu, 
        ' pretože prvý týždeò (0) je už uplynulý

        Dim result As Integer = CInt((in_Datum - zaciatokRoka).TotalDays) \ 7 + 1

        Return result
    End Function

    ''' <summary>
    ''' Turns a comma-separated list into trimmed, single-quoted items joined by commas, ready for
    ''' an In (...) criteria text: "a, b" becomes "'a','b'". Empty entries are kept, so "a,,b"
    ''' yields "'a','','b'". Quotes inside items are not escaped, so items must not contain single
    ''' quotes.
    ''' </summary>
    Public Shared Function DajGuidyPreCriteriaInZoZoznamu(zoznam As String) As String
        Dim utvaryGuid As List(Of String) = zoznam.Split(CChar(",")).ToList
        Dim utvaryGuidInCriteria As List(Of String) = utvaryGuid.ConvertAll(Of String)(
            Function(x)
                Return "'" & x.Trim & "'"
            End Function).ToList
        Dim retGUIDy As String = String.Join(",", utvaryGuidInCriteria)
        Return retGUIDy
    End Function

    ''' <summary>
    ''' Truncates to the start of the current half hour rather than rounding to the nearest one:
    ''' minutes 0–29 go to :00 and 30–59 go to :30, then seconds and milliseconds are removed. For
    ''' 10:47:12.500, m is 17, giving 10:30:12.500, then 10:30:00.500 and finally 10:30:00.000.
    ''' Ticks below one millisecond are not removed.
    ''' </summary>
    Public Shared Function ZaokruhlitCasNaHodiny(value As Date) As Date
        'Zaokrúhlenie DateTime na hodiny
        Dim m As Integer = value.Minute

        ' m becomes the number of minutes past the last full or half hour: 47 gives 17, while 12
        ' stays 12.
        If value.Minute >= 30 Then m = value.Minute - 30

        ' Zaokrúhli na nižšie 30min
        Dim roundedToLowerHalfHour As Date = value.AddMinutes(-m)
        ' Zaokrúhli na nižšie sekundu
        roundedToLowerHalfHour = roundedToLowerHalfHour.AddSeconds(-value.Second)
        ' Zaokrúhli na nižšie tisícinu sekundy
        Return roundedToLowerHalfHour.AddMilliseconds(-value.Millisecond)
    End Function

    ''' <summary>
    ''' Rounds to two decimals first, then to the nearest multiple of 0.05. Math.Round on Decimal
    ''' rounds halves to even by default, so 1.235 becomes 1.24 before the second step. After that
    ''' step the remainder modulo 0.05 is 0.00 to 0.04: up to 0.02 goes down and 0.03 or 0.04 goes
    ''' up. Example: 1.234 → 1.23, remainder 0.03, plus 0.02 gives 1.25. For 1.22, remainder 0.02,
    ''' the result drops to 1.20.
    ''' </summary>
    Public Shared Function ZaokruhliMatematickyNaPatkyNaDruhomDesatinnomMieste(c As Decimal) As Decimal
        Dim poloviny As Decimal

        ' Zaokrúhlenie hodnoty 'c' na dve desatinné miesta
        poloviny = Math.Round(c, 2)
        ' Výpoèet zvyšku pri delení poloviny pätkami (0.05) - v podstate hodnota v tisícinách vpravo
        Dim zvysok As Decimal = poloviny Mod 0.05D

        ' Matematické zaokrúhlenie na pätky (0.05) na druhé desatinné miesto
        If zvysok < 0.025D Then
            ' Ak je zvyšok menší ako 0.025, hodnota sa zníži na nižšiu pätku
            poloviny -= zvysok
        Else
            ' Ak je zvyšok väèší alebo rovný 0.025, hodnota sa zvýši na vyššiu pätku
            poloviny += (0.05D - zvysok)
        End If

        Return poloviny
    End Function

    ''' <summary>
    ''' Writes one tAuditLog row in its own UnitOfWorkSun and commits it at once, so each call is a
    ''' separate transaction; ZapisAuditZaznamySynchronne writes several rows in one. popis is cut
    ''' to 100 characters. Uzivatel is filled only when a current user exists. In that case it holds
    ''' the login, or under SpolocneAppBase.Zastupovanie the login, " (v z. ", the other user's
    ''' login and ")", cut to the column size from GetMaxPropertySize. An omitted ObjektOid is
    ''' Guid.Empty. Exceptions are not caught here.
    ''' </summary>
    Public Shared Sub ZapisLog(AplikaciaData As AplikaciaData, zmena As String, tabulka As String, popis As String, zmeneneData As String, Optional ObjektOid As Guid = Nothing)
        Using uow As New UnitOfWorkSun(AplikaciaData)
            Dim audit As New tAuditLog(uow)
            audit.ObjektOid = ObjektOid
            audit.Datum = Now()
            audit.Popis = Left(popis, 100)
            audit.Tabulka = tabulka
            If AplikaciaData.AktualnyUzivatel IsNot Nothing Then
                If AplikaciaData.SpolocneAppBase.Zastupovanie Then
                    ' Zastupujuci?. gives Nothing when no such user is set, and string
                    ' concatenation turns Nothing into an empty piece, so the text still closes
                    ' with ")".
                    Dim UzivatelInfo As String = AplikaciaData.AktualnyUzivatel.LoginMeno & " (v z. " & AplikaciaData.AktualnyUzivatel.Zastupujuci?.LoginMeno & ")"
                    audit.Uzivatel = Left(UzivatelInfo, AplikaciaData.GetMaxPropertySize(GetType(tAuditLog), "Uzivatel", False))
                Else
                    audit.Uzivatel = AplikaciaData.AktualnyUzivatel.LoginMeno
                End If
            End If
            audit.Zmena = zmena
            audit.ZmenenePolia = zmeneneData
            ' Rok is taken from the year held in AplikaciaData.ROT.AppRok.
            audit.Rok = AplikaciaData?.ROT.AppRok.Rok
            audit.Save()
            ' The row exists in the database only after this commit; leaving the Using without it
            ' would discard the new object.
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Uloží viac záznamov do tAuditLog v r·mci jednej UnitOfWork transakcie.
    ''' Pou₧ite pre synchronn˙ z·pis viacer˝ch zmien.
    ''' </summary>
    ''' <param name="AplikaciaData">Aplikaèn˝ kontext pre databázov˝ prÌstup.</param>
    ''' <param name="zaznamy">Kolekcia z·znamov na ulo₧enie (v‰etky zmeny, ktorÈ chcete zapÌsaù).</param>
    Public Shared Sub ZapisAuditZaznamySynchronne(AplikaciaData As AplikaciaData, zaznamy As IEnumerable(Of AuditLogZaznam))
        ' Nothing for either argument writes nothing. All records share one unit of work and one
        ' CommitChanges, so either every record is written or none is. If any step throws, the
        ' exception goes to GlobalDataError.WriteErrorLog and the uncommitted unit is disposed.
        If AplikaciaData Is Nothing OrElse zaznamy Is Nothing Then Return
        Try
            Using uow As New UnitOfWorkSun(AplikaciaData)
                uow.WriteLog = False 'aby sa to nelogovalo do LogFileViewera
                For Each zmena In zaznamy
                    ' Each record chooses its concrete audit class through TypAuditLogu. Activator
                    ' calls that class's constructor taking the unit of work, and the class must
                    ' derive from tAuditLog or the cast throws and aborts the whole batch.
                    ' NaplnAuditLog then fills the new row.
                    Dim audit As tAuditLog = CType(Activator.CreateInstance(zmena.TypAuditLogu, uow), tAuditLog)
                    zmena.NaplnAuditLog(audit)
                Next
                uow.CommitChanges()
            End Using
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, "DataSpolFun.ZapisAuditZaznamySynchronne", AplikaciaData)
        End Try
    End Sub

    ''' <summary>
    ''' Rounds to the nearest whole minute, with half a minute going up, judging only by the Seconds
    ''' component. 2 min 29.9 s stays 2 because milliseconds are ignored, 2 min 30 s becomes 3, and
    ''' 1 h 5 min 40 s becomes 66 minutes. Negative spans are mirrored, so −2 min 30 s becomes −3
    ''' minutes, rounding away from zero. Spans longer than Integer.MaxValue minutes overflow in
    ''' CInt.
    ''' </summary>
    Public Shared Function TimeSpanRoundToMinutes(input As TimeSpan) As TimeSpan
        If input < TimeSpan.Zero Then Return -TimeSpanRoundToMinutes(-input)

        Dim roundedMinutes As Integer = CInt(Math.Floor(input.TotalMinutes))
        ' ak rozdiel v sekund·ch je 30 sek˙nd alebo viac, zaokr·Ëli hore
        If input.Seconds >= 30 Then
            roundedMinutes += 1  ' Zaokr·Ëli hore
        End If

        Return TimeSpan.FromMinutes(roundedMinutes)
    End Function

    ''' <summary>
    ''' True when the detected Excel version number is 14 or lower or the user's ExcelRezim14
    ''' setting is on. Or does not short-circuit, so the user setting is read even when the version
    ''' test alone decides.
    ''' </summary>
    Public Shared Function ExcelRezim14(AplikaciaData As AplikaciaData) As Boolean
        Return Systemove.ExcelVerzia <= 14 Or AplikaciaData.NastaveniaFw.Uzivatel.ExcelRezim14
    End Function

    ''' <summary>
    ''' Same test as ExcelRezim14 but with the user's separate ExcelRezim14Update setting.
    ''' </summary>
    Public Shared Function ExcelRezim14Update(AplikaciaData As AplikaciaData) As Boolean
        Return Systemove.ExcelVerzia <= 14 Or AplikaciaData.NastaveniaFw.Uzivatel.ExcelRezim14Update
    End Function

    ''' <summary>
    ''' Returns the caption of a column from its DXDisplayName attribute in the requested language,
    ''' which defaults to the application's language. Slovak reads DisplayName with the resource
    ''' manager switched off. The application's own language reads DisplayName as the attribute
    ''' resolves it. Any other language reads ResourceName from ResourceFile through the
    ''' application's resource manager for that culture and records the lookup on xpoc. An empty
    ''' result with a column given falls back to its FieldName. Without AplikaciaData the
    ''' attribute's DisplayName returns at once.
    ''' </summary>
    Public Shared Function GetDisplayName(DXDisplayName As DXDisplayNameAttribute, oAplikaciaData As AplikaciaData, xpoc As XPOColumn, Optional Jazyk As eTypJazyka = Nothing) As String
        'https://supportcenter.devexpress.com/ticket/details/q1162558/xtrabars-toplevelbarsmenu-to-change-a-menu-item-programmatically-to-support-a-maul
        'https://docs.devexpress.com/WPF/15860/build-an-application/localization/localize-dxdisplaynameattribute

        Dim result As String = String.Empty
        If DXDisplayName IsNot Nothing Then
            If oAplikaciaData Is Nothing Then
                Return DXDisplayName.DisplayName
            End If
            Dim AppJazyk As eTypJazyka = oAplikaciaData.SpolocneAppBase.SkratkaJazyka

            ' Nedefinované marks a language that was not passed, and the application's language
            ' takes its place.
            If Jazyk = eTypJazyka.Nedefinované Then Jazyk = AppJazyk
            If Jazyk = eTypJazyka.Slovensky Then
                ' UseResourceManager is a static flag shared by every DXDisplayNameAttribute, so
                ' its previous value is kept and restored right after DisplayName is read, leaving
                ' other callers with the setting they had.
                Dim ResourcesEnabled As Boolean = DXDisplayNameAttribute.UseResourceManager
                DXDisplayNameAttribute.UseResourceManager = False
                'https://docs.devexpress.com/WPF/4929/build-an-application/localization/localize-dxdisplaynameattribute

                result = DXDisplayName.DisplayName
                DXDisplayNameAttribute.UseResourceManager = ResourcesEnabled
            Else
                If Jazyk = AppJazyk Then
                    result = DXDisplayName.DisplayName
                Else
                    Dim Cult As System.Globalization.CultureInfo = AplikaciaBase.GetSunCulture(Jazyk, 1)
                    ' The string comes from the resource file named by the attribute, under the
                    ' key ResourceName, for the culture of the requested language.
                    result = oAplikaciaData.DxdResourceManager(DXDisplayName.ResourceFile).GetString(DXDisplayName.ResourceName, Cult)
                    If xpoc IsNot Nothing Then
                        ' NasielvResource records 1 when a non-empty resource text was found and
                        ' -1 otherwise; the column also keeps the resource file, key and the
                        ' attribute's display name.
                        xpoc.NasielvResource = If(Not result.IsEmpty, 1, -1)
                        xpoc.ResourceName = DXDisplayName.ResourceFile
                        xpoc.dxdKey = DXDisplayName.ResourceName
                        xpoc.dxdValue = DXDisplayName.DisplayName
                    End If

                End If
            End If
        End If
        ' Runs even when DXDisplayName is Nothing, so a column without the attribute shows its raw
        ' field name.
        If result.IsEmpty And xpoc IsNot Nothing Then
            result = xpoc.FieldName
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns the current user, or that user's group when the group has SpolocneNastavenia set.
    ''' Given a uow, the user is taken from oAplikaciaData's default property with that uow, and the
    ''' group returned is that object's Skupina. The decision itself is always made from
    ''' AktualnyUzivatel.
    ''' </summary>
    Public Shared Function AktualnyUzivatelAleboSkupina(oAplikaciaData As AplikaciaData, Optional uow As UnitOfWorkSun = Nothing) As tUzivatelBase
        Dim orig As tUzivatel
        If uow Is Nothing Then
            orig = oAplikaciaData.AktualnyUzivatel
        Else
            orig = oAplikaciaData(uow)
        End If

        ' The test reads AktualnyUzivatel, not orig, so with a uow both must stand for the same
        ' user for the returned group to match the test.
        If oAplikaciaData.AktualnyUzivatel?.Skupina IsNot Nothing AndAlso
                oAplikaciaData.AktualnyUzivatel.Skupina.SpolocneNastavenia Then
            Return orig.Skupina
        Else
            Return orig
        End If
    End Function

    ''' <summary>
    ''' Reads PoleOid on Objekt as a list of Guids separated by commas or semicolons. Each one is
    ''' loaded from Tabulka in Objekt's own unit of work, and the TextPole values are joined with ",
    ''' ". Example: "g1;g2" whose records show "A" and "B" gives "A, B". Guids with no record are
    ''' skipped, and a token that is not a Guid makes Guid.Parse throw. An unset or empty field
    ''' returns an empty string without any lookup.
    ''' </summary>
    Public Shared Function VytvorTextyzOid(Objekt As XPObjectObneDor, PoleOid As String, Tabulka As Type, TextPole As String) As String
        Dim VystupText As String = String.Empty
        If IsNothing(Objekt.GetMemberValue(PoleOid)) OrElse ExtensionsString.IsEmpty(Objekt.GetMemberValue(PoleOid).ToString) Then
            Return VystupText
        End If
        Dim oidStr As String = Objekt.GetMemberValue(PoleOid).ToString
        Dim oidList As String() = oidStr.Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim oids As String() = oidList.Where(Function(p) Not String.IsNullOrWhiteSpace(p)).ToArray()
        Dim ozaz As XPObjectObneDor = Nothing
        Dim g As Guid
        For Each Lozid As String In oids
            g = Guid.Parse(Lozid.Trim)
            ozaz = CType(Objekt.Uow.GetObjectByKey(Tabulka, g), XPObjectObneDor)
            If ozaz IsNot Nothing Then
                ' TextPole must hold a value on every record found, since ToString on Nothing
                ' would throw.
                VystupText &= ozaz.GetMemberValue(TextPole).ToString & ", "
            End If
        Next
        ' Trailing spaces and then commas are trimmed, in that order, to remove the ", " left
        ' after the last text.
        If Not ExtensionsString.IsEmpty(VystupText) Then
            VystupText = VystupText.
                TrimEnd(CChar(" ")).
                TrimEnd(CChar(","))
        End If
        Return VystupText
    End Function

    ''' <summary>
    ''' Returns True when akyDatum falls in the calendar year in which the application's working
    ''' year starts. Otherwise it returns False and puts a localized message containing that year
    ''' into lsprava. lsprava is written only on the False path, so on success it keeps whatever the
    ''' caller had in it.
    ''' </summary>
    Public Shared Function JeRokMimo(akyDatum As Date, laplikaciadata As AplikaciaData, ByRef lsprava As String) As Boolean
        Dim rok As Integer = laplikaciadata.ROT.AppRok.RokuZaciatok.Year
        If Not rok = akyDatum.Year Then
            lsprava = String.Format(My.Resources.Dátum_dokladu_musí_byť_v_roku_, rok)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Converts a sort string in the DevExpress server-mode format into an XPO SortingCollection,
    ''' with one SortProperty per descriptor keeping its expression and direction. When
    ''' GetSortingDescriptors yields Nothing or no descriptors, the result is Nothing rather than an
    ''' empty collection, so callers must test for Nothing.
    ''' </summary>
    Public Shared Function ParseSortingString(s As String) As dx.SortingCollection
        Dim sort As dd.ServerModeOrderDescriptor() = dd.Helpers.ServerModeCore.GetSortingDescriptors(s)
        If sort Is Nothing OrElse sort.Length = 0 Then Return Nothing
        Dim ret As New dx.SortingCollection
        For i As Integer = 0 To sort.Length - 1
            Dim sortDesc As dd.ServerModeOrderDescriptor = sort(i)
            ret.Add(New dx.SortProperty(sortDesc.SortExpression, If(sortDesc.IsDesc, dx.DB.SortingDirection.Descending, dx.DB.SortingDirection.Ascending)))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' The reverse of ParseSortingString: one ServerModeOrderDescriptor per SortProperty,
    ''' descending when the direction is Descending, formatted by
    ''' ServerModeOrderDescriptor.ToString. No sorting gives Nothing, matching what
    ''' ParseSortingString returns for no descriptors.
    ''' </summary>
    Public Shared Function SortingCollectionToString(sorting As dx.SortingCollection) As String
        If sorting Is Nothing OrElse sorting.Count = 0 Then Return Nothing
        Dim lst As New List(Of dd.ServerModeOrderDescriptor)
        For i As Integer = 0 To sorting.Count - 1
            Dim srt As dx.SortProperty = sorting(i)
            lst.Add(New dd.ServerModeOrderDescriptor(srt.Property, srt.Direction = dx.DB.SortingDirection.Descending))
        Next
        Return dd.ServerModeOrderDescriptor.ToString(lst.ToArray)
    End Function

    ''' <summary>
    ''' Maps the rounding setting to a number of decimal places and appends it to prefixFormat.
    ''' Thousands, hundreds, tens and units all give "0", tenths give "1", and so on up to six
    ''' places, which give "6". A value not listed keeps the initial "6". Example: prefixFormat "n"
    ''' with Stotiny gives "n2".
    ''' </summary>
    Public Shared Function NastavFormatCenyDajMasku(lZokruhlovanie As eZaokruhlenie, Optional prefixFormat As String = "") As String
        Dim formatcen As String = "6"
        Select Case lZokruhlovanie
            Case eZaokruhlenie.Tisícky
                formatcen = "0"
            Case eZaokruhlenie.Stovky
                formatcen = "0"
            Case eZaokruhlenie.Desiatky
                formatcen = "0"
            Case eZaokruhlenie.Jednotky
                formatcen = "0"
            Case eZaokruhlenie.Desatiny
                formatcen = "1"
            Case eZaokruhlenie.Stotiny
                formatcen = "2"
            Case eZaokruhlenie.Tisíciny
                formatcen = "3"
            Case eZaokruhlenie.Desaťtisíciny
                formatcen = "4"
            Case eZaokruhlenie.PätDesatinnýchMiest
                formatcen = "5"
            Case eZaokruhlenie.ŠesťDesatinnýchMiest
                formatcen = "6"
        End Select
        Return prefixFormat & formatcen
    End Function

    ''' <summary>
    ''' Returns a new unit of work bound to the application data of a given year and application
    ''' type. If that year's application window is missing, it is generated first. The unit's type
    ''' is SpolocneAppData.TypUow, created through Activator with the year's AplikaciaData as its
    ''' only argument, so that type needs such a constructor. The caller owns the returned unit and
    ''' must dispose it; Nothing comes back when the key is still missing after generation.
    ''' </summary>
    Public Shared Function VytvorUOWPodlaRoka(in_AplikaciaData As AplikaciaData, in_Rok As Integer, in_AppTyp As eAplikaciaTyp) As UnitOfWorkSun
        Dim UoW As UnitOfWorkSun = Nothing
        ' Key form is year;1;type: for year R and an application type whose enum value is 2 the
        ' key is "R;1;2"; the middle 1 is fixed here.
        Dim klucR As String = $"{in_Rok};1;{CInt(in_AppTyp)}"
        If Not in_AplikaciaData.ROTDict.ROT.ContainsKey(klucR) Then
            in_AplikaciaData.odkazAplikaciaWin.SpolocneAppWin.GenerujAppWin(klucR, True)
        End If
        ' Tested again instead of assuming that GenerujAppWin added the key.
        If in_AplikaciaData.ROTDict.ROT.ContainsKey(klucR) Then
            ' The object itself is taken from ApWinDict, not from ROTDict, so both must hold the
            ' key for this line to find it.
            Dim ad As AplikaciaData = in_AplikaciaData.odkazAplikaciaWin.oAplikaciaMain.ApWinDict(klucR).AplikaciaData
            UoW = Activator.CreateInstance(ad.SpolocneAppData.TypUow, ad)
        End If
        Return UoW
    End Function

    ''' <summary>
    ''' Returns the LogFiles folder under the configured data environment path, or under the
    ''' application's startup folder when that path is empty or no AplikaciaData is given. The
    ''' folder is created when missing. The same path, ending with a backslash, is also written to
    ''' the ByRef CestaSuboruLog.
    ''' </summary>
    Public Shared Function dajCestuLogu(lappdata As AplikaciaData, ByRef CestaSuboruLog As String) As String
        Dim CestaMain As String = Application.StartupPath()
        If lappdata IsNot Nothing Then
            If Not String.IsNullOrEmpty(lappdata.AplikaciaCfg.CestaDatoveProstredia) Then
                CestaMain = lappdata.AplikaciaCfg.CestaDatoveProstredia
            End If
        End If
        Dim CestaSuboru As String = Retazce.AddBs(CestaMain) & "LogFiles\"
        If Not My.Computer.FileSystem.DirectoryExists(CestaSuboru) Then
            My.Computer.FileSystem.CreateDirectory(CestaSuboru)
        End If
        CestaSuboruLog = CestaSuboru
        Return CestaSuboru
    End Function

    ''' <summary>
    ''' Appends one line to the memory log file, only while Systemove.MemoryLog is on. The line
    ''' holds the time, the process's private memory formatted by Retazce.VratBajty, and zdroj.
    ''' ReleaseMemory runs before the reading, so the figure is taken after that call. Any exception
    ''' is caught and written only to Debug output, so the caller is never interrupted.
    ''' </summary>
    Public Shared Sub WriteMemoryLog(zdroj As String, AppData As AplikaciaData)
        If Not Systemove.MemoryLog Then
            Return
        End If
        Try
            Using sw As IO.StreamWriter = IO.File.AppendText(MemoryLog(AppData))
                Systemove.ReleaseMemory()
                sw.WriteLine($"{Date.Now:dd.MM.yyyy HH:mm:ss} {Retazce.VratBajty(Convert.ToUInt64(Process.GetCurrentProcess.PrivateMemorySize64))} {zdroj}")
            End Using
        Catch ex As Exception
            'nerobim nic - iba chcem, aby to nespadlo - ani nie je debugovanie
            Debug.WriteLine(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The file name Systemove.MemoryLogFile is combined with the folder from dajCestuLogu, which
    ''' also creates that folder; the ByRef output of dajCestuLogu is not needed here.
    ''' </summary>
    Private Shared Function MemoryLog(AppData As AplikaciaData) As String
        Return IO.Path.Combine(DataSpolFun.dajCestuLogu(AppData, ""), Systemove.MemoryLogFile)
    End Function

    ''' <summary>
    ''' Returns App_Data under CestaWeb when that is set, else the folder from
    ''' SpolocneAppData.CestaZdrojaDLL, passed through Retazce.AddBs. The folder is created when
    ''' missing, and the ByRef argument receives the same value.
    ''' </summary>
    Public Shared Function dajCestuLoguTempWeb(lappdata As AplikaciaData, ByRef CestaSuboruLog As String) As String
        Dim CestaMain As String = lappdata.SpolocneAppData.CestaZdrojaDLL
        If Not String.IsNullOrEmpty(lappdata.CestaWeb) Then
            CestaMain = Retazce.AddBs(lappdata.CestaWeb) & "App_Data"
        End If
        Dim CestaSuboru As String = Retazce.AddBs(CestaMain)
        If Not My.Computer.FileSystem.DirectoryExists(CestaSuboru) Then
            My.Computer.FileSystem.CreateDirectory(CestaSuboru)
        End If
        CestaSuboruLog = CestaSuboru
        Return CestaSuboru
    End Function

    ''' <summary>
    ''' Builds a 15-character code of the form yyyyMMdd-HHmmss from the current time. Each two-digit
    ''' part is zero-padded with Right("0" &amp; x, 2), so a month of 3 becomes "03". Now() is read
    ''' separately for each part.
    ''' </summary>
    Public Shared Function AutoCislo() As String
        Return Now().Year &
            Right("0" & Now().Month.ToString, 2) &
            Right("0" & Now().Day.ToString, 2) & "-" &
            Right("0" & Now().Hour.ToString, 2) &
            Right("0" & Now().Minute.ToString, 2) &
            Right("0" & Now().Second.ToString, 2)
    End Function

    ''' <summary>
    ''' Proposes the next code for lField. It evaluates Max(lField) over rows whose value starts
    ''' with lPrefix, sorts below "a" and is at most five characters long. The last five characters
    ''' of that maximum are read as a number, one is added, and the result is lPrefix followed by
    ''' the number padded to five digits. The query runs in its own unit of work and nothing is
    ''' saved.
    ''' </summary>
    Public Shared Function GetMaxStringByPrefix(lTable As System.Type, lField As String, lPrefix As String, AplikaciaData As AplikaciaData) As String
        Dim lCislo As String = lPrefix & "00001"
        Using Uow As New UnitOfWorkSun(AplikaciaData)


            Dim Uloha As String = "Max(" & lField & ")"
            Dim Podmienka As String = String.Format("{0} like '{1}%' AND {0} < 'a' AND Len({0})<=5",
                                                    lField, lPrefix)

            Dim ls As Object = Uow.Evaluate(lTable, CriteriaOperator.Parse(Uloha), CriteriaOperator.Parse(Podmienka))
            If ls Is Nothing Then ls = 1
            Dim lscis As String = ls.ToString

            Dim lcisint As Integer = 0
            Try
                ' The numeric part is assumed to be the last five characters; if they are not a
                ' number the error is ignored, lcisint stays 0 and the result ends in "00001".
                lcisint = CInt(Right(lscis, 5))
            Catch
            End Try
            lcisint += 1
            ' Right("0000" & 42, 5) gives "00042", so a maximum ending in 00041 yields lPrefix &
            ' "00042".
            lCislo = lPrefix & Right("0000" & lcisint.ToString, 5)
        End Using
        Return lCislo
    End Function

    ''' <summary>
    ''' Works like the four-argument overload, except that the maximum is taken over lFieldSort
    ''' while the filter applies to lField, and the number is parsed as Int64. In the
    ''' twelve-character case described below, the length filter asks for exactly 12 characters
    ''' instead of at most 5, and the padding differs.
    ''' </summary>
    Public Shared Function GetMaxStringByPrefix(lTable As System.Type, lField As String, lFieldSort As String, lPrefix As String, AplikaciaData As AplikaciaData) As String
        Dim lCislo As String = lPrefix & "00000"
        Dim lsizeOfIdOrganizacie As Integer = 5
        ' For IdOrganizacie under ObrarelCentrala the code has 12 digits, and the leading "1" belongs
        ' to the number itself: "100000000041" gives "100000000042". The passed prefix is replaced
        ' by "1".
        Dim lImportDoObrarelCentrala As Boolean = AplikaciaData.SpolocneAppData.ObrarelCentrala And lField = "IdOrganizacie"
        If lImportDoObrarelCentrala Then
            lsizeOfIdOrganizacie = 12
            lPrefix = "1"
            lCislo = lPrefix & "00000000000"
        End If
        Using Uow As New UnitOfWorkSun(AplikaciaData)

            Dim Uloha As String = "Max(" & lFieldSort & ")"
            Dim Podmienka As String

            If lImportDoObrarelCentrala Then
                Podmienka = $"{lField} like '{lPrefix}%' AND {lField} < 'a' AND Len({lField})={lsizeOfIdOrganizacie}"
            Else
                Podmienka = $"{lField} like '{lPrefix}%' AND {lField} < 'a' AND Len({lField})<={lsizeOfIdOrganizacie}"
            End If

            Dim ls As Object = Uow.Evaluate(lTable, CriteriaOperator.Parse(Uloha), CriteriaOperator.Parse(Podmienka))
            ' No matching row gives 0, so outside the twelve-character case the first code is
            ' lPrefix & "00001".
            If ls Is Nothing Then ls = 0
            Dim lscis As String = ls.ToString

            Dim lcisint As Int64 = 0
            Try
                lcisint = Convert.ToInt64(Right(lscis, lsizeOfIdOrganizacie))
            Catch
            End Try
            lcisint += 1
            If lImportDoObrarelCentrala Then
                lCislo = Right(lPrefix & "00000000000" & lcisint.ToString, lsizeOfIdOrganizacie)
            Else
                ' Right("0000" & n, 5) keeps five digits: 42 gives "00042", and a count of 100000
                ' would keep only "00000".
                lCislo = lPrefix & Right("0000" & lcisint.ToString, lsizeOfIdOrganizacie)
            End If
        End Using
        Return lCislo
    End Function


    ''' <summary>
    ''' Returns the next four-digit code for lField across the whole table, with no prefix. It takes
    ''' Max(lFieldSort) over rows whose lField has at most four characters and sorts below "a",
    ''' parses the last four characters, adds one and zero-pads to four digits. No rows give "0001",
    ''' "0041" gives "0042", and a maximum that cannot be parsed also restarts at "0001".
    ''' </summary>
    Public Shared Function GetMaxString4(lTable As System.Type, lField As String, lFieldSort As String, AplikaciaData As AplikaciaData) As String
        Dim lCislo As String = "0000"

        Using Uow As New UnitOfWorkSun(AplikaciaData)


            Dim Uloha As String = "Max(" & lFieldSort & ")"
            Dim Podmienka As String = $"{lField} < 'a' AND Len({lField})<=4"

            Dim ls As Object = Uow.Evaluate(lTable, CriteriaOperator.Parse(Uloha), CriteriaOperator.Parse(Podmienka))
            If ls Is Nothing Then ls = 0
            Dim lscis As String = ls.ToString

            Dim lcisint As Integer = 0
            Try
                lcisint = CInt(Right(lscis, 4))
            Catch
            End Try
            lcisint += 1
            ' Right("000" & n, 4) keeps only the last four digits, so a count of 10000 would come
            ' out as "0000".
            lCislo = Right("000" & lcisint.ToString, 4)
        End Using
        Return lCislo
    End Function

    ''' <summary>
    ''' Proposes the next value of the form lPrefix, a counter of PocetNul digits, then lsuffix. It
    ''' reads Max(lField) over rows matching crit and the pattern lPrefix%lsuffix. With no row or no
    ''' maximum, the first value (lPrefix &amp; "0001" &amp; lsuffix for four digits) is returned.
    ''' The counter is read as the PocetNul characters just before the last PocetZnakovSprava
    ''' characters of the maximum. CriteriaOperator.And drops a Nothing operand, so crit can be
    ''' omitted.
    ''' </summary>
    Public Shared Function GetMaxFieldValueByPrefix(lTable As System.Type, lField As String, lPrefix As String, AplikaciaData As AplikaciaData, Optional PocetNul As Integer = 4,
                                                    Optional PocetZnakovSprava As Integer = 0, Optional crit As CriteriaOperator = Nothing,
                                                    Optional lsuffix As String = "") As String
        Dim lstartCis As String = lPrefix & "1".PadLeft(PocetNul, "0"c) & lsuffix
        Dim lCislo As String = lstartCis

        Using Uow As New UnitOfWorkSun(AplikaciaData)

            Using xpview As New XPView(Uow, lTable)

                xpview.Criteria = CriteriaOperator.And(crit, CriteriaOperator.Parse($"{lField} like '{lPrefix}%{lsuffix}'"))
                ' A single aggregate property makes the view return one row holding the maximum.
                xpview.Properties.Add(New ViewProperty("MaxCislo", dx.SortDirection.None, "Max([" & lField & "])", False, True))
                If xpview Is Nothing Then
                    Return lstartCis
                End If
                If xpview.Count > 0 Then
                    If IsNothing(xpview.Item(0)("MaxCislo")) Then
                        Return lstartCis
                    End If
                    Dim lscislo As String = xpview.Item(0)("MaxCislo").ToString
                    ' When the maximum contains an underscore and the SpolocneAppData flag tested
                    ' next is off, PocetZnakovSprava becomes the length from the last underscore
                    ' to the end. Example: "FA0041_AB" gives 9 − 6 = 3; Right(.., 4 + 3) gives
                    ' "0041_AB", Left(.., 4) gives "0041", and the next counter is 42.
                    If lscislo.Contains("_") Then
                        If Not AplikaciaData.SpolocneAppData.Zaldera Then
                            PocetZnakovSprava = lscislo.Length - lscislo.LastIndexOf("_"c)
                        End If
                    End If
                    Dim lcisloInt As Integer = 0
                    Try
                        ' A counter slice that is not a number is ignored, leaving 0, so counting
                        ' restarts at 1.
                        lcisloInt = CInt(Left(Right(lscislo, PocetNul + PocetZnakovSprava), PocetNul))
                    Catch ex As Exception
                    End Try
                    lcisloInt += 1

                    ' For Kaktus and Pelvino the suffix is not appended.
                    If AplikaciaData.SpolocneAppData.Kaktus OrElse AplikaciaData.SpolocneAppData.Pelvino Then
                        lCislo = lPrefix & Right("000000" & lcisloInt.ToString, PocetNul)
                    Else
                        ' Right("000" & 42, 4) gives "0042", so the result is lPrefix & "0042" &
                        ' lsuffix.
                        lCislo = lPrefix & Right("000" & lcisloInt.ToString, PocetNul) & lsuffix
                    End If

                End If
            End Using
        End Using
        Return lCislo
    End Function

    ''' <summary>
    ''' Proposes the next number of the form lPrefix, a four-digit year, then a four-digit counter,
    ''' both read at fixed positions just after the prefix of the largest matching value. If the
    ''' stored year is earlier than the current one, the counter restarts at 1 with the current
    ''' year. Otherwise the stored year is kept and the counter goes up by one. Example: prefix "OB"
    ''' and maximum "OB" &amp; Y &amp; "0041", with Y the current year, give "OB" &amp; Y &amp;
    ''' "0042".
    ''' </summary>
    Public Shared Function GetMaxFieldValueYearByPrefix(lTable As System.Type, lField As String, lPrefix As String, AplikaciaData As AplikaciaData) As String
        Dim lCislo As String = lPrefix & "0001"
        Using Uow As New UnitOfWorkSun(AplikaciaData)

            Using xpview As New XPView(Uow, lTable)
                xpview.Criteria = CriteriaOperator.Parse($"{lField} like '{lPrefix}%'")
                xpview.Properties.Add(New ViewProperty("MaxCislo", dx.SortDirection.None, "Max([" & lField & "])", False, True))
                If xpview.Count > 0 Then
                    ' When there is no maximum, "0" is too short for the Substring calls below.
                    ' They throw inside the Try, the year stays current, the counter stays 0, and
                    ' the result ends in "0001".
                    Dim lscislo As String = "0"
                    Dim objMC As Object = xpview.Item(0)("MaxCislo")
                    If objMC IsNot Nothing Then
                        lscislo = objMC.ToString
                    End If
                    Dim lrok As Integer = Now().Year
                    Dim lcisloInt As Integer = 0
                    Try
                        ' If the year parses but the counter does not, the parsed year is kept
                        ' while the counter stays 0.
                        lrok = CInt(lscislo.Substring(lPrefix.Length, 4))
                        lcisloInt = CInt(lscislo.Substring(lPrefix.Length + 4, 4))
                    Catch ex As Exception
                    End Try
                    If lrok < Now().Year Then
                        lrok = Now().Year
                        lcisloInt = 1
                    Else
                        lcisloInt += 1
                    End If
                    lCislo = lPrefix & lrok.ToString & Right("000" & lcisloInt.ToString, 4)
                End If
            End Using
        End Using
        Return lCislo
    End Function

    ''' <summary>
    ''' Evaluates, through the given unit of work, a function operator built from the numeric
    ''' operator type shown, against XPObjectType with no criteria. The answer is converted to Date
    ''' and stored in the shared ZamokData.ServereTime before it is returned, so the last value read
    ''' stays available there.
    ''' </summary>
    Public Shared Function VratServerDatumCas(Unit As UnitOfWorkSun) As Date
        ZamokData.ServereTime = Convert.ToDateTime(Unit.Evaluate(Of XPObjectType)(New FunctionOperator(CType(127, FunctionOperatorType)), Nothing))
        Return ZamokData.ServereTime
    End Function

    Public Shared Function VratMySQLHostName(Unit As UnitOfWorkSun) As String
        Dim ip As String
        Try
            ip = Unit.ExecuteQuery("SELECT @@hostname").ResultSet(0).Rows(0).Values(0).ToString
        Catch ex As Exception
            ip = String.Empty
        End Try
        Return ip.ToLower()
    End Function

    ''' <summary>
    ''' Finds a T whose NazovProperty equals HodnotaProperty, passing the value as a query
    ''' parameter. With PridajNovy and no match, a new T is created in uow through its session
    ''' constructor and the property is set on it; it reaches the database only when the caller
    ''' commits uow. With no match and no PridajNovy, the result is Nothing. The new-object path
    ''' needs T to derive from XPCustomObject for the cast.
    ''' </summary>
    Public Shared Function GetObject(Of T)(NazovProperty As String, HodnotaProperty As Object, uow As UnitOfWorkSun, Optional PridajNovy As Boolean = False) As T
        Dim ob As Object = uow.FindObject(Of T)(CriteriaOperator.Parse($"{NazovProperty}=?", HodnotaProperty))
        If PridajNovy Then
            If ob Is Nothing Then
                ob = Activator.CreateInstance(GetType(T), uow)
                CType(ob, dx.XPCustomObject).SetMemberValue(NazovProperty, HodnotaProperty)
            End If
        End If
        Return CTypeDynamic(Of T)(ob)
    End Function

    ''' <summary>
    ''' For XPCollectionSun the field name comes back unchanged; for other types the class info from
    ''' DictionarySun goes to the private overload.
    ''' </summary>
    Public Shared Function GetDescriptionFromProperty(lobjecttype As Type, lXpoField As String, oaplikdata As AplikaciaData) As String
        If lobjecttype Is GetType(XPCollectionSun) Then Return lXpoField
        Dim lXPClassInfo As XPClassInfo = oaplikdata.DictionarySun.GetClassInfo(lobjecttype)
        Return GetDescriptionFromProperty(lXpoField, lXPClassInfo)
    End Function

    ''' <summary>
    ''' Only the first segment of a dotted path is looked up, with any "!" removed, so
    ''' "Partner.Nazov" returns the description of Partner on the starting class. A
    ''' DXLocalizedDescription attribute wins over a plain Description attribute. No member, no
    ''' attribute, or an exception from GetMember gives an empty string.
    ''' </summary>
    Private Shared Function GetDescriptionFromProperty(lXpoField As String, lXPClassInfo As XPClassInfo) As String
        If lXpoField.IsEmpty Then
            Return String.Empty
        End If

        Dim result As String = String.Empty
        Dim lXpoFields() As String = lXpoField.Split(CChar("."))
        Dim lXpoFieldOnly As String = lXpoFields(0).Replace("!", String.Empty)
        Dim lXPMemberInfo As XPMemberInfo = Nothing
        Try
            lXPMemberInfo = lXPClassInfo.GetMember(lXpoFieldOnly)
        Catch ex As Exception
        End Try
        ' With no member, ?. makes the condition Nothing, which If treats as False, so both
        ' branches are skipped.
        If lXPMemberInfo?.HasAttribute(GetType(DXLocalizedDescriptionAttribute)) Then
            result = CType(lXPMemberInfo.GetAttributeInfo(GetType(DXLocalizedDescriptionAttribute)), DXLocalizedDescriptionAttribute).Description
        ElseIf lXPMemberInfo?.HasAttribute(GetType(DescriptionAttribute)) Then
            result = CType(lXPMemberInfo.GetAttributeInfo(GetType(DescriptionAttribute)), DescriptionAttribute).Description
        End If

        Return result
    End Function

    ''' <summary>
    ''' Resolves the member through the path-aware GetMember, reads its FormatField attribute and
    ''' returns the mask stored for that format in SpolocneAppData.FormatDict. Nothing comes back
    ''' when the member is not found or the dictionary has no entry for the format. A member without
    ''' the attribute is looked up as FormatNic.
    ''' </summary>
    Public Shared Function NastavMaskuFormatPodlaFieldu(lobjecttype As Type, lXpoField As String, oaplikdata As AplikaciaData) As String
        Dim maskaformat As String = Nothing
        Dim member As XPMemberInfo = GetMember(lXpoField, lobjecttype, oaplikdata)
        If member IsNot Nothing Then
            Dim formatField As eFormatField = DajFormatField(member, lXpoField)
            If oaplikdata.SpolocneAppData.FormatDict.ContainsKey(formatField) Then
                maskaformat = oaplikdata.SpolocneAppData.FormatDict.Item(formatField)
            End If
        End If
        Return maskaformat
    End Function

    ''' <summary>
    ''' Returns FormatNic unless the member carries a FormatFieldAttribute; lStlpec is not used.
    ''' </summary>
    Public Shared Function DajFormatField(lClassInfoMembre As XPMemberInfo, lStlpec As String) As eFormatField
        Dim retFormatField As eFormatField = eFormatField.FormatNic
        If lClassInfoMembre.HasAttribute(GetType(FormatFieldAttribute)) Then
            Dim pFormatFieldAtrribute As FormatFieldAttribute = CType(lClassInfoMembre.GetAttributeInfo(GetType(FormatFieldAttribute)), FormatFieldAttribute)
            retFormatField = pFormatFieldAtrribute.FormatFieldName
        End If
        Return retFormatField
    End Function

    Public Shared Function GetMember(member As String, XpObject As XPObjectObneDor) As XPMemberInfo
        ' The object's session must be a UnitOfWorkSun, since its AplikaciaData supplies the
        ' dictionary; any other session makes the cast throw.
        Return GetMember(member, XpObject.GetType, CType(XpObject.Session, UnitOfWorkSun).AplikaciaData)
    End Function

    ''' <summary>
    ''' Resolves a dotted path such as "Partner.Adresa.Mesto" one segment at a time. Each segment is
    ''' found on the current class info, and for every segment except the last the walk moves to the
    ''' class info of that member's StorageType. A missing segment gives Nothing, and a path without
    ''' dots is looked up as a whole. An exception returns whatever was found when it occurred,
    ''' except in debug mode, where it is rethrown.
    ''' </summary>
    Public Shared Function GetMember(member As String, objectType As Type, oAplikaciaData As AplikaciaData) As XPMemberInfo
        If member Is Nothing Then Return Nothing

        Dim names() As String = member.Split(CChar("."))
        If names.Length = 0 Then Return Nothing

        Dim info As XPClassInfo = oAplikaciaData.DictionarySun.GetClassInfo(objectType)
        Dim found As XPMemberInfo = Nothing
        Try
            If names.Length = 1 Then
                found = info.FindMember(member)
            Else
                For i As Integer = 0 To names.Length - 1
                    found = info.FindMember(names(i))
                    ' Leaving at the last segment keeps its member as the result without asking
                    ' for its class info.
                    If i = names.Length - 1 Then Exit For
                    If found Is Nothing Then
                        Exit For
                    Else
                        ' A StorageType with no class info clears found, so the path does not
                        ' resolve.
                        info = oAplikaciaData.DictionarySun.GetClassInfo(found.StorageType)
                        If info Is Nothing Then
                            found = Nothing
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            If Systemove.IsDebugMode Then Throw
        End Try
        Return found
    End Function


    ''' <summary>
    ''' Follows a dotted path over object references recursively, splitting at the first dot each
    ''' time: "Partner.Mesto.Nazov" reads Partner, then Mesto on it, then Nazov. A step whose value
    ''' is Nothing or not an XPBaseObject ends the walk with Nothing. The last segment's value is
    ''' returned as it is, Nothing included.
    ''' </summary>
    Public Shared Function GetNestedMemberValue(o As XPBaseObject, PropertyName As String) As Object
        If PropertyName.Contains(".") Then
            Dim index As Integer = PropertyName.IndexOf(CChar("."))
            Dim Meno As String = PropertyName.Substring(0, index)
            Dim memberValue As Object = o.GetMemberValue(Meno)
            If memberValue Is Nothing OrElse Not TypeOf memberValue Is XPBaseObject Then Return Nothing
            Dim NewPropertyName As String = PropertyName.Substring(index + 1, PropertyName.Length - index - 1)
            ' The member is read a second time here; the test above used the first read.
            Return GetNestedMemberValue(TryCast(o.GetMemberValue(Meno), XPBaseObject), NewPropertyName)
        Else
            Return o.GetMemberValue(PropertyName)
        End If
    End Function

    ''' <summary>
    ''' Loads the user by key in the caller's unit of work; an unknown Oid gives Nothing.
    ''' </summary>
    Public Shared Function UzivatelByOid(Oid As Guid, Unit As UnitOfWorkSun) As tUzivatel
        Return CType(Unit.GetObjectByKey(GetType(tUzivatel), Oid), tUzivatel)
    End Function

    ''' <summary>
    ''' Creates a new UnitOfWorkSun that is not disposed here. The returned user belongs to that
    ''' session, so it cannot be assigned to references on objects from another session.
    ''' </summary>
    Public Shared Function UzivatelByOid(Oid As Guid, lAplikaciaData As AplikaciaData) As tUzivatel
        Dim lUnit As New UnitOfWorkSun(lAplikaciaData)
        Return CType(lUnit.GetObjectByKey(GetType(tUzivatel), Oid), tUzivatel)
    End Function

    ''' <summary>
    ''' Matches on Meno, not LoginMeno, with the name passed as a parameter. As in the Oid overload,
    ''' the user lives in a unit of work created here.
    ''' </summary>
    Public Shared Function UzivatelByName(Name As String, lAplikaciaData As AplikaciaData) As tUzivatel
        Dim lUnit As New UnitOfWorkSun(lAplikaciaData)
        Return lUnit.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno=? ", Name))
    End Function

    ''' <summary>
    ''' Zist√≠ ƒçi dan√Ω EditValue pre dan√Ω control obsahuje hodnotu
    ''' </summary>
    ''' <param name="EditValue">EditValue objektu - napr√≠klad cboTovar.EditValue</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function MaHodnotu(EditValue As Object) As Boolean
        ' Counts as no value: Nothing, Guid.Empty, DBNull, a string IsEmpty accepts, "-" and the
        ' lookup text "[Not Specified]". Anything else counts as a value, including 0 and False.
        ' Nothing is rejected first, before any type test.
        If EditValue Is Nothing Then Return False
        If TypeOf EditValue Is Guid AndAlso CType(EditValue, Guid) = Guid.Empty Then Return False
        If IsDBNull(EditValue) Then Return False
        If TypeOf EditValue Is String AndAlso EditValue.ToString.IsEmpty Then Return False
        If TypeOf EditValue Is String AndAlso EditValue.ToString = "-" Then Return False
        If TypeOf EditValue Is String AndAlso EditValue = "[Not Specified]" Then Return False
        'https://www.devexpress.com/Support/Center/Question/Details/Q315649
        Return True
    End Function

    Public Shared Function XpColPlatniUzivatelia(EditUnitOfWork As UnitOfWorkSun, Optional criteria As CriteriaOperator = Nothing) As XPCollectionSun
        ' CriteriaOperator.And drops a Nothing operand, so without criteria only the validity
        ' filter applies; the collection is sorted by LoginMeno ascending.
        Dim crit As CriteriaOperator = CriteriaOperator.And(CriteriaOperator.Parse("Neplatny=False"), criteria)
        Dim cologov As XPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel), crit)
        Dim sortprop As New SortingCollection()
        sortprop.Add(New SortProperty("LoginMeno", SortingDirection.Ascending))
        cologov.Sorting = sortprop
        Return cologov
    End Function

    ''' <summary>
    ''' Same filter and sort as XpColPlatniUzivatelia, but as a view; no properties are added here,
    ''' so the caller adds the columns it reads.
    ''' </summary>
    Public Shared Function XpViewPlatniUzivatelia(EditUnitOfWork As UnitOfWorkSun, Optional criteria As CriteriaOperator = Nothing) As XpViewSun
        Dim xpView As New XpViewSun(EditUnitOfWork, GetType(tUzivatel))
        Dim sortprop As New SortingCollection()
        sortprop.Add(New SortProperty("LoginMeno", SortingDirection.Ascending))
        xpView.Sorting = sortprop
        xpView.Criteria = CriteriaOperator.And(CriteriaOperator.Parse("Neplatny=False"), criteria)
        Return xpView
    End Function

    ''' <summary>
    ''' Parses pHladanie, a semicolon-separated list of "value-flag" pairs. Each pair is stored into
    ''' a private instance field of pObject named pFieldPrefix plus the pair's 1-based position.
    ''' With prefix "_typ", "2-1;5-0" sets _typ1 to 2 converted to pTypEnum and _typ2 to -1, because
    ''' only flag "1" keeps the value. Each pair needs a "-" and each field must exist, or an
    ''' exception stops the loop before pHladanieNacitane is set to True.
    ''' </summary>
    Public Shared Sub HladanieNastavProperties(pHladanie As String, pObject As Object, pFieldPrefix As String, pTypEnum As Type, pPriChybe As String, ByRef pHladanieNacitane As Boolean)
        Dim position As Integer = 0
        Dim typOsoby As Object
        Dim vyberJe1 As Boolean
        For Each typSVyberom As String In pHladanie.Split(CChar(";"))
            position += 1
            typOsoby = CTypeDynamic(typSVyberom.Split(CChar("-"))(0), pTypEnum)
            vyberJe1 = (typSVyberom.Split(CChar("-"))(1) = "1")
            If Not vyberJe1 Then typOsoby = -1
            pObject.GetType.GetField($"{pFieldPrefix}{position}",
                                                    BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(pObject, typOsoby)
        Next
        pHladanieNacitane = True
    End Sub

    ''' <summary>
    ''' Creates a view over T with the given criteria and sorting, either of which may be Nothing;
    ''' no properties are added.
    ''' </summary>
    Public Shared Function GetView(Of T)(uow As UnitOfWorkSun,
                          Optional Criteria As CriteriaOperator = Nothing,
                          Optional Sorting As SortingCollection = Nothing) As XpViewSun
        Dim view As New XpViewSun(uow, GetType(T))
        view.Criteria = Criteria
        view.Sorting = Sorting
        Return view
    End Function

    ''' <summary>
    ''' Returns a LINQ query over T bound to uow; it runs only when enumerated.
    ''' </summary>
    Public Shared Function GetQuery(Of T)(uow As UnitOfWorkSun) As XPQuery(Of T)
        Return New XPQuery(Of T)(uow)
    End Function

    ''' <summary>
    ''' Reads the attribute through pTabulka's class info only, without walking base classes as the
    ''' object overload does.
    ''' </summary>
    Public Shared Function JeDeferredDeletionTabulka(pUow As UnitOfWorkSun, pTabulka As Type) As Boolean
        Return JeDeferredDeletionTabulkaCore(pUow.Dictionary.GetClassInfo(pTabulka))
    End Function

    ''' <summary>
    ''' Checks every class below XPObjectObneDor in the chain; any class with DeferredDeletion
    ''' disabled makes the result False.
    ''' </summary>
    Public Shared Function JeDeferredDeletionTabulka(pZaznam As XPObjectObneDor) As Boolean
        Dim lClassInfo As XPClassInfo = pZaznam.ClassInfo
        ' XPObjectObneDor itself fails IsSubclassOf, so the walk stops before it and never checks
        ' its own attribute; reaching the end means every class below had deferred deletion on.
        While lClassInfo.ClassType.IsSubclassOf(GetType(XPObjectObneDor))
            If JeDeferredDeletionTabulkaCore(lClassInfo) Then
                lClassInfo = lClassInfo.BaseClass
            Else
                Return False
            End If
        End While
        Return True
    End Function

    ''' <summary>
    ''' No class info or no DeferredDeletion attribute gives True; only an attribute with Enabled
    ''' set to False gives False.
    ''' </summary>
    Private Shared Function JeDeferredDeletionTabulkaCore(pClassInfo As XPClassInfo) As Boolean
        'https://docs.devexpress.com/XPO/402373/feature-center/bring-back-deleted-objects
        Dim result As Boolean = True
        If pClassInfo IsNot Nothing Then
            If pClassInfo.HasAttribute(GetType(DeferredDeletionAttribute)) Then
                Dim dda As DeferredDeletionAttribute = pClassInfo.GetAttributeInfo(GetType(DeferredDeletionAttribute))
                result = dda.Enabled
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Finds the type whose table stores objects of typObjektu. Starting at typObjektu and moving
    ''' to its base types, it returns the first one with class info carrying neither MapInheritance
    ''' nor NonPersistent. Nothing is returned in several cases: either argument is Nothing, or the
    ''' dictionary has no class with the same full name. It is also Nothing when the walk reaches
    ''' Object, meets a name starting with "tGrid", starts on a "tTlacak" type without
    ''' VisibleForReport, or passes 100 steps.
    ''' </summary>
    Public Shared Function DajTypUkladanyDoDatabazy(pUow As UnitOfWorkSun, typObjektu As Type) As Type
        If pUow Is Nothing OrElse typObjektu Is Nothing Then

            Return Nothing

        End If
        Dim xpobjecttype As Type = Nothing
        ' Membership is tested by FullName, so the walk runs only for types already registered in
        ' this dictionary.
        Dim lClassInfos As IEnumerable(Of XPClassInfo) = pUow.Dictionary.Classes.Cast(Of XPClassInfo) ' toto je strasne pomaale 

        Dim lqXPClassInfos = From f As XPClassInfo In lClassInfos Where f.FullName = typObjektu.FullName

        If lqXPClassInfos IsNot Nothing AndAlso lqXPClassInfos.Count <> 0 Then
            Dim xx As Integer = 0
            While True
                If typObjektu Is GetType(Object) Then
                    Exit While
                End If

                Dim ftypeinfo As XPClassInfo = pUow.Dictionary.GetClassInfo(typObjektu)

                If ftypeinfo IsNot Nothing AndAlso Not ftypeinfo.HasAttribute(GetType(MapInheritanceAttribute)) AndAlso Not ftypeinfo.HasAttribute(GetType(NonPersistentAttribute)) Then
                    xpobjecttype = typObjektu
                    Exit While
                End If

                ' The tTlacak test applies only to the first type (xx = 0), while the tGrid test
                ' applies at every level; If(..., False) makes a Nothing name count as no match.
                If (xx = 0 AndAlso Not ftypeinfo.HasAttribute(GetType(VisibleForReport)) AndAlso If(typObjektu?.Name?.StartsWith("tTlacak"), False)) OrElse
                                If(typObjektu?.Name?.StartsWith("tGrid"), False) Then
                    Exit While
                End If
                typObjektu = typObjektu?.BaseType
                xx += 1
                If xx > 100 Then
                    Exit While 'aby som nebol v slucke
                End If
            End While
        End If

        Return xpobjecttype
    End Function

    ''' <summary>
    ''' Converts RTF to plain text through a Windows Forms RichTextBox created and disposed for each
    ''' call; input the control rejects leaves an empty result.
    ''' </summary>
    Public Shared Function DajRtfText(rtf As String) As String
        Dim resTxt As String = String.Empty
        Using rtx As New RichTextBox()
            Try
                rtx.Rtf = rtf
                resTxt = rtx.Text
            Catch ex As Exception
            End Try
        End Using
        Return resTxt
    End Function
    ''' <summary>
    ''' The reverse of DajRtfText: plain text goes into a RichTextBox and the RTF it produces comes
    ''' back, or an empty string if that throws.
    ''' </summary>
    Public Shared Function DajTextRtf(text As String) As String
        Dim resTxt As String = String.Empty
        Using rtx As New RichTextBox()
            Try
                rtx.Text = text
                resTxt = rtx.Rtf
            Catch ex As Exception
            End Try
        End Using
        Return resTxt
    End Function


    ''' <summary>
    ''' Sets NULL values to false (MySQL) or 0 (MSSQL) in every Boolean column of typ's table.
    ''' Before each update it asks INFORMATION_SCHEMA.COLUMNS whether that column exists in the
    ''' current database, so a missing column is skipped instead of failing. Other engines return at
    ''' once. Property names serve as column names and the class info's TableName as the table.
    ''' Statements run one by one through uow in the order the properties are listed.
    ''' </summary>
    Public Shared Sub OpravStlpcomDefaultHodnoty(aplikaciaData As AplikaciaData, uow As UnitOfWorkSun, typ As Type)
        Dim engineType As eSQLEngineType = aplikaciaData.SQLEngine()
        If Not {eSQLEngineType.MySQL, eSQLEngineType.MSSQL}.Contains(engineType) Then
            Return
        End If

        ' The placeholders are replaced by the table and column for each property; the MySQL
        ' templates quote names with backticks, the MSSQL ones put the column in brackets.
        Dim lukTabulka As String = "<tabulka>"
        Dim lukStlpec As String = "<stlpec>"
        ' MySQL keeps the database name in TABLE_SCHEMA and MSSQL in TABLE_CATALOG, which is why
        ' the two count queries differ.
        Dim countQueryMySQL As String = $"SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = '{uow.Connection.Database}' AND TABLE_NAME = '{lukTabulka}' AND COLUMN_NAME = '{lukStlpec}'"
        Dim countQueryMSSQL As String = $"SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_CATALOG = '{uow.Connection.Database}' AND TABLE_NAME = '{lukTabulka}' AND COLUMN_NAME = '{lukStlpec}'"
        Dim updateQueryMySQL As String = $"UPDATE `{lukTabulka}` SET `{lukStlpec}` = false WHERE `{lukStlpec}` is null;"
        Dim updateQueryMSSQL As String = $"UPDATE {lukTabulka} SET [{lukStlpec}] = 0 WHERE [{lukStlpec}] IS NULL;"

        Dim countUpdatePairs As New List(Of Tuple(Of String, String))

        Dim lxpClassInfo As XPClassInfo = uow.GetClassInfo(typ)
        Dim tablename As String = lxpClassInfo.TableName
        Dim boolStlpce As New List(Of String)
        For Each member As XPMemberInfo In lxpClassInfo.PersistentProperties
            ' Only members whose MemberType is exactly Boolean are taken, so Nullable(Of Boolean)
            ' properties are left out.
            If member.MemberType IsNot GetType(Boolean) Then Continue For
            boolStlpce.Add(member.Name)
        Next

        Select Case engineType
            Case eSQLEngineType.MySQL
                For Each stlpec As String In boolStlpce
                    Dim countQuery2 As String = countQueryMySQL.Replace(lukTabulka, tablename).Replace(lukStlpec, stlpec)
                    Dim updateQuery2 As String = updateQueryMySQL.Replace(lukTabulka, tablename).Replace(lukStlpec, stlpec)
                    countUpdatePairs.Add(Tuple.Create(countQuery2, updateQuery2))
                Next
            Case eSQLEngineType.MSSQL
                For Each stlpec As String In boolStlpce
                    Dim countQuery2 As String = countQueryMSSQL.Replace(lukTabulka, tablename).Replace(lukStlpec, stlpec)
                    Dim updateQuery2 As String = updateQueryMSSQL.Replace(lukTabulka, tablename).Replace(lukStlpec, stlpec)
                    countUpdatePairs.Add(Tuple.Create(countQuery2, updateQuery2))
                Next

        End Select

        For Each pair In countUpdatePairs
            Dim result1 As Object = uow.ExecuteScalar(pair.Item1)
            ' CInt turns whatever numeric type the engine returns for COUNT into Integer; zero
            ' means the column is absent and its update is skipped.
            Dim countResult As Integer = CInt(result1)
            If countResult <> 0 Then
                uow.ExecuteNonQuery(pair.Item2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Computes the EAN-13 check digit from the first twelve digits of prem and returns those
    ''' twelve characters followed by it. kont False on entry only computes; kont True also verifies
    ''' the thirteenth digit. When a 13-digit code is verified, kont tells on return whether the
    ''' given digit matched; in compute mode it is set True. Digits go into c(1) to c(13) by
    ''' position, and Val turns a non-digit into 0. A prem shorter than 12 characters returns an
    ''' empty string.
    ''' </summary>
    Public Shared Function PreverDoplnyEANCheckDigit(prem As String, ByRef kont As Boolean) As String

        Dim zaCif As String
        Dim c(13) As Integer
        Dim g, cc, d As Integer
        Dim PG As Integer
        zaCif = prem.Trim
        If kont = False Then
            If zaCif.Length <> 12 Then
                kont = False
            End If
        Else
            If zaCif.Length <> 13 Then
                kont = False
            End If
        End If
        cc = 0
        For Each c0 As Char In zaCif
            cc += 1
            c(cc) = Val(c0)
        Next
        'ean priprava na vypocet check digitu

        '1. vynasobenie sucinu c2+c4+c6+c8+c10+c12 = 3
        g = c(2) + c(4) + c(6) + c(8) + c(10) + c(12)
        g *= 3
        '2. suma ostatnych pozvacich c1+c3+c5+c7+c9+c11 = 1
        'bez posledneho 13
        PG = c(1) + c(3) + c(5) + c(7) + c(9) + c(11)
        '3. rozdiel do najblizsej vyssej desiatky je check digit
        d = CInt(Math.Round((g + PG + 4) / 10, 0, MidpointRounding.AwayFromZero) * 10 - (g + PG))

        ' d, computed just above, rounds the weighted sum up to the next multiple of ten: (sum +
        ' 4) / 10 rounded half away from zero, times ten, minus the sum. Sum 57 gives 6.1 → 6 → 3;
        ' sum 51 gives 5.5 → 6 → 9; sum 60 gives 6.4 → 6 → 0. For "000000000001", the only digit
        ' sits at position 12 with weight 3, so the sum is 3 and d is 7.
        If kont = True Then
            If c(13) = d Then
                kont = True
            Else
                kont = False
            End If
        Else
            kont = True
        End If

        If prem.Length < 12 Then Return ""
        ' Any thirteenth character is replaced by the computed digit, so a code with a wrong check
        ' digit comes back corrected.
        Return prem.Substring(0, 12) & d.ToString
    End Function

    ''' <summary>
    ''' Returns the largest 12-digit EAN base (first twelve characters, check digit dropped) that
    ''' starts with cislo. It searches the stored values of each (type, property) pair, then
    ''' neulozeneEany, which holds values not yet saved. Stored values shorter than 12 characters,
    ''' or whose first twelve are not a whole number, are skipped. With no candidate the result is
    ''' Nothing.
    ''' </summary>
    Public Shared Function DajMaxCisloEanu(uow As UnitOfWorkSun, cislo As String, neulozeneEany As List(Of String), ParamArray zoznamTabuliek() As Tuple(Of Type, String)) As String

        Dim maxCislo As String = Nothing

        For Each tabulka In zoznamTabuliek
            Dim xpView As New XPView(uow, tabulka.Item1)

            xpView.AddProperty("EAN", tabulka.Item2)
            xpView.Criteria = CriteriaOperator.Parse($"{tabulka.Item2} like '{cislo}%'")

            For Each result As ViewRecord In xpView
                Dim eanFull As String = Convert.ToString(result("EAN"))

                ' Kontrola dåûky EAN
                If String.IsNullOrEmpty(eanFull) OrElse eanFull.Length < 12 Then Continue For

                ' Vezmeme prvÈch 12 znakov
                Dim eanSubstring As String = eanFull.Substring(0, 12)

                ' Overenie, ëe prvÈch 12 znakov je ËÌslo
                Dim eanNumber As Long
                ' Candidates are compared as strings; since each holds exactly twelve digits,
                ' string order equals numeric order. maxCislo starts as Nothing, which VB string
                ' comparison treats as an empty string, so the first candidate always replaces it.
                If Long.TryParse(eanSubstring, eanNumber) Then
                    ' Porovnanie s maxCislo
                    If eanSubstring > maxCislo Then
                        maxCislo = eanSubstring
                    End If
                End If
            Next

        Next
        If neulozeneEany IsNot Nothing Then
            For Each ean In neulozeneEany
                If Not String.IsNullOrEmpty(ean) AndAlso Not ean.Length < 12 Then
                    ' Unsaved values are matched on the prefix by Substring, so cislo must be no
                    ' longer than the value; they are not checked for being numeric.
                    If ean.Substring(0, cislo.Length) = cislo AndAlso ean.Substring(0, 12) > maxCislo Then
                        maxCislo = ean.Substring(0, 12)
                    End If
                End If
            Next
        End If
        Return maxCislo
    End Function

    ''' <summary>
    ''' Produces a 13-digit EAN from ake_cislo. A 12-digit input gets its check digit, and a
    ''' 13-digit input has its check digit recomputed from the first twelve digits. Any other length
    ''' is treated as a prefix: the largest existing base with that prefix is padded with zeros to
    ''' 12 digits, increased by one and given a check digit. With no base found, the zero-padded
    ''' prefix is used, and an empty input acts as prefix "1". Nothing is returned without tables or
    ''' uow; an empty string is returned when the maximum is not a number.
    ''' </summary>
    Public Shared Function DoplnEanOver(uow As UnitOfWorkSun, ake_cislo As String, eanyKatalogu As List(Of String), ParamArray tabulkyEanov() As Tuple(Of Type, String)) As String
        Dim zaCif As String
        Dim doplnok As String
        Dim maxCislo As Object
        Dim konecnyEan As String = String.Empty
        If tabulkyEanov.Count() = 0 Or uow Is Nothing Then
            Return Nothing
        End If
        doplnok = "00000000000"
        'ake_cislo = (tcarovy kod 20) pre dany artikel
        If ake_cislo = "" Then ake_cislo = "1"
        ' Appending eleven zeros and keeping 12 characters pads the prefix: "858" becomes
        ' "858000000000".
        zaCif = ake_cislo.Trim & doplnok
        zaCif = zaCif.Substring(0, 12)

        ' podla zadaneho 12 alebo 13 miestneho cisla EAN pripocita kontrolnu sucet
        Dim kont As Boolean = False
        If ake_cislo.Length = 12 Then
            kont = False
            konecnyEan = PreverDoplnyEANCheckDigit(zaCif, kont)
            ake_cislo = konecnyEan
        ElseIf ake_cislo.Length = 13 Then
            kont = True
            konecnyEan = PreverDoplnyEANCheckDigit(zaCif, kont)
            If kont = False Then
                ' zadany kod nema platny sucet a bol zmeneny na platny
            End If
        Else
            ' vytvorenie noveho najvyssieho EANu
            maxCislo = DajMaxCisloEanu(uow, ake_cislo, eanyKatalogu, tabulkyEanov)

            If maxCislo IsNot Nothing Then
                'ostalo cislo kratsie ako 12 miest - doplnenie nulami
                If maxCislo.ToString.Length < 12 Then
                    konecnyEan = maxCislo.ToString & doplnok
                    maxCislo = konecnyEan.Substring(0, 12)
                End If

                Try
                    ' Example: prefix "858" and maximum "858000000041" give 858000000042, and the
                    ' check digit is added below.
                    konecnyEan = (Convert.ToInt64(maxCislo.ToString) + 1).ToString()
                Catch
                    Return String.Empty
                End Try
            Else
                konecnyEan = zaCif
            End If
            konecnyEan = PreverDoplnyEANCheckDigit(konecnyEan, kont)
            ' kont was False going in, so PreverDoplnyEANCheckDigit set it True and the 13-digit
            ' code returns here.
            If kont Then Return konecnyEan
        End If
        Return konecnyEan
    End Function

    ''' <summary>
    ''' Handles 12- and 13-digit input exactly like the other overload. For a prefix, a non-empty
    ''' zatialNajvacsie is used as the current maximum instead of asking DajMaxCisloEanu. In this
    ''' branch no check digit is added: the result is the incremented 12-digit base, zero-padded
    ''' back to the maximum's length, or the zero-padded prefix when no maximum exists.
    ''' </summary>
    Public Shared Function DoplnEanOver(uow As UnitOfWorkSun, ake_cislo As String, eanyKatalogu As List(Of String), zatialNajvacsie As String, ParamArray tabulkyEanov() As Tuple(Of Type, String)) As String
        Dim zaCif As String

        Dim konecnyEan As String = String.Empty
        If tabulkyEanov.Count() = 0 Or uow Is Nothing Then
            Return Nothing
        End If

        Dim doplnok As String = "00000000000"
        'ake_cislo = (tcarovy kod 20) pre dany artikel

        If ake_cislo = "" Then ake_cislo = "1"
        zaCif = ake_cislo.Trim & doplnok
        zaCif = zaCif.Substring(0, 12)

        ' podla zadaneho 12 alebo 13 miestneho cisla EAN pripocita kontrolnu sucet
        Dim kont As Boolean = False
        If ake_cislo.Length = 12 Then
            kont = False
            konecnyEan = PreverDoplnyEANCheckDigit(zaCif, kont)
            ake_cislo = konecnyEan
        ElseIf ake_cislo.Length = 13 Then
            kont = True
            konecnyEan = PreverDoplnyEANCheckDigit(zaCif, kont)

        Else
            ' vytvorenie noveho najvyssieho EANu

            Dim maxCislo As Object
            If String.IsNullOrEmpty(zatialNajvacsie) Then
                maxCislo = DajMaxCisloEanu(uow, ake_cislo, eanyKatalogu, tabulkyEanov)
            Else
                maxCislo = zatialNajvacsie
            End If

            If maxCislo IsNot Nothing Then
                'ostalo cislo kratsie ako 12 miest - doplnenie nulami
                If maxCislo.ToString.Length < 12 Then
                    konecnyEan = maxCislo.ToString & doplnok
                    maxCislo = konecnyEan.Substring(0, 12)
                End If
                ' maxCislo is an Object here, so .Length is resolved at run time on the string it
                ' holds.
                Dim dlzka As Integer = maxCislo.Length
                ' Skúseme pouûiù Long (Int64), ak nejde o validnÈ ËÌslo, vr·time pr·zdny reùazec
                Dim cisloEanu As Int64
                Dim input As String = CStr(maxCislo)
                ' Example: "858000000041" becomes "858000000042", while "012345678901" becomes
                ' 12345678902 and PadLeft restores the leading zero, keeping 12 characters.
                If Int64.TryParse(input, cisloEanu) Then
                    ' Ak parsovanie prebehne ˙speöne, vr·time v˝sledn˝ reùazec s doplnen˝m nulami
                    konecnyEan = (cisloEanu + 1).ToString.PadLeft(dlzka, "0"c)
                Else
                    ' Ak input nie je platnÈ ËÌslo, vr·time pr·zdny reùazec
                    Return String.Empty
                End If
            Else
                konecnyEan = zaCif
            End If
            If kont Then Return konecnyEan
        End If
        Return konecnyEan
    End Function


    ''' <summary>
    ''' Left-pads gtin with zeros to 13 characters and appends a check digit computed from the first
    ''' 13 characters, which gives the GTIN-14 layout. Even indexes (0, 2, … 12) are weighted 3 and
    ''' odd ones 1. Example: "12" becomes "0000000000012"; index 11 adds 1 and index 12 adds 2 × 3,
    ''' so the sum is 7, (10 − 7) Mod 10 = 3, and the result is "00000000000123". An input longer
    ''' than 13 characters returns whole with the digit added, computed from its first 13 only.
    ''' </summary>
    Public Shared Function ValidateGTIN(gtin As String) As String
        Dim valStr As String = gtin
        Dim res As String = "0000000000000"
        If valStr.Length < 13 Then
            valStr = res.Substring(0, 13 - valStr.Length) & gtin
        End If


        ' Step 1: Prepare a checksum variable.
        Dim checkSum As Integer = 0
        Dim digit As Integer = 0
        Dim validation As Integer = 0
        ' Step 2: Multiply each digit before checksum.
        For i As Integer = 0 To 12 Step 1
            ' Integer.TryParse leaves digit at 0 for a character that is not a digit.
            Integer.TryParse(valStr(i).ToString, digit)
            If (i Mod 2 = 0) Then
                checkSum += digit * 3
            Else
                checkSum += digit
            End If
        Next
        ' Step 3: Subtract the sum by base-10.
        validation = (10 - (checkSum Mod 10)) Mod 10
        ' Step 4: Append the check digit.
        Return valStr & validation.ToString
    End Function

    ''' <summary>
    ''' Picks the enumVerziaRLFO value for in_Datum. The cases are tested from the newest cutoff to
    ''' the oldest, and the first cutoff the date is strictly after wins. A date equal to a cutoff
    ''' therefore falls to the older version, and dates on or before the earliest cutoff get
    ''' VerRLFO_prva. Only the date part of in_Datum is compared.
    ''' </summary>
    Public Shared Function PouzitVerziuRLFO(in_Datum As Date) As enumVerziaRLFO

        Select Case in_Datum.Date
            Case Is > New Date(2025, 10, 31).Date
                Return enumVerziaRLFO.VerRLFO_2025_11_01


            Case Is > New DateTime(2022, 12, 13).Date
                Return enumVerziaRLFO.VerRLFO_2022_12_14
            Case Is > New DateTime(2021, 11, 16).Date
                Return enumVerziaRLFO.VerRLFO_2021_11_16
            Case Is > New DateTime(2021, 05, 18)
                Return enumVerziaRLFO.VerRLFO_2021_05_18
            Case Is > New DateTime(2020, 12, 27)
                Return enumVerziaRLFO.VerRLFO_2020_12_27
            Case Is > New DateTime(2020, 03, 30)
                Return enumVerziaRLFO.VerRLFO_2020_03_30
            Case Is > New DateTime(2018, 06, 26)
                Return enumVerziaRLFO.VerRLFO_2018_06_26
            Case Else
                Return enumVerziaRLFO.VerRLFO_prva
        End Select
    End Function

    ''' <summary>
    ''' Urcen· typov objekt˘ ktorÈ s˙ reprezentovanÈ v databaze a ktorÈ s˙ v nejakom vz˙ùahu.
    ''' </summary>
    ''' <param name="Uow"></param>
    ''' <returns></returns>
    Public Shared Function DajZoznamSuvisiacichTypovObjektov(Uow As UnitOfWorkSun, sposobHladania As eSposobHladaniaZoznamuSuvisiacichTypovObjektov,
                                              doStartTypovZahrnAjTypyKtoreDediaStartTypy As Boolean, startTypy() As Type,
                                              Optional vyluceneTypy() As Type = Nothing,
                                              Optional vylucitNieLenEqualsAleAjNameStartsWith() As String = Nothing
                                              ) As HashSet(Of Type)
        ' Runs the single-type overload for each start type with one shared visited set and
        ' returns that set; no start types give an empty set.
        Dim vsetkyNavstivene As New HashSet(Of Type)

        If startTypy Is Nothing OrElse startTypy.Length = 0 Then
            Return vsetkyNavstivene
        End If

        For Each startTyp As Type In startTypy
            DajZoznamSuvisiacichTypovObjektov(Uow, sposobHladania, doStartTypovZahrnAjTypyKtoreDediaStartTypy, startTyp, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith, vsetkyNavstivene)
        Next

        Return vsetkyNavstivene
    End Function


    ''' <summary>
    ''' Urcen· typov objekt˘ ktorÈ s˙ reprezentovanÈ v databaze a ktorÈ s˙ v nejakom vz˙ùahu.
    ''' </summary>
    ''' <param name="Uow">Unit of work</param>
    ''' <param name="startTyp"></param>
    ''' <param name="navstivene"></param>
    ''' <returns></returns>
    Public Shared Function DajZoznamSuvisiacichTypovObjektov(Uow As UnitOfWorkSun, sposobHladania As eSposobHladaniaZoznamuSuvisiacichTypovObjektov, doStartTypovZahrnAjTypyKtoreDediaStartTypy As Boolean, startTyp As Type,
                                              Optional vyluceneTypy() As Type = Nothing,
                                              Optional vylucitNieLenEqualsAleAjNameStartsWith() As String = Nothing,
                                              Optional navstivene As HashSet(Of Type) = Nothing) As HashSet(Of Type)
        'https://docs.devexpress.com/XPO/403553/feature-center/paste-from-excel
        If navstivene Is Nothing Then navstivene = New HashSet(Of Type)
        ' Collects related persistent types into navstivene according to sposobHladania. With
        ' doStartTypovZahrnAjTypyKtoreDediaStartTypy, each persistent class assignable to startTyp
        ' (startTyp included) is run again with the flag off, and the method returns.
        ' typyKtorePouzivamJa follows plain references outward. The mode ending in
        ' AKtorePouzivajuMna also scans for classes that reference the collected ones. The
        ' ChildKolekcie mode also follows collection fields and properties. Other values return
        ' the set unchanged.
        Dim dict As dx.Metadata.XPDictionary

        ' Inheriting types already in navstivene are skipped, and each recursive run has the flag
        ' off, so inheritance is expanded only once.
        If doStartTypovZahrnAjTypyKtoreDediaStartTypy Then
            Dim dediaceTypy As HashSet(Of Type) = DajZoznamDediacichTypov(Uow, startTyp)
            For Each dediaciTyp In dediaceTypy
                If Not navstivene.Contains(dediaciTyp) Then
                    DajZoznamSuvisiacichTypovObjektov(Uow, sposobHladania, False, dediaciTyp, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith, navstivene)
                End If
            Next
            Return navstivene
        End If

        dict = Uow.AplikaciaData.DictionarySun

        Select Case sposobHladania
            Case eSposobHladaniaZoznamuSuvisiacichTypovObjektov.typyKtorePouzivamJa
                Return DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow, startTyp, navstivene, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)

            Case eSposobHladaniaZoznamuSuvisiacichTypovObjektov.typyKtorePouzivamJaAKtorePouzivajuMna
                ' This mode builds and returns a set of its own; the navstivene passed in is not
                ' used or filled.
                Return DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypyAjDeti(Uow, startTyp, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)

            Case eSposobHladaniaZoznamuSuvisiacichTypovObjektov.typyKtorePouzivamJaVrataneNepriamychVaziebAkoChildKolekcie

                'vsetky persistentne typy z cesty pociatoc. typu, ktore sa da dosiahnut'
                DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow, startTyp, navstivene, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)

                ' A breadth-first walk over collection element types follows; preskumaneTypy keeps
                ' any type's members from being scanned twice.
                Dim cakajuceKolekcnyTypy As New Queue(Of Type)
                'vsetky typy ktorych kolekciu treba (rekurzivne) preskumat'
                cakajuceKolekcnyTypy.Enqueue(startTyp)

                Dim preskumaneTypy As New HashSet(Of Type)
                'vsetky typy, ktorych kolekciu sme uz preskúmali'

                While cakajuceKolekcnyTypy.Count > 0
                    Dim korenovyTyp As Type = cakajuceKolekcnyTypy.Dequeue

                    If preskumaneTypy.Contains(korenovyTyp) Then Continue While
                    preskumaneTypy.Add(korenovyTyp)


                    ' Declared fields and properties, private ones included, are read on each
                    ' class up the chain to Object, so collections declared on base classes are
                    ' found too.
                    Dim aktualnyTyp As Type = korenovyTyp
                    While aktualnyTyp IsNot Nothing AndAlso aktualnyTyp IsNot GetType(Object)

                        'vnutorna rekurzia typovych (subtypovych) kolekcnych properties
                        Dim kolekcneFields As FieldInfo() = aktualnyTyp.GetFields(BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                        For Each kf As FieldInfo In kolekcneFields
                            ' A member counts as a collection when its type is, or inherits from,
                            ' a generic enumerable whose single type argument derives from
                            ' XPBaseObject.
                            Dim typZNavratovejKolekcie As Type = DajZoznamSuvisiacichTypovObjektov_ExtrahujTypZKolekcie(kf.FieldType)
                            If typZNavratovejKolekcie Is Nothing Then Continue For
                            If DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(typZNavratovejKolekcie, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith) Then Continue For

                            DajZoznamSuvisiacichTypovObjektov_SpracujObjavenyKolekcnyTyp(Uow, typZNavratovejKolekcie, dict, navstivene, cakajuceKolekcnyTypy, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)

                        Next

                        Dim props As PropertyInfo() = aktualnyTyp.GetProperties(BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                        For Each koP As PropertyInfo In props
                            Dim typZNavratovejKolekcie As Type = DajZoznamSuvisiacichTypovObjektov_ExtrahujTypZKolekcie(koP.PropertyType)
                            If typZNavratovejKolekcie Is Nothing Then Continue For
                            If DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(typZNavratovejKolekcie, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith) Then Continue For
                            DajZoznamSuvisiacichTypovObjektov_SpracujObjavenyKolekcnyTyp(Uow, typZNavratovejKolekcie, dict, navstivene, cakajuceKolekcnyTypy, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)

                        Next

                        aktualnyTyp = aktualnyTyp.BaseType
                    End While

                End While

                Return navstivene

            Case Else
                Return navstivene
        End Select

    End Function

    ''' <summary>
    ''' A type is excluded when any listed type is assignable from it, which also excludes its
    ''' subclasses, or when its name starts with any listed prefix, ignoring case.
    ''' </summary>
    Private Shared Function DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(typ As Type, vyluceneTypy() As Type, Optional vylucitNieLenEqualsAleAjNameStartsWith() As String = Nothing) As Boolean
        If vyluceneTypy IsNot Nothing AndAlso vyluceneTypy.Length > 0 Then
            For Each vt As Type In vyluceneTypy
                If vt.IsAssignableFrom(typ) Then Return True
            Next
        End If

        If vylucitNieLenEqualsAleAjNameStartsWith IsNot Nothing AndAlso vylucitNieLenEqualsAleAjNameStartsWith.Length > 0 Then
            For Each namePrefix As String In vylucitNieLenEqualsAleAjNameStartsWith
                If typ.Name.StartsWith(namePrefix, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' A collection element type is taken in only when it is not yet collected, not excluded and
    ''' has persistent class info. Its outward references are collected and it is queued so its own
    ''' collections get scanned. A type already in navstivene, including one reached through plain
    ''' references, is not queued here.
    ''' </summary>
    Private Shared Sub DajZoznamSuvisiacichTypovObjektov_SpracujObjavenyKolekcnyTyp(Uow As UnitOfWorkSun, kolTyp As Type, dict As XPDictionary, navstivene As HashSet(Of Type), frontaTypov As Queue(Of Type),
                                            Optional vyluceneTypy() As Type = Nothing,
                                            Optional vylucitNieLenEqualsAleAjNameStartsWith() As String = Nothing)
        If kolTyp Is Nothing Then Exit Sub
        If navstivene.Contains(kolTyp) Then Exit Sub
        If DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(kolTyp, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith) Then Exit Sub
        Dim ci As XPClassInfo = dict.GetClassInfo(kolTyp)
        If ci IsNot Nothing AndAlso ci.IsPersistent Then
            DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow, kolTyp, navstivene, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)
            frontaTypov.Enqueue(kolTyp)
        End If
    End Sub


    ''' <summary>
    ''' Depth-first closure over outward references. startTyp is added, and each persistent
    ''' non-collection member that references a class leads to the same call for that class.
    ''' Non-persistent or excluded types and types already in navstivene stop the walk. The set
    ''' passed in is filled and returned, so callers can share it. Example: if A references B and B
    ''' references A, starting from A adds A, then B, whose reference back to A is skipped.
    ''' </summary>
    Public Shared Function DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow As UnitOfWorkSun, startTyp As Type,
                                            Optional navstivene As HashSet(Of Type) = Nothing,
                                            Optional vyluceneTypy() As Type = Nothing,
                                            Optional vylucitNieLenEqualsAleAjNameStartsWith() As String = Nothing) As HashSet(Of Type)
        If navstivene Is Nothing Then navstivene = New HashSet(Of Type)
        Dim dict As dx.Metadata.XPDictionary = Uow.AplikaciaData.DictionarySun
        Dim startCi As XPClassInfo = dict.GetClassInfo(startTyp)

        If startCi Is Nothing OrElse startCi.IsPersistent = False Then
            Return navstivene
        ElseIf navstivene.Contains(startTyp) Then
            Return navstivene
        ElseIf DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(startTyp, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith) Then
            Return navstivene
        End If
        ' Adding before the members are visited is what ends reference cycles.
        navstivene.Add(startTyp)

        For Each m As XPMemberInfo In startCi.Members
            If m.IsPersistent = False Then
                Continue For
            End If

            If m.IsCollection Then
                Continue For
            ElseIf m.ReferenceType Is Nothing Then
                Continue For
            End If
            Dim refType As Type = m.ReferenceType.ClassType
            If refType Is Nothing OrElse navstivene.Contains(refType) Then Continue For

            If DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(refType, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith) Then Continue For

            Dim refCi As XPClassInfo = dict.GetClassInfo(refType)
            If refCi Is Nothing Then Continue For
            If refCi.IsPersistent Then
                DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow, refType, navstivene, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)
            End If
        Next
        Return navstivene
    End Function
    ''' <summary>
    ''' Starts from the outward closure of startTyp, then scans every persistent class in the
    ''' dictionary. A class not yet collected and not excluded that has a persistent reference to
    ''' any collected class is added. Passes repeat until one adds nothing, so classes that
    ''' reference newly added ones are found too.
    ''' </summary>
    Public Shared Function DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypyAjDeti(Uow As UnitOfWorkSun, startTyp As Type,
                                            Optional vyluceneTypy() As Type = Nothing,
                                            Optional vylucitNieLenEqualsAleAjNameStartsWith() As String = Nothing) As HashSet(Of Type)

        Dim navstivene As HashSet(Of Type) = DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow, startTyp, Nothing, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)
        Dim dict As dx.Metadata.XPDictionary = Uow.AplikaciaData.DictionarySun

        Dim jeAktualnyTyp As Boolean = True
        While jeAktualnyTyp
            jeAktualnyTyp = False

            For Each ci As XPClassInfo In dict.Classes

                If ci.IsPersistent = False Then
                    Continue For
                ElseIf navstivene.Contains(ci.ClassType) Then
                    Continue For
                ElseIf DajZoznamSuvisiacichTypovObjektov_JeVylucenyTyp(ci.ClassType, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith) Then
                    Continue For
                End If

                For Each m As XPMemberInfo In ci.Members
                    If m.IsPersistent = False Then
                        Continue For
                    End If

                    If m.IsCollection Then
                        Continue For
                    ElseIf m.ReferenceType Is Nothing Then
                        Continue For
                    End If
                    If navstivene.Contains(m.ReferenceType.ClassType) Then
                        navstivene.Add(ci.ClassType)
                        DajZoznamSuvisiacichTypovObjektov_DajVsetkyPersistentneTypy(Uow, ci.ClassType, navstivene, vyluceneTypy, vylucitNieLenEqualsAleAjNameStartsWith)
                        jeAktualnyTyp = True
                        ' The class is already added, so the rest of its members need not be
                        ' checked in this pass.
                        Exit For
                    End If
                Next
            Next
        End While
        Return navstivene
    End Function


    ''' <summary>
    ''' Returns the element type of a collection type. A generic type implementing IEnumerable with
    ''' exactly one type argument, a reference type derived from XPBaseObject, gives that argument:
    ''' XPCollection(Of tX) gives tX. Otherwise the search moves to the base type, so a non-generic
    ''' class inheriting such a collection is recognized too. List(Of String), Dictionary(Of K, V)
    ''' and plain classes give Nothing.
    ''' </summary>
    Private Shared Function DajZoznamSuvisiacichTypovObjektov_ExtrahujTypZKolekcie(typ As Type) As Type
        If typ Is Nothing Then Return Nothing

        ' Ak je typ priamo List(Of X), vr·time X, ak je v˝sledn˝ typ XPBaseObject
        If typ.IsGenericType Then
            If GetType(IEnumerable).IsAssignableFrom(typ) Then
                Dim genericArgs As Type() = typ.GetGenericArguments()
                If genericArgs.Length = 1 Then
                    Dim arg As Type = genericArgs(0)
                    If Not arg.IsValueType AndAlso arg IsNot GetType(String) AndAlso GetType(XPBaseObject).IsAssignableFrom(arg) Then
                        Return arg
                    End If
                End If
            End If
        End If

        If typ.BaseType IsNot Nothing AndAlso typ.BaseType IsNot GetType(Object) Then
            Return DajZoznamSuvisiacichTypovObjektov_ExtrahujTypZKolekcie(typ.BaseType)
        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Walks the actual object graph from obj: the object itself first, then, depth-first, every
    ''' object held in a persistent member, directly or inside an XPCollection value. navstivene
    ''' holds the objects already met, so each object appears once in the result and cycles end.
    ''' </summary>
    Public Shared Function DajZoznamSuvisiacichTypovObjektov_v2_LenNapojeneObejkty(obj As dx.XPBaseObject, Optional navstivene As HashSet(Of Object) = Nothing) As List(Of dx.XPBaseObject)
        If navstivene Is Nothing Then navstivene = New HashSet(Of Object)
        Dim result As New List(Of XPBaseObject)
        If navstivene.Contains(obj) Then
            Return result
        End If

        navstivene.Add(obj)
        result.Add(obj)
        For Each m As XPMemberInfo In obj.ClassInfo.Members
            If m.IsPersistent Then
                Dim val As Object = m.GetValue(obj)
                If TypeOf val Is XPBaseObject Then
                    result.AddRange(DajZoznamSuvisiacichTypovObjektov_v2_LenNapojeneObejkty(CType(val, XPBaseObject), navstivene))
                End If
                If TypeOf val Is XPCollection Then
                    For Each v As Object In CType(val, XPCollection)
                        If TypeOf v Is XPBaseObject Then
                            result.AddRange(DajZoznamSuvisiacichTypovObjektov_v2_LenNapojeneObejkty(CType(v, XPBaseObject), navstivene))
                        End If
                    Next
                End If
            End If
        Next
        Return result
    End Function


    ''' <summary>
    ''' Returns every persistent class in DictionarySun that can be assigned to startTyp, startTyp
    ''' included when it is persistent itself.
    ''' </summary>
    Public Shared Function DajZoznamDediacichTypov(Uow As UnitOfWorkSun, startTyp As Type) As HashSet(Of Type)
        Dim result As New HashSet(Of Type)
        Dim dict = Uow.AplikaciaData.DictionarySun

        For Each typeInfo As XPClassInfo In dict.Classes
            If typeInfo.ClassType IsNot Nothing Then
                If typeInfo.IsPersistent AndAlso startTyp.IsAssignableFrom(typeInfo.ClassType) Then
                    result.Add(typeInfo.ClassType)
                End If
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Values 0 to 2 choose the search mode in DajZoznamSuvisiacichTypovObjektov; any other value,
    ''' such as TypyNaMazanie, makes it return the visited set unchanged. Browsable(False) hides
    ''' TypyNaMazanie from designers and property grids.
    ''' </summary>
    Public Enum eSposobHladaniaZoznamuSuvisiacichTypovObjektov
        typyKtorePouzivamJa = 0
        typyKtorePouzivamJaAKtorePouzivajuMna = 1
        typyKtorePouzivamJaVrataneNepriamychVaziebAkoChildKolekcie = 2
        ' Further names other files use; each has a value of its own (none of the cases above).
        <Global.System.ComponentModel.Browsable(False)> TypyNaMazanie = 1000
    End Enum


End Class
