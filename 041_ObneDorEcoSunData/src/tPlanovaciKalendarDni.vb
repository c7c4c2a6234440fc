' Persistent entry of a planning calendar that covers the dates from OdDatum to DoDatum and stores
' a shift kind, a number of hours and optional holiday data. Each writable property saves through
' SetPropertyValue, so changes are tracked by the XPO session that the constructor receives. The
' read-only Popis builds a display text from these stored values each time it is read. Kalendare
' links the entry to its owning tPlanovacieKalendare. The shared Fields object gives typed
' criteria operands for building queries on this class.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda implementuje polozky kalendara pre planovanie
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulkyAttribute("Plán.kalendár dni", "Plán. kalendár dni")>
<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.Stravovanie)>
Public Class tPlanovaciKalendarDni
    Inherits XpoEcoSun
    Private _oddatum As DateTime
    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "OdDatum", "Od")>
    Public Property OdDatum As DateTime
        Get
            Return _oddatum
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)(NameOf(OdDatum), _oddatum, value)
        End Set
    End Property
    Private _do As DateTime

    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "DoDatum", "Do")>
    Public Property DoDatum As DateTime
        Get
            Return _do
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)(NameOf(DoDatum), _do, value)
        End Set
    End Property
    ''' <summary>
    ''' Starts as Volno, so a newly created entry counts as a day off until a shift kind is
    ''' assigned.
    ''' </summary>
    Private _DruhSmeny As enumDruhSmeny = enumDruhSmeny.Volno
    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "DruhSmeny", "Druh smeny")>
    Public Property DruhSmeny As enumDruhSmeny
        Get
            Return _DruhSmeny
        End Get
        Set(value As enumDruhSmeny)
            SetPropertyValue(Of enumDruhSmeny)(NameOf(DruhSmeny), _DruhSmeny, value)
        End Set
    End Property
    Private _PocetHodin As Double

    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "PocetHodin", "Počet hodín")>
    Public Property PocetHodin As Double
        Get
            Return _PocetHodin
        End Get
        Set(value As Double)
            SetPropertyValue(Of Double)(NameOf(PocetHodin), _PocetHodin, value)
        End Set
    End Property
    Private _PopisSviatku As String

    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "PopisSviatku", "Popis sviatku")>
    Public Property PopisSviatku As String
        Get
            Return _PopisSviatku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(PopisSviatku), _PopisSviatku, value)
        End Set
    End Property
    Private _typSviatku As String

    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "TypSviatku", "Typ sviatku")>
    Public Property TypSviatku As String
        Get
            Return _typSviatku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(TypSviatku), _typSviatku, value)
        End Set
    End Property
    Private _Popis As String

    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "Popis", "Popis")>
    Public ReadOnly Property Popis As String
        Get
            ' VB string equality treats Nothing as equal to String.Empty, so an entry whose
            ' TypSviatku was never set also takes this branch.
            If (TypSviatku = String.Empty) Then
                ' The enum member name has its underscores turned into spaces, so a member written
                ' A_B is shown as "A B".
                _Popis = DruhSmeny.ToString.Replace("_", " ")
                ' Hours are added only when positive. For example, 7.5 hours gives ", Počet hodín:
                ' 7.5", or "7,5" under a culture that uses a comma, because ToString uses the
                ' current culture.
                If PocetHodin > 0 Then
                    _Popis &= ", Počet hodín: " & PocetHodin.ToString

                End If
            Else
                ' When a holiday type is set, only the holiday description is shown, and the shift
                ' kind and hours are ignored.
                _Popis = PopisSviatku
            End If
            ' _Popis is recalculated and overwritten on every read, so it never holds an outdated
            ' value.
            Return _Popis
        End Get
    End Property

    Private _CelyDen As String
    ''' <summary>
    ''' Stored as an unlimited-size column, so long values are not truncated to the default string
    ''' length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "CelyDen", "Celý deň")>
    Public Property CelyDen As String
        Get
            Return _CelyDen
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CelyDen), _CelyDen, Value)
        End Set
    End Property

    Private _Label As Integer

    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "Label", "Label")>
    Public Property Label As Integer
        Get
            Return _Label
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Label), _Label, value)
        End Set
    End Property

    Private _Kalendare As tPlanovacieKalendare
    ''' <summary>
    ''' XPO joins the two ends of a relation by this association name, so it must match the name
    ''' used on the calendar's collection side.
    ''' </summary>
    <AssociationAttribute("PlanovacieKalendare-PlanovaciKalendarDni")>
    <DXDisplayNameAttribute(GetType(tPlanovaciKalendarDni), "EcoSunDataRes", "Kalendare", "Kalendáre")>
    Public Property Kalendare As tPlanovacieKalendare
        Get
            Return _Kalendare
        End Get
        Set(value As tPlanovacieKalendare)
            SetPropertyValue(Of tPlanovacieKalendare)(NameOf(Kalendare), _Kalendare, value)
        End Set
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Log entries identify the day entry by its start date in the current culture's short date
    ''' format.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return OdDatum.ToShortDateString
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and reused by all later calls.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds OperandProperty objects for criteria. Only OdDatum and PopisSviatku are exposed here,
    ''' and other members come from the base FieldsClass.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes the property name to the base class, which GetNestedName then uses when it forms
        ''' operand names.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property OdDatum() As OperandProperty
            Get
                ' NameOf keeps the operand name in step with the property if the property is
                ' renamed.
                Return New OperandProperty(GetNestedName(NameOf(EcoSun.Data.tPlanovaciKalendarDni.OdDatum)))
            End Get
        End Property

        Public ReadOnly Property PopisSviatku() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(EcoSun.Data.tPlanovaciKalendarDni.PopisSviatku)))
            End Get
        End Property

    End Class

End Class
