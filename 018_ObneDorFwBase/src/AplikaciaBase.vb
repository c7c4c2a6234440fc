Imports System.Globalization

''' <summary>
''' Settings the whole application shares, whichever data object is current: the application type
''' and the language of its texts.
''' </summary>
Public Class SpolocneAppBase
    Public Shared Property Typ As eAplikaciaTyp
    Public Shared Property SkratkaJazyka As eTypJazyka = eTypJazyka.SK
    ''' <summary>True while the logged-in user works on behalf of another user (substitution).</summary>
    Public Property Zastupovanie As Boolean
    ''' <summary>The data environment's own folder under the program's folder of data environments; empty for none.</summary>
    Public cestaDP As String = ""
    ''' <summary>Name and identification of the own organisation, written into error reports.</summary>
    Public Property VlastnaOrganizaciaInfo As String = String.Empty
    ''' <summary>Oid of the own organisation (set when the global settings load it; compared with organisations' Oid).</summary>
    Public Property OidVlastnaOrganizacia As Guid
    ''' <summary>What the main window shows in its title: the own organisation's name and the demo mode.</summary>
    Public oInfoHlavnehoOkna As New InfoHlavnehoOkna
End Class

''' <summary>
''' Base of the application's data object: the paths (Cesty), the years of the data environment
''' (ROTDict), the year/period/application it works in (ROT) and the look settings every window reads.
''' The last one created without the "bez" flag is the current one (AplikaciaBase.AplikaciaData).
''' </summary>
Partial Public Class AplikaciaBase
    Implements IDisposable

    ''' <summary>Focus colour of editors when the user has chosen none.</summary>
    Public Shared ReadOnly ColorDefFocus As Drawing.Color = Drawing.Color.FromArgb(255, 255, 192)
    Public Shared Property PouzitFarbuAktivnyPrvok As Boolean = True
    Public Shared Property FarbaFocusedControl As Drawing.Color = ColorDefFocus
    Public Shared Property ZobrazitKalkulacku As Boolean
    Public Shared Property StaryAutoFilterRow As Boolean
    ''' <summary>The application data object in use.</summary>
    Public Shared Property AplikaciaData As AplikaciaBase

    Public Property Cesty As Cesty
    Public Property ROTDict As ROTDict
    Public Property ROT As AppRokObdobieTyp
    Private ReadOnly _spolocneAppBase As New SpolocneAppBase()
    Public ReadOnly Property SpolocneAppBase As SpolocneAppBase
        Get
            Return _spolocneAppBase
        End Get
    End Property

    Public Sub New()
        Me.New(False)
    End Sub

    ''' <summary>With pBez set the object is a helper and does not become the current application data.</summary>
    Public Sub New(pBez As Boolean)
        Cesty = New Cesty(Me)
        ROTDict = New ROTDict()
        ' Until a year is chosen at log-in, the data stand on the current calendar year and month
        ' (settings and the audit log read ROT before that); it is one of the years known, so a new
        ' database gets its row and the first workspace finds it.
        ROT = New AppRokObdobieTyp With {.AppRok = New AppRok With {.Rok = Now.Year.ToString(), .RokuZaciatok = New Date(Now.Year, 1, 1), .RokuKoniec = New Date(Now.Year, 12, 31)}, .Obdobie = Now.Month}
        ROTDict.HlavneRoky.Add(ROT.AppRok.Rok, ROT.AppRok)
        If Not pBez Then AplikaciaData = Me
    End Sub

    ''' <summary>The culture of a language of the texts (pVerzia 1: with the country, e.g. sk-SK; else the neutral one).</summary>
    Public Shared Function GetSunCulture(pJazyk As eTypJazyka, pVerzia As Integer) As CultureInfo
        Dim nazov As String
        Select Case pJazyk
            Case eTypJazyka.EN : nazov = If(pVerzia = 1, "en-US", "en")
            Case eTypJazyka.CZ : nazov = If(pVerzia = 1, "cs-CZ", "cs")
            Case eTypJazyka.RU : nazov = If(pVerzia = 1, "ru-RU", "ru")
            Case eTypJazyka.DE : nazov = If(pVerzia = 1, "de-DE", "de")
            Case Else : nazov = If(pVerzia = 1, "sk-SK", "sk")
        End Select
        Return CultureInfo.GetCultureInfo(nazov)
    End Function

    Public Overridable Sub Dispose(disposing As Boolean)
        If disposing Then
            ROTDict?.Dispose()
            If AplikaciaData Is Me Then AplikaciaData = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>Switches the thread's culture to the language chosen (XX keeps the one in effect).</summary>
    Public Shared Sub ZapniCultureInfo(akyJazyk As eTypJazyka)
        Dim kultura As String
        Select Case akyJazyk
            Case eTypJazyka.SK : kultura = "sk-SK"
            Case eTypJazyka.EN : kultura = "en-US"
            Case eTypJazyka.CZ : kultura = "cs-CZ"
            Case eTypJazyka.RU : kultura = "ru-RU"
            Case eTypJazyka.DE : kultura = "de-DE"
            Case Else : Return
        End Select
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(kultura)
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(kultura)
    End Sub
End Class
