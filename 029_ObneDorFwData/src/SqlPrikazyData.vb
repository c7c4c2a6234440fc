' Issues engine-specific SQL on the connection behind an application's default XPO data layer. The
' constructor takes that connection and detects the engine from its type or file name, and each
' statement builder then switches on the detected engine. Schema repair reads a column's
' definition from the catalog, compares its length with the size mapped in XPO and alters the
' column when the two differ. Cleanup deletes rows XPO marked as deleted, and the user listing
' returns a sorted, non-persistent collection of database sessions.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Npgsql
Imports DevExpress.Xpo.DB
Imports System.IO

Partial Public Class SqlPrikazyData
    ''' <summary>
    ''' Set once by AssignSqlType in the constructor and read by every statement builder.
    ''' </summary>
    Public SQLType As EngineType
    Private myXpoDefaultDataLayer As IDataLayer
    Private oAplikaciaData As AplikaciaData
    Private Connection As IDbConnection
    Public Database As String

    ''' <summary>
    ''' Only SQL Server and MySQL connections can list database users; every other engine returns
    ''' False.
    ''' </summary>
    Public ReadOnly Property VieUrobitZoznamUzivatelov As Boolean
        Get
            If SQLType = EngineType.MSSQL Or SQLType = EngineType.MySQL Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Private _dataSource As String
    Public ReadOnly Property DataSource As String
        Get
            ' For a local file database the source is the volume serial of the file's folder, and
            ' server engines report their provider's DataSource. For Other, XML and Oracle nothing
            ' is assigned, so the last cached value is returned, which starts as Nothing.
            Select Case Me.SQLType
                Case EngineType.MSSQLCE
                    Dim LocalDb As New FileInfo(Database)
                    _dataSource = Systemove.GetVolumeSerial(LocalDb.DirectoryName)
                Case EngineType.MSSQL
                    _dataSource = CType(Connection, SqlConnection).DataSource
                Case EngineType.MySQL
                    _dataSource = CType(Connection, MySqlConnection).DataSource
                Case EngineType.PostgreSQL
                    _dataSource = CType(Connection, NpgsqlConnection).DataSource
                Case EngineType.Other
            End Select
            Return _dataSource
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
        myXpoDefaultDataLayer = oAplikaciaData.DefaultDataLayerSun
        Connection = myXpoDefaultDataLayer.Connection
        Database = Connection.Database
        AssignSqlType(myXpoDefaultDataLayer)
    End Sub

    Private Sub AssignSqlType(ByVal XpoDataLayer As IDataLayer)
        If TypeOf XpoDataLayer.Connection Is SqlConnection Then
            SQLType = EngineType.MSSQL
        ElseIf TypeOf XpoDataLayer.Connection Is MySqlConnection Then
            SQLType = EngineType.MySQL
        ElseIf TypeOf XpoDataLayer.Connection Is NpgsqlConnection Then
            SQLType = EngineType.PostgreSQL
        ElseIf XpoDataLayer.Connection.Database.ToUpper.Contains(".SDF") Then
            SQLType = EngineType.MSSQLCE
        Else
            SQLType = EngineType.Other
        End If
    End Sub

    ''' <summary>
    ''' Brings a column's stored length in line with its XPO mapped size. It reads the column's type
    ''' and length from the catalog and, when the length differs, alters the column to the mapped
    ''' size while keeping its type: mapped 250 against stored 100 gives a change to (250). Returns
    ''' True when no message arose; otherwise it appends the message and returns False.
    ''' </summary>
    Public Function KonvertujPole(ByVal lTableType As Type, ByVal lField As String, ByRef lStringOdpoved As String) As Boolean

        Dim stringOdpoved As String = ""

        Dim lReflectionDictionary As ReflectionDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary()
        Dim classinfo As XPClassInfo = lReflectionDictionary.GetClassInfo(lTableType)
        If (Not classinfo.FindMember(lField) Is Nothing) Then
            Dim lDlzkaPola As Integer = classinfo.GetMember(lField).MappingFieldSize
            Dim lTypPola As Type = classinfo.GetMember(lField).MemberType
            Dim lTableName As String = classinfo.TableName

            Using lCommand As IDbCommand = Connection.CreateCommand
                Dim PoleDef As DefiniciaPola = Nothing

                Dim SQLCmd As String = PripravSQLSelect(lTableName, lField)
                lCommand.CommandText = SQLCmd
                Dim ldatareader As System.Data.Common.DbDataReader = CType(lCommand.ExecuteReader, System.Data.Common.DbDataReader)
                If ldatareader.Read Then
                    PoleDef = NaplnParamTypu(ldatareader)
                    PoleDef.NazovPola = lField
                    ' The reader is closed before the same command is reused for the ALTER.
                    ldatareader.Close()
                    If Not PoleDef Is Nothing Then
                        If Not lDlzkaPola = PoleDef.DlzkaPola Then
                            Dim altersql As String = PripravSQLAlter(lTableName, lField, PoleDef, lDlzkaPola)

                            lCommand.CommandText = altersql
                            ' The affected-row count is read as a Boolean, so any nonzero value
                            ' counts as success.
                            If lCommand.ExecuteNonQuery Then
                            Else
                                stringOdpoved = String.Format("Neprebehol : {0}", altersql)
                            End If
                        End If
                    End If
                Else
                    ldatareader.Close()
                    stringOdpoved = String.Format("Nenačítal : {0}", SQLCmd)
                End If
            End Using
        Else
            stringOdpoved = String.Format("Pole {0} v tabuľke {1} neexistuje", lField, lTableType.ToString)
        End If


        If Not String.IsNullOrEmpty(stringOdpoved) Then
            ' Messages accumulate across calls, and a new one is joined with a line break only
            ' when text is already there: A becomes A, a line break, then the new message.
            lStringOdpoved = lStringOdpoved + IIf(Not String.IsNullOrEmpty(lStringOdpoved), vbCrLf, "") + stringOdpoved
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Deletes the rows of a table that XPO marked as deleted, taking the table name from the
    ''' type's Name rather than from the XPO mapping; it reports failure the same way as
    ''' KonvertujPole.
    ''' </summary>
    Public Function DeletujDeletedZaznamy(ByVal lTableType As Type, ByRef lStringOdpoved As String) As Boolean

        Dim stringOdpoved As String = ""

        Dim lCommand As IDbCommand = Connection.CreateCommand

        Dim DDeleceSQL As String = PripravSQLDelete(lTableType.Name)

        lCommand.CommandText = DDeleceSQL
        If lCommand.ExecuteNonQuery Then

        Else
            stringOdpoved = String.Format("Neprebehol : {0}", DDeleceSQL)
        End If

        If Not String.IsNullOrEmpty(stringOdpoved) Then
            lStringOdpoved = lStringOdpoved + IIf(Not String.IsNullOrEmpty(lStringOdpoved), vbCrLf, "") + stringOdpoved
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Builds a temporary instance from the unit of work's application data, so the engine comes
    ''' from its default data layer. The delete runs through the unit of work against the mapped
    ''' table name and is skipped when no statement results.
    ''' </summary>
    Public Shared Sub Pack(ByVal lTableType As Type, ByVal lUow As UnitOfWorkSun)

        Dim lSqlPrikazyData As New SqlPrikazyData(lUow.AplikaciaData)

        Dim SQLPrikaz As String
        Dim stringOdpoved As String = ""

        Dim classinfo As XPClassInfo = lUow.GetClassInfo(lTableType)
        SQLPrikaz = lSqlPrikazyData.PripravSQLDelete(classinfo.TableName)

        If Not String.IsNullOrEmpty(SQLPrikaz) Then
            lUow.ExecuteNonQuery(SQLPrikaz)
        End If
    End Sub

    Public Class DefiniciaPola
        Friend NazovPola As String
        Friend TypPola As String
        Friend DlzkaPola As Integer
    End Class

    ''' <summary>
    ''' XPO marks deleted records by setting GCRecord, so this removes them for good. The text is
    ''' the same for the four engines, and any other engine gets an empty string.
    ''' </summary>
    Private Function PripravSQLDelete(ByVal lTableName As String) As String

        Dim prikaz As String = ""
        Select Case Me.SQLType
            Case EngineType.MSSQLCE
                prikaz = String.Format("DELETE FROM {0} WHERE GCRecord Is Not Null", lTableName)
            Case EngineType.MSSQL
                prikaz = String.Format("DELETE FROM {0} WHERE GCRecord Is Not Null", lTableName)
            Case EngineType.MySQL
                prikaz = String.Format("DELETE FROM {0} WHERE GCRecord Is Not Null", lTableName)
            Case EngineType.PostgreSQL
                prikaz = String.Format("DELETE FROM {0} WHERE GCRecord Is Not Null", lTableName)
        End Select
        Return prikaz
    End Function

    ''' <summary>
    ''' Keeps the catalog's type name and puts in the new length; MySQL uses MODIFY, and PostgreSQL
    ''' quotes both names and needs TYPE before the type.
    ''' </summary>
    Private Function PripravSQLAlter(ByVal lTableName As String, ByVal lField As String, ByVal lZistovanePole As DefiniciaPola, ByVal lNewLengthx As Integer) As String

        Dim stringPrikaz As String = ""

        Select Case Me.SQLType

            Case EngineType.MSSQLCE
                stringPrikaz = String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
            Case EngineType.MSSQL
                stringPrikaz = String.Format("ALTER TABLE {0} ALTER COLUMN {1} {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
            Case EngineType.MySQL
                stringPrikaz = String.Format("ALTER TABLE {0} modify {1} {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
            Case EngineType.PostgreSQL
                stringPrikaz = String.Format("ALTER TABLE ""{0}"" ALTER COLUMN ""{1}"" TYPE {2}({3})", lTableName, lField, lZistovanePole.TypPola, lNewLengthx)
        End Select
        Return stringPrikaz
    End Function

    ''' <summary>
    ''' Doubles single quotes so a name can sit inside a quoted SQL literal; Nothing is passed back
    ''' unchanged.
    ''' </summary>
    Private Shared Function EscapujRetazec(ByVal hodnota As String) As String
        If hodnota Is Nothing Then Return hodnota
        Return hodnota.Replace("'", "''")
    End Function

    Private Function PripravSQLSelect(ByVal lTableName As String, ByVal lField As String) As String
        Dim stringprikaz As String = ""
        Dim tabulka As String = EscapujRetazec(lTableName)
        Dim pole As String = EscapujRetazec(lField)

        Select Case Me.SQLType


            Case EngineType.MSSQLCE
                stringprikaz = String.Format("SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '{0}' and column_name = '{1}'", tabulka, pole)
            Case EngineType.MSSQL
                ' The length is halved for the system type id named in the CASE, and the results
                ' come back under the same column names the other engines use, so NaplnParamTypu
                ' can read them alike.
                stringprikaz = String.Format("SELECT sys.types.name as data_type, CASE sys.columns.system_type_id WHEN 231 THEN sys.columns.max_length/2 ELSE sys.columns.max_length END as character_maximum_length, sys.columns.precision FROM sys.columns INNER JOIN sys.tables ON sys.tables.object_id = sys.columns.object_id inner join sys.types on sys.columns.system_type_id = sys.types.system_type_id and sys.columns.user_type_id = sys.types.user_type_id  WHERE sys.tables.name = '{0}' and sys.columns.name = '{1}'", tabulka, pole)
            Case EngineType.MySQL
                ' The table name is an identifier here, not a literal, so it goes in unescaped.
                stringprikaz = String.Format("SHOW COLUMNS FROM {0} where field='{1}'", lTableName, pole)
            Case EngineType.PostgreSQL
                stringprikaz = String.Format("SELECT  *  FROM information_schema.columns WHERE table_name = '{0}' AND   column_name = '{1}'", tabulka, pole)
        End Select
        Return stringprikaz

    End Function

    ''' <summary>
    ''' Maps the current catalog row to a DefiniciaPola by engine. Most engines give Data_type and
    ''' character_maximum_length directly, while MySQL gives one Type text that RozoberNameALenght
    ''' splits. For other engines the result stays empty.
    ''' </summary>
    Private Function NaplnParamTypu(ByVal ldatareader As Common.DbDataReader) As DefiniciaPola
        Dim NavratovaSrtuktura As New DefiniciaPola
        Select Case SQLType
            Case EngineType.MSSQLCE
                NavratovaSrtuktura.TypPola = ldatareader("Data_type").ToString
                NavratovaSrtuktura.DlzkaPola = CType(ldatareader("character_maximum_length"), Integer)
            Case EngineType.MSSQL
                NavratovaSrtuktura.TypPola = ldatareader("Data_type").ToString
                NavratovaSrtuktura.DlzkaPola = CType(ldatareader("character_maximum_length"), Integer)
            Case EngineType.MySQL
                Dim premNavrat As String = ""
                premNavrat = ldatareader("Type").ToString
                RozoberNameALenght(premNavrat, NavratovaSrtuktura)
            Case EngineType.PostgreSQL
                NavratovaSrtuktura.TypPola = ldatareader("Data_type").ToString
                NavratovaSrtuktura.DlzkaPola = CType(ldatareader("character_maximum_length"), Integer)

        End Select
        Return NavratovaSrtuktura
    End Function

    ''' <summary>
    ''' Splits a MySQL type text on parentheses, taking the first piece as the type and the second
    ''' as the length: varchar(45) gives varchar, 45 and an empty piece, so the type is varchar and
    ''' the length 45. A type with no parentheses, such as text, sets only the type and leaves the
    ''' length at 0.
    ''' </summary>
    Private Sub RozoberNameALenght(ByVal lPremNavrat As String, ByVal lNavratek As DefiniciaPola)

        Dim retazec As String = lPremNavrat
        Dim pom2 As String

        Dim pomarray As String() = retazec.Split(New Char() {"("c})
        Dim poradie As Integer = 0
        Dim pom As String

        For Each pom In pomarray
            Dim pomarray2 As String() = pom.Split(New Char() {")"c})

            For Each pom2 In pomarray2
                poradie = poradie + 1
                If poradie = 1 Then
                    lNavratek.TypPola = pom2
                ElseIf poradie = 2 Then
                    lNavratek.DlzkaPola = CInt(pom2)
                End If
            Next
        Next
    End Sub

    Public Function ActiveDbUsersCount() As Integer
        Return Me.ActiveDbUsers.Count
    End Function
    ''' <summary>
    ''' Loading is switched off so XPO never fills the collection from the database.
    ''' FillActiveDbUsers adds the rows instead, and they are kept sorted by Host ascending.
    ''' </summary>
    Public Function ActiveDbUsers() As XPCollection(Of DbUser)
        Dim sousrs As New XPCollection(Of DbUser)
        sousrs.LoadingEnabled = False
        sousrs.Sorting.Add(New SortProperty("Host", DevExpress.Xpo.DB.SortingDirection.Ascending))
        FillActiveDbUsers(sousrs)
        Return sousrs
    End Function

    ''' <summary>
    ''' Non-persistent holder for one database session row, used as an item of the active-users
    ''' collection.
    ''' </summary>
    <NonPersistent()> _
    Public Class DbUser
        Inherits XPCustomObject
        Public Id As Integer
        Public User As String
        Public Host As String
        Public [Database] As String
        Public Command As String
        Public LoginTime As Date
        Public LastUse As Date
        Public State As String
        Public Info As String
        Public Program As String
        Public Time As TimeSpan

        ''' <summary>
        ''' Adds Time to the default date and formats hours, minutes and seconds, so 1 h 2 min 3 s
        ''' shows as 01:02:03; whole days are dropped, so 25 h shows as 01:00:00.
        ''' </summary>
        Public ReadOnly Property TimeString As String
            Get
                Dim dummy As Date
                Return dummy.Add(Time).ToString("HH:mm:ss")
            End Get
        End Property

    End Class


End Class
