' Imports payroll master data from a Visual FoxPro folder under the given path (subfolder pamw)
' into the application's persistent objects: shift-calendar days, health and social insurers, DDS
' and SOLLATRA organizations with their bank accounts, and quarterly averages stored as
' tPamPriemeryNaNahradu. Each reader opens a VFPOLEDB connection, runs Set Deleted Off, fills the
' class-level DataSet ObneDorDSKmen through the class-level adapter, and walks the rows.
' DniKalendara only creates objects in the caller's unit of work; the other imports write through
' their own UnitOfWorkEcoSun and commit per row. The insurer and DDS/SOLLATRA imports share
' importDDS_SOLLATRAExtracted for bank accounts. Progress goes out through Informuj: -1 with the
' row total first, -3 with a running counter, and -2 at the end.
Imports VfpOleDb
Imports ObneDor.Fw.Base
Imports System.Data.Linq
Imports System.Security.Cryptography
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering


Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Builds one tPlanovaciKalendarDni for each recognised shift code in table
    ''' cisel\&lt;lSuborPK&gt; and links it to lPlanovaciKalendar inside the caller's lUow. Nothing
    ''' is saved or committed here, so the caller decides when the days are persisted.
    ''' </summary>
    Private Sub DniKalendara(ByRef lUow As ObneDor.Fw.Data.UnitOfWorkSun, ByRef lPlanovaciKalendar As tPlanovacieKalendare, ByVal lSuborPK As String, ByVal lAdresaPam As String, ByVal lHodin As String)

        Dim strPamFolder As String = lAdresaPam & "\pamw"
        Dim strParams As String = "Provider=VFPOLEDB.1;Data Source=" & strPamFolder
        Dim strCommandText As String = String.Empty

        Using oleDbConnection As OleDbConnection = New OleDbConnection(strParams)
            oleDbConnection.Open()
            ' Set Deleted Off makes the FoxPro provider return records marked as deleted, so
            ' deleted() in the SELECT can report them; every reader in this class issues it before
            ' its query.
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", oleDbConnection)
            command.ExecuteNonQuery()

            ' recno() supplies the month, so the table's physical records 1 to 12 must be January
            ' to December in that order; a record number above 12 makes the later New Date call
            ' throw.
            strCommandText = String.Format(
                "SELECT " &
                "deleted() as del_zaznam, " &
                "recno() as mesiac, " &
                "k1, k2, k3, k4, k5, k6, k7, k8, k9, k10, " &
                "k11, k12, k13, k14, k15, k16, k17, k18, k19, k20, " &
                "k21, k22, k23, k24, k25, k26, k27, k28, k29, k30, k31 " &
                "from cisel\{0}", lSuborPK)

            adapter = New OleDbDataAdapter(strCommandText, oleDbConnection)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "KalendareKmen")

            Dim DatovaTabulka As DataTable = ObneDorDSKmen.Tables("KalendareKmen")
            Dim lPlanovaciKalendarDni As tPlanovaciKalendarDni
            Dim lDatum As DateTime = Nothing
            Dim lDruhSmeny As enumDruhSmeny
            ' lHodin must parse as a Double under the current culture, since CDbl throws
            ' otherwise.
            Dim lHodiny As Double = CDbl(lHodin)

            For Each DataRow As DataRow In DatovaTabulka.Rows
                For index = 1 To 31
                    ' Column names k1 to k31 are built from the day index, so each row holds one
                    ' cell per possible day of its month.
                    Dim lHodnota As String = DataRow(String.Format("k{0}", index.ToString.Trim)).ToString()
                    Select Case lHodnota
                        Case "-"
                            lDruhSmeny = enumDruhSmeny.Volno
                        Case "D"
                            lDruhSmeny = enumDruhSmeny.Denná_smena
                        Case "N"
                            lDruhSmeny = enumDruhSmeny.Nočná_smena
                        Case "O"
                            lDruhSmeny = enumDruhSmeny.Poobedňajšia_smena
                        Case "R"
                            lDruhSmeny = enumDruhSmeny.Ranná_smena
                        Case Else
                            ' Any other value, including an empty cell, creates no day. Cells past
                            ' a month's end must land here, because a shift code on, say, February
                            ' 30 reaches New Date with an invalid day and throws.
                            Continue For
                    End Select

                    ' The year comes from the application's current year, not from the table; the
                    ' month is the record number and the day is the column index, e.g. record 3,
                    ' column k14 gives 14 March. OdDatum and DoDatum both get this date, so each
                    ' object spans exactly one day.
                    lDatum = New Date(CType(AplikaciaData.ROT.AppRok.Rok, Integer),
                                      CType(DataRow("mesiac").ToString.Trim, Integer),
                                      index, 0, 0, 0)

                    lPlanovaciKalendarDni = New tPlanovaciKalendarDni(lUow)
                    lPlanovaciKalendarDni.DruhSmeny = lDruhSmeny
                    lPlanovaciKalendarDni.OdDatum = lDatum
                    lPlanovaciKalendarDni.DoDatum = lDatum
                    ' Free days get 0 hours, and every working shift gets the same lHodiny, e.g.
                    ' lHodin "8" gives 8 for D, N, O and R alike.
                    If lDruhSmeny = enumDruhSmeny.Volno Then
                        lPlanovaciKalendarDni.PocetHodin = 0
                    Else
                        lPlanovaciKalendarDni.PocetHodin = lHodiny
                    End If
                    lPlanovaciKalendarDni.CelyDen = True.ToString
                    lPlanovaciKalendarDni.Kalendare = lPlanovaciKalendar
                    lPlanovaciKalendarDni.Label = 0

                Next
            Next

        End Using
    End Sub
    ''' <summary>
    ''' Reads non-deleted cis_poi rows with druh_poi 1 or 2 and creates or updates health insurers
    ''' (druh_poi 1) and the single social insurer (druh_poi 2). It returns at once when cis_poi.dbf
    ''' is missing.
    ''' </summary>
    Private Sub importPoistovniZPaSP(ByVal lAdresaPam As String)

        Dim strPamFolder As String = lAdresaPam & "\pamw"
        If Not My.Computer.FileSystem.FileExists(strPamFolder & "\cisel\cis_poi.dbf") Then Return

        Dim strParams As String = "Provider=VFPOLEDB.1;Data Source=" & strPamFolder
        Dim strCommandText As String = String.Empty

        Using oleDbConnection As OleDbConnection = New OleDbConnection(strParams)
            oleDbConnection.Open()
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", oleDbConnection)
            command.ExecuteNonQuery()

            strCommandText = String.Format(
                "SELECT " &
                        "deleted() as del_zaznam, " &
                        "poist, pnazov, pulica, pmesto, ppsc, poiico, pico, pucet, pnumkod, druh_poi, var_sym, kon_sym, spe_sym, kodpoi, ces_pril, ces_vyk " &
                        "FROM cisel\cis_poi where inlist(druh_poi, 1, 2) .and. !deleted()")

            adapter = New OleDbDataAdapter(strCommandText, oleDbConnection)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "cis_poi")
            Dim DatovaTabulka As DataTable = ObneDorDSKmen.Tables("cis_poi")
            Dim lPocetZ As Integer = DatovaTabulka.Rows.Count
            ' The -1 event carries the total of selected rows, although rows skipped below still
            ' count toward it.
            RaiseEvent Informuj("Import poisťovní", String.Empty, String.Empty, -1, DatovaTabulka.Rows.Count)

            Using impuow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

                Dim indx As Integer = 0

                For Each DataRow As DataRow In DatovaTabulka.Rows

                    Dim lPoistCis As String = DataRow("poist").ToString.Trim 'v1
                    Dim lNazov As String = DataRow("pnazov").ToString.Trim   'v2
                    ' Parsed as Integer, so an empty druh_poi would throw; the query only lets 1
                    ' and 2 through, and the branch below treats 2 as the social insurer.
                    Dim lDruhPoisIndikator As Integer = CType(DataRow("druh_poi").ToString.Trim, Integer) '3-socialna, 1 a 2-zdravotne 

                    Dim lPUlica As String = DataRow("pulica").ToString.Trim    'v3
                    Dim lPMesto As String = DataRow("pmesto").ToString.Trim    'v4
                    Dim lPPSC As String = DataRow("ppsc").ToString.Trim        'v5
                    Dim lPoiICO As String = DataRow("poiico").ToString.Trim    'v6
                    Dim lICO As String = DataRow("pico").ToString.Trim         'v7
                    Dim lPUcet As String = DataRow("pucet").ToString.Trim      'v8
                    Dim lPNumKod As String = DataRow("pnumkod").ToString.Trim  'v9

                    Dim lVarSym As String = DataRow("var_sym").ToString.Trim   'v10
                    Dim lKonSym As String = DataRow("kon_sym").ToString.Trim   'v11
                    Dim lSpecSym As String = DataRow("spe_sym").ToString.Trim  'v12

                    Dim lKodPoi As String = DataRow("kodpoi").ToString.Trim    'v13
                    Dim lCesVyk As String = DataRow("ces_vyk").ToString.Trim   'v14
                    Dim lCesPril As String = DataRow("ces_pril").ToString.Trim 'v15

                    ' The empty Then branch acts as a skip. A druh_poi 1 row is imported only when
                    ' kodpoi starts with 24, 25 or 27, so "2501" is kept and "2101" dropped. Every
                    ' druh_poi 2 row is kept, and skipped rows don't advance indx.
                    If Left(lKodPoi, 2) <> "24" And Left(lKodPoi, 2) <> "25" And Left(lKodPoi, 2) <> "27" And lDruhPoisIndikator = 1 Then
                    Else
                        indx += 1
                        RaiseEvent Informuj(lNazov, String.Empty, String.Empty, -3, indx)

                        If lDruhPoisIndikator = 1 Then
                            ' Health insurers are matched on the two-digit prefix alone, so rows
                            ' with kodpoi "2501" and "2502" resolve to the same record and the
                            ' later row's values overwrite the earlier ones.
                            Dim lZdrPoistovna As tZdravPoistovna = impuow.FindObject(Of tZdravPoistovna)(
                                CriteriaOperator.Parse("ZpKodPoistovne=?", Left(lKodPoi, 2)))
                            If IsNothing(lZdrPoistovna) Then
                                lZdrPoistovna = New tZdravPoistovna(impuow)
                                lZdrPoistovna.IdOrganizacie = lPoistCis
                                lZdrPoistovna.Nazov = lNazov
                                lZdrPoistovna.PamKodV1 = lPoistCis
                            Else
                                ' An existing insurer that already has UlozenieVykazov is left
                                ' untouched. Continue For skips all updates, the bank account and
                                ' this row's commit, although progress was already reported for
                                ' it.
                                If Not String.IsNullOrEmpty(lZdrPoistovna.UlozenieVykazov) Then
                                    Continue For
                                End If
                            End If

                            ' Symbols are cut to their target lengths: at most 10 characters for
                            ' the variable symbol and 4 for the constant symbol.
                            If lVarSym.Length > 10 Then
                                lZdrPoistovna.VariabilnySymbol = lVarSym.Substring(0, 10)
                            Else
                                lZdrPoistovna.VariabilnySymbol = lVarSym
                            End If
                            lZdrPoistovna.KonstantnySymbol = Left(lKonSym, 4)
                            lZdrPoistovna.SpecifickySymbol = lSpecSym
                            ' ICO is overwritten only when the file has one, so an empty poiico
                            ' keeps the stored value.
                            If Not String.IsNullOrEmpty(lPoiICO) Then lZdrPoistovna.ICO = lPoiICO
                            'ziskanie kodu pobocky z pam-kodu
                            If Len(lKodPoi) > 2 Then
                                ' The branch code is whatever follows the two-digit prefix,
                                ' right-padded with '0' and cut to two characters. "2501" gives
                                ' "01", "253" gives "30", and "25" falls through to "00".
                                lZdrPoistovna.ZpKodPobocky = Left(lKodPoi.Substring(2).PadRight(2, "0"c), 2)
                            Else
                                lZdrPoistovna.ZpKodPobocky = "00"
                            End If
                            lZdrPoistovna.UlozenieVykazov = lCesVyk
                            lZdrPoistovna.UlozenieOznameni = lCesPril

                            ' ZpCisloPlatitela keeps at most the first 10 characters of pico.
                            If Len(lICO) > 10 Then
                                lZdrPoistovna.ZpCisloPlatitela = lICO.Substring(0, 10)
                            Else
                                lZdrPoistovna.ZpCisloPlatitela = lICO
                            End If

                            If Not String.IsNullOrEmpty(lPUcet) Then
                                ' Bank handling runs before Save and the commit, so a new bank,
                                ' account and HlavnyUcet are stored together with the insurer.
                                importDDS_SOLLATRAExtracted(impuow, lZdrPoistovna, lPUcet, lPNumKod)
                            End If

                            lZdrPoistovna.Save()
                        Else
                            ' The social insurer is looked up by a fixed name rather than row
                            ' data, so every druh_poi 2 row updates the same record. A record
                            ' created here takes pnazov as its name, so a later run finds it only
                            ' if pnazov equals that literal.
                            Dim lSocPoistovna As tSocPoistovna = impuow.FindObject(Of tSocPoistovna)(
                                CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))
                            If IsNothing(lSocPoistovna) Then
                                lSocPoistovna = New tSocPoistovna(impuow)
                                lSocPoistovna.IdOrganizacie = lPoistCis
                                lSocPoistovna.PamKodV1 = lPoistCis
                                lSocPoistovna.Nazov = lNazov
                            End If

                            If lVarSym.Length > 10 Then
                                lSocPoistovna.VariabilnySymbol = lVarSym.Substring(0, 10)
                            Else
                                lSocPoistovna.VariabilnySymbol = lVarSym
                            End If

                            lSocPoistovna.KonstantnySymbol = Left(lKonSym, 4)
                            lSocPoistovna.SpecifickySymbol = lSpecSym
                            ' Unlike the health branch, ICO here is overwritten even when poiico
                            ' is empty.
                            lSocPoistovna.ICO = lPoiICO


                            If Not String.IsNullOrEmpty(lPUcet) Then
                                importDDS_SOLLATRAExtracted(impuow, lSocPoistovna, lPUcet, lPNumKod)
                            End If

                            lSocPoistovna.UlozenieVykazov = lCesVyk
                            lSocPoistovna.UlozenieOznameni = lCesPril
                            If Len(lICO) > 10 Then
                                lSocPoistovna.SpCisloPlatitela = lICO.Substring(0, 10)
                            Else
                                lSocPoistovna.SpCisloPlatitela = lICO
                            End If

                            lSocPoistovna.Save()
                        End If

                        ' Committing per row keeps rows already processed stored if a later row
                        ' throws.
                        impuow.CommitChanges()
                    End If

                Next

                RaiseEvent Informuj("Import poisťovní - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using

        ' ObneDorDSKmen is a class-level field that each reader refills; here it is disposed after
        ' both Using blocks have closed.
        ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' lImportovanaOrganizacia must be a tOrganizacia, and a tDanovyUrad when lDU is True, because
    ''' it is cast without checks. Nothing is saved here; new banks and accounts live in impuow
    ''' until the caller saves and commits.
    ''' </summary>
    Private Shared Sub importDDS_SOLLATRAExtracted(ByVal impuow As UnitOfWorkEcoSun, ByVal lImportovanaOrganizacia As Object, ByVal pucet As String, ByVal pnumkod As String, Optional ByVal lDU As Boolean = False)
        'tu prebieha import cisla uctu a kodu banky. Ak organizaciam pozname vyzadujuce na vstupe pracov. zaznam potom vieme robit 
        'import/naplnanie z jednej procedury
        'Pre Danovy urad s nastaveninm lDU=True je potrebne nastavit bankovy ucet pre zavislu cinnost len na DU
        Dim lCislo As String = "000000"
        Dim lUcet As String = String.Empty
        Dim lBankoveUcty As tBankovyUcet = Nothing

        ' Longer strings are treated as "prefix-number": "000019-1234567890" gives prefix "000019"
        ' and number "1234567890". Without a dash, the whole string is the number and the prefix
        ' stays "000000". Shorter values are only left-padded to 10 digits, so "123456" becomes
        ' "0000123456".
        If pucet.Length > 10 Then
            Dim arPredcislo As String() = pucet.Split("-"c)
            If arPredcislo.Count > 1 Then
                lCislo = arPredcislo(0)
                lUcet = arPredcislo(1)
            ElseIf arPredcislo.Count = 1 Then
                lCislo = "000000"
                lUcet = arPredcislo(0)
            Else
                lCislo = "000000"
                lUcet = "0000000000"
            End If
        Else
            lCislo = "000000"
            lUcet = pucet.Trim
            lUcet = lUcet.PadLeft(10, "0"c)
        End If

        ' The lookup ignores the prefix, so the same 10-character number under another prefix
        ' counts as the existing account of that organization.
        lBankoveUcty = impuow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=?",
            "Organizacia", "CisloUctu"), CType(lImportovanaOrganizacia, tOrganizacia).Oid, Left(lUcet, 10)))

        If IsNothing(lBankoveUcty) Then
            Dim lBanka As tBankovyUstav = Nothing

            ' Banks are matched by Kod; an unknown code gets a placeholder bank named "Banka"
            ' followed by the code.
            lBanka = impuow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", pnumkod))
            If IsNothing(lBanka) Then
                lBanka = New tBankovyUstav(impuow)
                lBanka.Kod = pnumkod
                lBanka.Nazov = "Banka " & pnumkod
            End If
            Dim lBankovyUcet As tBankovyUcet = New tBankovyUcet(impuow)
            lBankovyUcet.PredCisloUctu = lCislo
            lBankovyUcet.CisloUctu = Left(lUcet, 10)
            lBankovyUcet.BankUstav = lBanka
            lBankovyUcet.Organizacia = CType(lImportovanaOrganizacia, tOrganizacia)

            'ak este nema tam ziadny ucet, nastavi sa mu default na hlavny
            CType(lImportovanaOrganizacia, tOrganizacia).BankoveUcty.Add(lBankovyUcet)

            ' HlavnyUcet is set only when the organization has none, so a re-import never replaces
            ' an existing main account.
            If CType(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet Is Nothing Then
                CType(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet = lBankovyUcet
            End If
        Else
            If IsNothing(CType(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet) Then
                CType(lImportovanaOrganizacia, tOrganizacia).HlavnyUcet = lBankoveUcty
            End If
        End If

        ' Only an account found by the lookup reaches UcetZavislaCinnost. When the account was
        ' just created, lBankoveUcty is still Nothing and the field keeps its value. Both callers
        ' in this class use the default lDU = False.
        If lDU Then
            'ak je importovana organizacia DU, nastavi sa ucet pre zavislu cinnost
            If Not IsNothing(lBankoveUcty) Then
                CType(lImportovanaOrganizacia, tDanovyUrad).UcetZavislaCinnost = lBankoveUcty
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads cis_poi rows with druh_poi 4 or 5 and creates or updates tDDS and tSOLLATRA
    ''' organizations with their bank accounts. It returns when cis_poi.dbf is missing.
    ''' </summary>
    Private Sub importDDS_SOLLATRA(ByVal lAdresaPam As String)
        'importuje Druh socialneho zabespestrenia a Sluzobny stravovaci system

        Dim strPamFolder As String = lAdresaPam & "\pamw"
        If Not My.Computer.FileSystem.FileExists(strPamFolder & "\cisel\cis_poi.dbf") Then Return

        Dim strParams As String = "Provider=VFPOLEDB.1;Data Source=" & strPamFolder
        Dim strCommandText As String = String.Empty

        Using oleDbConnection As OleDbConnection = New OleDbConnection(strParams)
            oleDbConnection.Open()
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", oleDbConnection)
            command.ExecuteNonQuery()

            ' Unlike the insurer query, this filter doesn't exclude deleted records; with Set
            ' Deleted Off they are returned and imported like any other row.
            strCommandText = String.Format(
                "SELECT " &
                        "deleted() as del_zaznam, " &
                        "poist, pnazov, pulica, pmesto, ppsc, poiico, pico, pucet, pnumkod, druh_poi, var_sym, kon_sym, spe_sym, kodpoi " &
                        "FROM cisel\cis_poi where inlist(druh_poi, 4, 5)")

            adapter = New OleDbDataAdapter(strCommandText, oleDbConnection)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "cis_poi")
            Dim DatovaTabulka As DataTable = ObneDorDSKmen.Tables("cis_poi")
            Dim lPocetZ As Integer = DatovaTabulka.Rows.Count
            RaiseEvent Informuj("Import DDS/SOLLATRA", String.Empty, String.Empty, -1, DatovaTabulka.Rows.Count)

            Using impuow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

                Dim indx As Integer = 0
                For Each DataRow As DataRow In DatovaTabulka.Rows

                    Dim lPoistCis As String = DataRow("poist").ToString.Trim 'v1
                    Dim lNazov As String = DataRow("pnazov").ToString.Trim   'v2
                    Dim lDruhPoisIndikator As Integer = CType(DataRow("druh_poi").ToString.Trim, Integer)

                    Dim lPUlica As String = DataRow("pulica").ToString.Trim    'v3
                    Dim lPMesto As String = DataRow("pmesto").ToString.Trim    'v4
                    Dim lPPSC As String = DataRow("ppsc").ToString.Trim        'v5
                    Dim lPoiICO As String = DataRow("poiico").ToString.Trim    'v6
                    Dim lICO As String = DataRow("pico").ToString.Trim         'v7
                    Dim lPUcet As String = DataRow("pucet").ToString.Trim      'v8
                    Dim lPNumKod As String = DataRow("pnumkod").ToString.Trim  'v9

                    Dim lVarSym As String = DataRow("var_sym").ToString.Trim   'v10
                    Dim lKonSym As String = DataRow("kon_sym").ToString.Trim   'v11
                    Dim lSpecSym As String = DataRow("spe_sym").ToString.Trim  'v12

                    ' Every selected row advances the counter, because no row is skipped here.
                    indx += 1
                    RaiseEvent Informuj(lNazov, String.Empty, String.Empty, -3, indx)

                    ' druh_poi 4 creates tDDS records, and every other row selected here (druh_poi
                    ' 5) creates tSOLLATRA records.
                    If lDruhPoisIndikator = 4 Then
                        ' Nazov is compared exactly with the first six characters of pnazov, while
                        ' a new record stores the full pnazov. A re-import finds it only when the
                        ' stored name has six characters or fewer; for example, "ABCDEFGH"
                        ' searches for "ABCDEF" and misses a record saved as "ABCDEFGH".
                        Dim lDDS As tDDS = impuow.FindObject(Of tDDS)(CriteriaOperator.Parse("Nazov=?", Left(lNazov, 6)))
                        If IsNothing(lDDS) Then
                            lDDS = New tDDS(impuow)
                            lDDS.Nazov = lNazov
                            lDDS.IdOrganizacie = lPoistCis
                        End If

                        lDDS.PamKodV1 = lPoistCis
                        lDDS.VariabilnySymbol = lVarSym
                        lDDS.KonstantnySymbol = Left(lKonSym, 4)
                        lDDS.SpecifickySymbol = lSpecSym

                        ' When the file has no poiico, the insurer number poist is used as ICO.
                        If String.IsNullOrEmpty(lPoiICO) Then
                            lDDS.ICO = lPoistCis
                        Else
                            lDDS.ICO = lPoiICO
                        End If

                        If Not String.IsNullOrEmpty(lPUcet) Then
                            importDDS_SOLLATRAExtracted(impuow, lDDS, lPUcet, lPNumKod)
                        End If

                        lDDS.Save()
                    Else

                        ' The search covers every tOrganizacia and the result is converted to
                        ' tSOLLATRA on assignment, so a name match on another organization type
                        ' fails that conversion.
                        Dim lSOLLATRA As tSOLLATRA = impuow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov=?", Left(lNazov, 6)))
                        If IsNothing(lSOLLATRA) Then
                            lSOLLATRA = New tSOLLATRA(impuow)
                            lSOLLATRA.Nazov = lNazov
                            lSOLLATRA.IdOrganizacie = lPoistCis
                        End If
                        lSOLLATRA.PamKodV1 = lPoistCis
                        lSOLLATRA.VariabilnySymbol = lVarSym
                        lSOLLATRA.KonstantnySymbol = Left(lKonSym, 4)
                        lSOLLATRA.SpecifickySymbol = lSpecSym
                        ' ICO here is overwritten even when poiico is empty, unlike the DDS
                        ' branch.
                        lSOLLATRA.ICO = lPoiICO

                        If Not String.IsNullOrEmpty(lPUcet) Then
                            importDDS_SOLLATRAExtracted(impuow, lSOLLATRA, lPUcet, lPNumKod)
                        End If
                        lSOLLATRA.Save()
                    End If

                    ' Each commit covers the organization plus any bank and account the helper
                    ' created for this row.
                    impuow.CommitChanges()

                Next

                RaiseEvent Informuj("Import veriteľov - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using
        ObneDorDSKmen.Dispose()
    End Sub
    ''' <summary>
    ''' Replaces the imported wage averages for the application year with those in
    ''' ExportEcosunNet\NetPriemerPPU.dbf. It exits quietly when that file is missing.
    ''' </summary>
    Public Sub importPriemerovPrePPU(ByVal lAdresaPam As String)
        Dim strPamFolder As String = lAdresaPam & "\pamw\ExportEcosunNet"
        If Not My.Computer.FileSystem.FileExists(strPamFolder & "\NetPriemerPPU.dbf") Then
            Exit Sub
        End If
        Dim strParams As String = "Provider=VFPOLEDB.1;Data Source=" & strPamFolder
        Dim strCommandText As String = String.Empty

        Using oleDbConnection As OleDbConnection = New OleDbConnection(strParams)
            oleDbConnection.Open()
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", oleDbConnection)
            command.ExecuteNonQuery()

            ' The table is addressed by its full path, which is the same folder the connection's
            ' Data Source points to.
            strCommandText = String.Format(
                "SELECT " &
                "deleted() as del_zaznam, " &
                "osc, rodcislo, kvartal, rok, m120, m122 " &
                "FROM {0}\NetPriemerPPU", strPamFolder)

            adapter = New OleDbDataAdapter(strCommandText, oleDbConnection)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "NetPriemerPPU")
            Dim DatovaTabulka As DataTable = ObneDorDSKmen.Tables("NetPriemerPPU")
            Dim lPocetR As Integer = DatovaTabulka.Rows.Count

            Using impuow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
                RaiseEvent Informuj("Import priemerov pre PPU", String.Empty, String.Empty, -1, DatovaTabulka.Rows.Count)
                Dim lRok As Integer = CType(AplikaciaData.ROT.AppRok.Rok, Integer)
                Dim lObdobie As Integer = AplikaciaData.ROT.Obdobie
                'Predelanie prebera data pre vsetky organizacie
                'Prerobenie bude tak, ze najskor vymaze importovane zaznami za posledne obdobie. Potom bude robit importy aj tak, ze prepise
                Dim lImportovanePriemery As New List(Of tPamPriemeryNaNahradu)
                ' Selects this application year's averages that are marked as imported or have a
                ' non-null Odchylka; all of them are deleted before importing. Averages of other
                ' years, and those with neither mark, are kept.
                Dim QImportovanePriemery As New XPCollectionSun(impuow, GetType(tPamPriemeryNaNahradu),
                                    CriteriaOperator.Parse("(Importovane=? Or Not IsNull(Odchylka)) And Rok=?", True, lRok))

                Dim lImportPripPomerov As tPamPracovnyPomer
                Dim lPriemerPPU As tPamPriemeryNaNahradu
                Dim lIndex As Integer = 0
                If Not IsNothing(QImportovanePriemery) Then
                    ' The objects are copied to a list first, so the deletes don't run while the
                    ' collection itself is being enumerated.
                    For Each lPriemerPPU In QImportovanePriemery
                        lImportovanePriemery.Add(lPriemerPPU)
                    Next
                    For Each lPriemerPPU In lImportovanePriemery
                        lPriemerPPU.Delete()
                        ' lIndex is still 0 here, so every delete reports progress 0.
                        RaiseEvent Informuj("Mazanie importovaných priemerov pre PPU", String.Empty, String.Empty, -3, lIndex)
                    Next
                    ' The deletes are committed before any import, so a failure later leaves the
                    ' year's imported averages removed.
                    impuow.CommitChanges()
                End If

                Dim lIndexI As Integer = 0
                For Each DataRow As DataRow In DatovaTabulka.Rows
                    ' Records flagged as deleted in FoxPro are skipped through the selected
                    ' del_zaznam column.
                    Dim lPamMazanyZaznam As Boolean = CType(DataRow("del_zaznam"), Boolean)
                    If lPamMazanyZaznam Then  'preskakujeme
                    Else
                        'zabezpecenie proti importu prikaz bez rodneho cisla bo importovali by sme nezamestnancov
                        If String.IsNullOrEmpty(DataRow("osc").ToString) AndAlso
                        String.IsNullOrEmpty(DataRow("rodcislo").ToString) Then
                            Continue For
                        End If

                        ' Past the guard, a row needs an integer osc and a rodcislo containing
                        ' '/'. An empty osc fails the conversion, and a rodcislo without a slash
                        ' has no second Split element; "123456/7890" becomes "1234567890".
                        Dim lRodneCislo As String = DataRow("rodcislo").ToString.Trim
                        Dim lOsc As Integer = CType(DataRow("osc").ToString.Trim, Integer)
                        lRodneCislo = Split(DataRow("rodcislo").ToString.Trim, "/")(0) & Split(DataRow("rodcislo").ToString.Trim, "/")(1)
                        Dim lOscislo As Integer = CType(DataRow("osc").ToString.Trim, Integer)
                        Dim lPriem120 As Decimal = 0
                        ' Empty averages count as 0; non-empty values must parse as Decimal under
                        ' the current culture.
                        If String.IsNullOrEmpty(DataRow("m120").ToString) Then
                            lPriem120 = 0
                        Else
                            lPriem120 = CType(DataRow("m120").ToString.Trim, Decimal)
                        End If
                        Dim lPriem122 As Decimal = 0
                        If String.IsNullOrEmpty(DataRow("m122").ToString) Then
                            lPriem122 = 0
                        Else
                            lPriem122 = CType(DataRow("m122").ToString.Trim, Decimal)
                        End If

                        Dim lKvartal As Integer = CType(DataRow("kvartal").ToString.Trim, Integer)
                        Dim lRokPriemeru As Integer = CType(DataRow("rok").ToString.Trim, Integer)

                        ' lIndex counts every row that passes the guards, including rows that end
                        ' up writing nothing.
                        lIndex += 1

                        ' The employment record is found by Cislo equal to osc; a row with no
                        ' matching record is not imported.
                        lImportPripPomerov = impuow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOscislo))

                        ' And evaluates both sides. The row is written only when the employment
                        ' exists and at least one of the two averages is nonzero.
                        If Not IsNothing(lImportPripPomerov) And (lPriem120 <> 0 Or lPriem122 <> 0) Then
                            ' An existing average for the same quarter, year and employment is
                            ' updated instead of duplicated. Its year comes from the row, not from
                            ' the application year used for the deletion above.
                            lPriemerPPU = impuow.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse("Kvartal=? And Rok=? And PracPomer.Oid=?", lKvartal, lRokPriemeru, lImportPripPomerov.Oid))
                            If IsNothing(lPriemerPPU) Then
                                lPriemerPPU = New tPamPriemeryNaNahradu(impuow)
                            End If
                            lPriemerPPU.PracPomer = lImportPripPomerov
                            lPriemerPPU.Rok = lRokPriemeru
                            lPriemerPPU.Kvartal = lKvartal
                            ' Both quarterly reward fields are reset to 0 on every import,
                            ' including when an existing record is updated.
                            lPriemerPPU.KvartalnaOdmenaCela = 0
                            lPriemerPPU.KvartalnaOdmena = 0
                            ' m120 takes precedence and m122 is used only when m120 is 0; m120 = 0
                            ' with m122 = 812.40 gives Priemer 812.40.
                            If lPriem120 <> 0 Then
                                lPriemerPPU.Priemer = lPriem120
                            Else
                                lPriemerPPU.Priemer = lPriem122
                            End If

                            ' Importovane = True makes this record a deletion candidate on the
                            ' next run for the same year.
                            lPriemerPPU.Importovane = True
                            impuow.CommitChanges()
                        End If

                        RaiseEvent Informuj("Import priemerov pre PPU", String.Empty, String.Empty, -3, lIndex)
                    End If
                Next
                RaiseEvent Informuj("Import priemer pre PPU - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        ' The shared DataSet is disposed after the connection and unit of work have closed.
        ObneDorDSKmen.Dispose()

    End Sub

End Class
