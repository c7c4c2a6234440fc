' Defines an XPO-persisted lookup of trip purposes with a single name column, created in the
' UnitOfWorkEcoSun passed to the constructor. The name is set through SetPropertyValue for change
' tracking, and FieldsClass gives criteria operands for it and for LogString.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Registered for the Esc application with the captions "Účel SC" and "Účely SC".
''' </summary>
<Aplikacia(eAplikaciaTyp.Esc), NazovTabulky("Účel SC", "Účely SC")>
Public Class tUcelSC
    Inherits XpoEcoSun

#Region "EditForm, GridForm - typy formularov pre editaciu a zobrazenie"

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

#End Region



#Region "API Property"

    <ShowInGrid(InGrid.Key),
     DXDisplayName(GetType(tUcelSC), "EcoSunDataRes", "UcelSCNazov", "Účel služobnej cesty")>
    Public Property UcelSCNazov As String
        Get
            Return _ucelSCNazov
        End Get
        Set(ByVal value As String)
            ' Going through SetPropertyValue rather than the field lets XPO flag the object as
            ' changed.
            SetPropertyValue("UcelSCNazov", _ucelSCNazov, value)
        End Set
    End Property
    Private _ucelSCNazov As String

    <DXDisplayName(GetType(tUcelSC), "EcoSunDataRes", "LogString", "LogString")> _
   Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the name itself, so it is Nothing while the name is unset.
            Return UcelSCNazov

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


        Public ReadOnly Property UcelSCNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UcelSCNazovFieldName))
            End Get
        End Property
        Public Const UcelSCNazovFieldName As String = "UcelSCNazov"

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"


    End Class
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Creates the shared FieldsClass once and returns the same instance afterwards.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

#End Region

End Class
