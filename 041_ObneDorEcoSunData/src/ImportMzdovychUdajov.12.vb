' Copies one month's calculated payroll amounts from FoxPro tables into the application's
' persistent objects. The import reads the source rows over an OLE DB connection and deletes any
' records already stored for that month and year. For each source row it finds the employee and
' the employment record. It then creates one item record for each non-zero amount column whose
' name matches a defined payroll item. Progress and skipped rows are reported through the Informuj
' event, and the data adapter is kept in a class field so that Dispose can release it.
Imports System
Imports System.Data
Imports VfpOleDb
Imports System.Collections.Generic
Imports System.Linq
Imports system.Globalization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Handlers get three text slots and two numbers; the import fills only the first text and
    ''' passes -1, -2 or -3 as infoValue, with a row total, a running count or zero as infoPOcet.
    ''' </summary>
    Public Delegate Sub InformujEventHandler(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal infoPOcet As Integer)


    ''' <summary>
    ''' lEcoSunCestaPam is the FoxPro data folder; lRok and lMesiac select which period is replaced
    ''' and tag every created record.
    ''' </summary>
    Private Sub ImportVypocitanychMzdovychPoloziek(ByVal lEcoSunCestaPam As String, ByVal lRok As Integer, ByVal lMesiac As Integer)
        ' The VFP OLE DB provider treats the folder as the data source, so the subor\ table paths
        ' in the query are resolved relative to it.
        Dim lEcoSunConnectionStringVfp As String = "Provider=VFPOLEDB.1;Data Source=" + CType(lEcoSunCestaPam, String)
        Dim lSelect As String = String.Empty

        Using lEcoSunConnectionVfp As OleDbConnection = New OleDbConnection(lEcoSunConnectionStringVfp)
            lEcoSunConnectionVfp.Open()

            ' With Set Deleted On, FoxPro hides rows that are marked deleted, so deleted() in the
            ' query only sees rows that are still live.
            Dim lCommand As OleDbCommand = New OleDbCommand("Set Deleted On", lEcoSunConnectionVfp)
            lCommand.ExecuteNonQuery()

            ' The two queries are identical except for m2_c2188: before 2015 it is a literal zero,
            ' and from 2015 on it is read from the joined table with nvl defaulting it to zero.
            If lRok < 2015 Then
                lSelect = String.Format("SELECT deleted() as del_zaznam, kmenvyp.OSC, rodcislo, PRIEZ, MENO, TITUL, M2_1261, M900, M916, M917, M918, cast(m018 as N(7,2)) as m018, M920, M139, M1_291, M921, M922, M2_9044, M2_9045, M2_90115, M036, M195, M145, M2_1452, M2_1456, M2_1454, M2_1455, M197, M183, M2_183, M2_1086, M2_1453, M165, M180, M181, M2_181, M138, M129, M1_129, M1_110, M1_113, M2_1291, M2_1292, M2_149, M1_501, M801, M803, M2_0111, M2_0112, M2_0113, M2_0114, M2_20115, M808, M809, M810, M2_809, M1_111, M1_112, M2_810, M186, M2_186, M189, M174, M185, M173, M147, M1471, M148, M149, M151, M152, M037, M153, M2_1044, M2_1045, M155, M802, M1_191, M179, M142, M171, M150, M144, M146, M2_1462, M2_1466, M2_1463, M2_1464, M2_1465, M167, M156, M170, M2_170, M172, M1750, M1751, M176, M2_400, M2_410, M168, M2_168, M169, M177, M2_177, M034, M178, M2178, M1870, M1871, M182, M2_182, M190, M2_190, M2_195, M2_196, M2_1962, M2_197, M2000, M2_710, M2_991, M1_136, M136, M2_804, M2_8022, M2_805, M2_801, M2_M104, M2_M102, M2_M1_1022, M2_M105,  M2_903, M2_909, POIS_P, POIS_Z, POIS_P2, POIS_Z2, VYSKADSS1, M2_923, M123, M192, M164, M964, M2_964, M2_965, M804, M805, M130, M970, M971, M972, M973, M188, M2_188, M2001, M2_22, M191, M023, M2_288, M024, M1_089, M9164, M112, M113, M912, M913, M1_996A, cast(m015 as N(7,2)) as m015, M016, M047, cast(M018 as N(7,2)) as M018, M140, M194, M939, M940, M941, M998, M2_907, M2_701, M2_STZVYH, M2_VZ197, M2_8992, M2_8997, nvl(M2_2188, 000.00) as m2_2188, 000.00 as m2_c2188 FROM subor\kmenvyp left join subor\kmvyp2 on kmvyp2.osc = kmenvyp.osc left join subor\kmen1vyp on kmen1vyp.osc = kmenvyp.osc")
            Else
                lSelect = String.Format("SELECT deleted() as del_zaznam, kmenvyp.OSC, rodcislo, PRIEZ, MENO, TITUL, M2_1261, M900, M916, M917, M918, cast(m018 as N(7,2)) as m018, M920, M139, M1_291, M921, M922, M2_9044, M2_9045, M2_90115, M036, M195, M145, M2_1452, M2_1456, M2_1454, M2_1455, M197, M183, M2_183, M2_1086, M2_1453, M165, M180, M181, M2_181, M138, M129, M1_129, M1_110, M1_113, M2_1291, M2_1292, M2_149, M1_501, M801, M803, M2_0111, M2_0112, M2_0113, M2_0114, M2_20115, M808, M809, M810, M2_809, M1_111, M1_112, M2_810, M186, M2_186, M189, M174, M185, M173, M147, M1471, M148, M149, M151, M152, M037, M153, M2_1044, M2_1045, M155, M802, M1_191, M179, M142, M171, M150, M144, M146, M2_1462, M2_1466, M2_1463, M2_1464, M2_1465, M167, M156, M170, M2_170, M172, M1750, M1751, M176, M2_400, M2_410, M168, M2_168, M169, M177, M2_177, M034, M178, M2178, M1870, M1871, M182, M2_182, M190, M2_190, M2_195, M2_196, M2_1962, M2_197, M2000, M2_710, M2_991, M1_136, M136, M2_804, M2_8022, M2_805, M2_801, M2_M104, M2_M102, M2_M1_1022, M2_M105,  M2_903, M2_909, POIS_P, POIS_Z, POIS_P2, POIS_Z2, VYSKADSS1, M2_923, M123, M192, M164, M964, M2_964, M2_965, M804, M805, M130, M970, M971, M972, M973, M188, M2_188, M2001, M2_22, M191, M023, M2_288, M024, M1_089, M9164, M112, M113, M912, M913, M1_996A, cast(m015 as N(7,2)) as m015, M016, M047, cast(M018 as N(7,2)) as M018, M140, M194, M939, M940, M941, M998, M2_907, M2_701, M2_STZVYH, M2_VZ197, M2_8992, M2_8997, nvl(M2_2188, 000.00) as m2_2188, nvl(m2_c2188, 000.00) as m2_c2188 FROM subor\kmenvyp left join subor\kmvyp2 on kmvyp2.osc = kmenvyp.osc left join subor\kmen1vyp on kmen1vyp.osc = kmenvyp.osc")
            End If

            ' The adapter is kept in a field rather than a local so that Dispose(Boolean) can
            ' release it after the import.
            adapter = New OleDbDataAdapter(lSelect, lEcoSunConnectionVfp)
            ObneDorDSKmenPolozky = New DataSet
            adapter.Fill(ObneDorDSKmenPolozky, "kmenvyp")

            ' Tables(...) name lookup ignores case here, so "Kmenvyp" finds the table filled as
            ' "kmenvyp".
            Dim lKmenvypTableData As DataTable = ObneDorDSKmenPolozky.Tables("Kmenvyp")
            Dim lKmenvypPocetRiadkov As Integer = lKmenvypTableData.Rows.Count

            Using lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

                Dim lPocitadloPoloziek As Integer = 0

                ' The first progress call passes the total number of source rows so a listener can
                ' size its progress display.
                RaiseEvent Informuj(String.Format("Import obdobia : {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -1, lKmenvypTableData.Rows.Count)

                'delete data from PamMzdyVypocet
                Dim lDeleteList As List(Of tPamMzdyVypocetPolozky) = New List(Of tPamMzdyVypocetPolozky)
                ' Selects every stored item for the same Mesiac and Rok, so a repeated import of a
                ' period replaces its data instead of duplicating it.
                Dim lDeleteCollection As XPCollectionSun = New XPCollectionSun(lUow, GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), lMesiac, lRok))
                If lDeleteCollection Is Nothing = False Then

                    ' The items are copied to a separate list first, so deleting them does not
                    ' change the collection that is being enumerated.
                    For Each lDelitem As tPamMzdyVypocetPolozky In lDeleteCollection
                        lDeleteList.Add(lDelitem)
                    Next

                    For Each lDelitem As tPamMzdyVypocetPolozky In lDeleteList
                        lDelitem.Delete()
                        lPocitadloPoloziek += 1
                        RaiseEvent Informuj(String.Format("Mazanie údajov za obdobie {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -3, lPocitadloPoloziek)
                    Next
                    ' Deletions are committed in one step before any new item is created; if the
                    ' import later fails, the period stays emptied or only partly refilled.
                    lUow.CommitChanges()

                End If
                '----------------------------------------------------------------------------------------------

                Dim lPocetNespracovanychZaznamov As Integer = 0
                ' The same counter is reused, now counting source rows instead of deleted items.
                lPocitadloPoloziek = 0

                For Each row As DataRow In lKmenvypTableData.Rows

                    RaiseEvent Informuj(String.Format("Importujem vypočítané mzdové údaje obdobia : {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -3, lPocitadloPoloziek)

                    ' CInt throws if the osc value is empty or not numeric, which aborts the whole
                    ' import.
                    Dim lOsc As Integer = CInt(row("osc").ToString.Trim)
                    ' Slashes are removed so the lookup matches a birth number stored without one,
                    ' e.g. "12/34" becomes "1234".
                    Dim lRodneCislo As String = row("rodcislo").ToString.Trim.Replace("/", String.Empty)

                    ' The counter is incremented before the lookups, so rows that are skipped are
                    ' still counted as processed.
                    lPocitadloPoloziek += 1
                    ' The employee is looked up only to confirm it exists; a missing employee is
                    ' reported and the row is skipped.
                    Dim lKmen As tPamKmen = lUow.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lRodneCislo))

                    If lKmen Is Nothing = True Then
                        RaiseEvent Informuj(String.Format("Zamestnanec {0} {1} {2} s rodným číslom {3} sa nenachádza v tabuľke zamestnancov!", row("titul"), row("meno"), row("priez"), lRodneCislo), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If

                    ' The employment record is matched by its Cislo against the source osc value
                    ' and becomes the owner of every item created for this row.
                    Dim lPracPomer As tPamPracovnyPomer = lUow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOsc))
                    If lPracPomer Is Nothing = True Then
                        RaiseEvent Informuj(String.Format("Pracovný pomer číslo {0} sa nenachádza v tabuľke pracovných pomerov!", lOsc.ToString), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If

                    Dim lPocetStlpcov As Integer = lKmenvypTableData.Columns.Count

                    Dim lMzdovaPolozkaKod As String = String.Empty
                    Dim lMzdovaPolozkaCiastka As Decimal = 0
                    ' Columns 0–5 are del_zaznam, OSC, rodcislo, PRIEZ, MENO and TITUL, so the
                    ' loop starts at index 6. Every later column is treated as a payroll item
                    ' code.
                    For vI As Integer = 6 To lPocetStlpcov - 1

                        lMzdovaPolozkaKod = lKmenvypTableData.Columns.Item(vI).Caption

                        ' Left joins give nulls when kmvyp2 or kmen1vyp has no row for the osc;
                        ' these columns are skipped.
                        If IsDBNull(row(lMzdovaPolozkaKod)) = True Then Continue For
                        lMzdovaPolozkaCiastka = CDec(row(lMzdovaPolozkaKod).ToString.Trim)
                        ' Zero amounts create no record, so only non-zero items are stored.
                        If lMzdovaPolozkaCiastka = 0 Then Continue For

                        ' Codes are compared in upper case, e.g. column m015 matches definition
                        ' Kod "M015". Columns with no matching definition are dropped without a
                        ' message.
                        Dim lDefinciaMzdovaPolozka As tDefiniciaMzdovaPolozka = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lMzdovaPolozkaKod.ToUpper))
                        If lDefinciaMzdovaPolozka Is Nothing = True Then
                            Continue For
                        End If

                        '----------------------------------------------------------------------------------------------
                        '   do hlavnej tabulky
                        Dim lMzdovaPolozkaObject As tPamMzdyVypocetPolozky = New tPamMzdyVypocetPolozky(lUow)
                        ' iMesiac and iRok are set to the import period, which is the same period
                        ' the earlier delete step cleared.
                        lMzdovaPolozkaObject.MzdovaPolozka = lDefinciaMzdovaPolozka
                        lMzdovaPolozkaObject.iMesiac = lMesiac
                        lMzdovaPolozkaObject.iRok = lRok
                        lMzdovaPolozkaObject.PracovnyPomer = lPracPomer
                        lMzdovaPolozkaObject.Ciastka = lMzdovaPolozkaCiastka
                        lMzdovaPolozkaObject.Save()

                        '----------------------------------------------------------------------------------------------

                        lMzdovaPolozkaCiastka = 0
                    Next

                    ' The work is committed once per source row, so the items of earlier employees
                    ' stay saved if a later row throws.
                    lUow.CommitChanges()
                Next

                ' A final call with -2 signals that the period has finished importing.
                RaiseEvent Informuj(String.Format("Mzdové položky obdobia : {0} / {1} importované - OK", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ' The DataSet is released after both using blocks have closed the session and the
        ' connection; the adapter field stays set until Dispose.
        ObneDorDSKmenPolozky = Nothing

    End Sub

#Region "IDisposable Support"

    ' Tento kód pridá Visual Basic pre správne implementovať vzor pre jednorazové
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue makes repeated Dispose calls do nothing after the first one.
        If Not Me.disposedValue Then
            If disposing Then
                ' The adapter exists only after an import has run, so it can still be Nothing
                ' here.
                If adapter Is Nothing = False Then
                    adapter.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridá Visual Basic pre správne implementovať vzor pre jednorazové.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Vložte kód na vyčistenie vyššie do Dispose(ByVal disposing As Boolean).
        Dispose(True)
        ' No finalizer work is left once managed resources are released, so finalization is
        ' skipped.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
