' Defines tTypCisla, an XPO persistent record with an order value, an integer TypID, a short Typ
' text and a Pevne flag. Setters go through SetPropertyValue for change tracking, and LogString
' reports Typ. A record with Pevne True cannot be deleted, because OnDeleting throws before the
' base deletion runs. The shared FieldsClass gives typed operands for TypID, Typ, Pevne and
' LogString.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' NameOf ties the attribute argument to the TypID property, so renaming that property also updates
''' the string at compile time.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), KeyPropertyForImport({NameOf(tTypCisla.TypID)}), NazovTabulky("Typ čísla", "Typy čísel")>
Public Class tTypCisla
    Inherits XpoEcoSun
    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _TypID As Integer
    Private _Typ As String
    Private _Pevne As Boolean
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' New records begin with Pevne False and remain deletable until the flag is set.
        _Pevne = False
    End Sub

    <Indexed, DXDisplayName(GetType(tTypCisla), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypCisla), "EcoSunDataRes", "tTypCislaTypID", "ID typu")>
    Public Property TypID As Integer
        Get
            Return _TypID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TypID", _TypID, value)
        End Set
    End Property

    <Size(10), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTypCisla), "EcoSunDataRes", "tTypCislaTyp", "Typ čísla")>
    Public Property Typ As String
        Get
            Return _Typ
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property

    <EditCiselnik(False), DXDisplayName(GetType(tTypCisla), "EcoSunDataRes", "Pevne", "Pevné"), GroupField("Systémové polia")>
    Public Property Pevne As Boolean
        Get
            Return _Pevne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Pevne", _Pevne, value)
        End Set
    End Property

    Protected Overrides Sub OnDeleting()
        ' The exception receives the record itself plus the name and value of TypID. It is raised
        ' before MyBase.OnDeleting, so the base deletion steps do not run.
        If Pevne Then Throw New RecordDeletionForbidden(MyBase.This, "TypID", TypID)
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Typ
        End Get
    End Property

    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other FieldsClass variants here, the operand names are string literals, so each
    ''' must be kept equal to its property name by hand. GetNestedName prefixes them with the path
    ''' given to the second constructor.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TypID As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypID"))
            End Get
        End Property

        Public ReadOnly Property Typ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Typ"))
            End Get
        End Property

        Public ReadOnly Property Pevne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Pevne"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

End Class
