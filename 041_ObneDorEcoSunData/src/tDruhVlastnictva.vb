' Defines a persistent XPO code-list record for EcoSun. It holds a one-character code, a
' 30-character name, validity start and end dates, full and En-suffixed names, and an
' unlimited-length note. Every setter goes through SetPropertyValue so XPO tracks changes, and
' LogString reports the DruhVlastnictva text. The constructor accepts a Session but casts it to
' UnitOfWorkEcoSun.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Druh vlastníctva", "Druhy vlastníctva")>
Public Class tDruhVlastnictva : Inherits Data.XpoEcoSun

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        ' The cast throws InvalidCastException for any non-Nothing session that is not a
        ' UnitOfWorkEcoSun.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _druhVlastnictva As String

''' <summary>
''' Size(30) limits the stored name to 30 characters.
''' </summary>
<Size(30)>
<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DruhVlastnictva", "Druh vlastníctva")>
Public Property DruhVlastnictva As String
    Get
        Return _druhVlastnictva
    End Get
    Set(ByVal value As String)
        SetPropertyValue(Of String)(NameOf(DruhVlastnictva), _druhVlastnictva, value)
    End Set
End Property

    Private _druhVlastnictvaKod As String

''' <summary>
''' Size(1) keeps the code to a single character.
''' </summary>
<Size(1)>
<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DruhVlastnictvaKod", "Kód druhu vlastníctva")>
Public Property DruhVlastnictvaKod As String
    Get
        Return _druhVlastnictvaKod
    End Get
    Set(ByVal value As String)
        SetPropertyValue(Of String)(NameOf(DruhVlastnictvaKod), _druhVlastnictvaKod, value)
    End Set
End Property

    ''' <summary>
    ''' Date is a value type, so a record whose start date was never set holds Date.MinValue rather
    ''' than Nothing; the same applies to DVPlatiDO.
    ''' </summary>
    Private _dVplatiOD As date
    <DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DVPlatiOD", "DVPlatiOD")>
    Public Property DVPlatiOD As date
        Get
            Return _dVplatiOD
        End Get
        Set(ByVal value As date)
            ' The setter stores any date as given and does not compare it with DVPlatiDO.
            SetPropertyValue(Of Date)(NameOf(DVPlatiOD), _dVplatiOD, value)
        End Set
    End Property
    Private _dVplatiDO As date
    <DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DVPlatiDO", "DVPlatiDO")>
    Public Property DVPlatiDO As date
        Get
            Return _dVplatiDO
        End Get
        Set(ByVal value As date)
            SetPropertyValue(Of Date)(NameOf(DVPlatiDO), _dVplatiDO, value)
        End Set
    End Property
    Private _dVplnyNazov As String
    ''' <summary>
    ''' Strings without a Size attribute, like this one, get XPO's default string column length.
    ''' </summary>
    <DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DVPlnyNazov", "DVPlnyNazov")>
    Public Property DVPlnyNazov As String
        Get
            Return _dVplnyNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DVPlnyNazov), _dVplnyNazov, value)
        End Set
    End Property
    Private _dVplnyNazovEn As String
    <DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DVPlnyNazovEn", "DVPlnyNazovEn")>
    Public Property DVPlnyNazovEn As String
        Get
            Return _dVplnyNazovEn
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DVPlnyNazovEn), _dVplnyNazovEn, value)
        End Set
    End Property
    Private _druhVlastnictvaEn As String
    <DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DruhVlastnictvaEn", "DruhVlastnictvaEn")>
    Public Property DruhVlastnictvaEn As String
        Get
            Return _druhVlastnictvaEn
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DruhVlastnictvaEn), _druhVlastnictvaEn, value)
        End Set
    End Property
    Private _dVPoznamka As String
    ''' <summary>
    ''' The unlimited size maps the note to a text column with no length cap.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "DVPoznamka", "Poznamka")>
    Public Property DVPoznamka As String
        Get
            Return _dVPoznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DVPoznamka), _dVPoznamka, value)

        End Set
    End Property

<DXDisplayName(GetType(tDruhVlastnictva), "EcoSunDataRes", "LogString", "LogString")>
Public Overrides ReadOnly Property LogString As String
    Get
        ' Returns Nothing until DruhVlastnictva is set.
        Return DruhVlastnictva
    End Get
End Property
End Class
