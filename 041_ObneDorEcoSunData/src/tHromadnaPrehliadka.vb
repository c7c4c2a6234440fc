' Defines the persistent XPO record for a bulk inspection: an equipment kind, an inspection kind,
' completion and suitability flags, a date, a report number and its state, and the individual
' inspections grouped under it. Two PersistentAlias properties derive from the report number. The
' first blanks it to '0' for records not created in the current year. The second reads that result
' to build a zero-padded sort key. The record hangs off a tSkupinaZariadeni and owns its
' tPrehliadka children through an aggregated association, while the nested FieldsClass supplies
' typed criteria operands for queries.
Option Strict On
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Tools
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Enums
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.PrehliadkovaKniha)>
<NazovTabulky("Hromadná prehliadka", "Hromadné prehliadky")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Obycajny)>
Public Class tHromadnaPrehliadka
    Inherits XpoEcoSun
    ''' <summary>
    ''' Shared by every instance, so assigning it affects all bulk inspections at once;
    ''' NonPersistent keeps XPO from mapping it to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Each instance is bound to the given unit of work, which tracks its changes until they are
    ''' committed.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    <Persistent>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    Public Property DruhVtz() As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(ByVal value As EnumDruhVTZ)
            ' SetPropertyValue stores the new value in the backing field and raises XPO change
            ' notification, which marks the object modified; every setter in this class follows
            ' the same pattern.
            SetPropertyValue("DruhVtz", _druhVtz, value)
        End Set
    End Property
    Dim _druhVtz As EnumDruhVTZ

    <Persistent>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "DruhPrehliadky", "Druh prehliadky")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property DruhPrehliadky() As tDruhPrehliadky
        Get
            Return _druhPrehliadky
        End Get
        Set(ByVal value As tDruhPrehliadky)
            SetPropertyValue("DruhPrehliadky", _druhPrehliadky, value)
        End Set
    End Property
    Dim _druhPrehliadky As tDruhPrehliadky

    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "Dokoncene", "Dokončené")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property Dokoncene As Boolean
        Get
            Return _Dokoncene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Dokoncene", _Dokoncene, value)
        End Set
    End Property
    Dim _Dokoncene As Boolean

    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, value)
        End Set
    End Property
    Dim _vyhovujePrevadzke As Boolean

    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property
    Dim _Datum As Date


    ''' <summary>
    ''' Size(20) makes XPO create the column with a length of 20 characters.
    ''' </summary>
    <Persistent>
    <Size(20)>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "CisloRevSpravy", "Číslo revíz.správy")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property CisloRevSpravy() As String
        Get
            Return _cisloRevSpravy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloRevSpravy", _cisloRevSpravy, value)
        End Set
    End Property
    Dim _cisloRevSpravy As String

    ''' <summary>
    ''' XPO evaluates this expression, so it works in criteria and sorting as well as in code. It
    ''' compares the year of LogDatumVytvorenia with the current year and returns CisloRevSpravy
    ''' only on a match, otherwise the string '0', so numbers from all earlier years collapse to the
    ''' same value.
    ''' </summary>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "CisloRevSpravyTentoRok", "CisloRevSpravy Tento rok")>
    <PersistentAlias("Iif(GetYear(LogDatumVytvorenia)=GetYear(Today()), CisloRevSpravy, '0')")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    Public ReadOnly Property CisloRevSpravyTentoRok As String
        Get
            ' EvaluateAlias computes the attribute's expression against this object, and CStr
            ' converts the object result to text.
            Return CStr(EvaluateAlias("CisloRevSpravyTentoRok"))
        End Get
    End Property


    ''' <summary>
    ''' Built on CisloRevSpravyTentoRok, not on the raw number. Values longer than 8 characters keep
    ''' Len-8 characters starting at zero-based index 3 and left-pad them with '0' to 5 characters.
    ''' Example: 'ABC12QWERT' has length 10, so 2 characters from index 3 give '12', padded to
    ''' '00012'. Values of 8 characters or fewer, including '0' for other years, pass through
    ''' unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "CisloRevSpravySort", "CisloRevSpravy Sort")>
    <PersistentAlias("Iif(Len(CisloRevSpravyTentoRok)>8, PadLeft(Substring(CisloRevSpravyTentoRok,3,Len(CisloRevSpravyTentoRok)-8), 5, '0'), CisloRevSpravyTentoRok)")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    Public ReadOnly Property CisloRevSpravySort As String
        Get
            Return CStr(EvaluateAlias("CisloRevSpravySort"))
        End Get
    End Property

    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "StavReviznejSpravy", "Stav revíznej správy")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    <Persistent>
    Public Property StavReviznejSpravy() As EnumStavReviznejSpravy
        Get
            Return _stavReviznejSpravy
        End Get
        Set(ByVal value As EnumStavReviznejSpravy)
            SetPropertyValue("StavReviznejSpravy", _stavReviznejSpravy, value)
        End Set
    End Property
    Dim _stavReviznejSpravy As EnumStavReviznejSpravy


    ''' <summary>
    ''' Computed in memory from DruhVtz and not stored, so unlike the alias properties the database
    ''' cannot evaluate it.
    ''' </summary>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "DruhVtzSkratka", "Druh VTZ - skratka")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    <NonPersistent()>
    Public ReadOnly Property DruhVtzSkratka As String
        Get
            Dim sRet As String
            Select Case Me.DruhVtz
                Case EnumDruhVTZ.Dráha
                    sRet = "ZD"
                Case EnumDruhVTZ.Elektrické
                    sRet = "EZ"
                Case EnumDruhVTZ.Hydrant
                    sRet = "ZH"
                Case EnumDruhVTZ.Nezaradené
                    sRet = "NZ"
                Case EnumDruhVTZ.PHP
                    sRet = "PHP"
                Case EnumDruhVTZ.Plynové
                    sRet = "PZ"
                Case EnumDruhVTZ.Tlakové
                    sRet = "TZ"
                Case EnumDruhVTZ.Uzavery
                    sRet = "UZ"
                Case EnumDruhVTZ.Nadrz
                    sRet = "PN"
                Case EnumDruhVTZ.Zdvíhacie
                    sRet = "ZZ"
                ' Any value outside the listed cases falls back to 'NZ', the same code used for
                ' Nezaradené.
                Case Else
                    sRet = "NZ"
            End Select
            Return sRet
        End Get
    End Property


    ''' <summary>
    ''' Every bulk inspection contributes empty text for the base class's LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Reference side of the 'SkupinaZariadeni-HromadnePrehliadky' association; assigning a group
    ''' links this record into that relation.
    ''' </summary>
    <Association("SkupinaZariadeni-HromadnePrehliadky", GetType(tSkupinaZariadeni))>
    Public Property SkupinaZariadeni() As tSkupinaZariadeni
        Get
            Return _skupinaZariadeni
        End Get
        Set(ByVal value As tSkupinaZariadeni)
            SetPropertyValue("SkupinaZariadeni", _skupinaZariadeni, value)
        End Set
    End Property
    Dim _skupinaZariadeni As tSkupinaZariadeni

    ''' <summary>
    ''' Aggregated makes the tPrehliadka children part of this record, so XPO deletes them together
    ''' with it.
    ''' </summary>
    <Association("HromadnaPrehliadka-Prehliadky", GetType(tPrehliadka))>
    <DXDisplayName(GetType(tHromadnaPrehliadka), "EcoSunDataRes", "Prehliadky", "Prehliadky v hromadnej prehliadke")>
    <Aggregated>
    Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            ' GetCollection returns the collection XPO keeps for the association; the CType
            ' requires that instance to be an XPCollectionSun, otherwise an InvalidCastException
            ' is thrown.
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property
#Region "Fields"
    ''' <summary>
    ''' Created lazily on the first read of Fields and reused on every later read.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Typed criteria helper in which each property returns an operand. GetNestedName prefixes it
    ''' with the path given to the constructor, so the same class serves both top-level and nested
    ''' queries.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const CisloRevSpravyFieldName As String = "CisloRevSpravy"
        Public Const LogStringFieldName As String = "LogString"
        Public Const PrehliadkyFieldName As String = "Prehliadky"

        ''' <summary>
        ''' Parameterless form for top-level use, where names carry no prefix.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Used when this class is reached through a reference from another FieldsClass;
        ''' propertyName becomes the prefix of every generated name.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DruhVtz"))
            End Get
        End Property

        ''' <summary>
        ''' Returns the referenced type's FieldsClass instead of a plain operand, so callers can
        ''' chain into tDruhPrehliadky's own properties, producing names like
        ''' 'DruhPrehliadky.&lt;property&gt;'.
        ''' </summary>
        Public ReadOnly Property DruhPrehliadky As tDruhPrehliadky.FieldsClass
            Get
                Return New tDruhPrehliadky.FieldsClass(GetNestedName("DruhPrehliadky"))
            End Get
        End Property

        Public ReadOnly Property Dokoncene As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Dokoncene"))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property Datum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Datum"))
            End Get
        End Property

        Public ReadOnly Property CisloRevSpravy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloRevSpravyFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Gives an operand that names the collection property itself rather than a column.
        ''' </summary>
        Public ReadOnly Property Prehliadky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrehliadkyFieldName))
            End Get
        End Property
    End Class
#End Region
End Class
