' Defines the persistent bank record. It has a generated Guid key and short text fields for code,
' abbreviation, SWIFT and name, and every setter routes through SetPropertyValue with the property
' name as a string. LogString joins the code and the name for the inherited logging property. The
' nested FieldsClass and the shared Fields instance give typed operands for building XPO criteria.
' BankovyUcet.FieldsClass reuses this FieldsClass to reach bank fields through its BankUstav
' reference.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM

    Public Class Banka
        Inherits XPObjectObneDor

        ''' <summary>
        ''' The parameterless constructor relies on the implicit call to the base class's
        ''' parameterless constructor. The overload below binds the object to a given XPO Session.
        ''' </summary>
        Sub New()
        End Sub
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO generates this Guid key itself, so code that creates banks does not need to assign
        ''' Oid.
        ''' </summary>
        <Key(AutoGenerate:=True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                ' The backing field is passed by reference so SetPropertyValue can assign it. The
                ' name string must stay identical to the property name.
                SetPropertyValue(Of Guid)("Oid", _Oid, value)
            End Set
        End Property

        Private _Kod As String
        ''' <summary>
        ''' Size(10) caps the stored column length of the code and DisplayName supplies its caption.
        ''' ShowInGrid here passes an explicit value, while Skratka and SWIFT use the attribute with
        ''' no argument.
        ''' </summary>
        <ShowInGrid(CalvoBex.GlobalData.InGrid.Visible)>
        <Size(10)>
        <DisplayName("Kód")>
        Public Property Kod As String
            Get
                Return _Kod
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Kod", _Kod, value)
            End Set
        End Property

        ''' <summary>
        ''' Joins code and name with one space: Kod "0200" and Nazov "Bank A" give "0200 Bank A".
        ''' String.Format renders a Nothing argument as empty, so a bank without a code yields "
        ''' Bank A".
        ''' </summary>
        Overrides ReadOnly Property LogString As String
            Get
                Return String.Format("{0} {1}", Me.Kod, Me.Nazov)
            End Get
        End Property

        Private _Skratka As String
        <ShowInGrid>
        <Size(10)>
        <DisplayName("Skratka")>
        Public Property Skratka As String
            Get
                Return _Skratka
            End Get
            Set(value As String)
                SetPropertyValue("Skratka", _Skratka, value)
            End Set
        End Property

        Private _SWIFT As String
        <ShowInGrid>
        <Size(15)>
        <DisplayName("SWIFT")>
        Public Property SWIFT As String
            Get
                Return _SWIFT
            End Get
            Set(value As String)
                SetPropertyValue("SWIFT", _SWIFT, value)
            End Set
        End Property

        Private _Nazov As String
        ''' <summary>
        ''' There is no Size attribute, so the name column takes XPO's default string length instead
        ''' of a fixed cap.
        ''' </summary>
        <ShowInGrid()>
        <DisplayName("Názov")>
        Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Nazov", _Nazov, value)
            End Set
        End Property

#Region "XPO"
        ''' <summary>
        ''' Builds criteria operands by property path. GetNestedName prefixes each name with the
        ''' path given to the constructor, so the parameterless instance yields plain names such as
        ''' "Kod", while one created as New FieldsClass("BankUstav") yields "BankUstav.Kod".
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
                    ' Each operand name is a string literal, so renaming a property also needs the
                    ' matching literal changed here.
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Kod As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Kod"))
                End Get
            End Property
            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
            Public ReadOnly Property Skratka As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Skratka"))
                End Get
            End Property
            Public ReadOnly Property SWIFT As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("SWIFT"))
                End Get
            End Property
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
        End Class
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Created on the first read and cached in the shared field, so all later reads of
        ''' Banka.Fields return that same root instance, whose operands carry no path prefix.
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
