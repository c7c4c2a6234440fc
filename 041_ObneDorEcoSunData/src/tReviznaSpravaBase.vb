' Written from its callers (tReviznaSpravaKapitoly inherits it; tPrehliadka.ReviznaSprava holds its records
' through the association "Prehliadka-ReviznaSprava"; 035's revision-report forms set Prehliadka and keep the
' whole report as Rtf or Docx, and copy Text from an earlier report): what every revision report of one
' inspection has in common.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Persistent EcoSun class. The inspection link and the three content fields are independent, and
''' nothing here keeps Text, Rtf and Docx in step, so any of them may be empty while another is
''' filled.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Revízna správa", "Revízne správy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.HlavnaTabulka)>
Public Class tReviznaSpravaBase
    Inherits XpoEcoSun

    Private _prehliadka As tPrehliadka
    Private _text As String
    Private _rtf As String
    Private _docx As Byte()

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO pairs this reference with tPrehliadka's ReviznaSprava collection by the association
    ''' name, so both ends must use the same string. Assigning Prehliadka moves the report into that
    ''' inspection's collection.
    ''' </summary>
    <Association("Prehliadka-ReviznaSprava", GetType(tPrehliadka))>
    <DXDisplayName(GetType(tReviznaSpravaBase), "EcoSunDataRes", "Prehliadka", "Prehliadka")>
    Public Property Prehliadka As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(value As tPrehliadka)
            SetPropertyValue(Of tPrehliadka)(NameOf(Prehliadka), _prehliadka, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps the column to an unlimited text type instead of XPO's default string
    ''' length of 100, so long report text is stored whole. The same attribute on Rtf and on the
    ''' Docx byte array below serves the same purpose.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaBase), "EcoSunDataRes", "Text", "Text")>
    Public Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Text), _text, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaBase), "EcoSunDataRes", "Rtf", "Rtf")>
    Public Property Rtf As String
        Get
            Return _rtf
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Rtf), _rtf, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaBase), "EcoSunDataRes", "Docx", "Docx")>
    Public Property Docx As Byte()
        Get
            Return _docx
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())(NameOf(Docx), _docx, value)
        End Set
    End Property

    ''' <summary>
    ''' Empty without an inspection; otherwise the inspection's own LogString, so every report of
    ''' one inspection logs under the same text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return If(Prehliadka Is Nothing, String.Empty, Prehliadka.LogString)
        End Get
    End Property

    ''' <summary>
    ''' Criteria helper: each property wraps the member's path from GetNestedName in a new
    ''' OperandProperty. The names are string literals rather than NameOf, so renaming a property
    ''' above needs the matching string changed here too. Prehliadka returns a plain operand, so
    ''' criteria cannot chain into the inspection's members through it.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Prehliadka As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Prehliadka"))
            End Get
        End Property
        Public ReadOnly Property Text As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Text"))
            End Get
        End Property
        Public ReadOnly Property Rtf As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Rtf"))
            End Get
        End Property
        Public ReadOnly Property Docx As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Docx"))
            End Get
        End Property
    End Class
End Class
