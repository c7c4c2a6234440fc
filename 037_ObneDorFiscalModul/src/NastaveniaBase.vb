' Saves every public readable property of the runtime object to an XML settings file and reads
' them back by reflection, so derived classes only need to declare properties with defaults. Uloz
' writes one setting element per property, holding its name, its value as text and its type name.
' Nacitaj loads the file and assigns each writable property either the matching stored value or
' its own current value. Subor must be set before either call. A missing or unreadable file leaves
' properties untouched, and write failures are swallowed.
Option Explicit On

Imports System.Xml
Imports ObneDor.FiscalModul.ElcomTcp
Imports System.IO

Public Class NastaveniaBase
    ''' <summary>
    ''' Written into the XML declaration, which XmlDocument.Save follows when encoding the file.
    ''' </summary>
    Private Encoding As String = "windows-1250"

    ''' <summary>
    ''' Umiestnenie konf. súboru
    ''' </summary>
    Public Subor As String = "c:\empty.cfg"

    Public Overridable Sub Uloz()
        ' GetType returns the most-derived type, so properties declared in subclasses are stored
        ' too.
        Dim [cType] As Type = Me.GetType

        Dim doc As New XmlDocument
        Dim xmlDeclaration As XmlDeclaration = doc.CreateXmlDeclaration("1.0", Encoding, Nothing)
        Dim xmlRoot As XmlElement = doc.CreateElement("settings")

        Dim xmlSetting As XmlNode
        Dim xmlAttribute As XmlAttribute

        Dim result As Boolean = True

        If Not String.IsNullOrEmpty(Subor) Then
            Dim ufile As New FileInfo(Subor)

            doc.AppendChild(xmlDeclaration)
            doc.AppendChild(xmlRoot)

            ' Subor is a field, not a property, so the file path itself is never written to or
            ' read from the file.
            Dim props() As System.Reflection.PropertyInfo = [cType].GetProperties
            For Each prop As System.Reflection.PropertyInfo In props
                If prop.CanRead Then
                    xmlSetting = doc.CreateElement("setting")

                    xmlAttribute = doc.CreateAttribute("name")
                    xmlAttribute.Value = prop.Name
                    xmlSetting.Attributes.Append(xmlAttribute)

                    xmlAttribute = doc.CreateAttribute("value")
                    xmlAttribute.Value = prop.GetValue(Me, Nothing).ToString
                    xmlSetting.Attributes.Append(xmlAttribute)

                    xmlAttribute = doc.CreateAttribute("type")
                    ' The stored type name is informational only; Nacitaj converts using the
                    ' property's declared type instead.
                    xmlAttribute.Value = prop.PropertyType.Name
                    xmlSetting.Attributes.Append(xmlAttribute)

                    xmlRoot.AppendChild(xmlSetting)
                End If
            Next
            ' If the directory cannot be created, result becomes False and saving is skipped.
            If Not ufile.Directory.Exists Then
                Try
                    My.Computer.FileSystem.CreateDirectory(ufile.DirectoryName)
                Catch
                    result = False
                End Try
            End If

            If result Then
                Try
                    doc.Save(Subor)
                Catch
                    'Nastala chyba pri uload
                End Try
            End If
        End If
    End Sub

    Public Overridable Sub Nacitaj()
        Dim [cType] As Type = Me.GetType

        Dim doc As New XmlDocument
        doc.XmlResolver = Nothing
        Dim nodeList As XmlNodeList
        Dim argh As Boolean = False

        ' With no file, every property keeps its current value.
        If Not String.IsNullOrEmpty(Subor) AndAlso My.Computer.FileSystem.FileExists(Subor) Then
            Try
                doc.Load(Subor)
            Catch ex As Exception
                ' A file that fails to parse leaves every property unchanged.
                argh = True
            End Try
            If Not argh Then
                nodeList = doc.SelectNodes("/settings/setting")
                Dim props() As System.Reflection.PropertyInfo = [cType].GetProperties
                For Each prop As System.Reflection.PropertyInfo In props
                    If prop.CanWrite Then
                        ' Properties without a matching setting receive their own current value
                        ' back, so assignment is harmless.
                        prop.SetValue(Me, GetValueFromNodeList(nodeList, prop), Nothing)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scans the settings linearly, and the first element with the property's name wins, so later
    ''' duplicates are ignored. For example, name="EnableTcpLog" value="0" matches the Int32 case
    ''' and yields 0. Types outside the six listed cases keep their current value. Conversions use
    ''' the current culture, and a value such as "abc" for an Int32 throws a FormatException, which
    ''' propagates out of Nacitaj because it is outside that method's Try.
    ''' </summary>
    Private Function GetValueFromNodeList(ByVal XmlNodeList As XmlNodeList, ByVal pr As System.Reflection.PropertyInfo) As Object

        Dim Name As String = pr.Name.ToString
        Dim PropType As String = pr.PropertyType.Name.ToString
        Dim defaultValue As Object = pr.GetValue(Me, Nothing)

        For Each xnode As XmlNode In XmlNodeList
            If xnode.Attributes.GetNamedItem("name").Value.ToString = Name Then
                Select Case PropType
                    Case Is = "String"
                        defaultValue = Convert.ToString(xnode.Attributes.GetNamedItem("value").Value.ToString)
                    Case Is = "Int32"
                        defaultValue = Convert.ToInt32(xnode.Attributes.GetNamedItem("value").Value.ToString)
                    Case Is = "Double"
                        defaultValue = Convert.ToDouble(xnode.Attributes.GetNamedItem("value").Value.ToString)
                    Case Is = "DateTime"
                        defaultValue = Convert.ToDateTime(xnode.Attributes.GetNamedItem("value").Value.ToString)
                    Case Is = "Char"
                        defaultValue = Convert.ToChar(xnode.Attributes.GetNamedItem("value").Value.ToString)
                    Case Is = "Boolean"
                        defaultValue = Convert.ToBoolean(xnode.Attributes.GetNamedItem("value").Value.ToString)
                End Select
                Exit For
            End If
        Next

        Return defaultValue

    End Function
End Class
