' Keeps an editable draft of the Bulkgate SMS gateway settings, separate from the loaded store, so
' the draft can be checked for changes and turned into new settings. The constructor loads the
' store and copies its values into the properties. ObnovPoUlozeni reloads from the saved global
' record. JePre binds the draft to the application data instance and environment Oid captured at
' construction.
Option Compare Text
Option Strict On

Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

''' <summary>
'''     Pracovná kópia konfigurácie systémovej SMS bránky Bulkgate.
''' </summary>
''' <remarks>
'''     Drží návrh dialógu nastavení oddelene od načítaného uloženia. Token sa
'''     plní iba nanovo, aby nevznikali falošné zmeny z posielania maskovanej hodnoty.
''' </remarks>
Friend NotInheritable Class SmsBulkGateNavrh
    Implements INotifyPropertyChanged

    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly OidProstredia As Guid
    Private Ulozisko As SmsBulkGateUlozisko

    Public Property Povolene As Boolean
    Public Property IdAplikacie As String
    Public Property NovyToken As String
    Public Property IdProfilu As String

#Disable Warning IDE0052 ' Odstrániť nepoužité súkromné členy
    Public Event PropertyChanged As PropertyChangedEventHandler _
        Implements INotifyPropertyChanged.PropertyChanged
#Enable Warning IDE0052 ' Odstrániť nepoužité súkromné členy

    Friend ReadOnly Property PovodneHodnoty As SmsBulkGateNastavenia
        Get
            Return Ulozisko.Hodnoty
        End Get
    End Property

    Friend ReadOnly Property Zmeneny As Boolean
        Get
            Dim lHodnoty = PovodneHodnoty
            ' Both sides are normalised before comparing: stored IDs of zero or less become empty
            ' text, and draft text is trimmed. So " 15 " against a stored 15 counts as unchanged,
            ' and so does an empty field against 0.
            Return Povolene <> lHodnoty.Povolene OrElse
                   If(Me.IdAplikacie, String.Empty).Trim <> TextId(lHodnoty.IdAplikacie) OrElse
                   If(Me.IdProfilu, String.Empty).Trim <>
                                    TextId(lHodnoty.IdProfilu.GetValueOrDefault) OrElse
                   Not String.IsNullOrWhiteSpace(Me.NovyToken)
        End Get
    End Property

    Friend Sub New(pADE As AplikaciaDataEcosun)
        Me.ADE = pADE
        OidProstredia = pADE.AktualneSDatoveProstredie.Oid
        Ulozisko = SmsBulkGateUlozisko.Nacitaj(pADE)
        NacitajHodnoty()
    End Sub

    ''' <summary>
    ''' A draft becomes stale once the same instance switches to another environment.
    ''' </summary>
    Friend Function JePre(pADE As AplikaciaDataEcosun) As Boolean
        Return ReferenceEquals(ADE, pADE) AndAlso
               pADE.AktualneSDatoveProstredie.Oid = OidProstredia
    End Function

    Friend Function VytvorNastavenie() As SmsBulkGateNastavenia
        Dim lIdAplikacie = KladneId(Me.IdAplikacie, "ID aplikácie")
        Dim lIdProfilu = KladneId(Me.IdProfilu, "ID profilu odosielateľa")
        ' Empty fields give 0. An empty profile becomes Nothing, while an empty application ID is
        ' passed as 0. Invalid text throws before Zmen runs.
        Return PovodneHodnoty.Zmen(Povolene, lIdAplikacie, Me.NovyToken, If(lIdProfilu <= 0, CType(Nothing, Integer?), lIdProfilu))
    End Function

    Friend Sub ObnovPoUlozeni(pGlobalne As tNastaveniaEcoSunGlobal)
        Ulozisko = SmsBulkGateUlozisko.ZoZaznamu(pGlobalne)
        NacitajHodnoty()
        ' An empty name signals that every property changed, because NacitajHodnoty sets the
        ' properties without raising events.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(String.Empty))
    End Sub

    Private Sub NacitajHodnoty()
        Dim lHodnoty = PovodneHodnoty
        Me.Povolene = lHodnoty.Povolene
        Me.IdAplikacie = TextId(lHodnoty.IdAplikacie)
        Me.IdProfilu = TextId(lHodnoty.IdProfilu.GetValueOrDefault)
        ' Always reset, so any non-blank token entered later counts as a change in Zmeneny.
        Me.NovyToken = String.Empty
    End Sub

    Private Shared Function TextId(pId As Integer) As String
        Return If(pId > 0, pId.ToString(System.Globalization.CultureInfo.InvariantCulture), String.Empty)
    End Function

    Private Shared Function KladneId(pText As String, pPopis As String) As Integer
        Dim lText = If(pText, String.Empty).Trim
        If lText.Length = 0 Then Return 0
        Dim lId As Integer
        ' NumberStyles.None rejects signs and separators, so "-5" and "1,000" throw. "0" parses
        ' but fails the positive check.
        If Not Integer.TryParse(lText, System.Globalization.NumberStyles.None, System.Globalization.CultureInfo.InvariantCulture, lId) OrElse
           lId <= 0 Then
            Throw New ArgumentException(String.Format("{0} musí byť kladné celé číslo.", pPopis))
        End If
        Return lId
    End Function
End Class
