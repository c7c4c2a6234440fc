' Implements the tDokladODPFV order document as an XPO object built on tDokladOPF; its table
' attribute names it "Doklad OBJ došlá/PFV". OnSaving runs a fixed sequence before the base save:
' variable-symbol rules, storno handling, the deposit default, a number refresh on linked
' documents, mail and web notifications, and flag-gated item splitting and shipment sync. OnSaved
' then queues a status export that runs after commit and sends the change mails whose flags
' OnChanged gathered during editing. OnChanged also cascades defaults such as transport, own bank
' account, type, due days and VS when the organization, type or dates change. The remaining
' methods build linked documents (VE, VI, OVPFD) from the order, or fill the order from a price
' quote, and each one either commits the unit of work or rolls it back.
Imports Microsoft.VisualBasic
Imports System
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Text
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Net.Http

<Aplikacia(eAplikaciaTyp.Oasis)>
<MapInheritance(MapInheritanceType.ParentTable)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Objednavky)>
<NazovTabulky("Doklad OBJ došlá/PFV", "Doklady OBJ došlé/PFV")>
Public Class tDokladODPFV
	Inherits tDokladOPF

#Region "ref.form"
#Region "define form of object (Edit/View)"
	''' <summary>
	''' NonPersistent keeps XPO from mapping this shared Type-valued field to a column; being
	''' Shared, one value serves every instance.
	''' </summary>
	<NonPersistent()>
	Public Shared EditForm As Type
#End Region
#End Region

	''' <summary>
	''' Each construction registers a new tDokladODPFValidator for this type through
	''' ValidatorGlobal.PridajValidator and hands the returned validator to the base InitValidator,
	''' so validation rules are attached before any field is set.
	''' </summary>
	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
		Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tDokladODPFValidator(GetType(tDokladODPFV)))
		MyBase.InitValidator(validator)
	End Sub

#Region "TableField"
	Private _pfOdoslana As Boolean
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "PFOdoslana", "PF odoslaná")>
	Public Property PFOdoslana() As Boolean
		Get
			Return _pfOdoslana
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("PFOdoslana", _pfOdoslana, value)
		End Set
	End Property

	Private _VygenerDavka As String
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "VygenerDavka", "Vygenerovaná dávka prevodiek"), Nekopirovat>
	Public Property VygenerDavka() As String
		Get
			Return _VygenerDavka
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("VygenerDavka", _VygenerDavka, value)
		End Set
	End Property

	Private _specialnaCenaNazov As String
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "SpecialnaCenaNazov", "Názov špeciálnej ceny")>
	Public Property SpecialnaCenaNazov() As String
		Get
			Return _specialnaCenaNazov
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("SpecialnaCenaNazov", _specialnaCenaNazov, value)
		End Set
	End Property

	Private _specialnaCena As Decimal
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "SpecialnaCena", "Špeciálna cena")>
	Public Property SpecialnaCena() As Decimal
		Get
			Return _specialnaCena
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SpecialnaCena", _specialnaCena, value)
		End Set
	End Property

	Private _prenajomCenaNazov As String
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "PrenajomCenaNazov", "Názov ceny prenájmu")>
	Public Property PrenajomCenaNazov() As String
		Get
			Return _prenajomCenaNazov
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("PrenajomCenaNazov", _prenajomCenaNazov, value)
		End Set
	End Property

	Private _prenajomCena As Decimal
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "PrenajomCena", "Cena prenájmu")>
	Public Property PrenajomCena() As Decimal
		Get
			Return _prenajomCena
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PrenajomCena", _prenajomCena, value)
		End Set
	End Property

	Private _dodaciePodmienky As String
	<Size(100), DescriptionAttribute("Dodacie podmienky"),
	DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "DodaciePodmienky", "Dodacie podmienky")>
	Public Property DodaciePodmienky() As String
		Get
			Return _dodaciePodmienky
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("DodaciePodmienky", _dodaciePodmienky, value)
		End Set
	End Property

	Private _BID As Decimal
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "BID", "BID - skutočné náklady")>
	Public Property BID() As Decimal
		Get
			Return _BID
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("BID", _BID, value)
		End Set
	End Property

	''' <summary>
	''' Indexed makes XPO create a database index on this column, so lookups of an order by its
	''' external id do not scan the table.
	''' </summary>
	Private _BaseLinkerId As Integer
	<GroupField("Príznaky"), Nekopirovat, Indexed,
	DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "BaseLinkerId", "Base - Id objednávky")>
	Public Property BaseLinkerId() As Integer
		Get
			Return _BaseLinkerId
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("BaseLinkerId", _BaseLinkerId, value)
		End Set
	End Property

	''' <summary>
	''' Many side of the "DokladCPCD-DokladOPF" association: VytvorObjednavkuZPoloziek adds the
	''' source quote here, and OnDeleting empties it when the ZenvoLor flag is on.
	''' </summary>
	<Association("DokladCPCD-DokladOPF", GetType(tDokladCPCD))>
	Public ReadOnly Property DokladyCP() As XPCollectionSun
		Get
			Return (GetCollection("DokladyCP"))
		End Get
	End Property

	''' <summary>
	''' These five in-memory flags are set by OnChanged only when the Alsario flag is on, and
	''' OnSaved maps them to NotifikaciaAlsario codes 1 to 5. Nothing in this class clears them, so
	''' a flag stays set for the life of the instance.
	''' </summary>
	<NonPersistent>
	Public Property NovaObjednavka As Boolean = False

	<NonPersistent>
	Public Property ZmenaExpedicie As Boolean = False

	<NonPersistent>
	Public Property ZmenaObjednanehoMnozstva As Boolean = False

	<NonPersistent>
	Public Property ZmenaObjedPoznamka As Boolean = False

	<NonPersistent>
	Public Property ZmenaObjedPopis As Boolean = False

#End Region '----------------------------------

#Region "Functions"

	Public Overrides Sub Prepocet()
		MyBase.Prepocet()
	End Sub

	''' <summary>
	''' Carries a decision from OnSaving to OnSaved. It is reset at the start of each save, set
	''' after the base save when the Obrirex flag is on and StavOD changed, and consumed by OnSaved,
	''' which turns it into commit and rollback handlers.
	''' </summary>
	Private _exportovatStavObjPoUlozeni As Boolean
	''' <summary>
	''' The order of the steps matters: the VS rules run before the base save so the saldo filled
	''' there sees the final VS, and the export decision is read only after MyBase.OnSaving so
	''' PoleBoloZmenene reflects this save.
	''' </summary>
	Protected Overrides Sub OnSaving()
		_exportovatStavObjPoUlozeni = False

		' With application logic off, none of the notifications, splits or syncs below run, but
		' the base save still happens.
		If AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			Return
		End If

		' A proforma with no variable symbol takes its proforma number. This runs before
		' NastavObrirexVS, so that override still wins.
		If PF And Not DataSpolFun.MaHodnotu(VS) Then VS = CisloPF.ToString
		NastavObrirexVS()

		' Runs before the base save so that, on a storno order, the corrected delivered quantities
		' are part of what gets persisted.
		StornovanieSelriNix()

		' A zero deposit percentage is treated as unset and replaced by the global ZalohaPDF
		' default. A deliberate 0 % therefore cannot survive a save while that default is
		' non-zero.
		If ZalohaPercento = 0 Then ZalohaPercento = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZalohaPDF
		' Pushes this order's numbers onto every linked FS document before the mail steps, which
		' may build PDFs from current data.
		AktualizujCislaObjNaFa()
		MailovaNotifikaciaDoprava()
		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Daldavan Then
			MailovaNotifikaciaStav()
		End If
		If oAplikaciaData.SpolocneAppData.Baz Then
			' Writes the distinct category names of the item catalog cards, comma-joined, into the
			' "Balenia" member. Items with any missing link in
			' Katalog.KartaSkupina.Kategoria.Nazov are left out, so two items in category X and
			' one with no category give "X".
			SetMemberValue("Balenia", String.Join(",", Polozky.Cast(Of tPolOPF).Where(Function(x) x.Katalog?.KartaSkupina?.Kategoria?.Nazov IsNot Nothing).Select(Function(x) x.Katalog.KartaSkupina.Kategoria.Nazov).Distinct?.ToList))
			UpravDokladVeBaz()
		End If
		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
			' Under the Jaldebex flag, stock re-entry runs first, and item splitting runs only for
			' document types whose Kod contains "HOT" or "FA".
			AkPrevzateZaradDoSkladu()

			If Typ.Kod.Contains("HOT") Or Typ.Kod.Contains("FA") Then
				RozbiPolozkyKtoreNieSuNaSkladeJaldebex()
			End If
		End If

		' Runs for new records only; the HTTP call blocks the save until the server answers or the
		' call fails.
		NotifikaciaPreWebAplikaciu()

		NotifikaciaKontrolySkenerom()

		' After the base save, PoleBoloZmenene still reports whether StavOD changed in this save;
		' OnSaved reads the resulting flag.
		MyBase.OnSaving()

		_exportovatStavObjPoUlozeni = AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Obrirex _
				AndAlso PoleBoloZmenene(NameOf(StavOD))

	End Sub

	''' <summary>
	''' Exposes the warnings gathered by the last scanner check through a read-only interface, so
	''' callers cannot alter the list. It is refilled only inside NotifikaciaKontrolySkenerom.
	''' </summary>
	<NonPersistent>
	Public ReadOnly Property UpozorneniaKontrolySkenerom As IReadOnlyList(Of String)
		Get
			Return _upozorneniaKontrolySkenerom
		End Get
	End Property
	Private ReadOnly _upozorneniaKontrolySkenerom As New List(Of String)

	''' <summary>
	''' Runs only when the Wood flag is on and PrvyPrechod is true. It compares each item's previous
	''' scanned quantity with the current one, and any difference triggers the check completion and
	''' an information event for the users configured for general notifications.
	''' </summary>
	Private Sub NotifikaciaKontrolySkenerom()
		If Not AplikaciaDataEcoSun.SpolocneAppData.Wood Then
			Exit Sub
		End If
		If Not PrvyPrechod Then
			Exit Sub
		End If

		' Cleared before the early exits below, so a save with no scan change leaves the list
		' empty rather than showing warnings from an earlier save.
		_upozorneniaKontrolySkenerom.Clear()

		Dim upozornenieNaZasielanie As Boolean = False

		For Each lPol As tPolOPF In Polozky
			' CDec of a missing old value gives 0, so a new item with MnozstvoScan 3 counts as a
			' change, while an item whose old and new values are both 2 does not. A single
			' differing item is enough.
			If CDec(lPol.GetOldValue(NameOf(lPol.MnozstvoScan))) <> lPol.MnozstvoScan Then
				upozornenieNaZasielanie = True
			End If
		Next

		If Not upozornenieNaZasielanie Then
			Exit Sub
		End If

		' Fills _upozorneniaKontrolySkenerom with the check's warnings before the event is
		' created.
		WoodUlohyKontroly.DokonciKontrolu(Me, _upozorneniaKontrolySkenerom)

		Dim nazovUdalosti = String.Format("Objednávka došlá {0} {1} - skontrolovaná skenerom",
			Me.CisloOBJ, Me.OrganizaciaNazov)

		tUdalostZaznam.VytvorAUlozNotifikaciu(
			Uow, False, eUdalostZaznamuTyp.InformaciaObchodnaAgenda,
			eUdalostZaznamu.TypDokladuOPF, GetType(tDokladODPFV).FullName, nazovUdalosti,
		AplikaciaDataEcoSun.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
	End Sub

	''' <summary>
	''' Posts a JSON notice about a new order to the configured web application, but only for new
	''' records with the EcoSunWebNotifikaciaObjednavka setting on.
	''' </summary>
	Private Sub NotifikaciaPreWebAplikaciu()
		If Not NovyZaznam Then
			Exit Sub
		End If
		If Not DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.EcoSunWebNotifikaciaObjednavka Then
			Exit Sub
		End If

		Dim database As String = Me.oAplikaciaData.AktualneDatoveProstredie.Databaza
		' The url field uses the same "OD-" plus CisloOBJ form as CisloDokladuPreScan, so the web
		' page can look the order up the way a scanner would. Organizacia must be set here,
		' because the body reads Organizacia.Nazov.
		Dim result = New With {
			.title = "NOVÁ OBJEDNÁVKA DOŠLÁ",
			.body = "Číslo OBJ: " & CisloOBJ.ToString & vbLf & Organizacia.Nazov,
			.url = "/mos/podla-zoznamu?scan=OD-" & CisloOBJ.ToString}
		Dim json = Newtonsoft.Json.JsonConvert.SerializeObject(result)
		Dim content = New StringContent(json, System.Text.Encoding.UTF8, "application/json")
		' AddBs guarantees the base ends with "/", so appending "api/notification" yields a
		' well-formed path whether or not the setting has a trailing slash; the database name goes
		' in as the db query parameter.
		Dim url_server As String = AddBs(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.EcoSunWebURL)
		Dim url = $"{url_server}api/notification?db={database}"
		Dim client = New System.Net.Http.HttpClient

		Dim request = New System.Net.Http.HttpRequestMessage(HttpMethod.Post, url)
		request.Content = content
		Try
			' .Result blocks until the reply arrives. Any failure is caught and only read into a
			' local, so a failed or non-OK call never stops the save.
			Dim response = client.SendAsync(request).Result
			Dim success = response.StatusCode = System.Net.HttpStatusCode.OK

		Catch ex As Exception
			Dim s = ex.Message

		End Try
	End Sub

	''' <summary>
	''' Returns "" for Nothing and for "", adds "/" when the text lacks one, and otherwise returns
	''' the text unchanged: "abc" becomes "abc/" and "abc/" stays "abc/".
	''' </summary>
	Function AddBs(Text As String) As String
		If Text IsNot Nothing Then
			Dim RetText As String = Text
			If Not Text.EndsWith("/") And Not String.IsNullOrEmpty(Text) Then RetText += "/"
			Return RetText
		Else
			Return String.Empty
		End If
	End Function

	''' <summary>
	''' Sends a templated mail for change code in_CoSaZmenilo. The code picks a template-name
	''' setting, the tSablonaMail with that Nazov supplies the merged subject and body, and each
	''' ';'-separated entry of the NmvsCertificateFilePath setting is used as a recipient. It stops
	''' silently when that setting, the template name or the template is missing.
	''' </summary>
	Private Sub NotifikaciaAlsario(ByVal in_CoSaZmenilo As Integer)
		'notifikacia sa posiela ak sa nastavili parametre
		'4 akonáhle dostane poznámku
		'5 akonáhle dostane expedičnú poznámku

		Dim vystupnySuborNotifikacie As FileInfo
		Dim CoSaZmenilo As String = String.Empty

		Dim CertificateFilePath As String = String.Empty

		Dim Objp As String = String.Empty
		Dim Objd As String = String.Empty

		CertificateFilePath = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NmvsCertificateFilePath
		If String.IsNullOrEmpty(CertificateFilePath) Then Exit Sub

		' Code 1 is sent for a new order, 2 for an expedition date change, 3 for an ordered
		' quantity change, 4 for a note and 5 for a description, matching the flags OnSaved
		' checks; any other code leaves Objd empty and exits.
		Select Case in_CoSaZmenilo
			Case 1
				Objd = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NmvsHeaderLoginID
			Case 2
				Objd = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NmvsHeaderUserID
			Case 3
				Objd = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NmvsHeaderPassword
			Case 4
				Objd = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NotifObjdPoznamka
			Case 5
				Objd = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NotifObjdPopis
		End Select

		If String.IsNullOrEmpty(Objd) Then Exit Sub

		Dim sablonaMail As tSablonaMail = Session.FindObject(Of tSablonaMail)(
			CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), Objd))

		If sablonaMail Is Nothing Then Exit Sub

		Dim PredmetMailu As String = String.Format("Objednávka {0}", Me.CisloOBJ)

		Dim TeloMailu As String = String.Format("Objednávka č. {0}", Me.CisloOBJ)

		Dim FormatTelaMailu As eMailyFormatTela = eMailyFormatTela.Text

		Dim MailOK As Boolean

		Dim pathDief As String

		Dim ExceptionText As String

		If sablonaMail IsNot Nothing Then
			' The merge works on a collection, so a non-loading collection holding only this order
			' is built as the single data row.
			Dim CP As New XPCollectionSun(Me.Session, GetType(tDokladODPFV), False)
			CP.Add(Me)

			' The merge replaces the plain "Objednávka č." subject and body defaults with template
			' output in RTF, which is then converted to HTML, and the mail format is switched to
			' match.
			MailyMerge.DajTeloAPredmetSablony(AplikaciaDataEcoSun, CP, TeloMailu, PredmetMailu, sablonaMail.CestaNazovSuboru, sablonaMail.CestaNazovSuboru, True, "Mail", True)

			TeloMailu = Retazce.Rtf2Html(TeloMailu)
			FormatTelaMailu = eMailyFormatTela.Html
		End If

		Dim ListAdriese As String()
		' Example: "a;b;" yields "a", "b" and "", and the empty entry is logged and skipped as not
		' sent.
		ListAdriese = CertificateFilePath.Split(";"c)

		If ListAdriese Is Nothing OrElse ListAdriese.Count = 0 Then
			ZapisLog(String.Format("{0} | ziadne emailove adresy", Now))
			ZapisLog(String.Format("{0} | odoslane={1}", Now, False))
		End If

		' Each recipient is logged, sent and logged again on its own, so one failing address does
		' not stop the rest; exceptions are caught per address and written to the log with their
		' stack trace.
		For Each Adresa As String In ListAdriese
			MailOK = True

			ZapisLog(String.Format("{0} | email={1}", Now, Adresa))

			'test na zaklad emailu
			If String.IsNullOrEmpty(Adresa) Then
				MailOK = False
			End If


			Dim Odoslane As Boolean = False
			If MailOK Then
				Try
					Odoslane = MailyEcoSun.Posli(Adresa, "", pathDief, PredmetMailu, TeloMailu, FormatTelaMailu, eMailySposobOdoslania.NaMailServerovUlozMailAtachmenntyDoZostavAOdosli, New FileInfo() {})
				Catch ex As Exception
					Dim MailText As String = String.Format("ERROR pri odosielaní notifikácie OBJ {0} - {1} {2}", Me.CisloOBJ, ex.Message, vbNewLine)
					ZapisLog(String.Format("{0} | {1} {2}", Now, MailText, ex.StackTrace))

					ExceptionText += String.Format("{0} {1} {2}", MailText, vbNewLine, vbNewLine)
				End Try

			End If

			ZapisLog(String.Format("{0} | odoslane={1}", Now, Odoslane))

			Dim StavOdoslaniaMailu As String = If(Odoslane, "odoslane", "neodoslane")

		Next Adresa

	End Sub

	Dim PrednastavenaCestaLogy As String = ""
	''' <summary>
	''' Appends one line to logyCesta when given, otherwise to PrednastavenaCestaLogy. That field
	''' starts empty and is not assigned in this class, so calls without a path write nothing unless
	''' it is set.
	''' </summary>
	Private Sub ZapisLog(ByVal log As String, Optional logyCesta As String = "")
		log += vbNewLine

		If logyCesta <> String.Empty Then
			Subory.StrToFile(log, logyCesta)
		Else
			If PrednastavenaCestaLogy <> String.Empty Then
				Subory.StrToFile(log, PrednastavenaCestaLogy)
			End If
		End If

	End Sub

	''' <summary>
	''' When the order state description is exactly "Prevzaté", each linked VI whose
	''' counter-document is out of stock has it put back into stock, and VyradZoSkladuProtidoklad is
	''' cleared so the next save does not remove it again.
	''' </summary>
	Protected Overrides Sub AkPrevzateZaradDoSkladu()
		If StavOD?.Popis = "Prevzaté" Then
			For Each Prevod As tDokladOPF2FS In DokladyFS
				If TypeOf Prevod.DokladFS Is tDokladVI Then
					If DirectCast(Prevod.DokladFS, tDokladVI).Protidoklad.VyradenyZoSkladu Then
						DirectCast(Prevod.DokladFS, tDokladVI).Protidoklad.ZaradDoSkladu()
						DirectCast(Prevod.DokladFS, tDokladVI).VyradZoSkladuProtidoklad = False
					End If
				End If
			Next
		End If
	End Sub

	''' <summary>
	''' Guards NotifikaciaAlsario in OnSaved; once set it is never reset in this class.
	''' </summary>
	Dim UzPreslaNotifikaciaMirovel As Boolean = False

	''' <summary>
	''' For e-shop document types with exactly one linked VE that is already out of stock and has no
	''' ordered transport, copies the payment form and delivery address and makes the VE's lines
	''' match the order's lines. Kit components and lines without a stock card are ignored.
	''' </summary>
	Private Sub UpravDokladVeBaz()
		If Typ Is Nothing Then Exit Sub

		' CBool of a missing member value is False, so types without PreEshop skip the sync.
		Dim PreEshop = CBool(Typ.GetMemberValue("PreEshop"))

		If PreEshop Then
			If DokladyFS.Count = 1 Then
				Dim Prevod As tDokladFS = DirectCast(DokladyFS(0), tDokladOPF2FS).DokladFS

				If TypeOf Prevod Is tDokladVE Then
					' The sync only touches a VE already removed from stock and without ordered
					' transport; otherwise the shipment is left as it is.
					If Not Prevod.VyradenyZoSkladu Then Exit Sub
					If DirectCast(Prevod, tDokladVE).ObjednanaPreprava Then Exit Sub

					DirectCast(Prevod, tDokladVE).FormaUhrady = Me.FormaUhrady
					DirectCast(Prevod, tDokladVE).AdresaDorucenia = Me.AdresaDorucenia

					Dim PolozkyDL = From pol In Me.Polozky.Cast(Of tPolOPF) Where pol.SkladKarta IsNot Nothing AndAlso Not pol.CharakterPolozky = eCharakterPolozky.KomponentSady Order By pol.SkladKarta.Katalog.Cislo
					Dim PolozkyP = From polFS In Prevod.Polozky.Cast(Of tPolFS) Where polFS.SkladKarta IsNot Nothing AndAlso Not polFS.CharakterPolozky = eCharakterPolozky.KomponentSady Order By polFS.SkladKarta.Katalog.Cislo
					' A VE line counts as different when no order line has both Oid equal to its
					' PolozkaOPF and the same stock card; such lines are deleted at the end.
					Dim rozdielnePolozkyPrevod = (From polFS In PolozkyP Where Not PolozkyDL.Any(Function(x) x.Oid = polFS.PolozkaOPF AndAlso x.SkladKarta.Oid = polFS.SkladKarta.Oid)).ToList()

					Dim SpajacazznamOPF_FS = From o In PolozkyDL
											 Group Join a In PolozkyP.Except(rozdielnePolozkyPrevod)
												   On (o.Oid, o.SkladKarta) Equals (a.PolozkaOPF, a.SkladKarta) Into gj = Group
											 From x In gj.DefaultIfEmpty()
											 Where x Is Nothing OrElse x.Vydaj <> o.Vydaj Select polobj = o, polDL = x, Existuje = (x IsNot Nothing)

					' Matched lines take the order line's quantity.
					For Each prsk In SpajacazznamOPF_FS.Where(Function(x) x.Existuje)
						prsk.polDL.Vydaj = prsk.polobj.Vydaj
					Next

					Dim polFSerdel As tPolFS = Nothing
					' Unmatched order lines get a new VE line copied from them, with the VAT
					' performance recomputed and PolozkaOPF pointing back to the order line so
					' later syncs can match it.
					For Each prsk In SpajacazznamOPF_FS.Where(Function(p) Not p.Existuje)
						polFSerdel = New tPolFS(Uow) With {.DokladFS = Prevod}

						polFSerdel.ImportPropertyFrom(prsk.polobj)
						polFSerdel.DphPlnenie = DajDphPlnenie(prsk.polobj, True)

						polFSerdel.PolozkaOPF = prsk.polobj.Oid
					Next

					' Deleted last, after the join above has been evaluated against the lines
					' including these ones.
					Uow.Delete(rozdielnePolozkyPrevod)
				End If
			End If

		End If
	End Sub

	''' <summary>
	''' Handlers are attached here rather than in OnSaving because the export must run only after
	''' the transaction commits; a rollback removes them without exporting.
	''' </summary>
	Protected Overrides Sub OnSaved()
		If _exportovatStavObjPoUlozeni Then
			_exportovatStavObjPoUlozeni = False
			' Detaching first keeps repeated saves in one unit of work from subscribing the same
			' handlers twice.
			ZrusCakanieNaExportStavuObj()
			AddHandler Uow.AfterCommitTransaction, AddressOf ExportujStavObjPoCommite
			AddHandler Uow.AfterRollbackTransaction, AddressOf ZrusExportStavuObjPoRollbacku
		End If

		MyBase.OnSaved()

		' Change notifications are sent once per object instance, because nothing in this class
		' resets UzPreslaNotifikaciaMirovel. A new order sends only code 1, never the change
		' codes.
		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Alsario AndAlso Not UzPreslaNotifikaciaMirovel Then

			If NovaObjednavka Then
				NotifikaciaAlsario(1)
			End If

			If Not NovaObjednavka AndAlso ZmenaExpedicie Then
				NotifikaciaAlsario(2)
			End If

			If Not NovaObjednavka AndAlso ZmenaObjednanehoMnozstva Then
				NotifikaciaAlsario(3)
			End If

			If Not NovaObjednavka AndAlso ZmenaObjedPoznamka Then
				NotifikaciaAlsario(4)
			End If

			If Not NovaObjednavka AndAlso ZmenaObjedPopis Then
				NotifikaciaAlsario(5)
			End If

			UzPreslaNotifikaciaMirovel = True

		End If

		' On the first pass the optional PDF generator delegate is called; when it is Nothing,
		' nothing happens.
		If PrvyPrechod Then
			FuncGenerujUlozPDF?.Invoke(Me)
		End If

	End Sub
	''' <summary>
	''' Removes both handlers together; both post-transaction paths call this first, so each handler
	''' fires at most once per subscription.
	''' </summary>
	Private Sub ZrusCakanieNaExportStavuObj()
		RemoveHandler Uow.AfterCommitTransaction, AddressOf ExportujStavObjPoCommite
		RemoveHandler Uow.AfterRollbackTransaction, AddressOf ZrusExportStavuObjPoRollbacku
	End Sub
	''' <summary>
	''' On rollback the pending export is dropped and the flag cleared, so a later successful save
	''' decides afresh.
	''' </summary>
	Private Sub ZrusExportStavuObjPoRollbacku(sender As Object, e As SessionManipulationEventArgs)
		_exportovatStavObjPoUlozeni = False
		ZrusCakanieNaExportStavuObj()
	End Sub
	''' <summary>
	''' Runs after commit: it unsubscribes, skips deleted or invalidated objects, and asks the
	''' Fenrevel bridge to run the order-status export with this order as the calling object.
	''' </summary>
	Private Sub ExportujStavObjPoCommite(sender As Object, e As SessionManipulationEventArgs)
		ZrusCakanieNaExportStavuObj()
		If MyBase.IsDeleted OrElse IsInvalidated Then Exit Sub

		Try
			MostikyDataEcoSun.Instance.MostikFenrevel.VolajVolbu(AplikaciaDataEcoSun, eVolaciObjektFENREVEL.ExportStavuOBJ,
				New MostikDataParams With {.VolaciObjekt = Me})
		Catch ex As Exception
			' Export errors are written to a logger; if the logger itself fails, both exceptions
			' go to the debug output, so a failed export never propagates out of the commit event.
			Try
				Using lLogger = Logger.GetLogger(AplikaciaDataEcoSun, "Shoptet export stavov objednávok")
					lLogger.ReportError(ex)
				End Using
			Catch ex2 As Exception
				Debug.WriteLine(ex2)
				Debug.WriteLine(ex)
			End Try
		End Try
	End Sub

	''' <summary>
	''' Sends the transport-change template mail when a transport and an expedition date are set and
	''' the date's day changed, no transport existed before, or a different transport object is now
	''' assigned.
	''' </summary>
	Private Sub MailovaNotifikaciaDoprava()
		Dim StaraDoprava As tDoprava = GetOldValue(NameOf(Doprava))
		' CDate of a missing old value gives Date.MinValue, so on a new record any set expedition
		' date counts as changed.
		Dim DatumExpedicieOriginalne = CDate(GetOldValue(NameOf(DatumExpedicie)))

		Dim NazovNovejDopravy As String = If(Doprava?.Nazov, String.Empty)
		Dim NazovStarejDopravy As String = If(StaraDoprava?.Nazov, String.Empty)

		Dim ZmenaDopravyNotif As Boolean
		' A date with a different time on the same day is not a change, because only .Date is
		' compared.
		If Doprava IsNot Nothing AndAlso DatumExpedicie.IsNotEmpty Then
			If DatumExpedicieOriginalne.Date <> DatumExpedicie.Date Then ZmenaDopravyNotif = True
			If StaraDoprava Is Nothing Then ZmenaDopravyNotif = True
			If StaraDoprava IsNot Nothing AndAlso StaraDoprava IsNot Doprava Then ZmenaDopravyNotif = True
		End If

		If ZmenaDopravyNotif Then
			' The template test receives the old and new transport names, with "" for a missing
			' one. The mail step gets a FileInfo for "Objednávka" plus CisloOBJ plus ".pdf" in the
			' user's report folder, e.g. "Objednávka123.pdf" for order 123.
			If tSablonaMail.TestDokladSablonaMail(Me, tSablonaMail.eKedySpracovanie.ObjednavkaZmenaDoprava, NazovStarejDopravy, NazovNovejDopravy) Then
				AplikaciaDataEcoSun.odkazAplikaciaWin.ObjednavkaUlozPDF(Me)
				Dim PathDief As New FileInfo(Path.Combine(AplikaciaDataEcoSun.NastaveniaFw.Uzivatel.DajCestuPreZostavy(), ($"Objednávka{CisloOBJ}.pdf")))
				tSablonaMail.SpracujDokladSablonaMail(Me, tSablonaMail.eKedySpracovanie.ObjednavkaZmenaDoprava, PathDief, NazovStarejDopravy, NazovNovejDopravy)
			End If
		End If

	End Sub

	''' <summary>
	''' Same pattern as the transport mail, keyed to the order state: it fires when StavOD is set
	''' and either had no previous value or now refers to a different tStavOD object. Clearing
	''' StavOD never sends a mail.
	''' </summary>
	Private Sub MailovaNotifikaciaStav()
		Dim StaryStav As tStavOD = GetOldValue(NameOf(StavOD))

		Dim NazovNovehoStavu As String = If(StavOD?.Popis, String.Empty)
		Dim NazovStareho As String = If(StaryStav?.Popis, String.Empty)

		Dim ZmenaStavuNotif As Boolean
		If StavOD IsNot Nothing Then
			If StaryStav Is Nothing Then ZmenaStavuNotif = True
			If StaryStav IsNot Nothing AndAlso StaryStav IsNot StavOD Then ZmenaStavuNotif = True
		End If

		If ZmenaStavuNotif Then
			If tSablonaMail.TestDokladSablonaMail(Me, tSablonaMail.eKedySpracovanie.ObjednavkaZmenaStav, NazovStareho, NazovNovehoStavu) Then
				AplikaciaDataEcoSun.odkazAplikaciaWin.ObjednavkaUlozPDF(Me)
				Dim PathDief As New FileInfo(Path.Combine(AplikaciaDataEcoSun.NastaveniaFw.Uzivatel.DajCestuPreZostavy(), ($"Objednávka{CisloOBJ}.pdf")))
				tSablonaMail.SpracujDokladSablonaMail(Me, tSablonaMail.eKedySpracovanie.ObjednavkaZmenaStav, PathDief, NazovStareho, NazovNovehoStavu)
			End If
		End If
	End Sub

	''' <summary>
	''' Each linked FS document refreshes its order numbers with its own application logic turned
	''' off. The sum and saldo recalculation flags are set to True and left that way; only
	''' AplikacnaLogikaVypnuta is restored afterwards.
	''' </summary>
	Private Sub AktualizujCislaObjNaFa()
		If DokladyFS.Count > 0 Then
			For Each Prevod As tDokladOPF2FS In DokladyFS
				If Prevod.DokladFS Is Nothing Then
					'do nothing
				Else
					Prevod.DokladFS.AplikacnaLogikaVypnuta = True
					Prevod.DokladFS.NepustajSumcen = True
					Prevod.DokladFS.NespustajSaldoPrepocet = True
					Prevod.DokladFS.AktualizujCislaObj()
					Prevod.DokladFS.AplikacnaLogikaVypnuta = False
				End If
			Next
		End If
	End Sub

	''' <summary>
	''' These summary columns are XPO PersistentAlias sums over Polozky, so they can be evaluated in
	''' queries as well as in memory; EvaluateAlias returns the same sum on the object.
	''' </summary>
	<GroupField("Sumár"), OpravnenieStlpca("VidietMarzu"),
	DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "PredpokladMarza", "Predpoklad.marža"),
	PersistentAlias("[Polozky].Sum(PredpokladMarza)")>
	Public ReadOnly Property PredpokladMarza() As Decimal
		Get
			Return CType(EvaluateAlias("PredpokladMarza"), Decimal)
		End Get
	End Property

	<GroupField("Sumár"),
	DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "PredpokladMarzaTovar", "Predpoklad.marža tovar"),
	OpravnenieStlpca("VidietMarzu"),
	PersistentAlias("[Polozky].Sum(PredpokladMarzaTovar)")>
	Public ReadOnly Property PredpokladMarzaTovar() As Decimal
		Get
			Return CType(EvaluateAlias("PredpokladMarzaTovar"), Decimal)
		End Get
	End Property

	<GroupField("Sumár"),
	DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "PredpokladTrzbaTovar", "Predpoklad.tržba tovar"),
	PersistentAlias("[Polozky].Sum(PredpokladTrzbaTovar)")>
	Public ReadOnly Property PredpokladTrzbaTovar() As Decimal
		Get
			Return CType(EvaluateAlias("PredpokladTrzbaTovar"), Decimal)
		End Get
	End Property

	<GroupField("Sumár"),
		DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "CelkomPriemCena", "Celkom priem.cena"),
		PersistentAlias("[Polozky].Sum(SpoluPriemCena)")>
	Public ReadOnly Property CelkomPriemCena() As Decimal
		Get
			Return CType(EvaluateAlias("CelkomPriemCena"), Decimal)
		End Get
	End Property

	Public Overrides Function JePF() As Boolean
		Return PF
	End Function
	Public Overrides Function JeOBJ() As Boolean
		Return OBJ
	End Function

	''' <summary>
	''' Result is the sum of payment amounts minus the settled-deposit amounts of those payments and
	''' the settled payments listed under UhradyPFaPreTlac. Example: payments 100 and 50 with
	''' deposits 30 and 0 and one listed settlement of 20 give 150 − 50 = 100.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "VysporiadanieUhradPredfaktury", "Vysporiadanie úhrad predfaktúry"), ShowInGrid(InGrid.No)>
	Public ReadOnly Property VysporiadanieUhradPredfaktury As Decimal
		Get
			Dim Vysporiadane = Uhrady.Select(Function(u) u.Uhrada).Sum()
			Dim ZuctovaneZalohy = Uhrady.Select(Function(u) u.PocStavVysporiadaniaZalohHodnota).Sum()

			For Each x In UhradyPFaPreTlac.Select(Function(u) u.UhradyVysporiadane)
				For Each uhrada In x
					ZuctovaneZalohy += uhrada.Uhrada
				Next
			Next

			Return Vysporiadane - ZuctovaneZalohy
		End Get
	End Property

	''' <summary>
	''' False when Vybavena is "V" or "+", otherwise True only if no item has MozneDodatP False; an
	''' order with no items is therefore deliverable.
	''' </summary>
	<PersistentAlias("iif((Vybavena='V' or Vybavena='+'), False, iif(Polozky[MozneDodatP=False].count() > 0, False, True))"),
		DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "MozneDodat", "Možné dodať")>
	Public ReadOnly Property MozneDodat() As Boolean
		Get
			Return DirectCast(EvaluateAlias("MozneDodat"), Boolean)
		End Get
	End Property

	''' <summary>
	''' Same rule as MozneDodat, but each item is judged by MozneDodatDispon instead of MozneDodatP.
	''' </summary>
	<PersistentAlias("iif((Vybavena='V' or Vybavena='+'),False,iif(Polozky[MozneDodatDispon=False].count()>0,False,True))"),
		DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "MozneDodatDS", "Možné dodať vzhľadom k disponibilnému množstvu")>
	Public ReadOnly Property MozneDodatDS() As Boolean
		Get
			Return DirectCast(EvaluateAlias("MozneDodatDS"), Boolean)
		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "MozneVybavit", "Možné vybaviť"),
		ShowInGrid(InGrid.No)>
	Public ReadOnly Property MozneVybavit() As eMozneVybavit
		Get
			' Defaults to Vybavene, which is also returned when no counted item exists. Lines
			' without a stock card and non-stock catalog cards are ignored. Example: three stock
			' lines, one not deliverable and two deliverable, give Ciastocne; all three not
			' deliverable gives Nic; all deliverable gives Uplne.
			Dim AkoSaDaVybavitObjednavka As eMozneVybavit = eMozneVybavit.Vybavene

			Dim PoloziekObjednavky As List(Of tPolOPF) = (From p In Polozky.Cast(Of tPolOPF)
														  Where p.SkladKarta IsNot Nothing Select p).ToList()

			If Vybavena = "V" Or Vybavena = "+" Then Return AkoSaDaVybavitObjednavka
			Dim NeDodaneVsetkey As Integer = (From x In PoloziekObjednavky Where x.SkladKarta.Katalog.Charakter <> eCharakterKarty.Neskladová AndAlso x.MozneDodatP = False).Count()
			Dim CastoneDodana As Integer = (From x In PoloziekObjednavky Where x.SkladKarta.Katalog.Charakter <> eCharakterKarty.Neskladová AndAlso x.MozneDodatP = True).Count()

			If NeDodaneVsetkey > 0 Then
				AkoSaDaVybavitObjednavka = If(CastoneDodana > 0, eMozneVybavit.Ciastocne, eMozneVybavit.Nic)
			ElseIf CastoneDodana > 0 Then
				AkoSaDaVybavitObjednavka = eMozneVybavit.Uplne
			End If

			Return AkoSaDaVybavitObjednavka

		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tStavOD), "EcoSunDataRes", "StavOD", "Stav OD"), HromadnaZmenaPovolena("Popis", True)>
	Public Property StavOD() As tStavOD
		Get
			Return _stavOD
		End Get
		Set
			SetPropertyValue(Of tStavOD)("StavOD", _stavOD, Value)
		End Set
	End Property
	Dim _stavOD As tStavOD
	<ShowInGrid(InGrid.HideNew Or InGrid.HideSearching),
	DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "UcastniciOid", "Účastníci Oid"),
	Size(-1)>
	Public Property UcastniciOid() As String
		Get
			Return _ucastniciOid
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("UcastniciOid", _ucastniciOid, value)
		End Set
	End Property
	Dim _ucastniciOid As String
	<ShowInGrid(InGrid.Hide),
	DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "Ucastnici", "Účastníci"),
	Size(-1)>
	Public Property Ucastnici() As String
		Get
			Return _ucastnici
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("Ucastnici", _ucastnici, value)
		End Set
	End Property
	Dim _ucastnici As String
	<ShowInGrid(InGrid.Hide),
	DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "UcastniciPocet", "Účastníci počet")>
	Public Property UcastniciPocet() As Integer
		Get
			Return _ucastniciPocet
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("UcastniciPocet", _ucastniciPocet, value)
		End Set
	End Property
	Dim _ucastniciPocet As Integer

	''' <summary>
	''' Returns Nothing while the order has no Oid; otherwise each read builds a new collection of
	''' production order lines whose ObjednavkaPol belongs to this order, with security checks off.
	''' </summary>
	Public ReadOnly Property PolozkyVP() As XPCollectionSun(Of tVyrobnyPrikazPol)
		Get
			If Oid = Guid.Empty Then Return Nothing
			Dim c As New XPCollectionSun(Of tVyrobnyPrikazPol)(
				Session,
				CriteriaOperator.Parse("ObjednavkaPol.DokladODPFV = ?", Oid), New SortProperty() {})
			c.NoSecurity = True
			Return c
		End Get
	End Property

	Private _ZlavyPreTlac As XPCollectionSun(Of tZlavyPreTlac)

	''' <summary>
	''' The same collection object is reused and emptied on every read, so earlier references see
	''' the current content. Print 164 uses the foreign-currency amounts, prints 169 and 166 use
	''' English labels with domestic amounts, and every other print uses the domestic amounts. Only
	''' non-zero discounts get a row, and the total row is added only if at least one discount row
	''' exists.
	''' </summary>
	Public Overrides ReadOnly Property ZlavyPreTlac As XPCollectionSun(Of tZlavyPreTlac)
		Get
			If _ZlavyPreTlac Is Nothing Then
				_ZlavyPreTlac = New XPCollectionSun(Of tZlavyPreTlac)(Uow, False)
			Else
				_ZlavyPreTlac.RemoveAll()
			End If

			If IdTlace = 164 Then
				If CmZlavyPolozkoveCelkom <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Položkové zľavy", 0, CmZlavyPolozkoveCelkom))
				If CmZlavaIndivid <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Individuálna zľava", ZlavaIndividPercento, CmZlavaIndivid))
				If CmZlavaObrat <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Obratová zľava", ZlavaObratPercento, CmZlavaObrat))
				If CmZlavaPartner <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Zákaznícka zľava", ZlavaPartnerPercento, CmZlavaPartner))

				If _ZlavyPreTlac.Count > 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Zľavy celkom", 0, CmZlavySpolu, True))

			ElseIf IdTlace = 169 Or IdTlace = 166 Then
				If ZlavyPolozkoveCelkom <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Item Discount", 0, ZlavyPolozkoveCelkom))
				If ZlavaIndivid <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Individual Discount", ZlavaIndividPercento, ZlavaIndivid))
				If ZlavaObrat <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Revenue Discount", ZlavaObratPercento, ZlavaObrat))
				If ZlavaPartner <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Customer Discount", ZlavaPartnerPercento, ZlavaPartner))

				If _ZlavyPreTlac.Count > 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Total Discount", 0, ZlavySpolu, True))

			Else
				If ZlavyPolozkoveCelkom <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Položkové zľavy", 0, ZlavyPolozkoveCelkom))
				If ZlavaIndivid <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Individuálna zľava", ZlavaIndividPercento, ZlavaIndivid))
				If ZlavaObrat <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Obratová zľava", ZlavaObratPercento, ZlavaObrat))
				If ZlavaPartner <> 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Zákaznícka zľava", ZlavaPartnerPercento, ZlavaPartner))

				If _ZlavyPreTlac.Count > 0 Then _ZlavyPreTlac.Add(ZlavaPreTlacCore("Zľavy celkom", 0, ZlavySpolu, True))
			End If
			Return _ZlavyPreTlac
		End Get
	End Property

	''' <summary>
	''' Builds one print row in this unit of work; SumarnyRiadok marks the total row.
	''' </summary>
	Private Function ZlavaPreTlacCore(pText As String, pPercento As Decimal, pSuma As Decimal,
			Optional SumarnyRiadok As Boolean = False) As tZlavyPreTlac
		Dim result As New tZlavyPreTlac(Uow)
		result.Text = pText
		result.Percento = pPercento
		result.Suma = pSuma
		result.SumarnyRiadok = SumarnyRiadok
		Return result
	End Function

	''' <summary>
	''' Builds a payment QR image for the amount still due. It returns Nothing without an
	''' organization, without an own bank account, or when SumarPreTlac(0).CelkomKUhrade is zero or
	''' negative.
	''' </summary>
	<NonPersistent>
	Public ReadOnly Property ObrazokQR As System.Drawing.Image
		Get

			Dim resQR As System.Drawing.Image = Nothing

			Dim GeneratorPayBySquure As New PayNordeVio(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PouzitStarySposobPayNordeVio)
			Dim lPlatba As New Fw.Data.NordeVio.Platba
			Dim popisMeny As String = String.Empty

			If Organizacia Is Nothing Then Return Nothing

			If VlastnyBU Is Nothing Then Return Nothing

			If SumarPreTlac(0).CelkomKUhrade <= 0 Then Return Nothing

			Dim CelkomKZaplateniu As Decimal

			' Prints 161 and 162 use the domestic currency code; other prints use the document
			' currency and prefer the foreign-currency due amount when it is non-zero.
			If IdTlace = 161 OrElse IdTlace = 162 Then
				If AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena IsNot Nothing Then
					popisMeny = AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny
				End If
				' For a Kaktus order printed with 162 that carries a deposit, the QR holds the
				' whole total rather than the remaining due amount.
				If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso OBJ AndAlso Me.IdTlace = 162 AndAlso Zaloha <> 0 Then
					CelkomKZaplateniu = Celkom
				Else
					CelkomKZaplateniu = SumarPreTlac(0).CelkomKUhrade
				End If
			Else
				If Mena IsNot Nothing Then
					popisMeny = Mena.KodMeny
				End If
				If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso OBJ AndAlso Me.IdTlace = 162 AndAlso Zaloha <> 0 Then
					CelkomKZaplateniu = If(CmCelkom <> 0, CmCelkom, Celkom)
				Else
					CelkomKZaplateniu = If(SumarPreTlac(0).CmCelkomKUhrade <> 0, SumarPreTlac(0).CmCelkomKUhrade, SumarPreTlac(0).CelkomKUhrade)
				End If
			End If
			popisMeny.IfEmpty("EUR")

			lPlatba.IBAN = VlastnyBU.IBAN
			lPlatba.BIC = VlastnyBU.Swift
			lPlatba.Suma = CelkomKZaplateniu
			lPlatba.Mena = popisMeny
			' The QR variable symbol falls back to CisloPF when VS is empty, matching the saldo
			' rule in NaplnSaldoPodlaTypuDokladu.
			lPlatba.VariabilnySymbol = If(VS.IsNotEmpty, VS, CisloPF.ToString())
			lPlatba.MenoPrijemcu = VlastnaOrganizacia?.Nazov
			resQR = GeneratorPayBySquure.ObrazokQR(lPlatba)

			Return resQR

		End Get
	End Property

	<GroupField("Čísla"), ShowInGrid(InGrid.HideNew Or InGrid.HideSearching),
	DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener"),
	NonPersistent>
	Public Overrides ReadOnly Property CisloDokladuPreScan() As String
		Get
			' Produces "OD-" followed by CisloOBJ, e.g. "OD-123", the same form the web
			' notification puts in its scan link.
			Return $"OD-{CisloOBJ}"
		End Get
	End Property


	''' <summary>
	''' Sets defaults only for objects created with application logic on: the movement type, the
	''' global deposit percentage and, under the Obvofen flag, today's expedition date.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		If AplikacnaLogikaVypnuta Then Exit Sub

		Tpoh = eTpoh.OD_PFV
		ZalohaPercento = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZalohaPDF
		If Uow.AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then DatumExpedicie = Today
	End Sub
	''' <summary>
	''' Reacts to single-property changes after the base handler; with application logic off nothing
	''' below runs, which also keeps the cascades from firing during imports.
	''' </summary>
	Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
		MyBase.OnChanged(propertyName, oldValue, newValue)
		If AplikacnaLogikaVypnuta Then Exit Sub

		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Alsario Then

			' For existing records under Alsario, a real change of the expedition date, note or
			' description raises the matching notification flag; for new records every change only
			' marks NovaObjednavka.
			If Not NovyZaznam Then
				If (propertyName = NameOf(DatumExpedicie)) Then
					Dim oldDatumExpedicie = CDate(oldValue)
					Dim newDatumExpedicie = CDate(newValue)
					If oldDatumExpedicie <> newDatumExpedicie Then
						ZmenaExpedicie = True
					End If
				End If
			End If

			If Not NovyZaznam Then
				If (propertyName = NameOf(Poznamka)) Then
					If oldValue <> newValue Then
						ZmenaObjedPoznamka = True
					End If
				End If
			End If

			If Not NovyZaznam Then
				If (propertyName = NameOf(Popis)) Then
					If oldValue <> newValue Then
						ZmenaObjedPopis = True
					End If
				End If
			End If

			If NovyZaznam Then

				NovaObjednavka = True

			End If

		End If


		' A newly chosen organization sets, in order: the transport (new records only), the
		' delivery route, the own bank account, the document type, and the due days. Clearing the
		' organization changes nothing.
		If propertyName = NameOf(Organizacia) Then
			Dim lOrg As tOrganizacia = newValue
			If lOrg IsNot Nothing Then
				If NovyZaznam Then Doprava = lOrg.Doprava
				NastavRozvozPodlaOrganizacie(lOrg)
				NastavVlastnyBU(lOrg, Typ)
				NastavTyp(lOrg.TypDokladuOD)
				NastavSplatnostDni(lOrg, Typ, Zakazka)
				EndEdit()
			End If
		End If

		' A new case reruns the due-days choice, where the case's own payment term takes priority.
		If propertyName = NameOf(Zakazka) Then
			Dim lPripad As tPripad = newValue
			NastavSplatnostDni(Organizacia, Typ, lPripad)
		End If

		If propertyName = NameOf(AdresaDorucenia) Then
			' The route is recomputed from the delivery address's premises, with no organization
			' passed.
			NastavRozvozPodlaOrganizacie(Nothing, AdresaDorucenia?.Prevadzka)
		End If

		' The VS follows the proforma number, e.g. CisloPF 2500017 gives VS "2500017"; online
		' payment forms then replace it with VS_OBJ.
		If propertyName = NameOf(CisloPF) Then
			VS = CisloPF.ToString()
			NastavOnlineVS()
		End If

		If propertyName = NameOf(VS_OBJ) Then
			NastavOnlineVS()
			NastavObrirexVS()
		End If

		' The previous transport value goes to the SelriNix rule, which reacts only when a
		' transport is set for the first time.
		If propertyName = NameOf(Doprava) Then
			ZmenaDopravySelriNix(oldValue)
		End If

		' A new type re-derives the bank account and due days and, on new records, the payment
		' form.
		If propertyName = NameOf(Typ) Then
			Dim lTyp As tDokladTyp = newValue
			If lTyp IsNot Nothing Then
				NastavVlastnyBU(Organizacia, lTyp)
				NastavSplatnostDni(Organizacia, lTyp, Zakazka)
				NastavFormuUhrady()
				EndEdit()
			End If
		End If

		If propertyName = NameOf(Datum) Then
			' Under the Tallafen flag the expedition date is always the document date plus one
			' day.
			If Uow.AplikaciaDataEcoSun.SpolocneAppData.Tallafen Then DatumExpedicie = Datum.AddDays(1)
		End If

		If propertyName = NameOf(DatumV) Then
			' A zero due-days value is derived first, so the due date is never just DatumV plus
			' zero by accident when a source value exists.
			If SplatnostDni = 0 Then NastavSplatnostDni(Organizacia, Typ, Zakazka)
			NastavDatumSplatnosti()
			EndEdit()
		End If

		' Rebuilds the participant names and count from the Oid list every time it changes.
		If propertyName = NameOf(UcastniciOid) Then
			AktualizujUcastnikov()
			EndEdit()
		End If

	End Sub

	''' <summary>
	''' For the two online payment forms the VS becomes the external order symbol VS_OBJ, overriding
	''' any proforma-derived value.
	''' </summary>
	Private Sub NastavOnlineVS()
		If FormaUhrady = eFormaUhrady.OnlineZaplatene Or FormaUhrady = eFormaUhrady.OnlinePrevodNaUcet Then
			VS = VS_OBJ
		End If
	End Sub

	''' <summary>
	''' Written only by NastavSplatnostDni and exposed read-only, so the due date can only be
	''' changed through that method or DatumV.
	''' </summary>
	Dim _splatnostDni As Integer
	<ShowInGrid(InGrid.No), DXDisplayNameAttribute(GetType(tDokladPEVE), "EcoSunDataRes", "SplatnostDni", "Dni, splatnosť"),
	GroupField("Dátumy")>
	Public ReadOnly Property SplatnostDni() As Integer
		Get
			Return _splatnostDni
		End Get
	End Property

	''' <summary>
	''' Picks the first positive payment term in priority order: case, organization, document type,
	''' then the global setting. Example: case 0, organization 30 gives 30 days, so the due date
	''' becomes DatumV plus 30 days.
	''' </summary>
	Public Sub NastavSplatnostDni(ByVal lOrg As tOrganizacia, ByVal lTyp As tDokladTyp, Optional ByVal lPripad As tPripad = Nothing)

		If lPripad IsNot Nothing AndAlso lPripad.DobaSplatnosti > 0 Then
			_splatnostDni = lPripad.DobaSplatnosti
		Else
			If lOrg IsNot Nothing AndAlso lOrg.DobaSplatnosti > 0 Then
				_splatnostDni = lOrg.DobaSplatnosti
			Else
				If Typ IsNot Nothing AndAlso Typ.Splatnost > 0 Then
					_splatnostDni = lTyp.Splatnost
				Else
					_splatnostDni = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Splatnost
				End If
			End If
		End If

		NastavDatumSplatnosti()

	End Sub

	Public Sub NastavDatumSplatnosti()
		Me.DatumSplatnosti = DatumV.AddDays(SplatnostDni)
	End Sub

	Public Sub NastavFormuUhrady()
		If NovyZaznam Then
			If Typ IsNot Nothing Then FormaUhrady = Typ.FormaUhrady
		End If
	End Sub

	''' <summary>
	''' When editing starts on a new record, the deposit percentage is reset to the global default.
	''' </summary>
	Public Overrides Sub BeginEdit()
		MyBase.BeginEdit()
		If NovyZaznam Then
			ZalohaPercento = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZalohaPDF
		End If
	End Sub

	''' <summary>
	''' Only proformas count as receivables; pure orders return Žiadne.
	''' </summary>
	Public Overrides Function TypNorritec() As eTypNorritec
		Return If(PF, eTypNorritec.PredfaktúryPohľadávky, eTypNorritec.Žiadne)
	End Function

	''' <summary>
	''' After the base fill, the saldo and the posting get the proforma number. The variable symbol
	''' falls back to CisloPF only when VS is Nothing, so an empty VS string stays empty.
	''' </summary>
	Public Overrides Sub NaplnSaldoPodlaTypuDokladu()
		MyBase.NaplnSaldoPodlaTypuDokladu()
		Saldo.DatumSplatnosti = DatumSplatnosti

		If VS IsNot Nothing Then
			Saldo.VarSymbol = VS.ToString()
		Else
			Saldo.VarSymbol = CisloPF.ToString()
		End If
		Saldo.CisloDokladu = CisloPF
		Predpis.CisloDokladu = CisloPF
		Predpis.MaDat = Suma
		Predpis.CmMaDat = CmSuma

		Saldo.Agenda = eSaldoAgenda.PredfaktúryVystavené
		Saldo.Zaloha = Me.Zaloha
		If Me.Typ IsNot Nothing Then Saldo.PriUhradeGenerovatZavazok = Typ.PriUhradeGenerovatZavazok
	End Sub

	''' <summary>
	''' Creates a VE from this order and commits the whole unit of work. When validation fails it
	''' rolls back the session, reloads this order without collections, reports the messages through
	''' dovodZlyhaniaValidacie, and returns Nothing. The rule dialog is shown only if
	''' zobrazujOknoPriZlyhaniValidacie is True.
	''' </summary>
	Public Function VytvorVE(ByVal lLenDL As Boolean, ByVal datum As Date, ByVal povolVydajDoMinusu As Boolean,
			ByVal pTyp As tDokladTyp, ByVal nekopirovatPolSNulovymMnozstvom As Boolean,
			Optional ByVal vystrahaRozdielPolozky As Text.StringBuilder = Nothing,
			Optional ByVal lLenFa As Boolean = False, Optional zobrazujOknoPriZlyhaniValidacie As Boolean = True,
			Optional ByRef dovodZlyhaniaValidacie As List(Of String) = Nothing) As tDokladVE
		'Scenar pri automatickom vytvoreni:
		'ak zlyha nejaka validacia, nema sa zobrat dialog, ale ma sa dokument roll-backnit a delete

		Dim lVE As New tDokladVE(Uow)
		' Date.MinValue means "no date given", in which case the VE keeps its own default dates.
		If Date.Equals(datum, Date.MinValue) = False Then
			lVE.Datum = datum
			lVE.DatumV = datum
		End If

		'ak priradene Datum je vacsie ako aktualny rok, tak ho posun
		If oAplikaciaData.ROT.AppRok.JeKalendarny Then
			If oAplikaciaData.RokAkoInt < lVE.Datum.Year Then
				lVE.Datum = New Date(oAplikaciaData.RokAkoInt, 12, 31)
			End If
		Else
			' For a non-calendar accounting year, a date past the year's end is clamped to
			' RokuKoniec.
			If lVE.Datum > oAplikaciaData.ROT.AppRok.RokuKoniec Then lVE.Datum = oAplikaciaData.ROT.AppRok.RokuKoniec
		End If

		' The VE takes this order's lines, prices and discounts under the given type. lLenDL and
		' lLenFa narrow the copy, and vystrahaRozdielPolozky collects warnings about differing
		' lines.
		lVE.PriradObjednavku(Me, Nothing, True, lLenDL, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.PodlaOBJ, pTyp, nekopirovatPolSNulovymMnozstvom, vystrahaRozdielPolozky, False, lLenFa)
		lVE.Partner = Partner
		' The flag is set through the first VE item only and the loop then exits; a VE without
		' items sets nothing.
		If povolVydajDoMinusu Then
			For Each itemPolFS As tPolFS In lVE.Polozky
				itemPolFS.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolVydajDoMinusuBezOhladuNaNastavenia = True
				Exit For
			Next
		End If
		If Uow.Validacia(eUowValidacia.Všetko) Then
			Uow.CommitChanges()
		Else
			If zobrazujOknoPriZlyhaniValidacie Then SpolFun.ZobrazitPorusenePravidla(Uow)
			dovodZlyhaniaValidacie = Uow.ZoznamValidacnychSprav
			Session.RollbackTransaction()
			Me.DeepReloadBezKolekcii()
			Return Nothing
		End If

		Return lVE
	End Function

	''' <summary>
	''' Under the RozbijatPolozkyJaldebex flag, splits each new order line that can be delivered
	''' only in part into a deliverable line and a remainder line, then hands over to the
	''' value-based split. With the flag off it goes straight to RozbiPolozkyNad1000Jaldebex, which
	''' checks the same flag.
	''' </summary>
	Public Sub RozbiPolozkyKtoreNieSuNaSkladeJaldebex()
		Dim skupinaObjednavkyOnSumy As New Dictionary(Of Guid, tPolFS)()

		If Not RozbijatPolozkyJaldebex Then
			RozbiPolozkyNad1000Jaldebex(skupinaObjednavkyOnSumy)
			Exit Sub
		End If

		Dim PolozkyNaRozbitie As New XPCollectionSun(Uow, GetType(tPolOPF), False)
		Dim PolozkyRozbitie As New XPCollectionSun(Uow, GetType(tPolOPF), False)
		Dim PolozkyNaRozbitie_collection As New XPCollectionSun(Uow, GetType(tPolOPF), False)

		' Only lines added in this save are considered; they are copied into a separate collection
		' first, so adding new lines does not disturb the iteration.
		For Each PolObjednavky As tPolOPF In Polozky.Cast(Of tPolOPF).Where(Function(x) x.NovyZaznam)
			PolozkyNaRozbitie_collection.Add(PolObjednavky)
		Next

		For Each PolNaRozbitie As tPolOPF In PolozkyNaRozbitie_collection
			' Splitting requires zero-quantity lines to be dropped on fulfilment, together with
			' either negative stock being forbidden or orders going to immediate state.
			If (AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitZaporNaSklade = False Or
					AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObjDoOkamzitehoStavu) AndAlso
					AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PriVybaveniObjVyraditPolSNulovymMnozstvom Then
				'naplň množstvá
				If PolNaRozbitie.MozneDodat_mj <> 0 AndAlso PolNaRozbitie.MozneDodat_mj < PolNaRozbitie.Objednane_mj AndAlso PolNaRozbitie.Objednane_mj <> PolNaRozbitie.Dodane_mj AndAlso
						PolNaRozbitie.GetMemberValue("OznacD")?.ToString() <> "D" AndAlso PolNaRozbitie.GetMemberValue("OznacF")?.ToString() <> "F" Then
					' Example: ordered 10 with 6 deliverable leaves Vydaj 6 on the original line,
					' and the new copy gets Vydaj 4; the unit-of-measure quantities are split the
					' same way.
					Dim VydajVMj As Decimal = PolNaRozbitie.Objednane - PolNaRozbitie.MozneDodat
					Dim VydajVUhms As Decimal = PolNaRozbitie.Objednane_mj - PolNaRozbitie.MozneDodat_mj

					Dim NovaPolozka As New tPolOPF(Uow)
					NovaPolozka.SetDokladFenrevel(Me)
					NovaPolozka.SetDokladFenrevelShop(Me)
					NovaPolozka.ImportPropertyFromPol(PolNaRozbitie)

					PolNaRozbitie.Vydaj = PolNaRozbitie.MozneDodat
					PolNaRozbitie.Vydaj_mj = PolNaRozbitie.MozneDodat_mj

					NovaPolozka.Vydaj = VydajVMj
					NovaPolozka.Vydaj_mj = VydajVUhms

				End If
			End If

		Next

		RozbiPolozkyNad1000Jaldebex(skupinaObjednavkyOnSumy)

	End Sub

	''' <summary>
	''' Splits each new line whose total with VAT exceeds the limit into lines worth at most the
	''' limit each, then clears RozbijatPolozkyJaldebex so a later save does not split again. Types
	''' whose Kod contains "FA", or a missing type, skip the split but still clear the flag.
	''' </summary>
	Public Sub RozbiPolozkyNad1000Jaldebex(keyValueDictionary As Dictionary(Of Guid, tPolFS))
		If RozbijatPolozkyJaldebex Then
			If Not Typ?.Kod?.Contains("FA") Then
				Dim nastavenieLimitu As Object = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue("RozbitPolozkySHodnotouNad")
				' With no RozbitPolozkySHodnotouNad setting the limit is 400.
				Dim limitRozbitia As Decimal = If(nastavenieLimitu Is Nothing, 400D, nastavenieLimitu.ToString().ToDecimal())

				Dim PolozkyNaRozbitie As New XPCollectionSun(Uow, GetType(tPolOPF), False)
				Dim PolozkyRozbitie As New XPCollectionSun(Uow, GetType(tPolOPF), False)
				Dim PolozkyNaRozbitie_collection As New XPCollectionSun(Uow, GetType(tPolOPF), False)

				For Each PolObjednavky As tPolOPF In Polozky.Cast(Of tPolOPF).Where(Function(x) x.NovyZaznam)
					PolozkyNaRozbitie_collection.Add(PolObjednavky)
				Next

				For Each PolNaRozbitie As tPolOPF In PolozkyNaRozbitie_collection
					If PolNaRozbitie.SpoluDPH > limitRozbitia Then
						Dim zostatok As Decimal = PolNaRozbitie.Vydaj
						Dim pocetVPolozke, pocetNovych As Integer
						Dim chyba, popisChyby, kontakt As String

						' A zero unit price would divide by zero below, so the save is aborted
						' with an exception.
						If PolNaRozbitie.CenaDph = 0 Then
							chyba = GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace
							popisChyby = "Jednotková cena je 0 (delenie nulou error) ale suma spolu je viac než limit na rozbitie položiek."
							kontakt = "Skontrolujte sumy položiek, prípadne píšte na podpora@helpdesk.example"
							Throw New Exception(String.Format("{0}{1}{2}{3}{4}{5}{6}", chyba, popisChyby, vbNewLine, vbNewLine, kontakt, vbNewLine, vbNewLine))
						End If

						Dim upozornenie, popisUpozornenia As String
						' A unit price above the limit cannot fit into any split line, so the save
						' is aborted with a warning-style exception.
						If Convert.ToInt32(Math.Floor(limitRozbitia / PolNaRozbitie.CenaDph)) = 0 OrElse PolNaRozbitie.CenaDph > limitRozbitia Then
							upozornenie = GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace
							popisUpozornenia = String.Format("Jednotková cena ({0}) je vyššia ako limit rozbitia ({1}) - nie je možné ju rozdeliť na viac", PolNaRozbitie.CenaDph.ToString("n2"), limitRozbitia.ToString("n2"))
							Throw New Exception(String.Format("{0}{1}", upozornenie, popisUpozornenia))
						End If

						' Example: limit 400 and unit price 150 give 2 pieces per line. With Vydaj
						' 10 that makes 5 lines, and since 10 / 2 divides exactly, pocetNovych
						' drops to 4 new lines. With Vydaj 9, floor(4.5) gives 4 new lines holding
						' 2, 2, 2 and 1.
						pocetVPolozke = Convert.ToInt32(Math.Floor(limitRozbitia / PolNaRozbitie.CenaDph))
						pocetNovych = Convert.ToInt32(Math.Floor(zostatok / pocetVPolozke))
						If zostatok / pocetVPolozke = Convert.ToInt32(Math.Floor(zostatok / pocetVPolozke)) Then pocetNovych -= 1

						' The original line keeps one full portion, and the rest is handed out to
						' the new copies.
						PolNaRozbitie.Vydaj = pocetVPolozke
						PolNaRozbitie.PrepocetMJ(False)
						zostatok -= pocetVPolozke

						' Each copy keeps the OznacD and OznacF marks of the original, and the
						' last copy takes whatever remainder is smaller than a full portion.
						For i As Integer = 0 To pocetNovych - 1
							Dim NovaPolozka As New tPolOPF(Uow)
							NovaPolozka.SetDokladFenrevel(Me)
							NovaPolozka.SetDokladFenrevelShop(Me)
							NovaPolozka.ImportPropertyFromPol(PolNaRozbitie, False)
							NovaPolozka.SetMemberValue("OznacD", PolNaRozbitie.GetMemberValue("OznacD"))
							NovaPolozka.SetMemberValue("OznacF", PolNaRozbitie.GetMemberValue("OznacF"))

							If zostatok < pocetVPolozke Then
								NovaPolozka.Vydaj = zostatok
								NovaPolozka.PrepocetMJ(False)
							Else
								NovaPolozka.Vydaj = pocetVPolozke
								NovaPolozka.PrepocetMJ(False)
								zostatok -= pocetVPolozke
							End If
						Next
					End If
				Next
			End If

			RozbijatPolozkyJaldebex = False
		End If
	End Sub

	''' <summary>
	''' Creates a VI from this order and commits, or shows the broken rules, rolls back, reloads
	''' this order and returns Nothing.
	''' </summary>
	Public Function VytvorPrevod() As tDokladVI
		Dim lVI As New tDokladVI(Uow)

		lVI.PriradObjednavku(Me, Nothing, True, True, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.PodlaOBJ)

		If Uow.Validacia(eUowValidacia.Všetko) Then
			Uow.CommitChanges()
		Else
			SpolFun.ZobrazitPorusenePravidla(Uow)
			Session.RollbackTransaction()
			Me.DeepReloadBezKolekcii()
			Return Nothing
		End If

		Return lVI
	End Function

	''' <summary>
	''' Fills this order from a price quote: it links the quote and copies header data, resolves the
	''' document type, imports the selected quote lines in row order, and recalculates. The polozky
	''' argument holds quote line Oids to import; Nothing imports all lines.
	''' </summary>
	Public Sub VytvorObjednavkuZPoloziek(ByVal CenovaPonuka As tDokladCPCD, ByVal AjPF As Boolean, ByVal NaSklad As tSklad, ByVal polozky As ArrayList)
		Dim jeSada As Boolean = False
		Dim DPHSadzba As tDphSadzba
		Dim jeReprezentacka As Boolean

		' A set is detected only for an own tDokladCP whose stock cards include one calculated as
		' a set; then only those set cards are imported, each priced from the quote's
		' PredajnaCenaBezDPH.
		If TypeOf CenovaPonuka Is tDokladCP AndAlso CenovaPonuka.Typ?.CPvlastna AndAlso CenovaPonuka.Polozky.Cast(Of tPolCPCD).Where(Function(x) TypeOf x.SkladKarta Is tKartaSkladova).Any(Function(x) DirectCast(x.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu) Then jeSada = True

		If TypeOf CenovaPonuka Is tDokladCP Then
			DokladyCP.Add(CenovaPonuka)
			DirectCast(CenovaPonuka, tDokladCP).SuvisiacaODPF = Me

			SpecialnaCenaNazov = DirectCast(CenovaPonuka, tDokladCP).SpecialnaCenaNazov
			SpecialnaCena = DirectCast(CenovaPonuka, tDokladCP).SpecialnaCena

			PrenajomCenaNazov = DirectCast(CenovaPonuka, tDokladCP).PrenajomCenaNazov
			PrenajomCena = DirectCast(CenovaPonuka, tDokladCP).PrenajomCena

			If Uow.AplikaciaDataEcoSun.SpolocneAppData.SOLLEREN Then
				Poznamka = CenovaPonuka.Poznamka
				TextSpodny = CenovaPonuka.TextSpodny
				TextVrchny = CenovaPonuka.TextVrchny
			End If
			CisloCP = CenovaPonuka.Cislo.ToString
		End If

		' An order is always OBJ; AjPF additionally makes it a proforma.
		If AjPF Then
			PF = True
			OBJ = True
		Else
			PF = False
			OBJ = True
		End If

		DphVypocet = CenovaPonuka.DphVypocet
		DphVypocetPF = CenovaPonuka.DphVypocetPF

		If Organizacia Is Nothing Then
			Organizacia = CenovaPonuka.Organizacia
			If FakturacnaAdresa Is Nothing Then
				FakturacnaAdresa = CenovaPonuka.FakturacnaAdresa
			End If
			If AdresaDorucenia Is Nothing Then
				AdresaDorucenia = CenovaPonuka.AdresaDorucenia
			End If

		End If
		If Osoba Is Nothing Then
			Osoba = CenovaPonuka.Osoba
		End If
		Mobil = CenovaPonuka.Mobil
		DokladMail = CenovaPonuka.DokladMail
		Partner = CenovaPonuka.Partner

		' The type is resolved in this order: the organization's own OD type, the quote type's
		' counter type, or else the type with the lowest Kod among those with this movement type
		' and the code DajKodOBJzCP maps from the quote's movement code.
		Typ = Nothing
		If Organizacia?.TypDokladuOD <> Guid.Empty Then Typ = Uow.FindObjectByOid(Of tDokladTyp)(Organizacia.TypDokladuOD, True)
		If Typ Is Nothing Then
			If CenovaPonuka.Typ.protiTypCP_Obj IsNot Nothing Then
				Typ = CenovaPonuka.Typ.protiTypCP_Obj
			Else
				Dim Kod As Integer = DajKodOBJzCP(CenovaPonuka.Typ.TypPohybu.Kod)
				Dim where13 As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", Tpoh, Kod)
				Dim minCode = Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), where13).ToString
				Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", minCode))
			End If
		End If

		DPHSadzba = Nothing
		jeReprezentacka = False

		If Typ IsNot Nothing Then
			' Movement codes 415 to 417 get a zero VAT rate valid on DatumDanPln, or any
			' zero-percent rate when none is valid then.
			If Typ.TypPohybu.Kod >= 415 And Typ.TypPohybu.Kod <= 417 Then
				jeReprezentacka = True

				DPHSadzba = Uow.FindObject(Of tDphSadzba)(
					CriteriaOperator.Parse(String.Format("({0} = 0) And ({1} <= ?) And ({2} >= ?)",
						"Percento", "PlatnostOd", "PlatnostDo"), DatumDanPln, DatumDanPln))

				If DPHSadzba Is Nothing Then
					DPHSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = 0) ", "Percento")))
				End If
			End If
		End If

		PrenesZlavy(CenovaPonuka)

		' An order without a currency takes the quote's currency along with its foreign-currency
		' discounts. An order with a currency drops it when the quote has none.
		If Mena Is Nothing Then
			If CenovaPonuka.Mena IsNot Nothing Then
				Mena = CenovaPonuka.Mena
				CudziaMena = True
				ZadavatVCudzejMene = CenovaPonuka.ZadavatVCudzejMene
				ZadavatVCudzejMenePF = CenovaPonuka.ZadavatVCudzejMene
				PrenesCmZlavy(CenovaPonuka)
			Else
				CudziaMena = False
			End If
		Else
			If CenovaPonuka.Mena Is Nothing Then
				Mena = Nothing
				CudziaMena = False
				ZadavatVCudzejMene = CenovaPonuka.ZadavatVCudzejMene
				ZadavatVCudzejMenePF = CenovaPonuka.ZadavatVCudzejMene
			End If
		End If

		If ICDPH Is Nothing Then
			ICDPH = CenovaPonuka.ICDPH
		End If

		If HS Is Nothing Then
			HS = CenovaPonuka.HS
		End If
		If Doprava Is Nothing Then
			Doprava = CenovaPonuka.Doprava
		End If
		If BankovyUcet Is Nothing Then
			BankovyUcet = CenovaPonuka.BankovyUcet
		End If
		If Zakazka Is Nothing Then
			Zakazka = CenovaPonuka.Zakazka
		End If

		If TypeOf CenovaPonuka Is tDokladCP Then
			' An empty external order symbol is taken from the quote's VS_OBJ or, failing that,
			' from its CisloCD.
			If VS_OBJ Is Nothing Then
				If DataSpolFun.MaHodnotu(CType(CenovaPonuka, tDokladCP).VS_OBJ) Then
					VS_OBJ = CType(CenovaPonuka, tDokladCP).VS_OBJ
				Else
					VS_OBJ = CType(CenovaPonuka, tDokladCP).CisloCD
				End If
			End If
		End If

		OznacX = "C"
		OznacVx = "C"

		' When the quote has a rate and this order has a currency but no rate, the rate for Datum
		' is looked up; if it is still zero, the rate list is reloaded once and the lookup
		' repeated.
		If CenovaPonuka.Kurz <> 0 And Mena IsNot Nothing And Kurz = 0 Then
			Kurz = Mena.DajKurzPreDatum(Datum)
			If Kurz = 0 Then
				DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.NacitajKurzListok()
				Kurz = Mena.DajKurzPreDatum(Datum)
			End If
		End If

		Me.KodTypPohybuPF = CenovaPonuka.Typ.TypPohybu.Kod

		Dim VOrg As tOrganizacia
		VOrg = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Uow)

		' The own bank account comes from the quote, or otherwise from the own organization's main
		' account.
		If CenovaPonuka.VlastnyBU Is Nothing Then
			If VOrg IsNot Nothing Then VlastnyBU = VOrg.HlavnyUcet
		Else
			VlastnyBU = CenovaPonuka.VlastnyBU
		End If

		If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PrenasatTextyNaDoklady Then
			If String.IsNullOrEmpty(Poznamka) Then Poznamka = CenovaPonuka.Poznamka
			If String.IsNullOrEmpty(TextVrchny) Then TextVrchny = CenovaPonuka.TextVrchny
			If String.IsNullOrEmpty(TextSpodny) Then TextSpodny = CenovaPonuka.TextSpodny
		End If

		' Sorting the quote lines by PoradieRiadku makes the imported lines keep the quote's row
		' order.
		Dim col As New SortingCollection
		col.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))
		CenovaPonuka.Polozky.Sorting = col

		For Each PolozkaCP As tPolCPCD In CenovaPonuka.Polozky
			If JePolozkaUrcenaNaImport(polozky, PolozkaCP) = False Then Continue For
			If jeSada AndAlso (Not TypeOf PolozkaCP.SkladKarta Is tKartaSkladova OrElse Not DirectCast(PolozkaCP.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu) Then Continue For

			Dim PoloLozkaObj As New tPolOPF(Uow)
			PoloLozkaObj.DokladOPF = Me
			' Application logic stays off on the new line while it is filled, so the setters do
			' not recalculate midway; it is switched back on before the line is added.
			PoloLozkaObj.AplikacnaLogikaVypnuta = True
			PoloLozkaObj.ImportPropertyFromPol(PolozkaCP, True)

			If jeReprezentacka Then
				PoloLozkaObj.DphSadzba = DPHSadzba

				Dim zaoRepr = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
				Dim zaoORCM = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCienCM

				' For the zero-rate case the price with VAT equals the price without VAT, rounded
				' by the configured sales rounding; the foreign-currency price uses its own
				' rounding.
				PoloLozkaObj.CenaDph = Matematicke.Round2(PoloLozkaObj.CenaBezDph, zaoRepr)
				PoloLozkaObj.CmCenaDph = Matematicke.Round2(PoloLozkaObj.CmCenaBezDph, zaoORCM)
			End If

			If jeSada Then
				PoloLozkaObj.CenaBezDph = CDec(CenovaPonuka.GetMemberValue("PredajnaCenaBezDPH"))
				PoloLozkaObj.CenaDph = PoloLozkaObj.DajCiastkuPreDPH(eDphVypocet.Zhora)
			End If

			PoloLozkaObj.DphPlnenie = DajDphPlnenie(PoloLozkaObj, True)

			PoloLozkaObj.TagNum1 = PolozkaCP.TagNum1

			' A named line without a card or catalog gets a card found by name on the target
			' warehouse; a line with a catalog but no card gets the catalog's card on that
			' warehouse.
			If DataSpolFun.MaHodnotu(PolozkaCP.Nazov) And PolozkaCP.SkladKarta Is Nothing And PolozkaCP.Katalog Is Nothing Then
				Piradkartu(PoloLozkaObj, NaSklad, PolozkaCP.SposobPriradenia, PolozkaCP.Nazov)
			End If

			If PolozkaCP.SkladKarta Is Nothing And PolozkaCP.Katalog IsNot Nothing Then
				PiradkartuNaSklad(PoloLozkaObj, NaSklad)
			End If


			' The card ignores negative stock and negative available-stock exceptions, so
			' importing a quote does not fail on stock levels.
			If PoloLozkaObj.SkladKarta IsNot Nothing Then
				PoloLozkaObj.SkladKarta.IgnorujExceptionKartaZapornyDispStav = True
				PoloLozkaObj.SkladKarta.IgnorujExceptionKartaZapornyStav = True
			End If

			PoloLozkaObj.AplikacnaLogikaVypnuta = False
			Polozky.Add(PoloLozkaObj)
		Next

		NaplnObalPolozky(CenovaPonuka)

		' Foreign-currency orders are recalculated through the exchange rate; the rest use the
		' normal Prepocet.
		If CudziaMena Then
			PrepocetPoloziekKurz()
		Else
			Prepocet()
		End If
		EndEdit()
	End Sub

	''' <summary>
	''' Returns True for every line when the list is Nothing; otherwise it returns True only if some
	''' entry equals the line's Oid. Every entry must be a Guid, because the loop converts each
	''' element to Guid.
	''' </summary>
	Private Function JePolozkaUrcenaNaImport(ZoznamPol As ArrayList, PolObj As tPolCPCD) As Boolean
		If ZoznamPol Is Nothing Then Return True
		For Each Id As Guid In ZoznamPol
			If Id.Equals(PolObj.Oid) Then Return True
		Next
		Return False
	End Function

	''' <summary>
	''' Always returns True.
	''' </summary>
	Public Function JeMozneGenerovatPreRenvinia() As Boolean
		Return True
	End Function

	''' <summary>
	''' Before deletion, each linked VE has this order's VS_OBJ appended to its CisloExternejOBJ,
	''' cut to the column's maximum size. Example: existing "A1" with VS_OBJ "B2" becomes "A1,B2",
	''' and an empty value becomes just "B2".
	''' </summary>
	Protected Overrides Sub OnDeleting()

		If DokladyFS.Count > 0 Then
			For Each Prevod As tDokladOPF2FS In DokladyFS
				If Prevod.DokladFS Is Nothing Then
					'do nothing
				Else
					If TypeOf Prevod.DokladFS Is tDokladVE Then
						Dim cisloExterneOBJ As String = DirectCast(Prevod.DokladFS, tDokladVE).CisloExternejOBJ
						Dim maxLengthCisloExterneOBJ As Integer = AplikaciaDataEcoSun.GetMaxPropertySize(Me.GetType, "CisloExternejOBJ", True)

						If String.IsNullOrEmpty(cisloExterneOBJ) Then
							DirectCast(Prevod.DokladFS, tDokladVE).CisloExternejOBJ = Left(VS_OBJ?.Trim(), maxLengthCisloExterneOBJ)
						Else
							DirectCast(Prevod.DokladFS, tDokladVE).CisloExternejOBJ = Left(cisloExterneOBJ?.Trim() + "," + VS_OBJ?.Trim(), maxLengthCisloExterneOBJ)
						End If
					End If
				End If
			Next
		End If


		' Under ZenvoLor, linked quotes have Vybavena cleared and are unlinked, so they can be
		' processed again.
		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ZenvoLor AndAlso DokladyCP.Count > 0 Then
			For Each CENA As tDokladCPCD In DokladyCP
				CENA.Vybavena = Nothing
			Next

			DokladyCP.RemoveAll()
		End If

		MyBase.OnDeleting()
	End Sub

	''' <summary>
	''' Rebuilds Ucastnici and UcastniciPocet from the comma-separated Oids. Entries that are not
	''' Guids or point to no person are skipped, so "g1,x,g2" with two known persons A and B gives
	''' "A, B" and a count of 2.
	''' </summary>
	Private Sub AktualizujUcastnikov()
		Dim lPopisUcastnici As String = String.Empty
		Dim lPocet As Integer

		If UcastniciOid.IsNotEmpty Then
			Dim lGuid As Guid
			Dim lOsoba As tOsoba

			For Each itemUci As String In UcastniciOid.Split(","c)
				If Not Guid.TryParse(itemUci, lGuid) Then Continue For

				lOsoba = Uow.FindObjectByOid(Of tOsoba)(lGuid, False)
				If lOsoba Is Nothing Then Continue For

				lPocet += 1
				lPopisUcastnici = $"{lPopisUcastnici}, {lOsoba.CeleMenoBezFunkcie}"
			Next
		End If

		' The trim removes the leading ", " left by the first append; an empty list yields "" and
		' 0.
		Ucastnici = lPopisUcastnici.Trim(","c, " "c)
		UcastniciPocet = lPocet
	End Sub

	''' <summary>
	''' Users who are denied the FENREVEL_ZakazOpravyOBJD access may not save or delete an order
	''' marked "V" or "+". For a transferred order with no source year, the stored Vybavena is also
	''' read from the unit of work for the current year.
	''' </summary>
	Public Overrides Sub MaOpravnenieNaDeleteZapis()
		MyBase.MaOpravnenieNaDeleteZapis()
		NastavenySaveDelete = True

		If Uow.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZakazOpravyOBJD") = ePristup.Zakaz Then
			'nacitaj original state z DB
			Dim lAppRok As String
			Dim lVybavena As String = ""
			If Preneseny Then
				If ZdrojRok.IsEmpty Then
					' For a calendar year, the current year is used; otherwise the year containing
					' today's date is used, or the application year when none matches.
					If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
						lAppRok = DateTime.Now.Year
					Else
						Dim lRok = Uow.AplikaciaData.ROTDict.RokPreDatum(DateTime.Now)
						lAppRok = If(lRok Is Nothing, Uow.AplikaciaData.ROT.AppRok.Rok, lRok.Rok)
					End If
					Using lUow As UnitOfWorkSun = oAplikaciaData.SpolocneAppData.VytvorUOWPodlaRoka(Uow.AplikaciaData, lAppRok, oAplikaciaData.ROT.Aplikacia, "1")
						Dim Q As New XPQuery(Of tDokladODPFV)(lUow)
						lVybavena = (From o As tDokladODPFV In Q Where o.Oid = Oid Select o.Vybavena).FirstOrDefault()
					End Using
				End If
			End If
			' The lock applies if either the in-memory value or the value read from the database
			' marks the order as done.
			Dim lZakazatOpravy As Boolean = Vybavena = "V" Or Vybavena = "+" Or lVybavena = "V" Or lVybavena = "+"
			ZakazanySave = lZakazatOpravy
			ZakazanyDelete = lZakazatOpravy
		End If
	End Sub

	''' <summary>
	''' The Obrirex and Dali flags each copy VS_OBJ into VS when their catalog condition matches;
	''' Dali is checked last, so it decides when both flags apply.
	''' </summary>
	Private Sub NastavObrirexVS()
		If oAplikaciaData.SpolocneAppData.Obrirex Then
			If ObrirexCPorPP() Then VS = VS_OBJ
		End If
		If oAplikaciaData.SpolocneAppData.Dali Then
			If DaliPodmienka() Then VS = VS_OBJ
		End If
	End Sub

	''' <summary>
	''' True when any item's catalog number, compared case-insensitively, is one of "billing61",
	''' "billing5", "billing49" or "billing50". Items without a catalog never match.
	''' </summary>
	Function DaliPodmienka() As Boolean
		Dim JeMojaPodmienka As Boolean = False

		If Polozky.Count > 0 Then
			Dim vysledok = From p As tPol In Polozky Where p.Katalog?.Cislo?.ToLower() = "billing61" Or p.Katalog?.Cislo?.ToLower() = "billing5" Or p.Katalog?.Cislo?.ToLower() = "billing49" Or p.Katalog?.Cislo?.ToLower() = "billing50"
			JeMojaPodmienka = vysledok.Any
		End If

		Return JeMojaPodmienka
	End Function

	''' <summary>
	''' True when any item's catalog number is "pp" or "cp", compared case-insensitively.
	''' </summary>
	Friend Function ObrirexCPorPP() As Boolean
		Dim JeMojaPodmienka As Boolean = False

		If Polozky.Count > 0 Then
			Dim vysledok = From p As tPol In Polozky Where p.Katalog?.Cislo?.ToLower() = "pp" Or p.Katalog?.Cislo?.ToLower() = "cp"
			JeMojaPodmienka = vysledok.Any
		End If

		Return JeMojaPodmienka
	End Function

	''' <summary>
	''' Under SelriNix a cancelled order sets each item's delivery correction to its still-needed
	''' quantity, so no open quantity remains on its lines.
	''' </summary>
	Private Sub StornovanieSelriNix()
		If Not oAplikaciaData.SpolocneAppData.SelriNix Then Exit Sub

		If StavOBJ = eStavObjednavky.Storno Then
			For Each item As tPolOPF In Polozky
				If item.PotrebneDodat <> 0 Then item.DodaneKorekcia = item.PotrebneDodat
			Next
		End If
	End Sub

	''' <summary>
	''' Under SelriNix, assigning a transport where none was before moves an order that is neither
	''' cancelled nor dispatched to Pripravena; changing one transport to another does not.
	''' </summary>
	Private Sub ZmenaDopravySelriNix(oldValue As Object)
		If Not oAplikaciaData.SpolocneAppData.SelriNix Then Exit Sub

		If StavOBJ = eStavObjednavky.Storno Or StavOBJ = eStavObjednavky.Expedovana Then Exit Sub

		If Doprava IsNot Nothing And oldValue Is Nothing Then

			StavOBJ = eStavObjednavky.Pripravena
			EndEdit()
		End If
	End Sub

#Region "Stlpce"

	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "MarzaVociNakupu", "Marža voči nákupu"),
 GroupField("Sumár"), OpravnenieStlpca("VidietMarzu"), PersistentAlias("[Polozky].Sum(MarzaVociNakupu)")>
	Public ReadOnly Property MarzaVociNakupu() As Decimal
		Get
			Return CType(EvaluateAlias("MarzaVociNakupu"), Decimal)
		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tDokladODPFV), "EcoSunDataRes", "MarzaVociNakupuCelkom", "Marža voči nákupu celkom"),
 GroupField("Sumár"), OpravnenieStlpca("VidietMarzu"), PersistentAlias("[Polozky].Sum(MarzaVociNakupuCelkom)")>
	Public ReadOnly Property MarzaVociNakupuCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("MarzaVociNakupuCelkom"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Returns 0 when Zaklad is 0; otherwise it is a percentage, e.g. a margin of 25 on a base of
	''' 200 gives 12.5.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeVociNakupuCelkom", "Percento marže voči nákupu celkom"),
	OpravnenieStlpca("VidietMarzu"), PersistentAlias("Iif([Zaklad]=0, 0, [MarzaVociNakupuCelkom] / [Zaklad] * 100)"), GroupField("Sumár")>
	Public ReadOnly Property PercentoMarzeVociNakupuCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("PercentoMarzeVociNakupuCelkom"), Decimal)
		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tDokladVE), "EcoSunDataRes", "MarzaVociNakupuOnCelkom", "Marža voči nákupu s ON celkom"),
	OpravnenieStlpca("VidietMarzu"), GroupField("Sumár"), PersistentAlias("[Polozky].Sum(MarzaVociNakupuOnCelkom)")>
	Public ReadOnly Property MarzaVociNakupuOnCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("MarzaVociNakupuOnCelkom"), Decimal)
		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeVociNakupuOnCelkom", "Percento marže voči nákupu s ON celkom"),
	OpravnenieStlpca("VidietMarzu"), PersistentAlias("Iif([Zaklad]=0, 0, [MarzaVociNakupuOnCelkom] / [Zaklad] * 100)"), GroupField("Sumár")>
	Public ReadOnly Property PercentoMarzeVociNakupuOnCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("PercentoMarzeVociNakupuOnCelkom"), Decimal)
		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tDokladVE), "EcoSunDataRes", "MarzaFAzANcON", "Marža FA voči aktuálnej nákupnej cene s ON"),
	 ShowInGrid(InGrid.No), OpravnenieStlpca("VidietMarzu"), GroupField("Sumár")>
	Public ReadOnly Property MarzaFAzANcON() As Decimal
		Get
			' Computed in memory over the loaded items rather than as an alias, so it cannot be
			' evaluated in a database query.
			Return Me.Polozky.Cast(Of tPol).Sum(Function(x) x.MarzaFAzANcON)
		End Get
	End Property

	<DXDisplayNameAttribute(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeFAzANcON", "Percento marže FA voči aktuálnej nákupnej cene s ON"),
	 ShowInGrid(InGrid.No), OpravnenieStlpca("VidietMarzu"), GroupField("Sumár")>
	Public ReadOnly Property PercentoMarzeFAzANcON() As Decimal
		Get
			Return If(Zaklad = 0, 0, MarzaFAzANcON / Zaklad * 100)
		End Get
	End Property

#End Region

#End Region

	''' <summary>
	''' Builds a purchase document OVPFD from this order for the given supplier and partner. On a
	''' build or validation failure it deletes the new document, puts the reason in text and returns
	''' Nothing; otherwise it commits, copies this order's CisloOBJ onto it and commits again.
	''' </summary>
	Public Function VytvorObrarelOBJV(ByVal lHlavnyDodavatel As tOrganizacia, ByVal lPartner As tOrganizacia, ByRef text As String) As tDokladOVPFD
		Dim lDokladOvpfD As New tDokladOVPFD(Uow)

		If lDokladOvpfD.VytvorObrarelOBJV(Me, lHlavnyDodavatel, lPartner, text) = False Then
			lDokladOvpfD.Delete()
			lDokladOvpfD = Nothing
			Return Nothing
		End If

		' The number is copied only after the first commit, because the second commit, run with
		' application logic off, writes the renumbered value.
		If Uow.Validacia(eUowValidacia.Všetko) Then
			Uow.CommitChanges()
			lDokladOvpfD.CisloOBJ = CisloOBJ

			'disable app rules
			AplikacnaLogikaVypnuta = True
			Try
				Try
					'prepocitat dokl v DB na novu hodnotu CisloOBJ
					Uow.CommitChanges()
				Catch ex As Exception
					text = String.Format("Chyba pri prečíslovaní OBJV na {0}: {1}", CisloOBJ, ex.Message)
				End Try
			Finally
				'enable app rules
				AplikacnaLogikaVypnuta = False
			End Try
		Else
			text = lDokladOvpfD.ValidacnaSprava
			lDokladOvpfD.Delete()
			lDokladOvpfD = Nothing
		End If

		Return lDokladOvpfD
	End Function

End Class
