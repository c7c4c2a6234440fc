' Stores one level of contact importance: a name, a row order exposed through the iPoradie
' interface, a number of months and a planned activity type. Each property persists through
' SetPropertyValue with no further logic. The nested FieldsClass, reached through the shared
' Fields instance, gives typed criteria paths for Nazov and LogString only.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.Apl_EvidenciaKontaktov)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.ObjednavkovyCiselnik)>
<NazovTabulky("Dôležitosť org.", "Dôležitosti org.")>
Public Class tDolezitostKontaktu
Inherits XpoEcoSun
    Implements iPoradie
<NonPersistent>
Public Shared EditForm As Type

<NonPersistent>
Public Shared GridForm As Type

Public Sub New(ByVal session As UnitOfWorkEcoSun)
MyBase.New(session)
End Sub

    ''' <summary>
    ''' Decimal row order, indexed and kept among the system fields; code working through iPoradie
    ''' reads and writes it here.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    
    <Size(50)>
<ShowInGrid(false)>
<DXDisplayName(GetType(tDolezitostKontaktu), "EcoSunDataRes", "Nazov", "Názov")>
Public Property Nazov As String
Get
Return _Nazov
End Get
Set(ByVal value As String)
SetPropertyValue(Of String)("Nazov", _Nazov, value)
End Set
End Property

    ''' <summary>
    ''' Whole number of months kept among the additional fields; this class only stores it.
    ''' </summary>
    <ShowInGrid(false)>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tDolezitostKontaktu), "EcoSunDataRes", "PocetMesiacov", "Počet mesiacov")>
    Public Property PocetMesiacov As Int32
Get
Return _PocetMesiacov
End Get
Set(ByVal value As Int32)
SetPropertyValue(Of Int32)("PocetMesiacov", _PocetMesiacov, value)
End Set
End Property

''' <summary>
''' Reference to a tTypAktivity row; setting it only stores the reference.
''' </summary>
<DXDisplayName(GetType(tDolezitostKontaktu), "EcoSunDataRes", "Pro_tDolezitostKontaktu_PlanAktivita_PlanAktivita_Caption", "Plán.aktivita")>
Public Property PlanAktivita As tTypAktivity
Get
Return _PlanAktivita
End Get
Set(ByVal value As tTypAktivity)
SetPropertyValue(Of tTypAktivity)("PlanAktivita", _PlanAktivita, value)
End Set
End Property

''' <summary>
''' Log entries show just the name.
''' </summary>
<DXDisplayName(GetType(tDolezitostKontaktu), "EcoSunDataRes", "LogString", "LogString")>
Public Overrides ReadOnly Property LogString As String
Get
Return Nazov
End Get
End Property

Private _PoradieRiadku As Decimal
Private _Nazov As String
    Private _PocetMesiacov As Int32
Private _PlanAktivita As tTypAktivity

    ''' <summary>
    ''' Only Nazov and LogString have typed paths here; criteria on the other members have to name
    ''' them as strings.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
#Region "Field Names"
        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        
    End Class
    ''' <summary>
    ''' Created on first access and then shared by every caller.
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

End Class
