' Stores a single named entry whose only data field, UcelSCNazov, is written through
' SetPropertyValue for change tracking in the owning UnitOfWorkEcoSun. LogString returns that
' name. The shared Fields object provides criteria operands built from the FieldsClass constants.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("Účel SC", "Účely SC")>
Public Class tUcelSC
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form type slots, excluded from persistence and not assigned in this file.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _ucelSCNazov As String

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tUcelSC), "EcoSunDataRes", NameOf(UcelSCNazov), "Účel služobnej cesty")>
    Public Property UcelSCNazov As String
        Get
            Return _ucelSCNazov
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the name and raises XPO change notification. There is no
            ' trimming or length check, so empty or Nothing names are accepted.
            SetPropertyValue(NameOf(UcelSCNazov), _ucelSCNazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUcelSC), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the name itself, which stays Nothing until one is assigned.
            Return UcelSCNazov
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and reused afterwards.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Must match the property name, because the UcelSCNazov getter below builds its operand
        ''' from it.
        ''' </summary>
        Public Const UcelSCNazovFieldName = "UcelSCNazov"

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property UcelSCNazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(UcelSCNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
