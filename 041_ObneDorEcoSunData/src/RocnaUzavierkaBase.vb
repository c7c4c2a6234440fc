Imports System.IO
Imports System.Linq
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

' Written from its callers (RocnaEcoSunPam, tDokladFS.9; 021 RocnaUzavierkaFenrevel, 038 RocnaUzavierkaPu,
' 014 FormRocna, 012 FormRocnaPu, 002 FormRocnaOasis, 003 uPanelGridDefinicieZauctovania): the year-end
' closing base. A step (SpracujRocne) queues SQL rows (PripravSQLRiadok) that copy the source year's
' tables into the target year's database or update the target's columns from the source; SpustiSqlRocne
' runs them, DajDoTxt only writes them into the log.
Public Class RocnaUzavierkaBase
    Implements IDisposable

    ''' <summary>
    ''' The steps the closing form runs: Insert (copy the tables) and Update (adjust the copied rows). The
    ''' parts name the two steps in their own words; each spelling is the same step.
    ''' </summary>
    Public Enum eRocnaRezim
        Insert = 0
        Update = 1
        ' 041 RocnaEcoSunPam
        DoplnKatalogy = Insert
        UpravaUrcenychUdajov = Update
        Spracovanie = Insert
        ' 021 RocnaUzavierkaFenrevel, 002 FormRocnaOasis
        Insert_Oid_Z_Uzivo = Insert
        Update_Z_Uzivo_OnlyZmenene = Update
        Inicializacia = Insert
        PrepocetKariet = Update
        ' 038 RocnaUzavierkaPu
        AktualizujInserty = Insert
        AktualizujUpdaty = Update
    End Enum

    ''' <summary>
    ''' Insert copies the source rows whose Oid the target lacks; Update with no table switches the
    ''' constraint checks off (ParametreSql.Vypnut) and on again, with a table it sets the target's columns
    ''' from the source row of the same Oid; Update_Stlpce sets the columns listed in UpdateStlpce.
    ''' </summary>
    Public Enum eRocnaSqlCmd
        Insert = 0
        Update = 1
        Update_Stlpce = 2
        Insert_Z_Uzivo = Insert
        selectSQL = Insert
        Update_Z_Uzivo_OnlyZmenene = Update
        updateSQL = Update
    End Enum

    Public Class ParametreSql
        ''' <summary>Constraint checks off (True) or on again (False), for a row with no table.</summary>
        Public Vypnut As Boolean
        ''' <summary>"Ciel=Zdroj,Ciel2=c:0": a source column or, after c:, a constant.</summary>
        Public UpdateStlpce As String = String.Empty
        ''' <summary>Extra condition; a. is the target row, b. (or Tabulka_Rok) the source row.</summary>
        Public Where As String = String.Empty
    End Class

    ''' <summary>Set while a closing runs (documents skip their own year-dependent logic).</summary>
    Public Shared prebiehaUzavierka As Boolean

    Public Event ImportPriebehEvent(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    Public Event ImportLog(info1 As String, ByRef prerusit As Boolean)

    Public oAplikaciaDataCiel As AplikaciaData
    Public oAplikaciaDataZdroj As AplikaciaData
    Public RokZdroj As String
    Public RokCiel As String
    Public UowZdroj As UnitOfWorkEcoSun
    Public UowCiel As UnitOfWorkEcoSun
    Public CestaSuboruLog As String = "Rocna"
    Public JeReverznaUzavierka As Boolean
    Public ReverznaUzavierkaParams As ReverznaRocnaParams
    Public InicializaciaRoka As eInicializaciaRoka
    Public SpravaPoUzavierke As String = String.Empty

    Private ReadOnly riadky As New List(Of String)

    ''' <summary>The target year's data first, then the source year's.</summary>
    Public Sub New(lAplikaciaDataDo As AplikaciaData, lAplikaciaDataZ As AplikaciaData, lRokZdroj As String, lRokCiel As String)
        oAplikaciaDataCiel = lAplikaciaDataDo
        oAplikaciaDataZdroj = lAplikaciaDataZ
        RokZdroj = lRokZdroj
        RokCiel = lRokCiel
        UowZdroj = New UnitOfWorkEcoSun(lAplikaciaDataZ)
        UowCiel = New UnitOfWorkEcoSun(lAplikaciaDataDo)
    End Sub

    Public ReadOnly Property SQLType As eSQLEngineType
        Get
            Return oAplikaciaDataCiel.SQLEngine()
        End Get
    End Property

    Public Overridable Sub SpracujRocne(leTypSpusti As eRocnaRezim)
        ZapisLog($"{CestaSuboruLog} {RokZdroj} -> {RokCiel}: {leTypSpusti}")
    End Sub

    Protected Sub ImportPriebeh(info1 As String, info2 As String, Optional info3 As String = "", Optional infoValue As Integer = -1, Optional Cancel As Boolean = False, Optional Progress2 As Boolean = False)
        RaiseEvent ImportPriebehEvent(info1, info2, info3, infoValue, Cancel, Progress2)
    End Sub

    ''' <summary>Appends a line to the closing's log file (CestaSuboruLog in the log folder).</summary>
    Public Sub ZapisLog(text As String)
        Dim dir = CType(oAplikaciaDataCiel, AplikaciaBase).Cesty?.LogDir
        If String.IsNullOrEmpty(dir) Then dir = Path.GetTempPath()
        File.AppendAllText(Path.Combine(dir, CestaSuboruLog & ".log"), $"{Now:yyyy-MM-dd HH:mm:ss} {text}{vbCrLf}")
    End Sub

    ''' <summary>The table of the type and the columns of it and of the types mapped into the same table.</summary>
    Public Overridable Function DajTabulku(ltypeTable As Type, ParamArray pPlusDalsieTabulky() As Type) As tSunTabulka
        Dim ci = UowCiel.GetClassInfo(ltypeTable)
        Dim tab As New tSunTabulka(ci.TableName)
        For Each t In New Type() {ltypeTable}.Concat(If(pPlusDalsieTabulky, New Type() {}))
            Dim dci = UowCiel.GetClassInfo(t)
            If dci.Table Is Nothing OrElse dci.TableName <> tab.NazovTabulky Then Continue For
            For Each col In dci.Table.Columns
                If Not tab.Stlpce.Contains(col.Name) Then tab.Stlpce.Add(col.Name)
            Next
        Next
        Return tab
    End Function

    ''' <summary>Lets a closing change the select list of a copy (e.g. a constant for a column).</summary>
    Public Overridable Sub UpravZoznamStlpcovSelect(ByRef zoznamStlpcovSelect As String, lptTabulka As tSunTabulka)
    End Sub

    ''' <summary>
    ''' Queues one SQL row. lPoradie above 0 puts it at that place in the queue; lStlpecUnikatny copies only
    ''' rows whose value in that column the target does not hold yet.
    ''' </summary>
    Public Sub PripravSQLRiadok(ltyp As Type, Optional lCmd As eRocnaSqlCmd = eRocnaSqlCmd.Insert, Optional lParametre As ParametreSql = Nothing, Optional lPoradie As Integer = 0, Optional lStlpecUnikatny As String = "")
        Dim sql = DajSql(ltyp, lCmd, If(lParametre, New ParametreSql), lStlpecUnikatny)
        If String.IsNullOrEmpty(sql) Then Exit Sub
        If lPoradie > 0 AndAlso lPoradie <= riadky.Count Then
            riadky.Insert(lPoradie - 1, sql)
        Else
            riadky.Add(sql)
        End If
    End Sub

    Private Function DajSql(ltyp As Type, lCmd As eRocnaSqlCmd, pars As ParametreSql, lStlpecUnikatny As String) As String
        Dim engine = SQLType
        If ltyp Is Nothing Then Return DajSqlKontroly(engine, pars.Vypnut)

        Dim tab = DajTabulku(ltyp)
        Dim ciel = Q(tab.NazovTabulky)
        Dim zdroj = NazovZdroja(UowZdroj.GetClassInfo(ltyp).TableName)
        Dim aliasZ = $"{tab.NazovTabulky}_{RokZdroj}"
        Dim aliasC = $"{tab.NazovTabulky}_{RokCiel}"

        If lCmd = eRocnaSqlCmd.Insert Then
            Dim stlpce = String.Join(",", tab.Stlpce)
            Dim vyber = stlpce
            UpravZoznamStlpcovSelect(vyber, tab)
            Dim sql = $"INSERT INTO {ciel} ({stlpce}) SELECT {vyber} FROM {zdroj} {aliasZ} WHERE NOT EXISTS (SELECT 1 FROM {ciel} {aliasC} WHERE {aliasC}.Oid = {aliasZ}.Oid)"
            If Not String.IsNullOrEmpty(lStlpecUnikatny) Then
                sql &= $" AND NOT EXISTS (SELECT 1 FROM {ciel} u WHERE u.{lStlpecUnikatny} = {aliasZ}.{lStlpecUnikatny})"
            End If
            Return sql & DajWhere(pars.Where)
        End If

        ' Update: the listed columns, or every column of the table from the source row.
        Dim dvojice As New List(Of KeyValuePair(Of String, String))
        If Not String.IsNullOrEmpty(pars.UpdateStlpce) Then
            For Each cast In pars.UpdateStlpce.Split(","c)
                Dim kv = cast.Split(New Char() {"="c}, 2)
                If kv.Length <> 2 Then Continue For
                Dim hodnota = kv(1).Trim()
                dvojice.Add(New KeyValuePair(Of String, String)(kv(0).Trim(), If(hodnota.StartsWith("c:"), hodnota.Substring(2), "b." & hodnota)))
            Next
        ElseIf lCmd = eRocnaSqlCmd.Update Then
            For Each s In tab.Stlpce.Where(Function(x) Not String.Equals(x, "Oid", StringComparison.OrdinalIgnoreCase))
                dvojice.Add(New KeyValuePair(Of String, String)(s, "b." & s))
            Next
        End If
        If dvojice.Count = 0 Then Return String.Empty

        Dim where = DajWhere(pars.Where)
        Select Case engine
            Case eSQLEngineType.MSSQL, eSQLEngineType.MSSQLCE, eSQLEngineType.MSSQLlocalDB
                Return $"UPDATE a SET {String.Join(",", dvojice.Select(Function(d) $"{d.Key}={d.Value}"))} FROM {ciel} a INNER JOIN {zdroj} b ON a.Oid = b.Oid WHERE 1=1{where}"
            Case eSQLEngineType.MySQL
                Return $"UPDATE {ciel} a INNER JOIN {zdroj} b ON a.Oid = b.Oid SET {String.Join(",", dvojice.Select(Function(d) $"a.{d.Key}={d.Value}"))} WHERE 1=1{where}"
            Case Else
                Return $"UPDATE {ciel} AS a SET {String.Join(",", dvojice.Select(Function(d) $"{d.Key}={d.Value}"))} FROM {zdroj} AS b WHERE a.Oid = b.Oid{where}"
        End Select
    End Function

    ''' <summary>The callers' conditions come as "AND x", "WHERE x" or a bare "x"; each is joined with AND.</summary>
    Private Shared Function DajWhere(where As String) As String
        If String.IsNullOrWhiteSpace(where) Then Return String.Empty
        Dim w = where.Trim()
        If w.StartsWith("AND ", StringComparison.OrdinalIgnoreCase) Then Return " " & w
        If w.StartsWith("WHERE ", StringComparison.OrdinalIgnoreCase) Then w = w.Substring(6)
        Return $" AND ({w})"
    End Function

    Private Function DajSqlKontroly(engine As eSQLEngineType, vypnut As Boolean) As String
        Select Case engine
            Case eSQLEngineType.SQLite
                Return $"PRAGMA foreign_keys = {If(vypnut, "OFF", "ON")}"
            Case eSQLEngineType.MySQL
                Return $"SET FOREIGN_KEY_CHECKS = {If(vypnut, 0, 1)}"
            Case eSQLEngineType.PostgreSQL
                Return $"SET session_replication_role = {If(vypnut, "replica", "DEFAULT")}"
            Case eSQLEngineType.MSSQL, eSQLEngineType.MSSQLlocalDB
                Return If(vypnut, "EXEC sp_MSforeachtable 'ALTER TABLE ? NOCHECK CONSTRAINT ALL'", "EXEC sp_MSforeachtable 'ALTER TABLE ? WITH CHECK CHECK CONSTRAINT ALL'")
            Case Else
                Return String.Empty
        End Select
    End Function

    Private Function Q(nazov As String) As String
        Select Case SQLType
            Case eSQLEngineType.MySQL : Return $"`{nazov}`"
            Case eSQLEngineType.PostgreSQL : Return $"""{nazov}"""
            Case Else : Return $"[{nazov}]"
        End Select
    End Function

    ''' <summary>The source year's table (its name in the source year's dictionary) as the target's connection sees it.</summary>
    Private Function NazovZdroja(nazov As String) As String
        If RovnakaDatabaza() Then Return Q(nazov)
        Dim db = UowZdroj.Connection?.Database
        Select Case SQLType
            Case eSQLEngineType.SQLite : Return $"zdroj.{Q(nazov)}"
            Case eSQLEngineType.MSSQL, eSQLEngineType.MSSQLlocalDB : Return $"[{db}].dbo.{Q(nazov)}"
            Case eSQLEngineType.MySQL : Return $"`{db}`.{Q(nazov)}"
            Case Else : Return Q(nazov)
        End Select
    End Function

    Private Function RovnakaDatabaza() As Boolean
        Return String.Equals(UowZdroj.Connection?.ConnectionString, UowCiel.Connection?.ConnectionString, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>Runs the queued rows in the target year's database, in order.</summary>
    Public Sub SpustiSqlRocne()
        Dim conn = UowCiel.Connection
        If conn.State <> ConnectionState.Open Then conn.Open()
        Dim pripojene = False
        If SQLType = eSQLEngineType.SQLite AndAlso Not RovnakaDatabaza() Then
            Using cmd = conn.CreateCommand()
                cmd.CommandText = "ATTACH DATABASE @subor AS zdroj"
                Dim p = cmd.CreateParameter()
                p.ParameterName = "@subor"
                p.Value = CType(UowZdroj.Connection, Common.DbConnection).DataSource
                cmd.Parameters.Add(p)
                cmd.ExecuteNonQuery()
            End Using
            pripojene = True
        End If
        Try
            ImportPriebeh($"{CestaSuboruLog} {RokZdroj} -> {RokCiel}", String.Empty, riadky.Count.ToString(), -1, True, False)
            For i = 0 To riadky.Count - 1
                Dim prerusit = False
                ImportPriebeh(riadky(i), String.Empty, String.Empty, i + 1, True, False)
                RaiseEvent ImportLog(riadky(i), prerusit)
                Using cmd = conn.CreateCommand()
                    cmd.CommandText = riadky(i)
                    cmd.ExecuteNonQuery()
                End Using
            Next
            ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Finally
            If pripojene Then
                Using cmd = conn.CreateCommand()
                    cmd.CommandText = "DETACH DATABASE zdroj"
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Try
        riadky.Clear()
    End Sub

    ''' <summary>Writes the queued rows into the log only (nothing runs).</summary>
    Public Sub DajDoTxt()
        For Each r In riadky
            Dim prerusit = False
            RaiseEvent ImportLog(r, prerusit)
        Next
        riadky.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UowZdroj?.Dispose()
        UowCiel?.Dispose()
    End Sub
End Class
