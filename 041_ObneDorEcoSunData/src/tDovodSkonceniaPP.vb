' Defines a stored record pairing a code with a description of up to 200 characters, on the
' XpoEcoSunPlatnyOd base. Its constructor registers a validator globally and binds it to the new
' object. Setters notify XPO through SetPropertyValue. FieldsClass turns the two property names
' into criteria paths reached through one lazily created shared Fields instance.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Dôvod ukončenia PP", "Dôvody ukončenia PP"),
 TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Docasny),
 Aplikacia(eAplikaciaTyp.XXMzdy)>
Public Class tDovodSkonceniaPP
    Inherits XpoEcoSunPlatnyOd

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is registered through ValidatorGlobal and bound with InitValidator in the
        ' constructor, so its rules apply from the moment the object exists.
        InitValidator(ValidatorGlobal.PridajValidator(New tRodinnyStavValidator))
    End Sub

    ''' <summary>
    ''' These are shared by every instance and kept out of the database by NonPersistent. They hold
    ''' a form type, not record data.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Private _Kod As String
    Private _Popis As String

    ''' <summary>
    ''' Kod has no Size attribute, so its column gets XPO's default string length.
    ''' </summary>
    <ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tDovodSkonceniaPP), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(ByVal value As String)
            ' The quoted name must equal the property name and KodFieldName for change tracking
            ' and criteria to agree.
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    <Size(200),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tDovodSkonceniaPP), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

#Region "XPO Helper Functions"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The description, not the code, identifies the record in logs. Nothing is returned
            ' while it is unset.
            Return Popis
        End Get
    End Property

#End Region

#Region "Fields"
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is created on first use and reused for every later read.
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

        Public ReadOnly Property Kod() As FieldsClass
            Get
                ' Each call builds a new FieldsClass through GetNestedName, so the path can be
                ' extended with further nesting.
                Return New FieldsClass(GetNestedName(KodFieldName))
            End Get
        End Property
        Public Const KodFieldName As String = "Kod"

        Public ReadOnly Property Popis() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public Const PopisFieldName As String = "Popis"

    End Class
    Private Shared _Fields As FieldsClass

#End Region

End Class
