' Stores a list of data source descriptions as an XML file and reads it back with XmlSerializer,
' using DataSourceMain as the root. Each public call sets the file path, the FileInfo is built
' lazily from that path, and the deserialized root is cached in the instance. WriteDSItems only
' stages an array in memory. SaveSortOrderRow must run afterwards to copy the staged array into
' the root and write it out.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

'serializuj objekty, ktore vyberieme pre obsluhu datasource
Public Class DataSourceSerializer
    Private Shadows _lSubor As FileInfo = Nothing
    Private ZoznamDSMain As DataSourceMain = Nothing
    Dim poleItemov As DataSourceItem() = Nothing
    Private _FileNameSerial As String
    ''' <summary>
    ''' Setting a new path clears the cached FileInfo, so lSubor rebuilds it the next time it is
    ''' read.
    ''' </summary>
    Private Property FileNameSerial() As String
        Get
            Return _FileNameSerial
        End Get
        Set(value As String)
            _lSubor = Nothing
            _FileNameSerial = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Nothing while the path is null or empty, and callers then skip all file work.
    ''' </summary>
    Private ReadOnly Property lSubor() As FileInfo
        Get
            If _lSubor Is Nothing Then
                Dim lFileName As String = Me.FileNameSerial
                'celá cesta k súboru
                If Not String.IsNullOrEmpty(lFileName) Then
                    _lSubor = New FileInfo(lFileName)
                End If
            End If
            Return _lSubor
        End Get
    End Property
    ''' <summary>
    ''' The root is loaded only if it is not cached yet, so a later call with another path still
    ''' returns the items read earlier.
    ''' </summary>
    Public Function ReadDSItems(ByVal lFileNameSerial As String) As DataSourceItem()
        Me.FileNameSerial = lFileNameSerial
        Dim DSItem As DataSourceItem = Nothing
        If ZoznamDSMain Is Nothing Then
            ReadXmlDSMain()
        End If
        Return ZoznamDSMain.ZoznamDS
    End Function
    Private Function ReadXmlDSMain() As Boolean
        If Me.lSubor Is Nothing Then
            Exit Function
        End If

        Dim pomSerializor As New System.Xml.Serialization.XmlSerializer(GetType(DataSourceMain))
        ' A missing file is first written as an empty root, so the reader below has a file to
        ' open.
        If Not Me.lSubor.Exists Then
            ZoznamDSMain = New DataSourceMain
            SaveSortOrderRow()
        End If

        Dim reader As XmlReader = System.Xml.XmlReader.Create(Me.lSubor.FullName)
        ZoznamDSMain = DirectCast(pomSerializor.Deserialize(reader), DataSourceMain)
        GetPoleDSItemsov()
        reader.Close()
        Return True
    End Function
    ''' <summary>
    ''' Copies the non-null entries to the front of an array the size of the source, so {a, Nothing,
    ''' c} gives {a, c, Nothing}.
    ''' </summary>
    Private Sub GetPoleDSItemsov()
        If ZoznamDSMain Is Nothing Then
            Exit Sub
        End If

        If ZoznamDSMain.ZoznamDS Is Nothing Then
            Exit Sub
        End If

        Dim Pocet As Integer = ZoznamDSMain.ZoznamDS.Length() - 1
        ReDim poleItemov(Pocet)
        Dim i As Integer = 0
        For Each lDSItem As DataSourceItem In ZoznamDSMain.ZoznamDS
            If lDSItem IsNot Nothing Then
                poleItemov(i) = lDSItem
                i += 1
            End If
        Next
    End Sub
    Public Sub WriteDSItems(ByVal lpole As DataSourceItem(), ByVal lFileNameSerial As String)
        Dim Pocet As Integer = 0

        Me.FileNameSerial = lFileNameSerial
        If ZoznamDSMain Is Nothing Then
            ReadXmlDSMain()
        End If
        If ZoznamDSMain Is Nothing Then
            Exit Sub
        End If
        ' A null array keeps the items staged earlier. Otherwise the field ends up pointing at the
        ' caller's own array, so later changes to that array reach the next save.
        If lpole IsNot Nothing Then
            Pocet = lpole.Length() - 1
            ReDim poleItemov(Pocet)
            poleItemov = lpole
        End If
    End Sub
    ''' <summary>
    ''' Ciel must be at least as long as zdroj, or the index runs past its end.
    ''' </summary>
    Private Sub prelozPole(ByVal Ciel As DataSourceItem(), ByVal zdroj As DataSourceItem())
        Dim i As Integer = 0
        For Each lroworder As DataSourceItem In zdroj
            Ciel(i) = lroworder
            i += 1
        Next
    End Sub
    Public Sub SaveSortOrderRow()
        If Me.lSubor Is Nothing Then
            Exit Sub
        End If
        If ZoznamDSMain IsNot Nothing Then
            ZoznamDSMain.ZoznamDS = poleItemov
        End If
        Dim pomSerializor As New System.Xml.Serialization.XmlSerializer(GetType(DataSourceMain))
        ' FileMode.Create truncates an existing file, so the whole root is rewritten each time. A
        ' Nothing encoding makes XmlTextWriter write UTF-8.
        Dim pomfs As New System.IO.FileStream(Me.lSubor.FullName, FileMode.Create)
        Dim writer As System.Xml.XmlTextWriter
        writer = New System.Xml.XmlTextWriter(pomfs, Nothing)
        pomSerializor.Serialize(writer, ZoznamDSMain)
        writer.Close()
        pomfs.Close()

    End Sub


End Class
Public Class DataSourceItem
    Public TypeName As String = String.Empty
    Public DSTableName As String = String.Empty
    Public DSTableCaption As String = String.Empty
    Public DSTablefilter As String = String.Empty
    Public DSFiltercriteria As DevExpress.Data.Filtering.CriteriaOperator
End Class

''' <summary>
''' Files already written depend on this root name and namespace to deserialize. The items are
''' written under an Items element.
''' </summary>
<XmlRootAttribute("DataSourceMain", [Namespace]:="http://www.obnedor.sk", IsNullable:=False)>
Public Class DataSourceMain
    <XmlArray("Items")>
    Public ZoznamDS As DataSourceItem()
End Class
