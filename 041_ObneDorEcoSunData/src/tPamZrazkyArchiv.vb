' Persistent XPO record holding one Zrazka amount for a year and month, attached to a tPamZrazky
' through the Zrazky-Archiv association that tPamZrazky.Archiv aggregates. Rok and Mesiac are
' stored separately and combined by the RokMesiac alias. tPamZrazky.ZrazkaArchiv compares that
' alias with its own period to sum earlier amounts.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.NazovTabulky("Zrážka archív", "Zrážky archív"), ObneDor.Fw.Data.TypTabulkyAttribute(), Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.FwPayroll)>
Public Class tPamZrazkyArchiv
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form types, not persisted, common to every instance.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Unlike tPamZrazky, this constructor registers no validator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _rok As Integer
    <Indexed()>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    Private _mesiac As Integer
    <Indexed()>
    Public Property Mesiac() As Integer
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Joins the Rok digits with Mesiac left-padded to two digits, so Mesiac 3 becomes 03 after the
    ''' year. The text from EvaluateAlias is converted to Integer on return, and for months 1 to 12
    ''' with same-length years the numbers order by period.
    ''' </summary>
    <PersistentAlias("ToStr(Rok)+Padleft(ToStr(Mesiac),2,'0')")> <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazkyArchiv), "EcoSunDataRes", "RokMesiac", "Rok a mesiac")>
    Public ReadOnly Property RokMesiac As Integer
        Get
            Return EvaluateAlias("RokMesiac")
        End Get
    End Property

    Private _zrazka As Decimal
    Public Property Zrazka() As Decimal
        Get
            Return _zrazka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Zrazka", _zrazka, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _zrazky As tPamZrazky
    ''' <summary>
    ''' Stored in the Zrazky column, which the ZrazkaArchiv alias on tPamZrazky matches against its
    ''' owner's Oid.
    ''' </summary>
    <Association("Zrazky-Archiv", GetType(tPamZrazky)), Persistent("Zrazky")>
    Public Property Zrazky As tPamZrazky
        Get
            Return _zrazky
        End Get
        Set(ByVal value As tPamZrazky)
            SetPropertyValue(Of tPamZrazky)("Zrazky", _zrazky, value)
        End Set
    End Property

#Region "Class Fields"
    ''' <summary>
    ''' Created lazily on first access and shared afterwards; it holds only property-name paths.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These names match the strings given to SetPropertyValue, so a rename must change both.
        ''' </summary>
        Public Const RokFieldName As String = "Rok"
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const ZrazkyFieldName As String = "Zrazky"
        Public Const ZrazkaFieldName As String = "Zrazka"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Rok() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property

        Public ReadOnly Property Mesiac() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(MesiacFieldName))
            End Get
        End Property

        Public ReadOnly Property Zrazky() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property Zrazka() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazkaFieldName))
            End Get
        End Property
    End Class
#End Region

End Class
