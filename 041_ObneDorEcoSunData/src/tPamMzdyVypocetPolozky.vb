' Defines two persisted XPO classes that each store one row per period: a computed item with base
' and amount values, and an absence record with day counts, dates and money values. Both hold the
' period in iMesiac/iRok for the iObdobie interface and also expose them as Mesiac/Rok aliases
' that queries can use. Every setter goes through SetPropertyValue, which raises XPO change
' tracking under the short property name. Each class has a lazily created shared FieldsClass for
' building typed criteria paths. The first class also re-resolves its item definition against its
' own period each time that reference is read outside a transaction.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Vypočítané položky
''' </summary>
<NazovTabulkyAttribute("Vypočítaná mzdová položka", "Vypočítané mzdové položky")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Nie)>
<AplikaciaAttribute(eAplikaciaTyp.Mzdy)>
Public Class tPamMzdyVypocetPolozky
       Inherits XpoEcoSunRocna
       Implements iObdobie

       ''' <summary>
       ''' Shared Type slots marked NonPersistent, so XPO maps no column for them; one value serves
       ''' every instance of the class.
       ''' </summary>
       <NonPersistent>
       Public Shared EditForm As Type
       <NonPersistent>
       Public Shared GridForm As Type

       ''' <summary>
       ''' The session is passed straight to the base, so the object is created inside that unit of
       ''' work and is saved or discarded with it.
       ''' </summary>
       Public Sub New(ByVal session As UnitOfWorkEcoSun)
           MyBase.New(session)
       End Sub
       Private _mesiac As Integer
       ''' <summary>
       ''' Indexed because rows are looked up by period; the setter below reports changes as
       ''' "Mesiac", not "iMesiac".
       ''' </summary>
       <IndexedAttribute()>
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "Mesiac", "Mesiac")>
       Public Property iMesiac As Integer Implements iObdobie.iMesiac
           Get
               Return _mesiac
           End Get
           Set(ByVal value As Integer)
               ' Reports the change under "Mesiac", the name of the alias property and of
               ' FieldsClass.MesiacFieldName, so listeners and criteria keyed on "Mesiac" see the
               ' update.
               SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
           End Set
       End Property
       Private _rok As Integer
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "Rok", "Rok")>
       Public Property iRok As Integer Implements iObdobie.iRok
           Get
               Return _rok
           End Get
           Set(ByVal value As Integer)
               ' Same naming rule as the month: the change is reported as "Rok", matching the
               ' alias and RokFieldName.
               SetPropertyValue(Of Integer)("Rok", _rok, value)
           End Set
       End Property

       ''' <summary>
       ''' iMesiac and iRok under the names that criteria, NameOf and SetPropertyValue use.
       ''' </summary>
       <PersistentAlias("iMesiac")>
       Public ReadOnly Property Mesiac As Integer
           Get
               Return iMesiac
           End Get
       End Property
       ''' <summary>
       ''' Because of PersistentAlias, a criterion on Rok is rewritten to iRok and can be evaluated
       ''' in the database, not only in memory.
       ''' </summary>
       <PersistentAlias("iRok")>
       Public ReadOnly Property Rok As Integer
           Get
               Return iRok
           End Get
       End Property

       Private _mzdovaPolozka As tDefiniciaMzdovaPolozka
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "MzdovaPolozka", "Mzdová položka")>
       Public Property MzdovaPolozka As tDefiniciaMzdovaPolozka
           Get
               ' An unset reference is returned as is; nothing is looked up for it.
               If IsNothing(_mzdovaPolozka) Then Return _mzdovaPolozka
               ' During an open transaction the stored reference is returned unchanged, so no
               ' query runs while the object is being saved or edited in that transaction.
               If Session.InTransaction Then Return _mzdovaPolozka
               ' Looks up the definition valid on the first day of the record's month, with the
               ' same Kod, and writes it straight into the field without SetPropertyValue, so the
               ' object is not marked changed. For example, iMesiac 5 asks for the record valid on
               ' day 1 of month 5 of iRok. New Date needs iMesiac 1 to 12 and a valid iRok; a new
               ' object that still has 0 in either fails here on its first read. Whatever
               ' PlatnyZaznam returns, including Nothing, replaces the field.
               _mzdovaPolozka = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tDefiniciaMzdovaPolozka), Session, New Date(iRok, iMesiac, 1), CriteriaOperator.Parse("Kod=?", _mzdovaPolozka.Kod), Nothing)
               Return _mzdovaPolozka
           End Get
           Set(ByVal value As tDefiniciaMzdovaPolozka)
               ' Writes go through SetPropertyValue, unlike the re-resolution in the getter, so
               ' only explicit assignments mark the object changed.
               SetPropertyValue(Of tDefiniciaMzdovaPolozka)("MzdovaPolozka", _mzdovaPolozka, value)
           End Set
       End Property
       Private _zaklad As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "Zaklad", "Základ")>
       Public Property Zaklad As Decimal
           Get
               Return _zaklad
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("Zaklad", _zaklad, value)
           End Set
       End Property
       Private _ciastka As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "Ciastka", "Čiastka")>
       Public Property Ciastka As Decimal
           Get
               Return _ciastka
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("Ciastka", _ciastka, value)
           End Set
       End Property

       ''' <summary>
       ''' Stored as a Decimal, so fractional day counts are kept exactly; FieldsClass has no
       ''' constant for this property.
       ''' </summary>
       Private _dniPriHodinyNahrady As Decimal
       <ShowInGridAttribute(InGrid.Both)>
	<DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "DniPriHodinyNahrady", "Dni")>
	Public Property DniPriHodinyNahrady As Decimal
		Get
			Return _dniPriHodinyNahrady
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("DniPriHodinyNahrady", _dniPriHodinyNahrady, value)
		End Set
	End Property
       ''' <summary>
       ''' Every instance returns an empty string for the base class's LogString.
       ''' </summary>
       Public Overrides ReadOnly Property LogString As String
           Get
               Return String.Empty
           End Get
       End Property

       ''' <summary>
       ''' Two associations point to the same type under different names, so one tPamPracovnyPomer
       ''' can hold these rows in two separate collections. This reference and PracovnyPomerMesiac
       ''' are set on their own; nothing here keeps them equal.
       ''' </summary>
       Private _pracovnyPomer As tPamPracovnyPomer
       <Association("PracovnyPomer-VypocitaneMzdovePolozky", GetType(tPamPracovnyPomer))>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
       Public Property PracovnyPomer As tPamPracovnyPomer
           Get
               Return _pracovnyPomer
           End Get
           Set(ByVal value As tPamPracovnyPomer)
               SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
           End Set
       End Property
       ''' <summary>
       ''' Second link, through association "PracovnyPomer-VypocitaneMzdovePolozkyMesiac"; setting
       ''' it does not touch PracovnyPomer.
       ''' </summary>
       Private _pracovnyPomerMesiac As tPamPracovnyPomer
       <Association("PracovnyPomer-VypocitaneMzdovePolozkyMesiac", GetType(tPamPracovnyPomer))>
       <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "PracovnyPomerMesiac", "Pracovný pomer mesiac")>
       Public Property PracovnyPomerMesiac As tPamPracovnyPomer
           Get
               Return _pracovnyPomerMesiac
           End Get
           Set(ByVal value As tPamPracovnyPomer)
               SetPropertyValue("PracovnyPomerMesiac", _pracovnyPomerMesiac, value)
           End Set
       End Property

       ''' <summary>
       ''' Created on first access and reused after that. It has no name prefix, so operands built
       ''' from it name properties of this class directly.
       ''' </summary>
       Private Shared _Fields As FieldsClass
       Public Shared ReadOnly Property Fields As FieldsClass
           Get
               If ReferenceEquals(_Fields, Nothing) Then
                   _Fields = New FieldsClass()
               End If
               Return _Fields
           End Get
       End Property
       ''' <summary>
       ''' Builds typed criteria paths. Each property returns a new object whose name is
       ''' GetNestedName of the constant: from the root it is just "Mesiac", and under a prefix such
       ''' as "X" it becomes "X.Mesiac". These objects derive from XPO's FieldsClass, which is an
       ''' OperandProperty, so they can be used in criteria expressions.
       ''' </summary>
       Public Class FieldsClass
           Inherits XPObjectBase.FieldsClass
           Public Const PracovnyPomerFieldName = "PracovnyPomer"
           Public Const MesiacFieldName = "Mesiac"
           Public Const RokFieldName = "Rok"
           ''' <summary>
           ''' The constant's own name differs, but its value "MzdovaPolozka" matches the property
           ''' name, and the path is built from that value.
           ''' </summary>
           Public Const MzdovaPolozkaPomerFieldName = "MzdovaPolozka"
           Public Const ZakladFieldName = "Zaklad"
           Public Const CiastkaFieldName = "Ciastka"

           Public Sub New()
               MyBase.New()
           End Sub
           Public Sub New(ByVal propertyName As String)
               MyBase.New(propertyName)
           End Sub


           Public ReadOnly Property PracovnyPomer As tPamZrazkyVypocet.FieldsClass
               Get
                   Return New tPamZrazkyVypocet.FieldsClass(GetNestedName(PracovnyPomerFieldName))
               End Get
           End Property
           Public ReadOnly Property Mesiac As FieldsClass
               Get
                   Return New FieldsClass(GetNestedName(MesiacFieldName))
               End Get
           End Property
           Public ReadOnly Property Rok As FieldsClass
               Get
                   Return New FieldsClass(GetNestedName(RokFieldName))
               End Get
           End Property

           ''' <summary>
           ''' Returns the definition's own FieldsClass, so paths can go on into the referenced
           ''' object's members.
           ''' </summary>
           Public ReadOnly Property MzdovaPolozka As tDefiniciaMzdovaPolozka.FieldsClass
               Get
                   Return New tDefiniciaMzdovaPolozka.FieldsClass(GetNestedName(MzdovaPolozkaPomerFieldName))
               End Get
           End Property
           Public ReadOnly Property Zaklad As FieldsClass
               Get
                   Return New FieldsClass(GetNestedName(ZakladFieldName))
               End Get
           End Property
           Public ReadOnly Property Ciastka As FieldsClass
               Get
                   Return New FieldsClass(GetNestedName(CiastkaFieldName))
               End Get
           End Property
       End Class
   End Class

   ''' <summary>
   ''' Náhrada príjmu
   ''' </summary>
   <NazovTabulkyAttribute("Náhrada príjmu", "Náhrady príjmov")>
   <TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Nie)>
   <AplikaciaAttribute(eAplikaciaTyp.Mzdy)>
   Public Class tPamNemocVypocet
       Inherits XpoEcoSunRocna
       Implements iObdobie

       ''' <summary>
       ''' Same shared, unmapped Type slots as in the first class.
       ''' </summary>
       <NonPersistent>
       Public Shared EditForm As Type
       <NonPersistent>
       Public Shared GridForm As Type

       Public Sub New(ByVal session As UnitOfWorkEcoSun)
           MyBase.New(session)
       End Sub
       ''' <summary>
       ''' Not indexed here, unlike in tPamMzdyVypocetPolozky; the change is still reported as
       ''' "Mesiac" to match the alias below.
       ''' </summary>
       Private _mesiac As Integer
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "Mesiac", "Mesiac")>
       Public Property iMesiac As Integer Implements iObdobie.iMesiac
           Get
               Return _mesiac
           End Get
           Set(ByVal value As Integer)
               SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
           End Set
       End Property
       Private _rok As Integer
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "Rok", "Rok")>
       Public Property iRok As Integer Implements iObdobie.iRok
           Get
               Return _rok
           End Get
           Set(ByVal value As Integer)
               SetPropertyValue(Of Integer)("Rok", _rok, value)
           End Set
       End Property

       ''' <summary>
       ''' iMesiac and iRok under the names that criteria, NameOf and SetPropertyValue use.
       ''' </summary>
       <PersistentAlias("iMesiac")>
       Public ReadOnly Property Mesiac As Integer
           Get
               Return iMesiac
           End Get
       End Property
       ''' <summary>
       ''' Aliased to iRok so criteria written against Rok translate to the stored column.
       ''' </summary>
       <PersistentAlias("iRok")>
       Public ReadOnly Property Rok As Integer
           Get
               Return iRok
           End Get
       End Property

       ''' <summary>
       ''' Do3KalDni, Od4do10KalDni and Od11KalDni are stored as given; nothing in this class
       ''' derives one from another or checks them against the dates.
       ''' </summary>
       Private _Do3KalDni As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "Do3KalDni", "Do 3 kal.dní")>
       Public Property Do3KalDni As Decimal
           Get
               Return _Do3KalDni
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("Do3KalDni", _Do3KalDni, value)
           End Set
       End Property

       ''' <summary>
       ''' A plain Date, so an unset value is Date.MinValue rather than null. DatumOD relies on this
       ''' when it falls back to DniOd.
       ''' </summary>
       Private _DniOd As Date
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DniOd", "Dni od")>
       Public Property DniOd As Date
           Get
               Return _DniOd
           End Get
           Set(ByVal value As Date)
               SetPropertyValue(Of Date)("DniOd", _DniOd, value)
           End Set
       End Property

       Private _Od4do10KalDni As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "Od4do10KalDni", "Od 4 do 10 kal.dní")>
       Public Property Od4do10KalDni As Decimal
           Get
               Return _Od4do10KalDni
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("Od4do10KalDni", _Od4do10KalDni, value)
           End Set
       End Property

       ''' <summary>
       ''' Nullable, unlike DniOd, so a missing end can be stored as null; DatumDO turns that null
       ''' into Date.MinValue.
       ''' </summary>
       Private _DniDo As Date?
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DniDo", "Dni do")>
       Public Property DniDo As Date?
           Get
               Return _DniDo
           End Get
           Set(ByVal value As Date?)
               SetPropertyValue(Of Date?)("DniDo", _DniDo, value)
           End Set
       End Property

       Private _Od11KalDni As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "Od11KalDni", "Od 11 kal.dní")>
       Public Property Od11KalDni As Decimal
           Get
               Return _Od11KalDni
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("Od11KalDni", _Od11KalDni, value)
           End Set
       End Property

       Private _pracovneDni As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "PracovneDni", "Pracovné dni")>
       Public Property PracovneDni As Decimal
           Get
               Return _pracovneDni
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("PracovneDni", _pracovneDni, value)
           End Set
       End Property
       Private _druhNepritomnosti As enumDruhNepritomnosti
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DruhNepritomnosti", "Druh neprítomnosti")>
       Public Property DruhNepritomnosti As enumDruhNepritomnosti
           Get
               Return _druhNepritomnosti
           End Get
           Set(value As enumDruhNepritomnosti)
               SetPropertyValue(Of enumDruhNepritomnosti)("DruhNepritomnosti", _druhNepritomnosti, value)
           End Set
       End Property
       ''' <summary>
       ''' Stored value only; no calculation in this class links it to NahradaPrijmu or the day
       ''' counts.
       ''' </summary>
       Private _dennyVZ As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DennyVZ", "Denný VZ")>
       Public Property DennyVZ As Decimal
           Get
               Return _dennyVZ
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("DennyVZ", _dennyVZ, value)
           End Set
       End Property
       Private _nahradaPrijmu As Decimal
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "NahradaPrijmu", "Náhrada príjmu")>
       Public Property NahradaPrijmu As Decimal
           Get
               Return _nahradaPrijmu
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue(Of Decimal)("NahradaPrijmu", _nahradaPrijmu, value)
           End Set
       End Property
       ''' <summary>
       ''' The two DatPamNeprit dates take precedence over DniOd/DniDo in DatumOD and DatumDO
       ''' whenever they are set.
       ''' </summary>
       Private _datPamNepritOd As Date
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DatPamNepritOd", "Nepritomnosť začiatok")>
       Public Property DatPamNepritOd As Date
           Get
               Return _datPamNepritOd
           End Get
           Set(ByVal value As Date)
               SetPropertyValue(Of Date)("DatPamNepritOd", _datPamNepritOd, value)
           End Set
       End Property
       Private _datPamNepritDo As Date
       <ShowInGridAttribute(InGrid.Both)>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DatPamNepritDo", "Nepritomnosť koniec")>
       Public Property DatPamNepritDo As Date
           Get
               Return _datPamNepritDo
           End Get
           Set(ByVal value As Date)
               SetPropertyValue(Of Date)("DatPamNepritDo", _datPamNepritDo, value)
           End Set
       End Property
       ''' <summary>
       ''' Read-only, with no PersistentAlias, so XPO stores no column for it; it is computed from
       ''' the stored dates on each read.
       ''' </summary>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DatumOD", "Dátum OD")>
       <ShowInGridAttribute(InGrid.Both)>
       Public ReadOnly Property DatumOD As Date
           Get
               ' In Visual Basic, comparing a Date with Nothing tests for Date.MinValue. So when
               ' DatPamNepritOd was never set, DniOd is returned instead; when DniOd is also
               ' unset, the result is Date.MinValue.
               If DatPamNepritOd = Nothing Then
                   Return DniOd
               Else
                   Return DatPamNepritOd
               End If

           End Get
       End Property
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "DatumDO", "Dátum DO")>
       <ShowInGridAttribute(InGrid.Both)>
       Public ReadOnly Property DatumDO As Date
           Get
               ' Same fallback for the end date: an unset DatPamNepritDo (Date.MinValue) gives way
               ' to DniDo.
               If DatPamNepritDo = Nothing Then
                   ' If DniDo is null, GetValueOrDefault returns Date.MinValue, so DatumDO is
                   ' never null even though DniDo can be.
                   Return DniDo.GetValueOrDefault()
               Else
                   Return DatPamNepritDo
               End If
           End Get
       End Property
       Public Overrides ReadOnly Property LogString As String
           Get
               Return String.Empty
           End Get
       End Property

       ''' <summary>
       ''' Association name "PracovnyPomer-PamNemoc" pairs this reference with a collection on
       ''' tPamPracovnyPomer under the same name.
       ''' </summary>
       Private _pracovnyPomer As tPamPracovnyPomer
       <Association("PracovnyPomer-PamNemoc", GetType(tPamPracovnyPomer))>
       <DXDisplayName(GetType(tPamNemocVypocet), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
       Public Property PracovnyPomer As tPamPracovnyPomer
           Get
               Return _pracovnyPomer
           End Get
           Set(ByVal value As tPamPracovnyPomer)
               SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
           End Set
       End Property

       ''' <summary>
       ''' Lazily created once per class and shared, like the first class's Fields.
       ''' </summary>
       Private Shared _Fields As FieldsClass
       Public Shared ReadOnly Property Fields As FieldsClass
           Get
               If ReferenceEquals(_Fields, Nothing) Then
                   _Fields = New FieldsClass()
               End If
               Return _Fields
           End Get
       End Property
       ''' <summary>
       ''' Unlike the first class, the leaf members here return plain OperandProperty objects, so
       ''' they end a path. PracovnyPomer is the only member that returns a nested FieldsClass and
       ''' can be extended further.
       ''' </summary>
       Public Class FieldsClass
           Inherits XPObjectBase.FieldsClass
           ''' <summary>
           ''' These constants must match the names passed to SetPropertyValue and the property
           ''' names, or criteria built from them point at nothing.
           ''' </summary>
           Public Const MesiacFieldName = "Mesiac"
           Public Const RokFieldName = "Rok"
           Public Const DruhNepritomnostiFieldName = "DruhNepritomnosti"
           Public Const Do3KalDniFieldName = "Do3KalDni"
           Public Const DniDoFieldName = "DniDo"
           Public Const DniOdFieldName = "DniOd"
           Public Const PracovneDniFieldName = "PracovneDni"
           Public Const PracovnyPomerFieldName = "PracovnyPomer"
           Public Const Od11KalDniFieldName = "Od11KalDni"
           Public Const Od11KalDniOdFieldName = "Od11KalDniOd"
           Public Const DennyVZFieldName = "DennyVZ"
           Public Const NahradaPrijmuFieldName = "NahradaPrijmu"

           Public Sub New()
               MyBase.New()
           End Sub
           Public Sub New(ByVal propertyName As String)
               MyBase.New(propertyName)
           End Sub

           Public ReadOnly Property Mesiac As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(MesiacFieldName))
               End Get
           End Property
           Public ReadOnly Property Rok As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(RokFieldName))
               End Get
           End Property
           Public ReadOnly Property DruhNepritomnosti As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(DruhNepritomnostiFieldName))
               End Get
           End Property
           Public ReadOnly Property Do3KalDni As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(Do3KalDniFieldName))
               End Get
           End Property

           Public ReadOnly Property DniDo As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(DniDoFieldName))
               End Get
           End Property

           Public ReadOnly Property DniOd As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(DniOdFieldName))
               End Get
           End Property

           Public ReadOnly Property PracovneDni As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(PracovneDniFieldName))
               End Get
           End Property


           ''' <summary>
           ''' Returns tPamPracovnyPomer's FieldsClass under the "PracovnyPomer" prefix, so
           ''' Fields.PracovnyPomer can be extended into the linked object's properties.
           ''' </summary>
           Public ReadOnly Property PracovnyPomer As tPamPracovnyPomer.FieldsClass
               Get
                   Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracovnyPomerFieldName))
               End Get
           End Property


           Public ReadOnly Property Od11KalDni As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(Od11KalDniFieldName))
               End Get
           End Property
           Public ReadOnly Property Od11KalDniOd As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(Od11KalDniOdFieldName))
               End Get
           End Property
           Public ReadOnly Property DennyVZ As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(DennyVZFieldName))
               End Get
           End Property
           Public ReadOnly Property NahradaPrijmu As OperandProperty
               Get
                   Return New OperandProperty(GetNestedName(NahradaPrijmuFieldName))
               End Get
           End Property
       End Class
   End Class
