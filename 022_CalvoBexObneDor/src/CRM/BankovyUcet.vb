' Defines a persistent bank account owned by an Organizacia through the "Kontakt-BankovyUcet"
' association. It holds an account number, a bank description, an IBAN flag and a reference to a
' Banka record, all written through SetPropertyValue. LogString reports only the account number.
' FieldsClass returns nested FieldsClass instances for the two references, so criteria can follow
' paths into Organizacia and Banka. The shared Fields property supplies the root instance those
' paths start from.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM

    Public Class BankovyUcet
        Inherits XPObjectObneDor

        ''' <summary>
        ''' Parameterless construction falls back on the base class's parameterless constructor.
        ''' Pass a Session through the overload below to attach the account to a unit of work.
        ''' </summary>
        Sub New()
        End Sub
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' Key generated by XPO, as in the other CRM classes, so new accounts need no manual Oid.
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

        Private _Kontakt As Organizacia
        ''' <summary>
        ''' XPO pairs this reference with a collection on Organizacia that declares the same
        ''' association name. Both sides must use the identical string "Kontakt-BankovyUcet" or the
        ''' link is not resolved.
        ''' </summary>
        <Association("Kontakt-BankovyUcet")>
        Public Property Kontakt As Organizacia
            Get
                Return _Kontakt
            End Get
            Set(value As Organizacia)
                SetPropertyValue("Kontakt", _Kontakt, value)
            End Set
        End Property

        Private _CisloUctu As String
        ''' <summary>
        ''' There is no Size attribute, so the account number column uses XPO's default string
        ''' length.
        ''' </summary>
        <ShowInGrid>
        <DisplayName("Bankový účet")>
        Public Property CisloUctu As String
            Get
                Return _CisloUctu
            End Get
            Set(value As String)
                SetPropertyValue("CisloUctu", _CisloUctu, value)
            End Set
        End Property

        Private _PopisBanky As String
        <ShowInGrid>
        <DisplayName("Popis banky")>
        Public Property PopisBanky As String
            Get
                Return _PopisBanky
            End Get
            Set(value As String)
                SetPropertyValue("PopisBanky", _PopisBanky, value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Boolean, not as text. The account number itself is kept in CisloUctu.
        ''' </summary>
        Private _IBAN As Boolean
        <DisplayName("IBAN")>
        <ShowInGrid>
        Public Property IBAN As Boolean
            Get
                Return _IBAN
            End Get
            Set(value As Boolean)
                SetPropertyValue("IBAN", _IBAN, value)
            End Set
        End Property

        ''' <summary>
        ''' These two attributes are attached to the private backing field, while the BankUstav
        ''' property below carries only its own ShowInGrid with an explicit value.
        ''' </summary>
        <DisplayName("Banka")>
        <ShowInGrid>
        Private _BankUstav As Banka
        <ShowInGrid(CalvoBex.GlobalData.InGrid.Visible)>
        Public Property BankUstav As Banka
            Get
                Return _BankUstav
            End Get
            Set(value As Banka)
                ' Stores a reference to a persistent Banka object rather than copying any of its
                ' values into this account.
                SetPropertyValue("BankUstav", _BankUstav, value)
            End Set
        End Property

#Region "XPO"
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
            ''' <summary>
            ''' Returns Organizacia's FieldsClass seeded with the path "Kontakt", so every operand
            ''' reached through it is prefixed with "Kontakt." when filtering accounts by their
            ''' owner.
            ''' </summary>
            Public ReadOnly Property Kontakt As Organizacia.FieldsClass
                Get
                    Return New Organizacia.FieldsClass(GetNestedName("Kontakt"))
                End Get
            End Property
            Public ReadOnly Property CisloUctu As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("CisloUctu"))
                End Get
            End Property
            Public ReadOnly Property PopisBanky As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PopisBanky"))
                End Get
            End Property
            Public ReadOnly Property IBAN As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("IBAN"))
                End Get
            End Property
            ''' <summary>
            ''' Uses the same nesting for the bank: BankovyUcet.Fields.BankUstav.SWIFT resolves to
            ''' the operand path "BankUstav.SWIFT", built by Banka.FieldsClass through
            ''' GetNestedName.
            ''' </summary>
            Public ReadOnly Property BankUstav As Banka.FieldsClass
                Get
                    Return New Banka.FieldsClass(GetNestedName("BankUstav"))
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
        ''' Returns CisloUctu unchanged, so an account without a number logs as Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.CisloUctu
            End Get
        End Property
        ''' <summary>
        ''' Creates the root FieldsClass lazily on first access and reuses it afterwards. The root
        ''' has no path prefix, so its direct operands are bare property names.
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
