' Persists one text message as a DevExpress XPO object: line, port, operator, raw and normalized
' number, date, direction, note, and links to an organization, a premises, a person, and
' explicitly chosen contact and premises. Each setter goes through SetPropertyValue, so XPO change
' tracking sees every edit. When the object is saved, OnSaving recomputes Prevadzka and
' Organizacia from the explicit links or from the person, unless application logic is switched
' off. Any value assigned to those two directly is therefore overwritten at save. The shared
' Fields object builds typed criteria operands, with nested paths for the referenced objects.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' SMS sprav
''' </summary>
<Aplikacia(eAplikaciaTyp.SMStraffic), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("SMS", "SMS")>
Public Class tSMS
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared and NonPersistent, so one form type serves every tSMS and XPO maps no column for it.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As System.Type

    <NonPersistent()> Public Shared GridForm As System.Type

    Private _line As String
    Private _id As Integer
    Private _operatorM As String
    Private _sprava As String
    Private _port As String
    Private _Cislo As String
    Private _CisloNormal As String
    Private _datum As Date
    ''' <summary>
    ''' Backing value defaults to 0, which is neither eTyp member, until Typ is set.
    ''' </summary>
    Private _typ As eTyp
    Private _Organizacia As tOrganizacia
    Private _Prevadzka As tPrevadzka
    Private _Osoba As tOsoba
    ''' <summary>
    ''' Same type as _Organizacia, but GetOrganizacia gives this explicit contact first priority.
    ''' </summary>
    Private _Kontakt As tOrganizacia
    ''' <summary>
    ''' Explicit premises; GetPrevadzka prefers it over the person's premises.
    ''' </summary>
    Private _aPrevadzka As tPrevadzka
    Private _Poznamka As String
    ''' <summary>
    ''' Created on first read of Fields and then reused by all instances.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Always yields an empty string, whatever the record holds.
    ''' </summary>
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' SizeAttribute limits the mapped column to 4 characters; Port below uses the same limit.
    ''' </summary>
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Line", "Linka"), SizeAttribute(4), ShowInGrid()>
    Public Property Line As String
        Get
            Return _line
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Line", _line, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Id", "ID"), Indexed(), ShowInGrid()>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Id", _id, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "OperatorM", "Operátor"), SizeAttribute(10), ShowInGrid()>
    Public Property OperatorM As String
        Get
            Return _operatorM
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OperatorM", _operatorM, value)
        End Set
    End Property

    ''' <summary>
    ''' A size of -1 maps to an unlimited-length column, so message text is not truncated; Poznamka
    ''' uses the same setting.
    ''' </summary>
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Sprava", "SMS"), SizeAttribute(-1), ShowInGrid()>
    Public Property Sprava As String
        Get
            Return _sprava
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Sprava", _sprava, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Port", "Port"), SizeAttribute(4), ShowInGrid()>
    Public Property Port As String
        Get
            Return _port
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Port", _port, value)
        End Set
    End Property

    ''' <summary>
    ''' Number as stored, up to 32 characters. It is indexed so lookups by number avoid a full scan.
    ''' </summary>
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Cislo", "Číslo"), SizeAttribute(32), Indexed(), ShowInGrid()>
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Cislo", _Cislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Normalized form of the number, allowed up to 50 characters. The extra flags make it visible
    ''' in the grid both by default and in the modified layout.
    ''' </summary>
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "CisloNormal", "Číslo (normované)"), SizeAttribute(50), Indexed(), ShowInGrid(InGrid.Defaultne Or InGrid.Modifikovane)>
    Public Property CisloNormal As String
        Get
            Return _CisloNormal
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloNormal", _CisloNormal, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Datum", "Dátum"), Indexed(), ShowInGrid()>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Values start at 1, so a stored 0 means the direction was never set.
    ''' </summary>
    Public Enum eTyp
        Prijaté = 1
        Odoslané = 2
    End Enum
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Typ", "Typ"), ShowInGrid()>
    Public Property Typ As eTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eTyp)
            SetPropertyValue(Of eTyp)("Typ", _typ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _Organizacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(Of tPrevadzka)("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("Osoba", _Osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Shown in the grid as a reference and marked required there; the class itself does not check
    ''' it before saving.
    ''' </summary>
    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Kontakt", "Kontakt"), ShowInGrid(InGrid.AkoReferencia Or InGrid.Required)>
    Public Property Kontakt As tOrganizacia
        Get
            Return _Kontakt
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Kontakt", _Kontakt, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "APrevadzka", "APrevádzka"), ShowInGrid(InGrid.AkoReferencia Or InGrid.Required)>
    Public Property APrevadzka As tPrevadzka
        Get
            Return _aPrevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(Of tPrevadzka)("APrevadzka", _aPrevadzka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "Poznamka", "Poznámka"), SizeAttribute(-1), ShowInGrid()>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Runs before XPO writes the object, and fills in the derived links first.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' With application logic off, the derived links are not recomputed and are saved exactly
        ' as they stand.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Must come before MyBase.OnSaving so the recomputed Prevadzka and Organizacia are part of
        ' the data that is written.
        Call SetCalculatedFields()

        MyBase.OnSaving()
    End Sub

    Private Sub SetCalculatedFields()
        ' Both links are overwritten even with Nothing. If APrevadzka, Kontakt and Osoba are all
        ' empty, a previously set Prevadzka and Organizacia are cleared on save.
        Prevadzka = GetPrevadzka()
        Organizacia = GetOrganizacia()
    End Sub

    ''' <summary>
    ''' Priority is APrevadzka, then Osoba.Prevadzka, then Nothing. Example: with APrevadzka empty
    ''' and Osoba pointing to premises P, the result is P.
    ''' </summary>
    Public Function GetPrevadzka() As tPrevadzka
        Dim oPrevadzka As Object = Nothing
        If APrevadzka IsNot Nothing Then
            oPrevadzka = APrevadzka
        ElseIf Osoba IsNot Nothing Then
            oPrevadzka = Osoba.Prevadzka
        End If
        GetPrevadzka = oPrevadzka
    End Function

    ''' <summary>
    ''' Priority is Kontakt, then Osoba.Organizacia. If Kontakt is empty but APrevadzka is set, the
    ''' empty branch leaves the result Nothing even when Osoba has an organization. Example: Kontakt
    ''' empty, APrevadzka set, Osoba with organization O gives Nothing.
    ''' </summary>
    Public Function GetOrganizacia() As tOrganizacia
        Dim oOrganizacia As Object = Nothing
        If Kontakt IsNot Nothing Then
            oOrganizacia = Kontakt
        ElseIf APrevadzka IsNot Nothing Then

        ElseIf Osoba IsNot Nothing Then
            oOrganizacia = Osoba.Organizacia
        End If
        GetOrganizacia = oOrganizacia
    End Function

    ''' <summary>
    ''' Shadows the base Fields so criteria built from tSMS.Fields reach the members declared here.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' The parameterless constructor gives root-level names. The propertyName constructor prefixes
    ''' every name with a parent path through GetNestedName.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each read builds a new operand; nothing is cached per property.
        ''' </summary>
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
        Public ReadOnly Property Line As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Line"))
            End Get
        End Property
        Public ReadOnly Property Id As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Id"))
            End Get
        End Property
        Public ReadOnly Property OperatorM As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OperatorM"))
            End Get
        End Property
        Public ReadOnly Property Sprava As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Sprava"))
            End Get
        End Property
        Public ReadOnly Property Port As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Port"))
            End Get
        End Property
        Public ReadOnly Property Cislo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Cislo"))
            End Get
        End Property
        Public ReadOnly Property CisloNormal As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CisloNormal"))
            End Get
        End Property
        Public ReadOnly Property Datum As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Datum"))
            End Get
        End Property
        Public ReadOnly Property Typ As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Typ"))
            End Get
        End Property
        ''' <summary>
        ''' A reference returns the target type's FieldsClass created with the nested name. For
        ''' example, Fields.Osoba.&lt;member&gt; yields a path of the form "Osoba.&lt;member&gt;".
        ''' </summary>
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
        ''' <summary>
        ''' Uses tOrganizacia.FieldsClass like Organizacia, but its paths start with "Kontakt".
        ''' </summary>
        Public ReadOnly Property Kontakt As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Kontakt"))
            End Get
        End Property
        ''' <summary>
        ''' Paths start with "APrevadzka", separate from the derived Prevadzka link.
        ''' </summary>
        Public ReadOnly Property APrevadzka As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName("APrevadzka"))
            End Get
        End Property
        Public ReadOnly Property Poznamka As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Poznamka"))
            End Get
        End Property
    End Class
End Class
