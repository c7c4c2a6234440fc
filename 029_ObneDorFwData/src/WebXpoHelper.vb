' Builds and caches XPO data layers for a web application. DataLayer and DataLayer2 each lazily
' create one shared layer through VratNovyDataLayer, using double-checked locking on lockObject,
' and rebuild it whenever the matching Chyba flag is set. VratNovyDataLayer reads connection
' settings from App_Data/cs.xml through NastaveniaCS and turns them into a provider-specific
' connection string. It records that string in shared state and in the AplikaciaData passed in,
' then opens the store and wraps it in a data layer over DictionarySun. A second overload skips
' the settings file and takes a connection string directly.
Imports DevExpress.Xpo
Imports System.Web
Imports DevExpress.Xpo.DB
Imports System.Web.Hosting
Imports System.Threading
Imports System.Reflection
Public Class WebXpoHelper

  Private Shared _ConnectionString As String
  ''' <summary>
  ''' Typed Object so the Object overloads of Thread.VolatileRead and VolatileWrite can be used;
  ''' each holds one IDataLayer once built.
  ''' </summary>
  Private Shared _DataLayer, _DataLayer2 As Object
  ''' <summary>
  ''' Overwritten each time the settings-file VratNovyDataLayer runs; the connection-string overload
  ''' uses a local of the same name instead.
  ''' </summary>
  Public Shared store As IDataStore
  Private Shared lockObject As New Object() ' A private object used for synchronization.
  ''' <summary>
  ''' Setting it True makes the next DataLayer2 read rebuild the layer and then clear the flag.
  ''' </summary>
  Public Shared Property Chyba2 As Boolean = False 'Kvoli tomu ze Form.hunprilojenie_Xpo  boli viackrat volane naraz, niekedy je object v nedefinoavhom stave
  ''' <summary>
  ''' Same role for both DataLayer overloads, which share _DataLayer.
  ''' </summary>
  Public Shared Property Chyba As Boolean = False
  'vracia connectionstring pre aktualnu database
  Public Shared ReadOnly Property ConnectionString As String
    Get
      Return _ConnectionString
    End Get
  End Property

  ''' <summary>
  ''' Updated on every settings-file rebuild before the provider is checked, so it holds the
  ''' database name of the last attempt even if that attempt throws.
  ''' </summary>
  Private Shared _nazovDatabazy As String = String.Empty
  Public Shared ReadOnly Property NazovDatabazy As String
    Get
      Return _nazovDatabazy
    End Get
  End Property


  'pripojenia k databaze - vzdy pouzivam DbContext2 !!!
  Public Shared ReadOnly Property DataLayer2(oAplikaciaData As AplikaciaData) As IDataLayer
    Get
      ' Unlocked Nothing check first, then a recheck inside the lock, so concurrent first callers
      ' create only one layer.
      If Chyba2 = False Then
        If _DataLayer2 Is Nothing Then
          SyncLock lockObject
            If Thread.VolatileRead(_DataLayer2) Is Nothing Then
              Thread.VolatileWrite(_DataLayer2, VratNovyDataLayer(oAplikaciaData))
            End If
          End SyncLock
        End If
      Else
        ' When flagged, the current layer is replaced unconditionally under the lock; the flag is
        ' cleared afterwards, outside the lock.
        SyncLock lockObject
          Thread.VolatileWrite(_DataLayer2, VratNovyDataLayer(oAplikaciaData))
        End SyncLock
        Chyba2 = False
      End If
      Return CType(_DataLayer2, IDataLayer)
    End Get
  End Property

  'pripojenia k databaze - neprepsat App._DaraLayer tymto !!!
  Public Overloads Shared ReadOnly Property DataLayer(oAplikaciaData As AplikaciaData) As IDataLayer
    Get
      If Chyba = False Then
        If _DataLayer Is Nothing Then
          SyncLock lockObject
            If Thread.VolatileRead(_DataLayer) Is Nothing Then
              Thread.VolatileWrite(_DataLayer, VratNovyDataLayer(oAplikaciaData))
            End If
          End SyncLock
        End If
      Else
        SyncLock lockObject
          Thread.VolatileWrite(_DataLayer, VratNovyDataLayer(oAplikaciaData))
        End SyncLock
        Chyba = False

      End If
      Return CType(_DataLayer, IDataLayer)
    End Get
  End Property

  ''' <summary>
  ''' Shares _DataLayer with the other overload, so whichever overload builds first decides the
  ''' layer, and the given ConnectionString is ignored afterwards until Chyba is set.
  ''' </summary>
  Public Overloads Shared ReadOnly Property DataLayer(oAplikaciaData As AplikaciaData, ConnectionString As String) As IDataLayer
    Get
      If Chyba = False Then
        If _DataLayer Is Nothing Then
          SyncLock lockObject
            If Thread.VolatileRead(_DataLayer) Is Nothing Then
              Thread.VolatileWrite(_DataLayer, VratNovyDataLayer(oAplikaciaData, ConnectionString))
            End If
          End SyncLock
        End If
      Else
        SyncLock lockObject
          Thread.VolatileWrite(_DataLayer, VratNovyDataLayer(oAplikaciaData, ConnectionString))
        End SyncLock
        Chyba = False
      End If
      Return CType(_DataLayer, IDataLayer)
    End Get
  End Property

  Public Shared ReadOnly Property AppDataPath As String
    Get
      Dim sCesta As String
      ' Outside a request, for example in tests, there is no HttpContext, so the hosting
      ' environment maps the path instead.
      If HttpContext.Current Is Nothing Then
        sCesta = HostingEnvironment.MapPath("~/App_Data")
      Else
        sCesta = HttpContext.Current.Server.MapPath("~/App_Data")
      End If

      Return sCesta
    End Get
  End Property

  'vyvaori novy DataLayer
  Private Shared Function VratNovyDataLayer(oAplikaciaData As AplikaciaData) As IDataLayerSun
    ' If cs.xml does not exist yet, Uloz writes the current NastaveniaCS values to it first, so a
    ' first run persists the initial values and Nacitaj reads them back.
    Dim oNastavenia As NastaveniaCS = New NastaveniaCS()
    Dim ErrorString As String = String.Empty
    Dim DictionarySun As DevExpress.Xpo.Metadata.XPDictionary
    'nacitam subor ../App_data/cs.xml do ktoreho si zapisem parametre database
    If HttpContext.Current Is Nothing Then
      oNastavenia.Subor = HostingEnvironment.MapPath("~/App_Data/cs.xml") 'toto pouzivam ked robim testy
    Else
      oNastavenia.Subor = HttpContext.Current.Server.MapPath("~/App_Data/cs.xml")
    End If
    If Not My.Computer.FileSystem.FileExists(oNastavenia.Subor) Then
      oNastavenia.Uloz()
    End If
    oNastavenia.Nacitaj()
    XpoDefault.Session = Nothing

    'tuto hodnotu nastavujem je DataLayer pri poslednom pripojeni
    _nazovDatabazy = oNastavenia.Databaza

    'Vytvorim connection string a datalayer
    Select Case oNastavenia.Provider.ToLower
      Case "mysql"
        ' Port 0 selects the overload without a port; for example, Port 3307 selects the overload
        ' that passes it.
        If oNastavenia.Port = 0 Then
          _ConnectionString = MySqlConnectionProvider.GetConnectionString(oNastavenia.Server, oNastavenia.Uzivatel, oNastavenia.Heslo, oNastavenia.Databaza)
        Else
          _ConnectionString = MySqlConnectionProvider.GetConnectionString(oNastavenia.Server, oNastavenia.Port, oNastavenia.Uzivatel, oNastavenia.Heslo, oNastavenia.Databaza)
        End If
      Case "mssql"
        If oNastavenia.Port = 0 Then
          _ConnectionString = MSSqlConnectionProvider.GetConnectionString(oNastavenia.Server, oNastavenia.Uzivatel, oNastavenia.Heslo, oNastavenia.Databaza)
        Else
          _ConnectionString = MSSqlConnectionProvider.GetConnectionString(oNastavenia.Server, oNastavenia.Port, oNastavenia.Uzivatel, oNastavenia.Heslo, oNastavenia.Databaza)
        End If
      Case "mssqlce"
        ' This provider and firebirdembed resolve the database name as a file under App_Data.
        _ConnectionString = MSSqlCEConnectionProvider.GetConnectionString(HttpContext.Current.Server.MapPath("~/App_Data/" & oNastavenia.Databaza), oNastavenia.Heslo)
      Case "firebirdembed"
        _ConnectionString = FirebirdConnectionProvider.GetConnectionString(
          oNastavenia.Server,
          oNastavenia.Uzivatel,
          oNastavenia.Heslo,
          HttpContext.Current.Server.MapPath("~/App_Data/" & oNastavenia.Databaza),
          FirebirdServerType.Embedded, "None"
                                  )
      Case "firebird"
        _ConnectionString = FirebirdConnectionProvider.GetConnectionString(
          oNastavenia.Server,
          oNastavenia.Uzivatel,
          oNastavenia.Heslo,
          oNastavenia.Databaza,
          FirebirdServerType.Server, "None"
                                 )
      ' The provider is compared lower-cased, so MySQL and mysql both match; anything else throws
      ' before the connection string or the AplikaciaData are changed.
      Case Else
        Throw New Exception(My.Resources.Zlý_Web_DB_provider)
    End Select
    ' Publishes the new connection string to the shared app data and replaces AplikaciaMainData
    ' with a fresh instance.
    oAplikaciaData.SpolocneAppData.JeWebApp = True
    oAplikaciaData.SpolocneAppData.ConnectStringSun = ConnectionString
    oAplikaciaData.oAplikaciaMainData = New AplikaciaMainData()

    DictionarySun = oAplikaciaData.DictionarySun
    If oAplikaciaData.ROT IsNot Nothing Then
      oAplikaciaData.DoplnDictSun()
    End If

    Dim dataLayer As IDataLayerSun = Nothing
    Try
      If oNastavenia.SchemaAlreadyExists = True Then
        store = XpoDefault.GetConnectionProvider(ConnectionString, AutoCreateOption.SchemaAlreadyExists)
      Else
        store = XpoDefault.GetConnectionProvider(ConnectionString, AutoCreateOption.DatabaseAndSchema)
      End If

    Catch ex As Exception
      ' Any failure opening the store becomes one exception whose message names the database,
      ' server and provider.
      ErrorString = String.Format(My.Resources.Nie_je_možné_pripojenie_na_dat, oNastavenia.Databaza, oNastavenia.Server, oNastavenia.Provider)

    End Try
    If Not String.IsNullOrEmpty(ErrorString) Then
      Throw New Exception(ErrorString)
    End If
    ' Collects class metadata from the assembly that contains tUzivatel into DictionarySun before
    ' the layer is created over it.
    DictionarySun.GetDataStoreSchema(New Assembly() {GetType(tUzivatel).Assembly})
    ' An existing schema gets a ThreadSafeDataLayerSun; when database and schema are to be
    ' created, a SimpleDataLayerSun is used instead.
    If oNastavenia.SchemaAlreadyExists = True Then
      dataLayer = New ThreadSafeDataLayerSun(DictionarySun, store)
    Else
      dataLayer = New SimpleDataLayerSun(DictionarySun, store)
    End If
    Return dataLayer
  End Function

  ''' <summary>
  ''' Same build as the settings-file version but from a caller-given connection string; it leaves
  ''' ConnectionString, NazovDatabazy, the shared store and AplikaciaMainData untouched.
  ''' </summary>
  Public Shared Function VratNovyDataLayer(oAplikaciaData As AplikaciaData, ConnectionString As String) As IDataLayerSun
    ' This instance is never loaded from cs.xml, so SchemaAlreadyExists keeps its initial True and
    ' the SchemaAlreadyExists branches are the ones taken.
    Dim oNastavenia As NastaveniaCS = New NastaveniaCS()
    Dim ErrorString As String = String.Empty

    oAplikaciaData.SpolocneAppData.JeWebApp = True
    Dim DictionarySun As DevExpress.Xpo.Metadata.XPDictionary = oAplikaciaData.DictionarySun
    If oAplikaciaData.ROT IsNot Nothing Then
      oAplikaciaData.DoplnDictSun()
    End If

    Dim store As IDataStore = Nothing
    Dim dataLayer As IDataLayerSun = Nothing
    Try
      If oNastavenia.SchemaAlreadyExists = True Then
        store = XpoDefault.GetConnectionProvider(ConnectionString, AutoCreateOption.SchemaAlreadyExists)
      Else
        store = XpoDefault.GetConnectionProvider(ConnectionString, AutoCreateOption.DatabaseAndSchema)
      End If

    Catch ex As Exception
      ' The message carries the full connection string that was passed in.
      ErrorString = "Nie je možné vytvoriť pripojenie: " & ConnectionString
    End Try
    If Not String.IsNullOrEmpty(ErrorString) Then
      Throw New Exception(ErrorString)
    End If
    DictionarySun.GetDataStoreSchema(New Assembly() {GetType(tUzivatel).Assembly})

    If oNastavenia.SchemaAlreadyExists = True Then
      dataLayer = New ThreadSafeDataLayerSun(DictionarySun, store)
    Else
      dataLayer = New SimpleDataLayerSun(DictionarySun, store)
    End If

    Return dataLayer
  End Function

End Class
