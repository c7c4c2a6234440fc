' Loads rows from a database table into a prireNexTable, either the row picked by an Oid or the
' result of a BI SQL command, and exports the loaded table as CSV, JSON or XML. PripravDataTable
' drives the work: VyrobDataTable builds or clears the table, the query is chosen by whether
' BISqlCommand is set, and NacitajDataTable fills it through an adapter. The schema (oDBTable),
' the connection provider and RawDBAdapter are created lazily and cached, so the constructor
' arguments decide them for the life of the object. Update writes changes back through the same
' adapter, which only gets update commands in Oid mode. Other helpers list columns, foreign keys
' and indexes into combo box item collections.
Imports System.Data.Common
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base

''' <summary>
''' priprava dat pre grid - príprava rawData  
''' </summary>
Public Class RawDataHelper
    Implements IDisposable

    ''' <summary>
    ''' Supplies the data layer, the connection strings and the web-app flag used by every database
    ''' access here.
    ''' </summary>
    Private oAplikaciaData As AplikaciaData

    ''' <summary>
    ''' Nazov zdrojovej tabulky
    ''' </summary>
    Private tablename As String

    ''' <summary>
    ''' Oid zdrojového riadku v tabulke tablename
    ''' </summary>
    Private Oid As String

    ''' <summary>
    ''' SqlCommand - BI zostava
    ''' </summary>
    Private BISqlCommand As String

    ''' <summary>
    ''' Pocet účtovných zápisov pri opakovanom načítani údajov - pagingu dát
    ''' </summary>
    Public PocetZaznamov As Integer = 50

    ''' <summary>
    ''' Od úč. zápisu - pagingu podľa Pocet
    ''' </summary>
    Public OdZaznamu As Integer = 1

    ''' <summary>
    ''' Pocet záznamov v SELECTE - vysledok z funkcie "SELECT COUNT(*) FROM" pre celkovy pocet záznamov
    ''' </summary>
    Public rozsahVsetky As Integer = 0

    ''' <summary>
    '''  Datatable pre načítanie údajov
    ''' </summary>
    Private WithEvents _DataMojeTable As prireNexTable

    ''' <summary>
    ''' Set by NacitajDataTable after each fill. It is reset to zero before Fill, so a fill that
    ''' throws leaves it at zero.
    ''' </summary>
    Public PocetNacitanychZaznamov As Integer = 0


    ''' <summary>
    ''' Inicializacia triedy pre vytvaranie dovetku
    ''' </summary>
    ''' <param name="lAplikaciaData">            Aplikacia
    ''' </param>
    Public Sub New(lAplikaciaData As AplikaciaData, ltablename As String, lOid As String)
        ' BISqlCommand stays unset here, so PripravDataTable builds the Oid query and oDBTable
        ' loads the real table schema.
        oAplikaciaData = lAplikaciaData
        tablename = ltablename
        Oid = lOid
    End Sub

    ''' <summary>
    ''' Inicializacia triedy pre vytvaranie dovetku
    ''' </summary>
    ''' <param name="lAplikaciaData">           Aplikacia
    ''' </param>
    ''' <param name="lBISqlCommand">          BI zostava
    ''' </param>
    Public Sub New(lAplikaciaData As AplikaciaData, lBISqlCommand As String, ltablename As String, nic As Boolean)
        ' The nic argument is not read. It only separates this overload from the Oid one, because
        ' both take AplikaciaData and two strings; Oid stays Nothing.
        oAplikaciaData = lAplikaciaData
        BISqlCommand = lBISqlCommand
        tablename = ltablename
    End Sub

    ''' <summary>
    ''' lfieldname  DBColumn z OBtable
    ''' </summary>
    Public Function DajDbColumn(lfieldname As String) As DevExpress.Xpo.DB.DBColumn
        ' Compares names case-insensitively and returns Nothing when no column matches. Reading
        ' oDBTable may load the schema on first use.
        Dim oDBColumn As DevExpress.Xpo.DB.DBColumn = Nothing

        For Each item As DevExpress.Xpo.DB.DBColumn In oDBTable.Columns
            If item.Name.ToUpper.Equals(lfieldname.ToUpper) Then
                oDBColumn = item
                Exit For
            End If
        Next

        Return oDBColumn
    End Function

    ''' <summary>
    ''' Gives a new row a fresh key when its Oid is empty. MSSql gets a Guid object, and other
    ''' databases get its string form.
    ''' </summary>
    Private Sub DataMojeTable_TableNewRow(sender As Object, e As DataTableNewRowEventArgs) Handles _DataMojeTable.TableNewRow
        Dim Oid = e.Row("Oid").ToString
        If String.IsNullOrEmpty(Oid) Then
            If RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.MSSql Then
                e.Row("Oid") = Guid.NewGuid
            Else
                e.Row("Oid") = Guid.NewGuid.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Načítané dáta
    ''' </summary>
    Public ReadOnly Property oDataTable As DataTable
        Get
            ' Is Nothing before the first PripravDataTable call and after Dispose.
            Return _DataMojeTable
        End Get
    End Property

    ''' <summary>
    ''' lDbDataAdapter is only assigned on the non-web path, and only has insert, update and delete
    ''' commands when PripravUpdateCommand ran in Oid mode.
    ''' </summary>
    Public Sub Update()
        lDbDataAdapter.Update(oDataTable)

    End Sub

    ''' <summary>
    ''' A table passed in is not Nothing, so VyrobDataTable only clears its rows and keeps its
    ''' columns. WithEvents attaches the new-row handler to it.
    ''' </summary>
    Public Sub PripravDataTable(loDataTable As prireNexTable)
        _DataMojeTable = loDataTable
        PripravDataTable()
    End Sub

    Public Sub PripravDataTable()
        ' Pripravy DataTable  -podla požiadviek
        VyrobDataTable()
        If _DataMojeTable Is Nothing Then
            Exit Sub
        End If

        ' A napláni ho dátami
        ' Pripravy SqlDataAdapter plniaci údajmi - podla dodaneho adapteru 
        Dim query As String
        ' With no BI command the query selects one row by tablename and Oid. Otherwise it is built
        ' from the BI command.
        If BISqlCommand.IsEmpty Then
            query = GetSqlQueryByOid(tablename, Oid)
        Else
            query = GetSqlQueryCommand1(BISqlCommand)
        End If

        If Not String.IsNullOrEmpty(query) Then
            ' A web app running a BI command opens its own provider from ConnectStringSun for this
            ' call. The provider and everything in objectsToDispose are disposed in Finally.
            ' Errors here are not caught, so they reach the caller instead of the message box used
            ' below.
            If oAplikaciaData.SpolocneAppData.JeWebApp AndAlso Not BISqlCommand.IsEmpty Then
                Dim objectsToDispose As IDisposable() = Nothing
                Dim sqlProvider As ConnectionProviderSql = Nothing
                Try
                    sqlProvider = CType(XpoDefault.GetConnectionProvider(oAplikaciaData.SpolocneAppData.ConnectStringSun, AutoCreateOption.SchemaAlreadyExists, objectsToDispose), ConnectionProviderSql)
                    Using rawAdapter As RawDataAdapter = CType(sqlProvider, IRawDB).GetRawDataAdapter(oAplikaciaData)
                        Using adapter As DbDataAdapter = rawAdapter.GetAdapter(query)
                            NacitajDataTable(adapter)
                        End Using
                    End Using
                Finally
                    Try
                        TryCast(sqlProvider, IDisposable)?.Dispose()
                    Finally
                        If objectsToDispose IsNot Nothing Then
                            For Each disposable As IDisposable In objectsToDispose
                                If disposable IsNot Nothing Then
                                    disposable.Dispose()
                                End If
                            Next
                        End If
                    End Try
                End Try
            Else
                ' The adapter is built only on the first call. Later calls, such as paging, reuse
                ' it with its first query, and only OdZaznamu and PocetZaznamov change which rows
                ' are read.
                If lDbDataAdapter Is Nothing Then
                    PripravAdapter(query)
                End If
                ' Update commands are prepared once, in Oid mode only. In BI mode the flag is put
                ' back to False, so the adapter stays read-only.
                If Not pripravenyAdapter Then
                    pripravenyAdapter = True
                    If BISqlCommand.IsEmpty Then
                        PripravUpdateCommand()
                    Else
                        pripravenyAdapter = False
                    End If
                End If

                Try
                    NacitajDataTable(lDbDataAdapter)
                Catch ex As Exception
                    ' Shows the failing query text together with the error, and loading continues
                    ' with whatever rows were read.
                    MessageBox.Show(ex.Message & vbCrLf & query, My.Resources.SQL_vyraz_SELECT)
                End Try
            End If

        Else
            MessageBox.Show(My.Resources.Nie_je_zadaný_SQL_vyberový_výr)
        End If
    End Sub


    ''' <summary>
    ''' When rozsahVsetky is 0, it reads a page. Fill's startRecord is zero-based, so the defaults
    ''' OdZaznamu 1 and PocetZaznamov 50 skip the first result row and read at most 50. When it is
    ''' 1, the whole result is read. Any other value reads nothing. VyrobDataTable has already
    ''' cleared the rows, so pages replace each other and do not pile up.
    ''' </summary>
    Private Sub NacitajDataTable(adapter As DbDataAdapter)
        PocetNacitanychZaznamov = 0
        If rozsahVsetky = 0 Then
            adapter.Fill(OdZaznamu, PocetZaznamov, _DataMojeTable)
        ElseIf rozsahVsetky = 1 Then
            adapter.Fill(_DataMojeTable)
        End If

        PocetNacitanychZaznamov = _DataMojeTable.Rows.Count

    End Sub

    ''' <summary>
    ''' Hands the adapter and the schema to RawDBAdapter, which adds insert, update and delete
    ''' commands to the adapter.
    ''' </summary>
    Private Sub PripravUpdateCommand()
        ' Pripravy SqlCommand Update - Insert - Delete - podla požiadaviek
        RawDBAdapter.PripravUpdateCommand(lDbDataAdapter, oDBTable)
    End Sub

    ''' <summary>
    ''' An existing table only loses its rows. A new one gets one column per schema column whose
    ''' type RawDBAdapter can map, and unmapped columns are skipped. In BI mode the schema has no
    ''' columns, so Fill creates them from the result.
    ''' </summary>
    Private Sub VyrobDataTable()
        Dim olgcDataTable As DataColumn
        Dim oTyp As Type
        If _DataMojeTable IsNot Nothing Then
            _DataMojeTable.Clear()
            Exit Sub
        End If

        _DataMojeTable = New prireNexTable()
        _DataMojeTable.SqlVyraz = BISqlCommand
        _DataMojeTable.TypTabulky = tablename

        If oDBTable IsNot Nothing Then
            For Each column1 As DevExpress.Xpo.DB.DBColumn In oDBTable.Columns
                oTyp = RawDBAdapter.GetColumnType(column1)

                If oTyp IsNot Nothing Then
                    olgcDataTable = _DataMojeTable.Columns.Add(column1.Name, oTyp)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Any data layer that is not ThreadSafeDataLayerSun is cast to SimpleDataLayerSun, so any
    ''' other type raises InvalidCastException.
    ''' </summary>
    Public ReadOnly Property oConnectionProvider As ConnectionProviderSql
        Get
            If TypeOf oAplikaciaData.DefaultDataLayerSun Is ThreadSafeDataLayerSun Then
                Return CType(oAplikaciaData.DefaultDataLayerSun, ThreadSafeDataLayerSun).ConnectionProviderSun
            Else
                Return CType(CType(oAplikaciaData.DefaultDataLayerSun, SimpleDataLayerSun).ConnectionProvider, ConnectionProviderSql)
            End If

        End Get
    End Property


    ''' <summary>
    ''' Vytvorenie objektu DBTable predstavujúci reálnu tabulku v DB
    ''' </summary>
    Dim _oDBTable As DBTable
    ''' <summary>
    ''' Built once and cached. A Nothing tablename gives Nothing. In BI mode the schema is not read,
    ''' so the DBTable has no columns, foreign keys or indexes.
    ''' </summary>
    Public ReadOnly Property oDBTable As DBTable
        Get
            If _oDBTable Is Nothing Then
                If tablename Is Nothing Then Return Nothing
                _oDBTable = New DBTable(tablename)
                If BISqlCommand.IsEmpty Then
                    oConnectionProvider.GetTableSchema(_oDBTable, True, True)
                End If

            End If
            Return _oDBTable
        End Get

    End Property

    Dim oRawDBAdapter As RawDataAdapter
    ''' <summary>
    ''' Created once from the default connection provider, then disposed and cleared in Dispose.
    ''' </summary>
    Public ReadOnly Property RawDBAdapter As RawDataAdapter
        Get
            If oRawDBAdapter Is Nothing Then
                oRawDBAdapter = CType(oConnectionProvider, IRawDB).GetRawDataAdapter(oAplikaciaData)
            End If
            Return oRawDBAdapter
        End Get
    End Property

    ''' <summary>
    ''' Adapter pre nacítanie- Insert- Update- Delete
    ''' </summary>
    Private lDbDataAdapter As DbDataAdapter
    ''' <summary>
    ''' Informácia, či bol adapter už naplnený infomáciamy kniha-stlpce-textTyp-šírka
    ''' </summary>
    Private pripravenyAdapter As Boolean

    ''' <summary>
    ''' Resetting the flag makes PripravDataTable decide again whether this new adapter needs update
    ''' commands.
    ''' </summary>
    Private Sub PripravAdapter(lquery As String)
        'Pripravy 1 parametrický query
        lDbDataAdapter = RawDBAdapter.GetAdapter(lquery)
        pripravenyAdapter = False
    End Sub

    Private Function GetSqlQueryCommand1(lbiSqlCommand As String) As String
        Return RawDBAdapter.GetSqlQueryCommand1(lbiSqlCommand)
    End Function

    Private Function GetSqlQueryByOid(ltablename As String, loid As String) As String
        Return RawDBAdapter.GetSqlQueryByOid(ltablename, loid)
    End Function


    ''' <summary>
    ''' Returns the referenced table of the first foreign key that includes the field, or an empty
    ''' string when none does.
    ''' </summary>
    Public Function DajIndexovanieOid(lfieldname As String) As String

        Dim FK As DBForeignKey
        Dim Zoznam As String = String.Empty
        For Each FK In oDBTable.ForeignKeys
            If FK.Columns.IndexOf(lfieldname) >= 0 Then
                Zoznam = FK.PrimaryKeyTable
                Exit For
            End If
        Next

        Return Zoznam
    End Function


    ''' <summary>
    ''' Napoľnenie panelov s názvami polí pre zostavenie SQLCommandu pre BI
    ''' </summary>
    ''' <param name="items2">    vstupny pole -LComboBox
    ''' </param>
    Public Sub NaplnPoliaSQLCommandu(items2 As DevExpress.XtraEditors.Controls.ComboBoxItemCollection)
        ' Works on the loaded table, not the schema. For example, a first column named Oid of type
        ' Guid gives "  1  Oid" padded to 40 characters, then "   System.Guid".
        Dim Poradie As Integer, c1 As DataColumn
        Poradie = 0
        For Each c1 In _DataMojeTable.Columns
            Poradie = Poradie + 1
            items2.Add(Poradie.ToString().PadLeft(3) + "  " + c1.ColumnName.PadRight(40) + "   " + c1.DataType.ToString())
        Next c1
    End Sub

    ''' <summary>
    ''' Napoľnenie panelov s názvami cudzích kľúčov - kľúca
    ''' </summary>
    ''' <param name="items1">    vstupny pole -LComboBox
    ''' </param>
    ''' <param name="items3">    vstupny pole -LComboBox
    ''' </param>
    Public Sub NaplnPolia(items1 As DevExpress.XtraEditors.Controls.ComboBoxItemCollection, items2 As DevExpress.XtraEditors.Controls.ComboBoxItemCollection, items3 As DevExpress.XtraEditors.Controls.ComboBoxItemCollection)
        Dim Poradie As Integer
        Poradie = 0
        Dim LString As String = String.Empty
        Dim LStringPrimaryKeyTable As String = String.Empty

        For Each FK As DBForeignKey In oDBTable.ForeignKeys
            Poradie = Poradie + 1
            LString = String.Empty
            LStringPrimaryKeyTable = String.Empty
            ' Key column names are joined with no separator, so a key on columns A and B shows as
            ' "AB".
            For Each strg As String In FK.Columns
                LString += strg
            Next

            For Each strg As String In FK.PrimaryKeyTableKeyColumns
                LStringPrimaryKeyTable += strg
            Next

            items1.Add(Poradie.ToString().PadLeft(3) + "  " + LString.PadRight(40) + " - " + (FK.PrimaryKeyTable).PadRight(40) + " - " + LStringPrimaryKeyTable.PadRight(40))
        Next FK

        Poradie = 0
        For Each olColumn As DevExpress.Xpo.DB.DBColumn In oDBTable.Columns
            Poradie = Poradie + 1
            ' The SQL type text comes from the provider, so it matches the column definition the
            ' database itself would use.
            items2.Add(Poradie.ToString().PadLeft(3) + "  " + olColumn.Name.PadRight(40) + "   " + CType(oConnectionProvider, IRawDB).DajSqlCreateColumnType(oDBTable, olColumn))
        Next

        Poradie = 0
        For Each oIndex As DBIndex In oDBTable.Indexes
            Poradie = Poradie + 1
            LString = String.Empty

            For Each strg As String In oIndex.Columns
                LString += strg
            Next
            items3.Add(Poradie.ToString().PadLeft(3) + "  " + oIndex.Name.PadRight(40) + "  " + LString.PadRight(40))

        Next

    End Sub

    ''' <summary>
    ''' Any existing file is deleted first and CreateNew then makes a new one, so the output is
    ''' never appended. Encoding.UTF8 writes a byte-order mark.
    ''' </summary>
    Public Sub WriteDataTableToCSV(CSVsubor As String, includeHeaders As Boolean, separator As String)

        Dim fiFile As FileInfo = New FileInfo(CSVsubor)

        If fiFile.Exists Then
            fiFile.Delete()
        End If

        Using writer As StreamWriter = New StreamWriter(New FileStream(CSVsubor, FileMode.CreateNew, FileAccess.ReadWrite), System.Text.Encoding.UTF8)
            WriteDataTable(oDataTable, writer, includeHeaders, separator)
        End Using

    End Sub

    ''' <summary>
    ''' includeHeaders and separator are not used for JSON. TableName and the captions are changed
    ''' on the loaded table itself, so later users of oDataTable see them too.
    ''' </summary>
    Public Sub WriteDataTableToJSON(JSONsubor As String, includeHeaders As Boolean, separator As String)

        Dim fiFile As FileInfo = New FileInfo(JSONsubor)

        If fiFile.Exists Then
            fiFile.Delete()
        End If

        Using writer As StreamWriter = New StreamWriter(New FileStream(JSONsubor, FileMode.CreateNew, FileAccess.ReadWrite), System.Text.Encoding.UTF8)

            Dim ds As DataTable = oDataTable
            ds.TableName = tablename

            For Each col As DataColumn In ds.Columns
                col.Caption = col.Caption.Replace("<", "_").Replace(">", "_").Replace(" ", "_")
            Next

            Dim json1 As String = JsonConvert.SerializeObject(ds, Newtonsoft.Json.Formatting.Indented)

            writer.Write(json1)
        End Using

    End Sub

    Public Sub WriteDataTableToXML(XMLsubor As String, includeHeaders As Boolean, separator As String)

        Dim fiFile As FileInfo = New FileInfo(XMLsubor)

        If fiFile.Exists Then
            fiFile.Delete()
        End If

        Using writer As StreamWriter = New StreamWriter(New FileStream(XMLsubor, FileMode.CreateNew, FileAccess.ReadWrite), System.Text.Encoding.UTF8)

            Dim ds As DataTable = oDataTable
            ds.TableName = tablename

            For Each col As DataColumn In ds.Columns
                col.Caption = col.Caption.Replace("<", "_").Replace(">", "_").Replace(" ", "_")
            Next

            ' Writes the rows without an inline schema. TableName becomes the element name of each
            ' row.
            ds.WriteXml(writer)
        End Using

    End Sub


    ''' <summary>
    ''' Every header and value is quoted. Nothing and DBNull both become an empty quoted string,
    ''' because DBNull.ToString returns an empty string.
    ''' </summary>
    Public Sub WriteDataTable(sourceTable As DataTable, writer As TextWriter, includeHeaders As Boolean, separator As String)

        If includeHeaders Then
            Dim headerValues As IEnumerable(Of String) = sourceTable.Columns.OfType(Of DataColumn).[Select](Function(column As DataColumn) QuoteValue(column.ColumnName))

            writer.WriteLine(String.Join(separator, headerValues))
        End If

        Dim items As IEnumerable(Of String) = Nothing
        For Each row As DataRow In sourceTable.Rows
            items = row.ItemArray.[Select](Function(obj As Object)
                                               Dim undefined As String = obj?.ToString()

                                               If undefined Is Nothing Then
                                                   undefined = String.Empty
                                               End If

                                               Return QuoteValue(undefined)
                                           End Function)

            writer.WriteLine(String.Join(separator, items))

        Next

        writer.Flush()

    End Sub

    ''' <summary>
    ''' Doubles the inner quotes and wraps the value. For example, He said "hi" becomes "He said
    ''' ""hi""".
    ''' </summary>
    Private Function QuoteValue(value As String) As String

        Return String.Concat("""", value.Replace("""", """"""), """")

    End Function


    Private disposedValue As Boolean ' Zistenie nadbytočného vyvolania

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue makes repeated calls harmless. Managed objects are only released when
        ' called with disposing True.
        If Not Me.disposedValue Then
            If disposing Then
                If _oDBTable IsNot Nothing Then
                    _oDBTable = Nothing
                End If

                ' The table, the cached adapter and the raw adapter are released here. The table
                ' and the raw adapter are also set to Nothing, so oDataTable then returns Nothing.
                If oDataTable IsNot Nothing Then
                    _DataMojeTable.Dispose()
                    _DataMojeTable = Nothing
                End If

                If lDbDataAdapter IsNot Nothing Then
                    lDbDataAdapter.Dispose()
                End If

                If oRawDBAdapter IsNot Nothing Then
                    oRawDBAdapter.Dispose()
                    oRawDBAdapter = Nothing
                End If

            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód čistenia umiestnite do metódy Dispose(disposing As Boolean).
        Dispose(True)
    End Sub


End Class

''' <summary>
''' A DataTable that carries the BI command and the table name it was built for. VyrobDataTable sets
''' both.
''' </summary>
Public Class prireNexTable : Inherits DataTable
    Public SqlVyraz As String
    Public TypTabulky As String
End Class
