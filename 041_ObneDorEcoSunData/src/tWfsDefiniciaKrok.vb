' Stores one step of a WFS approval definition: its number, follow-up steps, reminder and
' auto-close timing, and who is addressed while the step runs and when it ends approved or
' rejected. Each recipient list is a comma-separated set of Guid keys, pointing either to posts
' (tWfsPost) or to persons (tOsoba). OnSaving turns every list into a readable text column before
' the record is written. DajZoznamOsob and DajZoznamOsobSchvalovanie pick the lists that match a
' given state and resolve them through the current unit of work. The result is a dictionary of
' people with their post and mail address, keyed by Oid.
Imports DevExpress.Data.Helpers
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Katalog)>
<NazovTabulky("WFS definícia kroku", "WFS definície krokov")>
Public Class tWfsDefiniciaKrok
	Inherits XpoEcoSun
	''' <summary>
	''' The form types are shared by the whole class and marked non-persistent, so XPO creates no
	''' database column for them.
	''' </summary>
	<DevExpress.Xpo.NonPersistent>
	Public Shared EditForm As Type
	<DevExpress.Xpo.NonPersistent>
	Public Shared GridForm As Type

	Private _wfsDefinicia As tWfsDefinicia
	Private _krok As Integer
	Private _NotifikaciaSchvaleneVlastnik As Boolean
	Private _NotifikaciaZamietnuteVlastnik As Boolean
	Private _nazov As String
	Private _krokPoSchvaleni As Integer
	Private _krokPoZamietnuti As Integer
	Private _potrebnyPocetNaSchvalenie As eWfsTrebaNaSchvalenie
	''' <summary>
	''' Comma-separated Guid keys of tWfsPost records addressed while the step is in progress.
	''' AdresatiPostyText holds their names and is rebuilt in OnSaving, so editing the text directly
	''' has no lasting effect.
	''' </summary>
	Private _adresatiPosty As String
	Private _adresatiPostyText As String
	''' <summary>
	''' Comma-separated Guid keys of tOsoba records addressed directly. Its text twin is filled in
	''' OnSaving from each person's CeleMenoBezFunkcie.
	''' </summary>
	Private _adresatiOsoby As String
	Private _adresatiOsobyText As String
	Private _dniOpakovatVyzvuNaSchvalenie As Integer
	Private _dniAutomatickyUkoncit As Integer
	Private _pracovneDni As Boolean
	Private _automatickyUkoncitAko As eWfsAutomatStav
	''' <summary>
	''' The same key-list and text pairs, for the approved (Schvalene) and rejected (Neschvalene)
	''' notifications.
	''' </summary>
	Private _notifikaciaSchvaleneAdresatiPosty As String
	Private _notifikaciaSchvaleneAdresatiPostyText As String
	Private _notifikaciaSchvaleneAdresatiOsoby As String
	Private _notifikaciaSchvaleneAdresatiOsobyText As String
	Private _notifikaciaNeschvaleneAdresatiPosty As String
	Private _notifikaciaNeschvaleneAdresatiPostyText As String
	Private _notifikaciaNeschvaleneAdresatiOsoby As String
	Private _notifikaciaNeschvaleneAdresatiOsobyText As String

	''' <summary>
	''' The session must be a UnitOfWorkEcoSun, because CType throws InvalidCastException for any
	''' other session type. The step validator is attached through ValidatorGlobal.PridajValidator.
	''' </summary>
	Public Sub New(session As DevExpress.Xpo.Session)
		MyBase.New(CType(session, UnitOfWorkEcoSun))
		InitValidator(ValidatorGlobal.PridajValidator(New tWfsDefiniciaKrokValidator))
	End Sub

	''' <summary>
	''' XPO keeps both ends of the WfsDef-WfsDefKrok association in step. The owning definition
	''' supplies SchvalujeOrganizacia and Globalna, which the recipient lookups below depend on.
	''' </summary>
	<DevExpress.Xpo.Association("WfsDef-WfsDefKrok")>
	Public Property WfsDefinicia As tWfsDefinicia
		Get
			Return _wfsDefinicia
		End Get
		Set(value As tWfsDefinicia)
			' SetPropertyValue updates the field and raises XPO change notification, so the object
			' is tracked as modified for the next commit. All properties below use the same
			' pattern.
			SetPropertyValue(Of tWfsDefinicia)("WfsDefinicia", _wfsDefinicia, value)
		End Set
	End Property

	Public Property Krok As Integer
		Get
			Return _krok
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("Krok", _krok, value)
		End Set
	End Property

	Public Property NotifikaciaSchvaleneVlastnik As Boolean
		Get
			Return _NotifikaciaSchvaleneVlastnik
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("NotifikaciaSchvaleneVlastnik", _NotifikaciaSchvaleneVlastnik, value)
		End Set
	End Property

	Public Property NotifikaciaZamietnuteVlastnik As Boolean
		Get
			Return _NotifikaciaZamietnuteVlastnik
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("NotifikaciaZamietnuteVlastnik", _NotifikaciaZamietnuteVlastnik, value)
		End Set
	End Property

	''' <summary>
	''' Capped at 100 characters in the database; LogString also returns this value.
	''' </summary>
	<DevExpress.Xpo.Size(100)>
	Public Property Nazov As String
		Get
			Return _nazov
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Nazov", _nazov, value)
		End Set
	End Property

	Public Property KrokPoSchvaleni As Integer
		Get
			Return _krokPoSchvaleni
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("KrokPoSchvaleni", _krokPoSchvaleni, value)
		End Set
	End Property

	Public Property KrokPoZamietnuti As Integer
		Get
			Return _krokPoZamietnuti
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("KrokPoZamietnuti", _krokPoZamietnuti, value)
		End Set
	End Property

	Public Property PotrebnyPocetNaSchvalenie As eWfsTrebaNaSchvalenie
		Get
			Return _potrebnyPocetNaSchvalenie
		End Get
		Set(value As eWfsTrebaNaSchvalenie)
			SetPropertyValue(Of eWfsTrebaNaSchvalenie)("PotrebnyPocetNaSchvalenie", _potrebnyPocetNaSchvalenie, value)
		End Set
	End Property

	''' <summary>
	''' Size(-1) maps to an unlimited text column, so a long key list is never cut off.
	''' </summary>
	<DevExpress.Xpo.Size(-1)>
	Public Property AdresatiPosty As String
		Get
			Return _adresatiPosty
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresatiPosty", _adresatiPosty, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property AdresatiPostyText As String
		Get
			Return _adresatiPostyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresatiPostyText", _adresatiPostyText, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property AdresatiOsoby As String
		Get
			Return _adresatiOsoby
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresatiOsoby", _adresatiOsoby, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property AdresatiOsobyText As String
		Get
			Return _adresatiOsobyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresatiOsobyText", _adresatiOsobyText, value)
		End Set
	End Property

	Public Property DniOpakovatVyzvuNaSchvalenie As Integer
		Get
			Return _dniOpakovatVyzvuNaSchvalenie
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("DniOpakovatVyzvuNaSchvalenie", _dniOpakovatVyzvuNaSchvalenie, value)
		End Set
	End Property

	Public Property DniAutomatickyUkoncit As Integer
		Get
			Return _dniAutomatickyUkoncit
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("DniAutomatickyUkoncit", _dniAutomatickyUkoncit, value)
		End Set
	End Property

	Public Property PracovneDni As Boolean
		Get
			Return _pracovneDni
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("PracovneDni", _pracovneDni, value)
		End Set
	End Property

	Public Property AutomatickyUkoncitAko As eWfsAutomatStav
		Get
			Return _automatickyUkoncitAko
		End Get
		Set(value As eWfsAutomatStav)
			SetPropertyValue(Of eWfsAutomatStav)("AutomatickyUkoncitAko", _automatickyUkoncitAko, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaSchvaleneAdresatiPosty As String
		Get
			Return _notifikaciaSchvaleneAdresatiPosty
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaSchvaleneAdresatiPosty", _notifikaciaSchvaleneAdresatiPosty, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaSchvaleneAdresatiPostyText As String
		Get
			Return _notifikaciaSchvaleneAdresatiPostyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaSchvaleneAdresatiPostyText", _notifikaciaSchvaleneAdresatiPostyText, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaSchvaleneAdresatiOsoby As String
		Get
			Return _notifikaciaSchvaleneAdresatiOsoby
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaSchvaleneAdresatiOsoby", _notifikaciaSchvaleneAdresatiOsoby, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaSchvaleneAdresatiOsobyText As String
		Get
			Return _notifikaciaSchvaleneAdresatiOsobyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaSchvaleneAdresatiOsobyText", _notifikaciaSchvaleneAdresatiOsobyText, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaNeschvaleneAdresatiPosty As String
		Get
			Return _notifikaciaNeschvaleneAdresatiPosty
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaNeschvaleneAdresatiPosty", _notifikaciaNeschvaleneAdresatiPosty, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaNeschvaleneAdresatiPostyText As String
		Get
			Return _notifikaciaNeschvaleneAdresatiPostyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaNeschvaleneAdresatiPostyText", _notifikaciaNeschvaleneAdresatiPostyText, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaNeschvaleneAdresatiOsoby As String
		Get
			Return _notifikaciaNeschvaleneAdresatiOsoby
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaNeschvaleneAdresatiOsoby", _notifikaciaNeschvaleneAdresatiOsoby, value)
		End Set
	End Property

	<DevExpress.Xpo.Size(-1)>
	Public Property NotifikaciaNeschvaleneAdresatiOsobyText As String
		Get
			Return _notifikaciaNeschvaleneAdresatiOsobyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NotifikaciaNeschvaleneAdresatiOsobyText", _notifikaciaNeschvaleneAdresatiOsobyText, value)
		End Set
	End Property

	<DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return Me.Nazov
		End Get
	End Property

	''' <summary>
	''' One resolved recipient. osoba is Nothing when only an organization could be found, post is
	''' Nothing for persons listed directly, and email may be Nothing when the person or
	''' organization has no Mail record.
	''' </summary>
	Public Class OsobaPost


		Public osoba As tOsoba
		Public post As tWfsPost
		Public email As String


		Public Sub New(losoba As tOsoba, lpost As tWfsPost, lemail As String)
			osoba = losoba
			post = lpost
			email = lemail
		End Sub
	End Class

	''' <summary>
	''' Resolves recipients for lstav from the lists of ldefkrok (not Me); Me only provides the unit
	''' of work. Posts are resolved first and direct persons second. A person already added through
	''' a post keeps that post. States other than Schválené, Zamietnuté and Prebieha leave both
	''' lists Nothing and return an empty dictionary.
	''' </summary>
	Public Function DajZoznamOsob(lWfs As tWfs, ldefkrok As tWfsDefiniciaKrok, lstav As eWfsStav) As Dictionary(Of Guid, OsobaPost)
		Dim lVyp As New Dictionary(Of Guid, OsobaPost)
		Dim lWfsPost As tWfsPost
		' The application's own organization, read from the global settings. It is searched for
		' the named posts in the branch below.
		Dim lorganizacia As tOrganizacia = Me.Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
		Dim lAdresatiPosty As String = Nothing
		' Example: lstav = Zamietnuté reads NotifikaciaNeschvaleneAdresatiPosty here and
		' NotifikaciaNeschvaleneAdresatiOsoby further down.
		If lstav = eWfsStav.Schválené Then
			lAdresatiPosty = ldefkrok.NotifikaciaSchvaleneAdresatiPosty
		ElseIf lstav = eWfsStav.Zamietnuté Then
			lAdresatiPosty = ldefkrok.NotifikaciaNeschvaleneAdresatiPosty
		ElseIf lstav = eWfsStav.Prebieha Then
			lAdresatiPosty = ldefkrok.AdresatiPosty
		End If
		' Posts are resolved only when the definition has a SchvalujeOrganizacia, even for the
		' branches that search elsewhere.
		If Not String.IsNullOrEmpty(lAdresatiPosty) AndAlso ldefkrok.WfsDefinicia.SchvalujeOrganizacia IsNot Nothing Then
			Dim lPosty() As String = lAdresatiPosty.Split(New Char() {","c})
			For Each lstr As String In lPosty
				' Each entry is trimmed and parsed as a Guid; a malformed entry makes Guid.Parse
				' throw FormatException.
				lWfsPost = Me.Uow.GetObjectByKey(Of tWfsPost)(Guid.Parse(lstr.Trim))
				' A supplier post resolves to people of the request's own organization rather than
				' to holders of the post.
				If lWfsPost.Nazov = "Dodávateľ" Then
					'Idem hladat dodavatela z konkretnej zadosti

					If lWfs IsNot Nothing AndAlso lWfs.Organizacia IsNot Nothing Then

						' Fallback order: the organization's main person, then any one person
						' linked to it, then the organization itself. In the last case the entry
						' is keyed by the organization's Oid and has no person.
						If lWfs.Organizacia.HlavnaOsoba IsNot Nothing Then
							lVyp.Add(lWfs.Organizacia.HlavnaOsoba.Oid, New OsobaPost(lWfs.Organizacia.HlavnaOsoba, lWfsPost, lWfs.Organizacia.HlavnaOsoba.Mail?.Cislo))
						ElseIf lWfs.Organizacia.Osoby.Count > 0 Then
							Dim losoba As tOsoba = Me.Uow.FindObject(Of tOsoba)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", lWfs.Organizacia))
							lVyp.Add(losoba.Oid, New OsobaPost(losoba, lWfsPost, losoba.Mail?.Cislo))
						Else
							lVyp.Add(lWfs.Organizacia.Oid, New OsobaPost(Nothing, lWfsPost, lWfs.Organizacia.Mail?.Cislo))
						End If
					End If
				ElseIf lWfsPost.Nazov = "Energetička" Or lWfsPost.Nazov = "Fakturant" Or lWfsPost.Nazov.StartsWith("Právne") Or lWfsPost.Nazov = "Revízie - TeMPOS" Then
					'Idem hladat bud celu organizaciu, jej vysielajaco organizaciu

					For Each lWfsPostOsoba As tWfsOsobaOrganizacia In lorganizacia.WfsOsoby
						' The post key is compared as text with Guid.ToString(), so a stored entry
						' matches only in lowercase hyphenated form. Holders are taken from the
						' own organization.
						If lWfsPostOsoba.Post?.Oid.ToString().Equals(lstr.Trim()) Then
							If Not lVyp.ContainsKey(lWfsPostOsoba.Osoba.Oid) Then
								lVyp.Add(lWfsPostOsoba.Osoba.Oid, New OsobaPost(lWfsPostOsoba.Osoba, lWfsPostOsoba.Post, lWfsPostOsoba.Osoba.Mail?.Cislo))
							End If
						End If
					Next
				Else
					' A global definition searches the approving organization of the concrete
					' request (lWfs). Otherwise it searches the organization fixed on the
					' definition.
					If ldefkrok.WfsDefinicia.Globalna Then
						'Idem hladat v konretnej vysielajucej organizacii
						For Each lWfsPostOsoba As tWfsOsobaOrganizacia In lWfs.SchvalujeOrganizacia.WfsOsoby
							' Holder records marked Neplatny are skipped. The first post found for
							' a person wins because later duplicates are ignored.
							If lWfsPostOsoba.Post?.Oid.ToString().Equals(lstr.Trim()) AndAlso Not lWfsPostOsoba.Neplatny Then
								If Not lVyp.ContainsKey(lWfsPostOsoba.Osoba.Oid) Then
									lVyp.Add(lWfsPostOsoba.Osoba.Oid, New OsobaPost(lWfsPostOsoba.Osoba, lWfsPostOsoba.Post, lWfsPostOsoba.Osoba.Mail?.Cislo))
								End If
							End If
						Next
					Else
						'Idem hladat v konretnej vysielajucej organizacii
						For Each lWfsPostOsoba As tWfsOsobaOrganizacia In ldefkrok.WfsDefinicia.SchvalujeOrganizacia.WfsOsoby
							If lWfsPostOsoba.Post?.Oid.ToString().Equals(lstr.Trim()) AndAlso Not lWfsPostOsoba.Neplatny Then
								If Not lVyp.ContainsKey(lWfsPostOsoba.Osoba.Oid) Then
									lVyp.Add(lWfsPostOsoba.Osoba.Oid, New OsobaPost(lWfsPostOsoba.Osoba, lWfsPostOsoba.Post, lWfsPostOsoba.Osoba.Mail?.Cislo))
								End If
							End If
						Next
					End If

				End If

			Next

		End If

		Dim lAdresatiOsoby As String = Nothing
		If lstav = eWfsStav.Schválené Then
			lAdresatiOsoby = ldefkrok.NotifikaciaSchvaleneAdresatiOsoby
		ElseIf lstav = eWfsStav.Zamietnuté Then
			lAdresatiOsoby = ldefkrok.NotifikaciaNeschvaleneAdresatiOsoby
		ElseIf lstav = eWfsStav.Prebieha Then
			lAdresatiOsoby = ldefkrok.AdresatiOsoby
		End If
		' Directly listed persons are added after the posts with post Nothing. Keys that match no
		' tOsoba are skipped.
		If Not String.IsNullOrEmpty(lAdresatiOsoby) Then
			Dim lPosty() As String = lAdresatiOsoby.Split(New Char() {","c})
			Dim losoba As tOsoba
			For Each lstr As String In lPosty
				losoba = Me.Uow.GetObjectByKey(Of tOsoba)(Guid.Parse(lstr.Trim))
				If losoba IsNot Nothing Then
					If Not lVyp.ContainsKey(losoba.Oid) Then
						lVyp.Add(losoba.Oid, New OsobaPost(losoba, Nothing, losoba.Mail?.Cislo))
					End If
				End If
			Next
		End If


		Return lVyp
	End Function

	''' <summary>
	''' A variant that looks for post holders only in the application's own organization, ignoring
	''' the definition's and the request's organizations. The direct-person part works as in
	''' DajZoznamOsob.
	''' </summary>
	Public Function DajZoznamOsobSchvalovanie(lWfs As tWfs, ldefkrok As tWfsDefiniciaKrok, lstav As eWfsStav) As Dictionary(Of Guid, OsobaPost)
		Dim lorganizacia As tOrganizacia = Me.Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
		Dim lVyp As New Dictionary(Of Guid, OsobaPost)
		' Starting from String.Empty, unmatched states fall through to the emptiness checks and
		' the method returns an empty dictionary.
		Dim lAdresatiPosty As String = String.Empty
		Dim lAdresatiOsoby As String = String.Empty

		If lstav = eWfsStav.Schválené Then
			lAdresatiPosty = ldefkrok.NotifikaciaSchvaleneAdresatiPosty
		ElseIf lstav = eWfsStav.Zamietnuté Then
			lAdresatiPosty = ldefkrok.NotifikaciaNeschvaleneAdresatiPosty
		ElseIf lstav = eWfsStav.Prebieha Then
			lAdresatiPosty = ldefkrok.AdresatiPosty
		End If
		If Not String.IsNullOrEmpty(lAdresatiPosty) Then
			For Each osobaOrganizacia As tWfsOsobaOrganizacia In lorganizacia.WfsOsoby
				' Matching is a substring test on the raw list rather than a split, so separator
				' spacing does not matter; the Guid text form must still match exactly. Holder
				' records with no Osoba are skipped.
				If osobaOrganizacia.Post IsNot Nothing AndAlso lAdresatiPosty.Contains(osobaOrganizacia.Post.Oid.ToString()) Then
					If osobaOrganizacia.Osoba IsNot Nothing Then
						lVyp.Add(osobaOrganizacia.Osoba.Oid, New OsobaPost(osobaOrganizacia.Osoba, osobaOrganizacia.Post, osobaOrganizacia.Osoba.Mail?.Cislo))
					End If
				End If
			Next
		End If

		If lstav = eWfsStav.Schválené Then
			lAdresatiOsoby = ldefkrok.NotifikaciaSchvaleneAdresatiOsoby
		ElseIf lstav = eWfsStav.Zamietnuté Then
			lAdresatiOsoby = ldefkrok.NotifikaciaNeschvaleneAdresatiOsoby
		ElseIf lstav = eWfsStav.Prebieha Then
			lAdresatiOsoby = ldefkrok.AdresatiOsoby
		End If
		If Not String.IsNullOrEmpty(lAdresatiOsoby) Then
			Dim lPosty() As String = lAdresatiOsoby.Split(New Char() {","c})
			Dim losoba As tOsoba
			For Each lstr As String In lPosty
				losoba = Me.Uow.GetObjectByKey(Of tOsoba)(Guid.Parse(lstr.Trim))
				If losoba IsNot Nothing Then
					If Not lVyp.ContainsKey(losoba.Oid) Then
						lVyp.Add(losoba.Oid, New OsobaPost(losoba, Nothing, losoba.Mail?.Cislo))
					End If
				End If
			Next
		End If
		Return lVyp
	End Function

	''' <summary>
	''' With application logic switched off, only the base save runs and the text columns are left
	''' as they are.
	''' </summary>
	Protected Overrides Sub OnSaving()
		If Me.AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			Exit Sub
		End If

		' Each key list is turned into a text column: person lists through CeleMenoBezFunkcie,
		' post lists through Nazov. A Nothing or empty list clears its text.
		MyBase.OnSaving()
		If AdresatiOsoby Is Nothing Then
			AdresatiOsobyText = Nothing
		Else
			' Count on a String counts its characters, so an empty string is treated like Nothing.
			If AdresatiOsoby.Count = 0 Then
				AdresatiOsobyText = Nothing
			Else
				AdresatiOsobyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "AdresatiOsoby", GetType(tOsoba), "CeleMenoBezFunkcie")
			End If
		End If
		If AdresatiPosty Is Nothing Then
			AdresatiPostyText = Nothing
		Else
			If AdresatiPosty.Count = 0 Then
				AdresatiPostyText = Nothing
			Else
				AdresatiPostyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "AdresatiPosty", GetType(tWfsPost), "Nazov")
			End If
		End If
		If NotifikaciaSchvaleneAdresatiOsoby Is Nothing Then
			NotifikaciaSchvaleneAdresatiOsobyText = Nothing
		Else
			If NotifikaciaSchvaleneAdresatiOsoby.Count = 0 Then
				NotifikaciaSchvaleneAdresatiOsobyText = Nothing
			Else
				NotifikaciaSchvaleneAdresatiOsobyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "NotifikaciaSchvaleneAdresatiOsoby", GetType(tOsoba), "CeleMenoBezFunkcie")
			End If
		End If
		If NotifikaciaSchvaleneAdresatiPosty Is Nothing Then
			NotifikaciaSchvaleneAdresatiPostyText = Nothing
		Else
			If NotifikaciaSchvaleneAdresatiPosty.Count = 0 Then
				NotifikaciaSchvaleneAdresatiPostyText = Nothing
			Else
				NotifikaciaSchvaleneAdresatiPostyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "NotifikaciaSchvaleneAdresatiPosty", GetType(tWfsPost), "Nazov")
			End If
		End If
		If NotifikaciaNeschvaleneAdresatiOsoby Is Nothing Then
			NotifikaciaNeschvaleneAdresatiOsobyText = Nothing
		Else
			If NotifikaciaNeschvaleneAdresatiOsoby.Count = 0 Then
				NotifikaciaNeschvaleneAdresatiOsobyText = Nothing
			Else
				NotifikaciaNeschvaleneAdresatiOsobyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "NotifikaciaNeschvaleneAdresatiOsoby", GetType(tOsoba), "CeleMenoBezFunkcie")
			End If
		End If
		If NotifikaciaNeschvaleneAdresatiPosty Is Nothing Then
			NotifikaciaNeschvaleneAdresatiPostyText = Nothing
		Else
			If NotifikaciaNeschvaleneAdresatiPosty.Count = 0 Then
				NotifikaciaNeschvaleneAdresatiPostyText = Nothing
			Else
				NotifikaciaNeschvaleneAdresatiPostyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "NotifikaciaNeschvaleneAdresatiPosty", GetType(tWfsPost), "Nazov")
			End If
		End If
	End Sub
End Class
