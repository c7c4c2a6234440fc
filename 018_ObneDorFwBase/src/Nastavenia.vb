Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization

''' <summary>
''' Základ tried nastavení: verejné vlastnosti (čítateľné aj zapisovateľné) sa ukladajú do XML
''' súboru Subor (Uloz) a načítajú z neho späť (Nacitaj). Jednoduché hodnoty sa zapisujú ako
''' text, ostatné cez XmlSerializer ich typu. Nečitateľný súbor nastaví ChybaNacitaniaXML.
''' </summary>
Partial Public Class Nastavenia

    ''' <summary> Súbor, do ktorého sa nastavenia ukladajú. </summary>
    <XmlIgnore>
    Public Property Subor As String

    ''' <summary> True, keď sa posledné Nacitaj nepodarilo (súbor nie je platné XML týchto nastavení). </summary>
    <XmlIgnore>
    Public Property ChybaNacitaniaXML As Boolean

    Private Iterator Function Vlastnosti() As IEnumerable(Of PropertyInfo)
        For Each p In Me.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            If Not p.CanRead OrElse Not p.CanWrite OrElse p.GetIndexParameters.Length > 0 Then Continue For
            If p.GetCustomAttributes(GetType(XmlIgnoreAttribute), True).Length > 0 Then Continue For
            If p.GetGetMethod Is Nothing OrElse p.GetSetMethod Is Nothing Then Continue For
            Yield p
        Next
    End Function

    Private Shared Function JeJednoduchy(ByVal t As Type) As Boolean
        t = If(Nullable.GetUnderlyingType(t), t)
        Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse
               t Is GetType(Date) OrElse t Is GetType(Guid) OrElse t Is GetType(TimeSpan)
    End Function

    ''' <summary> Uloží nastavenia do súboru Subor (priečinok vytvorí). </summary>
    Public Overridable Sub Uloz()
        RaiseEvent PredUloz(Me)
        Dim koren As New XElement(Me.GetType.Name)
        For Each p In Vlastnosti()
            Dim hodnota As Object = p.GetValue(Me, Nothing)
            If hodnota Is Nothing Then Continue For
            If JeJednoduchy(p.PropertyType) Then
                koren.Add(New XElement(p.Name, Convert.ToString(If(TypeOf hodnota Is Date, CDate(hodnota).ToString("o"), hodnota), CultureInfo.InvariantCulture)))
            Else
                Try
                    Dim ser As New XmlSerializer(p.PropertyType)
                    Dim doc As New XDocument
                    Using w = doc.CreateWriter
                        ser.Serialize(w, hodnota)
                    End Using
                    koren.Add(New XElement(p.Name, doc.Root))
                Catch ex As InvalidOperationException
                    ' A type XmlSerializer cannot write (e.g. an interface) is not stored.
                End Try
            End If
        Next
        Dim adresar As String = Path.GetDirectoryName(Path.GetFullPath(Subor))
        Directory.CreateDirectory(adresar)
        koren.Save(Subor)
    End Sub

    ''' <summary> Načíta nastavenia zo súboru Subor; chýbajúci súbor nechá hodnoty tak, ako sú. </summary>
    Public Overridable Sub Nacitaj()
        ChybaNacitaniaXML = False
        If String.IsNullOrEmpty(Subor) OrElse Not File.Exists(Subor) Then Return
        Dim koren As XElement
        Try
            koren = XElement.Load(Subor)
        Catch ex As XmlException
            ChybaNacitaniaXML = True
            Return
        End Try
        For Each p In Vlastnosti()
            Dim prvok As XElement = koren.Element(p.Name)
            If prvok Is Nothing Then Continue For
            Try
                Dim t As Type = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                Dim hodnota As Object
                If t.IsEnum Then
                    hodnota = [Enum].Parse(t, prvok.Value)
                ElseIf t Is GetType(Guid) Then
                    hodnota = Guid.Parse(prvok.Value)
                ElseIf t Is GetType(TimeSpan) Then
                    hodnota = TimeSpan.Parse(prvok.Value, CultureInfo.InvariantCulture)
                ElseIf t Is GetType(Date) Then
                    hodnota = Date.Parse(prvok.Value, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                ElseIf JeJednoduchy(t) Then
                    hodnota = Convert.ChangeType(prvok.Value, t, CultureInfo.InvariantCulture)
                Else
                    Dim vnutro As XElement = prvok.Elements.FirstOrDefault
                    If vnutro Is Nothing Then Continue For
                    Using r = vnutro.CreateReader
                        hodnota = New XmlSerializer(p.PropertyType).Deserialize(r)
                    End Using
                End If
                p.SetValue(Me, hodnota, Nothing)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is OverflowException
                ChybaNacitaniaXML = True
            End Try
        Next
        RaiseEvent PoNacitaj(Me)
    End Sub

End Class
