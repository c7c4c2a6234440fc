' Defines the persistent organization record together with a bank-account class and several small
' lookup classes. Organizacia holds names, identifiers, logos, contact numbers, addresses,
' references to lookup objects and a set of aggregated child collections returned through
' GetCollection. When saving, it may first generate z_r1 and then rejects the save with
' ChangeForbidden if another organization already holds the same z_r1 or IdOrganizacie. After a
' successful save it hands itself to GlobalData.TryExportDodod, and property errors flag an empty
' IdOrganizacie as critical and an empty ICO as a warning. The lookup classes each carry a Guid
' key and one text value, which four of them also return as LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Drawing

Namespace BelreZo.ObneDor.VTZ
Public Class Organizacia
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "

    ''' <summary>
    ''' XPO assigns this Guid key, and OnSaving uses it to exclude the object itself from the
    ''' duplicate queries.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden), Key(AutoGenerate:=True)> Public Oid As Guid
    ''' <summary>
    ''' Indexed and limited to 8 characters. OnSaving may fill it in and then requires it to be
    ''' unique among organizations.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden), Size(8), Indexed, DisplayName("Z_r1 (OASIS)")> Public z_r1 As String
    Private _oasis As Boolean
    <ShowInGrid(GlobalData.InGrid.Hidden), Size(14), DisplayName("ESW ID")> Public EswID As String
    ''' <summary>
    ''' Holds the same text as the display name of EswID, available as a constant for code that
    ''' needs that label.
    ''' </summary>
    Public Const STR_ESWID As String = "ESW ID"
    ''' <summary>
    ''' Nazov and IdOrganizacie start as empty strings rather than Nothing, so a new object already
    ''' passes the Nothing test in LogString.
    ''' </summary>
    <DisplayName("Názov"), Size(50), ShowInGrid> Public Nazov As String = ""
    <ShowInGrid, Size(20), DisplayName("ID Organizácie")> Public IdOrganizacie As String = ""
    <ShowInGrid, Size(20), DisplayName("Skr.názov")> Public SkratenyNazov As String
    ''' <summary>
    ''' Raw image bytes, decoded by the LogoBMP properties.
    ''' </summary>
    Public Logo As Byte()
    Public LogoIso1 As Byte()
    Public LogoIso2 As Byte()
    Private _iCO As String
    <ShowInGrid, Size(18), DisplayName("Registračné číslo")> Public RegCis As String
    <DisplayName("Kat1")> Public Kategoria1 As KategoriaKontaktu1
    <DisplayName("Kat2")> Public Kategoria2 As KategoriaKontaktu2
    <DisplayName("Kat3")> Public Kategoria3 As KategoriaKontaktu3
    <DisplayName("Typ")> Public TypOrganizacie As TypOrganizacie
    Public Stav As StavKontaktu
    <DisplayName("Zdroj")> Public ZdrojKontaktu As ZdrojKontaktu
    <DisplayName("Dôležitosť")> Public Dolezitost As DolezitostKontaktu
    <DisplayName("Priradený")> Public Priradeny As System.Uzivatel
    ''' <summary>
    ''' Reference to another object of the same Organizacia type.
    ''' </summary>
    Public Partner As Organizacia

    <DisplayName("Telefón")> Public Telefon As KomunikacneCislo
    Public Mobil As KomunikacneCislo
    Public Fax As KomunikacneCislo
    Public Mail As KomunikacneCislo
    <ShowInGrid(GlobalData.InGrid.Hidden), Size(15)> Public WebMeno As String
    <ShowInGrid(GlobalData.InGrid.Hidden), Size(10)> Public WebHeslo As String
    <DisplayName("Neplatný"), ShowInGrid(GlobalData.InGrid.Hidden)> Public Neplatny As Boolean
    <DisplayName("Zákaz aktivácie"), ShowInGrid(GlobalData.InGrid.Hidden)> Public ZakazanaAktivacia As Boolean
    ''' <summary>
    ''' Decodes Logo into a new Bitmap on each read. Without bytes it returns a fresh 1x1 bitmap, so
    ''' callers always get an object. The MemoryStream is left open because GDI+ reads from the
    ''' source stream for the bitmap's lifetime, and bytes that are not a valid image make the
    ''' Bitmap constructor throw.
    ''' </summary>
    Public ReadOnly Property LogoBMP As Bitmap
        Get
            If Me.Logo IsNot Nothing Then
                Dim ms As New IO.MemoryStream(Me.Logo)
                Return New Bitmap(ms)
            Else
                Return New Bitmap(1, 1)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same decoding as LogoBMP, applied to LogoIso1; the next property does the same for LogoIso2.
    ''' </summary>
    Public ReadOnly Property LogoBMP1 As Bitmap
        Get
            If Me.LogoIso1 IsNot Nothing Then
                Dim ms As New IO.MemoryStream(Me.LogoIso1)
                Return New Bitmap(ms)
            Else
                Return New Bitmap(1, 1)
            End If
        End Get
    End Property
    Public ReadOnly Property LogoBMP2 As Bitmap
        Get
            If Me.LogoIso2 IsNot Nothing Then
                Dim ms As New IO.MemoryStream(Me.LogoIso2)
                Return New Bitmap(ms)
            Else
                Return New Bitmap(1, 1)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Goes through SetPropertyValue, so the change is reported to XPO and bound editors, unlike
    ''' the plain public fields.
    ''' </summary>
    <ShowInGrid, Size(12), DisplayName("IČO")> Public Property ICO As String
        Get
            Return _iCO
        End Get
        Set(value As String)
            SetPropertyValue("ICO", _iCO, value)
        End Set
    End Property
    <DisplayName("Obrat ročný")> Public ObratRocny As Decimal
    <DisplayName("Pohľadávky po spl.")> Public PohladavkyPoSplatnosti As Decimal

    ''' <summary>
    ''' Stored in an unlimited-size column (Size -1) and loaded only when first read, through the
    ''' PoznamkaData container named in the Delayed attribute.
    ''' </summary>
    <DisplayName("Poznámka"), Delayed("PoznamkaData"), Size(-1)> Public Property Poznamka As String
        Get
            Return CStr(PoznamkaData.Value)
        End Get
        Set(value As String)
            PoznamkaData.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Must keep this name, because the Delayed attribute on Poznamka refers to it by string.
    ''' </summary>
    Private PoznamkaData As New DevExpress.Xpo.XPDelayedProperty
    <DisplayName("Pošt.adresa")> Public PostovaAdresa As Adresa
    <DisplayName("Fakt.adresa")> Public FakturacnaAdresa As Adresa
    <DisplayName("Hl.osoba"), ShowInGrid(GlobalData.InGrid.Hidden)> Public HlavnaOsoba As Osoba
    Public HlavnyUcet As BankovyUcet

#Region " Collections "
    ''' <summary>
    ''' Each collection comes from GetCollection using the property's own name and lists the objects
    ''' on the other end of the named association. Aggregated makes XPO treat them as parts of this
    ''' organization, so they are deleted together with it.
    ''' </summary>
    <Association("Kontakt-Opravnenie", GetType(Opravnenie)), Aggregated> Public ReadOnly Property Opravnenia As XPCollectionSun
        Get
            Return Me.GetCollection("Opravnenia")
        End Get
    End Property

    <Association("Kontakt-Projekty", GetType(Projekt)), Aggregated> Public ReadOnly Property Projekty As XPCollectionSun
        Get
            Return Me.GetCollection("Projekty")
        End Get
    End Property
    <Association("Kontakt-Uloha", GetType(Uloha)), Aggregated> Public ReadOnly Property Ulohy As XPCollectionSun
        Get
            Return Me.GetCollection("Ulohy")
        End Get
    End Property
    <Aggregated, Association("Organizacia-Aktivita", GetType(Aktivita))> Public ReadOnly Property Aktivity As XPCollectionSun
        Get
            Return Me.GetCollection("Aktivity")
        End Get
    End Property
    ''' <summary>
    ''' A public field, so XPO stores it. When it is True, OnSaving generates z_r1 for an
    ''' organization that has none.
    ''' </summary>
    Public AktualizujDodod As Boolean

    <Association("Kontakt-Prilohy", GetType(Priloha)), Aggregated> Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return Me.GetCollection("Prilohy")
        End Get
    End Property

    <Association("Kontakt-Poznamka", GetType(Poznamka)), Aggregated> Public ReadOnly Property Poznamky As XPCollectionSun
        Get
            Return Me.GetCollection("Poznamky")
        End Get
    End Property
    <Association("Kontakt-Osoby", GetType(Osoba)), Aggregated> Public ReadOnly Property Osoby As XPCollectionSun
        Get
            Return Me.GetCollection("Osoby")
        End Get
    End Property
    <Association("Kontakt-ESW", GetType(EvidovanySW)), Aggregated> Public ReadOnly Property Programy As XPCollectionSun
        Get
            Return Me.GetCollection("Programy")
        End Get
    End Property
    <Association("Kontakt-Produkt", GetType(Produkt)), Aggregated> Public ReadOnly Property Produkty As XPCollectionSun
        Get
            Return Me.GetCollection("Produkty")
        End Get
    End Property
    <Association("Kontakt-Komunikacia", GetType(KomunikacneCislo)), Aggregated> Public ReadOnly Property KomunikacnyZoznam As XPCollectionSun
        Get
            Return Me.GetCollection("KomunikacnyZoznam")
        End Get
    End Property
    <Association("Kontakt-Adresa", GetType(Adresa)), Aggregated> Public ReadOnly Property Adresy As XPCollectionSun
        Get
            Return Me.GetCollection("Adresy")
        End Get
    End Property
    <Association("Kontakt-Prevadzka", GetType(Prevadzka)), Aggregated>
    Public ReadOnly Property Prevadzky As XPCollectionSun
        Get
            Return Me.GetCollection("Prevadzky")
        End Get
    End Property
    ''' <summary>
    ''' This list and AktivovaneOrg both hold ESW.Aktivacia objects, but through different
    ''' association names, so the two lists are matched by name and not by type.
    ''' </summary>
    <Aggregated, Association("Org-Aktivacie", GetType(ESW.Aktivacia))> Public ReadOnly Property Aktivacie As XPCollectionSun
        Get
            Return Me.GetCollection("Aktivacie")
        End Get
    End Property
    <Association("Deal-Aktivacie", GetType(ESW.Aktivacia)), Aggregated> Public ReadOnly Property AktivovaneOrg As XPCollectionSun
        Get
            Return Me.GetCollection("AktivovaneOrg")
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The checks run before the base save and stop it by throwing ChangeForbidden. Each query
    ''' counts other organizations that share the value, excluding this one by Oid. For example, if
    ''' an existing organization has the same z_r1 as the one being saved, the count is 1 and the
    ''' save is rejected.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        Dim dupl As XPCollectionSun
        ' Generation happens first, so the new code is included in the z_r1 uniqueness check
        ' below.
        If AktualizujDodod AndAlso String.IsNullOrEmpty(Me.z_r1) Then
            Me.z_r1 = GlobalData.GetUniqueCode()
        End If
        ' An empty z_r1 skips the check, so any number of organizations may have no z_r1.
        If Not String.IsNullOrEmpty(Me.z_r1) And Not IsDeleted Then
            dupl = New XPCollectionSun(New UnitOfWorkSun, GetType(Organizacia), CriteriaOperator.Parse("[Oid] <> ?  AND [z_r1] = ?", Me.Oid, Me.z_r1))
            If dupl.Count <> 0 Then
                Throw New ChangeForbidden(Me.This, "Duplicitný údaj Z_R1!")
            End If
            dupl = Nothing
        End If
        ' IdOrganizacie uniqueness is checked only while GlobalData.ObneDorDat is False. Deleted
        ' objects skip both checks.
        If Not GlobalData.ObneDorDat And Not IsDeleted Then
            ' The empty string counts as a value here: with the default IdOrganizacie of "", any
            ' other organization still holding "" blocks the save.
            Using duplId As New XPCollectionSun(New UnitOfWorkSun, GetType(Organizacia), CriteriaOperator.Parse("[Oid] <> ?  AND [IdOrganizacie] = ?", Me.Oid, Me.IdOrganizacie))
                If duplId.Count <> 0 Then
                    Throw New ChangeForbidden(Me.This, "Duplicitný údaj IdOrganizacie!")
                End If
            End Using
        End If
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Runs the base handling first, then passes the saved object to GlobalData.TryExportDodod on
    ''' every save.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        GlobalData.TryExportDodod(Me.This)
    End Sub

    ''' <summary>
    ''' Returns the trimmed IdOrganizacie, a comma and Nazov; for IdOrganizacie " 0042 " and Nazov
    ''' "Alfa" the result is "0042, Alfa". A fresh object with both values as empty strings gives ",
    ''' ", and only an IdOrganizacie of Nothing gives an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            If Not IdOrganizacie Is Nothing Then
                Return IdOrganizacie.Trim & ", " & Nazov
            End If
            Return ""
        End Get
    End Property
    <ShowInGrid(GlobalData.InGrid.Hidden)> Public Property Web As String
        Get
            Return _web
        End Get
        Set(value As String)
            SetPropertyValue("Web", _web, value)
        End Set
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)> Public Property Oasis As Boolean
        Get
            Return _oasis
        End Get
        Set(value As Boolean)
            SetPropertyValue("Oasis", _oasis, value)
        End Set
    End Property
    Private _web As String
    ''' <summary>
    ''' Only emptiness is tested here: an empty IdOrganizacie is reported as critical and an empty
    ''' ICO as a warning. Duplicates surface only when OnSaving throws.
    ''' </summary>
    Protected Overrides Sub GetPropertyError(propertyName As String, info As ErrorInfo)
        Select Case propertyName
            Case "IdOrganizacie"
                If String.IsNullOrEmpty(Me.IdOrganizacie) Then
                    Me.SetErrorInfo(info, "IdOrganizacie musí byť zadané a nesmie byť duplicitné", ErrorType.Critical)
                End If
            Case "ICO"
                If String.IsNullOrEmpty(Me.ICO) Then
                    Me.SetErrorInfo(info, "IČO by malo byť zadané", ErrorType.Warning)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Builds a new collection on each read by querying, in the same Session, the MailZoznam
    ''' objects whose Organizacia is this one. It is not an association collection.
    ''' </summary>
    Public ReadOnly Property Mailingy As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(MailZoznam), CriteriaOperator.Parse("Organizacia = ?", Me))
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Not stored; it lives only on the in-memory object.
    ''' </summary>
    <NonPersistent> Public NeaktualizovatDodod As Boolean = False
End Class

''' <summary>
''' Bank account record tied to an Organizacia through the Kontakt-BankovyUcet association.
''' </summary>
Public Class BankovyUcet
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Association("Kontakt-BankovyUcet")> Public Kontakt As Organizacia
    Public b As String
    Public KodBanky As String
    Public Banka As String
    Public IBAN As String
#End Region
End Class

''' <summary>
''' One of three lookup classes with the same shape: a Guid key and a name of up to 50 characters
''' shown in grids.
''' </summary>
Public Class KategoriaKontaktu1
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Size(50), DisplayName("Názov"), ShowInGrid(GlobalData.InGrid.Visible)> Public Nazov As String
#End Region
End Class

Public Class KategoriaKontaktu2
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Size(50), DisplayName("Názov"), ShowInGrid(GlobalData.InGrid.Visible)> Public Nazov As String
#End Region
End Class

Public Class KategoriaKontaktu3
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid(GlobalData.InGrid.Visible), DisplayName("Názov"), Size(50)> Public Nazov As String
#End Region
End Class

''' <summary>
''' Lookup entity whose single text value is also its LogString; StavKontaktu, DolezitostKontaktu
''' and TypOrganizacie follow the same pattern.
''' </summary>
Public Class ZdrojKontaktu
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid, Size(50)> Public Zdroj As String
#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Zdroj
        End Get
    End Property
End Class

Public Class StavKontaktu
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <DevExpress.Xpo.Size(50), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Stav As String
#End Region

    ''' <summary>
    ''' Only forwards to the base, so new StavKontaktu objects get no defaults here.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Stav
        End Get
    End Property
End Class

Public Class DolezitostKontaktu
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid, DevExpress.Xpo.Size(50), DisplayName("Dôležitosť")> Public Dolezitost As String
#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Dolezitost
        End Get
    End Property
End Class

Public Class TypOrganizacie
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

#End Region

#Region " Data "
    <Key(AutoGenerate:=True)> Public Oid As Guid
    ''' <summary>
    ''' Limited to 20 characters, unlike the 50 allowed for the other lookup texts.
    ''' </summary>
    <Size(20), ShowInGrid(GlobalData.InGrid.Visible)> Public Typ As String
#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Typ
        End Get
    End Property
End Class
End Namespace
