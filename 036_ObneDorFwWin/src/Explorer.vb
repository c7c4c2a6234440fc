''' <summary>
''' Holds a list of ExplorerFile items, each carrying two images plus text, group and flag values,
''' and a settings class for XML serialization. ExplorerFile disposes both of its images when it is
''' disposed, and FileList adds no disposal of its own, so whoever owns the list must dispose each
''' item. ObrazkyParametre exposes public fields with starting values, which XmlSerializer writes
''' and reads under its root element.
''' </summary>
Public Class FileList
    Inherits List(Of ExplorerFile)
End Class
Public Class ExplorerFile
    Implements IDisposable

    ''' <summary>
    ''' Sets the string properties to empty, so a new instance never returns Nothing for them.
    ''' </summary>
    Public Sub New()
        Text = String.Empty
        Description = String.Empty
        Image = Nothing
        Ikonka = Nothing
        InStock = False
        JeObrazok = False
        [Group] = String.Empty
    End Sub

    Public Property Description As String
    Public Property [Group] As String
    Public Property Ikonka As Image
    Public Property Image As Image
    Public Property InStock As Boolean
    Public Property JeObrazok As Boolean
    Public Property Text As String

    Private disposedValue As Boolean

    ''' <summary>
    ''' Images are released only when disposing is True. The flag is set either way, so a second
    ''' call does nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                If Image IsNot Nothing Then Image.Dispose()
                Image = Nothing

                If Ikonka IsNot Nothing Then Ikonka.Dispose()
                Ikonka = Nothing
            End If
        End If
        disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class

''' <summary>
''' When XML is read, any field missing from the input keeps its starting value below.
''' </summary>
<Xml.Serialization.XmlRootAttribute("ObrazkyParametre", Namespace:="http://www.vendor.example", IsNullable:=False)>
Public Class ObrazkyParametre
    Public AdresarVyberu As String = ""
    Public Animacia As Short = 4
    Public EditMod As Integer = 0
    Public SizeMode As Integer = 0
    Public TextPostfixu As String = ""
    Public VybraznTypy As String = ""
    Public Zobrazenie As Short = 0
    Public Zoom As Integer = 200
    Public ZoomForm As Integer = 100
End Class
