' Defines an XPO persistent record derived from tZariadenie that stores a text, four decimal
' measurements and references to a picture, a tDruhZariadeniaDraha, a tVtzZariadenieElektricke and
' a tUmiestnenie, plus three associated collections. The constructor registers a validator and
' defaults VyhovujePrevadzke for new records. Three read-only Booleans are computed from
' PersistentAlias criteria over the Prehliadky collection, where a null Datum means the item is
' still open. OnSaving stamps the inherited Vtz, DruhVtz and Umiestnenie members before the base
' save. The nested FieldsClass builds OperandProperty objects for typed criteria.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf
Imports ObneDor.EcoSun.Dbf.Import

''' <summary>
''' Persistent maps the class to its own storage, and the Aplikacia, NazovTabulky and TypTabulky
''' attributes attach application and table metadata that the framework reads from the type.
''' </summary>
<Aplikacia(eAplikaciaTyp.ObneDor_EcoSun), NazovTabulky("Zariadenie dráhy", "Zariadenia dráhy"), Persistent, TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tVtzZariadenieDraha
   Inherits tZariadenie
   Implements IVtzZariadenie


#Region " ARCH"
   ''' <summary>
   ''' Shared fields hold one Type value for all instances. NonPersistent keeps them out of the XPO
   ''' mapping.
   ''' </summary>
   <NonPersistent>
   Public Shared EditForm As Type
   <NonPersistent>
   Public Shared GridForm As Type
#End Region

   ''' <summary>
   ''' Takes a UnitOfWorkEcoSun so the validator can be built from that session's AplikaciaData.
   ''' </summary>
   Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
         ' The validator is first registered through ValidatorGlobal.PridajValidator, and the
         ' instance it returns is then handed to InitValidator.
         Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tVtzZariadenieDrahaValidator(session.AplikaciaData))
         InitValidator(validator)

         ' Guarded by NovyZaznam, so only new records get the True default. Records built while
         ' loading keep their stored flag.
         If (NovyZaznam) Then
             VyhovujePrevadzke = True
         End If
   End Sub

#Region " GENERATED PERSISTENT PROPERTIES"

   Private _obrazokZariadenia As tObrazok
   ''' <summary>
   ''' Aggregated makes the referenced tObrazok part of this record in XPO, so it is saved and
   ''' deleted together with its owner.
   ''' </summary>
   <Aggregated, ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
   Public Property ObrazokZariadenia() As tObrazok
      Get
         Return _obrazokZariadenia
      End Get
      Set(ByVal value As tObrazok)
         ' Writing through SetPropertyValue, rather than to the field directly, lets XPO detect
         ' the change and raise change notifications.
         SetPropertyValue(Of tObrazok)("ObrazokZariadenia", _obrazokZariadenia, value)
      End Set
   End Property
#End Region


#Region " GENERATED PERSISTENT LISTS"
#End Region


#Region " VIEWS"
#End Region


#Region " ASSOCIATIONS"
#End Region


#Region " LOOKUPS"
#End Region


   Private _popisStavu As String
   <ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
   Public Property PopisStavu As String
      Get
         Return _popisStavu
      End Get
      Set
         SetPropertyValue(Of String)("PopisStavu", _popisStavu, Value)
      End Set
   End Property

   ''' <summary>
   ''' Decimal fields start at 0 on a new record until a value is entered.
   ''' </summary>
   Private _drahaZatazenie As Decimal
   <ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "DrahaZatazenie", "Dovolené zaťaženie (t)")>
   Public Property DrahaZatazenie As Decimal
      Get
         Return _drahaZatazenie
      End Get
      Set
         SetPropertyValue(Of Decimal)("DrahaZatazenie", _drahaZatazenie, Value)
      End Set
   End Property

   Private _drahaDlzka As Decimal
   <ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "DrahaDlzka", "Dĺžka (m)")>
   Public Property DrahaDlzka As Decimal
      Get
         Return _drahaDlzka
      End Get
      Set
         SetPropertyValue(Of Decimal)("DrahaDlzka", _drahaDlzka, Value)
      End Set
   End Property

   Private _drahaRozchod As Decimal
   <ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "DrahaRozchod", "Rozchod (m)")>
   Public Property DrahaRozchod As Decimal
      Get
         Return _drahaRozchod
      End Get
      Set
         SetPropertyValue(Of Decimal)("DrahaRozchod", _drahaRozchod, Value)
      End Set
   End Property

   Private _drahaVyskovaUroven As Decimal
   <ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "DrahaVyskovaUroven", "Výšková úroveň (m)")>
   Public Property DrahaVyskovaUroven As Decimal
      Get
         Return _drahaVyskovaUroven
      End Get
      Set
         SetPropertyValue(Of Decimal)("DrahaVyskovaUroven", _drahaVyskovaUroven, Value)
      End Set
   End Property

   Private _druhZariadeniaDraha As tDruhZariadeniaDraha
   <Persistent, ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "DruhZariadeniaDraha", "Druh zariadenia")>
   Public Property DruhZariadeniaDraha() As tDruhZariadeniaDraha
      Get
         Return _druhZariadeniaDraha
      End Get
      Set(ByVal value As tDruhZariadeniaDraha)
         SetPropertyValue(Of tDruhZariadeniaDraha)("DruhZariadeniaDraha", _druhZariadeniaDraha, value)
      End Set
   End Property


   Private _zariadenieElektricke As tVtzZariadenieElektricke
   <Persistent, Size(15), ShowInGrid(InGrid.Title), DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "ZariadenieElektricke", "Zariadenie elektrické")>
   Public Property ZariadenieElektricke() As tVtzZariadenieElektricke
      Get
         Return _zariadenieElektricke
      End Get
      Set
         SetPropertyValue(Of tVtzZariadenieElektricke)("ZariadenieElektricke", _zariadenieElektricke, Value)
      End Set
   End Property

   Private _UmiestnenieObjekt As tUmiestnenie

   ''' <summary>
   ''' Has no attributes, but as a public read-write property of a persistent class XPO still maps
   ''' it by default. OnSaving copies it into Umiestnenie.
   ''' </summary>
   Public Property UmiestnenieObjekt() As tUmiestnenie
   Get
   Return _UmiestnenieObjekt
   End Get
   Set
      SetPropertyValue(Of tUmiestnenie)("UmiestnenieObjekt", _UmiestnenieObjekt, Value)
   End Set
   End Property

   Private _vyhovujePrevadzke As Boolean
   <Persistent, ShowInGrid(InGrid.Title), DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
   Public Property VyhovujePrevadzke() As Boolean
      Get
         Return _vyhovujePrevadzke
      End Get
      Set
         SetPropertyValue(Of Boolean)("VyhovujePrevadzke", _vyhovujePrevadzke, Value)
      End Set
   End Property


   ''' <summary>
   ''' True when any Prehliadky item has a Termin before the current time and no Datum. Example:
   ''' Termin yesterday and Datum empty gives True. Once Datum is filled in, that item no longer
   ''' counts.
   ''' </summary>
   <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()"), ShowInGrid(InGrid.Title)>
   <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
   Public ReadOnly Property TrebaPrehliadku() As Boolean
   Get
   ' EvaluateAlias evaluates the PersistentAlias criteria against this object. The same expression
   ' can also be used in database-side filters. DirectCast expects the result to be a Boolean.
   Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
   End Get
   End Property

   ''' <summary>
   ''' Combines the TrebaPrehliadku condition with VyhovujePrevadzke. It is True only when no item
   ''' is overdue and the flag is set. Example: with the flag True and one overdue open item, the
   ''' result is False. With the flag False, the result is always False.
   ''' </summary>
   <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)"), ShowInGrid(InGrid.Title)>
   <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
   Public ReadOnly Property PrevadzkySchopne() As Boolean
   Get
   Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
   End Get
   End Property

   ''' <summary>
   ''' Widens the overdue test by UpozornovatDni days from now. Example: with UpozornovatDni = 14,
   ''' an open item due in 10 days gives True. With a non-negative day count, items already overdue
   ''' also give True.
   ''' </summary>
   <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()"), ShowInGrid(InGrid.Nezobrazovat)>
   <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
   Public ReadOnly Property BliziSaPrehliadka() As Boolean
   Get
   Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
   End Get
   End Property

   ''' <summary>
   ''' The association name pairs this collection with the matching reference on tPrehliadka. This
   ''' member also satisfies IVtzZariadenie.Prehliadky.
   ''' </summary>
   <Association("ZariadenieDraha-Prehliadka", GetType(tPrehliadka))>
   Public ReadOnly Property Prehliadky() As XPCollectionSun Implements IVtzZariadenie.Prehliadky
      Get
         Return GetCollection("Prehliadky")
      End Get
   End Property

     ''' <summary>
     ''' Aggregated means the associated tObrazok objects belong to this record and are deleted
     ''' along with it.
     ''' </summary>
     <Aggregated, Association("ZariadenieDraha-Obrazky", GetType(tObrazok))>
     Public ReadOnly Property Obrazky() As XPCollectionSun
         Get
             Return GetCollection("Obrazky")
         End Get
     End Property

   ''' <summary>
   ''' Holds tDefiniciaPrehliadky children under an aggregated association, so they are deleted
   ''' together with this record.
   ''' </summary>
   <Aggregated, Association("ZariadenieDraha-Periodicita", GetType(tDefiniciaPrehliadky))>
   Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
   Get
   Return GetCollection("DefiniciePrehliadok")
   End Get
   End Property
   
   
   Protected Overrides Sub OnSaving()
     ' When AplikacnaLogikaVypnuta is set, the record is saved as it is, with none of the stamping
     ' below.
     If AplikacnaLogikaVypnuta Then
         MyBase.OnSaving()
     Else
         ' Each save marks the record as Vtz with DruhVtz set to Dráha, so these inherited fields
         ' cannot keep other values.
         Me.Vtz = True
         Me.DruhVtz = EnumDruhVTZ.Dráha
         ' Only a non-null UmiestnenieObjekt is copied. Clearing it leaves the previous
         ' Umiestnenie in place.
         If Me.UmiestnenieObjekt IsNot Nothing Then
         Me.Umiestnenie = Me.UmiestnenieObjekt
         End If
         MyBase.OnSaving()
         End If
     End Sub

    


#Region " FIELDS CLASS"

   ''' <summary>
   ''' Created lazily on first access to Fields, then reused for every later call.
   ''' </summary>
   Private Shared _Fields As FieldsClass

   ''' <summary>
   ''' Shadows hides the base Fields, so tVtzZariadenieDraha.Fields returns this derived
   ''' FieldsClass. That class still exposes every inherited operand.
   ''' </summary>
   Public Shared Shadows ReadOnly Property Fields() As FieldsClass
      Get
         If (_Fields Is Nothing) Then
            _Fields = New FieldsClass()
         End If
         Return _Fields
      End Get
   End Property

   Public Shadows Class FieldsClass
      Inherits tZariadenie.FieldsClass

      ''' <summary>
      ''' String constants for names used in several places, so criteria text and operands refer to
      ''' the same property names.
      ''' </summary>
      Public Const PopisStavuFieldName As String = "PopisStavu"
      Public Const PrehliadkyFieldName As String = "Prehliadky"
      Public Const ObrazkyFieldName As String = "Obrazky"
      Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"

#Region " GENERATED PROPERTIES"

      Public Sub New()
         MyBase.New()
      End Sub

      ''' <summary>
      ''' Takes a property path so this class can describe fields reached through a reference.
      ''' GetNestedName below combines that path with each field name.
      ''' </summary>
      Public Sub New(ByVal propertyName As String)
         MyBase.New(propertyName)
      End Sub

#Region " GENERATED PERSISTENT PROPERTIES"

#End Region

#Region " GENERATED PERSISTENT LISTS"
#End Region

#Region " VIEWS"
#End Region

#Region " ASSOCIATIONS"
#End Region

#Region " LOOKUPS"
#End Region

      Public ReadOnly Property PopisStavu() As OperandProperty
         Get
            Return New OperandProperty(GetNestedName(PopisStavuFieldName))
         End Get
      End Property

      ''' <summary>
      ''' Each getter builds a new OperandProperty on every call, for use in CriteriaOperator
      ''' expressions.
      ''' </summary>
      Public ReadOnly Property VyhovujePrevadzke As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
         End Get
      End Property

      Public ReadOnly Property DrahaZatazenie As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("DrahaZatazenie"))
         End Get
      End Property
      
      Public ReadOnly Property DrahaDlzka As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("DrahaDlzka"))
         End Get
      End Property

      Public ReadOnly Property DrahaRozchod As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("DrahaRozchod"))
         End Get
      End Property

      Public ReadOnly Property DrahaVyskovaUroven As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("DrahaVyskovaUroven"))
         End Get
      End Property

      ''' <summary>
      ''' Operands for the alias properties, so filters can reuse the alias criteria on the server
      ''' side.
      ''' </summary>
      Public ReadOnly Property TrebaPrehliadku As OperandProperty
      Get
      Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
         End Get
         End Property

      Public ReadOnly Property PrevadzkySchopne As OperandProperty
      Get
      Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
         End Get
         End Property

      ''' <summary>
      ''' Returns the referenced type's FieldsClass built with this property's path, so criteria can
      ''' reach fields of the related tDruhZariadeniaDraha.
      ''' </summary>
      Public ReadOnly Property DruhZariadeniaDraha() As tDruhZariadeniaDraha.FieldsClass
         Get
            Return New tDruhZariadeniaDraha.FieldsClass(GetNestedName("DruhZariadeniaDraha"))
         End Get
      End Property

      ''' <summary>
      ''' An operand on a collection, usable with aggregates such as Exists or Count in criteria.
      ''' </summary>
      Public ReadOnly Property Prehliadky As OperandProperty
      Get
      Return New OperandProperty(GetNestedName(PrehliadkyFieldName))
      End Get
      End Property

      Public ReadOnly Property Obrazky As OperandProperty
      Get
      Return New OperandProperty(GetNestedName(ObrazkyFieldName))
      End Get
      End Property

      Public ReadOnly Property DefiniciePrehliadok As OperandProperty
      Get
      Return New OperandProperty(GetNestedName(DefiniciePrehliadokFieldName))
      End Get
      End Property

      ''' <summary>
      ''' Same nesting pattern as DruhZariadeniaDraha, giving typed access to fields of the related
      ''' tVtzZariadenieElektricke.
      ''' </summary>
      Public ReadOnly Property ZariadenieElektricke() As tVtzZariadenieElektricke.FieldsClass
         Get
            Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName("ZariadenieElektricke"))
         End Get
      End Property

#End Region
   End Class

#End Region
End Class
