' Stores one login record: the login user name and login, the computer name, and the
' tDatoveProstredie data environment in use. It also holds a password passed through the
' Encryption value converter. FullName and OnlyName are read-only texts built from the linked
' environment, and both fall back to an empty string when no environment is set.
' DeferredDeletion(False) makes a delete remove the row outright instead of marking it as deleted.
Imports DevExpress.Xpo

<Aplikacia(Base.eAplikaciaTyp.Data)>
<DeferredDeletion(False)>
Public Class tPrihlaseneDatoveProstredie : Inherits XPObjectBase

    Private _loginUserName As String

    Private _LoginMeno As String

    Private _Heslo As String

    Private _computerName As String

    Private _DatoveProstredie As tDatoveProstredie

    ''' <summary>
    ''' konštruktor objektu <see cref="tPrihlaseneDatoveProstredie"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As Session)
        ' Derives from XPObjectBase rather than XPObjectObneDor, so none of that class's overrides
        ' apply here.
        MyBase.New(session)
    End Sub

    ' LoginUserName
    <ShowInGrid(InGrid.Visible), System.ComponentModel.DXDisplayName(GetType(tPrihlaseneDatoveProstredie), "FwDataRes", "LoginUserName", "Prihlasený používateľ")>
    Public Property LoginUserName As String
        Get
            Return Me._loginUserName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LoginUserName", Me._loginUserName, value)
        End Set
    End Property

    ' LoginMeno
    <ShowInGrid(InGrid.Visible), DisplayNameForm("Prihlasovacie meno"), DisplayName("Login")>
    <Size(100)>
    Public Property LoginMeno As String
        Get
            Return Me._LoginMeno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LoginMeno", Me._LoginMeno, value)
        End Set
    End Property

    ' FullName
    Public ReadOnly Property FullName As String
        Get
            If DatoveProstredie IsNot Nothing Then
                ' Example: computer "PC1", user "user1", and environment "Test" on server "SRV"
                ' with database "DB" give "PC1 (user1, Test, <provider>, SRV, DB)". The provider
                ' part is the eXPOProviders member name of XpoProvider, or empty if the value
                ' matches no member.
                Return String.Format("{0} ({1}, {2}, {3}, {4}, {5})", ComputerName, LoginUserName, DatoveProstredie.Nazov, [Enum].GetName(GetType(eXPOProviders), DatoveProstredie.XpoProvider), DatoveProstredie.Server, DatoveProstredie.Databaza)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ' OnlyName
    Public ReadOnly Property OnlyName As String
        Get
            If DatoveProstredie IsNot Nothing Then
                ' Returns only the environment's name, without the computer, user and connection
                ' details that FullName adds.
                Return DatoveProstredie.Nazov
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ' Heslo
    <ShowInGrid(InGrid.Never), ValueConverter(GetType(Encryption))>
    <Size(50)>
    Public Property Heslo As String
        Get
            Return Me._Heslo
        End Get
        Set(value As String)
            ' The Encryption converter sits between this property and the stored column, so the
            ' database holds the converted text. Size(50) limits that stored column. InGrid.Never
            ' keeps the value out of grids.
            SetPropertyValue("Heslo", Me._Heslo, value)
        End Set
    End Property

    ' ComputerName
    <ShowInGrid(InGrid.Visible), DisplayNameForm("Meno počítača")>
    Public Property ComputerName As String
        Get
            Return Me._computerName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ComputerName", Me._computerName, value)
        End Set
    End Property

    ' DatoveProstredie
    <ShowInGrid(InGrid.Visible), DisplayNameForm("Používané datové prostredie"), DisplayName("Používané datové prostredie")>
    Public Property DatoveProstredie As tDatoveProstredie
        Get
            Return Me._DatoveProstredie
        End Get
        Set(ByVal value As tDatoveProstredie)
            SetPropertyValue("DatoveProstredie", Me._DatoveProstredie, value)
        End Set
    End Property

End Class
