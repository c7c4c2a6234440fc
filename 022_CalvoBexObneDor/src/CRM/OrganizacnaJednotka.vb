' Defines a persistent record that pairs a short OrgJed code with a longer description under a
' generated Guid key. Both values are written through SetPropertyValue. LogString reports only the
' OrgJed code. FieldsClass and its shared Fields instance supply criteria operands for the key,
' both text fields and LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class OrganizacnaJednotka
        Inherits XPObjectObneDor

        Sub New()
        End Sub
        ''' <summary>
        ''' Binds the record to the given XPO Session; the parameterless overload relies on the base
        ''' class's parameterless constructor.
        ''' </summary>
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO generates this Guid key, so creating code leaves Oid unset.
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

        Private _OrgJed As String
        ''' <summary>
        ''' Size(10) caps the stored OrgJed value. Unlike Banka, neither text property here declares
        ''' a DisplayName attribute.
        ''' </summary>
        <Size(10)>
        <ShowInGrid(CalvoBex.GlobalData.InGrid.Visible)>
        Public Property OrgJed As String
            Get
                Return _OrgJed
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("OrgJed", _OrgJed, value)
            End Set
        End Property

        Private _Popis As String
        ''' <summary>
        ''' Size(30) allows a longer description than the code beside it.
        ''' </summary>
        <ShowInGrid(CalvoBex.GlobalData.InGrid.Visible)>
        <Size(30)>
        Public Property Popis As String
            Get
                Return _Popis
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Popis", _Popis, value)
            End Set
        End Property

        ''' <summary>
        ''' Logs the OrgJed code alone, not the description, so two records with the same OrgJed log
        ''' identically.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.OrgJed
            End Get
        End Property

#Region "XPO"
        ''' <summary>
        ''' GetNestedName prefixes names with the constructor path, giving "OrgJed" at the root or
        ''' "&lt;path&gt;.OrgJed" when nested under a referencing class.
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
            Public ReadOnly Property OrgJed As OperandProperty
                Get
                    ' The operand names are string literals that must match the property names
                    ' exactly.
                    Return New OperandProperty(GetNestedName("OrgJed"))
                End Get
            End Property
            Public ReadOnly Property Popis As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Popis"))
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
        ''' Created on the first read and cached in the shared field, so later reads return the same
        ''' root instance.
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
