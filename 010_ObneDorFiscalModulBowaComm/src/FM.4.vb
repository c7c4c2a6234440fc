' Turns the fiscal printer's journal text into two semicolon-separated CSV files in the Journal
' folder under CestaHDD, and later checks those files against the day totals.
' UlozDokladyPoslednehoObchodnehoDnaDoCsv reads the journal through _Pegas_getJournalStructZ1 and
' cuts it at ChrW(28) separators into blocks, each closed by a header record. It moves any
' existing files to .old and passes each block to CSVPridajBlocek. CSVPridajBlocek turns sale,
' return, surcharge and discount records into rows of BussinessDayItems.csv, and header and
' day-report records into one row of BussinessDay.csv; the rows are tied by a time-based key.
' CSVJeKonzistentny reads both files back and compares each summary amount with its matching item
' rows, and the grand total with TotalZaDenObrat. CSVVymaz empties both files.
#Region " Imports "
Imports System.IO
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports ObneDor.FiscalModul.BowaComm.MyGeneral
#End Region

Partial Public Class FM

#Region " Enumy "
    ''' <summary>
    ''' Nedefinovany is the first member, so it has value 0, the default for an unassigned variable
    ''' of this type.
    ''' </summary>
    Private Enum eTypTlaciarne
        Nedefinovany
        Pegas
        Pegassino
        SmartPrinter
    End Enum
#End Region

#Region " Properties "
#End Region

#Region " Metody "

    ''' <summary>
    ''' Prida aktualny blocek do nasho CSV formatu
    ''' </summary>
    ''' <param name="Obsah">Zoznam riadkov posledneho blocku, dodane ako jeden string, riadky su oddelene znakom ChrW(28)</param>
    ''' <remarks></remarks>
    Private Sub CSVPridajBlocek(ByVal Obsah As String)

        ' --- Definicia premennych
        Dim Hodiny As FileInfo
        Dim Polozky As FileInfo
        Dim HodinyText As String

        ' Item rows for every record of the block collect here and are written in one call at the
        ' end, after the summary row.
        Dim Polozky_Obsah_pol As String
        Dim Polozky_RefCislo As String

        Dim Paragon_Celk_Uhrn As Double
        Dim Paragon_CisloUZ As Integer
        Dim Paragon_CasUZ As Date

        ' Each Trzba/Vratene/total group below is filled only from a day-report line ending in the
        ' matching letter; a group with no such line is written as 0.00.
        Dim Paragon_Hotovost As Double
        Dim Paragon_Hotovost_Trzba As Double
        Dim Paragon_Hotovost_Vratene As Double

        Dim Paragon_Kartou As Double
        Dim Paragon_Kartou_Trzba As Double
        Dim Paragon_Kartou_Vratene As Double

        Dim Paragon_Sek As Double
        Dim Paragon_Sek_Trzba As Double
        Dim Paragon_Sek_Vratene As Double

        Dim Paragon_Dis As Double
        Dim ParagonTest_Trzba As Double

        ' --- Inicializacia premennych
        Hodiny = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Polozky = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
        HodinyText = ""
        Polozky_Obsah_pol = ""
        Polozky_RefCislo = ""
        Paragon_Celk_Uhrn = 0
        ParagonTest_Trzba = 0
        ' The reference key is built from this initial current time before any record is parsed,
        ' so a header that later replaces Paragon_CasUZ does not change the key; the summary row
        ' and every item row of one call share it.
        Paragon_CasUZ = Now
        Paragon_CisloUZ = 0
        ' --- Reference cislo je datum a cas
        Polozky_RefCislo = CDate(Paragon_CasUZ).ToString("yyyyMMdd_HHmmssfffff")

        ' The caller puts ChrW(28) before every segment, so the first piece is empty and is
        ' skipped as blank.
        For Each radok As String In Obsah.Split(ChrW(28))
            ' Removing LF leaves CR as the only line break inside a record, which the day-report
            ' case splits on.
            radok = radok.Replace(vbLf, "")
            If String.IsNullOrEmpty(radok.Trim(" ")) Then Continue For

            ' The second character selects the record kind and the first is not examined; kinds
            ' not listed here are ignored.
            Select Case radok.Substring(1, 1)
                Case " " : Continue For

                Case "$" ' Paragon
                    ' Keeps the text before the character that precedes ChrW(4), drops the first
                    ' two characters, and splits on single spaces, so runs of spaces give empty
                    ' entries; a record without ChrW(4) makes Substring throw, and the exception
                    ' leaves this method.
                    Dim col As String() = radok.Substring(0, radok.IndexOf(ChrW(4)) - 1).Substring(2).Split(" ")
                    Dim idx As Integer
                    ' Walks the last three entries from the end; idx stops on the last non-empty
                    ' one, or three below the end if all three are empty, so the ReDim drops up to
                    ' three trailing empty entries.
                    For idx = col.Length - 1 To col.Length - 3 Step -1
                        If Not String.IsNullOrEmpty(col(idx)) Then Exit For
                    Next
                    ReDim Preserve col(idx)

                    Dim Polozky_Nazov As String = Polozky_RefCislo
                    Dim Polozky_TypPolozky As String = "PRI"
                    Dim Polozky_Nazovpolozky As String = String.Empty
                    ' Fields are counted from the end. For example, with
                    ' {"1","Chlieb","biely","2.00","A","1.500","3.00","x"} (length 8) the name
                    ' joins indexes 1 to 2 as "Chlieb biely", the quantity is col(3), the rate
                    ' letter col(4), the unit price col(5), the total col(6), and col(7) is
                    ' unused.
                    For idx = 1 To col.Length - 6
                        Polozky_Nazovpolozky &= IIf(String.IsNullOrEmpty(Polozky_Nazovpolozky), "", " ") & col(idx)
                    Next
                    ' Invariant culture means a dot is the decimal separator; a non-numeric field
                    ' throws, and nothing catches it here.
                    Dim Polozky_Mnozstvo As Double = Convert.ToDouble(col(col.Length - 5), System.Globalization.CultureInfo.InvariantCulture)
                    Dim Polozky_JedCena As Double = Convert.ToDouble(col(col.Length - 3), System.Globalization.CultureInfo.InvariantCulture)
                    ' The letter's character code minus &H40 gives the rate number, so A becomes 1
                    ' and B becomes 2.
                    Dim Polozky_DPH As Integer = Convert.ToByte(Convert.ToChar(col(col.Length - 4).Substring(0, 1))) - &H40
                    Dim Polozky_CenaCelk As Double = Convert.ToDouble(col(col.Length - 2), System.Globalization.CultureInfo.InvariantCulture)

                    ' Pridanie do BussinessDayItems.csv
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazov)
                    ' Each item row has seven double-quoted, semicolon-separated fields: key,
                    ' type, name, quantity (F2), unit price (F3), rate number and total (F4), all
                    ' with a dot as the decimal separator.
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_TypPolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazovpolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Mnozstvo.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_JedCena.ToString("F3", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_DPH)
                    Polozky_Obsah_pol &= String.Format("""{0}""", Polozky_CenaCelk.ToString("F4", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= vbNewLine

                ' Return records share the sale layout and trimming; only the type PRIR differs,
                ' and CSVJeKonzistentny subtracts that type.
                Case "%", "(" ' Vratenie
                    Dim col As String() = radok.Substring(0, radok.IndexOf(ChrW(4)) - 1).Substring(2).Split(" ")
                    Dim idx As Integer
                    For idx = col.Length - 1 To col.Length - 3 Step -1
                        If Not String.IsNullOrEmpty(col(idx)) Then Exit For
                    Next
                    ReDim Preserve col(idx)

                    Dim Polozky_Nazov As String = Polozky_RefCislo
                    Dim Polozky_TypPolozky As String = "PRIR"
                    Dim Polozky_Nazovpolozky As String = String.Empty
                    For idx = 1 To col.Length - 6
                        Polozky_Nazovpolozky &= IIf(String.IsNullOrEmpty(Polozky_Nazovpolozky), "", " ") & col(idx)
                    Next
                    Dim Polozky_Mnozstvo As Double = Convert.ToDouble(col(col.Length - 5), System.Globalization.CultureInfo.InvariantCulture)
                    Dim Polozky_JedCena As Double = Convert.ToDouble(col(col.Length - 3), System.Globalization.CultureInfo.InvariantCulture)
                    Dim Polozky_DPH As Integer = Convert.ToByte(Convert.ToChar(col(col.Length - 4).Substring(0, 1))) - &H40
                    ' The value from the sale-total position goes into the last column.
                    Dim Polozky_DPHSadzba As Double = Convert.ToDouble(col(col.Length - 2), System.Globalization.CultureInfo.InvariantCulture)

                    ' Pridanie do BussinessDayItems.csv
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazov)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_TypPolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazovpolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Mnozstvo.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_JedCena.ToString("F3", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_DPH)
                    Polozky_Obsah_pol &= String.Format("""{0}""", Polozky_DPHSadzba.ToString("F4", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= vbNewLine

                Case "&" ' Priplatok
                    ' Surcharge records skip the trailing-empty trim, so the rate letter must be
                    ' the last entry: the name spans col(1) to col(Length-4), col(Length-3) is a
                    ' number, col(Length-2) is the amount and col(Length-1) is the rate letter.
                    Dim col As String() = radok.Substring(0, radok.IndexOf(ChrW(4)) - 1).Substring(2).Split(" ")
                    Dim Polozky_Nazov As String = Polozky_RefCislo
                    ' & binds more loosely than +, so the suffix is the number plus one: 0 gives
                    ' PRIA1 and 1 gives PRIA2, which CSVJeKonzistentny subtracts and adds
                    ' respectively.
                    Dim Polozky_TypPolozky As String = "PRIA" & CDbl(col(col.Length - 3)) + 1
                    Dim Polozky_Nazovpolozky As String = String.Empty
                    For idx As Integer = 1 To col.Length - 4
                        Polozky_Nazovpolozky &= IIf(String.IsNullOrEmpty(Polozky_Nazovpolozky), "", " ") & col(idx)
                    Next
                    Dim Polozky_JedCena As Double = Convert.ToDouble(col(col.Length - 2), System.Globalization.CultureInfo.InvariantCulture)
                    Dim Polozky_DPH As Integer = Convert.ToByte(Convert.ToChar(col(col.Length - 1).Substring(0, 1))) - &H40

                    ' Pridanie do BussinessDayItems.csv
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazov)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_TypPolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazovpolozky)
                    ' The amount is written in the quantity column, a constant 1.000 in the
                    ' unit-price column, and the amount again as the total.
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_JedCena.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", CInt(1).ToString("F3", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_DPH)
                    Polozky_Obsah_pol &= String.Format("""{0}""", Polozky_JedCena.ToString("F4", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= vbNewLine

                ' Discount records use the sale layout and trimming with type PRIV, which
                ' CSVJeKonzistentny subtracts.
                Case "-" ' Zlava + priplatok
                    Dim col As String() = radok.Substring(0, radok.IndexOf(ChrW(4)) - 1).Substring(2).Split(" ")
                    Dim idx As Integer
                    For idx = col.Length - 1 To col.Length - 3 Step -1
                        If Not String.IsNullOrEmpty(col(idx)) Then Exit For
                    Next
                    ReDim Preserve col(idx)

                    Dim Polozky_Nazov As String = Polozky_RefCislo
                    Dim Polozky_TypPolozky As String = "PRIV"
                    Dim Polozky_Nazovpolozky As String = String.Empty
                    For idx1 As Integer = 1 To col.Length - 6
                        Polozky_Nazovpolozky &= IIf(String.IsNullOrEmpty(Polozky_Nazovpolozky), "", " ") & col(idx1)
                    Next
                    Dim Polozky_Mnozstvo As Double = Convert.ToDouble(col(col.Length - 5), System.Globalization.CultureInfo.InvariantCulture)
                    Dim Polozky_JedCena As Double = Convert.ToDouble(col(col.Length - 3), System.Globalization.CultureInfo.InvariantCulture)
                    Dim Polozky_DPH As Integer = Convert.ToByte(Convert.ToChar(col(col.Length - 4).Substring(0, 1))) - &H40
                    Dim Polozky_CenaCelk As Double = Convert.ToDouble(col(col.Length - 2), System.Globalization.CultureInfo.InvariantCulture)

                    ' Pridanie do BussinessDayItems.csv
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazov)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_TypPolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Nazovpolozky)
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_Mnozstvo.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_JedCena.ToString("F3", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= String.Format("""{0}"";", Polozky_DPH)
                    Polozky_Obsah_pol &= String.Format("""{0}""", Polozky_CenaCelk.ToString("F4", System.Globalization.CultureInfo.InvariantCulture))
                    Polozky_Obsah_pol &= vbNewLine

                Case "0" ' Udaje z denneho prebehu
                    ' Inside a day-report record, lines are split on CR, and only lines containing
                    ' KLDA contribute values.
                    Dim col As String() = radok.Replace(vbLf, "").Split(Chr(13))
                    For Each col1 As String In col
                        If col1.Contains("KLDA") Then
                            If col1.Contains("CELK") Then
                                ' --- Celkova trzba
                                Try
                                    ' Reads two 11-character fixed-width fields at positions 12–22
                                    ' and 28–38 and adds them; for example, 100.00 and 5.50 give
                                    ' 105.50. A shorter line or a non-number zeroes both totals.
                                    Paragon_Celk_Uhrn = Convert.ToDouble(col1.Substring(12, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture) +
                                                        Convert.ToDouble(col1.Substring(28, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                    ' The test amount is the same value as the Z-report total;
                                    ' CSVJeKonzistentny compares the test amount, summary field 3.
                                    ParagonTest_Trzba = Paragon_Celk_Uhrn
                                Catch ex As Exception
                                    Paragon_Celk_Uhrn = 0
                                    ParagonTest_Trzba = 0
                                End Try
                            Else
                                ' The last character picks the group: A fills Kartou, B Hotovost,
                                ' C Sek. In each group the second field becomes Trzba, the first
                                ' Vratene, and their sum the group total. Any other letter sets
                                ' only Dis, from the first field.
                                Select Case col1.Substring(col1.Length - 1, 1)
                                    Case "A" ' DPH-A
                                        Try
                                            Paragon_Kartou_Trzba = Convert.ToDouble(col1.Substring(28, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                            Paragon_Kartou_Vratene = Convert.ToDouble(col1.Substring(12, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                            Paragon_Kartou = Paragon_Kartou_Vratene + Paragon_Kartou_Trzba
                                        Catch ex As Exception
                                            Paragon_Kartou_Trzba = 0
                                            Paragon_Kartou_Vratene = 0
                                            Paragon_Kartou = 0
                                        End Try

                                    Case "B" ' DPH-B
                                        Try
                                            Paragon_Hotovost_Trzba = Convert.ToDouble(col1.Substring(28, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                            Paragon_Hotovost_Vratene = Convert.ToDouble(col1.Substring(12, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                            Paragon_Hotovost = Paragon_Hotovost_Vratene + Paragon_Hotovost_Trzba
                                        Catch ex As Exception
                                            Paragon_Hotovost_Trzba = 0
                                            Paragon_Hotovost_Vratene = 0
                                            Paragon_Hotovost = 0
                                        End Try

                                    Case "C" ' DPH-C
                                        Try
                                            Paragon_Sek_Trzba = Convert.ToDouble(col1.Substring(28, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                            Paragon_Sek_Vratene = Convert.ToDouble(col1.Substring(12, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                            Paragon_Sek = Paragon_Sek_Vratene + Paragon_Sek_Trzba
                                        Catch ex As Exception
                                            Paragon_Sek_Trzba = 0
                                            Paragon_Sek_Vratene = 0
                                            Paragon_Sek = 0
                                        End Try

                                    Case Else ' Disk canc
                                        Try
                                            Paragon_Dis = Convert.ToDouble(col1.Substring(12, 11).Trim(), System.Globalization.CultureInfo.InvariantCulture)
                                        Catch ex As Exception
                                            Paragon_Dis = 0
                                        End Try
                                End Select
                            End If
                        End If
                    Next

                Case """" ' Hlavicka
                    ' --- Datum a cas Z-Prebehu
                    Try
                        ' The marker Č. Ú/Z: anchors both values. The 16 characters starting 18
                        ' before it hold the date as dd/MM/yyyy HH:mm. If the marker is missing,
                        ' IndexOf gives -1, Substring throws, and the time falls back to Now.
                        Paragon_CasUZ = Date.ParseExact(radok.Substring(radok.IndexOf("Č. Ú/Z:") - 18, 16), "dd/MM/yyyy HH:mm", System.Globalization.CultureInfo.InvariantCulture)
                    Catch ex As Exception
                        Paragon_CasUZ = Now
                    End Try

                    ' --- Poradove cislo Z-prebehu
                    Try
                        ' The five characters right after the seven-character marker are the
                        ' sequence number; any failure gives 0.
                        Paragon_CisloUZ = Convert.ToInt32(radok.Substring(radok.IndexOf("Č. Ú/Z:") + 7, 5), Globalization.CultureInfo.InvariantCulture)
                    Catch ex As Exception
                        Paragon_CisloUZ = 0
                    End Try
            End Select
        Next

        ' Pridanie do BussinessDay.csv
        HodinyText &= String.Format("""{0}"";""{1}"";""{2}"";", Paragon_CasUZ.ToString(Globalization.CultureInfo.InvariantCulture),
                                                                Paragon_CisloUZ,
                                                                Me.Paragon_CisloDU)

        ' The summary row has sixteen fields, and CSVJeKonzistentny reads index 3 (the test
        ' amount) and index 15 (the key), so these positions must stay fixed.
        HodinyText &= String.Format("""{0}"";", ParagonTest_Trzba.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))           'Tržba testovací
        HodinyText &= String.Format("""{0}"";", Paragon_Celk_Uhrn.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))          'Tržba zo Z-prebehu
        HodinyText &= String.Format("""{0}"";", Paragon_Kartou.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))              'Kartou
        HodinyText &= String.Format("""{0}"";", Paragon_Kartou_Vratene.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))       'Kartou (break
        HodinyText &= String.Format("""{0}"";", Paragon_Kartou_Trzba.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))         'Kartou (break
        HodinyText &= String.Format("""{0}"";", Paragon_Hotovost.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))             'Hotovost
        HodinyText &= String.Format("""{0}"";", Paragon_Hotovost_Vratene.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))      'Hotovost (break
        HodinyText &= String.Format("""{0}"";", Paragon_Hotovost_Trzba.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))        'Hotovost (break
        HodinyText &= String.Format("""{0}"";", Paragon_Sek.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))                 'Ostatne
        HodinyText &= String.Format("""{0}"";", Paragon_Sek_Vratene.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))          'Ostatne (break
        HodinyText &= String.Format("""{0}"";", Paragon_Sek_Trzba.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))            'Ostatne (break
        HodinyText &= String.Format("""{0}"";", Paragon_Dis.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))                 'Disk. canc.
        HodinyText &= String.Format("""{0}""", Polozky_RefCislo)                                                                               'Item fk
        HodinyText &= vbNewLine

        ' --- Ulozenie prepracovaneho obsahu Z-prebehu do suborov
        Ostatne.StrToFile(HodinyText, Hodiny.FullName, True)
        ' Both writes pass True, while CSVVymaz passes False with empty text; one call here adds
        ' one summary row plus all of its item rows.
        Ostatne.StrToFile(Polozky_Obsah_pol, Polozky.FullName, True)

    End Sub

    ''' <summary>
    ''' Vyprazdni CSV subory
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CSVVymaz()

        ' --- Definicia premennych
        Dim Hodiny As FileInfo
        Dim Polozky As FileInfo

        ' --- Inicializacia premennych
        Hodiny = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Polozky = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))

        ' --- Vymazanie CSV suborov
        Ostatne.StrToFile("", Hodiny.FullName, False)
        ' Writing empty text with False is how both files are emptied; the paths match those used
        ' by the other routines.
        Ostatne.StrToFile("", Polozky.FullName, False)

    End Sub

    ''' <summary>
    ''' Zisti, ci su data ulozene v CSV konzistentne a zmysluplne
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' Zatial kontroluje iba to, ci sa sucty konkretnych dni rovnaju nasej sume zo z-prebehov
    ''' </remarks>
    Public Function CSVJeKonzistentny() As Boolean

        ' --- Definicia premennych
        Dim suborCas As FileInfo            ' CSV typu casovej osi
        Dim suborPolozky As FileInfo        ' CSV s polozkovym rozpisom
        Dim sumaZDen As Double
        Dim sumaZDenPolozky As Double
        Dim sumaZDenPolozky_Paragony As Double
        Dim blockyCas() As String           ' Riadky lisiace sa blocky konkretneho dna
        Dim blockyPolozky() As String       ' Riadky obsahujuce polozkove vypisy
        Dim tmpKlic As String
        Dim tmpKlicPolozky As String
        Dim tmpTyp As String
        Dim nebolaCitanieSuborov As Boolean

        ' --- Inicializacia premennych
        suborCas = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        suborPolozky = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
        sumaZDen = 0
        sumaZDenPolozky = 0
        sumaZDenPolozky_Paragony = 0
        ' The arrays start with one empty element and are replaced by the file lines before they
        ' are scanned.
        blockyCas = {""}
        blockyPolozky = {""}
        tmpKlic = ""
        tmpKlicPolozky = ""
        tmpTyp = ""
        nebolaCitanieSuborov = False

        ' --- Nie je tlaciaren - preskoc process
        If Not Me.OK Then Return False

        ' --- Existuju subory s udajmi?
        If Not suborCas.Exists Or Not suborPolozky.Exists Then Return False

        ' --- Precitanie obsahu suborov
        Try
            ' A read error in either file becomes a False result instead of an exception.
            blockyCas = File.ReadAllLines(suborCas.FullName)                ' Blocky s udajmi o zdennych prebehoch
            blockyPolozky = File.ReadAllLines(suborPolozky.FullName)        ' Zo vsetkych blockov potrebujeme len PRI, PRIA, PRIR, PRIV
        Catch ex As Exception
            nebolaCitanieSuborov = True
        End Try

        ' --- Overenie ci bolo precitane vsetko
        If nebolaCitanieSuborov Then Return False

        ' --- Pocet Z-prebehov je pocet blockov v subore
        If blockyCas.Length <> TotalZaDenPocetBlockov() Then Return False

        ' --- Kontrola postupne po sebe iducich blockov
        For Each blockCas As String In blockyCas

            ' --- Precitanie sumy z Z-prebehu
            Try
                ' A summary row that fails to parse counts as amount 0 with no key, so its item
                ' rows are not looked up.
                sumaZDen = Convert.ToDouble(blockCas.Split(";")(3).Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)
                tmpKlic = blockCas.Split(";")(15).Replace("""", "")
            Catch ex As Exception
                sumaZDen = 0
                tmpKlic = ""
            End Try

            ' --- Polozkovy rozpis ma iba polozka s klucom
            If Not String.IsNullOrEmpty(tmpKlic) Then

                ' --- Vynulovat buffer
                sumaZDenPolozky = 0

                ' --- Prechod celym CSV suborom s podrobnostami
                For Each blockPolozky As String In blockyPolozky

                    ' --- Kluc blocku a typ radky
                    tmpKlicPolozky = blockPolozky.Split(";")(0).Replace("""", "")
                    ' For each summary row the whole item file is scanned, and rows are matched on
                    ' field 0 against the summary key.
                    tmpTyp = blockPolozky.Split(";")(1).Replace("""", "")

                    ' --- Ak sme nasli svoj Z-prebeh
                    If tmpKlic.Equals(tmpKlicPolozky) Then

                        ' --- Podla typu riadku
                        Try
                            ' The match uses field 3 whatever the type; a value that does not
                            ' parse leaves the running total unchanged.
                            Select Case tmpTyp

                                ' Types in this list add field 3, types in the next list subtract
                                ' it, and any other type is ignored.
                                Case "PRI", "PRIRV", "PRIAV1", "PRIA2"
                                    sumaZDenPolozky += Convert.ToDouble(blockPolozky.Split(";")(3).Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)

                                Case "PRIV", "PRIR", "PRIA1", "PRIAV2"
                                    sumaZDenPolozky -= Convert.ToDouble(blockPolozky.Split(";")(3).Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)

                            End Select
                        Catch ex As Exception
                            sumaZDenPolozky += 0
                        End Try
                    End If
                Next

            End If

            ' --- Porovnanie sumy z riadku
            If sumaZDen <> sumaZDenPolozky Then Return False

            ' --- Spocitavanie
            sumaZDenPolozky_Paragony += sumaZDen
        Next

        ' --- Ak sa vsetky zdenne sumy rovnaju, kontroluj aj celkovu sumu
        If Ostatne.Round(sumaZDenPolozky_Paragony, 2) <> Ostatne.Round(Me.TotalZaDenObrat(), 2) Then Return False

        ' --- Inak vsetko ok
        Return True

    End Function

    ''' <summary>
    ''' Ulozi vsetky doklady posledneho obchodneho dna do dvoch CSV suborov (Bussiness day a buss. day items).
    ''' Doterajsie subory sa premenuju na .old.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UlozDokladyPoslednehoObchodnehoDnaDoCsv() As Boolean

        ' --- Definicia premennych
        Dim fiskNaVystupe As Integer
        Dim typUlohy As String
        Dim suborCas As FileInfo            ' Journal\BussinessDay.csv
        Dim suborPol As FileInfo            ' Journal\BussinessDayItems.csv
        Dim polLast As Integer              ' Posledna polozka fiskalnej pamate
        Dim polInterval As String()         ' Udaje o intervale
        Dim jnObsah As String               ' Poziskany obsah
        Dim prvyBlocek As Boolean           ' Prvy spracuvany blocek, slúži k premazaniu suborov
        Dim tmpCh As String

        ' --- Inicializacia premennych
        typUlohy = "U"
        suborCas = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        suborPol = New FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
        polLast = 0

        ' --- Zistenie si fiskalnej pamate
        Try
            ' When E11 returns three parts, the middle one is used as both ends of the journal
            ' range requested below; any other shape or an error leaves 0.
            polInterval = GetVariable("E11")
            If Not polInterval Is Nothing AndAlso polInterval.Length = 3 Then polLast = Convert.ToInt32(polInterval(1))
        Catch ex As Exception
        End Try

        ' --- Vyprazdni premennu
        tmpCh = New [String](ChrW(0), &H3D090)
        ' --- Precitanie jurnala
        Try
            ' tmpCh goes in with its own length and is read afterwards as the journal text.
            fiskNaVystupe = _Pegas_getJournalStructZ1(Me.prp_deviceNumber, typUlohy, polLast, polLast, tmpCh, tmpCh.Length)
            ' A nonzero result is reported through GetFiscalPrinterError and returns False before
            ' any CSV file is touched.
            If fiskNaVystupe <> 0 Then
                MBx("Nie je možné načítať žurnál posledného obchodného dňa z fiškálnej tlačiarne. - Error: {0}", GetFiscalPrinterError(fiskNaVystupe), "")
                Return False
            End If
        Catch ex As Exception
            MBx("Nie je možné načítať žurnál posledného obchodného dňa z fiškálnej tlačiarne. - Exception: {0}", ex.Message, "")
            Return False
        End Try

        ' --- Vlozenie do upravenej premennej
        tmpCh = tmpCh.TrimEnd
        prvyBlocek = True
        ' Segments collect in jnObsah, each prefixed again with ChrW(28), until a segment whose
        ' second character is a double quote (the header kind CSVPridajBlocek parses). That header
        ' closes the block, so a block holds everything since the previous header plus the header.
        ' NUL characters are turned into spaces before the block is handed over. Segments after
        ' the last header are not written.
        jnObsah = String.Empty

        ' --- Rozparsovanie blockov na jednotlive riadky
        For Each radok As String In tmpCh.Split(ChrW(28))

            ' --- Postupne skladanie
            jnObsah &= ChrW(28) & radok

            ' --- Ak to bol Z-blocek, uloz to do csv
            If radok.Length > 2 AndAlso radok.Substring(1, 1) = Chr(34) Then

                ' --- Ak ide o prvy paragon/blocek, odlozit povodne subory
                If prvyBlocek Then

                    ' --- Ak existuje BussinessDay.csv premenujeme ho na .old
                    Try
                        ' The old files are moved only when the first header arrives, so a journal
                        ' without one leaves them in place and still returns True. An existing
                        ' .old is deleted first because RenameFile fails when the target exists,
                        ' and RenameFile takes a bare name, hence .Name.
                        If My.Computer.FileSystem.FileExists(suborCas.FullName) Then
                            If My.Computer.FileSystem.FileExists(suborCas.FullName & ".old") Then My.Computer.FileSystem.DeleteFile(suborCas.FullName & ".old")
                            My.Computer.FileSystem.RenameFile(suborCas.FullName, suborCas.Name & ".old")
                        End If
                    Catch ex As Exception
                        Return False
                    End Try

                    ' --- Ak existuje BussinessDayItems.csv premenujeme ho na .old
                    Try
                        ' If this step fails, False is returned even though BussinessDay.csv may
                        ' already have been renamed.
                        If My.Computer.FileSystem.FileExists(suborPol.FullName) Then
                            If My.Computer.FileSystem.FileExists(suborPol.FullName & ".old") Then My.Computer.FileSystem.DeleteFile(suborPol.FullName & ".old")
                            My.Computer.FileSystem.RenameFile(suborPol.FullName, suborPol.Name & ".old")
                        End If
                    Catch ex As Exception
                        Return False
                    End Try

                    ' --- Uz len pridavaj
                    prvyBlocek = False

                End If

                ' --- Prerob a uloz
                CSVPridajBlocek(jnObsah.Replace(Chr(0), Chr(32)))

                ' --- Vymaz premennu
                jnObsah = String.Empty

            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Spravi uzavierku v zadanom casovom intervale a vypise ju do noveho suboru
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' Nie je implementovane, vzdy vrati False
    ''' </remarks>
    Public Function UzavierkaIntervalovaSubor(ByVal RokOd As Integer, ByVal MesiacOd As Integer, ByVal DenOd As Integer, ByVal RokDo As Integer, ByVal MesiacDo As Integer, ByVal DenDo As Integer, ByVal AjVytlacit As Boolean, ByRef Obsah As String, ByRef Subor As FileInfo) As Boolean
        ' Obsah and Subor keep whatever values the caller passed in.
        MBv("Nie je implementované!", "", "")
        Return False
    End Function

    ''' <summary>
    ''' Returns True without contacting the printer, so the result says nothing about the
    ''' connection.
    ''' </summary>
    Public Function TestKomunikacie() As Boolean

        Return True

    End Function
#End Region

End Class
