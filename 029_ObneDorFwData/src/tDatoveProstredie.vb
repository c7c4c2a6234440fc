' Persists one data environment as an XPO object: which provider it uses, where its files and
' database live, the login to that database, its data version and whether it is the preset choice.
' Every setter goes through SetPropertyValue, so XPO tracks the change and OnChanged runs, and
' OnChanged trims Nazov each time. An environment becomes remote by pointing RemoteProstredie at
' another record of this class, with its own login name and password, and JeRemote is derived from
' that link. FullName and the two embedded Firebird path helpers compute display and file values
' from the stored fields, and the path helpers need the object's Session to be a UnitOfWorkSun.
Option Strict Off

Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports System.IO

<Aplikacia(eAplikaciaTyp.Obnedor)> <TypTabulky(TypTabulkyAttribute.Ciselnik.NieJe)>
Public Class tDatoveProstredie
    Inherits XPObjectBase

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Private _XpoProvider As eXPOProviders
    ''' <summary>
    ''' Indexed adds a database index on this column; FullName prints the provider's enum name, and
    ''' both Firebird path helpers return an empty string unless it is FirebirdEmbed.
    ''' </summary>
    <Indexed> <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "XpoProvider", "Poskytovateľ dát")> Public Property XpoProvider() As eXPOProviders
        Get
            Return _XpoProvider
        End Get
        Set(ByVal value As eXPOProviders)
            SetPropertyValue("XpoProvider", _XpoProvider, value)
        End Set
    End Property

    Private _cestaDP As String
    ''' <summary>
    ''' Size(20) caps the stored column at 20 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Visible)> <Size(20)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "CestaDP", "Cesta DP")> Public Property CestaDP() As String
        Get
            Return _cestaDP
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CestaDP", _cestaDP, value)
        End Set
    End Property

    Private _vFPPath As String
    <ShowInGrid(InGrid.Visible)> <Size(100)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "VFPPath", "Cesta VFP Obnedor")> Public Property VFPPath() As String
        Get
            Return _vFPPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VFPPath", _vFPPath, value)
        End Set
    End Property

    Private _nazov As String
    <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "Nazov", "Názov dátového prostredia")> Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Private _dalsieNastavenie As String
    <ShowInGrid(InGrid.Hidden)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "DalsieNastavenie", "Ďalšie nastavenia")> Public Property DalsieNastavenie() As String
        Get
            Return _dalsieNastavenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DalsieNastavenie", _dalsieNastavenie, value)
        End Set
    End Property

    Private _prednastaveny As Boolean
    <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "Prednastaveny", "Prednastavený")> Public Property Prednastaveny() As Boolean
        Get
            Return _prednastaveny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Prednastaveny", _prednastaveny, value)
        End Set
    End Property

    Private _VerziaDat As Integer
    <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tDatoveProstredie), "FwDataRes", "VerziaDat", "Verzia dát")> Public Property VerziaDat() As Integer
        Get
            Return _VerziaDat
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VerziaDat", _VerziaDat, value)
        End Set
    End Property



    Private _databaza As String
    <Size(50)> <ShowInGrid(InGrid.Visible)> <DisplayNameForm("Databáza")> Public Property Databaza() As String
        Get
            Return _databaza
        End Get
        Set(value As String)
            SetPropertyValue("Databaza", _databaza, value)
        End Set
    End Property

    Private _DbHeslo As String
    ''' <summary>
    ''' The value passes through the Encryption value converter on its way to and from the column,
    ''' Size(50) limits that column, and ShowInGrid Never keeps it out of grids.
    ''' </summary>
    <DevExpress.Xpo.DisplayName("Heslo")> <Size(50)> <ShowInGrid(InGrid.Never)> <ValueConverter(GetType(Encryption))> <DisplayNameForm("Heslo")> Public Property DbHeslo() As String
        Get
            Return _DbHeslo
        End Get
        Set(value As String)
            SetPropertyValue("DbHeslo", _DbHeslo, value)
        End Set
    End Property

    Private _DbUzivatel As String
    ''' <summary>
    ''' The login name and the server below go through the same Encryption converter as DbHeslo.
    ''' </summary>
    <DevExpress.Xpo.DisplayName("Používateľ")> <Size(50)> <ShowInGrid(InGrid.Visible)> <ValueConverter(GetType(Encryption))> <DisplayNameForm("Prihlasovacie meno")> Public Property DbUzivatel() As String
        Get
            Return _DbUzivatel
        End Get
        Set(value As String)
            SetPropertyValue("DbUzivatel", _DbUzivatel, value)
        End Set
    End Property

    Private _server As String
    <DevExpress.Xpo.DisplayName("Server/cesta")> <Size(50)> <ShowInGrid(InGrid.Visible)> <ValueConverter(GetType(Encryption))> <DisplayNameForm("Server/cesta")> Public Property Server() As String
        Get
            Return _server
        End Get
        Set(value As String)
            SetPropertyValue("Server", _server, value)
        End Set
    End Property

    ''' <summary>
    ''' PersistentAlias lets XPO use this expression inside queries as well; the getter evaluates
    ''' the same alias, so it is True exactly when RemoteProstredie is set.
    ''' </summary>
    <PersistentAlias("Not IsNull(RemoteProstredie)")> Public ReadOnly Property JeRemote As Boolean
        Get
            Return DirectCast(Me.EvaluateAlias("JeRemote"), Boolean)
        End Get
    End Property

    Private _remoteProstredie As tDatoveProstredie
    ''' <summary>
    ''' Setting this reference back to Nothing turns JeRemote False.
    ''' </summary>
    Public Property RemoteProstredie As tDatoveProstredie
        Get
            Return _remoteProstredie
        End Get
        Set
            SetPropertyValue(NameOf(RemoteProstredie), _remoteProstredie, Value)
        End Set
    End Property


    Private _remoteLoginMeno As String
    ''' <summary>
    ''' Unlike RemoteHeslo, the remote login name has no value converter and allows 100 characters.
    ''' </summary>
    <Size(100)> Public Property RemoteLoginMeno As String
        Get
            Return _remoteLoginMeno
        End Get
        Set
            SetPropertyValue(NameOf(RemoteLoginMeno), _remoteLoginMeno, Value)
        End Set
    End Property

    Private _remoteHeslo As String
    ''' <summary>
    ''' The remote password uses the same Encryption converter as DbHeslo.
    ''' </summary>
    <ValueConverter(GetType(Encryption))> <Size(50)> Public Property RemoteHeslo As String
        Get
            Return _remoteHeslo
        End Get
        Set
            SetPropertyValue(NameOf(RemoteHeslo), _remoteHeslo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Placeholders are filled out of order, so the result reads name, database, server, provider.
    ''' Example: Nazov "Hlavne", Databaza "data.fdb", Server "localhost", FirebirdEmbed gives
    ''' "Hlavne (data.fdb, localhost, FirebirdEmbed)"; a provider value with no enum name leaves
    ''' that slot empty.
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Return String.Format("{0} ({3}, {2}, {1})", Nazov, [Enum].GetName(GetType(eXPOProviders), XpoProvider), Server, Databaza)
        End Get
    End Property

    ''' <summary>
    ''' Builds the full file path of the embedded Firebird database from Databaza. Databaza is read
    ''' through FileInfo, so a Nothing or empty Databaza throws here.
    ''' </summary>
    Public Function FBEmbedDatabaseFullPath() As String

        If XpoProvider <> eXPOProviders.FirebirdEmbed Then
            Return String.Empty
        End If

        'tu sa ešte pozriem, či je už v zadanej úplnej ceste aj priečinok, teda či sa jedná o databázu v iné ako primárnom adresári

        Dim pos As String = String.Empty
        ' Example: Databaza "D:\data\firma.fdb" gives DirectoryName "D:\data" and Name
        ' "firma.fdb".
        Dim fi As New FileInfo(Databaza)
        If String.IsNullOrEmpty(fi.DirectoryName) Then
            ' The fallback prefix is the application directory from the session's AplikaciaData;
            ' DirectCast throws InvalidCastException if Session is not a UnitOfWorkSun.
            pos = DirectCast(Session, UnitOfWorkSun).AplikaciaData.Cesty.Adresar
        Else
            ' The directory taken from Databaza is passed through Retazce.AddBs, and the file name
            ' is then appended to it.
            pos = Retazce.AddBs(fi.DirectoryName)
        End If

        Return pos & fi.Name
    End Function

    ''' <summary>
    ''' Puts the same file name under the session's Temp directory, ignoring any directory in
    ''' Databaza.
    ''' </summary>
    Public Function FBEmbedDatabaseTempPath() As String
        If XpoProvider <> eXPOProviders.FirebirdEmbed Then
            Return String.Empty
        End If
        Dim fi As New FileInfo(Databaza)
        ' Cesty.Temp and the file name are joined with no separator added here.
        Return DirectCast(Session, UnitOfWorkSun).AplikaciaData.Cesty.Temp & fi.Name
    End Function

    ''' <summary>
    ''' Runs after each property change, including a change to Nazov itself; Nazov is trimmed before
    ''' the base notification, and the ?. operator keeps Nothing as Nothing instead of throwing.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        Me.Nazov = Me.Nazov?.Trim
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

End Class
