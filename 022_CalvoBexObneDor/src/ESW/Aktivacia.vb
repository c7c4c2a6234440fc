' Persistent record of one activation. It stores the owning organisation, a second organisation
' shown as the activator, the system user, the date and reason, and identifiers, a key, a LAN
' count, type and origin codes, an application, a hash, a module list, an IP address and a
' confirmation state. The organisation appears through two separate associations, so one
' Organizacia can hold the activations it owns and, independently, the activations attributed to
' it as activator. Backing fields are declared together at the top, and every setter writes
' through SetPropertyValue under its own property name.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace ESW

    Public Class Aktivacia
        Inherits XPObjectObneDor

        Private _Oid As Guid
        Private _Organizacia As CRM.Organizacia
        Private _AktivovalOrg As CRM.Organizacia
        Private _DatumAktivacie As DateTime
        Private _AktivovalUzivatel As System.Uzivatel
        Private _DovodAktivacie As String
        Private _ID As String
        Private _Kluc As String
        Private _LAN As Integer
        Private _Typ As String
        Private _Odkial As String
        Private _DiskFirma As String
        Private _Aplikacia As String
        Private _Hash As String
        Private _Moduly As String
        Private _IPAdresa As String
        Private _Potvrdenie As PotvrdenieAktivacie
#Region "Properties"
        ''' <summary>
        ''' Key(True) has XPO generate the Guid on first save. Overloads hides the base class's Oid.
        ''' </summary>
        <Key(True)> _
        Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the many side of "Org-Aktivacie". The matching collection on the organisation
        ''' must use the same association name.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden), Association("Org-Aktivacie")> _
        Public Property Organizacia() As CRM.Organizacia
            Get
                Return _Organizacia
            End Get
            Set(ByVal value As CRM.Organizacia)
                SetPropertyValue("Organizacia", _Organizacia, value)
            End Set
        End Property

        ''' <summary>
        ''' A second, independent association, "Deal-Aktivacie", to the same class, shown under the
        ''' caption WebAktivoval. It can point to a different organisation than Organizacia, and
        ''' nothing here requires it to be set.
        ''' </summary>
        <DisplayName("WebAktivoval"), Association("Deal-Aktivacie"), ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property AktivovalOrg() As CRM.Organizacia
            Get
                Return _AktivovalOrg
            End Get
            Set(ByVal value As CRM.Organizacia)
                SetPropertyValue("AktivovalOrg", _AktivovalOrg, value)
            End Set
        End Property

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property DatumAktivacie() As DateTime
            Get
                Return _DatumAktivacie
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DatumAktivacie", _DatumAktivacie, value)
            End Set
        End Property

        ''' <summary>
        ''' A plain reference with no association, so the user object keeps no collection of these
        ''' records.
        ''' </summary>
        <DisplayName("AktUžívateľ")> _
        Public Property AktivovalUzivatel() As System.Uzivatel
            Get
                Return _AktivovalUzivatel
            End Get
            Set(ByVal value As System.Uzivatel)
                SetPropertyValue("AktivovalUzivatel", _AktivovalUzivatel, value)
            End Set
        End Property

        <Size(50), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property DovodAktivacie() As String
            Get
                Return _DovodAktivacie
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DovodAktivacie", _DovodAktivacie, value)
            End Set
        End Property

        ''' <summary>
        ''' The Size attributes on these string properties fix the column lengths, for example 23
        ''' characters for ID and 6 for Kluc. Stored values must fit within them.
        ''' </summary>
        <Size(23), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property ID() As String
            Get
                Return _ID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ID", _ID, value)
            End Set
        End Property

        <Size(6), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Kluc() As String
            Get
                Return _Kluc
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Kluc", _Kluc, value)
            End Set
        End Property

        ''' <summary>
        ''' An integer count. Nothing here enforces a lower bound, so zero or negative values are
        ''' stored as given.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property LAN() As Integer
            Get
                Return _LAN
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LAN", _LAN, value)
            End Set
        End Property

        ''' <summary>
        ''' A two-character code. Its values are not checked here, and the same holds for the
        ''' three-character Odkial below.
        ''' </summary>
        <Size(2), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Typ() As String
            Get
                Return _Typ
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Typ", _Typ, value)
            End Set
        End Property

        <Size(3), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Odkial() As String
            Get
                Return _Odkial
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Odkial", _Odkial, value)
            End Set
        End Property

        <Size(4), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property DiskFirma() As String
            Get
                Return _DiskFirma
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DiskFirma", _DiskFirma, value)
            End Set
        End Property

        <Size(12), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Aplikacia() As String
            Get
                Return _Aplikacia
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Aplikacia", _Aplikacia, value)
            End Set
        End Property

        <Size(32), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Hash() As String
            Get
                Return _Hash
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Hash", _Hash, value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other strings, this one has unlimited length, so the module list has no fixed
        ''' cap.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), DisplayName("Moduly"), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Moduly() As String
            Get
                Return _Moduly
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Moduly", _Moduly, value)
            End Set
        End Property

        ''' <summary>
        ''' Fifteen characters is enough for the longest dotted IPv4 form but not for most IPv6
        ''' text.
        ''' </summary>
        <Size(15), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property IPAdresa() As String
            Get
                Return _IPAdresa
            End Get
            Set(ByVal value As String)
                SetPropertyValue("IPAdresa", _IPAdresa, value)
            End Set
        End Property

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Potvrdenie() As PotvrdenieAktivacie
            Get
                Return _Potvrdenie
            End Get
            Set(ByVal value As PotvrdenieAktivacie)
                SetPropertyValue("Potvrdenie", _Potvrdenie, value)
            End Set
        End Property

#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        ''' <summary>
        ''' VB's + on two strings treats Nothing as empty. So ID "A1" with Kluc "K12345" gives "A1,
        ''' K12345", and with Kluc set to Nothing it gives "A1, ".
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return ID + ", " + Kluc
            End Get
        End Property
#End Region

    End Class
End Namespace
