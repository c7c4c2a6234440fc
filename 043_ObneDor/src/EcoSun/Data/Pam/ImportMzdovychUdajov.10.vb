' Imports the calculated payroll items for one month and year from the payroll tables in the
' lEcoSunCestaPam folder, read through the Visual FoxPro OLE DB provider, into
' tPamMzdyVypocetPolozky objects. The three joined tables are loaded into a DataSet. All items
' already stored for that period are then deleted and committed. Each row is matched to an
' employee by birth number and to an employment by number, and one item is saved for each nonzero
' amount column whose name is a known payroll item code. Progress goes out through the Informuj
' event, and the shared adapter field is released by Dispose.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System
Imports System.Data.OleDb

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    Public Delegate Sub InformujEventHandler(info1 As String, info2 As String, info3 As String, infoValue As Integer, infoPOcet As Integer)

    Private Sub ImportVypocitanychMzdovychPoloziek(lEcoSunCestaPam As String, _
                                                   lRok As Integer, _
                                                   lMesiac As Integer)
        ' The folder path is appended as the data source, so lEcoSunCestaPam must point at the
        ' directory that holds the subor tables.
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" + lEcoSunCestaPam
        Dim selectSQL As [String] = [String].Empty

        Using connection As New OleDbConnection(connectionString)
            connection.Open()
            ' Set Deleted On makes the FoxPro provider leave out records marked as deleted, so
            ' they are not imported.
            Dim cmd As OleDbCommand = New OleDbCommand("Set Deleted On", connection)
            cmd.ExecuteNonQuery()

            ' The two queries differ in m2_c2188: before 2015 it is a constant 0.00, and from 2015
            ' on it is read from the joined tables, with nvl turning a missing joined value into
            ' 0.00.
            If lRok < 2015 Then
                selectSQL = String.Format("SELECT deleted() as del_zaznam, kmenvyp.OSC, rodcislo, PRIEZ, MENO, TITUL, M2_1261, M900, M916, M917, M918, cast(m018 as N(7,2)) as m018, M920, M139, M1_291, M921, M922, M2_9044, M2_9045, M2_90115, M036, M195, M145, M2_1452, M2_1456, M2_1454, M2_1455, M197, M183, M2_183, M2_1086, M2_1453, M165, M180, M181, M2_181, M138, M129, M1_129, M1_110, M1_113, M2_1291, M2_1292, M2_149, M1_501, M801, M803, M2_0111, M2_0112, M2_0113, M2_0114, M2_20115, M808, M809, M810, M2_809, M1_111, M1_112, M2_810, M186, M2_186, M189, M174, M185, M173, M147, M1471, M148, M149, M151, M152, M037, M153, M2_1044, M2_1045, M155, M802, M1_191, M179, M142, M171, M150, M144, M146, M2_1462, M2_1466, M2_1463, M2_1464, M2_1465, M167, M156, M170, M2_170, M172, M1750, M1751, M176, M2_400, M2_410, M168, M2_168, M169, M177, M2_177, M034, M178, M2178, M1870, M1871, M182, M2_182, M190, M2_190, M2_195, M2_196, M2_1962, M2_197, M2000, M2_710, M2_991, M1_136, M136, M2_804, M2_8022, M2_805, M2_801, M2_M104, M2_M102, M2_M1_1022, M2_M105,  M2_903, M2_909, POIS_P, POIS_Z, POIS_P2, POIS_Z2, VYSKADSS1, M2_923, M123, M192, M164, M964, M2_964, M2_965, M804, M805, M130, M970, M971, M972, M973, M188, M2_188, M2001, M2_22, M191, M023, M2_288, M024, M1_089, M9164, M112, M113, M912, M913, M1_996A, cast(m015 as N(7,2)) as m015, M016, M047, cast(M018 as N(7,2)) as M018, M140, M194, M939, M940, M941, M998, M2_907, M2_701, M2_STZVYH, M2_VZ197, M2_8992, M2_8997, nvl(M2_2188, 000.00) as m2_2188, 000.00 as m2_c2188 FROM subor\kmenvyp left join subor\kmvyp2 on kmvyp2.osc = kmenvyp.osc left join subor\kmen1vyp on kmen1vyp.osc = kmenvyp.osc")
            Else
                selectSQL = String.Format("SELECT deleted() as del_zaznam, kmenvyp.OSC, rodcislo, PRIEZ, MENO, TITUL, M2_1261, M900, M916, M917, M918, cast(m018 as N(7,2)) as m018, M920, M139, M1_291, M921, M922, M2_9044, M2_9045, M2_90115, M036, M195, M145, M2_1452, M2_1456, M2_1454, M2_1455, M197, M183, M2_183, M2_1086, M2_1453, M165, M180, M181, M2_181, M138, M129, M1_129, M1_110, M1_113, M2_1291, M2_1292, M2_149, M1_501, M801, M803, M2_0111, M2_0112, M2_0113, M2_0114, M2_20115, M808, M809, M810, M2_809, M1_111, M1_112, M2_810, M186, M2_186, M189, M174, M185, M173, M147, M1471, M148, M149, M151, M152, M037, M153, M2_1044, M2_1045, M155, M802, M1_191, M179, M142, M171, M150, M144, M146, M2_1462, M2_1466, M2_1463, M2_1464, M2_1465, M167, M156, M170, M2_170, M172, M1750, M1751, M176, M2_400, M2_410, M168, M2_168, M169, M177, M2_177, M034, M178, M2178, M1870, M1871, M182, M2_182, M190, M2_190, M2_195, M2_196, M2_1962, M2_197, M2000, M2_710, M2_991, M1_136, M136, M2_804, M2_8022, M2_805, M2_801, M2_M104, M2_M102, M2_M1_1022, M2_M105,  M2_903, M2_909, POIS_P, POIS_Z, POIS_P2, POIS_Z2, VYSKADSS1, M2_923, M123, M192, M164, M964, M2_964, M2_965, M804, M805, M130, M970, M971, M972, M973, M188, M2_188, M2001, M2_22, M191, M023, M2_288, M024, M1_089, M9164, M112, M113, M912, M913, M1_996A, cast(m015 as N(7,2)) as m015, M016, M047, cast(M018 as N(7,2)) as M018, M140, M194, M939, M940, M941, M998, M2_907, M2_701, M2_STZVYH, M2_VZ197, M2_8992, M2_8997, nvl(M2_2188, 000.00) as m2_2188, nvl(m2_c2188, 000.00) as m2_c2188 FROM subor\kmenvyp left join subor\kmvyp2 on kmvyp2.osc = kmenvyp.osc left join subor\kmen1vyp on kmen1vyp.osc = kmenvyp.osc")
            End If

            ' The adapter is kept in a class field and is released in Dispose, not when this
            ' method ends.
            adapter = New System.Data.OleDb.OleDbDataAdapter(selectSQL, connection)
            ObneDorDSKmenPolozky = New System.Data.DataSet
            adapter.Fill(ObneDorDSKmenPolozky, "kmenvyp")

            ' The table is filled as "kmenvyp" but looked up as "Kmenvyp"; this works because the
            ' DataSet table lookup ignores case when only one table matches.
            Dim lKmenVyp As System.Data.DataTable = ObneDorDSKmenPolozky.Tables("Kmenvyp")
            Dim lpocet As Integer = lKmenVyp.Rows.Count


            Using lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lPocitadlo As Integer = 0
                ' The Informuj codes used here are -1 with the total row count at the start, -3
                ' with a running count or 0 for each step, and -2 when the import finishes.
                RaiseEvent Informuj(String.Format("Import obdobia : {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -1, lKmenVyp.Rows.Count)

                ''vymazanie vsetkych poloziek
                Dim lVymazatKolekcia As New List(Of tPamMzdyVypocetPolozky)
                ' Deletion uses the Mesiac and Rok properties, so a rerun for the same period
                ' replaces the items rather than adding to them.
                Dim lVymazatXPCollection As New ObneDor.Fw.Data.XPCollectionSun(lUnitOfWork, GetType(tPamMzdyVypocetPolozky),
                       CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.Rok)), lMesiac, lRok))
                If lVymazatXPCollection IsNot Nothing Then
                    ' The items are copied to a plain list first, so deleting them does not change
                    ' the collection while it is being enumerated.
                    For Each lItem As tPamMzdyVypocetPolozky In lVymazatXPCollection
                        lVymazatKolekcia.Add(lItem)
                    Next

                    For Each lItem As tPamMzdyVypocetPolozky In lVymazatKolekcia
                        lItem.Delete()
                        lPocitadlo += 1
                        RaiseEvent Informuj(String.Format("Mazanie údajov za obdobie {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -3, lPocitadlo)
                    Next

                    ' The deletions are committed before any new item is created.
                    lUnitOfWork.CommitChanges()
                End If

                ''naplnenie poloziek
                Dim lPocitadloPoloziek As Integer = 0
                lPocitadlo = 0
                For Each lDataRow As System.Data.DataRow In lKmenVyp.Rows
                    RaiseEvent Informuj(String.Format("Importujem vypočítané mzdové údaje obdobia : {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -3, lPocitadlo)
                    ' The osc value must be numeric; an empty or non-numeric value makes CInt
                    ' throw and stops the whole import.
                    Dim longval As Integer = CInt(lDataRow("osc").ToString.Trim)
                    ' Slashes are removed before matching, so "123456/7890" is looked up as
                    ' "1234567890".
                    Dim lRodneCislo As String = lDataRow("rodcislo").ToString.Trim.Replace("/", String.Empty)
                    lPocitadlo += 1

                    ''najdenie kmena
                    Dim lPamKmen As tPamKmen = lUnitOfWork.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lRodneCislo))
                    ' An unknown employee is reported and the row is skipped. lPocitadlo has
                    ' already been incremented, so skipped rows still count toward progress.
                    If lPamKmen Is Nothing Then
                        RaiseEvent Informuj(String.Format("Zamestnanec {0} {1} {2} s rodným číslom {3} sa nenachádza v tabuľke zamestnancov!", lDataRow("titul"), lDataRow("meno"), lDataRow("priez"), lRodneCislo), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If



                    ''najdenie pracovneho pomeru
                    Dim lPamPracovnyPomer As tPamPracovnyPomer = lUnitOfWork.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", longval))
                    If lPamPracovnyPomer Is Nothing Then
                        RaiseEvent Informuj(String.Format("Pracovný pomer číslo {0} sa nenachádza v tabuľke pracovných pomerov!", longval.ToString), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If

                    ''----------
                    '' potom naplnime
                    ''----------

                    Dim lPocetStlpcov As Integer = lKmenVyp.Columns.Count
                    Dim lNazovPolozky As String = String.Empty
                    Dim lCiastka As Decimal = 0

                    ' Columns 0 to 5 are del_zaznam, OSC, rodcislo, PRIEZ, MENO and TITUL, so
                    ' amounts are read from index 6 (M2_1261) onward.
                    For lPocitadloStlpcovOd As Integer = 6 To lPocetStlpcov - 1
                        ' Column captions default to the column names, which come from the query
                        ' aliases, so each caption is the payroll item code.
                        lNazovPolozky = lKmenVyp.Columns(lPocitadloStlpcovOd).Caption
                        ' A NULL left by an outer join has no amount and is skipped.
                        If IsDBNull(lDataRow(lNazovPolozky)) = True Then
                            Continue For
                        End If
                        ' The text is converted using the current culture's decimal separator.
                        lCiastka = CDec(lDataRow(lNazovPolozky).ToString.Trim)

                        ' Zero amounts produce no item, so only nonzero values are stored.
                        If lCiastka <> 0 Then
                            ' The code is matched in upper case, so the column "m018" looks for
                            ' the definition "M018".
                            Dim lDefiniciaMzdovaPolozka As tDefiniciaMzdovaPolozka = lUnitOfWork.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lNazovPolozky.ToUpper))


                            ' Columns with no matching definition are skipped without any message.
                            If Not lDefiniciaMzdovaPolozka Is Nothing Then
                                Dim lPolozka As New tPamMzdyVypocetPolozky(lUnitOfWork)
                                lPolozka.MzdovaPolozka = lDefiniciaMzdovaPolozka
                                lPolozka.iMesiac = lMesiac
                                lPolozka.iRok = lRok
                                lPolozka.PracovnyPomer = lPamPracovnyPomer
                                lPolozka.Ciastka = lCiastka
                                lPolozka.Save()
                            End If
                        End If
                        lCiastka = 0
                    Next
                    ' Changes are committed once per source row, so rows that finish before a
                    ' later failure stay saved.
                    lUnitOfWork.CommitChanges()
                Next
                RaiseEvent Informuj(String.Format("Mzdové položky obdobia : {0} / {1} importované - OK", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        ' The filled DataSet is released once the import ends.
        ObneDorDSKmenPolozky = Nothing

    End Sub

#Region " IDisposable "

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue ensures the adapter is disposed at most once, even if Dispose is called
        ' repeatedly.
        If Not Me.disposedValue Then
            If disposing Then

                If adapter IsNot Nothing Then adapter.Dispose()

            End If
        End If
        ' The flag is set even when called with disposing False, so a later Dispose(True) does
        ' nothing.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Finalization is suppressed because the managed cleanup has already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
End Namespace
