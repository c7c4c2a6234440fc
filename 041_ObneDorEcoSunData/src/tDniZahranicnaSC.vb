' Stores one dated entry as a persisted XPO object: hours, a tStat state, a percentage, a daily
' amount and a tMena currency. It also holds a reference to a tPrikazSC through the
' "prikaz-dnizahranicna" association. The values are stored side by side, and this class does not
' derive any one of them from the others. LogString shows the date and hours. A lazily created
' shared FieldsClass offers typed criteria operands, backed for scalar fields by public name
' constants, plus nested FieldsClass instances for paths through the state, currency and tPrikazSC
' references.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Registered only for the BC_Statistika application type, with singular and plural captions.
''' </summary>
<Aplikacia(eAplikaciaTyp.BC_Statistika), NazovTabulky("Deň zahraničnej SC", "Dni zahraničných SC")>
Public Class tDniZahranicnaSC
    Inherits XpoEcoSun

    ''' <summary>
    ''' The entry always lives in the UnitOfWorkEcoSun passed in, which tracks and commits it.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _datum As Date
    <ShowInGrid>
    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(Datum), "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Hours are a Decimal, so fractional values are kept exactly.
    ''' </summary>
    Private _hodin As Decimal

    <ShowInGrid(InGrid.Taha)>
    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(Hodin), "Hodín")>
    Public Property Hodin() As Decimal
        Get
            Return _hodin
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Hodin), _hodin, value)
        End Set
    End Property

    Private _stat As tStat
    <ShowInGrid(InGrid.Taha)>
    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(Stat), "Štát")>
    Public Property Stat() As tStat
        Get
            Return _stat
        End Get
        Set(ByVal value As tStat)
            SetPropertyValue(NameOf(Stat), _stat, value)
        End Set
    End Property

    ''' <summary>
    ''' The percentage and the daily amount are independent stored values. Changing one does not
    ''' update the other.
    ''' </summary>
    Private _percentoDennej As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(PercentoDennej), "PercentoDennej")>
    Public Property PercentoDennej() As Decimal
        Get
            Return _percentoDennej
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PercentoDennej), _percentoDennej, value)
        End Set
    End Property

    Private _dennaDavka As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(DennaDavka), "DennaDavka")>
    Public Property DennaDavka() As Decimal
        Get
            Return _dennaDavka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(DennaDavka), _dennaDavka, value)
        End Set
    End Property

    Private _mena As tMena
    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(Mena), "Mena")>
    Public Property Mena() As tMena
        Get
            Return _mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue(NameOf(Mena), _mena, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO pairs this reference with the other end that declares the same association name.
    ''' Renaming it on one side only breaks the link.
    ''' </summary>
    Private _prikaz As tPrikazSC
    <Association("prikaz-dnizahranicna"), System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(Prikaz), "Prikaz")>
    Public Property Prikaz() As tPrikazSC
        Get
            Return _prikaz
        End Get
        Set(ByVal value As tPrikazSC)
            SetPropertyValue(NameOf(Prikaz), _prikaz, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tDniZahranicnaSC), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both parts are formatted with the current culture and joined by " - ".
            Return Datum.ToString & " - " & Hodin.ToString
        End Get
    End Property

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is created on first read and reused after that. It has no prefix, so
            ' its operands name root-level properties.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If

            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The name passed here becomes the prefix that GetNestedName applies to every operand of
        ''' this instance.
        ''' </summary>
        Public Sub New(ppropertyName As String)
            MyBase.New(ppropertyName)
        End Sub

        ''' <summary>
        ''' Each constant is a literal, not NameOf, so it must be kept in step with the property
        ''' name by hand. Callers can use it in string-based criteria.
        ''' </summary>
        Public Const DatumFieldName As String = "Datum"

        Public ReadOnly Property Datum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatumFieldName))
            End Get
        End Property

        Public Const HodinFieldName As String = "Hodin"

        Public ReadOnly Property Hodin() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HodinFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns tStat's own FieldsClass, prefixed, so criteria can filter on the state's fields.
        ''' </summary>
        Public ReadOnly Property Stat() As tStat.FieldsClass
            Get
                Return New tStat.FieldsClass(GetNestedName(NameOf(Stat)))
            End Get
        End Property


        Public Const PercentoDennejFieldName As String = "PercentoDennej"

        Public ReadOnly Property PercentoDennej() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PercentoDennejFieldName))
            End Get
        End Property

        Public Const DennaDavkaFieldName As String = "DennaDavka"

        Public ReadOnly Property DennaDavka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DennaDavkaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' This uses the base XPObjectBase.FieldsClass, not a tMena-specific one. Only the base
        ''' operands are available on paths through Mena.
        ''' </summary>
        Public ReadOnly Property Mena() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(Mena)))
            End Get
        End Property

        ''' <summary>
        ''' Returns the tPrikazSC FieldsClass with a prefix, so criteria can reach fields of the
        ''' linked tPrikazSC object.
        ''' </summary>
        Public ReadOnly Property Prikaz() As tPrikazSC.FieldsClass
            Get
                Return New tPrikazSC.FieldsClass(GetNestedName(NameOf(Prikaz)))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
