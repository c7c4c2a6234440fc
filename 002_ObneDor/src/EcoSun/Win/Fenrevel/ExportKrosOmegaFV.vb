' Exports the documents marked in a grid panel into two tab-separated text files in a folder the
' user picks. The first file holds a header row and then posting or item rows for each document,
' and the second holds one partner row per document. Spust drives the whole run: it asks for the
' folder, fetches the marked documents, opens both files and writes an R00 header into each. It
' then calls the VratOmega_* builders for every kept document, and each builder returns one
' complete row string by appending fields in a fixed column order. The mode string passed to Spust
' picks which builders run (EUD, FAK or SAD) and the document-type code in the header. Option
' Compare Text makes every string = and Select Case here ignore letter case, so mode, marker and
' code comparisons are case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Each instance is bound to one grid panel for its whole life. The panel supplies the marked
''' documents, the unit of work, the application objects and the FA/SKL view filter. No other state
''' is kept between runs, so Spust can be called again on the same instance.
''' </summary>
Public Class ExportKrosOmegaFV

    ''' <summary>
    ''' Set only by the constructor and never replaced. Every builder reaches the settings through
    ''' Panel.Uow, so Panel must not be Nothing when Spust runs.
    ''' </summary>
    Private ReadOnly Panel As uPanelGridVe

    ''' <summary>
    ''' Casts the panel's application object to the concrete Win application type. DirectCast throws
    ''' InvalidCastException if the panel carries a different application type.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return DirectCast(Panel.oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Goes one step further, from AWE to its data-layer application object. Only
    ''' VratOmega_R02EUDDph uses it, to open a fresh unit of work for its account lookup.
    ''' </summary>
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return DirectCast(AWE.AplikaciaDataEcoSun, Data.AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(pPanel As uPanelGridVe)
        Panel = pPanel
    End Sub

    ''' <summary>
    ''' Runs the whole export for one mode, and pModifikacia is used in three ways. It becomes part
    ''' of the main file name, it picks the R00 document-type code, and it selects the Select Case
    ''' branch that builds the body rows. A value other than EUD, FAK or SAD still creates both
    ''' files. In that case the main file holds only an R00 row with an empty type code, while the
    ''' partner file still gets a row per document.
    ''' </summary>
    Public Sub Spust(pModifikacia As String)


        ' This same dialog instance is handed to DajOznaceneEdi below, and its Adresar is read
        ' afterwards. It must therefore stay in scope until both reads are done.
        Dim FormAdresar As New FormVyberZGriduAdresar(AWE, Panel.FindForm(), Panel.Uow, Panel, "Faktúry do TXT typ T00 EUD", "Exportovať", False)

        ' Cancel returns before any file is created or the cursor is changed, so a cancelled run
        ' leaves nothing on disk.
        If FormAdresar.ShowDialogSun(Panel) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' A Nothing result from the panel ends the export silently, still before any file exists.
        ' An empty collection that is not Nothing goes on and yields two files that contain only
        ' their R00 rows.
        Dim FaktOznacenePreVyexportovanie = Panel.DajOznaceneEdi(FormAdresar, False)
        If FaktOznacenePreVyexportovanie Is Nothing Then Exit Sub

        Dim Adresar = FormAdresar.Adresar

        ' IsEmpty is tested first because DirectoryExists on an empty path just returns False,
        ' which would report the wrong reason to the user.
        If Adresar.IsEmpty Then
            Info.Zakaz("Nebol zvolený cieľový priečinok!")
            Exit Sub
        End If

        ' Both folder checks run before any file is opened, because opening a file in a missing
        ' folder throws DirectoryNotFoundException. Instead, Info.Zakaz states the reason and the
        ' export stops.
        If Not My.Computer.FileSystem.DirectoryExists(Adresar) Then
            Info.Zakaz("Cieľový priečinok neexistuje!")
            Exit Sub
        End If

        ' The wait cursor set here is reset only after both files are closed, just before the
        ' completion prompt.
        Panel.Cursor = Windows.Forms.Cursors.WaitCursor


        Dim aktualnyAdresar As String = ""
        ' Tab is the only column separator, and every builder receives it as oddelovac. Field
        ' values are appended as they are, so a value that contains a tab would spread over two
        ' columns. Names, notes and addresses must therefore not contain tabs.
        Dim separatorPolozek As String = ControlChars.Tab

        Dim obsahHybridnySubor As String = ""

        Dim nazovSuboruVeEUdaj As String = ""
        Dim suborVeEUdaj As System.IO.FileInfo
        Dim streamOutVeEUdaj As System.IO.StreamWriter

        Dim nazovSuboruParEudaj As String = ""
        Dim suborParEudaj As System.IO.FileInfo
        Dim streamOutParEudaj As System.IO.StreamWriter

        ' The main file name is the mode, then _VE_, then a yyyyMMdd_HHmmss timestamp, all between
        ' the fixed prefix and .txt. For mode EUD the mode part reads EUD. The partner file name
        ' below differs only in using _PART_.
        nazovSuboruVeEUdaj = "Omega_" + pModifikacia + "_VE_" + Now.ToString("yyyyMMdd_HHmmss") + ".txt"
        suborVeEUdaj = New System.IO.FileInfo(System.IO.Path.Combine(Adresar, nazovSuboruVeEUdaj))
        ' FileMode.Create truncates an existing file of the same name, so two runs with the same
        ' mode in the same second overwrite each other. Text is encoded with Windows code page
        ' 1250, so characters outside that code page are written as replacement characters.
        streamOutVeEUdaj = New System.IO.StreamWriter(suborVeEUdaj.Open(IO.FileMode.Create), System.Text.Encoding.GetEncoding(1250))

        ' The partner file name takes its own Now reading. If the clock passes a second boundary
        ' between the two calls, the two files carry timestamps one second apart.
        nazovSuboruParEudaj = "Omega_" + pModifikacia + "_PART_" + Now.ToString("yyyyMMdd_HHmmss") + ".txt"
        suborParEudaj = New System.IO.FileInfo(System.IO.Path.Combine(Adresar, nazovSuboruParEudaj))
        streamOutParEudaj = New System.IO.StreamWriter(suborParEudaj.Open(IO.FileMode.Create), System.Text.Encoding.GetEncoding(1250))

        'Prva veta porovnania suborov
        streamOutVeEUdaj.WriteLine(VratOmega_R00(Nothing, pModifikacia, separatorPolozek))
        ' The partner file header is always built with the fixed mode PAR, which maps to its own
        ' type code in VratOmega_R00 whatever pModifikacia is.
        streamOutParEudaj.WriteLine(VratOmega_R00(Nothing, "PAR", separatorPolozek))


        ' Each document is written completely (partner row, header, body rows) before the next one
        ' starts. The rows of one document are therefore contiguous in both files and follow the
        ' order in which the panel returned the documents.
        For Each XeFa As Data.tDokladVE In FaktOznacenePreVyexportovanie
            ' Documents that do not match the panel's FaSkl view are skipped and leave no row in
            ' either file. An SKL panel keeps only documents with DL set, an FA panel keeps only
            ' those with FA set, and any other FaSkl value keeps all of them.
            If Panel.FaSkl = Data.eFaSkl.SKL And Not XeFa.DL Then
                Continue For
            End If
            If Panel.FaSkl = Data.eFaSkl.FA And Not XeFa.FA Then
                Continue For
            End If

            ' The partner row is written for every kept document before the mode branch. A partner
            ' that appears on several documents therefore gets one identical row per document.
            streamOutParEudaj.WriteLine(VratOmega_R01PAR(XeFa, separatorPolozek))

            Dim PocetPohyb = 1
            ' Running sum of the amounts posted for the current document, reset for each document.
            ' Spust compares it with XeFa.Celkom to decide whether a balancing row is needed.
            Dim VysokaUctovna As Decimal = 0
            ' Only EUD, FAK and SAD write body rows. Under Option Compare Text, a mode such as eud
            ' also matches.
            Select Case pModifikacia
                Case "EUD"
                    ' EUD writes its rows in this order: the R01 header, one R02 for the document
                    ' total, R02 rows for VAT, R02 rows for items, and then an optional balancing
                    ' R02.
                    streamOutVeEUdaj.WriteLine(VratOmega_R01EUD(XeFa, separatorPolozek))

                    streamOutVeEUdaj.WriteLine(VratOmega_R02EUDFa(XeFa, separatorPolozek))

                    ' vetva pre DPH
                    For Each PolozkaDPH As Data.tDph In XeFa.DphPolozky.Cast(Of Data.tDph)()
                        ' A VAT line with zero tax adds neither a row nor an amount. In EUD mode
                        ' only the tax of a VAT line is posted, never its base.
                        If PolozkaDPH.Dph = 0 Then
                            Continue For
                        End If
                        streamOutVeEUdaj.WriteLine(VratOmega_R02EUDDph(PolozkaDPH, separatorPolozek, "DPH"))
                        PocetPohyb += 1
                        VysokaUctovna = VysokaUctovna + PolozkaDPH.Dph
                    Next

                    ' vetva pre polozku z hlavicky faktury
                    For Each PolozkaPoh In From x As Data.tPolFS In XeFa.Polozky.Cast(Of Data.tPolFS)() Order By x.PoradieRiadku
                        ' The skip test reads CelkomBezDph, while the sum below adds SpoluBezDPH
                        ' for the items that remain. Rows follow PoradieRiadku, so reordering
                        ' items in the document changes the row order in the file.
                        If PolozkaPoh.CelkomBezDph = 0 Then
                            Continue For
                        End If
                        streamOutVeEUdaj.WriteLine(VratOmega_R02EUDPol(PolozkaPoh, separatorPolozek))


                        VysokaUctovna = VysokaUctovna + PolozkaPoh.SpoluBezDPH
                    Next

                    ' vetva pre vyrovnanie ciastky ak je potrebna

                    If XeFa.Celkom <> VysokaUctovna Then
                        ' Example: Celkom is 123.00, one VAT line has Dph 23.00, and the items'
                        ' SpoluBezDPH values total 99.99. The sum is then 122.99, so a balancing
                        ' row for 0.01 is written. When the sum equals Celkom exactly, no row is
                        ' added.
                        streamOutVeEUdaj.WriteLine(VratOmega_R02EUDvyrovnanie(XeFa.Celkom - VysokaUctovna, separatorPolozek))
                    End If

                ' FAK mode posts no VAT rows, keeps no running sum and writes no balancing row. It
                ' writes one header from VratOmega_R01FAK and item rows from VratOmega_R02FAK.
                Case "FAK"

                    streamOutVeEUdaj.WriteLine(VratOmega_R01FAK(XeFa, separatorPolozek))

                    For Each PolBezCien As Data.tPolFS In XeFa.Polozky.Cast(Of Data.tPolFS)().OrderBy(Function(x) x.PoradieRiadku)
                        ' An item whose name starts with the seven characters '  ***DL' (two
                        ' spaces first, case ignored) is a marker. It produces no row, and eight
                        ' characters starting at index 8 are taken from its name. Such a name must
                        ' therefore be at least 16 characters long, or Substring throws.
                        If PolBezCien.Nazov.Length > 6 AndAlso PolBezCien.Nazov.Substring(0, 7) = "  ***DL" Then
                            obsahHybridnySubor = PolBezCien.Nazov.Substring(8, 8)
                        Else
                            ' An item without batches gives exactly one row, and an item with n
                            ' batches gives n rows.
                            If PolBezCien.Sarze.Count < 1 Then
                                streamOutVeEUdaj.WriteLine(VratOmega_R02FAK(PolBezCien, separatorPolozek))
                                PocetPohyb = PocetPohyb + 1
                            Else
                                ' Only the item is passed to VratOmega_R02FAK, not polSarza. The n
                                ' rows for a batched item are therefore identical, and each
                                ' carries the item's full quantity, Prijem plus Vydaj.
                                For Each polSarza As Data.tPolFsSarza In PolBezCien.Sarze
                                    streamOutVeEUdaj.WriteLine(VratOmega_R02FAK(PolBezCien, separatorPolozek))
                                    PocetPohyb = PocetPohyb + 1
                                Next
                            End If
                        End If
                    Next
                ' SAD shares the R01 header and the document-total row with EUD, but it posts VAT
                ' lines differently and writes no item rows.
                Case "SAD"
                    streamOutVeEUdaj.WriteLine(VratOmega_R01EUD(XeFa, separatorPolozek))

                    streamOutVeEUdaj.WriteLine(VratOmega_R02EUDFa(XeFa, separatorPolozek))

                    ' vetva pre DPH
                    For Each PolozkaDPH As Data.tDph In XeFa.DphPolozky.Cast(Of Data.tDph)()
                        ' Each VAT line can give up to two rows, a base row (ZAK) and a tax row
                        ' (DPH), each only when its amount is nonzero, and both amounts go into
                        ' the sum. Example: Celkom 123.00 with one line of Zaklad 100.00 and Dph
                        ' 23.00 gives two rows and a sum of 123.00, so no balancing row follows.
                        If PolozkaDPH.Zaklad <> 0 Then
                            streamOutVeEUdaj.WriteLine(VratOmega_R02EUDDph(PolozkaDPH, separatorPolozek, "ZAK"))
                            PocetPohyb = PocetPohyb + 1
                            VysokaUctovna = VysokaUctovna + PolozkaDPH.Zaklad
                        End If
                        If PolozkaDPH.Dph <> 0 Then
                            streamOutVeEUdaj.WriteLine(VratOmega_R02EUDDph(PolozkaDPH, separatorPolozek, "DPH"))
                            PocetPohyb = PocetPohyb + 1
                            VysokaUctovna = VysokaUctovna + PolozkaDPH.Dph
                        End If

                    Next

                    ' vetva pre vyrovnanie ciastky ak je potrebna

                    If XeFa.Celkom <> VysokaUctovna Then
                        ' Balancing uses the same rule as EUD: the difference Celkom minus the sum
                        ' is posted when it is nonzero, and its sign picks the movement code in
                        ' VratOmega_R02EUDvyrovnanie.
                        streamOutVeEUdaj.WriteLine(VratOmega_R02EUDvyrovnanie(XeFa.Celkom - VysokaUctovna, separatorPolozek))
                    End If


            End Select
            XeFa.AplikacnaLogikaVypnuta = True

            XeFa.AplikacnaLogikaVypnuta = False

        Next XeFa

        ' StreamWriter.Dispose flushes the buffered text and closes the underlying file stream.
        ' The files on disk are complete only after these calls.
        streamOutVeEUdaj.Dispose()
        streamOutVeEUdaj.Close()

        streamOutParEudaj.Dispose()
        streamOutParEudaj.Close()

        Panel.Cursor = Windows.Forms.Cursors.Default

        ' When Info.Yn returns True, the target folder is opened. The message names both generated
        ' files.
        If Info.Yn("Export do Omega_*.txt ukončený.", $"Do priečinka {Adresar} boli vygenerované súbory ({nazovSuboruVeEUdaj}), ({nazovSuboruParEudaj})", "Otvoriť priečinok?") Then
            Systemove.OtvorPriecinok(Adresar, ProcessWindowStyle.Normal)
        End If

        ' The grid is refreshed whether or not the folder was opened.
        Panel.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Builds the first row of a file: R00, the document-type code for the given mode, and two more
    ''' empty columns. For example, mode EUD gives R00, tab, T00, tab, tab. EUD and SAD share T00,
    ''' and an unrecognised mode leaves the code column empty. Faktura is not read, so callers pass
    ''' Nothing.
    ''' </summary>
    Private Function VratOmega_R00(Faktura As Data.tDokladVE, modifikacia As String, oddelovac As String) As String

        Dim NastaveniaAdr As Data.NastaveniaEcoSun = Panel.Uow.AplikaciaData.Nastavenia
        Dim MojaFirma As Data.tOrganizacia = NastaveniaAdr.Global.VlastnaOrganizacia

        Dim Omegahlavicka As String = "R00"
        Dim Omegatypdokladu As String = ""

        Select Case modifikacia
            Case "EUD", "SAD"
                Omegatypdokladu = "T00"
            Case "FAK"
                Omegatypdokladu = "T01"
            Case "PAR"
                Omegatypdokladu = "T04"
        End Select


        Omegahlavicka = Omegahlavicka & oddelovac & Omegatypdokladu & oddelovac & oddelovac

        Return Omegahlavicka

    End Function

    ''' <summary>
    ''' Builds the R01 header for EUD and SAD modes from the document alone. The first three columns
    ''' come from the document's movement type. Tpoh 200 selects one set of values and any other
    ''' Tpoh selects the other. Within each set, codes 215-217 (for Tpoh 200) or 115-117 (otherwise)
    ''' select the z-prefixed variant. Every later column has a fixed position, so inserting or
    ''' dropping one shifts all the columns after it.
    ''' </summary>
    Private Function VratOmega_R01EUD(Faktura As Data.tDokladVE, oddelovac As String) As String

        Dim Omegahlavicka As String

        Omegahlavicka = "R01"


        ' Credit notes take the OD/DD values. Example: a credit note with Tpoh 200 and Kod 216
        ' gives 320, zOD, zOD, and the same with Kod 210 gives 120, OD, OD. With Tpoh 100 and Kod
        ' 116 it gives 350, zDD, zDD. The debit column repeats the movement-type column.
        If Faktura.Dobropis Then

            ' uctovny subjekt - odberatel
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "320", "120"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "350", "150"))
            ' typ uctovneho pohybu
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOD", "OD"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDD", "DD"))
            ' debet
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOD", "OD"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDD", "DD"))

        Else

            ' Other documents go through the same decision tree with the OF/DF values. Example:
            ' Tpoh 200 with Kod 215 gives 300, zOF, zOF, and Tpoh 200 with any other code gives
            ' 100, OF, OF. Another Tpoh with Kod 117 gives 330, zDF, zDF, and otherwise 130, DF,
            ' DF.
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "300", "100"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "330", "130"))
            ' typ uctovneho pohybu
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOF", "OF"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDF", "DF"))

            ' debet
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOF", "OF"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDF", "DF"))

        End If


        'cislo faktury - prijate normlne cislo fa
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.CisloFa.ToString

        'cislo objednavky
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, Faktura.CisloFa.ToString, DirectCast(Faktura, Data.tDokladPEVE).VS)

        'Nazov odberatel
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.OrganizaciaNazov

        'ICO odberatel
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.ICO

        'DIC odberatel
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.DIC

        'datum vystavenia faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumV.Date).Replace(" ", "")

        'datum prijatia faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumV.Date).Replace(" ", "")

        'datum splatnosti faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumSplatnosti.Date).Replace(" ", "")

        'datum dodania faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumDanPln.Date).Replace(" ", "")

        'datum zdanitelnoho plnenia
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.Datum.Date).Replace(" ", "")

        'kod meny
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Mena Is Nothing, "EUR", Faktura.Mena.KodMeny)

        'kod rexsxrady dokladu
        Omegahlavicka = Omegahlavicka & oddelovac & "1"

        'kod "mernej jednotky"
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Mena Is Nothing, "1", Faktura.Kurz.ToString.Replace(",", "."))
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Mena Is Nothing, "1", Faktura.Kurz.ToString.Replace(",", "."))
        'celkova suma s dph
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmCelkom = 0, Faktura.Celkom, Faktura.CmCelkom).ToString("0.00").Replace(",", ".")
        'celkova suma s dph povod
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".")

        'sadzba 19%
        omegahlavicka = omegahlavicka & oddelovac & "19"
        'sadzba 23%
        omegahlavicka = omegahlavicka & oddelovac & "23"


        ' Each tax base is taken in document currency when its Cm value is nonzero, and in
        ' domestic currency otherwise. It is formatted to two decimals with a dot. Example:
        ' CmZakladZakladna 0 and ZakladZakladna 81.3 give 81.30. Under a culture with a decimal
        ' comma ToString yields 81,30, and Replace turns it into 81.30.
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmZakladZnizena2 = 0, Faktura.ZakladZnizena2, Faktura.CmZakladZnizena2).ToString("0.00").Replace(",", ".")
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmZakladZakladna = 0, Faktura.ZakladZakladna, Faktura.CmZakladZakladna).ToString("0.00").Replace(",", ".")
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmZakladNulova = 0, Faktura.ZakladNulova, Faktura.CmZakladNulova).ToString("0.00").Replace(",", ".")

        'kod k uhrade
        omegahlavicka = omegahlavicka & oddelovac & "0.0000"

        ' The VAT amounts follow the same Cm-or-domestic rule. A foreign-currency document whose
        ' Cm value is exactly zero therefore falls back to the domestic figure.
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmDphZnizena2 = 0, Faktura.DphZnizena2, Faktura.CmDphZnizena2).ToString("0.00").Replace(",", ".")
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmDphZakladna = 0, Faktura.DphZakladna, Faktura.CmDphZakladna).ToString("0.00").Replace(",", ".")

        'zaokruhlenie
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Zaokruhlenie.ToString("0.00").Replace(",", ".")

        'kod ciselnej hodnoty
        omegahlavicka = omegahlavicka & oddelovac & ""
        '%ci hodnota zakladne
        omegahlavicka = omegahlavicka & oddelovac & ""
        'zauctovana suma s DPH - cudzia mena
        omegahlavicka = omegahlavicka & oddelovac & ""
        '% ci hodnota zakladne - k uhrade
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Neuplatnena DPH
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Suma za dodavku
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Odloz. hodnota zakladne
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Odloz. hodnota danne
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        'kategoria transakcie datumom vystavenia
        omegahlavicka = omegahlavicka & oddelovac & "08:00:00"

        'zauctovana suma celkom - cudzia mena
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Uhradena zalohova faktura - cudzia mena
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Sprostredkovatel (DPH) - cudzia mena
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        ' VAT number
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.ICDPH.IsEmpty, "", Faktura.ICDPH.Substring(0, 2))


        ' The column just before this one holds the first two characters of ICDPH, or nothing when
        ' ICDPH is empty. A non-empty ICDPH must therefore have at least two characters. DIC is
        ' written here again, separately from the earlier DIC column.
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Organizacia.DIC

        omegahlavicka = omegahlavicka & oddelovac & "0.0000"

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & oddelovac & oddelovac

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & oddelovac

        'faktura cislo
        omegahlavicka = omegahlavicka & oddelovac & Faktura.CisloFa.ToString

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'IBAN
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.VlastnyBU Is Nothing, "", Faktura.VlastnyBU.IBAN)


        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "5"
        'suma z FA - spodna zaklad
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmZakladZnizena1 = 0, Faktura.ZakladZnizena1, Faktura.CmZakladZnizena1).ToString("0.00").Replace(",", ".")
        'suma z FA- spodna DPH
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmDphZnizena1 = 0, Faktura.DphZnizena1, Faktura.CmDphZnizena1).ToString("0.00").Replace(",", ".")


        ' The returned row is a single line with no trailing separator. The caller adds the line
        ' break through WriteLine.
        Return omegahlavicka

    End Function

    ''' <summary>
    ''' Builds the R02 row that posts the document total against the document's own account.
    ''' Syntetika comes from the account's linked Syntetika record, and analytika is the account
    ''' number after its first three characters. For example, 311100 gives 100, and a
    ''' three-character account gives an empty analytika. With no account, all four account columns
    ''' are empty. The amounts are the domestic total, then the document-currency total when it is
    ''' nonzero, or the domestic total otherwise.
    ''' </summary>
    Private Function VratOmega_R02EUDFa(Faktura As Data.tDokladVE, oddelovac As String) As String

        Dim Omegahlavicka As String

        Omegahlavicka = "R02"

        ' poradove cislo pre R02 = 0
        Omegahlavicka = Omegahlavicka & oddelovac & "0"

        'urcenie uctovnch zauctovacich analytik + syntetik
        If Not Faktura.Ucet Is Nothing Then
            'syntetika
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Ucet.Syntetika.Ucet

            'analytika
            Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Ucet.Ucet.Length > 3, Faktura.Ucet.Ucet.Substring(3, Faktura.Ucet.Ucet.Length - 3), "")

            'cislo ucta nepouziva sa
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'nazov ucta nepouziva sa
            Omegahlavicka = Omegahlavicka & oddelovac & ""

        Else
            'syntetika
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'analytika
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'cislo ucta nepouziva sa
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'nazov ucta nepouziva sa
            Omegahlavicka = Omegahlavicka & oddelovac & ""
        End If

        'castka odcitana na FA
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".")
        'castka odcitana na FA
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.CmCelkom = 0, Faktura.Celkom, Faktura.CmCelkom).ToString("0.00").Replace(",", ".")

        'nazov firmy odberatel
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.Nazov

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "S"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'hlavny syntetic ucet
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.HS Is Nothing, "X", Faktura.HS.Cislo)
        'dopl. text hlavneho syntet ucta
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.HS Is Nothing, "(Nedefinovane)", Faktura.HS.Nazov)
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "0.0000"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "0"
        ' The document's HS number and name sit after the fixed S, empty, empty columns. When HS
        ' is missing they become X and (Nedefinovane), the same placeholder pair used in the fixed
        ' columns after them.
        Return Omegahlavicka

    End Function

    ''' <summary>
    ''' Builds one R02 row for a VAT line. It is a tax row when ZakDph is DPH and a base row for any
    ''' other value; Spust passes DPH or ZAK. The account, the amount, a label/code pair and a party
    ''' classification are chosen by ZakDph, the VAT rate type and level, the credit-note flag and
    ''' the partner's legal form.
    ''' </summary>
    Private Function VratOmega_R02EUDDph(PolKontDph As Data.tDph, oddelovac As String, ZakDph As String) As String

        Dim Nastavenia As Data.NastaveniaEcoSun = Panel.Uow.AplikaciaData.Nastavenia
        ' The export account in the GlobalOasis settings is the fallback for base rows whose
        ' SaldoPol, or its account, is missing.
        Dim NastaveniaOmega = Nastavenia.GlobalOasis
        ' A new unit of work is created on every call. Each VAT row therefore runs its own lookup
        ' of the fallback account, even tax rows that never use it.
        Dim uow As New Data.UnitOfWorkEcoSun(Me.ADE)


        Dim AnalytickyUcet As Data.tUcetAnalytika = Nothing
        Dim AnalytikaSyntetika As String = ""
        Dim AnalytikaAnalitika As String = ""

        ' When the setting is empty, both fallback parts stay empty, and base rows without their
        ' own account get blank account columns.
        If NastaveniaOmega.AnalytickyUcetPreExport.IsNotEmpty Then

            ' The lookup matches the analytical account whose Ucet equals the setting exactly.
            ' FindObject returns Nothing when no such account exists.
            AnalytickyUcet = uow.FindObject(Of Data.tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(Data.tUcetAnalytika.Ucet)} = ?", NastaveniaOmega.AnalytickyUcetPreExport))


            If AnalytickyUcet Is Nothing Then
                ' When no record matches, the setting text itself is split: the first three
                ' characters become syntetika and the rest becomes analytika. Example: 123456
                ' gives 123 and 456. A two-character value stays whole as syntetika, with an empty
                ' analytika.
                AnalytikaSyntetika = If(NastaveniaOmega.AnalytickyUcetPreExport.Length >= 3, NastaveniaOmega.AnalytickyUcetPreExport.Substring(0, 3), NastaveniaOmega.AnalytickyUcetPreExport)
                AnalytikaAnalitika = If(NastaveniaOmega.AnalytickyUcetPreExport.Length > 3, NastaveniaOmega.AnalytickyUcetPreExport.Substring(3, NastaveniaOmega.AnalytickyUcetPreExport.Length - 3), "")
            Else
                ' When the record exists, syntetika comes from its linked Syntetika record.
                ' Analytika is its number after the first three characters, the same split used by
                ' the other builders.
                AnalytikaSyntetika = If(AnalytickyUcet Is Nothing, "", AnalytickyUcet.Syntetika.Ucet)
                AnalytikaAnalitika = If(AnalytickyUcet Is Nothing, "", If(AnalytickyUcet.Ucet.Length > 3, AnalytickyUcet.Ucet.Substring(3, AnalytickyUcet.Ucet.Length - 3), ""))
            End If
        End If

        Dim Omegahlavicka As String

        Omegahlavicka = "R02"

        ' poradove cislo pre R02 = 0
        Omegahlavicka = Omegahlavicka & oddelovac & "0"

        ' Tax rows take their account from the VAT performance (DphPlnenie): the basic-rate
        ' account for Základná, and the first or second reduced account for Znížená, chosen by
        ' Uroven. The account number goes into the third column and the remainder after three
        ' characters into the fourth, while the first two stay empty. A missing DphPlnenie, a
        ' missing account or another rate type leaves all four columns blank. VB And evaluates
        ' both operands, so DphSadzba must be set even when DphPlnenie is Nothing.
        If ZakDph = "DPH" Then
            'urcenie uctovnch zauctovacich analytik + syntetik
            If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Základná And PolKontDph.DphPlnenie IsNot Nothing Then

                If Not PolKontDph.DphPlnenie.UcetDphZakladna Is Nothing Then

                    'syntetika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'analytika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'cislo ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & PolKontDph.DphPlnenie.UcetDphZakladna.Syntetika.Ucet

                    'nazov ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & If(PolKontDph.DphPlnenie.UcetDphZakladna.Ucet.Length > 3, PolKontDph.DphPlnenie.UcetDphZakladna.Ucet.Substring(3, PolKontDph.DphPlnenie.UcetDphZakladna.Ucet.Length - 3), "")

                Else

                    'syntetika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'analytika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'cislo ucta nepouziva sa
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'nazov ucta nepouziva sa
                    Omegahlavicka = Omegahlavicka & oddelovac & ""
                End If

            ElseIf PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphPlnenie IsNot Nothing Then
                Dim UcetDph As Data.tUcetAnalytika = Nothing

                ' Any level other than first or second leaves UcetDph as Nothing, which leads to
                ' the blank-columns branch below.
                Select Case PolKontDph.DphSadzba.Uroven
                    Case (Data.eDphUroven.Prvá)
                        UcetDph = PolKontDph.DphPlnenie.UcetDphZnizena
                    Case (Data.eDphUroven.Druhá)
                        UcetDph = PolKontDph.DphPlnenie.UcetDphDruhaZnizena
                End Select

                If UcetDph IsNot Nothing Then
                    'syntetika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'analytika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'cislo ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & UcetDph.Syntetika.Ucet

                    'nazov ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & If(UcetDph.Ucet.Length > 3, UcetDph.Ucet.Substring(3, UcetDph.Ucet.Length - 3), "")

                Else

                    'syntetika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'analytika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'cislo ucta nepouziva sa
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'nazov ucta nepouziva sa
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                End If
            Else
                'syntetika
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'analytika
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'cislo ucta nepouziva sa
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'nazov ucta nepouziva sa
                Omegahlavicka = Omegahlavicka & oddelovac & ""
            End If

        Else
            ' Base rows use the account of the linked SaldoPol when it has one. Otherwise the
            ' fallback from the settings fills the third and fourth account columns.
            If PolKontDph.SaldoPol IsNot Nothing Then
                If PolKontDph.SaldoPol.Ucet IsNot Nothing Then
                    'syntetika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'analytika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'cislo ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & PolKontDph.SaldoPol.Ucet.Syntetika.Ucet

                    'nazov ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & If(PolKontDph.SaldoPol.Ucet.Ucet.Length > 3, PolKontDph.SaldoPol.Ucet.Ucet.Substring(3, PolKontDph.SaldoPol.Ucet.Ucet.Length - 3), "")
                Else
                    'syntetika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'analytika
                    Omegahlavicka = Omegahlavicka & oddelovac & ""

                    'cislo ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & AnalytikaSyntetika

                    'nazov ucta
                    Omegahlavicka = Omegahlavicka & oddelovac & AnalytikaAnalitika

                End If

            Else
                'syntetika
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'analytika
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'cislo ucta
                Omegahlavicka = Omegahlavicka & oddelovac & AnalytikaSyntetika

                'nazov ucta
                Omegahlavicka = Omegahlavicka & oddelovac & AnalytikaAnalitika

            End If
        End If

        ' Both amount columns carry the same value with four decimals: the tax for DPH rows and
        ' the base for the others. No document-currency alternative is used here. Example: Dph 23
        ' gives 23.0000 twice.
        If ZakDph = "DPH" Then

            Omegahlavicka = Omegahlavicka & oddelovac & PolKontDph.Dph.ToString("0.0000").Replace(",", ".")
            Omegahlavicka = Omegahlavicka & oddelovac & PolKontDph.Dph.ToString("0.0000").Replace(",", ".")
        Else
            'castka odcitana na FA
            Omegahlavicka = Omegahlavicka & oddelovac & PolKontDph.Zaklad.ToString("0.0000").Replace(",", ".")
            'castka odcitana na FA
            Omegahlavicka = Omegahlavicka & oddelovac & PolKontDph.Zaklad.ToString("0.0000").Replace(",", ".")
        End If

        ' The label/code pair depends on the credit-note flag and the rate. A credit note at the
        ' basic rate gives 'Opravná základná DPH' and 2504. A normal document at the first reduced
        ' level gives 'Znížená sadzba DPH - DPH' and 02. Combinations that match nothing keep a
        ' generic label with an empty code.
        If ZakDph = "DPH" Then

            ' DokladFS is cast to tDokladFS to read Dobropis. DirectCast throws
            ' InvalidCastException if the VAT line belongs to a document of another type.
            If DirectCast(PolKontDph.DokladFS, Data.tDokladFS).Dobropis Then
                If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                    Omegahlavicka = Omegahlavicka & oddelovac & "Opravná základná DPH"
                    Omegahlavicka = Omegahlavicka & oddelovac & "2504"
                Else
                    If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                        Omegahlavicka = Omegahlavicka & oddelovac & "Opravná znížená DPH"
                        Omegahlavicka = Omegahlavicka & oddelovac & "2502"
                    Else
                        If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                            Omegahlavicka = Omegahlavicka & oddelovac & "Opravná znížená DPH 2"
                            Omegahlavicka = Omegahlavicka & oddelovac & "2502a"
                        Else
                            Omegahlavicka = Omegahlavicka & oddelovac & "Opravná"
                            Omegahlavicka = Omegahlavicka & oddelovac & ""
                        End If
                    End If
                End If
            Else
                If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                    Omegahlavicka = Omegahlavicka & oddelovac & "Základná sadzba DPH - DPH"
                    Omegahlavicka = Omegahlavicka & oddelovac & "04"
                Else
                    If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                        Omegahlavicka = Omegahlavicka & oddelovac & "Znížená sadzba DPH - DPH"
                        Omegahlavicka = Omegahlavicka & oddelovac & "02"
                    Else
                        If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                            Omegahlavicka = Omegahlavicka & oddelovac & "Znížená sadzba DPH 2 - DPH"
                            Omegahlavicka = Omegahlavicka & oddelovac & "02a"
                        Else
                            Omegahlavicka = Omegahlavicka & oddelovac & "DPH"
                            Omegahlavicka = Omegahlavicka & oddelovac & ""
                        End If
                    End If
                End If
            End If
        Else
            ' Base rows ignore the credit-note flag, and only the rate decides the pair. For
            ' example, the basic rate gives 'Tržby základ základná' with 03.
            If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                Omegahlavicka = Omegahlavicka & oddelovac & "Tržby základ základná"
                Omegahlavicka = Omegahlavicka & oddelovac & "03"
            Else
                If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                    Omegahlavicka = Omegahlavicka & oddelovac & "Tržby základ znížená"
                    Omegahlavicka = Omegahlavicka & oddelovac & "01"
                Else
                    If PolKontDph.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontDph.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                        Omegahlavicka = Omegahlavicka & oddelovac & "Tržby základ znížená 2"
                        Omegahlavicka = Omegahlavicka & oddelovac & "01a"
                    Else
                        Omegahlavicka = Omegahlavicka & oddelovac & "Tržby základ"
                        Omegahlavicka = Omegahlavicka & oddelovac & ""
                    End If
                End If
            End If
        End If

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        ' Party classification: a partner who is a natural person gives D2. Otherwise a credit
        ' note gives C1 and any other document gives A1. Each choice is followed by one empty
        ' column, so every path writes the same number of columns.
        If DirectCast(PolKontDph.DokladFS, Data.tDokladFS).Organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický Then
            'nedefinovane
            Omegahlavicka = Omegahlavicka & oddelovac & "D2"
            'nedefinovane
            Omegahlavicka = Omegahlavicka & oddelovac & ""
        Else
            If CType(PolKontDph.DokladFS, Data.tDokladFS).Dobropis Then
                'nedefinovane
                Omegahlavicka = Omegahlavicka & oddelovac & "C1"
                'nedefinovane
                Omegahlavicka = Omegahlavicka & oddelovac & ""
            Else
                'nedefinovane
                Omegahlavicka = Omegahlavicka & oddelovac & "A1"
                'nedefinovane
                Omegahlavicka = Omegahlavicka & oddelovac & ""
            End If
        End If
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "0.0000"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "0"

        ' Every branch above appends the same number of columns: four for the account, two for
        ' amounts, two for the label/code pair and two for classification. This keeps the row
        ' aligned with the other R02 rows.
        Return Omegahlavicka

    End Function

    ''' <summary>
    ''' Builds one R02 row for an invoice item in EUD mode. The row holds the item's account, its
    ''' amount without VAT in domestic currency and in document currency (falling back to domestic
    ''' when the Cm value is zero), and its name. It then adds a movement code, the document's HS, a
    ''' party classification and customs data.
    ''' </summary>
    Private Function VratOmega_R02EUDPol(PolKontFS As Data.tPolFS, oddelovac As String) As String

        Dim Omegahlavicka As String

        Omegahlavicka = "R02"

        ' poradove cislo pre R02 = 0
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'urcenie uctovnch zauctovacich analytik + syntetik
        If Not PolKontFS.UcetFaPol Is Nothing Then
            'syntetika
            omegahlavicka = omegahlavicka & oddelovac & ""

            'analytika
            omegahlavicka = omegahlavicka & oddelovac & ""

            'cislo ucta
            omegahlavicka = omegahlavicka & oddelovac & PolKontFS.UcetFaPol.Syntetika.Ucet

            'nazov ucta
            omegahlavicka = omegahlavicka & oddelovac & If(PolKontFS.UcetFaPol.Ucet.Length > 3, PolKontFS.UcetFaPol.Ucet.Substring(3, PolKontFS.UcetFaPol.Ucet.Length - 3), "")
        Else
            'syntetika
            omegahlavicka = omegahlavicka & oddelovac & ""

            'analytika
            omegahlavicka = omegahlavicka & oddelovac & ""

            'cislo ucta nepouziva sa
            omegahlavicka = omegahlavicka & oddelovac & ""

            'nazov ucta nepouziva sa
            omegahlavicka = omegahlavicka & oddelovac & ""
        End If

        'castka odcitana na FA
        omegahlavicka = omegahlavicka & oddelovac & PolKontFS.SpoluBezDPH.ToString("0.0000").Replace(",", ".")
        'castka odcitana na FA
        omegahlavicka = omegahlavicka & oddelovac & If(PolKontFS.CmSpoluBezDPH = 0, PolKontFS.SpoluBezDPH, PolKontFS.CmSpoluBezDPH).ToString("0.0000").Replace(",", ".")

        'nazov polozky
        omegahlavicka = omegahlavicka & oddelovac & PolKontFS.Nazov

        ' typ pohybu
        If PolKontFS.DokladFS.Typ.TypPohybu.Kod = 215 Or PolKontFS.DokladFS.Typ.TypPohybu.Kod = 216 Or PolKontFS.DokladFS.Typ.TypPohybu.Kod = 217 Then
            ' Documents with movement code 215, 216 or 217 get 14 whatever the rate. Other
            ' documents get a code from the rate and the credit-note flag. For example, a normal
            ' item at the first reduced level gives 01 and a credit-note item at the basic rate
            ' gives 2403. An unrecognised rate gives OA2, and a missing rate gives an empty
            ' column.
            omegahlavicka = omegahlavicka & oddelovac & "14"
        Else
            If PolKontFS.DphSadzba IsNot Nothing Then
                If PolKontFS.DokladFS.Dobropis Then
                    If PolKontFS.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                        omegahlavicka = omegahlavicka & oddelovac & "2403"
                    Else
                        If PolKontFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontFS.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                            omegahlavicka = omegahlavicka & oddelovac & "2401"
                        Else
                            If PolKontFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontFS.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                                omegahlavicka = omegahlavicka & oddelovac & "2401a"
                            Else
                                omegahlavicka = omegahlavicka & oddelovac & "OA2"
                            End If
                        End If
                    End If
                Else
                    If PolKontFS.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                        omegahlavicka = omegahlavicka & oddelovac & "03"
                    Else
                        If PolKontFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontFS.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                            omegahlavicka = omegahlavicka & oddelovac & "01"
                        Else
                            If PolKontFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolKontFS.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                                omegahlavicka = omegahlavicka & oddelovac & "01a"
                            Else
                                omegahlavicka = omegahlavicka & oddelovac & "OA2"
                            End If
                        End If
                    End If
                End If
            Else
                omegahlavicka = omegahlavicka & oddelovac & ""
            End If
        End If

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'hlavny syntetic ucet
        omegahlavicka = omegahlavicka & oddelovac & If(PolKontFS.DokladFS?.HS?.Cislo IsNot Nothing, PolKontFS.DokladFS.HS.Cislo, "X")
        'dopl. text hlavneho syntet ucta
        omegahlavicka = omegahlavicka & oddelovac & If(PolKontFS.DokladFS?.HS?.Nazov IsNot Nothing, PolKontFS.DokladFS.HS.Nazov, "(Nedefinovane)")
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        ' Classification also looks at customs data. Natural persons get D2, and codes 215 and 217
        ' give X in both branches. For all other codes a credit note gives C1. A normal document
        ' gives A2 when its stock card's tariff entry is marked Komodita or its VAT performance is
        ' N03, and A1 otherwise.
        If PolKontFS.DokladFS.Organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický Then
            'nedefinovane
            omegahlavicka = omegahlavicka & oddelovac & "D2"
        Else
            'nedefinovane
            If PolKontFS.DokladFS.Typ.TypPohybu.Kod <> 217 And PolKontFS.DokladFS.Typ.TypPohybu.Kod <> 215 Then
                If PolKontFS?.SkladKarta?.Katalog?.ColnySadzobnik IsNot Nothing Then
                    ' Without a VAT performance the A1/A2 choice cannot be made, so the export
                    ' stops with an exception. Its message names the item Oid and the invoice
                    ' number.
                    If PolKontFS.DphPlnenie Is Nothing Then Throw New Exception($"Error - položka {PolKontFS.Oid} dokladu {PolKontFS.DokladFS.CisloFa} nemá DPH plnenie a bez neho nie je možné určiť údaje pre export.")
                    ' VB Or evaluates both sides, so DphPlnenie.Kod is read even when Komodita is
                    ' True. The guard on the line above keeps that read from failing. The N03 test
                    ' ignores case under Option Compare Text.
                    If PolKontFS.SkladKarta.Katalog.ColnySadzobnik.Komodita Or PolKontFS.DphPlnenie.Kod = "N03" Then
                        If PolKontFS.DokladFS.Dobropis Then
                            omegahlavicka = omegahlavicka & oddelovac & "C1"
                        Else
                            omegahlavicka = omegahlavicka & oddelovac & "A2"
                        End If
                    Else
                        If PolKontFS.DokladFS.Dobropis Then
                            omegahlavicka = omegahlavicka & oddelovac & "C1"
                        Else
                            omegahlavicka = omegahlavicka & oddelovac & "A1"
                        End If
                    End If

                Else
                    If PolKontFS.DokladFS.Dobropis Then
                        omegahlavicka = omegahlavicka & oddelovac & "C1"
                    Else
                        omegahlavicka = omegahlavicka & oddelovac & "A1"
                    End If

                End If
            Else
                If PolKontFS.DokladFS.Typ.TypPohybu.Kod = 215 Then
                    omegahlavicka = omegahlavicka & oddelovac & "X"
                Else
                    omegahlavicka = omegahlavicka & oddelovac & "X"
                End If
            End If
        End If

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        ' The customs columns are filled only when the stock card has a tariff entry and that
        ' entry is a commodity or the VAT performance is N03. They then hold the tariff code, the
        ' unit ks and the quantity Prijem plus Vydaj; for example, Prijem 0 and Vydaj 5 give
        ' 5.0000. Otherwise the three columns hold empty, empty and 0.0000.
        If Not PolKontFS?.SkladKarta?.Katalog?.ColnySadzobnik Is Nothing Then

            If PolKontFS.SkladKarta.Katalog.ColnySadzobnik.Komodita Or PolKontFS.DphPlnenie.Kod = "N03" Then

                'kod kolneho sadzobnika
                omegahlavicka = omegahlavicka & oddelovac & If(PolKontFS.SkladKarta Is Nothing, "", If(PolKontFS.SkladKarta.Katalog.ColnySadzobnik Is Nothing, "", PolKontFS.SkladKarta.Katalog.ColnySadzobnik.Kod))

                ' jednotka
                omegahlavicka = omegahlavicka & oddelovac & "ks"

                ' kod mnozstvo
                omegahlavicka = omegahlavicka & oddelovac & (PolKontFS.Prijem + PolKontFS.Vydaj).ToString("0.0000").Replace(",", ".")
            Else
                'kod kolneho sadzobnika
                omegahlavicka = omegahlavicka & oddelovac & ""

                ' jednotka
                omegahlavicka = omegahlavicka & oddelovac & ""

                ' kod mnozstvo
                omegahlavicka = omegahlavicka & oddelovac & "0.0000"
            End If
        Else
            'kod kolneho sadzobnika
            omegahlavicka = omegahlavicka & oddelovac & ""

            ' jednotka
            omegahlavicka = omegahlavicka & oddelovac & ""

            ' kod mnozstvo
            omegahlavicka = omegahlavicka & oddelovac & "0.0000"

        End If

        omegahlavicka = omegahlavicka & oddelovac & "0"

        Return omegahlavicka

    End Function


    ''' <summary>
    ''' Builds the R02 balancing row for the difference between the document total and the posted
    ''' sum. It has no account, writes the difference with four decimals in both amount columns, and
    ''' uses the fixed description Vyrovnanie.
    ''' </summary>
    Private Function VratOmega_R02EUDvyrovnanie(Vyrovnanie As Decimal, oddelovac As String) As String
        Dim Omegahlavicka As String

        Omegahlavicka = "R02"

        ' poradove cislo pre R02 = 0
        Omegahlavicka = Omegahlavicka & oddelovac & "0"

        'syntetika
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'analytika
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'cislo ucta nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'nazov ucta nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""


        'castka odcitana na FA
        Omegahlavicka = Omegahlavicka & oddelovac & Vyrovnanie.ToString("0.0000").Replace(",", ".")
        'castka odcitana na FA
        Omegahlavicka = Omegahlavicka & oddelovac & Vyrovnanie.ToString("0.0000").Replace(",", ".")

        'popis
        Omegahlavicka = Omegahlavicka & oddelovac & "Vyrovnanie"

        'typ pohybu
        If Vyrovnanie > 0 Then
            ' A positive difference gives Vk and anything else gives Vz. Spust calls this only for
            ' a nonzero difference. Example: Celkom 123.00 and a sum of 123.01 give -0.01, written
            ' as -0.0100 with Vz.
            Omegahlavicka = Omegahlavicka & oddelovac & "Vk"
        Else
            Omegahlavicka = Omegahlavicka & oddelovac & "Vz"
        End If

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "(Nedefinovane)"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "X"
        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        Return Omegahlavicka

    End Function

    ''' <summary>
    ''' Builds the R01 header for FAK mode, with a column layout different from VratOmega_R01EUD. It
    ''' starts with the invoice number and partner, and gives bases and VAT with four decimals in
    ''' domestic currency only. It adds the billing address, payment symbols, bank data and the own
    ''' company's VAT identification. For movement codes 215 and 216, every base and VAT column is
    ''' forced to 0.0000 and the unclaimed-base column is left empty.
    ''' </summary>
    Private Function VratOmega_R01FAK(Faktura As Data.tDokladVE, oddelovac As String) As String


        ' The own organization from the global settings supplies the identification column near
        ' the end: its ICDPH without the first two characters. For example, AB123456 gives 123456.
        ' That ICDPH must therefore have at least two characters.
        Dim NastaveniaAdr As Data.NastaveniaEcoSun = Panel.Uow.AplikaciaData.Nastavenia
        Dim MojaFirma As Data.tOrganizacia = NastaveniaAdr.Global.VlastnaOrganizacia

        Dim Omegahlavicka As String
        Omegahlavicka = "R01"

        'cislo faktury - prijate normlne cislo fa
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.CisloFa.ToString

        'Nazov odberatel
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.OrganizaciaNazov

        'ICO odberatel
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.ICO

        'datum vystavenia faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumV.Date).Replace(" ", "")

        'datum splatnosti faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumSplatnosti.Date).Replace(" ", "")

        'datum dodania faktury
        Omegahlavicka = Omegahlavicka & oddelovac & CStr(Faktura.DatumDanPln.Date).Replace(" ", "")


        'zakladna sadzba tovar Hodnota zakladne
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.ZakladZnizena2.ToString("0.0000").Replace(",", "."))

        'zakladna sadzba sluzby Hodnota zakladne
        Omegahlavicka = Omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.ZakladZakladna.ToString("0.0000").Replace(",", "."))

        '0% Hodon
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.ZakladNulova.ToString("0.0000")).Replace(",", ".")

        'neuplatnene HZ
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "", "0.0000")
        '% sadzba
        omegahlavicka = omegahlavicka & oddelovac & "19"

        '% sadzba
        omegahlavicka = omegahlavicka & oddelovac & "23"

        'zakldna sadzba tovar hodnota dane
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.DphZnizena2.ToString("0.0000").Replace(",", "."))

        'zakldna sadzba sluzby hodnota dane
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.DphZakladna.ToString("0.0000").Replace(",", "."))

        'Suma za dodavku
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'kod k uhrade
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.CmCelkom <> 0, Faktura.CmCelkom, Faktura.Celkom).ToString("0.0000").Replace(",", ".")


        ' Credit notes write 4 in the column after the amount due, followed by the OD/DD values.
        ' Other documents write 0, followed by the OF/DF values. The values follow the same Tpoh
        ' and code rule as VratOmega_R01EUD; for example, a normal document with Tpoh 200 and code
        ' 217 gets zOF twice.
        If Faktura.Dobropis Then
            'stvrtina vypisu
            omegahlavicka = omegahlavicka & oddelovac & "4"

            'strana povinna debet za subjektu vysstavuje fakturu
            omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOD", "OD"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDD", "DD"))
            'strana povinna kredit pre subjekt od ktoho sa prijima FA
            omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOD", "OD"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDD", "DD"))
        Else
            'stvrtina vypisu
            omegahlavicka = omegahlavicka & oddelovac & "0"

            'strana povinna debet za subjektu vysstavuje fakturu
            omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOF", "OF"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDF", "DF"))
            'strana povinna kredit pre subjekt od ktoho sa prijima FA
            omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Tpoh = 200, If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Or Faktura.Typ.TypPohybu.Kod = 217, "zOF", "OF"), If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 117, "zDF", "DF"))
        End If

        'kod organizacie
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Organizacia.IdOrganizacie

        'Firma fakturacna adresa nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'ulica
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", Faktura.FakturacnaAdresa.Ulica)
        'PSC
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", Faktura.FakturacnaAdresa.PSC)
        'mesto
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", Faktura.FakturacnaAdresa.Mesto)
        'organizacia/firma dic
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Organizacia.DIC
        ' cas nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "00:00:00"
        'user nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'export flag nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'firma cislo pod ktorim je vedena u dieatela
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Cislo.ToString
        'interna faktura cislo
        omegahlavicka = omegahlavicka & oddelovac & Faktura.CisloExternejOBJ
        'cislo FA dodavatela
        omegahlavicka = omegahlavicka & oddelovac & ""
        'konstantny symbol platby FA
        omegahlavicka = omegahlavicka & oddelovac & DirectCast(Faktura, Data.tDokladPEVE).KonstantnySymbol
        'specificky symbol platby FA
        omegahlavicka = omegahlavicka & oddelovac & DirectCast(Faktura, Data.tDokladPEVE).SpecifickySymbol
        'forma vyrovnania FA
        omegahlavicka = omegahlavicka & oddelovac & "Prevodom"
        'forma uhrady FA
        omegahlavicka = omegahlavicka & oddelovac & "vlastni"

        'kod meny
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Mena Is Nothing, "EUR", Faktura.Mena.KodMeny)

        'kod rexsxrady dokladu
        omegahlavicka = omegahlavicka & oddelovac & "1"

        'kod "mernej jednotky"
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Kurz = 0, "1", Faktura.Kurz.ToString.Replace(",", "."))
        'zuctovana suma celkom
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".")
        'Odosielatel FA nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        'Popis FA
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Poznamka
        'typ faktury
        omegahlavicka = omegahlavicka & oddelovac & "Trzba"

        'ciest krajina firmy - odberatela
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", If(Faktura.FakturacnaAdresa.Stat Is Nothing, "Slovenska republika", Faktura.FakturacnaAdresa.Stat?.PlnyNazov))

        'krajina kod icdph odberatela
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.ICDPH.IsEmpty, "SK", Faktura.ICDPH.Substring(0, 2))

        'dic odberatela
        omegahlavicka = omegahlavicka & oddelovac & Faktura.Organizacia.DIC
        'cislo uctu
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.BankovyUcet Is Nothing, "", Faktura.BankovyUcet.CisloUctu)
        'banka nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'banka nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        'krajina mojej firmy
        omegahlavicka = omegahlavicka & oddelovac & "Slovenska republika"
        'IBAN nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'IBAN nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'banka swift
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.VlastnyBU Is Nothing, "", Faktura.VlastnyBU.Swift)
        'iban banky
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.VlastnyBU Is Nothing, "", Faktura.VlastnyBU.IBAN)
        'krajina vlastna
        omegahlavicka = omegahlavicka & oddelovac & "SK"
        'krajina identkod
        omegahlavicka = omegahlavicka & oddelovac & MojaFirma.ICDPH.Substring(2, MojaFirma.ICDPH.Length - 2)
        'plny nazov krajiny
        omegahlavicka = omegahlavicka & oddelovac & "Slovenska republika"
        'hodnota Zauctovania sa nepouziva
        omegahlavicka = omegahlavicka & oddelovac & "-2"
        'kod priznaku
        omegahlavicka = omegahlavicka & oddelovac & "3"
        'kod dokumentu
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'kod punkt
        omegahlavicka = omegahlavicka & oddelovac & "999"

        'Kod "mernej jednotky" sa nepouziva
        omegahlavicka = omegahlavicka & oddelovac & ""

        'Konkretny pocet mj sa nepouziva
        omegahlavicka = omegahlavicka & oddelovac & "0.0000"

        'kod rady dokumentu
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'kod odberatela

        omegahlavicka = omegahlavicka & oddelovac & "0"

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'Cislo faktury

        omegahlavicka = omegahlavicka & oddelovac & Faktura.CisloFa.ToString

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        'Nazov odberatela

        omegahlavicka = omegahlavicka & oddelovac & Faktura.OrganizaciaNazov

        'kod validacnej udaje nepouziva sa

        omegahlavicka = omegahlavicka & oddelovac & ""

        'plny nazov valuty nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""

        'adresa odberatela
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", Faktura.FakturacnaAdresa.Ulica)
        ' The billing address columns appear twice in this row, once after the party codes and
        ' again here. A missing billing address blanks every copy.
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", Faktura.FakturacnaAdresa.PSC)
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.FakturacnaAdresa Is Nothing, "", Faktura.FakturacnaAdresa.Mesto)

        'kod orientacneho uctu nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        'cislo uctu nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nazov uctu nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        ' syntetika nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        'analytika nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'datum laste uhrade nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'ciselna hodnota nepouziva sa
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'rekapitulacna suma
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""
        ' Korekcna sum tovar
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'Korekcna sum sluby
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'Rad
        omegahlavicka = omegahlavicka & oddelovac & "5"
        'zakladna hodnota
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.ZakladZnizena1.ToString("0.0000").Replace(",", "."))
        ' DPH hodnota
        omegahlavicka = omegahlavicka & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, "0.0000", Faktura.DphZnizena1.ToString("0.0000").Replace(",", "."))


        ' The exchange-rate column is 1 when Kurz is zero, whereas VratOmega_R01EUD tests Mena
        ' instead. The partner country is empty without a billing address, Slovenska republika
        ' when the address has no country, and the country's full name otherwise. The partner VAT
        ' prefix defaults to SK when ICDPH is empty.
        Return omegahlavicka

    End Function


    ''' <summary>
    ''' Builds one R02 item row for FAK mode. It holds the name, the quantity as Prijem plus Vydaj,
    ''' the unit KS, the unit price without VAT in three price columns and a VAT-type letter. Stock
    ''' and catalogue data, the account and a movement code follow, then discounts fixed at 0, a
    ''' party classification and customs data. Example: Prijem 0, Vydaj 3 and CenaBezDph 12.5 give
    ''' quantity 3.00 and price 12.50.
    ''' </summary>
    Private Function VratOmega_R02FAK(PolozkaFS As Data.tPolFS, oddelovac As String) As String

        Dim Omegahlavicka As String

        Omegahlavicka = "R02"

        Omegahlavicka = Omegahlavicka & oddelovac & PolozkaFS.Nazov
        'mnozstvo
        Omegahlavicka = Omegahlavicka & oddelovac & (PolozkaFS.Prijem + PolozkaFS.Vydaj).ToString("0.00").Replace(",", ".")
        ' kod mj
        Omegahlavicka = Omegahlavicka & oddelovac & "KS"

        ' cena za kj
        Omegahlavicka = Omegahlavicka & oddelovac & PolozkaFS.CenaBezDph.ToString("0.00").Replace(",", ".")
        ' typ dph
        If Not PolozkaFS?.SkladKarta?.Katalog?.ColnySadzobnik Is Nothing Then
            ' The VAT-type letter is 0 for items whose tariff entry is a commodity or whose VAT
            ' performance is N03, and for documents with code 215. Or evaluates both sides, so
            ' DphPlnenie must be set for any item that has a tariff entry.
            If PolozkaFS.SkladKarta.Katalog.ColnySadzobnik.Komodita Or PolozkaFS.DphPlnenie.Kod = "N03" Then
                Omegahlavicka = Omegahlavicka & oddelovac & "0"
            Else
                If PolozkaFS.DokladFS.Typ.TypPohybu.Kod = 215 Then
                    Omegahlavicka = Omegahlavicka & oddelovac & "0"
                Else
                    ' Otherwise the letter comes from the rate. Základná gives V, the first
                    ' reduced level gives N, the second level gives Y and a zero percentage gives
                    ' 0. Any other rate gives X, and so does a missing rate.
                    Omegahlavicka = Omegahlavicka & oddelovac & If(PolozkaFS.DphSadzba IsNot Nothing, If(PolozkaFS.DphSadzba IsNot Nothing, If(PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Základná, "V", If(PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Prvá, "N", If(PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Druhá, "Y", If(PolozkaFS.DphSadzba.Percento = 0, "0", "X")))), "X"), "X")
                End If
            End If
        Else
            If PolozkaFS.DokladFS.Typ.TypPohybu.Kod = 215 Then
                Omegahlavicka = Omegahlavicka & oddelovac & "0"
            Else
                Omegahlavicka = Omegahlavicka & oddelovac & If(PolozkaFS.DphSadzba IsNot Nothing, If(PolozkaFS.DphSadzba IsNot Nothing, If(PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Základná, "V", If(PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Prvá, "N", If(PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Druhá, "Y", If(PolozkaFS.DphSadzba.Percento = 0, "0", "X")))), "X"), "X")
            End If


        End If

        ' cena za kj
        Omegahlavicka = Omegahlavicka & oddelovac & PolozkaFS.CenaBezDph.ToString("0.00").Replace(",", ".")

        Dim typKalkulacie As Boolean = True

        Omegahlavicka = Omegahlavicka & oddelovac & PolozkaFS.CenaBezDph.ToString("0.00").Replace(",", ".")
        'cena za skl j
        omegahlavicka = omegahlavicka & oddelovac & "0"

        ' ciastkova analytika
        omegahlavicka = omegahlavicka & oddelovac & "V"

        'Basis
        omegahlavicka = omegahlavicka & oddelovac & ""

        'ean kod
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "", PolozkaFS.SkladKarta.Katalog.EAN)
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & ""
        'syntetika
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.UcetFaPol Is Nothing, "", PolozkaFS.UcetFaPol.Syntetika.Ucet)
        'analytika
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.UcetFaPol Is Nothing, "", If(PolozkaFS.UcetFaPol.Ucet.Length > 3, PolozkaFS.UcetFaPol.Ucet.Substring(3, PolozkaFS.UcetFaPol.Ucet.Length - 3), ""))
        'kod kolneho sadzobnika
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "", If(PolozkaFS.SkladKarta.Katalog.ColnySadzobnik Is Nothing, "", PolozkaFS.SkladKarta.Katalog.ColnySadzobnik.Kod))
        ' cislo clanka
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "", PolozkaFS.SkladKarta.Katalog.JKPOV)
        ' bk cislo
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "", PolozkaFS.SkladKarta.Katalog.Cislo)
        'typ pohubu
        omegahlavicka = omegahlavicka & oddelovac & ""

        'kod skladu
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "sklad", PolozkaFS.SkladKarta.Sklad.Nazov)
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "X"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & "(Nedefinovane)"
        'Basis
        omegahlavicka = omegahlavicka & oddelovac & ""

        ' Movement code column: code 217 gives 15t for VAT performance VTS01 or VTS03 and 15s
        ' otherwise. That includes a missing DphPlnenie, because the null-conditional yields
        ' Nothing, which compares unequal to both codes.
        If PolozkaFS.DokladFS.Typ.TypPohybu.Kod = 217 Then

            If PolozkaFS.DphPlnenie?.Kod = "VTS01" Or PolozkaFS.DphPlnenie?.Kod = "VTS03" Then

                omegahlavicka = omegahlavicka & oddelovac & "15t"
            Else
                omegahlavicka = omegahlavicka & oddelovac & "15s"
            End If
        Else
            ' Code 216 gives TOof regardless of the item's rate or the credit-note flag.
            If PolozkaFS.DokladFS.Typ.TypPohybu.Kod = 216 Then

                omegahlavicka = omegahlavicka & oddelovac & "TOof"
            Else

                ' Code 215 gives 14o for a credit note and 14 for any other document.
                If PolozkaFS.DokladFS.Typ.TypPohybu.Kod = 215 Then
                    If PolozkaFS.DokladFS.Dobropis Then
                        omegahlavicka = omegahlavicka & oddelovac & "14o"
                    Else
                        If 1 = 1 Or PolozkaFS.DphPlnenie?.Kod = "VEU02" Or PolozkaFS.DphPlnenie?.Kod = "VEU06" Then
                            omegahlavicka = omegahlavicka & oddelovac & "14"
                        Else
                            omegahlavicka = omegahlavicka & oddelovac & "Osv"
                        End If
                    End If

                Else

                    ' All other codes on a credit note map by rate like VratOmega_R02EUDPol. A
                    ' special rate (OsobitnaSadzba) gives OC1 only for a commodity tariff entry or
                    ' an N03 performance, and unmatched cases give XX. This branch reads DphSadzba
                    ' without a Nothing check, so these items need a rate.
                    If PolozkaFS.DokladFS.Dobropis Then
                        If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                            omegahlavicka = omegahlavicka & oddelovac & "2403"
                        Else
                            If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                                omegahlavicka = omegahlavicka & oddelovac & "2401"
                            Else
                                If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                                    omegahlavicka = omegahlavicka & oddelovac & "2401a"
                                Else
                                    If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.OsobitnaSadzba Then
                                        If PolozkaFS?.SkladKarta?.Katalog?.ColnySadzobnik IsNot Nothing Then
                                            If PolozkaFS.SkladKarta.Katalog.ColnySadzobnik.Komodita Or PolozkaFS.DphPlnenie.Kod = "N03" Then
                                                omegahlavicka = omegahlavicka & oddelovac & "OC1"
                                            Else
                                                omegahlavicka = omegahlavicka & oddelovac & "XX"
                                            End If

                                        Else
                                            omegahlavicka = omegahlavicka & oddelovac & "XX"
                                        End If

                                    Else
                                        omegahlavicka = omegahlavicka & oddelovac & "XX"
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' For normal documents a missing rate gives XX. Example: the basic rate
                        ' gives 03 and the second reduced level gives 01a. A special rate gives
                        ' OA2 when the item has a tariff entry or its VAT performance is N03.
                        If PolozkaFS.DphSadzba Is Nothing Then
                            omegahlavicka = omegahlavicka & oddelovac & "XX"
                        Else
                            If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Základná Then
                                omegahlavicka = omegahlavicka & oddelovac & "03"
                            Else
                                If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Prvá Then
                                    omegahlavicka = omegahlavicka & oddelovac & "01"
                                Else
                                    If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.Znížená And PolozkaFS.DphSadzba.Uroven = Data.eDphUroven.Druhá Then
                                        omegahlavicka = omegahlavicka & oddelovac & "01a"
                                    Else
                                        If PolozkaFS.DphSadzba.TypDph = Data.eDphTyp.OsobitnaSadzba Then
                                            If PolozkaFS?.SkladKarta?.Katalog?.ColnySadzobnik IsNot Nothing Or PolozkaFS.DphPlnenie.Kod = "N03" Then
                                                omegahlavicka = omegahlavicka & oddelovac & "OA2"
                                            Else
                                                omegahlavicka = omegahlavicka & oddelovac & "XX"
                                            End If
                                        Else
                                            omegahlavicka = omegahlavicka & oddelovac & "XX"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'zlava 1
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'zlava 2
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'zlava 3
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'zlava 4
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'BWP commision
        omegahlavicka = omegahlavicka & oddelovac & "0"
        ' kod dodacieho dokumentu
        omegahlavicka = omegahlavicka & oddelovac & "0"
        ' kategoria tovaru
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'kod mj
        omegahlavicka = omegahlavicka & oddelovac & "KS"

        ' mnozstvo
        omegahlavicka = omegahlavicka & oddelovac & (PolozkaFS.Prijem + PolozkaFS.Vydaj).ToString("0.00").Replace(",", ".")

        ' Four empty columns follow the quantity, then the catalogue number and the fixed values
        ' -2, 3 and 0.
        omegahlavicka = omegahlavicka & oddelovac
        omegahlavicka = omegahlavicka & oddelovac
        omegahlavicka = omegahlavicka & oddelovac
        omegahlavicka = omegahlavicka & oddelovac
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "", PolozkaFS.SkladKarta.Katalog.KatalogoveCislo)
        omegahlavicka = omegahlavicka & oddelovac & "-2"
        omegahlavicka = omegahlavicka & oddelovac & "3"
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        ' Netto sum without vat
        omegahlavicka = omegahlavicka & oddelovac & PolozkaFS.CenaDph.ToString("0.00").Replace(",", ".")

        ' nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"

        'Netto sum with vat
        omegahlavicka = omegahlavicka & oddelovac & PolozkaFS.CenaDph.ToString("0.00").Replace(",", ".")

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"
        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & "0"

        ' Classification uses the same rule as VratOmega_R02EUDPol, but without the exception for
        ' a missing DphPlnenie. Natural persons get D2 and codes 215 and 217 get X. Otherwise
        ' credit notes get C1, and normal documents get A2 or A1 by the commodity/N03 test.
        If PolozkaFS.DokladFS.Organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický Then
            'nedefinovane
            omegahlavicka = omegahlavicka & oddelovac & "D2"

        Else
            'nedefinovane
            If PolozkaFS.DokladFS.Typ.TypPohybu.Kod <> 217 And PolozkaFS.DokladFS.Typ.TypPohybu.Kod <> 215 Then
                If PolozkaFS?.SkladKarta?.Katalog?.ColnySadzobnik IsNot Nothing Then
                    If PolozkaFS.SkladKarta.Katalog.ColnySadzobnik.Komodita Or PolozkaFS.DphPlnenie.Kod = "N03" Then
                        If PolozkaFS.DokladFS.Dobropis Then
                            omegahlavicka = omegahlavicka & oddelovac & "C1"
                        Else
                            omegahlavicka = omegahlavicka & oddelovac & "A2"
                        End If


                    Else
                        If PolozkaFS.DokladFS.Dobropis Then
                            omegahlavicka = omegahlavicka & oddelovac & "C1"
                        Else
                            omegahlavicka = omegahlavicka & oddelovac & "A1"
                        End If

                    End If
                Else
                    If PolozkaFS.DokladFS.Dobropis Then
                        omegahlavicka = omegahlavicka & oddelovac & "C1"
                    Else
                        omegahlavicka = omegahlavicka & oddelovac & "A1"
                    End If

                End If
            Else
                If PolozkaFS.DokladFS.Typ.TypPohybu.Kod = 215 Then
                    omegahlavicka = omegahlavicka & oddelovac & "X"
                Else
                    omegahlavicka = omegahlavicka & oddelovac & "X"
                End If
            End If
        End If

        'nedefinovane
        omegahlavicka = omegahlavicka & oddelovac & ""

        'kod kolneho sadzobnika
        omegahlavicka = omegahlavicka & oddelovac & If(PolozkaFS.SkladKarta Is Nothing, "", If(PolozkaFS.SkladKarta.Katalog.ColnySadzobnik Is Nothing, "", PolozkaFS.SkladKarta.Katalog.ColnySadzobnik.Kod))

        ' jednotka
        omegahlavicka = omegahlavicka & oddelovac & "ks"

        ' kod mnozstvo
        omegahlavicka = omegahlavicka & oddelovac & (PolozkaFS.Prijem + PolozkaFS.Vydaj).ToString("0.00")

        ' The customs code, unit and quantity are written for every item here, not only for
        ' commodity items as in VratOmega_R02EUDPol. Without a stock card or tariff entry the code
        ' column is empty, but ks and the quantity are still filled.
        Return omegahlavicka

    End Function

    ''' <summary>
    ''' Builds the partner row for the PART file from the document's organization rather than from
    ''' the document itself. The row holds the name, ICO, the organization's own billing address,
    ''' DIC, country, contact data and VAT identification.
    ''' </summary>
    Private Function VratOmega_R01PAR(Faktura As Data.tDokladVE, oddelovac As String) As String
        Dim Omegahlavicka As String

        Omegahlavicka = "R01"

        ' nazev o mena firmy
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.Nazov

        'ICO Firmy
        Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.ICO

        ' Without a billing address on the organization, the address, DIC and both country columns
        ' are empty, so DIC is dropped as well. With an address but no country, the country name
        ' is SLOVENSKO. The lowercase stat property resolves because Visual Basic identifiers
        ' ignore case.
        If Faktura.Organizacia.FakturacnaAdresa IsNot Nothing Then
            'ulica
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.FakturacnaAdresa.UlicaPlusCislo

            'PSC
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.FakturacnaAdresa.PSC

            'mesto
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.FakturacnaAdresa.Mesto

            'DIC
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.DIC

            'CS
            If Faktura.Organizacia.FakturacnaAdresa.stat IsNot Nothing Then

                'nazov
                Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.FakturacnaAdresa.Stat.PlnyNazov

                'vlastny
                Omegahlavicka = Omegahlavicka & oddelovac & ""

            Else
                'nazov
                Omegahlavicka = Omegahlavicka & oddelovac & "SLOVENSKO"

                'vlastny
                Omegahlavicka = Omegahlavicka & oddelovac & ""
            End If

        Else
            ' Ulica
            Omegahlavicka = Omegahlavicka & oddelovac & ""
            'PSC
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'Mesto
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'DIC
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'CS
            'nazov - plny
            Omegahlavicka = Omegahlavicka & oddelovac & ""
            'vlastny
            Omegahlavicka = Omegahlavicka & oddelovac & ""
        End If

        'hodnota pre firmu nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'hodnota pre firmu nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'faktura
        Omegahlavicka = Omegahlavicka & oddelovac & "F"

        'kod firmy
        If Faktura.Organizacia.ICDPH.IsEmpty Or Faktura.Organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický Then
            'icdph
            Omegahlavicka = Omegahlavicka & oddelovac & "F"
        Else
            'icdph
            Omegahlavicka = Omegahlavicka & oddelovac & "T"

        End If

        'mail
        If Faktura.Organizacia.Mail IsNot Nothing Then
            ' Mail, phone and fax each write their Cislo when the contact object exists, and an
            ' empty column otherwise. The flag column just before them is F when the organization
            ' has no ICDPH or is a natural person, and T otherwise.
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.Mail.Cislo
        Else
            'mail
            Omegahlavicka = Omegahlavicka & oddelovac & ""

        End If

        'poameno kontaktu
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'pozicia kontaktu
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'poziadaj kontaktu
        Omegahlavicka = Omegahlavicka & oddelovac & ""
        'pozdrav
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'telefon
        If Faktura.Organizacia.Telefon IsNot Nothing Then

            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.Telefon.Cislo
        Else
            'telefon
            Omegahlavicka = Omegahlavicka & oddelovac & ""
        End If

        'cislo mobilu nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'fax
        If Faktura.Organizacia.Fax IsNot Nothing Then
            Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.Fax.Cislo
        Else
            'fax
            Omegahlavicka = Omegahlavicka & oddelovac & ""
        End If

        'dalsi fax nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        ' kod daneho platce
        If Faktura.Organizacia.ICDPH.IsNotEmpty Then
            'kod identfikacny
            If Faktura.Organizacia.ICDPH.Length > 2 Then
                ' An ICDPH longer than two characters is split into its two-letter prefix and the
                ' remainder, and the remainder is written twice. Example: AB123456 gives AB,
                ' 123456, 123456. An ICDPH of one or two characters, or an empty one, gives three
                ' empty columns.
                Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.ICDPH.Substring(0, 2) ' krajina kod
                Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.ICDPH.Substring(2, Faktura.Organizacia.ICDPH.Length - 2) ' kod identikacny dane
                Omegahlavicka = Omegahlavicka & oddelovac & Faktura.Organizacia.ICDPH.Substring(2, Faktura.Organizacia.ICDPH.Length - 2) ' kod identifikacny
            Else
                'krajinakod
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'kd identikincny dane
                Omegahlavicka = Omegahlavicka & oddelovac & ""

                'kod identifikacny
                Omegahlavicka = Omegahlavicka & oddelovac & ""
            End If
        Else

            'krajinakod
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'kd identikincny dane
            Omegahlavicka = Omegahlavicka & oddelovac & ""

            'kod identifikacny
            Omegahlavicka = Omegahlavicka & oddelovac & ""
        End If

        'drvy nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'hodnoa z kod dph nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & "0"

        'hodnoa z kod dph nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & "-1"

        'hodnoa z kod dph nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & "0"

        'intracom
        If Faktura.Organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický Then
            'kod dph
            Omegahlavicka = Omegahlavicka & oddelovac & "T"

        Else
            'kod dph
            Omegahlavicka = Omegahlavicka & oddelovac & "F"

        End If

        'pokladna nepouziva sa
        Omegahlavicka = Omegahlavicka & oddelovac & ""

        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & ""


        'nedefinovane
        Omegahlavicka = Omegahlavicka & oddelovac & "-1"

        ' The intracom column near the end is T for natural persons and F for all other partners.
        ' For natural persons this is the opposite of the ICDPH flag column, which gives them F.
        Return Omegahlavicka
    End Function

End Class
End Namespace
