' Maintains a catalog of meal units, each tied to one organization and identified by a supplier
' import code that the setter normalises. Saving validates the code and keeps both the code and
' the organization unique across units. Once the Pouzita flag has been stored, the flag cannot be
' cleared and the code and organization cannot change. A used unit cannot be deleted either. The
' flag is set by tPamStravovanieFaktura.OnSaving whenever an invoice referencing the unit is
' saved, so the lock takes effect from the first saved invoice onward.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Stravovacia jednotka", "Stravovacie jednoty"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), AplikaciaAttribute(eAplikaciaTyp.Pam)>
Public Class tPamStravovaciaJednotka
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared type slots excluded from persistence and never assigned in this class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "Database"
    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tPamStravovaciaJednotka), "EcoSunDataRes", "Organizacia", "Organizácia"), ShowInGrid(InGrid.InGrid)>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed because OnSaving looks up other units by this code on every save.
    ''' </summary>
    Private _importnyKod As String
    <DXDisplayName(GetType(tPamStravovaciaJednotka), "EcoSunDataRes", "ImportnyKod", "Identifikátor dodávateľa"), ShowInGrid(InGrid.InGrid)>
    <Size(50), Indexed()>
    Public Property ImportnyKod As String
        Get
            Return _importnyKod
        End Get
        Set(value As String)
            ' Nothing becomes an empty string, then the value is trimmed and upper-cased, so "
            ' ab12 " is stored as "AB12". Equal codes therefore compare equal in the ordinal
            ' checks in OnSaving.
            SetPropertyValue(Of String)("ImportnyKod", _importnyKod, If(value, String.Empty).Trim().ToUpperInvariant())
        End Set
    End Property

    Private _aktivna As Boolean
    <DXDisplayName(GetType(tPamStravovaciaJednotka), "EcoSunDataRes", "Aktivna", "Aktívna"), ShowInGrid(InGrid.InGrid)>
    Public Property Aktivna As Boolean
        Get
            Return _aktivna
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Aktivna", _aktivna, value)
        End Set
    End Property

    ''' <summary>
    ''' Becomes True once an invoice uses the unit; from then on, OnSaving and OnDeleting lock the
    ''' record.
    ''' </summary>
    Private _pouzita As Boolean
    <DXDisplayName(GetType(tPamStravovaciaJednotka), "EcoSunDataRes", "Pouzita", "Použitá")>
    Public Property Pouzita As Boolean
        Get
            Return _pouzita
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Pouzita", _pouzita, value)
        End Set
    End Property

    <Association("PamStravovaciaJednotka-Ceny", GetType(tPamStravovaciaCena))>
    Public ReadOnly Property Ceny As XPCollectionSun
        Get
            ' Price rows linked to this unit. Unlike the invoice's Polozky, this collection is not
            ' marked Aggregated.
            Return DirectCast(Me.GetCollection("Ceny"), XPCollectionSun)
        End Get
    End Property

    <NonPersistent()>
    <DXDisplayName(GetType(tPamStravovaciaJednotka), "EcoSunDataRes", "Nazov", "Názov")>
    Public ReadOnly Property Nazov As String
        Get
            ' Display name borrowed from the organization; it is empty while no organization is
            ' set.
            Return If(Organizacia Is Nothing, String.Empty, Organizacia.Nazov)
        End Get
    End Property
#End Region

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' XPO runs AfterConstruction only for newly created objects, so loaded units keep their
        ' stored Aktivna value.
        Me.Aktivna = True
    End Sub

    Protected Overrides Sub OnSaving()
        ' A missing organization only raises a pop-up through the callback, with False as the
        ' first argument; saving is not stopped here.
        If Me.Organizacia Is Nothing AndAlso FuncZobrazVyskakovacieOknoZDat IsNot Nothing Then FuncZobrazVyskakovacieOknoZDat.Invoke(False, "Stravovacia jednotka musí mať organizáciu.")
        If String.IsNullOrWhiteSpace(Me.ImportnyKod) Then
            ' Because the setter trims, a whitespace-only code is already empty at this point, and
            ' both cases are rejected.
            Throw New ExceptionValidaciaCommit("Identifikátor dodávateľa je povinný.")
        End If
        ' The setter does not truncate, so this keeps the 50-character column limit at commit
        ' time.
        If Me.ImportnyKod.Length > 50 Then
            Throw New ExceptionValidaciaCommit("Identifikátor dodávateľa môže mať najviac 50 znakov.")
        End If

        ' New objects count as never used; otherwise the previously stored Pouzita is read, with
        ' False as fallback. Example: stored True and now False gives bolPouzita True, and the
        ' next check throws.
        Dim bolPouzita As Boolean = (Not Me.Session.IsNewObject(Me) AndAlso CBool(Me.GetOldValue("Pouzita", False)))
        If bolPouzita AndAlso Not Me.Pouzita Then
            Throw New ExceptionValidaciaCommit("Príznak použitia stravovacej jednoty nemožno zrušiť.")
        End If

        ' The code is compared ordinally and the organization with Object.Equals, against their
        ' stored values. Any difference on a used unit aborts the commit.
        If bolPouzita AndAlso (Not String.Equals(CStr(Me.GetOldValue("ImportnyKod", Nothing)), Me.ImportnyKod, StringComparison.Ordinal) OrElse Not Object.Equals(Me.GetOldValue("Organizacia", Nothing), Me.Organizacia)) Then
            Throw New ExceptionValidaciaCommit("Organizáciu ani importný kód použitej stravovacej jednoty nemožno zmeniť.")
        End If

        ' Looks for another unit with the same code; the Oid condition excludes this object, so
        ' re-saving an unchanged unit does not match itself.
        Dim XpoJednotkaImp As tPamStravovaciaJednotka = Me.Session.FindObject(Of tPamStravovaciaJednotka)(CriteriaOperator.Parse($"{NameOf(tPamStravovaciaJednotka.ImportnyKod)}=? And {NameOf(Oid)}<>?", Me.ImportnyKod, Me.Oid))
        If XpoJednotkaImp IsNot Nothing Then
            Throw New ExceptionValidaciaCommit("Identifikátor dodávateľa už používa iná stravovacia jednotka.")
        End If

        ' Allows one unit per organization, found the same way as the code check.
        Dim XpoJednotkaOrg As tPamStravovaciaJednotka = Me.Session.FindObject(Of tPamStravovaciaJednotka)(CriteriaOperator.Parse($"{NameOf(tPamStravovaciaJednotka.Organizacia)}=? And {NameOf(Oid)}<>?", Me.Organizacia, Me.Oid))
        If XpoJednotkaOrg IsNot Nothing Then
            Throw New ExceptionValidaciaCommit("Organizácia už je evidovaná ako stravovacia jednotka.")
        End If

        ' The base save logic runs only after every check above has passed.
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Once used, a unit can only be deactivated through Aktivna, never removed.
        If Me.Pouzita Then
            Throw New ExceptionValidaciaCommit("Použitú stravovaciu jednotu možno iba deaktivovať.")
        End If
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The normalised import code identifies the unit in log output.
            Return Me.ImportnyKod
        End Get
    End Property
End Class
