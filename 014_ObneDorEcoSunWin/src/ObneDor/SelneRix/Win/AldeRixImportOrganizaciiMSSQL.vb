' Copies subject records and their bank connections from an MSSQL database into the application's
' own organizations, matching each subject to an existing organization or creating a new one.
' Pripojenie must run before Spust, because it creates SqlUow, the unit of work for the source
' database that Spust reads through. Spust first marks every local organization as invalid, then
' reads all source rows and, for each subject, finds or creates an organization and updates its
' fields, billing address and bank accounts. Those steps reset the invalid flag, so organizations
' with no matching subject stay invalid. Option Compare Text makes every VB "=" string comparison
' in this file case-insensitive, including the LINQ-to-objects filters.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.IO
Imports System.ComponentModel.DataAnnotations
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient

Namespace Global.ObneDor.EcoSun.Win

	Public Class AldeRixImportOrganizaciiMSSQL

#Region " Data "

		Private ReadOnly AWE As AplikaciaWinSelneRix
		Private ReadOnly ADE As AplikaciaDataSelnerix
		Private ReadOnly ConnectionString As String
		''' <summary>
		''' Stays Nothing until Pripojenie succeeds, and the reads in Spust depend on it, so Spust
		''' cannot run without a prior successful Pripojenie.
		''' </summary>
		Private ReadOnly Property SqlUow As UnitOfWork
		''' <summary>
		''' Unit of work for the application's own data; all organizations, addresses and accounts
		''' are found, created and committed through it.
		''' </summary>
		Private ReadOnly Property Uow As UnitOfWorkSelneRix
		''' <summary>
		''' When False, every progress and splash helper returns at once, so the import can run
		''' without any UI.
		''' </summary>
		Private ReadOnly GUI As Boolean = Nothing
		''' <summary>
		''' Log target built in the constructor; ZapisLog does nothing if it is Nothing.
		''' </summary>
		Private LogSubor As FileInfo

#End Region

#Region " Konštruktor "

		''' <summary>
		''' Reads the connection settings here but opens no connection; that happens in Pripojenie.
		''' </summary>
		Public Sub New(pAWE As AplikaciaWinSelneRix, pPouzitGUI As Boolean)

			AWE = pAWE
			ADE = AWE.AplikaciaDataSelneRix
			Uow = New UnitOfWorkSelneRix(ADE)
			ConnectionString = VratConnectionString()
			GUI = pPouzitGUI
			LogSubor = New FileInfo(IO.Path.Combine(ADE.Cesty.LogDir, "ImportSoftipMSSQL.log"))

		End Sub

#End Region

		''' <summary>
		''' Each entry is one line stamped with the current time in dd.MM.yyyy HH:mm:ss format,
		''' followed by the text.
		''' </summary>
		Private Sub ZapisLog(pText As String)

			If LogSubor Is Nothing Then Exit Sub

			Dim lZapis As New IO.StringWriter

			lZapis.WriteLine($"{Now:dd.MM.yyyy HH:mm:ss} {pText}")

			Call Subory.StrToFile(lZapis.ToString, LogSubor.FullName, True, "")

		End Sub

		''' <summary>
		''' ProgressInit, ProgressUpdate and ProgressClose wrap the splash progress bar that Spust
		''' drives once per subject.
		''' </summary>
		Private Sub ProgressInit(pPocet As Integer, pText As String)

			If GUI = False Then Exit Sub
			Call AplikaciaWin.SplashInit(pPocet, pText, String.Empty, String.Empty, True, False)

		End Sub

		Private Sub ProgressUpdate(pPocitadlo As Integer, pText As String)

			If GUI = False Then Exit Sub
			Call AplikaciaWin.SplashUpdate(pText, String.Empty, pPocitadlo, False)

		End Sub

		Private Sub ProgressClose()

			If GUI = False Then Exit Sub
			Call AplikaciaWin.SplashClose(False)

		End Sub

		Private Sub SplashText(pText As String)

			If GUI = False Then Exit Sub
			Call SpolFun.WaitForStartApp(True, pText, "ČP", Nothing, Nothing, False)

		End Sub

		''' <summary>
		''' Passes False with a fixed text, unlike the overload above, and Spust calls it after each
		''' phase that opened a text display.
		''' </summary>
		Private Sub SplashText()

			If GUI = False Then Exit Sub
			Call SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

		End Sub

#Region " Štruktúry "

		''' <summary>
		''' Non-persistent carrier for one c_subjekt row; property names double as column names,
		''' because VratSelect and VratLoadDataMembers build the query and its mapping from the
		''' properties declared here.
		''' </summary>
		<NonPersistent>
		Public Class tAldeRixImport_Subjekt

			Inherits XPLiteObject

			Public Sub New(lSession As Session)

				MyBase.New(lSession)
			End Sub

			Public Sub New(session As UnitOfWorkSelneRix)

				MyBase.New(session)

			End Sub


			Private _subj_Id As Decimal
			Public Property subj_id As Decimal
				Get
					Return _subj_Id
				End Get
				Set(value As Decimal)
					SetPropertyValue("subj_id", _subj_Id, value)
				End Set
			End Property

			Private _druh_Subj_Id As String
			Public Property druh_subj_id As String
				Get
					Return _druh_Subj_Id
				End Get
				Set(value As String)
					SetPropertyValue("druh_subj_id", _druh_Subj_Id, value)
				End Set
			End Property

			Private _obec_Kod As String
			Public Property obec_kod As String
				Get
					Return _obec_Kod
				End Get
				Set(value As String)
					SetPropertyValue("obec_kod", _obec_Kod, value)
				End Set
			End Property

			Private _subj_Stat_Cis As String
			Public Property subj_stat_cis As String
				Get
					Return _subj_Stat_Cis
				End Get
				Set(value As String)
					SetPropertyValue("subj_stat_cis", _subj_Stat_Cis, value)
				End Set
			End Property

			Private _subj_Ico As String
			Public Property subj_ico As String
				Get
					Return _subj_Ico
				End Get
				Set(value As String)
					SetPropertyValue("subj_ico", _subj_Ico, value)
				End Set
			End Property

			Private _subj_Krnaz As String
			Public Property subj_krnaz As String
				Get
					Return _subj_Krnaz
				End Get
				Set(value As String)
					SetPropertyValue("subj_krnaz", _subj_Krnaz, value)
				End Set
			End Property

			Private _subj_Stav As String
			Public Property subj_stav As String
				Get
					Return _subj_Stav
				End Get
				Set(value As String)
					SetPropertyValue("subj_stav", _subj_Stav, value)
				End Set
			End Property

			Private _subj_Nazov As String
			Public Property subj_nazov As String
				Get
					Return _subj_Nazov
				End Get
				Set(value As String)
					SetPropertyValue("subj_nazov", _subj_Nazov, value)
				End Set
			End Property

			Private _subj_Nazov2 As String
			Public Property subj_nazov2 As String
				Get
					Return _subj_Nazov2
				End Get
				Set(value As String)
					SetPropertyValue("subj_nazov2", _subj_Nazov2, value)
				End Set
			End Property

			Private _subj_Ulica As String
			Public Property subj_ulica As String
				Get
					Return _subj_Ulica
				End Get
				Set(value As String)
					SetPropertyValue("subj_ulica", _subj_Ulica, value)
				End Set
			End Property

			Private _subj_Psc As String
			Public Property subj_psc As String
				Get
					Return _subj_Psc
				End Get
				Set(value As String)
					SetPropertyValue("subj_psc", _subj_Psc, value)
				End Set
			End Property

			Private _subj_Obec As String
			Public Property subj_obec As String
				Get
					Return _subj_Obec
				End Get
				Set(value As String)
					SetPropertyValue("subj_obec", _subj_Obec, value)
				End Set
			End Property

			Private _subj_Miesto_Podn As String
			Public Property subj_miesto_podn As String
				Get
					Return _subj_Miesto_Podn
				End Get
				Set(value As String)
					SetPropertyValue("subj_miesto_podn", _subj_Miesto_Podn, value)
				End Set
			End Property

			Private _subj_Plat_Dph As String
			Public Property subj_plat_dph As String
				Get
					Return _subj_Plat_Dph
				End Get
				Set(value As String)
					SetPropertyValue("subj_plat_dph", _subj_Plat_Dph, value)
				End Set
			End Property

			Private _subj_Dic As String
			Public Property subj_dic As String
				Get
					Return _subj_Dic
				End Get
				Set(value As String)
					SetPropertyValue("subj_dic", _subj_Dic, value)
				End Set
			End Property

			Private _subj_Dic2 As String
			Public Property subj_dic2 As String
				Get
					Return _subj_Dic2
				End Get
				Set(value As String)
					SetPropertyValue("subj_dic2", _subj_Dic2, value)
				End Set
			End Property

			Private _subj_Dic3 As String
			Public Property subj_dic3 As String
				Get
					Return _subj_Dic3
				End Get
				Set(value As String)
					SetPropertyValue("subj_dic3", _subj_Dic3, value)
				End Set
			End Property

			Private _subj_Dic4 As String
			Public Property subj_dic4 As String
				Get
					Return _subj_Dic4
				End Get
				Set(value As String)
					SetPropertyValue("subj_dic4", _subj_Dic4, value)
				End Set
			End Property

			Private _subj_Pozn As String
			Public Property subj_pozn As String
				Get
					Return _subj_Pozn
				End Get
				Set(value As String)
					SetPropertyValue("subj_pozn", _subj_Pozn, value)
				End Set
			End Property

			Private _subj_Rodne_Cislo As String
			Public Property subj_rodne_cislo As String
				Get
					Return _subj_Rodne_Cislo
				End Get
				Set(value As String)
					SetPropertyValue("subj_rodne_cislo", _subj_Rodne_Cislo, value)
				End Set
			End Property

		End Class

		''' <summary>
		''' Carrier for one bank-connection row; its six declared properties must stay in the same
		''' order as the columns of the hand-written SELECT in VratAldeRixBankoveSpojenia.
		''' </summary>
		<NonPersistent>
		Public Class tAldeRixImport_BanSpoj

			Inherits XPLiteObject

			Public Sub New(lSession As Session)

				MyBase.New(lSession)
			End Sub

			Public Sub New(session As UnitOfWorkSelneRix)

				MyBase.New(session)

			End Sub

			Private _ban_Ucet_Id As Decimal
			Public Property ban_ucet_id As Decimal
				Get
					Return _ban_Ucet_Id
				End Get
				Set(value As Decimal)
					SetPropertyValue("ban_ucet_id", _ban_Ucet_Id, value)
				End Set
			End Property

			Private _kpu_Alfakod As String
			Public Property kpu_alfakod As String
				Get
					Return _kpu_Alfakod
				End Get
				Set(value As String)
					SetPropertyValue("kpu_alfakod", _kpu_Alfakod, value)
				End Set
			End Property

			Private _kpu_Kod As String
			Public Property kpu_kod As String
				Get
					Return _kpu_Kod
				End Get
				Set(value As String)
					SetPropertyValue("kpu_kod", _kpu_Kod, value)
				End Set
			End Property

			Private _bu_Cbu As String
			Public Property bu_cbu As String
				Get
					Return _bu_Cbu
				End Get
				Set(value As String)
					SetPropertyValue("bu_cbu", _bu_Cbu, value)
				End Set
			End Property

			Private _bu_Vol_Format As String
			Public Property bu_vol_format As String
				Get
					Return _bu_Vol_Format
				End Get
				Set(value As String)
					SetPropertyValue("bu_vol_format", _bu_Vol_Format, value)
				End Set
			End Property

			Private _subj_Id As Decimal
			Public Property subj_id As Decimal
				Get
					Return _subj_Id
				End Get
				Set(value As Decimal)
					SetPropertyValue("subj_id", _subj_Id, value)
				End Set
			End Property

		End Class

		''' <summary>
		''' Which source field serves as an organization's key: ICO for Organizacia, personal number
		''' for Obcan, none for Nedefinovane.
		''' </summary>
		Private Enum eTypOrganizacie

			Nedefinovane
			Organizacia
			Obcan

		End Enum

		''' <summary>
		''' Connection settings stored in an ini file; all four values start as empty strings.
		''' </summary>
		Private Class clsPripojenie

			Inherits Nastavenia

			Public Sub New()

				_Server = String.Empty
				_User = String.Empty
				_Password = String.Empty
				_Database = String.Empty

			End Sub

			Private _Server As String
			Public Property Server As String
				Get
					Return _Server
				End Get
				Set(pValue As String)
					_Server = pValue
				End Set
			End Property

			Private _User As String
			Public Property User As String
				Get
					Return _User
				End Get
				Set(pValue As String)
					_User = pValue
				End Set
			End Property

			Private _Password As String
			Public Property Password As String
				Get
					Return _Password
				End Get
				Set(pValue As String)
					_Password = pValue
				End Set
			End Property

			Private _Database As String
			Public Property Database As String
				Get
					Return _Database
				End Get
				Set(pValue As String)
					_Database = pValue
				End Set
			End Property

			''' <summary>
			''' Writes the file with current (default empty) values when it does not exist yet, so
			''' the base load always finds a file.
			''' </summary>
			Public Overrides Sub Nacitaj()

				If My.Computer.FileSystem.FileExists(Subor) = False Then Call Uloz()

				MyBase.Nacitaj()

			End Sub

		End Class

#End Region

#Region "Interné funkcie "

		''' <summary>
		''' Overwrites the organization's fields from the source subject and then merges the address
		''' and the given bank connections into it.
		''' </summary>
		Private Sub AktualizujOrganizaciu(pZdroj As tAldeRixImport_Subjekt, pOrganizacia As tOrganizacia, pBankoveSpojenia As List(Of tAldeRixImport_BanSpoj))

			' Undoes the mass invalidation done at the start of Spust, for organizations that are
			' still present in the source.
			pOrganizacia.Neplatny = False

			' The source ID is stored as text so that VyhladajSelneRixOrganizacia_PodlaID can find
			' this organization on later runs; for example, subj_id 1234 becomes "1234".
			pOrganizacia.Tag1 = pZdroj.subj_id.ToString

			pOrganizacia.ICO = VratAldeRixKlucICO(pZdroj)
			pOrganizacia.SkratenyNazov = If(pZdroj.subj_krnaz, String.Empty).Trim()

			' Joins both name parts with a space and trims the result; "Alfa" with Nothing gives
			' "Alfa", and "Alfa" with "pobočka" gives "Alfa pobočka".
			pOrganizacia.Nazov = $"{If(pZdroj.subj_nazov, String.Empty).Trim()} {If(pZdroj.subj_nazov2, String.Empty).Trim()}".Trim

			pOrganizacia.PoznamkaText = If(pZdroj.subj_pozn, String.Empty).Trim

			pOrganizacia.DIC = If(pZdroj.subj_dic, String.Empty).Trim

			' Only subjects keyed by a personal number become natural persons; both ICO-keyed and
			' undefined subjects are legal persons.
			pOrganizacia.PravnySubjekt = If(VratAldeRixTypKlucICO(pZdroj) = eTypOrganizacie.Obcan, EnumPravnySubjekt.Fyzický, EnumPravnySubjekt.Právnický)

			Call AktualizujOrganizaciu_Adresa(pZdroj, pOrganizacia)

			For Each lBS In pBankoveSpojenia

				Call AktualizujOrganizaciu_BankoveSpojenie(pOrganizacia, lBS)

			Next

		End Sub

		''' <summary>
		''' Reuses an existing address that matches on street, city and postal code, otherwise
		''' creates one, and makes it the billing address; addresses that do not match are left in
		''' place.
		''' </summary>
		Private Sub AktualizujOrganizaciu_Adresa(pZdroj As tAldeRixImport_Subjekt, pOrganizacia As tOrganizacia)

			Dim lAdresa As tAdresa = Nothing

			Dim lNovaUlica As String = If(pZdroj.subj_ulica, String.Empty).Trim()
			Dim lNovaObec As String = If(pZdroj.subj_obec, String.Empty).Trim()
			Dim lNovaPSC As String = If(pZdroj.subj_psc, String.Empty).Trim()
			Dim lNovyStat As String = If(pZdroj.subj_stat_cis, String.Empty).Trim()

			' Stops at the first address that matches; lAdresa stays Nothing if none does.
			For Each lVSAdresa As tAdresa In pOrganizacia.Adresy

				lAdresa = AktualizujOrganizaciu_AdresaHladaj(lVSAdresa, lNovaUlica, lNovaObec, lNovaPSC)

				If lAdresa IsNot Nothing Then Exit For

			Next

			If lAdresa Is Nothing Then lAdresa = New tAdresa(Uow)

			lAdresa.Organizacia = pOrganizacia
			lAdresa.Ulica = lNovaUlica
			lAdresa.Mesto = lNovaObec
			lAdresa.PSC = lNovaPSC

			' The country is looked up by Skratka2 only when the source has a code, so an empty
			' code keeps whatever country a reused address already had.
			If String.IsNullOrEmpty(lNovyStat) = False Then

				lAdresa.Stat = Uow.FindObject(Of tStat)(New BinaryOperator("Skratka2", lNovyStat))

			End If

			pOrganizacia.FakturacnaAdresa = lAdresa

		End Sub

		Private Function AktualizujOrganizaciu_AdresaHladaj(pAdresa As tAdresa, pUlica As String, pObec As String, pPSC As String) As tAdresa

			If VratRovnaSaString(pAdresa.Ulica, pUlica) = False Then Return Nothing
			If VratRovnaSaString(pAdresa.Mesto, pObec) = False Then Return Nothing
			If VratRovnaSaString(pAdresa.PSC, pPSC) = False Then Return Nothing

			Return pAdresa

		End Function

		''' <summary>
		''' Treats Nothing and "" as equal to each other, treats an empty value as unequal to a
		''' non-empty one, and compares non-empty values case-insensitively; "Hlavná" equals
		''' "HLAVNÁ", and "" equals Nothing.
		''' </summary>
		Private Function VratRovnaSaString(pRetazec1 As String, pRetazec2 As String) As Boolean

			If String.IsNullOrEmpty(pRetazec1) AndAlso String.IsNullOrEmpty(pRetazec2) Then Return True

			If String.IsNullOrEmpty(pRetazec1) = False AndAlso String.IsNullOrEmpty(pRetazec2) = False Then

				If pRetazec1.ToLower = pRetazec2.ToLower Then Return True

			End If

			Return False

		End Function

		''' <summary>
		''' Finds the organization's account by IBAN or creates one, then overwrites the bank code
		''' and account number; accounts missing from the source are not removed.
		''' </summary>
		Private Sub AktualizujOrganizaciu_BankoveSpojenie(pOrganizacia As tOrganizacia, pBankoveSpojenie As tAldeRixImport_BanSpoj)

			' Spaces are removed to form the IBAN key; "SK12 3456 7890" becomes "SK1234567890".
			' Spust passes only rows with a non-empty bu_vol_format, which matters because
			' Regex.Replace throws on Nothing.
			Dim lNoveIBAN As String = Regex.Replace(pBankoveSpojenie.bu_vol_format, " ", String.Empty)
			' This is a VB comparison in LINQ to objects, so under Option Compare Text IBANs that
			' differ only in letter case match.
			Dim lBankovyUcet As tBankovyUcet = pOrganizacia.BankoveUcty.OfType(Of tBankovyUcet).Where(Function(bu) bu.IBAN = lNoveIBAN).FirstOrDefault

			If lBankovyUcet Is Nothing Then lBankovyUcet = New tBankovyUcet(Uow)

			lBankovyUcet.Organizacia = pOrganizacia
			lBankovyUcet.IBAN = lNoveIBAN
			lBankovyUcet.KodBanky = If(pBankoveSpojenie.kpu_kod, String.Empty).Trim()
			lBankovyUcet.CisloUctu = If(pBankoveSpojenie.bu_cbu, String.Empty).Trim()

			' The bank institution is set only when the source gives a code; otherwise the account
			' keeps its current institution.
			If String.IsNullOrEmpty(pBankoveSpojenie.kpu_alfakod) = False Then

				lBankovyUcet.BankUstav = Uow.FindObject(Of tBankovyUstav)(New BinaryOperator("Skratka", pBankoveSpojenie.kpu_alfakod.Trim))

			End If

		End Sub

#End Region

#Region " Práca s pripojením a načítanie dát zo zdroja "

		''' <summary>
		''' Runs one UPDATE over all of tOrganizacia and returns True when no exception occurred;
		''' any error text is returned through pChyba.
		''' </summary>
		Private Function SelneRixOrganizacieZmenStav(pNeplatne As Boolean, ByRef pChyba As String) As Boolean

			pChyba = String.Empty

			Try

				Uow.ExecuteNonQuery($"UPDATE tOrganizacia SET Neplatny = {pNeplatne}")

			Catch ex As Exception

				pChyba = VratChybu(ex)

			End Try

			Return String.IsNullOrEmpty(pChyba)

		End Function

		''' <summary>
		''' Lookup by stored source ID comes first, and the ICO or personal-number key is used only
		''' when no organization carries that ID.
		''' </summary>
		Private Function VyhladajSelneRixOrganizacia(pSubjekt As tAldeRixImport_Subjekt) As tOrganizacia

			Dim lOrganizacia As tOrganizacia = VyhladajSelneRixOrganizacia_PodlaID(pSubjekt)

			If lOrganizacia IsNot Nothing Then Return lOrganizacia

			lOrganizacia = VyhladajSelneRixOrganizacia_PodlaICO(pSubjekt)

			If lOrganizacia IsNot Nothing Then Return lOrganizacia

			Return Nothing

		End Function

		Private Function VyhladajSelneRixOrganizacia_PodlaID(pSubjekt As tAldeRixImport_Subjekt) As tOrganizacia

			' IDs of zero or below never match.
			If pSubjekt.subj_id <= 0 Then Return Nothing

			Return New XPQuery(Of tOrganizacia)(Uow).Where(Function(org) org.Tag1 = pSubjekt.subj_id.ToString).FirstOrDefault

		End Function

		Private Function VyhladajSelneRixOrganizacia_PodlaICO(pSubjekt As tAldeRixImport_Subjekt) As tOrganizacia

			Dim lKlucIco As String = VratAldeRixKlucICO(pSubjekt)

			' Subjects with no usable key are never matched by key, so they are matched by ID or
			' created as new.
			If String.IsNullOrEmpty(lKlucIco) Then Return Nothing

			Return New XPQuery(Of tOrganizacia)(Uow).Where(Function(org) org.ICO = lKlucIco).FirstOrDefault

		End Function

		Private Function VratAldeRixOrganizacie() As ICollection(Of tAldeRixImport_Subjekt)

			' The filter keeps subjects with a positive ID and a status other than 'V' that have
			' either an ICO or, when druh_subj_id is 'O', a personal number. These are the same
			' two keys that VratAldeRixTypKlucICO recognises.
			Dim lSelect As String = VratSelect(GetType(tAldeRixImport_Subjekt),
			  "[dbo].[c_subjekt]",
			  "([subj_id] > 0) And ([subj_stav] <> 'V') And ((([druh_subj_id] = 'O') And (Not IsNull([subj_rodne_cislo], '') = '')) Or ((Not IsNull([subj_ico], '') = '')))")

			' Built from the same declared-property list as the column list in VratSelect, so each
			' member index points to its column in the result.
			Dim lMembers As LoadDataMemberOrderItem() = VratLoadDataMembers(GetType(tAldeRixImport_Subjekt))

			Dim lData As ICollection(Of tAldeRixImport_Subjekt) = SqlUow.GetObjectsFromQuery(Of tAldeRixImport_Subjekt)(lMembers, lSelect)

			Return lData

		End Function

		Private Function VratAldeRixBankoveSpojenia() As ICollection(Of tAldeRixImport_BanSpoj)

			' LEFT JOIN keeps accounts that have no row in c_subj_bu; Spust later pairs rows to
			' subjects by subj_id.
			Dim lSelect As String = "SELECT [dbo].[c_ban_spoj].[ban_ucet_id], [dbo].[c_ban_spoj].[kpu_alfakod], [dbo].[c_ban_spoj].[kpu_kod], [dbo].[c_ban_spoj].[bu_cbu], [dbo].[c_ban_spoj].[bu_vol_format], [dbo].[c_subj_bu].[subj_id] FROM [dbo].[c_ban_spoj] LEFT JOIN [dbo].[c_subj_bu] ON [dbo].[c_ban_spoj].[ban_ucet_id] = [dbo].[c_subj_bu].[ban_ucet_id] WHERE [dbo].[c_ban_spoj].[ban_ucet_id] > 0"
			Dim lMembers As LoadDataMemberOrderItem() = VratLoadDataMembers(GetType(tAldeRixImport_BanSpoj))

			Dim lData As ICollection(Of tAldeRixImport_BanSpoj) = SqlUow.GetObjectsFromQuery(Of tAldeRixImport_BanSpoj)(lMembers, lSelect)

			Return lData

		End Function

		''' <summary>
		''' Pairs each property declared directly on the type (inherited XPLiteObject members are
		''' skipped) with its position, counting from 0, which tells the query loader which result
		''' column fills which member.
		''' </summary>
		Private Function VratLoadDataMembers(pTyp As Type) As LoadDataMemberOrderItem()

			Dim lData As LoadDataMemberOrderItem() = New LoadDataMemberOrderItem() {}

			Dim lTypPropertice() As Reflection.PropertyInfo = pTyp.GetProperties

			Dim lPoradoveCislo As Integer

			For Each lProperta In lTypPropertice.Where(Function(x) x.DeclaringType Is pTyp)

				lData.Add(New LoadDataMemberOrderItem(lPoradoveCislo, lProperta.Name))

				lPoradoveCislo += 1

			Next

			Return lData

		End Function

		''' <summary>
		''' Lists the type's own declared properties as bracketed columns; with properties subj_id
		''' and druh_subj_id the list becomes "[subj_id], [druh_subj_id], " and is trimmed to
		''' "[subj_id], [druh_subj_id]".
		''' </summary>
		Private Function VratSelect(pTyp As Type, pFrom As String, pWhere As String) As String

			Dim lTagy As String = String.Empty

			Dim lTypPropertice() As Reflection.PropertyInfo = pTyp.GetProperties

			For Each lProperta In lTypPropertice.Where(Function(x) x.DeclaringType Is pTyp)

				lTagy = $"{lTagy}[{lProperta.Name}], "

			Next

			Return $"SELECT {lTagy.Trim(","c, " "c)} FROM {pFrom} WHERE {pWhere}"

		End Function

		''' <summary>
		''' Reads server, user, password and database from mssql_organizacie.ini in the application
		''' directory; Nacitaj creates the file first if it is missing.
		''' </summary>
		Private Function VratConnectionString() As String

			Dim lPripojenie As New clsPripojenie

			lPripojenie.Subor = IO.Path.Combine(ADE.Cesty.Adresar, "mssql_organizacie.ini")

			lPripojenie.Nacitaj()

			Return MSSqlConnectionProvider.GetConnectionString(lPripojenie.Server, lPripojenie.User, lPripojenie.Password, lPripojenie.Database)

		End Function

		''' <summary>
		''' Joins the message of the exception and of each nested inner exception, one per line;
		''' outer "A" with inner "B" gives "A", a line break, then "B".
		''' </summary>
		Private Function VratChybu(pChyba As Exception) As String

			If pChyba Is Nothing Then Return String.Empty

			Dim lChyba As String = pChyba.Message

			If pChyba.InnerException IsNot Nothing Then lChyba = $"{lChyba}{vbCrLf}{VratChybu(pChyba.InnerException)}"

			Return lChyba

		End Function

		''' <summary>
		''' Returns the trimmed ICO or personal number according to VratAldeRixTypKlucICO, or an
		''' empty string for Nedefinovane.
		''' </summary>
		Private Function VratAldeRixKlucICO(pSubjekt As tAldeRixImport_Subjekt) As String

			Dim lIco As String = String.Empty

			Select Case VratAldeRixTypKlucICO(pSubjekt)

				Case eTypOrganizacie.Organizacia

					lIco = pSubjekt.subj_ico.Trim

				Case eTypOrganizacie.Obcan

					lIco = pSubjekt.subj_rodne_cislo.Trim

			End Select

			Return lIco

		End Function

		''' <summary>
		''' A non-empty ICO takes precedence whatever the subject kind; the personal number counts
		''' only when druh_subj_id trims to "O".
		''' </summary>
		Private Function VratAldeRixTypKlucICO(pSubjekt As tAldeRixImport_Subjekt) As eTypOrganizacie

			Dim lTypOrganizacie As eTypOrganizacie = eTypOrganizacie.Nedefinovane

			If String.IsNullOrEmpty(pSubjekt.subj_ico) = False Then

				lTypOrganizacie = eTypOrganizacie.Organizacia

			ElseIf String.IsNullOrEmpty(pSubjekt.subj_rodne_cislo) = False AndAlso String.IsNullOrEmpty(pSubjekt.druh_subj_id) = False Then

				' Under Option Compare Text a lowercase "o" also matches.
				If pSubjekt.druh_subj_id.Trim = "O" Then lTypOrganizacie = eTypOrganizacie.Obcan

			End If

			Return lTypOrganizacie

		End Function

		''' <summary>
		''' Logs whether the UI is used, then opens the source database; returns True only when no
		''' error occurred and SqlUow was created.
		''' </summary>
		Public Function Pripojenie(ByRef pChyba As String) As Boolean

			pChyba = String.Empty

			Call ZapisLog(String.Format(My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_SpustenieGUI0, If(GUI, My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_Ano, My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_Nie)))

			Try

				' AutoCreateOption.None stops XPO from creating or altering any schema in the
				' source database.
				Dim ddl As IDataLayer = XpoDefault.GetDataLayer(ConnectionString, AutoCreateOption.None)

				_SqlUow = New UnitOfWork(ddl)

			Catch ex As Exception

				pChyba = VratChybu(ex)

				Call ZapisLog($"Chyba pripojenia! - {pChyba}")

			End Try

			Return String.IsNullOrEmpty(pChyba) AndAlso SqlUow IsNot Nothing

		End Function

		''' <summary>
		''' Runs the whole import; returns False only when the initial invalidation fails, and
		''' exceptions raised later are not caught here.
		''' </summary>
		Public Function Spust(ByRef pChyba As String) As Boolean

			pChyba = String.Empty

			Call SplashText("Softip, zmena stavu")

			' Every organization is marked invalid first; only those that AktualizujOrganizaciu
			' touches are marked valid again.
			Call SelneRixOrganizacieZmenStav(True, pChyba)

			' Counts newly created organizations, while lCounterTotal_Pocitadlo counts every
			' processed subject.
			Dim lCounterC_Pocitadlo As Integer = Nothing
			Dim lCounterTotal_Pocitadlo As Integer = Nothing

			If String.IsNullOrEmpty(pChyba) = False Then Call SplashText() : Return False

			Call SplashText(My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_SoftipCitanieDat)

			Dim lAldeRixOrganizacie As ICollection(Of tAldeRixImport_Subjekt) = VratAldeRixOrganizacie()
			Dim lAldeRixBankoveSpojenia As ICollection(Of tAldeRixImport_BanSpoj) = VratAldeRixBankoveSpojenia()

			Call SplashText()

			Dim lCounterTotal As Integer = lAldeRixOrganizacie.Count

			Dim lCounterBS As Integer = lAldeRixBankoveSpojenia.Count

			Call ProgressInit(CInt(lCounterTotal), My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_AktualizaciaOrganizaciiZoSoftip)

			Call ZapisLog(String.Format(My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_PocetNajdenychZaznamovCSubjekt0CBanSpoj1, lCounterTotal, lCounterBS))

			Call Debug.Print($"c_subjekt: {lCounterTotal}")
			Call Debug.Print($"c_ban_spoj: {lCounterBS}")

			' For each subject: find a match or create one, update it, and commit in batches.
			For Each lSubjekt In lAldeRixOrganizacie

				lCounterTotal_Pocitadlo += 1

				Call ProgressUpdate(lCounterTotal_Pocitadlo, $"{lCounterTotal_Pocitadlo} z {lCounterTotal}: {If(lSubjekt.subj_nazov, String.Empty)}")

				Dim lOrganizacia As tOrganizacia = VyhladajSelneRixOrganizacia(lSubjekt)

				If lOrganizacia Is Nothing Then

					lCounterC_Pocitadlo += 1
					lOrganizacia = New tOrganizacia(Uow)

				End If

				' Scans the full bank-connection list again for each subject and keeps only rows
				' with that subj_id and a non-empty bu_vol_format, as
				' AktualizujOrganizaciu_BankoveSpojenie requires.
				Call AktualizujOrganizaciu(lSubjekt, lOrganizacia, lAldeRixBankoveSpojenia.Where(Function(bs) bs.subj_id = lSubjekt.subj_id And String.IsNullOrEmpty(bs.bu_vol_format) = False).ToList)

				' Commits every 200 subjects to keep batches bounded; with 450 subjects, commits
				' run after 200 and 400, and the final commit below saves the last 50.
				If lCounterTotal_Pocitadlo Mod 200 = 0 Then

					Call ProgressUpdate(lCounterTotal_Pocitadlo, String.Format(My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_0Z1UkladanieDat, lCounterTotal_Pocitadlo, lCounterTotal))

					Call Uow.CommitChanges()

				End If

			Next

			Call ZapisLog(String.Format(My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_KoniecCelkovyPocetZaznamov0NovychZaznamov1, lCounterTotal_Pocitadlo, lCounterC_Pocitadlo))

			Call ZapisLog("---")

			Call ProgressClose()

			Call SplashText(My.Resources.Pro_AldeRixImportOrganizaciiMSSQL_SoftipUkladanieDat)

			' Saves the changes not yet covered by a batch commit.
			Call Uow.CommitChanges()

			Call SplashText()

			Return True

		End Function

#End Region

	End Class

End Namespace
