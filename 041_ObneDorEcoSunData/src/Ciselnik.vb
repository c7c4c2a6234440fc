' Defines a persisted XPO business object that ties an organization, and optionally a representing
' organization and contact person, to a tPripad, with amounts, a date, texts and a role from
' eTypSuvisiacejOrganizacie. It also defines the validator for that object. The constructor builds
' a tSuvisiacaOrganizaciaValidator and hands the registered result to InitValidator. That
' validator's Init adds ValidaciaOrganizacia only when the Pravnik or Bukna flag is set on the
' application data. Every setter goes through SetPropertyValue so the unit of work tracks edits,
' and the shared Fields object builds typed property paths for criteria.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSun), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulkyAttribute("Súvisiaca organizácia", "Súvisiace organizácie")>
Public Class tSuvisiacaOrganizacia
   Inherits XpoEcoSun

   ''' <summary>
   ''' Shared and NonPersistent, so one value serves every instance in the process and XPO maps no
   ''' column for it.
   ''' </summary>
   <NonPersistent>
   Public Shared EditForm As Type
   <NonPersistent>
   Public Shared GridForm As Type
   ''' <summary>
   ''' CType requires the session to be a UnitOfWorkEcoSun or a subclass of it; any other Session
   ''' raises InvalidCastException before the object is set up.
   ''' </summary>
   Public Sub New(ByVal session As Session)
      MyBase.New(CType(session, UnitOfWorkEcoSun))
      ' The validator is built per instance from oAplikaciaData and registered through
      ' ValidatorGlobal.PridajValidator. The ValidatorBase returned from that call, not the new
      ' instance itself, is what InitValidator receives.
      Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tSuvisiacaOrganizaciaValidator(oAplikaciaData))
      InitValidator(v)
   End Sub
#Region "fields"
   Private _tlacimTo As Boolean
   <ShowInGrid(InGrid.Default Or InGrid.Expandable)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "TlacimTo", "Tlačím to")>
   Public Property TlacimTo As Boolean
      Get
         Return _tlacimTo
      End Get
      Set(ByVal Value As Boolean)
         ' SetPropertyValue writes the backing field and raises a change notification only when
         ' the value differs, which is how the unit of work learns the object is dirty; every
         ' setter in this class follows this pattern.
         SetPropertyValue(Of Boolean)("TlacimTo", _tlacimTo, Value)
      End Set
   End Property

   Private _sumaBezDPH As Decimal
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaBezDPH", "Suma bez DPH")>
   Public Property SumaBezDPH As Decimal
      Get
         Return _sumaBezDPH
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue(Of Decimal)("SumaBezDPH", _sumaBezDPH, Value)
      End Set
   End Property

   Private _SumaCelkomsDPH As Decimal
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaCelkomsDPH", "Suma celkom s DPH")>
   Public Property SumaCelkomsDPH As Decimal
      Get
         Return _SumaCelkomsDPH
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue(Of Decimal)("SumaCelkomsDPH", _SumaCelkomsDPH, Value)
      End Set
   End Property

   Private _cislo As String
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "tKonanieCislo", "Číslo")>
   Public Property Cislo As String
      Get
         Return _cislo
      End Get
      Set(ByVal Value As String)
         SetPropertyValue(Of String)("Cislo", _cislo, Value)
      End Set
   End Property


   Private _Stupen As tStupenPravo
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Stupen", "Stupeň")>
   Public Property Stupen As tStupenPravo
      Get
         Return _Stupen
      End Get
      Set(ByVal Value As tStupenPravo)
         SetPropertyValue(Of tStupenPravo)("Stupen", _Stupen, Value)
      End Set
   End Property

   Private _KontaktOsoba As tOsoba
   <ShowInGrid(InGrid.Default Or InGrid.Expandable)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "KontaktOsoba", "Kontakta osoba")>
   Public Property KontaktOsoba As tOsoba
      Get
         Return _KontaktOsoba
      End Get
      Set(ByVal Value As tOsoba)
         SetPropertyValue(Of tOsoba)("KontaktOsoba", _KontaktOsoba, Value)
      End Set
   End Property

   Private _skratkaSudu As String
   <ShowInGrid(InGrid.Default)>
   <Size(10)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "SkratkaSudu", "Skratka súdu")>
   Public Property SkrSudu As String
      Get
         Return _skratkaSudu
      End Get
      Set(ByVal Value As String)
         ' The name passed is the property name SkrSudu, not the field or the display key
         ' SkratkaSudu. XPO uses this string for change notification, so renaming the property
         ' means renaming the string too.
         SetPropertyValue(Of String)("SkrSudu", _skratkaSudu, Value)
      End Set
   End Property


   Private _organizacia As tOrganizacia
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Organizacia", "Organizacia")>
   <Size(30)>
   Public Property Organizacia As tOrganizacia
      Get
         Return _organizacia
      End Get
      Set(ByVal Value As tOrganizacia)
         SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, Value)
      End Set
   End Property

   ''' <summary>
   ''' PersistentAlias makes CelyNazov an expression over the linked organization's Nazov, so it has
   ''' no column of its own and can appear in criteria; EvaluateAlias computes it from the current
   ''' Organizacia reference.
   ''' </summary>
   <PersistentAlias("Organizacia.Nazov")>
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "CelyNazov", "Celý názov")>
   Public Readonly Property CelyNazov As String
      Get
         Return CStr(EvaluateAlias("CelyNazov"))
      End Get
   End Property

   Private _ZastupOrganizacia As tOrganizacia
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "ZastupOrganizacia", "Právny zástupca")>
   <Size(30)>
   Public Property ZastupOrganizacia As tOrganizacia
      Get
         Return _ZastupOrganizacia
      End Get
      Set(ByVal Value As tOrganizacia)
         SetPropertyValue(Of tOrganizacia)("ZastupOrganizacia", _ZastupOrganizacia, Value)
      End Set
   End Property

   Private _popis As String
   <ShowInGrid(InGrid.Default)>
   <Size(50)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Popis", "Popis")>
   Public Property Popis As String
      Get
         Return _popis
      End Get
      Set(ByVal Value As String)
         SetPropertyValue(Of String)("Popis", _popis, Value)
      End Set
   End Property

   Private _PrilohaText As String
   <ShowInGrid(InGrid.Default)>
   <Size(50)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Pro_tSuvisiacaOrganizacia_PrilohaText_PrilohaText_Caption", "Príloha text")>
   Public Property PrilohaText As String
      Get
         Return _PrilohaText
      End Get
      Set(ByVal Value As String)
         SetPropertyValue(Of String)("PrilohaText", _PrilohaText, Value)
      End Set
   End Property

   Private _datum As Date
   <ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Datum", "Dátum")>
   Public Property Datum As Date
      Get
         Return _datum
      End Get
      Set(ByVal Value As Date)
         SetPropertyValue(Of Date)("Datum", _datum, Value)
      End Set
   End Property

   Private _projekt As tPripad
   ''' <summary>
   ''' This is one end of the XPO association named SuvisiaceOrganizacie. XPO pairs association ends
   ''' by that name, so it must stay identical to the matching end on tPripad.
   ''' </summary>
   <Association("SuvisiaceOrganizacie", GetType(tPripad))>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Projekt", "Projekt")>
   Public Property Projekt As tPripad
      Get
         Return _projekt
      End Get
      Set(ByVal Value As tPripad)
         SetPropertyValue(Of tPripad)("Projekt", _projekt, Value)
      End Set
   End Property

   Private _vitazVK As Boolean
   <ShowInGrid(InGrid.Default Or InGrid.Expandable)>
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "VitazVK", "Víťaz konania")>
   Public Property VitazVK As Boolean
      Get
         Return _vitazVK
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue(Of Boolean)("VitazVK", _vitazVK, Value)
      End Set
   End Property
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "LogString", "LogString")>
   Public Overrides ReadOnly Property LogString As String
      Get
         ' Returns Popis unchanged, so an object whose Popis was never set gives Nothing as its
         ' log text.
         Return Popis
      End Get
   End Property

   ''' <summary>
   ''' Stored as the enum's integer value; ValidaciaOrganizacia reacts only to Klient.
   ''' </summary>
   Private _typso As eTypSuvisiacejOrganizacie
   <DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "TypSO", "TypSO")>
   Public Property TypSO As eTypSuvisiacejOrganizacie
      Get
         Return _typso
      End Get
      Set(ByVal Value As eTypSuvisiacejOrganizacie)
         SetPropertyValue(Of eTypSuvisiacejOrganizacie)("TypSO", _typso, Value)
      End Set
   End Property
   ''' <summary>
   ''' The numbers are what get stored, so renumbering would change the meaning of existing rows.
   ''' Declaration order is not numeric order: Projekt = 10 is declared before Zhotovitel = 4, and 7
   ''' to 9 are unused.
   ''' </summary>
   Enum eTypSuvisiacejOrganizacie
      <DescriptionEN("Client")>
      Klient = 1
      <DescriptionEN("Opposing party")>
      Protistrana = 2
      <DescriptionEN("Other")>
      Ostatné = 3
      ' Named by 014's uPanelGridProjekt.3 (r5d).
      <DescriptionEN("Project")>
      Projekt = 10
      ' r5e: the further roles uPanelOrganizaciaTree shows
      <DescriptionEN("Contractor")>
      Zhotovitel = 4
      <DescriptionEN("Orderer")>
      Objednavatel = 5
      <DescriptionEN("Insurer")>
      Poistovna = 6
   End Enum
#End Region

   Private Shared _Fields As FieldsClass
   ''' <summary>
   ''' Created on the first read and reused for every later call. It is built with the parameterless
   ''' constructor, so its members name top-level properties of this class.
   ''' </summary>
   Public Shared ReadOnly Property Fields As FieldsClass
      Get
         If Object.ReferenceEquals(_Fields, Nothing) Then
            _Fields = New FieldsClass()
         End If
         Return _Fields
      End Get
   End Property

   Public Class FieldsClass
      Inherits XPObjectBase.FieldsClass
      Public Sub New()
         MyBase.New()
      End Sub
      ''' <summary>
      ''' Used when this class is reached through another class's Fields, so every path built here
      ''' carries propertyName as its prefix.
      ''' </summary>
      Public Sub New(ByVal propertyName As String)
         MyBase.New(propertyName)
      End Sub
      ''' <summary>
      ''' Each read returns a new nested FieldsClass prefixed with Organizacia. For example,
      ''' Fields.Organizacia.&lt;member&gt; yields a path of the form Organizacia.&lt;member&gt; for
      ''' criteria over the linked tOrganizacia.
      ''' </summary>
      Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
         Get
            Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
         End Get
      End Property
      ''' <summary>
      ''' CelyNazov is the alias above, so criteria that use it are evaluated as Organizacia.Nazov.
      ''' </summary>
      Public ReadOnly Property CelyNazov As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("CelyNazov"))
         End Get
      End Property
      Public ReadOnly Property Popis As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("Popis"))
         End Get
      End Property
      Public ReadOnly Property Typ As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("Typ"))
         End Get
      End Property
      Public ReadOnly Property Datum As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("Datum"))
         End Get
      End Property
      ''' <summary>
      ''' Same nesting as Organizacia: paths built from it start with Projekt and reach into the
      ''' linked tPripad.
      ''' </summary>
      Public ReadOnly Property Projekt As tPripad.FieldsClass
         Get
            Return New tPripad.FieldsClass(GetNestedName("Projekt"))
         End Get
      End Property
      Public ReadOnly Property LogString As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("LogString"))
         End Get
      End Property
   End Class
End Class
'@************************************************************************************************************************************************************
Public Class tSuvisiacaOrganizaciaValidator
   Inherits ValidatorBase

   Sub New()
   End Sub
   ''' <summary>
   ''' pri jednotlivych ValidatoroBase
   ''' </summary>
   Sub New(ByVal lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
   End Sub
   Public Overrides Sub Init()

      MyBase.Init()
      ' The cast requires oAplikaciaData to be an AplikaciaDataEcosun. VB's Or evaluates both
      ' flags every time, and the rule is added when either flag is set.
      If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
         PridajPravidlo(New ValidaciaOrganizacia(), Me)

      End If
   End Sub
   Class ValidaciaOrganizacia

      Inherits ValidacnePravidlo
      Sub New()
         MyBase.New()
         Me.PropertyName = "Organizacia!"
      End Sub

      Public Overrides Sub NastavDefaultChybu()
         ' Runs at the start of every Validacia call so the message and error type left by an
         ' earlier call do not carry over.
         MyBase.Sprava = String.Empty
         Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      End Sub

      ''' <summary>
      ''' Returns True on every path, so this rule never rejects the object; its only effect is the
      ''' assignment to the linked project.
      ''' </summary>
      Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
         NastavDefaultChybu()
         Dim lSO As tSuvisiacaOrganizacia = CType(BussinessObjekt, tSuvisiacaOrganizacia)
         ' Both references must be set; if either is Nothing, nothing is changed.
         If lSO.Projekt IsNot Nothing And lSO.Organizacia IsNot Nothing Then
            ' Copies the organization to the project only for a Klient row and only while the
            ' project has none, so the first Klient row validated wins. For example, a Klient row
            ' with organization A sets the project to A, and a later Klient row with B leaves A in
            ' place.
            If lSO.TypSO = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Klient And lSO.Projekt.Organizacia Is Nothing Then
               lSO.Projekt.Organizacia = lSO.Organizacia
            End If
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
         End If

         Return True
      End Function
   End Class

End Class
