' Copies payroll data from Visual FoxPro tables under the "pamw" folder into XPO persistent
' objects: monthly summaries, record sheets attached to employment contracts, trade unions, and
' planning calendars with their holidays. Each import method returns at once if its DBF file is
' missing. Otherwise it opens a VFPOLEDB connection, turns SET DELETED off, fills a table of the
' shared ObneDorDSKmen data set through the shared adapter field, and writes objects through its
' own UnitOfWorkEcoSun. Progress, row errors and completion are reported through the Informuj
' event with a PoloziekStavu state. Monthly summaries and record sheets are replaced wholesale,
' while unions and calendars are looked up by key and created only when absent.
Imports System.Data
Imports VfpOleDb
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf.Import


Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Reads the prehdu2012 rows for the application year. It replaces every previously imported
    ''' tPamMesacnyPrehlad with one new object per row that is not marked deleted.
    ''' </summary>
    Private Sub importMesacnychPrehladov(ByVal lAdresaPam As String)

        Dim cestaDoPam As String = lAdresaPam & "\pamw"
        ' Without the table there is nothing to import, so the method returns silently and the
        ' existing summaries are kept.
        If Not My.Computer.FileSystem.FileExists(cestaDoPam & "\subor" & "\prehdu2012.dbf") Then Return

        ' Only summaries whose durok equals this year are loaded by the query below.
        Dim lRok As Integer = AplikaciaData.ROT.AppRok.Rok
        Dim lObdobie As Integer = AplikaciaData.ROT.Obdobie

        'create the connection string
        Dim lConnString As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDoPam
        Dim lSqlText As String = String.Empty
        Using foxConn As OleDbConnection = _
            New OleDbConnection(lConnString)
            foxConn.Open()

            ' With SET DELETED OFF the provider also returns rows marked deleted. The query
            ' exposes that mark as del_zaznam so the loop can skip those rows explicitly.
            Dim mySetDeleted As New OleDbCommand("Set Deleted Off", foxConn)
            mySetDeleted.ExecuteNonQuery()

            ' VAL() turns the character year into a number before comparing, so a durok of "2012"
            ' matches an lRok of 2012.
            lSqlText = String.Format("SELECT deleted() as del_zaznam, dumes, durok, duRia0, duria1d, duria1, duria2, duria3, duria4, duria5, duria6, duria7, duria8d, duria8, duriaA, duriaB, duriaC, duriaD, duriaE, duriaF, duc3ziad, duc3q, duc3pp, duc3ucet, duc3suma, duc3cislo, duc3nkod, duc4ziad, duc4rok, duc4pp, duc4ucet, duc4suma, duc4cislo, duc4nkod FROM {0}\subor\prehdu2012 where val(durok) = {1}", cestaDoPam, lRok)
            ' adapter and ObneDorDSKmen are class fields, reassigned by each of the four import
            ' methods here. The data set is disposed at the end of the method.
            adapter = New OleDbDataAdapter(lSqlText, foxConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "prehdu2012")

            Dim myPrehlad = ObneDorDSKmen.Tables("prehdu2012")
            Dim lCount As Integer = myPrehlad.Rows.Count

            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)

                RaiseEvent Informuj("Import mesačných prehľadov", String.Empty, String.Empty, PoloziekStavu.Zacatie, myPrehlad.Rows.Count)

                '-------Zmaz vsetky ulozene zaznamy .... potom sa znovu importnu------
                Dim lImpVymazRozmer As New List(Of tPamMesacnyPrehlad)
                ' Only objects with Importovany = True are removed, so objects without that flag
                ' survive a re-import.
                Dim lIkxImpRozmer As New XPCollectionSun(lImpUOW, GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Importovany=?", True))
                Dim lCountVymaz As Integer = 0
                If Not lIkxImpRozmer Is Nothing Then
                    ' The objects are copied to a separate list first, so calling Delete does not
                    ' alter the collection while it is being enumerated.
                    For Each imp As tPamMesacnyPrehlad In lIkxImpRozmer
                        lImpVymazRozmer.Add(imp)
                    Next
                    For Each pamRozmer As tPamMesacnyPrehlad In lImpVymazRozmer
                        pamRozmer.Delete()
                        RaiseEvent Informuj("Mazanie pôvodných mesačných prehľadov", String.Empty, String.Empty, PoloziekStavu.Priebeh, lCountVymaz)
                    Next
                    ' The deletions are committed on their own, before any source row is read, so
                    ' they persist independently of the commit after the insert loop.
                    lImpUOW.CommitChanges()
                End If

                Dim lMySpravy As String = String.Empty
                Dim lPamPlan As Integer = 0
                For Each myRow As DataRow In myPrehlad.Rows
                    ' del_zaznam holds VFP's DELETED() result; rows marked deleted in the DBF are
                    ' ignored.
                    Dim lDelZaznam As Boolean = myRow.Item("del_zaznam")
                    If lDelZaznam Then Continue For

                    lMySpravy = String.Empty
                    Dim novyPrehlad As tPamMesacnyPrehlad = Nothing

                    ' These assignments rely on implicit string-to-number conversion. A blank or
                    ' non-numeric field throws, and nothing inside this method catches it.
                    Dim lRokVznikPrehladu As Integer = myRow.Item("durok").ToString.Trim
                    Dim lMesiacPrehladu As Integer = myRow.Item("dumes").ToString.Trim
                    Dim lHodnota_r0 As Decimal = myRow.Item("duRia0").ToString.Trim
                    ' A value equal to 1899-12-30 is taken as "no date" and becomes Nothing, which
                    ' is the default Date. Any other value is stored as read.
                    Dim lDatumZrazeniaDane As Date = IIf(CDate(myRow.Item("duria1d")) = CDate(#1899-12-30#), Nothing, myRow.Item("duria1d"))
                    Dim lHodnota_r1 As Decimal = myRow.Item("duria1").ToString.Trim
                    Dim lHodnota_r2 As Decimal = myRow.Item("duria2").ToString.Trim
                    Dim lHodnota_r3 As Decimal = myRow.Item("duria3").ToString.Trim
                    Dim lHodnota_r4 As Decimal = myRow.Item("duria4").ToString.Trim
                    Dim lHodnota_r5 As Decimal = myRow.Item("duria5").ToString.Trim
                    Dim lHodnota_r6 As Decimal = myRow.Item("duria6").ToString.Trim
                    Dim lHodnota_r7 As Decimal = myRow.Item("duria7").ToString.Trim
                    Dim lPoslednyDatumOdvodu As Date = IIf(CDate(myRow.Item("duria8d")) = CDate(#1899-12-30#), Nothing, myRow.Item("duria8d"))
                    Dim lHodnota_r8 As Decimal = myRow.Item("duria8").ToString.Trim
                    '3. Bonus 
                    Dim lHodnota_ra As Decimal = myRow.Item("duriaA").ToString.Trim
                    '4. z toho odmena na zaskolenie - zdravotne postihnuteho 
                    Dim lHodnota_rb As Decimal = myRow.Item("duriaB").ToString.Trim
                    '5. z toho preplatky na soc.poistenie 
                    Dim lHodnota_rc As Decimal = myRow.Item("duriaC").ToString.Trim
                    '6. preplatky na zdravotne poistenie 
                    Dim lHodnota_rd As Decimal = myRow.Item("duriaD").ToString.Trim
                    '7. nemocenske hradene zamestnavatelom 
                    Dim lHodnota_re As Decimal = myRow.Item("duriaE").ToString.Trim
                    '8. nemocenske spolu s vyplatenou nahradou 
                    Dim lHodnota_rf As Decimal = myRow.Item("duriaF").ToString.Trim

                    '9. vratenie bonusu na penzijne pripoistenie
                    Dim lHodnota_r3ziad As Decimal = myRow.Item("duc3suma").ToString.Trim
                    '10. vratenie bonusu na doplnkove dochodkove sporenie 
                    Dim lHodnota_r4ziad As Decimal = myRow.Item("duc4suma").ToString.Trim

                    ' lCountVymaz now counts the rows being imported and feeds the progress event.
                    lCountVymaz = lCountVymaz + 1
                    ' The new object lives in lImpUOW and is written to the database only by the
                    ' final CommitChanges.
                    novyPrehlad = New tPamMesacnyPrehlad(lImpUOW)
                    If String.IsNullOrEmpty(lRokVznikPrehladu.ToString) Then
                        novyPrehlad.iRok = 0
                    Else
                        novyPrehlad.iRok = lRokVznikPrehladu
                    End If
                    novyPrehlad.iMesiac = lMesiacPrehladu
                    novyPrehlad.iRok = lRokVznikPrehladu
                    novyPrehlad.I_r0 = lHodnota_r0
                    novyPrehlad.I_r1 = lHodnota_r1
                    novyPrehlad.DatumZrazeniaDane = lDatumZrazeniaDane
                    novyPrehlad.I_r2 = lHodnota_r2
                    novyPrehlad.I_r3 = lHodnota_r3
                    novyPrehlad.I_r4 = lHodnota_r4
                    novyPrehlad.I_r5 = lHodnota_r5
                    novyPrehlad.I_r6 = lHodnota_r6
                    novyPrehlad.I_r7 = lHodnota_r7
                    novyPrehlad.I_r8 = lHodnota_r8
                    novyPrehlad.PoslednyDatumOdvodu = lPoslednyDatumOdvodu
                    novyPrehlad.II_A = lHodnota_ra
                    novyPrehlad.II_B = lHodnota_rb
                    novyPrehlad.II_C = lHodnota_rc
                    novyPrehlad.II_D = lHodnota_rd
                    novyPrehlad.II_E = lHodnota_re
                    novyPrehlad.II_F = lHodnota_rf
                    novyPrehlad.VratitBonus = lHodnota_r3ziad
                    novyPrehlad.VratitPremiu = lHodnota_r4ziad

                    ' The flag lets the next run's deletion pass find and remove this object
                    ' again.
                    novyPrehlad.Importovany = True
                    novyPrehlad.Save()
                    If Not String.IsNullOrEmpty(lMySpravy) Then
                        RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                        lMySpravy = String.Empty
                    End If
                    RaiseEvent Informuj("Import mesačných prehľadov", String.Empty, String.Empty, PoloziekStavu.Priebeh, lCountVymaz)
                Next
                ' A single commit persists all new summaries together.
                lImpUOW.CommitChanges()
                RaiseEvent Informuj("Import mesačných prehľadov - OK", String.Empty, String.Empty, PoloziekStavu.OK, 0)
            End Using 'Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)

        End Using

        ' The data set is disposed only after the connection and unit of work have been closed.
        ObneDorDSKmen.Dispose()

    End Sub


    ''' <summary>
    ''' Imports every evi_list row, with no year filter, as a tPamELDP. Each one is attached to the
    ''' employment contract whose Cislo equals the row's osc, after all previously imported tPamELDP
    ''' objects are deleted.
    ''' </summary>
    Private Sub importEvidencnychListov(ByVal lAdresaPam As String)

        Dim cestaDoPam As String = lAdresaPam & "\pamw"
        If Not My.Computer.FileSystem.FileExists(cestaDoPam & "\subor" & "\evi_list.dbf") Then Return

        'create the connection string
        Dim lConnString As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDoPam
        Dim lSqlText As String = String.Empty
        Using foxConn As OleDbConnection = New OleDbConnection(lConnString)
            foxConn.Open()

            Dim mySetDeleted As New OleDbCommand("Set Deleted Off", foxConn)
            mySetDeleted.ExecuteNonQuery()

            lSqlText = String.Format("SELECT deleted() as del_zaznam, osc, priez, meno, titul, kal_r, zn_poi, den_od, mes_od, den_do, mes_do, vym_za, vz_vd, dni_vd, dat_odosl FROM {0}\subor\evi_list", cestaDoPam)
            adapter = New OleDbDataAdapter(lSqlText, foxConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "evi_list")

            Dim myZamestnanci = ObneDorDSKmen.Tables("evi_list")
            Dim lCount As Integer = myZamestnanci.Rows.Count

            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)

                RaiseEvent Informuj("Import evidenčných listov", String.Empty, String.Empty, PoloziekStavu.Zacatie, myZamestnanci.Rows.Count)

                '-------Zmaz vsetky ulozene zaznamy .... potom sa znovu importnu------
                Dim lIkxImpVymaz As New List(Of tPamELDP)
                ' The same replacement rule applies as for the monthly summaries. Only objects
                ' flagged Importovany are deleted, and the deletion is committed before the new
                ' rows are read.
                Dim lIkxImp As New XPCollectionSun(lImpUOW, GetType(tPamELDP), CriteriaOperator.Parse("Importovany=?", True))
                Dim lCountVymaz As Integer = 0
                If Not lIkxImp Is Nothing Then
                    For Each imp As tPamELDP In lIkxImp
                        lIkxImpVymaz.Add(imp)
                    Next
                    For Each pamELDP As tPamELDP In lIkxImpVymaz
                        pamELDP.Delete()
                        RaiseEvent Informuj("Mazanie pôvodných ev. listov", String.Empty, String.Empty, PoloziekStavu.Priebeh, lCountVymaz)
                    Next
                    lImpUOW.CommitChanges()
                End If

                Dim lMySpravy As String = String.Empty
                Dim lPamELDP As Integer = 0
                For Each myRow As DataRow In myZamestnanci.Rows
                    Dim lDelZaznam As Boolean = myRow.Item("del_zaznam")
                    If lDelZaznam Then Continue For
                    Dim lOsobneCislo As String = myRow.Item("osc").ToString.Trim
                    lMySpravy = String.Empty
                    Dim novySJ As tPamELDP = Nothing
                    Dim pompom As tPamPracovnyPomer = Nothing
                    ' The personal number osc is the only link to the contract, so the contract
                    ' must already exist in the target database.
                    pompom = lImpUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOsobneCislo))
                    ' A row without a contract cannot be attached. A ChybaImportu message naming
                    ' the person from the row is raised, and the row is skipped entirely.
                    If pompom Is Nothing Then
                        lMySpravy = String.Format("Pozor, neexistuje pracovný pomer číslo {0} - {1} {2} {3}", lOsobneCislo, myRow.Item("priez").ToString.Trim, myRow.Item("meno").ToString.Trim, myRow.Item("titul").ToString.Trim)
                        RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                        lMySpravy = String.Empty
                        Continue For
                    End If

                    Dim lRok As String = myRow.Item("kal_r").ToString.Trim
                    Dim lZnakPoist As String = myRow.Item("zn_poi").ToString.Trim
                    Dim lZnakPoistenia As enumZnakPoistenia
                    ' Only the five listed codes are mapped. Any other code, including a blank
                    ' one, leaves lZnakPoistenia at the enum's default value.
                    Select Case lZnakPoist
                        Case "A"
                            lZnakPoistenia = enumZnakPoistenia.A
                        Case "CS"
                            lZnakPoistenia = enumZnakPoistenia.CS
                        Case "MD"
                            lZnakPoistenia = enumZnakPoistenia.MD
                        Case "RD"
                            lZnakPoistenia = enumZnakPoistenia.RD
                        Case "VS"
                            lZnakPoistenia = enumZnakPoistenia.VS
                    End Select

                    Dim lPoistOd As Date = Nothing
                    Dim lPoistDo As Date = Nothing
                    ' The start date is built from kal_r, mes_od and den_od: for example, kal_r
                    ' "2012", mes_od 3 and den_od 15 give 15 March 2012. A zero day or month
                    ' reports the row for checking and leaves the date as Nothing. An impossible
                    ' date such as 31 April, or a non-numeric field, throws and is handled the
                    ' same way in Catch.
                    Try
                        If CInt(myRow.Item("den_od").ToString.Trim) > 0 AndAlso CInt(myRow.Item("mes_od").ToString.Trim) > 0 Then
                            lPoistOd = New Date(CInt(lRok), CInt(myRow.Item("mes_od").ToString.Trim), CInt(myRow.Item("den_od").ToString.Trim))
                        Else
                            lMySpravy = String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}", lRok, pompom.Zamestnanec.CeleMenoBezFunkcie, lOsobneCislo)
                            RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                            lMySpravy = String.Empty
                        End If
                    Catch ex As Exception
                        lMySpravy = String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}", lRok, pompom.Zamestnanec.CeleMenoBezFunkcie, lOsobneCislo)
                        RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                        lMySpravy = String.Empty
                        lPoistOd = Nothing
                    End Try

                    ' The end date follows the same rules using mes_do and den_do. The two dates
                    ' are checked independently, so one row can raise two separate messages.
                    Try
                        If CInt(myRow.Item("den_do").ToString.Trim) > 0 AndAlso CInt(myRow.Item("mes_do").ToString.Trim) > 0 Then
                            lPoistDo = New Date(CInt(lRok), CInt(myRow.Item("mes_do").ToString.Trim), CInt(myRow.Item("den_do").ToString.Trim))
                        Else
                            lMySpravy &= String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}", lRok, pompom.Zamestnanec.CeleMenoBezFunkcie, lOsobneCislo)
                            RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                            lMySpravy = String.Empty
                        End If
                    Catch ex As Exception
                        lMySpravy = String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}", lRok, pompom.Zamestnanec.CeleMenoBezFunkcie, lOsobneCislo)
                        RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                        lMySpravy = String.Empty
                        lPoistDo = Nothing
                    End Try

                    Dim lVymerovaZaklad As Decimal = myRow.Item("vym_za").ToString.Trim
                    ' Both values go through CDec, so non-numeric text throws here. The result is
                    ' stored as the decimal's string form.
                    Dim lVZVylucDoba As String = CDec(myRow.Item("vz_vd").ToString.Trim).ToString
                    Dim lDniVylucDoba As String = CDec(myRow.Item("dni_vd").ToString.Trim).ToString
                    Dim lDatOdoslania As String = myRow.Item("dat_odosl").ToString.Trim

                    lCountVymaz = lCountVymaz + 1
                    novySJ = New tPamELDP(lImpUOW)
                    ' A blank kal_r gives Rok 0; otherwise the text is converted to the type of
                    ' the Rok property.
                    If String.IsNullOrEmpty(lRok) Then
                        novySJ.Rok = 0
                    Else
                        novySJ.Rok = lRok
                    End If
                    novySJ.ZnakPoistenia = lZnakPoistenia
                    novySJ.PoistOd = lPoistOd
                    novySJ.PoistDo = lPoistDo
                    novySJ.VZ = lVymerovaZaklad
                    novySJ.VZvylucDoba = lVZVylucDoba
                    novySJ.DniVylucDoba = lDniVylucDoba.ToInteger()
                    novySJ.DatOdoslania = lDatOdoslania

                    ' Marks the record sheet for removal by the next run's deletion pass.
                    novySJ.Importovany = True

                    novySJ.PamPracovnyPomer = pompom

                    novySJ.Save()
                    If Not String.IsNullOrEmpty(lMySpravy) Then
                        RaiseEvent Informuj(lMySpravy, String.Empty, String.Empty, PoloziekStavu.ChybaImportu, 0)
                        lMySpravy = String.Empty
                    End If
                    RaiseEvent Informuj("Import evidenčných listov", String.Empty, String.Empty, PoloziekStavu.Priebeh, lCountVymaz)
                Next
                ' All new record sheets are committed together. Rows skipped for a missing
                ' contract leave only their error message.
                lImpUOW.CommitChanges()
                RaiseEvent Informuj("Import evidenčných listov - OK", String.Empty, String.Empty, PoloziekStavu.OK, 0)
            End Using 'Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)

        End Using

        ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Creates or updates trade union records from the codbor table, keyed by the union code kod,
    ''' and commits after each row.
    ''' </summary>
    Private Sub importOdboroveZvazy(ByVal lAdresaPam As String)

        Dim cestaDoPam As String = lAdresaPam & "\pamw"
        If Not My.Computer.FileSystem.FileExists(cestaDoPam & "\cisel" & "\codbor.dbf") Then Return

        'create the connection string
        Dim lConnString As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDoPam
        Dim lSqlText As String = String.Empty
        Using foxConn As OleDbConnection = New OleDbConnection(lConnString)
            foxConn.Open()

            Dim mySetDeleted As New OleDbCommand("Set Deleted Off", foxConn)
            mySetDeleted.ExecuteNonQuery()

            ' Unlike the other queries, this one names the table by a path relative to the
            ' connection's Data Source folder, which matches the file checked above.
            lSqlText = String.Format("SELECT deleted() as del_zaznam, kod, nazov, numkod, cisuctu, ovars, okons, ospes, oulica, omesto, opsc, oudrz, vyska_pe FROM cisel\codbor")
            adapter = New OleDbDataAdapter(lSqlText, foxConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "codbor")

            Dim myCB = ObneDorDSKmen.Tables("codbor")
            Dim lCount As Integer = myCB.Rows.Count

            RaiseEvent Informuj("Import odborových zväzov", String.Empty, String.Empty, PoloziekStavu.Zacatie, myCB.Rows.Count)
            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)

                Dim lCountImp As Integer = 0
                Dim xpcCB As tOdborovyZvaz = Nothing

                For Each myRow As DataRow In myCB.Rows
                    Dim lKod As String = myRow.Item("kod").ToString.Trim
                    Dim lNazov As String = myRow.Item("nazov").ToString.Trim
                    Dim lKodStatu As String = myRow.Item("numkod").ToString.Trim
                    Dim lCisUctu As String = myRow.Item("cisuctu").ToString.Trim
                    Dim lOVarSym As String = myRow.Item("ovars").ToString.Trim
                    Dim lOKonsSym As String = myRow.Item("okons").ToString.Trim
                    Dim lOSpecSym As String = myRow.Item("ospes").ToString.Trim
                    Dim lOUlica As String = myRow.Item("oulica").ToString.Trim
                    Dim lOMesto As String = myRow.Item("omesto").ToString.Trim
                    Dim lOPSC As String = myRow.Item("opsc").ToString.Trim
                    Dim lOStat As String = myRow.Item("oudrz").ToString.Trim
                    Dim lOSec As String = myRow.Item("vyska_pe").ToString.Trim
                    lCountImp = lCountImp + 1
                    RaiseEvent Informuj(lNazov, String.Empty, String.Empty, PoloziekStavu.Priebeh, lCountImp)

                    ' The lookup by OzKod decides whether a new union is created or an existing
                    ' one is updated.
                    xpcCB = lImpUOW.FindObject(Of tOdborovyZvaz)(CriteriaOperator.Parse("OzKod=?", lKod))
                    If xpcCB Is Nothing Then
                        xpcCB = New tOdborovyZvaz(lImpUOW)
                        ' A new union gets an identifier made of the code followed by at most five
                        ' characters of the name: kod "12" and nazov "Odbory Sever" give
                        ' "12Odbor".
                        xpcCB.IdOrganizacie = lKod & Left(lNazov, 5)
                        xpcCB.PamKodV1 = lKod
                        xpcCB.Nazov = lNazov
                        xpcCB.VariabilnySymbol = lOVarSym
                        ' Left keeps at most four characters, and shorter values pass through
                        ' unchanged.
                        xpcCB.KonstantnySymbol = Left(lOKonsSym, 4)
                        xpcCB.SpecifickySymbol = lOSpecSym
                        ' importDDS_SOLLATRAExtracted is called only when an account number is
                        ' present, for new and existing unions alike.
                        If Not String.IsNullOrEmpty(lCisUctu) Then importDDS_SOLLATRAExtracted(lImpUOW, xpcCB, lCisUctu, lKodStatu, False)
                    Else
                        ' For an existing union this call is the only change made from the row;
                        ' its name and symbols are not refreshed.
                        If Not String.IsNullOrEmpty(lCisUctu) Then importDDS_SOLLATRAExtracted(lImpUOW, xpcCB, lCisUctu, lKodStatu, False)
                    End If
                    ' Saving and committing per row means each union persists even if a later row
                    ' fails.
                    xpcCB.Save()
                    lImpUOW.CommitChanges()
                Next

                RaiseEvent Informuj("Import odborových organizácií - OK", String.Empty, String.Empty, PoloziekStavu.OK, 0)
            End Using

        End Using

        ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Creates a planning calendar for each KalendareKmen row that has no calendar with a matching
    ''' ImportFox yet. Each new calendar is filled first with the application year's holidays and
    ''' then with its days through DniKalendara.
    ''' </summary>
    Private Sub importPlanovacichKalendarov(ByVal lAdresaPam As String)

        Dim cestaDoPam As String = lAdresaPam & "\pamw"
        If Not My.Computer.FileSystem.FileExists(cestaDoPam & "\ExportEcosunNet" & "\KalendareKmen.dbf") Then Return

        'create the connection string
        Dim lConnString As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDoPam
        Dim lSqlText As String = String.Empty
        Using foxConn As OleDbConnection = New OleDbConnection(lConnString)
            foxConn.Open()

            Dim mySetDeleted As New OleDbCommand("Set Deleted Off", foxConn)
            mySetDeleted.ExecuteNonQuery()

            lSqlText = String.Format("SELECT deleted() as del_zaznam, m038, nazov, popis, denne_h from {0}\ExportEcosunNet\KalendareKmen", cestaDoPam)
            adapter = New OleDbDataAdapter(lSqlText, foxConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "KalendareKmen")

            Dim myKalendare = ObneDorDSKmen.Tables("KalendareKmen")
            Dim lCount As Integer = myKalendare.Rows.Count

            RaiseEvent Informuj("Import plánovacích kalendárov", String.Empty, String.Empty, PoloziekStavu.Zacatie, myKalendare.Rows.Count)
            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)

                Dim lCountImp As Integer = 0
                Dim novyPK As tPlanovacieKalendare = Nothing

                For Each myRow As DataRow In myKalendare.Rows
                    lCountImp = lCountImp + 1
                    RaiseEvent Informuj(String.Format("Import plánovacieho kalendára {0}", myRow.Item("popis").ToString.Trim), String.Empty, String.Empty, PoloziekStavu.Priebeh, lCountImp)

                    ' The m038 value is stored in ImportFox and serves as the key. An existing
                    ' calendar is left as it is, so rerunning the import adds no duplicate days.
                    novyPK = lImpUOW.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse("ImportFox=?", myRow.Item("m038").ToString.Trim))
                    If novyPK Is Nothing Then
                        novyPK = New tPlanovacieKalendare(lImpUOW)
                        novyPK.ImportFox = myRow.Item("m038").ToString.Trim
                        novyPK.PopisKalendara = myRow.Item("popis").ToString.Trim
                        novyPK.NepretrzitaPrevadzka = True

                        ' Holidays are added before DniKalendara runs, and they use the
                        ' application year rather than any year taken from the row.
                        DniSviatky(lImpUOW, novyPK, AplikaciaData.ROT.AppRok.Rok)

                        ' lAdresaPam is passed unchanged here, not the pamw path used for the
                        ' connection.
                        DniKalendara(lImpUOW,
                                     novyPK,
                                     myRow.Item("nazov").ToString.Trim,
                                     lAdresaPam,
                                     myRow.Item("denne_h").ToString.Trim)

                    End If
                    ' Committing per row persists the calendar together with every day object
                    ' created for it in this unit of work, including those from DniSviatky, which
                    ' calls no Save.
                    lImpUOW.CommitChanges()
                Next

                RaiseEvent Informuj("Import plánovacích kalendárov - OK", String.Empty, String.Empty, PoloziekStavu.OK, 0)
            End Using

        End Using

        ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Adds one whole-day Volno entry to the calendar for each tSviatok whose ObdobieRok equals
    ''' lRok, copying the holiday's date, description and type. When that year has no holidays,
    ''' nothing is added.
    ''' </summary>
    Private Sub DniSviatky(ByVal lImpUOW As UnitOfWorkEcoSun, ByVal novyPK As tPlanovacieKalendare, ByVal lRok As Integer)
        Dim xpcSviatky = New XPCollectionSun(lImpUOW, GetType(tSviatok), CriteriaOperator.Parse("ObdobieRok=?", lRok))
        If xpcSviatky Is Nothing Then Return

        Dim xpcPKDni As tPlanovaciKalendarDni
        If xpcSviatky.Count > 0 Then
            For Each sv As tSviatok In xpcSviatky
                ' The objects are only created in the passed unit of work, and they are persisted
                ' by the caller's CommitChanges.
                xpcPKDni = New tPlanovaciKalendarDni(lImpUOW)
                xpcPKDni.Kalendare = novyPK
                xpcPKDni.DruhSmeny = enumDruhSmeny.Volno
                xpcPKDni.OdDatum = sv.DatumSviatku
                ' CelyDen receives the text form of True, not a Boolean value.
                xpcPKDni.CelyDen = True.ToString
                xpcPKDni.Label = 1
                xpcPKDni.PopisSviatku = sv.PopisSviatku
                xpcPKDni.TypSviatku = sv.TypSviatku
            Next
        End If

    End Sub

End Class
