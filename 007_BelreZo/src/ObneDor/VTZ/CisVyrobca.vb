' Defines a persisted lookup entry with one grid-visible name column of up to 50 characters. A
' shared FieldsClass, created lazily, supplies the Oid operand used to build criteria against this
' class.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
Public Class CisVyrobca
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <DisplayName("Výrobca zariadenia"), ShowInGrid(), Size(50)> Public VyrobcaZariadenia As String = ""

    Private Shared _Fields As FieldsClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Builds the instance only when the shared field is still Nothing; every later call
            ' returns that same object.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Hides the base FieldsClass so that callers of Fields get this subclass with its Oid operand.
    ''' </summary>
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
                ' The operand path is the constructor prefix plus "Oid"; with no prefix it is
                ' simply "Oid".
                Return New OperandProperty(GetNestedName("Oid"))
            End Get
        End Property
    End Class
End Class
End Namespace
