' Reads semicolon-delimited status files with a header row, from either a path or a stream, and
' returns column values by header name. Open parses the header into a name-to-index map, ReadLine
' advances to the next data row, and GetFieldData reads and converts one column of the current
' row. Close releases the parser so that the same instance can open the next file.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Public Class DpdStatusDataProvider
    Private ReadOnly headers As Dictionary(Of String, Integer)
    Private csvReader As TextFieldParser
    Private fields As String()

    Public Sub New()
        headers = New Dictionary(Of String, Integer)
    End Sub


    ReadOnly Property ListOfHeaders As IReadOnlyCollection(Of String)
        Get
            Return headers.Keys
        End Get
    End Property

    ReadOnly Property AreFieldsRead As Boolean
        Get
            Return Not fields Is Nothing
        End Get
    End Property

    ReadOnly Property LastReadFields As String()
        Get
            Return fields
        End Get
    End Property

    'Predpoklada sa, ze všetky súbory budu rovnake
    Public Function Open(filePathName As String) As Boolean
        Try
            csvReader = New TextFieldParser(filePathName)
            csvReader.SetDelimiters(";")
            fields = csvReader.ReadFields
            ' The header map is built on the first successful Open only and is kept for later
            ' files, so a file with its columns in another order would be read with the first
            ' file's indexes. A repeated header name makes Add throw, and Open then returns False.
            If headers.Count = 0 Then
                Dim columnIndex As Integer = 0
                For Each fieldName As String In fields
                    headers.Add(fieldName, columnIndex)
                    columnIndex += 1
                Next
            End If
            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
        Return False
    End Function

    Public Function Open(fileStream As Stream) As Boolean
        Try
            csvReader = New TextFieldParser(fileStream)
            csvReader.SetDelimiters(";")
            fields = csvReader.ReadFields
            If headers.Count = 0 Then
                Dim columnIndex As Integer = 0
                For Each fieldName As String In fields
                    headers.Add(fieldName, columnIndex)
                    columnIndex += 1
                Next
            End If
            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Right after Open, fields still holds the header row, so this must be called before the first
    ''' GetFieldData; it returns False once the data is exhausted.
    ''' </summary>
    Public Function ReadLine() As Boolean
        If Not csvReader.EndOfData Then
            fields = csvReader.ReadFields()
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' An unknown column yields Nothing, which is the default of T, such as DateTime.MinValue or a
    ''' null String. DateTime columns must be exactly fourteen digits, year through second, while
    ''' other types are converted from the string with Convert.ChangeType.
    ''' </summary>
    Public Function GetFieldData(Of T)(fieldName As String) As T
        Dim columnIndex As Integer
        If headers.TryGetValue(fieldName, columnIndex) Then
            Dim value As String

            value = fields(columnIndex)
            Dim conversionType = GetType(T)

            If conversionType = GetType(DateTime) Then
                'DpdSubor exportuje do NonDb formatu bez oddelovacov
                Dim format = "yyyyMMddHHmmss"
                Dim dateTime = Date.ParseExact(value, format, Globalization.CultureInfo.InvariantCulture)
                Return CObj(dateTime)
            Else
                Return Convert.ChangeType(value, conversionType)
            End If
        End If
        Return Nothing
    End Function

    Public Sub Close()
        If Not csvReader Is Nothing Then
            csvReader.Close()
        End If
        csvReader = Nothing
    End Sub

End Class
