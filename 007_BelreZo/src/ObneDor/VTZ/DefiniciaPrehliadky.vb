' Defines one inspection kind with a type text, who performs it and a whole-number interval. It
' can belong to one of seven equipment classes through seven separate association references, each
' paired with a collection named "…-Periodicita" on that class. The nested FieldsClass exposes
' typed operands for the key and for each reference, so criteria can reach into the referenced
' equipment, for example Fields.ZariadenieTlakove.Oid. Nothing in this class limits how many of
' the seven references are set at the same time.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
''' <summary>
''' Definicia druhu prehliadky
''' MODELOVA TRIEDA
''' </summary>
<Persistent()>
Public Class DefiniciaPrehliadky
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Persistent(), ShowInGrid(), DisplayName("Druh"), Size(50)> Public Druh As String = ""
    <Persistent(), Size(40), ShowInGrid(), DisplayName("Vykonávateľ")> Public Vykonavatel As String = ""
    ''' <summary>
    ''' Size(4) is placed on an Integer field. The value defaults to 0, and no code here checks its
    ''' range.
    ''' </summary>
    <Persistent(), ShowInGrid(), DisplayName("Interval"), Size(4)> Public Interval As Integer = 0
    ''' <summary>
    ''' The association name must match the collection declared on ZariadenieNezaradene; the same
    ''' pairing rule applies to each reference below.
    ''' </summary>
    <Association("ZariadenieNezaradene-Periodicita", GetType(ZariadenieNezaradene))> _
    Public ZariadenieNezaradene As ZariadenieNezaradene
    <Association("ZariadenieElektricke-Periodicita", GetType(ZariadenieElektricke))> _
    Public ZariadenieElektricke As ZariadenieElektricke
    <Association("ZariadenieTlakove-Periodicita", GetType(ZariadenieTlakove))> _
    Public ZariadenieTlakove As ZariadenieTlakove
    <Association("ZariadeniePHP-Periodicita", GetType(ZariadenieTlakove))> _
    Public ZariadeniePHP As ZariadeniePHP
    <Association("ZariadenieZdvihacie-Periodicita", GetType(ZariadenieZdvihacie))> _
    Public ZariadenieZdvihacie As ZariadenieZdvihacie
    <Association("ZariadenieDraha-Periodicita", GetType(ZariadenieDraha))> _
    Public ZariadenieDraha As ZariadenieDraha
    <Association("ZariadeniePlynove-Periodicita", GetType(ZariadeniePlynove))> _
    Public ZariadeniePlynove As ZariadeniePlynove

    ''' <summary>
    ''' Shared across all instances and filled lazily by the Fields property.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Built once on the first call; afterwards the same instance is handed out.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits PersistentBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        ''' <summary>
        ''' Returns a Zariadenie.FieldsClass rooted at "ZariadenieNezaradene", so its Oid operand
        ''' resolves to "ZariadenieNezaradene.Oid". A new object is created on every access.
        ''' </summary>
        Public ReadOnly Property ZariadenieNezaradene() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieNezaradene"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieElektricke() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieTlakove() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieTlakove"))
            End Get
        End Property

        ''' <summary>
        ''' Uses the nested class of ZariadeniePHP rather than Zariadenie.FieldsClass, so the
        ''' operands offered along this path are whatever that class defines.
        ''' </summary>
        Public ReadOnly Property ZariadeniePHP() As ZariadeniePHP.FieldsClass
            Get
                Return New ZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieZdvihacie() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieZdvihacie"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieDraha() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieDraha"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePlynove() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadeniePlynove"))
            End Get
        End Property
    End Class
End Class
End Namespace
