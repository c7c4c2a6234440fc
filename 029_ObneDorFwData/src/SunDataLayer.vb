' Wraps XPO's thread-safe and simple data layers so the application can log their creation and
' disposal, run explicit database transactions through the command channel, and capture SQL
' instead of executing it. Between BeginInterception and EndInterception, SelectData generates
' each select's SQL with parameter values written into the text, stores it in SQL, and returns one
' empty result without querying the database. Outside that window it defers to the base layer.
' Constructors log an opened connection, and the shadowing Dispose logs its closing, both through
' Systemove.LogujDbPripojenie keyed by hash code. SelectSqlGeneratorSun wraps each patched
' property in a numbered alias for the thread-safe layer.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

Public Class ThreadSafeDataLayerSun
    Inherits ThreadSafeDataLayer
    Implements IDataLayerSun

    Public Property Uow As UnitOfWorkSun Implements IDataLayerSun.Uow

    ''' <summary>
    ''' Logs the new layer as opened, identified by its hash code.
    ''' </summary>
    Sub New(ByVal dictionary As XPDictionary, ByVal provider As IDataStore)
        MyBase.New(dictionary, provider)

        Systemove.LogujDbPripojenie("ThreadSafeDataLayerSun", Me.GetHashCode, True)
    End Sub
    ''' <summary>
    ''' The third argument is remembered as the SQL provider for ConnectionProviderSun, while the
    ''' layer itself runs over the provider argument. The cast fails if the third argument is not a
    ''' ConnectionProviderSql.
    ''' </summary>
    Sub New(ByVal dictionary As XPDictionary, ByVal provider As IDataStore, ByVal connection As IDataStore)
        MyBase.New(dictionary, provider)
        _connectionProviderSun = CType(connection, ConnectionProviderSql)

        Systemove.LogujDbPripojenie("ThreadSafeDataLayerSun", Me.GetHashCode, True)

    End Sub

    Private _objectLayer As SimpleObjectLayerSun
    Public Property ObjectLayer As SimpleObjectLayerSun
        Get
            Return _objectLayer
        End Get
        Set(value As SimpleObjectLayerSun)
            _objectLayer = value
        End Set
    End Property
    Public ReadOnly Property ConnectionSun As IDbConnection Implements IDataLayerSun.ConnectionSun
        Get
            Return ConnectionProviderSun.Connection
        End Get
    End Property
    Private _connectionProviderSun As ConnectionProviderSql
    Public ReadOnly Property ConnectionProviderSun As ConnectionProviderSql
        Get
            ' Falls back to the base ConnectionProvider, cast to ConnectionProviderSql, when the
            ' three-argument constructor was not used.
            If _connectionProviderSun Is Nothing Then Return CType(ConnectionProvider, ConnectionProviderSql) Else Return _connectionProviderSun
        End Get
    End Property
    Public ReadOnly Property CommandChannel() As ICommandChannel
        Get
            ' The layer itself implements ICommandChannel. This property exposes it under that
            ' type so Do can be called on it.
            Return Me
        End Get
    End Property
    Public Sub BeginDbTransaction()
        ' Starts an explicit transaction through XPO's command channel. Each call should be
        ' followed by CommitDbTransaction or RollbackDbTransaction.
        CommandChannel.Do(CommandChannelHelper.ExplicitBeginTransaction, Nothing)
    End Sub

    Public Sub CommitDbTransaction()
        CommandChannel.Do(CommandChannelHelper.ExplicitCommitTransaction, Nothing)
    End Sub
    ''' <summary>
    '''  to co bolo povodne v Connection
    ''' </summary>
    Public Sub RollbackDbTransaction()
        CommandChannel.Do(CommandChannelHelper.ExplicitRollbackTransaction, Nothing)
    End Sub

#Region "Interception"
    ''' <summary>
    ''' While True, SelectData only builds SQL text into fSql.
    ''' </summary>
    Private IsInterception As Boolean
    Private fSql As String
    Public Sub BeginInterception() Implements IDataLayerSun.BeginInterception
        IsInterception = True
    End Sub

    Public Sub EndInterception() Implements IDataLayerSun.EndInterception
        IsInterception = False
    End Sub

    Public ReadOnly Property SQL As String Implements IDataLayerSun.SQL
        Get
            ' Holds the text from the last intercepted SelectData. It is emptied at the start of
            ' each intercepted call, stays empty if the provider is not an ISqlGeneratorFormatter,
            ' and is not cleared by EndInterception.
            Return fSql
        End Get
    End Property

    Public Overrides Function CreateCommand() As IDbCommand

        Dim o1 As IDbCommand

        o1 = MyBase.CreateCommand()

        Return (o1)
    End Function

    Protected Overrides Function [Do](ByVal command As String, ByVal args As Object) As Object
        Dim o1 As Object
        o1 = MyBase.Do(command, args)
        Return o1
    End Function
    Public Overrides Function ModifyData(ParamArray dmlStatements() As ModificationStatement) As ModificationResult
        Dim o1 As ModificationResult

        o1 = MyBase.ModifyData(dmlStatements)

        Return o1
    End Function

    Public Overrides Function SelectData(ParamArray selects() As SelectStatement) As SelectedData
        If Not IsInterception Then
            'toto je obalena metoda base triedy datalayer a teda pracuje ako mala
            Return MyBase.SelectData(selects)
        End If
        Dim pom As ISqlGeneratorFormatter
        ' A temporary data layer over the same provider is created only to obtain its
        ' ConnectionProvider as a SQL formatter.
        Using pomDataLayerSun = New ThreadSafeDataLayerSun(Dictionary, ConnectionProviderSun)
            pom = TryCast(pomDataLayerSun.ConnectionProvider, ISqlGeneratorFormatter)
        End Using
        fSql = String.Empty
        If pom IsNot Nothing Then

            Dim ls As New StringBuilder

            ' One generator serves the whole call, so alias numbers keep increasing across all
            ' selects.
            Dim generator As New SelectSqlGeneratorSun(pom)

            'ziskame parametre query ale nevykonavame SQL prikaz
            Dim parValue As Object
            Dim parName As String

            Dim query As Query
            Dim psql As String
            For Each select1 As SelectStatement In selects
                ' GenerateSql only builds the text and the parameter list; nothing is sent to the
                ' database.
                query = generator.GenerateSql(select1)

                psql = query.Sql
                For i = 0 To query.Parameters.Count - 1
                    parValue = query.Parameters(i)
                    parName = query.ParametersNames(i).ToString
                    ' Each parameter name is replaced with its literal by plain text replacement,
                    ' in parameter order.
                    psql = psql.Replace(parName, DajSqlString(parValue))
                Next

                ' Each select contributes one line to the captured text.
                ls.AppendLine(psql)
            Next
            fSql = ls.ToString
        End If
        'ret po IsInterception bude prazdna datatabulka
        Dim ret = New SelectedData(New SelectStatementResult() {New SelectStatementResult()})

        ' The result always holds a single empty SelectStatementResult, however many selects were
        ' passed.
        Return ret
    End Function

    ''' <summary>
    ''' Strings are wrapped in single quotes. Every other value, Integer included, uses its type's
    ''' default ToString.
    ''' </summary>
    Private Function DajSqlString(par As Object) As String
        If TypeOf par Is String Then
            Return $"'{par}'"
        End If
        If TypeOf par Is Integer Then
            Return par.ToString
        End If

        Return par.ToString

    End Function

#End Region
    ''' <summary>
    ''' Because Dispose is shadowed, the closing log is written only when Dispose is called through
    ''' this type or IDataLayerSun. It is written after the base disposal.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDataLayerSun.Dispose
        MyBase.Dispose()
        Systemove.LogujDbPripojenie("ThreadSafeDataLayerSun", Me.GetHashCode, False)
    End Sub

    Public Overrides ReadOnly Property AutoCreateOption As DevExpress.Xpo.DB.AutoCreateOption Implements IDataLayerSun.AutoCreateOption
        Get
            Return MyBase.AutoCreateOption
        End Get
    End Property

End Class
''' <summary>
''' Select generator that gives every patched property a unique alias.
''' </summary>
Public Class SelectSqlGeneratorSun
    Inherits SelectSqlGenerator

    ''' <summary>
    ''' Counted per generator instance, starting from zero.
    ''' </summary>
    Private counter As Integer = 0

    Public Sub New(ByVal formatter As ISqlGeneratorFormatter)
        MyBase.New(formatter)
    End Sub

    Public Sub New(ByVal formatter As ISqlGeneratorFormatter, ByVal parentGenerator As BaseSqlGenerator, ByVal propertyAliases As IList(Of String))
        MyBase.New(formatter, parentGenerator, propertyAliases)
    End Sub

    Protected Overrides Function PatchProperty(ByVal propertyOperator As CriteriaOperator, ByVal propertyString As String) As String
        counter += 1
        Dim pom = MyBase.PatchProperty(propertyOperator, propertyString)
        ' The first property becomes "(sql) as __pole1__", the next "__pole2__", and so on.
        Return String.Format("({0}) as __pole{1}__", pom, counter.ToString())
    End Function
End Class

''' <summary>
''' Same interception and logging as the thread-safe layer. It uses its own ConnectionProvider
''' directly as the formatter and the plain SelectSqlGenerator, so captured SQL has no numbered
''' aliases.
''' </summary>
Public Class SimpleDataLayerSun
    Inherits SimpleDataLayer
    Implements IDataLayerSun


    Public Property Uow As UnitOfWorkSun Implements IDataLayerSun.Uow

    Public ReadOnly Property ConnectionSun As IDbConnection Implements IDataLayerSun.ConnectionSun
        Get
            Return Connection
        End Get
    End Property

    Public ReadOnly Property CommandChannel() As ICommandChannel
        Get
            Return Me
        End Get
    End Property
    ''' <summary>
    '''  to co bolo povodne v Connection - Command
    ''' </summary>
    Public Sub BeginDbTransaction()
        ' Starts an explicit transaction; commit or roll back with the two methods below.
        CommandChannel.Do(CommandChannelHelper.ExplicitBeginTransaction, Nothing)
    End Sub

    ''' <summary>
    '''  to co bolo povodne v Connection
    ''' </summary>
    Public Sub CommitDbTransaction()
        CommandChannel.Do(CommandChannelHelper.ExplicitCommitTransaction, Nothing)
    End Sub
    ''' <summary>
    '''  to co bolo povodne v Connection
    ''' </summary>
    Public Sub RollbackDbTransaction()
        CommandChannel.Do(CommandChannelHelper.ExplicitRollbackTransaction, Nothing)
    End Sub

    Sub New(ByVal provider As IDataStore)
        MyBase.New(provider)

        ' Logs the new layer as opened, identified by its hash code.
        Systemove.LogujDbPripojenie("SimpleDataLayerSun", Me.GetHashCode, True)
    End Sub

    Sub New(ByVal dictionary As XPDictionary, ByVal provider As IDataStore)
        MyBase.New(dictionary, provider)

        Systemove.LogujDbPripojenie("SimpleDataLayerSun", Me.GetHashCode, True)
    End Sub

#Region "Interception"
    Private IsInterception As Boolean
    Private fSql As String
    Public Sub BeginInterception() Implements IDataLayerSun.BeginInterception
        IsInterception = True
    End Sub

    Public Sub EndInterception() Implements IDataLayerSun.EndInterception
        IsInterception = False
    End Sub

    Public ReadOnly Property SQL As String Implements IDataLayerSun.SQL
        Get
            Return fSql
        End Get
    End Property

    Public Overrides Function CreateCommand() As IDbCommand

        Dim o1 As IDbCommand

        o1 = MyBase.CreateCommand()

        Return (o1)
    End Function

    Protected Overrides Function [Do](ByVal command As String, ByVal args As Object) As Object
        Dim o1 As Object
        o1 = MyBase.Do(command, args)
        Return o1
    End Function
    Public Overrides Function ModifyData(ParamArray dmlStatements() As ModificationStatement) As ModificationResult
        Dim o1 As ModificationResult

        o1 = MyBase.ModifyData(dmlStatements)

        Return o1
    End Function

    Public Overrides Function SelectData(ParamArray selects() As SelectStatement) As SelectedData
        If Not IsInterception Then
            'toto je obalena metoda base triedy simpledatalayer a teda pracuje ako mala
            Return MyBase.SelectData(selects)
        End If
        fSql = String.Empty
        ' If the provider cannot format SQL, fSql stays empty and the empty result is still
        ' returned.
        Dim pom As ISqlGeneratorFormatter = TryCast(ConnectionProvider, ISqlGeneratorFormatter)
        If pom IsNot Nothing Then

            Dim ls As New StringBuilder

            Dim generator As New SelectSqlGenerator(pom)

            'ziskame parametre query ale nevykonavame SQL prikaz
            Dim parValue As Object
            Dim parName As String

            Dim query As Query
            Dim psql As String
            For Each select1 As SelectStatement In selects
                query = generator.GenerateSql(select1)

                psql = query.Sql
                For i = 0 To query.Parameters.Count - 1
                    parValue = query.Parameters(i)
                    parName = query.ParametersNames(i).ToString
                    ' Each parameter name is replaced with its literal by plain text replacement,
                    ' in parameter order.
                    psql = psql.Replace(parName, DajSqlString(parValue))
                Next

                ls.AppendLine(psql)
            Next
            fSql = ls.ToString
        End If
        'ret po IsInterception bude prazdna datatabulka
        Dim ret = New SelectedData(New SelectStatementResult() {New SelectStatementResult()})

        ' The result always holds a single empty SelectStatementResult, however many selects were
        ' passed.
        Return ret
    End Function

    ''' <summary>
    ''' Strings are wrapped in single quotes. Every other value, Integer included, uses its type's
    ''' default ToString.
    ''' </summary>
    Private Function DajSqlString(par As Object) As String
        If TypeOf par Is String Then
            Return $"'{par}'"
        End If
        If TypeOf par Is Integer Then
            Return par.ToString
        End If

        Return par.ToString

    End Function

#End Region

    ''' <summary>
    ''' Shadowed like the thread-safe version, so the closing log runs only when Dispose is called
    ''' through this type or IDataLayerSun.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDataLayerSun.Dispose
        MyBase.Dispose()
        Systemove.LogujDbPripojenie("SimpleDataLayerSun", Me.GetHashCode, False)
    End Sub

    Public Overrides ReadOnly Property AutoCreateOption As DevExpress.Xpo.DB.AutoCreateOption Implements IDataLayerSun.AutoCreateOption
        Get
            Return MyBase.AutoCreateOption
        End Get
    End Property

End Class
