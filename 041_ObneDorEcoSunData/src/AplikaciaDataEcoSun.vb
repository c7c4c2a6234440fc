' Adds EcoSun-specific behaviour to the shared application data object: a VAT rate chosen by
' accounting year, the current work shift read from the clock, a customer check against a web API,
' SMS sending with stored settings, and maintenance of the XPO database.
' VytvorZakladneTabulkyExtracted probes three tables and rebuilds their schema when a probe finds
' nothing or fails. The ".Pam" methods rewrite stored type and table names in SQL that differs by
' database engine. The Firebird methods adjust XPO metadata by dropping unique indexes and size
' limits, or by marking settings properties as non-persistent. Settings are read through
' Nastavenia and SpolocneAppData.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data.Nazvy
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class AplikaciaDataEcosun
    Inherits AplikaciaData
    Public Event OnDoplnDictionary As OnDoplnDictionaryEventHandler

    Private _ignorujNastavniaZapornehoStavu As Boolean


    Private _spolocneAppDataEcoSun As SpolocneAppDataEcoSun
    ''' <summary>
    ''' Returns the shared SpolocneAppData object cast to the EcoSun type. DirectCast throws
    ''' InvalidCastException when the object is of another type, so callers never receive Nothing
    ''' from a failed cast.
    ''' </summary>
    Public ReadOnly Property SpolocneAppDataEcoSun As SpolocneAppDataEcoSun
        Get
            Return DirectCast(SpolocneAppData, SpolocneAppDataEcoSun)
        End Get
    End Property
    Public SpustiacieModuly As PovoleneModuly


    ''' <summary>
    ''' The settings are passed as a function rather than a value, so SmsBulkGateUlozisko.Nacitaj
    ''' runs only when OdosliSNastaveniamiAsync invokes it. An omitted token is the default
    ''' CancellationToken, which never signals cancellation.
    ''' </summary>
    Public Overrides Function OdosliSmsBulkGateAsync(pCislo As String, pText As String, Optional pZrusenie As Threading.CancellationToken = Nothing) As Task(Of SmsBulkGate.VysledokOdoslania)
        Return SmsBulkGate.OdosliSNastaveniamiAsync(Cesty, Function() SmsBulkGateUlozisko.Nacitaj(Me).Hodnoty, pCislo, pText, pZrusenie)
    End Function



    ''' <summary>
    ''' Derived as the negation of the global NeplatcaDPH flag, so the two settings can never
    ''' disagree.
    ''' </summary>
    Public Overrides ReadOnly Property PlatcaDPH As Boolean
        Get
            Return Not Nastavenia.Global.NeplatcaDPH
        End Get
    End Property

    Private _dxdResourceManager As Resources.ResourceManager
    ''' <summary>
    ''' Starts from (True, empty message). Only a successful HTTP response can replace it, with the
    ''' Success and Message fields of the returned JSON. A non-success status code or any exception
    ''' leaves the default in place.
    ''' </summary>
    Public Overrides Function OverZakaznika() As System.Tuple(Of Boolean, String)
        Dim vysledok As New System.Tuple(Of Boolean, String)(True, String.Empty)
        Try
            Dim ico As String = Nastavenia.Global.VlastnaOrganizacia.ICO
            ' A non-empty licence owner ICO takes precedence over the ICO of the own organisation
            ' in the query string.
            If Licencie.LicenciaVlastnikICO.IsNotEmpty Then ico = Licencie.LicenciaVlastnikICO
            Dim poslat As Boolean = True
            Dim apiUrl As String = DajApiUrl()
            Dim url As String = $"{apiUrl}/overzakaznika?ico={ico}"

            Using client As New Net.Http.HttpClient()
                ' .Result blocks the calling thread until the response arrives, and again below
                ' until the body has been read.
                Dim response As Net.Http.HttpResponseMessage = client.GetAsync(url).Result
                If response.IsSuccessStatusCode Then
                    Dim responseData As String = response.Content.ReadAsStringAsync().Result
                    ' If the body deserialises to Nothing, reading sprava.Success throws. That
                    ' exception is caught below, and the default result is returned.
                    Dim sprava As LoginResult = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LoginResult)(responseData)
                    vysledok = New System.Tuple(Of Boolean, String)(sprava.Success, sprava.Message)
                End If
            End Using
        Catch ex As Exception
            ' Errors are logged and not rethrown, so callers only ever receive a tuple.
            GlobalDataError.WriteErrorLog(ex, Me)
        End Try
        Return vysledok
    End Function
#Region "Management on data"
    Private _jeFirebirdPriVytvaraniDataLayer As Boolean?

    Public oSpravatParmetrovEcosun As SpravaParametrovEcosun

    Private UowLicencie As UnitOfWorkEcoSun

    Private _Licencie As tLicencie

    Private disposedValue As Boolean

    Private _vyuzivaneThreadom As Boolean

#Region "Skladovost"

    Public ReadOnly Property AktualnaSmenaGlobal As eTypZmeny
        Get
            Dim _aktualnaSmenaGlobal As eTypZmeny
            ' Two-shift mode applies only when both VeldeTro and DvojZmenka are set. Hours 6 to 17
            ' are morning and 18 to 5 are afternoon, so at 14:30 the result is Ranná. Nočná is
            ' never returned in this mode.
            If SpolocneAppData.VeldeTro And Nastavenia.GlobalOasis.DvojZmenka Then
                ' Each hour from 0 to 23 falls into one case in both branches, so the local is
                ' always assigned before it is returned.
                Select Case Now.Hour
                    Case 6 To 17
                        _aktualnaSmenaGlobal = eTypZmeny.Ranná
                    Case 18 To 23, 0 To 5
                        _aktualnaSmenaGlobal = eTypZmeny.Poobedná
                End Select
            Else
                ' Three eight-hour shifts: 6 to 13 is Ranná, 14 to 21 is Poobedná, and 22 to 5 is
                ' Nočná. For example, 22:10 falls in the 22 To 23 case and yields Nočná.
                Select Case Now.Hour
                    Case 6 To 13
                        _aktualnaSmenaGlobal = eTypZmeny.Ranná
                    Case 14 To 21
                        _aktualnaSmenaGlobal = eTypZmeny.Poobedná
                    Case 22 To 23, 0 To 5
                        _aktualnaSmenaGlobal = eTypZmeny.Nočná
                End Select
            End If

            Return _aktualnaSmenaGlobal
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The rate depends on the year from RokAkoInt, not on today's date. Year 2025 or later gives
    ''' 23, and 2024 or earlier gives 20.
    ''' </summary>
    Public Overloads Function ZakladnaSadzbaDPH() As Integer
        If RokAkoInt() > 2024 Then Return 23


        Return 20
    End Function

    ''' <summary>
    ''' Same year rule as ZakladnaSadzbaDPH: after 2024 the reduced rate is 19, otherwise it is 10.
    ''' </summary>
    Public Overloads Function ZnizenaSadzbaDPH() As Integer
        If RokAkoInt() > 2024 Then Return 19

        Return 10
    End Function


    Public Overrides Sub ZmenStlpcomSizeAttribut(ByVal dict As XPDictionary)
        ' The base adjustments run first, so the Firebird override below is applied last and wins
        ' for that column.
        MyBase.ZmenStlpcomSizeAttribut(dict)
        ' Lower-casing makes the engine check case-insensitive, so "Firebird" and "FIREBIRD" both
        ' match the substring test.
        Dim pripojenie As String = SpolocneAppData.ConnectStringSun.ToLowerInvariant()
        Dim isFireBird As Boolean = pripojenie.Contains("firebird")
        Dim isMySql As Boolean = pripojenie.Contains("mysql")
        If isFireBird Then

            ' On Firebird only, the size of tOrganizaciaBase.Nazov is set to 125 in the XPO
            ' dictionary.
            ZmenStlpcomSizeAttribut_ZmenKonkretny(dict, GetType(tOrganizaciaBase), NameOf(tOrganizaciaBase.Nazov), 125)

        End If
    End Sub


    ''' <summary>
    ''' Each probe reads one object from a table. Nothing means the table is empty, and an exception
    ''' (for example a missing table) is treated the same way. Either case marks the database as
    ''' needing creation.
    ''' </summary>
    Public Overrides Sub VytvorZakladneTabulkyExtracted()
        MyBase.VytvorZakladneTabulkyExtracted()
        Dim jeVytvorenaDB As Boolean = False
        Try
            Using unitOfWork = New UnitOfWorkEcoSun(Me)

                Dim licencie = unitOfWork.FindObject(Of tLicencie)(Nothing)
                If licencie Is Nothing Then
                    jeVytvorenaDB = True
                End If
                Dim rokovanie = unitOfWork.FindObject(Of tUctovnyRok)(Nothing)
                If rokovanie Is Nothing Then
                    jeVytvorenaDB = True
                End If

                Dim auditLog = unitOfWork.FindObject(Of tAuditLogEcoSun)(Nothing)
                If auditLog Is Nothing Then
                    jeVytvorenaDB = True
                End If
            End Using
        Catch ex As Exception
            ' Any failure while probing, including failing to open the unit of work, counts as a
            ' database that must be created.
            jeVytvorenaDB = True
        End Try

        If jeVytvorenaDB Then
            ' The data layer is reset with DatabaseAndSchema before the second unit of work is
            ' opened, so the schema updates that follow run with database and schema auto-creation
            ' allowed.
            NastavDefaultDataLayerSun(SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
            Using unitOfWork = New UnitOfWorkEcoSun(Me)
                ' The schema is updated for the same three classes that were probed. An empty but
                ' existing table also reaches this point.
                unitOfWork.UpdateSchema(GetType(tLicencie))
                unitOfWork.UpdateSchema(GetType(tUctovnyRok))
                unitOfWork.UpdateSchema(GetType(tAuditLogEcoSun))
            End Using
        End If


    End Sub

    ''' <summary>
    ''' Moves persisted type names out of the ".Pam" namespace and assembly into
    ''' ObneDor.EcoSun.Data, so XPO can resolve existing rows to the merged classes. It can be run
    ''' repeatedly: the count check skips the updates once no ".Pam" rows remain.
    ''' </summary>
    Public Overrides Sub ZmenaXPObjectTypePam()
        Using uow As New UnitOfWorkEcoSun(Me)
            ' An error from any statement is caught and dropped. The rest of that engine's branch
            ' is then skipped, and the caller sees no failure.
            Try
                ' MSSql, Firebird and MySql run identical REPLACE statements, which remove every
                ' ".Pam" in a name. Postgres needs quoted identifiers and builds the new name with
                ' SUBSTRING and POSITION.
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.MSSql
                        Dim pomCountObject As Integer = CInt(uow.ExecuteScalar("Select count(*) From XPObjectType WHERE TypeName LIKE '%.Pam%'"))
                        If pomCountObject > 0 Then
                            uow.ExecuteNonQuery("UPDATE XPObjectType SET TypeName = REPLACE(TypeName, '.Pam', '') WHERE TypeName LIKE '%.Pam%'")
                            uow.ExecuteNonQuery("UPDATE XPObjectType SET AssemblyName = 'ObneDor.EcoSun.Data' where AssemblyName = 'ObneDor.EcoSun.Data.Pam'")
                        End If
                        ' The delete runs on every call, whatever the count, and removes type rows
                        ' that belong to the ObneDor.EcoSun.Data.Esc assembly.
                        uow.ExecuteNonQuery("DELETE FROM XPObjectType WHERE AssemblyName = 'ObneDor.EcoSun.Data.Esc'")
                    Case eSQLEngineType.Firebird
                        Dim pomCountObject As Integer = CInt(uow.ExecuteScalar("Select count(*) From XPObjectType WHERE TypeName LIKE '%.Pam%'"))
                        If pomCountObject > 0 Then
                            uow.ExecuteNonQuery("UPDATE XPObjectType SET TypeName = REPLACE(TypeName, '.Pam', '') WHERE TypeName LIKE '%.Pam%'")
                            uow.ExecuteNonQuery("UPDATE XPObjectType SET AssemblyName = 'ObneDor.EcoSun.Data' where AssemblyName = 'ObneDor.EcoSun.Data.Pam'")
                        End If
                        uow.ExecuteNonQuery("DELETE FROM XPObjectType WHERE AssemblyName = 'ObneDor.EcoSun.Data.Esc'")
                    Case eSQLEngineType.MySql
                        Dim pomCountObject As Integer = CInt(uow.ExecuteScalar("Select count(*) From XPObjectType WHERE TypeName LIKE '%.Pam%'"))
                        If pomCountObject > 0 Then
                            uow.ExecuteNonQuery("UPDATE XPObjectType SET TypeName = REPLACE(TypeName, '.Pam', '') WHERE TypeName LIKE '%.Pam%'")
                            uow.ExecuteNonQuery("UPDATE XPObjectType SET AssemblyName = 'ObneDor.EcoSun.Data' where AssemblyName = 'ObneDor.EcoSun.Data.Pam'")
                        End If
                        uow.ExecuteNonQuery("DELETE FROM XPObjectType WHERE AssemblyName = 'ObneDor.EcoSun.Data.Esc'")
                    Case eSQLEngineType.Postgres
                        ' Here the count is taken by assembly name, unlike the other engines,
                        ' which count by type name.
                        Dim pomCountObject As Integer = CInt(uow.ExecuteScalar("Select count(*) From ""XPObjectType"" where ""AssemblyName"" = 'ObneDor.EcoSun.Data.Pam'"))
                        If pomCountObject > 0 Then
                            ' Only the first ".Pam" is cut out. For "ObneDor.EcoSun.Data.Pam.tX",
                            ' POSITION gives 20, the first 19 characters are
                            ' "ObneDor.EcoSun.Data", and the text from position 24 is ".tX".
                            ' Together they give "ObneDor.EcoSun.Data.tX".
                            uow.ExecuteNonQuery(
                        "Update ""XPObjectType"" SET ""TypeName"" =  " &
                        "Substring(""TypeName"" FROM 1 FOR POSITION('.Pam' IN ""TypeName"") - 1) || " &
                        "Substring(""TypeName"" FROM POSITION('.Pam' IN ""TypeName"") + 4) " &
                        "WHERE ""TypeName"" LIKE '%.Pam%'")
                            uow.ExecuteNonQuery("UPDATE ""XPObjectType"" SET ""AssemblyName"" = 'ObneDor.EcoSun.Data' where ""AssemblyName"" = 'ObneDor.EcoSun.Data.Pam'")
                        End If
                End Select
            Catch ex As Exception
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Applies the same ".Pam" removal to the stored names in the column list, the filter list and
    ''' the table list. There is no count check, but the LIKE condition makes repeated runs change
    ''' nothing once no ".Pam" names remain.
    ''' </summary>
    Public Overloads Sub ZmenaStlpcovTypePam()
        Using uow As New UnitOfWorkEcoSun(Me)
            ' As in ZmenaXPObjectTypePam, a failing statement silently skips the remaining updates
            ' of the branch.
            Try
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.MSSql
                        uow.ExecuteNonQuery("UPDATE tZoznamStlpcov SET Tabulka = REPLACE(Tabulka, '.Pam', '') WHERE Tabulka LIKE '%.Pam%'")
                        uow.ExecuteNonQuery("UPDATE tZoznamFiltrov SET Tabulka = REPLACE(Tabulka, '.Pam', '') WHERE Tabulka LIKE '%.Pam%'")
                        uow.ExecuteNonQuery("UPDATE tZoznamTabuliek SET TableFullName = REPLACE(TableFullName, '.Pam', '') WHERE TableFullName LIKE '%.Pam%'")
                    Case eSQLEngineType.Firebird
                        uow.ExecuteNonQuery("UPDATE tZoznamStlpcov SET Tabulka = REPLACE(Tabulka, '.Pam', '') WHERE Tabulka LIKE '%.Pam%'")
                        uow.ExecuteNonQuery("UPDATE tZoznamFiltrov SET Tabulka = REPLACE(Tabulka, '.Pam', '') WHERE Tabulka LIKE '%.Pam%'")
                        uow.ExecuteNonQuery("UPDATE tZoznamTabuliek SET TableFullName = REPLACE(TableFullName, '.Pam', '') WHERE TableFullName LIKE '%.Pam%'")
                    Case eSQLEngineType.MySql
                        uow.ExecuteNonQuery("UPDATE tZoznamStlpcov SET Tabulka = REPLACE(Tabulka, '.Pam', '') WHERE Tabulka LIKE '%.Pam%'")
                        uow.ExecuteNonQuery("UPDATE tZoznamFiltrov SET Tabulka = REPLACE(Tabulka, '.Pam', '') WHERE Tabulka LIKE '%.Pam%'")
                        uow.ExecuteNonQuery("UPDATE tZoznamTabuliek SET TableFullName = REPLACE(TableFullName, '.Pam', '') WHERE TableFullName LIKE '%.Pam%'")
                    Case eSQLEngineType.Postgres

                        ' The Postgres form removes only the first ".Pam" in each value, using the
                        ' same SUBSTRING and POSITION arithmetic as the XPObjectType update.
                        uow.ExecuteNonQuery(
                        "Update ""tZoznamStlpcov"" SET ""Tabulka"" =  " &
                        "Substring(""Tabulka"" FROM 1 FOR POSITION('.Pam' IN ""Tabulka"") - 1) || " &
                        "Substring(""Tabulka"" FROM POSITION('.Pam' IN ""Tabulka"") + 4) " &
                        "WHERE ""Tabulka"" LIKE '%.Pam%'")
                        uow.ExecuteNonQuery(
                        "Update ""tZoznamFiltrov"" SET ""Tabulka"" =  " &
                        "Substring(""Tabulka"" FROM 1 FOR POSITION('.Pam' IN ""Tabulka"") - 1) || " &
                        "Substring(""Tabulka"" FROM POSITION('.Pam' IN ""Tabulka"") + 4) " &
                        "WHERE ""Tabulka"" LIKE '%.Pam%'")

                        uow.ExecuteNonQuery(
                        "Update ""tZoznamTabuliek"" SET ""TableFullName"" =  " &
                        "Substring(""TableFullName"" FROM 1 FOR POSITION('.Pam' IN ""TableFullName"") - 1) || " &
                        "Substring(""TableFullName"" FROM POSITION('.Pam' IN ""TableFullName"") + 4) " &
                        "WHERE ""TableFullName"" LIKE '%.Pam%'")
                End Select
            Catch ex As Exception
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Drops the named unique indexes, then removes the size limit from a set of string columns,
    ''' using the helpers OdstranUniqueIndexFB and OdstranSizeFB. The third argument is True only
    ''' for tOidKatalog.Id.
    ''' </summary>
    Public Overrides Sub OdstranUniqueFB()
        OdstranUniqueIndexFB(GetType(tKatalog), "UniqueCisloVariantKod", False)
        OdstranUniqueIndexFB(GetType(tOidKatalog), "Id", True)
        OdstranUniqueIndexFB(GetType(tKarta), "UniqueSkladKatalog", False)
        OdstranUniqueIndexFB(GetType(tDokladFS), "UniqueCisloFA", False)
        OdstranUniqueIndexFB(GetType(tDokladFS), "UniqueCislo", False)
        OdstranUniqueIndexFB(GetType(tTorteVanRezervacia), "Kluc", False)
        OdstranUniqueIndexFB(GetType(tTorteVanCyklus), "PlanVyroby", False)
        OdstranUniqueIndexFB(GetType(tTorteVanCyklus), "AktivnyKluc", False)

        ' These are the same three columns whose unique indexes were dropped just above.
        OdstranSizeFB(GetType(tTorteVanRezervacia), NameOf(tTorteVanRezervacia.Kluc))
        OdstranSizeFB(GetType(tTorteVanCyklus), NameOf(tTorteVanCyklus.PlanVyroby))
        OdstranSizeFB(GetType(tTorteVanCyklus), NameOf(tTorteVanCyklus.AktivnyKluc))

        OdstranSizeFB(GetType(tVyrobneCislo), NameOf(tVyrobneCislo.NazovKarty))
        ' NameOf yields only the member name "NazovKarty", so this targets the property of that
        ' name on tVyrobneCisloSumar.
        OdstranSizeFB(GetType(tVyrobneCisloSumar), NameOf(tVyrobneCislo.NazovKarty))
        OdstranSizeFB(GetType(tHistoriaCeny), NameOf(tHistoriaCeny.KartaNazov))
        OdstranSizeFB(GetType(tParagonPol), NameOf(tParagonPol.NazovPolozky))
        OdstranSizeFB(GetType(tParagonPol), NameOf(tParagonPol.Nazov))
        OdstranSizeFB(GetType(tPolCPCD), NameOf(tPolCPCD.Nazov))
        OdstranSizeFB(GetType(tPolFS), NameOf(tPolFS.Nazov))
        OdstranSizeFB(GetType(tPolInv), NameOf(tPolInv.Nazov))
        OdstranSizeFB(GetType(tPolPDF), NameOf(tPolPDF.Nazov))
        OdstranSizeFB(GetType(tVyrobnyPrikazPol), NameOf(tVyrobnyPrikazPol.Nazov))

        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Popis))
        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Popis2))
        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Uroven1))
        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Uroven2))
        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Uroven3))
        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Uroven4))
        OdstranSizeFB(GetType(tPripad), NameOf(tPripad.Uroven5))

        OdstranSizeFB(GetType(tKatalog), NameOf(tKatalog.Nazov))
        OdstranSizeFB(GetType(tKatalog), NameOf(tKatalog.Nazov2))
        OdstranSizeFB(GetType(tKatalog), NameOf(tKatalog.Nazov3))

        OdstranSizeFB(GetType(tOrganizacia), NameOf(tOrganizacia.Nazov))
        OdstranSizeFB(GetType(tPrevadzka), NameOf(tPrevadzka.Nazov))
        OdstranSizeFB(GetType(tKarta), NameOf(tKarta.Nazov))
        ' Several of these settings columns, for example SPSAdresar, UPSAdresar and the Priloha
        ' fields, also appear in the non-persistent list of NastavNonPersistentPreFirebird.
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.eFakturaNotifikacneMaily))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.SkladyPreZobrazenieStavuVGride))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.RoTypyDoklKurzRozdiel))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.SPSAdresar))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.UPSAdresar))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.ObrarelObneDorTestUrl))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.DisigMailPreSumar))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.DisigMailPreSkrytuKopiu))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.Priloha1))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.Priloha2))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.Priloha3))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.VlastnePrilohy))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.NmvsCertificateFilePath))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.NotifObjdPoznamka))
        OdstranSizeFB(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.NotifObjdPopis))
    End Sub

    ''' <summary>
    ''' Marks properties of tNastaveniaOasisGlobal as non-persistent in the given XPO dictionary,
    ''' looked up once through its class info. Names are plain strings, so renaming a property is
    ''' not caught by the compiler; the MakeNonPersistent call for the old name then no longer
    ''' matches the renamed property.
    ''' </summary>
    Private Sub NastavNonPersistentPreFirebird(ByVal dict As XPDictionary)
        Dim ci As XPClassInfo
        ci = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        MakeNonPersistent(ci, "NotifikaciaSkladovaKarta")
        MakeNonPersistent(ci, "OznacitSkladKartuX")
        MakeNonPersistent(ci, "ZmenaPredajnychCienPoZadaniON")
        MakeNonPersistent(ci, "RozpocitatOnNaObaly")
        MakeNonPersistent(ci, "WebObchodNazvyPlatiebParagon")
        MakeNonPersistent(ci, "WebObchodNazvyPlatiebDobierka")
        MakeNonPersistent(ci, "WebObchodNazvyPlatiebPrevod")

        MakeNonPersistent(ci, "TypUK")
        MakeNonPersistent(ci, "SkladUK")


        ' The BaseLinker connection settings and the synchronisation date are all excluded
        ' together.
        MakeNonPersistent(ci, "BaseLinkerUrl")
        MakeNonPersistent(ci, "BaseLinkerToken")
        MakeNonPersistent(ci, "BaseLinkerObjSyncDatum")
        MakeNonPersistent(ci, "BaseLinkerVyberNastavenia")
        MakeNonPersistent(ci, "SeriesID")
        MakeNonPersistent(ci, "BaseLinkerInventoryID")
        MakeNonPersistent(ci, "BaseLinkerWarehouseID")
        MakeNonPersistent(ci, "BaseLinkerWarehouseType")


        MakeNonPersistent(ci, "ClickEshopVyberNastavenia")
        MakeNonPersistent(ci, "ClickEshopIdProjektu")
        MakeNonPersistent(ci, "ClickEshopMeno")
        MakeNonPersistent(ci, "ClickEshopHeslo")


        MakeNonPersistent(ci, "GLSConnectExe")
        MakeNonPersistent(ci, "GLSPriamoMDB")
        MakeNonPersistent(ci, "GLSStatySMS")
        MakeNonPersistent(ci, "GLSAutomatickyTlacitStitky")


        MakeNonPersistent(ci, "SdsSluzba")
        MakeNonPersistent(ci, "SDSAdresar")
        MakeNonPersistent(ci, "SDSAutomatickyTlacitStitky")
        MakeNonPersistent(ci, "SdsApiUzivatel")
        MakeNonPersistent(ci, "SdsApiHeslo")
        MakeNonPersistent(ci, "SdsApiSenderID")
        MakeNonPersistent(ci, "SdsApiZvozovaAdresa")

        MakeNonPersistent(ci, "CalririoAutomatickyTlacitStitky")
        MakeNonPersistent(ci, "CalririoTlacitStitkyNaJednuStranu")
        MakeNonPersistent(ci, "CalririoAPIKey")
        MakeNonPersistent(ci, "CalririoUseDemoUrl")
        MakeNonPersistent(ci, "CalririoLabelFormat")
        MakeNonPersistent(ci, "CalririoNotifikaciaEmail")
        MakeNonPersistent(ci, "CalririoNotifikaciaTelefon")
        MakeNonPersistent(ci, "CalririoNotifikaciaSMS")

        MakeNonPersistent(ci, "CalririoPrednastavenyObal")

        ' SPSAdresar and UPSAdresar also have their size limit removed in OdstranUniqueFB.
        MakeNonPersistent(ci, "SPSAdresar")

        MakeNonPersistent(ci, "UPSAdresar")
        MakeNonPersistent(ci, "UPSOdosielatelID1")
        MakeNonPersistent(ci, "UPSOdosielatelID2")
        MakeNonPersistent(ci, "UPSPripojenieFTP")
        MakeNonPersistent(ci, "UPSpoistkaTuzemska")
        MakeNonPersistent(ci, "UPSpoistkaZahranicna")

        MakeNonPersistent(ci, "DPDClientKey")
        MakeNonPersistent(ci, "DPDClientEmail")
        MakeNonPersistent(ci, "DPDAddressSenderId")
        MakeNonPersistent(ci, "DPDDelisId")
        MakeNonPersistent(ci, "DPDUseProductionUrl")
        MakeNonPersistent(ci, "DpdBankAccountId")
        MakeNonPersistent(ci, "DpdBankAccountsIds")
        MakeNonPersistent(ci, "DPDPripojenieFTP")
        MakeNonPersistent(ci, "DpdDataSynchronizovane")


        MakeNonPersistent(ci, "Kurier123AddressSenderId")
        MakeNonPersistent(ci, "Kurier123AddressSenderIdCZ")
        MakeNonPersistent(ci, "Kurier123Username")
        MakeNonPersistent(ci, "Kurier123UsernameCZ")
        MakeNonPersistent(ci, "Kurier123Password")
        MakeNonPersistent(ci, "Kurier123PasswordCZ")
        MakeNonPersistent(ci, "Kurier123PosielatIban")
        MakeNonPersistent(ci, "Kurier123AutomatickyTlacitStitky")
        MakeNonPersistent(ci, "Kurier123SlovenskeApiPreCZ")


        MakeNonPersistent(ci, "SelvaVanKluc")
        MakeNonPersistent(ci, "ObrarelMeno")
        MakeNonPersistent(ci, "ObrarelHeslo")
        MakeNonPersistent(ci, "ObrarelIdPartnera")
        MakeNonPersistent(ci, "ObrarelUseProductionUrl")
        MakeNonPersistent(ci, "ObrarelObneDorTestUrl")


        ' The whole eFaktura group is excluded, including the demo client credentials and the
        ' automatic import and sending options.
        MakeNonPersistent(ci, "Efaktura")
        MakeNonPersistent(ci, "eFakturyOdosielat")
        MakeNonPersistent(ci, "eFakturyPrijimat")
        MakeNonPersistent(ci, "eFakturaAutoImportTypFaKod")
        MakeNonPersistent(ci, "eFakturaAutoImportTypPreddavkovejFaKod")
        MakeNonPersistent(ci, "eFakturaAutoImportZakladatKarty")
        MakeNonPersistent(ci, "eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera")
        MakeNonPersistent(ci, "eFakturaAutoImportCielovySkladCislo")
        MakeNonPersistent(ci, "eFakturaAutoImportPredvolenaKartaSkladCislo")
        MakeNonPersistent(ci, "eFakturaAutoImportPredvolenaKartaKatalogCislo")
        MakeNonPersistent(ci, "eFakturaAutoImportNazovPolozkyPodlaXml")
        MakeNonPersistent(ci, "eFakturaAutoPrijimat")
        MakeNonPersistent(ci, "eFakturaAutoImportovat")
        MakeNonPersistent(ci, "eFakturaAutoPrijatieImportIntervalMinut")
        MakeNonPersistent(ci, "eFakturaAutoOdosielanieFaktury")
        MakeNonPersistent(ci, "eFakturaAutoOdosielaniePreddavkoveFaktury")
        MakeNonPersistent(ci, "eFakturaAutoOdosielaniePocetDni")
        MakeNonPersistent(ci, "eFakturaAutoOdosielaniePrilohyDokladu")
        MakeNonPersistent(ci, "eFakturaAutoOdosielanieCisloKarty")
        MakeNonPersistent(ci, "eFakturaAutoOdosielanieCas")
        MakeNonPersistent(ci, "eFakturaDemo")
        MakeNonPersistent(ci, "eFakturaDemoClientID")
        MakeNonPersistent(ci, "eFakturaDemoClientSecret")

        MakeNonPersistent(ci, "ApiPripojenie")
        MakeNonPersistent(ci, "ApiPoslednaSynchronizaciaKatalogu")

        MakeNonPersistent(ci, "PacketaHeslo")
        MakeNonPersistent(ci, "PacketaDopravcaId")

        MakeNonPersistent(ci, "LimitObjednavok")
        MakeNonPersistent(ci, "KoeficientCZ")
        MakeNonPersistent(ci, "KurzCZ")
        MakeNonPersistent(ci, "NastavMinMarzu")

        MakeNonPersistent(ci, "TestovaciMail")
        MakeNonPersistent(ci, "PouzitTestovaciMail")
        MakeNonPersistent(ci, "IcoPelvinoCZ")
        MakeNonPersistent(ci, "Tlaciaren")
        MakeNonPersistent(ci, "TlaciarenFV")

        MakeNonPersistent(ci, "PripojenieFTP")

        ' The credit-limit settings form one group here. RozpocitatOnNaObaly and
        ' ZmenaPredajnychCienPoZadaniON were already passed at the top of the method.
        MakeNonPersistent(ci, "KreditObmedzenieFA")
        MakeNonPersistent(ci, "KreditObmedzenieOBJ")
        MakeNonPersistent(ci, "Kredit")
        MakeNonPersistent(ci, "PrekrocenyODni")
        MakeNonPersistent(ci, "PripocitatNevybaveneObj")
        MakeNonPersistent(ci, "KreditNevysporiadaneZalohy")
        MakeNonPersistent(ci, "PrekrocenyKredit")
        MakeNonPersistent(ci, "RozpocitatOnNaObaly")
        MakeNonPersistent(ci, "ZmenaPredajnychCienPoZadaniON")

        ' OznacitSkladKartuX and NotifikaciaSkladovaKarta were also passed at the top of the
        ' method.
        MakeNonPersistent(ci, "OznacitSkladKartuX")
        MakeNonPersistent(ci, "NotifikaciaSkladovaKarta")
        MakeNonPersistent(ci, "SablonaNotifikacie")
        MakeNonPersistent(ci, "SablonaNotifikacieNazov")
        MakeNonPersistent(ci, "MailyPreNotifikacie")

        MakeNonPersistent(ci, "DisigOdstranitNepodpisane")
        MakeNonPersistent(ci, "DisigOdstranitPodpisane")
        MakeNonPersistent(ci, "DisigMailPreSumar")
        MakeNonPersistent(ci, "DisigMailPreSkrytuKopiu")
        MakeNonPersistent(ci, "KontrolovatDuplicituKatCisel")
        MakeNonPersistent(ci, "DisigSablonaMailuNazov")
        MakeNonPersistent(ci, "Priloha1")
        MakeNonPersistent(ci, "Priloha2")
        MakeNonPersistent(ci, "Priloha3")
        MakeNonPersistent(ci, "VlastnePrilohy")

        MakeNonPersistent(ci, "PocetDniPosunutie")
        MakeNonPersistent(ci, "PreskocPrvychX")

        ' The NMVS login, password and certificate settings are excluded together.
        ' NmvsCertificateFilePath also has its size limit removed in OdstranUniqueFB.
        MakeNonPersistent(ci, "NmvsHeaderLoginID")
        MakeNonPersistent(ci, "NmvsHeaderUserID")
        MakeNonPersistent(ci, "NmvsHeaderPassword")
        MakeNonPersistent(ci, "NmvsCertificateFilePath")
        MakeNonPersistent(ci, "NmvsPrivateKeyPassword")


        MakeNonPersistent(ci, "NotifObjdPoznamka")
        MakeNonPersistent(ci, "NotifObjdPopis")


        ' SkladyPreZobrazenieStavuVGride and RoTypyDoklKurzRozdiel also appear in
        ' OdstranUniqueFB's size-removal list.
        MakeNonPersistent(ci, "SkladyPreZobrazenieStavuVGride")

        MakeNonPersistent(ci, "RoTypyDoklKurzRozdiel")

    End Sub


#End Region


End Class
