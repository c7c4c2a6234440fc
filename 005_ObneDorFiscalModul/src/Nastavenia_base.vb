' Saves and loads application settings to an XML file by reflection. NastaveniaBase.Uloz writes
' one setting element, with name, value and type attributes, for every readable public property of
' the runtime type, so the properties of Nastavenia are stored without being listed. Nacitaj reads
' the same file and, for every writable public property, GetValueFromNodeList converts the stored
' text back by the property's type name or keeps the current value. The field initializers
' therefore act as defaults whenever the file or an entry is missing.
Imports System.Xml

''' <summary>
'''  Trieda nastaveni, ktora sa vie ulozit do suboru a nacitat zo suboru.
''' </summary>
''' <remarks></remarks>
Public Class Nastavenia
    Inherits NastaveniaBase

    'Nastavenia aplikácie
    Private _enableArchiveParagonToCsv As Int32 = 0
    Private _enableCopyJournalToDisc As Int32 = 0

    'Kontrolný súbor (txt resp. csv súbor)
    Private _enableCreatingControlTxtFile As Integer = 1
    ''' <summary>
    ''' These defaults stay in effect when the file lacks an entry, because loading keeps the
    ''' current value of any property it cannot find.
    ''' </summary>
    Private _enableCreatingControlCsvFile As Integer = 1

    'Zisťovanie stavu transakcie
    Private _enableGetTransactionStatus As Int32 = 1

    'Pri ukončení sa ukončí aj FiServ
    Private _endFiServOnShutdown As Int32 = 0

    'Pri štarte nastaví dátum a čas
    Private _setDateTimeOnStart As Int32 = 0

    ''' <summary>
    '''  Pri 1 sa tlaci ID v hlavicke... pri 0 sa netlaci
    ''' </summary>
    ''' <remarks></remarks>
    Private _printTransactionID As Int32 = 0

    ' Added from part 037's copy of this class: logs every request/response of the TCP driver.
    Public Property EnableTcpLog As Integer = 1

    ' Path of FiServ.exe that the TCP driver starts; empty means its standard install folder.
    Public Property FiServCesta As String = ""

    ''' <summary>
    ''' Each flag is an Int32 property, so save and load handle it through the Int32 branch of
    ''' GetValueFromNodeList. A new setting is restored only if its type is one of the six handled
    ''' there.
    ''' </summary>
    Public Property EnableArchiveParagonToCsv() As Int32
        Get
            Return _enableArchiveParagonToCsv
        End Get
        Set(value As Int32)
            _enableArchiveParagonToCsv = value
        End Set
    End Property

    Public Property EnableCopyJournalToDisc() As Int32
        Get
            Return _enableCopyJournalToDisc
        End Get
        Set(value As Int32)
            _enableCopyJournalToDisc = value
        End Set
    End Property

    Public Property EnableCreatingControlTxtFile() As Int32
        Get
            Return _enableCreatingControlTxtFile
        End Get
        Set(value As Int32)
            _enableCreatingControlTxtFile = value
        End Set
    End Property

    Public Property EnableCreatingControlCsvFile() As Int32
        Get
            Return _enableCreatingControlCsvFile
        End Get
        Set(value As Int32)
            _enableCreatingControlCsvFile = value
        End Set
    End Property

    Public Property EnableGetTransactionStatus() As Int32
        Get
            Return _enableGetTransactionStatus
        End Get
        Set(value As Int32)
            _enableGetTransactionStatus = value
        End Set
    End Property

    Public Property EndFiServOnShutdown() As Int32
        Get
            Return _endFiServOnShutdown
        End Get
        Set(value As Int32)
            _endFiServOnShutdown = value
        End Set
    End Property

    Public Property SetDateTimeOnStart() As Int32
        Get
            Return _setDateTimeOnStart
        End Get
        Set(value As Int32)
            _setDateTimeOnStart = value
        End Set
    End Property

    Public Property PrintTransactionID() As Int32
        Get
            Return _printTransactionID
        End Get
        Set(value As Int32)
            _printTransactionID = value
        End Set
    End Property
End Class

Public Class NastaveniaBase
    ''' <summary>
    '''  Ukladane su vlastnosti s Get a Set v odvodenej triede
    ''' </summary>
    ''' <remarks></remarks>
    Private Encoding As String = "windows-1250"
    ''' <summary>
    ''' A public field, not a property, so the path itself is never saved or loaded. Set it before
    ''' calling Uloz or Nacitaj.
    ''' </summary>
    Public Subor As String = "c:\empty.cfg"

    ''' <summary>
    '''  Ulozi
    ''' </summary>
    ''' <remarks></remarks>
    Overridable Sub Uloz()
        ' Me.GetType gives the derived type, so the properties declared in Nastavenia are
        ' included.
        Dim _bzz As Type = Me.GetType
        Dim _xml As New XmlDocument
        Dim _xmd As XmlDeclaration = _xml.CreateXmlDeclaration("1.0", Encoding, Nothing)
        Dim _xml_settings As XmlElement = _xml.CreateElement("settings")
        Dim _xml_setting As XmlElement
        Dim _xmd_part As XmlAttribute
        Dim _noerr As Boolean = True

        ' An empty path skips saving without any error.
        If String.IsNullOrEmpty(Subor) Then Exit Sub
        Dim _subor As New IO.FileInfo(Subor)

        _xml.AppendChild(_xmd)
        _xml.AppendChild(_xml_settings)

        For Each pr In _bzz.GetProperties
            If pr.CanRead = True Then
                _xml_setting = _xml.CreateElement("setting")
                _xmd_part = _xml.CreateAttribute("name")
                _xmd_part.Value = pr.Name
                _xml_setting.Attributes.Append(_xmd_part)
                _xmd_part = _xml.CreateAttribute("value")
                ' The type attribute below is informational only. Nacitaj converts by the
                ' property's declared type, not by this attribute.
                _xmd_part.Value = pr.GetValue(Me, Nothing).ToString
                _xml_setting.Attributes.Append(_xmd_part)
                _xmd_part = _xml.CreateAttribute("type")
                _xmd_part.Value = pr.PropertyType.Name
                _xml_setting.Attributes.Append(_xmd_part)
                _xml_settings.AppendChild(_xml_setting)
            End If
        Next

        ' The folder is created first. If that fails, nothing is saved.
        If Not _subor.Directory.Exists Then
            Try
                My.Computer.FileSystem.CreateDirectory(_subor.DirectoryName)
            Catch ex As Exception
                _noerr = False
            End Try
        End If

        If _noerr Then
            Try
                ' Save errors are swallowed, so callers cannot tell whether the file was written.
                _xml.Save(Subor)
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    '''  Nacita
    ''' </summary>
    ''' <remarks></remarks>
    Overridable Sub Nacitaj()
        Dim _bzz As Type = Me.GetType

        Dim _xml As New XmlDocument
        Dim _xml_settings As XmlNodeList
        Dim _xml_error As Boolean = False

        If String.IsNullOrEmpty(Subor) Then Exit Sub
        ' A missing or unparsable file leaves every property at its current value.
        If Not My.Computer.FileSystem.FileExists(Subor) Then Exit Sub

        Try
            _xml.Load(Subor)
        Catch ex As Exception
            _xml_error = True
        End Try
        If _xml_error Then Exit Sub

        _xml_settings = _xml.SelectNodes("/settings/setting")

        For Each pr In _bzz.GetProperties
            If pr.CanWrite Then
                ' Every writable property is reassigned, with its own current value when no entry
                ' matches.
                pr.SetValue(Me, GetValueFromNodeList(_xml_settings, pr), Nothing)
            End If
        Next

    End Sub

    ''' <summary>
    '''  Najde hodnotu vlastnosti v zozname a prevedie ju na jej typ,
    ''' ak ju nenajde, vrati aktualnu hodnotu vlastnosti
    ''' </summary>
    ''' <param name="XmlNodeList"></param>
    ''' <param name="pr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetValueFromNodeList(ByVal XmlNodeList As XmlNodeList, ByVal pr As Reflection.PropertyInfo) As Object
        ' http://msdn.microsoft.com/en-us/library/az24scfc%28v=vs.71%29.aspx
        Dim _rcPropName As String = pr.Name.ToString
        Dim _rcPropType As String = pr.PropertyType.Name.ToString
        Dim _rcValue As Object = pr.GetValue(Me, Nothing)

        For Each rc As XmlNode In XmlNodeList
            ' The first element whose name matches wins. Later duplicates are ignored.
            If rc.Attributes.GetNamedItem("name").Value.ToString = _rcPropName Then
                ' The conversion is chosen by the property's type name, e.g. an Int32 entry "1"
                ' becomes 1. A type outside these six keeps its current value.
                Select Case _rcPropType
                    Case "String"
                        _rcValue = Convert.ToString(rc.Attributes.GetNamedItem("value").Value.ToString)
                    Case "Int32"
                        _rcValue = Convert.ToInt32(rc.Attributes.GetNamedItem("value").Value.ToString)
                    Case "Double"
                        _rcValue = Convert.ToDouble(rc.Attributes.GetNamedItem("value").Value.ToString)
                    Case "DateTime"
                        _rcValue = Convert.ToDateTime(rc.Attributes.GetNamedItem("value").Value.ToString)
                    Case "Char"
                        _rcValue = Convert.ToChar(rc.Attributes.GetNamedItem("value").Value.ToString)
                    Case "Boolean"
                        _rcValue = Convert.ToBoolean(rc.Attributes.GetNamedItem("value").Value.ToString)
                End Select
                Exit For
            End If
        Next

        Return _rcValue
    End Function

End Class
