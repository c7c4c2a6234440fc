' Persistent calendar label with a numeric Id, a description, a colour and an original flag,
' registered as a code table of the calendar application. Captions come from the EcoSunDataRes
' resources, and the last attribute argument is used as the fallback text. The shared Fields
' object supplies typed criteria operands for these properties, so filters can be built without
' writing property names as strings.
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.eKalendar)>
<NazovTabulky("Značka kalendára", "Značky kalendára")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Z)>
Public Class tKalendarLabel
    Inherits XpoEcoSun

    Public Sub New(ByVal session As Session)
        ' The session must actually be a UnitOfWorkEcoSun; otherwise DirectCast throws
        ' InvalidCastException.
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
    End Sub

    Private _id As Integer
    ''' <summary>
    ''' The caption is read from the resource key Id in EcoSunDataRes, with ID as the fallback.
    ''' </summary>
    <DXDisplayName(GetType(tKalendarLabel), "EcoSunDataRes", "Id", "ID")>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Id), _id, value)
        End Set
    End Property

    Private _popis As String
    <DXDisplayName(GetType(tKalendarLabel), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Private _farba As Color
    ''' <summary>
    ''' ColorValueConverter converts between Color and the stored column value whenever XPO reads or
    ''' writes the colour.
    ''' </summary>
    <ValueConverter(GetType(ColorValueConverter))>
    <DXDisplayName(GetType(tKalendarLabel), "EcoSunDataRes", "Farba", "Farba")>
    Public Property Farba As Color
        Get
            Return _farba
        End Get
        Set(value As Color)
            SetPropertyValue(NameOf(Farba), _farba, value)
        End Set
    End Property

    Private _original As Boolean
    <DXDisplayName(GetType(tKalendarLabel), "EcoSunDataRes", "Original", "Originál")>
    Public Property Original As Boolean
        Get
            Return _original
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Original), _original, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is the label description, so labels appear in logs under their Popis.
    ''' </summary>
    <DXDisplayName(GetType(tKalendarLabel), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Popis
        End Get
    End Property


    ''' <summary>
    ''' Created on the first read of Fields and then reused by every later caller.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Each property wraps the member name through GetNestedName. An instance built with a path
    ''' prefix therefore yields nested operands: one built for a reference named Label gives
    ''' "Label.Popis" rather than "Popis".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Id As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKalendarLabel.Id)))
            End Get
        End Property
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKalendarLabel.Popis)))
            End Get
        End Property

        Public ReadOnly Property Farba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKalendarLabel.Farba)))
            End Get
        End Property

        Public ReadOnly Property Original As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKalendarLabel.Original)))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKalendarLabel.LogString)))
            End Get
        End Property

    End Class

End Class
