' Builds and caches the EcoSun application data for a web host from a DataConfiguration. The
' constructor stores the configuration and forces the lazy AplikaciaData build: it resolves the
' accounting year, registers a year/period entry, attaches the cached XPO data layer through the
' default DataLayer property, finds the system user and reads the feature switch files. Other
' members hand out paths, price settings and the configured web shop from that data, or derive
' per-year copies and units of work. Dispose releases the web shop's unit of work, the
' configuration and the application data.
Imports System.IO
Imports System.Threading
Imports System.Web
Imports System.Web.Hosting
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class DatoveProstredie
    Implements IDisposable

    ''' <summary>
    ''' Active configuration; every connection string, path and year below is read from it, and
    ''' GetAplikaciaData may write a resolved year back into its Rok.
    ''' </summary>
    Dim cs As DataConfiguration
    Private lockObject As New Object
    ''' <summary>
    ''' When True, each read of DataLayer builds a new layer instead of returning the cached one.
    ''' </summary>
    Private Chyba As Boolean

    ''' <summary>
    ''' Feature switches filled by NacitajDaty; each is True when the matching "&lt;name&gt;.dat"
    ''' file exists in the site root.
    ''' </summary>
    Public DataID As String
    Public Miverio As Boolean
    Public Drarolin As Boolean
    Public Belrelin As Boolean
    Public Liberty As Boolean
    Public Tortatix As Boolean
    Public Roofing As Boolean
    Public MelreZo As Boolean
    Public Dranoto As Boolean
    Public Baz As Boolean
    Public Evmevia As Boolean
    Public Galnerel As Boolean
    Public Prevadzka As Boolean
    Public Quatavia As Boolean
    Public Tormero As Boolean
    Public Telbevel As Boolean
    Public Selrinix As Boolean
    Public LogujRychlost As Boolean
    Public Toth As Boolean
    Public Abse As Boolean
    Public Kts As Boolean
    Public Lubica As Boolean
    Public Samtek As Boolean
    ''' <summary>
    ''' XPO dictionary kept between builds: GetAplikaciaData hands it to each new application data
    ''' and takes it back after the data layer is set.
    ''' </summary>
    Private DictionarySun As DevExpress.Xpo.Metadata.XPDictionary

    Public Sub New(ByVal ncs As DataConfiguration, ByVal id As String)
        InitNastaveni(ncs)
        Me.DataID = id
    End Sub
    ''' <summary>
    ''' A Nothing argument keeps the current configuration. A configuration for a different database
    ''' drops the cached application data so that it is rebuilt against the new one. Reading the
    ''' property at the end forces that build, so constructing the object already touches the
    ''' database.
    ''' </summary>
    Private Sub InitNastaveni(ncs As DataConfiguration)
        If ncs IsNot Nothing Then
            If cs?.Databaza <> ncs.Databaza Then
                _aplikaciaData = Nothing
            End If
            cs = ncs
        End If

        Dim tmpAplikacia = AplikaciaData
    End Sub
    Private _WebObchod As tWebObchod
    ''' <summary>
    ''' Loaded once, through its own unit of work, by matching Kod against the configured web shop
    ''' code; a missing definition throws. The unit of work stays open with the object and is
    ''' disposed in Dispose.
    ''' </summary>
    Public ReadOnly Property WebObchod As tWebObchod
        Get
            If (_WebObchod Is Nothing) Then
                Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
                _WebObchod = uow.FindObject(Of tWebObchod)(
                    CriteriaOperator.Parse("Kod=?", cs.KodWebObchod))
                If (_WebObchod Is Nothing) Then
                    Throw New Exception("V OASIS-e neexistuje definícia webového obchodu: " & cs.KodWebObchod)
                End If
            End If
            Return _WebObchod
        End Get
    End Property
    Public ReadOnly Property ZakladnaHladina As eCenoveHladiny
        Get
            Return WebObchod.KartyExpCena
        End Get
    End Property

    Public ReadOnly Property CestaPreObrazky As String
        Get
            Return cs.CestaPreObrazky
        End Get
    End Property
    Public ReadOnly Property CestaPrePDF As String
        Get
            Return cs.CestaPrePdfSubory
        End Get
    End Property
    Public ReadOnly Property MapovanySietovyDisk As String
        Get
            Return cs.MapovanySietovyDisk
        End Get
    End Property
    Public ReadOnly Property UncPreMapovanySietovyDisk As String
        Get
            Return cs.UncPreMapovanySietovyDisk
        End Get
    End Property
    Public ReadOnly Property KonverziaKodovania As eKonverziaKodovania
        Get
            Return cs.KonverziaKodovania
        End Get
    End Property
    Public ReadOnly Property ApiAuthenticationToken As String
        Get
            Return cs.ApiAuthenticationToken
        End Get
    End Property
    ''' <summary>
    ''' Only when both the mapped drive and its UNC path are configured, the path is lowercased and
    ''' the drive part replaced, e.g. "X:\Obr\A.jpg" with "X:" and "\\server\share" gives
    ''' "\\server\share\obr\a.jpg". Otherwise the path is returned unchanged, case included.
    ''' </summary>
    Friend Function DajCestu(cesta As String) As String
        If cs.MapovanySietovyDisk.IsNotEmpty Then
            If cs.UncPreMapovanySietovyDisk.IsNotEmpty Then
                Dim rv As String = cesta.ToLower.Replace(MapovanySietovyDisk.ToLower, UncPreMapovanySietovyDisk.ToLower)
                Return rv
            End If
        End If
        Return cesta
    End Function

    Public ReadOnly Property HladinaCeny As String
        Get
            ' Numeric value of the web shop's price level enum, as text.
            Return CInt(WebObchod.KartyExpCena).ToString
        End Get
    End Property

    Public ReadOnly Property CenaVypocet As Object = eDphVypocet.Zhora

    Private _aplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' The field is assigned before NacitajDaty runs, because NacitajDaty reads this property
    ''' again; without that order the getter would recurse.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = GetAplikaciaData()
                NacitajDaty()
            End If
            Return _aplikaciaData
        End Get
    End Property
    Public Function GetAplikaciaData() As AplikaciaDataEcosun
        ' An empty year or "0" means the year is taken from the database, and it is stored back
        ' into the configuration for later builds.
        If (cs.Rok.IsEmpty Or cs.Rok = "0") Then cs.Rok = ZistiAktualnyRok()
        Dim lproAplikaciaData As AplikaciaDataEcosun = Nothing
        lproAplikaciaData = New AplikaciaDataEcosun(eAplikaciaTyp.Web, HostingEnvironment.MapPath("~"), New SpolocneAppDataEcoSun With {.ConnectStringSun = GetConnectionString()})
        lproAplikaciaData.oAplikaciaMainData = New AplikaciaMainData
        Dim ROT As New AppRokObdobieTyp
        ROT.Aplikacia = eAplikaciaTyp.Administrativa
        DoplnKlucROT(cs.Rok, lproAplikaciaData)   '' pridaj rok 
        ROT.AppRok = lproAplikaciaData.ROTDict.HlavneRoky(cs.Rok)
        ' Period key is year, current month and the numeric application type joined by ";", e.g.
        ' Rok, month 3 and the type value give "Rok;3;<type>". Add throws on a duplicate key,
        ' which cannot happen on this freshly created object.
        Dim key As String = $"{cs.Rok};{Now.Month.ToString};{CInt(eAplikaciaTyp.Administrativa)}"
        ROT.Obdobie = Now.Month
        lproAplikaciaData.ROTDict.ROT.Add(key, ROT)  ''pridaj obdobie	
        lproAplikaciaData.ROT = ROT
        lproAplikaciaData.SpolocneAppData.JeWebApp = True
        lproAplikaciaData._DictionarySun = DictionarySun

        ' Me(...) calls the default DataLayer property, so this object gets the layer cached
        ' there.
        lproAplikaciaData.NastavDefaultDataLayerSun(Me(lproAplikaciaData, GetConnectionString))

        DictionarySun = lproAplikaciaData._DictionarySun

        ' Falls back to the accented login name when no "System" user exists; the user can stay
        ' Nothing if neither is found.
        lproAplikaciaData.AktualnyUzivatel = UzivatelByLogin("System", lproAplikaciaData)
        If lproAplikaciaData.AktualnyUzivatel Is Nothing Then lproAplikaciaData.AktualnyUzivatel = UzivatelByLogin("Systém", lproAplikaciaData)

        Dim pokus = lproAplikaciaData.Nastavenia.IsInicialized
        Return lproAplikaciaData
    End Function

    ''' <summary>
    ''' A switch is on when a file named "&lt;name&gt;.dat" exists in the site root. This needs
    ''' HttpContext.Current, so it only works inside a request. Miverio, Evmevia, Pelvino and
    ''' Quatavia are also copied to the shared application data.
    ''' </summary>
    Private Sub NacitajDaty()
        Miverio = NacitajDat("miverio")
        Evmevia = NacitajDat("evmevia")
        Galnerel = NacitajDat("galnerel")

        Drarolin = NacitajDat("drarolin")
        AplikaciaData.SpolocneAppDataEcoSun.Miverio = Miverio
        AplikaciaData.SpolocneAppDataEcoSun.Evmevia = Evmevia

        Belrelin = NacitajDat("belrelin")
        Liberty = NacitajDat("liberty")
        Tortatix = NacitajDat("tortatix")

        Roofing = NacitajDat("roofing")
        MelreZo = NacitajDat("melrezo")
        Dranoto = NacitajDat("dranoto")
        Baz = NacitajDat("baz")
        Prevadzka = NacitajDat("prevadzka")
        AplikaciaData.SpolocneAppDataEcoSun.Pelvino = NacitajDat("pelvino")
        NacitajDat(AplikaciaData.SpolocneAppDataEcoSun.Quatavia, Quatavia, "quatavia")
        Tormero = NacitajDat("tormero")
        Telbevel = NacitajDat("telbevel")
        Selrinix = NacitajDat("selrinix")
        LogujRychlost = NacitajDat("logujrychlost")
        Toth = NacitajDat("toth")
        Abse = NacitajDat("abse")
        Kts = NacitajDat("kts")
        Lubica = NacitajDat("lubica")
        Samtek = NacitajDat("samtek")
    End Sub
    ''' <summary>
    ''' Sets the local switch and the shared application data flag to the same file check.
    ''' </summary>
    Private Sub NacitajDat(ByRef EcosunBoolean As Boolean, ByRef RasBoolean As Boolean, ByVal nazov As String)
        RasBoolean = NacitajDat(nazov)
        EcosunBoolean = RasBoolean
    End Sub

    Private Function NacitajDat(ByVal subor As String) As Boolean
        If File.Exists(HttpContext.Current.Server.MapPath($"~\\{subor}.dat")) Then Return True
        Return False
    End Function


    ''' <summary>
    ''' Clones the given application data and points the clone at another year, adding the year and
    ''' its current-month period only when missing. The clone is marked as cloned and gets the same
    ''' cached data layer as this object.
    ''' </summary>
    Friend Function DajAplikaciaDataRok(rok As String, lAplikaciaData As AplikaciaDataEcosun) As AplikaciaDataEcosun
        Dim la2 As ObneDor.Fw.Data.AplikaciaData = lAplikaciaData.Clone
        Dim ROT As New AppRokObdobieTyp
        ROT.Aplikacia = eAplikaciaTyp.Administrativa
        DoplnKlucROT(rok, la2)
        ROT.AppRok = _aplikaciaData.ROTDict.HlavneRoky(rok)
        Dim key As String = $"{rok};{Now.Month.ToString};{CInt(eAplikaciaTyp.Administrativa)}"
        If Not la2.ROTDict.ROT.ContainsKey(key) Then la2.ROTDict.ROT.Add(key, ROT)
        la2.ROT = ROT
        la2.ClonovaneApp = True
        la2.NastavDefaultDataLayerSun(Me(la2, GetConnectionString))
        Dim pokus = _aplikaciaData.Nastavenia.IsInicialized
        Return la2
    End Function
    ''' <summary>
    ''' Uses a temporary application data with a minimal year object, because the real year is not
    ''' known yet. Tries the current calendar year, then the previous one, comparing trimmed year
    ''' names, and throws when neither exists.
    ''' </summary>
    Private Function ZistiAktualnyRok() As String
        Dim poSun As New SpolocneAppDataEcoSun With {.ConnectStringSun = GetConnectionString()}
        Dim lAplikaciaData As New AplikaciaDataEcosun(eAplikaciaTyp.None, poSun)

        lAplikaciaData.oAplikaciaMainData = New AplikaciaMainData
        Dim ROT As New AppRok
        lAplikaciaData.ROT = New AppRokObdobieTyp
        lAplikaciaData.ROT.AppRok = ROT
        lAplikaciaData.NastavDefaultDataLayerPreDP(GetConnectionString(), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists, False)
        Dim result As String
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            result = (From u As tUctovnyRok In uow.Query(Of tUctovnyRok) Where u.Nazov.Trim = Now.Year.ToString Select u.Nazov).FirstOrDefault
            If result.IsEmpty Then
                result = (From u As tUctovnyRok In uow.Query(Of tUctovnyRok) Where u.Nazov.Trim = Now.AddYears(-1).Year.ToString Select u.Nazov).FirstOrDefault
                If result.IsEmpty Then
                    Throw New Exception($"Databáza neexistuje inicializovaný aktuálny (predchádzajúci) rok")
                End If
            End If
        End Using
        lAplikaciaData.Dispose()
        ZistiAktualnyRok = result
    End Function
    ''' <summary>
    ''' The year must be numeric text, since it is converted to the year of the Jan 1 and Dec 31
    ''' boundary dates; an existing entry is left untouched.
    ''' </summary>
    Private Sub DoplnKlucROT(akyRok As String, lAplikaciaDataEcosun As AplikaciaDataEcosun)
        If Not lAplikaciaDataEcosun.ROTDict.HlavneRoky.ContainsKey(akyRok) Then
            Dim HlavnyRok As New AppRok
            HlavnyRok.Rok = akyRok
            HlavnyRok.PopisRoku = akyRok
            HlavnyRok.RokuZaciatok = New Date(akyRok, 1, 1)
            HlavnyRok.RokuKoniec = New Date(akyRok, 12, 31)
            HlavnyRok.VerziaDatRoku = 0
            HlavnyRok.BolaZmenaUzivatelov = False
            lAplikaciaDataEcosun.ROTDict.HlavneRoky.Add(akyRok, HlavnyRok)
        End If
    End Sub
    Private Function GetConnectionString() As String
        Dim ConnectionString As String = String.Empty

        ' Provider names are matched case-insensitively; a port of 0 uses the overload without a
        ' port, and any provider other than MySQL or MS SQL throws.
        Select Case cs.Provider.ToLower
            Case "mysql"
                If cs.Port = 0 Then
                    ConnectionString = DevExpress.Xpo.DB.MySqlConnectionProvider.GetConnectionString(cs.Server, cs.Uzivatel, cs.Heslo, cs.Databaza)
                Else
                    ConnectionString = DevExpress.Xpo.DB.MySqlConnectionProvider.GetConnectionString(cs.Server, cs.Port, cs.Uzivatel, cs.Heslo, cs.Databaza)
                End If
            Case "mssql"
                If cs.Port = 0 Then
                    ConnectionString = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(cs.Server, cs.Uzivatel, cs.Heslo, cs.Databaza)
                Else
                    ConnectionString = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(cs.Server, cs.Port, cs.Uzivatel, cs.Heslo, cs.Databaza)
                End If
            Case Else
                Throw New Exception("Nepodporovaný provider")
        End Select

        Return ConnectionString
    End Function
    Dim _DataLayer As Object

    ''' <summary>
    ''' Double-checked locking creates one layer on first use and then returns it for any arguments.
    ''' In error mode a new layer replaces the cached one under the lock, and the helper's error
    ''' flag is cleared afterwards.
    ''' </summary>
    Default Public ReadOnly Property DataLayer(ByVal oAplikaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal ConnectionString As String) As IDataLayer
        Get
            If Chyba = False Then
                If _DataLayer Is Nothing Then
                    SyncLock lockObject
                        If Thread.VolatileRead(_DataLayer) Is Nothing Then
                            Thread.VolatileWrite(_DataLayer, WebXpoHelper.VratNovyDataLayer(oAplikaciaData, ConnectionString))
                        End If
                    End SyncLock
                End If
            Else
                SyncLock lockObject
                    Thread.VolatileWrite(_DataLayer, WebXpoHelper.VratNovyDataLayer(oAplikaciaData, ConnectionString))
                End SyncLock
                WebXpoHelper.Chyba = False
            End If

            Return _DataLayer
        End Get
    End Property

    ''' <summary>
    ''' Reuses the given unit of work when it already works on the requested year; otherwise a new
    ''' one is created for that year from this object's application data, and the caller owns it.
    ''' </summary>
    Friend Function DajUowRok(uow As UnitOfWorkEcoSun, rok As String) As UnitOfWorkEcoSun
        Dim result As UnitOfWorkEcoSun
        If rok = uow.AplikaciaData.Rok Then
            result = uow
        Else
            result = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, rok, eAplikaciaTyp.Oasis, "1")
        End If
        Return result
    End Function
    Private disposedValue As Boolean
    ''' <summary>
    ''' Standard dispose pattern: managed resources are released only once and only on an explicit
    ''' Dispose.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing = True Then
                WebObchod?.Uow?.Dispose()
                cs?.Dispose()
                _aplikaciaData?.Dispose()
                ' uvoľniť spravované prostriedky
            End If
            disposedValue = True
        End If
    End Sub
    Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

    ''' <summary>
    ''' Opens a new unit of work on the given application data and finds the user by exact login
    ''' name; Nothing when there is no match.
    ''' </summary>
    Private Function UzivatelByLogin(Name As String, lAplikaciaData As ObneDor.Fw.Data.AplikaciaData) As tUzivatel
        Dim result As tUzivatel
        Dim uow = New UnitOfWorkSun(lAplikaciaData)
        result = uow.FindObject(Of tUzivatel)(
                    CriteriaOperator.Parse("LoginMeno=? ", Name))
        Return result
    End Function
End Class
