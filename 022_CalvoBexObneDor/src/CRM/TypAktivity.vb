' TypAktivity is a persistent lookup of activity types stored in the TypZmenyUlohy table. Each
' type has a generated Guid key, a name of up to 30 characters kept in column Zmena, and an
' optional group. Aktivita references it for both its planned and its performed activity, and
' LogString reports the name. The nested FieldsClass supplies criteria operands for the key, the
' name and LogString.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports CalvoBex.ObneDor.System

Namespace CRM

    <Persistent("TypZmenyUlohy")> _
    Public Class TypAktivity
        Inherits XPObjectObneDor

        Public Sub New()
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here.
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is created from code.
        End Sub

#Region "Fields"

        Private _Oid As Guid
        ''' <summary>
        ''' Key(True) makes XPO generate the Guid for each new type.
        ''' </summary>
        <Key(True)> _
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as the activity column in grids. Aktivita's GetPropertyError also matches the path
        ''' Uskutocnene.Nazov. The stored column is Zmena, so SQL outside XPO must use that name.
        ''' </summary>
        Private _Nazov As String
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("Aktivita")> <Persistent("Zmena")> <Size(30)> _
        Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

        Private _skupina As SkupinaAktivity
        Public Property Skupina As SkupinaAktivity
            Get
                Return _skupina
            End Get
            Set(ByVal value As SkupinaAktivity)
                SetPropertyValue("Skupina", _skupina, value)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Returns the name alone, which is Nothing for an unnamed type.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property

#Region "Fields..."

        ''' <summary>
        ''' Created on the first access to Fields and then shared.
        ''' </summary>
        Private Shared _fields As FieldsClass

        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_fields, Nothing) Then _fields = New FieldsClass()
                Return _fields
            End Get
        End Property

        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Public Sub New()
            End Sub

            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property

            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property

            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class

#End Region

    End Class

End Namespace
