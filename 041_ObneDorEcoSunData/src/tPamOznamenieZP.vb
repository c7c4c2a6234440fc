' Stores records for notifications sent to health-insurance companies, each tied to an employee,
' an employment relationship and a month and year, with the insurer, a short code, validity,
' several dates, a type, an irregular-shift flag and how the entry was made. Besides object
' references to employee, relationship and insurer, it keeps the employee and relationship Oids as
' separate Guid columns and indexes many columns for lookups. The nested FieldsClass and the
' shared Fields property give typed property paths for building criteria. Queries can name
' members, including those of the referenced employee and insurer, without spelling out strings.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary><para lang="sk">Tabuľka obsahuje záznamy pre zasielanie oznámení do zdravotných poisťovní</para></summary>
<NazovTabulky("Oznámenie pre ZP", "Oznámenia pre ZP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Neaplikovatelne)>
<Aplikacia(eAplikaciaTyp.EcoSunMzdy)>
Public Class tPamOznamenieZP
    Inherits XpoEcoSun
    Implements iObdobie

    ''' <summary>
    ''' Shared Type slots excluded from persistence; one value serves every instance.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _mesiac As Integer
    Private _rok As Integer
    ''' <summary>
    ''' The Oid copies are stored apart from the Zamestnanec and PracovnyPomer references; nothing
    ''' in the class keeps them in step, so code that sets a reference sets its Oid too.
    ''' </summary>
    Private _ZamestnanecOid As Guid
    Private _PracPomerOid As Guid
    Private _identifikator As Guid
    Private _zamestnanec As tPamKmen
    Private _zdravotnaPoistovna As tZdravPoistovna
    Private _kod As String
    Private _platnost As String
    Private _datum As Date
    Private _datumVytvoreniaOznamenia As Date
    Private _Typ As Integer
    Private _NepravidSmeny As Boolean
    Private _pracovnyPomer As tPamPracovnyPomer
    Private _datumVytvoreniaZaznamu As Date
    Private _sposobZadania As enumSposobZadaniaOznameniaZP
#Region "   Standard funktionalita"
    ''' <summary>
    ''' Attaches the record to the given unit of work, which tracks and commits it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Returns an empty string, so log entries carry no record-specific text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

#Region "   Vlastnosti"
    ''' <summary>
    ''' Month is indexed for lookups of notifications by period.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed so records of one employee can be found by Oid without loading the employee object.
    ''' </summary>
    <Indexed>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "ZamestnanecOid", "Oid zamestnanca")>
    Public Property ZamestnanecOid As Guid
        Get
            Return _ZamestnanecOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("ZamestnanecOid", _ZamestnanecOid, value)
        End Set
    End Property
    <Indexed>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "PracPomerOid", "Oid prac. pomeru")>
    Public Property PracPomerOid As Guid
        Get
            Return _PracPomerOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("PracPomerOid", _PracPomerOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed Guid assigned by callers; the class neither generates nor checks it.
    ''' </summary>
    <Indexed>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Identifikator", "Identifikátor")>
    Public Property Identifikator As Guid
        Get
            Return _identifikator
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Identifikator", _identifikator, value)
        End Set
    End Property

    ''' <summary>
    ''' Persistent maps the employee reference to the column PamKmenKmen instead of a column named
    ''' after the property.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    <Persistent("PamKmenKmen")>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(value As tPamKmen)
            SetPropertyValue(Of tPamKmen)("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed for lookups by insurer, and stored under the column name ZdravPoistovnaOrg.
    ''' </summary>
    <Indexed>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "ZdravotnaPoistovna", "Zdravotná poisťovňa")>
    <Persistent("ZdravPoistovnaOrg")>
    Public Property ZdravotnaPoistovna As tZdravPoistovna
        Get
            Return _zdravotnaPoistovna
        End Get
        Set(value As tZdravPoistovna)
            SetPropertyValue(Of tZdravPoistovna)("ZdravotnaPoistovna", _zdravotnaPoistovna, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(5) caps the stored code at five characters.
    ''' </summary>
    <Size(5)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kod", _kod, value)
        End Set
    End Property
    ''' <summary>
    ''' Validity is kept as indexed text, not a date, so lookups on it compare strings.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Platnost", "Platnosť")>
    Public Property Platnost As String
        Get
            Return _platnost
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Platnost", _platnost, value)
        End Set
    End Property
    <Indexed>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property
    <Indexed>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "DatumVytvoreniaOznamenia", "Dátum vytvorenia oznámenia")>
    Public Property DatumVytvoreniaOznamenia As Date
        Get
            Return _datumVytvoreniaOznamenia
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumVytvoreniaOznamenia", _datumVytvoreniaOznamenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer; the class places no limits on which values are used.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As Integer
        Get
            Return _Typ
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Typ", _Typ, value)
        End Set
    End Property
    <Indexed>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "NepravidSmeny", "Nepravideľné smeny")>
    Public Property NepravidSmeny As Boolean
        Get
            Return _NepravidSmeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NepravidSmeny", _NepravidSmeny, value)
        End Set
    End Property
    ''' <summary>
    ''' No Association attribute, so this reference has no back collection on tPamPracovnyPomer.
    ''' </summary>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "DatumVytvoreniaZaznamu", "Dátum vytvorenia záznamu")>
    Public Property DatumVytvoreniaZaznamu As Date
        Get
            Return _datumVytvoreniaZaznamu
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumVytvoreniaZaznamu", _datumVytvoreniaZaznamu, value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from grids; the enum records how the entry was made.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPamOznamenieZP), "EcoSunDataRes", "SposobZadania", "Spôsob zadania")>
    Public Property SposobZadania As enumSposobZadaniaOznameniaZP
        Get
            Return _sposobZadania
        End Get
        Set(value As enumSposobZadaniaOznameniaZP)
            SetPropertyValue(Of enumSposobZadaniaOznameniaZP)("SposobZadania", _sposobZadania, value)
        End Set
    End Property
#End Region

#Region "   FIELDS"
    ''' <summary>
    ''' One criteria helper cached for the whole class, created on first access and reused on later
    ''' reads.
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
    ''' Each property returns a new helper whose path is the parent path joined by a dot to the
    ''' field name; Fields.Zamestnanec gives the path Zamestnanec, and members of the returned
    ''' tPamKmen helper extend it to Zamestnanec.X.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' The constants supply the member names used in paths, so renaming a property needs the
        ''' matching constant changed as well.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const RokFieldName As String = "Rok"
        Public Const PracPomerOidFieldName As String = "PracPomerOid"
        Public Const IdentifikatorFieldName As String = "Identifikator"
        Public Const ZamestnanecFieldName As String = "Zamestnanec"
        Public Const ZdravotnaPoistovnaFieldName As String = "ZdravotnaPoistovna"
        Public Const KodFieldName As String = "Kod"
        Public Const PlatnostFieldName As String = "Platnost"
        Public Const DatumFieldName As String = "Datum"
        Public Const DatumVytvoreniaOznameniaFieldName As String = "DatumVytvoreniaOznamenia"
        Public Const TypFieldName As String = "Typ"
        Public Const NepravidSmenyFieldName As String = "NepravidSmeny"
        ''' <summary>
        ''' Root helper with no prefix, as created by the shared Fields property.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Helper for a nested member; GetNestedName prefixes each field name with this
        ''' propertyName.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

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
        Public ReadOnly Property PracPomerOid As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PracPomerOidFieldName))
            End Get
        End Property
        Public ReadOnly Property Identifikator As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(IdentifikatorFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Returns the referenced type's own helper, so criteria can continue into tPamKmen
        ''' members.
        ''' </summary>
        Public ReadOnly Property Zamestnanec As tPamKmen.FieldsClass
            Get
                Return New tPamKmen.FieldsClass(GetNestedName(ZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property ZdravotnaPoistovna As tZdravPoistovna.FieldsClass
            Get
                Return New tZdravPoistovna.FieldsClass(GetNestedName(ZdravotnaPoistovnaFieldName))
            End Get
        End Property
        Public ReadOnly Property Kod As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KodFieldName))
            End Get
        End Property
        Public ReadOnly Property Platnost As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PlatnostFieldName))
            End Get
        End Property
        Public ReadOnly Property Datum As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DatumFieldName))
            End Get
        End Property
        Public ReadOnly Property DatumVytvoreniaOznamenia As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DatumVytvoreniaOznameniaFieldName))
            End Get
        End Property
        Public ReadOnly Property Typ As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(TypFieldName))
            End Get
        End Property
        Public ReadOnly Property NepravidSmeny As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(NepravidSmenyFieldName))
            End Get
        End Property
    End Class
#End Region

End Class
