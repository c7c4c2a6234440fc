' Imports employee records from an Excel sheet whose layout (first data row, number of rows, and
' which column holds each field) is read from XML settings under ImportXLS/ZamestnanciPam/.
' XlsImportZamestnanci makes two passes over the same rows, and both match rows by a digits-only
' birth number. The first pass turns persons of the own organization into employees. The second
' pass creates or updates tPamKmen records together with their addresses, contacts, bank account,
' lookups and insurance data. It relies on the shared members xDoc and Sheet, and on Otazocka,
' PripravLogSubor and SetSheet running first, before the log is closed and shown.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports System.Globalization
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam

    Partial Friend Class ImportExcelPAM
        Inherits ImportExcel

#Region "Funkcie pre Import zo suboru Excel"

        ''' <summary>
        ''' Imports or updates one employee per sheet row, matched by birth number. A new tPamKmen
        ''' is created only when the row also has a first name and a surname. Most fields are
        ''' written only when their cell is non-empty. Nationality, citizenship, health status and
        ''' social insurer are reassigned on every row, even on existing employees.
        ''' </summary>
        Private Sub XlsImportZamestnanci(ByVal openFileDialog As OpenFileDialog)

            ' The steps must run in this order: Otazocka can cancel the import, the log is
            ' prepared next, and SetSheet must succeed before any column name or cell is read.
            If Otazocka(openFileDialog, "ZamestnanciPam") = False Then Exit Sub
            PripravLogSubor()

            Dim polozka As Integer = 0

            ' Settings are read from this node and column names from its Stlpce/ child node. Each
            ' name is later passed to GetCellValue to pick the column of a row.
            Dim xlsNode As String = "ImportXLS/ZamestnanciPam/"
            Dim xlsNodeStlpce As String = String.Format("{0}Stlpce/", xlsNode)

            If SetSheet(openFileDialog, xlsNode, False) = False Then Exit Sub

            ' načítanie nastavení z XML súboru
            Dim maxPocetImportovanychZaznamov As Integer = CInt(GetNodeValue(xDoc, xlsNode, "MaxPocetZaznamov"))
            Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xlsNode, "PrvyRiadokDat"))

            ' načítanie mien stĺpcov
            Dim xlsOSC As String = GetNodeValue(xDoc, xlsNodeStlpce, "OSC")
            Dim xlsRodneCislo As String = GetNodeValue(xDoc, xlsNodeStlpce, "RodneCislo")
            Dim xlsRodneCisloZP As String = GetNodeValue(xDoc, xlsNodeStlpce, "RodneCisloZP")
            Dim xlsTitul As String = GetNodeValue(xDoc, xlsNodeStlpce, "Titul")
            Dim xlsMeno As String = GetNodeValue(xDoc, xlsNodeStlpce, "Meno")
            Dim xlsPriezvisko As String = GetNodeValue(xDoc, xlsNodeStlpce, "Priezvisko")
            Dim xlsTitulZaMenom As String = GetNodeValue(xDoc, xlsNodeStlpce, "TitulZaMenom")
            Dim xlsRodnePriezvisko As String = GetNodeValue(xDoc, xlsNodeStlpce, "RodnePriezvisko")
            Dim xlsRodneMeno As String = GetNodeValue(xDoc, xlsNodeStlpce, "RodneMeno")
            Dim xlsPohlavie As String = GetNodeValue(xDoc, xlsNodeStlpce, "Pohlavie")
            Dim xlsDatumNarodenia As String = GetNodeValue(xDoc, xlsNodeStlpce, "DatumNarodenia")
            Dim xlsUlica As String = GetNodeValue(xDoc, xlsNodeStlpce, "Ulica")
            Dim xlsSupisne As String = GetNodeValue(xDoc, xlsNodeStlpce, "Supisne")
            Dim xlsOrientacne As String = GetNodeValue(xDoc, xlsNodeStlpce, "Orientacne")
            Dim xlsPSC As String = GetNodeValue(xDoc, xlsNodeStlpce, "PSC")
            Dim xlsMesto As String = GetNodeValue(xDoc, xlsNodeStlpce, "Mesto")
            Dim xlsStat As String = GetNodeValue(xDoc, xlsNodeStlpce, "Stat")
            Dim xlsTelefon As String = GetNodeValue(xDoc, xlsNodeStlpce, "Telefon")
            Dim xlsMobil As String = GetNodeValue(xDoc, xlsNodeStlpce, "Mobil")
            Dim xlsMail As String = GetNodeValue(xDoc, xlsNodeStlpce, "Mail")
            Dim xlsMailOsobny As String = GetNodeValue(xDoc, xlsNodeStlpce, "MailOsobny")
            Dim xlsCisloOP As String = GetNodeValue(xDoc, xlsNodeStlpce, "CisloOP")
            Dim xlsMiestoNarodenia As String = GetNodeValue(xDoc, xlsNodeStlpce, "NazovObceNarodenia")
            Dim xlsDatumDovrsDochodVeku As String = GetNodeValue(xDoc, xlsNodeStlpce, "DatumDovrsDochodVeku")
            Dim xlsHesloElektronicky As String = GetNodeValue(xDoc, xlsNodeStlpce, "HesloElektronicky")
            Dim xlsIBAN As String = GetNodeValue(xDoc, xlsNodeStlpce, "IBAN")
            Dim xlsKodBanky As String = GetNodeValue(xDoc, xlsNodeStlpce, "KodBanky")
            Dim xlsSWIFT As String = GetNodeValue(xDoc, xlsNodeStlpce, "SWIFT")
            Dim xlsVelObuvi As String = GetNodeValue(xDoc, xlsNodeStlpce, "VelkostObuvi")
            Dim xlsVelOdevu As String = GetNodeValue(xDoc, xlsNodeStlpce, "VelkostOdevu")
            Dim xlsKodNar As String = GetNodeValue(xDoc, xlsNodeStlpce, "NarodnostKod")
            Dim xlsKodOb As String = GetNodeValue(xDoc, xlsNodeStlpce, "StatneObcianstvoKod")
            Dim xlsKodZP As String = GetNodeValue(xDoc, xlsNodeStlpce, "ZdravotPoistovnaKod")
            Dim xlsZdravS As String = GetNodeValue(xDoc, xlsNodeStlpce, "ZdravotnyStav")
            Dim xlsZdravSOd As String = GetNodeValue(xDoc, xlsNodeStlpce, "ZdravotnyStavOd")
            Dim xlsRodStav As String = GetNodeValue(xDoc, xlsNodeStlpce, "RodinnyStav")
            Dim xlsSkodaVzdKod As String = GetNodeValue(xDoc, xlsNodeStlpce, "KodOdboruVzdelania")
            Dim xlsKodSkoly As String = GetNodeValue(xDoc, xlsNodeStlpce, "KodSkoly")
            Dim xlsNajvyssieVz As String = GetNodeValue(xDoc, xlsNodeStlpce, "KodNajvyssieVzdelanie")
            Dim xlsZaciatokSporenia As String = GetNodeValue(xDoc, xlsNodeStlpce, "ZaciatokSporeniaSOLLATRA")

            ' The first pass runs in its own session and is never committed. It only looks up
            ' records and hands matching persons to DatoveFunkciePAM.ZmenOsobuNaZamestnanca, which
            ' receives the application data rather than this session.
            Using saveSession As New UnitOfWorkEcoSun(oAplikaciaData)
                saveSession.WriteLog = False

                ' Rows run from prvyRiadokDat to prvyRiadokDat + maxPocetImportovanychZaznamov -
                ' 1. For example, a first row of 2 and a maximum of 500 covers rows 2 to 501.
                For i As Integer = prvyRiadokDat To maxPocetImportovanychZaznamov + prvyRiadokDat - 1
                    ' načítanie rodného čísla riadka
                    Dim rodCislo As String = GetCellValue(Sheet, i, xlsRodneCislo)
                    If String.IsNullOrEmpty(rodCislo) Then Continue For
                    ' Keeping only digits makes "850312/1234" and "8503121234" match the same
                    ' stored RodneCislo. The second pass normalizes the same way.
                    rodCislo = Retazce.IbaCisla(rodCislo)
                    Dim dbZamestnanec As tPamKmen = saveSession.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", "RodneCislo"), rodCislo))
                    ' A person is converted only when no employee has this birth number yet and a
                    ' tOsoba with it belongs to the own organization. The main pass then finds
                    ' that employee instead of creating a duplicate.
                    If dbZamestnanec Is Nothing Then
                        Dim kandidatNaZamest As tOsoba = saveSession.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "RodneCislo", "Organizacia"), rodCislo, saveSession.AplikaciaDataEcoSun.NastaveniaPam.Global.VlastnaOrganizacia.Oid))
                        If kandidatNaZamest IsNot Nothing Then DatoveFunkciePAM.ZmenOsobuNaZamestnanca(saveSession.AplikaciaData, kandidatNaZamest.Oid.ToString())
                    End If
                Next

            End Using

            ' One session serves the whole main pass and is committed after each row. Objects
            ' saved for earlier rows stay visible to the lookups of later rows.
            Dim saveSessionForAll As New UnitOfWorkEcoSun(oAplikaciaData)
            saveSessionForAll.WriteLog = False

            ' import údajov riadku po riadku
            AplikaciaWin.SplashInit(maxPocetImportovanychZaznamov, "Import dát z Excelu", "ZamestnanciPam", String.Empty, True, False)

            ' These lookup holders are shared by all rows and overwritten on each use. They are
            ' assigned to the employee only when the latest lookup found something.
            Dim dbCisKov As tcisKOV = Nothing
            Dim dbSkola As tcisSkoly = Nothing
            Dim dbNajVz As tNajvyssieVzdelanieTR = Nothing
            Dim dbObce As tObce = Nothing
            Dim dbTituly As tTitul = Nothing
            Dim dbMenovky As tTitulZa = Nothing
            Dim dbKontakty As tKomunikacneCislo = Nothing
            Dim dbBanky As tBankovyUcet = Nothing

            ' This is the same row range as the first pass. Every configured column is read before
            ' the birth-number check, even for rows that are then skipped.
            For i As Integer = prvyRiadokDat To maxPocetImportovanychZaznamov + prvyRiadokDat - 1
                ' načítanie idenifikačných a ďalších údajov riadka
                Dim OSC As String = GetCellValue(Sheet, i, xlsOSC)
                Dim rodCislo As String = GetCellValue(Sheet, i, xlsRodneCislo)
                Dim rodCisloZP As String = GetCellValue(Sheet, i, xlsRodneCisloZP)
                Dim titul As String = GetCellValue(Sheet, i, xlsTitul)
                Dim meno As String = GetCellValue(Sheet, i, xlsMeno)
                Dim priezvisko As String = GetCellValue(Sheet, i, xlsPriezvisko)
                Dim titulZa As String = GetCellValue(Sheet, i, xlsTitulZaMenom)
                Dim rodPriez As String = GetCellValue(Sheet, i, xlsRodnePriezvisko)
                Dim rodMeno As String = GetCellValue(Sheet, i, xlsRodneMeno)
                Dim pohlavie As String = GetCellValue(Sheet, i, xlsPohlavie)
                Dim datNar As String = GetCellValue(Sheet, i, xlsDatumNarodenia)
                Dim ulica As String = GetCellValue(Sheet, i, xlsUlica)
                Dim supisne As String = GetCellValue(Sheet, i, xlsSupisne)
                Dim orientacne As String = GetCellValue(Sheet, i, xlsOrientacne)
                Dim psc As String = GetCellValue(Sheet, i, xlsPSC)
                Dim mesto As String = GetCellValue(Sheet, i, xlsMesto)
                Dim stat As String = GetCellValue(Sheet, i, xlsStat)
                Dim telefon As String = GetCellValue(Sheet, i, xlsTelefon)
                Dim mobil As String = GetCellValue(Sheet, i, xlsMobil)
                Dim mail As String = GetCellValue(Sheet, i, xlsMail)
                Dim mailOsobny As String = GetCellValue(Sheet, i, xlsMailOsobny)
                Dim cisloOP As String = GetCellValue(Sheet, i, xlsCisloOP)
                Dim mestoNar As String = GetCellValue(Sheet, i, xlsMiestoNarodenia)
                Dim datDovrsDochodVeku As String = GetCellValue(Sheet, i, xlsDatumDovrsDochodVeku)
                Dim hesloElektr As String = GetCellValue(Sheet, i, xlsHesloElektronicky)
                Dim iban As String = GetCellValue(Sheet, i, xlsIBAN)
                Dim kodBanky As String = GetCellValue(Sheet, i, xlsKodBanky)
                Dim swift As String = GetCellValue(Sheet, i, xlsSWIFT)
                Dim velObuvi As String = GetCellValue(Sheet, i, xlsVelObuvi)
                Dim velOdevu As String = GetCellValue(Sheet, i, xlsVelOdevu)
                Dim kodNar As String = GetCellValue(Sheet, i, xlsKodNar)
                Dim kodObc As String = GetCellValue(Sheet, i, xlsKodOb)
                Dim kodZP As String = GetCellValue(Sheet, i, xlsKodZP)
                Dim zdravS As String = GetCellValue(Sheet, i, xlsZdravS)
                Dim zdravSOd As String = GetCellValue(Sheet, i, xlsZdravSOd)
                Dim rodStav As String = GetCellValue(Sheet, i, xlsRodStav)
                Dim kodOV As String = GetCellValue(Sheet, i, xlsSkodaVzdKod)
                Dim kodSkol As String = GetCellValue(Sheet, i, xlsKodSkoly)
                Dim najvysV As String = GetCellValue(Sheet, i, xlsNajvyssieVz)
                Dim datZaciatokSporeniaSOLLATRA As String = GetCellValue(Sheet, i, xlsZaciatokSporenia)

                ' Rows without a birth number are skipped silently and do not advance polozka.
                If String.IsNullOrEmpty(rodCislo) Then Continue For
                rodCislo = Retazce.IbaCisla(rodCislo)

                Dim dbZamestnanec As tPamKmen = saveSessionForAll.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", "RodneCislo"), rodCislo))
                ' With no existing employee, a new one is created only when the row also has a
                ' first name and a surname. Otherwise the row is skipped.
                If dbZamestnanec Is Nothing Then
                    If String.IsNullOrEmpty(meno) Then Continue For
                    If String.IsNullOrEmpty(priezvisko) Then Continue For
                    dbZamestnanec = New tPamKmen(saveSessionForAll)
                    dbZamestnanec.OSC = Retazce.IbaCisla(OSC).ToInteger
                    dbZamestnanec.Meno = meno
                    dbZamestnanec.Priezvisko = priezvisko
                    dbZamestnanec.RodneCislo = rodCislo
                End If
                ' An existing employee whose OSC is still 0 takes the number from the sheet. A
                ' non-zero OSC is never overwritten.
                If dbZamestnanec.OSC = 0 Then dbZamestnanec.OSC = Retazce.IbaCisla(OSC).ToInteger

                ' The progress position passed here is the sheet row index i, not a count of
                ' processed rows.
                AplikaciaWin.SplashUpdate($"Zamestnanec: {meno} {priezvisko}", String.Empty, i, False)

                ' The birth number for health insurance is stored digits-only, like the main birth
                ' number.
                If Not String.IsNullOrEmpty(rodCisloZP) Then dbZamestnanec.RodneCisloZP = Retazce.IbaCisla(rodCisloZP)

                If Not String.IsNullOrEmpty(rodPriez) Then dbZamestnanec.RodnePriezvisko = rodPriez
                If Not String.IsNullOrEmpty(rodMeno) Then dbZamestnanec.MenoZaSlobodna = rodMeno
                If Not String.IsNullOrEmpty(pohlavie) Then
                    ' After upper-casing, the values ŽENA, ZENA, 2, Ž and Z mean a woman. Any
                    ' other non-empty text, including a typo, means a man.
                    Select Case UCase(pohlavie)
                        Case "ŽENA", "ZENA", "2", "Ž", "Z"
                            dbZamestnanec.Pohlavie = enumPohlavie.Zena
                        Case Else
                            dbZamestnanec.Pohlavie = enumPohlavie.Muz
                    End Select
                Else
                    ' Without a gender cell, the third digit of the birth number decides. For
                    ' "8555121234" the digit 5 is greater than 1, so the employee is a woman. For
                    ' "8501121234" the digit 0 gives a man. A number shorter than three digits
                    ' makes Substring throw.
                    If rodCislo.Substring(2, 1).ToInteger > 1 Then
                        dbZamestnanec.Pohlavie = enumPohlavie.Zena
                    Else
                        dbZamestnanec.Pohlavie = enumPohlavie.Muz
                    End If
                End If
                If Not String.IsNullOrEmpty(datNar) Then
                    ' A value without a dot is read as yyyyMMdd, so "19850312" becomes 12 March
                    ' 1985. Dotless values of any other length leave the field unchanged. A value
                    ' with a dot, such as "12.3.1985", is parsed with the sk-SK culture and throws
                    ' if invalid.
                    If datNar.Contains(".") = False Then
                        If datNar.Length = 8 Then dbZamestnanec.DatumNarodenia = New Date(datNar.Substring(0, 4).ToInteger, datNar.Substring(4, 2).ToInteger, datNar.Substring(6, 2).ToInteger)
                    Else
                        dbZamestnanec.DatumNarodenia = Date.Parse(datNar, CultureInfo.CreateSpecificCulture("sk-SK"))
                    End If
                End If

                ' The retirement-age date uses the same two formats as the birth date.
                If Not String.IsNullOrEmpty(datDovrsDochodVeku) Then
                    If datDovrsDochodVeku.Contains(".") = False Then
                        If datDovrsDochodVeku.Length = 8 Then dbZamestnanec.DochodkovyVekDatum = New Date(datDovrsDochodVeku.Substring(0, 4).ToInteger, datDovrsDochodVeku.Substring(4, 2).ToInteger, datDovrsDochodVeku.Substring(6, 2).ToInteger)
                    Else
                        dbZamestnanec.DochodkovyVekDatum = Date.Parse(datDovrsDochodVeku, CultureInfo.CreateSpecificCulture("sk-SK"))
                    End If
                End If
                If Not String.IsNullOrEmpty(hesloElektr) Then dbZamestnanec.HesloElektronicky = hesloElektr
                If Not String.IsNullOrEmpty(velObuvi) Then dbZamestnanec.VelkostObuv = velObuvi
                If Not String.IsNullOrEmpty(velOdevu) Then dbZamestnanec.VelkostOdev = velOdevu
                ' The savings start date is parsed the same way: yyyyMMdd without a dot, sk-SK
                ' culture with one.
                If Not String.IsNullOrEmpty(datZaciatokSporeniaSOLLATRA) Then
                    If datZaciatokSporeniaSOLLATRA.Contains(".") = False Then
                        If datZaciatokSporeniaSOLLATRA.Length = 8 Then dbZamestnanec.ZaciatokSporeniaSOLLATRA = New Date(datZaciatokSporeniaSOLLATRA.Substring(0, 4).ToInteger, datZaciatokSporeniaSOLLATRA.Substring(4, 2).ToInteger, datZaciatokSporeniaSOLLATRA.Substring(6, 2).ToInteger)
                    Else
                        dbZamestnanec.ZaciatokSporeniaSOLLATRA = Date.Parse(datZaciatokSporeniaSOLLATRA, CultureInfo.CreateSpecificCulture("sk-SK"))
                    End If
                End If
                If Not String.IsNullOrEmpty(cisloOP) Then dbZamestnanec.COP = cisloOP
                ' Code-list lookups match the cell text exactly. An unknown code keeps whatever
                ' value the employee already had.
                If Not String.IsNullOrEmpty(kodOV) Then
                    dbCisKov = saveSessionForAll.FindObject(Of tcisKOV)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), kodOV))
                    If Not dbCisKov Is Nothing Then
                        dbZamestnanec.StatisKodOdbVzdelania = dbCisKov
                    End If
                End If
                If Not String.IsNullOrEmpty(kodSkol) Then
                    dbSkola = saveSessionForAll.FindObject(Of tcisSkoly)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), kodSkol))
                    If Not dbSkola Is Nothing Then
                        dbZamestnanec.StatisKodSkoly = dbSkola
                    End If
                End If
                If Not String.IsNullOrEmpty(najvysV) Then
                    dbNajVz = saveSessionForAll.FindObject(Of tNajvyssieVzdelanieTR)(CriteriaOperator.Parse(String.Format("{0}=?", "NajvyssieVzdelanieKod"), najvysV))
                    If Not dbNajVz Is Nothing Then
                        dbZamestnanec.StatisNajvyssieVzdelanie = dbNajVz
                    End If
                End If

                ' The birth place is matched on the full municipality name (NazovObce), not on a
                ' code.
                If Not String.IsNullOrEmpty(mestoNar) Then
                    dbObce = saveSessionForAll.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", "NazovObce"), mestoNar))
                    If Not dbObce Is Nothing Then dbZamestnanec.MiestoNarodenia = dbObce
                End If

                ' Titles before and after the name are matched on their text. An unmatched title
                ' keeps the current value.
                If Not String.IsNullOrEmpty(titul) Then
                    dbTituly = saveSessionForAll.FindObject(Of tTitul)(CriteriaOperator.Parse(String.Format("{0}=?", "Titul"), titul))
                    If Not dbTituly Is Nothing Then dbZamestnanec.Titul = dbTituly
                End If
                If Not String.IsNullOrEmpty(titulZa) Then
                    dbMenovky = saveSessionForAll.FindObject(Of tTitulZa)(CriteriaOperator.Parse(String.Format("{0}=?", "TitulZa"), titulZa))
                    If Not dbMenovky Is Nothing Then dbZamestnanec.TitulZa = dbMenovky
                End If

                ' An address is created only for an employee without any addresses, and only when
                ' street, city and PSC are all present. Existing addresses are never updated from
                ' the sheet.
                If dbZamestnanec.Adresy.Count = 0 _
                    AndAlso ((Not String.IsNullOrEmpty(ulica)) AndAlso (Not String.IsNullOrEmpty(mesto)) AndAlso (Not String.IsNullOrEmpty(psc))) Then
                    ' PSC keeps digits only, so "811 01" is stored as "81101".
                    Dim dbUlica As tAdresa = New tAdresa(saveSessionForAll) With {.Ulica = ulica.Trim, .Mesto = mesto.Trim, .PSC = Retazce.IbaCisla(psc).ToString.Trim}
                    ' When one house number is missing, the other is split on "/". "1234/5" gives
                    ' Supisne 1234 and Orientacne 5, while a plain "12" becomes Orientacne only.
                    If String.IsNullOrEmpty(orientacne) Or String.IsNullOrEmpty(supisne) Then
                        Dim vSup_Or() As String
                        If orientacne IsNot Nothing Then
                            vSup_Or = orientacne.Split("/"c)
                        Else
                            vSup_Or = supisne.Split("/"c)
                        End If
                        If vSup_Or.Count = 1 Then
                            dbUlica.Orientacne = vSup_Or(0)
                        Else
                            dbUlica.Supisne = vSup_Or(0)
                            dbUlica.Orientacne = vSup_Or(1)
                        End If
                    Else
                        If Not String.IsNullOrEmpty(supisne) Then dbUlica.Supisne = supisne.Trim
                        If Not String.IsNullOrEmpty(orientacne) Then dbUlica.Orientacne = orientacne.Trim
                    End If
                    ' The address is owned by the session's own organization.
                    dbUlica.Organizacia = saveSessionForAll.VlastnaOrganizacia

                    ' The country is resolved in this order: by name (Stat), then by StatKod, then
                    ' by Skratka2 "SK" if the text contains SK in any letter case, then by the
                    ' last fallback when the text contains 703. If all of these fail, Stat stays
                    ' empty.
                    If Not String.IsNullOrEmpty(stat) Then
                        dbUlica.Stat = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "Stat"), stat))
                        If dbUlica.Stat Is Nothing Then
                            dbUlica.Stat = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), stat))
                        End If
                        If dbUlica.Stat Is Nothing Then
                            If stat.ToUpper.Contains("SK") Then dbUlica.Stat = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "Skratka2"), "SK"))
                            If dbUlica.Stat Is Nothing Then
                                If stat.Contains("703") Then dbUlica.Stat = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), "SK"))
                            End If
                        End If
                    End If

                    ' The same new address becomes both the home address and the postal address.
                    dbZamestnanec.Adresy.Add(dbUlica)
                    dbZamestnanec.DomacaAdresa = dbUlica
                    dbZamestnanec.PostovaAdresa = dbUlica
                End If

                ' Each contact is added only when the employee has none of that kind yet, so
                ' existing numbers and mails are never replaced. dbKontakty is cleared first so it
                ' never carries over the previous contact.
                dbKontakty = Nothing
                If Not String.IsNullOrEmpty(telefon) Then
                    If dbZamestnanec.Telefon Is Nothing Then
                        dbKontakty = New tKomunikacneCislo(saveSessionForAll)
                        dbKontakty.TypCisla = saveSessionForAll.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Telefon))
                        dbKontakty.Cislo = telefon
                        dbZamestnanec.KomunikacnyZoznam.Add(dbKontakty)
                        If dbZamestnanec.Telefon Is Nothing Then dbZamestnanec.Telefon = dbKontakty
                    End If
                End If

                dbKontakty = Nothing
                If Not String.IsNullOrEmpty(mobil) Then
                    If dbZamestnanec.Mobil Is Nothing Then
                        dbKontakty = New tKomunikacneCislo(saveSessionForAll)
                        dbKontakty.TypCisla = saveSessionForAll.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Mobil))
                        dbKontakty.Cislo = mobil
                        dbZamestnanec.KomunikacnyZoznam.Add(dbKontakty)
                        If dbZamestnanec.Mobil Is Nothing Then dbZamestnanec.Mobil = dbKontakty
                    End If
                End If

                dbKontakty = Nothing
                ' The work mail and the personal mail are both created with the Mail number type.
                ' They differ only in which employee property points to them.
                If Not String.IsNullOrEmpty(mail) Then
                    If dbZamestnanec.Mail Is Nothing Then
                        dbKontakty = New tKomunikacneCislo(saveSessionForAll)
                        dbKontakty.TypCisla = saveSessionForAll.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
                        dbKontakty.Cislo = mail
                        dbZamestnanec.KomunikacnyZoznam.Add(dbKontakty)
                        If dbZamestnanec.Mail Is Nothing Then dbZamestnanec.Mail = dbKontakty
                    End If
                End If
                If Not String.IsNullOrEmpty(mailOsobny) Then
                    If dbZamestnanec.MailOsobny Is Nothing Then
                        dbKontakty = New tKomunikacneCislo(saveSessionForAll)
                        dbKontakty.TypCisla = saveSessionForAll.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
                        dbKontakty.Cislo = mailOsobny
                        dbZamestnanec.KomunikacnyZoznam.Add(dbKontakty)
                        If dbZamestnanec.MailOsobny Is Nothing Then dbZamestnanec.MailOsobny = dbKontakty
                    End If
                End If

                ' A bank account is created only when the employee has no main account. Spaces are
                ' removed first, so the fixed positions below apply to the compact IBAN.
                If Not String.IsNullOrEmpty(iban) Then
                    If dbZamestnanec.HlavnyUcet Is Nothing Then
                        iban = iban.Replace(" ", "")
                        ' Without a bank-code cell, characters 5 to 8 of the IBAN are used. For
                        ' "SK0011112222223333333333" that gives "1111". An IBAN shorter than 8
                        ' characters makes Substring throw.
                        If String.IsNullOrEmpty(kodBanky) Then kodBanky = iban.Substring(4, 4)
                        dbBanky = New tBankovyUcet(saveSessionForAll) With {.IBAN = iban}
                        If Not String.IsNullOrEmpty(kodBanky) Then dbBanky.KodBanky = kodBanky
                        If String.IsNullOrEmpty(dbBanky.KodBanky) Then dbBanky.KodBanky = iban.Substring(4, 4)
                        ' For SK IBANs of at least 24 characters, the example above gives
                        ' PredCisloUctu "222222" (characters 9–14) and CisloUctu "3333333333"
                        ' (characters 15–24). The bank institution is then looked up by the bank
                        ' code.
                        If iban.Length >= 24 Then
                            If iban.Substring(0, 2) = "SK" Then
                                dbBanky.CisloUctu = iban.Substring(14, 10)
                                dbBanky.PredCisloUctu = iban.Substring(8, 6)
                                dbBanky.BankUstav = saveSessionForAll.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), kodBanky))
                            End If
                        End If
                        ' When the SWIFT cell is empty and a bank institution was found, its SWIFT
                        ' is copied. In every other case the cell value is stored as it is, even
                        ' when empty.
                        If String.IsNullOrEmpty(swift) AndAlso (dbBanky.BankUstav IsNot Nothing) Then dbBanky.Swift = dbBanky.BankUstav?.SWIFT Else dbBanky.Swift = swift

                        ' The new account is added to the employee's accounts and also becomes the
                        ' main account.
                        dbZamestnanec.BankoveUcty.Add(dbBanky)
                        dbZamestnanec.HlavnyUcet = dbBanky
                    End If
                End If

                ' Nationality is matched by code first, then by name using the same text. A blank
                ' cell sets the record with code "02", which also overwrites an existing
                ' employee's nationality.
                If Not String.IsNullOrEmpty(kodNar) Then
                    dbZamestnanec.Narodnost = saveSessionForAll.FindObject(Of tNarodnost)(CriteriaOperator.Parse(String.Format("{0}=?", "NarodnostKod"), kodNar))
                    If dbZamestnanec.Narodnost Is Nothing Then dbZamestnanec.Narodnost = saveSessionForAll.FindObject(Of tNarodnost)(CriteriaOperator.Parse(String.Format("{0}=?", "Narodnost"), kodNar))
                Else
                    dbZamestnanec.Narodnost = saveSessionForAll.FindObject(Of tNarodnost)(CriteriaOperator.Parse(String.Format("{0}=?", "NarodnostKod"), "02"))
                End If
                ' Citizenship is matched by StatKod first, then the SK and 703 fallbacks apply as
                ' for the address country. A blank cell sets StatKod "703".
                If Not String.IsNullOrEmpty(kodObc) Then
                    dbZamestnanec.StatObcianstvo = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), kodObc))
                    If dbZamestnanec.StatObcianstvo Is Nothing Then
                        If kodObc.ToUpper.Contains("SK") Then dbZamestnanec.StatObcianstvo = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "Skratka2"), "SK"))
                        If dbZamestnanec.StatObcianstvo Is Nothing Then
                            If kodObc.Contains("703") Then dbZamestnanec.StatObcianstvo = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), "SK"))
                        End If
                    End If
                Else
                    dbZamestnanec.StatObcianstvo = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), "703"))
                End If
                ' The birth country is filled only when it is empty, re-reading the citizenship
                ' country by its Oid.
                If dbZamestnanec.StatObcianstvo IsNot Nothing Then
                    If dbZamestnanec.StatNarodenia Is Nothing Then dbZamestnanec.StatNarodenia = saveSessionForAll.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), dbZamestnanec.StatObcianstvo.Oid))
                End If

                Dim kodZP_max2 As String
                Dim pom1 As Decimal
                ' Only the first two characters of a longer trimmed code are used, so "25xyz" is
                ' matched as "25". If that fails, the full cell text is tried against the
                ' insurer's Nazov.
                If Not String.IsNullOrEmpty(kodZP) Then
                    kodZP_max2 = kodZP
                    If kodZP_max2.Length > 2 Then kodZP_max2 = kodZP.Trim.Substring(0, 2)

                    dbZamestnanec.PamKmenParametre.ZdravotnaPoist = saveSessionForAll.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "ZpKodPoistovne"), kodZP_max2))
                    If dbZamestnanec.PamKmenParametre.ZdravotnaPoist Is Nothing Then dbZamestnanec.PamKmenParametre.ZdravotnaPoist = saveSessionForAll.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), kodZP))
                Else
                    pom1 = 1
                End If
                ' The social insurer is the one whose StatPoistovne is the citizenship country. It
                ' is reassigned on every row, and no match sets it to Nothing.
                If Not dbZamestnanec.StatObcianstvo Is Nothing Then dbZamestnanec.SocPoistovna = saveSessionForAll.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}.{1}=?", "StatPoistovne", "Oid"), dbZamestnanec.StatObcianstvo.Oid))

                ' The health-status text must match one of these Slovak labels exactly, including
                ' case and diacritics. Unknown text or a blank cell sets good health, which
                ' overwrites any earlier status.
                If Not String.IsNullOrEmpty(zdravS) Then
                    Select Case zdravS
                        Case "Dobrý zdravotný stav"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.DobrýZdravotnýStav
                        Case "Invalidný dôchodca 40 - 70 percent"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.InvalidnýDôchodcaOd40Do70Percent
                        Case "Invalidný dôchodca nad 70 percent"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.InvalidnýDôchodcaNadNov70
                        Case "Starobný dôchodca"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.StarobnýDôchodca
                        Case "Predčasný starobný dôchodca"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.PredčasnýStarobnýDôchodca
                        Case "Starobný dôchodca zo zachovanou invaliditou"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.StarobnýDôchodcazozachovanouínvaliditou
                        Case "Invalidný dôchodca do 70 percent dovŕšil dôchodkový vek"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.InvalidnyDoc70dovrsilDochVek
                        Case "Poberateľ výsluhového dôchodku dovŕšil dôchodkový vek"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dôchodca
                        Case "Poberateľ výsluhového dôchodku"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.PoberatelVysluhovejDochodok
                        Case "ZPS Zdravotné - znížený odvod"
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.ZdrZnizenyOdvod
                        Case Else
                            dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.DobrýZdravotnýStav
                    End Select
                Else
                    dbZamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.DobrýZdravotnýStav
                End If
                ' The health-status start date uses the same yyyyMMdd or sk-SK parsing as the
                ' other dates.
                If Not String.IsNullOrEmpty(zdravSOd) Then
                    If zdravSOd.Contains(".") = False Then
                        If zdravSOd.Length = 8 Then dbZamestnanec.PamKmenParametre.ZdravotnyStavOd = New Date(zdravSOd.Substring(0, 4).ToInteger, zdravSOd.Substring(4, 2).ToInteger, zdravSOd.Substring(6, 2).ToInteger)
                    Else
                        dbZamestnanec.PamKmenParametre.ZdravotnyStavOd = Date.Parse(zdravSOd, CultureInfo.CreateSpecificCulture("sk-SK"))
                    End If
                End If

                ' Upper-cased names, with or without diacritics, map to the codes 1 to 5. Any
                ' other text is used as the code itself, so a cell holding "3" looks up code 3. An
                ' unknown code sets RodinnyStav to Nothing.
                If Not String.IsNullOrEmpty(rodStav) Then
                    Dim rodStavKod As String = rodStav
                    Select Case UCase(rodStav)
                        Case "SLOBODNY", "SLOBODNÝ", "SLOBODNA", "SLOBODNÁ"
                            rodStavKod = "1"
                        Case "ZENATY", "ŽENATÝ", "VYDATA", "VYDATÁ"
                            rodStavKod = "2"
                        Case "ROZVEDENY", "ROZVEDENÝ", "ROZVEDENA", "ROZVEDENÁ"
                            rodStavKod = "3"
                        Case "VDOVEC", "VDOVA"
                            rodStavKod = "4"
                        Case "REGISTROVANE PARTNERSTVO", "REGISTROVANÉ PARTNERSTVO"
                            rodStavKod = "5"
                    End Select
                    dbZamestnanec.KmenParametre.RodinnyStav = saveSessionForAll.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", "RodinnyStavKod"), rodStavKod))
                End If

                polozka += 1
                ' Committing after each row keeps earlier rows stored when a later row throws, for
                ' example on a bad date, which ends the loop.
                saveSessionForAll.CommitChanges()
            Next

            ' The log is closed and shown only when the loop finishes without an exception.
            KoniecLogSubor(-1, False)

            ukazLogovySubor()

        End Sub

#End Region

    End Class
End Namespace
