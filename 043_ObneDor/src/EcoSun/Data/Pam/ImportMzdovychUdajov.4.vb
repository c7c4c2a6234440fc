' Moves payroll data from a Visual FoxPro database under the PAM directory's pamw subfolder into
' XPO persistent objects: planning-calendar days, health and social insurers, DDS and SOLLATRA
' creditors with their bank accounts, and PPU averages. Each import opens its own OLE DB
' connection and issues "Set Deleted Off" so rows marked deleted are returned and can be tested
' through deleted(). It then fills the shared adapter and DataSet class fields, which every method
' reassigns, and walks the rows inside a unit of work. Progress goes out through the Informuj
' event as one Start, an Item per row, and a closing Meranie. The insurer and creditor imports
' attach bank accounts through the shared importDDS_SOLLATRAExtracted helper.
#Region " Imports "

    Imports System.IO
    Imports DevExpress.Data.Filtering
    Imports DevExpress.Xpo
    Imports ObneDor.EcoSun.Data
    Imports ObneDor.Fw.Data
    Imports ObneDor.Fw.Win

#End Region

Namespace EcoSun.Data.Pam
    Partial Public Class ImportMzdovychUdajov
        Implements IDisposable

        ''' <summary>
        ''' Creates one tPlanovaciKalendarDni in lUow for each day cell that holds a recognised
        ''' code, all linked to lPlanovaciKalendar. Nothing here commits lUow, so the new day
        ''' objects persist only when the caller commits that unit of work.
        ''' </summary>
        Private Sub DniKalendara(ByRef lUow As UnitOfWorkSun, ByRef lPlanovaciKalendar As tPlanovacieKalendare,
                                    ByVal lSuborPK As String, ByVal lAdresaPam As String, ByVal lHodin As String)
            Dim adresaPam As String
            Dim adresaPaMW As String
            Dim strKontakcia As String
            Dim strSQL As String
            Dim objCmdXLS As OleDb.OleDbCommand
            Dim lPt As tPlanovaciKalendarDni
            Dim lDatum As DateTime
            Dim lDruhSmeny As enumDruhSmeny

            adresaPam = lAdresaPam


            ' The pamw subfolder is the OLE DB data source, so the table name in the query is
            ' resolved relative to it, as cisel\<lSuborPK>.
            adresaPaMW = adresaPam + "\pamw"

            'vytvorenie kontakcie
            strKontakcia = "Provider=VFPOLEDB.1;Data Source=" + adresaPaMW

            Using objConnXLS As New OleDb.OleDbConnection(strKontakcia)

                objConnXLS.Open()

                ' With deleted records visible, the selected table returns every physical record,
                ' including ones marked deleted.
                objCmdXLS = New OleDb.OleDbCommand("Set Deleted Off", objConnXLS)
                objCmdXLS.ExecuteNonQuery()

                ' recno() is read back as the month number, so the table is expected to hold its
                ' monthly rows in record order 1 to 12. A record number above 12 would make the
                ' DateTime constructor below throw.
                strSQL = String.Format("SELECT deleted() as del_zaznam, recno() as mesiac, k1, k2, k3, k4, k5, k6, k7, k8, k9, k10, k11, k12, k13, k14, k15, k16, k17, k18, k19, k20, k21, k22, k23, k24, k25, k26, k27, k28, k29, k30, k31 from cisel\{0}", lSuborPK)
                ' The adapter and DataSet are class fields shared with the other import methods,
                ' and each call overwrites them.
                adapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, objConnXLS)

                ObneDorDSKmen = New System.Data.DataSet

                adapter.Fill(ObneDorDSKmen, "KalendareKmen")

                Dim tKalendareKmene As System.Data.DataTable
                tKalendareKmene = ObneDorDSKmen.Tables("KalendareKmen")

                ' Hours per day come from the caller as text and are parsed once. They are applied
                ' to every day whose code is not "-".
                Dim nHodin As Double = CDbl(lHodin)

                For Each drKalend As System.Data.DataRow In tKalendareKmene.Rows

                    ' Columns k1 to k31 hold one code per day of the month. The loop index is both
                    ' the column suffix and the day number.
                    For i As Integer = 1 To 31
                        Dim lUdajInfo As String
                        lUdajInfo = drKalend.Item(String.Format("k{0}", i.ToString().Trim)).ToString()
                        ' D maps to vacation, N to sickness, O to OCR, R to working and "-" to no
                        ' shift. Any other content, including an empty cell, creates no day record
                        ' for that date.
                        Select Case lUdajInfo
                            Case "D"
                                lDruhSmeny = enumDruhSmeny.Dovolenka
                            Case "N"
                                lDruhSmeny = enumDruhSmeny.Nemoc
                            Case "O"
                                lDruhSmeny = enumDruhSmeny.OCR
                            Case "R"
                                lDruhSmeny = enumDruhSmeny.Pracuje
                            Case "-"
                                lDruhSmeny = enumDruhSmeny.Ziadny
                            Case Else
                                Continue For
                        End Select

                        ' Year comes from the application's current year and month from the record
                        ' number. A mapped code on a day the month lacks, such as k30 in month 2,
                        ' throws ArgumentOutOfRangeException, so such cells must carry an unmapped
                        ' value.
                        lDatum = New DateTime(CInt(AplikaciaData.ROT.AppRok.Rok), CInt(drKalend.Item("mesiac").ToString().Trim), i, 0, 0, 0)
                        lPt = New tPlanovaciKalendarDni(lUow)
                        lPt.DruhSmeny = lDruhSmeny
                        ' Each record spans a single date, with OdDatum equal to DoDatum.
                        lPt.OdDatum = lDatum
                        lPt.DoDatum = lDatum
                        ' "-" days are stored with zero hours so they count no working time. Every
                        ' other mapped code gets the full nHodin.
                        If lDruhSmeny = enumDruhSmeny.Ziadny Then
                            lPt.PocetHodin = 0
                        Else
                            lPt.PocetHodin = nHodin
                        End If
                        lPt.CelyDen = True.ToString()
                        lPt.Kalendare = lPlanovaciKalendar
                        lPt.Label = 0
                    Next
                Next

            End Using
        End Sub

        ''' <summary>
        ''' Import poisťovní
        ''' </summary>
        ''' <param name="lAdresaPAM">Adresár s PAM/Pamw databázou</param>
        ''' <remarks>Údaje sú importované zo súboru CIS_POI.DBF</remarks>
        Private Sub importPoistovniZPaSP(lAdresaPAM As String)
            Dim adresaPam As String
            Dim adresaPaMW As String
            Dim strKontakcia As String
            Dim strSQL As String
            Dim objCmdXLS As System.Data.OleDb.OleDbCommand
            Dim tKmenPoistovni As System.Data.DataTable
            adresaPam = lAdresaPAM

            adresaPaMW = adresaPam + "\pamw"


            ' kontrola existencie suboru
            If Not My.Computer.FileSystem.FileExists(adresaPaMW + "\cisel\cis_poi.dbf") Then
                ' A missing cis_poi.dbf ends the import quietly, with no Informuj event and no
                ' changes.
                Exit Sub
            End If


            'vytvorenie kontakcie
            strKontakcia = "Provider=VFPOLEDB.1;Data Source=" + adresaPaMW

            Using objConnXLS As New System.Data.OleDb.OleDbConnection(strKontakcia)

                ' ak sa podari otvorit Import
                objConnXLS.Open()

                objCmdXLS = New System.Data.OleDb.OleDbCommand("Set Deleted Off", objConnXLS)
                objCmdXLS.ExecuteNonQuery()

                ' Only insurer kinds 1 (health) and 2 (social) are read. The !deleted() condition
                ' excludes deleted records even though Set Deleted Off made them visible.
                strSQL = "SELECT deleted() as del_zaznam, poist, pnazov, pulica, pmesto, ppsc, poiico, pico, pucet, " &
                         "pnumkod, druh_poi, var_sym, kon_sym, spe_sym, kodpoi, ces_pril, ces_vyk FROM cisel\cis_poi where inlist(druh_poi, 1, 2) .and. !deleted()"

                adapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, objConnXLS)

                ObneDorDSKmen = New System.Data.DataSet

                adapter.Fill(ObneDorDSKmen, "cis_poi")

                tKmenPoistovni = ObneDorDSKmen.Tables("cis_poi")


                Dim nImportStart As Integer

                Dim sVsetkyPoistovne As Integer
                ' Holds the total before filtering. The same count goes out in the Start event, so
                ' the Item counter can finish below it when health insurers are skipped.
                sVsetkyPoistovne = tKmenPoistovni.Rows.Count

                Dim strIdOrganizacie As String 'poist
                Dim strNazov As String 'pnazov
                Dim strDruhPoistovne As Integer 'druh_poi
                Dim strUlica As String 'pulica
                Dim strMesto As String 'pnazov
                Dim strPsc As String 'ppsc
                Dim strICO As String 'poiico
                Dim strIcDph As String 'pico
                Dim strUcet As String 'pucet
                Dim strKodBanky As String 'pnumkod
                Dim strVarSymbol As String 'var_sym
                Dim strKonstSymbol As String 'kon_sym
                Dim strSpeSymbol As String 'spe_sym
                Dim strKodPoistovne As String
                Dim strVykazy As String
                Dim strOznameni As String

                ' The Start event announces the total row count, which the per-row Item events
                ' count up toward.
                RaiseEvent Informuj("Import poisťovní", String.Empty, String.Empty, enumEventTyp.Start, tKmenPoistovni.Rows.Count)

                ' One unit of work serves all rows, but changes are committed after each row.
                Using objUow As New UnitOfWorkEcoSun(AplikaciaData)

                    nImportStart = 0

                    For Each rowPoistovna As System.Data.DataRow In tKmenPoistovni.Rows

                        ' Every text column is trimmed because FoxPro character fields come back
                        ' padded with spaces.
                        strIdOrganizacie = rowPoistovna("poist").ToString().Trim()
                        strNazov = rowPoistovna("pnazov").ToString().Trim()
                        strDruhPoistovne = CInt(rowPoistovna("druh_poi").ToString().Trim())
                        strUlica = rowPoistovna("pulica").ToString().Trim()
                        strMesto = rowPoistovna("pmesto").ToString().Trim()
                        strPsc = rowPoistovna("ppsc").ToString().Trim()
                        strICO = rowPoistovna("poiico").ToString().Trim()
                        strIcDph = rowPoistovna("pico").ToString().Trim()
                        strUcet = rowPoistovna("pucet").ToString().Trim()
                        strKodBanky = rowPoistovna("pnumkod").ToString().Trim()
                        strVarSymbol = rowPoistovna("var_sym").ToString().Trim()
                        strKonstSymbol = rowPoistovna("kon_sym").ToString().Trim()
                        strSpeSymbol = rowPoistovna("spe_sym").ToString().Trim()
                        strKodPoistovne = rowPoistovna("kodpoi").ToString().Trim() 'musím zobrať len prve dva miesta, lebo to mám v neskorších verziách - {ZPOKR, ZPKOD}
                        strVykazy = rowPoistovna("ces_vyk").ToString().Trim()
                        strOznameni = rowPoistovna("ces_pril").ToString().Trim()

                        ' Health insurers (kind 1) are kept only when kodpoi starts with 24, 25 or
                        ' 27, while social rows always pass. For example, "2501" gives "25" and is
                        ' kept, and "2101" gives "21" and is skipped.
                        If (Left(strKodPoistovne, 2) <> "24" And Left(strKodPoistovne, 2) <> "25" And Left(strKodPoistovne, 2) <> "27") And strDruhPoistovne = 1 Then
                            Continue For 'zdravotnu musim vyfiltrovat
                        End If

                        ' The counter advances only for rows that pass the filter. It drives the
                        ' Item progress events.
                        nImportStart = nImportStart + 1
                        RaiseEvent Informuj(strNazov, String.Empty, String.Empty, enumEventTyp.Item, nImportStart)
                        If strDruhPoistovne = 1 Then 'zdravotne poisťovne

                            'Pre poisťovne v ktorých mám už nastavené natvrdo skratku, hľadám podľa skratky, inak hľadám podľa názvuId organizacie
                            Dim objPoistovna As tZdravPoistovna = objUow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", Left(strKodPoistovne, 2)))
                            ' A new insurer takes its identifier, name and PamKodV1 from the row.
                            ' A found insurer keeps its existing identity fields.
                            If objPoistovna Is Nothing Then
                                objPoistovna = New tZdravPoistovna(objUow)
                                objPoistovna.IdOrganizacie = strIdOrganizacie
                                objPoistovna.Nazov = strNazov
                                objPoistovna.PamKodV1 = strIdOrganizacie
                            Else
                                'Ak sa jedna o poisťovňu, ktroú mám pripravenú v balíku, 
                                'tak nenastavujem jej symboly, ja ich už mám načítané, 
                                'ak nemám načítané symboly, tak importujem poisťovňu
                                If String.IsNullOrEmpty(objPoistovna.UlozenieVykazov) = False Then
                                    Continue For
                                End If
                            End If
                            'nastavenie poznávacích symbolov
                            If strVarSymbol.Length > 10 Then
                                objPoistovna.VariabilnySymbol = strVarSymbol.Substring(0, 10)
                            Else
                                objPoistovna.VariabilnySymbol = strVarSymbol
                            End If
                            objPoistovna.KonstantnySymbol = Left(strKonstSymbol, 4)
                            objPoistovna.SpecifickySymbol = strSpeSymbol
                            ' A blank ICO in the source leaves the stored ICO unchanged.
                            If Not String.IsNullOrEmpty(strICO) Then
                                objPoistovna.ICO = strICO
                            End If
                            If Len(strKodPoistovne) > 2 Then
                                ' The branch code is the part of kodpoi after the first two
                                ' characters, right-padded with zeros and cut to two. For example,
                                ' "2501" gives "01", "253" gives "30", and "25" falls to "00".
                                objPoistovna.ZpKodPobocky = Left(strKodPoistovne.Substring(2).PadRight(2, "0"c), 2) 'pobocky
                            Else
                                objPoistovna.ZpKodPobocky = "00" 'pobocky
                            End If
                            objPoistovna.UlozenieVykazov = strVykazy
                            objPoistovna.UlozenieOznameni = strOznameni
                            ' The payer number takes at most the first 10 characters of pico.
                            If Len(strIcDph) > 10 Then
                                objPoistovna.ZpCisloPlatitela = strIcDph.Substring(0, 10)
                            Else
                                objPoistovna.ZpCisloPlatitela = strIcDph
                            End If

                            'IBAN
                            If String.IsNullOrEmpty(strUcet) = False Then
                                ' A bank account is linked only when pucet is not blank. The
                                ' helper may create the bank institution and the account in the
                                ' same unit of work.
                                importDDS_SOLLATRAExtracted(objUow, objPoistovna, strUcet, strKodBanky)
                            End If

                            objPoistovna.Save()

                        Else
                            ' The social insurer is found by this exact name only. A new one is
                            ' named from pnazov, so later kind-2 rows update it only if pnazov has
                            ' exactly that text.
                            Dim objPoistovna As tSocPoistovna = objUow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))
                            If objPoistovna Is Nothing Then
                                objPoistovna = New tSocPoistovna(objUow)
                                objPoistovna.IdOrganizacie = strIdOrganizacie
                                objPoistovna.PamKodV1 = strIdOrganizacie
                                objPoistovna.Nazov = strNazov
                            End If

                            'nastavenie poznávacích symbolov
                            If strVarSymbol.Length > 10 Then
                                objPoistovna.VariabilnySymbol = strVarSymbol.Substring(0, 10)
                            Else
                                objPoistovna.VariabilnySymbol = strVarSymbol
                            End If
                            objPoistovna.KonstantnySymbol = Left(strKonstSymbol, 4)
                            objPoistovna.SpecifickySymbol = strSpeSymbol
                            ' Unlike the health branch, ICO is always overwritten here, even with
                            ' a blank value.
                            objPoistovna.ICO = strICO

                            If String.IsNullOrEmpty(strUcet) = False Then
                                importDDS_SOLLATRAExtracted(objUow, objPoistovna, strUcet, strKodBanky)
                            End If

                            objPoistovna.UlozenieVykazov = strVykazy
                            objPoistovna.UlozenieOznameni = strOznameni


                            If Len(strIcDph) > 10 Then
                                objPoistovna.SpCisloPlatitela = strIcDph.Substring(0, 10)
                            Else
                                objPoistovna.SpCisloPlatitela = strIcDph
                            End If
                            objPoistovna.Save()

                        End If

                        ' Committing per row means a failure on a later row leaves the earlier
                        ' insurers already saved.
                        objUow.CommitChanges()

                    Next

                    ' ak sa podari otvorit konektor
                    RaiseEvent Informuj("Import poisťovní - OK", String.Empty, String.Empty, enumEventTyp.Meranie, 0)
                End Using
            End Using

            ' The DataSet is disposed only after both using blocks have closed the unit of work
            ' and the connection.
            ObneDorDSKmen.Dispose()
        End Sub

        ''' <summary>
        ''' Import zamestnávateľov (DDS, SOLLATRA)
        ''' </summary>
        ''' <param name="lAdresaPAM">Adresár s PAM databázou</param>
        ''' <remarks>Údaje sú importované zo súboru CIS_POI.DBF</remarks>
        Private Sub importDDS_SOLLATRA(lAdresaPAM As String)
            Dim adresaPam As String
            Dim adresaPaMW As String
            Dim strKontakcia As String
            Dim strSQL As String
            Dim objCmdXLS As System.Data.OleDb.OleDbCommand
            Dim tVerrazovatelia As System.Data.DataTable
            adresaPam = lAdresaPAM


            adresaPaMW = adresaPam + "\pamw"

            ' kontrola existencie suboru
            If Not My.Computer.FileSystem.FileExists(adresaPaMW + "\cisel\cis_poi.dbf") Then
                ' Without cis_poi.dbf the creditor import ends with no events and no changes.
                Exit Sub
            End If


            'vytvorenie kontakcie
            strKontakcia = "Provider=VFPOLEDB.1;Data Source=" + adresaPaMW

            Using objConnXLS As New System.Data.OleDb.OleDbConnection(strKontakcia)

                ' ak sa podari otvorit Import
                objConnXLS.Open()

                ' priznak DeletedZaznam nemusíme riešiť v importe do tabuliek tDDS, tSOLLATRA, tUctovnyUcet
                objCmdXLS = New System.Data.OleDb.OleDbCommand("Set Deleted Off", objConnXLS)
                objCmdXLS.ExecuteNonQuery()

                ' Only kinds 4 and 5 are read. There is no !deleted() condition, so records marked
                ' deleted are imported like the rest.
                strSQL = "SELECT deleted() as del_zaznam, poist, pnazov, pulica, pmesto, ppsc, poiico, pico, pucet, " &
                         "pnumkod, druh_poi, var_sym, kon_sym, spe_sym, kodpoi FROM cisel\cis_poi where inlist(druh_poi, 4, 5)"

                adapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, objConnXLS)

                ObneDorDSKmen = New System.Data.DataSet

                adapter.Fill(ObneDorDSKmen, "cis_poi")

                tVerrazovatelia = ObneDorDSKmen.Tables("cis_poi")


                Dim nImportStart As Integer

                Dim sVsetkyVeritelia As Integer
                sVsetkyVeritelia = tVerrazovatelia.Rows.Count

                Dim strIdOrganizacie As String 'poist
                Dim strNazov As String 'pnazov
                Dim strDruhPoistovne As Integer 'druh_poi
                Dim strUlica As String 'pulica
                Dim strMesto As String 'pnazov
                Dim strPsc As String 'ppsc
                Dim strICO As String 'poiico
                Dim strIcDph As String 'pico
                Dim strUcet As String 'pucet
                Dim strKodBanky As String 'pnumkod
                Dim strVarSymbol As String 'var_sym
                Dim strKonstSymbol As String 'kon_sym
                Dim strSpeSymbol As String 'spe_sym

                RaiseEvent Informuj("Import DDS/SOLLATRA", String.Empty, String.Empty, enumEventTyp.Start, tVerrazovatelia.Rows.Count)

                Using objUow As New UnitOfWorkEcoSun(AplikaciaData)

                    nImportStart = 0

                    For Each rowVeritel As System.Data.DataRow In tVerrazovatelia.Rows

                        strIdOrganizacie = rowVeritel("poist").ToString().Trim()
                        strNazov = rowVeritel("pnazov").ToString().Trim()
                        strDruhPoistovne = CInt(rowVeritel("druh_poi").ToString().Trim())
                        strUlica = rowVeritel("pulica").ToString().Trim()
                        strMesto = rowVeritel("pmesto").ToString().Trim()
                        strPsc = rowVeritel("ppsc").ToString().Trim()
                        strICO = rowVeritel("poiico").ToString().Trim()
                        strIcDph = rowVeritel("pico").ToString().Trim()
                        strUcet = rowVeritel("pucet").ToString().Trim()
                        strKodBanky = rowVeritel("pnumkod").ToString().Trim()
                        strVarSymbol = rowVeritel("var_sym").ToString().Trim()
                        strKonstSymbol = rowVeritel("kon_sym").ToString().Trim()
                        strSpeSymbol = rowVeritel("spe_sym").ToString().Trim()

                        ' Unlike the insurer import, every row is counted and processed, with no
                        ' skip filter.
                        nImportStart = nImportStart + 1
                        RaiseEvent Informuj(strNazov, String.Empty, String.Empty, enumEventTyp.Item, nImportStart)

                        ' Kind 4 becomes tDDS. Every other row, which the query limits to kind 5,
                        ' goes to the tSOLLATRA branch.
                        If strDruhPoistovne = 4 Then ' DDS

                            ' The match compares the stored Nazov with the first six characters of
                            ' pnazov. For example, a pnazov of "Doplnkova DDS" looks for "Doplnk".
                            ' A record created here stores the full name, so a later run finds it
                            ' only if that name is six characters or shorter.
                            Dim objVeritel As tDDS = objUow.FindObject(Of tDDS)(CriteriaOperator.Parse("Nazov=?", Left(strNazov, 6)))
                            If objVeritel Is Nothing Then
                                objVeritel = New tDDS(objUow)
                                objVeritel.Nazov = strNazov
                                objVeritel.IdOrganizacie = strIdOrganizacie
                            End If
                            ' PamKodV1 and the payment symbols are rewritten from the row on both
                            ' new and found creditors.
                            objVeritel.PamKodV1 = strIdOrganizacie
                            objVeritel.VariabilnySymbol = strVarSymbol
                            objVeritel.KonstantnySymbol = Left(strKonstSymbol, 4)
                            objVeritel.SpecifickySymbol = strSpeSymbol
                            ' When the source has no ICO, the poist code is stored as ICO instead.
                            If String.IsNullOrEmpty(strICO) Then
                                objVeritel.ICO = strIdOrganizacie
                            Else
                                objVeritel.ICO = strICO
                            End If

                            ' Potrebujeme nastaviť z archívov PAM 
                            '       HlavUcetId => Hlavny Bankovy ucet: TBankovyUcet
                            '       BankUstavCastKodBanky => Kod Banky : string(6)
                            '       PredCisloUctu string(6); CisloUctu: string(10);

                            If String.IsNullOrEmpty(strUcet) = False Then
                                importDDS_SOLLATRAExtracted(objUow, objVeritel, strUcet, strKodBanky)
                            End If

                            objVeritel.Save()
                        Else
                            ' The match is looked up as any tOrganizacia. If it is not a tSOLLATRA, the
                            ' assignment to tSOLLATRA throws.
                            Dim objVeritel As tSOLLATRA = objUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov=?", Left(strNazov, 6)))

                            If objVeritel Is Nothing Then
                                objVeritel = New tSOLLATRA(objUow)
                                objVeritel.Nazov = strNazov
                                objVeritel.IdOrganizacie = strIdOrganizacie
                            End If
                            ' Same overwrite rules as the DDS branch, except ICO is copied as-is,
                            ' even when blank.
                            objVeritel.PamKodV1 = strIdOrganizacie
                            objVeritel.VariabilnySymbol = strVarSymbol
                            objVeritel.KonstantnySymbol = Left(strKonstSymbol, 4)
                            objVeritel.SpecifickySymbol = strSpeSymbol
                            objVeritel.ICO = strICO

                            ' Potrebujeme nastaviť z archívov PAM 
                            '       HlavUcetId => Hlavny Bankovy ucet: TBankovyUcet
                            '       BankUstavCastKodBanky => Kod Banky : string(6)
                            '       PredCisloUctu string(6); CisloUctu: string(10);
                            If String.IsNullOrEmpty(strUcet) = False Then
                                importDDS_SOLLATRAExtracted(objUow, objVeritel, strUcet, strKodBanky)
                            End If

                            objVeritel.Save()
                        End If

                        ' Each creditor is committed on its own, so partial progress survives a
                        ' failure on a later row.
                        objUow.CommitChanges()

                    Next

                    ' ak sa podari otvorit konektor
                    RaiseEvent Informuj("Import veriteľov - OK", String.Empty, String.Empty, enumEventTyp.Meranie, 0)
                End Using

            End Using


            ' The DataSet is released after the connection has closed.
            ObneDorDSKmen.Dispose()
        End Sub

        ''' <summary>
        ''' Funkcia vytvorenie záznam tBankovýUcet a zároveň ho priradí k tSociálna poisťovňa/tZdravotná poisťovňa/tDDS/tSOLLATRA.
        ''' </summary>
        ''' <param name="impuow">UnitOfWork</param>
        ''' <param name="lImportovanaOrganizacia">Vlastný objekt – ide o jeden z ktorý má zdedený tBankovyUcet – takže sa načítajú z nich aj ich bankové účty. Bude sa im pridávať záznam</param>
        ''' <param name="pucet">číslo účtu</param>
        ''' <param name="pnumkod">kód banky</param>
        ''' <param name="lDU">Boolean – tSZO je DU, ale nejde POI, navyše je musí sa importovať: tDanovyUrad.UcetZavislaCinnost = BankovuUcet</param>
        ''' <remarks>funkcia je duplikátom funkcie v priebežnom načítávaní, zmenil som ju na Shared</remarks>
        Private Shared Sub importDDS_SOLLATRAExtracted(impuow As UnitOfWorkEcoSun, ByVal lImportovanaOrganizacia As Object, ByVal pucet As String, ByVal pnumkod As String, Optional lDU As Boolean = False)
            ' The account prefix defaults to six zeros whenever the source gives none.
            Dim pcisucet = "000000"
            Dim pnueucet As String = String.Empty
            Dim objCPUcet As tBankovyUcet = Nothing

            ' Numbers longer than 10 characters are split on "-" into prefix and number, and only
            ' the first two parts are used. For example, "000019-1234567890" gives prefix "000019"
            ' and number "1234567890".
            If pucet.Length > 10 Then
                Dim separator = {"-"c}
                Dim strUcet = pucet.Split(separator)
                If strUcet.Count > 1 Then
                    pcisucet = strUcet(0)
                    pnueucet = strUcet(1)
                Else 'Čísla účtu by mali vždy mať v sebe "-"
                    If strUcet.Count = 1 Then
                        pcisucet = "000000"
                        pnueucet = strUcet(0)
                    Else
                        pcisucet = "000000"
                        pnueucet = "0000000000"
                    End If
                End If
            Else
                ' Short numbers have no prefix and are left-padded to 10 digits. For example,
                ' "12345" becomes "0000012345".
                pcisucet = "000000"
                pnueucet = pucet.Trim()
                pnueucet = pnueucet.PadLeft(10, "0"c)
            End If

            ' An existing account is matched by owning organization Oid and the first 10
            ' characters of the number, and the prefix and bank code play no part. The
            ' organization argument must be a tOrganizacia, or DirectCast throws
            ' InvalidCastException.
            objCPUcet = impuow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=?", NameOf(tBankovyUcet.Organizacia), NameOf(tBankovyUcet.CisloUctu)), DirectCast(lImportovanaOrganizacia, tOrganizacia).Oid, Left(pnueucet, 10)))

            If objCPUcet Is Nothing Then
                Dim objLocBankUstav As tBankovyUstav = Nothing
                ' The bank institution is looked up by code. If it is missing, one is created with
                ' a placeholder name built from "Banka " and the code.
                objLocBankUstav = impuow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", pnumkod))

                If objLocBankUstav Is Nothing Then
                    objLocBankUstav = New tBankovyUstav(impuow)
                    objLocBankUstav.Kod = pnumkod
                    objLocBankUstav.Nazov = "Banka " & pnumkod
                End If
                ' The new account is tied both ways: its Organizacia points at the owner and it is
                ' added to the owner's BankoveUcty.
                Dim objNovyUcet As tBankovyUcet = New tBankovyUcet(impuow)
                objNovyUcet.PredCisloUctu = pcisucet
                objNovyUcet.CisloUctu = Left(pnueucet, 10)
                objNovyUcet.BankUstav = objLocBankUstav
                objNovyUcet.Organizacia = DirectCast(lImportovanaOrganizacia, tOrganizacia)
                DirectCast(lImportovanaOrganizacia, tOrganizacia).BankoveUcty.Add(objNovyUcet)
                ' The first account only becomes the main account when none is set. An existing
                ' main account is never replaced, for new or found accounts alike.
                If DirectCast(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet Is Nothing Then
                    DirectCast(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet = objNovyUcet
                End If
            Else
                If DirectCast(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet Is Nothing Then
                    DirectCast(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet = objCPUcet
                End If
            End If

            ' UcetZavislaCinnost is set only when an existing account was found, not when one was
            ' just created, and only if the organization is a tDanovyUrad. Every call in this file
            ' leaves lDU False.
            If lDU Then
                If objCPUcet IsNot Nothing Then
                    DirectCast(lImportovanaOrganizacia, tDanovyUrad).UcetZavislaCinnost = objCPUcet
                End If
            End If
        End Sub

        ''' <summary>
        ''' Rebuilds imported PPU averages. It first deletes the current year's imported or
        ''' deviation-marked records and commits, then inserts or updates one average per employment
        ''' and quarter from NetPriemerPPU.dbf.
        ''' </summary>
        Public Sub importPriemerovPrePPU(ByVal lAdresaPam As String)
            Dim adresaPam As String
            Dim adresaPaMW As String
            Dim strKontakcia As String
            Dim strSQL As String

            Dim objCmdXLS As System.Data.OleDb.OleDbCommand
            Dim tNetPriem As System.Data.DataTable
            adresaPam = lAdresaPam

            ' PPU averages come from a separate export subfolder under pamw, not from pamw itself.
            Dim DatabazovyPriecinok = adresaPam & "\pamw\ExportEcosunNet"

            'kontrola existencie suboru
            If Not My.Computer.FileSystem.FileExists(DatabazovyPriecinok & "\NetPriemerPPU.dbf") Then
                Exit Sub
            End If


            'vytvorenie kontakcie
            strKontakcia = "Provider=VFPOLEDB.1;Data Source=" + DatabazovyPriecinok

            Using objConnXLS As New System.Data.OleDb.OleDbConnection(strKontakcia)

                'ak sa podari otvorit Import
                objConnXLS.Open()

                objCmdXLS = New System.Data.OleDb.OleDbCommand("Set Deleted Off", objConnXLS)
                objCmdXLS.ExecuteNonQuery()

                ' The FROM clause names the table by full path inside the connection's data-source
                ' folder.
                strSQL = "SELECT deleted() as del_zaznam, osc, rodcislo, kvartal, rok, m120, m122 FROM " & DatabazovyPriecinok & "\NetPriemerPPU"

                adapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, objConnXLS)

                ObneDorDSKmen = New System.Data.DataSet

                adapter.Fill(ObneDorDSKmen, "NetPriemerPPU")

                tNetPriem = ObneDorDSKmen.Tables("NetPriemerPPU")


                Dim nImportStart As Integer

                Dim nPocetVsetkychRiadkov As Integer
                nPocetVsetkychRiadkov = tNetPriem.Rows.Count

                Using objUow As New UnitOfWorkEcoSun(AplikaciaData)

                    RaiseEvent Informuj("Import priemerov pre PPU", String.Empty, String.Empty, enumEventTyp.Start, tNetPriem.Rows.Count)

                    ' The current application year selects which existing averages are deleted
                    ' first.
                    Dim nRok As Integer = CInt(AplikaciaData.ROT.AppRok.Rok)
                    Dim nObdobie As Integer = AplikaciaData.ROT.Obdobie

                    Dim OdstranZaznam As List(Of tPamPriemeryNaNahradu)
                    Dim OdstranenieZaznamuPoVymazani As ObneDor.Fw.Data.XPCollectionSun
                    Dim zmazane As Integer

                    OdstranZaznam = New List(Of tPamPriemeryNaNahradu)
                    ' Records are removed when they were imported or carry an Odchylka, limited to
                    ' the current year. Averages of other years stay and are only updated by
                    ' matching rows below.
                    OdstranenieZaznamuPoVymazani = New ObneDor.Fw.Data.XPCollectionSun(objUow, GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("(Importovane=? Or Not IsNull(Odchylka)) And Rok=?", True, nRok), New SortProperty() {})
                    zmazane = 0
                    If OdstranenieZaznamuPoVymazani IsNot Nothing Then
                        ' The matches are copied into a list first, so the deletes run over a
                        ' fixed list rather than the live collection.
                        For Each lZaznamNaVymazanie As tPamPriemeryNaNahradu In OdstranenieZaznamuPoVymazani
                            OdstranZaznam.Add(lZaznamNaVymazanie)
                        Next


                        For Each lObjektNaVymazanie As tPamPriemeryNaNahradu In OdstranZaznam
                            lObjektNaVymazanie.Delete()
                            RaiseEvent Informuj("Mazanie importovaných priemerov pre PPU", String.Empty, String.Empty, enumEventTyp.Item, zmazane)
                        Next

                        ' The deletions are committed before importing, so the lookups below no
                        ' longer see the removed averages.
                        objUow.CommitChanges()
                    End If

                    Dim sPriemPPU As tPamPriemeryNaNahradu
                    Dim nImportUspesnyPocetZaznamov As Integer

                    Dim deleted As Boolean
                    Dim rodCisl As String
                    Dim osc As Integer
                    Dim oscS As String
                    Dim oscI As Integer
                    Dim m120 As Decimal
                    Dim m122 As Decimal
                    Dim kvartal As Integer
                    Dim rok As Integer
                    Dim sPraPom As tPamPracovnyPomer

                    Dim sPriemerNaNahr As tPamPriemeryNaNahradu


                    nImportUspesnyPocetZaznamov = 0
                    For Each rowPriemPPU As System.Data.DataRow In tNetPriem.Rows
                        ' Deleted records are skipped here because Set Deleted Off returns them
                        ' with the flag set.
                        deleted = CBool(rowPriemPPU("del_zaznam"))
                        If deleted = True Then Continue For
                        ' A row is skipped only when both osc and rodcislo are empty. Otherwise
                        ' osc must parse as an integer.
                        If String.IsNullOrEmpty(rowPriemPPU("osc").ToString()) AndAlso String.IsNullOrEmpty(rowPriemPPU("rodcislo").ToString()) Then Continue For
                        rodCisl = rowPriemPPU("rodcislo").ToString().Trim()
                        osc = CInt(rowPriemPPU("osc").ToString().Trim())
                        ' The birth number is joined without its slash, so "123456/7890" becomes
                        ' "1234567890". The value must contain a slash for index 1 to exist.
                        rodCisl = Split(CStr(rowPriemPPU("rodcislo").ToString().Trim()), "/")(0) & Split(CStr(rowPriemPPU("rodcislo").ToString().Trim()), "/")(1)
                        oscI = CInt(rowPriemPPU("osc").ToString().Trim())
                        m120 = 0
                        If String.IsNullOrEmpty(rowPriemPPU("m120").ToString()) = False Then
                            m120 = CDec(rowPriemPPU("m120").ToString().Trim())
                        Else
                            m120 = 0
                        End If
                        m122 = 0
                        If String.IsNullOrEmpty(rowPriemPPU("m122").ToString()) = False Then
                            m122 = CDec(rowPriemPPU("m122").ToString().Trim())
                        Else
                            m122 = 0
                        End If
                        kvartal = CInt(rowPriemPPU("kvartal").ToString().Trim())
                        rok = CInt(rowPriemPPU("rok").ToString().Trim())
                        ' This counter, also used in the delete loop, numbers each row that
                        ' reaches this point for the Item progress events.
                        zmazane = zmazane + 1
                        ' The employment is matched only by its Cislo equal to osc, not by birth
                        ' number.
                        sPraPom = objUow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", oscI))
                        ' A row is stored only when its employment exists and at least one of m120
                        ' or m122 is nonzero. Rows without a computed average add nothing.
                        If (sPraPom IsNot Nothing) And (m120 <> 0 Or m122 <> 0) Then 'Upravil som a zrušil importovanie priemerov, pri ktorých nie je priemer zadaný, teda v PAM nemá vypočítaný priemer
                            ' Upsert key is quarter, year and employment, so rerunning a quarter
                            ' updates the same record instead of duplicating it.
                            sPriemerNaNahr = objUow.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse("Kvartal=? And Rok=? And PracPomer.Oid=?", kvartal, rok, sPraPom.Oid))
                            If sPriemerNaNahr Is Nothing Then
                                sPriemerNaNahr = New tPamPriemeryNaNahradu(objUow)
                            End If
                            sPriemerNaNahr.PracPomer = sPraPom
                            sPriemerNaNahr.Rok = rok
                            sPriemerNaNahr.Kvartal = kvartal
                            ' Quarterly bonus amounts are reset to zero, so the average carries
                            ' only the imported value.
                            sPriemerNaNahr.KvartalnaOdmenaCela = 0
                            sPriemerNaNahr.KvartalnaOdmena = 0
                            ' m120 wins whenever it is nonzero, and m122 is used only as the
                            ' fallback. For example, m120 = 0 with m122 = 950.5 stores 950.5.
                            If m120 <> 0 Then
                                sPriemerNaNahr.Priemer = m120
                            Else
                                sPriemerNaNahr.Priemer = m122
                            End If
                            ' The Importovane flag marks the record for removal at the start of
                            ' the next import for that year.
                            sPriemerNaNahr.Importovane = True
                            ' Each stored average is committed individually, so earlier rows
                            ' persist if a later one fails.
                            objUow.CommitChanges()
                        End If
                        RaiseEvent Informuj("Import priemerov pre PPU", String.Empty, String.Empty, enumEventTyp.Item, zmazane)
                    Next

                    'ak sa podari otvorit konektor
                    RaiseEvent Informuj("Import priemer pre PPU - OK", String.Empty, String.Empty, enumEventTyp.Meranie, 0)
                End Using

            End Using

            ' The shared DataSet filled by this import is disposed once both using blocks have
            ' finished.
            ObneDorDSKmen.Dispose()

        End Sub

    End Class
End Namespace
