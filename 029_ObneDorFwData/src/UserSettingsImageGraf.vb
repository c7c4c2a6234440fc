' Stores one grid column sort and visibility entry per .NET type in a per-user XML file, which is
' loaded on first use and written back on request. ReadSortOrderRow and WriteSortOrderRow both
' trigger the lazy load. The load fills the GridColumSort root and copies its entries into the
' poleStlpcov array, and lookups and appends then work on that array only. WriteSortOrderRow
' changes memory only, so SaveSortOrderRow must follow for a change to reach the file. Before
' serializing, SaveSortOrderRow copies poleStlpcov back into the root.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.Serialization
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

Public Class SortOrderRowSerializer
    Implements IDisposable

    Private _CestaSerial As String

    Private _lSubor As System.IO.FileInfo = Nothing
    Private oAplikaciaData As ObneDor.Fw.Data.AplikaciaData
    Dim ZoznamUtriedeni As GridColumSort = Nothing
    Dim poleStlpcov As ColumOrderSun() = Nothing
    Dim pStlpcov As ColumOrderSun() = Nothing

    ''' <summary>
    ''' Builds the path from the settings folder and the current user's login, giving
    ''' Settings\login\ZoznamSortRow.xml. It stays empty and is retried on each read until a user
    ''' exists. Once set it is never recomputed, so a later change of user keeps the first path.
    ''' </summary>
    Private ReadOnly Property CestaSerial() As String
        Get
            If String.IsNullOrEmpty(_CestaSerial) Then
                If Not (oAplikaciaData.AktualnyUzivatel Is Nothing) Then
                    _CestaSerial = Path.Combine(oAplikaciaData.Cesty.Settings, oAplikaciaData.AktualnyUzivatel.LoginMeno & "\ZoznamSortRow.xml")
                End If
            End If
            Return _CestaSerial
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing while no path is known, which makes the read and save methods return early.
    ''' </summary>
    Private ReadOnly Property lSubor() As System.IO.FileInfo
        Get
            If _lSubor Is Nothing Then
                Dim lCesta As String = CestaSerial

                If Not String.IsNullOrEmpty(lCesta) Then
                    _lSubor = New System.IO.FileInfo(lCesta)
                End If
            End If
            Return _lSubor
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Searches the loaded array linearly and skips empty slots. Equals is ordinal and
    ''' case-sensitive, and callers pass an upper-cased full type name, so a stored TypeName only
    ''' matches if it is upper case too.
    ''' </summary>
    Private Function StlpecByFieldName(ByVal CoHladame As String) As ColumOrderSun
        If poleStlpcov IsNot Nothing Then
            For Each loopStlpec As ColumOrderSun In poleStlpcov
                If Not loopStlpec Is Nothing Then
                    If loopStlpec.TypeName.Equals(CoHladame) Then
                        Return loopStlpec
                    End If
                End If
            Next
        End If
        Return Nothing
    End Function

    Public Function ReadSortOrderRow(ByVal ltyp As System.Type) As ColumOrderSun
        Dim lRetDat As ColumOrderSun = Nothing

        ' If an earlier load failed, ZoznamUtriedeni is still Nothing, so this returns Nothing and
        ' the next call tries to load again.
        If ZoznamUtriedeni Is Nothing Then
            ReadXmlSortOrderRow()
        End If
        If Not ZoznamUtriedeni Is Nothing Then
            lRetDat = StlpecByFieldName(ltyp.FullName.ToString.ToUpper)
        End If
        Return lRetDat
    End Function

    Private Function ReadXmlSortOrderRow() As Boolean

        If lSubor Is Nothing Then
            Return False
        End If

        Dim lSettingsSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(GridColumSort))

        ' A missing file is first created with an empty root, so the reader below has a file to
        ' open.
        If Not lSubor.Exists Then
            ' Vytvorime novy settings a ulozime
            ZoznamUtriedeni = New GridColumSort
            SaveSortOrderRow()
        End If

        ' Open the file written above and read values from it.
        '   Open - otvori subor pre citanie s vytvorenim streamu
        Dim reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(lSubor.FullName)
        ' On a deserialization failure the file is deleted, but only after the reader has closed
        ' it. The next load then recreates the file empty.
        Dim lDeleteOnError As Boolean = False

        Try
            ZoznamUtriedeni = CType(lSettingsSerializer.Deserialize(reader), GridColumSort)
            GetPoleStlpcov()
        Catch ex As Exception
            lDeleteOnError = True
            ' nastal problem s nacitanim - zrejme chybna struktura dat, nenacita sa
        Finally
            reader.Close()
            If lDeleteOnError Then lSubor.Delete()
        End Try

        ' Returns True even when deserialization failed, so callers check ZoznamUtriedeni instead.
        Return True
    End Function

    ''' <summary>
    ''' Copies the deserialized entries into an array of the same length and packs the non-empty
    ''' ones at the front. For example, three entries with the middle one Nothing give [a, c,
    ''' Nothing]. If the root has no entries, poleStlpcov is left unchanged.
    ''' </summary>
    Private Sub GetPoleStlpcov()
        If ZoznamUtriedeni IsNot Nothing Then
            If ZoznamUtriedeni.Stlpce IsNot Nothing Then
                Dim lPocet As Integer = ZoznamUtriedeni.Stlpce.Length - 1
                poleStlpcov = New ColumOrderSun(lPocet) {}
                Dim locple As Integer = 0
                For Each loopStlpec As ColumOrderSun In ZoznamUtriedeni.Stlpce
                    If Not loopStlpec Is Nothing Then
                        poleStlpcov(locple) = loopStlpec
                        locple += 1
                    End If
                Next
            End If
        End If
    End Sub

    Public Sub WriteSortOrderRow(ByVal ltyp As System.Type, ByVal lColumOrderSun As ColumOrderSun)

        If ZoznamUtriedeni Is Nothing Then
            ReadXmlSortOrderRow()
        End If
        If Not ZoznamUtriedeni Is Nothing Then
            Dim lColumn As ColumOrderSun = StlpecByFieldName(ltyp.FullName.ToString.ToUpper)
            ' An existing entry is updated field by field and keeps its TypeName.
            If Not lColumn Is Nothing Then
                lColumn.ColCaptionName = lColumOrderSun.ColCaptionName
                lColumn.ColFieldName = lColumOrderSun.ColFieldName
                lColumn.ColSort = lColumOrderSun.ColSort
                lColumn.ColVisible = lColumOrderSun.ColVisible
            Else
                'nie je alebo je prazdny, hodnota sa prida
                Dim pocet As Integer = 0
                If Not poleStlpcov Is Nothing Then pocet = poleStlpcov.Length
                pStlpcov = New ColumOrderSun(pocet) {}
                pStlpcov = poleStlpcov
                poleStlpcov = New ColumOrderSun(pocet) {}
                If Not pStlpcov Is Nothing Then prelozPole(poleStlpcov, pStlpcov)
                pStlpcov = Nothing
                poleStlpcov(pocet) = lColumOrderSun
            End If
        End If
    End Sub

    Private Sub prelozPole(ByVal Ciel() As ColumOrderSun, ByVal zdroj() As ColumOrderSun)
        Dim locPoz As Integer = 0
        For Each loopStlpec As ColumOrderSun In zdroj
            Ciel(locPoz) = loopStlpec
            locPoz += 1
        Next
    End Sub

    Public Sub SaveSortOrderRow()
        ' Nothing is written for a web application, and nothing is written without a known path.
        If oAplikaciaData.SpolocneAppData.JeWebApp Then
            Return
        End If
        If lSubor Is Nothing Then
            Return
        End If
        If Not ZoznamUtriedeni Is Nothing Then
            ' The array holds all changes made since loading, so it replaces the root's entries
            ' before serializing.
            ZoznamUtriedeni.Stlpce = poleStlpcov
        End If
        Dim lSettingsSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(GridColumSort))

        ' FileMode.Create overwrites any existing file, so each save replaces the whole list.
        Dim aFS As New System.IO.FileStream(lSubor.FullName, FileMode.Create)
        Dim writer As New System.Xml.XmlTextWriter(aFS, Nothing)

        lSettingsSerializer.Serialize(writer, ZoznamUtriedeni)
        writer.Close()
        aFS.Close()

    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            ' Drops the application data reference, which CestaSerial and SaveSortOrderRow read.
            oAplikaciaData = Nothing
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class

''' <summary>
''' Holds one saved entry: the owning type name plus the column field, caption, sort order and
''' visibility. The constructor defaults these to empty strings, no sort and hidden.
''' </summary>
Public Class ColumOrderSun

    Public Sub New()
        Me.TypeName = String.Empty
        Me.ColFieldName = String.Empty
        Me.ColCaptionName = String.Empty
        Me.ColSort = DevExpress.Data.ColumnSortOrder.None
        Me.ColVisible = False
    End Sub

    Public TypeName As String

    Public ColFieldName As String

    Public ColCaptionName As String

    Public ColSort As DevExpress.Data.ColumnSortOrder

    Public ColVisible As Boolean

End Class

''' <summary>
''' Marks the root of the XML file, and its entries are written inside an Items element.
''' </summary>
<XmlRoot("GridColumSort", Namespace:="http://www.obnedor.sk", IsNullable:=False)>
Public Class GridColumSort
    <XmlArray("Items")>
    Public Stlpce() As ColumOrderSun
End Class
