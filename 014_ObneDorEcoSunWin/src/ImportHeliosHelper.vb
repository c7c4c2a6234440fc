Imports System.Data.SqlClient
Imports System.Xml.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

' Written in session 8 (group r8a) from its callers, FormImportHelios and FormImportHeliosParametre
' (014_ObneDorEcoSunWin/src/ObneDor/SelneRix/Win/): the connection to the Helios database (an MS SQL
' server, read through 041's DataHeliosDataContext), kept in one of the program's configuration files,
' and the import that HeliosDataImporter does.

''' <summary>
''' Where the Helios database is: the form's editors bind to these properties.
''' </summary>
Public Class ConnectionInfo
    Public Property ImportType As eImportType = eImportType.Zariadenia
    Public Property ServerName As String = String.Empty
    Public Property Database As String = String.Empty
    Public Property User As String = String.Empty
    Public Property Password As String = String.Empty

    Public ReadOnly Property ConnectionString As String
        Get
            Dim sb As New SqlConnectionStringBuilder With {.DataSource = ServerName, .InitialCatalog = Database, .UserID = User, .Password = Password}
            Return sb.ConnectionString
        End Get
    End Property
End Class

''' <summary>
''' Reads and writes the connection in a configuration file of the program's folder (the list that
''' FormSpravaKonfSuborov shows), tests it and runs the import. Errors and results go out through
''' the two events.
''' </summary>
Public Class ImportHeliosHelper
    Public Event ErrorMessage(ByVal lMessage As String)
    Public Event InfoMessage(ByVal lMessage As String)

    ''' <summary>The element of the configuration file that holds the connection.</summary>
    Private Const XmlElement As String = "ImportHelios"

    Public ReadOnly Connection As ConnectionInfo

    Public Sub New(ByVal lConnection As ConnectionInfo)
        Connection = lConnection
    End Sub

    Public Property ImportType As eImportType
        Get
            Return Connection.ImportType
        End Get
        Set(value As eImportType)
            Connection.ImportType = value
        End Set
    End Property

    Public Property ServerName As String
        Get
            Return Connection.ServerName
        End Get
        Set(value As String)
            Connection.ServerName = value
        End Set
    End Property

    Public Property Database As String
        Get
            Return Connection.Database
        End Get
        Set(value As String)
            Connection.Database = value
        End Set
    End Property

    Public Property User As String
        Get
            Return Connection.User
        End Get
        Set(value As String)
            Connection.User = value
        End Set
    End Property

    Public Property Password As String
        Get
            Return Connection.Password
        End Get
        Set(value As String)
            Connection.Password = value
        End Set
    End Property

    Private Shared Function CestaSuboru(ByVal lSubor As String) As String
        Return IO.Path.Combine(Application.StartupPath, lSubor)
    End Function

    ''' <summary>
    ''' Loads the connection kept in the chosen configuration file; a file without it leaves the
    ''' values as they are.
    ''' </summary>
    Public Sub ProcessConfigFile(ByVal lSubor As String)
        If String.IsNullOrEmpty(lSubor) Then Return
        Dim cesta As String = CestaSuboru(lSubor)
        If Not IO.File.Exists(cesta) Then Return
        Dim koren As XElement
        Try
            koren = XElement.Load(cesta)
        Catch ex As Xml.XmlException
            RaiseEvent ErrorMessage($"Konfiguračný súbor {lSubor} sa nedá načítať: {ex.Message}")
            Return
        End Try
        Dim prvok As XElement = koren.Element(XmlElement)
        If prvok Is Nothing Then Return
        Dim typ As eImportType
        If [Enum].TryParse(prvok.Element(NameOf(ImportType))?.Value, typ) Then Connection.ImportType = typ
        Connection.ServerName = If(prvok.Element(NameOf(ServerName))?.Value, String.Empty)
        Connection.Database = If(prvok.Element(NameOf(Database))?.Value, String.Empty)
        Connection.User = If(prvok.Element(NameOf(User))?.Value, String.Empty)
        Connection.Password = If(prvok.Element(NameOf(Password))?.Value, String.Empty)
    End Sub

    ''' <summary>
    ''' Writes the connection into the chosen configuration file, keeping the file's other
    ''' settings; False when the file cannot be written.
    ''' </summary>
    Public Function UpdateConfigFile(ByVal lSubor As String) As Boolean
        Dim cesta As String = CestaSuboru(lSubor)
        Try
            Dim koren As XElement = If(IO.File.Exists(cesta), XElement.Load(cesta), New XElement("Konfiguracia"))
            koren.Element(XmlElement)?.Remove()
            koren.Add(New XElement(XmlElement,
                                   New XElement(NameOf(ImportType), Connection.ImportType.ToString),
                                   New XElement(NameOf(ServerName), Connection.ServerName),
                                   New XElement(NameOf(Database), Connection.Database),
                                   New XElement(NameOf(User), Connection.User),
                                   New XElement(NameOf(Password), Connection.Password)))
            koren.Save(cesta)
            Return True
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is Xml.XmlException
            Return False
        End Try
    End Function

    ''' <summary>Opens the connection once; the server's message goes to ErrorMessage.</summary>
    Public Function TestConnection() As Boolean
        Try
            Using spojenie As New SqlConnection(Connection.ConnectionString)
                spojenie.Open()
            End Using
            Return True
        Catch ex As Exception When TypeOf ex Is SqlException OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ArgumentException
            RaiseEvent ErrorMessage($"Pripojenie na databázu {Connection.Database} ({Connection.ServerName}) zlyhalo: {ex.Message}")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Imports the equipment with its organizations, operations, contacts, persons, technicians,
    ''' activity types and dispatch from Helios into the current data environment.
    ''' </summary>
    Public Sub ImportZariadenia(ByVal lAplikaciaWin As AplikaciaWin)
        Try
            Using heliosDC As New DataHeliosDataContext(Connection.ConnectionString)
                Using uow As New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
                    AplikaciaWin.SplashInit(0, "Import z Heliosu", String.Empty, String.Empty, True, False)
                    Dim vysledok As String = New HeliosDataImporter(uow, heliosDC).Importuj()
                    AplikaciaWin.SplashClose(False)
                    RaiseEvent InfoMessage(vysledok)
                End Using
            End Using
        Catch ex As SqlException
            AplikaciaWin.SplashClose(False)
            RaiseEvent ErrorMessage($"Import z Heliosu zlyhal: {ex.Message}")
        End Try
    End Sub
End Class
