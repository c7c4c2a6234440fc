' Collects diagnostic information about the connected database: code pages of the database and its
' tables, tables with faulty charset or collation, and server parameters. It then formats that
' information for display. DajUdaje must run first: for each requested info type, DajPrikaz takes
' the SQL text from SqlDataHelper, GetDataTable runs it, and the result is stored in
' ZozonamPrikazov under that type. dajInfoZoznamu renders every stored result as one text block,
' while dajListInfoZoznamu renders the same results as sInfoText rows with icons. Both renderers
' choose the layout from each command's TypDBTableVysledku.
Imports System.Data.SqlClient
Imports DevExpress.DXperience.Demos
Imports System.DirectoryServices.ActiveDirectory
Imports DevExpress.Pdf.Native.BouncyCastle.Math
Imports System.Data.SQLite
Imports DevExpress.Data.Utils
Imports ObneDor.Fw.Base
Public Class InfoMySql
    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Keyed by the eTypSqlInfo value; entries are added with Add, so requesting the same type
    ''' twice throws.
    ''' </summary>
    Private ZozonamPrikazov As Dictionary(Of Integer, InfoPrikazSql)
    Private otDatoveProstredie As tDatoveProstredie
    ''' <summary>
    ''' Accumulated text output; it is never reset here, so each call of dajInfoZoznamu appends all
    ''' blocks again.
    ''' </summary>
    Private Informacie As String
    ''' <summary>
    ''' Starts as Nothing and grows one row at a time through ExtensionsArray.Add; like Informacie,
    ''' it keeps rows from earlier calls.
    ''' </summary>
    Public ListInfoText() As sInfoText = Nothing
    Private Tabulka As String
    ''' <summary>
    ''' Chooses how zapisInfo and zapisListInfo lay out a result table.
    ''' </summary>
    Public Enum eTypDBTableVysledku
        TypTable = 0 'zobrazím tabulku
        TypSTlpRiad = 1 'zobrazím stĺpec=riadok
        TypPremen = 2 'zobrazím premennú = hhodnota
    End Enum
    Public Enum eTypSqlInfo
        CodePageMyINI = 1 'Kódová stránka
        Parametre = 2 'Parametre
        CodePageDB = 3 'Kódová stránka databázy
        CodePageTable = 4 'Kódová stránka tabuľky
        CodePageTableErrorCharSet = 5 'Kódová stránka tabuľky
    End Enum
    ''' <summary>
    ''' One info request: its SQL, caption and layout, plus the resulting table once run (Nothing
    ''' when no SQL text was available).
    ''' </summary>
    Structure InfoPrikazSql
        Dim SQLText As String 'SQL dotaz pr získanie nfo z DB
        Dim Pomenovanie As String 'Pomenovanie zobrazenie
        Dim Tabulka As String
        Dim TypDBTableVysledku As eTypDBTableVysledku
        Dim oDataTable As DataTable 'Výstup z SQL Dorazu
        Dim Typ As eTypSqlInfo 'či je to kódova stránka, či premenná
    End Structure
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, ltDatoveProstredie As tDatoveProstredie)
        oAplikaciaData = lAplikaciaData
        otDatoveProstredie = ltDatoveProstredie
        ZozonamPrikazov = New Dictionary(Of Integer, InfoPrikazSql)

    End Sub
    ' Spraví zoznam textov do ListControl
    Public Function dajInfoZoznamu() As String
        For Each nlNastavenie In ZozonamPrikazov
            zapisInfo(nlNastavenie.Value)
        Next
        Return Informacie
    End Function
    ''' <summary>
    ''' ListInfoText stays Nothing if no rows were ever added, for example when DajUdaje has not
    ''' run.
    ''' </summary>
    Public Function dajListInfoZoznamu() As sInfoText()
        For Each nlNastavenie In ZozonamPrikazov
            zapisListInfo(nlNastavenie.Value)
        Next
        Return ListInfoText
    End Function
    Private Function PridajRiadok(lpopis As String, lPoznamka As String, lObrazok As EnumObrazok) As sInfoText
        Dim loInfoText = New sInfoText
        loInfoText.lpopis = lpopis
        loInfoText.lPoznamka = lPoznamka
        loInfoText.lObrazok = lObrazok
        Return loInfoText
    End Function
    ' spraví zoznam pre List Control
    Private Sub zapisListInfo(ByVal value As InfoPrikazSql)
        Dim Udaj As String = String.Empty
        ' Row icons: the caption row is normal, the unsupported marker is chybne, the column
        ' header is bezHodnoty and data rows are OK; a blank OK row closes each block as a
        ' separator.
        ExtensionsArray.Add(ListInfoText, PridajRiadok(value.Pomenovanie, String.Empty, EnumObrazok.normal))
        If value.oDataTable Is Nothing Then
            ExtensionsArray.Add(ListInfoText, PridajRiadok("Nepodporovaná funkcia", String.Empty, EnumObrazok.chybne))
            Exit Sub

        End If
        ' TypTable example: columns Name and Value with one row (x, 1) give the header row
        ' "Name|Value|" and the data row "x|1|"; every cell, including the last, is followed by a
        ' pipe.
        If value.TypDBTableVysledku = eTypDBTableVysledku.TypTable Then 'zobrazíme všetky
            'nadpis Tabulky
            '===============
            For Each dataColumn As DataColumn In value.oDataTable.Columns
                Udaj = Udaj & String.Format("{0}", dataColumn.Caption) & "|"
            Next
            ExtensionsArray.Add(ListInfoText, PridajRiadok(Udaj, String.Empty, EnumObrazok.bezHodnoty))
            'hodnoty Tabulky
            '===============
            For Each dataRow As DataRow In value.oDataTable.Rows

                Udaj = String.Empty
                For Each dataColumn As DataColumn In value.oDataTable.Columns
                    Udaj &= String.Format("{0}|", dataRow(dataColumn.Caption))
                Next
                ExtensionsArray.Add(ListInfoText, PridajRiadok(Udaj, String.Empty, EnumObrazok.OK))
            Next

        ElseIf value.TypDBTableVysledku = eTypDBTableVysledku.TypSTlpRiad Then
            'zobrazíme riadky po stĺpcoch
            For Each dataRow As DataRow In value.oDataTable.Rows
                For Each dataColumn As DataColumn In value.oDataTable.Columns
                    ' TypSTlpRiad turns every cell into its own "Caption=value" row, so a result
                    ' with 2 rows and 3 columns yields 6 rows.
                    Udaj = String.Format("{0}={1}", dataColumn.Caption, dataRow(dataColumn.Caption))
                    ExtensionsArray.Add(ListInfoText, PridajRiadok(Udaj, String.Empty, EnumObrazok.OK))
                Next
            Next
        ElseIf value.TypDBTableVysledku = eTypDBTableVysledku.TypPremen Then
            'Zobrazujeme Variable=value
            For Each dataRow As DataRow In value.oDataTable.Rows
                ' TypPremen reads only the first two columns by position, one "name=value" row per
                ' result row, so the result must have at least two columns.
                Udaj = String.Format("{0}={1}", dataRow.Item(0), dataRow.Item(1))
                ExtensionsArray.Add(ListInfoText, PridajRiadok(Udaj, String.Empty, EnumObrazok.OK))
            Next
        End If
        ExtensionsArray.Add(ListInfoText, PridajRiadok(String.Empty, String.Empty, EnumObrazok.OK))
    End Sub
    ' spraví text
    Private Sub zapisInfo(ByVal value As InfoPrikazSql)
        Dim Udaj As String = String.Empty
        ' Each text block starts with the Tabulka tag and the caption, for example "CodePageDB.
        ' Kódová stránka databázy X", and ends with an empty line.
        Informacie = Informacie & value.Tabulka & " " & value.Pomenovanie & vbCrLf
        If value.oDataTable Is Nothing Then
            Informacie = Informacie & "Nepodporovaná funkcia" & vbCrLf
            Exit Sub

        End If
        If value.TypDBTableVysledku = eTypDBTableVysledku.TypTable Then 'zobrazíme všetky
            'nadpis Tabulky
            '===============
            For Each dataColumn As DataColumn In value.oDataTable.Columns
                Udaj = Udaj & String.Format("{0}", dataColumn.Caption) & "|"
            Next
            Informacie = Informacie & Udaj & vbCrLf
            'hodnoty Tabulky
            '===============
            For Each dataRow As DataRow In value.oDataTable.Rows

                Udaj = String.Empty
                For Each dataColumn As DataColumn In value.oDataTable.Columns
                    Udaj &= String.Format("{0}|", dataRow(dataColumn.Caption))
                Next
                Informacie = Informacie & Udaj & vbCrLf

            Next
        ElseIf value.TypDBTableVysledku = eTypDBTableVysledku.TypSTlpRiad Then
            'zobrazíme riadky po stĺpcoch
            For Each dataRow As DataRow In value.oDataTable.Rows
                For Each dataColumn As DataColumn In value.oDataTable.Columns
                    Udaj = String.Format("{0}={1}", dataColumn.Caption, dataRow(dataColumn.Caption))
                    Informacie = Informacie & Udaj & vbCrLf
                Next
            Next
        ElseIf value.TypDBTableVysledku = eTypDBTableVysledku.TypPremen Then
            'Zobrazujeme Variable=value
            For Each dataRow As DataRow In value.oDataTable.Rows
                Udaj = String.Format("{0}={1}", dataRow.Item(0), dataRow.Item(1))
                Informacie = Informacie & Udaj & vbCrLf
            Next
        End If
        Informacie = Informacie & vbCrLf
    End Sub
    ''' <summary>
    ''' Fills ZozonamPrikazov with four info types; CodePageMyINI is defined but not requested here.
    ''' Because of Dictionary.Add, this must run only once per instance.
    ''' </summary>
    Public Sub DajUdaje()
        pridajDozoznamu(eTypSqlInfo.CodePageDB)
        pridajDozoznamu(eTypSqlInfo.CodePageTable)
        pridajDozoznamu(eTypSqlInfo.CodePageTableErrorCharSet)
        pridajDozoznamu(eTypSqlInfo.Parametre)

    End Sub
    Private Sub pridajDozoznamu(ByVal v As eTypSqlInfo)
        Dim Prikaz = DajPrikaz(v)
        ' With empty SQL text no query runs and oDataTable stays Nothing, which the renderers show
        ' as "Nepodporovaná funkcia"; the entry is still added.
        If Not Prikaz.SQLText.IsEmpty Then
            Dim DataTable = GetDataTable(Prikaz.SQLText)
            ' Replaces the placeholder name set in GetDataTable with the command's Tabulka tag.
            DataTable.TableName = Prikaz.Tabulka
            Prikaz.oDataTable = DataTable

        Else

        End If
        ZozonamPrikazov.Add(v, Prikaz)
    End Sub

    Public Function VratInfoDatabazy() As String
        ' The placeholders are numbered out of argument order: {3} is the environment name, {2}
        ' the database type, {0} "server/database" and {1} the data version.
        Dim Vysledok As String = String.Format("Názov: {3}  Typ: {2}  Databáza: {0}, Verzia: {1} ", otDatoveProstredie.Server & "/" & otDatoveProstredie.Databaza, oAplikaciaData.AktualnaVerziaDat, VratTypDatabazy, otDatoveProstredie.Nazov)
        Return Vysledok
    End Function
    Public Function VratTypDatabazy() As String
        Dim SqlHelper = New SqlDataHelper(oAplikaciaData)

        Dim Vysledok As String = String.Empty
        ' Returns the name of the SQLType value that SqlDataHelper reports for this application's
        ' connection.
        Return SqlHelper.SQLType.ToString
    End Function
    ''' <summary>
    ''' Every command is tagged in Tabulka with v.ToString &amp; "."; an info type that has no case
    ''' falls through to a command with no SQL text, which is then shown as unsupported.
    ''' </summary>
    Private Function DajPrikaz(v As eTypSqlInfo) As InfoPrikazSql
        Select Case v
            Case eTypSqlInfo.CodePageDB
                Return New InfoPrikazSql() With {.SQLText = SqlDataHelper.GetCodePageDB(oAplikaciaData, otDatoveProstredie.Databaza), .Pomenovanie = $"Kódová stránka databázy {otDatoveProstredie.Databaza}", .TypDBTableVysledku = eTypDBTableVysledku.TypSTlpRiad, .Typ = v, .Tabulka = v.ToString & "."}
            Case eTypSqlInfo.CodePageMyINI
                Return New InfoPrikazSql() With {.SQLText = SqlDataHelper.GetCodePage(oAplikaciaData), .Pomenovanie = "Kódová stránka MY.INI", .TypDBTableVysledku = eTypDBTableVysledku.TypSTlpRiad, .Typ = v, .Tabulka = v.ToString & "."}
            Case eTypSqlInfo.CodePageTable
                Return New InfoPrikazSql() With {.SQLText = SqlDataHelper.GetCodePageTables(oAplikaciaData, otDatoveProstredie.Databaza), .Pomenovanie = "Kódová stránka tabuliek", .TypDBTableVysledku = eTypDBTableVysledku.TypSTlpRiad, .Typ = v, .Tabulka = v.ToString & "."}
            Case eTypSqlInfo.CodePageTableErrorCharSet
                Return New InfoPrikazSql() With {.SQLText = SqlDataHelper.GetCodePageTablesErrorCharSet(oAplikaciaData, otDatoveProstredie.Databaza), .Pomenovanie = "Chybné Charset, Collation", .TypDBTableVysledku = eTypDBTableVysledku.TypSTlpRiad, .Typ = v, .Tabulka = v.ToString & "."}

            Case eTypSqlInfo.Parametre
                ' Server parameters are shown as name=value pairs taken from the first two
                ' columns, while every code-page query uses one row per cell.
                Return New InfoPrikazSql() With {.SQLText = SqlDataHelper.GetParametreDB(oAplikaciaData), .TypDBTableVysledku = eTypDBTableVysledku.TypPremen, .Pomenovanie = "Parametre databázy", .Typ = v, .Tabulka = v.ToString & "."}
        End Select
        Return New InfoPrikazSql() With {.Typ = v, .Tabulka = v.ToString & "."}
    End Function
    Private Function GetDataTable(lsqlComm As String) As DataTable
        ' Runs the SQL through RawDataHelper and returns the table it prepares; the caller renames
        ' it from "Tabulka".
        Dim loRawDataHelper As New RawDataHelper(oAplikaciaData, lsqlComm, "Tabulka", False)
        loRawDataHelper.rozsahVsetky = 1
        loRawDataHelper.PripravDataTable()
        Return loRawDataHelper.oDataTable
    End Function


End Class
