' Describes one in-memory summary row: a RowType2 row kind, an eTypKoeficientu coefficient kind,
' an Integer Triedenie, a text Popis and four Decimal values. The class is marked NonPersistent
' for XPO and needs a UnitOfWorkSun to be constructed. Each setter goes through SetPropertyValue,
' and both enums are nested inside the class.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
<NonPersistent>
Public Class tVyrobaKatalogSumar
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' RowType defaults to RowType2.Nedefinovany (0) until a caller assigns it; TypKoeficientu
    ''' likewise starts at eTypKoeficientu.Nedefinovany.
    ''' </summary>
    Private _typRiadku As RowType2
    Public Property RowType() As RowType2
        Get
            Return _typRiadku
        End Get
        Set(ByVal value As RowType2)
            SetPropertyValue("RowType", _typRiadku, value)
        End Set
    End Property

    Private _typKoeficientu As eTypKoeficientu
    Public Property TypKoeficientu() As eTypKoeficientu
        Get
            Return _typKoeficientu
        End Get
        Set(ByVal value As eTypKoeficientu)
            SetPropertyValue("TypKoeficientu", _typKoeficientu, value)
        End Set
    End Property

    Private _triedenie As Integer
    Public Property Triedenie() As Integer
        Get
            Return _triedenie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Triedenie", _triedenie, value)
        End Set
    End Property


    Private _popis As String
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    Private _koeficient As Decimal
    ''' <summary>
    ''' Koeficient, Vysledok, Optimalne and Ulozene are independent fields. No setter computes one
    ''' from another, so any relation between them is kept by the code that fills the row.
    ''' </summary>
    Public Property Koeficient() As Decimal
        Get
            Return _koeficient
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Koeficient", _koeficient, value)
        End Set
    End Property

    Private _vysledok As Decimal
    Public Property Vysledok() As Decimal
        Get
            Return _vysledok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vysledok", _vysledok, value)
        End Set
    End Property

    Private _optimalne As Decimal
    Public Property Optimalne() As Decimal
        Get
            Return _optimalne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Optimalne", _optimalne, value)
        End Set
    End Property

    Private _ulozene As Decimal
    Public Property Ulozene() As Decimal
        Get
            Return _ulozene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Ulozene", _ulozene, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Members take the implicit values 0 to 3 in declaration order, with Nedefinovany as 0.
    ''' </summary>
    Public Enum RowType2
        Nedefinovany
        Normalny
        Koeficient
        Sumarny
    End Enum

    Public Enum eTypKoeficientu
        Nedefinovany
        Normalny
        Optimal
        Selling
        Average
        Marza
        ' g002e: 002's uPanelKatalogVyrobaSumar: material and labour rows (no coefficient; "Normalny"), the overhead
        ' coefficient rows OPN (other direct costs), VR (production overhead), SR (administrative overhead)
        Material = Normalny
        ''' <summary>
        ''' Material is set equal to Normalny (1), so the members after it count on from there:
        ''' OstatnyPriamyNaklad is 2, VyrobnaRezia 3 and SpravnaRezia 4. These are the same
        ''' underlying values as Optimal, Selling and Average, so a comparison or Select Case on the
        ''' value cannot tell those pairs apart.
        ''' </summary>
        OstatnyPriamyNaklad
        VyrobnaRezia
        SpravnaRezia
    End Enum

End Class
End Namespace
