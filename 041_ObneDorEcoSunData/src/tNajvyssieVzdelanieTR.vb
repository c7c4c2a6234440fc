' Defines a stored lookup record with a one-character code and a description of unlimited length,
' bound through XPO to the unit of work passed to the constructor. Both setters go through
' SetPropertyValue so XPO registers each change. The nested FieldsClass turns the two property
' names into Filtering.OperandProperty values for criteria. These values are reached through one
' lazily built shared Fields instance.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Najvyššie vzdelanie", "Najvyššie vzdelania"),
 TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Docasny),
 Aplikacia(eAplikaciaTyp.XXMzdy)>
Public Class tNajvyssieVzdelanieTR
    Inherits XpoEcoSun
#Region "Properties"
    Private _najvyssieVzdelanieKod As String
    Private _najvyssieVzdelanie As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(1) stores the code as a single character.
    ''' </summary>
    <Size(1),
     DXDisplayName(GetType(tNajvyssieVzdelanieTR), "EcoSunDataRes", "NajvyssieVzdelanieKod", "Kód najvyššie vzdelanie"),
     ShowInGrid(InGrid.Both)>
    Public Property NajvyssieVzdelanieKod As String
        Get
            Return _najvyssieVzdelanieKod
        End Get
        Set(ByVal value As String)
            ' The quoted name must stay equal to the property name and
            ' NajvyssieVzdelanieKodFieldName, or tracking and criteria diverge.
            SetPropertyValue(Of String)("NajvyssieVzdelanieKod", _najvyssieVzdelanieKod, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute.Unlimited lets XPO create a column with no length limit, unlike the fixed-size
    ''' code.
    ''' </summary>
    <Size(SizeAttribute.Unlimited),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tNajvyssieVzdelanieTR), "EcoSunDataRes", "NajvyssieVzdelanie", "Najvyššie vzdelanie")>
    Public Property NajvyssieVzdelanie As String
        Get
            Return _najvyssieVzdelanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NajvyssieVzdelanie", _najvyssieVzdelanie, value)
        End Set
    End Property

#Region "XPO Helper Functions"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The description is used as log text, so an unset description gives Nothing.
            Return NajvyssieVzdelanie
        End Get
    End Property
#End Region

#Region "Fields"
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is created on the first access and reused by every later caller.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Returns an OperandProperty for direct use in criteria. Its path comes from
        ''' GetNestedName, so it is prefixed when this FieldsClass was itself built with a property
        ''' name.
        ''' </summary>
        Public ReadOnly Property NajvyssieVzdelanieKod() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(NajvyssieVzdelanieKodFieldName))
            End Get
        End Property
        Public Const NajvyssieVzdelanieKodFieldName As String = "NajvyssieVzdelanieKod"

        Public ReadOnly Property NajvyssieVzdelanie() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(NajvyssieVzdelanieFieldName))
            End Get
        End Property
        Public Const NajvyssieVzdelanieFieldName As String = "NajvyssieVzdelanie"

    End Class
    Private Shared _Fields As FieldsClass

#End Region

#End Region

End Class
