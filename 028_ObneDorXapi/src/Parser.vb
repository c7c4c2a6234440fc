''' <summary>
''' Cuts the text that the exchange sends over TCP into whole XML messages. The TCP layer hands over
''' pieces of at most one buffer, with line breaks removed, so one piece may hold part of a message
''' or several messages. Each whole message is loaded and NewXMLMessage is raised; while it is being
''' handled, Type, the indexer (the root element's attributes) and ChildNodes describe that message.
''' </summary>
Public Class Parser

    Private ReadOnly _buffer As New Text.StringBuilder()
    Private _root As Xml.XmlElement

    Public Event NewXMLMessage(XML As String)

    ''' <summary>The Type attribute of the current message, Nothing when it has none.</summary>
    Public ReadOnly Property Type As String
        Get
            Return Me("Type")
        End Get
    End Property

    ''' <summary>An attribute of the current message, Nothing when it has no such attribute.</summary>
    Default Public ReadOnly Property Item(name As String) As String
        Get
            If _root Is Nothing OrElse Not _root.HasAttribute(name) Then Return Nothing
            Return _root.GetAttribute(name)
        End Get
    End Property

    Public ReadOnly Property ChildHas As Boolean
        Get
            Return _root IsNot Nothing AndAlso _root.HasChildNodes
        End Get
    End Property

    Public ReadOnly Property ChildNodes As Xml.XmlNodeList
        Get
            Return _root.ChildNodes
        End Get
    End Property

    Public Sub ParseXMLString(cData As String)
        _buffer.Append(cData)

        Do
            Dim text = _buffer.ToString()
            Dim zaciatok = text.IndexOf("<"c)
            If zaciatok < 0 Then
                _buffer.Clear()
                Return
            End If

            ' Values in attributes are escaped, so the first ">" closes the start tag.
            Dim koniecTagu = text.IndexOf(">"c, zaciatok)
            If koniecTagu < 0 Then Exit Do

            Dim koniec As Integer
            If text(koniecTagu - 1) = "/"c Then
                koniec = koniecTagu + 1
            Else
                Dim meno = text.Substring(zaciatok + 1, koniecTagu - zaciatok - 1).Split(" "c)(0)
                Dim uzatvorenie = "</" & meno & ">"
                Dim poz = text.IndexOf(uzatvorenie, koniecTagu, StringComparison.Ordinal)
                If poz < 0 Then Exit Do
                koniec = poz + uzatvorenie.Length
            End If

            Dim sprava = text.Substring(zaciatok, koniec - zaciatok)
            _buffer.Remove(0, koniec)

            Dim doc As New Xml.XmlDocument()
            Try
                doc.LoadXml(sprava)
            Catch ex As Xml.XmlException
                Trace.WriteLine($"Xapi: nečitateľná správa {sprava}: {ex.Message}")
                Continue Do
            End Try

            _root = doc.DocumentElement
            RaiseEvent NewXMLMessage(sprava)
            _root = Nothing
        Loop
    End Sub
End Class
