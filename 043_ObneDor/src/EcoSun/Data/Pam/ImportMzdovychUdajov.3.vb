' Copies legacy payroll data from Visual FoxPro tables into persistent XPO objects: monthly
' summaries, registration lists tied to employment records, trade unions, and planning calendars
' with their holidays. Each import method first checks that its source .dbf exists under the
' "\pamw" folder. It then opens a VFPOLEDB connection and fills the shared adapter and
' ObneDorDSKmen fields, so those fields hold only the latest method's data. It writes objects
' through its own UnitOfWorkEcoSun and reports through the Informuj event: -1 with the row total
' at start, -3 with a running count, -4 for a warning text and -2 when finished. Monthly summaries
' and registration lists replace every earlier imported record, while unions and calendars are
' matched by key and reused.
Imports System.Data.OleDb
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.ImportMzdovychUdajov
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Rebuilds the imported monthly summaries for the application's current year from
    ''' prehdu2012.dbf. It deletes every summary flagged Importovany and commits that before reading
    ''' any row, so a failure later in the loop leaves the old summaries deleted and the new ones
    ''' uncommitted.
    ''' </summary>
    Private Sub importMesacnychPrehladov(ByVal lAdresaPam As String)

        ' The source folder is the given payroll path plus "\pamw", and the connection's Data
        ' Source points at that folder.
        Dim lAdresaPamw As String = lAdresaPam & "\pamw"
        Dim lAdresaPrehduSubor As String = lAdresaPamw & "\subor\prehdu2012.dbf"
        ' A missing source file is not an error; the import is silently skipped and no event is
        ' raised.
        If Not My.Computer.FileSystem.FileExists(lAdresaPrehduSubor) Then
            Exit Sub
        End If

        ' The year filter in the query comes from the application's working year. For example,
        ' with Rok = 2012 only rows whose character field durok converts to 2012 are read.
        Dim lRok As Integer = CInt(AplikaciaData.ROT.AppRok.Rok)
        Dim lObdobie As Integer = AplikaciaData.ROT.Obdobie
        Dim lXpoCN As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamw
        Dim lSQLstring As String = String.Empty
        Dim dataTable As DataTable
        Dim citajFoxCommand As OleDbCommand
        Dim pocet As Integer
        Dim lChyba As String

#Region " Spracuj pamw "
        Using lImportPAMwOleDbConnection As New OleDbConnection(lXpoCN)
            lImportPAMwOleDbConnection.Open()
            ' With deleted filtering off, FoxPro returns rows marked for deletion too, so the
            ' query can expose deleted() as del_zaznam and the loop can decide per row.
            citajFoxCommand = New OleDbCommand("Set Deleted Off", lImportPAMwOleDbConnection)
            citajFoxCommand.ExecuteNonQuery()

            lSQLstring = String.Format("SELECT deleted() as del_zaznam, dumes, durok, duRia0, duria1d, duria1, duria2, duria3, duria4, duria5, duria6, duria7, duria8d, duria8, duriaA, duriaB, duriaC, duriaD, duriaE, duriaF, duc3ziad, duc3q, duc3pp, duc3ucet, duc3suma, duc3cislo, duc3nkod, duc4ziad, duc4rok, duc4pp, duc4ucet, duc4suma, duc4cislo, duc4nkod FROM {0}\subor\prehdu2012 where val(durok) = {1}", lAdresaPamw, lRok)

            Me.adapter = New OleDbDataAdapter(lSQLstring, lImportPAMwOleDbConnection)
            Me.ObneDorDSKmen = New DataSet()
            ' The filled table is named so that the Tables lookup below can find it. The dataset
            ' stays in the shared field until the Dispose call after the connection closes.
            Me.adapter.Fill(Me.ObneDorDSKmen, "prehdu2012")

            dataTable = Me.ObneDorDSKmen.Tables("prehdu2012")
            pocet = dataTable.Rows.Count()

            Using lImportUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
                RaiseEvent Informuj("Import mesačných prehľadov", String.Empty, String.Empty, -1, dataTable.Rows.Count)

                ' Imported summaries are first copied into a plain list and deleted from that
                ' list. This avoids changing the XPCollection while it is being enumerated.
                Dim lOdstranPrehodenePoriekach As New List(Of tPamMesacnyPrehlad)
                Dim lPrehladyNa_Odstranenie As XPCollectionSun = New XPCollectionSun(lImportUOW, GetType(tPamMesacnyPrehlad), _
                                                               CriteriaOperator.Parse("Importovany=?", True))
                Dim pocetPrehladov As Integer = 0
                If Not lPrehladyNa_Odstranenie Is Nothing Then
                    For Each lPrehladNa_Odstranenie As tPamMesacnyPrehlad In lPrehladyNa_Odstranenie
                        lOdstranPrehodenePoriekach.Add(lPrehladNa_Odstranenie)
                    Next
                    For Each lPrehladNa_Odstranenie As tPamMesacnyPrehlad In lOdstranPrehodenePoriekach
                        lPrehladNa_Odstranenie.Delete()
                        RaiseEvent Informuj("Mazanie pôvodných mesačných prehľadov", String.Empty, String.Empty, -3, pocetPrehladov)
                    Next
                    ' The deletions are committed on their own, before any new summary is created
                    ' in the same unit of work.
                    lImportUOW.CommitChanges()
                End If

                lChyba = String.Empty

                Dim importovanyPrehlad As Integer = 0
                For Each lRow As DataRow In dataTable.Rows

                    ' Rows that FoxPro marks as deleted are skipped and are neither counted nor
                    ' imported.
                    Dim importVylucenyPrehlad = CBool(lRow("del_zaznam"))
                    If importVylucenyPrehlad Then
                        Continue For
                    End If

                    lChyba = String.Empty
                    Dim novyprehlad As tPamMesacnyPrehlad = Nothing

                    ' Each numeric field is read as trimmed text and converted with CInt or CDec.
                    ' A non-numeric value throws and ends the method before the final commit.
                    Dim lI_iRok As Integer = CInt(lRow("durok").ToString().Trim)
                    Dim lI_iMesiac As Integer = CInt(lRow("dumes").ToString().Trim)
                    Dim lI_r0 As Decimal = CDec(lRow("duRia0").ToString().Trim)
                    ' A date equal to 12/30/1899 is treated as an empty FoxPro date and becomes
                    ' Nothing, which for a DateTime is its default value. Any other date is taken
                    ' as it is.
                    Dim lI_r1d As DateTime = CDate(IIf(CDate(lRow("duria1d")) = #12/30/1899# _
                                                       , Nothing, lRow("duria1d")))
                    Dim lI_r1 As Decimal = CDec(lRow("duria1").ToString().Trim)
                    Dim lI_r2 As Decimal = CDec(lRow("duria2").ToString().Trim)
                    Dim lI_r3 As Decimal = CDec(lRow("duria3").ToString().Trim)
                    Dim lI_r4 As Decimal = CDec(lRow("duria4").ToString().Trim)
                    Dim lI_r5 As Decimal = CDec(lRow("duria5").ToString().Trim)
                    Dim lI_r6 As Decimal = CDec(lRow("duria6").ToString().Trim)
                    Dim lI_r7 As Decimal = CDec(lRow("duria7").ToString().Trim)
                    Dim lI_r8d As DateTime = CDate(IIf(CDate(lRow("duria8d")) = #12/30/1899# _
                                                   , Nothing, lRow("duria8d")))
                    Dim lI_r8 As Decimal = CDec(lRow("duria8").ToString().Trim)
                    Dim lII_A As Decimal = CDec(lRow("duriaA").ToString().Trim)
                    Dim lII_B As Decimal = CDec(lRow("duriaB").ToString().Trim)
                    Dim lII_C As Decimal = CDec(lRow("duriaC").ToString().Trim)
                    Dim lII_D As Decimal = CDec(lRow("duriaD").ToString().Trim)
                    Dim lII_E As Decimal = CDec(lRow("duriaE").ToString().Trim)
                    Dim lII_F As Decimal = CDec(lRow("duriaF").ToString().Trim)
                    Dim lVratitBonus As Decimal = CDec(lRow("duc3suma").ToString().Trim)
                    Dim lVratitPremiu As Decimal = CDec(lRow("duc4suma").ToString().Trim)

                    ' The counter is raised only for rows that are actually imported, so the -3
                    ' progress value skips deleted rows.
                    importovanyPrehlad += 1
                    novyprehlad = New tPamMesacnyPrehlad(lImportUOW)

                    If String.IsNullOrEmpty(lI_iRok.ToString()) Then
                        novyprehlad.iRok = 0
                    Else
                        novyprehlad.iRok = lI_iRok
                    End If

                    ' Each source column is copied to its matching property. duria1d becomes
                    ' DatumZrazeniaDane, duria8d becomes PoslednyDatumOdvodu, and the duc3 and
                    ' duc4 sums become VratitBonus and VratitPremiu.
                    novyprehlad.iMesiac = lI_iMesiac
                    novyprehlad.iRok = lI_iRok
                    novyprehlad.I_r0 = lI_r0
                    novyprehlad.I_r1 = lI_r1
                    novyprehlad.DatumZrazeniaDane = lI_r1d
                    novyprehlad.I_r2 = lI_r2
                    novyprehlad.I_r3 = lI_r3
                    novyprehlad.I_r4 = lI_r4
                    novyprehlad.I_r5 = lI_r5
                    novyprehlad.I_r6 = lI_r6
                    novyprehlad.I_r7 = lI_r7
                    novyprehlad.I_r8 = lI_r8
                    novyprehlad.PoslednyDatumOdvodu = lI_r8d
                    novyprehlad.II_A = lII_A
                    novyprehlad.II_B = lII_B
                    novyprehlad.II_C = lII_C
                    novyprehlad.II_D = lII_D
                    novyprehlad.II_E = lII_E
                    novyprehlad.II_F = lII_F
                    novyprehlad.VratitBonus = lVratitBonus
                    novyprehlad.VratitPremiu = lVratitPremiu
                    ' Setting Importovany marks the record so the next run of this import deletes
                    ' and replaces it.
                    novyprehlad.Importovany = True

                    ' Save only registers the object with the unit of work. It reaches the
                    ' database with the CommitChanges after the loop.
                    novyprehlad.Save()

                    If Not String.IsNullOrEmpty(lChyba) Then
                        RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                        lChyba = String.Empty
                    End If
                    RaiseEvent Informuj("Import mesačných prehľadov", String.Empty, String.Empty, -3, importovanyPrehlad)
                Next
                ' All new summaries are committed together in a single commit after the last row.
                lImportUOW.CommitChanges()
                RaiseEvent Informuj("Import mesačných prehľadov - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
#End Region 'spracuj pamw

        ' The shared dataset is disposed once the connection and unit of work are closed. The
        ' adapter field keeps its reference.
        Me.ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds the imported registration lists from evi_list.dbf and links each one to an existing
    ''' employment record found by its number. Rows with no matching employment record are reported
    ''' and skipped. Bad start or end dates are reported, and the list is still saved with a default
    ''' date.
    ''' </summary>
    Private Sub importEvidencnychListov(ByVal lAdresaPam As String)

        Dim lAdresaPamw As String = lAdresaPam & "\pamw"
        Dim lAdresaEviSubor As String = lAdresaPamw & "\subor\evi_list.dbf"
        If Not My.Computer.FileSystem.FileExists(lAdresaEviSubor) Then
            Exit Sub
        End If

        Dim lXpoCN As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamw
        Dim lSQLstring As String = String.Empty

#Region " Spracuj pamw "
        Using lImportPAMwOleDbConnection As New OleDbConnection(lXpoCN)
            lImportPAMwOleDbConnection.Open()
            Dim citajFoxCommand As New OleDbCommand("Set Deleted Off", lImportPAMwOleDbConnection)
            citajFoxCommand.ExecuteNonQuery()

            ' No year filter is applied here, so rows for every year in the table are read.
            lSQLstring = String.Format("SELECT deleted() as del_zaznam, osc, priez, meno, titul, kal_r, zn_poi, den_od, mes_od, den_do, mes_do, vym_za, vz_vd, dni_vd, dat_odosl FROM {0}\subor\evi_list", lAdresaPamw)

            Me.adapter = New OleDbDataAdapter(lSQLstring, lImportPAMwOleDbConnection)
            Me.ObneDorDSKmen = New DataSet()
            Me.adapter.Fill(Me.ObneDorDSKmen, "evi_list")

            Dim dataTable As DataTable = Me.ObneDorDSKmen.Tables("evi_list")
            Dim pocet As Integer = dataTable.Rows.Count()

            Using lImportUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
                RaiseEvent Informuj("Import evidenčných listov", String.Empty, String.Empty, -1, dataTable.Rows.Count)

                ' Previously imported lists are collected into a list, then deleted and committed,
                ' the same way as for monthly summaries. A rerun therefore replaces them instead
                ' of adding duplicates.
                Dim lOdstranPrehodenePoriekach As New List(Of tPamELDP)
                Dim lEvidencneListy_Na_Odstranenie As XPCollectionSun = New XPCollectionSun(lImportUOW, GetType(tPamELDP), _
                    CriteriaOperator.Parse("Importovany=?", True))
                Dim pocetELDP As Integer = 0
                If Not lEvidencneListy_Na_Odstranenie Is Nothing Then
                    For Each lELDP_Na_Odstranenie As tPamELDP In lEvidencneListy_Na_Odstranenie
                        lOdstranPrehodenePoriekach.Add(lELDP_Na_Odstranenie)
                    Next
                    For Each lELDP_Na_Odstranenie As tPamELDP In lOdstranPrehodenePoriekach
                        lELDP_Na_Odstranenie.Delete()
                        RaiseEvent Informuj("Mazanie pôvodných ev. listov", String.Empty, String.Empty, -3, pocetELDP)
                    Next
                    lImportUOW.CommitChanges()
                End If

                Dim lChyba As String = String.Empty
                Dim importovanyELDP As Integer = 0

                For Each lRow As DataRow In dataTable.Rows

                    Dim importVylucenyELDP = CBool(lRow("del_zaznam"))
                    If importVylucenyELDP Then
                        Continue For
                    End If

                    ' The osc column holds the employment record number and is matched against
                    ' Cislo.
                    Dim lComma As String = lRow("osc").ToString().Trim
                    lChyba = String.Empty
                    Dim novyELDP As tPamELDP = Nothing
                    Dim lPamPracovnyPomer As tPamPracovnyPomer = Nothing
                    lPamPracovnyPomer = lImportUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lComma))

                    ' Without an employment record the row cannot be linked. A -4 warning naming
                    ' the number and the person's surname, first name and title is raised, and the
                    ' row is skipped without being counted.
                    If lPamPracovnyPomer Is Nothing Then
                        lChyba = String.Format("Pozor, neexistuje pracovný pomer číslo {0} - {1} {2} {3}", lComma, _
                                               lRow("priez").ToString().Trim, _
                                               lRow("meno").ToString().Trim, _
                                               lRow("titul").ToString().Trim)
                        RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                        lChyba = String.Empty
                        Continue For
                    End If

                    Dim lI_rok As String = lRow("kal_r").ToString().Trim

                    Dim lZnakPoistenia As String = lRow("zn_poi").ToString().Trim
                    Dim lZnPois As enumZnakPoistenia
                    ' Only the codes A, CS, MD, RD and VS are mapped. Any other code, including an
                    ' empty one, leaves lZnPois at the enum's default value.
                    Select Case lZnakPoistenia
                        Case "A"
                            lZnPois = enumZnakPoistenia.A
                        Case "CS"
                            lZnPois = enumZnakPoistenia.CS
                        Case "MD"
                            lZnPois = enumZnakPoistenia.MD
                        Case "RD"
                            lZnPois = enumZnakPoistenia.RD
                        Case "VS"
                            lZnPois = enumZnakPoistenia.VS
                    End Select

                    ' Both dates default to Nothing (the default DateTime) and stay that way
                    ' whenever a warning is raised for them.
                    Dim lI_od As Date = Nothing
                    Dim lI_do As Date = Nothing
                    ' The start date is built from the calendar year kal_r plus mes_od and den_od.
                    ' A zero day or month gives a warning. An impossible date also gives a
                    ' warning: for example, year 2011, month 2, day 30 makes New Date throw, and
                    ' the Catch reports it.
                    Try
                        If CInt(lRow("den_od").ToString().Trim) > 0 AndAlso _
                            CInt(lRow("mes_od").ToString().Trim) > 0 Then
                            lI_od = New Date(CInt(lI_rok), CInt(lRow("mes_od").ToString().Trim), CInt(lRow("den_od").ToString().Trim))
                        Else
                            lChyba = String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}" _
                                          , lI_rok, DirectCast(lPamPracovnyPomer.Zamestnanec, tOsoba).CeleMenoBezFunkcie, lComma)
                            RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                            lChyba = String.Empty
                        End If
                    Catch ex As Exception
                        lChyba = String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}" _
                                          , lI_rok, DirectCast(lPamPracovnyPomer.Zamestnanec, tOsoba).CeleMenoBezFunkcie, lComma)
                        RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                        lChyba = String.Empty
                        lI_od = Nothing
                    End Try
                    ' The end date uses the same rules as the start date, built from mes_do and
                    ' den_do with the same year.
                    Try
                        If CInt(lRow("den_do").ToString().Trim) > 0 AndAlso _
                                                CInt(lRow("mes_do").ToString().Trim) > 0 Then
                            lI_do = New Date(CInt(lI_rok), CInt(lRow("mes_do").ToString().Trim), CInt(lRow("den_do").ToString().Trim))
                        Else
                            lChyba &= String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}" _
                                      , lI_rok, DirectCast(lPamPracovnyPomer.Zamestnanec, tOsoba).CeleMenoBezFunkcie, lComma)
                            RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                            lChyba = String.Empty
                        End If
                    Catch ex As Exception
                        lChyba = String.Format("Skontrolujte evidenčný list za rok {0} pre zamestnanca {1} z pracovného pomeru číslo {2}" _
                                          , lI_rok, DirectCast(lPamPracovnyPomer.Zamestnanec, tOsoba).CeleMenoBezFunkcie, lComma)
                        RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                        lChyba = String.Empty
                        lI_do = Nothing
                    End Try


                    Dim lVZ As Decimal = CDec(lRow("vym_za").ToString().Trim)
                    ' The excluded-period base and day count go through CDec and back to strings.
                    ' They are converted again when assigned below.
                    Dim lVZVylucDoba As String = CDec(lRow("vz_vd").ToString().Trim).ToString
                    Dim lDniVylucDoby As String = CDec(lRow("dni_vd").ToString().Trim).ToString
                    Dim lDatOdoslania As String = CStr(lRow("dat_odosl").ToString().Trim)


                    ' Only rows that passed the employment lookup are counted, so the progress
                    ' value can be lower than the -1 total.
                    importovanyELDP += 1
                    novyELDP = New tPamELDP(lImportUOW)

                    ' An empty kal_r gives year 0; otherwise the year text is converted with CInt.
                    If String.IsNullOrEmpty(lI_rok) Then
                        novyELDP.Rok = 0
                    Else
                        novyELDP.Rok = CInt(lI_rok)
                    End If

                    novyELDP.ZnakPoistenia = lZnPois
                    novyELDP.PoistOd = lI_od
                    novyELDP.PoistDo = lI_do
                    novyELDP.VZ = lVZ
                    novyELDP.VZvylucDoba = CDec(lVZVylucDoba)
                    novyELDP.DniVylucDoba = (lDniVylucDoby.ToInteger)
                    novyELDP.DatOdoslania = CDate(lDatOdoslania)
                    novyELDP.Importovany = True
                    ' The list is linked to the employment record found above. This lookup is what
                    ' decides whether a row is imported at all.
                    novyELDP.PamPracovnyPomer = lPamPracovnyPomer

                    ' As with summaries, Save only registers the object, and the commit after the
                    ' loop writes all lists at once.
                    novyELDP.Save()

                    If Not String.IsNullOrEmpty(lChyba) Then
                        RaiseEvent Informuj(lChyba, String.Empty, String.Empty, -4, 0)
                        lChyba = String.Empty
                    End If

                    RaiseEvent Informuj("Import evidenčných listov", String.Empty, String.Empty, -3, importovanyELDP)
                Next
                lImportUOW.CommitChanges()
                RaiseEvent Informuj("Import evidenčných listov - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
#End Region 'spracuj pamw

        Me.ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Imports trade unions from cisel\codbor.dbf and matches each row to an existing union by its
    ''' kod. Name and payment symbols are set only when a union is created. The bank-account step
    ''' runs for both new and existing unions whenever cisuctu is non-empty.
    ''' </summary>
    Private Sub importOdboroveZvazy(ByVal lAdresaPam As String)

        Dim lAdresaPamw As String = lAdresaPam & "\pamw"
        Dim lAdresaCodbor As String = lAdresaPamw & "\cisel\codbor.dbf"
        If Not My.Computer.FileSystem.FileExists(lAdresaCodbor) Then
            Exit Sub
        End If

        Dim lXpoCN As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamw
        Dim lSQLstring As String = String.Empty

#Region " Spracuj pamw "
        Using lImportPAMwOleDbConnection As New OleDbConnection(lXpoCN)
            lImportPAMwOleDbConnection.Open()
            Dim citajFoxCommand As New OleDbCommand("Set Deleted Off", lImportPAMwOleDbConnection)
            citajFoxCommand.ExecuteNonQuery()

            ' The table path has no folder placeholder, so it is resolved relative to the
            ' connection's Data Source folder. No parameters are substituted by this String.Format
            ' call.
            lSQLstring = String.Format("SELECT deleted() as del_zaznam, kod, nazov, numkod, cisuctu, ovars, okons, ospes, oulica, omesto, opsc, oudrz, vyska_pe FROM cisel\codbor")

            Me.adapter = New OleDbDataAdapter(lSQLstring, lImportPAMwOleDbConnection)
            Me.ObneDorDSKmen = New DataSet()
            Me.adapter.Fill(Me.ObneDorDSKmen, "codbor")

            Dim dataTable As DataTable = Me.ObneDorDSKmen.Tables("codbor")
            Dim pocet As Integer = dataTable.Rows.Count()

            ' Unlike the two methods above, the start event is raised before the unit of work is
            ' opened, and nothing is deleted beforehand.
            RaiseEvent Informuj("Import odborových zväzov", String.Empty, String.Empty, -1, dataTable.Rows.Count)

            Using lImportUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

                Dim pocetCodbor As Integer = 0
                For Each lRow As DataRow In dataTable.Rows
                    Dim lPamKodV1 As String = lRow("kod").ToString().Trim
                    Dim lNazov As String = lRow("nazov").ToString().Trim
                    Dim lNumKod As String = lRow("numkod").ToString().Trim
                    Dim lCisUctu As String = lRow("cisuctu").ToString().Trim
                    Dim lVarSym As String = lRow("ovars").ToString().Trim
                    Dim lKonsSym As String = lRow("okons").ToString().Trim
                    Dim lSpecSym As String = lRow("ospes").ToString().Trim
                    Dim lUlica As String = lRow("oulica").ToString().Trim
                    Dim lMesto As String = lRow("omesto").ToString().Trim
                    Dim lPsc As String = lRow("opsc").ToString().Trim
                    Dim lStat As String = lRow("oudrz").ToString().Trim
                    Dim lVyskaPe As String = lRow("vyska_pe").ToString().Trim

                    pocetCodbor += 1
                    ' Progress is reported with the union's name as the message and the running
                    ' row count.
                    RaiseEvent Informuj(lNazov, String.Empty, String.Empty, -3, pocetCodbor)

                    ' Existing unions are looked up by OzKod using the source kod, while a new
                    ' union stores kod in PamKodV1.
                    Dim lOdborvyZvaz As tOdborovyZvaz = lImportUOW.FindObject(Of tOdborovyZvaz)(CriteriaOperator.Parse("OzKod=?", lPamKodV1))
                    If lOdborvyZvaz Is Nothing Then
                        lOdborvyZvaz = New tOdborovyZvaz(lImportUOW)
                        ' The organisation id is the code followed by up to five characters of the
                        ' name. For example, kod "01" with name "Odborový zväz" gives "01Odbor"; a
                        ' shorter name is used whole.
                        lOdborvyZvaz.IdOrganizacie = lPamKodV1 & Left(lNazov, 5)
                        lOdborvyZvaz.PamKodV1 = lPamKodV1
                        lOdborvyZvaz.Nazov = lNazov
                        lOdborvyZvaz.VariabilnySymbol = lVarSym
                        ' The constant symbol is cut to its first four characters.
                        lOdborvyZvaz.KonstantnySymbol = Left(lKonsSym, 4)
                        lOdborvyZvaz.SpecifickySymbol = lSpecSym
                        If Not String.IsNullOrEmpty(lCisUctu) Then importDDS_SOLLATRAExtracted(lImportUOW, lOdborvyZvaz, lCisUctu, lNumKod, False)
                    Else
                        If Not String.IsNullOrEmpty(lCisUctu) Then importDDS_SOLLATRAExtracted(lImportUOW, lOdborvyZvaz, lCisUctu, lNumKod, False)
                    End If
                    lOdborvyZvaz.Save()
                    ' Each union is committed on its own, so earlier rows stay saved if a later
                    ' row fails.
                    lImportUOW.CommitChanges()
                Next
                RaiseEvent Informuj("Import odborových organizácií - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
#End Region 'spracuj pamw

        Me.ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Imports planning calendars from ExportEcosunNet\KalendareKmen.dbf and matches each row by
    ''' its m038 code against ImportFox. Only a calendar that does not exist yet is created and
    ''' filled with the year's holidays and its days. Calendars already present are left unchanged.
    ''' </summary>
    Private Sub importPlanovacichKalendarov(ByVal lAdresaPam As String)

        Dim lAdresaPamw As String = lAdresaPam & "\pamw"
        Dim lAdresaKalendare As String = lAdresaPamw & "\ExportEcosunNet\KalendareKmen.dbf"
        If Not My.Computer.FileSystem.FileExists(lAdresaKalendare) Then
            Exit Sub
        End If

        Dim lXpoCN As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamw
        Dim lSQLstring As String = String.Empty

#Region " Spracuj pamw "
        Using lImportPAMwOleDbConnection As New OleDbConnection(lXpoCN)
            lImportPAMwOleDbConnection.Open()
            Dim citajFoxCommand As New OleDbCommand("Set Deleted Off", lImportPAMwOleDbConnection)
            citajFoxCommand.ExecuteNonQuery()

            lSQLstring = String.Format("SELECT deleted() as del_zaznam, m038, nazov, popis, denne_h from {0}\ExportEcosunNet\KalendareKmen", lAdresaPamw)

            Me.adapter = New OleDbDataAdapter(lSQLstring, lImportPAMwOleDbConnection)
            Me.ObneDorDSKmen = New DataSet()
            Me.adapter.Fill(Me.ObneDorDSKmen, "KalendareKmen")

            Dim dataTable As DataTable = Me.ObneDorDSKmen.Tables("KalendareKmen")
            Dim pocet As Integer = dataTable.Rows.Count()

            RaiseEvent Informuj("Import plánovacích kalendárov", String.Empty, String.Empty, -1, dataTable.Rows.Count)

            Using lImportUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

                Dim pocetKalendarov As Integer = 0
                For Each lRow As DataRow In dataTable.Rows

                    pocetKalendarov += 1
                    ' Progress is reported with the calendar description and the running row
                    ' count.
                    RaiseEvent Informuj(String.Format("Import plánovacieho kalendára {0}", lRow("popis").ToString().Trim), String.Empty, String.Empty, -3, pocetKalendarov)

                    Dim lFoxCode As String = lRow("m038").ToString().Trim
                    Dim lPlanovacieKalendare As tPlanovacieKalendare = lImportUOW.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse("ImportFox=?", lFoxCode))
                    If lPlanovacieKalendare Is Nothing Then
                        lPlanovacieKalendare = New tPlanovacieKalendare(lImportUOW)
                        lPlanovacieKalendare.ImportFox = lRow("m038").ToString().Trim
                        lPlanovacieKalendare.PopisKalendara = lRow("popis").ToString().Trim
                        ' Every newly created calendar is marked as continuous operation, whatever
                        ' the source row contains.
                        lPlanovacieKalendare.NepretrzitaPrevadzka = True
                        ' Holidays are added for the application's working year, not for any year
                        ' from the source row.
                        DniSviatky(lImportUOW, lPlanovacieKalendare, CInt(AplikaciaData.ROT.AppRok.Rok))
                        ' The day entries are built from the row's nazov, the payroll root path
                        ' and the denne_h value.
                        DniKalendara(lImportUOW, lPlanovacieKalendare, lRow("nazov").ToString().Trim, lAdresaPam, lRow("denne_h").ToString().Trim)
                    End If
                    ' Each calendar and the day and holiday objects created for it are committed
                    ' row by row, including rows where the calendar already existed and nothing
                    ' changed.
                    lImportUOW.CommitChanges()
                Next

                RaiseEvent Informuj("Import plánovacích kalendárov - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
#End Region 'spracuj pamw

        Me.ObneDorDSKmen.Dispose()

    End Sub
    ''' <summary>
    ''' Adds one planning-calendar day entry to the given calendar for each holiday stored for the
    ''' given year. The entries are created in the caller's unit of work and are not saved here, so
    ''' they are written by the caller's CommitChanges.
    ''' </summary>
    Private Sub DniSviatky(ByVal lImpUOW As UnitOfWorkEcoSun, ByVal novyPK As tPlanovacieKalendare, ByVal lRok As Integer)
        Dim lSviatky As XPCollectionSun = New XPCollectionSun(lImpUOW, GetType(tSviatok), CriteriaOperator.Parse("ObdobieRok=?", lRok))
        Dim lNovyPKDni As tPlanovaciKalendarDni
        ' A missing or empty holiday collection leaves the calendar without holiday entries.
        If lSviatky Is Nothing Then Exit Sub
        If lSviatky.Count > 0 Then
            For Each lsviatok As tSviatok In lSviatky
                lNovyPKDni = New tPlanovaciKalendarDni(lImpUOW)
                With lNovyPKDni
                    .Kalendare = novyPK
                    ' Each entry starts on the holiday's date and is marked as a whole day.
                    ' CelyDen is set to the string form of True, and DruhSmeny and Label get fixed
                    ' values.
                    .DruhSmeny = -1
                    .OdDatum = lsviatok.DatumSviatku
                    .CelyDen = True.ToString
                    .Label = 1
                    ' The description and type are copied from the holiday so the calendar entry
                    ' matches it.
                    .PopisSviatku = lsviatok.PopisSviatku
                    .TypSviatku = lsviatok.TypSviatku
                End With
            Next
        End If
    End Sub
End Class
End Namespace
