' Persistent XPO record, mapped to the EcoSun table NastaveniaPamUzivatel, that stores a user, an
' allowed tHS and the FilterZiadankyAktRok flag. Each setter goes through SetPropertyValue so XPO
' change tracking sees the new value. All three properties are marked Nekopirovat.
Imports System.ComponentModel
Imports DevExpress.Xpo

''' <exclude />
'''<summary>Pamatuje si posledne pouzivatelske nastavenia filtra</summary>
<Fw.Data.AplikaciaAttribute(Fw.Base.eAplikaciaTyp.EcoSun), _
 Fw.Data.TypTabulkyAttribute(Fw.Data.TypTabulkyAttribute.Ciselnik.Ano), _
 Fw.Data.NazovTabulkyAttribute("NastaveniaPamUzivatel", "NastaveniaPamUzivatel")>
Public Class tNastaveniaPamUzivatel
    Inherits XpoEcoSun

#Region "Konstruktor"

    Public Sub New(session As Session)
        ' The session is cast to UnitOfWorkEcoSun, so creating this object in any other session
        ' type throws an InvalidCastException.
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
    End Sub

#End Region

#Region "Public Properties"
    Private _uzivatel As Fw.Data.tUzivatelBase
    ''' <summary>
    ''' Indexed, so lookups by user can use a database index.
    ''' </summary>
    <Indexed, DXDisplayName(GetType(tNastaveniaPamUzivatel), "EcoSunDataRes", "Uzivatel", "Užívateľ"), Fw.Data.Nekopirovat>
    Public Property Uzivatel() As Fw.Data.tUzivatelBase
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As Fw.Data.tUzivatelBase)
            SetPropertyValue(Of Fw.Data.tUzivatelBase)("Uzivatel", _uzivatel, value)
        End Set
    End Property

    Private _hsUzivatel As tHS
    <DXDisplayName(GetType(tNastaveniaPamUzivatel), "EcoSunDataRes", "HsUzivatel", "Povolené HS"), Fw.Data.Nekopirovat>
    Public Property HsUzivatel() As tHS
        Get
            Return _hsUzivatel
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)("HsUzivatel", _hsUzivatel, value)
        End Set
    End Property

    Private _filterZiadankyAktRok As Boolean
    <DXDisplayName(GetType(tNastaveniaPamUzivatel), "EcoSunDataRes", "FilterZiadankyAktRok", "Filter žiadaniek za akt. rok"), Fw.Data.Nekopirovat>
    Public Property FilterZiadankyAktRok() As Boolean
        Get
            Return _filterZiadankyAktRok
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("FilterZiadankyAktRok", _filterZiadankyAktRok, value)
        End Set
    End Property

#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            ' LogString is always empty for this type.
            Return ""
        End Get
    End Property

End Class
