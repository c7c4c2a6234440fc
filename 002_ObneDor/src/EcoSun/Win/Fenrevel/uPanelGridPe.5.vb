' Exports the invoices marked in this grid into two tab-separated text files in Windows code page
' 1250. One is a main file whose layout depends on the modification code (EUD or FAK), and the
' other is a companion PART file. The export routine asks for a target folder and the marked rows.
' For every invoice not already flagged as exported, it writes an R00 header followed by R01 and
' R02 records from the Vrat* functions, each of which returns one line built by appending a
' separator and a value per field. The class-level field zoznamFA collects the numbers of skipped
' invoices for the closing message. Option Compare Text makes every string comparison here
' case-insensitive, including the Select Case on the modification code and the account-number
' checks.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text

Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridPe
    Inherits uPanelGrid

#Region "Pomocne generovanie Export txt do ucto"

    ''' <summary>
    ''' modifikacia selects both the R00 type code and the record layout. "EUD" writes R01EUD plus
    ''' R02 lines for the invoice total, VAT and items, and "FAK" writes R01FAK plus item lines. Any
    ''' other value writes only the R00 header to the main file.
    ''' </summary>
    Private Sub ExportKrosOmegaTXT(modifikacia As String)

        Dim fAdresar = New FormVyberZGriduAdresar(oAplikaciaWin, _
                                       Me.FindForm(), _
                                       Me.Uow, _
                                       Me, _
                                       "Faktúry do TXT typ T00 EUD", _
                                       "Exportovať", _
                                       False)
        ' Cancelling the folder dialog ends the export before the user is asked for the marked
        ' rows.
        If fAdresar.ShowDialogSun(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Dim oznac As XPCollectionSun = Me.DajOznacene("Export faktúr do .TXT súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.tvZiadny)
        ' A Nothing result from the marked-row selection ends the export before any file is
        ' opened.
        If oznac Is Nothing Then Exit Sub

        Dim adresar = fAdresar.Adresar
        ' Both folder checks run before the files are created, so a rejected path leaves no empty
        ' files behind.
        If IsEmpty(adresar) Then Info.Zakaz("Nebol zvolený cieľový priečinok") : Exit Sub
        If Not My.Computer.FileSystem.DirectoryExists(adresar) Then Info.Zakaz("Cieľový priečinok neexistuje") : Exit Sub

        Cursor = Windows.Forms.Cursors.WaitCursor

        Dim cislodokladu As String = ""
        Dim VS As String = ""
        Dim oddelovac As String = vbTab
        ' zoznamFA is class-level state, so it is reset here; otherwise numbers from an earlier
        ' export would reappear in this run's closing message.
        zoznamFA = ""
        ' The file name carries only the day, so a second export with the same modification on the
        ' same day replaces the first, because FileMode.Create truncates an existing file.
        Dim nazovSuboru As String = "Omega_" & modifikacia & "_" & Now.ToString("yyyyMMdd") & ".txt"
        Dim fiGeneral = New System.IO.FileInfo(System.IO.Path.Combine(adresar, nazovSuboru))

        ' Code page 1250 is the Windows Central European encoding, which stores the Slovak letters
        ' in names as single bytes.
        Dim outputFileGeneral = New StreamWriter(fiGeneral.Open(IO.FileMode.Create), Encoding.GetEncoding(1250))

        Dim nazovSuboruPart As String = "Omega_" & modifikacia & "_PART_" & Now.ToString("yyyyMMdd") & ".txt"
        Dim fiPart = New System.IO.FileInfo(System.IO.Path.Combine(adresar, nazovSuboruPart))
        Dim outputFilePart = New StreamWriter(fiPart.Open(IO.FileMode.Create), Encoding.GetEncoding(1250))

        ' Each marked row is converted to tDokladPE by the For Each, so the selection must contain
        ' only such documents.
        For Each Faktura As tDokladPE In oznac
            'Ak je uz exportovaná nebude
            If Faktura.EdiExpImp Then
                ' Invoices already flagged EdiExpImp produce no lines at all; their numbers are
                ' appended with a trailing comma, e.g. 101 and 105 give "101,105,".
                zoznamFA = zoznamFA & Faktura.CisloFa.ToString & ","

                Continue For
            End If

            outputFileGeneral.WriteLine(VratOmega_R00(Faktura, modifikacia, oddelovac))

            ' Every exported invoice gets its own PAR header and R01PAR line in the part file,
            ' whatever the modification code.
            outputFilePart.WriteLine(VratOmega_R00(Faktura, "PAR", oddelovac))
            outputFilePart.WriteLine(VratOmega_R01PAR(Faktura, oddelovac))

            Dim IndexRiadku As Integer = 1

            ' celkommp adds up what the EUD lines actually carry (non-zero VAT amounts plus item
            ' net totals) so it can be compared with the invoice total afterwards.
            Dim celkommp As Decimal = 0

            Select Case modifikacia

                Case "EUD"

                    outputFileGeneral.WriteLine(VratOmega_R01EUD(Faktura, oddelovac))

                    outputFileGeneral.WriteLine(VratOmega_R02EUDFa(Faktura, oddelovac))

                    'dph
                    For Each degree As tDph In Faktura.DphPolozky.Cast(Of tDph)()
                        ' VAT rows with a zero amount produce no line and add nothing to celkommp.
                        If CType(degree, tDph).Dph = 0 Then Continue For
                        outputFileGeneral.WriteLine(VratOmega_R02EUDDph(degree, oddelovac))

                        IndexRiadku += 1
                        celkommp = celkommp + CType(degree, tDph).Dph

                    Next

                    'polozky 
                    For Each polozka As tPolFS In Faktura.Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku)
                        ' The filter tests CelkomBezDph while the sum adds SpoluBezDPH; items are
                        ' written in PoradieRiadku order so the file follows the document's line
                        ' order.
                        If CType(polozka, tPolFS).CelkomBezDph = 0 Then Continue For
                        outputFileGeneral.WriteLine(VratOmega_R02EUDPol(polozka, oddelovac))
                        celkommp = celkommp + CType(polozka, tPolFS).SpoluBezDPH

                    Next

                    ' Any gap between the invoice total and the written lines gets one balancing
                    ' line. Example: total 120.00, VAT 20.00 and items 99.99 give celkommp 119.99,
                    ' so a line for 0.01 is written; a gap in the other direction is passed as a
                    ' negative amount.
                    If Not CType(Faktura, tDoklad).Celkom = celkommp Then outputFileGeneral.WriteLine(VratOmega_R02EUDvyrovnanie(CType(Faktura, tDoklad).Celkom - celkommp, oddelovac))

                Case "FAK"

                    outputFileGeneral.WriteLine(VratOmega_R01FAK(Faktura, oddelovac))

                    For Each polozka As tPolFS In Faktura.Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku)
                        ' The length check guards the seven-character Substring. Items whose name
                        ' starts with "  ***DL" are marker rows: they are not written, and the
                        ' eight characters from position 8 are stored in VS.
                        If CType(polozka, tPolFS).Nazov.Length > 6 Then
                            If CType(polozka, tPolFS).Nazov.Substring(0, 7) = "  ***DL" Then VS = CType(polozka, tPolFS).Nazov.Substring(8, 8) : Continue For
                        End If

                        ' An item with batches writes the same item line once per batch, e.g.
                        ' three batches give three identical lines; an item without batches writes
                        ' one line.
                        If Not CType(polozka, tPolFS).Sarze.Count < 1 Then
                            For Each sarza As tPolFsSarza In CType(polozka, tPolFS).Sarze
                                outputFileGeneral.WriteLine(VratOmega_R02FAK(polozka, oddelovac))
                                IndexRiadku += 1
                            Next
                        Else
                            outputFileGeneral.WriteLine(VratOmega_R02FAK(polozka, oddelovac))
                            IndexRiadku += 1
                        End If

                    Next

            End Select

            CType(Faktura, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            CType(Faktura, XPObjectObneDor).AplikacnaLogikaVypnuta = False

        Next

        ' Both writers are closed before the message appears, so their buffered lines are on disk
        ' when the user opens the folder.
        outputFileGeneral.Dispose()
        outputFileGeneral.Close()

        outputFilePart.Dispose()
        outputFilePart.Close()

        Cursor = Windows.Forms.Cursors.Default

        ' The message lists both file names and the skipped invoice numbers; answering yes opens
        ' the target folder.
        If Info.Yn("Export do Omega_*.txt ukončený.", _
        String.Format("Do priečinka {0} boli vygenerované súbory ({1}), ({2})", adresar, nazovSuboru, nazovSuboruPart), _
        "Otvoriť priečinok?", _
        String.Format("(Neexportovane: {0})", zoznamFA) _
        ) Then Systemove.OtvorPriecinok(adresar, ProcessWindowStyle.Normal)


        ' Refreshing the grid shows the invoices' current state after the export.
        Me.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Builds the header record: "R00", the type code for the modification (T00 for EUD, T01 for
    ''' FAK, T04 for PAR, empty for anything else) and two empty fields. For example, EUD with a tab
    ''' separator gives "R00&lt;tab&gt;T00&lt;tab&gt;&lt;tab&gt;".
    ''' </summary>
    Private Function VratOmega_R00(Faktura As tDokladPE, modifikacia As String, oddelovac As String) As String

        Dim nastav = CType(Me.Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia
        Dim VlastnaOrg = nastav.Global.VlastnaOrganizacia

        Dim retazec As String = "R00"

        '01  Kod hlavnej účtovnej agendy

        Dim typPol As String = ""
        Select Case modifikacia
            Case "EUD"
                typPol = "T00"
            Case "FAK"
                typPol = "T01"
            Case "PAR"
                typPol = "T04"
        End Select

        retazec = retazec & oddelovac & typPol & oddelovac & oddelovac

        Return retazec
    End Function

    ''' <summary>
    ''' Builds the EUD document record as one line of fields. The movement type decides the file and
    ''' related-file codes: Tpoh 200 with code 215 or 216 gives 300/zOF, other Tpoh 200 gives
    ''' 100/OF, codes 115 or 116 give 330/zDF, and anything else gives 130/DF. Amounts are formatted
    ''' with "0.00" in the current culture and any comma is replaced by a dot, e.g. 1234.5 becomes
    ''' "1234.50". Dates are converted with CStr and stripped of spaces, so a "d. M. yyyy" pattern
    ''' becomes "d.M.yyyy".
    ''' </summary>
    Private Function VratOmega_R01EUD(Faktura As tDokladPE, oddelovac As String) As String

        'Určuje typ existujúceho súboru:
        '- 100 -príjemky z
        '- 200 -výdajky zo skladu
        '- 130 pohyby medzi skladmi

        Dim retazec As String = "R01"

        If Faktura.Typ.TypPohybu.Tpoh = 200 Then
            If Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Then
                retazec = retazec & oddelovac & "300"
            Else
                retazec = retazec & oddelovac & "100"
            End If
        ElseIf Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Then
            retazec = retazec & oddelovac & "330"
        Else
            retazec = retazec & oddelovac & "130"
        End If
        '4	Typ súvisiaceho súboru	Ak existude
        If Faktura.Typ.TypPohybu.Tpoh = 200 Then
            If Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Then
                retazec = retazec & oddelovac & "zOF" 'Odberatelska kreditna Faktura
            Else
                retazec = retazec & oddelovac & "OF" 'Odoberateľská faktúra
            End If
        ElseIf Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Then
            retazec = retazec & oddelovac & "zDF" ' Odoberateľska Dobropis FAktura
        Else
            retazec = retazec & oddelovac & "DF" 'Dodávatelská Faktúra
        End If

        '5	Kód súvisiaceho súboru	Ak existude
        If Faktura.Typ.TypPohybu.Tpoh = 200 Then
            ' Field 5 repeats the same decision as field 4, so both fields always carry the same
            ' related-file code.
            If Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216 Then
                retazec = retazec & oddelovac & "zOF"
            Else
                retazec = retazec & oddelovac & "OF"
            End If
        ElseIf Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Then
            retazec = retazec & oddelovac & "zDF" ' Odoberatelska Dobropis FAktura
        Else
            retazec = retazec & oddelovac & "DF" ' Dodavatelska FAktura
        End If


        '6	Číslo dokladu	Max. 254 znakov Unikatny
        retazec = retazec & oddelovac & Faktura.CisloFa.ToString

        '7	Variabilný symbol	max. 10 znakov
        If Faktura.Typ.TypPohybu.Tpoh = 200 Then
            ' For Tpoh 200 the variable symbol is the invoice number itself.
            retazec = retazec & oddelovac & Faktura.CisloFa.ToString
        Else
            ' Documents with another Tpoh must be tDokladPEVE for this cast to read their VS.
            retazec = retazec & oddelovac & CType(Faktura, tDokladPEVE).VS
        End If

        '8	Názov účtovného subjektu	max. 80 znakov
        retazec = retazec & oddelovac & CType(Faktura, tDokladFenrevelShop).OrganizaciaNazov

        '9	IČO účtovného subjektu	max. 10 znakov
        retazec = retazec & oddelovac & CType(Faktura, tDokladFenrevelShop).Organizacia.ICO

        '10	DIČ účtovného subjektu	max.15 znakov
        retazec = retazec & oddelovac & CType(Faktura, tDokladFenrevelShop).Organizacia.DIC

        '11	Dátum	DATE
        retazec = retazec & oddelovac & CStr(Faktura.DatumV.Date).Replace(" ", "")

        '12	Dátum	DATE
        retazec = retazec & oddelovac & CStr(Faktura.DatumV.Date).Replace(" ", "")

        '13	Dátum	DATE
        retazec = retazec & oddelovac & CStr(CType(Faktura, tDokladFS).DatumSplatnosti.Date).Replace(" ", "")

        '14	Dátum	DATE
        retazec = retazec & oddelovac & CStr(Faktura.DatumDanPln.Date).Replace(" ", "")

        '15	Dátum	DATE
        retazec = retazec & oddelovac & CStr(CType(Faktura, tDokladFenrevelShop).Datum.Date).Replace(" ", "")

        '16	Mena	Kód typu isostr  3	Yes	EUR, USD
        retazec = retazec & oddelovac & If(CType(Faktura, tDokladFenrevelShop).Mena Is Nothing, "EUR", CType(Faktura, tDokladFenrevelShop).Mena.KodMeny)

        '17	Menový kurz	Decimal	10.5
        retazec = retazec & oddelovac & "1"

        '18	Menový kurz	Decimal	2.5
        retazec = retazec & oddelovac & If(CType(Faktura, tDokladFenrevelShop).Mena Is Nothing, "1.00", CType(Faktura, tDokladFenrevelShop).Kurz.ToString.Replace(",", "."))

        '19	Menový kurz	Decimal	10
        retazec = retazec & oddelovac & If(CType(Faktura, tDokladFenrevelShop).Mena Is Nothing, "1.00", CType(Faktura, tDokladFenrevelShop).Kurz.ToString.Replace(",", "."))

        '20	Cena	Decimal 12.2
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116 Or Faktura.Typ.TypPohybu.Kod = 215 Or Faktura.Typ.TypPohybu.Kod = 216, Faktura.CmCelkom, Faktura.Celkom).ToString("0.00").Replace(",", ".")

        '21	Hodnota príjmu	Decimal	10.2
        retazec = retazec & oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".")

        '22-26
        retazec = retazec & oddelovac & "19"
        retazec = retazec & oddelovac & "23"
        ' Codes 115 and 116 write the reduced and standard VAT bases as 0.00, and their amount is
        ' carried by the following field instead.
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116, "0.00", Faktura.ZakladZnizena.ToString("0.00").Replace(",", "."))
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116, "0.00", Faktura.ZakladZakladna.ToString("0.00").Replace(",", "."))
        ' Example: code 115 with CmCelkom 50.00 writes "50.00"; another code with ZakladNulova
        ' 10.00 and CmCelkom 0 writes "10.00".
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116, Faktura.CmCelkom, Faktura.ZakladNulova + Faktura.CmCelkom).ToString("0.00").Replace(",", ".")

        '27-28
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116, "", "0.0000")
        ' For codes 115 and 116 the "0.0000" field is left empty and the reduced VAT is written as
        ' 0.00.
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116, "0.00", Faktura.DphZnizena.ToString("0.00").Replace(",", "."))

        '29-38
        retazec = retazec & oddelovac & If(Faktura.Typ.TypPohybu.Kod = 115 Or Faktura.Typ.TypPohybu.Kod = 116, "0.00", Faktura.DphZakladna.ToString("0.00").Replace(",", "."))
        ' Each field position is kept by writing its separator even when the value is empty, so
        ' removing one separator would shift every later field by one column.
        retazec = retazec & oddelovac & "0" & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac

        '39-47 prazde
        retazec = retazec & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac

        '48-50
        retazec = retazec & oddelovac & If(IsEmpty(CType(Faktura, tDokladFenrevelShop).ICDPH), "", CType(Faktura, tDokladFenrevelShop).ICDPH.Substring(0, 2))

        '51
        retazec = retazec & oddelovac & CType(Faktura, tDokladFenrevelShop).Organizacia.DIC & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac

        '58
        retazec = retazec & oddelovac & CType(Faktura, tDokladFS).CisloFa.ToString & oddelovac & oddelovac

        Return retazec
    End Function

    ''' <summary>
    ''' Builds a posting line from a tKontacia. The debit account pair is filled when MaDat is
    ''' non-zero and the credit pair when Dal is non-zero. The amount is whichever side is non-zero,
    ''' and the currency amount falls back to the domestic one when the matching CM value is zero.
    ''' </summary>
    Private Function VratOmega_R02EUD(PolKont As tKontacia, oddelovac As String) As String

        Dim retazec As String = "R02"

        '01  Kod hlavnej účtovnej agendy
        retazec = retazec & oddelovac & "0"

        '3	Syntetický účet	max. 3 znaky
        '4	Analytický účet	max 25 znakov
        If PolKont.Ucet IsNot Nothing Then

            retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, PolKont.Ucet.Syntetika.Ucet, "")
            ' The analytic part is the account number after its first three characters, e.g.
            ' "311100" gives "100"; numbers of three characters or fewer give an empty field.
            retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, If(PolKont.Ucet.Ucet.Length > 3, PolKont.Ucet.Ucet.Substring(3, PolKont.Ucet.Ucet.Length - 3), ""), "")
            retazec = retazec & oddelovac & If(PolKont.Dal <> 0, PolKont.Ucet.Syntetika.Ucet, "")
            retazec = retazec & oddelovac & If(PolKont.Dal <> 0, If(PolKont.Ucet.Ucet.Length > 3, PolKont.Ucet.Ucet.Substring(3, PolKont.Ucet.Ucet.Length - 3), ""), "")

        Else
            ' Without an account, all four account fields are empty whichever side is set.
            retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, "", "")
            retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, "", "")
            retazec = retazec & oddelovac & If(PolKont.Dal <> 0, "", "")
            retazec = retazec & oddelovac & If(PolKont.Dal <> 0, "", "")

        End If

        '5 Hodnota MD	decimal 12.2	Ak existuje
        retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, PolKont.MaDat, PolKont.Dal).ToString("0.00").Replace(",", ".")
        ' Example: MaDat 0, Dal 80.00 and DalCM 0 write 80.00 into both amount fields.
        retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, If(PolKont.MaDatCM <> 0, PolKont.MaDatCM, PolKont.MaDat), If(PolKont.DalCM <> 0, PolKont.DalCM, PolKont.Dal)).ToString("0.00").Replace(",", ".")  ' suma v mene

        '7	Organizacia	max. 80 znakov	Ak existuje
        If PolKont.Ucet IsNot Nothing Then
            ' Postings to 311 or 321 carry the partner name ("firma" when no invoice is linked)
            ' and "S". Postings to 343 and to every other account fill only the third field, each
            ' with its own fixed code.
            If PolKont.Ucet.Syntetika.Ucet = "311" Or PolKont.Ucet.Syntetika.Ucet = "321" Then
                retazec = retazec & oddelovac & If(PolKont.DokladFA Is Nothing, "firma", CType(PolKont.DokladFA, tDokladFenrevelShop).OrganizaciaNazov)
                retazec = retazec & oddelovac & "S"
                retazec = retazec & oddelovac
            ElseIf PolKont.Ucet.Syntetika.Ucet = "343" Then
                retazec = retazec & oddelovac
                retazec = retazec & oddelovac
                retazec = retazec & oddelovac & "02/21A"
            Else
                retazec = retazec & oddelovac
                retazec = retazec & oddelovac
                retazec = retazec & oddelovac & "Osv/01/A"
            End If


        Else
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac
        End If

        '8	Typ zakážky	max.20 znakov	Ak existuje
        '9	Organizácia	max. 40 znakov	Ak existuje
        '10	Projekt	max. 20 znakov	Ak existuje
        '11	Typ projektu	max. 5 znakov	Ak existuje
        '12	Stĺpec	max. 15 znakov	Ak existuje
        '13	Riadok	max. 5 znakov	Ak existuje
        '14	Pohľadávky	max. 10 znakov	Ak existuje
        '15	Záväzky	max. 10 znakov	Ak existuje
        '16	Zamestnanec	max. 10 znakov	Ak existuje
        '17	Dodávatelia	max. 10 znakov	Ak existuje
        '18	Odberatelia	max. 10 znakov	Ak existuje
        '19	Alternativny katalóg MD	max. 15 znakov	Ak existuje
        '20	Alternatívny katalóg DAL	max. 15 znakov	Ak existuje
        retazec = retazec & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac & oddelovac

        'Ucet IDPROD ucet B1
        If PolKont.Ucet IsNot Nothing Then
            ' Postings to 311 or 321, and postings without an account, get "X". Others get B1 for
            ' a debit with a currency amount, B2 for a debit without one and A1 for a credit.
            If PolKont.Ucet.Syntetika.Ucet = "311" Or PolKont.Ucet.Syntetika.Ucet = "321" Then
                retazec = retazec & oddelovac & "X"
            Else
                retazec = retazec & oddelovac & If(PolKont.MaDat <> 0, If(PolKont.MaDatCM <> 0, "B1", "B2"), "A1")
            End If


        Else
            retazec = retazec & oddelovac & "X"
        End If

        Return retazec
    End Function

    ''' <summary>
    ''' Builds the invoice-total posting line for EUD. It leaves the first account pair empty and
    ''' puts the invoice's account into the second pair. It then writes Celkom, the currency total
    ''' (Celkom again when CmCelkom is zero), the organization name and "S".
    ''' </summary>
    Private Function VratOmega_R02EUDFa(Faktura As tDokladPE, oddelovac As String) As String

        Dim retazec As String = "R02"

        '01  Kod hlavnej účtovnej agendy
        retazec = retazec & oddelovac & "0"

        'Analytiaka
        If Faktura.Ucet IsNot Nothing Then
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac & Faktura.Ucet.Syntetika.Ucet
            ' The analytic part is taken the same way as in VratOmega_R02EUD, from the characters
            ' after the first three of the account number.
            retazec = retazec & oddelovac & If(Faktura.Ucet.Ucet.Length > 3, Faktura.Ucet.Ucet.Substring(3, Faktura.Ucet.Ucet.Length - 3), "")
        Else
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac
            retazec = retazec & oddelovac
        End If


        'Suma
        retazec = retazec & oddelovac & Faktura.Celkom.ToString("0.00").Replace(",", ".")

        'SumaCM
        retazec = retazec & oddelovac & If(Faktura.CmCelkom = 0, Faktura.Celkom, Faktura.CmCelkom).ToString("0.00").Replace(",", ".")

        'Organizacia IDPRID
        retazec = retazec & oddelovac & CType(CType(Faktura, tDokladFenrevelShop).Organizacia, tOrganizaciaBase).Nazov

        retazec = retazec & oddelovac & "S"
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac

        '34
        retazec = retazec & oddelovac & If(Faktura.HS IsNot Nothing, Faktura.HS.Cislo, "X")
        ' Without an HS, the number field gets "X" and the name gets "(Nedefinovane)", the same
        ' placeholder pair used by the fixed fields that follow.
        retazec = retazec & oddelovac & If(Faktura.HS IsNot Nothing, Faktura.HS.Nazov, "(Nedefinovane)")
        '36
        retazec = retazec & oddelovac & "X"
        retazec = retazec & oddelovac & "(Nedefinovane)"
        '38
        retazec = retazec & oddelovac & "X"
        retazec = retazec & oddelovac & "(Nedefinovane)"
        '40
        retazec = retazec & oddelovac & "X"
        retazec = retazec & oddelovac & "(Nedefinovane)"

        'Vsetko prazdne
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac

        'IDPROD 
        retazec = retazec & oddelovac & "X"

        'Vsetko prazdne
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac
        retazec = retazec & oddelovac

        'IDALOK kurz 0.0000
        retazec = retazec & oddelovac & "0.0000"

        'IDPACK pocet 0
        retazec = retazec & oddelovac & "0"

        Return retazec
    End Function

#End Region

End Class

End Namespace
