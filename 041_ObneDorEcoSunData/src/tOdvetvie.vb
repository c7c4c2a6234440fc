' Persistent EcoSun code list of sectors, each with a code of at most 3 characters and a name of
' at most 500. EditForm and GridForm are shared Type slots, not columns. The nested FieldsClass
' builds property paths for Kod and Nazov, and one instance of it is cached in the shared Fields.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports System.ComponentModel

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Systemovy)>
<NazovTabulkyAttribute("Odvetvie", "Odvetvia")>
Public Class tOdvetvie
    Inherits XpoEcoSun


    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Kod As String
    ''' <summary>
    ''' SizeAttribute(3) limits the database column to three characters.
    ''' </summary>
    <SizeAttribute(3)>
    <ShowInGridAttribute(InGrid.InGridNastaviet)>
    <DXDisplayNameAttribute(GetType(tOdvetvie), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Kod", _Kod, Value)
        End Set
    End Property

    Private _Nazov As String
    <SizeAttribute(500)>
    <ShowInGridAttribute(InGrid.InGridNastaviet)>
    <DXDisplayNameAttribute(GetType(tOdvetvie), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The name doubles as log text, so a record with no Nazov logs an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and reused afterwards.
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' NameOf keeps these constants equal to the property names if those are renamed.
        ''' </summary>
        Public Const KodFieldName As String = NameOf(Kod)
        Public Const NazovFieldName As String = NameOf(Nazov)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This constructor carries the property path for a nested reference; the parameterless one
        ''' starts at the root.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod As FieldsClass
            Get
                ' Each access builds a fresh FieldsClass from GetNestedName(KodFieldName), so the
                ' returned object can itself be used to extend the path further.
                Return New FieldsClass(GetNestedName(KodFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov As FieldsClass
            Get
                ' Works like Kod, but for the Nazov path.
                Return New FieldsClass(GetNestedName(NazovFieldName))
            End Get
        End Property
    End Class

End Class
