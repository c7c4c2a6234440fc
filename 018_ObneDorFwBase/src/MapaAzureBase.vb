' Builds DevExpress map markers for route points and ties each marker to a PrechodovyBod holding
' the point's location, route leg, times, stop length and distance. VratPushPin creates a
' MapPushpin whose Information is a PrechodovyBod that points back at the same pin.
' VratVlastnyPushPin creates a MapCustomElement and stores its PrechodovyBod in an attribute named
' "Information" instead. PushPinNastavID, VratPushPinID and PushPinHladatID read only
' MapPushpin.Information, so UI IDs can be set and found only on pins made by VratPushPin. The
' read-only *PushPin properties turn the stored values into text for the map popups.
Imports DevExpress.XtraMap

Public Class MapaAzureBase
    ''' <summary>
    ''' Data for one route point shown on the map; an instance rides on its map item, and the
    ''' properties below format its fields for display.
    ''' </summary>
    Public Class PrechodovyBod
        Public Oid As Guid                                      'ID zaznamu v DB, v pripade nacitaneho prechodu tiez vyplnene ID z parent objektu
        Public ID As Guid                                       'specificke ID na aktualnom UI
        Public Poradie As Integer                               'poradie daneho ID na aktualnom UI
        Public PushPin As DevExpress.XtraMap.MapPushpin         'prechodovy bod vykresleny na mape
        ''' <summary>
        ''' Location the marker was built from; both Core factories set it, and AdresaPushPin reads
        ''' its Address and DisplayName.
        ''' </summary>
        Public Poloha As LocationInformation
        'Leg: pokyny od predchadzajuceho bodu
        '-- -- -- -- --
        Public Leg As AzureRouteLeg                             'pokyn vypocitany na mape
        Public Adresa As String                                 'rucne zadana adresa namiesto adresu/GPS suradnic na mape
        '-- -- -- -- --
        Public CasTrasaZaciatok As Date                         'zaciatok trasy, zobrazene v Cas prichod popup okne na mape
        Public CasPrichod As Date                               'vypocitany cas prichodu
        Public CasOdchod As Date                                'zadany cas odchodu 
        '-- -- -- --
        Public Zastavka As Integer                              'dlzka zastavky v minutach
        '-- -- -- --
        Public Poznamka As String                               'poznamka k prechodu
        Public ZadanyManualne As Boolean                        'priznak, ktorym sa oznacuje, ze objekt bol zadany rucne
        Public Vzdialenost As Double                            'rozdiel vzdialenosti medzi bodmi

        ''' <summary>
        ''' Arrival time as HH:mm, followed by the number of whole elapsed days since
        ''' CasTrasaZaciatok when that is at least one.
        ''' </summary>
        Public ReadOnly Property CasPrichodPushPin() As String
            Get
                Dim Vysledok As String = String.Empty
                'ak hodnota nie je vypocitana, je DateTime.MinValue
                If CasPrichod = Nothing Then
                    Return Vysledok
                End If
                Vysledok = String.Format("{0:00}:{1:00}", CasPrichod.Hour, CasPrichod.Minute)
                ' Counts full 24-hour periods, not calendar days. Start Monday 08:00 and arrival
                ' Tuesday 09:15 gives 25.25 h, floor 1, so "09:15 (+1)". Arrival Tuesday 07:00
                ' gives 23 h, floor 0, so no suffix.
                Dim DniRozdiel As Double = Math.Floor((CasPrichod - CasTrasaZaciatok).TotalDays)
                If DniRozdiel >= 1 Then
                    'prechod je v dalsom dni ako je zaciatok trasy, pridame znazornenie rozdielu dni
                    Vysledok = String.Format("{0} (+{1})", Vysledok, DniRozdiel)
                End If
                Return Vysledok
            End Get
        End Property

        ''' <summary>
        ''' Same formatting as CasPrichodPushPin, applied to the departure time and measured from
        ''' the same route start.
        ''' </summary>
        Public ReadOnly Property CasOdchodPushPin() As String
            Get
                Dim Vysledok As String = String.Empty
                'ak hodnota nie je vypocitana, je DateTime.MinValue
                If CasOdchod = Nothing Then
                    Return Vysledok
                End If
                Vysledok = String.Format("{0:00}:{1:00}", CasOdchod.Hour, CasOdchod.Minute)
                Dim DniRozdiel As Double = Math.Floor((CasOdchod - CasTrasaZaciatok).TotalDays)
                If DniRozdiel >= 1 Then
                    'prechod je v dalsom dni ako je zaciatok trasy, pridame znazornenie rozdielu dni
                    Vysledok = String.Format("{0} (+{1})", Vysledok, DniRozdiel)
                End If
                Return Vysledok
            End Get
        End Property

        ''' <summary>
        ''' Order number read back from the pin's displayed Text, so that Text must hold an integer
        ''' once a pin is attached.
        ''' </summary>
        Public ReadOnly Property PoradiePushPin() As Integer
            Get
                Dim Vysledok As Integer = 0
                ' Markers from VratVlastnyPushPinCore never set PushPin, so their points always
                ' report 0 here.
                If PushPin Is Nothing Then
                    'objekt nie je vykresleny na mape
                    Return Vysledok
                End If
                Vysledok = CInt(DirectCast(PushPin, DevExpress.XtraMap.MapPointer).Text)
                Return Vysledok
            End Get
        End Property

        ''' <summary>
        ''' Address text with fallbacks: the map service's Locality and AddressLine, then the
        ''' manually entered Adresa, then the location's DisplayName, and finally an empty string.
        ''' </summary>
        Public ReadOnly Property AdresaPushPin() As String
            Get
                Dim Vysledok As String = String.Empty
                ' TryCast together with ?. leaves aa as Nothing when there is no location, no
                ' address, or an address that is not an AzureAddress, so the code moves on to the
                ' fallbacks without throwing.
                Dim aa As AzureAddress = TryCast(Poloha?.Address, AzureAddress)
                If aa IsNot Nothing Then
                    'adresa ziskana z mapovej sluzby
                    Vysledok = aa.Locality
                    If Not String.IsNullOrWhiteSpace(aa.AddressLine) Then
                        ' Locality "X" and AddressLine "Y" give "X, Y". With an empty Locality the
                        ' result is just "Y", with no leading comma.
                        Vysledok = If(String.IsNullOrWhiteSpace(Vysledok), aa.AddressLine, $"{Vysledok}, {aa.AddressLine}")
                    End If
                End If
                If String.IsNullOrWhiteSpace(Vysledok) Then
                    'ak adresa nie je k dispozicii, pouzije sa rucne zadana adresa
                    Vysledok = Me.Adresa
                End If
                If String.IsNullOrWhiteSpace(Vysledok) Then
                    'nakoniec sa pouzije zobrazovany nazov miesta
                    Vysledok = Poloha?.DisplayName
                End If
                Return If(Vysledok, String.Empty)
            End Get
        End Property

        ''' <summary>
        ''' Distance formatted with one decimal, for example 12.345 gives "12.3". A distance of
        ''' exactly 0 is shown as empty.
        ''' </summary>
        Public ReadOnly Property VzdialenostPushPin() As String
            Get
                'ak hodnota nebola vypocitana, je 0
                Dim Vysledok As String = String.Empty
                If Vzdialenost <> Nothing Then
                    Vysledok = String.Format("{0:0.0}", Vzdialenost)
                End If
                Return Vysledok
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Maps a pin colour to its bundled image. Default and Modra both give the blue image, and any
    ''' value not listed returns Nothing.
    ''' </summary>
    Public Shared Function VratPushPinObrazok(ByVal Farba As ePushPinFarba) As Image
        Select Case Farba
            Case ePushPinFarba.Default
                Return My.Resources.PushPin_modry
            Case ePushPinFarba.Fialova
                Return My.Resources.PushPin_fialovy
            Case ePushPinFarba.Cervena
                Return My.Resources.PushPin_cerveny
            Case ePushPinFarba.Modra
                Return My.Resources.PushPin_modry
            Case ePushPinFarba.Zelena
                Return My.Resources.PushPin_zeleny
            Case ePushPinFarba.Zlta
                Return My.Resources.PushPin_zlty
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Pin with one of the fixed coloured images from the resources.
    ''' </summary>
    Public Shared Function VratPushPin(ByVal Poloha As LocationInformation, ByVal Farba As ePushPinFarba) As MapPushpin
        Return VratPushPinCore(Poloha, VratPushPinObrazok(Farba))
    End Function

    ''' <summary>
    ''' Pin with a round icon of any colour, generated at size 25 by Graficke.VratKruhovuIkonu.
    ''' </summary>
    Public Shared Function VratPushPin(ByVal Poloha As LocationInformation, ByVal Farba As Color) As MapPushpin
        Return VratPushPinCore(Poloha, Graficke.VratKruhovuIkonu(Farba, 25))
    End Function

    ''' <summary>
    ''' Returns Nothing when there is no location. Otherwise the new pin and its PrechodovyBod
    ''' reference each other, and the ID is left empty until PushPinNastavID sets it.
    ''' </summary>
    Private Shared Function VratPushPinCore(ByVal Poloha As LocationInformation, ByVal Obrazok As Image) As MapPushpin
        If Poloha Is Nothing Then Return Nothing
        Dim T As New MapPushpin With {.Location = Poloha.Location,
                                      .ToolTipPattern = Poloha.DisplayName,
                                      .TextColor = Color.Black,
                                      .Image = Obrazok}
        T.Information = New PrechodovyBod With {.Poloha = Poloha,
                                                .PushPin = T}
        Return T
    End Function

    ''' <summary>
    ''' Custom element with the bundled organisation image. The other overloads differ only in how
    ''' the image is supplied or generated.
    ''' </summary>
    Public Shared Function VratVlastnyPushPin(ByVal Poloha As LocationInformation, ByVal Text As String, ByVal Tooltip As String) As MapCustomElement
        Return VratVlastnyPushPinCore(Poloha, Text, Tooltip, My.Resources.PushPin_organizacia)
    End Function

    Public Shared Function VratVlastnyPushPin(ByVal Poloha As LocationInformation, ByVal Text As String, ByVal Tooltip As String, ByVal Obrazok As Image) As MapCustomElement
        Return VratVlastnyPushPinCore(Poloha, Text, Tooltip, Obrazok)
    End Function

    Public Shared Function VratVlastnyPushPin(ByVal Poloha As LocationInformation, ByVal Text As String, ByVal Tooltip As String, ByVal Farba As Color) As MapCustomElement
        Return VratVlastnyPushPinCore(Poloha, Text, Tooltip, Graficke.VratKruhovuIkonu(Farba, 25))
    End Function

    Public Shared Function VratVlastnyPushPin(ByVal Poloha As LocationInformation, ByVal Text As String, ByVal Tooltip As String, ByVal Farba As Color, ByVal Cislo As Integer) As MapCustomElement
        ' Numbered round icon, drawn at size 30 rather than 25.
        Return VratVlastnyPushPinCore(Poloha, Text, Tooltip, Graficke.VratKruhovuIkonuCislo(Farba, 30, Cislo))
    End Function

    Public Shared Function VratVlastnyPushPin(ByVal Poloha As LocationInformation, ByVal Text As String, ByVal Tooltip As String, ByVal Farby As List(Of Color)) As MapCustomElement
        Return VratVlastnyPushPinCore(Poloha, Text, Tooltip, Graficke.VratKolacovuIkonu(Farby, 25))
    End Function

    ''' <summary>
    ''' Builds a MapCustomElement for a location and attaches a PrechodovyBod through Attributes
    ''' rather than an Information property. Its PushPin field stays Nothing, so the ID helpers in
    ''' this class never see it.
    ''' </summary>
    Private Shared Function VratVlastnyPushPinCore(ByVal Poloha As LocationInformation, ByVal Text As String, ByVal Tooltip As String, ByVal Obrazok As Image) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing
        Dim P As New MapCustomElement With {.Location = Poloha.Location,
                                            .Text = Text,
                                            .TextAlignment = CType(2, DevExpress.XtraMap.TextAlignment),
                                            .ToolTipPattern = If(ExtensionsString.IsEmpty(Tooltip), Poloha.DisplayName, Tooltip),
                                            .Image = Obrazok,
                                            .EnableHighlighting = DevExpress.Utils.DefaultBoolean.False}
        P.Attributes.Add(New MapItemAttribute With {.Name = "Information", .Value = New PrechodovyBod() With {.Poloha = Poloha}})
        Return P
    End Function

    ''' <summary>
    ''' Returns Guid.Empty when the pin is Nothing or carries no PrechodovyBod.
    ''' </summary>
    Public Shared Function VratPushPinID(ByVal PushPin As MapPushpin) As Guid
        If PushPin Is Nothing Then Return Nothing
        Dim Info As PrechodovyBod = TryCast(PushPin.Information, PrechodovyBod)
        If Info IsNot Nothing Then Return Info.ID
        Return Nothing
    End Function

    ''' <summary>
    ''' Silently does nothing for a missing pin or a pin without PrechodovyBod data.
    ''' </summary>
    Public Shared Sub PushPinNastavID(ByVal PushPin As MapPushpin, ByVal ID As Guid)
        If PushPin Is Nothing Then Exit Sub
        Dim Info As PrechodovyBod = TryCast(PushPin.Information, PrechodovyBod)
        If Info Is Nothing Then Exit Sub
        Info.ID = ID
    End Sub

    ''' <summary>
    ''' Linear scan that returns the first pin whose ID matches, or Nothing. Searching for
    ''' Guid.Empty matches the first pin whose ID was never set.
    ''' </summary>
    Public Shared Function PushPinHladatID(ByVal PushPins As List(Of MapPushpin), ByVal ID As Guid) As MapPushpin
        Dim Naslo As MapPushpin = Nothing
        For Each PP In PushPins
            Dim Info As PrechodovyBod = TryCast(PP.Information, PrechodovyBod)
            If Info IsNot Nothing Then
                If ID.Equals(Info.ID) Then
                    Naslo = PP
                    Exit For
                End If
            End If
        Next
        Return Naslo
    End Function

End Class
