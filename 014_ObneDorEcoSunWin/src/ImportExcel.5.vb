' Imports case records from a spreadsheet into the database, row by row, using a sheet and column
' layout described by XML configuration nodes under ImportXLS/Pripad. One mode creates new cases
' and attaches the organizations in columns Klient1 to Klient6 as linked organizations. The other
' mode only revisits cases that already exist and attaches those columns as counterparties.
' Referenced organizations, users, categories and states are resolved by name through
' DatoveFunkcieEcosun within one shared unit of work, which is committed after each row. Option
' Compare Text makes string comparisons with = in this file case-insensitive.
Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcel
    Inherits ImportXlsDX

#Region " || Import XLS do XpoOBJ - Konštalcky, hotelový sklad   |||||||||||||||||||||||||||||||||||||||"
#Region " || Pripady                   ---------------------------"
    ''' <summary>
    ''' The Typ argument picks the mode. With Klient, a row whose case number already exists is
    ''' skipped and a new tPripad is created otherwise. With Protistrana, a row whose case does not
    ''' exist is skipped and the existing case is updated. PocetTotal, passed to KoniecLogSubor,
    ''' counts only rows that reach the commit.
    ''' </summary>
    Private Sub ImportXlsSpisyKlientiProtistrany(openFileDialog As OpenFileDialog, Typ As eSpisTyp)

        ' NazovSpisu is used only in the confirmation prompt. Enum values other than the two
        ' handled leave it empty.
        Dim NazovSpisu As String = String.Empty
        Select Case Typ
            Case eSpisTyp.Klient : NazovSpisu = "klienti"
            Case eSpisTyp.Protistrana : NazovSpisu = "protistrany"
        End Select

        ' Set inside the loop from Typ, and stamped as TypSO on every link record the row creates.
        Dim TypSuvisiacejOrganizacie As tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie

        ' If the user declines, nothing is read and no log file is prepared.
        If Info.Yn(String.Format("Importovať Spisy - {0} zo súboru: {1}?", NazovSpisu, openFileDialog.FileName)) = False Then Exit Sub

        ' Every setting and column name below is read from child nodes of this path in xDoc, so
        ' the sheet layout is changed in the XML and not here.
        Dim ZakladXML As String = "ImportXLS/Pripady/"
        Dim StlpceXML As String = String.Format("{0}Stlpce/", ZakladXML)

        ' When SetSheet returns False the method ends before the log file is prepared, so there is
        ' nothing to close.
        If SetSheet(openFileDialog, ZakladXML, False) = False Then Exit Sub
        PripravLogSubor()

        Dim PocetTotal As Integer = 0 'iniciácia počtov správne uložených viet
        ' CInt throws if the configured node is missing or not numeric, which stops the import
        ' before any row is processed.
        Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, ZakladXML, "MaxPocetZaznamov"))
        Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, ZakladXML, "PrvyRiadokDat"))

        Dim PocetRiadkov As Integer = SheetPocetRiadkov()
        Dim MAXriadok As Integer

        'Z XML Uzla Stlpce si načítam mená stľpcov
        Dim Cislo As String = GetNodeValue(xDoc, StlpceXML, "Cislo")
        Dim Popis As String = GetNodeValue(xDoc, StlpceXML, "Popis")
        Dim Popis2 As String = GetNodeValue(xDoc, StlpceXML, "Popis2")
        Dim Poznamka As String = GetNodeValue(xDoc, StlpceXML, "Poznamka")
        Dim NazovOrganizacie As String = GetNodeValue(xDoc, StlpceXML, "NazovOrganizacie")
        Dim Zodpovedny As String = GetNodeValue(xDoc, StlpceXML, "Zodpovedny")
        Dim Datum As String = GetNodeValue(xDoc, StlpceXML, "Datum")
        Dim DatumOtvorenia As String = GetNodeValue(xDoc, StlpceXML, "DatumOtvorenia")
        Dim DatumUzavretia As String = GetNodeValue(xDoc, StlpceXML, "DatumUzavretia")
        Dim Termin As String = GetNodeValue(xDoc, StlpceXML, "Termin")
        Dim Dokoncene As String = GetNodeValue(xDoc, StlpceXML, "Dokoncene")
        Dim HotovePercent As String = GetNodeValue(xDoc, StlpceXML, "HotovePercent")
        Dim Kategoria As String = GetNodeValue(xDoc, StlpceXML, "Kategoria")
        Dim Kategoria2 As String = GetNodeValue(xDoc, StlpceXML, "Kategoria2")
        Dim Miesto As String = GetNodeValue(xDoc, StlpceXML, "Miesto")
        Dim Prevadzka As String = GetNodeValue(xDoc, StlpceXML, "Prevadzka")
        Dim Partner As String = GetNodeValue(xDoc, StlpceXML, "Partner")
        Dim Naklady As String = GetNodeValue(xDoc, StlpceXML, "Naklady")
        Dim Vynosy As String = GetNodeValue(xDoc, StlpceXML, "Vynosy")
        Dim Osoba As String = GetNodeValue(xDoc, StlpceXML, "Osoba")
        Dim StlpecPripad As String = GetNodeValue(xDoc, StlpceXML, "Pripad")
        Dim Stav As String = GetNodeValue(xDoc, StlpceXML, "Stav")

        Dim Klient1 As String = GetNodeValue(xDoc, StlpceXML, "Klient1")
        Dim Klient2 As String = GetNodeValue(xDoc, StlpceXML, "Klient2")
        Dim Klient3 As String = GetNodeValue(xDoc, StlpceXML, "Klient3")
        Dim Klient4 As String = GetNodeValue(xDoc, StlpceXML, "Klient4")
        Dim Klient5 As String = GetNodeValue(xDoc, StlpceXML, "Klient5")
        Dim Klient6 As String = GetNodeValue(xDoc, StlpceXML, "Klient6")

        Dim CisloTXT As String
        Dim PopisTXT As String
        Dim Popis2TXT As String
        Dim PoznamkaTXT As String
        Dim NazovOrganizacieTXT As String
        Dim ZodpovednyTXT As String
        Dim DatumTXT As String
        Dim DatumOtvoreniaTXT As String
        Dim DatumUzavretiaTXT As String
        Dim TerminTXT As String
        Dim DokonceneTXT As String
        Dim HotovePercentTXT As String
        Dim KategoriaTXT As String
        Dim Kategoria2TXT As String
        Dim MiestoTXT As String
        Dim PrevadzkaTXT As String
        Dim PartnerTXT As String
        Dim NakladyTXT As String
        Dim VynosyTXT As String
        Dim OsobaTXT As String
        Dim PripadTXT As String
        Dim StavTXT As String
        Dim Klient1TXT As String
        Dim Klient2TXT As String
        Dim Klient3TXT As String
        Dim Klient4TXT As String
        Dim Klient5TXT As String
        Dim Klient6TXT As String


        'NAinicializujem RichTextBox pre Poznámku
        Dim rtf = New RichTextBox

        ' One unit of work serves the whole import, so objects created or found in earlier rows
        ' stay in this session. Because it is committed per row, rows already processed remain
        ' stored if a later row throws.
        Dim session As New UnitOfWorkEcoSun(oAplikaciaData)
        session.WriteLog = False

        ' The loop below is inclusive, so this caps the rows read. With PrvyRiadokDat 2,
        ' MaxPocetZaznamov 500 and PocetRiadkov 1200, MAXriadok is 502, and rows 2 to 502 are
        ' processed (501 rows). With PocetRiadkov 300 it is 300.
        If PrvyRiadokDat + MaxPocetZaznamov < PocetRiadkov Then
            MAXriadok = PrvyRiadokDat + MaxPocetZaznamov
        Else
            MAXriadok = PocetRiadkov
        End If

        ' The progress maximum is the last row index and not the row count, matching the row index
        ' that SplashUpdate reports as the position.
        AplikaciaWin.SplashInit(MAXriadok, MLString.ml_string(2308, "Import dát z Excelu"), "Prípady", String.Empty, True, False)
        For PocetLopy As Integer = PrvyRiadokDat To MAXriadok
            '1. Z Buň si načitam Hodnoty
            CisloTXT = GetCellValue(Sheet, PocetLopy, Cislo)
            ' Only a Nothing cell gets a generated number. For row 7 this gives "ID-0007". An
            ' empty string is kept as it is.
            If CisloTXT Is Nothing Then CisloTXT = String.Format("ID-{0}", Right("0000" & PocetLopy.ToString, 4))
            PopisTXT = GetCellValue(Sheet, PocetLopy, Popis)
            Popis2TXT = GetCellValue(Sheet, PocetLopy, Popis2)
            PoznamkaTXT = GetCellValue(Sheet, PocetLopy, Poznamka)
            NazovOrganizacieTXT = GetCellValue(Sheet, PocetLopy, NazovOrganizacie)
            ZodpovednyTXT = GetCellValue(Sheet, PocetLopy, Zodpovedny)
            DatumTXT = GetCellValue(Sheet, PocetLopy, Datum)
            DatumOtvoreniaTXT = GetCellValue(Sheet, PocetLopy, DatumOtvorenia)
            DatumUzavretiaTXT = GetCellValue(Sheet, PocetLopy, DatumUzavretia)
            TerminTXT = GetCellValue(Sheet, PocetLopy, Termin)
            DokonceneTXT = GetCellValue(Sheet, PocetLopy, Dokoncene)
            HotovePercentTXT = GetCellValue(Sheet, PocetLopy, HotovePercent)
            KategoriaTXT = GetCellValue(Sheet, PocetLopy, Kategoria)
            Kategoria2TXT = GetCellValue(Sheet, PocetLopy, Kategoria2)
            MiestoTXT = GetCellValue(Sheet, PocetLopy, Miesto)
            PrevadzkaTXT = GetCellValue(Sheet, PocetLopy, Prevadzka)
            PartnerTXT = GetCellValue(Sheet, PocetLopy, Partner)
            NakladyTXT = GetCellValue(Sheet, PocetLopy, Naklady)
            VynosyTXT = GetCellValue(Sheet, PocetLopy, Vynosy)
            OsobaTXT = GetCellValue(Sheet, PocetLopy, Osoba)
            PripadTXT = GetCellValue(Sheet, PocetLopy, StlpecPripad)
            StavTXT = GetCellValue(Sheet, PocetLopy, Stav)
            Klient1TXT = GetCellValue(Sheet, PocetLopy, Klient1)
            Klient2TXT = GetCellValue(Sheet, PocetLopy, Klient2)
            Klient3TXT = GetCellValue(Sheet, PocetLopy, Klient3)
            Klient4TXT = GetCellValue(Sheet, PocetLopy, Klient4)
            Klient5TXT = GetCellValue(Sheet, PocetLopy, Klient5)
            Klient6TXT = GetCellValue(Sheet, PocetLopy, Klient6)

            '2. V prípade Klienta treba skontrolovat či už KLIENT  údaje v databáze nie sú - ak áno nepokračujem
            'POJEM KLIENT - treba chápať ako organizácie - predmet dokumentov/spisov etc.
            Dim Pripad As tPripad = Nothing
            ' Reused for each of the up to six link records a row may create. Each assignment
            ' starts a new object, so earlier links are not overwritten.
            Dim SvisiacaOrganizacia As tSuvisiacaOrganizacia = Nothing

            ' The number is truncated to the Cislo field size, as it is when stored below, so a
            ' second import of the same sheet finds the records the first import created.
            Pripad = session.FindObject(Of tPripad)(CriteriaOperator.Parse("Cislo = ?", Left(CisloTXT, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Cislo", False))))
            If Typ = eSpisTyp.Klient Then
                ' Skipping existing cases keeps a repeated client import from creating duplicates.
                If Not Pripad Is Nothing Then Continue For
                Pripad = New tPripad(session)
                TypSuvisiacejOrganizacie = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Klient
            End If

            If Typ = eSpisTyp.Protistrana Then
                ' A counterparty row can only attach to a case that is already stored, typically
                ' from an earlier import in Klient mode.
                If Pripad Is Nothing Then Continue For
                TypSuvisiacejOrganizacie = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Protistrana
            End If

            ' Set in both modes, so a counterparty import also resets the type of the case it
            ' touches.
            Pripad.Typ = eTypPripadu.Klient
            Pripad.Cislo = Left(CisloTXT, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Cislo", False))

            ' Empty cells leave the current value untouched, which matters in Protistrana mode
            ' where the case already has data.
            If Not String.IsNullOrEmpty(PopisTXT) Then Pripad.Popis = Left(PopisTXT, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Popis", False))
            If Not String.IsNullOrEmpty(Popis2TXT) Then Pripad.Popis2 = Left(Popis2TXT, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Popis2", False))
            ' The truncated name is kept in NazovOrganizacieTXT because the Klient1 check below
            ' compares against it.
            If Not String.IsNullOrEmpty(NazovOrganizacieTXT) Then
                NazovOrganizacieTXT = Left(NazovOrganizacieTXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                Pripad.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(NazovOrganizacieTXT, session, True)
            End If

            If Not String.IsNullOrEmpty(Klient1TXT) Then
                Klient1TXT = Left(Klient1TXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                SvisiacaOrganizacia = New tSuvisiacaOrganizacia(session)
                ' When the case organization is a new record and has the same name as Klient1
                ' (compared case-insensitively, both truncated to the same size), the same
                ' in-memory object is reused instead of resolving the name a second time.
                If Not Pripad.Organizacia Is Nothing AndAlso Pripad.Organizacia.NovyZaznam AndAlso NazovOrganizacieTXT = Klient1TXT Then

                    SvisiacaOrganizacia.Organizacia = Pripad.Organizacia
                Else
                    SvisiacaOrganizacia.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(Klient1TXT, session, True)
                End If
                SvisiacaOrganizacia.TypSO = TypSuvisiacejOrganizacie
                SvisiacaOrganizacia.Projekt = Pripad
            End If
            ' Klient2 to Klient6 always resolve their organization by name, without the reuse
            ' check done for Klient1.
            If Not String.IsNullOrEmpty(Klient2TXT) Then
                Klient2TXT = Left(Klient2TXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                SvisiacaOrganizacia = New tSuvisiacaOrganizacia(session)
                SvisiacaOrganizacia.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(Klient2TXT, session, True)
                SvisiacaOrganizacia.TypSO = TypSuvisiacejOrganizacie
                SvisiacaOrganizacia.Projekt = Pripad
            End If
            If Not String.IsNullOrEmpty(Klient3TXT) Then
                Klient3TXT = Left(Klient3TXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                SvisiacaOrganizacia = New tSuvisiacaOrganizacia(session)
                SvisiacaOrganizacia.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(Klient3TXT, session, True)
                SvisiacaOrganizacia.TypSO = TypSuvisiacejOrganizacie
                SvisiacaOrganizacia.Projekt = Pripad
            End If
            If Not String.IsNullOrEmpty(Klient4TXT) Then
                Klient4TXT = Left(Klient4TXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                SvisiacaOrganizacia = New tSuvisiacaOrganizacia(session)
                SvisiacaOrganizacia.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(Klient4TXT, session, True)
                SvisiacaOrganizacia.TypSO = TypSuvisiacejOrganizacie
                SvisiacaOrganizacia.Projekt = Pripad
            End If
            If Not String.IsNullOrEmpty(Klient5TXT) Then
                Klient5TXT = Left(Klient5TXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                SvisiacaOrganizacia = New tSuvisiacaOrganizacia(session)
                SvisiacaOrganizacia.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(Klient5TXT, session, True)
                SvisiacaOrganizacia.TypSO = TypSuvisiacejOrganizacie
                SvisiacaOrganizacia.Projekt = Pripad
            End If
            If Not String.IsNullOrEmpty(Klient6TXT) Then
                Klient6TXT = Left(Klient6TXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                SvisiacaOrganizacia = New tSuvisiacaOrganizacia(session)
                SvisiacaOrganizacia.Organizacia = DatoveFunkcieEcosun.GetOrganizaciaByNazov(Klient6TXT, session, True)
                SvisiacaOrganizacia.TypSO = TypSuvisiacejOrganizacie
                SvisiacaOrganizacia.Projekt = Pripad
            End If


            If Not String.IsNullOrEmpty(ZodpovednyTXT) Then
                ' Truncated to the LoginMeno field size so the lookup compares against values that
                ' fit the stored column.
                ZodpovednyTXT = Left(ZodpovednyTXT, oAplikaciaData.GetMaxPropertySize(GetType(tUzivatel), "LoginMeno", False))
                Pripad.Zodpovedny = DatoveFunkcieEcosun.GetUzivatelByLoginMeno(ZodpovednyTXT, session, True)
            End If

            ' An unparsable Datum falls back to the current time, while the other date columns
            ' fall back to Nothing. Parsing follows the current culture.
            If Not String.IsNullOrEmpty(DatumTXT) Then
                Try
                    Pripad.Datum = Convert.ToDateTime(DatumTXT)
                Catch ex As Exception
                    Pripad.Datum = Now
                End Try
            End If

            If Not String.IsNullOrEmpty(DatumOtvoreniaTXT) Then
                Try
                    Pripad.DatumOtvorenia = Convert.ToDateTime(DatumOtvoreniaTXT)
                Catch ex As Exception
                    Pripad.DatumOtvorenia = Nothing
                End Try
            End If

            If Not String.IsNullOrEmpty(DatumUzavretiaTXT) Then
                Try
                    Pripad.DatumUzavretia = Convert.ToDateTime(DatumUzavretiaTXT)
                Catch ex As Exception
                    Pripad.DatumUzavretia = Nothing
                End Try
            End If

            If Not String.IsNullOrEmpty(TerminTXT) Then
                Try
                    Pripad.Termin = Convert.ToDateTime(TerminTXT)
                Catch ex As Exception
                    Pripad.Termin = Nothing
                End Try
            End If

            ' Convert.ToBoolean accepts only the texts True or False, in any case. Values such as
            ' 1 or ano throw and store False.
            If Not String.IsNullOrEmpty(DokonceneTXT) Then
                Try
                    Pripad.Dokoncene = Convert.ToBoolean(DokonceneTXT)
                Catch ex As Exception
                    Pripad.Dokoncene = False
                End Try
            End If

            If Not String.IsNullOrEmpty(HotovePercentTXT) Then
                Try
                    ' Convert.ToInt32 on a string rejects fractions, so "45.5" throws and stores
                    ' 0.
                    Pripad.HotovePercent = Convert.ToInt32(HotovePercentTXT)
                Catch ex As Exception
                    Pripad.HotovePercent = 0
                End Try
            End If

            If Not String.IsNullOrEmpty(KategoriaTXT) Then
                KategoriaTXT = Left(KategoriaTXT, oAplikaciaData.GetMaxPropertySize(GetType(tKategoriaPripadu), "Nazov", False))
                Pripad.Kategoria = DatoveFunkcieEcosun.GetKategoriaPripaduByNazov(KategoriaTXT, session, True)
            End If

            If Not String.IsNullOrEmpty(Kategoria2TXT) Then
                Kategoria2TXT = Left(Kategoria2TXT, oAplikaciaData.GetMaxPropertySize(GetType(tKategoriaPripadu2), "Nazov", False))
                Pripad.Kategoria2 = DatoveFunkcieEcosun.GetKategoriaPripadu2ByNazov(Kategoria2TXT, session, True)
            End If

            If Not String.IsNullOrEmpty(MiestoTXT) Then Pripad.Miesto = Left(MiestoTXT, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Miesto", False))

            If Not String.IsNullOrEmpty(PartnerTXT) Then
                PartnerTXT = Left(PartnerTXT, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                Pripad.Partner = DatoveFunkcieEcosun.GetOrganizaciaByNazov(PartnerTXT, session, True)
            End If

            ' A failed decimal parse stores 0. The decimal separator expected is the one of the
            ' current culture.
            If Not String.IsNullOrEmpty(NakladyTXT) Then
                Try
                    Pripad.Naklady = Convert.ToDecimal(NakladyTXT)
                Catch ex As Exception
                    Pripad.Naklady = 0
                End Try
            End If
            If Not String.IsNullOrEmpty(VynosyTXT) Then
                Try
                    Pripad.Vynosy = Convert.ToDecimal(VynosyTXT)
                Catch ex As Exception
                    Pripad.Vynosy = 0
                End Try
            End If

            ' Truncated to the Stav field size before the state is looked up by name.
            If Not String.IsNullOrEmpty(StavTXT) Then
                StavTXT = Left(StavTXT, oAplikaciaData.GetMaxPropertySize(GetType(tStavPripadu), "Stav", False))
                Pripad.Stav = DatoveFunkcieEcosun.GetStavPripaduByNazov(StavTXT, session, True)
            End If

            ' Unlike the other columns, this runs even when the cell is empty, so the note is
            ' always replaced. The RichTextBox turns the plain text into RTF, and it is reused
            ' across rows because setting Text replaces its whole content.
            rtf.Text = PoznamkaTXT
            Pripad.Poznamka = rtf.Rtf

            AplikaciaWin.SplashUpdate(String.Format("Prípad {0}, {1}", CisloTXT, PopisTXT), String.Empty, PocetLopy, False)
            ' Save followed by CommitChanges writes each row on its own. The case, its new link
            ' records and any objects resolved for it are stored together.
            Pripad.Save()
            session.CommitChanges()

            ' Incremented only after a successful commit, so skipped rows are not counted.
            PocetTotal += 1
        Next

        ' Closes the log with the count of committed rows and then shows it to the user.
        KoniecLogSubor(PocetTotal, False)
        ukazLogovySubor()
    End Sub
#End Region


#End Region
End Class
