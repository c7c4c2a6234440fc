' Stores a lookup row with a short code and a description, both assigned through SetPropertyValue
' so the owning UnitOfWorkEcoSun tracks edits. LogString shows only the description. The shared
' Fields object supplies criteria operands named by the FieldsClass constants.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("Typ SC", "Typy SC")>
Public Class tTypSC
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, non-persisted form type slots; nothing in this file assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _typSCKod As String

    ''' <summary>
    ''' Size(3) sets the database column length for the code to three characters, so longer codes do
    ''' not fit the column.
    ''' </summary>
    <Size(3),
     ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tTypSC), "EcoSunDataRes", NameOf(TypSCKod), "Typ SC")>
    Public Property TypSCKod As String
        Get
            Return _typSCKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TypSCKod), _typSCKod, value)
        End Set
    End Property

    Private _typSCPopis As String

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tTypSC), "EcoSunDataRes", NameOf(TypSCPopis), "Popis typu SC")>
    Public Property TypSCPopis As String
        Get
            Return _typSCPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TypSCPopis), _typSCPopis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypSC), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns only the description, so two rows with different codes but the same
            ' description log identically. The value is Nothing when no description is set.
            Return TypSCPopis
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Lazily created and cached on first access.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' The getters below build operands from these constants, so each must equal its property
        ''' name.
        ''' </summary>
        Public Const TypSCKodFieldName = "TypSCKod"

        Public Const TypSCPopisFieldName = "TypSCPopis"

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TypSCKod() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(TypSCKodFieldName))
            End Get
        End Property

        Public ReadOnly Property TypSCPopis() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(TypSCPopisFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
