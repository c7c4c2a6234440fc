' Persistent record of an email stored in the application, with its entry id, an Oidecko text, the
' inserting user, a date and an assembly/type name text. Every setter stores through
' SetPropertyValue under the property's own name, and LogString is always empty.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' uchováva informácie o uloženom emaily do aplikcie
''' </summary>
''' 
<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.Kancelarsky)>
<Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.CiselnikNemenny)>
<NazovTabulkyAttribute("EmailOutlook", "EmailOutlook")>
Public Class tEmailOutlook
    Inherits XpoEcoSun

    Private _entryID As String
    Private _asembliNameType As String
    Private _datum As DateTime
    Private _oIDECKO As String

    ''' <summary>
    ''' Shared fields hold one Type per process, common to all instances; NonPersistent keeps them
    ''' out of the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


    Private _UzivatelID As Fw.Data.tUzivatel                                                                                                  ' Uzivatel vytvoril line 

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun, or the cast throws InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Public Property EntryID As String
        Get
            Return _entryID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("EntryID", _entryID, value)
        End Set
    End Property
    Public Property Oidecko As String
        Get
            Return _oIDECKO
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Oidecko", _oIDECKO, value)
        End Set
    End Property

    Public Property UzivatelID() As Fw.Data.tUzivatel                                                                                          ' Uzivatel ktory vloozil line 
        Get
            Return _UzivatelID
        End Get
        Set(ByVal value As Fw.Data.tUzivatel)
            SetPropertyValue(Of Fw.Data.tUzivatel)("UzivatelID", _UzivatelID, value)
        End Set
    End Property

    ''' <summary>
    ''' Until assigned, Datum holds DateTime.MinValue, the default value of the structure.
    ''' </summary>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("Datum", _datum, value)
        End Set
    End Property


    Public Property AsembliNameType As String
        Get
            Return _asembliNameType
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("AsembliNameType", _asembliNameType, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get

            Return String.Empty
        End Get
    End Property
End Class
