' Defines the persistent user record: LoginMeno, Heslo and HesloB, Meno and Priezvisko, a Rola
' reference, Mail and Telefon, a Neplatny flag and several further strings. HesloB goes through
' the Encryption converter, so it is plain text in memory and Triple DES bytes in the database,
' while Heslo is persisted as written. Before a save or delete, the hooks read
' GlobalData.User.AktualnyUzivatel and throw ChangeForbidden unless that user is changing their
' own record or their Rola has Admin set. When no current user is set, no check is made.
' FieldsClass supplies operands for the persisted members, with Rola nested.
Imports System.Runtime.CompilerServices
Imports DevExpress.Xpo
Imports System.Security.Cryptography
Namespace System
Public Class Uzivatel
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Sets Neplatny explicitly, though the field initializer already gives False. The session
    ''' constructor relies on that initializer alone, so both paths start with Neplatny False.
    ''' </summary>
    Public Sub New()
        Neplatny = False
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <KeyAttribute(AutoGenerate:=True)>
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _LoginMeno As String
    ''' <summary>
    ''' The login is limited to 20 characters in the column and is also what LogString returns.
    ''' </summary>
    <SizeAttribute(20), ShowInGrid(GlobalData.InGrid.Visible), DevExpress.Xpo.DisplayName("Login")>
    Public Property LoginMeno As String
        Get
            Return _LoginMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("LoginMeno", _LoginMeno, value)
        End Set
    End Property

    Private _Heslo As String
    ''' <summary>
    ''' No converter is attached, so this value reaches the database exactly as assigned, unlike
    ''' HesloB below.
    ''' </summary>
    <SizeAttribute(50)>
    Public Property Heslo As String
        Get
            Return _Heslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Heslo", _Heslo, value)
        End Set
    End Property

    Private _HesloB As String
    ''' <summary>
    ''' Encryption encrypts this on write and decrypts it on load. The stored bytes are the UTF-8
    ''' text padded to whole 8-byte blocks, so a 10-character ASCII value takes 16 bytes. A stored
    ''' value that fails to decrypt loads as Nothing rather than raising an error.
    ''' </summary>
    <SizeAttribute(50), ValueConverter(GetType(Encryption))>
    Public Property HesloB As String
        Get
            Return _HesloB
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("HesloB", _HesloB, value)
        End Set
    End Property

    Private _Meno As String
    <SizeAttribute(50), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Meno As String
        Get
            Return _Meno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Meno", _Meno, value)
        End Set
    End Property

    Private _Priezvisko As String
    <SizeAttribute(50), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Priezvisko As String
        Get
            Return _Priezvisko
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Priezvisko", _Priezvisko, value)
        End Set
    End Property

    Private _Rola As Rola
    ''' <summary>
    ''' A plain reference with no association, so Rola keeps no collection of its users. The save
    ''' and delete checks read Admin from the current user's Rola.
    ''' </summary>
    Public Property Rola As Rola
        Get
            Return _Rola
        End Get
        Set(value As Rola)
            SetPropertyValue(Of Rola)("Rola", _Rola, value)
        End Set
    End Property

    Private _Mail As String
    <SizeAttribute(50), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Mail As String
        Get
            Return _Mail
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mail", _Mail, value)
        End Set
    End Property

    Private _Telefon As String
    <SizeAttribute(50), DevExpress.Xpo.DisplayName("Telefón"), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Telefon As String
        Get
            Return _Telefon
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Telefon", _Telefon, value)
        End Set
    End Property


    Private _Neplatny As Boolean = False
    ''' <summary>
    ''' Defaults to False and is hidden from grids; where it is shown, its label is "Neplatný".
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden), DevExpress.Xpo.DisplayName("Neplatný")>
    Public Property Neplatny As Boolean
        Get
            Return _Neplatny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _Neplatny, value)
        End Set
    End Property

    Private _WebMeno As String
    <SizeAttribute(15), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property WebMeno As String
        Get
            Return _WebMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("WebMeno", _WebMeno, value)
        End Set
    End Property

    Private _WebHeslo As String
    <SizeAttribute(10), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property WebHeslo As String
        Get
            Return _WebHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("WebHeslo", _WebHeslo, value)
        End Set
    End Property


    Private _OutlookIdentifikacia As String
    ''' <summary>
    ''' Allows up to 200 characters, the widest sized string column in this class.
    ''' </summary>
    <SizeAttribute(200), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property OutlookIdentifikacia As String
        Get
            Return _OutlookIdentifikacia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OutlookIdentifikacia", _OutlookIdentifikacia, value)
        End Set
    End Property


    Private _outlookKalendar As String
    ''' <summary>
    ''' Without a SizeAttribute this column gets XPO's default string size of 100 characters, and no
    ''' ShowInGrid setting is applied.
    ''' </summary>
    Public Property OutlookKalendar As String
        Get
            Return _outlookKalendar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OutlookKalendar", _outlookKalendar, value)
        End Set
    End Property

    Protected Overrides Sub OnSaving()
        ' With no current user, the permission check is bypassed and the save goes straight on to
        ' the base handling.
        If GlobalData.User.AktualnyUzivatel IsNot Nothing Then
            ' The save is allowed when the record is the current user's own (matching Oid) or the
            ' current user's Rola has Admin set. OrElse short-circuits, so Rola is read only for
            ' someone else's record. A current user whose Rola is Nothing then gets a
            ' NullReferenceException. For example, a non-admin saving another user: the Oids
            ' differ and Admin is False, so ChangeForbidden is thrown.
            If GlobalData.User.AktualnyUzivatel.Oid = Oid OrElse GlobalData.User.AktualnyUzivatel.Rola.Admin Then
            Else
                ' The exception aborts the save before MyBase.OnSaving runs.
                Throw New ChangeForbidden(This, "Údaje užívateľov môže meniť len správca!")
            End If
        End If

        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Applies the same rule as OnSaving. The base OnDeleting call sits inside this block, so
        ' it runs only when a current user is set and the check passes.
        If GlobalData.User.AktualnyUzivatel IsNot Nothing Then
            If GlobalData.User.AktualnyUzivatel.Oid = Oid OrElse GlobalData.User.AktualnyUzivatel.Rola.Admin Then
            Else
                Throw New ChangeForbidden(This, "Užívateľov môže rušiť len správca!")
            End If
            MyBase.OnDeleting()
        End If

    End Sub


    Public Overrides ReadOnly Property LogString As String
        Get
            ' Logs the user by login name, Nothing if LoginMeno is unset.
            Return LoginMeno
        End Get
    End Property


    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first use and reused; there is no lock, so concurrent first calls may
            ' each build one, with the last assignment kept.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass
        Public Sub New()

        End Sub

        Public Sub New(ByVal propertyName As String)
            ' A non-empty name makes every operand below come out prefixed. For example, created
            ' with "Uzivatel", the LoginMeno member gives "Uzivatel.LoginMeno".
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        Public ReadOnly Property LoginMeno As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LoginMeno"))
            End Get
        End Property

        Public ReadOnly Property Heslo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Heslo"))
            End Get
        End Property

        Public ReadOnly Property HesloB As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("HesloB"))
            End Get
        End Property

        Public ReadOnly Property Meno As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Meno"))
            End Get
        End Property

        Public ReadOnly Property Priezvisko As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Priezvisko"))
            End Get
        End Property

        Public ReadOnly Property Rola As Rola.FieldsClass
            Get
                ' Returns Rola's FieldsClass seeded with "Rola", so its members build paths
                ' prefixed with "Rola." for filtering users by role.
                Return New Rola.FieldsClass(GetNestedName("Rola"))
            End Get
        End Property

        Public ReadOnly Property Mail As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Mail"))
            End Get
        End Property

        Public ReadOnly Property Telefon As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Telefon"))
            End Get
        End Property

        Public ReadOnly Property Neplatny As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Neplatny"))
            End Get
        End Property

        Public ReadOnly Property WebMeno As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("WebMeno"))
            End Get
        End Property

        Public ReadOnly Property WebHeslo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("WebHeslo"))
            End Get
        End Property

        Public ReadOnly Property OutlookIdentifikacia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OutlookIdentifikacia"))
            End Get
        End Property

        Public ReadOnly Property OutlookKalendar As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OutlookKalendar"))
            End Get
        End Property


        Public Overloads ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

End Class

End Namespace
