' Defines a persistent XPO record for one Registračný list FO in the PAM application. Each record
' is tied to a month and year, an employee, a personnel user, a tPamPracovnyPomer and a set of
' insurance, interruption, MD, RD and change dates. Every writable property stores its value
' through SetPropertyValue, so the owning unit of work sees each change and writes it on commit. A
' read-only caption joins the type with the employee's full name through an alias that XPO can
' evaluate both in queries and in memory. The nested FieldsClass, reached through the shared
' Fields property, builds dotted property paths and criteria operands, so queries can filter on
' these members and on members of related objects without hand-written strings.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports DevExpress.Utils

'Registračný list FO 
<NazovTabulky("Registračný list FO", "Registračné listy FO")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamRegistracnyListFO
  Inherits XpoEcoSun

  Implements iObdobie

  ''' <summary>
  ''' Shared, so a single form type serves every instance of the class. NonPersistent keeps XPO from
  ''' mapping it as a column.
  ''' </summary>
  <NonPersistent()>
  Public Shared EditForm As Type
  ''' <summary>
  ''' Same arrangement as EditForm: one shared, unmapped value for the whole class.
  ''' </summary>
  <NonPersistent()>
  Public Shared GridForm As Type

  ''' <summary>
  ''' The object joins the given unit of work. Its changes reach the database only when that unit of
  ''' work commits.
  ''' </summary>
  Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _mesiac As Integer
  ''' <summary>
  ''' DXDisplayName looks up the caption under the key Mesiac in the EcoSunDataRes resources and
  ''' falls back to the last argument when the key is absent. Indexed asks XPO to create a database
  ''' index on this column, so filters on the month can use it.
  ''' </summary>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "Mesiac", "Mesiac")>
  <DevExpress.Xpo.Indexed()>
  Public Property iMesiac() As Integer Implements iObdobie.iMesiac
    Get
      Return _mesiac
    End Get
    Set(ByVal value As Integer)
      ' SetPropertyValue assigns the field by reference. When the value differs, it marks the
      ' object modified and raises the change notification under the name Mesiac, the same text as
      ' FieldsClass.MesiacFieldName.
      SetPropertyValue("Mesiac", _mesiac, value)
    End Set
  End Property

  Private _rok As Integer
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "Rok", "Rok")>
  <DevExpress.Xpo.Indexed()>
  Public Property iRok() As Integer Implements iObdobie.iRok
    Get
      Return _rok
    End Get
    Set(ByVal value As Integer)
      ' Notifies under the name Rok, matching RokFieldName, rather than under iRok.
      SetPropertyValue("Rok", _rok, value)
    End Set
  End Property

  Private _identifikator As System.Guid
  Public Property Identifikator() As System.Guid
    Get
      Return _identifikator
    End Get
    Set(ByVal value As System.Guid)
      SetPropertyValue("Identifikator", _identifikator, value)
    End Set
  End Property

  ''' <summary>
  ''' XPO stores this reference as a key to the employee record. Its CeleMeno feeds CelyNazovRLFO,
  ''' so replacing the employee changes the computed caption.
  ''' </summary>
  Private _zamestnanec As tPamKmen
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
  Public Property Zamestnanec() As tPamKmen
    Get
      Return _zamestnanec
    End Get
    Set(ByVal value As tPamKmen)
      SetPropertyValue("Zamestnanec", _zamestnanec, value)
    End Set
  End Property

  ''' <summary>
  ''' The enum value is the first part of CelyNazovRLFO, so changing it changes that caption too.
  ''' </summary>
  Private _typRLFO As enumTypRLFO
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "TypRLFO", "Typ RLFO")>
  Public Property TypRLFO() As enumTypRLFO
    Get
      Return _typRLFO
    End Get
    Set(ByVal value As enumTypRLFO)
      SetPropertyValue("TypRLFO", _typRLFO, value)
    End Set
  End Property

  Private _personalista As tUzivatel
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "Personalista", "Personalista")>
  Public Property Personalista() As tUzivatel
    Get
      Return _personalista
    End Get
    Set(ByVal value As tUzivatel)
      SetPropertyValue("Personalista", _personalista, value)
    End Set
  End Property

  Private _druhRLFO As tcisDruhRLFO
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DruhRLFO", "Druh RLFO")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DruhRLFO() As tcisDruhRLFO
    Get
      Return _druhRLFO
    End Get
    Set(ByVal value As tcisDruhRLFO)
      SetPropertyValue("DruhRLFO", _druhRLFO, value)
    End Set
  End Property

  ''' <summary>
  ''' A VB Date field holds Date.MinValue (1 January 0001) until it is set, never Nothing, so code
  ''' reading this date must treat that value as empty. Persistent marks the property explicitly as
  ''' stored.
  ''' </summary>
  Private _datumVytvorenia As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumVvytvorenia", "Dátum vytvorenia")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumVvytvorenia() As Date
    Get
      Return _datumVytvorenia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumVvytvorenia", _datumVytvorenia, value)
    End Set
  End Property

  ''' <summary>
  ''' The Date.MinValue default applies here as well as to every later date property in this class.
  ''' </summary>
  Private _datumVznikuPoistenia As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumVznikuPoistenia", "Dátum vzniku poistenia")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumVznikuPoistenia() As Date
    Get
      Return _datumVznikuPoistenia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumVznikuPoistenia", _datumVznikuPoistenia, value)
    End Set
  End Property

  Private _datumZanikuPoistenia As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumZanikuPoistenia", "Dátum zániku poistenia")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumZanikuPoistenia() As Date
    Get
      Return _datumZanikuPoistenia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumZanikuPoistenia", _datumZanikuPoistenia, value)
    End Set
  End Property

  Private _datumVznikuPravnehoVztahu As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumVznikuPravnehoVztahu", "Dátum vzniku právneho vzťahu")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumVznikuPravnehoVztahu() As Date
    Get
      Return _datumVznikuPravnehoVztahu
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumVznikuPravnehoVztahu", _datumVznikuPravnehoVztahu, value)
    End Set
  End Property

  Private _datumVznikuPrerusenia As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumVznikuPrerusenia", "Dátum vzniku prerušenia")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumVznikuPrerusenia() As Date
    Get
      Return _datumVznikuPrerusenia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumVznikuPrerusenia", _datumVznikuPrerusenia, value)
    End Set
  End Property

  Private _datumZanikuPrerusenia As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumZanikuPrerusenia", "Dátum zániku prerušenia")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumZanikuPrerusenia() As Date
    Get
      Return _datumZanikuPrerusenia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumZanikuPrerusenia", _datumZanikuPrerusenia, value)
    End Set
  End Property

  ''' <summary>
  ''' Reference to a code-list record of interruption reasons. It is set independently of the
  ''' interruption dates, and nothing here requires it when those dates are filled.
  ''' </summary>
  Private _dovodPrerusenia As tCisDovodPrerusenia
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DovodPrerusenia", "Dôvod prerušenia")>
  Public Property DovodPrerusenia() As tCisDovodPrerusenia
    Get
      Return _dovodPrerusenia
    End Get
    Set(ByVal value As tCisDovodPrerusenia)
      SetPropertyValue("DovodPrerusenia", _dovodPrerusenia, value)
    End Set
  End Property

  Private _datumNarodeniaDietata As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumNarodeniaDietata", "Dátum narodenia dieťaťa")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumNarodeniaDietata() As Date
    Get
      Return _datumNarodeniaDietata
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumNarodeniaDietata", _datumNarodeniaDietata, value)
    End Set
  End Property

  Private _datumZaciatkuMD As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumZaciatkuMD", "Dátum začiatku MD")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumZaciatkuMD() As Date
    Get
      Return _datumZaciatkuMD
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumZaciatkuMD", _datumZaciatkuMD, value)
    End Set
  End Property

  Private _datumSkonceniaMD As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumSkonceniaMD", "Dátum skončenia MD")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumSkonceniaMD() As Date
    Get
      Return _datumSkonceniaMD
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumSkonceniaMD", _datumSkonceniaMD, value)
    End Set
  End Property

  Private _datumZaciatkuRD As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumZaciatkuRD", "Dátum začiatku RD")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumZaciatkuRD() As Date
    Get
      Return _datumZaciatkuRD
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumZaciatkuRD", _datumZaciatkuRD, value)
    End Set
  End Property

  Private _datumSkonceniaRD As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumSkonceniaRD", "Dátum skončenia RD")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumSkonceniaRD() As Date
    Get
      Return _datumSkonceniaRD
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumSkonceniaRD", _datumSkonceniaRD, value)
    End Set
  End Property

  Private _datumZruseniaPrihlasenia As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumZruseniaPrihlasenia", "Dátum zrušenia prihlásenia")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumZruseniaPrihlasenia() As Date
    Get
      Return _datumZruseniaPrihlasenia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumZruseniaPrihlasenia", _datumZruseniaPrihlasenia, value)
    End Set
  End Property

  Private _datumVznikuZmeny As Date
  <Persistent()>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumVznikuZmeny", "Dátum vzniku zmeny")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumVznikuZmeny() As Date
    Get
      Return _datumVznikuZmeny
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumVznikuZmeny", _datumVznikuZmeny, value)
    End Set
  End Property

  ''' <summary>
  ''' PersistentAlias lets XPO translate the expression into SQL when it is used in criteria or
  ''' sorting, and evaluate it in memory on a loaded object. The result has the form: the TypRLFO
  ''' value, then ' - ', then the employee's CeleMeno.
  ''' </summary>
  <PersistentAlias("Concat(TypRLFO,' - ',Zamestnanec.CeleMeno)")>
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "CelyNazovRLFO", "Celý názov RLFO")>
  <ShowInGrid(InGrid.All)>
  Public ReadOnly Property CelyNazovRLFO() As String
    Get
      ' EvaluateAlias runs the alias expression against this object's current values. CStr turns
      ' the Object result into a String.
      Return CStr(EvaluateAlias("CelyNazovRLFO"))
    End Get
  End Property


  ''' <summary>
  ''' The display text calls this the XML creation date. It and OdoslaneDoSP are separate fields,
  ''' and nothing in this class keeps them in step.
  ''' </summary>
  Private _datumOdoslania As Date
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "DatumOdoslania", "Dátum vytvorenia XML")>
  <ShowInGrid(InGrid.Detail)>
  Public Property DatumOdoslania() As Date
    Get
      Return _datumOdoslania
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumOdoslania", _datumOdoslania, value)
    End Set
  End Property

  ''' <summary>
  ''' Boolean defaults to False, so a new record starts as not marked.
  ''' </summary>
  Private _OdoslaneDoSP As Boolean
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "OdoslaneDoSP", "Vytvorený XML do SP")>
  <ShowInGrid(InGrid.Detail)>
  Public Property OdoslaneDoSP() As Boolean
    Get
      Return _OdoslaneDoSP
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("OdoslaneDoSP", _OdoslaneDoSP, value)
    End Set
  End Property

  ''' <summary>
  ''' No DXDisplayName here, so no localized caption is supplied for this member from this class.
  ''' </summary>
  Private _druhNepritomnosti As enumDruhNepritomnosti
  Public Property DruhNepritomnosti() As enumDruhNepritomnosti
    Get
      Return _druhNepritomnosti
    End Get
    Set(ByVal value As enumDruhNepritomnosti)
      SetPropertyValue("DruhNepritomnosti", _druhNepritomnosti, value)
    End Set
  End Property

  ''' <summary>
  ''' Nothing in this class assigns this number or checks it for uniqueness; it is 0 until set.
  ''' </summary>
  Private _PorCis As Integer
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "PorCis", "Por.č.")>
  <ShowInGrid(InGrid.Detail)>
  Public Property PorCis() As Integer
    Get
      Return _PorCis
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("PorCis", _PorCis, value)
    End Set
  End Property

  ''' <summary>
  ''' Stored as free text; nothing here checks its format or length.
  ''' </summary>
  Private _statVykonuPrace As String
  <DXDisplayName(GetType(tPamRegistracnyListFO), "EcoSunDataRes", "StatVykonuPrace", "Štát výkonu práce")>
  <ShowInGrid(InGrid.Detail)>
  Public Property StatVykonuPrace() As String
    Get
      Return _statVykonuPrace
    End Get
    Set(ByVal value As String)
      SetPropertyValue("StatVykonuPrace", _statVykonuPrace, value)
    End Set
  End Property

#Region "iObdobie Interface"

  Private _analytickeZmeny As Boolean
  Public Property AnalytickeZmeny() As Boolean
    Get
      Return _analytickeZmeny
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("AnalytickeZmeny", _analytickeZmeny, value)
    End Set
  End Property


  ''' <summary>
  ''' Start of the record's date range; ObdobieDo holds the end. Nothing here checks that it does
  ''' not fall after ObdobieDo. The notification name is ObdobieOd, not the field name _od.
  ''' </summary>
  Private _od As Date
  Public Property ObdobieOd() As Date
    Get
      Return _od
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("ObdobieOd", _od, value)
    End Set
  End Property

  ''' <summary>
  ''' End of the range started by ObdobieOd; it is Date.MinValue until set.
  ''' </summary>
  Private _do As Date
  Public Property ObdobieDo() As Date
    Get
      Return _do
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("ObdobieDo", _do, value)
    End Set
  End Property

#End Region


  ''' <summary>
  ''' Overrides the base member with an empty string, so this record adds no text of its own through
  ''' LogString.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  Private _prihlaskaDocStu2023 As Boolean
  Public Property PrihlaskaDocStu2023() As Boolean
    Get
      Return _prihlaskaDocStu2023
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("PrihlaskaDocStu2023", _prihlaskaDocStu2023, value)
    End Set
  End Property

  Private _pracovnyPomer As tPamPracovnyPomer
  ''' <summary>
  ''' XPO pairs this end with the collection on tPamPracovnyPomer that carries the same association
  ''' name. Renaming it on one side only breaks the relation.
  ''' </summary>
  <DevExpress.Xpo.Association("PracovnyPomer-RegistracneListyFO", GetType(tPamPracovnyPomer))>
  Public Property PracovnyPomer() As tPamPracovnyPomer
    Get
      Return _pracovnyPomer
    End Get
    Set(ByVal value As tPamPracovnyPomer)
      SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
    End Set
  End Property


#Region "Fields Class"

  ''' <summary>
  ''' Creates one shared FieldsClass on first access and returns that same instance afterwards. Its
  ''' empty prefix makes it produce top-level names such as Zamestnanec.
  ''' </summary>
  Public Shared ReadOnly Property Fields() As FieldsClass
    Get
      If ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property

  Private Shared _Fields As FieldsClass

  ''' <summary>
  ''' Each instance carries a path prefix given to the base constructor. GetNestedName joins that
  ''' prefix and a member name with a dot. For example, Fields.Zamestnanec yields a
  ''' tPamKmen.FieldsClass prefixed 'Zamestnanec', whose members resolve to
  ''' 'Zamestnanec.&lt;member&gt;'.
  ''' </summary>
  Public Class FieldsClass
    Inherits XPObjectBase.FieldsClass


    ''' <summary>
    ''' The operand properties below build their paths from these constants. Callers can also use
    ''' the constants where a plain name string is needed, for example in sorting or in criteria
    ''' text.
    ''' </summary>
    Public Const MesiacFieldName = "Mesiac"
    Public Const RokFieldName = "Rok"
    Public Const TypRLFOFieldName = "TypRLFO"
    Public Const ZamestnanecFieldName = "Zamestnanec"
    Public Const PersonalistaFieldName = "Personalista"
    Public Const DatumVznikuPoisteniaFieldName = "DatumVznikuPoistenia"
    Public Const DatumVytvoreniaFieldName = "DatumVytvorenia"
    Public Const DatumZanikuPoisteniaFieldName = "DatumZanikuPoistenia"
    Public Const DatumVznikuPravnehoVztahuFieldName = "DatumVznikuPravnehoVztahu"
    Public Const DatumVznikuPreruseniaFieldName = "DatumVznikuPrerusenia"
    Public Const DatumZanikuPreruseniaFieldName = "DatumZanikuPrerusenia"
    Public Const DovodPreruseniaFieldName = "DovodPrerusenia"
    Public Const DatumNarodeniaDietataFieldName = "DatumNarodeniaDietata"
    Public Const DatumZaciatkuMDFieldName = "DatumZaciatkuMD"
    Public Const DatumSkonceniaMDFieldName = "DatumSkonceniaMD"
    Public Const DatumZaciatkuRDFieldName = "DatumZaciatkuRD"
    Public Const DatumSkonceniaRDFieldName = "DatumSkonceniaRD"
    Public Const DatumZruseniaPrihlaseniaFieldName = "DatumZruseniaPrihlasenia"
    Public Const DatumVznikuZmenyFieldName = "DatumVznikuZmeny"
    Public Const PracovnyPomerFieldName = "PracovnyPomer"
    Public Const CelyNazovRLFOFieldName = "CelyNazovRLFO"
    Public Const DatumOdoslaniaFieldName = "DatumOdoslania"
    Public Const PorCisFieldName = "PorCis"

    ''' <summary>
    ''' Leaves the prefix empty, so the paths built are top-level names. The shared Fields property
    ''' uses this form.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Used when this class is reached from another FieldsClass. propertyName is the path so far
    ''' and becomes the prefix of every name built below.
    ''' </summary>
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Returns a FieldsClass of this same type with the prefix extended by Mesiac, not an
    ''' OperandProperty.
    ''' </summary>
    Public ReadOnly Property Mesiac() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(MesiacFieldName))
      End Get
    End Property

    Public ReadOnly Property Rok() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(RokFieldName))
      End Get
    End Property

    ''' <summary>
    ''' OperandProperty wraps the dotted path for use in CriteriaOperator expressions, such as an
    ''' equality test against a TypRLFO value.
    ''' </summary>
    Public ReadOnly Property TypRLFO() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(TypRLFOFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Returns the related class's own FieldsClass so callers can continue into the employee's
    ''' members. From an outer prefix 'X', the path here becomes 'X.Zamestnanec', and its members
    ''' become 'X.Zamestnanec.&lt;member&gt;'.
    ''' </summary>
    Public ReadOnly Property Zamestnanec() As tPamKmen.FieldsClass
      Get
        Return New tPamKmen.FieldsClass(GetNestedName(ZamestnanecFieldName))
      End Get
    End Property

    Public ReadOnly Property Personalista() As tUzivatel.FieldsClass
      Get
        Return New tUzivatel.FieldsClass(GetNestedName(PersonalistaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumVznikuPoistenia() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumVznikuPoisteniaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumVytvorenia() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumVytvoreniaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumZanikuPoistenia() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumZanikuPoisteniaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumVznikuPravnehoVztahu() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumVznikuPravnehoVztahuFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumVznikuPrerusenia() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumVznikuPreruseniaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumZanikuPrerusenia() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumZanikuPreruseniaFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Same nesting as Zamestnanec, continuing into the members of the reason record.
    ''' </summary>
    Public ReadOnly Property DovodPrerusenia() As tCisDovodPrerusenia.FieldsClass
      Get
        Return New tCisDovodPrerusenia.FieldsClass(GetNestedName(DovodPreruseniaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumNarodeniaDietata() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumNarodeniaDietataFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumZaciatkuMD() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumZaciatkuMDFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumSkonceniaMD() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumSkonceniaMDFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumZaciatkuRD() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumZaciatkuRDFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumSkonceniaRD() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumSkonceniaRDFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumZruseniaPrihlasenia() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumZruseniaPrihlaseniaFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumVznikuZmeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumVznikuZmenyFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Returned as a plain operand, so a criteria built from it compares the reference itself and
    ''' cannot step into members of tPamPracovnyPomer.
    ''' </summary>
    Public ReadOnly Property PracovnyPomer() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PracovnyPomerFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Refers to the alias by name. XPO replaces it with the Concat expression when the criteria is
    ''' evaluated.
    ''' </summary>
    Public ReadOnly Property CelyNazovRLFO() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(CelyNazovRLFOFieldName))
      End Get
    End Property

    Public ReadOnly Property DatumOdoslania() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DatumOdoslaniaFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Each access creates a new OperandProperty; nothing is cached, so repeated calls are
    ''' independent objects with the same path.
    ''' </summary>
    Public ReadOnly Property PorCis() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PorCisFieldName))
      End Get
    End Property


  End Class

#End Region

End Class
