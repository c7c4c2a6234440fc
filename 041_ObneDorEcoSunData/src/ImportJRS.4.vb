' Imports employment-relationship data from a Visual FoxPro table (hl_pracovnepomery.dbf) through
' the VFP OLE DB provider into XPO persistent objects. Both routines follow the same path: return
' quietly if the file is missing, open the folder as a data source, fill the shared adapter and
' JRSKmen dataset, then walk the rows. Each row is matched to a tPamPracovnyPomer by its number, a
' related record is written, and the change is committed. Progress goes out through Informuj, with
' -1 carrying the row total at the start and -2 marking the end. Afterwards JRSKmen and the shared
' Platnost fields are cleared.
Imports VfpOleDb
Imports ObneDor.Fw.Base
Imports System.Data.SqlClient
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Partial Public Class ImportJRS
    Implements IDisposable

    ''' <summary>
    ''' Creates one new tPamMzdove wage record per row, using column A as the relationship number, D
    ''' as the item code, E as the amount and C as the valid-from date. It never looks for an
    ''' existing record, so running it again adds duplicates.
    ''' </summary>
    Private Sub ImportZaklMzdPol(lAdresaWinPAM As String)

        Dim lAdresa = Retazce.AddBs(lAdresaWinPAM)
        Dim SuborAdresa = "hl_pracovnepomery.dbf"

        ' A missing table ends the import before any Informuj event is raised, so listeners never
        ' see a start or an end.
        If Not My.Computer.FileSystem.FileExists(lAdresa & SuborAdresa) Then
            Exit Sub
        End If

        Dim lConnectionStr As String = "Provider=VFPOLEDB.1;Data Source=" + lAdresa

        Dim lSql As String = String.Empty

        Using Con As New OleDbConnection(lConnectionStr)

            Con.Open()
            ' With Deleted Off, deleted rows stay visible and deleted() can report them in
            ' del_zaznam. Set Null On runs on the same connection before the select.
            Dim cmd As New OleDbCommand("Set Deleted Off", Con)
            cmd.ExecuteNonQuery()
            cmd = New OleDbCommand("Set Null On", Con)
            cmd.ExecuteNonQuery()

            ' The FROM clause uses the full path, so the table is read from the given folder
            ' whatever the default directory is.
            lSql = $"Select deleted() As del_zaznam, hl_pracovnepomery.* From {lAdresa}{SuborAdresa}"

            Dim lDatumSpracScmzd = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            Me.adapter = New OleDbDataAdapter(lSql, Con)
            Me.JRSKmen = New System.Data.DataSet()

            Me.adapter.Fill(Me.JRSKmen, SuborAdresa)

            Dim lRows As DataTable = Me.JRSKmen.Tables(SuborAdresa)
            Dim pocet As Integer = lRows.Rows.Count

            Using lUow = New UnitOfWorkEcoSun(AplikaciaData)

                Dim lmojeKro As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim lOrganizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

                Dim lcnt As Integer = 0
                Dim lcntSpolu As Integer = 0

                RaiseEvent Informuj("Import základným mzdových údajov", String.Empty, String.Empty, -1, lRows.Rows.Count)

                Dim lPP As tPamPracovnyPomer
                Dim lmz As tPamMzdove

                For Each lRow As DataRow In lRows.Rows

                    ' The trimmed text is converted to Integer implicitly, so a non-numeric value
                    ' raises a cast error and stops the whole import.
                    Dim losob As Integer = lRow("A").ToString.Trim()

                    Dim larrayParams As String = lRow("D").ToString.Trim()

                    lcntSpolu += 1

                    If String.IsNullOrEmpty(larrayParams) Then Continue For

                    If losob = 0 Then Continue For

                    lPP = lUow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", losob))
                    If lPP Is Nothing Then Continue For

                    ' If no definition has this code, lDefPol is Nothing and the record is still
                    ' saved with an empty MzdovaPolozka.
                    Dim lDefPol As tDefiniciaMzdovaPolozka = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", larrayParams))

                    lmz = New tPamMzdove(lUow)
                    With lmz

                        lmz.PamPracovnyPomer = lPP
                        lmz.Ciastka = lRow("E").ToString.Trim()

                        '28.04.2024 - upravene
                        Dim stringDate = Date.Parse(lRow("C").ToString.Trim(), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                        ' The date is parsed in Slovak culture (day.month.year), so "15.03.2023"
                        ' becomes 15 March 2023. Text that cannot be parsed throws.
                        lmz.PlatnostOd = stringDate
                        ' A year below 1900 counts as no date, and PlatnostOd is reset to Nothing.
                        If lmz.PlatnostOd.Year < 1900 Then
                            lmz.PlatnostOd = Nothing
                        End If

                        lmz.MzdovaPolozka = lDefPol

                        .Save()
                    End With
                    ' Committing after every row keeps earlier rows saved if a later row throws.
                    lUow.CommitChanges()

                Next

                RaiseEvent Informuj("Import základných mzdových údajov ukončený - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using
        JRSKmen = Nothing

        ' Resets the shared Platnost fields so later code does not reuse a validity date left over
        ' from this import.
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing

        Exit Sub

    End Sub

    ''' <summary>
    ''' Sets the average for compensation on each active relationship, with osc as its number and D
    ''' as the average. The date comes from DajPlatnostOd, and one record is kept per relationship
    ''' and date.
    ''' </summary>
    Private Sub importPriemerov(lAdresaWinPAM As String)

        Dim lAdresa = Retazce.AddBs(lAdresaWinPAM)
        Dim SuborAdresa = "hl_pracovnepomery.dbf"

        If Not My.Computer.FileSystem.FileExists(lAdresa & SuborAdresa) Then
            Exit Sub
        End If

        Dim lConnectionStr As String = "Provider=VFPOLEDB.1;Data Source=" + lAdresa

        Dim lSql As String = String.Empty

        Using Con As New OleDbConnection(lConnectionStr)

            Con.Open()
            Dim cmd As New OleDbCommand("Set Deleted Off", Con)
            cmd.ExecuteNonQuery()
            cmd = New OleDbCommand("Set Null On", Con)
            cmd.ExecuteNonQuery()

            lSql = $"Select deleted() As del_zaznam, hl_pracovnepomery.* From {lAdresa}{SuborAdresa}"

            Dim lDatumSpracScmzd = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            Me.adapter = New OleDbDataAdapter(lSql, Con)
            Me.JRSKmen = New System.Data.DataSet()

            Me.adapter.Fill(Me.JRSKmen, SuborAdresa)

            Dim lRows As DataTable = Me.JRSKmen.Tables(SuborAdresa)
            Dim pocet As Integer = lRows.Rows.Count

            Using lUow = New UnitOfWorkEcoSun(AplikaciaData)


                Dim lPracPomer As tPamPracovnyPomer = Nothing
                Dim lDatPriePr As Date = DajPlatnostOd(lUow)
                Dim lPamPriemer As tPamPriemeryNaNahradu = Nothing

                Dim lcnt As Integer = 0
                Dim lcntSpolu As Integer = 0

                RaiseEvent Informuj("Import priemerov", String.Empty, String.Empty, -1, lRows.Rows.Count)

                For Each lRow As DataRow In lRows.Rows

                    ' del_zaznam is only meaningful because Set Deleted Off was issued before the
                    ' fill.
                    Dim lisDel As Boolean = CBool(lRow("del_zaznam"))

                    ' ked je mazany, preskocime

                    If lisDel Then Continue For

                    Dim losob As Integer = lRow("osc").ToString.Trim()

                    ' CDec uses the current culture, so the decimal separator in the table must
                    ' match it. A value of zero skips the row.
                    Dim lPriemer = CDec(lRow("D").ToString.Trim())
                    If lPriemer = 0 Then Continue For

                    lPracPomer = lUow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", losob))
                    If lPracPomer Is Nothing Then Continue For

                    Dim lmeno As String = lRow("meno").ToString.Trim()
                    Dim lpriez As String = lRow("priez").ToString.Trim()

                    ' Only rows that pass every filter are counted, so the -3 progress value is
                    ' the position among imported rows, not among table rows.
                    lcntSpolu += 1

                    RaiseEvent Informuj($"{lpriez} {lmeno}", String.Empty, String.Empty, -3, lcntSpolu)

                    ' Looking up an existing record by relationship and date means a second import
                    ' overwrites Priemer instead of adding a duplicate.
                    lPamPriemer = lUow.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse($"{NameOf(tPamPriemeryNaNahradu.PracPomer)}=? And {NameOf(tPamPriemeryNaNahradu.PlatnostOd)}=?", lPracPomer.Oid, lDatPriePr))

                    If lPamPriemer Is Nothing Then
                        ' Rok and Kvartal come from the same PlatnostOd date. Importovane marks
                        ' the record as created by this import.
                        lPamPriemer = New tPamPriemeryNaNahradu(lUow) With {.PracPomer = lPracPomer, .PlatnostOd = lDatPriePr, .Importovane = True, .Rok = lDatPriePr.Year, .Kvartal = DatoveFunkciePAM.DajKvartal(lDatPriePr.Month)}
                    End If

                    With lPamPriemer

                        lPamPriemer.Priemer = lPriemer

                        .Save()
                    End With
                    lUow.CommitChanges()

                Next

                RaiseEvent Informuj($"Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using
        JRSKmen = Nothing

        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing

        Exit Sub

    End Sub


End Class
