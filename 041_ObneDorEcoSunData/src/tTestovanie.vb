' Defines a persistent XPO business object that records one test case. It holds three user
' references (Zadavatel2, Zabezpecuje2, NaVedomie2), each paired with a separate 100-character
' string property. It also holds references to a site, a material category, a project, a supplier
' and a contact, plus several dates, free-text notes, enum-valued outcomes and an aggregated
' collection of attachments. Every writable property stores into a private backing field through
' SetPropertyValue, so the owning unit of work tracks each change. Two read-only properties are
' persistent aliases over the attachment collection, and LogString joins four related values into
' one line. The nested FieldsClass, reached through the shared Fields instance, builds typed
' criteria operands for every property.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Evidencia testovania
''' </summary>
<Aplikacia(eAplikaciaTyp.aEcoSun), NazovTabulky("Testovanie", "Testovanie"), AspEditPage("DetailTestovanie"), ObrazokTabulky("Action_StateMachine"), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tTestovanie
    Inherits XpoEcoSun

    ''' <summary>
    ''' These fields are Shared, so one Type value serves every instance. NonPersistent keeps XPO
    ''' from mapping them. Each stays Nothing until some code assigns it.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' XPO calls this constructor with the session that loads or creates the object. The CType cast
    ''' requires that session to actually be a UnitOfWorkEcoSun; any other Session type throws
    ''' InvalidCastException before the object is usable.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' MyBase.New must run first, so the validator is attached only after the base object
        ' exists. InitValidator receives whatever PridajValidator returns.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tTestovanieValidator())
        InitValidator(validator)
    End Sub


    ''' <summary>
    ''' PersistentAlias makes this a computed, read-only value. When it is used in criteria or
    ''' sorting, XPO translates the expression into the query; when it is read, EvaluateAlias
    ''' computes it in memory. With three attachments it yields True, and with none it yields False.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Priloha", "Príloha")>
    Public ReadOnly Property Priloha() As Boolean
        Get
            ' Convert.ToBoolean maps a Nothing result to False, so an alias that yields no value
            ' reads as no attachment instead of throwing.
            Return Convert.ToBoolean(EvaluateAlias("Priloha"))
        End Get
    End Property

    ''' <summary>
    ''' Uses the same collection as Priloha but returns the raw count. Both alias expressions name
    ''' Prilohy, so renaming that property means updating both strings.
    ''' </summary>
    <PersistentAlias("Prilohy.Count")>
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_PrilohaPocet_PocetPriloh_Caption", "Počet príloh")>
    Public ReadOnly Property PrilohaPocet() As Integer
        Get
            ' EvaluateAlias takes the property name, not the expression, so the string must match
            ' this property exactly. Convert.ToInt32 turns Nothing into 0.
            Return Convert.ToInt32(EvaluateAlias("PrilohaPocet"))
        End Get
    End Property

    ''' <summary>
    ''' XPO stores this reference as a key to a tUzivatel row. It is independent of Zadavatel2Str:
    ''' setting one never changes the other within this class.
    ''' </summary>
    Private _Zadavatel2 As ObneDor.Fw.Data.tUzivatel
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Zadavatel2", "Zadávateľ")>
    Public Property Zadavatel2 As ObneDor.Fw.Data.tUzivatel
        Get
            Return _Zadavatel2
        End Get
        Set(ByVal value As ObneDor.Fw.Data.tUzivatel)
            ' SetPropertyValue writes the backing field by reference and raises change
            ' notification only when the new value differs. That is how the unit of work learns
            ' the object is dirty; assigning the field directly would skip it. Every setter below
            ' follows this pattern.
            SetPropertyValue(NameOf(Zadavatel2), _Zadavatel2, value)
        End Set
    End Property

    Private _zadavatel2Str As String
    ''' <summary>
    ''' Size(100) sets the column length. This code does not shorten longer values, so what happens
    ''' to them is left to the database.
    ''' </summary>
    <Size(100)>
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Zadavatel2Str", "Zadávateľ (e-mail)")>
    Public Property Zadavatel2Str As String
        Get
            Return _zadavatel2Str
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zadavatel2Str), _zadavatel2Str, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset date holds Date.MinValue, not Nothing. Code that tests for
    ''' a missing date must compare against that default; the same applies to every Date property
    ''' below.
    ''' </summary>
    Private _datumVytvorenia As Date
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "DatumVytvorenia", "Dátum vytvorenia")>
    Public Property DatumVytvorenia As Date
        Get
            Return _datumVytvorenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumVytvorenia), _datumVytvorenia, value)
        End Set
    End Property

    Private _datumMailZadanie As Date
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_DatumMailZadanie_DatumMailZadanie_Caption", "Dátum mail zadanie")>
    Public Property DatumMailZadanie As Date
        Get
            Return _datumMailZadanie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumMailZadanie), _datumMailZadanie, value)
        End Set
    End Property

    Private _datumMailVysledok As Date
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "DatumMailVysledok", "Dátum mail výsledok")>
    Public Property DatumMailVysledok As Date
        Get
            Return _datumMailVysledok
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumMailVysledok), _datumMailVysledok, value)
        End Set
    End Property

    ''' <summary>
    ''' The three mail dates share one pattern, and nothing in this class fills them in. Any
    ''' ordering between them depends entirely on the callers that assign them.
    ''' </summary>
    Private _datumMailDorucenie As Date
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "DatumMailDorucenie", "Dátum mail doručenie")>
    Public Property DatumMailDorucenie As Date
        Get
            Return _datumMailDorucenie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumMailDorucenie), _datumMailDorucenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Pairs with Zabezpecuje2Str the same way Zadavatel2 pairs with Zadavatel2Str, and the two are
    ''' not kept in step by this class. Its LoginMeno is the second part of LogString.
    ''' </summary>
    Private _zabezpecuje2 As ObneDor.Fw.Data.tUzivatel
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_Zabezpecuje2_SkuskuZabezpecuje_Caption", "Skúšku zabezpečuje")>
    Public Property Zabezpecuje2 As ObneDor.Fw.Data.tUzivatel
        Get
            Return _zabezpecuje2
        End Get
        Set(ByVal value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue(NameOf(Zabezpecuje2), _zabezpecuje2, value)
        End Set
    End Property

    Private _zabezpecuje2Str As String
    <Size(100)>
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_Zabezpecuje2Str_ZabezpecujeEMail_Caption", "Zabezpečuje (e-mail)")>
    Public Property Zabezpecuje2Str As String
        Get
            Return _zabezpecuje2Str
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zabezpecuje2Str), _zabezpecuje2Str, value)
        End Set
    End Property

    Private _naVedomie2 As ObneDor.Fw.Data.tUzivatel
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_NaVedomie2_NaVedomie_Caption", "Na vedomie")>
    Public Property NaVedomie2 As ObneDor.Fw.Data.tUzivatel
        Get
            Return _naVedomie2
        End Get
        Set(ByVal value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue(NameOf(NaVedomie2), _naVedomie2, value)
        End Set
    End Property

    Private _naVedomie2Str As String
    <Size(100)>
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_NaVedomie2Str_NaVedomieEMail_Caption", "Na vedomie (e-mail)")>
    Public Property NaVedomie2Str As String
        Get
            Return _naVedomie2Str
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NaVedomie2Str), _naVedomie2Str, value)
        End Set
    End Property

    ''' <summary>
    ''' Its Nazov feeds the third part of LogString, so a tPrevadzka whose Nazov is Nothing
    ''' contributes nothing visible there.
    ''' </summary>
    Private _zavod As tPrevadzka
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Zavod", "Závod")>
    Public Property Zavod As tPrevadzka
        Get
            Return _zavod
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(NameOf(Zavod), _zavod, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as tKategoriaKontaktu2 despite the property name, so criteria built through
    ''' Fields.Material drill into that type's fields.
    ''' </summary>
    Private _material As tKategoriaKontaktu2
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Material", "Materiál")>
    Public Property Material As tKategoriaKontaktu2
        Get
            Return _material
        End Get
        Set(ByVal value As tKategoriaKontaktu2)
            SetPropertyValue(NameOf(Material), _material, value)
        End Set
    End Property

    Private _specifikacia As String
    <Size(40)>
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Specifikacia", "Bližšia špecifikácia")>
    Public Property Specifikacia As String
        Get
            Return _specifikacia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Specifikacia), _specifikacia, value)
        End Set
    End Property

    Private _velkost As String
    ''' <summary>
    ''' Velkost and TerminDorucenia are free text of at most 20 characters. No parsing or range
    ''' check applies to either of them here.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Velkost", "Veľkosť vzorky")>
    Public Property Velkost As String
        Get
            Return _velkost
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Velkost), _velkost, value)
        End Set
    End Property

    ''' <summary>
    ''' Its Popis is the last part of LogString.
    ''' </summary>
    Private _projekt As tPripad
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Projekt", "Projekt")>
    Public Property Projekt As tPripad
        Get
            Return _projekt
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(NameOf(Projekt), _projekt, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing here ties KontaktnaOsoba2 to the chosen Dodavatel. The two references are set
    ''' independently and are not checked against each other.
    ''' </summary>
    Private _dodavatel As tOrganizacia
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Dodavatel", "Dodávateľ")>
    Public Property Dodavatel As tOrganizacia
        Get
            Return _dodavatel
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(Dodavatel), _dodavatel, value)
        End Set
    End Property

    Private _kontaktnaOsoba2 As ObneDor.EcoSun.Data.tOsoba
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "KontaktnaOsoba2", "Kontaktná osoba")>
    Public Property KontaktnaOsoba2 As ObneDor.EcoSun.Data.tOsoba
        Get
            Return _kontaktnaOsoba2
        End Get
        Set(ByVal value As ObneDor.EcoSun.Data.tOsoba)
            SetPropertyValue(NameOf(KontaktnaOsoba2), _kontaktnaOsoba2, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO persists an enum as its underlying integer. Renumbering or reordering members of
    ''' EnumTestovanieSpecifikaciaDodavatela therefore changes the meaning of rows already stored.
    ''' </summary>
    Private _specifikaciaDodavatela As EnumTestovanieSpecifikaciaDodavatela
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "SpecifikaciaDodavatela", "Špecifikácia dodávateľa")>
    Public Property SpecifikaciaDodavatela As EnumTestovanieSpecifikaciaDodavatela
        Get
            Return _specifikaciaDodavatela
        End Get
        Set(ByVal value As EnumTestovanieSpecifikaciaDodavatela)
            SetPropertyValue(NameOf(SpecifikaciaDodavatela), _specifikaciaDodavatela, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a 20-character string rather than a Date, so any wording is accepted. It cannot be
    ''' compared chronologically in criteria.
    ''' </summary>
    Private _terminDorucenia As String
    <Size(20)>
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "TerminDorucenia", "Termín doručenia")>
    Public Property TerminDorucenia As String
        Get
            Return _terminDorucenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TerminDorucenia), _terminDorucenia, value)
        End Set
    End Property

    Private _Poznamka As String
    ''' <summary>
    ''' Size(-1) maps to an unlimited-length text column, unlike the fixed-size strings above.
    ''' </summary>
    <Size(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
        End Set
    End Property

    Private _PoznamkaLocal As String
    ''' <summary>
    ''' Has the same unlimited size as Poznamka. The two are separate columns, and neither is copied
    ''' into the other here.
    ''' </summary>
    <Size(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "PoznamkaLocal", "Poznámka - lokálny")>
    Public Property PoznamkaLocal As String
        Get
            Return _PoznamkaLocal
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PoznamkaLocal), _PoznamkaLocal, value)
        End Set
    End Property

    ''' <summary>
    ''' This String has no Size attribute, so XPO's default string column length applies. Dorucene
    ''' below, by contrast, is a Boolean.
    ''' </summary>
    Private _odoslany As String
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Odoslany", "Dokument odoslaný")>
    Public Property Odoslany As String
        Get
            Return _odoslany
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Odoslany), _odoslany, value)
        End Set
    End Property

    ''' <summary>
    ''' A Boolean field starts as False on a new record and stays so until it is assigned.
    ''' </summary>
    Private _dorucene As Boolean
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Dorucene", "Doručené do závodu")>
    Public Property Dorucene As Boolean
        Get
            Return _dorucene
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Dorucene), _dorucene, value)
        End Set
    End Property

    Private _datumPrijatia As Date
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "DatumPrijatia", "Dátum prijatia")>
    Public Property DatumPrijatia As Date
        Get
            Return _datumPrijatia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumPrijatia), _datumPrijatia, value)
        End Set
    End Property

    ''' <summary>
    ''' TestovanieZaver and VysledokTestu are enums stored as integers. A new record holds the value
    ''' 0 in each until assigned, whichever member, if any, has that value.
    ''' </summary>
    Private _testovanieZaver As EnumTestovanieZaver
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "TestovanieZaver", "Testovanie")>
    Public Property TestovanieZaver As EnumTestovanieZaver
        Get
            Return _testovanieZaver
        End Get
        Set(ByVal value As EnumTestovanieZaver)
            SetPropertyValue(NameOf(TestovanieZaver), _testovanieZaver, value)
        End Set
    End Property

    ''' <summary>
    ''' Uniqueness of CisloProtokolu is not enforced in this class, so duplicate values are
    ''' accepted.
    ''' </summary>
    Private _cisloProtokolu As String
    <Size(30)>
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "CisloProtokolu", "Číslo protokolu")>
    Public Property CisloProtokolu As String
        Get
            Return _cisloProtokolu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloProtokolu), _cisloProtokolu, value)
        End Set
    End Property

    Private _datumRealizacie As Date
    <ShowInGrid(0)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "DatumRealizacie", "Dátum realizácie")>
    Public Property DatumRealizacie As Date
        Get
            Return _datumRealizacie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumRealizacie), _datumRealizacie, value)
        End Set
    End Property

    Private _vysledokTestu As EnumTestovanieVysledokTestu
    <ShowInGrid(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "VysledokTestu", "Výsledok testu")>
    Public Property VysledokTestu As EnumTestovanieVysledokTestu
        Get
            Return _vysledokTestu
        End Get
        Set(ByVal value As EnumTestovanieVysledokTestu)
            SetPropertyValue(NameOf(VysledokTestu), _vysledokTestu, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the attachments part of this object, so XPO deletes them together with it.
    ''' The association name must match the one on the tPriloha side for XPO to pair the two ends.
    ''' </summary>
    <Aggregated>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "Pro_tTestovanie_Prilohy_Prilohy_Caption", "Prílohy")>
    <Association("Testovanie-Prilohy", GetType(tPriloha))>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            ' GetCollection returns the association collection XPO keeps for this object, filled
            ' on first access. The CType cast requires it to be an XPCollectionSun; otherwise the
            ' cast throws.
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' Builds a short text from the LoginMeno of Zadavatel2 and Zabezpecuje2, the Nazov of Zavod
    ''' and the Popis of Projekt, in that order and separated by single spaces.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTestovanie), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Dim Zad As String = String.Empty
            Dim zab As String = String.Empty
            Dim zar As String = String.Empty
            Dim pro As String = String.Empty
            ' Each reference is checked for Nothing, so an unset one contributes an empty part
            ' instead of raising NullReferenceException. A LoginMeno, Nazov or Popis that is
            ' itself Nothing is rendered as empty by String.Format.
            If Not Zadavatel2 Is Nothing Then Zad = Zadavatel2.LoginMeno
            If Not Zabezpecuje2 Is Nothing Then zab = Zabezpecuje2.LoginMeno
            If Not Zavod Is Nothing Then zar = Zavod.Nazov
            If Not Projekt Is Nothing Then pro = Projekt.Popis
            ' Trim removes only the outer spaces. With Zadavatel2.LoginMeno = "a", no
            ' Zabezpecuje2, Zavod.Nazov = "Z1" and no Projekt, the format gives "a  Z1 " and the
            ' result is "a  Z1", keeping the inner double space. When all four parts are unset,
            ' the result is blank.
            Return String.Format("{0} {1} {2} {3}", Zad, zab, zar, pro).Trim()
        End Get
    End Property

    ''' <summary> 
    ''' Trieda s nazvami vsetkych properties pre pouzitie v kodu cez DevExpress.Data.Filtering.OperandProperty 
    ''' OperandProperty("Velkost") => tTestovanie.Fields.Velkost 
    ''' </summary> 
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' The parameterless form gives a root instance whose operands carry bare property names;
        ''' the shared Fields property uses this form.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Used when this class is reached from another object's FieldsClass. The name passed in
        ''' becomes the prefix that GetNestedName puts before each member, so an instance built with
        ''' "Test" yields an operand for "Test.Velkost".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Scalar and alias members return an OperandProperty. Because Priloha and PrilohaPocet are
        ''' persistent aliases, criteria using these operands are expanded into their Prilohy.Count
        ''' expressions.
        ''' </summary>
        Public ReadOnly Property Priloha As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Priloha)))
            End Get
        End Property
        Public ReadOnly Property PrilohaPocet As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(PrilohaPocet)))
            End Get
        End Property
        ''' <summary>
        ''' Reference members return the related type's FieldsClass built with the nested name. This
        ''' lets criteria continue into the related object's properties, for example from
        ''' Fields.Zadavatel2 into a member of tUzivatel.FieldsClass.
        ''' </summary>
        Public ReadOnly Property Zadavatel2 As ObneDor.Fw.Data.tUzivatel.FieldsClass
            Get
                Return New ObneDor.Fw.Data.tUzivatel.FieldsClass(GetNestedName(NameOf(Zadavatel2)))
            End Get
        End Property
        Public ReadOnly Property Zadavatel2Str As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Zadavatel2Str)))
            End Get
        End Property
        Public ReadOnly Property DatumVytvorenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(DatumVytvorenia)))
            End Get
        End Property
        Public ReadOnly Property DatumMailZadanie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(DatumMailZadanie)))
            End Get
        End Property
        Public ReadOnly Property DatumMailVysledok As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(DatumMailVysledok)))
            End Get
        End Property
        Public ReadOnly Property DatumMailDorucenie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(DatumMailDorucenie)))
            End Get
        End Property
        Public ReadOnly Property Zabezpecuje2 As ObneDor.Fw.Data.tUzivatel.FieldsClass
            Get
                Return New ObneDor.Fw.Data.tUzivatel.FieldsClass(GetNestedName(NameOf(Zabezpecuje2)))
            End Get
        End Property
        Public ReadOnly Property Zabezpecuje2Str As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Zabezpecuje2Str)))
            End Get
        End Property
        Public ReadOnly Property NaVedomie2 As ObneDor.Fw.Data.tUzivatel.FieldsClass
            Get
                Return New ObneDor.Fw.Data.tUzivatel.FieldsClass(GetNestedName(NameOf(NaVedomie2)))
            End Get
        End Property
        Public ReadOnly Property NaVedomie2Str As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(NaVedomie2Str)))
            End Get
        End Property
        Public ReadOnly Property Zavod As ObneDor.EcoSun.Data.tPrevadzka.FieldsClass
            Get
                Return New ObneDor.EcoSun.Data.tPrevadzka.FieldsClass(GetNestedName(NameOf(Zavod)))
            End Get
        End Property
        Public ReadOnly Property Material As ObneDor.EcoSun.Data.tKategoriaKontaktu2.FieldsClass
            Get
                Return New ObneDor.EcoSun.Data.tKategoriaKontaktu2.FieldsClass(GetNestedName(NameOf(Material)))
            End Get
        End Property
        Public ReadOnly Property Specifikacia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Specifikacia)))
            End Get
        End Property
        Public ReadOnly Property Velkost As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Velkost)))
            End Get
        End Property
        Public ReadOnly Property Projekt As ObneDor.EcoSun.Data.tPripad.FieldsClass
            Get
                Return New ObneDor.EcoSun.Data.tPripad.FieldsClass(GetNestedName(NameOf(Projekt)))
            End Get
        End Property
        Public ReadOnly Property Dodavatel As ObneDor.EcoSun.Data.tOrganizacia.FieldsClass
            Get
                Return New ObneDor.EcoSun.Data.tOrganizacia.FieldsClass(GetNestedName(NameOf(Dodavatel)))
            End Get
        End Property
        Public ReadOnly Property KontaktnaOsoba2 As ObneDor.EcoSun.Data.tOsoba.FieldsClass
            Get
                Return New ObneDor.EcoSun.Data.tOsoba.FieldsClass(GetNestedName(NameOf(KontaktnaOsoba2)))
            End Get
        End Property
        Public ReadOnly Property SpecifikaciaDodavatela As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(SpecifikaciaDodavatela)))
            End Get
        End Property
        Public ReadOnly Property TerminDorucenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(TerminDorucenia)))
            End Get
        End Property
        Public ReadOnly Property Poznamka As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Poznamka)))
            End Get
        End Property
        Public ReadOnly Property PoznamkaLocal As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(PoznamkaLocal)))
            End Get
        End Property
        Public ReadOnly Property Odoslany As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Odoslany)))
            End Get
        End Property
        Public ReadOnly Property Dorucene As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Dorucene)))
            End Get
        End Property
        Public ReadOnly Property DatumPrijatia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(DatumPrijatia)))
            End Get
        End Property
        ''' <summary>
        ''' Enum properties get a plain OperandProperty, so criteria compare against the stored enum
        ''' value.
        ''' </summary>
        Public ReadOnly Property TestovanieZaver As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(TestovanieZaver)))
            End Get
        End Property
        Public ReadOnly Property CisloProtokolu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(CisloProtokolu)))
            End Get
        End Property
        Public ReadOnly Property DatumRealizacie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(DatumRealizacie)))
            End Get
        End Property
        Public ReadOnly Property VysledokTestu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(VysledokTestu)))
            End Get
        End Property
        ''' <summary>
        ''' The collection gets a plain OperandProperty, not tPriloha's FieldsClass, so aggregate
        ''' criteria over the attachments are built on this operand.
        ''' </summary>
        Public ReadOnly Property Prilohy As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(Prilohy)))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(LogString)))
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Created lazily on the first read and reused afterwards, so tTestovanie.Fields.Velkost and
    ''' similar calls share one root instance. Each member read still builds a new OperandProperty.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
End Class
