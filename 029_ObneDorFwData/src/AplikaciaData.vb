' Holds the data context of an XPO-based application instance: the shared SpolocneAppData, the
' loaded Aplikacia.cfg, the current user and its rights, and the default XPO data layer together
' with the XPDictionary it is built on. Every constructor first registers the instance in
' SpolocneAppData.oAplikaciaData and then calls InitNew. Data layers come from
' NastavDefaultDataLayerSun, ResetDatalayer or DajDataLayerSun, which all build either a
' thread-safe or a simple layer depending on Konstanty.ThreadSafe. DictionarySun is built lazily
' from DajDictionarySun and DoplnDictionary, and it is rebuilt before layers are recreated. Clone
' makes shallow copies that share the layer, the dictionary and SpolocneAppData with the main
' instance. Many overridable members have empty or constant bodies here and return neutral values.
Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports System.Runtime.ExceptionServices
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Providers
Imports ObneDor.Fw.Base


Partial Public Class AplikaciaData
	Inherits AplikaciaBase
	Implements ICloneable

#Region " ____Premenne____ "
	Public PrebiehaKonverzia As Boolean
	Public nevaliduj As Boolean = False
	Public NedavajHlaskuNeeedSchem As Boolean = False
	''' <summary>
	''' priznak, že <see cref="AplikaciaData"/> tejto aplikácia  bola skloňovaná z hlavnej aplikácie (Clone)
	''' </summary>
	Public ClonovaneApp As Boolean = False
	''' <summary>
	''' spoločná data aplikácií..., založene v hlavnej apliácii, zdieľane vo všetkých sklonovaných aplikáciách
	''' </summary>
	Public SpolocneAppData As SpolocneAppData

	''' <summary>
	''' dočasný odkaz na objekt AplikaciaWin, napr. aby sa dal pristúpiť k hlavnému oknu
	''' </summary>
	Public odkazAplikaciaWin As Object = Nothing

	Public VynuteneNaplnenieRocnychCiselnikov As Boolean = False
	Public PesimistickeZamykanieNastavene As Boolean = False

	''' <summary>
	''' NastavDefaultDataLayerSun and NastavDefaultDataLayerPreDP overwrite it with each provider
	''' they create, and ZmenDictionaryDoplnDbType reads its provider type.
	''' </summary>
	Protected DataStore As IDataStore 'uchovava si prave vytváraný datastore
	Public AktualneSDatoveProstredie As sDatoveProstredie
	Public AplikaciaCfg As Cfg 'Aplikacna konfigurácia
	Public AutoDatabaseStart As DatabaseAutoStart
	Public oAplikaciaMainData As AplikaciaMainData

	''' <summary>
	''' Spoločný Uow pre logovanie (uchováva pre daný Thread dátové prostredie)
	''' <para>Pozor! Uow.Counter môže byť naplnený skutočne sa používajúcimi objektmi a tým pádom Rollback() a na rôznych miestach Thready nie je bezpečné</para>
	''' </summary>
	Private _uowAuditLog As UnitOfWorkSun

	''' <summary>
	''' Cache for IsAdmin. Neurčený means not yet computed, and the AktualnyUzivatel setter puts it
	''' back to Neurčený for every new user.
	''' </summary>
	Private _isAdmin As eIsAdmin

	Public KolekciaStlpcov As New Dictionary(Of String, tZoznamStlpcov)
	''' <summary>
	''' Date.MinValue is the "not set" marker that Teraz tests; any other value freezes Teraz at
	''' that moment.
	''' </summary>
	Public TerazDatum As Date = Date.MinValue
	Private _dxdResourceManager As ResourceManager
	Private _resFW As String = "ObneDor.Fw.Data.FwDataRes"
	Private _AktualnyUzivatelOid As Guid
	Public Shared CisloUpozornovatDni As Integer
	''' <summary>
	''' Shared switch read by ZmenDictionaryDoplnDbType; while it is False, no Decimal column is
	''' remapped to float.
	''' </summary>
	Public Shared FloatMSSQL As Boolean
	Private _AktualnyUzivatel As tUzivatel
	Private disposedValue As Boolean

	''' <summary>
	''' Získanie Uow pre logovanie, zaisťuje aby Uow nedosiahol svoj limit
	''' </summary>
	Public ReadOnly Property UowAuditLog As UnitOfWorkSun
		Get
			' The unit is replaced once its Counter passes 25, so the 26th tracked object triggers
			' Dispose of the old unit and creation of a fresh one. A reference kept from an
			' earlier call can therefore point at a disposed unit after the rollover.
			If Me._uowAuditLog Is Nothing OrElse Me._uowAuditLog.Counter > 25 Then
				If Me._uowAuditLog IsNot Nothing Then Me._uowAuditLog.Dispose()
				Me._uowAuditLog = New UnitOfWorkSun(Me)
			End If
			Return Me._uowAuditLog
		End Get
	End Property

	''' <summary> Doplnenie formátu na určitý eTyp  </summary>
	Public Sub NastavGlobalFormat(lSunFormatField As eFormatField, lDataSpolFunNastavFormatCenyDajMasku As String)
		' The first mask for a field is only stored. Replacing an existing mask with a different
		' string also issues a new GridColumnVersion GUID and copies it to
		' NastaveniaFw.Global.GridColumnVer; writing the same mask again leaves the version
		' untouched.
		If Not SpolocneAppData.FormatDict.ContainsKey(lSunFormatField) Then
			SpolocneAppData.FormatDict.Add(lSunFormatField, lDataSpolFunNastavFormatCenyDajMasku)
		Else
			If SpolocneAppData.FormatDict(lSunFormatField) <> lDataSpolFunNastavFormatCenyDajMasku Then
				SpolocneAppData.GridColumnVersion = Guid.NewGuid.ToString
				NastaveniaFw.Global.GridColumnVer = SpolocneAppData.GridColumnVersion
			End If
			SpolocneAppData.FormatDict(lSunFormatField) = lDataSpolFunNastavFormatCenyDajMasku
		End If

	End Sub

	Public ReadOnly Property IsAdminSkupina As Boolean
		Get
			' True only for Administrátor and AdministrátorSkupina; Správca, Užívateľ and an
			' undetermined state all give False.
			Return Me.IsAdmin = eIsAdmin.Administrátor Or Me.IsAdmin = eIsAdmin.AdministrátorSkupina
		End Get
	End Property
	Public ReadOnly Property IsSystem As Boolean
		Get
			' This is a substring test on the user's Id, not an equality test, and it needs
			' AktualnyUzivatel to be set.
			Return AktualnyUzivatel.Id.Contains("990")
		End Get
	End Property
	Public ReadOnly Property IsAdmin As eIsAdmin
		Get
			' The level is computed lazily and only while still Neurčený with a user present. With
			' no user it stays Neurčený and is tried again on the next read. The branches are
			' tested in order: an Id containing "900" wins over the group test, and the group test
			' wins over the Id "990" test. For example, user Id "A990" in group "950B" yields
			' AdministrátorSkupina, not Správca.
			If Me._isAdmin = eIsAdmin.Neurčený Then
				If Me._AktualnyUzivatel IsNot Nothing Then
					If Me._AktualnyUzivatel.Id.Contains("900") Then
						Me._isAdmin = eIsAdmin.Administrátor
					ElseIf (Me._AktualnyUzivatel.Skupina IsNot Nothing AndAlso (Me._AktualnyUzivatel.Skupina.Id.Contains("950") Or Me._AktualnyUzivatel.Skupina.Id.Contains("990"))) Then
						Me._isAdmin = eIsAdmin.AdministrátorSkupina
					ElseIf Me._AktualnyUzivatel.Id.Contains("990") Then
						Me._isAdmin = eIsAdmin.Správca
					Else
						Me._isAdmin = eIsAdmin.Užívateľ
					End If
				End If
			End If
			Return Me._isAdmin
		End Get
	End Property

	Private _adminOid As Guid

	Public ReadOnly Property AdminOid As Guid
		Get
			' Guid.Empty means "not looked up yet". After the first lookup the Oid of the user
			' whose Id equals exactly "900" is reused.
			If _adminOid = Guid.Empty Then
				Me._adminOid = Me.UowStlpce.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.Id)} = ?", "900")).Oid
			End If
			Return Me._adminOid
		End Get
	End Property

	''' <summary> súbor, kde sa ukladá zoznam konverzií  </summary>
	Public ReadOnly Property GetKonverzDat As String
		Get
			Return Path.Combine(Cesty.Adresar, "Konverz.Dat")
		End Get
	End Property

	''' <summary>
	''' v tejto aplikácii sa použije rovnaký <see cref="DevExpress.Xpo.DB.DataStore"/>, ako v parametroch
	''' </summary>
	''' <param name="laplikaciaData"></param>
	Public Sub prelozDatalayer(laplikaciaData As AplikaciaData)
		' These are reference assignments, so both instances afterwards work on the very same data
		' layer, dictionary and year/VX table maps. Disposing either instance's layer affects the
		' other one.
		Me._DefaultDataLayerSun = laplikaciaData._DefaultDataLayerSun
		Me._DictionarySun = laplikaciaData._DictionarySun
		Me.RocneTabulky = laplikaciaData.RocneTabulky
		Me.VXkoveTabulky = laplikaciaData.VXkoveTabulky
	End Sub

	''' <summary>
	''' Zapíše do GlobalneNastavenia KonkretnyIDVerzie
	''' </summary>
	Public Overridable Sub ZapisRocneIdVerzie()

	End Sub


	Public Overridable Function DajViditelnost(koho As String) As Boolean
		Return False
	End Function
	Public Overridable Function DajViditelnostPAM(koho As String) As Boolean
		Return False
	End Function


	''' <summary> Vracia enum Engine SQL-databázy. </summary>
	Public Function SQLEngine() As eSQLEngineType
		' The engine is resolved by SqlDataHelper from this instance, so the answer follows
		' whichever default layer is currently set.
		Return SqlDataHelper.GetSQLEngineType(Me)
	End Function
#End Region

#Region " ____Opravnenia____ "
	''' <summary>
	''' použije sa, keď chcem načítať práva im nepatričné (napr. rozpracovanie)
	''' </summary>
	Private _uowStlpce As UnitOfWorkSun
	''' <summary>
	''' VytvorZakladneTabulkyExtracted may replace the default layer with a DatabaseAndSchema one.
	''' The saved reference is restored afterwards, so callers keep working on the previous layer.
	''' </summary>
	Public Sub VytvorZakladneTabulky()
		Dim pomOldDataLayerSun = Me.DefaultDataLayerSun
		VytvorZakladneTabulkyExtracted()
		NastavDefaultDataLayerSun(pomOldDataLayerSun)
	End Sub
	''' <summary>
	''' Doplní <see cref="DictionarySun"/> cez <see cref="DoplnDictionary"/>.
	''' </summary>
	Public Sub DoplnDictSun()
		Try
			' DoplnDictionary is the overridable hook that registers the XPO classes. A
			' FileNotFoundException whose lower-cased message contains "weinig" is swallowed, and
			' any other exception propagates.
			DoplnDictionary(Me.DictionarySun)
		Catch ex As FileNotFoundException
			If Not ex.Message.ToLower.Contains("weinig") Then Throw
		End Try
	End Sub
	Public ReadOnly Property UowStlpce As UnitOfWorkSun
		Get
			' Created on first use and kept for the lifetime of the instance. Dispose disconnects
			' and disposes it, and AdminOid performs its lookup through it.
			If _uowStlpce Is Nothing Then _uowStlpce = New UnitOfWorkSun(Me)

			Return _uowStlpce
		End Get
	End Property

	''' <summary>
	''' The backing field is Shared, so setting the property on one instance or clone changes it for
	''' every instance in the process. The setter, however, notifies only this instance's main form.
	''' </summary>
	Private Shared _ApplyUserPremissions As Boolean = True
	Public Property ApplyUserPremissions As Boolean
		Get
			Return _ApplyUserPremissions
		End Get
		Set(Val As Boolean)
			_ApplyUserPremissions = Val
			' The call is late-bound through odkazAplikaciaWin, which is typed As Object. It is
			' resolved at run time and needs that reference to be set.
			DoSetApplyUserPremissions(Val)
		End Set
	End Property
	Public Overridable Sub LicencieReload()
		Me.odkazAplikaciaWin.MainForm.SetBarVisibility()
	End Sub

	Private Sub DoSetApplyUserPremissions(Val As Boolean)
		Me.odkazAplikaciaWin.MainForm.SetApplyUserPremissions()
	End Sub
	Public Sub NacitajOpravnenieAktualnehoUzivatela(Optional force As Boolean = False)
		' Loading stops at once when permissions are switched off. Clones skip it unless force is
		' True, because they share SpolocneAppData and the user object with the main instance.
		If Not ApplyUserPremissions Then Return
		If Not Me.ClonovaneApp Or force Then
			If Me.AktualnyUzivatel IsNot Nothing Then
				Me.SpolocneAppData.NenacitavajEsteOpravnenia = False
				Me.SpolocneAppData.NoSecurityCriteria = True
				Me.AktualnyUzivatel.NacitajAktualneOpravnenia(Nothing)
				Me.AktualnyUzivatel.NacitajAktualneOpravneniaAgendy()
				Me.SpolocneAppData.DajPristupovePrava()
				' -1 replaces any cached ignore flag after a reload. UplatnitPravaRead treats only
				' the value 1 as "ignore rights".
				Me.AktualnyUzivatel._IgnorovatOpravnenie = -1
				Me.SpolocneAppData.NoSecurityCriteria = False
			End If
		End If
	End Sub

#End Region

	''' <summary>
	''' Each base table is probed with FindObject. An empty table among the last six listed, or any
	''' exception during the probe, marks the database as a first installation that needs its schema
	''' created.
	''' </summary>
	Public Overridable Sub VytvorZakladneTabulkyExtracted()
		Dim prvaInstalacia As Boolean
		prvaInstalacia = False
		Try
			Using uow = New UnitOfWorkSun(Me)
				' The results of these five lookups are discarded. They can only mark a first
				' installation by throwing, for example when the table is missing.
				uow.FindObject(Of tZamok)(Nothing)
				uow.FindObject(Of tSystemovaSprava)(Nothing)
				uow.FindObject(Of tAuditLog)(Nothing)
				uow.FindObject(Of tNastaveniaGlobal)(Nothing)
				uow.FindObject(Of tMobilneZariadenia)(Nothing)
				If uow.FindObject(Of tCiselnikyData)(Nothing) Is Nothing Then
					prvaInstalacia = True
				End If

				If uow.FindObject(Of tOpravnenie)(Nothing) Is Nothing Then
					prvaInstalacia = True
				End If

				If uow.FindObject(Of tKonverzia)(Nothing) Is Nothing Then
					prvaInstalacia = True
				End If

				If uow.FindObject(Of tOpravnenieAgendaTyp)(Nothing) Is Nothing Then
					prvaInstalacia = True
				End If
				If uow.FindObject(Of tZoznamTabuliek)(Nothing) Is Nothing Then
					prvaInstalacia = True
				End If
				If uow.FindObject(Of tOpravnenieAgenda)(Nothing) Is Nothing Then
					prvaInstalacia = True
				End If
			End Using
		Catch ex As Exception
			prvaInstalacia = True
		End Try
		If prvaInstalacia Then
			' The default layer is switched to DatabaseAndSchema so that UpdateSchema may create
			' the tables. VytvorZakladneTabulky restores the previous layer afterwards. tHeartBeat
			' is created here even though it is never probed above.
			NastavDefaultDataLayerSun(Me.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
			Using uow = New UnitOfWorkSun(Me)
				uow.UpdateSchema(GetType(tZamok))
				uow.UpdateSchema(GetType(tAuditLog))
				uow.UpdateSchema(GetType(tHeartBeat))
				uow.UpdateSchema(GetType(tSystemovaSprava))
				uow.UpdateSchema(GetType(tNastaveniaGlobal))
				uow.UpdateSchema(GetType(tKonverzia))
				uow.UpdateSchema(GetType(tMobilneZariadenia))
				uow.UpdateSchema(GetType(tOpravnenie))
				uow.UpdateSchema(GetType(tOpravnenieAgendaTyp))
				uow.UpdateSchema(GetType(tZoznamTabuliek))
				uow.UpdateSchema(GetType(tOpravnenieAgenda))
			End Using
		End If
	End Sub

	''' <summary>
	''' The base implementation changes no column sizes.
	''' </summary>
	Public Overridable Sub ZmenStlpcomSizeAttribut(dict As XPDictionary)

	End Sub
	Protected Overridable Sub ZmenStlpcomSizeAttribut_ZmenKonkretny(dict As XPDictionary, typ As Type, memberNazov As String, novaVelkost As Integer)
		' A member name that is not found is skipped silently. An existing SizeAttribute is
		' removed before the new one is added, so the member ends up with exactly one size. For
		' example, novaVelkost 200 maps the member to a 200-character column.
		Dim xPClass = dict.GetClassInfo(typ)
		Dim member = xPClass.FindMember(memberNazov)
		If member IsNot Nothing Then
			If member.HasAttribute(GetType(SizeAttribute)) Then
				member.RemoveAttribute(GetType(SizeAttribute))
			End If
			member.AddAttribute(New SizeAttribute(novaVelkost))
		End If
	End Sub

	''' <summary> Vráti <see cref="TerazDatum"/>, ak je zadaný, inak aktuálny čas </summary>
	Public Function Teraz() As Date
		If TerazDatum <> Date.MinValue Then
			Return TerazDatum
		Else
			Return Now
		End If
	End Function

	Public Overridable Function GetResourceName(HowRess As String) As String
		' The names are compared case-insensitively through ToUpper, so "fwdatares" matches as
		' well. Any other resource name yields String.Empty.
		If HowRess.ToUpper.Equals("FwDataRes".ToUpper) Then
			Return Cesty.DefaultDirProject() & "ObneDor.Fw.Data\FwDataRes.resx"
		Else
			Return String.Empty
		End If
	End Function

	Public Overridable Function DxdResourceManager(HowRess As String) As ResourceManager
		If HowRess.ToUpper.Equals("FwDataRes".ToUpper) Then
			' One ResourceManager for FwDataRes is created on the first call and reused. Any other
			' name returns Nothing.
			If _dxdResourceManager Is Nothing Then _dxdResourceManager = New ResourceManager(_resFW, GetType(My.Resources.FwDataRes).Assembly)
			Return _dxdResourceManager
		Else
			Return Nothing
		End If
	End Function

	''' <summary> Vráti True, ak je aktívny tmavý skin </summary>
	Public Shared Function TmavySkin() As Boolean
		Dim aktSkin As Skin = CommonSkins.GetSkin(UserLookAndFeel.Default.ActiveLookAndFeel)
		Dim farba As System.Drawing.Color = aktSkin.Colors("Control")
		' The skin's "Control" colour counts as dark only when all three channels are below 120.
		' For example, RGB (100,110,90) is dark, while (100,130,90) is not because green reaches
		' 130.
		If farba.R < 120 And farba.G < 120 And farba.B < 120 Then
			Return True
		Else
			Return False
		End If
	End Function

	Public Sub GlobalneVizualneNastavenia()
		' Both DevExpress settings are process-wide and are taken from the current user's
		' NastaveniaFw values.
		WindowsFormsSettings.FilterCriteriaDisplayStyle = If(Me.NastaveniaFw.Uzivatel.FilterTextovyRezim, FilterCriteriaDisplayStyle.Text, FilterCriteriaDisplayStyle.Visual)
		WindowsFormsSettings.CompactUIMode = If(Me.NastaveniaFw.Uzivatel.KompaktnyLayout, DefaultBoolean.True, DefaultBoolean.False)
	End Sub

	''' <summary>
	''' Niekde v aplikách sa rátajú napr. faktúry s dátumom vyhotovenia k dátumu platnosti, preto slúži aj ako časový posun dátumu
	''' </summary>
	Public Shared DatumSaldo As Date = Now

	''' <summary>
	''' Shared field initialised once, when the type is first used, to seven days before that day.
	''' </summary>
	Public Shared DatumPoslednyPredaj As Date = Today.AddDays(-7)

	''' <summary> Sem sa uloží posledný Dátum stavu </summary>
	Public Shared StavKDatumu As Date = Now

	''' <summary>
	''' Shared mirrors that the AktualnyUzivatel setter fills; the instance that set a user last
	''' determines them for all instances.
	''' </summary>
	Public Shared IDAktUzivatel As String = String.Empty
	Public Shared IDAktSkupinaUzivatel As String = String.Empty
#Region "Poslanie  Sms Bulk Gate "
	''' <summary>
	'''  Odoslanie SMS cez sluzbu BulkGate.com podla dátového prostredia.
	'''   </summary>
	'''   <param name="pCislo">Telefónne číslo</param>
	'''   <param name="pText">Odosielana sprava</param>
	'''   <returns>Úspešne odoslanie alebo chybovu spravu</returns>
	Public Overridable Function OdosliSmsBulkGateAsync(pCislo As String, pText As String,
	Optional pZrusenie As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of SmsBulkGate.VysledokOdoslania)
		' The send is delegated to SmsBulkGate together with Cesty and the Oid of the current data
		' environment, so the settings used depend on AktualneSDatoveProstredie.
		Return SmsBulkGate.OdosliPreProstredieAsync(Cesty, AktualneSDatoveProstredie.Oid, pCislo, pText, pZrusenie)
	End Function
#End Region

#Region "AktualnaUcOsoba"


	Private _AktualneDatoveProstredie As tDatoveProstredie
	''' <summary>
	''' Aktualne dátove prostredie.
	''' </summary>
	''' <returns></returns>
	Public Property AktualneDatoveProstredie As tDatoveProstredie
		Get
			Return Me._AktualneDatoveProstredie
		End Get
		Set(value As tDatoveProstredie)
			Me._AktualneDatoveProstredie = value
		End Set
	End Property

	''' <summary> Aktuálne prihlásený užívateľ </summary>
	Public Property AktualnyUzivatel As tUzivatel
		Get
			Return _AktualnyUzivatel
		End Get
		Set(value As tUzivatel)
			' Assigning Nothing clears only the user reference; the shared IDs, the stored Oid and
			' the cached admin level keep their old values. A non-null user resets _isAdmin so
			' IsAdmin recomputes. With no group, Skupina?.Id stores Nothing in
			' IDAktSkupinaUzivatel.
			_AktualnyUzivatel = value
			If value IsNot Nothing Then
				IDAktUzivatel = value.Id
				IDAktSkupinaUzivatel = value.Skupina?.Id
				_AktualnyUzivatelOid = value.Oid
				_isAdmin = eIsAdmin.Neurčený
			End If
		End Set
	End Property


#End Region
#Region "Funkcie Get, ktore vracaju splnomocnene objekty "
	''' <summary> Vráti AktualnyUzivatel pre uow. </summary>
	Public ReadOnly Property AktualnyUzivatelFromUnit(Unit As UnitOfWorkSun) As tUzivatel
		Get
			' The user is re-fetched by its stored Oid inside the given unit, so the returned
			' object belongs to that session and can be assigned to its objects. While the unit is
			' loading objects, Nothing is returned instead of performing a lookup.
			If AktualnyUzivatel Is Nothing Then Return Nothing
			If Unit.IsObjectsLoading Then
				Return Nothing
			End If
			Return DirectCast(Unit.GetObjectByKey(GetType(tUzivatel), _AktualnyUzivatelOid), tUzivatel)
		End Get
	End Property


#End Region

	''' <summary>
	''' Nastaví prihláseného užívateľa pre nastavenia
	''' </summary>
	''' <param name="lauziv"></param>
	Public Overridable Sub NastavUzivatelaPreNastavenia(lauziv As tUzivatel)
		NastaveniaFw.NastavUzivatelaFw(lauziv)
	End Sub
	''' <summary>Keď odhlásim uživateľa pre Nastavenia</summary>
	Public Overridable Sub VynulujDocasnehoUzivatelaPreNastavenia()
		NastaveniaFw.VynulujDocasnehoUzivatela()
	End Sub
	''' <summary>
	''' Získa cestu a súbor s default. dátami
	''' </summary>
	Public Function DajDefDataXml(lFileNamePravnik As String, lEnumDefDir As EnumDefDir, Optional Pripona As String = "xml") As String

		' The directory is created if it is missing. The file name is concatenated directly onto
		' it, for example lFileNamePravnik "Banky" with the default extension gives the directory
		' followed by "Banky.xml".
		Dim PravnikDir As String = Cesty.DefaultDir(Cesty.eTypDefault.Data, lEnumDefDir)
		'Kontrola deafultneho adresara
		If Not My.Computer.FileSystem.DirectoryExists(PravnikDir) Then
			My.Computer.FileSystem.CreateDirectory(PravnikDir)
		End If

		Dim pPravnikSubor As String = PravnikDir & lFileNamePravnik & "." & Pripona
		Return pPravnikSubor
	End Function


	''' <summary> Posielať Error automaticky alebo neposielať. <para>Uloží sa to aj do databázy. </para></summary>
	Private __automatickyOdosielatErrorNacitane As Boolean = False
	Private _automatickyOdosielatError As Boolean = True
	Public Property AutomatickyOdosielatError As Boolean
		Get
			Dim pValue = _automatickyOdosielatError
			' Only the first read consults the database. The stored value is used only when
			' exactly one tNastaveniaGlobal row exists; otherwise the field's current value is
			' returned.
			If Me.__automatickyOdosielatErrorNacitane = False Then
				Me.__automatickyOdosielatErrorNacitane = True
				Using col As New XPCollectionSun(New UnitOfWorkSun(Me), GetType(tNastaveniaGlobal))
					If col.Count = 1 Then
						pValue = DirectCast(col(0), tNastaveniaGlobal).AutomatickyOdosielatError
					End If
				End Using
			End If
			Return pValue
		End Get
		Set(pValue As Boolean)
			' The field is always updated, but the setting is persisted only when exactly one
			' global settings row exists. The change is committed through that row's own session.
			_automatickyOdosielatError = pValue
			Dim nastaveniaGlobal As tNastaveniaGlobal
			Using col As New XPCollectionSun(New UnitOfWorkSun(Me), GetType(tNastaveniaGlobal))
				If col.Count = 1 Then
					nastaveniaGlobal = DirectCast(col(0), tNastaveniaGlobal)
					nastaveniaGlobal.AutomatickyOdosielatError = pValue
					nastaveniaGlobal.Save()
					nastaveniaGlobal.Session.CommitTransaction()
				End If
			End Using
		End Set
	End Property


	Public ReadOnly Property DatumPosledKonverzieDat As Date
		Get
			Return _DatumPosledKonverzieDat
		End Get
	End Property
	Public ReadOnly Property BolaZmenaUzivatelov As Boolean
		Get
			Return _BolaZmenaUzivatelov
		End Get
	End Property
	Private _DatumPosledKonverzieDat As Date
	Private _BolaZmenaUzivatelov As Boolean
	Public ReadOnly Property AktualnaVerziaDat() As Integer
		Get

			' -1 signals that reading failed (the exception is swallowed), 0 means no global
			' settings row exists, and anything else is the stored version. As a side effect,
			' DatumPosledKonverzieDat and BolaZmenaUzivatelov are refreshed only by reading this
			' property.
			Dim verziadat As Integer = -1
			Try
				Using col As New XPCollectionSun(New UnitOfWorkSun(Me), GetType(tNastaveniaGlobal))
					If col.Count > 0 Then
						verziadat = DirectCast(col(0), tNastaveniaGlobal).VerziaDat
						_DatumPosledKonverzieDat = DirectCast(col(0), tNastaveniaGlobal).DatumPosledKonverzie
						_BolaZmenaUzivatelov = DirectCast(col(0), tNastaveniaGlobal).BolaZmenaUzivatelov
					Else
						verziadat = 0
					End If
				End Using

			Catch ex As Exception

			End Try


			Return verziadat
		End Get
	End Property

	''' <summary> def. dataLayer, datalayer pripojený ku defaultnej databáze - Sun </summary>
	Private _DefaultDataLayerSun As IDataLayerSun = Nothing

	''' <summary> def. dataLayer, datalayer pripojený ku defaultnej databáze </summary>
	Public ReadOnly Property DefaultDataLayerSun() As IDataLayerSun
		Get
			Return _DefaultDataLayerSun
		End Get
	End Property
	''' <summary> Zdieľany, Thread-safe DefaultDataLayerSun.</summary>
	Public ReadOnly Property DefaultDataLayerSunThreadSafe As ThreadSafeDataLayerSun
		Get
			' DirectCast throws InvalidCastException when the default layer was built as a
			' SimpleDataLayerSun, for example with Konstanty.ThreadSafe False or a forced simple
			' layer.
			Return DirectCast(_DefaultDataLayerSun, ThreadSafeDataLayerSun)
		End Get
	End Property

	''' <summary> Zavre spojenie s DefaultDataLayerSun  </summary>
	Public Sub UkoncDefaultDataLayerSun()
		If Me._DefaultDataLayerSun IsNot Nothing Then
			Me._DefaultDataLayerSun.Dispose()
			Me._DefaultDataLayerSun = Nothing
		End If
	End Sub

	''' <summary>
	''' <see cref="AktualnaVerziaDat"/> je menšia ako <see cref="SpolocneAppData.PotrebnaVerziaDat"/> tj. treba konvertovat
	''' </summary>
	''' <value>
	''' </value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public ReadOnly Property TrebaKonvertovat() As Boolean
		Get
			' The database is queried on every call. For example, a stored version 41 with a
			' required version 42 gives True. A read error (-1) also gives True whenever the
			' required version is 0 or more.
			Return Me.AktualnaVerziaDat < Me.SpolocneAppData.PotrebnaVerziaDat
		End Get
	End Property
	''' <summary> Uchováva Cestu WEB, ak ide o Web.. </summary>
	Public Property CestaWeb As String

#Region " ____Konstruktory___ "
	''' <summary>
	''' bez is passed on to the base constructor. As in the other two constructors, the shared
	''' object is pointed at this instance before InitNew runs, so the most recently constructed
	''' instance is the one SpolocneAppData refers to.
	''' </summary>
	Public Sub New(lTyp As eAplikaciaTyp, lSpolocneAppData As SpolocneAppData, bez As Boolean)
		MyBase.New(bez)
		Me.SpolocneAppData = lSpolocneAppData
		Me.SpolocneAppData.oAplikaciaData = Me
		InitNew(lTyp)

	End Sub
	Public Sub New(lTyp As eAplikaciaTyp, lSpolocneAppData As SpolocneAppData)
		Me.SpolocneAppData = lSpolocneAppData
		Me.SpolocneAppData.oAplikaciaData = Me
		InitNew(lTyp)
	End Sub
	''' <summary>
	''' InitNew writes SpolocneAppBase.Typ and SkratkaJazyka through the type name, so every
	''' construction, including temporary ones, rewrites these values. It also reloads Aplikacia.cfg
	''' from Cesty.Adresar and can only raise the timeout constants.
	''' </summary>
	Public Overridable Sub InitNew(lTyp As eAplikaciaTyp)
		Dim myFileInfo As New FileInfo(Assembly.GetExecutingAssembly.Location)
		SpolocneAppBase.Typ = lTyp
		' The Web type reads CestaWeb, so a constructor has to assign CestaWeb before it calls
		' InitNew.
		If SpolocneAppBase.Typ = eAplikaciaTyp.Web Then
			Me.SpolocneAppData.CestaZdrojaDLL = Me.CestaWeb
		Else
			Me.SpolocneAppData.CestaZdrojaDLL = Application.StartupPath
		End If

		'Nastav Cesty.Exe
		Cesty.Exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, $"{My.Application.Info.AssemblyName}.exe")

		AplikaciaCfg = New Cfg
		' pomId keeps the IDZapis of a freshly created Cfg. Zeroing it before Nacitaj lets the
		' loaded value be compared. If they differ, the fresh value is written back and saved, and
		' save failures are ignored. For example, a fresh value 3 against a file value 2 (or a
		' file without one, giving 0) saves 3.
		Dim pomId As Integer = AplikaciaCfg.IDZapis
		AplikaciaCfg.IDZapis = 0
		AplikaciaCfg.Subor = IO.Path.Combine(Cesty.Adresar, "Aplikacia.cfg")
		AplikaciaCfg.Nacitaj()
		'Ulož ak doslo k zmene IDZapis
		If pomId <> AplikaciaCfg.IDZapis Then
			AplikaciaCfg.IDZapis = pomId
			Try
				AplikaciaCfg.Uloz()
			Catch ex As Exception
			End Try
		End If

		' eJazyk.XX means that no language is forced, so the current SkratkaJazyka stays.
		If AplikaciaCfg.AutoLangE <> eJazyk.XX Then
			SpolocneAppBase.SkratkaJazyka = AplikaciaCfg.AutoLangE
		End If
		Me.SpolocneAppData.OperationLang = AplikaciaCfg.OperationLang
		If Not String.IsNullOrEmpty(AplikaciaCfg.CestaDatoveProstredia) Then
			' The path is trimmed and passed through AddBs. If Subory.AdresarKontrolaVytvor cannot
			' confirm or create the directory, the application directory Cesty.Adresar is used
			' instead.
			AplikaciaCfg.CestaDatoveProstredia = AddBs(AplikaciaCfg.CestaDatoveProstredia.Trim)
			If Not Subory.AdresarKontrolaVytvor(AplikaciaCfg.CestaDatoveProstredia, True) Then
				AplikaciaCfg.CestaDatoveProstredia = Cesty.Adresar
			End If
		End If
		' These settings can only raise the constants, never lower them. For example, with
		' Konstanty.TimeOut 30, a configured 60 gives 60, while a configured 10 leaves 30.
		If Konstanty.TimeoutNasobok < AplikaciaCfg.TimeoutNasobok Then Konstanty.TimeoutNasobok = AplikaciaCfg.TimeoutNasobok
		If Konstanty.TimeOut < AplikaciaCfg.TimeOut Then Konstanty.TimeOut = AplikaciaCfg.TimeOut

		Me.SpolocneAppData.SortOrderRowCiselnik = New SortOrderRowSerializer(Me)

		'odstráň ukazovanie tučného písma v názvoch
		RichEditControlCompatibility.UseThemeFonts = False

	End Sub

	Public Sub New(lTyp As eAplikaciaTyp, lCestaWeb As String, lSpolocneAppData As SpolocneAppData)
		' CestaWeb is set before InitNew because InitNew uses it as CestaZdrojaDLL for the Web
		' type.
		Me.CestaWeb = lCestaWeb
		Me.SpolocneAppData = lSpolocneAppData
		Me.SpolocneAppData.oAplikaciaData = Me
		InitNew(lTyp)
	End Sub
#End Region   'konstruktory


	''' <summary>
	''' Vráti data layer (Xpo) pre dáta
	''' </summary>
	Public Function DajDataLayerSun(ConnectionString As String, SchemaCreateOption As AutoCreateOption) As IDataLayerSun

		' Every call opens a new connection provider and returns a new layer without touching
		' _DefaultDataLayerSun. The caller owns the returned layer and has to dispose it.
		Dim pomDataStore As IDataStore = XpoDefault.GetConnectionProvider(ConnectionString, SchemaCreateOption)

		Dim pomDataLayerSun As IDataLayerSun = Nothing

		If Konstanty.ThreadSafe Then
			pomDataLayerSun = UrobTSDS(pomDataStore)
		Else
			pomDataLayerSun = UrobSDLS(pomDataStore) ' bez return pre ReentrancyAndThreadSafetyCheck
			' The DevExpress flag is a static setting, so once any simple layer is built it stays
			' suppressed for the whole process.
			SuppressReentrancyAndThreadSafetyCheck()
		End If
		Return pomDataLayerSun
	End Function


	''' <summary> Centrálny zapisovač položiek <see cref="tAuditLog"/> zo všetkých Uow. </summary>
	Private _auditLogZapisovac As AuditLogZapisovac
	''' <summary>
	''' Ak True, predošlá inicializácia <see cref="_auditLogZapisovac"/> zlyhala, netreba ju opakovať
	''' </summary>
	Private _auditLogZapisovacZlyhal As Boolean
	Private ReadOnly _auditLogZamok As New Object

	''' <summary> Pri prvom prístupe sa <see cref="AuditLogZapisovac"/> inicializuje. </summary>
	Public ReadOnly Property AuditLogZapisovac As AuditLogZapisovac
		Get

			' Double-checked locking: the outer test avoids the lock on later reads, and the inner
			' test stops two threads from both creating a writer. After one failed construction
			' the error is logged once, the failure flag blocks retries, and the property keeps
			' returning Nothing.
			If Me._auditLogZapisovac Is Nothing AndAlso Not Me._auditLogZapisovacZlyhal Then
				SyncLock _auditLogZamok
					'Vnútri zámky znova kontrola, kto bol prv..
					If Me._auditLogZapisovac Is Nothing AndAlso Not Me._auditLogZapisovacZlyhal Then
						Try
							Me._auditLogZapisovac = New AuditLogZapisovac(Me)
						Catch ex As Exception
							Me._auditLogZapisovacZlyhal = True
							WriteErrorLog(ex, "AuditLogZapisovac.Init", Me)
						End Try
					End If
				End SyncLock
			End If

			Return Me._auditLogZapisovac
		End Get
	End Property

	''' <summary>
	''' uvažuje aj <see cref="Konstanty.ThreadSafe"/>
	''' </summary>
	''' <param name="uow">Ak nie je <see langword="Nothing"/>, a vlastnosť <seealso cref="UnitOfWorkSun.RezimAuditLogu"/>
	''' je nastavená, použije sa jej explicitná hodnota, inak sa rozhoduje podľa <see cref="UnitOfWorkSun.AsyncAuditLog"/>/
	''' <see cref="tNastaveniaGlobal.AsyncAuditLog"/>, <seealso cref="AuditLogZapisovac"/></param>
	Public Function RezimAuditLogu(uow As UnitOfWorkSun) As eRezimAuditLogu

		' Web applications always log synchronously, whatever the unit or the global settings say.
		If Me.SpolocneAppData IsNot Nothing AndAlso Me.SpolocneAppData.JeWebApp Then
			Return eRezimAuditLogu.Synchronny
		End If

		'Najprv určiť režim
		Dim ret As eRezimAuditLogu

		' An explicit per-unit mode wins. Otherwise the tri-state AsyncAuditLog decides: True
		' gives Asynchronny, False gives Synchronny, and Default falls back to the global setting.
		' Davkovy can therefore only come from an explicit RezimAuditLogu.
		If uow IsNot Nothing AndAlso uow.RezimAuditLogu.HasValue Then
			ret = uow.RezimAuditLogu.Value
		Else
			Dim preDavkovany = If(uow Is Nothing, DefaultBoolean.Default, uow.AsyncAuditLog)

			Dim preAsynchronny As Boolean
			Select Case preDavkovany
				Case DefaultBoolean.True
					preAsynchronny = True
				Case DefaultBoolean.False
					preAsynchronny = False
				Case Else
					preAsynchronny = Me.NastaveniaFw.Global.AsyncAuditLog
			End Select

			ret = If(preAsynchronny, eRezimAuditLogu.Asynchronny, eRezimAuditLogu.Synchronny)
		End If

		' Davkovy is downgraded to Synchronny for the listed engines, or when no writer can be
		' obtained. Reading AuditLogZapisovac here creates the writer lazily. A failed engine
		' lookup leaves Other, which does not downgrade. For example, an explicit Davkovy on
		' SQLite returns Synchronny.
		If ret = eRezimAuditLogu.Davkovy Then
			Dim pEngine As eSQLEngineType = eSQLEngineType.Other
			Try
				pEngine = If(uow IsNot Nothing, uow.SQLEngineType, Me.SQLEngine())
			Catch
			End Try

			If pEngine = eSQLEngineType.MSSQLCE OrElse
			pEngine = eSQLEngineType.FireBird OrElse
			pEngine = eSQLEngineType.SQLite OrElse
			pEngine = eSQLEngineType.XML Then
				Return eRezimAuditLogu.Synchronny
			End If

			If Me.AuditLogZapisovac Is Nothing Then
				Return eRezimAuditLogu.Synchronny
			End If
		End If

		Return ret
	End Function

	Public Sub NastavAuditLogZapisovac(zapisovac As AuditLogZapisovac)
		SyncLock _auditLogZamok
			' A different previous writer is disposed, while passing the current writer again
			' keeps it alive. The failure flag is cleared, so after passing Nothing the next
			' AuditLogZapisovac read tries to create a writer again.
			If Me._auditLogZapisovac IsNot Nothing AndAlso Me._auditLogZapisovac IsNot zapisovac Then
				Me._auditLogZapisovac.Dispose()
			End If
			Me._auditLogZapisovac = zapisovac
			Me._auditLogZapisovacZlyhal = False
		End SyncLock
	End Sub

	''' <summary>
	''' Jediný prístup pre zistenie, že bol Inicializovaný auditlog
	''' </summary>
	Public ReadOnly Property AuditLogZapisovacExistujuci As AuditLogZapisovac
		Get
			' Reads the raw field without triggering lazy creation, unlike AuditLogZapisovac.
			Return Me._auditLogZapisovac
		End Get
	End Property

	Public Function DokonciAuditLog(Optional timeoutMs As Integer = 10000) As Boolean
		' The field is read into a local once, so a concurrent NastavAuditLogZapisovac cannot swap
		' it mid-call. With no writer there is nothing pending and True is returned; otherwise the
		' result of Flush within timeoutMs is returned.
		Dim zapisovac = Me._auditLogZapisovac
		If zapisovac Is Nothing Then Return True

		Return zapisovac.Flush(timeoutMs)
	End Function

	''' <summary>
	''' Reset dictionary (<see cref="_DictionarySun"/>), aby neobsahoval nepodporované prvky.
	''' <para>Musí sa volať pred vyvolaním <see cref="DictionarySun"/>.</para>
	''' </summary>
	Private Sub UpravDictionaryPodlaEngine(store As IDataStore)
		' The rebuild happens only for a Firebird provider that auto-creates the database and
		' schema. The dictionary is rebuilt from scratch and then the OdstranUniqueFB hook runs on
		' it. And does not short-circuit, so AutoCreateOption is read for every store.
		If TypeOf store Is FirebirdConnectionProviderSun And store.AutoCreateOption = AutoCreateOption.DatabaseAndSchema Then
			'V súvislosti s auto-vytváraním schémy, zbaviť sa prvkov nepodporovaných Fb-providerom

			ResetDictionaryPreUpravyEngine()

			OdstranUniqueFB()
		End If
	End Sub

	Public Overridable Sub ZmenaXPObjectTypePam()

	End Sub

	''' <summary>
	''' Vynulovanie DictionarySun a opätovné nastavenie defaultnych tabuliek
	''' </summary>
	''' <remarks></remarks>
	Private Sub ResetDictionaryPreUpravyEngine()
		' The field has to be cleared first, because the DictionarySun getter would otherwise keep
		' returning the old dictionary. The year and VX maps and the counter are reset so that
		' DoplnDictionary fills them from empty.
		Me._DictionarySun = Nothing 'toto dole používa DictionarySun Property

		RocneTabulky = New Dictionary(Of String, Type)
		VXkoveTabulky = New Dictionary(Of String, Type)
		PocetRocnychTabuliek = 0
		Me._DictionarySun = DajDictionarySun()
		DoplnDictSun()
	End Sub


	''' <param name="store">Data store, pre ktorý sa vytvorí data layer</param>
	Private Function UrobSDLS(store As IDataStore) As SimpleDataLayerSun
		' The dictionary is adjusted before DictionarySun is read, so the layer is built on the
		' engine-specific dictionary.
		UpravDictionaryPodlaEngine(store)

		Dim pomDls As New SimpleDataLayerSun(Me.DictionarySun, store)
		Return pomDls
	End Function

	''' <param name="store">Data store, pre ktorý sa vytvorí data layer</param>
	Private Function UrobTSDS(store As IDataStore) As ThreadSafeDataLayerSun
		UpravDictionaryPodlaEngine(store)

		' The raw store is wrapped in STASafeDataStore, and the thread-safe layer receives both
		' the wrapper and the underlying store.
		Dim thDatStore As IDataStore = New STASafeDataStore(store)
		Dim pomDls As New ThreadSafeDataLayerSun(Me.DictionarySun, thDatStore, store)
		Return pomDls
	End Function

	Protected Sub ZmenDictionaryDoplnDbType(dict As XPDictionary)
		If Systemove.RunFromVS Then
			' When run from VS, the MSSQL provider type of DataStore is required; otherwise
			' SpolocneAppData.SOLLEREN is. FloatMSSQL is needed in both cases.
			If Not (TypeOf Me.DataStore Is MSSqlConnectionProviderSun And FloatMSSQL) Then Return
		Else
			If Not (Me.SpolocneAppData.SOLLEREN And FloatMSSQL) Then Return
		End If

		' Every persistent Decimal property of every persistent class is given DbType "float".
		' This applies only to classes already present in the dictionary at the time of the call.
		For Each pXPTypeInfo As XPClassInfo In dict.Classes
			If pXPTypeInfo.IsPersistent Then
				For Each pXPPropertyInfo As XPMemberInfo In pXPTypeInfo.PersistentProperties
					If pXPPropertyInfo.MappingFieldDBType = DevExpress.Xpo.DB.DBColumnType.Decimal Then
						pXPPropertyInfo.AddAttribute(New DbTypeAttribute("float"))
					End If
				Next
			End If
		Next
	End Sub

	Public Overridable Sub OdstranUniqueFB()

	End Sub


	Public Sub NastavDefaultDataLayerPreDP(ConnectionString As String, SchemaCreateOption As AutoCreateOption, Optional SimpleDataLayer As Boolean = False)

		' SimpleDataLayer True forces a simple layer even when Konstanty.ThreadSafe is set.
		DataStore = XpoDefault.GetConnectionProvider(ConnectionString, SchemaCreateOption)
		CreateDefaultDataLayer(DataStore, SimpleDataLayer)
	End Sub

	''' <summary>
	''' Vytvorí Dátovú vrstvu Xpo, Default datový režim, nastaví  <see cref="DataStore"/>
	''' <para> TATO funkcia je spoločná s  <see cref="NastavDefaultDataLayerPreDP" />.</para>
	''' </summary>
	''' <param name="ConnectionString">connection string for data store</param>
	''' <param name="SchemaCreateOption">AutoCreateOption.xxxxxxx</param>
	''' <remarks></remarks>
	Public Sub NastavDefaultDataLayerSun(ConnectionString As String, SchemaCreateOption As AutoCreateOption)

		DataStore = XpoDefault.GetConnectionProvider(ConnectionString, SchemaCreateOption)
		CreateDefaultDataLayer(DataStore, False)
	End Sub
	''' <summary>
	''' Vytvorí Dátovú vrstvu Xpo pre Aplikácie, Default datový režim, nastaví <see cref="DataStore"/>
	''' </summary>
	''' <param name="Connection">connection</param>
	''' <param name="SchemaCreateOption">AutoCreateOption.xxxxxxx</param>
	''' <remarks></remarks>
	Public Sub NastavDefaultDataLayerSun(Connection As IDbConnection, SchemaCreateOption As AutoCreateOption)
		DataStore = XpoDefault.GetConnectionProvider(Connection, SchemaCreateOption)
		CreateDefaultDataLayer(DataStore, False)
	End Sub

	''' <summary>Vytvorí def. dataLayer </summary>
	''' <remarks></remarks>
	Public Overridable Sub CreateDefaultDataLayer(store As IDataStore, Optional SimpleDataLayer As Boolean = False)
		' A thread-safe layer is built only when Konstanty.ThreadSafe is set and no simple layer
		' was requested. After either branch, the ZmenaXPObjectTypePam hook runs on the new layer.
		If Konstanty.ThreadSafe And Not SimpleDataLayer Then
			_DefaultDataLayerSun = UrobTSDS(store)
		Else
			_DefaultDataLayerSun = UrobSDLS(store) ' bez return pre ReentrancyAndThreadSafetyCheck
			SuppressReentrancyAndThreadSafetyCheck()
		End If
		ZmenaXPObjectTypePam()
	End Sub

	Private Shared Sub SuppressReentrancyAndThreadSafetyCheck()
		DevExpress.Xpo.SimpleDataLayer.SuppressReentrancyAndThreadSafetyCheck = True
	End Sub

	''' <summary>
	''' Nastavenie Default DataLayeru
	''' </summary>
	''' <param name="DataLayer">Nastavenie Default DataLayeru</param>
	''' <remarks></remarks>
	Public Sub NastavDefaultDataLayerSun(DataLayer As IDataLayerSun)
		' The previous layer is replaced without being disposed; its owner stays responsible for
		' it.
		_DefaultDataLayerSun = DataLayer
	End Sub

	Public Overridable Sub InitParametre()

	End Sub
	Public Overridable Sub NaplnParametre(object1 As Object)

	End Sub
	Public Overridable Sub NaplnJednotliveParametre(uow As UnitOfWorkSun, pomParamSelnerix1 As Object)

	End Sub


	Public Overridable Function PreverUctovnyRok(rokNazov As String) As Boolean
		Return False

	End Function

	''' <summary>
	''' Odkaz na Rok.
	''' </summary>
	''' <returns></returns>
	Public Function Rok() As String
		' Requires ROT and ROT.AppRok to be set; Rok is returned as the stored string.
		Return ROT.AppRok.Rok
	End Function


	''' <summary> Vráti rok ako Integer. Pri aplikáciách s obdobiami vracia rok začiatku prvého obdobia </summary>
	Public Function RokAkoInt() As Integer
		' Without ROT or AppRok, or for a calendar year, the Rok string is converted with CInt.
		' For Oasis, Pu, Ju and Esc with a fiscal year, a period within 1..PocetObdobi gives the
		' year in which that period starts. A period outside that range (for example 0) gives the
		' year of RokuZaciatok. All other types fall back to CInt(Rok()).
		If ROT Is Nothing OrElse Me.ROT.AppRok Is Nothing OrElse Me.ROT.AppRok.JeKalendarny Then
			Return CInt(Rok())
		End If

		Select Case ROT.Aplikacia
			Case eAplikaciaTyp.Oasis, eAplikaciaTyp.Pu, eAplikaciaTyp.Ju, eAplikaciaTyp.Esc
				If ROT.Obdobie >= 1 AndAlso ROT.Obdobie <= ROT.AppRok.PocetObdobi Then
					Return ROT.AppRok.ZaciatokObdobia(ROT.Obdobie).Year
				End If
				Return ROT.AppRok.RokuZaciatok.Year
		End Select

		Return CInt(Rok())
	End Function


	''' <summary>
	''' Reset datové vrstvy. Určí typ datových vrstiev a
	''' Nastaví DictionarySun pre tabulku zamok
	''' </summary>
	''' <param name="nasilu"> Ak je True, vynutené prekopírovanie </param>
	''' <param name="lNajdeneAplDat">Keď som našiel aplikačné dáta, preložím datalayer. Ak som nenašiel tak som ich priradil ako default</param>
	''' <remarks>Ak treba konvertovať, vráti True , inak  False</remarks>
	Public Function ResetDatalayer(nasilu As Boolean, lNajdeneAplDat As AplikaciaData, Optional pWeb As Boolean = False) As Boolean

		' The dictionary and the year/VX maps are rebuilt first, so every branch below creates its
		' layer on fresh metadata.
		_DictionarySun = Nothing 'toto dole používa DictionarySun Property

		RocneTabulky = New Dictionary(Of String, Type)
		VXkoveTabulky = New Dictionary(Of String, Type)
		PocetRocnychTabuliek = 0
		_DictionarySun = DajDictionarySun()
		DoplnDictSun()
		'---------------------------------------------------------
		Dim JePotrebnaKonverzia As Boolean = False
		' The web path always opens the existing schema and reports that no conversion is needed,
		' without any version check.
		If pWeb Then
			NastavDefaultDataLayerSun(Me.SpolocneAppData.ConnectStringSun, AutoCreateOption.SchemaAlreadyExists)
			Return False
		Else
			' A conversion is considered only when AppRok exists and its data version is behind,
			' users have changed, or nasilu is set. PreverUctovnyRok then decides (the base
			' returns False), and nasilu forces True regardless. Or does not short-circuit, so all
			' three conditions are evaluated.
			If (ROT.AppRok IsNot Nothing AndAlso (
						ROT.AppRok.VerziaDatRoku < Me.SpolocneAppData.PotrebnaVerziaDat Or
						ROT.AppRok.BolaZmenaUzivatelov Or
						nasilu)) Then
				JePotrebnaKonverzia = PreverUctovnyRok(ROT.AppRok.Rok)
				If nasilu Then JePotrebnaKonverzia = True
			End If

			' For a conversion the layer may create tables (DatabaseAndSchema), and True tells the
			' caller to run the conversion.
			If JePotrebnaKonverzia Then
				'treba konvertovat
				NastavDefaultDataLayerSun(Me.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
				Return True
			Else
				' The year is marked as current. The layer is then shared from the already open
				' application data, or opened on the existing schema when none was found.
				ROT.AppRok.VerziaDatRoku = Me.SpolocneAppData.PotrebnaVerziaDat
				If lNajdeneAplDat IsNot Nothing Then
					'Keď som našiel aplikačné dáta, preložím datalayer
					prelozDatalayer(lNajdeneAplDat)
				Else
					NastavDefaultDataLayerSun(Me.SpolocneAppData.ConnectStringSun, AutoCreateOption.SchemaAlreadyExists)
				End If
				Return False 'nemusime konvertovat, tj. vratne False
			End If
		End If


	End Function

	''' <summary> Nastaví default. datalayer pre existujúcu schému </summary>
	Public Sub DefSchemaDatalayer()
		NastavDefaultDataLayerSun(Me.SpolocneAppData.ConnectStringSun, AutoCreateOption.SchemaAlreadyExists)
	End Sub

	''' <summary>
	''' Default Dictionary pre dátovú vrstvu Xpo
	''' </summary>
	Public _DictionarySun As XPDictionary

	''' <summary>
	''' Default Dictionary pre dátovú vrstvu Xpo
	''' </summary>
	Public ReadOnly Property DictionarySun As XPDictionary
		Get
			' Built once on first access. Callers that need a rebuild clear _DictionarySun before
			' reading this property.
			If _DictionarySun Is Nothing Then
				_DictionarySun = DajDictionarySun()
				DoplnDictSun()
			End If
			Return _DictionarySun
		End Get

	End Property
	''' <summary>
	''' Vráti nový Dictionary pre dátovú vrstvu
	''' </summary>
	''' <returns></returns>
	Public Overridable Function DajDictionarySun() As XPDictionary
		' The base returns an empty ReflectionDictionary; classes enter it only through
		' DoplnDictionary, which is empty in this class.
		Dim dictSun As XPDictionary = New ReflectionDictionary
		Return dictSun
	End Function



	''' <summary>
	''' Doplnenie dictionary. Doplnuje sa typmi xpo ulozenymi v dict. Vo funkcii sa pouzivaju funkcie
	''' DoplnDictionaryRocnu() a DoplnDictionaryVXkovy() Ktore pre kazdy produkt vrati zvlast DictionaryRocnu alebo DictionaryVXkova.
	''' </summary>
	''' <param name="dict">dictionary ku ktoremu sa tieto typy doplnaju</param>
	''' <remarks>
	''' Vola sa cez DoplnDictSun
	''' </remarks>
	Protected Overridable Sub DoplnDictionary(dict As XPDictionary)

	End Sub
#Region "netslo"

	''' <summary>
	''' Dopĺňanie ročných tabuliek pre konkrétny produkt.
	''' </summary>
	''' <param name="dict">Do ktorej Dictionary plnime</param>
	''' <param name="lTypTable">Ktory typ pridavame</param>
	''' <remarks></remarks>
	Public Overridable Sub DoplnDictionaryRocnu(dict As XPDictionary, lTypTable As Type)


	End Sub

	''' <summary>
	''' Dopĺňanie ročných tabuliek pre konkrétny produkt.
	''' </summary>
	''' <param name="dict">Do ktorej Dictionary plnime</param>
	''' <param name="lTypTable">Ktory typ pridavame</param>
	''' <remarks></remarks>
	Public Overridable Sub DoplnDictionaryVXkovy(jeRocna As Boolean, dict As XPDictionary, lTypTable As Type)


	End Sub


	''' <summary>
	''' Konvertuje ročné číselníky
	''' </summary>
	''' <param name="nasilu">parameter vynutenej konverzie</param>
	''' <remarks></remarks>
	''' <returns>V základnej triede vráti <see langword="False"/></returns>
	Public Overridable Function KonverziaRocnychTabuliek(nasilu As Boolean) As Boolean
		' The base converts nothing and reports that no conversion happened.
		Return False

	End Function


#End Region

	''' <summary>
	''' Reads through SpolocneAppData, so it throws NullReferenceException after Dispose has cleared
	''' SpolocneAppData.
	''' </summary>
	Public ReadOnly Property NastaveniaFw As NastaveniaFw
		Get
			Return Me.SpolocneAppData.NastaveniaFw
		End Get
	End Property

	''' <summary> Máš už nastavene aspon raz tuto verziu aby si neskor už ani nehladal rozdiely ?  </summary>
	Public PocetRocnychTabuliek As Integer = 0
	''' <summary> Máš už nastavene aspon raz tuto verziu aby si neskor už ani nehladal rozdiely ?  </summary>
	Public PocetVXkovychTabuliek As Integer = 0


	''' <summary> Ročné tabulky v Dictionary ktoré zodpovedajú TypuTabulky() </summary>
	Public RocneTabulky As Dictionary(Of String, Type) = New Dictionary(Of String, Type)

	''' <summary> VXkové tabulky v Dictionary ktoré zodpovedajú TypuTabulky </summary>
	Public VXkoveTabulky As Dictionary(Of String, Type) = New Dictionary(Of String, Type)

	Public Sub ZapisNovuVerziuDat(Optional AkeCisloVerzie As Integer = 0)
		' Pending changes of the settings unit are committed first, so the global row read below
		' includes them.
		NastaveniaFw.Global.Uow.CommitChanges()
		Using col As New XPCollectionSun(New UnitOfWorkSun(Me), GetType(tNastaveniaGlobal))
			Dim nastaveniaGlobal As tNastaveniaGlobal
			If col.Count > 0 Then
				nastaveniaGlobal = DirectCast(col(0), tNastaveniaGlobal)
			Else
				' If no global settings row exists yet, one is created.
				nastaveniaGlobal = New tNastaveniaGlobal(col.Session)
				col.Add(nastaveniaGlobal)
			End If
			' The version is only ever raised. For example, with a stored 40 and a required 42,
			' AkeCisloVerzie 0 writes 42 and AkeCisloVerzie 41 writes 41, while a stored 43 stays
			' 43 either way.
			If AkeCisloVerzie = 0 Then
				If nastaveniaGlobal.VerziaDat < Me.SpolocneAppData.PotrebnaVerziaDat Then
					nastaveniaGlobal.VerziaDat = Me.SpolocneAppData.PotrebnaVerziaDat
				End If
			Else
				If nastaveniaGlobal.VerziaDat < AkeCisloVerzie Then
					nastaveniaGlobal.VerziaDat = AkeCisloVerzie
				End If
			End If
			' Only a full conversion (AkeCisloVerzie 0) stamps the conversion time and clears the
			' user-change flag.
			If AkeCisloVerzie = 0 Then
				nastaveniaGlobal.DatumPosledKonverzie = Now
				nastaveniaGlobal.BolaZmenaUzivatelov = False
			End If
			nastaveniaGlobal.Save()
			DirectCast(nastaveniaGlobal.Session, UnitOfWorkSun).CommitChanges()
		End Using
		' NastaveniaFw.Global is reloaded so it sees the row that was just committed through a
		' separate unit.
		NastaveniaFw.Global.DeepReloadBezKolekcii()
		' The in-memory environment struct and record are raised to the required version only when
		' they are behind.
		If Me.AktualneSDatoveProstredie.VerziaDat < Me.SpolocneAppData.PotrebnaVerziaDat Then
			Me.AktualneSDatoveProstredie.VerziaDat = Me.SpolocneAppData.PotrebnaVerziaDat
			Me.AktualneDatoveProstredie.VerziaDat = Me.SpolocneAppData.PotrebnaVerziaDat
		End If
		'------------------------------------------------------------------------------------------------------------------------------
		zapisNovuVerziuvMdb()
	End Sub

	''' <summary>
	''' Do dátového prostredia zapíše novú verziu dát
	''' </summary>
	Private Sub zapisNovuVerziuvMdb()
		' A temporary AplikaciaData with its own SpolocneAppData keeps this instance's layer
		' untouched. Its layer connects to the environment database itself with DatabaseAndSchema.
		' Constructing it also runs InitNew again.
		Dim lalData As New AplikaciaData(eAplikaciaTyp.Default, New SpolocneAppData)

		lalData._DefaultDataLayerSun = DajDataLayerSun(Me.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie, AutoCreateOption.DatabaseAndSchema)

		Using uowMdb = New UnitOfWorkSun(lalData)
			uowMdb.Connect()
			Dim lDatoveProstredie = DirectCast(uowMdb.FindObject(GetType(tDatoveProstredie), CriteriaOperator.Parse("Oid =? ", Me.AktualneSDatoveProstredie.Oid)), tDatoveProstredie)
			If lDatoveProstredie IsNot Nothing Then
				' ako True copies the struct's values onto the record found by Oid, and they are
				' committed before the connection and the layer are disposed.
				NaplnDatoveProstredie(Me.AktualneSDatoveProstredie, lDatoveProstredie, True)
				uowMdb.CommitChanges()
				'Data vrstva
				DirectCast(uowMdb.DataLayer, IDataLayerSun).ConnectionSun.Dispose()
				DirectCast(uowMdb.DataLayer, IDisposable).Dispose()

			End If
		End Using
	End Sub

	''' <summary>
	''' With ako False the record is read into the struct, including the remote part when
	''' RemoteProstredie is set. With ako True only the listed fields are written back; Oid,
	''' FullName and the remote data are not. The struct is passed ByRef so that reads reach the
	''' caller.
	''' </summary>
	Public Shared Sub NaplnDatoveProstredie(ByRef lsDP As sDatoveProstredie, ldatoveProstredie As tDatoveProstredie, ako As Boolean)
		' ako = True -> UPDATE, False-> READ
		If Not ako Then

			lsDP.Oid = ldatoveProstredie.Oid
			lsDP.VFPPath = ldatoveProstredie.VFPPath
			lsDP.XpoProvider = ldatoveProstredie.XpoProvider
			lsDP.Nazov = ldatoveProstredie.Nazov
			lsDP.DalsieNastavenie = ldatoveProstredie.DalsieNastavenie
			lsDP.Databaza = ldatoveProstredie.Databaza
			lsDP.DbHeslo = ldatoveProstredie.DbHeslo
			lsDP.DbUzivatel = ldatoveProstredie.DbUzivatel
			lsDP.Server = ldatoveProstredie.Server
			lsDP.FullName = ldatoveProstredie.FullName
			lsDP.VerziaDat = ldatoveProstredie.VerziaDat

			If ldatoveProstredie.RemoteProstredie IsNot Nothing Then
				lsDP.JeRemote = True
				lsDP.Remote = New sDatoveProstredie.sDatoveProstredieRemote()
				With lsDP.Remote
					.CentralaOid = ldatoveProstredie.RemoteProstredie.Oid
					.Uzivatel = ldatoveProstredie.RemoteLoginMeno
					.Heslo = ldatoveProstredie.RemoteHeslo
				End With
			End If
		Else
			ldatoveProstredie.VFPPath = lsDP.VFPPath
			ldatoveProstredie.XpoProvider = lsDP.XpoProvider
			ldatoveProstredie.Nazov = lsDP.Nazov
			ldatoveProstredie.DalsieNastavenie = lsDP.DalsieNastavenie
			ldatoveProstredie.Databaza = lsDP.Databaza
			ldatoveProstredie.DbHeslo = lsDP.DbHeslo
			ldatoveProstredie.DbUzivatel = lsDP.DbUzivatel
			ldatoveProstredie.Server = lsDP.Server
			ldatoveProstredie.VerziaDat = lsDP.VerziaDat
		End If
	End Sub


	Public Function PrilohaTempSubor(lFocusedDataObject As tPrilohaNpBase) As String
		If lFocusedDataObject Is Nothing Then Return Nothing
		' A Nothing object returns Nothing. An empty or blank name, or a character from
		' GetInvalidPathChars, throws an exception prefixed with
		' VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace. The position is reported
		' 1-based, so "a|b.txt" reports '|' at position 2.
		If ExtensionsString.IsEmpty(lFocusedDataObject.NazovSuboru.Trim) Then _
			Throw New Exception(VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Názov súboru nesmie byť prázdny")
		Dim invalidChars() As Char = System.IO.Path.GetInvalidPathChars()
		Dim invalidCharIndex As Integer = lFocusedDataObject.NazovSuboru.IndexOfAny(invalidChars)
		If invalidCharIndex >= 0 Then
			Dim invalidChar As Char = lFocusedDataObject.NazovSuboru(invalidCharIndex)
			Throw New Exception(VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Názov súboru obsahuje nepoužiteľný znak '{invalidChar}' na pozícii {invalidCharIndex + 1}")
		End If
		Dim subor As String = Nothing
		Try
			' FileInfo.Name strips any directory part, so only the bare file name ends up in
			' Cesty.Temp; for example "docs\x.pdf" becomes "x.pdf". A failure is annotated in
			' ex.Data and rethrown with its original stack trace.
			Dim pFileInfo As New FileInfo(lFocusedDataObject.NazovSuboru)
			subor = pFileInfo.Name
			pFileInfo = Nothing
		Catch ex As Exception
			If TypeOf ex Is ArgumentException AndAlso ex.Message.Contains("Illegal characters in path.") Then
				ex.Data("Dôvod") = "Názov alebo cesta súboru obsahuje nepoužiteľné znaky"
			End If
			ex.Data("Názov súboru") = lFocusedDataObject.NazovSuboru
			ExceptionDispatchInfo.Capture(ex).Throw()

		End Try
		Dim tempDir As String = Cesty.Temp
		Dim prilohaCesta As String = Path.Combine(tempDir, subor)
		Try
			' If writing the data fails, Nothing is returned instead of an exception being thrown.
			Subory.StrToFile(lFocusedDataObject.Data, prilohaCesta, False)
		Catch ex As Exception
			prilohaCesta = Nothing
		End Try
		tempDir = Nothing
		Return prilohaCesta
	End Function

	''' <summary> Sklonuj existujúce appData <seealso cref="SpolocneAppData"/></summary>
	Public Overridable Function Clone() As Object Implements ICloneable.Clone
		' MemberwiseClone is shallow, so the clone shares SpolocneAppData, the data layer, the
		' dictionary, the user and the audit writer with the original. Disposing a clone disposes
		' these shared objects too.
		Dim pomClone = DirectCast(Me.MemberwiseClone, AplikaciaData)
		pomClone.ClonovaneApp = True
		Return pomClone
	End Function

	Public Shared Function JeCiselnikovaTabulka(myXPClassInfo As XPClassInfo) As TypTabulkyAttribute.Ciselnik
		Dim Vyraz As TypTabulkyAttribute.Ciselnik = TypTabulkyAttribute.Ciselnik.NieJe

		Dim myAttribute As TypTabulkyAttribute = Nothing

		' A Nothing class, or a class without TypTabulkyAttribute, gives NieJe.
		If myXPClassInfo Is Nothing Then Return Vyraz

		If myXPClassInfo.HasAttribute(GetType(TypTabulkyAttribute)) Then

			myAttribute = CType(myXPClassInfo.GetAttributeInfo(GetType(TypTabulkyAttribute)), TypTabulkyAttribute)
			Vyraz = myAttribute.JetoCiselnik
		End If

		Return Vyraz
	End Function


	''' <summary>
	''' Vráti názov tabulky podľa typu pre jednotné alebo množné číslo. <seealso cref="NazovTabulkyAttribute"/>
	''' </summary>
	Public Function NazovTabulky_(uow As UnitOfWorkSun, Typ As Type, TypSlova As eTypSlova) As String
		' The class name is the default, replaced by the NazovTabulkyAttribute text for the
		' requested number. The text is then normalised into a lookup key: spaces become "_", and
		' "-", ":", "+" and "," are removed. A non-Nothing result from MLString.ml_string1
		' replaces the text. For example, "Bankový účet" is looked up as "Bankový_účet".
		Dim myXPClassInfo As XPClassInfo = uow.GetClassInfo(Typ)
		Dim Vyraz As String = myXPClassInfo.ClassType.Name
		NazovTabulkyXPClassInfo(TypSlova, myXPClassInfo, Vyraz)
		If String.IsNullOrEmpty(Vyraz) Then
			Return Vyraz
		End If
		Dim NazovTabulkyMS As String = Vyraz.Replace(" ", "_")
		NazovTabulkyMS = NazovTabulkyMS.Replace("-", String.Empty).Replace(":", String.Empty).Replace("+", String.Empty).Replace(",", String.Empty)
		Dim Ciselnik As String = MLString.ml_string1(NazovTabulkyMS)
		If Not IsNothing(Ciselnik) Then
			Vyraz = Ciselnik
		End If
		Return Vyraz
	End Function

	''' <summary>
	''' Vráti názov tabulky podľa typu pre jednotné alebo množné číslo. <seealso cref="NazovTabulkyAttribute"/>
	''' </summary>
	Public Function NazovTabulky(uow As UnitOfWorkSun, Typ As Type, Optional TypSlova As eTypSlova = eTypSlova.Jednotné) As String
		' Underscores are turned back into spaces, so a translation that contains "_" is shown
		' with spaces as well.
		Return NazovTabulky_(uow, Typ, TypSlova).Replace("_", " ")
	End Function

	Public Function NazovTabulky(Typ As Type, TypSlova As eTypSlova) As String
		Using uow As New UnitOfWorkSun(Me)
			Return NazovTabulky_(uow, Typ, TypSlova).Replace("_", " ")
		End Using
	End Function

	Public Shared Sub NazovTabulkyCI(TypSlova As eTypSlova, myXPClassInfo As XPClassInfo, ByRef Vyraz As String)
		NazovTabulkyXPClassInfo(TypSlova, myXPClassInfo, Vyraz)
		' The null-conditional leaves Vyraz as Nothing when the attribute supplied no text.
		Vyraz = Vyraz?.Replace("_", " ")
	End Sub

	Public Shared Sub NazovTabulkyXPClassInfo(TypSlova As eTypSlova, myXPClassInfo As XPClassInfo, ByRef Vyraz As String)

		' Vyraz is left unchanged when the class has no attribute or TypSlova is neither Jednotné
		' nor Množné, so callers preload it with a default.
		If myXPClassInfo.HasAttribute(GetType(NazovTabulkyAttribute)) Then
			Dim myAttribute As NazovTabulkyAttribute =
					CType(myXPClassInfo.GetAttributeInfo(GetType(NazovTabulkyAttribute)),
								NazovTabulkyAttribute)

			Select Case TypSlova
				Case eTypSlova.Jednotné
					Vyraz = myAttribute.Jednotne
				Case eTypSlova.Množné
					Vyraz = myAttribute.Mnozne
			End Select
		End If
	End Sub

	''' <summary> Vráti originálny (nepreložený) názov tabuľky <seealso cref="NazovTabulkyAttribute"/> </summary>
	Public Shared Sub NazovTabulkyOriginalXPClassInfo(ByVal TypSlova As eTypSlova, ByVal myXPClassInfo As XPClassInfo, ByRef Vyraz As String)
		' Same selection as NazovTabulkyXPClassInfo, but returning the untranslated texts.
		If myXPClassInfo.HasAttribute(GetType(NazovTabulkyAttribute)) Then
			Dim myAttribute As NazovTabulkyAttribute = CType(myXPClassInfo.GetAttributeInfo(GetType(NazovTabulkyAttribute)), NazovTabulkyAttribute)

			Select Case TypSlova
				Case eTypSlova.Jednotné
					Vyraz = myAttribute.JednotneOriginal
				Case eTypSlova.Množné
					Vyraz = myAttribute.MnozneOriginal
			End Select
		End If

	End Sub

	''' <summary>
	''' Vráti názov obrázku z ObrazokTabulkyAttribute pre daný myXPClassInfo
	''' </summary>
	Public Shared Function GetNazovObrazku(ByVal myXPClassInfo As XPClassInfo) As String
		Dim Obrazok As String = String.Empty
		If myXPClassInfo Is Nothing Then Return Obrazok
		Dim myAttribute As ObrazokTabulkyAttribute = Nothing
		' Nothing or no attribute gives String.Empty.
		If myXPClassInfo.HasAttribute(GetType(ObrazokTabulkyAttribute)) Then
			myAttribute = CType(myXPClassInfo.GetAttributeInfo(GetType(ObrazokTabulkyAttribute)), ObrazokTabulkyAttribute)
			Obrazok = myAttribute.Obrazok
		End If
		Return Obrazok
	End Function
	''' <summary>
	''' Vráti ZachovatPriCisteniAttribute pre daný myXPClassInfo
	''' </summary>
	Public Shared Function ZachovatPriCisteni(ByVal myXPClassInfo As XPClassInfo) As eZachovat
		Dim Zachovat As eZachovat = eZachovat.Nie
		If myXPClassInfo Is Nothing Then Return Zachovat
		' Nothing or no attribute means the table is not kept (eZachovat.Nie).
		If myXPClassInfo.HasAttribute(GetType(ZachovatPriCisteniAttribute)) Then
			Dim myAttribute As ZachovatPriCisteniAttribute = Nothing
			myAttribute = DirectCast(myXPClassInfo.GetAttributeInfo(GetType(ZachovatPriCisteniAttribute)), ZachovatPriCisteniAttribute)
			Zachovat = myAttribute.Zachovat
		End If
		Return Zachovat

	End Function

	''' <summary>
	''' Vráti zoznam aplikácii, pre ktoré je určená tabulka
	''' </summary>
	Public Shared Function AplikacieTabulky(ByVal myXPClassInfo As XPClassInfo) As String
		If myXPClassInfo Is Nothing Then Return String.Empty
		Dim Vyraz As String = ""
		If myXPClassInfo.HasAttribute(GetType(AplikaciaAttribute)) Then
			' The attributes are read from the CLR type without inheritance and joined with ", ".
			' TrimEnd then removes the trailing separator, so Oasis and Pu give "Oasis, Pu".
			Dim myAttributes() As Object =
				myXPClassInfo.ClassType.GetCustomAttributes(GetType(AplikaciaAttribute), False)

			For Each myAttribute As AplikaciaAttribute In myAttributes
				Vyraz = String.Concat(Vyraz, myAttribute.Typ.ToString, ", ")
			Next
		End If
		Vyraz = Vyraz.TrimEnd(", ".ToCharArray)
		Return Vyraz
	End Function

	''' <summary>
	''' Vráti editovaciu stránku ASP z atribútu triedy
	''' </summary>
	Public Shared Function GetAspEditPage(myXPClassInfo As XPClassInfo) As String
		Dim Stranka As String = String.Empty
		If myXPClassInfo IsNot Nothing Then
			Dim myAttributeAsp As AspEditPageAttribute = Nothing
			If myXPClassInfo.HasAttribute(GetType(AspEditPageAttribute)) Then
				myAttributeAsp = CType(myXPClassInfo.GetAttributeInfo(GetType(AspEditPageAttribute)), AspEditPageAttribute)
				' The attribute's page name is trimmed and given the ".aspx" extension; without
				' the attribute an empty string is returned.
				Stranka = myAttributeAsp.EditPage.Trim & ".aspx"
			End If
		End If
		Return Stranka
	End Function

#Region " GetMaxPropertySize "

	Public Function GetMaxPropertySize(objectTypeName As String, XPOFieldName As String, Optional priUnlimitedPouziIntMax As Boolean = False) As Integer
		Dim maxSize As Integer = -1

		Try
			Dim objectClassInfo As XPClassInfo = Nothing
			' The first dictionary class whose full name ends with objectTypeName is taken, so a
			' short name can match a longer class name with the same ending. -1 is returned when
			' no class matches.
			For Each pXPClassInfo As XPClassInfo In Me.DictionarySun.Classes
				If pXPClassInfo.FullName.EndsWith(objectTypeName) Then
					objectClassInfo = pXPClassInfo
					Exit For
				End If
			Next
			If objectClassInfo IsNot Nothing Then
				maxSize = GetMaxPropertySize(objectClassInfo.ClassType, XPOFieldName, priUnlimitedPouziIntMax)
			End If
		Catch ex As Exception
		End Try
		Return maxSize
	End Function

	Public Function GetMaxPropertySize(objectType As Type, XPOFieldName As String, Optional priUnlimitedPouziIntMax As Boolean = False) As Integer
		Dim maxSize As Integer
		Try
			' Dotted paths such as "Partner.Nazov" step into referenced classes derived from
			' XPObjectObneDor. The last non-reference segment is the field whose size is read.
			Dim fieldNames As String() = XPOFieldName.Split({"."c})
			Dim pomDict As XPDictionary = Me.DictionarySun
			Dim objectClassInfo As XPClassInfo = pomDict.GetClassInfo(objectType)
			For Each pomFieldName As String In fieldNames
				Dim xpoMemberInfo As XPMemberInfo = pomDict.GetClassInfo(objectType).GetMember(pomFieldName)
				If xpoMemberInfo.ReferenceType IsNot Nothing Then
					If xpoMemberInfo.ReferenceType.ClassType.IsSubclassOf(GetType(XPObjectObneDor)) Then
						objectType = xpoMemberInfo.ReferenceType.ClassType
						objectClassInfo = pomDict.GetClassInfo(objectType)
					End If
				Else
					XPOFieldName = pomFieldName
				End If
			Next
			' Exceptions give 0. In the Finally block an unlimited size (-1) becomes
			' Integer.MaxValue when priUnlimitedPouziIntMax is set, and any other negative becomes
			' 0. For example, an unlimited text field gives 2147483647 with the flag and 0 without
			' it.
			maxSize = objectClassInfo.GetMember(XPOFieldName).MappingFieldSize
		Catch ex As Exception
			maxSize = 0
		Finally
			If priUnlimitedPouziIntMax AndAlso maxSize = -1 Then
				maxSize = Integer.MaxValue
			Else
				If maxSize < 0 Then maxSize = 0
			End If
		End Try
		Return maxSize
	End Function

	Public Function GetMaxPropertySize(objekt As XPObjectObneDor, XPOFieldName As String, Optional priUnlimitedPouziIntMax As Boolean = False) As Integer
		Dim maxSize As Integer
		Try
			Dim objectClassInfo As XPClassInfo
			Dim fieldNames As String() = XPOFieldName.Split({"."c})
			Dim pomDict As XPDictionary = Me.DictionarySun
			' For a dotted path, the member named by the second-to-last segment is looked up on
			' the object's own class, and its MemberType supplies the class of the last segment.
			' For example, "Partner.Nazov" reads Nazov on Partner's type, and earlier segments are
			' ignored.
			If fieldNames.Length > 1 Then
				objectClassInfo = pomDict.GetClassInfo(pomDict.GetClassInfo(objekt).GetMember(fieldNames(fieldNames.Length - 2)).MemberType)
			Else
				objectClassInfo = pomDict.GetClassInfo(objekt)
			End If
			XPOFieldName = fieldNames(fieldNames.Length - 1)
			maxSize = objectClassInfo.GetMember(XPOFieldName).MappingFieldSize
		Catch ex As Exception
			maxSize = 0
		Finally
			If priUnlimitedPouziIntMax AndAlso maxSize = -1 Then
				maxSize = Integer.MaxValue
			Else
				If maxSize < 0 Then maxSize = 0
			End If
		End Try
		Return maxSize
	End Function

	Public Function GetDisplayName(objectType As Type, XPOFieldName As String) As String
		Dim pomDict As XPDictionary = Me.DictionarySun
		Dim objectClassInfo As XPClassInfo = pomDict.GetClassInfo(objectType)
		' GetMember throws for an unknown field; an empty display name falls back to the field
		' name itself.
		Dim displayName As String = objectClassInfo.GetMember(XPOFieldName).DisplayName
		If displayName = String.Empty Then
			displayName = XPOFieldName
		End If
		Return displayName
	End Function

#End Region

#Region "Versions Set Up / History xml "

	''' <summary>
	''' VtomtoUpgrade and VNajblizsomUpgrade share the values of Update and Upgrade, so Select Case
	''' branches on either name catch both.
	''' </summary>
	Public Enum ePotrebnaVerzia
		Chyba = -1
		Aktualna = 0
		Update = 1
		Upgrade = 2
		Beta = 3
		' Names the web update check (036 AktualizaciaZWebu) uses: a newer build within this upgrade, or the next upgrade.
		VtomtoUpgrade = Update
		VNajblizsomUpgrade = Upgrade
	End Enum


	''' <summary>
	'''	 Setup súbor podľa typu požadovanej verzie
	''' </summary>
	Public Function SetupFile(WebVerzia As WebVerzia) As String

		' Chyba and Aktualna fall into Case Else, where a development build gets the beta upgrade
		' setup and any other build the regular upgrade setup.
		Select Case WebVerzia.Typ
			Case ePotrebnaVerzia.Update
				Return Me.SpolocneAppData.SetupFileUpd
			Case ePotrebnaVerzia.Upgrade
				Return Me.SpolocneAppData.SetupFileUpg
			Case ePotrebnaVerzia.Beta
				Return Me.SpolocneAppData.SetupFileUpgBeta
			Case Else
				If Me.SpolocneAppData.JeVyvojovaVerzia Then
					Return Me.SpolocneAppData.SetupFileUpgBeta
				Else
					Return Me.SpolocneAppData.SetupFileUpg
				End If
		End Select

	End Function

	Public Function HistoriaXml(WebVerzia As WebVerzia) As String
		' Unlike SetupFile, Case Else always returns the regular upgrade history, even for
		' development builds.
		Select Case WebVerzia.Typ
			Case ePotrebnaVerzia.Update
				Return Me.SpolocneAppData.HistoriaXmlUpd
			Case ePotrebnaVerzia.Upgrade
				Return Me.SpolocneAppData.HistoriaXmlUpg
			Case ePotrebnaVerzia.Beta
				Return Me.SpolocneAppData.HistoriaXmlUpgBeta
			Case Else
				Return Me.SpolocneAppData.HistoriaXmlUpg
		End Select
	End Function
#End Region

	Public Function UplatnitPravaRead(lObjectType As Type) As Boolean
		' Without a user, or with IgnorovatOpravnenie equal to 1, read rights are not applied;
		' otherwise the decision depends on whether the type supports rights.
		If AktualnyUzivatel Is Nothing Then
			Return False
		End If

		If AktualnyUzivatel.IgnorovatOpravnenie = 1 Then
			Return False
		End If
		Return MaTypOpravnenie(lObjectType)


	End Function

	Public Overridable Function PreverZamokModulu(Modul As eAplikaciaTyp, ModId As String, ByRef PocetZamknutych As Integer, ByRef pocetVolnych As Integer) As Boolean
		Return True
	End Function

	Public Overridable Function MaTypOpravnenie(lObjectType As Type) As Boolean
		If lObjectType Is Nothing Then Return False

		' A type supports record rights exactly when reflection finds a public property named
		' "PravaRead" on it.
		If lObjectType.GetProperty("PravaRead") IsNot Nothing Then
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' Vráti True, ak užívateľ smie nastavovať oprávnenia záznamu a typ má oprávnenia.
	''' </summary>
	Public Function PovolitNastavovatOpravnenie(lObjectType As Type) As Boolean
		' Requires a logged-in user; a type without rights support is refused even when access is
		' not forbidden.
		If AktualnyUzivatel.Pristup("NastavitOpravneniaZaznamu") = ePristup.Zakázané Then
			Return False
		End If
		Return MaTypOpravnenie(lObjectType)
	End Function

	Public Overridable Function NajdiMail(DatovyObjekt As Object, LenVlastny As Boolean) As String
		Return Nothing
	End Function

	Public Overridable Function PosliMail(adresa As String, subject As String, body As String) As Boolean
		Return False
	End Function

	Public Overridable ReadOnly Property PlatcaDPH As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' Overuje zákazníka na serveri.
	''' </summary>
	Public Overridable Function OverZakaznika() As Tuple(Of Boolean, String)
		' The base reports success with an empty message.
		Return New Tuple(Of Boolean, String)(True, String.Empty)
	End Function

	Protected Function DajApiUrl() As String
		' Systemove.IsDebugMode selects the local endpoint; any other build uses the public
		' service address.
		If Systemove.IsDebugMode Then
			Return "http://localhost:60520/api/API_KEY_PLACEHOLDER"
		Else
			Return "https://www.service-host.example/RAS/api/API_KEY_PLACEHOLDER"
		End If
	End Function

	''' <summary>
	''' Vráti farbu na pozadí Nadpisov
	''' </summary>
	Public Function DajFarbuAplikacie() As System.Drawing.Color
		' An unlisted application type falls through to Nothing, which for a Color structure is
		' Color.Empty.
		Select Case ROT.Aplikacia
			Case eAplikaciaTyp.NeurcenyModResSelneRixAdvanceDefault
				Return Konstanty.BackColorNadpis
			Case eAplikaciaTyp.Default
				Return Konstanty.BackColorNadpis
			Case eAplikaciaTyp.Fn
				Return Konstanty.BackColorNadpis
			Case eAplikaciaTyp.Oasis
				Return Konstanty.BackColorOasis
			Case eAplikaciaTyp.Shop
				Return Konstanty.BackColorShop
			Case eAplikaciaTyp.Pu
				Return Konstanty.BackColorPu
			Case eAplikaciaTyp.Ju
				Return Konstanty.BackColorJu
			Case eAplikaciaTyp.Pam
				Return Konstanty.BackColorPam
			Case eAplikaciaTyp.Crm
				Return Konstanty.BackColorCrm
			Case eAplikaciaTyp.Vtz
				Return Konstanty.BackColorVtz
			Case eAplikaciaTyp.Esc
				Return Konstanty.BackColorEsc
			Case eAplikaciaTyp.Nadpisy
				Return Konstanty.BackColorNadpis
			Case eAplikaciaTyp.Pro
				Return Konstanty.BackColorPro
			Case eAplikaciaTyp.Cmms
				Return Konstanty.BackColorCmms
			Case eAplikaciaTyp.Utz
				Return Konstanty.BackColorUtz
			Case eAplikaciaTyp.Esw
				Return Konstanty.BackColorEsw
			Case eAplikaciaTyp.BI
				Return Konstanty.BackColorBI
		End Select
		Return Nothing
	End Function

	Public Overridable Function NavyseFullTtext() As String
		Return String.Empty
	End Function

	''' <summary>
	''' Resources are released in order: user references, configuration, auto-start, the shared
	''' SpolocneAppData, the column unit, the audit writer, the data layer connection and then the
	''' layer, and ROT with ROTDict. disposedValue is set at the end, so a second call skips all of
	''' it. Errors from the writer and the connection are ignored.
	''' </summary>
	Public Overrides Sub Dispose(disposing As Boolean)
		If Not Me.disposedValue Then
			If disposing Then
				' Dispose other managed resources.
			End If
			_AktualnyUzivatel = Nothing
			_AktualnyUzivatelOid = Nothing
			AktualneDatoveProstredie = Nothing
			AplikaciaCfg.Dispose()
			AplikaciaCfg = Nothing
			If Me.AutoDatabaseStart IsNot Nothing Then
				Me.AutoDatabaseStart.Dispose()
				Me.AutoDatabaseStart = Nothing
			End If
			If Me.SpolocneAppData IsNot Nothing Then
				Me.SpolocneAppData.Dispose()
				Me.SpolocneAppData = Nothing
			End If
			If Me._uowStlpce IsNot Nothing Then
				Me._uowStlpce.Disconnect()
				Me._uowStlpce.Dispose()
			End If
			Me.AktualneDatoveProstredie = Nothing
			Me._DictionarySun = Nothing

			If Me._auditLogZapisovac IsNot Nothing Then
				Try
					Me._auditLogZapisovac.Dispose()
				Catch ex As Exception
				End Try
				Me._auditLogZapisovac = Nothing
			End If

			If Me._DefaultDataLayerSun IsNot Nothing Then
				If Me._DefaultDataLayerSun.ConnectionSun IsNot Nothing Then
					Try
						Me._DefaultDataLayerSun.ConnectionSun.Close()
						Me._DefaultDataLayerSun.ConnectionSun.Dispose()
					Catch ex As Exception
					End Try
				End If
				Me._DefaultDataLayerSun.Dispose()
				Me._DefaultDataLayerSun = Nothing
			End If

			If Me.ROT IsNot Nothing Then
				Me.ROT.Dispose()
				Me.ROT = Nothing
			End If
			If Me.ROTDict IsNot Nothing Then
				Me.ROTDict.Dispose()
				Me.ROTDict = Nothing
			End If

			Me._DictionarySun = Nothing
			If Me.DefaultDataLayerSun IsNot Nothing Then
				Me.DefaultDataLayerSun.ConnectionSun.Close()
				Me.DefaultDataLayerSun.ConnectionSun.Dispose()
				Me.DefaultDataLayerSun.Dispose()
				Me._DefaultDataLayerSun = Nothing
			End If
			Me.KolekciaStlpcov = Nothing
			Me.odkazAplikaciaWin = Nothing
			Me.RocneTabulky = Nothing
			MyBase.Dispose(True)
		End If
		Me.disposedValue = True
	End Sub
	Public Sub DisposeDefaultDataLayerSun()
		' Same layer teardown as in Dispose, usable without disposing the rest of the instance.
		' Errors while closing the connection are ignored.
		If Me._DefaultDataLayerSun IsNot Nothing Then
			If Me._DefaultDataLayerSun.ConnectionSun IsNot Nothing Then
				Try
					Me._DefaultDataLayerSun.ConnectionSun.Close()
					Me._DefaultDataLayerSun.ConnectionSun.Dispose()
				Catch ex As Exception
				End Try
			End If
			Me._DefaultDataLayerSun.Dispose()
			Me._DefaultDataLayerSun = Nothing
		End If
	End Sub

	Public Overridable Sub DoplnAliasyPreObdobia(Obdobie As Integer)

	End Sub


	''' <summary>
	''' Príznak pri novom užívateľovi
	''' </summary>
	Public Overridable Sub PriznakPriNovomUziv()

	End Sub

#Region " BatchUpdate "

	''' <summary>
	''' Vykoná hromadné prepísanie hodnôt pri použití lambdy.
	''' </summary>
	''' <typeparam name="T"></typeparam>
	''' <param name="evaluator"></param>
	''' <param name="criteria"></param>
	Public Sub BatchUpdate(Of T As IXPObject)(evaluator As Expressions.Expression(Of Func(Of T)), criteria As CriteriaOperator)
		' The unit is created from SpolocneAppData.TypUow with this instance as the constructor
		' argument. That type therefore needs a constructor taking AplikaciaData and must be a
		' UnitOfWorkSun.
		Using uow = DirectCast(Activator.CreateInstance(SpolocneAppData.TypUow, Me), UnitOfWorkSun)
			uow.BatchUpdate(evaluator, criteria, False)
		End Using
	End Sub

#End Region

#Region " Import / Export nastavení a práv užívateľov "

	Public Sub ImportSettings(zdroj As tUzivatelBase, ciel As tUzivatelBase)
		' The helper is created for this instance and disposed right after the import.
		Using exportImportBase As New NastaveniaExportImportBase(Me)
			exportImportBase.ImportSettings(zdroj, ciel)
		End Using
	End Sub

	Public Sub ImportOpravnenia(zdroj As tUzivatelBase, ciel As tUzivatelBase)
		Using exportImportBase As New NastaveniaExportImportBase(Me)
			' Both the per-object rights and the agenda rights are copied from zdroj to ciel.
			exportImportBase.ImportOpravnenia(zdroj.Opravnenia, ciel.Opravnenia)
			exportImportBase.ImportOpravneniaAgendy(zdroj.OpravneniaAgenda, ciel.OpravneniaAgenda)
		End Using
	End Sub

	Public Overridable Sub ImportZoSuboru(ciel As tUzivatelBase, subor As String, parametre As Boolean, settings As Boolean, opravnenia As Boolean)

	End Sub
	Public Overridable Sub ImportGlobalZoSuboru(subor As String)

	End Sub
	Public Overridable Sub ExportDoSuboru(zdroj As tUzivatelBase, subor As String, parametre As Boolean, settings As Boolean, opravnenia As Boolean)

	End Sub
	Public Overridable Sub ExportGlobalDoSuboru(subor As String)

	End Sub
	Public Overridable Sub ImportParametrovUzivatela(zdroj As tUzivatelBase, ciel As tUzivatelBase)

	End Sub

	Public Overridable Function JeZamknutyRokPreAplikaciu(ci As XPClassInfo) As Boolean
		Return False
	End Function

#End Region

#Region " FormatDict "

	Public Overridable Sub InitFormatDict()

	End Sub

#End Region

	Public Overridable Sub GenerujAppData(ByRef pObdobieTyp As String)

		Dim rokText As String
		Dim obdobie As String
		Dim typ As eAplikaciaTyp

		' A key with three parts is read as year;period;type (only the year is trimmed). Any other
		' shape falls back to the current year and month with the Default type. The ByRef key is
		' rewritten to the normalised form, for example "R ;3;2" becomes "R;3;2".
		If (pObdobieTyp.Split(";"c).Length = 3) Then

			rokText = pObdobieTyp.Split(";"c)(0).Trim()
			obdobie = pObdobieTyp.Split(";"c)(1)
			typ = CType(CInt(pObdobieTyp.Split(";"c)(2)), eAplikaciaTyp)

		Else
			' Iba pri default Web volaní (výber roka a typu)

			rokText = Now.Year.ToString()
			obdobie = Now.Month.ToString()
			typ = eAplikaciaTyp.Default
		End If
		' Nový parameter pre cestu
		pObdobieTyp = $"{rokText};{obdobie};{CInt(typ)}"

		Dim appRok As New AppRokObdobieTyp
		appRok.AppRok = New AppRok With {
			.Rok = rokText,
			.KonverziaRoku = False
		}
		appRok.Obdobie = CInt(obdobie)
		appRok.Aplikacia = typ
		' The same normalised key indexes both ROTDict.ROT and ApDataDict, so the year object and
		' the cloned application data can be found together.
		Me.ROTDict.ROT.Add(pObdobieTyp, appRok)

		Dim clonedAppData = DirectCast(Me.Clone, AplikaciaData)
		clonedAppData.ClonovaneApp = True
		clonedAppData.ROT = appRok
		' The clone takes the web path of ResetDatalayer, opening the existing schema on the
		' shared connect string with its own freshly built dictionary. Reassigning the clone's
		' fields leaves the main instance's dictionary untouched.
		clonedAppData.ResetDatalayer(True, Nothing, True)

		Me.oAplikaciaMainData.ApDataDict.Add(pObdobieTyp, clonedAppData)
	End Sub

	''' <summary>
	''' Verzia projektu
	''' </summary>
	Public Class Verzia

		''' <summary>
		''' Verzia projektu.
		''' </summary>
		Public Shared Function Projekt() As String
			' Major, Minor and Build separated by dots; Revision is not included.
			Return String.Format("{0:0}.{1}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
		End Function

		''' <summary>
		''' Verzia projektu.
		''' </summary>
		Public Shared Function Projekt(Assembly As System.Reflection.AssemblyName) As String
			Return String.Format("{0:0}.{1}.{2}", Assembly.Version.Major, Assembly.Version.Minor, Assembly.Version.Build)
		End Function


		''' <summary>
		''' Verzia projektu bez buildu.
		''' </summary>
		Public Shared Function Projekt(Assembly As System.Reflection.AssemblyName, bezBuildo As Boolean) As String
			' bezBuildo only selects this overload; its value is never read.
			Return String.Format("{0:0}.{1}", Assembly.Version.Major, Assembly.Version.Minor)
		End Function
		''' <summary>
		''' Verzia projektu ako číslo - prevod z Verzia.Projekt
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function ProjektNum() As Integer
			Dim out As Integer = 0
			' The dots are removed before parsing, so 3.12.5 becomes 3125. 31.2.5 yields the same
			' number, and text that fails to parse or overflows Integer yields 0.
			If Not Integer.TryParse(Verzia.Projekt().Replace(".", String.Empty), out) Then
				Return 0
			End If
			Return out
		End Function
		''' <summary>
		''' Verzia projektu ako číslo - prevod z Verzia.Projekt
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function ProjektNum(Assembly As System.Reflection.AssemblyName) As Integer
			Dim out As Integer = 0
			' Same conversion as the parameterless overload, applied to the given assembly's
			' version.
			If Not Integer.TryParse(Verzia.Projekt(Assembly).Replace(".", String.Empty), out) Then
				Return 0
			End If
			Return out
		End Function
	End Class
End Class
