' Defines a persistent lookup record holding one state label of up to 50 characters under a
' generated Guid key. The label is written through SetPropertyValue and logged unchanged by
' LogString. AfterConstruction is overridden but only calls the base. FieldsClass and the shared
' Fields instance supply criteria operands.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class StavKontaktu
        Inherits XPObjectObneDor

        Sub New()
        End Sub
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO generates this key, so new state records need no manual Oid.
        ''' </summary>
        <Key(AutoGenerate:=True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                SetPropertyValue(Of Guid)("Oid", _Oid, value)
            End Set
        End Property

        Private _Stav As String
        ''' <summary>
        ''' Size(50) limits the stored label, and ShowInGrid passes an explicit value.
        ''' </summary>
        <ShowInGrid(CalvoBex.GlobalData.InGrid.Visible)>
        <Size(50)>
        Public Property Stav As String
            Get
                Return _Stav
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Stav", _Stav, value)
            End Set
        End Property

        ''' <summary>
        ''' XPO calls this for objects created in code, not for ones loaded from storage. Defaults
        ''' assigned after the base call would therefore apply only to new records.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()

        End Sub

        ''' <summary>
        ''' Returns the state label unchanged, so an unset label logs as Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.Stav
            End Get
        End Property

#Region "XPO"
        ''' <summary>
        ''' GetNestedName yields "Stav" at the root or "&lt;path&gt;.Stav" when nested under a
        ''' referencing class.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            Public Sub New(propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Stav As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Stav"))
                End Get
            End Property
            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Lazily creates and caches the root FieldsClass on first access.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If Object.ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
#End Region
    End Class
End Namespace
