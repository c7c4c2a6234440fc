' Defines an XPO persistent record for one contact value (Cislo) whose TypCisla selects Telefón,
' Mobil, Fax or Mail handling, attached to an Organizacia, a Prevadzka and/or an Osoba. Changes to
' the number or to an owner go through OnChanged into SetHlavneCislo. That method fills the
' owner's matching main slot when it is empty and aligns Organizacia and Prevadzka along the
' Osoba-Prevadzka chain, with a per-instance flag blocking re-entry. OnSaving derives CisloNormal
' and Kategorie, and OnSaved refreshes the cached own organization when it is the owner. A lazily
' created Fields object builds criteria, and two Vytvor factories set values in the order the
' owner logic needs.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSunC)> _
<NazovTabulky("Číslo, e-mail", "Čísla, e-maily")> _
<AspEditPage("DetailKomunikacneCislo")> _
<ObrazokTabulky("BO_Phone")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.RucneZadavany)> _
<KeyPropertyForImport("TypCisla.TypID", "Cislo")> _
Public Class tKomunikacneCislo
    Inherits XpoEcoSun
    Implements iOpravnenia

#Region "Init"

    ''' <summary>
    ''' Shared Type slots belong to the class, not to a record; NonPersistent keeps XPO from mapping
    ''' them to columns.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' Every instance, including ones XPO loads from storage, registers a
    ''' tKomunikacneCisloValidator through ValidatorGlobal.PridajValidator and passes the result to
    ''' InitValidator.
    ''' </summary>
    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage. 
        ' Do not place any code here or place it only when the EnableCodeExecutionForLoadingFromStorage flag is set to true. 
        ' PLEASE DO NOT PLACE OBJECT INITIALIZATION LOGIC HERE.
        InitValidator(ValidatorGlobal.PridajValidator(New tKomunikacneCisloValidator))
    End Sub

    ''' <summary>
    ''' Re-entrancy guard for SetHlavneCislo. While it is True, property changes made inside
    ''' SetHlavneCislo still reach OnChanged, but the nested SetHlavneCislo calls return at once.
    ''' </summary>
    Dim NastavujemHlavneCislo As Boolean = False

#End Region

#Region "Opravnenia"

    ''' <summary>
    ''' Backing store for the delete permission string of iOpravnenia, limited to 40 characters; the
    ''' change is raised under the name PravaDelete.
    ''' </summary>
    Private _PravaDelete As String
    <Size(40)> _
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PravaDelete", "Práva výmaz")> _
    <GroupField("Oprávnenia")> _
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PravaDelete", _PravaDelete, value)
        End Set
    End Property

    ''' <summary>
    ''' Read permission string, indexed so queries filtering on it can use the index.
    ''' </summary>
    Private _PravaRead As String
    <Size(40)> _
    <Indexed> _
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PravaRead", "Práva čítanie")> _
    <GroupField("Oprávnenia")> _
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property

    Private _PravaWrite As String
    <Size(40)> _
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PravaWrite", "Práva zápis")> _
    <GroupField("Oprávnenia")> _
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property

#End Region

#Region "Property"

    ''' <summary>
    ''' The TypID of this type decides which main slot of the owner SetHlavneCislo may fill.
    ''' Changing TypCisla alone triggers no owner update in OnChanged.
    ''' </summary>
    Private _TypCisla As tTypCisla
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "TypCisla", "Typ čísla")> _
    Public Property TypCisla As tTypCisla
        Get
            Return _TypCisla
        End Get
        Set(ByVal value As tTypCisla)
            SetPropertyValue(NameOf(TypCisla), _TypCisla, value)
        End Set
    End Property

    ''' <summary>
    ''' Contact text as entered; OnSaving derives CisloNormal from it, and a change here re-offers
    ''' the record to all owners.
    ''' </summary>
    Private _Cislo As String
    <Indexed()> <Size(100)> _
    <ShowInGrid(InGrid.Visible)> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Cislo", "Kontakt")> _
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Cislo), _Cislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived value: OnSaving overwrites it with Retazce.IbaCisla(Cislo) on each save while
    ''' application logic is on, so edits made directly here do not last.
    ''' </summary>
    Private _CisloNormal As String
    <Indexed()> <Size(50)> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "CisloNormal", "Číslo (normované)")> _
    <GroupField("Systémové polia")> _
    Public Property CisloNormal As String
        Get
            Return _CisloNormal
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloNormal), _CisloNormal, value)
        End Set
    End Property

    Private _Popis As String
    <Size(100)> _
    <ShowInGrid(InGrid.Visible)> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Popis", "Popis")> _
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    Private _Organizacia As tOrganizacia
    <Association("Organizacia-Komunikacia", GetType(tOrganizacia))> _
    <Delayed()> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Organizacia", "Organizacia")> _
    <GroupField("Zaradenie")> _
    Public Property Organizacia As tOrganizacia
        Get
            ' Delayed: XPO loads the referenced organization on first read of this property, not
            ' together with the record.
            Return GetDelayedPropertyValue(Of tOrganizacia)("Organizacia")
        End Get
        Set(ByVal value As tOrganizacia)
            SetDelayedPropertyValue(Of tOrganizacia)("Organizacia", value)
        End Set
    End Property

    Private _Prevadzka As tPrevadzka
    <ShowInGrid(InGrid.VisibleAndImportExport)> _
    <Association("Prevadzka-Komunikacia", GetType(tPrevadzka))> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Prevadzka", "Prevadzka")> _
    <GroupField("Zaradenie")> _
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As tOsoba
    <ShowInGrid(InGrid.VisibleAndImportExport)> _
    <Association("Osoba-Komunikacia", GetType(tOsoba))> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Osoba", "Osoba")> _
    <Delayed()> _
    <GroupField("Zaradenie")> _
    Public Property Osoba As tOsoba
        Get
            ' Also delayed, so reading Osoba or OsobaMeno, or running SetHlavneCislo, may hit
            ' storage once.
            Return GetDelayedPropertyValue(Of tOsoba)("Osoba")
        End Get
        Set(ByVal value As tOsoba)
            SetDelayedPropertyValue(Of tOsoba)("Osoba", value)
        End Set
    End Property

    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "PrevadzkaNazov", "Prevádzka")> _
    <GroupField("Zaradenie")> _
    Public ReadOnly Property PrevadzkaNazov As String
        Get
            ' Returns an empty string rather than Nothing when no Prevadzka is set, so callers
            ' need no null check.
            Dim tmp As String = String.Empty
            If Prevadzka IsNot Nothing Then tmp = Prevadzka.Nazov
            Return tmp
        End Get
    End Property

    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "OsobaMeno", "Osoba Meno")> _
    <GroupField("Zaradenie")> _
    Public ReadOnly Property OsobaMeno As String
        Get
            ' Same pattern for the person: an empty string when Osoba is Nothing, otherwise
            ' CeleMenoBezFunkcie.
            Dim tmp As String = String.Empty
            If Osoba IsNot Nothing Then tmp = Osoba.CeleMenoBezFunkcie
            Return tmp
        End Get
    End Property


    Private _Priorita As EnumPriorita
    <ShowInGrid(InGrid.Visible)> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Priorita", "Priorita")> _
    Public Property Priorita As EnumPriorita
        Get
            Return _Priorita
        End Get
        Set(ByVal value As EnumPriorita)
            SetPropertyValue(NameOf(Priorita), _Priorita, value)
        End Set
    End Property

    Private _kategoria As tKategoriaTelZoznam
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Kategória", "Kategória")> _
    <GroupField("Zaradenie")> _
    <HromadnaZmenaPovolena("Nazov", False, Nothing, Nothing, False, "Oid")>
    Public Property Kategoria As tKategoriaTelZoznam
        Get
            Return _kategoria
        End Get
        Set(value As tKategoriaTelZoznam)
            SetPropertyValue("Kategoria", _kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the Oids of the chosen categories as text; Kategorie is rebuilt from it on save.
    ''' </summary>
    Private _kategorieOid As String
    <ShowInGrid(InGrid.VisibleAndFastSearch)>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "KategorieOid", "Kategórie Oid")>
    Public Property KategorieOid() As String
        Get
            Return _kategorieOid
        End Get
        Set(value As String)
            SetPropertyValue("KategorieOid", _kategorieOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Display text of the categories. OnSaving replaces it with names looked up from KategorieOid,
    ''' so edits made directly here do not survive a save while application logic is on.
    ''' </summary>
    Private _kategorie As String
    <ShowInGrid(InGrid.VisibleAndImportExport)>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "Kategorie", "Kategórie")>
    <GroupField("Zaradenie")>
    Public Property Kategorie() As String
        Get
            Return _kategorie
        End Get
        Set(value As String)
            SetPropertyValue("Kategorie", _kategorie, value)
        End Set
    End Property

#End Region

#Region "Maily"

    ''' <summary>
    ''' Independent Boolean flags, persisted as set; nothing in this class reads them.
    ''' </summary>
    Private _mailFaktury As Boolean
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "MailFaktury", "Email pre faktúry")> _
    <GroupField("Zaradenie")> _
    Public Property MailFaktury As Boolean
        Get
            Return _mailFaktury
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MailFaktury), _mailFaktury, value)
        End Set
    End Property

    Private _mailObjednavky As Boolean
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "MailObjednavky", "Email pre objednávky")> _
    <GroupField("Zaradenie")> _
    Public Property MailObjednavky As Boolean
        Get
            Return _mailObjednavky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MailObjednavky), _mailObjednavky, value)
        End Set
    End Property

    Private _mailUpomienky As Boolean
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "MailUpomienky", "Email pre upomienky")> _
    <GroupField("Zaradenie")> _
    Public Property MailUpomienky As Boolean
        Get
            Return _mailUpomienky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MailUpomienky), _mailUpomienky, value)
        End Set
    End Property

    Private _mailModul1 As Boolean
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "MailModul1", "Email pre modul 1")> _
    <GroupField("Zaradenie")> _
    Public Property MailModul1 As Boolean
        Get
            Return _mailModul1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MailModul1), _mailModul1, value)
        End Set
    End Property

    Private _MailDodaky As Boolean
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "MailDodaky", "Mail pre dodacie listy")> _
    <GroupField("Zaradenie")> _
    Public Property MailDodaky As Boolean
        Get
            Return _MailDodaky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MailDodaky), _MailDodaky, value)
        End Set
    End Property

#End Region

#Region "LogText"

    ''' <summary>
    ''' As a persistent alias, the concatenation of Cislo, a space and Popis can be evaluated in
    ''' queries, and EvaluateAlias computes the same expression in memory. Example: Cislo "0900 111
    ''' 222" and Popis "office" give "0900 111 222 office".
    ''' </summary>
    <PersistentAlias("Concat(Cislo,' ',Popis)")> _
    <ShowInGrid(InGrid.Visible)> _
    <DXDisplayName(GetType(tKomunikacneCislo), "EcoSunDataRes", "LogText", "LogText")> _
    Public ReadOnly Property LogText As String
        Get
            Return EvaluateAlias(NameOf(LogText))
        End Get
    End Property

#End Region

#Region "properties"
    ''' <summary>
    ''' Base handling runs first, then each relevant property triggers SetHlavneCislo followed by
    ''' EndEdit. A change of Cislo re-offers this record to all three owners, while a change of an
    ''' owner offers it only to the new owner taken from newValue.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' pokial ty nemas aplikacnu logiku
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' The calls run one after another and the flag is cleared between them. An earlier call
        ' may already have reassigned Organizacia or Prevadzka from Osoba, so the later calls see
        ' the updated owners.
        If propertyName = NameOf(Cislo) Then
            'ak sa meni telefonne cislo
            SetHlavneCislo(Organizacia)
            SetHlavneCislo(Prevadzka)
            SetHlavneCislo(Osoba)
            EndEdit()
        End If

        If propertyName = NameOf(Organizacia) Then
            ' newValue is the owner just assigned. When the assignment itself comes from inside
            ' SetHlavneCislo, this call returns immediately because of the guard.
            SetHlavneCislo(CType(newValue, tOrganizacia))
            EndEdit()
        End If

        If propertyName = NameOf(Prevadzka) Then
            SetHlavneCislo(CType(newValue, tPrevadzka))
            EndEdit()
        End If

        If propertyName = NameOf(Osoba) Then
            SetHlavneCislo(CType(newValue, tOsoba))
            EndEdit()
        End If

    End Sub

    ''' <summary>
    ''' The GoTo makes MyBase.OnSaving run even when application logic is off; only the derivation
    ''' of CisloNormal and Kategorie is skipped.
    ''' </summary>
    Protected Overrides Sub OnSaving()

        If AplikacnaLogikaVypnuta Then GoTo ende

        ' Normalized copy of the number, stored separately and indexed for searching.
        CisloNormal = Retazce.IbaCisla(Cislo)
        ' Turns the Oid list in KategorieOid into a text of tKomunikacneCisloKategoria Nazov
        ' values through DataSpolFun.VytvorTextyzOid.
        Kategorie = DataSpolFun.VytvorTextyzOid(Me, NameOf(KategorieOid), GetType(tKomunikacneCisloKategoria), "Nazov")

ende:
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Runs after the base save; deleted records and records without an Organizacia do nothing
    ''' here.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()

        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If

        If IsDeleted = False Then

            If Organizacia IsNot Nothing Then
                ' The null-conditional chain yields Nothing when AplikaciaDataEcoSun or
                ' SpolocneAppBase is missing, and If treats that as False. The reload is therefore
                ' reached only when both exist and the Oid matches.
                If AplikaciaDataEcoSun?.SpolocneAppBase?.OidVlastnaOrganizacia.Equals(Organizacia.Oid) Then
                    ' Reloads the globally held own organization so it reflects the saved contact.
                    AplikaciaDataEcoSun.Nastavenia.Global.PrenacitajVlastnuOrganizaciu()
                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' lOrgPrevOs is typed Object, so its Telefon, Mobil, Fax and Mail members are resolved by late
    ''' binding, and tOrganizacia, tPrevadzka or tOsoba can be passed. An existing main entry is
    ''' never replaced; a slot is filled only when empty. Exits without effect when re-entered, when
    ''' the owner is Nothing or when TypCisla is not set.
    ''' </summary>
    Private Sub SetHlavneCislo(ByVal lOrgPrevOs As Object)
        If NastavujemHlavneCislo Then Exit Sub

        If lOrgPrevOs Is Nothing Then Exit Sub
        If TypCisla Is Nothing Then Exit Sub

        NastavujemHlavneCislo = True

        ' Example: a TypCisla whose TypID is Mobil, with an owner whose Mobil is Nothing, makes
        ' this record the owner's Mobil; if Mobil already points elsewhere, nothing changes.
        ' TypIDs outside the four cases leave all slots untouched.
        Select Case CType(TypCisla.TypID, eTypCisla)
            Case eTypCisla.Telefón
                If lOrgPrevOs.Telefon Is Nothing Then lOrgPrevOs.Telefon = Me
            Case eTypCisla.Mobil
                If lOrgPrevOs.Mobil Is Nothing Then lOrgPrevOs.Mobil = Me
            Case eTypCisla.Fax
                If lOrgPrevOs.Fax Is Nothing Then lOrgPrevOs.Fax = Me
            Case eTypCisla.Mail
                If lOrgPrevOs.Mail Is Nothing Then lOrgPrevOs.Mail = Me
        End Select
        ' ak tu rozpytavam hlavneho cislo z Osoby tak tu nastavujem aj vsetky ostatne polia
        If Osoba IsNot Nothing Then
            ' Prevadzka is assigned even when Osoba.Prevadzka is Nothing, which clears any
            ' Prevadzka set before. Because the guard is on, the OnChanged calls raised by these
            ' assignments do not fill main slots of the new Organizacia or Prevadzka.
            Organizacia = Osoba.Organizacia
            If Organizacia IsNot Nothing Then Organizacia.KomunikacnyZoznam.Add(Me)
            Prevadzka = Osoba.Prevadzka
            If Prevadzka IsNot Nothing Then Prevadzka.KomunikacnyZoznam.Add(Me)
        End If

        ' Runs after the Osoba block, so the Prevadzka's organization wins. Example:
        ' Osoba.Organizacia is O1, Osoba.Prevadzka is P and P.Organizacia is O2; Organizacia ends
        ' as O2.
        If Prevadzka IsNot Nothing Then
            Organizacia = Prevadzka.Organizacia
            If Organizacia IsNot Nothing Then Organizacia.KomunikacnyZoznam.Add(Me)
        End If


        ' Cleared only at the end, so every property change made above stays shielded from
        ' re-entry.
        NastavujemHlavneCislo = False
    End Sub

#End Region

#Region "createtoken"

    ''' <summary>
    ''' Example: TypCisla.Typ "Fax" and Cislo "02 123" give "Fax, 02 123"; without a type the result
    ''' starts with ", ".
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Dim txt As String = String.Empty

            If TypCisla IsNot Nothing Then txt = TypCisla.Typ

            Return txt & ", " & Cislo
        End Get
    End Property

#End Region

#Region "delete"
    ''' <summary>
    ''' When the object pointing at this record through member is one of the listed owner or
    ''' mail-list types, that reference is cleared on it and its KontrolovatReferencie is switched
    ''' off. Both happen before the base handling; other types get only the base handling.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        '--- musime vermazat referencie z predkov udajov 
        If _
            TypeOf theObject Is tOrganizacia OrElse
            TypeOf theObject Is tPrevadzka OrElse
            TypeOf theObject Is tOsoba OrElse
            TypeOf theObject Is tOsoba OrElse
            TypeOf theObject Is tDistribucnyZoznamMail OrElse
            TypeOf theObject Is tMailZoznam _
        Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function
#End Region

#Region "Fields"

    ''' <summary>
    ''' Created on first access and then reused for every later call.
    ''' </summary>
    Public Overloads Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Properties return operands named through GetNestedName. The association properties return
    ''' the target type's FieldsClass, so criteria can reach members of TypCisla, Organizacia,
    ''' Prevadzka or Osoba.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TypCisla As tTypCisla.FieldsClass
            Get
                Return New tTypCisla.FieldsClass(MyBase.GetNestedName("TypCisla"))
            End Get
        End Property

        Public ReadOnly Property Cislo As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Cislo"))
            End Get
        End Property

        Public ReadOnly Property CisloNormal As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("CisloNormal"))
            End Get
        End Property

        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Popis"))
            End Get
        End Property

        Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(MyBase.GetNestedName("Organizacia"))
            End Get
        End Property

        Public ReadOnly Property Prevadzka As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(MyBase.GetNestedName("Prevadzka"))
            End Get
        End Property

        Public ReadOnly Property Osoba As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(MyBase.GetNestedName("Osoba"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkaNazov As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PrevadzkaNazov"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("LogString"))
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Looks up the tTypCisla with the given TypID in the same unit of work; if none exists,
    ''' TypCisla stays Nothing and SetHlavneCislo does nothing. Order matters: Cislo is set while no
    ''' owner is known, TypCisla next and the owner last, so the owner assignment reaches
    ''' SetHlavneCislo with the type already set. Setting the owner before TypCisla would leave the
    ''' owner's main slot empty.
    ''' </summary>
    Public Shared Function Vytvor(pUow As UnitOfWorkEcoSun, pCislo As String, pTyp As eTypCisla, Optional pOrg As tOrganizacia = Nothing) As tKomunikacneCislo
        Dim t = (From tc In New XPQuery(Of tTypCisla)(pUow)
                 Where tc.TypID = pTyp).FirstOrDefault

        Vytvor = New tKomunikacneCislo(pUow)
        With Vytvor
            .Cislo = pCislo
            .TypCisla = t
            .Organizacia = pOrg
        End With

    End Function

    ''' <summary>
    ''' Same as the organization overload but attaches the record to pOsoba, and SetHlavneCislo then
    ''' takes Organizacia and Prevadzka from the person. With pOsoba Nothing, Osoba does not change
    ''' and no owner logic runs.
    ''' </summary>
    Public Shared Function Vytvor(pUow As UnitOfWorkEcoSun, pCislo As String, pTyp As eTypCisla, Optional pOsoba As tOsoba = Nothing) As tKomunikacneCislo
        Dim t = (From tc In New XPQuery(Of tTypCisla)(pUow)
                 Where tc.TypID = pTyp).FirstOrDefault

        Vytvor = New tKomunikacneCislo(pUow)
        With Vytvor
            .Cislo = pCislo
            .TypCisla = t
            .Osoba = pOsoba
        End With

    End Function

#End Region

End Class
