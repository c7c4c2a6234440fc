' Builds and caches the data context a web application uses to reach its accounting database
' through XPO. The constructor stores the configuration and reads AplikaciaData at once, so the
' first build runs during construction. That build settles the accounting year, registers a
' year-and-month period key, attaches a shared data layer, picks the system user and checks for
' marker files. WebObchod then finds the web-shop record by its configured code, and the price
' settings are derived from that record. The configuration, the cached context, the data layer and
' the XPO dictionary are all per-instance state, and Dispose releases them.
Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data
Imports ObneDor.FW.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString

Public Class DatoveProstredie
    Implements IDisposable
    ''' <summary>
    ''' Current configuration. GetAplikaciaData can write a resolved year back into it, so later
    ''' rebuilds reuse that year.
    ''' </summary>
    Private cs As DataConfiguration
    Private lockObject As New Object()
    Private Chyba As Boolean
    ''' <summary>
    ''' XPO dictionary carried across rebuilds: it is handed to each new context and read back after
    ''' its data layer is set.
    ''' </summary>
    Private DictionarySun As XPDictionary

    Sub New(ByVal ncs As DataConfiguration)
        InitNastaveni(ncs)
    End Sub

    ''' <summary>
    ''' Passing Nothing keeps the current configuration. A database name different from the current
    ''' one clears the cached context, so reading AplikaciaData at the end rebuilds it against the
    ''' new database.
    ''' </summary>
    Private Sub InitNastaveni(ncs As DataConfiguration)
        If ncs IsNot Nothing Then
            If cs?.Databaza <> ncs.Databaza Then
                _aplikaciaData = Nothing
            End If
            cs = ncs
        Else
        End If
        ' Read only for its side effect of building the context if none is cached.
        Dim lData = AplikaciaData
    End Sub

    Private _WebObchod As tWebObchod
    Public ReadOnly Property WebObchod As tWebObchod
        Get
            ' The lookup runs once and is then cached. If no record's Kod matches the configured
            ' code, an exception is thrown instead.
            If _WebObchod Is Nothing Then
                ' This unit of work is not disposed here; Dispose releases it later through
                ' WebObchod.Uow.
                Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
                _WebObchod = lUow.FindObject(Of tWebObchod)(CriteriaOperator.Parse("Kod=?", cs.KodWebObchod))
                If _WebObchod Is Nothing Then
                    Throw New Exception("V OASIS-e neexistuje definícia webového obchodu: " & cs.KodWebObchod)
                End If
            End If
            Return _WebObchod
        End Get
    End Property

    Public ReadOnly Property KonverziaKodovania As eKonverziaKodovania
        Get
            Return cs.KonverziaKodovania
        End Get
    End Property
    ''' <summary>
    ''' Price level taken from the web-shop record as text. For example, a level of 2 yields "2",
    ''' which CenaVypocet appends to make the setting name "CharakterCeny2".
    ''' </summary>
    Public ReadOnly Property HladinaCeny As String
        Get
            Return CInt(WebObchod.KartyExpCena).ToString
        End Get
    End Property

    Public ReadOnly Property CenaVypocet As eDphVypocet
        Get
            Dim vysledok As eDphVypocet
            Select Case CInt(AplikaciaData.Nastavenia.GlobalOasis.GetMemberValue("CharakterCeny" & Me.HladinaCeny))
                Case 10
                    vysledok = eDphVypocet.Zhora
                Case Else
                    vysledok = eDphVypocet.Zhora
            End Select
            Return vysledok
        End Get
    End Property

    Private _aplikaciaData As AplikaciaDataEcosun
    Public ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            ' The marker-file check in NacitajDaty runs only when a new context is built, not on
            ' every read.
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = GetAplikaciaData()
                NacitajDaty()
            End If
            Return _aplikaciaData
        End Get
    End Property


    Public Function GetAplikaciaData() As AplikaciaDataEcosun
        ' An empty year or "0" is replaced by a year found in the database.
        If cs.Rok.IsEmpty() Or cs.Rok = "0" Then cs.Rok = ZistiAktualnyRok()
        Dim lAplikaciaData As New AplikaciaDataEcosun(eAplikaciaTyp.EcoSunSklad, HostingEnvironment.MapPath("~"), New SpolocneAppDataEcoSun() With {.ConnectStringSun = GetConnectionString()})
        lAplikaciaData.oAplikaciaMainData = New AplikaciaMainData()
        Dim lROT As New AppRokObdobieTyp
        lROT.Aplikacia = eAplikaciaTyp.Oasis
        ' The period is the current calendar month.
        lROT.Obdobie = Now.Month
        ' Ensures HlavneRoky has an entry for the year, because the indexer on the next line
        ' requires the key to exist.
        DoplnKlucROT(cs.Rok, lAplikaciaData)
        lROT.AppRok = lAplikaciaData.ROTDict.HlavneRoky(cs.Rok)
        Dim lKluc As String
        ' Key format is year;month;application-type number, for example "Y;3;n" for year Y, month
        ' 3 and type number n. Add throws if the same key is already present in the dictionary.
        lKluc = String.Format("{0};{1};{2}", cs.Rok, Now.Month.ToString, CInt(eAplikaciaTyp.Oasis))
        lAplikaciaData.ROTDict.ROT.Add(lKluc, lROT)
        lAplikaciaData.ROT = lROT
        lAplikaciaData.SpolocneAppData.JeWebApp = True
        lAplikaciaData._DictionarySun = DictionarySun
        ' DataLayer caches its first result, so the connection string passed here only matters on
        ' the first call.
        lAplikaciaData.NastavDefaultDataLayerSun(Me.DataLayer(lAplikaciaData, Me.GetConnectionString))
        DictionarySun = lAplikaciaData._DictionarySun
        lAplikaciaData.AktualnyUzivatel = ObneDor.FW.Data.DataSpolFun.UzivatelByName("System", lAplikaciaData)
        ' Falls back to the accented user name when the unaccented one is not found.
        If lAplikaciaData.AktualnyUzivatel Is Nothing Then lAplikaciaData.AktualnyUzivatel = ObneDor.FW.Data.DataSpolFun.UzivatelByName("Systém", lAplikaciaData)
        Dim lJeInicializovany As Boolean = lAplikaciaData.Nastavenia.IsInicialized
        Return lAplikaciaData

    End Function

    Private Sub NastavAplikaciaData()
        If cs.Rok.IsEmpty() Or cs.Rok = "0" Then cs.Rok = ZistiAktualnyRok()
        _aplikaciaData = New AplikaciaDataEcosun(eAplikaciaTyp.EcoSunSklad, HostingEnvironment.MapPath("~"), New SpolocneAppDataEcoSun())
        Dim lROT As New AppRokObdobieTyp
        lROT.Aplikacia = eAplikaciaTyp.Oasis
        DoplnKlucROT(cs.Rok, _aplikaciaData)
        lROT.AppRok = _aplikaciaData.ROTDict.HlavneRoky(cs.Rok)
        Dim lKluc As String
        lKluc = String.Format("{0};{1};{2}", cs.Rok, Now.Month.ToString, CInt(eAplikaciaTyp.Oasis))
        _aplikaciaData.ROTDict.ROT.Add(lKluc, lROT)
        _aplikaciaData.ROT = lROT
        _aplikaciaData.SpolocneAppData.JeWebApp = True
        _aplikaciaData.NastavDefaultDataLayerSun(Me.DataLayer(_aplikaciaData, Me.GetConnectionString))
        _aplikaciaData.AktualnyUzivatel = ObneDor.FW.Data.DataSpolFun.UzivatelByName("System", _aplikaciaData)
        If _aplikaciaData.AktualnyUzivatel Is Nothing Then _aplikaciaData.AktualnyUzivatel = ObneDor.FW.Data.DataSpolFun.UzivatelByName("Systém", _aplikaciaData)
        Dim lJeInicializovany As Boolean = _aplikaciaData.Nastavenia.IsInicialized
    End Sub

    ''' <summary>
    ''' Uses a throwaway context with an empty year only to query the year table, and expects the
    ''' schema to exist already. It returns the year record whose trimmed name equals the current
    ''' calendar year, otherwise the previous year, and throws if neither is found.
    ''' </summary>
    Private Function ZistiAktualnyRok() As String
        Dim lVystup As String
        Dim lAplikaciaData As New AplikaciaDataEcosun(eAplikaciaTyp.Nedefinovana, New SpolocneAppDataEcoSun())
        Dim lRok As New AppRok
        lAplikaciaData.ROT = New AppRokObdobieTyp
        lAplikaciaData.ROT.AppRok = lRok
        lAplikaciaData.NastavDefaultDataLayerPreDP(Me.GetConnectionString(), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists, False)
        Dim lTmp As String
        Using lUow As New UnitOfWorkEcoSun(lAplikaciaData)
            lTmp = (From u In lUow.Query(Of tUctovnyRok)() Where u.Nazov.Trim = Now.Year.ToString Select u.Nazov).FirstOrDefault
            If lTmp.IsEmpty() Then
                lTmp = (From u In lUow.Query(Of tUctovnyRok)() Where u.Nazov.Trim = Now.AddYears(-1).Year.ToString Select u.Nazov).FirstOrDefault
                If lTmp.IsEmpty() Then
                    Throw New Exception($"Databáza neexistuje inicializovaný aktuálny (predchádzajúci) rok")
                End If
            End If
        End Using 'lUow
        lAplikaciaData.Dispose()
        lVystup = lTmp
        Return lVystup
    End Function

    ''' <summary>
    ''' Registers a missing year as 1 January through 31 December of that year. CInt throws if the
    ''' year text is not numeric.
    ''' </summary>
    Private Sub DoplnKlucROT(akyRok As String, lAplikaciaDataEcosun As AplikaciaDataEcosun)
        If Not lAplikaciaDataEcosun.ROTDict.HlavneRoky.ContainsKey(akyRok) Then
            Dim lRok As New AppRok
            lRok.Rok = akyRok
            lRok.PopisRoku = akyRok
            lRok.RokuZaciatok = New Date(CInt(akyRok), 1, 1)
            lRok.RokuKoniec = New Date(CInt(akyRok), 12, 31)
            lRok.VerziaDatRoku = 0
            lRok.BolaZmenaUzivatelov = False
            lAplikaciaDataEcosun.ROTDict.HlavneRoky.Add(akyRok, lRok)
        End If
    End Sub

    ''' <summary>
    ''' The provider name is compared case-insensitively. A port of 0 selects the overload without a
    ''' port. Any provider other than mysql or mssql throws.
    ''' </summary>
    Private Function GetConnectionString() As String
        Dim strRes As String = String.Empty
        Dim strPort As String = String.Empty
        Select Case cs.Provider.ToLower
            Case "mysql"
                If cs.Port = 0 Then
                    strRes = MySqlConnectionProvider.GetConnectionString(cs.Server, cs.Uzivatel, cs.Heslo, cs.Databaza)
                Else
                    strRes = MySqlConnectionProvider.GetConnectionString(cs.Server, cs.Port, cs.Uzivatel, cs.Heslo, cs.Databaza)
                End If
            Case "mssql"
                If cs.Port = 0 Then
                    strRes = MSSqlConnectionProvider.GetConnectionString(cs.Server, cs.Uzivatel, cs.Heslo, cs.Databaza)
                Else
                    strRes = MSSqlConnectionProvider.GetConnectionString(cs.Server, cs.Port, cs.Uzivatel, cs.Heslo, cs.Databaza)
                End If
            Case Else
                Throw New Exception("Nepodporovaný provider")
        End Select
        Return strRes
    End Function

    ''' <summary>
    ''' Typed as Object so the Thread.VolatileRead and VolatileWrite overloads for Object can be
    ''' applied to it.
    ''' </summary>
    Private _DataLayer As Object

    ''' <summary>
    ''' Uses double-checked locking, so only one layer is created per instance even with concurrent
    ''' reads. While Chyba is set, every read creates a fresh layer under the lock and then clears
    ''' the helper's error flag.
    ''' </summary>
    Public ReadOnly Property DataLayer(oAplikaciaData As ObneDor.Fw.Data.AplikaciaData, ConnectionString As String) As IDataLayer
        Get
            If Not Chyba Then
                If _DataLayer Is Nothing Then
                    SyncLock lockObject
                        If Threading.Thread.VolatileRead(_DataLayer) Is Nothing Then
                            Threading.Thread.VolatileWrite(_DataLayer, WebXpoHelper.VratNovyDataLayer(oAplikaciaData, ConnectionString))
                        End If
                    End SyncLock
                End If
            Else
                SyncLock lockObject
                    Threading.Thread.VolatileWrite(_DataLayer, WebXpoHelper.VratNovyDataLayer(oAplikaciaData, ConnectionString))
                End SyncLock
                WebXpoHelper.Chyba = False
            End If
            Return _DataLayer
        End Get
    End Property


    Public MSTech As Boolean

    Private Sub NacitajDaty()
        MSTech = NacitajDat("mstech")
    End Sub

    ''' <summary>
    ''' Returns True when a file named subor.dat exists in the application root. It relies on
    ''' HttpContext.Current, so it needs a current HTTP request.
    ''' </summary>
    Private Function NacitajDat(subor As String) As Boolean
        Dim datSubor As String = HttpContext.Current.Server.MapPath(String.Format("~\\{0}.dat", subor))
        If File.Exists(datSubor) Then
            Return True
        End If
        Return False
    End Function

    Private disposedValue As Boolean ' Zistenie nadbytočných volaní

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes repeated calls do nothing. Only the disposing path releases the web
        ' shop's unit of work, the configuration and the cached context.
        If Not Me.disposedValue Then
            If disposing Then
                WebObchod?.Uow?.Dispose()
                cs?.Dispose()
                _aplikaciaData?.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub


End Class
