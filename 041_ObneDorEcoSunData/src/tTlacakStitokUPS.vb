' Holds the data for one UPS parcel label: the delivery document, the parcel's position and count,
' the sender's own organization details, the recipient's details and two sender identifiers.
' Nothing here loads values; a caller fills the properties, and each setter goes through
' SetPropertyValue so XPO change notification runs. The object is non-persistent and exists only
' to feed the label printout. Only IdOdosielatel and JeZahranicna compute anything: the recipient
' country in OrgStat decides which of the two sender identifiers goes on the label.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Exceptions

<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.IneCiselniky)>
<Aplikacia(eAplikaciaTyp.Minimum)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pracovná tabuľka pre tlač UPS štítku", "Pracovná tabuľka pre tlač UPS štítkov")>
<NonPersistent>
Public Class tTlacakStitokUPS
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Delivery document the label is printed for; a caller fills the address fields below, as
    ''' nothing here reads from it.
    ''' </summary>
    Private _doklad As tDokladVE
    <DXDisplayName(GetType(tTlacakStitokUPS), "EcoSunDataRes", "Doklad", "Doklad")>
    Public Property Doklad As tDokladVE
        Get
            Return _doklad
        End Get
        Set(ByVal value As tDokladVE)
            SetPropertyValue(NameOf(Doklad), _doklad, value)
        End Set
    End Property

    ''' <summary>
    ''' With BalikPocet below, gives the parcel's place in the shipment.
    ''' </summary>
    Private _balikPoradie As Integer
    Public Property BalikPoradie As Integer
        Get
            Return _balikPoradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(BalikPoradie), _balikPoradie, value)
        End Set
    End Property

    Private _balikPocet As Integer
    Public Property BalikPocet As Integer
        Get
            Return _balikPocet
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(BalikPocet), _balikPocet, value)
        End Set
    End Property

    ''' <summary>
    ''' The VlastOrg fields carry the sender, the user's own organization, each as a separate
    ''' printable string.
    ''' </summary>
    Dim _vlastOrgNazov As String
    Public Property VlastOrgNazov() As String
        Get
            Return _vlastOrgNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgNazov), _vlastOrgNazov, value)
        End Set
    End Property

    Dim _vlastOrgUlicaPlusCislo As String
    Public Property VlastOrgUlicaPlusCislo() As String
        Get
            Return _vlastOrgUlicaPlusCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgUlicaPlusCislo), _vlastOrgUlicaPlusCislo, value)
        End Set
    End Property

    Dim _vlastOrgMesto As String
    Public Property VlastOrgMesto() As String
        Get
            Return _vlastOrgMesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgMesto), _vlastOrgMesto, value)
        End Set
    End Property

    Dim _vlastOrgPSC As String
    Public Property VlastOrgPSC() As String
        Get
            Return _vlastOrgPSC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgPSC), _vlastOrgPSC, value)
        End Set
    End Property

    Dim _vlastOrgMail As String
    Public Property VlastOrgMail() As String
        Get
            Return _vlastOrgMail
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgMail), _vlastOrgMail, value)
        End Set
    End Property

    Dim _vlastOrgTelefon As String
    Public Property VlastOrgTelefon() As String
        Get
            Return _vlastOrgTelefon
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgTelefon), _vlastOrgTelefon, value)
        End Set
    End Property

    Dim _vlastOrgStat As String
    Public Property VlastOrgStat() As String
        Get
            Return _vlastOrgStat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VlastOrgStat), _vlastOrgStat, value)
        End Set
    End Property


    ''' <summary>
    ''' The Org fields carry the recipient; OrgStat also decides whether the shipment counts as
    ''' foreign.
    ''' </summary>
    Dim _orgNazov As String
    Public Property OrgNazov() As String
        Get
            Return _orgNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgNazov), _orgNazov, value)
        End Set
    End Property

    Dim _orgUlicaPlusCislo As String
    Public Property OrgUlicaPlusCislo() As String
        Get
            Return _orgUlicaPlusCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgUlicaPlusCislo), _orgUlicaPlusCislo, value)
        End Set
    End Property

    Dim _orgMesto As String
    Public Property OrgMesto() As String
        Get
            Return _orgMesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgMesto), _orgMesto, value)
        End Set
    End Property

    Dim _orgPSC As String
    Public Property OrgPSC() As String
        Get
            Return _orgPSC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgPSC), _orgPSC, value)
        End Set
    End Property

    Dim _orgMail As String
    Public Property OrgMail() As String
        Get
            Return _orgMail
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgMail), _orgMail, value)
        End Set
    End Property

    Dim _orgTelefon As String
    Public Property OrgTelefon() As String
        Get
            Return _orgTelefon
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgTelefon), _orgTelefon, value)
        End Set
    End Property

    Dim _orgStat As String
    Public Property OrgStat() As String
        Get
            Return _orgStat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OrgStat), _orgStat, value)
        End Set
    End Property

    ''' <summary>
    ''' Sender identifier used when the recipient is domestic.
    ''' </summary>
    Dim _idOdosielatelSk As String
    Public Property IdOdosielatelSk() As String
        Get
            Return _idOdosielatelSk
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(IdOdosielatelSk), _idOdosielatelSk, value)
        End Set
    End Property

    ''' <summary>
    ''' Sender identifier used when the recipient country is anything other than SK.
    ''' </summary>
    Dim _idOdosielatelZah As String
    Public Property IdOdosielatelZah() As String
        Get
            Return _idOdosielatelZah
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(IdOdosielatelZah), _idOdosielatelZah, value)
        End Set
    End Property

    ''' <summary>
    ''' For OrgStat "CZ" this returns IdOdosielatelZah; for "SK" or an empty country it returns
    ''' IdOdosielatelSk.
    ''' </summary>
    Public ReadOnly Property IdOdosielatel As String
        Get
            Return If(JeZahranicna, IdOdosielatelZah, IdOdosielatelSk)
        End Get
    End Property

    ''' <summary>
    ''' Trim and upper-casing make " sk " count as domestic. When the condition fails, the function
    ''' ends without a Return and yields the Boolean default False, so a missing country counts as
    ''' domestic.
    ''' </summary>
    Public ReadOnly Property JeZahranicna As Boolean
        Get
            If String.IsNullOrEmpty(OrgStat) = False AndAlso
                OrgStat.Trim().ToUpper() <> "SK" Then Return True
        End Get
    End Property

    ''' <summary>
    ''' An empty string is returned, so log entries carry no text from this label object.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
