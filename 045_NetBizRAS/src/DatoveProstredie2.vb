' Builds and caches the data context that a web shop application works against, on top of XPO. The
' constructor stores a DataConfiguration and immediately reads AplikaciaData, so the first read
' builds the context: it picks a year, registers a year and period entry, attaches a data layer
' and selects the system user. The connection string is rebuilt from the configuration on each
' call, while the data layer is created once under a lock and then shared, including by per-year
' clones from DajAplikaciaDataRok. WebObchod is looked up lazily by its configured code, and
' Dispose releases the configuration and the context.
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
imports ObneDor.EcoSun.Data.Fenrevel
imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.Web.Hosting
Imports System.Threading
Imports System.Web
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering


Public Class DatoveProstredie2 : Implements IDisposable

    ''' <summary>
    ''' Active configuration, replaced only in InitNastaveni; it supplies the connection settings,
    ''' the year and the shop code.
    ''' </summary>
    Dim cs As DataConfiguration

    ''' <summary>
    ''' Guards creation of _DataLayer so that concurrent requests build only one layer.
    ''' </summary>
    Dim lockObject As New Object
    Dim Chyba As Boolean
    ''' <summary>
    ''' Set by NacitajDaty from the presence of marker files in the site root.
    ''' </summary>
    Public Miverio As Boolean
    Public Belrelin As Boolean


    Private _WebObchod As tWebObchod
    Public ReadOnly Property WebObchod As tWebObchod
        Get
            ' The lookup runs once and the result is cached; the unit of work opened here is not
            ' disposed in this getter, and Dispose later disposes WebObchod.Uow.
            If _WebObchod Is Nothing Then
                With New UnitOfWorkEcoSun(AplikaciaData)
                    _WebObchod = .FindObject(Of tWebObchod)(CriteriaOperator.Parse("Kod=?", cs.KodWebObchod))
                    If _WebObchod Is Nothing Then
                        Throw New Exception("V OASIS-e neexistuje definícia webového obchodu: " & cs.KodWebObchod)
                    End If
                End With
            End If
            Return _WebObchod
        End Get
    End Property

    Public ReadOnly Property KonverziaKodovania As eKonverziaKodovania
        Get
            Return cs.KonverziaKodovania
        End Get
    End Property

    Public ReadOnly Property ZakladnaHladina As eCenoveHladiny
        Get
            Return WebObchod.KartyExpCena
        End Get
    End Property

    Public ReadOnly Property CestaPreObrazky As String
        Get
        End Get
    End Property

    Public ReadOnly Property CestaPrePDF As String
        Get
        End Get
    End Property


    Public ReadOnly Property HladinaCeny As String
        Get
            ' The price-level enum goes through its integer, so a level with value 2 yields "2"
            ' rather than its name.
            Return CInt(WebObchod.KartyExpCena).ToString
        End Get
    End Property

    Public ReadOnly Property CenaVypocet As Object = eDphVypocet.ZlavaZvysenieCastka

    Dim _aplikaciaData As AplikaciaDataEcosun
    Public ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                NastavAplikaciaData()
            End If
            Return _aplikaciaData
        End Get
    End Property

    Sub New(ncs As DataConfiguration)
        InitNastaveni(ncs)
    End Sub

    Private Sub InitNastaveni(ncs As DataConfiguration)
        If ncs IsNot Nothing Then
            ' When the database name differs from the previous configuration, the cached context
            ' is dropped so the next AplikaciaData read rebuilds it against the new database.
            If cs?.Databaza <> ncs.Databaza Then
                ' ak DB nesedí s minulým nastavením, resetneme aplikačné dáta
                _aplikaciaData = Nothing
            End If
            cs = ncs
        Else

        End If

        ' Reading the property forces the context to be built now, so configuration or database
        ' errors surface in the constructor.
        Dim oads = AplikaciaData     ' Testovaci rok kvoli init-dat
    End Sub

    Private Sub NastavAplikaciaData()
        ' An empty or "0" year means the year is taken from the database instead.
        If cs.Rok.IsEmpty Or cs.Rok = "0" Then
            ' nastav aktualny Rok
            cs.Rok = ZistiAktualnyRok()
        End If

        ' Init aplikacne data read-only
        Dim ServerMapPath As String = HostingEnvironment.MapPath("~")
        _aplikaciaData = New AplikaciaDataEcosun(eAplikaciaTyp.NetBizRASWeb, ServerMapPath, New SpolocneAppDataEcoSun With {.ConnectStringSun = GetConnectionString})

        _aplikaciaData.oAplikaciaMainData = New AplikaciaMainData()

        ' nastav ROT
        Dim oROT As New AppRokObdobieTyp With {.Aplikacia = eAplikaciaTyp.NetBizRAS}
        ' Ensures HlavneRoky has an entry for the year before the lookup on the next line indexes
        ' it.
        DoplnKlucROT(cs.Rok, _aplikaciaData)
        oROT.AppRok = _aplikaciaData.ROTDict.HlavneRoky(cs.Rok)
        ' The key joins year, current month and application type; for month 3 it is the year
        ' followed by ";3;NetBizRAS".
        Dim Kluc As String = String.Format("{0};{1};{2}", cs.Rok, Now.Month.ToString, eAplikaciaTyp.NetBizRAS)
        _aplikaciaData.ROTDict.ROT.Add(Kluc, oROT)
        _aplikaciaData.ROT = oROT

        ' nastav default data layer
        _aplikaciaData.SpolocneAppData.JeWebApp = True
        ' JeWebApp is set first, and the layer comes from the shared DataLayer property, so every
        ' context built by this instance uses the same layer.
        _aplikaciaData.NastavDefaultDataLayerSun(DataLayer(_aplikaciaData, GetConnectionString()))
        ' The system user is searched first without and then with the accented spelling.
        _aplikaciaData.AktualnyUzivatel = DataSpolFun.UzivatelByName("System", _aplikaciaData)
        If _aplikaciaData.AktualnyUzivatel Is Nothing Then
            _aplikaciaData.AktualnyUzivatel = DataSpolFun.UzivatelByName("Systém", _aplikaciaData)
        End If

        ' case: WebApp first time
        Dim bolData = _aplikaciaData.Nastavenia.IsInicialized  ' init data in Data layer

        ' nastav ostatne data
        NacitajDaty()

    End Sub

    Private Sub NacitajDaty()
        Miverio = NacitajDat("miverio")
        Belrelin = NacitajDat("belrelin")
    End Sub

    ''' <summary>
    ''' Only checks whether ~/name.dat exists under the site root; the file's content is never read.
    ''' </summary>
    Private Function NacitajDat(subor As String) As Boolean
        If My.Computer.FileSystem.FileExists(HostingEnvironment.MapPath($"~/{subor}.dat")) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clones the given context and repoints the clone at another year; because DataLayer is
    ''' already cached, the clone gets the same layer as the main context.
    ''' </summary>
    Friend Function DajAplikaciaDataRok(rok As String, lAplikaciaData As AplikaciaDataEcosun) As AplikaciaDataEcosun
        Dim oAplikaciaDataRok As AplikaciaData = CType(lAplikaciaData.Clone, AplikaciaData)

        ' nastav ROT
        Dim oROT As New AppRokObdobieTyp With {.Aplikacia = eAplikaciaTyp.NetBizRAS}
        DoplnKlucROT(rok, oAplikaciaDataRok)
        oROT.AppRok = _aplikaciaData.ROTDict.HlavneRoky(rok)
        Dim Kluc As String = String.Format("{0};{1};{2}", rok, Now.Month.ToString, eAplikaciaTyp.NetBizRAS)
        ' Guarded so that an existing entry with the same year and month key is kept and Add does
        ' not fail on a duplicate.
        If Not oAplikaciaDataRok.ROTDict.ROT.ContainsKey(Kluc) Then
            oAplikaciaDataRok.ROTDict.ROT.Add(Kluc, oROT)
        End If
        oAplikaciaDataRok.ROT = oROT


        oAplikaciaDataRok.ClonovaneApp = True   ' DB
        oAplikaciaDataRok.NastavDefaultDataLayerSun(DataLayer(oAplikaciaDataRok, GetConnectionString()))

        Dim bolData = _aplikaciaData.Nastavenia.IsInicialized  ' init data in Data layer


        Return oAplikaciaDataRok
    End Function


    ''' <summary>
    ''' Uses a throwaway context with an empty AppRok and a layer that expects the schema to exist,
    ''' only to query the accounting years; it is disposed once the year is found.
    ''' </summary>
    Private Function ZistiAktualnyRok() As String
        Dim tmpApp As New AplikaciaDataEcosun(0, New SpolocneAppDataEcoSun With {.ConnectStringSun = GetConnectionString})
        tmpApp.oAplikaciaMainData = New AplikaciaMainData()
        Dim tmpRok As New AppRok()
        tmpApp.ROT = New AppRokObdobieTyp
        tmpApp.ROT.AppRok = tmpRok
        tmpApp.NastavDefaultDataLayerPreDP(GetConnectionString(), AutoCreateOption.SchemaAlreadyExists, False)

        Dim Rok As String
        ' a) prvý (najnovší) rok , ktorý je inicializovný 
        Using oUow As New UnitOfWorkEcoSun(tmpApp)
            ' Names are trimmed before comparison, so a stored " 2025 " still matches the current
            ' year string; the previous year is tried next, and if neither exists an exception is
            ' thrown.
            Rok = (From u In oUow.Query(Of tUctovnyRok) Where u.Nazov.Trim = Now.Year.ToString Select u.Nazov).FirstOrDefault
            If Rok.IsEmpty Then
                ' b) rok - 1 ( minuly rok)
                Rok = (From u In oUow.Query(Of tUctovnyRok) Where u.Nazov.Trim = Now.AddYears(-1).Year.ToString Select u.Nazov).FirstOrDefault
                If Rok.IsEmpty Then
                    Throw New Exception($"Databáza neexistuje inicializovaný aktuálny (predchádzajúci) rok")
                End If
            End If
        End Using

        tmpApp.Dispose()
        Return Rok
    End Function


    ''' <summary>
    ''' Adds a calendar-year entry from 1 January to 31 December when the year is missing; CInt
    ''' throws for a non-numeric year.
    ''' </summary>
    Private Sub DoplnKlucROT(akyRok As String, lAplikaciaDataEcosun As AplikaciaDataEcosun)
        If Not lAplikaciaDataEcosun.ROTDict.HlavneRoky.ContainsKey(akyRok) Then
            Dim oRok As New AppRok
            oRok.Rok = akyRok
            oRok.PopisRoku = akyRok
            oRok.RokuZaciatok = New Date(CInt(akyRok), 1, 1)
            oRok.RokuKoniec = New Date(CInt(akyRok), 12, 31)
            oRok.VerziaDatRoku = K.VerziaDatRoku.ERP
            oRok.BolaZmenaUzivatelov = False
            lAplikaciaDataEcosun.ROTDict.HlavneRoky.Add(akyRok, oRok)
        End If

    End Sub

    ''' <summary>
    ''' The provider name is matched case-insensitively, and only "mysql" and "mssql" are accepted;
    ''' a port of 0 selects the overload without a port, so the provider's default port applies.
    ''' </summary>
    Private Function GetConnectionString() As String
        Dim ConnectionString As String = String.Empty
        Dim Databaza As String = String.Empty
        Select Case cs.Provider.ToLower
            Case "mysql"
                If cs.Port = 0 Then
                    ConnectionString = MySqlConnectionProvider.GetConnectionString(cs.Server, cs.Uzivatel, cs.Heslo, cs.Databaza)
                Else
                    ConnectionString = MySqlConnectionProvider.GetConnectionString(cs.Server, cs.Port, cs.Uzivatel, cs.Heslo, cs.Databaza)
                End If
            Case "mssql"
                If cs.Port = 0 Then
                    ConnectionString = MSSqlConnectionProvider.GetConnectionString(cs.Server, cs.Uzivatel, cs.Heslo, cs.Databaza)
                Else
                    ConnectionString = MSSqlConnectionProvider.GetConnectionString(cs.Server, cs.Port, cs.Uzivatel, cs.Heslo, cs.Databaza)
                End If
            Case Else
                Throw New Exception("Nepodporovaný provider")
        End Select
        Return ConnectionString
    End Function


    Dim _DataLayer As Object
    ''' <summary>
    ''' Double-checked locking: the arguments are used only when a layer is built, so once one
    ''' exists, every call returns it whatever context or connection string is passed.
    ''' </summary>
    Default Public ReadOnly Property DataLayer(oAplikaciaData As AplikaciaData, ConnectionString As String) As IDataLayer
        Get
            If Not Chyba Then
                If _DataLayer Is Nothing Then
                    SyncLock lockObject

                        If Thread.VolatileRead(_DataLayer) Is Nothing Then
                            Thread.VolatileWrite(_DataLayer, WebXpoHelper.VratNovyDataLayer(oAplikaciaData, ConnectionString))
                        End If

                    End SyncLock
                End If



            Else
                SyncLock lockObject
                    ' While Chyba is set, every read builds a fresh layer and clears
                    ' WebXpoHelper.Chyba.
                    Thread.VolatileWrite(_DataLayer, WebXpoHelper.VratNovyDataLayer(oAplikaciaData, ConnectionString))
                End SyncLock
                WebXpoHelper.Chyba = False

            End If

            Return _DataLayer

        End Get

    End Property  ' vypozica sa z pola

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Owned objects are released only on the first call; later calls do nothing because
        ' disposedValue is already set.
        If Not Me.disposedValue Then
            If disposing Then
                ' Reading WebObchod here runs its lazy lookup if it has not happened yet.
                WebObchod?.Uow?.Dispose()
                cs?.Dispose()
                _aplikaciaData?.Dispose()

            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region


End Class
