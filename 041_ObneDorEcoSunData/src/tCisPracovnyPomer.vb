' Defines the employment-relationship code list record for the Pamiatka application: a
' two-character code, a short description and a longer full text, all stored through XPO. The
' constructor attaches no validator, so none of the three values is checked in this file. The
' shared Fields instance supplies typed property references for building criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Interfaces
Imports ObneDor.Fw.Base

<NazovTabulky("Pracovný pomer", "Pracovné pomery")>
<Aplikacia(eAplikaciaTyp.Pamiatka)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Default)>
Public Class tCisPracovnyPomer
    Inherits XpoEcoSun

#Region "Definícia objektu a jeho vlastností"

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _pracovnyPomerKod As String

    ''' <summary>
    ''' Size(2) sets the persisted column length to two characters for the code.
    ''' </summary>
    <DXDisplayName(GetType(tCisPracovnyPomer), "EcoSunDataRes", "PracovnyPomerKod", "Kód pracovného pomeru"), Size(2)>
    <ShowInGrid()>
    Public Property PracovnyPomerKod() As String
        Get
            Return _pracovnyPomerKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PracovnyPomerKod", _pracovnyPomerKod, value)
        End Set
    End Property

    Private _pracovnyPomer As String

    <DXDisplayName(GetType(tCisPracovnyPomer), "EcoSunDataRes", "PracovnyPomer", "Popis pracovného pomeru"), Size(40)>
    <ShowInGrid()>
    Public Property PracovnyPomer() As String
        Get
            Return _pracovnyPomer
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property

    Private _pracPomerPlny As String

    ''' <summary>
    ''' Full text of up to 100 characters; unlike the two properties above, it carries no ShowInGrid
    ''' attribute.
    ''' </summary>
    <DXDisplayName(GetType(tCisPracovnyPomer), "EcoSunDataRes", "PracPomerPlny", "Plný pracovný pomer"), Size(100)>
    Public Property PracPomerPlny() As String
        Get
            Return _pracPomerPlny
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PracPomerPlny", _pracPomerPlny, value)
        End Set
    End Property

    ''' <summary>
    ''' Vráti obsah pre logovanie
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Log output for this record uses the description, which is Nothing until it has been
            ' filled in.
            Return PracovnyPomer
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Created on first access and reused afterwards. Each FieldsClass property builds a fresh
    ''' OperandProperty from its FieldName constant through GetNestedName.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New tCisPracovnyPomer.FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()

        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const PracovnyPomerKodFieldName As String = "PracovnyPomerKod"
        Public ReadOnly Property PracovnyPomerKod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracovnyPomerKodFieldName))
            End Get
        End Property
        Public Const PracovnyPomerFieldName As String = "PracovnyPomer"
        Public ReadOnly Property PracovnyPomer() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracovnyPomerFieldName))
            End Get
        End Property
        Public Const PracPomerPlnyFieldName As String = "PracPomerPlny"
        Public ReadOnly Property PracPomerPlny() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracPomerPlnyFieldName))
            End Get
        End Property
    End Class
#End Region

End Class
