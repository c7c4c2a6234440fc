' Defines a stored lookup record holding a two-character code and a text name, bound through XPO
' to the unit of work given to the constructor. Both setters go through SetPropertyValue so XPO
' sees each change. The nested FieldsClass exposes the same two property names as criteria paths.
' It is reached through one lazily created shared Fields instance.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Typ dôchodku", "Typy dôchodkov"),
 TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Docasny),
 Aplikacia(eAplikaciaTyp.XXMzdy)>
Public Class tDochodokTyp
    Inherits XpoEcoSun

    Private _dochodokTypKod As String
    Private _dochodokTyp As String

    ''' <summary>
    ''' XPO objects belong to a session, so the unit of work is handed straight to the base class
    ''' before anything else runs.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(2) caps the stored column at two characters, so a longer code cannot be stored in full.
    ''' </summary>
    <Size(2),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tDochodokTyp), "EcoSunDataRes", "DochodokTypKod", "Kód typu dôchodku")>
    Public Property DochodokTypKod As String
        Get
            Return _dochodokTypKod
        End Get
        Set(ByVal value As String)
            ' The quoted name must match both the property name and DochodokTypKodFieldName, or
            ' change notification and criteria stop lining up.
            SetPropertyValue(Of String)("DochodokTypKod", _dochodokTypKod, value)
        End Set
    End Property

    <Size(30),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tDochodokTyp), "EcoSunDataRes", "DochodokTyp", "Typ dôchodku")>
    Public Property DochodokTyp As String
        Get
            Return _dochodokTyp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DochodokTyp", _dochodokTyp, value)
        End Set
    End Property

#Region "XPO Helper Functions"
    ''' <summary>
    ''' Uses the name, not the code, so a record whose name is unset logs as Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return DochodokTyp
        End Get
    End Property

#End Region

#Region "Fields"
    ''' <summary>
    ''' The instance is created on the first read and reused afterwards, so every caller shares one
    ''' FieldsClass.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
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
        ''' Each read returns a new FieldsClass whose path comes from GetNestedName, so the result
        ''' can be nested further to build a longer path.
        ''' </summary>
        Public ReadOnly Property DochodokTypKod() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DochodokTypKodFieldName))
            End Get
        End Property
        Public Const DochodokTypKodFieldName As String = "DochodokTypKod"

        Public ReadOnly Property DochodokTyp() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DochodokTypFieldName))
            End Get
        End Property
        Public Const DochodokTypFieldName As String = "DochodokTyp"

    End Class
    Private Shared _Fields As FieldsClass

#End Region

End Class
