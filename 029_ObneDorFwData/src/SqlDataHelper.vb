' SqlDataHelper turns one application database connection into engine-specific SQL for schema
' upkeep. It classifies the connection as MSSQL, MSSQL CE, MySQL, PostgreSQL, Firebird, SQLite,
' Access or Other, and most methods branch on that classification to build or run text commands.
' Instance methods keep the XPO data layer, its IDbConnection, the database name and the detected
' engine from construction. They use them to resize mapped columns, purge GCRecord-marked rows,
' drop constraints and indexes, and list or probe tables. Shared methods detect the engine again
' from an AplikaciaData or UnitOfWorkSun on every call, and either run the SQL through the unit of
' work or only return the command text. The ODBC part reads installed drivers from the registry
' and rewrites the native connection string into an ODBC or OLE DB one, with a separate key-by-key
' builder for MariaDB drivers.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Data.Common
Imports System.Data.Odbc
Imports System.Data.Sql
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports Npgsql
Imports DevExpress.Xpo.Metadata
Imports System.Reflection
Imports FirebirdSql.Data.FirebirdClient
Imports MySql.Data.MySqlClient
Imports DevExpress.Xpo.Metadata.Helpers
Imports System.IO
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base


Public Class SqlDataHelper


    ''' <summary>
    ''' Provider name that GetBestDriver returns for MSSQL without looking at the registry, and the
    ''' substring DajSqlSubstr passes to the driver filter for that engine.
    ''' </summary>
    Public Const STR_SQLOLEDB As String = "SQLOLEDB"

    ''' <summary>
    ''' Column description read back from the database by NaplnParamTypu: the type name as the
    ''' engine reports it and its length. DlzkaPola stays 0 when the engine gives no length, and
    ''' PoleJeUzVarcharMax reads that 0 as an unlimited column for MSSQL and MySQL. NazovPola is set
    ''' afterwards by KonvertujPole.
    ''' </summary>
    Public Class DefiniciaPola
        Friend NazovPola As String
        Friend TypPola As String
        Friend DlzkaPola As Integer
    End Class

    ''' <summary>
    ''' Engine detected once in the constructor. Every instance query builder picks its SQL dialect
    ''' from it, and an engine without a branch yields an empty command string.
    ''' </summary>
    Public SQLType As eSQLEngineType

    ''' <summary>
    ''' Data layer and connection are captured at construction. KonvertujPole and
    ''' DeletujDeletedZaznamy run commands directly on Connection rather than through a unit of
    ''' work.
    ''' </summary>
    Private myXpoDefaultDataLayer As IDataLayerSun
    Private oAplikaciaData As AplikaciaData
    Private Connection As IDbConnection
    ''' <summary>
    ''' Database name copied from the connection at construction and used as the schema filter in
    ''' the MySQL queries; it does not follow later changes of the connection's database.
    ''' </summary>
    Public Database As String
    ''' <summary>
    ''' Backing value for DataSource, kept between reads. An engine without a branch (Access, Other)
    ''' therefore returns whatever an earlier read stored, or Nothing.
    ''' </summary>
    Dim _dataSource As String

    ''' <summary>
    ''' The connection must be read before AssignSqlType, because engine detection inspects its
    ''' type, its Database and its connection string. Database stays Nothing when the data layer has
    ''' no connection.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
        Me.myXpoDefaultDataLayer = oAplikaciaData.DefaultDataLayerSun
        Me.Connection = myXpoDefaultDataLayer.ConnectionSun
        If Me.Connection IsNot Nothing Then
            Me.Database = Me.Connection.Database
        End If

        AssignSqlType(Me.myXpoDefaultDataLayer)
    End Sub

    ''' <summary>
    ''' True only for MSSQL and MySQL; every other detected engine gives False.
    ''' </summary>
    Public ReadOnly Property VieUrobitZoznamUzivatelov As Boolean
        Get
            If SQLType = eSQLEngineType.MSSQL Or SQLType = eSQLEngineType.MySQL Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Server engines return their provider's DataSource after casting Connection to the provider
    ''' class. For MSSQL, MySQL, PostgreSQL and Firebird, detection used TypeOf, so the cast
    ''' matches. SQLite was detected by the connection's ToString, so its cast assumes a
    ''' SQLiteConnection. MSSQL CE instead yields Systemove.GetVolumeSerial of the folder holding
    ''' the database file, tying the value to the disk rather than to a server.
    ''' </summary>
    Public ReadOnly Property DataSource As String
        Get
            Select Case SQLType
                Case eSQLEngineType.MSSQLCE
                    Dim lSubor As New FileInfo(Database)
                    _dataSource = Systemove.GetVolumeSerial(lSubor.DirectoryName)
                Case eSQLEngineType.MSSQL
                    _dataSource = CType(Connection, SqlClient.SqlConnection).DataSource
                Case eSQLEngineType.MySQL
                    _dataSource = CType(Connection, MySqlConnection).DataSource
                Case eSQLEngineType.PostgreSQL
                    _dataSource = CType(Connection, NpgsqlConnection).DataSource
                Case eSQLEngineType.Firebird
                    _dataSource = CType(Connection, FbConnection).DataSource
                Case eSQLEngineType.SQLite
                    _dataSource = CType(Connection, SQLiteConnection).DataSource
                Case eSQLEngineType.Other

            End Select
            Return _dataSource
        End Get
    End Property

    ''' <summary>
    ''' Thin wrapper so the constructor stores the detection result in SQLType.
    ''' </summary>
    Private Sub AssignSqlType(ByVal XpoDataLayer As IDataLayerSun)
        SQLType = GetSQLEngineType(XpoDataLayer)
    End Sub

#Region " Code Cleared to MSSCE, MSSQL, Postgre, Firebird, MySQL "
    ''' <summary>
    ''' Shared overload that detects the engine of the application's default data layer. The shared
    ''' helpers below call it on every use instead of caching the result.
    ''' </summary>
    Public Shared Function GetSQLEngineType(ByVal lAplikaciaData As AplikaciaData) As eSQLEngineType
        Dim ltype As eSQLEngineType
        ltype = GetSQLEngineType(lAplikaciaData.DefaultDataLayerSun)
        Return ltype
    End Function

    ''' <summary>
    ''' Switches off foreign-key checking. MySQL and SQLite use a session setting on the unit of
    ''' work's connection; MSSQL runs NOCHECK on every table via sp_MSforeachtable. Other engines
    ''' get no command, so checks stay active there. ZapniConstraint reverses it after bulk changes.
    ''' </summary>
    Public Shared Sub VypniConstraint(pUow As UnitOfWorkSun)
        If GetSQLEngineType(pUow.AplikaciaData) = eSQLEngineType.MySQL Then
            pUow.ExecuteNonQuery("SET FOREIGN_KEY_CHECKS = 0")
        ElseIf GetSQLEngineType(pUow.AplikaciaData) = eSQLEngineType.MSSQL Then
            pUow.ExecuteNonQuery("EXEC sp_MSforeachtable 'ALTER TABLE ? NOCHECK CONSTRAINT all'")
        ElseIf GetSQLEngineType(pUow.AplikaciaData) = eSQLEngineType.SQLite Then
            pUow.ExecuteNonQuery("PRAGMA foreign_keys = OFF")
        End If
    End Sub

    ''' <summary>
    ''' Restores the checks switched off by VypniConstraint, again only for MySQL, SQLite and MSSQL;
    ''' other engines get no command.
    ''' </summary>
    Public Shared Sub ZapniConstraint(pUow As UnitOfWorkSun)
        If GetSQLEngineType(pUow.AplikaciaData) = eSQLEngineType.MySQL Then
            pUow.ExecuteNonQuery("SET FOREIGN_KEY_CHECKS = 1")
        ElseIf GetSQLEngineType(pUow.AplikaciaData) = eSQLEngineType.SQLite Then
            pUow.ExecuteNonQuery("PRAGMA foreign_keys = ON")
        ElseIf GetSQLEngineType(pUow.AplikaciaData) = eSQLEngineType.MSSQL Then
            ' Set when the validating MSSQL re-enable fails, so that a second, non-validating pass
            ' still turns the constraints back on.
            Dim Chyba_WITH_CHECK As Boolean
            Try
                ' WITH CHECK re-validates existing rows. If any row written while checks were off
                ' breaks a constraint, the command throws and the exception is caught.
                pUow.ExecuteNonQuery("EXEC sp_MSforeachtable 'ALTER TABLE ? WITH CHECK CHECK CONSTRAINT all'")
            Catch ex As Exception
                Chyba_WITH_CHECK = True
            End Try
            ' The fallback enables the constraints for new writes without verifying rows already
            ' in the tables.
            If Chyba_WITH_CHECK Then pUow.ExecuteNonQuery("EXEC sp_MSforeachtable 'ALTER TABLE ? WITH NOCHECK CHECK CONSTRAINT all'")
        End If
    End Sub

    ''' <summary>
    ''' The order of tests matters. Provider classes are matched by TypeOf first, then weaker text
    ''' tests run: a Database name containing .SDF in any case means MSSQL CE, a ToString containing
    ''' SQLite means SQLite, and a Jet OLE DB connection string means Access. Example: a
    ''' non-provider connection whose Database is data.sdf yields MSSQLCE before the SQLite test is
    ''' reached. The text tests dereference pConn, so the data layer must supply a connection.
    ''' </summary>
    Private Shared Function GetSQLEngineType(ByVal XpoDataLayer As IDataLayerSun) As eSQLEngineType
        Dim pConn As IDbConnection = XpoDataLayer.ConnectionSun
        If TypeOf pConn Is SqlClient.SqlConnection Then
            Return eSQLEngineType.MSSQL
        ElseIf TypeOf pConn Is MySqlConnection Then
            Return eSQLEngineType.MySQL
        ElseIf TypeOf pConn Is NpgsqlConnection Then
            Return eSQLEngineType.PostgreSQL
        ElseIf TypeOf pConn Is FirebirdSql.Data.FirebirdClient.FbConnection Then
            Return eSQLEngineType.Firebird
        ElseIf pConn.Database.ToUpper.Contains(".SDF") Then
            Return eSQLEngineType.MSSQLCE
        ElseIf pConn.ToString.Contains("SQLite") Then
            Return eSQLEngineType.SQLite
        ElseIf pConn.ConnectionString.ToString.Contains("Microsoft.Jet.OLEDB") Then
            Return eSQLEngineType.Access
        Else
            Return eSQLEngineType.Other
        End If
    End Function

    ''' <summary>
    ''' Makes the database column for lField match the size XPO maps for it. It reads the current
    ''' column definition, compares lengths and, when they differ, issues an engine-specific ALTER
    ''' on Connection. It returns True on success or when nothing was needed. On failure it appends
    ''' a message to lStringOdpoved and returns False. Any difference triggers the ALTER, so a
    ''' smaller mapped size also shrinks the column.
    ''' </summary>
    Public Function KonvertujPole(ByVal lTableType As Type, ByVal lField As String, ByRef lStringOdpoved As String, Optional Rocna As Boolean = False) As Boolean

        ' SQLite is skipped outright and reported as success; its query builders return no SQL.
        If SQLType = eSQLEngineType.SQLite Then Return True

        Dim lchybovaHlaska As String = String.Empty
        ' Suffix for yearly tables: with Rocna set and AppRok.Rok equal to N, table T becomes T_N.
        Dim lRokStr As String = String.Format("_{0}", oAplikaciaData.ROT.AppRok.Rok)
        ' A fresh ReflectionDictionary supplies the XPO mapping of lTableType, so the table name
        ' and field size come from the class's XPO mapping.
        Dim lRefDict As New ReflectionDictionary()
        Dim lClassInfox As XPClassInfo = lRefDict.GetClassInfo(lTableType)
        If lClassInfox.FindMember(lField) IsNot Nothing Then
            ' MappingFieldSize is the target length. PoleJeUzVarcharMax and GetSQLAlterAddColumn
            ' treat -1 as an unlimited column.
            Dim lNewLength As Integer = lClassInfox.GetMember(lField).MappingFieldSize
            Dim lMemberType As Type = lClassInfox.GetMember(lField).MemberType
            Dim lTableName As String = lClassInfox.TableName
            If Rocna Then lTableName &= String.Format("{0}", lRokStr)

            ' The command is created on the raw connection outside XPO, reused for the ALTER and
            ' disposed by the Using block.
            Dim ldbCmd As IDbCommand = Connection.CreateCommand()

            Dim ldatareader As DbDataReader = Nothing
            Dim ldefPola As SqlDataHelper.DefiniciaPola = Nothing
            Dim lSQLCommand As String = GetSQLSelectShowColumns(lTableName, lField)
            ldbCmd.CommandText = lSQLCommand
            Using ldbCmd
                ' The reader is closed in both branches before the same command runs the ALTER,
                ' because an ADO.NET connection normally cannot run a second command while a
                ' reader is open on it.
                ldatareader = ldbCmd.ExecuteReader
                If Not ldatareader.Read Then
                    ' No row means the column is missing or the engine has no query. ldefPola then
                    ' stays Nothing and no ALTER is attempted.
                    lchybovaHlaska = String.Format(My.Resources.Nenačítal_0, lSQLCommand)
                    ldatareader.Close()
                Else
                    ldefPola = NaplnParamTypu(ldatareader:=ldatareader)
                    ldefPola.NazovPola = lField
                    ldatareader.Close()
                End If
                If ldefPola IsNot Nothing Then
                    ' Worked case on MSSQL: mapped size 100 against a column reported as nvarchar
                    ' with length 50, so GetSQLAlterAddColumn builds ALTER TABLE T ALTER COLUMN F
                    ' nvarchar(100).
                    If lNewLength <> ldefPola.DlzkaPola Then
                        ' Unlimited against unlimited is left alone even though the numbers
                        ' differ, for example a mapped -1 against a reported length of 0.
                        If PoleJeUzVarcharMax(lNewLength, ldefPola) Then
                            ' neriesime
                        Else
                            Dim pSQLCommand As String = GetSQLAlterAddColumn(lTableName, lField, ldefPola, lNewLength)
                            ldbCmd.CommandText = pSQLCommand
                            Try
                                ' Engines whose builder returns an empty command (PostgreSQL,
                                ' Firebird going to unlimited) keep their column unchanged without
                                ' a message. Execution errors become the returned message instead
                                ' of propagating.
                                If Not pSQLCommand.IsEmpty Then ldbCmd.ExecuteNonQuery()
                            Catch ex As Exception
                                lchybovaHlaska = String.Format(My.Resources.Neprebehol_0_1_2, pSQLCommand, vbCrLf, ex.Message)
                            End Try
                        End If
                    End If
                End If
            End Using

            '------------------------------------------------------------------
        Else
            ' The field is not mapped on the class; the message names it together with the type's
            ' full name.
            lchybovaHlaska = String.Format(My.Resources.Pole_0_v_tabuľke_1_neexistuje, lField, lTableType.ToString)
        End If

        If Not String.IsNullOrEmpty(lchybovaHlaska) Then
            ' Messages accumulate across calls: a newline goes in only when lStringOdpoved already
            ' holds text.
            lStringOdpoved = lStringOdpoved + IIf(Not String.IsNullOrEmpty(lStringOdpoved), vbCrLf, String.Empty) + lchybovaHlaska
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Decides whether a requested unlimited column (-1) is already unlimited in the database, so
    ''' no ALTER is needed. MSSQL and MySQL read a reported length of 0 as unlimited; Firebird reads
    ''' a BLOB type, in any case. SQLite always answers True, while PostgreSQL and other engines
    ''' always answer False.
    ''' </summary>
    Private Function PoleJeUzVarcharMax(ByVal NovaDlzkaPola As Integer, ZistovanePole As DefiniciaPola) As Boolean
        Select Case SQLType
            Case eSQLEngineType.MSSQL, eSQLEngineType.MySQL
                If NovaDlzkaPola = -1 And ZistovanePole.DlzkaPola = 0 Then Return True

            Case eSQLEngineType.PostgreSQL


            Case eSQLEngineType.SQLite
                Return True

            Case eSQLEngineType.Firebird
                If NovaDlzkaPola = -1 And ZistovanePole.TypPola.Trim.ToLower = "blob" Then
                    Return True
                End If


            Case Else

        End Select
        Return False
    End Function

    ''' <summary>
    ''' Purges GCRecord-marked rows of lTableType's table, running directly on Connection. The table
    ''' name is the CLR type name, not the XPO mapped name that Pack uses. Zero affected rows counts
    ''' as failure, so a table with nothing to purge returns False and appends a message to
    ''' lStringOdpoved.
    ''' </summary>
    Public Function DeletujDeletedZaznamy(ByVal lTableType As Type, ByRef lStringOdpoved As String) As Boolean

        Dim lchybovaHlaska As String = String.Empty
        Dim pSQLCommand As String = String.Empty
        Dim dbCmd As IDbCommand = Connection.CreateCommand()
        pSQLCommand = GetSQLDeleteGcRecord(lTableType.Name)
        dbCmd.CommandText = pSQLCommand
        If dbCmd.ExecuteNonQuery() = 0 Then
            lchybovaHlaska = String.Format(My.Resources.Neprebehol_0, pSQLCommand)
        End If

        If Not String.IsNullOrEmpty(lchybovaHlaska) Then
            lStringOdpoved = lStringOdpoved + IIf(Not String.IsNullOrEmpty(lStringOdpoved), vbCrLf, String.Empty) + lchybovaHlaska
            Return False
        Else
            Return True
        End If
    End Function

    ' Zapne / vypne sql constrainy
    Public Sub SetConstraints(ByVal TableType As Type, Uow As UnitOfWorkSun, ByVal ZapniConstrainty As Boolean)
        '------------------------------------------------------------------------------------
        Dim pSQLCommand As String = String.Empty
        ' The XPO-mapped table name matters only for MSSQL, where constraints are switched per
        ' table. MySQL and SQLite flip a connection-wide switch, so TableType has no effect there.
        ' For other engines the command stays empty and is still passed to the unit of work.
        Dim ClassInfo As XPClassInfo = Uow.GetClassInfo(TableType)

        '------------------------------------------------------------------------------------
        Select Case SQLType
            Case eSQLEngineType.MySQL
                If ZapniConstrainty Then
                    pSQLCommand = String.Format("SET FOREIGN_KEY_CHECKS = 1;")
                Else
                    pSQLCommand = String.Format("SET FOREIGN_KEY_CHECKS = 0;")
                End If
            Case eSQLEngineType.SQLite
                If ZapniConstrainty Then
                    pSQLCommand = String.Format("PRAGMA foreign_keys = ON;")
                Else
                    pSQLCommand = String.Format("PRAGMA foreign_keys = OFF;")
                End If
            Case eSQLEngineType.MSSQL
                '-----------------------------------------------------------------------------------
                If ZapniConstrainty Then
                    pSQLCommand = String.Format("ALTER TABLE {0} CHECK CONSTRAINT ALL", ClassInfo.TableName)
                Else
                    pSQLCommand = String.Format("ALTER TABLE {0} NOCHECK CONSTRAINT ALL", ClassInfo.TableName)
                End If

        End Select

        Uow.ExecuteNonQuery(pSQLCommand)
    End Sub

    ''' <summary>
    ''' Removes only rows whose GCRecord is set, which are objects XPO has marked deleted but still
    ''' keeps in the table.
    ''' </summary>
    Public Shared Sub Pack(ByVal TableType As Type, ByVal lUow As UnitOfWorkSun)
        DeleteRecords(TableType, lUow, False)
    End Sub
    ''' <summary>
    ''' Removes every row of the mapped table. A Nothing type is ignored here, whereas Pack has no
    ''' such guard.
    ''' </summary>
    Public Shared Sub DeleteAll(ByVal TableType As Type, Uow As UnitOfWorkSun)
        If TableType Is Nothing Then Exit Sub
        DeleteRecords(TableType, Uow, True)
    End Sub
    ''' <summary>
    ''' A temporary SqlDataHelper gives the shared methods the instance SQL builder and its engine
    ''' detection. Errors from the DELETE are swallowed, so callers get no signal when rows remain.
    ''' Engines without a builder branch produce no command, and nothing runs.
    ''' </summary>
    Private Shared Sub DeleteRecords(ByVal TableType As Type, Uow As UnitOfWorkSun, ByVal AllRecords As Boolean)
        Dim payloadHelper As SqlDataHelper = New SqlDataHelper(Uow.AplikaciaData)

        '------------------------------------------------------------------------------------
        Dim pSQLCommand As String = String.Empty
        Dim ClassInfo As XPClassInfo = Uow.GetClassInfo(TableType)
        pSQLCommand = payloadHelper.GetSQLDeleteGcRecord(ClassInfo.TableName, AllRecords)

        If Not String.IsNullOrEmpty(pSQLCommand) Then
            Try
                Uow.ExecuteNonQuery(pSQLCommand)
            Catch ex As Exception
                ' Asi tu byt nema
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Builds the purge statement; AllRecords drops the WHERE clause so every row goes. Example on
    ''' MySQL: table T gives DELETE FROM T WHERE GCRecord Is Not Null. Firebird quotes both
    ''' identifiers, which makes them case-sensitive, so lTableName must match the stored case. An
    ''' empty table name or an engine without a branch (Access, Other) returns an empty string.
    ''' </summary>
    Private Function GetSQLDeleteGcRecord(ByVal lTableName As String, Optional AllRecords As Boolean = False) As String
        Dim lSQLString As String = String.Empty
        Dim Podmienka As String = "WHERE GCRecord Is Not Null"
        Dim PodmienkaFirebird As String = "WHERE ""GCRecord"" Is Not Null"
        If String.IsNullOrEmpty(lTableName) Then Return String.Empty
        If AllRecords Then
            Podmienka = String.Empty
            PodmienkaFirebird = String.Empty
        End If
        Select Case SQLType
            Case eSQLEngineType.MySQL ' done
                lSQLString = String.Format("DELETE FROM {0} {1}", lTableName, Podmienka)

            Case eSQLEngineType.MSSQL ' done
                lSQLString = String.Format("DELETE FROM {0} {1}", lTableName, Podmienka)

            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("DELETE FROM {0} {1}", lTableName, Podmienka)

            Case eSQLEngineType.SQLite ' done
                lSQLString = String.Format("DELETE FROM {0} {1}", lTableName, Podmienka)

            Case eSQLEngineType.PostgreSQL
                lSQLString = String.Format("DELETE FROM {0} {1}", lTableName, Podmienka)

            Case eSQLEngineType.Firebird
                lSQLString = String.Format("DELETE FROM ""{0}"" {1}", lTableName, PodmienkaFirebird)

        End Select
        Return lSQLString
    End Function

    ''' <summary>
    ''' No column is added here. The method changes the size of an existing column, reusing the type
    ''' read from the database with the new length. A -1 length becomes longtext for a MySQL varchar
    ''' and nvarchar(max) for an MSSQL nvarchar. PostgreSQL, SQLite and Firebird going to unlimited
    ''' return an empty string, which KonvertujPole treats as nothing to do.
    ''' </summary>
    Private Function GetSQLAlterAddColumn(ByVal lTableName As String, ByVal lField As String, ByVal lZistovanePole As DefiniciaPola, lNewLengthx As Integer) As String
        Dim lSQLString As String = String.Empty
        Select Case SQLType
            Case eSQLEngineType.MySQL
                ' The comparison is case-sensitive against the type text that RozoberNameALenght
                ' split off the SHOW COLUMNS Type value.
                If lNewLengthx = -1 And lZistovanePole.TypPola = "varchar" Then
                    lSQLString = String.Format("ALTER TABLE {0} MODIFY {1} {2}", lTableName, lField, "longtext")
                Else
                    lSQLString = String.Format("ALTER TABLE {0} MODIFY {1} {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
                End If
            Case eSQLEngineType.MSSQL
                If lNewLengthx = -1 And lZistovanePole.TypPola = "nvarchar" Then
                    lSQLString = String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2}", lTableName, lField, "nvarchar(max)")
                Else
                    lSQLString = String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
                End If

            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)

            Case eSQLEngineType.PostgreSQL
                lSQLString = ""
            Case eSQLEngineType.SQLite
                lSQLString = ""

            Case eSQLEngineType.Firebird
                ' Firebird type names arrive upper-case from the CASE in GetSQLSelectShowColumns.
                ' A VARCHAR requested as unlimited yields no command, so the column stays as it
                ' is.
                If lNewLengthx = -1 And lZistovanePole.TypPola.Trim = "VARCHAR" Then
                    lSQLString = "" '          2147352578 - 31 - 8 = 2147352539 / 3 = 716450846
                Else
                    ' Example: table T, field F, type VARCHAR and new length 80 give ALTER TABLE
                    ' "T" ALTER "F" TYPE VARCHAR(80).
                    lSQLString = String.Format("ALTER TABLE ""{0}"" ALTER ""{1}"" TYPE {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
                End If

            Case Else

        End Select
        Return lSQLString
    End Function

    ''' <summary>
    ''' Query for one column's definition. Each branch's column names must match what NaplnParamTypu
    ''' reads for that engine: data_type and character_maximum_length for MSSQL, MSSQL CE and
    ''' Firebird, Type for MySQL, and data_type plus the length or precision columns for PostgreSQL.
    ''' SQLite gets no query.
    ''' </summary>
    Private Function GetSQLSelectShowColumns(ByVal lTableName As String, ByVal lField As String) As String
        Dim lSQLString As String = String.Empty
        Select Case SQLType
            Case eSQLEngineType.MySQL
                lSQLString = String.Format("SHOW COLUMNS FROM {0} where field='{1}'", lTableName, lField)

            Case eSQLEngineType.MSSQL
                lSQLString = String.Format("SELECT sys.types.name as data_type, CASE sys.columns.system_type_id WHEN 231 THEN sys.columns.max_length/2 ELSE sys.columns.max_length END as character_maximum_length, sys.columns.precision FROM sys.columns INNER JOIN sys.tables ON sys.tables.object_id = sys.columns.object_id inner join sys.types on sys.columns.system_type_id = sys.types.system_type_id and sys.columns.user_type_id = sys.types.user_type_id  WHERE sys.tables.name = '{0}' and sys.columns.name = '{1}'", lTableName, lField)

            Case eSQLEngineType.PostgreSQL
                lSQLString = String.Format("SELECT  *  FROM information_schema.columns WHERE table_name = '{0}' AND   column_name = '{1}'", lTableName, lField)
            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '{0}' and column_name = '{1}'", lTableName, lField)
            Case eSQLEngineType.Firebird
                ' Firebird system tables are compared with the names exactly as given, so the
                ' table and field must be passed in their stored case. The CASE turns type codes
                ' into names, giving the Data_type values such as VARCHAR or BLOB that the later
                ' comparisons expect.
                lSQLString = String.Format("SELECT r.RDB$FIELD_NAME AS field_name, r.RDB$DESCRIPTION AS field_description, r.RDB$DEFAULT_VALUE AS field_default_value, r.RDB$NULL_FLAG AS field_not_null_constraint, f.RDB$FIELD_LENGTH AS character_maximum_length, f.RDB$FIELD_PRECISION AS field_precision, f.RDB$FIELD_SCALE AS field_scale, CASE f.RDB$FIELD_TYPE WHEN 261 THEN 'BLOB' WHEN 14 THEN 'CHAR' WHEN 40 THEN 'CSTRING' WHEN 11 THEN 'D_FLOAT' WHEN 27 THEN 'DOUBLE' WHEN 10 THEN 'FLOAT' WHEN 16 THEN 'INT64' WHEN 8 THEN 'INTEGER' WHEN 9 THEN 'QUAD' WHEN 7 THEN 'SMALLINT' WHEN 12 THEN 'DATE' WHEN 13 THEN 'TIME' WHEN 35 THEN 'TIMESTAMP' WHEN 37 THEN 'VARCHAR' ELSE 'UNKNOWN' END AS Data_type, f.RDB$FIELD_SUB_TYPE AS field_subtype, coll.RDB$COLLATION_NAME AS field_collation, cset.RDB$CHARACTER_SET_NAME AS field_charset FROM RDB$RELATION_FIELDS r LEFT JOIN RDB$FIELDS f ON r.RDB$FIELD_SOURCE = f.RDB$FIELD_NAME LEFT JOIN RDB$COLLATIONS coll ON f.RDB$COLLATION_ID = coll.RDB$COLLATION_ID LEFT JOIN RDB$CHARACTER_SETS cset ON f.RDB$CHARACTER_SET_ID = cset.RDB$CHARACTER_SET_ID WHERE r.RDB$RELATION_NAME='{0}' AND r.RDB$FIELD_NAME='{1}' ORDER BY r.RDB$FIELD_POSITION;", lTableName, lField)


            Case eSQLEngineType.SQLite

        End Select
        Return lSQLString
    End Function

    ''' <summary>
    ''' Reads an optional integer column. A column missing from the result (GetOrdinal throws) or a
    ''' NULL value yields def; anything else is converted with invariant culture. Example:
    ''' PostgreSQL reports a NULL character_maximum_length for a column without a length, giving 0.
    ''' </summary>
    Private Function GetInt32OrDefault(ByVal r As DbDataReader, ByVal column As String, Optional ByVal def As Integer = 0) As Integer
        Dim ordinal As Integer
        Try
            ordinal = r.GetOrdinal(column)
        Catch e As Exception
            Return def
        End Try
        If r.IsDBNull(ordinal) Then Return def
        Return Convert.ToInt32(r.GetValue(ordinal), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Turns the current reader row into a DefiniciaPola for KonvertujPole. MSSQL, MSSQL CE and
    ''' Firebird take type and length straight from the row, MySQL parses its combined Type text,
    ''' PostgreSQL picks the length column by type, and SQLite returns an empty definition.
    ''' </summary>
    Private Function NaplnParamTypu(ByVal ldatareader As DbDataReader) As SqlDataHelper.DefiniciaPola

        Dim lpomNavratek As New SqlDataHelper.DefiniciaPola
        Dim lPremNavrat As String = String.Empty

        Select Case SQLType
            Case eSQLEngineType.MSSQLCE
                lpomNavratek.TypPola = ldatareader.Item("Data_type").ToString
                ' The length is converted to Integer implicitly, so a NULL length is not replaced
                ' by a default here, unlike the PostgreSQL path through GetInt32OrDefault.
                lpomNavratek.DlzkaPola = ldatareader.Item("character_maximum_length")

            Case eSQLEngineType.MSSQL
                lpomNavratek.TypPola = ldatareader.Item("Data_type").ToString
                lpomNavratek.DlzkaPola = ldatareader.Item("character_maximum_length")

            Case eSQLEngineType.MySQL
                lPremNavrat = String.Empty
                lPremNavrat = ldatareader.Item("Type").ToString
                RozoberNameALenght(lPremNavrat, lpomNavratek)

            Case eSQLEngineType.Firebird
                lpomNavratek.TypPola = ldatareader.Item("Data_type").ToString
                ' vacsi neladny rozpor. na ostatnych db sa string vracia o 1 dlhsi ...
                lpomNavratek.DlzkaPola = ldatareader.Item("character_maximum_length")

            Case eSQLEngineType.PostgreSQL
                ' Lower-cased so the type switch matches however the server spells it. Example:
                ' character varying with maximum length 50 gives DlzkaPola 50, text gives 0,
                ' numeric gives its precision, and unlisted types give 0.
                Dim dataType As String = ldatareader.Item("data_type").ToString.ToLowerInvariant()
                lpomNavratek.TypPola = dataType

                Select Case dataType
                    Case "character varying", "varchar", "character", "char"
                        lpomNavratek.DlzkaPola = GetInt32OrDefault(ldatareader, "character_maximum_length")
                    Case "text", "citext"
                        lpomNavratek.DlzkaPola = 0
                    Case "numeric", "decimal"
                        lpomNavratek.DlzkaPola = GetInt32OrDefault(ldatareader, "numeric_precision")
                    Case "bit", "bit varying"
                        lpomNavratek.DlzkaPola = GetInt32OrDefault(ldatareader, "character_maximum_length")
                    Case Else
                        lpomNavratek.DlzkaPola = 0
                End Select

            Case eSQLEngineType.SQLite

        End Select


        Return lpomNavratek
    End Function


#Region "Overenia"
    ''' <summary>
    ''' Splits a MySQL Type value such as varchar(255) into type and length. Splitting on ( and then
    ''' on ) yields the pieces varchar, 255 and an empty tail, and only the first two are kept. A
    ''' value without parentheses, such as longtext, sets only TypPola and leaves DlzkaPola at 0.
    ''' Text after the closing parenthesis, as in int(11) unsigned, becomes a third piece and is
    ''' ignored.
    ''' </summary>
    Private Sub RozoberNameALenght(ByVal lPremNavrat As String, ByVal lNavratek As SqlDataHelper.DefiniciaPola)
        Dim lpomarray As String()
        Dim lpomarray2 As String()
        Dim lpomString As String
        Dim lpomString2 As String
        Dim i As Integer = 0
        lpomarray = lPremNavrat.Split(New Char() {"("c})
        For Each lpomString In lpomarray
            lpomarray2 = lpomString.Split(New Char() {")"c})
            For Each lpomString2 In lpomarray2
                i += 1
                If i = 1 Then
                    lNavratek.TypPola = lpomString2
                ElseIf i = 2 Then
                    ' The string piece goes into an Integer field through Visual Basic's implicit
                    ' conversion.
                    lNavratek.DlzkaPola = lpomString2
                End If

            Next
        Next
    End Sub
#End Region
#End Region

#Region " Deaktivacia constrainov. "

    ''' <summary>
    ''' Drops the foreign-key constraints of TableName. The engine query lists them, and the first
    ''' column of each row is passed to DeleteConstraint as the name. With DajText the statements
    ''' are only collected, not run, and the return is the newline-separated list of statements
    ''' either way. Engines without a query (SQLite, Access, Other) return an empty string. Errors
    ''' from a drop are not caught here.
    ''' </summary>
    Public Function DeleteConstraints(ByVal TableName As String, ByVal uow As UnitOfWorkSun, Optional ByVal DajText As Boolean = False) As String
        Dim lSqlString As String = String.Empty
        Dim lConstraintName As String = String.Empty
        Dim lConstraintList As String = String.Empty
        Dim lOneConstraint As String = String.Empty

        lSqlString = GetSQLSelectConstraints(TableName)
        If Not String.IsNullOrEmpty(lSqlString) Then
            Dim o As SelectedData = uow.ExecuteQuery(lSqlString)
            For Each row As SelectStatementResultRow In o.ResultSet(0).Rows
                lConstraintName = row.Values(0).ToString
                lOneConstraint = DeleteConstraint(TableName, lConstraintName, uow, DajText)
                If Not String.IsNullOrEmpty(lOneConstraint) Then
                    lConstraintList &= lOneConstraint & vbCrLf
                End If
            Next
        End If

        Return lConstraintList
    End Function

    ''' <summary>
    ''' Builds the drop statement and runs it unless DajText is set. It returns the statement text
    ''' in both cases, or an empty string when the engine has no syntax for it.
    ''' </summary>
    Public Function DeleteConstraint(ByVal TableName As String, ByVal Constraint As String, ByVal uow As UnitOfWorkSun, Optional ByVal DajText As Boolean = False) As String
        Dim lSqlString As String = String.Empty

        lSqlString = GetSQLDeleteConstraint(TableName, Constraint)
        If Not String.IsNullOrEmpty(lSqlString) Then
            If Not DajText Then
                Dim lResult As Integer = uow.ExecuteNonQuery(lSqlString)
            End If
        End If

        Return lSqlString
    End Function

    Private Function GetSQLSelectConstraints(ByVal lTableName As String) As String
        Dim lSQLString As String = String.Empty
        Select Case SQLType
            Case eSQLEngineType.MySQL
                ' MySQL rows that have a referenced column are foreign keys; Database limits the
                ' lookup to the current schema.
                lSQLString = String.Format("select CONSTRAINT_NAME from INFORMATION_SCHEMA.KEY_COLUMN_USAGE where TABLE_SCHEMA = '{0}' and TABLE_NAME = '{1}' and referenced_column_name is not NULL", Database, lTableName)


            Case eSQLEngineType.MSSQL
                lSQLString = String.Format("SELECT OBJECT_NAME(object_id) AS Constraint_Name FROM sys.objects WHERE type_desc = 'FOREIGN_KEY_CONSTRAINT' AND OBJECT_NAME(parent_object_id)='{0}'", lTableName)


            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("SELECT CONSTRAINT_NAME FROM INFORMATION_SCHEMA.REFERENTIAL_CONSTRAINTS WHERE CONSTRAINT_TABLE_NAME='{0}'", lTableName)


            Case eSQLEngineType.PostgreSQL
                ' The PostgreSQL query returns every constraint that uses the table, with the name
                ' in the first column as the caller expects.
                lSQLString = String.Format("SELECT CONSTRAINT_NAME, CONSTRAINT_TYPE FROM INFORMATION_SCHEMA.CONSTRAINT_TABLE_USAGE WHERE TABLE_NAME = '{0}'", lTableName)

            Case eSQLEngineType.Firebird
                ' Firebird foreign keys are found through the indexes backing them: non-unique and
                ' with a foreign-key reference set.
                lSQLString = String.Format("SELECT RDB$INDEX_NAME FROM RDB$INDICES WHERE RDB$RELATION_NAME='{0}' AND RDB$UNIQUE_FLAG Is NULL AND RDB$FOREIGN_KEY IS NOT NULL", lTableName)

            Case eSQLEngineType.SQLite
        End Select
        Return lSQLString
    End Function
#End Region

#Region " Delete / create indexes "
    ''' <summary>
    ''' Drops every index listed for TableName, or with DajText only collects the statements. MySQL
    ''' primary keys are skipped. On Firebird, a row whose second column (the unique flag) equals 1
    ''' goes through DeleteConstraint, others through DeleteIndex. A failing drop is caught and left
    ''' out of the returned list, so one bad index does not stop the rest. Branching reads
    ''' oAplikaciaData.SQLEngine, while the query builders read SQLType.
    ''' </summary>
    Public Function DeleteIndexes(ByVal TableName As String, ByVal uow As UnitOfWorkSun, Optional ByVal DajText As Boolean = False) As String

        Dim lSqlString As String = String.Empty
        Dim lindexNames As String = String.Empty
        Dim lindexes As String = String.Empty
        Dim lOneIndex As String = String.Empty

        lSqlString = GetSQLSelectIndexes(TableName)
        If Not String.IsNullOrEmpty(lSqlString) Then
            Dim o As SelectedData = uow.ExecuteQuery(lSqlString)
            For Each row As SelectStatementResultRow In o.ResultSet(0).Rows
                lindexNames = row.Values(0).ToString
                ' The Contains match also skips any index whose name merely includes primary, in
                ' any case.
                If oAplikaciaData.SQLEngine = eSQLEngineType.MySQL And lindexNames.ToLower.Contains("primary") Then
                    Continue For ' toto MySQL nechce zmazat
                Else
                    If oAplikaciaData.SQLEngine = eSQLEngineType.Firebird AndAlso row.Values(1) = 1 Then
                        Try
                            lOneIndex = DeleteConstraint(TableName, lindexNames, uow, DajText)
                        Catch
                            lOneIndex = String.Empty
                        End Try
                    Else
                        Try
                            lOneIndex = DeleteIndex(TableName, lindexNames, uow, DajText)
                        Catch
                            lOneIndex = String.Empty
                        End Try
                    End If
                End If
                If Not String.IsNullOrEmpty(lOneIndex) Then
                    lindexes &= lOneIndex & vbCrLf
                End If


            Next
        End If

        Return lindexes
    End Function

    ''' <summary>
    ''' Same contract as DeleteConstraint but with index syntax: it runs unless DajText is set and
    ''' returns the statement, or an empty string when the engine has none (PostgreSQL).
    ''' </summary>
    Public Function DeleteIndex(ByVal TableName As String, ByVal Constraint As String, ByVal uow As UnitOfWorkSun, Optional ByVal DajText As Boolean = False) As String
        Dim lSqlString As String = String.Empty

        lSqlString = GetSQLDeleteIndex(TableName, Constraint)
        If Not String.IsNullOrEmpty(lSqlString) Then
            If Not DajText Then
                Dim lResult As Integer = uow.ExecuteNonQuery(lSqlString)
            End If
        End If

        Return lSqlString
    End Function

    ''' <summary>
    ''' Lists index names in the first column. MSSQL and MSSQL CE share a sysindexes query that
    ''' leaves out statistics entries. Firebird adds the unique flag as a second column for
    ''' DeleteIndexes. PostgreSQL gets no query, so DeleteIndexes does nothing there.
    ''' </summary>
    Private Function GetSQLSelectIndexes(ByVal lTableName As String) As String
        Dim lSQLString As String = String.Empty
        Select Case SQLType
            Case eSQLEngineType.MySQL
                lSQLString = String.Format("Select index_name AS `Index` From information_schema.statistics Where table_schema = '{0}' AND table_name = '{1}'", Database, lTableName)


            Case eSQLEngineType.MSSQL
                lSQLString = String.Format("Select name FROM sysindexes WHERE id = OBJECT_ID(N'{0}') AND indid > 0 And indid < 255 And INDEXPROPERTY(id, name, 'IsStatistics') = 0", lTableName)


            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("Select name FROM sysindexes WHERE id = OBJECT_ID(N'{0}') AND indid > 0 And indid < 255 And INDEXPROPERTY(id, name, 'IsStatistics') = 0", lTableName)


            Case eSQLEngineType.PostgreSQL

            Case eSQLEngineType.Firebird
                lSQLString = String.Format("SELECT RDB$INDEX_NAME, RDB$UNIQUE_FLAG FROM RDB$INDICES WHERE RDB$RELATION_NAME='{0}'", lTableName)
            Case eSQLEngineType.SQLite
                lSQLString = String.Format("PRAGMA index_info({0});", lTableName)

            Case Else

        End Select
        Return lSQLString
    End Function

    ''' <summary>
    ''' Names are trimmed because Firebird system tables return them padded with trailing spaces;
    ''' the other engines trim as well. Firebird's statement names no table because its index names
    ''' are unique across the database.
    ''' </summary>
    Private Function GetSQLDeleteIndex(ByVal lTableName As String, ByVal Index As String) As String
        Dim lSQLString As String = String.Empty
        Select Case SQLType
            Case eSQLEngineType.MySQL
                lSQLString = String.Format("ALTER TABLE `{0}` DROP INDEX `{1}`", lTableName, Index.Trim)


            Case eSQLEngineType.MSSQL
                lSQLString = String.Format("DROP INDEX {1} ON {0}", lTableName, Index.Trim)


            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("DROP INDEX {1} ON {0}", lTableName, Index.Trim)


            Case eSQLEngineType.PostgreSQL


            Case eSQLEngineType.Firebird
                lSQLString = String.Format("DROP INDEX ""{0}""", Index.Trim)


            Case eSQLEngineType.SQLite
                lSQLString = String.Format("DROP INDEX IF EXISTS `{0}`;", Index.Trim)


            Case Else
        End Select
        Return lSQLString
    End Function

    ''' <summary>
    ''' MySQL removes a foreign key with DROP FOREIGN KEY and the others use DROP CONSTRAINT.
    ''' Firebird quotes both names, so they must match the stored case. SQLite gets no statement.
    ''' </summary>
    Private Function GetSQLDeleteConstraint(ByVal lTableName As String, ByVal Constraint As String) As String
        Dim lSQLString As String = String.Empty
        ' ALTER TABLE xxx DROP FOREIGN KEY xxxx
        Select Case SQLType
            Case eSQLEngineType.MySQL
                lSQLString = String.Format("ALTER TABLE {0} DROP FOREIGN KEY {1}", lTableName, Constraint)


            Case eSQLEngineType.MSSQL
                lSQLString = String.Format("ALTER TABLE {0} DROP CONSTRAINT {1}", lTableName, Constraint)

            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("ALTER TABLE {0} DROP CONSTRAINT {1}", lTableName, Constraint)

            Case eSQLEngineType.PostgreSQL
                lSQLString = String.Format("ALTER TABLE {0} DROP CONSTRAINT {1}", lTableName, Constraint)


            Case eSQLEngineType.Firebird
                lSQLString = String.Format("ALTER TABLE ""{0}"" DROP CONSTRAINT ""{1}""", lTableName, Constraint.Trim)

            Case eSQLEngineType.SQLite

        End Select
        Return lSQLString
    End Function

#End Region

#Region " Delete all tables in DB "
    ''' <summary>
    ''' Returns every table name found by the engine query, trimmed, using a short-lived
    ''' UnitOfWorkSun that is disposed at the end. Engines without a query return an empty list.
    ''' </summary>
    Public Function GetAllTables() As List(Of String)
        Dim ListAllTablz As New List(Of String)
        Dim lSQLString As String = String.Empty
        Dim lTableName As String = String.Empty
        lSQLString = GetSQLAllTables()

        Using uow As New UnitOfWorkSun(oAplikaciaData)
            If Not String.IsNullOrEmpty(lSQLString) Then
                Dim o As SelectedData = uow.ExecuteQuery(lSQLString)
                For Each row As SelectStatementResultRow In o.ResultSet(0).Rows
                    lTableName = row.Values(0).ToString.Trim
                    ListAllTablz.Add(lTableName)
                Next
            End If
        End Using

        Return ListAllTablz
    End Function

    ''' <summary>
    ''' Every branch puts the table name in the first column, which GetAllTables reads. The
    ''' information_schema query for MSSQL, MSSQL CE and PostgreSQL filters neither by table type
    ''' nor by schema, whereas Firebird skips views and system relations.
    ''' </summary>
    Private Function GetSQLAllTables() As String
        Dim lSQLString As String = String.Empty
        Select Case SQLType
            Case eSQLEngineType.MySQL
                lSQLString = String.Format("SHOW TABLES")

            Case eSQLEngineType.MSSQL
                lSQLString = String.Format("SELECT table_name FROM information_schema.tables")

            Case eSQLEngineType.MSSQLCE
                lSQLString = String.Format("SELECT table_name FROM information_schema.tables")

            Case eSQLEngineType.PostgreSQL
                lSQLString = String.Format("SELECT table_name FROM information_schema.tables")

            Case eSQLEngineType.Firebird
                lSQLString = String.Format("select rdb$relation_name from rdb$relations where rdb$view_blr is null and (rdb$system_flag is null or rdb$system_flag = 0)")

            Case eSQLEngineType.SQLite
                lSQLString = String.Format("SELECT name FROM sqlite_master WHERE type='table';")
        End Select
        Return lSQLString
    End Function


#End Region

    ''' <summary>
    ''' Checks whether a table exists through oAplikaciaData.UowStlpce. The name is lower-cased
    ''' first. Firebird compares it with lower-cased relation names and accepts % wildcards through
    ''' LIKE, so tab% matches any table starting with tab. MSSQL returns 1 or 0, the others 1 or no
    ''' row, which CBool turns into False. Any query error, and any engine without a branch, gives
    ''' False.
    ''' </summary>
    Public Function ExistujeTabulka(tabulka As String) As Boolean

        Dim rv As Boolean = False
        tabulka = tabulka.ToLower
        Dim cmd As String
        Select Case oAplikaciaData.SQLEngine
            Case eSQLEngineType.Firebird
                If tabulka.Contains("%") Then
                    cmd = String.Format("select 1 from rdb$relations where lower(rdb$relation_name) like '{0}'", tabulka)
                Else
                    cmd = String.Format("select 1 from rdb$relations where lower(rdb$relation_name) = '{0}'", tabulka)

                End If

            Case eSQLEngineType.MSSQLCE, eSQLEngineType.MSSQL
                cmd = String.Format("IF OBJECT_ID (N'{0}', N'U') IS NOT NULL SELECT 1 AS res ELSE SELECT 0 AS res", tabulka)
            Case eSQLEngineType.MySQL
                cmd = String.Format("SELECT 1 FROM information_schema.tables WHERE table_schema = '{0}' AND table_name = '{1}' LIMIT 1", Database, tabulka)
            Case eSQLEngineType.SQLite
                cmd = String.Format("SELECT 1 FROM sqlite_master WHERE type='table' AND name='{0}' LIMIT 1;", tabulka)
            Case Else
                Return rv

        End Select
        Try
            rv = CBool(oAplikaciaData.UowStlpce.ExecuteScalar(cmd))
        Catch ex As Exception
            Return rv
        End Try
        Return rv
    End Function


    ''' <summary>
    ''' Renames tabulka1 to tabulka2 on MSSQL, MSSQL CE and MySQL. Engines without a branch return
    ''' without doing anything. A failing command is ignored, so the caller cannot tell whether the
    ''' rename happened.
    ''' </summary>
    Public Sub PremenujTabulku(tabulka1 As String, tabulka2 As String)

        Dim cmd As String
        Select Case oAplikaciaData.SQLEngine
            Case eSQLEngineType.Firebird
                cmd = String.Format("DROP TABLE ""{0}""", tabulka1)

            Case eSQLEngineType.MSSQLCE, eSQLEngineType.MSSQL
                cmd = String.Format("exec sp_rename '{0}', '{1}'", tabulka1, tabulka2)
            Case eSQLEngineType.MySQL
                cmd = String.Format("RENAME TABLE `{0}` TO `{1}`", tabulka1, tabulka2)

            Case Else
                Exit Sub
        End Select
        Try
            oAplikaciaData.UowStlpce.ExecuteNonQuery(cmd)
        Catch ex As Exception
            ' nestrasi, to nevadi, ak sa premenovanie nepodari.
        End Try

    End Sub

#Region "ODBC manager"
    ''' <summary>
    ''' Installed ODBC drivers that suit the current engine, best first; GetSystemDriverList applies
    ''' the filter.
    ''' </summary>
    Public Shared Function GetEngineDriverList(AplikaciaData As AplikaciaData) As List(Of String)
        Return GetSystemDriverList(DajSqlSubstr(AplikaciaData))
    End Function

    ''' <summary>
    ''' Reads driver names as the value names under HKLM Software\ODBC\ODBCINST.INI\ODBC Drivers,
    ''' going down one key at a time and stopping quietly where a key is missing. With sqlsubstr
    ''' set, names that do not contain it after lower-casing are removed, not just moved, and the
    ''' rest are sorted descending. For mysql, drivers named MariaDB are kept too.
    ''' </summary>
    Public Shared Function GetSystemDriverList(Optional ByVal sqlsubstr As String = "") As List(Of String)
        Dim lDriverList As New List(Of String)
        Dim localmachine As RegistryKey
        localmachine = Registry.LocalMachine.OpenSubKey("Software")
        If localmachine IsNot Nothing Then
            localmachine = localmachine.OpenSubKey("ODBC")
            If localmachine IsNot Nothing Then
                localmachine = localmachine.OpenSubKey("ODBCINST.INI")
                If localmachine IsNot Nothing Then
                    localmachine = localmachine.OpenSubKey("ODBC Drivers")
                    If localmachine IsNot Nothing Then
                        For Each s As String In localmachine.GetValueNames()
                            lDriverList.Add(s)
                        Next
                    End If
                    Try
                        ' The Try absorbs the case where the ODBC Drivers key was missing and
                        ' localmachine is Nothing.
                        localmachine.Close()
                    Catch
                    End Try
                End If
            End If
        End If

        ' Pokus na odfiltrovanie t. j. dame na zaciatok listu taky ktory dany typ driveri (mysql, sqlite, firebird,...) obsahuje
        If Not sqlsubstr.IsEmpty Then
            If sqlsubstr.Contains("mysql") Then
                ' Descending order puts any MySQL-named driver before a MariaDB one, since y sorts
                ' after a, so GetBestDriver prefers it.
                lDriverList = (From x In lDriverList Where x.ToLower.Contains(sqlsubstr) Or x.ToLower.Contains("mariadb") Select x Order By x Descending).ToList
            Else
                lDriverList = (From x In lDriverList Where x.ToLower.Contains(sqlsubstr) Select x Order By x Descending).ToList
            End If
        End If

        Return lDriverList
    End Function

    ''' <summary>
    ''' Substring that GetSystemDriverList matches against lower-cased driver names. MSSQL passes
    ''' the upper-case provider name, and engines not listed give an empty string, which means no
    ''' filtering.
    ''' </summary>
    Private Shared Function DajSqlSubstr(AplikaciaData As AplikaciaData) As String
        Dim sqlsubstr As String = String.Empty
        Select Case GetSQLEngineType(AplikaciaData)
            Case eSQLEngineType.MySQL
                sqlsubstr = "mysql"
            Case eSQLEngineType.MSSQL
                sqlsubstr = STR_SQLOLEDB
            Case eSQLEngineType.Firebird
                sqlsubstr = "firebird"
            Case eSQLEngineType.SQLite
                sqlsubstr = "sqlite"
        End Select
        Return sqlsubstr
    End Function

    ''' <summary>
    ''' Prefixes the converted string with ODBC; or OLEDB; according to the engine. PostgreSQL,
    ''' MSSQL CE and other engines get an empty string.
    ''' </summary>
    Public Shared Function GetOdbcConnectionString(uow As UnitOfWorkSun) As String
        Dim lSqlType As eSQLEngineType
        Dim lconnstr As String = String.Empty

        lSqlType = GetSQLEngineType(uow.AplikaciaData)
        Select Case lSqlType
            Case eSQLEngineType.MySQL, eSQLEngineType.Firebird, eSQLEngineType.SQLite
                lconnstr = "ODBC;" + GetConnectionString(uow)
            Case eSQLEngineType.MSSQL
                lconnstr = "OLEDB;" + GetConnectionString(uow)
            Case Else
        End Select
        Return lconnstr
    End Function

    ''' <summary>
    ''' Rewrites the native connection string for ODBC or OLE DB use; driver defaults to the one
    ''' configured for the engine. Example: the MySQL string server=h;user id=u;password=p with
    ''' driver D becomes DRIVER=D;server=h;uid=u;password=p. SQLite also renames Data Source to
    ''' Database, MSSQL uses Provider= instead of DRIVER=, and Firebird appends Client= with the
    ''' fbclient.dll path. Replace is case-sensitive, so only these exact spellings are renamed.
    ''' </summary>
    Public Shared Function GetConnectionString(uow As UnitOfWorkSun, Optional driver As String = "") As String
        Dim lSqlType As eSQLEngineType
        lSqlType = GetSQLEngineType(uow.AplikaciaData)
        Dim lOrigconnectionString As String = uow.Connection.ConnectionString
        If driver.IsEmpty Then
            driver = GetOdbcDriverName(uow.AplikaciaData)
        End If
        Dim result As String = String.Empty
        Select Case lSqlType
            Case eSQLEngineType.MySQL
                ' MariaDB drivers get their keys built one by one instead of by text replacement.
                If Not String.IsNullOrEmpty(driver) AndAlso driver.IndexOf("MariaDB", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    Return ZostavMariaDbOdbcPripojenie(uow.Connection, driver)
                End If
                result = String.Format("DRIVER={0};{1}", driver, lOrigconnectionString).Replace("user id", "uid")
            Case eSQLEngineType.SQLite
                result = String.Format("DRIVER={0};{1}", driver, lOrigconnectionString).Replace("user id", "uid").Replace("Data Source", "Database")

            Case eSQLEngineType.MSSQL
                result = String.Format("Provider={0};{1}", driver, lOrigconnectionString)
            Case eSQLEngineType.Firebird

                result = String.Format("Driver={0};{1};Client={2}", driver, lOrigconnectionString, GetFBclient(uow.AplikaciaData)).Replace("user id", "uid")
            Case Else
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Builds a MariaDB ODBC string from the parsed MySQL string: server, port, database,
    ''' credentials, timeout and an optional charset. TLS is forced when the SSL mode is Required or
    ''' stronger, which relies on the enum order. With Preferred and an open connection, the live
    ''' session's Ssl_cipher decides, so a session that actually negotiated TLS keeps it over ODBC.
    ''' Tls12 maps to TLSv1.2, certificate paths are copied when set, and VerifyCA or stronger adds
    ''' SSLVERIFY=1.
    ''' </summary>
    Private Shared Function ZostavMariaDbOdbcPripojenie(pripojenie As DbConnection, ovladac As String) As String
        Dim mySqlBuilder As New MySqlConnectionStringBuilder(pripojenie.ConnectionString)
        Dim odbcBuilder As New OdbcConnectionStringBuilder() With {
            .Driver = ovladac
        }

        odbcBuilder("SERVER") = mySqlBuilder.Server
        odbcBuilder("PORT") = mySqlBuilder.Port
        odbcBuilder("DATABASE") = mySqlBuilder.Database
        odbcBuilder("UID") = mySqlBuilder.UserID
        odbcBuilder("PWD") = mySqlBuilder.Password
        odbcBuilder("CONN_TIMEOUT") = mySqlBuilder.ConnectionTimeout

        ' Podpora pre enkódovanie.
        If Not String.IsNullOrEmpty(mySqlBuilder.CharacterSet) Then
            odbcBuilder("CHARSET") = mySqlBuilder.CharacterSet
        End If

        'Zistíme, či je SSL vynútené.
        Dim vyžadovaťSsl As Boolean = (mySqlBuilder.SslMode >= MySqlSslMode.Required)

        If mySqlBuilder.SslMode = MySqlSslMode.Preferred AndAlso pripojenie.State = ConnectionState.Open Then
            Using dbCmd As DbCommand = pripojenie.CreateCommand()
                dbCmd.CommandText = "SHOW SESSION STATUS LIKE 'Ssl_cipher'"
                Using dbReader As DbDataReader = dbCmd.ExecuteReader()
                    ' The second column of the status row holds the cipher; an empty value means
                    ' the session is not encrypted.
                    vyžadovaťSsl = (dbReader.Read() AndAlso Not String.IsNullOrEmpty(dbReader.GetString(1)))
                End Using
            End Using
        End If

        If vyžadovaťSsl Then
            ' Nastavenie FORCETLS a konvertovanie verzie TLS.
            odbcBuilder("FORCETLS") = 1
            If Not String.IsNullOrEmpty(mySqlBuilder.TlsVersion) Then
                odbcBuilder("TLSVERSION") = mySqlBuilder.TlsVersion.Replace("Tls12", "TLSv1.2").Replace("Tls13", "TLSv1.3")
            End If

            ' Nastavenie ostatných SSL možností.
            If Not String.IsNullOrEmpty(mySqlBuilder.SslCa) Then
                odbcBuilder("SSLCA") = mySqlBuilder.SslCa
            End If
            If Not String.IsNullOrEmpty(mySqlBuilder.SslCert) Then
                odbcBuilder("SSLCERT") = mySqlBuilder.SslCert
            End If
            If Not String.IsNullOrEmpty(mySqlBuilder.SslKey) Then
                odbcBuilder("SSLKEY") = mySqlBuilder.SslKey
            End If

            ' Zistíme, či nastaviť SSLVERIFY.
            If mySqlBuilder.SslMode >= MySqlSslMode.VerifyCA Then
                odbcBuilder("SSLVERIFY") = 1
            End If
        End If

        Return odbcBuilder.ConnectionString
    End Function

    ''' <summary>
    ''' The path is joined by plain concatenation, so Cesty.Adresar must end with a directory
    ''' separator.
    ''' </summary>
    Private Shared Function GetFBclient(AplikaciaData As AplikaciaData) As String
        Return AplikaciaData.Cesty.Adresar & "fbclient.dll"

    End Function

    ' Vrati nazov definovaneho ovladaca pre dany engine
    Public Shared Function GetOdbcDriverName(AplikaciaData As AplikaciaData) As String
        ' Driver name stored per engine in the computer settings; engines without a setting get an
        ' empty string. GetNastaveniaDriverFieldName returns the matching property names, so the
        ' two switches must stay in step.
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)
        Select Case sqlEngine
            Case eSQLEngineType.MySQL
                Return AplikaciaData.NastaveniaFw.Pocitac.DriverMySQL
            Case eSQLEngineType.MSSQL
                Return AplikaciaData.NastaveniaFw.Pocitac.DriverMSSQL
            Case eSQLEngineType.Firebird
                Return AplikaciaData.NastaveniaFw.Pocitac.DriverFirebird
            Case eSQLEngineType.SQLite
                Return AplikaciaData.NastaveniaFw.Pocitac.DriverSQLite
            Case Else
        End Select

        Return String.Empty
    End Function

    ' Vrati exception.message ak nahodou konnectionstring nemuze byt naplneny udajmi  zo zadaneho ovladaca 
    Public Shared Function TestOvladaca(Driver As String, Uow As UnitOfWorkSun) As String
        ' Returns an empty string when a connection with the given driver opens, otherwise the
        ' exception message. MSSQL is tried through OleDbConnection because its string carries
        ' Provider=, all others through OdbcConnection. For Firebird, every occurrence of the
        ' current database name in the string becomes odbctest.fdb, so the test opens that file
        ' instead of the live database. The connection is disposed right after opening.
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(Uow.AplikaciaData)

        Dim lchybovaHlaska As String = String.Empty
        Dim lConnString As String
        Dim lPripojenie As IDbConnection

        Try
            lConnString = GetConnectionString(Uow, Driver)
            If sqlEngine = eSQLEngineType.Firebird Then
                lConnString = lConnString.Replace(Uow.Connection.Database, "odbctest.fdb")
            End If


            If sqlEngine = eSQLEngineType.MSSQL Then
                Using lPripojeniePom As IDbConnection = New OleDbConnection(lConnString)
                    lPripojenie = lPripojeniePom
                    lPripojenie.Open()

                End Using
            Else
                Using lPripojeniePom As IDbConnection = New OdbcConnection(lConnString)
                    lPripojenie = lPripojeniePom
                    lPripojenie.Open()

                End Using
            End If


        Catch ex As Exception
            lchybovaHlaska = ex.Message
        End Try

        Return lchybovaHlaska

    End Function

    ' Vracia odporuaneho ovladaca pre sql engine. Pre mssql preferuje SQLOLEDB
    Public Shared Function GetBestDriver(AplikaciaData As AplikaciaData) As String
        ' MSSQL always gets the SQLOLEDB provider. Other engines take the first entry of the
        ' filtered, descending list, or an empty string when no driver matches.
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)
        If sqlEngine = eSQLEngineType.MSSQL Then
            Return STR_SQLOLEDB
        End If

        Dim driverList As List(Of String) = GetEngineDriverList(AplikaciaData)
        If driverList.Count > 0 Then Return driverList(0)

        Return String.Empty
    End Function

    ''' <summary>
    ''' Names of the settings properties that GetOdbcDriverName reads, so a caller can store a
    ''' driver choice by property name.
    ''' </summary>
    Public Shared Function GetNastaveniaDriverFieldName(AplikaciaData As AplikaciaData) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)

        Select Case sqlEngine
            Case eSQLEngineType.MySQL
                Return "DriverMySQL"
            Case eSQLEngineType.MSSQL
                Return "DriverMSSQL"
            Case eSQLEngineType.Firebird
                Return "DriverFirebird"
            Case eSQLEngineType.SQLite
                Return "DriverSQLite"
            Case Else
        End Select

        Return String.Empty
    End Function

#End Region

#Region "Attachement modul s view-mi"
    ''' <summary>
    ''' Returns DROP VIEW text for ViewName. MySQL and SQLite use backticks and IF EXISTS; MSSQL and
    ''' Firebird use double quotes and no IF EXISTS, so the statement fails when the view is absent.
    ''' For other engines the empty template formats to an empty string.
    ''' </summary>
    Public Shared Function GetDropView(AplikaciaData As AplikaciaData, ViewName As String) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)


        Dim ComandString As String = String.Empty
        Select Case sqlEngine
            Case eSQLEngineType.MySQL, eSQLEngineType.SQLite
                ComandString = "DROP VIEW IF EXISTS `{0}`"

            Case eSQLEngineType.MSSQL
                ComandString = "DROP VIEW ""{0}"";"

            Case eSQLEngineType.Firebird
                ComandString = "DROP VIEW ""{0}"""

        End Select

        ComandString = String.Format(ComandString, ViewName)
        Return ComandString

    End Function

    ''' <summary>
    ''' Makes Command the body of a new view named ViewName, quoted per engine. Command is inserted
    ''' as given, so it must be a complete SELECT in that engine's dialect. Example on MySQL: view V
    ''' over SELECT 1 gives CREATE VIEW `V` AS SELECT 1;.
    ''' </summary>
    Public Shared Function GetCreateView(AplikaciaData As AplikaciaData, ViewName As String, Command As String) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)


        Dim CreateComandString As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL, eSQLEngineType.SQLite
                CreateComandString = "CREATE VIEW `{0}` AS {1};"

            Case eSQLEngineType.MSSQL
                CreateComandString = "CREATE VIEW ""{0}"" AS {1};"

            Case eSQLEngineType.Firebird
                CreateComandString = "CREATE VIEW ""{0}"" AS {1};"

        End Select

        CreateComandString = String.Format(CreateComandString, ViewName, Command)
        Return CreateComandString
    End Function

    ''' <summary>
    ''' Selects all columns of the view, quoting the name the way GetCreateView does, so a view
    ''' created there is found with the same case.
    ''' </summary>
    Public Shared Function GetSelectView(AplikaciaData As AplikaciaData, viewName As String) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)


        Dim SelectComandString As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL, eSQLEngineType.SQLite
                SelectComandString = "SELECT * FROM `{0}`"

            Case eSQLEngineType.MSSQL
                SelectComandString = "SELECT * FROM ""{0}"""

            Case eSQLEngineType.Firebird
                SelectComandString = "SELECT * FROM ""{0}"""
        End Select

        SelectComandString = String.Format(SelectComandString, viewName)
        Return SelectComandString

    End Function

#End Region


#Region "Code page"
    ''' <summary>
    ''' Returns query text, not a result. MySQL reads the database character set and collation, and
    ''' Firebird the database character set. Other engines get an empty string, meaning there is no
    ''' query for them.
    ''' </summary>
    Public Shared Function GetCodePage(AplikaciaData As AplikaciaData) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)

        Dim CodePage As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL
                CodePage = "SELECT @@character_set_database, @@collation_database;"

            Case eSQLEngineType.MSSQL, eSQLEngineType.SQLite
                'zatial takyto dotaz problem nerobi.
                CodePage = String.Empty

            Case eSQLEngineType.Firebird
                CodePage = "SELECT a.RDB$CHARACTER_SET_NAME FROM RDB$DATABASE a"
        End Select

        Return CodePage
    End Function

    ''' <summary>
    ''' Only MySQL gets a query, which reads the default character set and collation of schema
    ''' pDatabaza.
    ''' </summary>
    Public Shared Function GetCodePageDB(AplikaciaData As AplikaciaData, pDatabaza As String) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)

        Dim CodePage As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL
                CodePage = String.Format("SELECT default_character_set_name, default_collation_name FROM INFORMATION_SCHEMA.SCHEMATA WHERE schema_name = ""{0}""", pDatabaza)

            Case eSQLEngineType.MSSQL, eSQLEngineType.SQLite
                'zatial takyto dotaz problem nerobi.
                CodePage = String.Empty

            Case eSQLEngineType.Firebird
                'zatial takyto dotaz problem nerobi.
                CodePage = String.Empty

        End Select

        Return CodePage
    End Function

    ''' <summary>
    ''' MySQL only: the distinct character set and collation pairs used by columns of base tables in
    ''' pDatabaza. The join to VIEWS with v.TABLE_NAME IS NULL drops view columns.
    ''' </summary>
    Public Shared Function GetCodePageTables(AplikaciaData As AplikaciaData, pDatabaza As String) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)

        Dim CodePage As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL

                CodePage = String.Format("SELECT c.CHARACTER_SET_NAME, c.COLLATION_NAME " &
                                         "FROM INFORMATION_SCHEMA.COLUMNS c " &
                                         "LEFT OUTER JOIN INFORMATION_SCHEMA.VIEWS v " &
                                         "ON (c.TABLE_CATALOG = v.TABLE_CATALOG) AND (c.TABLE_SCHEMA = v.TABLE_SCHEMA) AND (c.TABLE_NAME = v.TABLE_NAME) " &
                                         "WHERE (c.TABLE_SCHEMA = ""{0}"") " &
                                         "AND (NOT c.CHARACTER_SET_NAME IS NULL) " &
                                         "AND (v.TABLE_NAME IS NULL) " &
                                         "GROUP BY c.CHARACTER_SET_NAME, c.COLLATION_NAME", pDatabaza)


            Case eSQLEngineType.MSSQL, eSQLEngineType.SQLite

                CodePage = String.Empty

            Case eSQLEngineType.Firebird
                CodePage = String.Empty
        End Select

        Return CodePage
    End Function

    ''' <summary>
    ''' MySQL only: base tables in pDatabaza that have columns whose character set and collation
    ''' both differ from the database defaults. The two tests are joined with AND, so a column that
    ''' differs in only one of them is not listed.
    ''' </summary>
    Public Shared Function GetCodePageTablesErrorCharSet(AplikaciaData As AplikaciaData, pDatabaza As String) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)

        Dim CodePage As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL

                CodePage = String.Format("SELECT c.TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS c " &
                                         "LEFT OUTER JOIN INFORMATION_SCHEMA.VIEWS v " &
                                         "ON (c.TABLE_CATALOG = v.TABLE_CATALOG) AND (c.TABLE_SCHEMA = v.TABLE_SCHEMA) AND (c.TABLE_NAME = v.TABLE_NAME) " &
                                         "WHERE (c.TABLE_SCHEMA = ""{0}"") " &
                                         "AND (NOT c.CHARACTER_SET_NAME IS NULL) " &
                                         "AND (v.TABLE_NAME IS NULL) " &
                                         "AND (c.CHARACTER_SET_NAME <> @@character_set_database) " &
                                         "AND (c.COLLATION_NAME <> @@collation_database) " &
                                         "GROUP BY c.CHARACTER_SET_NAME, c.COLLATION_NAME, c.TABLE_NAME", pDatabaza)


            Case eSQLEngineType.MSSQL, eSQLEngineType.SQLite

                CodePage = String.Empty

            Case eSQLEngineType.Firebird
                CodePage = String.Empty
        End Select

        Return CodePage


    End Function


#End Region

#Region "Pragicke parametre"
    ''' <summary>
    ''' MySQL gets SHOW VARIABLES, which lists server settings; other engines get an empty string.
    ''' </summary>
    Public Shared Function GetParametreDB(AplikaciaData As AplikaciaData) As String
        Dim sqlEngine As eSQLEngineType = GetSQLEngineType(AplikaciaData)

        Dim ParamereDB As String = String.Empty

        Select Case sqlEngine
            Case eSQLEngineType.MySQL
                ParamereDB = "SHOW VARIABLES "

            Case eSQLEngineType.MSSQL, eSQLEngineType.SQLite
                'zatial takyto dotaz problem nerobi.
                ParamereDB = String.Empty

            Case eSQLEngineType.Firebird
                'zatial takyto dotaz problem nerobi.
                ParamereDB = String.Empty
        End Select

        Return ParamereDB


    End Function

#End Region

#Region "MSSQL zisti rok"
    '2000,2005,2008,2012,2014,2015, 2016, 2017, 2019, 2022
    ''' <summary>
    ''' Ak je sql server vracia jeho rok, ak nie je vracia -1, ak bolo chyby vracia 0
    ''' </summary>
    Public Shared Function DajVerziuRokMsSqlServera(Uow As UnitOfWorkSun, Optional akNerozpoznanaVerziaTakDajVysokeCislo As Boolean = False) As Integer

        ' Non-MSSQL connections return -1 before any query runs. The query takes the first two
        ' characters of the product version, so 9.00 matches '9.' and gives 2005, while 15.0 gives
        ' 2019. Versions not listed leave the CASE without a match.
        If Uow.SQLEngineType <> eSQLEngineType.MSSQL Then Return -1

        Dim query As String =
            "SELECT" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "CASE SUBSTRING(CONVERT(VARCHAR(50), SERVERPROPERTY('productversion')), 1, 2)" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '8.' THEN '2000'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '9.' THEN '2005'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '10' THEN '2008'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '11' THEN '2012'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '12' THEN '2014'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '13' THEN '2016'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '14' THEN '2017'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '15' THEN '2019'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN '16' THEN '2022'" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "END"


        ' A non-null scalar is parsed with ToInteger. A Nothing result gives 9999 when
        ' akNerozpoznanaVerziaTakDajVysokeCislo is set, so a comparison against a minimum year
        ' passes; otherwise it gives -1.
        Dim x = Uow.ExecuteScalar(query)
        If x IsNot Nothing Then
            Return x.ToString.ToInteger
        Else
            If akNerozpoznanaVerziaTakDajVysokeCislo Then
                Return 9999
            Else
                Return -1
            End If

        End If

    End Function
#End Region

    ''' <summary>
    ''' NonPersistent, so XPO maps no table for this class and its instances only carry values in
    ''' memory.
    ''' </summary>
    <NonPersistent>
    Public Class DbUser
        Inherits XPCustomObject

        Public Id As Integer
        Public User As String
        Public Host As String
        Public Database As String
        Public Command As String

        Public LoginTime As DateTime
        Public LastUse As DateTime
        Public State As String
        Public Info As String
        Public Program As String

        Public Time As TimeSpan

        ''' <summary>
        ''' Formats Time as a clock reading by adding it to DateTime.MinValue. 1 h 2 min 3 s shows
        ''' as 01:02:03, and whole days are dropped, so 25 hours shows as 01:00:00. A negative Time
        ''' makes Add throw.
        ''' </summary>
        ReadOnly Property TimeString As String
            Get
                Dim DateNull As DateTime = DateTime.MinValue
                DateNull = DateNull.Add(Time)
                Return DateNull.ToString("HH:mm:ss")
            End Get
        End Property

    End Class

End Class
