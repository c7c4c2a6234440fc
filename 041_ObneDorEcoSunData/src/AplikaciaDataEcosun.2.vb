' This partial class sets up the application's XPO data layer. It builds the XPDictionary from the
' loaded data assemblies, maps per-year persistent classes to tables with a year suffix, and
' updates those tables' schema when the year's stored data version is behind. It also answers
' module visibility from global or per-period settings, and checks module lock counts against
' licence seat limits. Every constructor registers the custom criteria functions before any
' criteria that use them can be parsed. CreateDefaultDataLayer sets the
' _jeFirebirdPriVytvaraniDataLayer flag that DajDictionarySun reads, and may rebuild the whole
' dictionary. KonverziaRocnychTabuliek finishes by stamping the year's record through
' ZapisRocneIdVerzie.
Imports System.Collections.Generic
Imports System.Runtime
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Base.EcoSunBaseExt
Imports ObneDor.Fw.Base.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils.Base
Imports System.ComponentModel
Imports DevExpress.Utils.Extensions
Imports System.Text

Partial Public Class AplikaciaDataEcosun
    Inherits AplikaciaData

    Public PrepocetKariet As Boolean = False

    ''' <summary>
    ''' Base name for the ResourceManager that DxdResourceManager creates lazily. It has to match
    ''' the namespace-qualified name of the embedded resource in the assembly that contains
    ''' EcoSunDataRes.
    ''' </summary>
    Private _resEcoSun As String = "ObneDor.EcoSun.Data.EcoSunDataRes"

    ''' <summary>
    ''' Adds NonPersistentAttribute to the class info in the given dictionary, so XPO neither maps
    ''' the class nor creates a table for it through that dictionary.
    ''' </summary>
    Public Sub MakeNonPersistentTabulka(ByVal dict As XPDictionary, ByVal classType As Type)
        Dim ci As XPClassInfo = dict.GetClassInfo(classType)
        ci.AddAttribute(New NonPersistentAttribute())
    End Sub

    ''' <summary>
    ''' Works on DictionarySun, not on a passed dictionary. A unique index is replaced by a plain
    ''' index and is never removed outright. A non-unique index is removed only when AjBeznyIndex is
    ''' True. lMemberName must name a member of the class, because FindMember's result is used
    ''' directly.
    ''' </summary>
    Private Sub OdstranUniqueIndexFB(ByVal lclassType As Type, ByVal lMemberName As String, _
            Optional ByVal AjBeznyIndex As Boolean = False)
        Dim l_class As XPClassInfo = DictionarySun.GetClassInfo(lclassType)
        If l_class IsNot Nothing Then
            Dim lind As IndexedAttribute
            Dim l_member As XPMemberInfo = l_class.FindMember(lMemberName)
            If l_member.HasAttribute(GetType(IndexedAttribute)) = True Then
                lind = l_member.GetAttributeInfo(GetType(IndexedAttribute))
                ' Example: a member marked Indexed(Unique:=True) ends up with a plain Indexed()
                ' whatever AjBeznyIndex is. A plain Indexed() member loses the index only when
                ' AjBeznyIndex is True.
                If lind.Unique Then
                    l_member.RemoveAttribute(GetType(IndexedAttribute))
                    l_member.AddAttribute(New IndexedAttribute())
                ElseIf AjBeznyIndex Then
                    l_member.RemoveAttribute(GetType(IndexedAttribute))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops the member's explicit Size attribute, so the column no longer carries that length. An
    ''' unknown class leaves everything unchanged.
    ''' </summary>
    Private Sub OdstranSizeFB(ByVal lclassType As Type, ByVal lMemberName As String)
        Dim l_class As XPClassInfo = DictionarySun.GetClassInfo(lclassType)
        If l_class IsNot Nothing Then
            Dim l_member As XPMemberInfo = l_class.FindMember(lMemberName)
            If l_member.HasAttribute(GetType(SizeAttribute)) = True Then
                l_member.RemoveAttribute(GetType(SizeAttribute))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the named member of the global settings and converts it to Boolean. A null or empty
    ''' name counts as visible, so callers without a setting name always get True.
    ''' </summary>
    Public Overrides Function DajViditelnost(ByVal koho As String) As Boolean
        If Not String.IsNullOrEmpty(koho) Then
            Return CBool(Nastavenia.Global.GetMemberValue(koho))
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Looks up the settings record for the current period (ROT.Obdobie as the month and
    ''' ROT.AppRok.Rok as the year) in a new unit of work. An empty name, or no record for that
    ''' month and year, gives True.
    ''' </summary>
    Public Overrides Function DajViditelnostPAM(ByVal koho As String) As Boolean
        If Not String.IsNullOrEmpty(koho) Then
            Dim lpouzit = New UnitOfWorkEcoSun(Me)
            Dim lNastavnerok As tNastaveniaPamGlobal = lpouzit.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Mesiac)}=? And {NameOf(tNastaveniaPamGlobal.Rok)}=?", ROT.Obdobie, CInt(ROT.AppRok.Rok)))
            If lNastavnerok IsNot Nothing Then
                Return CBool(lNastavnerok.GetMemberValue(koho))
            End If
        End If
        Return True
    End Function


    Public ReadOnly Property ViditelnostPripadov As Boolean
        Get
            ' OrElse stops at the first flag that is True, so later settings are read only while
            ' the earlier ones are False. The result is True if any of the eight flags is set.
            Return DajViditelnost("CrmModulyObchodnePripady") OrElse DajViditelnost("CrmModulyProjekty") OrElse DajViditelnost("CrmModulySchvalovanie") _
                OrElse DajViditelnost("CrmModulyServisnePripady") OrElse DajViditelnost("ProModulyObchodnePripady") _
                OrElse DajViditelnost("ProModulyProjekty") OrElse DajViditelnost("ProModulySchvalovanie") OrElse DajViditelnost("ProModulyServisnePripady")
        End Get
    End Property

    Public Property IgnorujNastavniaZapornehoStavu As Boolean
        Set(ByVal value As Boolean)
            _ignorujNastavniaZapornehoStavu = value
        End Set
        Get
            Return _ignorujNastavniaZapornehoStavu
        End Get
    End Property

    ''' <summary>
    ''' System users and debug mode pass at once and leave both ByRef counts untouched. Otherwise
    ''' each licensed module gets 1 seat for a demo licence or its licensed count otherwise. The
    ''' check fails only when the lock count exceeds the seats, so equal counts pass. Example: 3
    ''' seats with 3 locks gives True, and 4 locks gives False. A module whose licence flag is off
    ''' leaves pocetLicencii unchanged and passes.
    ''' </summary>
    Public Overrides Function PreverZamokModulu(Modul As eAplikaciaTyp, ModId As String, ByRef PocetZamknutych As Integer, ByRef pocetLicencii As Integer) As Boolean
        If IsSystem Then Return True
        If Systemove.IsDebugMode Then Return True
        ' The lock count is keyed by the enum name, upper-cased and trimmed, together with ModId.
        PocetZamknutych = ZamokData.PocetZamkovModulu(Modul.ToString.ToUpper.Trim, ModId, Me)
        Dim lResult As Boolean = True
        Select Case Modul
            Case eAplikaciaTyp.Crm
                If Licencie.AppCrm Then
                    If Licencie.AppCrmDemo Then
                        pocetLicencii = 1
                    Else
                        pocetLicencii = Licencie.AppCrmPocet
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Pro
                If Licencie.AppPro Then
                    If Licencie.AppProDemo Then
                        pocetLicencii = 1
                    Else
                        pocetLicencii = Licencie.AppProPocet
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Vtz
                If Licencie.AppVtz Then
                    If Licencie.AppVtzDemo Then
                        pocetLicencii = 1
                    Else
                        ' Under Nove24 the seat count comes from AppVtzPocetN with a floor of 1,
                        ' so a stored 0 still allows one lock.
                        If Licencie.Nove24 Then
                            pocetLicencii = Math.Max(1, Licencie.AppVtzPocetN)
                        Else
                            pocetLicencii = Licencie.AppVtzPocet
                        End If
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Bi
                If Licencie.AppBI Then
                    ' For this module a demo licence does not change the seat count. Fenrevel, Pu and
                    ' Ju behave the same way.
                    pocetLicencii = Licencie.AppBIPocet
                    If Licencie.AppBIDemo Then
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Esc
                If Licencie.AppEsc Then
                    If Licencie.AppEscDemo Then
                        pocetLicencii = 1
                    Else
                        pocetLicencii = Licencie.AppEscPocet
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Pam
                If Licencie.AppPam Then
                    If Licencie.AppPamDemo Then
                        pocetLicencii = 1
                    Else
                        pocetLicencii = Licencie.AppPamPocet
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Fenrevel
                If Licencie.AppFENREVEL Then
                    pocetLicencii = Licencie.AppFENREVELPocet
                    If Licencie.AppFENREVELDemo Then
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            ' Rep, and Obchod further down, have no checks, so they always return True.
            Case eAplikaciaTyp.Rep
            Case eAplikaciaTyp.Pu
                If Licencie.AppPU Then
                    pocetLicencii = Licencie.AppPUPocet
                    If Licencie.AppPUDemo Then
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Ju
                If Licencie.AppJU Then
                    pocetLicencii = Licencie.AppJUPocet
                    If Licencie.AppJUDemo Then
                    End If
                    If PocetZamknutych > pocetLicencii Then
                        lResult = False
                    End If
                End If
            Case eAplikaciaTyp.Obchod
        End Select
        ' Licences are reloaded only after a failed check, so the next call checks against freshly
        ' loaded licence data.
        If Not lResult Then
            LicencieReload()
        End If
        Return lResult
    End Function

    ''' <summary>
    ''' All three constructors do the same two steps after base construction: register PriemCena and
    ''' the custom criteria functions.
    ''' </summary>
    Sub New(ByVal lTyp As eAplikaciaTyp, ByVal lSpolocneAppData As SpolocneAppData, ByVal bez As Boolean)
        MyBase.New(lTyp, lSpolocneAppData, bez)
        PriemCena.Register()
        RegisterCustomFunctions()
    End Sub


    Sub New(ByVal lTyp As eAplikaciaTyp, ByVal lSpolocneAppData As SpolocneAppData)
        MyBase.New(lTyp, lSpolocneAppData)
        PriemCena.Register()
        RegisterCustomFunctions()
    End Sub


    ''' <summary>
    ''' Delegates entirely to DataSpolfunEcoSun.VratNoveAppData. The current instance plays no part.
    ''' </summary>
    Public Function NoveAppDataZoZdroja(ByVal zdroj As AplikaciaDataEcosun) As AplikaciaDataEcosun
        Return DataSpolfunEcoSun.VratNoveAppData(zdroj)
    End Function

    ''' <summary>
    ''' RegisterCustomFunction registers globally with CriteriaOperator, so criteria strings that
    ''' name these functions can be parsed and evaluated by any session. ListAggregate is registered
    ''' against this instance.
    ''' </summary>
    Private Sub RegisterCustomFunctions()
        CriteriaOperator.RegisterCustomFunction(New SaldoDatumFunction())
        CriteriaOperator.RegisterCustomFunction(New PoslednyPredajDatumFunction())
        CriteriaOperator.RegisterCustomFunction(New IdUzivatelFunction())
        CriteriaOperator.RegisterCustomFunction(New UpozornovatDniCisloFunction())
        CriteriaOperator.RegisterCustomFunction(New StavkDatumuFunction())

        ListAggregate.Register(Me)
    End Sub

    ''' <summary>
    ''' Vrati cestu k resourceom pre danu tabulku
    ''' </summary>
    ''' <param name="HowRess">Nazov cesty</param>
    Public Overrides Function GetResourceName(ByVal HowRess As String) As String
        ' The base lookup wins. Only when it gives a null or empty name does the key
        ' "ECOSUNDATARES" (matched case-insensitively through ToUpper) map to the resx under the
        ' project directory. Any other key returns the base result unchanged.
        Dim lResult As String = MyBase.GetResourceName(HowRess)
        'iny-----------------------------------------------------------------
        If String.IsNullOrEmpty(lResult) Then
            If HowRess.ToUpper.Equals("ECOSUNDATARES") Then lResult = $"{Cesty.DefaultDirProject()}EcoSun.Data\EcoSunDataRes.resx"
        End If
        Return lResult
    End Function

    ''' <summary>
    ''' Finds the person linked to a user login. The user is fetched again by Oid inside the given
    ''' unit, and then the tOsoba whose LoginUzivatel.Oid matches is looked up. Without a unit, one
    ''' is created from pAplikaciaData. The result is Nothing for a null user, no unit and no app
    ''' data, a unit still loading objects, a user missing from the unit, or no linked person.
    ''' </summary>
    Public Shared Function AktualnaOsobaFromUnit(ByVal pUzivatel As tUzivatel, ByVal Unit As UnitOfWorkSun,
       Optional ByVal pAplikaciaData As AplikaciaData = Nothing) As tOsoba
        If pUzivatel Is Nothing Then Return Nothing
        If Unit Is Nothing Then
            If pAplikaciaData IsNot Nothing Then Unit = New UnitOfWorkEcoSun(pAplikaciaData) Else Return Nothing
        End If
        If Unit.IsObjectsLoading Then Return Nothing
        Dim lUser As tUzivatel = CType(Unit.GetObjectByKey(GetType(tUzivatel), pUzivatel.Oid), tUzivatel)
        If lUser Is Nothing Then Return Nothing
        Dim result As Object = Unit.FindObject(GetType(tOsoba),
                CriteriaOperator.Parse("[LoginUzivatel.Oid] = ?", lUser.Oid))
        If result Is Nothing Then Return Nothing
        Return CType(result, tOsoba)
    End Function
    Public Overrides Function DxdResourceManager(ByVal HowRess As String) As Resources.ResourceManager
        ' The base manager is preferred. The local one is created once, cached in
        ' _dxdResourceManager, and returned only while the base gives Nothing.
        Dim lres As Resources.ResourceManager = MyBase.DxdResourceManager(HowRess)
        If lres Is Nothing Then
            If _dxdResourceManager Is Nothing Then
                _dxdResourceManager = New Resources.ResourceManager(_resEcoSun, GetType(My.Resources.EcoSunDataRes).Assembly)
            End If
            Return _dxdResourceManager
        Else
            Return lres
        End If

    End Function


    ''' <summary>
    ''' Inicializacia parametrov ako su retazec pripojenia, cesty na data, kniznice atd.
    ''' </summary>
    Public Overrides Sub InitNew(ByVal lTyp As eAplikaciaTyp)
        ' The framework constant is copied before base InitNew runs, so the base initialisation
        ' already works with this application's value.
        Global.ObneDor.Fw.Data.Konstanty.VyvojovaVerziaBase = Konstanty.VyvojovaVerzia
        MyBase.InitNew(lTyp)

        ' 3865 is the same data version that KonverziaRocnychTabuliek, ZapisRocneIdVerzie and
        ' PreverUctovnyRok compare against and write. Changing it here alone leaves those checks
        ' on the old value.
        SpolocneAppData.PotrebnaVerziaDat = 3865
        SpolocneAppData.NazovAplikacie = "ObneDor EcoSun"
        SpolocneAppData.SkratkaAplikacie = "ObneDor.EcoSun"
        SpolocneAppData.SetupFileUpd = "SETUP_ECOSUN_UPD.exe"
        SpolocneAppData.HistoriaXmlUpd = "hist_ecosun_upd.xml"
        SpolocneAppData.UpdateXml = "ecosun_upd.xml"
        SpolocneAppData.HistoriaXmlUpdAlfa = "hist_ecosun_updv.xml"
        SpolocneAppData.UpdateXmlAlfa = "ecosun_updv.xml"
        SpolocneAppData.SetupFileUpg = "SETUP_ECOSUN_UPG.exe"
        SpolocneAppData.HistoriaXmlUpg = "hist_ecosun_upg.xml"
        SpolocneAppData.UpgradeXml = "ecosun_upg.xml"
        SpolocneAppData.SetupFileUpgBeta = "SETUP_ECOSUN_BETA.exe"
        SpolocneAppData.HistoriaXmlUpgBeta = "hist_ecosun_beta.xml"
        SpolocneAppData.UpgradeXmlBeta = "ecosun_beta.xml"
        SpolocneAppData.VerziaXml = "ecosun.xml"
        SpolocneAppData.wwwDownload = "http://www.downloads.example/download"

        ' Runs last, after all SpolocneAppData names are set. The override below sets the dates
        ' before the base parameters.
        InitParametre()
    End Sub

    ''' <summary>
    ''' Same registration as the other constructors. This one also passes a web path to the base.
    ''' </summary>
    Sub New(ByVal lTyp As eAplikaciaTyp, ByVal lCestaWeb As String, ByVal lSpolocneAppData As SpolocneAppData)
        MyBase.New(lTyp, lCestaWeb, lSpolocneAppData)
        PriemCena.Register()
        RegisterCustomFunctions()
    End Sub

    ''' <summary>
    ''' NastavDaty runs before the base initialisation, which therefore sees the dates already set.
    ''' </summary>
    Public Overrides Sub InitParametre()
        SpolocneAppData.NastavDaty()
        MyBase.InitParametre()
    End Sub

    ''' <summary>
    ''' The global format is applied before the base builds the format dictionary.
    ''' </summary>
    Public Overrides Sub InitFormatDict()
        Nastavenia.GlobalOasis.NastavGlobalFormat()
        MyBase.InitFormatDict()
    End Sub

    ''' <summary>
    ''' Runs only when yearly tables are registered and the year's data version is below 3865, users
    ''' have changed, or nasilu is set. For the current calendar year without nasilu, the schema
    ''' pass is skipped but the version is still stamped. Returns True only when the schema pass
    ''' ran.
    ''' </summary>
    Public Overrides Function KonverziaRocnychTabuliek(ByVal nasilu As Boolean) As Boolean
        Dim lresult As Boolean = False
        If PocetRocnychTabuliek > 0 Then
            If ROT.AppRok.VerziaDatRoku < 3865 Or ROT.AppRok.BolaZmenaUzivatelov Or nasilu Then
                Dim lClassType As Type = Nothing
                Dim i As Integer = 0
                Dim lerr As String = String.Empty
                Dim triedimnovu As Boolean = False

                Using lUnit As New UnitOfWorkEcoSun(Me)
                    Dim xpotableHash As New XpoTableHash(lUnit)
                    ' Compares the year name as a string with Now.Year.ToString, so it matches
                    ' only when the name is exactly those digits.
                    If ROT.AppRok.Rok = Now.Year.ToString And Not nasilu Then
                        'kontrola len posledneho roka, ostatne sa nekontrolovali
                    Else
                        lresult = True
                        ' The last Informuj argument is -1 here, the running table index inside
                        ' the loop, and -2 after the pass.
                        SpolocneAppData.Informuj("Prebieha konverzia ročných tabuliek """ & AktualneDatoveProstredie.Nazov & """ rok [" & ROT.AppRok.Rok & "]", String.Empty, PocetRocnychTabuliek.ToString, -1)
                        lUnit.AplikaciaData.PrebiehaKonverzia = True
                        For Each lclass In RocneTabulky
                            ' The cancel flag is reset before leaving the loop, so the next long
                            ' operation does not start out cancelled.
                            If PomocneFunkcie.ProgressCancelled Then
                                PomocneFunkcie.ProgressCancelled = False
                                Exit For
                            End If
                            lClassType = lclass.Value
                            i += 1
                            SpolocneAppData.Informuj($"{i}/{PocetRocnychTabuliek} {lClassType.Name}", String.Empty, String.Empty, i)
                            ' Only classes whose stored structure hash differs get UpdateSchema.
                            ' AktualizujStrukturuHash after the loop records the new hashes, so an
                            ' unchanged table is skipped on the next run.
                            If xpotableHash.ZhodnyHash(lClassType) = False Then
                                ' Retry loop. A failure to create a foreign key drops the parent
                                ' table's constraints and indexes, then tries again. When the same
                                ' message comes twice in a row, one last UpdateSchema runs without
                                ' a handler, so a repeated error leaves the method. Other object
                                ' types are neither retried nor rethrown.
                                Do
                                    Try
                                        triedimnovu = False
                                        lUnit.UpdateSchema(lClassType)
                                    Catch e As DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException
                                        'pokusajme sa zistit..... je to tabulka alebo index
                                        If lerr = e.Message Then
                                            lUnit.UpdateSchema(lClassType)
                                            Exit Do
                                        End If
                                        lerr = e.Message
                                        If e.ObjectTypeName = "ForeignKey" Then
                                            'je to problem ak je tam su cudzie klucze, iba ak su tam indexy - podobny
                                            Dim lSqlHelp As New SqlDataHelper(lUnit.AplikaciaData)
                                            lSqlHelp.DeleteConstraints(e.ParentObjectName, lUnit, False)
                                            lSqlHelp.DeleteIndexes(e.ParentObjectName, lUnit, False)
                                            triedimnovu = True
                                        End If
                                    End Try
                                Loop While triedimnovu
                            End If
                        Next
                        lUnit.AplikaciaData.PrebiehaKonverzia = False
                        xpotableHash.AktualizujStrukturuHash()
                    End If
                    ' Both branches stamp the version and clear the user-change flag, so the next
                    ' call skips conversion unless nasilu is set.
                    ROT.AppRok.VerziaDatRoku = 3865
                    ROT.AppRok.BolaZmenaUzivatelov = False
                    ZapisRocneIdVerzie()
                    SpolocneAppData.Informuj(String.Empty, String.Empty, String.Empty, -2)
                End Using
            End If
        End If
        Return lresult
    End Function

    ''' <summary>
    ''' Ak nieje propertaka ID Verzie struktury prazdna tak zapisuje do nej Verziu struktury
    ''' </summary>
    Public Overrides Sub ZapisRocneIdVerzie()
        ' Ensures a tUctovnyRok exists for the current year name. A missing one is created without
        ' logging, with the year's start and end. A version below 3865 is raised to 3865, and the
        ' old value is kept in VerziaDatRokuPred. BolaZmenaUzivatelov is cleared and the unit is
        ' committed on every call.
        MyBase.ZapisRocneIdVerzie()
        Using lUnit As New UnitOfWorkEcoSun(Me)
            Dim lrok As tUctovnyRok = lUnit.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", ROT.AppRok.Rok))

            If lrok Is Nothing Then
                lrok = New tUctovnyRok(lUnit)
                lrok.WriteLog = False
                lrok.Nazov = ROT.AppRok.Rok
                lrok.Zaciatok = ROT.AppRok.RokuZaciatok
                lrok.Koniec = ROT.AppRok.RokuKoniec
            End If
            If lrok IsNot Nothing Then
                If lrok.VerziaDat < 3865 Then
                    ROT.AppRok.VerziaDatRokuPred = lrok.VerziaDat
                    lrok.VerziaDat = 3865
                End If
                lrok.BolaZmenaUzivatelov = False
                lUnit.CommitChanges()
            End If
        End Using
    End Sub


    ''' <summary>
    ''' rokNazov is not used. The lookup always uses ROT.AppRok.Rok. A missing record is not created
    ''' and gives False. True means the version was raised and committed in this call.
    ''' </summary>
    Public Overrides Function PreverUctovnyRok(ByVal rokNazov As String) As Boolean
        'rokNazov by mohlo ale overovat ak nieje zadane
        Dim result As Boolean = False
        Using lUnit As New UnitOfWorkEcoSun(Me)
            Dim lrok As tUctovnyRok = lUnit.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", ROT.AppRok.Rok))
            If lrok IsNot Nothing Then
                If lrok.VerziaDat < 3865 Then
                    ROT.AppRok.VerziaDatRokuPred = lrok.VerziaDat
                    lrok.VerziaDat = 3865
                    lUnit.CommitChanges()
                    result = True
                End If
            End If
        End Using
        Return result
    End Function


    ''' <summary>
    ''' Searches in the caller's unit, so the returned object belongs to that unit. Returns Nothing
    ''' when no record matches the current year name.
    ''' </summary>
    Public Function UctovnyRok(ByVal uow As UnitOfWorkEcoSun) As tUctovnyRok
        Return uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", ROT.AppRok.Rok))
    End Function

    Public Overrides Sub CreateDefaultDataLayer(ByVal store As DB.IDataStore, Optional ByVal SimpleDataLayer As Boolean = False)
        ' Only the MySQL provider gets the schema hook, which calls UpravDokladFSSchema before
        ' each schema update.
        Dim mysqlConnectionProvider As MySqlConnectionProviderSun = TryCast(store, MySqlConnectionProviderSun)
        If mysqlConnectionProvider IsNot Nothing Then
            mysqlConnectionProvider.UpravSchemaPredAktualizaciou = New Action(Of DB.DBTable())(AddressOf UpravDokladFSSchema)
        End If

        ' The previous flag is saved and restored in Finally. The Firebird flag set here therefore
        ' affects only the DajDictionarySun calls made during this method, even when an exception
        ' is thrown.
        Dim pouzijeFirebirdZEnvironment As Boolean? = _jeFirebirdPriVytvaraniDataLayer
        _jeFirebirdPriVytvaraniDataLayer = TypeOf store Is FirebirdConnectionProviderSun
        Try
            If _DictionarySun IsNot Nothing Then
                Dim nastaveniaOasisCi As XPClassInfo = _DictionarySun.GetClassInfo(GetType(tNastaveniaOasisGlobal))
                Dim eFakturaAutoImportTypFa As Boolean = nastaveniaOasisCi.FindMember(NameOf(tNastaveniaOasisGlobal.eFakturaAutoImportTypFaKod)).IsPersistent
                ' Whether eFakturaAutoImportTypFaKod is persistent serves as the marker for which
                ' kind of store the cached dictionary was built for. The yearly registries must be
                ' emptied before the rebuild, because DoplnDictionaryRocnu skips names already
                ' present and would then leave the new dictionary's classes without year table
                ' names.
                If eFakturaAutoImportTypFa = _jeFirebirdPriVytvaraniDataLayer Then
                    'nie je zhoda prirezeme dictionary aby to dopadlo dobre
                    _DictionarySun = Nothing
                    'prvky dictionary
                    RocneTabulky = New Dictionary(Of String, Type)
                    VXkoveTabulky = New Dictionary(Of String, Type)
                    PocetRocnychTabuliek = 0
                    _DictionarySun = DajDictionarySun()
                    MyBase.DoplnDictSun()

                End If
            End If
            MyBase.CreateDefaultDataLayer(store, SimpleDataLayer)
        Finally
            _jeFirebirdPriVytvaraniDataLayer = pouzijeFirebirdZEnvironment
        End Try

    End Sub


    ''' <summary>
    ''' Order matters. The global XPO suppression flags are set first, then the base dictionary is
    ''' taken, the matching assemblies' enums are registered, and their class infos are collected.
    ''' DB type and size changes are applied only after collection, and Firebird non-persistence
    ''' comes last.
    ''' </summary>
    Public Overrides Function DajDictionarySun() As XPDictionary
        ReflectionClassInfo.SuppressSuspiciousMemberInheritanceCheck = True
        Session.GlobalSuppressExceptionOnReferredObjectAbsentInDataStore = True
        Dim dict As XPDictionary = MyBase.DajDictionarySun()
        Dim list As New List(Of Reflection.Assembly)
        ' Collect all persistent classes from assemblies whose names contain ObneDor
        Dim allAssemblies = AppDomain.CurrentDomain.GetAssemblies()
        Dim obnedorAssemblies = allAssemblies.Where(Function(x) x.FullName.Contains("ObneDor")).ToArray()
        Dim lAssembly As Reflection.Assembly
        For Each lAssembly In obnedorAssemblies
            Try
                ' Repeats the name filter applied when the array was built, then also excludes
                ' resource and melvavel assemblies.
                If lAssembly.FullName.Contains("ObneDor") And Not (lAssembly.FullName.ToLower.Contains("resources")) And Not (lAssembly.FullName.ToLower.Contains("melvavel")) Then
                    ' The "Data" match is case-sensitive, while the resources and melvavel exclusions
                    ' ignore case.
                    Dim obsahujeData = lAssembly.FullName.Contains("Data")
                    If obsahujeData Then
                        list.Add(lAssembly)
                        Dim enums = lAssembly.GetTypes.Where(Function(t) t.IsEnum)
                        For Each t As Type In enums
                            EnumProcessingHelper.RegisterEnum(t)
                        Next
                    End If
                End If
            Catch ex As Reflection.ReflectionTypeLoadException
                ' All loader messages are gathered into one exception, one line each, so every
                ' failing type shows up together.
                Dim sb As New StringBuilder()
                For Each exSub As Exception In ex.LoaderExceptions
                    sb.AppendLine($"Loader exception: {exSub.Message}")
                Next
                Throw New Exception(sb.ToString)
            End Try
        Next
        dict.CollectClassInfos(list.ToArray)

        MyBase.ZmenDictionaryDoplnDbType(dict)
        ZmenStlpcomSizeAttribut(dict)

        ' Firebird is detected by a case-insensitive substring of the connection string. A value
        ' set by CreateDefaultDataLayer overrides this detection.
        Dim isFirebird = SpolocneAppData.ConnectStringSun.IndexOf("Firebird", StringComparison.OrdinalIgnoreCase) >= 0
        If _jeFirebirdPriVytvaraniDataLayer IsNot Nothing Then
            'nasilu explicitne pouzit
            isFirebird = _jeFirebirdPriVytvaraniDataLayer
        End If
        If isFirebird Then
            NastavNonPersistentPreFirebird(dict)
        End If

        Return dict
    End Function

    ''' <summary>
    ''' Gives a yearly class a table name with the year suffix. Example: a class mapped to "FAKT" in
    ''' year R is stored as "FAKT_R". The "_R" is stripped first, so a MapTo that already ends in
    ''' the year gets no second suffix. Each base name is registered once. Duplicates neither get
    ''' the attribute again nor raise PocetRocnychTabuliek.
    ''' </summary>
    Public Overrides Sub DoplnDictionaryRocnu(ByVal dict As XPDictionary, ByVal lTypTable As Type)
        Dim LClass As XPClassInfo = dict.GetClassInfo(lTypTable)
        Dim lmeno As String = LClass.ClassType.Name
        Dim ra As PersistentAttribute
        If LClass.HasAttribute(GetType(PersistentAttribute)) = True Then
            ra = DirectCast(LClass.GetAttributeInfo(GetType(PersistentAttribute)), PersistentAttribute)
            If ra.MapTo.IsNotEmpty Then
                lmeno = ra.MapTo
            End If
        End If
        If ROT.AppRok IsNot Nothing Then
            lmeno = lmeno.Replace($"_{ROT.AppRok.Rok}", String.Empty)
            Dim lformat As String = $"{lmeno}_{ROT.AppRok.Rok}"
            If Not RocneTabulky.ContainsKey(lmeno) Then
                'ak nema X tak mu pridajme X
                DoplnDictionaryPerAttrNew(LClass, lformat)
                PocetRocnychTabuliek += 1
                RocneTabulky.Add(lmeno, lTypTable)
            End If
        End If
    End Sub

    Private Sub DoplnDictionaryPerAttrNew(ByVal ci As XPClassInfo, ByVal lFormat As String)
        ci.AddAttribute(New PersistentAttribute(lFormat))
    End Sub

    ''' <summary>
    ''' Walks every class in the dictionary. Persistent subclasses of the two yearly base types get
    ''' year table names. Any other persistent class with a persistent reference to a yearly class
    ''' throws. Classes marked with VXOznacAttribute are passed to DoplnDictionaryVXkovy with the
    ''' yearly flag. PocetVXkovychTabuliek is reset at the start, so repeated runs do not add to the
    ''' count.
    ''' </summary>
    Private Sub DoplnDictionaryRocneTabulky(ByVal dict As XPDictionary)
        PocetVXkovychTabuliek = 0
        Dim LisRocna As Boolean = False
        For Each ci As XPClassInfo In dict.Classes
            LisRocna = False
            If (ci.ClassType.IsSubclassOf(GetType(XpoEcoSunRocna)) Or ci.ClassType.IsSubclassOf(GetType(XpoEcoSunPrilohaRocna))) And ci.IsPersistent Then
                DoplnDictionaryRocnu(dict, ci.ClassType)
                LisRocna = True
            ElseIf ci.IsPersistent Then
                For Each pm As XPMemberInfo In ci.ObjectProperties
                    If (pm.MemberType.IsSubclassOf(GetType(XpoEcoSunRocna)) Or pm.MemberType.IsSubclassOf(GetType(XpoEcoSunPrilohaRocna))) And _
                            pm.IsPersistent Then
                        Throw New Exception($"Nadročná tabuľka {ci.FullName} sa odkazuje na ročnú tabuľku {pm.MemberType.FullName}!")
                    End If
                Next
            End If
            If ci.IsPersistent And ci.ClassType.IsSubclassOf(GetType(XPObjectObneDor)) And Not ci.HasAttribute(GetType(NazovTabulkyAttribute)) Then
            End If

            If ci.HasAttribute(GetType(VXOznacAttribute)) Then
                DoplnDictionaryVXkovy(LisRocna, dict, ci.ClassType)
            End If
        Next

        ' The PAM bridge initialises its own yearly tables only when the module is on and the
        ' bridge instance exists.
        If SpolocneAppData.Moduly.Pam Then
            If MostikyDataEcoSun.Instance IsNot Nothing Then
                MostikyDataEcoSun.Instance.MostikPam.InicializujRocneTabulky(Me)
            End If
        End If
    End Sub

End Class
