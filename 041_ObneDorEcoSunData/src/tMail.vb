Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' A sent mail of the history that 014's GridMaily lists (opened from the main window and from the web-mail
''' settings). The mail itself is the file &lt;Oid&gt;.msg (Outlook) or &lt;Oid&gt;.eml (any other way) in the global
''' setting WebMailyHistoriaAdresar; the record keeps how it was sent. No part of the first commit declared
''' this class; it holds the members its callers use (r5d). MailyEcoSun records each mail it sends here while
''' the global setting WebMailyUlozitDoHistorie is on (s22d).
''' </summary>
<Aplikacia(eAplikaciaTyp.Mail)>
<NazovTabulky("Mail", "Maily")>
Public Class tMail
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    ''' <summary>The record in logs: its Oid, the name of its stored file.</summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Oid.ToString()
        End Get
    End Property

    Private _sposobOdoslania As eSposobOdoslania
    ''' <summary>How the mail was sent; it decides the extension of the stored file.</summary>
    Public Property SposobOdoslania As eSposobOdoslania
        Get
            Return _sposobOdoslania
        End Get
        Set(value As eSposobOdoslania)
            SetPropertyValue(NameOf(SposobOdoslania), _sposobOdoslania, value)
        End Set
    End Property

    ' When, what and to whom the mail was sent, and the organisation whose contact the first address is (s22d).
    Private _datum As DateTime
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    Private _predmet As String
    <Size(200)>
    Public Property Predmet As String
        Get
            Return _predmet
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Predmet), _predmet, value)
        End Set
    End Property

    Private _komu As String
    <Size(SizeAttribute.Unlimited)>
    Public Property Komu As String
        Get
            Return _komu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Komu), _komu, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

End Class
