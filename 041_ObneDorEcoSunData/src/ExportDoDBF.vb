' Writes rows into Visual FoxPro DBF tables through the VFP OLE DB provider. It builds Insert,
' Update and Delete command text from a column-to-value dictionary. The constructor captures the
' EcoSun data folder from the application settings, and lEcoSunCestaObneDor derives its subfolder
' path from that folder. OledbInsertUpdate reads the target table's schema first. It then has
' VratStringDoPrikazu render each value as a FoxPro literal that matches the column's .NET type.
' An Insert turns into an Update when a matching row already exists.
Imports System.Data.OleDb

Public Class ExportDoDBF : Implements IDisposable
    Protected oAplikaciaData As AplikaciaDataEcosun
    Protected ObneDorDS As DataSet
    Protected adapter As OleDbDataAdapter
    Protected connection As System.Data.OleDb.OleDbConnection
    Protected VFPcommand As OleDbCommand
    Protected EcoSunDataCesta As String
    ''' <summary>
    ''' The obnedor subfolder of the EcoSun data directory taken from the global settings.
    ''' </summary>
    Protected ReadOnly Property lEcoSunCestaObneDor As String
        Get
            Return Me.EcoSunDataCesta & "\obnedor"
        End Get
    End Property
    Protected vfpconstringDelFalse As String
    Protected vfpconstring As String
    ''' <summary>
    ''' AplikaciaData and its Nastavenia.Global chain must be non-null, because the folder setting
    ''' is read right away.
    ''' </summary>
    Public Sub New(AplikaciaData As AplikaciaDataEcosun)
        Me.oAplikaciaData = AplikaciaData
        Me.EcoSunDataCesta = Me.oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar
    End Sub

    ''' <summary>
    ''' The numeric values are never sent to the provider. OledbInsertUpdate formats the member name
    ''' (Insert, Update or Delete) as the leading SQL verb, so renaming a member changes the
    ''' generated command.
    ''' </summary>
    Public Enum FoxproAction
        Insert = 0
        Update = 1
        Delete = 2
    End Enum

    ''' <summary>
    ''' lTableName serves both as the OLE DB data source and as the table name in the SQL. An empty
    ''' lValueList returns without running anything. A non-empty where replaces the condition that
    ''' would otherwise be built from the first dictionary entry.
    ''' </summary>
    Public Sub OledbInsertUpdate(lTableName As String, lValueList As Dictionary(Of String, Object), lAction As FoxproAction, Optional where As String = "")
        Dim lconnstring As String = "Provider=VFPOLEDB.1;Data Source=" & lTableName
        Dim lCommand As String = Nothing
        Dim dt As DataTable = Nothing
        Dim con As OleDbConnection = Nothing
        Dim com As OleDbCommand = Nothing
        Dim oDataAdapter As OleDbDataAdapter = Nothing
        Try
            dt = New DataTable
            Dim ldtTypy As New Dictionary(Of String, Dictionary(Of String, Object))
            con = New OleDbConnection(lconnstring)
            con.Open()
            ' The always-false filter .f. returns no rows, so Fill loads only the column schema
            ' (names, .NET types and defaults) that every later value is formatted against.
            oDataAdapter = New OleDbDataAdapter(String.Format("select * from ""{0}"" where .f.", lTableName), con)
            oDataAdapter.Fill(dt)
            Dim tFields As String = String.Empty
            Dim Values As String = String.Empty
            Dim lValue As String = String.Empty
            Dim Insert As String = String.Empty
            Dim lWhere As String = String.Empty
            ' The copy uses a case-insensitive comparer, so a key "ID" still finds column "id".
            ' ldtTypy is likewise keyed by lowercased column name.
            Dim lValueListTmp As New Dictionary(Of String, Object)(lValueList, StringComparer.CurrentCultureIgnoreCase)

            com = New OleDbCommand()
            com.Connection = con
            If Not (lValueListTmp.Count > 0) Then Exit Sub

            ' For each table column, this stores the supplied value, or the column's DefaultValue
            ' when the caller omitted it, together with the .NET type name. Insert relies on this
            ' to fill every column.
            For Each dc In dt.Columns
                Dim lItemDef As New Dictionary(Of String, Object)
                If lValueListTmp.ContainsKey(dc.ColumnName.ToString) Then
                    lItemDef.Add("Hodn", lValueListTmp.Item(dc.ColumnName.ToString))
                Else
                    lItemDef.Add("Hodn", dc.DefaultValue)
                End If
                lItemDef.Add("Typ", dc.DataType.Name)
                ldtTypy.Add(dc.ColumnName.ToString.ToLower, lItemDef)
            Next

            ' Default command (check if data exist) 
            If lAction = FoxproAction.Insert Then
                ' The existence check uses only the first dictionary entry. With no where, the
                ' identifying column must come first, and its key must be an actual table column
                ' for the dt.Columns lookup.
                Dim lEnum As Dictionary(Of String, Object).Enumerator = lValueListTmp.GetEnumerator
                lEnum.MoveNext()
                If String.IsNullOrEmpty(where) Then
                    lCommand = String.Format("select count(*) from ""{0}"" where {1}={2}", lTableName, lEnum.Current.Key, Me.VratStringDoPrikazu(lEnum.Current.Value, dt.Columns(lEnum.Current.Key).DataType.Name))
                Else
                    lCommand = String.Format("select count(*) from ""{0}"" where {1}", lTableName, where)
                End If
                com.CommandText = lCommand
                Dim lData As String = com.ExecuteScalar
                lEnum.Dispose()
                ' A count of zero builds an Insert over every table column. Otherwise the action
                ' becomes Update, and tFields and Values are still empty when the update loop
                ' starts.
                If String.Equals(lData, "0") Then
                    For Each dc In dt.Columns
                        If Not String.IsNullOrEmpty(tFields) Then
                            tFields &= ","
                            Values &= ","
                        End If
                        tFields &= dc.ColumnName.ToString
                        lValue = Me.VratStringDoPrikazu(ldtTypy.Item(dc.ColumnName.ToString.ToLower).Item("Hodn"), dc.DataType.Name.ToString)
                        Values &= lValue
                    Next
                    lCommand = String.Format("{0} into ""{1}"" ({2}) Values ({3})", lAction, lTableName, tFields, Values)
                Else
                    lAction = FoxproAction.Update
                End If
            End If

            ' Update command 
            If lAction = FoxproAction.Update Then

                ' The first entry goes into Values as key=value and becomes the WHERE condition.
                ' Later entries are appended to tFields as the SET list. Example: {id:5, name:"x",
                ' qty:2} gives Update tbl set name='x',qty=2 WHERE id=5.
                For Each Item As KeyValuePair(Of String, Object) In lValueListTmp
                    If Not String.IsNullOrEmpty(tFields) Then tFields &= ","
                    If Not String.IsNullOrEmpty(Values) Then tFields &= Item.Key & "="
                    lValue = Me.VratStringDoPrikazu(ldtTypy.Item(Item.Key.ToLower).Item("Hodn"), ldtTypy.Item(Item.Key.ToLower).Item("Typ").ToString)
                    If Not String.IsNullOrEmpty(Values) Then tFields &= lValue Else Values = Item.Key & "=" & lValue
                Next

                If String.IsNullOrEmpty(where) Then
                    lWhere = Values
                Else
                    lWhere = where
                End If
                lCommand = String.Format("{0} {1} set {2} WHERE {3}", lAction, lTableName, tFields, lWhere)
            End If

            ' Delete command
            If lAction = FoxproAction.Delete Then
                ' This is the same loop as Update, but only Values (the first entry) is used, and
                ' only when where is empty. Later entries do not affect the command.
                For Each Item In lValueListTmp
                    If Not String.IsNullOrEmpty(tFields) Then tFields &= ","
                    If Not String.IsNullOrEmpty(Values) Then tFields &= Item.Key & "="
                    lValue = Me.VratStringDoPrikazu(ldtTypy.Item(Item.Key.ToLower).Item("Hodn"), ldtTypy.Item(Item.Key.ToLower).Item("Typ").ToString)
                    If Not String.IsNullOrEmpty(Values) Then tFields &= lValue Else Values = Item.Key & "=" & lValue
                Next

                If String.IsNullOrEmpty(where) Then
                    lWhere = Values
                Else
                    lWhere = where
                End If
                lCommand = String.Format("{0} FROM {1} WHERE {2}", lAction, lTableName, lWhere)
            End If

            com.CommandText = lCommand
            com.ExecuteNonQuery()
        Catch ex As Exception
            ' Rethrows the original exception unchanged; the Finally block still disposes the
            ' connection and helpers.
            Throw
        Finally
            con.Dispose()
            If Not IsNothing(dt) Then dt.Dispose()
            If Not IsNothing(com) Then com.Dispose()
            If Not IsNothing(oDataAdapter) Then oDataAdapter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Renders a value as a FoxPro literal according to its .NET type name. Strings are
    ''' single-quoted, with embedded quotes turned into concatenation, so O'Neil becomes
    ''' 'O'+CHR(39)+'Neil'. Numbers get a dot separator (12,5 becomes 12.5), and empty numbers
    ''' become 0. Dates go through ctod in MM/dd/yyyy form, and DBNull gives ctod('//'). Booleans
    ''' become .t. or .f. Any other type name yields ''.
    ''' </summary>
    Private Function VratStringDoPrikazu(in_Object As Object, in_Typ As String) As String
        Dim Result As String = "''"
        Select Case in_Typ
            Case "String"
                Result = String.Format("'{0}'", String.Format("{0}", in_Object).Replace("'", "'+CHR(39)+'"))
            Case "Decimal"
                Result = String.Format("{0}", in_Object)
                If String.IsNullOrEmpty(Result) Then Result = "0"
                Result = Result.Replace(",", ".")
            Case "Currency"
                Result = String.Format("{0}", in_Object)
                If String.IsNullOrEmpty(Result) Then Result = "0"
                Result = Result.Replace(",", ".")
            Case "Integer", "Int32"
                Result = String.Format("{0}", in_Object)
                If String.IsNullOrEmpty(Result) Then Result = "0"
                Result = Result.Replace(",", ".")
            Case "DateTime"
                If IsDBNull(in_Object) Then Return "ctod('//')"
                Result = String.Format("ctod('{0}')", CDate(in_Object).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            Case "Date"
                If IsDBNull(in_Object) Then Return "ctod('//')"
                Result = String.Format("ctod('{0}')", CDate(in_Object).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            Case "Boolean"
                Result = String.Format("{0}", in_Object)
                If String.IsNullOrEmpty(Result) Then
                    Result = ".f."
                ElseIf Result.ToLower = "true" Then
                    Result = ".t."
                ElseIf Result.ToLower = "false" Then
                    Result = ".f."
                End If
        End Select
        Return Result
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Me.VFPcommand IsNot Nothing Then Me.VFPcommand.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
