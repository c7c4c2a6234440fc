' Defines a persistent XPO record, tied to one tDokladFS document, carrying two decimal amounts, a
' description, a document reference, a date, a flag and an unlimited text field. Every property
' writes through XPO's SetPropertyValue, so changes are tracked and raise change notifications.
' The constructor attaches a tONValidator built from the session's application data. Before a
' commit or delete, that validator refuses changes once the owning document is posted or locked
' for VAT.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Sklad)>
<NazovTabulky("Obstarávací náklad", "Obstarávacie náklady")>
Public Class tON
    Inherits XpoEcoSunRocna

    Private _polozkyPreON As String
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Private _dokladFS As tDokladFS
    Private _ON2 As Decimal
    Private _ON1 As Decimal
    Private _Popis As String
    Private _dokladON As String
    Private _datum As Date
    Private _zPoloziek As Boolean

    ''' <summary>
    ''' Registers a validator with the global registry first, then hands the returned instance to
    ''' InitValidator, so each new record is checked by the rules from tONValidator.Init.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim lNewVal As ValidatorBase
        lNewVal = ValidatorGlobal.PridajValidator(New tONValidator(session.AplikaciaData))
        MyBase.InitValidator(lNewVal)
    End Sub


    ''' <summary>
    ''' XPO pairs this reference with the other side of the association by the name "Doklad-ON", so
    ''' the name must match exactly on both ends.
    ''' </summary>
    <Association("Doklad-ON")>
    <DXDisplayName(GetType(tON), "EcoSunDataRes", "Doklad", "Doklad")>
    Public Property Doklad As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(value As tDokladFS)
            ' SetPropertyValue compares old and new values, stores the new one in the backing
            ' field and marks the object changed, so callers never write the field directly.
            SetPropertyValue(Of tDokladFS)("Doklad", _dokladFS, value)
        End Set
    End Property

    <DXDisplayName(GetType(tON), "EcoSunDataRes", "ON2", "ON2")>
    Public Property ON2 As Decimal
        Get
            Return _ON2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ON2", _ON2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tON), "EcoSunDataRes", "ON1", "ON1")>
    Public Property ON1 As Decimal
        Get
            Return _ON1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ON1", _ON1, value)
        End Set
    End Property

    ''' <summary>
    ''' Size limits the database column to 40 characters.
    ''' </summary>
    <Size(40)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tON), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Column limited to 30 characters.
    ''' </summary>
    <Size(30)>
    <DXDisplayName(GetType(tON), "EcoSunDataRes", "DokladON", "Doklad ON")>
    Public Property DokladON As String
        Get
            Return _dokladON
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DokladON", _dokladON, value)
        End Set
    End Property

    <DXDisplayName(GetType(tON), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tON), "EcoSunDataRes", "ZPoloziek", "Z položiek")>
    Public Property ZPoloziek As Boolean
        Get
            Return _zPoloziek
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZPoloziek", _zPoloziek, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps this to a large text column rather than a fixed-length string.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PolozkyPreON As String
        Get
            Return _polozkyPreON
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PolozkyPreON", _polozkyPreON, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing when Popis has never been set.
            Return Popis
        End Get
    End Property

End Class
