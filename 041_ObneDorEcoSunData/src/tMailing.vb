' Defines three persisted XPO entities for mailing. tDistribucnyZoznamMail links a distribution
' list to one mail contact. tMailing is the header: subject, template, category, plus aggregated
' collections of recipient items (tMailZoznam) and attachments. tMailZoznam is one recipient row
' that carries a send state, dates and a receivables sum. Every settable property writes through
' SetPropertyValue so the session sees the change, and the nested FieldsClass types build dotted
' member paths for criteria.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' distribučný zoznam mailov
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pomocna),
 AplikaciaAttribute(eAplikaciaTyp.EcoSun),
 NazovTabulkyAttribute("Distribučný zoznam mailingu",
					   "Distribučné zoznamy mailingov")>
Public Class tDistribucnyZoznamMail
	Inherits XpoEcoSun

	''' <summary>
	''' NonPersistent keeps XPO from treating these shared Type holders as mapped members; nothing
	''' in this class assigns them.
	''' </summary>
	<NonPersistent>
	Public Shared EditForm As Type
	<NonPersistent>
	Public Shared GridForm As Type

	''' <summary>
	''' Backing fields are written only through SetPropertyValue in the setters, so assigning them
	''' directly would skip change tracking.
	''' </summary>
	Private _DistribucnyZoznam As tDistribucnyZoznam
	Private _MailKontakt As tKomunikacneCislo

	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' XPO pairs this reference with the collection member that carries the same association name
	''' on tDistribucnyZoznam, so setting it moves the row from one list's collection to another's.
	''' </summary>
	<ShowInGrid(InGrid.Hide),
	 DXDisplayName(GetType(tDistribucnyZoznamMail), "EcoSunDataRes", "DistribucnyZoznam", "DistribucnyZoznam"),
	 Association("DMailing-DZoznam")>
	Public Property DistribucnyZoznam() As tDistribucnyZoznam
		Get
			Return _DistribucnyZoznam
		End Get
		Set(ByVal value As tDistribucnyZoznam)
			' SetPropertyValue stores the value and raises the change notification under the given
			' name, which must match the property name for tracking and binding to work.
			SetPropertyValue(Of tDistribucnyZoznam)("DistribucnyZoznam", _DistribucnyZoznam, value)
		End Set
	End Property

	''' <summary>
	''' Indexed makes XPO create a database index on the contact's foreign-key column, which helps
	''' lookups of list rows by contact.
	''' </summary>
	<DXDisplayName(GetType(tDistribucnyZoznamMail), "EcoSunDataRes", "MailKontakt", "Kontakt"),
	 ClearReference, Indexed>
	Public Property MailKontakt() As tKomunikacneCislo
		Get
			Return _MailKontakt
		End Get
		Set(ByVal value As tKomunikacneCislo)
			SetPropertyValue(Of tKomunikacneCislo)("MailKontakt", _MailKontakt, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDistribucnyZoznamMail), "EcoSunDataRes", "Organizacia", "Organizacia")>
	Public ReadOnly Property Organizacia As tOrganizacia
		Get
			' The null-conditional operator returns Nothing when no contact is set, instead of
			' throwing.
			Return (MailKontakt?.Organizacia)
		End Get
	End Property

	<DXDisplayName(GetType(tDistribucnyZoznamMail), "EcoSunDataRes", "Prevadzka", "Prevadzka")>
	Public ReadOnly Property Prevadzka As tPrevadzka
		Get
			' Tries the contact's own Prevadzka first, then the Prevadzka of the contact's Osoba,
			' otherwise Nothing; e.g. a contact with no Prevadzka whose Osoba has Prevadzka P
			' yields P. tMailZoznam.Prevadzka has no such fallback.
			Return (If((MailKontakt?.Prevadzka) IsNot Nothing, MailKontakt?.Prevadzka, If((MailKontakt?.Osoba) IsNot Nothing, If((MailKontakt?.Osoba.Prevadzka) IsNot Nothing, MailKontakt?.Osoba.Prevadzka, Nothing), Nothing)))
		End Get
	End Property

	<DXDisplayName(GetType(tDistribucnyZoznamMail), "EcoSunDataRes", "Osoba", "Osoba"),
	 ClearReference>
	Public ReadOnly Property Osoba As tOsoba
		Get
			' Yields the contact's Osoba, or Nothing when there is no contact or the contact has
			' no person.
			Return (If((MailKontakt?.Osoba) IsNot Nothing, MailKontakt?.Osoba, Nothing))
		End Get
	End Property


	<DXDisplayName(GetType(tDistribucnyZoznamMail), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			' With no contact the log text is String.Empty; otherwise it is the contact's Cislo,
			' which may itself be Nothing.
			If MailKontakt IsNot Nothing Then
				Return MailKontakt?.Cislo
			Else
				Return String.Empty
			End If
		End Get
	End Property
End Class


''' <summary>
''' primárna entita pre rozosielanie mailov
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pomocna),
 AplikaciaAttribute(eAplikaciaTyp.EcoSun),
 NazovTabulkyAttribute("Mailing",
					   "Mailingy")>
Public Class tMailing
	Inherits XpoEcoSun

	''' <summary>
	''' Backing fields for the mailing header, each written only through its property's
	''' SetPropertyValue call.
	''' </summary>
	Private _typEmailingu As EnumTypMailingu
	Private _OdoslatHromadneNeskor As Boolean
	Private _typSablony As Integer
	Private _CisloMailingu As String
	Private _Popis As String
	Private _Predmet As String
	Private _Vytvoril As tUzivatel
	Private _DatumVytvorenia As DateTime
	Private _Kategoria As tKategoriaMailingu
	Private _Sablona As String
	Private _mailNeplaticom As Boolean

	''' <summary>
	''' CType throws InvalidCastException unless the session is a UnitOfWorkEcoSun; each
	''' construction registers a new tMailingValidator globally and then hands the returned
	''' validator to InitValidator, in that order.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(CType(session, UnitOfWorkEcoSun))

		Dim val As ValidatorBase = ValidatorGlobal.PridajValidator(New tMailingValidator())
		Call Me.InitValidator(val)
	End Sub

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "OdoslatHromadneNeskor", "Odoslať hromadne neskôr"),
	 GroupField("Doplnkové polia")>
	Public Property OdoslatHromadneNeskor() As Boolean
		Get
			Return _OdoslatHromadneNeskor
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("OdoslatHromadneNeskor", _OdoslatHromadneNeskor, value)
		End Set
	End Property

	''' <summary>
	''' šablóna pre akceptovanie mailu
	''' </summary>
	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "TypSablony", "TypSablony"),
	 GroupField("Doplnkové polia")>
	Public Property TypSablony() As Integer
		Get
			Return _typSablony
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("TypSablony", _typSablony, value)
		End Set
	End Property

	''' <summary>
	''' Kód emailu
	''' </summary>
	<Size(20), ShowInGrid(InGrid.Show),
	 DXDisplayName(GetType(tMailing), "EcoSunDataRes", "CisloMailingu", "Číslo mailingu")>
	Public Property CisloMailingu() As String
		Get
			Return _CisloMailingu
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("CisloMailingu", _CisloMailingu, value)
		End Set
	End Property

	''' <summary>
	''' popis emailu
	''' </summary>
	<Size(50), ShowInGrid(InGrid.Show),
	 DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Popis", "Popis")>
	Public Property Popis() As String
		Get
			Return _Popis
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("Popis", _Popis, value)
		End Set
	End Property

	''' <summary>
	''' predmet emailu
	''' </summary>
	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Predmet", "Predmet")>
	Public Property Predmet() As String
		Get
			Return _Predmet
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("Predmet", _Predmet, value)
		End Set
	End Property

	''' <summary>
	''' používateľ
	''' </summary>
	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Vytvoril", "Vytvoril")>
	Public Property Vytvoril() As tUzivatel
		Get
			Return _Vytvoril
		End Get
		Set(ByVal value As tUzivatel)
			SetPropertyValue(Of tUzivatel)("Vytvoril", _Vytvoril, value)
		End Set
	End Property

	''' <summary>
	''' dátum
	''' </summary>
	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "DatumVytvorenia", "Dátum vytvorenia")>
	Public Property DatumVytvorenia() As DateTime
		Get
			Return _DatumVytvorenia
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("DatumVytvorenia", _DatumVytvorenia, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Kategoria", "Kategória"),
	 GroupField("Kategorizácia")>
	Public Property Kategoria() As tKategoriaMailingu
		Get
			Return _Kategoria
		End Get
		Set(ByVal value As tKategoriaMailingu)
			SetPropertyValue(Of tKategoriaMailingu)("Kategoria", _Kategoria, value)
		End Set
	End Property

	''' <summary>
	''' HTML šablóna 
	''' </summary>
	<Size(255), ShowInGrid(InGrid.Show), GroupField("Doplnkové polia"),
	 DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Sablona", "Šablóna")>
	Public Property Sablona() As String
		Get
			Return _Sablona
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("Sablona", _Sablona, value)
		End Set
	End Property

	''' <summary>
	''' Mail neplatičom
	''' </summary>
	<ShowInGrid(InGrid.Hide), GroupField("Doplnkové polia"),
	 DXDisplayName(GetType(tMailing), "EcoSunDataRes", "MailNeplaticom", "Neplatičom")>
	Public Property MailNeplaticom() As Boolean
		Get
			Return _mailNeplaticom
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("MailNeplaticom", _mailNeplaticom, value)
		End Set
	End Property

	''' <summary>
	''' napojenie na polozky mailingu
	''' </summary>
	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "ZoznamMailov", "ZoznamMailov"),
	 Association("Mailing-Zoznam", GetType(tMailZoznam)), Aggregated>
	Public ReadOnly Property ZoznamMailov() As XPCollectionSun
		Get
			Return CType(GetCollection("ZoznamMailov"), XPCollectionSun)
		End Get
	End Property


	''' <summary>
	''' Aggregated attachment collection paired by association name with tPriloha, deleted together
	''' with the mailing.
	''' </summary>
	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Prilohy", "Prilohy"),
	 Association("Mailing-Prilohy", GetType(tPriloha)), Aggregated>
	Public ReadOnly Property Prilohy() As XPCollectionSun
		Get
			Return CType(GetCollection("Prilohy"), XPCollectionSun)
		End Get
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Pripravene", "Pripravene"),
	 MemberDesignTimeVisibility>
	Public ReadOnly Property Pripravene() As XPCollectionSun(Of tMailZoznam)
		Get
			' Builds a new collection and query on each access, so callers that read it repeatedly
			' should keep the result. It returns this mailing's items in any state other than
			' Odoslané, including a never-set default state.
			Dim crit As CriteriaOperator = CriteriaOperator.Parse("Stav <> ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me)
			Return New XPCollectionSun(Of tMailZoznam)(Me.Session, crit)
		End Get
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Odoslane", "Odoslane"),
	 MemberDesignTimeVisibility>
	Public ReadOnly Property Odoslane() As XPCollectionSun(Of tMailZoznam)
		Get
			' Complement of Pripravene: between them they split this mailing's items by whether
			' Stav equals Odoslané.
			Return New XPCollectionSun(Of tMailZoznam)(Me.Session, CriteriaOperator.Parse("Stav = ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me))
		End Get
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Pripravene", "Pripravene"), ServerCollectionTyp(GetType(tMailZoznam)), MemberDesignTimeVisibility>
	Public ReadOnly Property PripraveneSM() As XPServerCollectionSourceSun
		Get
			' Server-mode source for grids that matches items by Mailing.Oid against this object's
			' Oid, rather than by object reference as Pripravene does; a fresh source is built on
			' every access.
			Dim crit As CriteriaOperator = CriteriaOperator.Parse("Stav <> ? AND Mailing.Oid = ?", EnumStavMailingu.Odoslané, Me.Oid)
			Return New XPServerCollectionSourceSun(Me.Session, GetType(tMailZoznam), crit, True)
		End Get
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "Odoslane", "Odoslane"), ServerCollectionTyp(GetType(tMailZoznam)), MemberDesignTimeVisibility>
	Public ReadOnly Property OdoslaneSM() As XPServerCollectionSourceSun
		Get
			' Server-mode counterpart of Odoslane that matches by object reference, as the
			' non-server collection does.
			Dim crit As CriteriaOperator = CriteriaOperator.Parse("Stav = ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me)
			Return New XPServerCollectionSourceSun(Me.Session, GetType(tMailZoznam), crit, True)
		End Get
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "TypEmailingu", "Typ mailingu"), GroupField("Kategorizácia")>
	Public Property TypEmailingu As EnumTypMailingu
		Get
			Return _typEmailingu
		End Get
		Set(ByVal value As EnumTypMailingu)
			SetPropertyValue(Of EnumTypMailingu)("TypEmailingu", _typEmailingu, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMailing), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			' VB string concatenation treats Nothing as empty, so CisloMailingu "M01" with Popis
			' "Jar" gives "M01, Jar", and with no Popis it gives "M01, ".
			Return CisloMailingu & ", " & Popis
		End Get
	End Property

	#Region "FieldClass"
	''' <summary>
	''' Creates the shared FieldsClass on first access and returns the same instance afterwards.
	''' </summary>
	Public Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then 
				_Fields = New FieldsClass() 
			End If
			
			Return _Fields
		End Get
	End Property

	''' <summary>
	''' Shadows hides the base FieldsClass. Each property wraps a member name with GetNestedName,
	''' which prefixes the path given to the constructor. For example,
	''' tMailZoznam.Fields.Mailing.Popis yields the operand path "Mailing.Popis".
	''' </summary>
	Public Shadows Class FieldsClass
		Inherits XPObjectBase.FieldsClass

		Public Sub New() 
		End Sub

		''' <summary>
		''' propertyName becomes the prefix that GetNestedName puts before every member path this
		''' instance produces.
		''' </summary>
		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName) 
		End Sub

		Public ReadOnly Property TypSablony As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("TypSablony"))
			End Get
		End Property

		Public ReadOnly Property CisloMailingu As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("CisloMailingu"))
			End Get
		End Property

		Public ReadOnly Property Popis As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Popis"))
			End Get
		End Property

		Public ReadOnly Property Predmet As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Predmet"))
			End Get
		End Property

		''' <summary>
		''' Returns the user type's FieldsClass so criteria can reach members beyond the reference,
		''' such as "Vytvoril.&lt;member&gt;".
		''' </summary>
		Public ReadOnly Property Vytvoril As tUzivatel.FieldsClass
			Get
				Return New tUzivatel.FieldsClass(GetNestedName("Vytvoril"))
			End Get
		End Property

		Public ReadOnly Property DatumVytvorenia As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("DatumVytvorenia"))
			End Get
		End Property

		''' <summary>
		''' Returns only the base FieldsClass, so this path offers just the base members of the
		''' category, not its own.
		''' </summary>
		Public ReadOnly Property Kategoria As XPObjectBase.FieldsClass
			Get
				Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria"))
			End Get
		End Property

		Public ReadOnly Property Sablona As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Sablona"))
			End Get
		End Property

		Public ReadOnly Property MailNeplaticom As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("MailNeplaticom"))
			End Get
		End Property

		''' <summary>
		''' Collection operand, usable in criteria that aggregate over the mailing's items.
		''' </summary>
		Public ReadOnly Property ZoznamMailov As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ZoznamMailov"))
			End Get
		End Property

		Public ReadOnly Property Prilohy As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Prilohy"))
			End Get
		End Property

		Public ReadOnly Property Pripravene As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Pripravene"))
			End Get
		End Property

		Public ReadOnly Property Odoslane As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Odoslane"))
			End Get
		End Property

		Public ReadOnly Property LogString As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("LogString"))
			End Get
		End Property

	End Class
	''' <summary>
	''' Shared cache behind Fields, filled on first access.
	''' </summary>
	Shared _Fields As FieldsClass

#End Region
End Class


''' <summary>
''' Mailingová položka
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pomocna),
 AplikaciaAttribute(eAplikaciaTyp.EcoSun),
 NazovTabulkyAttribute("Mailingová položka",
					   "Mailingové položky")>
Public Class tMailZoznam
	Inherits XPObjectObneDor

	''' <summary>
	''' Backing fields for one recipient row, each written through SetPropertyValue in its setter.
	''' </summary>
	Private _regist As eTypRegMailing
	Private _OdoslatHromadneNeskor As Boolean
	Private _Mailing As tMailing
	Private _MailKontakt As tKomunikacneCislo
	Private _Stav As EnumStavMailingu
	Private _PopisStavu As String
	Private _DatumOdoslania As DateTime
	Private _spravaNeplaticovi As String
	Private _poznamka As String
	Private _DatumPreposlania As DateTime
	<ShowInGrid(InGrid.Hide)>
	Private _pomKontakt As tOrganizacia
	Private _sumaPohladavok As Decimal

	''' <summary>
	''' Same session cast as tMailing, which throws for other session types; unlike tMailing, no
	''' validator is registered here.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(CType(session, UnitOfWorkEcoSun))
	End Sub

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "Regist", "Typ spracovania"), GroupField("Kategorizácia"), ShowInGrid(InGrid.Show)>
	Public Property Regist As eTypRegMailing
		Get
			Return _regist
		End Get
		Set(ByVal value As eTypRegMailing)
			SetPropertyValue(Of eTypRegMailing)("Regist", _regist, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "OdoslatHromadneNeskor", "Odoslať hromadne neskôr"),
	 GroupField("Doplnkové polia")>
	Public Property OdoslatHromadneNeskor() As Boolean
		Get
			Return _OdoslatHromadneNeskor
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("OdoslatHromadneNeskor", _OdoslatHromadneNeskor, value)
		End Set
	End Property

	''' <summary>
	''' Reference side of the Mailing-Zoznam association; setting it adds the row to that mailing's
	''' ZoznamMailov collection and removes it from the previous one.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "Mailing", "Mailing"),
	 Association("Mailing-Zoznam"), GroupField("Kategorizácia"), ShowInGrid(InGrid.Hide)>
	Public Property Mailing() As tMailing
		Get
			Return _Mailing
		End Get
		Set(ByVal value As tMailing)
			SetPropertyValue(Of tMailing)("Mailing", _Mailing, value)
		End Set
	End Property

	''' <summary>
	''' Indexed creates a database index on the contact reference, which helps finding every row for
	''' a given contact.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "MailKontakt", "MailKontakt"), GroupField("Kategorizácia"), ClearReference, Indexed()>
	Public Property MailKontakt() As tKomunikacneCislo
		Get
			Return _MailKontakt
		End Get
		Set(ByVal value As tKomunikacneCislo)
			SetPropertyValue(Of tKomunikacneCislo)("MailKontakt", _MailKontakt, value)
		End Set
	End Property

	''' <summary>
	''' The Odoslané value is what tMailing's Pripravene/Odoslane collections and server sources
	''' split on; any other value counts as not yet sent.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "Stav", "Stav"), GroupField("Kategorizácia"), ShowInGrid(InGrid.Show)>
	Public Property Stav() As EnumStavMailingu
		Get
			Return _Stav
		End Get
		Set(ByVal value As EnumStavMailingu)
			SetPropertyValue(Of EnumStavMailingu)("Stav", _Stav, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "PopisStavu", "Popis stavu"), GroupField("Kategorizácia"), ShowInGrid(InGrid.Show), Size(150)>
	Public Property PopisStavu() As String
		Get
			Return _PopisStavu
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("PopisStavu", _PopisStavu, value)
		End Set
	End Property

	''' <summary>
	''' A non-nullable DateTime, so until it is set it holds DateTime.MinValue rather than Nothing;
	''' the same applies to DatumPreposlania.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "DatumOdoslania", "Odoslané"), ShowInGrid(InGrid.Show)>
	Public Property DatumOdoslania() As DateTime
		Get
			Return _DatumOdoslania
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("DatumOdoslania", _DatumOdoslania, value)
		End Set
	End Property

	''' <summary>
	''' Size(-1) maps the text to an unlimited-length column.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "SpravaNeplaticovi", "Správa neplatičovi"), GroupField("Doplnkové polia"), Size(-1), ShowInGrid(InGrid.Hide)>
	Public Property SpravaNeplaticovi() As String
		Get
			Return _spravaNeplaticovi
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("SpravaNeplaticovi", _spravaNeplaticovi, value)
		End Set
	End Property

	''' <summary>
	''' Size(20) caps the note at 20 characters.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "Poznamka", "Poznámka"), GroupField("Doplnkové polia"), Size(20), ShowInGrid(InGrid.Hide)>
	Public Property Poznamka() As String
		Get
			Return _poznamka
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("Poznamka", _poznamka, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "DatumPreposlania", "Preposlané"), GroupField("Doplnkové polia"), ShowInGrid(InGrid.Show)>
	Public Property DatumPreposlania() As DateTime
		Get
			Return _DatumPreposlania
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("DatumPreposlania", _DatumPreposlania, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "PomKontakt", "PomKontakt"), GroupField("Doplnkové polia"), ClearReference>
	Public Property PomKontakt() As tOrganizacia
		Get
			Return _pomKontakt
		End Get
		Set(ByVal value As tOrganizacia)
			SetPropertyValue(Of tOrganizacia)("PomKontakt", _pomKontakt, value)
		End Set
	End Property

	''' <summary>
	''' Stored decimal amount per recipient; nothing in this class computes it.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "SumaPohladavok", "Suma pohľadávok"),
	 ShowInGrid(InGrid.Hide), GroupField("Doplnkové polia")>
	Public Property SumaPohladavok() As Decimal
		Get
			Return _sumaPohladavok
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPohladavok", _sumaPohladavok, value)
		End Set
	End Property

	''' <summary>
	''' Derived from the contact on each read and not stored; Nothing when no contact is set.
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "Organizacia", "Organizacia"), GroupField("Kategorizácia")>
	Public ReadOnly Property Organizacia As tOrganizacia
		Get
			Return (MailKontakt?.Organizacia)
		End Get
	End Property

	''' <summary>
	''' Only the contact's own Prevadzka, with no fallback to the person's Prevadzka as in
	''' tDistribucnyZoznamMail.
	''' </summary>
	<GroupField("Kategorizácia")>
	Public ReadOnly Property Prevadzka As tPrevadzka
		Get
			Return (MailKontakt?.Prevadzka)
		End Get
	End Property

	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "Osoba", "Osoba"), GroupField("Kategorizácia"), ClearReference>
	Public ReadOnly Property Osoba As tOsoba
		Get
			Return (MailKontakt?.Osoba)
		End Get
	End Property
	''' <summary>
	''' Each missing part becomes String.Empty, so mailing "M01" with contact Cislo "x" gives "M01,
	''' x", and a row with neither gives ", ".
	''' </summary>
	<DXDisplayName(GetType(tMailZoznam), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return If(Mailing Is Nothing, String.Empty, Mailing.CisloMailingu) & ", " & If(MailKontakt Is Nothing, String.Empty, MailKontakt.Cislo)
		End Get
	End Property

	#Region "FieldClass"
	''' <summary>
	''' Same lazy shared instance pattern as tMailing.Fields.
	''' </summary>
	Public Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then 
				_Fields = New FieldsClass() 
			End If
			
			Return _Fields
		End Get
	End Property

	Public Shadows Class FieldsClass
		Inherits XPObjectBase.FieldsClass

		Public Sub New() 
		End Sub

		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName) 
		End Sub

		''' <summary>
		''' Returns tMailing's FieldsClass prefixed with "Mailing", so Fields.Mailing.CisloMailingu
		''' produces the path "Mailing.CisloMailingu".
		''' </summary>
		Public ReadOnly Property Mailing As tMailing.FieldsClass
			Get
				Return New tMailing.FieldsClass(GetNestedName("Mailing"))
			End Get
		End Property

		''' <summary>
		''' Lets criteria walk into the contact's members through its own FieldsClass with the
		''' "MailKontakt" prefix.
		''' </summary>
		Public ReadOnly Property MailKontakt As tKomunikacneCislo.FieldsClass
			Get
				Return New tKomunikacneCislo.FieldsClass(GetNestedName("MailKontakt"))
			End Get
		End Property

		Public ReadOnly Property Stav As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Stav"))
			End Get
		End Property

		Public ReadOnly Property PopisStavu As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("PopisStavu"))
			End Get
		End Property

		Public ReadOnly Property DatumOdoslania As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("DatumOdoslania"))
			End Get
		End Property

		Public ReadOnly Property SpravaNeplaticovi As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("SpravaNeplaticovi"))
			End Get
		End Property

		Public ReadOnly Property Poznamka As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Poznamka"))
			End Get
		End Property

		Public ReadOnly Property PomKontakt As tOrganizacia.FieldsClass
			Get
				Return New tOrganizacia.FieldsClass(GetNestedName("PomKontakt"))
			End Get
		End Property

		Public ReadOnly Property SumaPohladavok As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("SumaPohladavok"))
			End Get
		End Property

		Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
			Get
				Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
			End Get
		End Property

		Public ReadOnly Property Prevadzka As tPrevadzka.FieldsClass
			Get
				Return New tPrevadzka.FieldsClass(GetNestedName("Prevadzka"))
			End Get
		End Property

		Public ReadOnly Property Osoba As tOsoba.FieldsClass
			Get
				Return New tOsoba.FieldsClass(GetNestedName("Osoba"))
			End Get
		End Property

		Public ReadOnly Property LogString As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("LogString"))
			End Get
		End Property

		Public ReadOnly Property Prilohy As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Prilohy"))
			End Get
		End Property
	End Class
	''' <summary>
	''' Shared cache behind Fields, filled on first access.
	''' </summary>
	Shared _Fields As FieldsClass

#End Region
End Class
