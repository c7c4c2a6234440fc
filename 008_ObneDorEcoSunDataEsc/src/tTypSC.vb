' Defines an XPO-persisted lookup of trip types holding a short code and a description. Values are
' changed through SetPropertyValue so the unit of work records them. FieldsClass supplies criteria
' operands named after the two properties and LogString.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Registered for the Esc application with the captions "Typ SC" and "Typy SC"; it carries no
''' TypTabulky attribute.
''' </summary>
<Aplikacia(eAplikaciaTyp.Esc), NazovTabulky("Typ SC", "Typy SC")>
Public Class tTypSC
    Inherits XpoEcoSun

#Region "EditForm, GridForm - typy formularov pre editaciu a zobrazenie"

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

#End Region



#Region "API Property"

    ''' <summary>
    ''' Size(3) sets the column width to three characters, so longer codes do not fit the stored
    ''' column.
    ''' </summary>
    <Size(3), ShowInGrid(InGrid.Key),
     DXDisplayName(GetType(tTypSC), "EcoSunDataRes", "TypSCKod", "Typ SC")>
    Public Property TypSCKod As String
        Get
            Return _typSCKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TypSCKod", _typSCKod, value)
        End Set
    End Property
    Private _typSCKod As String

    <ShowInGrid(InGrid.Key),
     DXDisplayName(GetType(tTypSC), "EcoSunDataRes", "TypSCPopis", "Popis typu SC")>
    Public Property TypSCPopis As String
        Get
            Return _typSCPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TypSCPopis", _typSCPopis, value)
        End Set
    End Property
    Private _typSCPopis As String

    <DXDisplayName(GetType(tTypSC), "EcoSunDataRes", "LogString", "LogString")> _
   Public Overrides ReadOnly Property LogString As String
        Get
            ' Logs only the description, not the code; the result is Nothing until TypSCPopis has
            ' been set.
            Return TypSCPopis

        End Get
    End Property

#End Region

#Region "Konstruktor"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Fields"

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()

        End Sub

        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        Public ReadOnly Property TypSCKod() As OperandProperty
            Get
                ' Operands take the prefix of the instance, so the shared Fields instance yields
                ' plain "TypSCKod".
                Return New OperandProperty(GetNestedName(TypSCKodFieldName))
            End Get
        End Property
        Public Const TypSCKodFieldName As String = "TypSCKod"

        Public ReadOnly Property TypSCPopis() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypSCPopisFieldName))
            End Get
        End Property
        Public Const TypSCPopisFieldName As String = "TypSCPopis"

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"


    End Class
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

#End Region

End Class
