' Imports semicolon-separated CSV files from one folder as issued purchase orders. Each file is
' read row by row, and consecutive rows that share the first-column number are gathered into one
' order document; missing organizations, catalog entries, units and warehouse cards are created
' along the way. After its rows are processed, the file is moved into a Zaloha subfolder.
' ImportujObjednavkyVystavene drives the whole run and reports through a PrepojenieMrpVysledok,
' and the progress callbacks are used only when the call comes from a GUI. Every message also goes
' through log to a text log tied to the ADE application data, which both units of work use as
' well.
Imports System.IO
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Threading
Imports CsvHelper
Imports CsvHelper.Configuration
Imports WinSCP
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.Data.Filtering


Public Class PrepojenieMRP
    ''' <summary>
    ''' Result of one import run: how many CSV files were found, how many were processed and moved
    ''' to Zaloha, and the last error or warning text, which stays Nothing when the run succeeded.
    ''' </summary>
    Public Class PrepojenieMrpVysledok
        Public Property PocetSuborovNaNaimportovanie As Integer
        Public Property PocetSuborovUspesneNaimportovanych As Integer
        Public Property ChybaSprava As String
    End Class

    ''' <summary>
    ''' Progress callbacks are invoked directly whenever cezGui is True, so a GUI caller must assign
    ''' all three first or the import throws a NullReferenceException.
    ''' </summary>
    Public FuncZobrazProgressbarZDatInit As Action(Of String, Integer) = Nothing
    Public FuncZobrazProgressbarZDatUpdate As Action(Of String, Integer) = Nothing
    Public FuncZobrazProgressbarZDatClose As Action = Nothing

    ''' <summary>
    ''' Application data passed to the constructor; every unit of work and the logger are built from
    ''' it.
    ''' </summary>
    Private Property ADE As AplikaciaDataEcosun

    Public Sub New(pADE As AplikaciaDataEcosun)
        Me.ADE = pADE
    End Sub

    ''' <summary>
    ''' Returns early with only ChybaSprava set when the folder is empty, missing or has no CSV
    ''' files, or when typDokladu is Nothing; for non-GUI calls the message also names the settings
    ''' path to fix. Exceptions other than malformed CSV lines are not caught in the row loop, so
    ''' for example a non-numeric order number ends the whole call.
    ''' </summary>
    Public Function ImportujObjednavkyVystavene(cezGui As Boolean, priecinokCesta As String, typDokladu As tDokladTyp) As PrepojenieMrpVysledok
        log("Spustenie importu MRP objednávok vystavených")
        Dim vysledok As New PrepojenieMrpVysledok
        If priecinokCesta.IsEmpty Then
            vysledok.ChybaSprava = "Nie je zadaný adresár pre import MRP objednávok"
            If Not cezGui Then
                vysledok.ChybaSprava &= vbNewLine & "Systém -> Nastavenia aplikácia -> OASIS -> Špeciálne -> ""MRP - cesta pre import"""
            End If
            log(vysledok.ChybaSprava)
            Return vysledok
        Else
            If Not System.IO.Directory.Exists(priecinokCesta) Then
                vysledok.ChybaSprava = "Zadaný adresár neexistuje"
                If Not cezGui Then
                    vysledok.ChybaSprava &= vbNewLine & "Systém -> Nastavenia aplikácia -> OASIS -> Špeciálne -> ""MRP - cesta pre import"""
                End If
                log(vysledok.ChybaSprava)
                Return vysledok
            Else
                If typDokladu Is Nothing Then
                    vysledok.ChybaSprava = "Nie je zvolený typ dokladu"
                    If Not cezGui Then
                        vysledok.ChybaSprava &= vbNewLine & "Systém -> Nastavenia aplikácia -> OASIS -> Špeciálne -> ""MRP - typ objednávky vystavenej pre import"""
                    End If
                    log(vysledok.ChybaSprava)
                    Return vysledok
                End If
                Dim di = New IO.DirectoryInfo(priecinokCesta)
                ' CreateSubdirectory returns the existing Zaloha folder if it is already there, so
                ' repeated runs reuse it.
                Dim diZaloha = di.CreateSubdirectory("Zaloha")
                Dim suboryNaImportovanie As IO.FileInfo() = Nothing
                ' Only top-level *.csv files are taken, so files already moved into Zaloha are
                ' never picked up again.
                suboryNaImportovanie = di.GetFiles("*.csv", System.IO.SearchOption.TopDirectoryOnly)
                ' An empty folder is an error only for GUI calls; a non-GUI run with no files ends
                ' with zero of zero imported and no message.
                If cezGui AndAlso suboryNaImportovanie.Count = 0 Then
                    vysledok.ChybaSprava = $"Adresár ""{priecinokCesta}"" neobsahuje žiadne CSV súbory"
                    log(vysledok.ChybaSprava)
                    Return vysledok
                End If
                ' These wrappers let the loop call progress updates unconditionally, while the
                ' real callbacks fire only in GUI mode.
                Dim FuncZobrazProgressbarZDatInit_ = Sub() If cezGui Then FuncZobrazProgressbarZDatInit.Invoke("Import MRP objednávok", suboryNaImportovanie.Length)
                Dim FuncZobrazProgressbarZDatUpdate_ = Sub(text As String, i As Integer) If cezGui Then FuncZobrazProgressbarZDatUpdate.Invoke(text, i)
                Dim FuncZobrazProgressbarZDatClose_ = Sub() If cezGui Then FuncZobrazProgressbarZDatClose.Invoke()
                FuncZobrazProgressbarZDatInit_()
                Dim pressbarPos = 1
                Dim pressbarPosMax = suboryNaImportovanie.Length
                vysledok.PocetSuborovNaNaimportovanie = pressbarPosMax
                For Each sub1 In suboryNaImportovanie
                    ' The total comes first, then the position: with three files the first label
                    ' is "3/1 - name.csv".
                    Dim progressbarpopis = $"{pressbarPosMax}/{pressbarPos} - {sub1.Name}"
                    log(vysledok.ChybaSprava)
                    FuncZobrazProgressbarZDatUpdate_(progressbarpopis, pressbarPos)
                    pressbarPos += 1
                    If Not sub1.Exists Then
                        vysledok.ChybaSprava = $"Súbor ""{sub1.FullName}"" neexistuje"
                        log(vysledok.ChybaSprava)
                        FuncZobrazProgressbarZDatClose_()
                        Return vysledok
                    End If
                    ' A read failure is turned into an empty string so that an unreadable file and
                    ' an empty file end the run with the same message.
                    Dim obsah As String
                    Try
                        obsah = Subory.FileToStr(sub1.FullName)
                    Catch ex As Exception
                        obsah = String.Empty
                    End Try
                    If obsah.IsEmpty Then
                        vysledok.ChybaSprava = $"Súbor ""{sub1.FullName}"" nie je možné načítať, alebo je prázdny"
                        log(vysledok.ChybaSprava)
                        FuncZobrazProgressbarZDatClose_()
                        Return vysledok
                    End If

                    ' The file is parsed a second time here as windows-1250 text with ";"
                    ' separators and quoted fields; obsah served only to test that the file could
                    ' be read and was not empty.
                    Using parser As TextFieldParser = New TextFieldParser(sub1.FullName, System.Text.Encoding.GetEncoding("windows-1250"))
                        parser.TextFieldType = FieldType.Delimited
                        parser.SetDelimiters(";")
                        parser.HasFieldsEnclosedInQuotes = True

                        ' One unit of work holds every order from this file; orders are committed
                        ' one by one as the order number changes.
                        Using uow = New UnitOfWorkEcoSun(Me.ADE)

                            Dim objednvka As tDokladOVPFD = Nothing

                            Dim polOPF As tPolOPF = Nothing
                            Dim saldopol As tSaldoPol = Nothing
                            ' cislo is the order number of the previous row and mnoz is the
                            ' quantity added to that order by new items; both are compared on each
                            ' row to detect when an order is complete.
                            Dim cislo As String = ""
                            Dim mnoz As Decimal = 0
                            Dim zak As String = ""


                            Do While Not parser.EndOfData
                                Try
                                    Dim st2 = parser.ReadFields()
                                    ' A change of the first column starts a new order. The
                                    ' previous one is saved only if this file added a non-zero
                                    ' quantity to it; if all its items already existed, mnoz is 0
                                    ' and nothing is recalculated or committed.
                                    If cislo <> st2(0) Then
                                        'uloenie celej psk
                                        If mnoz <> Decimal.Zero Then
                                            ' uloenie celej psk
                                            CType(objednvka, tDokladOPF).Prepocet()
                                            uow.CommitChanges()
                                            ' After the first commit, the order number and
                                            ' external number are written again from the file with
                                            ' AplikacnaLogikaVypnuta raised and then lowered,
                                            ' followed by a second commit.
                                            objednvka.AplikacnaLogikaVypnuta = True
                                            CType(objednvka, tDokladOPF).CisloOBJ = Convert.ToInt32(cislo)
                                            objednvka.CisloExternejOBJ = cislo
                                            objednvka.AplikacnaLogikaVypnuta = False
                                            uow.CommitChanges()
                                        End If

                                        objednvka = Nothing

                                        Dim carovyKod As String = ""
                                        carovyKod = st2(0) + st2(1)

                                        ' Orders are matched on CisloOBJ as an integer, so "0012"
                                        ' and "12" in column 0 refer to the same order.
                                        objednvka = uow.FindObject(Of tDokladOVPFD)(CriteriaOperator.Parse($"{NameOf(tDokladOPF.CisloOBJ)} = ?  ", Convert.ToInt32(st2(0))))
                                        If objednvka Is Nothing Then
                                            ' nac novy?
                                            objednvka = New tDokladOVPFD(uow)
                                            ' A new order gets its Oid set explicitly, is flagged
                                            ' OBJ, is marked as coming from MRP with OznacX "M",
                                            ' and takes column 0 as its VS, external and OP
                                            ' number.
                                            CType(objednvka, XPObjectBase).Oid = Guid.NewGuid()
                                            CType(objednvka, tDokladOPF).CisloOBJ = Convert.ToInt32(st2(0))
                                            CType(objednvka, tDokladOPF).OBJ = True
                                            Dim typ1 As tDokladTyp = Nothing
                                            ' typDokladu may belong to another session, so it is
                                            ' looked up again by Oid inside this unit of work
                                            ' before being assigned.
                                            Dim OID1 As Guid = typDokladu.Oid
                                            typ1 = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)} = ?", OID1))
                                            CType(objednvka, tDoklad).Zdroj = eZdrojOBJD.MRP
                                            CType(objednvka, tDoklad).OznacX = "M"

                                            CType(objednvka, tDoklad).Typ = typ1
                                            CType(objednvka, tDokladOPF).VS = st2(0)
                                            CType(objednvka, tDoklad).CisloExternejOBJ = st2(0)
                                            CType(objednvka, tDoklad).CisloOP = st2(0)

                                            ' All dates are taken from the moment of import rather
                                            ' than from the file, and the file name is kept as the
                                            ' description.
                                            CType(objednvka, tDokladFenrevelShop).Datum = DateTime.Now.Date
                                            CType(objednvka, tDoklad).DatumDanPln = DateTime.Now.Date
                                            CType(objednvka, tDoklad).DatumV = DateTime.Now
                                            CType(objednvka, tDokladOPF).DatumSplatnosti = DateTime.Now.Date
                                            CType(objednvka, tDoklad).Popis = sub1.Name
                                            CType(objednvka, tDoklad).Poznamka2 = st2(2)
                                            CType(objednvka, tDoklad).TextVrchny = ObneDor.Fw.Base.Retazce.Text2Rtf(st2(2))

                                            ' Column 1 identifies the organization by ICO; when it
                                            ' is empty, the organization named "1" is used.
                                            Dim org As tOrganizacia
                                            If st2(1).IsEmpty Then
                                                org = uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}= ? ", "1"))
                                            Else
                                                ' For these two ICO values, column 8 picks the
                                                ' branch: a communication number equal to it gives
                                                ' its organization directly, otherwise the
                                                ' organization must match both the ICO and the Mail
                                                ' number. With no column 8, only the ICO is used.
                                                If st2(1) = "31389139" Or st2(1) = "35809701" Then

                                                    If st2.Length <= 8 OrElse st2(8).IsEmpty Then
                                                        org = uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? ", st2(1)))
                                                    Else
                                                        Dim carovyKp = uow.FindObject(Of tKomunikacneCislo)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKomunikacneCislo.Cislo)} = ? ", st2(8)))
                                                        If carovyKp Is Nothing Then
                                                            org = uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? and {NameOf(tOrganizacia.Mail)}.{NameOf(tKomunikacneCislo.Cislo)} = ? ", st2(1), st2(8)))
                                                        Else
                                                            org = carovyKp.Organizacia
                                                        End If
                                                    End If

                                                Else
                                                    org = uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? ", st2(1)))
                                                End If
                                            End If

                                            ' When no organization matches, one is created with
                                            ' column 1 as both name and ICO, and a short name of
                                            ' "imp" plus today's date text.
                                            If org Is Nothing Then
                                                org = New tOrganizacia(uow)
                                                CType(org, tOrganizaciaBase).Nazov = st2(1)
                                                org.ICO = st2(1)
                                                CType(org, tOrganizaciaBase).SkratenyNazov = "imp" & DateTime.Now.Date.ToString()
                                            End If

                                            ' The billing address is copied only when the
                                            ' organization has one; ICDPH is always copied.
                                            CType(objednvka, tDokladFenrevelShop).Organizacia = org
                                            If CType(org, tOrganizaciaBase).FakturacnaAdresa IsNot Nothing Then CType(objednvka, tDoklad).FakturacnaAdresa = CType(objednvka, tDokladFenrevelShop).Organizacia.FakturacnaAdresa


                                            CType(objednvka, tDokladFenrevelShop).ICDPH = org.ICDPH
                                            ' Column 8 is optional; rows with eight or fewer
                                            ' fields leave the order's Mail unset.
                                            If st2.Length > 8 Then CType(objednvka, tDoklad).Mail = st2(8)

                                        Else

                                        End If
                                        ' Reset on every order change, including when an existing
                                        ' order was found, so each order starts its quantity total
                                        ' from zero.
                                        mnoz = 0
                                    End If


                                    ' Set on every row, so the next row's comparison is always
                                    ' against the order just processed.
                                    cislo = st2(0)
                                    zak = st2(1)

                                    ' An item is identified within its order by the catalog number
                                    ' in column 6. Rows whose catalog number already exists on the
                                    ' order are skipped entirely and add nothing to mnoz.
                                    polOPF = uow.FindObject(Of tPolOPF)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tPolOPF.DokladOVPFD)} = ? And {NameOf(tPolOPF.SkladKarta)}.{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? ", objednvka, st2(6)))
                                    If polOPF Is Nothing Then

                                        ' vytvoranie novej polozky???
                                        'standard cenova skupina
                                        Dim censkcislo As String = "00"
                                        Dim karta As tKarta = Nothing

                                        ' An empty or blank catalog number is replaced by ".", so
                                        ' all such rows share a single catalog entry.
                                        Dim c As String = "."
                                        c = st2(6).Trim
                                        If c = "" Then c = "."

                                        ' Items are always placed in warehouse "00".
                                        Dim sklad = uow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", censkcislo))
                                        If sklad Is Nothing Then
                                            sklad = uow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
                                        End If

                                        ' The card must match both the catalog number and the
                                        ' warehouse number; a catalog entry stocked only in
                                        ' another warehouse still leads to a new card here.
                                        karta = uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ?) And ({NameOf(tKartaSkladova.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", c, sklad.Cislo))
                                        If karta Is Nothing Then

                                            ' vytvra sa karta a katalog s minimlnymi datami, vetky dta budu druhon tt
                                            Dim t1 As String = c
                                            Dim t2 As tSklad = sklad
                                            Dim t3 As String
                                            t3 = st2(5).Trim
                                            Dim kartaOid As Guid

                                            ' The catalog entry, unit and card are created and
                                            ' committed in a separate unit of work, so they are
                                            ' saved even if the order is never committed.
                                            Using uow2 = New UnitOfWorkEcoSun(uow.AplikaciaData)

                                                ' A new catalog entry uses the item number as its
                                                ' number, name and catalog number, takes the VAT
                                                ' rate whose percentage equals the base rate, and
                                                ' uses the unit code from column 5, creating the
                                                ' unit if it does not exist.
                                                Dim vyskladnenieTovaru1 As tKatalog = uow2.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", t1))
                                                If vyskladnenieTovaru1 Is Nothing Then
                                                    vyskladnenieTovaru1 = New tKatalog(uow2)
                                                    vyskladnenieTovaru1.Cislo = t1
                                                    vyskladnenieTovaru1.Nazov = t1
                                                    vyskladnenieTovaru1.KatalogoveCislo = t1
                                                    vyskladnenieTovaru1.DphSadzba = uow2.FindObject(Of VatRate)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(VatRate.Percento)} = ?", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                                                    Dim mj_ As tMJ = uow2.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", t3))
                                                    If mj_ Is Nothing Then
                                                        mj_ = New tMJ(uow2)
                                                        mj_.Kod = t3
                                                    End If
                                                    vyskladnenieTovaru1.MJ = mj_
                                                Else
                                                End If

                                                ' The new card is a goods warehouse card, and the
                                                ' warehouse is reloaded into uow2 by Oid because the
                                                ' tSklad object belongs to the outer unit of work.
                                                Dim vyskladnenieTovaru2 As tKarta = New tKartaSkladova(uow2)
                                                vyskladnenieTovaru2.Typ = eTypKarty.Tovar
                                                vyskladnenieTovaru2.Katalog = vyskladnenieTovaru1
                                                vyskladnenieTovaru2.Sklad = uow2.GetObjectByOid(Of tSklad)(t2)
                                                uow2.CommitChanges()
                                                kartaOid = vyskladnenieTovaru2.Oid
                                            End Using
                                            ' The committed card is loaded into the outer unit of
                                            ' work by key so the item references an object from
                                            ' the same session.
                                            karta = uow.GetObjectByKey(Of tKarta)(kartaOid)
                                        Else

                                        End If


                                        ' The item takes its unit from the catalog entry and its
                                        ' VAT rate from the card, and column 4 is the received
                                        ' quantity in both quantity fields.
                                        polOPF = New tPolOPF(uow)
                                        polOPF.SetDokladFenrevel(objednvka)
                                        polOPF.SkladKarta = karta
                                        polOPF.MJ = karta.Katalog.MJ
                                        polOPF.DphSadzba = karta.DphSadzba
                                        polOPF.Prijem = Convert.ToDecimal(st2(4))
                                        polOPF.Prijem_mj = polOPF.Prijem
                                        ' Column 7, when present, becomes the item note in RTF
                                        ' form.
                                        If st2.Length >= 8 Then polOPF.Poznamka = ObneDor.Fw.Base.Retazce.Text2Rtf(st2(7))
                                        ' The running total used to decide whether the order is
                                        ' saved; for example, rows with quantities 2 and 3 leave
                                        ' mnoz at 5, so the order is recalculated and committed.
                                        mnoz += Convert.ToDecimal(st2(4).Replace(".", ","))
                                        If polOPF IsNot Nothing Then CType(objednvka, tDokladOPF).Polozky.Add(polOPF)
                                    Else

                                    End If

                                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                    ' A malformed line is logged with its raw text and skipped,
                                    ' and parsing goes on with the next line of the same file.
                                    Dim normalMessage = "Chyba v riadku: " & parser.ErrorLine
                                    Console.WriteLine(normalMessage)
                                    log($"{normalMessage}{vbNewLine}{ex.Message}{vbNewLine}{ex.StackTrace}")
                                End Try
                            Loop

                            '-----------------------------------------------------
                            If mnoz <> Decimal.Zero Then
                                ' uloenie celej psk
                                CType(objednvka, tDokladOPF).Prepocet()
                                ' The last order in the file never sees an order-number change, so
                                ' it is saved here under the same rules as inside the loop.
                                uow.CommitChanges()
                                objednvka.AplikacnaLogikaVypnuta = True
                                CType(objednvka, tDokladOPF).CisloOBJ = Convert.ToInt32(cislo)
                                objednvka.CisloExternejOBJ = cislo
                                objednvka.AplikacnaLogikaVypnuta = False
                                uow.CommitChanges()
                            End If
                            '-------------------------------------------------------
                        End Using
                    End Using

                    '-------------------------------------------------------
                    Try
                        ' A file whose name already exists in Zaloha gets a timestamp suffix. From
                        ' the second try on, a counter is added, for example
                        ' "a-20240101-120000_1.csv", and after 10 tries the last name is used
                        ' anyway.
                        Dim name = Path.GetFileNameWithoutExtension(sub1.Name)
                        Dim ext = Path.GetExtension(sub1.Name)
                        Dim newFileName = Path.Combine(diZaloha.FullName, sub1.Name)
                        Dim PocetPokusov = 0
                        While System.IO.File.Exists(newFileName)
                            System.Threading.Thread.Sleep(100)
                            Dim suffix = Now.ToString("-yyyyMMdd-HHmmss")
                            If PocetPokusov > 0 Then suffix &= $"_{PocetPokusov}"
                            newFileName = Path.Combine(diZaloha.FullName, name & suffix & ext)
                            PocetPokusov += 1
                            If PocetPokusov = 10 Then Exit While
                        End While

                        ' If Move fails, including when the final name still exists, the file
                        ' stays in the import folder.
                        System.IO.File.Move(sub1.FullName, newFileName)
                    Catch ex As Exception
                        ' GUI callers get the exception itself; other callers get the message, and
                        ' the run stops before the remaining files.
                        If cezGui Then Throw
                        vysledok.ChybaSprava = "Nepodarilo sa premiestniť naimportovaný súbor do podpriečinka ""Zaloha"" - " & $"({sub1.FullName})" & vbNewLine & ex.Message
                        log(vysledok.ChybaSprava)
                        FuncZobrazProgressbarZDatClose_()
                        Return vysledok
                    End Try
                    ' A file counts as imported only after its rows are processed and it has been
                    ' moved into Zaloha.
                    vysledok.PocetSuborovUspesneNaimportovanych += 1
                Next
                FuncZobrazProgressbarZDatClose_()
                ' Compares the number of files found with the number moved; a difference is
                ' reported as a warning in ChybaSprava even though no error was caught.
                Dim zadanychPloziek = vysledok.PocetSuborovNaNaimportovanie
                Dim naimportovanych = vysledok.PocetSuborovUspesneNaimportovanych
                log($"Import dokončený - úspešne naimportovaných {naimportovanych} z {zadanychPloziek} súborov")
                If naimportovanych <> zadanychPloziek Then
                    Dim spravamsg = $"POZOR - nebola zachytená žiadna chyba ale naimportovali sa iba {naimportovanych} súbory z {zadanychPloziek}"
                    log(spravamsg)
                    vysledok.ChybaSprava = spravamsg
                End If
            End If
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Each message opens the logger for the MRP_import_objednavok text log, writes one info entry
    ''' and disposes it again, so no logger stays open between calls.
    ''' </summary>
    Private Sub log(text As String)
        Using nlog = Logger.GetLogger(Me.ADE, "MRP_import_objednavok", False, False, True, "txt", "")
            nlog.ReportInfo(text)
        End Using
    End Sub
End Class
